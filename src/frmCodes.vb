Imports System.Data.SqlClient
Public Class frmCodes
    ''' <summary>
    ''' Logger used by GetCodes to record read failures before they are also emailed.
    ''' </summary>
    Dim el As New ErrorLogger
    Private Sub frmCodes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ClearDataGridView()
        GetCodes()
    End Sub
    ''' <summary>
    ''' Appends one grid row per tblCodes record and never clears the grid itself, so callers clear
    ''' it first. Column 0 holds the record ID and column 1 holds a running number starting at 1, so
    ''' records with IDs 5 and 9 show as 1 and 2.
    ''' </summary>
    Private Sub GetCodes()
        Dim sql As String
        Dim dr As SqlDataReader = Nothing
        Dim count As Integer = 1
        Try
            sql = "SELECT * FROM tblCodes"
            dr = CreateReader(sql)
            While dr.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvStations)
                With row
                    .Cells(0).Value = DBGetInteger(dr.Item("ID"))
                    .Cells(1).Value = count
                    .Cells(2).Value = DBGetText(dr.Item("Code"))
                    .Cells(3).Value = DBGetText(dr.Item("Description"))
                    .Cells(4).Value = DBGetText(dr.Item("CodeType"))
                End With
                count = count + 1
                dgvStations.Rows.Add(row)
            End While
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            ' On failure, the error is logged and emailed rather than raised, and any rows added
            ' before the error stay in the grid.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Clearing first keeps the reload from appending a second copy of every row.
        ClearDataGridView()
        GetCodes()
    End Sub
    Private Sub ClearDataGridView()
        dgvStations.Rows.Clear()
    End Sub
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' Copies the hidden record ID of the selected row into the label.
        lblID.Text = dgvStations.CurrentRow.Cells(0).Value
    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Goes ahead only when a row is selected and its ID cell is not empty.
        If dgvStations.CurrentRow IsNot Nothing AndAlso String.IsNullOrEmpty(dgvStations.CurrentRow.Cells(0).Value) = False Then
            Dim str As Integer
            ' DefaultButton2 makes No the default, so pressing Enter cancels the delete. The
            ' prompt names the record by its Description column.
            str = MsgBox("You have selected to delete " & dgvStations.CurrentRow.Cells(3).Value & " . Note: Deleting this Station will result in Issues associated it being lost. You cannot undo this action. To continue Click Yes, otherwise click No", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "ElneTec")
            If vbYes = str Then
                ' Deletes by record ID, then reloads the grid so the running numbers are
                ' recalculated.
                ExecuteSQL("DELETE FROM tblCodes Where ID=" & DBNum(dgvStations.CurrentRow.Cells(0).Value))
                ClearDataGridView()
                GetCodes()
            End If
        End If
    End Sub

    Private Sub dgvStations_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvStations.CellContentClick

    End Sub
End Class
