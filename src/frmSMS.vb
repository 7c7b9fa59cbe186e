Option Compare Text

Imports System.Net
Imports System.Web

''' <summary>
''' Sends one typed message to the numbers typed (separated by commas) through the SMS gateway,
''' with the account saved by frmSMSConfig, the same request the fee-arrears texts use.
''' </summary>
Public Class frmSMS
    Dim el As New ErrorLogger

    ''' <summary>
    ''' Start of a gateway request: "http://host:port" &amp; path &amp; "?username=...&amp;password=...".
    ''' The password is kept encrypted in SystemValue by frmSMSConfig.
    ''' </summary>
    Friend Shared Function GatewayRequest(ByVal path As String) As String
        Dim password As String = GetSystemValue("SMSPassword")
        If password <> "" Then
            Using config As New frmSMSConfig
                password = config.Decrypt(password)
            End Using
        End If
        Return "http://" & My.Settings.SMSGatewayHost & ":" & My.Settings.SMSGatewayPort & path &
               "?username=" & HttpUtility.UrlEncode(GetSystemValue("SMSUserName")) & "&password=" & HttpUtility.UrlEncode(password)
    End Function

    Friend Shared Function HttpGet(ByVal url As String) As String
        Dim request As WebRequest = WebRequest.Create(url)
        request.Timeout = 25000
        Using response As WebResponse = request.GetResponse(), reader As New IO.StreamReader(response.GetResponseStream())
            Return reader.ReadToEnd()
        End Using
    End Function

    Private Sub frmSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        If Trim(txtPhone.Text) = "" OrElse Trim(txtMessage.Text) = "" Then
            MsgBox("Enter the phone number(s) and the message", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        Dim replies As String = ""
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim url As String = GatewayRequest("/bulksms/bulksms") & "&type=0&dlr=1&source=" & HttpUtility.UrlEncode(GetSystemValue("SMSSenderName")) &
                                "&message=" & HttpUtility.UrlEncode(txtMessage.Text)
            For Each entry As String In txtPhone.Text.Split(","c, ";"c)
                ' Numbers go out as the other SMS senders send them: 233 in place of the leading 0.
                Dim number As String = entry.Replace(" ", "").Trim()
                If number = "" Then Continue For
                If number.StartsWith("+") Then
                    number = number.Substring(1)
                ElseIf number.StartsWith("0") Then
                    number = "233" & number.Substring(1)
                End If
                Try
                    replies &= number & ": " & HttpGet(url & "&destination=" & number) & vbNewLine
                Catch ex As Exception
                    replies &= number & ": message failed (" & ex.Message & ")" & vbNewLine
                End Try
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            replies = ex.Message
        End Try
        Me.Cursor = Cursors.Default
        MsgBox(replies, MsgBoxStyle.Information, "ElneTec")
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
