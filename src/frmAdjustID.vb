' Lists every item category in a grid, sorted by name, and lets the user open the selected
' category in a modal adjustment form. The category's ID reaches that form through its lblID
' label. Once the form closes, GetData rebuilds the grid so the user sees the changes.
Imports System.Data.SqlClient
Public Class frmAdjustID
    Dim el As New ErrorLogger
    Private Sub frmAdjustID_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetData()
    End Sub
    Private Sub GetData()
        Dim strSQL As String
        Dim dtrData As SqlDataReader = Nothing
        ' Gives rows the display numbers 1, 2, 3 in name order, unrelated to the stored ID.
        Dim counter As Int16 = 1
        dgvItemCategory.Rows.Clear()
        Try
            strSQL = "SELECT * FROM tblItemCategory ORDER BY CategoryName"
            dtrData = CreateReader(strSQL)
            Do While dtrData.Read
                Dim dgvNewRow = New DataGridViewRow
                dgvNewRow.CreateCells(dgvItemCategory)
                With dgvNewRow
                    ' Column 0 holds the ID that the edit handlers pass on.
                    .Cells(0).Value = DBGetDecimal(dtrData("ID"))
                    .Cells(1).Value = counter
                    .Cells(2).Value = DBGetText(dtrData("CategoryName"))
                    .Cells(3).Value = DBGetText(dtrData("CatID"))
                End With
                counter += 1
                dgvItemCategory.Rows.Add(dgvNewRow)
            Loop
            dtrData.Close()
            dtrData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(str)
            ' The reader is still Nothing if CreateReader failed, so it is closed only when it was
            ' assigned.
            If dtrData IsNot Nothing Then
                dtrData.Close()
                dtrData = Nothing
            End If
        End Try
    End Sub

    Private Sub dgvItemCategory_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvItemCategory.CellContentDoubleClick
        frmadjustpdtform.lblID.Text = dgvItemCategory.CurrentRow.Cells(0).Value
        frmadjustpdtform.ShowDialog()
        ' Reloading after the modal dialog returns shows any edits.
        GetData()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        dgvItemCategory.Rows.Clear()
        GetData()
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If dgvItemCategory.CurrentRow Is Nothing Then Exit Sub
        frmadjustpdtform.lblID.Text = dgvItemCategory.CurrentRow.Cells(0).Value
        frmadjustpdtform.ShowDialog()
        GetData()
    End Sub

    ''' <summary>
    ''' Ignores its argument and only reloads the grid.
    ''' </summary>
    Private Sub EmptyPolicy(ByVal sqlTextInfo As String)
        GetData()
    End Sub
End Class
