Option Compare Text

''' <summary>
''' SMS account status (menus Message Status and Credit Status): the gateway and account in use, and
''' the gateway's answer to a credit check for that account. Messages cannot go out while the gateway
''' does not answer or the credit is used up.
''' </summary>
Public Class frmOnlineSMS
    Dim el As New ErrorLogger

    Private Sub frmOnlineSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        CheckStatus()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        CheckStatus()
    End Sub

    Private Sub CheckStatus()
        Me.Cursor = Cursors.WaitCursor
        lblGateway.Text = My.Settings.SMSGatewayHost & ":" & My.Settings.SMSGatewayPort
        lblAccount.Text = GetSystemValue("SMSUserName")
        lblSender.Text = GetSystemValue("SMSSenderName")
        Try
            lblCredit.Text = frmSMS.HttpGet(frmSMS.GatewayRequest("/CreditCheck/checkcredits"))
            lblStatus.Text = "Gateway answered"
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            lblCredit.Text = ""
            lblStatus.Text = "No answer from the gateway: " & ex.Message
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
