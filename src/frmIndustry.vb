' Lists industry records in a grid and lets the user add, edit or delete them. GetData clears the
' grid and refills it from tblIndustry sorted by name, and it runs on load and after every action.
' Add and edit open frmIndustryForm modally. The mode is passed through the form's Tag ("Add" or
' "edit"), and for edits the record ID goes through its lblID label. The grid is reloaded once the
' dialog closes.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmIndustry
    Dim el As ErrorLogger = New ErrorLogger
    Private Sub frmIndustry_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetData()
    End Sub
    Private Sub GetData()
        Dim sSQL As String
        Dim rsTmp As SqlDataReader = Nothing
        ' Running display number starting at 1, so the third record read shows 3 in column 1.
        Dim iCountLoop As Int16 = 1
        dgvItemCategory.Rows.Clear()
        Try
            sSQL = "SELECT * FROM tblIndustry ORDER BY IndustryName"
            rsTmp = General.CreateReader(sSQL)
            While rsTmp.Read
                Dim lvi As New DataGridViewRow
                lvi.CreateCells(dgvItemCategory)
                With lvi
                    ' Column 0 holds the database ID that edit and delete read back, while column
                    ' 1 is only the display position.
                    .Cells(0).Value = General.DBGetDecimal(rsTmp.Item("ID"))
                    .Cells(1).Value = iCountLoop
                    .Cells(2).Value = General.DBGetText(rsTmp.Item("IndustryName"))
                    .Cells(3).Value = General.DBGetText(rsTmp.Item("Isshow"))
                    iCountLoop += 1
                End With
                dgvItemCategory.Rows.Add(lvi)
            End While
            rsTmp.Close()
            rsTmp = Nothing
        Catch ex As Exception
            ' On failure the error is logged and emailed, the reader is closed, and the grid keeps
            ' whatever rows were added before the exception.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exMessage As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(exMessage)
            If rsTmp IsNot Nothing Then
                rsTmp.Close()
                rsTmp = Nothing
            End If
        End Try
    End Sub

    Private Sub dgvItemCategory_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvItemCategory.CellContentDoubleClick
        ' The dialog takes the selected record's ID from column 0 and reads its mode from Tag.
        frmIndustryForm.lblID.Text = CStr(dgvItemCategory.CurrentRow.Cells(0).Value)
        frmIndustryForm.Tag = "edit"
        frmIndustryForm.ShowDialog()
        GetData()
    End Sub

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        dgvItemCategory.Rows.Clear()
        GetData()
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        frmIndustryForm.Tag = "Add"
        frmIndustryForm.ShowDialog()
        dgvItemCategory.Rows.Clear()
        GetData()
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        If dgvItemCategory.CurrentRow Is Nothing Then Exit Sub
        frmIndustryForm.lblID.Text = CStr(dgvItemCategory.CurrentRow.Cells(0).Value)
        frmIndustryForm.Tag = "edit"
        frmIndustryForm.ShowDialog()
        GetData()
    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If dgvItemCategory.CurrentRow Is Nothing Then Exit Sub
        ' Rows whose ID cell is empty or Nothing are ignored, so nothing is deleted for them.
        If Not String.IsNullOrEmpty(CStr(dgvItemCategory.CurrentRow.Cells(0).Value)) Then
            ' vbDefaultButton2 makes No the default button, so pressing Enter cancels the delete.
            Dim iAnswer As Integer = MsgBox("You have selected to delete " & dgvItemCategory.CurrentRow.Cells(2).Value & " . Note: You cannot undo this action. To continue Click Yes, otherwise click No", vbYesNo + vbDefaultButton2 + vbCritical, "ElneTec")
            If iAnswer = vbYes Then
                ' The ID is passed through General.DBNum before being concatenated into the DELETE
                ' statement.
                Call General.ExecuteSQL("DELETE FROM tblIndustry Where ID=" & General.DBNum(CStr(dgvItemCategory.CurrentRow.Cells(0).Value)))
                Call GetData()
            End If
        End If
    End Sub

    Private Sub EmptyPolicy(sqlTextInfo As String)
        GetData()
    End Sub
End Class
