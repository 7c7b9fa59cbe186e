''' <summary>
''' Lets the user pick a date, capped at today when the form loads; OK only closes the form.
''' </summary>
Public Class frmConfirmDate

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmConfirmDate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpTodayDate.MaxDate = Today
    End Sub
End Class
