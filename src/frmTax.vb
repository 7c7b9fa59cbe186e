' Clicking Save reads every tblTax record and appends one dgvTax row per record, with four
' empty-string cells; any failure closes the reader and shows the message.
Imports System.Data.SqlClient

Public Class frmTax
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        GetTax()
    End Sub
    Private Sub GetTax()
        Dim strstr As String
        Dim rd As SqlDataReader = Nothing
        Try
            strstr = "SELECT * FROM tblTax"
            rd = CreateReader(strstr)
            Do While rd.Read
                Dim NewRows As New DataGridViewRow
                ' CreateCells sizes the row to dgvTax's columns, so Cells(0) to Cells(3) need at
                ' least four columns.
                NewRows.CreateCells(dgvTax)
                With NewRows
                    .Cells(0).Value = ""
                    .Cells(1).Value = ""
                    .Cells(2).Value = ""
                    .Cells(3).Value = ""
                End With
                dgvTax.Rows.Add(NewRows)
            Loop
            rd.Close()
            rd = Nothing
        Catch ex As Exception
            ' rd is still Nothing if CreateReader threw, so only an opened reader gets closed.
            If Not rd Is Nothing Then
                rd.Close()
                rd = Nothing
            End If
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmTax_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
