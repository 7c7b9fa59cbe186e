Option Compare Text

''' <summary>
''' Voucher-number dialog for Expenses; on Search it closes with OK and Expenses reads
''' txtVoucher.
''' </summary>
Public Class frmExpenseSearchVoucher

    Private Sub frmExpenseSearchVoucher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If Trim(txtVoucher.Text) = "" Then
            MsgBox("Please enter voucher #", MsgBoxStyle.Exclamation, "ElneTec")
            txtVoucher.Focus()
            txtVoucher.BackColor = Color.Yellow
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
