' Dialog that asks for an LPO number before a search. On load it sets the icon and theme colour
' and runs the client query. The search button closes the form only when the number box is not
' empty. Just before closing it records the chosen action in lblButtonClicked as "SearchAmount".
Option Compare Text

Imports System.Data.SqlClient

Public Class frmPOSearchOrderNo
    Dim el As ErrorLogger

    Private Sub frmPOSearchOrderNo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetSupplier()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        ' A failed check returns before the label is set, so the form stays open with the empty
        ' box highlighted.
        If Not ValidateFormData() Then Exit Sub
        lblButtonClicked.Text = "SearchAmount"
        Me.Close()

    End Sub

    Private Sub GetSupplier()
        Dim sql As String
        Dim reader As SqlDataReader = Nothing

        Try
            sql = "SELECT ClientID,BusinessName FROM tblClient ORDER BY BusinessName ASC"
            reader = General.CreateReader(sql)
            While reader.Read
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            ' On any failure the error is logged, an opened reader is closed, and the message with
            ' its stack trace is emailed, while the form still loads.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try

    End Sub

    Private Function ValidateFormData() As Boolean
        ' Only an empty box is rejected, so text made only of spaces passes.
        If txtVoucher.Text = "" Then
            MsgBox("Please enter LPO #", MsgBoxStyle.Exclamation, "ElneTec")
            txtVoucher.Focus()
            txtVoucher.BackColor = Color.Yellow
            Return False
        End If

        Return True
    End Function

End Class
