''' <summary>
''' Lists the fee names available to the fee set-up screens (tblFeeNames), read only.
''' </summary>
Public Class frmViewFees
    Dim el As New ErrorLogger

    Private Sub frmViewFees_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        Try
            dgvFees.DataSource = CreateDataTable("SELECT FeeName AS [Fee Name] FROM tblFeeNames ORDER BY FeeName")
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
