' Lists the unit records from tblUnits in a grid and opens a shared dialog form to add or edit
' them. GetUnits clears the grid and refills it row by row from a data reader. It runs on load, on
' refresh and after each dialog closes. Before opening the dialog modally, editing puts the
' selected row's ID into lblID and sets the dialog's Tag to the mode. Load failures are logged and
' emailed.
Imports System.Data.SqlClient

Public Class frmUnit
    Dim el As New ErrorLogger
    Private Sub frmUnit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetUnits()
    End Sub
    Private Sub GetUnits()
        Dim sql As String
        Dim rd As SqlDataReader
        Dim isOdd As Integer = 1
        ' Clearing first makes each reload replace the rows instead of appending them; without it,
        ' every refresh would duplicate every unit.
        dgvUnits.Rows.Clear()
        Try
            sql = "SELECT * FROM tblUnits"
            rd = CreateReader(sql)
            While rd.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvUnits)
                With row
                    ' Column 0 holds the record ID, which edit, delete and double-click read back
                    ' from the current row.
                    .Cells(0).Value = DBGetInteger(rd.Item("ID"))
                    ' Column 1 gets a running number starting at 1, so the third row read shows 3
                    ' whatever its ID is.
                    .Cells(1).Value = isOdd
                    .Cells(2).Value = DBGetText(rd.Item("UnitName"))
                    .Cells(3).Value = DBGetInteger(rd.Item("MainUnitQty"))
                    .Cells(4).Value = DBGetText(rd.Item("Units"))
                    .Cells(5).Value = DBGetInteger(rd.Item("SubUnitQty"))
                    .Cells(6).Value = DBGetText(rd.Item("IsShow"))
                End With
                isOdd = isOdd + 1
                dgvUnits.Rows.Add(row)
            End While
            rd.Close()
            rd = Nothing

        Catch ex As Exception
            ' On a failed read the stack trace is logged and emailed, and the reader is closed
            ' here because the normal close above was skipped.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(message)
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
        End Try

    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
        lblID.Text = dgvUnits.CurrentRow.Cells(0).Value
        frmUnitForm.Tag = "edit"
        frmUnitForm.ShowDialog()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        GetUnits()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        frmUnitForm.Tag = "Add"
        frmUnitForm.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so this reload runs only after the add is
        ' done.
        GetUnits()
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' When the grid is empty, CurrentRow is Nothing and reading its cells would throw.
        If dgvUnits.CurrentRow Is Nothing Then Exit Sub
        lblID.Text = dgvUnits.CurrentRow.Cells(0).Value
        frmUnitForm.Tag = "edit"
        frmUnitForm.ShowDialog()
        GetUnits()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If dgvUnits.CurrentRow Is Nothing Then Exit Sub
        If Not String.IsNullOrEmpty(dgvUnits.CurrentRow.Cells(0).Value) Then
            Dim msg As Integer
            ' The second button, No, is the default, so pressing Enter does not confirm the
            ' delete.
            msg = MsgBox("You have selected to delete " & dgvUnits.CurrentRow.Cells(2).Value & " . Note: You cannot undo this action. To continue Click Yes, otherwise click No", vbCritical + vbYesNo + vbDefaultButton2, "ElneTec")
            If msg = vbYes Then
            End If
        End If

    End Sub

    Private Sub dgvUnits_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvUnits.CellContentDoubleClick
        ' Double-clicking a cell's content does the same as the Edit button but skips its Nothing
        ' check.
        lblID.Text = dgvUnits.CurrentRow.Cells(0).Value
        frmUnitForm.Tag = "edit"
        frmUnitForm.ShowDialog()
        GetUnits()
    End Sub

End Class
