''' <summary>
''' Amount dialog for Expenses; on Search it closes with OK and Expenses reads txtAmount and
''' cboAmountType.
''' </summary>
Public Class frmExpenseSearch

    Private Sub frmExpenseSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = Theme
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the modal dialog and returns OK to the caller. This happens only
    ''' after both checks pass.
    ''' </summary>
    Private Sub btnSearchAmount_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchAmount.Click
        If Not ValidateFormData() Then Exit Sub
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure, which gets focus and a yellow
    ''' background. The amount must pass IsNumeric, so text such as "12.50" is accepted and blank or
    ''' "abc" is not.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If cboAmountType.SelectedIndex = -1 Then
            MsgBox("Please select amount type", MsgBoxStyle.Exclamation, "ElneTec")
            cboAmountType.Focus()
            cboAmountType.BackColor = Color.Yellow
            Return False
        End If
        If Not IsNumeric(txtAmount.Text) Then
            MsgBox("Please enter amount", MsgBoxStyle.Exclamation, "ElneTec")
            txtAmount.Focus()
            txtAmount.BackColor = Color.Yellow
            Return False
        End If
        Return True
    End Function
End Class
