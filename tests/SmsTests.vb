Imports System.IO
Imports elneTec
Imports elneTec.My

''' <summary>SMS and error e-mail (J134-J136, receipt texts): the gateway and SMTP stand-ins on 127.0.0.1.</summary>
Public Class SmsTests

    Private Shared dir As String
    Private Const Password As String = "sms-secret"

    ''' <summary>Starts the gateway and SMTP stand-ins once and points the program's settings at them.</summary>
    Friend Shared Sub StandIns()
        SignedIn()
        ' Signing in comes before the guard, so each test that calls StandIns is signed in even
        ' when the processes are already running. dir stays Nothing until the first call gets past
        ' this line, so the stubs start once per run and every later call returns here.
        If dir IsNot Nothing Then Return
        ' OBJECT_ID gives NULL for a table that does not exist. In that case the database is
        ' updated through the main menu's Update Database form, answering yes, before any
        ' feeding-fee test needs the table.
        If Query("SELECT OBJECT_ID('tblFeedingfeesPaid') AS v").Rows(0)(0) Is DBNull.Value Then
            MyProject.Forms.frmMainForm.mnuUpdateDatabase.PerformClick()
            MyProject.Forms.frmUpdateDB.rdoYes.Checked = True
            MyProject.Forms.frmUpdateDB.btnUpdate.PerformClick()
            MyProject.Forms.frmUpdateDB.Close()
        End If
        ' Every record and fail marker lives in this folder. Its name includes Port, so runs with
        ' different Port values keep separate records.
        dir = Path.Combine(Path.GetTempPath(), "elneTec-sms-" & Port)
        Directory.CreateDirectory(dir)
        ' Each stub gets its own free port. The settings point the program's SMS and mail at
        ' loopback, so whatever it sends reaches these processes.
        MySettings.Default.SMSGatewayPort = CStr(StartStandIn("SmsGateway", "sms"))
        MySettings.Default.SMSGatewayHost = "127.0.0.1"
        MySettings.Default.SmtpPort = StartStandIn("Smtp", "mail")
        MySettings.Default.SmtpHost = "127.0.0.1"
    End Sub

    Private Shared Function StartStandIn(ByVal name As String, ByVal record As String) As Integer
        ' Binding port 0 lets the system choose a free port. The listener only reads that number
        ' and is stopped straight away, so the stub can bind the port itself.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim free As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        ' Runs the built stub DLL with dotnet, passing the port, the .jsonl file it records into
        ' and the .fail path. Each path is quoted so that spaces in the temp or root folder
        ' survive as one argument.
        Dim p As Process = Process.Start(New ProcessStartInfo("dotnet", String.Join(" ", """" & Path.Combine(Root, "stubs", name, "bin", "Debug", "net10.0", name & ".dll") & """",
            "--port", free, "--record", """" & Path.Combine(dir, record & ".jsonl") & """", "--fail", """" & Path.Combine(dir, record & ".fail") & """")) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        ' Kills the child when the test process exits, so a stub does not outlive the run.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not p.HasExited Then p.Kill()
        ' Blocks until the stub writes its first output line. Only then is the port returned and
        ' handed to the settings.
        p.StandardOutput.ReadLine()
        Return free
    End Function

    ''' <summary>What the stand-in recorded: one JSON line per message or mail.</summary>
    Friend Shared Function Recorded(ByVal record As String) As String()
        Dim file As String = Path.Combine(dir, record & ".jsonl")
        ' A missing file gives an empty array rather than an error. So a count taken before
        ' anything has been sent starts at 0.
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), New String() {})
    End Function

    Private Shared Sub Failing(ByVal record As String, ByVal fail As Boolean)
        Dim file As String = Path.Combine(dir, record & ".fail")
        ' The marker is an empty file beside the record. Tests create it around a single action to
        ' reach the program's failure path, then remove it. File.Delete does not throw when the
        ' file is already gone.
        If fail Then IO.File.WriteAllText(file, "") Else IO.File.Delete(file)
    End Sub

    ''' <summary>SMS > SMS Configuration, as a user fills it.</summary>
    Friend Shared Sub Configure()
        ' Opens SMS Configuration from the menu, fills it as a user would and presses Update.
        ' Tests call this after StandIns so the account the gateway receives is known.
        MyProject.Forms.frmMainForm.mnuSMSConfig.PerformClick()
        Dim f As frmSMSConfig = MyProject.Forms.frmSMSConfig
        f.txtUserName.Text = "school"
        f.txtPassword.Text = Password
        f.txtSenderName.Text = "ELNETEC"
        f.btnUpdate.PerformClick()
    End Sub

    <Fact>
    Public Sub J134_SmsAccountIsSavedWithItsPasswordEncryptedAndReadBack()
        Run(Sub()
                StandIns()
                Configure()
                Assert.Contains(Messages, Function(m) m.StartsWith("SMS Configuration Information"))
                Dim stored As String = CStr(Query("SELECT ValueData FROM SystemValue WHERE ValueName='SMSPassword'").Rows(0)(0))
                ' The value stored in SystemValue must differ from the typed password, so it is
                ' not kept as typed.
                Assert.NotEqual(Password, stored)
                ' Reopening the form loads the saved account. The Update caption and the password
                ' shown as typed prove it was read back and decrypted.
                MyProject.Forms.frmMainForm.mnuSMSConfig.PerformClick()
                Assert.Equal("Update", MyProject.Forms.frmSMSConfig.btnUpdate.Text)
                Assert.Equal(Password, MyProject.Forms.frmSMSConfig.txtPassword.Text)
                MyProject.Forms.frmSMSConfig.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J135_TypedSmsReachesTheGatewayAsTheNumberRuleSays()
        Run(Sub()
                StandIns()
                Configure()
                ' The count is taken first, so the test can check that exactly one record is added
                ' by this send.
                Dim before As Integer = Recorded("sms").Length
                ' The form steps are given before the mnuSMS click below, which opens frmSMS.
                OnForm(Of frmSMS)(Sub(f)
                                      f.txtPhone.Text = "0244000135"
                                      f.txtMessage.Text = "School closes at noon"
                                      f.btnSend.PerformClick()
                                      f.Close()
                                  End Sub)
                MyProject.Forms.frmMainForm.mnuSMS.PerformClick()
                Dim sent As String = Recorded("sms").Last()
                Assert.Equal(before + 1, Recorded("sms").Length)
                ' Worked example: 0244000135 as typed is expected at the gateway as 233244000135,
                ' with the leading 0 replaced by 233.
                Assert.Contains("""destination"":""233244000135""", sent)
                Assert.Contains("""message"":""School closes at noon""", sent)
                ' The gateway must receive the password as typed, not the value stored in
                ' SystemValue.
                Assert.Contains("""password"":""" & Password & """", sent)
                ' The program's message about the gateway's reply is expected to hold this exact
                ' text after the converted number.
                Assert.Contains(Messages, Function(m) m.Contains("233244000135: 1701|233244000135|"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SmsWithoutAMessageIsRefusedAndAFailingGatewayIsReported()
        Run(Sub()
                StandIns()
                Configure()
                Dim before As Integer = Recorded("sms").Length
                OnForm(Of frmSMS)(Sub(f)
                                      f.txtPhone.Text = "0244000136"
                                      ' The first send has an empty message and must be refused
                                      ' before anything reaches the gateway.
                                      f.txtMessage.Text = ""
                                      f.btnSend.PerformClick()
                                      f.txtMessage.Text = "Test"
                                      ' The marker is on for the second send only. It is removed
                                      ' before the form closes, so later tests get a working
                                      ' gateway.
                                      Failing("sms", True)
                                      f.btnSend.PerformClick()
                                      Failing("sms", False)
                                      f.Close()
                                  End Sub)
                MyProject.Forms.frmMainForm.mnuSMS.PerformClick()
                Assert.Contains("Enter the phone number(s) and the message", Messages)
                Assert.Contains(Messages, Function(m) m.StartsWith("233244000136: message failed"))
                ' Neither send adds a record: the empty one is refused and the failing one is not
                ' recorded.
                Assert.Equal(before, Recorded("sms").Length)
            End Sub)
    End Sub

    <Fact>
    Public Sub J136_CreditStatusShowsTheGatewaysAnswerOrThatItDoesNotAnswer()
        Run(Sub()
                StandIns()
                Configure()
                MyProject.Forms.frmMainForm.mnuCreditStatus.PerformClick()
                Dim f As frmOnlineSMS = MyProject.Forms.frmOnlineSMS
                Assert.Equal("school", f.lblAccount.Text)
                ' The credit shown must equal 1000 minus the number of messages recorded so far in
                ' this run.
                Assert.Equal(CStr(1000 - Recorded("sms").Length), f.lblCredit.Text)
                Assert.Equal("Gateway answered", f.lblStatus.Text)
                ' With the marker present, Refresh must replace "Gateway answered" with a text
                ' saying the gateway gives no answer.
                Failing("sms", True)
                f.btnRefresh.PerformClick()
                Failing("sms", False)
                Assert.StartsWith("No answer from the gateway", f.lblStatus.Text)
                f.Close()
            End Sub)
    End Sub

    ''' <summary>The last text the gateway took, after a receipt printed with "Send text" ticked.</summary>
    Private Shared Function ReceiptText(Of T As Form)(ByVal preview As T, ByVal check As CheckBox, ByVal print As Button) As String
        Dim before As Integer = Recorded("sms").Length
        preview.Tag = "New"
        ' Once the preview is shown, Send text is ticked and Print is clicked.
        OnForm(Of T)(Sub(f)
                         check.Checked = True
                         print.PerformClick()
                     End Sub)
        ' Closes the report viewer that printing opens, so the test does not stay waiting on it.
        OnForm(Of ReportBuiltinViewer)(Sub(v) v.Close())
        ' ShowDialog blocks until the preview closes. Meanwhile the steps given above run against
        ' it.
        preview.ShowDialog()
        ' A printed receipt with Send text ticked must add exactly one gateway record.
        Assert.Equal(before + 1, Recorded("sms").Length)
        Return Recorded("sms").Last()
    End Function

    <Fact>
    Public Sub J100_FeedingFeeReceiptTextsTheParent()
        Run(Sub()
                StandIns()
                Configure()
                Dim r As frmReceiveFeedingFee = MyProject.Forms.frmReceiveFeedingFee
                ' The receive form's fields are filled directly. The expected text is built from
                ' the phone and payer typed here.
                r.lblPhoneSMS.Text = "0244000100"
                r.rtbReceivedFrom.Text = "Parent J100"
                r.rtbAmountPaid.Text = "50"
                r.rtbAmountDue.Text = "100"
                r.lblTotalBill.Text = "100"
                r.lblStudentID.Text = "SMS100"
                Dim p As frmFeedingReceiptPreview = MyProject.Forms.frmFeedingReceiptPreview
                Dim sent As String = ReceiptText(p, p.chkSendText, p.btnPrint)
                Assert.Contains("""destination"":""233244000100""", sent)
                ' Worked example: "Parent J100" typed on the receive form is expected in the text
                ' as "PARENT J100", upper case, after "FEES RECEIVED FROM:".
                Assert.Contains("FEES RECEIVED FROM:PARENT J100", sent)
                Assert.Contains("""password"":""" & Password & """", sent)
            End Sub)
    End Sub

    <Fact>
    Public Sub J107_BusFeeReceiptTextsTheParent()
        Run(Sub()
                StandIns()
                Configure()
                Dim r As frmReceiveBusFee = MyProject.Forms.frmReceiveBusFee
                r.lblPhoneSMS.Text = "0244000107"
                r.rtbReceivedFrom.Text = "Parent J107"
                r.rtbAmountPaid.Text = "30"
                r.rtbAmountDue.Text = "60"
                r.lblTotalBill.Text = "60"
                r.lblStudentID.Text = "SMS107"
                Dim p As frmBusFeeReceiptPreview = MyProject.Forms.frmBusFeeReceiptPreview
                Dim sent As String = ReceiptText(p, p.chkSendText, p.btnPrint)
                Assert.Contains("""destination"":""233244000107""", sent)
                Assert.Contains("FEES RECEIVED FROM:PARENT J107", sent)
            End Sub)
    End Sub

    <Fact>
    Public Sub J68_MonthlyFeeReceiptTextsTheParent()
        Run(Sub()
                StandIns()
                Configure()
                Dim r As frmReceiveMonthlyFees = MyProject.Forms.frmReceiveMonthlyFees
                r.lblPhoneSMS.Text = "0244000068"
                r.rtbReceivedFrom.Text = "Parent J68"
                r.rtbAmountPaid.Text = "80"
                r.rtbAmountDue.Text = "80"
                r.lblStudentID.Text = "SMS068"
                Dim p As frmMonthlyReceiptPreview = MyProject.Forms.frmMonthlyReceiptPreview
                Dim sent As String = ReceiptText(p, p.chkSendText, p.btnPrint)
                Assert.Contains("""destination"":""233244000068""", sent)
                Assert.Contains("FEES RECEIVED FROM:PARENT J68", sent)
                ' Printing the monthly receipt must also report the fee as saved.
                Assert.Contains("Fee Saved", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub ACaughtErrorIsMailedAndARefusingServerDoesNotHang()
        Run(Sub()
                StandIns()
                Configure()
                Dim before As Integer = Recorded("mail").Length
                ' Puts a value in SMSPassword that is not valid Base64. Opening SMS Configuration
                ' then hits a decryption error, which the program catches and mails.
                Query("UPDATE SystemValue SET ValueData='not*base64' WHERE ValueName='SMSPassword'")
                MyProject.Forms.frmMainForm.mnuSMSConfig.PerformClick()
                MyProject.Forms.frmSMSConfig.Close()
                ' Exactly one mail is expected, with the program's error subject and the failing
                ' Decrypt call in its text.
                Assert.Equal(before + 1, Recorded("mail").Length)
                Assert.Contains("""subject"":""ElneTec Error""", Recorded("mail").Last())
                Assert.Contains("Decrypt", Recorded("mail").Last())
                ' With the mail marker on, the same error must not be recorded, and opening and
                ' closing the form must finish within 10 seconds instead of hanging on the server.
                Failing("mail", True)
                Dim watch As Stopwatch = Stopwatch.StartNew()
                MyProject.Forms.frmMainForm.mnuSMSConfig.PerformClick()
                MyProject.Forms.frmSMSConfig.Close()
                Failing("mail", False)
                Assert.True(watch.Elapsed.TotalSeconds < 10)
                Assert.Equal(before + 1, Recorded("mail").Length)
                ' Saves a valid account again, so later tests can decrypt the stored password.
                Configure()
            End Sub)
    End Sub

End Class
