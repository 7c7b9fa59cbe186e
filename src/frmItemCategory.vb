' Shows the item categories from tblItemCategory in a grid and lets the user add, edit or delete
' them. GetData clears the grid and refills it from the database. The add and edit buttons and a
' double-click open frmCategoryForm as a modal dialog, with its Tag set to "Add" or "edit" and
' lblID holding the selected row's ID, then reload the grid once the dialog closes. Delete asks
' for confirmation before it runs the DELETE and reloads.
Imports System.Data.SqlClient

Public Class frmItemCategory
    Dim el As New ErrorLogger
    Private Sub frmItemCategory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetData()
    End Sub

    ''' <summary>
    ''' Fills the grid columns by position: 0 is the database ID, 1 is a running row number starting
    ''' at 1, 2 is the category name and 3 is Isshow as text. Rows come sorted by CategoryName, so
    ''' the third name alphabetically gets number 3.
    ''' </summary>
    Private Sub GetData()

        Dim strSQL As String
        Dim reader As SqlDataReader
        Dim c As Short = 1
        Try
            dgvItemCategory.Rows.Clear()

            strSQL = "SELECT * FROM tblItemCategory ORDER BY CategoryName"
            reader = CreateReader(strSQL)
            Do While reader.Read

                Dim rowNew As New DataGridViewRow()
                rowNew.CreateCells(dgvItemCategory)
                With rowNew
                    .Cells(0).Value = DBGetDecimal(reader!ID)
                    .Cells(1).Value = c

                    .Cells(2).Value = DBGetText(reader!CategoryName)
                    .Cells(3).Value = DBGetText(reader!Isshow)
                End With

                c = c + 1
                dgvItemCategory.Rows.Add(rowNew)
            Loop
            reader.Close()
            reader = Nothing

        Catch ex As Exception
            ' Errors are logged and emailed, not shown to the user, and the grid keeps any rows
            ' added before the failure.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sub_body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(sub_body)

            ' The reader is still Nothing if CreateReader itself failed, so this check guards the
            ' Close call.
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If

        End Try
    End Sub

    Private Sub dgvItemCategory_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvItemCategory.CellContentDoubleClick
        frmCategoryForm.lblID.Text = dgvItemCategory.CurrentRow.Cells(0).Value
        frmCategoryForm.Tag = "edit"
        ' ShowDialog blocks until the dialog closes, so the following GetData shows any changes
        ' saved there.
        frmCategoryForm.ShowDialog()
        GetData()

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        dgvItemCategory.Rows.Clear()
        GetData()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        frmCategoryForm.Tag = "Add"
        frmCategoryForm.ShowDialog()
        dgvItemCategory.Rows.Clear()
        GetData()
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If dgvItemCategory.CurrentRow Is Nothing Then
            Exit Sub
        End If
        frmCategoryForm.lblID.Text = dgvItemCategory.CurrentRow.Cells(0).Value
        frmCategoryForm.Tag = "edit"
        frmCategoryForm.ShowDialog()
        dgvItemCategory.Rows.Clear()
        GetData()
    End Sub


    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click



        If dgvItemCategory.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Rows with an empty name are not offered for deletion.
        If String.IsNullOrEmpty(dgvItemCategory.CurrentRow.Cells(2).Value) Then
            Exit Sub
        End If
        Dim response As Integer
        ' DefaultButton2 makes No the default, so pressing Enter cancels the delete.
        response = MsgBox("You have selected to delete " & dgvItemCategory.CurrentRow.Cells(2).Value & " . Note: You cannot undo this action. To continue Click Yes, otherwise click No", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, "ElneTec")
        If response = MsgBoxResult.Yes Then
            ExecuteSQL("DELETE FROM tblItemCategory Where ID=" + DBNum(dgvItemCategory.CurrentRow.Cells(0).Value))
            GetData()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub EmptyPolicy(sqlTextInfo As String)

        GetData()
    End Sub
End Class
