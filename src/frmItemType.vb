' Lists item types with their categories in dgvType and lets the user add, edit or delete them.
' GetCategoryType rebuilds the grid from vwItemCategoryType on load, on Refresh, and after each
' Add, Edit-button or Delete action. Add and edit share the modal frmItemTypeForm, told apart by
' its Tag, and lblID.Text is set to the selected row's ID before an edit dialog opens. Edit and
' delete read the ID from column 0.
Option Compare Text

Imports System.Data.SqlClient
Imports DataGridViewAutoFilter
Imports Microsoft.Reporting.WinForms

Public Class frmItemType
    Dim el As ErrorLogger

    Private Sub frmItemType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetCategoryType()
    End Sub

    Private Sub dgvType_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvType.CellContentDoubleClick
        ' Option Compare Text makes this column-name check case-insensitive.
        ' The edit dialog for colID is opened by dgvType_CellDoubleClick, which also fires here.
        If dgvType.Columns(e.ColumnIndex).Name = "colID" Then
            lblID.Text = dgvType.CurrentRow.Cells(0).Value
        End If
        If dgvType.Columns(e.ColumnIndex).Name = "colCategory" Then
            lblID.Text = dgvType.CurrentRow.Cells(0).Value
        End If
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        GetCategoryType()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' The dialog's mode goes through Tag: "Add" here, "edit" on both edit paths.
        frmItemTypeForm.Tag = "Add"
        frmItemTypeForm.ShowDialog()
        GetCategoryType()

    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If dgvType.CurrentRow Is Nothing Then Exit Sub
        lblID.Text = dgvType.CurrentRow.Cells(0).Value
        frmItemTypeForm.Tag = "edit"
        frmItemTypeForm.ShowDialog()
        GetCategoryType()

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If dgvType.CurrentRow Is Nothing Then Exit Sub
        If String.IsNullOrEmpty(dgvType.CurrentRow.Cells(0).Value) Then Exit Sub
        Dim answer As Integer
        ' vbDefaultButton2 makes No the default button, so pressing Enter does not delete, and any
        ' answer other than Yes exits.
        answer = MsgBox("You have selected to delete " & dgvType.CurrentRow.Cells(1).Value & " . Note: You cannot undo this action. To continue Click Yes, otherwise click No", vbCritical + vbYesNo + vbDefaultButton2, "ElneTec")
        If answer <> vbYes Then Exit Sub

        General.ExecuteSQL("DELETE FROM tblItemType Where ID=" & General.DBNum(dgvType.CurrentRow.Cells(0).Value))
        GetCategoryType()

    End Sub

    Private Sub GetCategoryType()

        ' Clearing first keeps a reload from duplicating rows, and after a failed read the grid
        ' holds only the rows added before the error.
        dgvType.Rows.Clear()
        Dim SQL As String
        Dim rst As SqlDataReader = Nothing
        Try
            Me.Cursor = Cursors.WaitCursor

            SQL = "SELECT * FROM vwItemCategoryType"

            rst = CreateReader(SQL)

            While rst.Read()
                Dim row As New DataGridViewRow()
                ' CreateCells gives the row one cell per grid column, so Cells(0) to Cells(3)
                ' follow column order and the grid needs at least four columns.
                row.CreateCells(Me.dgvType)
                With row
                    .Cells(0).Value = DBGetInteger(rst("ID"))
                    .Cells(1).Value = DBGetText(rst("CategoryName"))
                    .Cells(2).Value = DBGetText(rst("ItemType"))
                    .Cells(3).Value = DBGetText(rst("Isshow"))

                End With

                Me.dgvType.Rows.Add(row)

            End While

            rst.Close()
            rst = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' On failure the cursor is restored, the error is logged, the reader is closed and the
            ' details are emailed, with no message shown to the user.
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(body)
        End Try


    End Sub

    Private Sub dgvType_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvType.CellDoubleClick
        ' A negative column index means the row header was double-clicked, and it has no column
        ' name to check.
        If e.ColumnIndex < 0 Then Exit Sub
        If dgvType.Columns(e.ColumnIndex).Name = "colID" Then
            lblID.Text = dgvType.CurrentRow.Cells(0).Value
            frmItemTypeForm.Tag = "edit"
            frmItemTypeForm.ShowDialog()
        End If

    End Sub
End Class
