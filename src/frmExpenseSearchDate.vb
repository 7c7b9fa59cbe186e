''' <summary>
''' Date-range dialog for Expenses; on Search it closes with OK and Expenses reads the two
''' pickers.
''' </summary>
Public Class frmExpenseSearchDate

    Private Sub frmExpenseSearchDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = Theme
    End Sub

    Private Sub btnDateSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnDateSearch.Click
        If dtpStartDate.Value.Date > dtpEndDate.Value.Date Then
            MsgBox("The start date is after the end date", MsgBoxStyle.Exclamation, "ElneTec")
            dtpStartDate.Focus()
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
