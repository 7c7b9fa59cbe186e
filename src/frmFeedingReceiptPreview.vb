' Previews a feeding-fee receipt and, on Print, records the payment. On load it reads the SMS
' gateway credentials (decrypting the password), advances the shared receipt counter, loads the
' school header and logo, and copies the payment details from frmReceiveFeedingFee into the
' labels. Tag "New" selects the insert path in both Load and SaveFormData; any other tag updates
' an existing receipt identified through frmRetrieveReceipt. Printing runs in a fixed order: the
' save runs inside a transaction, then the form is captured as a bitmap for pd, then the student's
' balance is refreshed, and then an optional SMS is sent. The form then closes and the report
' viewer opens.
Option Compare Text

Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography

Public Class frmFeedingReceiptPreview

    Private newID As Integer
    Private Fees(12, 2) As Decimal
    Private TotalBillDue As Decimal
    ''' <summary>
    ''' Holds the logo bytes from the last School_Details row read. It stays Nothing when that table
    ''' returns no rows.
    ''' </summary>
    Private bytBLOBData() As Byte
    Private imgDataNew As Byte
    ''' <summary>
    ''' Written by CalculateBalance and read by SendSMS. If no bill row is found it keeps its
    ''' previous value, which starts at 0.
    ''' </summary>
    Private Balance As Decimal
    ''' <summary>
    ''' Holds the decrypted gateway password once GetSMSDetails has run. UserName and SenderName
    ''' below are filled in the same pass.
    ''' </summary>
    Private Password As String
    Private UserName As String
    Private SenderName As String
    ''' <summary>
    ''' Declared WithEvents so that pd_PrintPage handles its PrintPage event once Load assigns a
    ''' PrintDocument.
    ''' </summary>
    Private WithEvents pd As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Screen capture of the form made by GetFormImage and drawn by pd_PrintPage.
    ''' </summary>
    Private formImage As Bitmap
    Private el As ErrorLogger = New ErrorLogger
    ''' <summary>
    ''' Encodes the text as UTF-16, swaps each byte pair into big-endian order and writes every byte
    ''' as two hex digits. For example, "A" gives bytes 41 00, which are swapped to 00 41 and
    ''' returned as "0041".
    ''' </summary>
    Public Function ConvertToUnicode(ByVal str As String) As String

        Dim b As Byte() = System.Text.Encoding.Unicode.GetBytes(str)
        Dim returnstr As String = ""
        Dim i As Integer
        For i = 0 To b.Length - 1
            ' UTF-16 always yields an even byte count, so b(i + 1) exists whenever i is even.
            If i Mod 2 = 0 Then
                Dim tmpByte As Integer = b(i)
                b(i) = b(i + 1)
                b(i + 1) = tmpByte
            End If
        Next
        For i = 0 To b.Length - 1
            Dim hexValue As String = Hex(b(i))
            ' Hex drops leading zeros, so single digits are padded to keep two characters per
            ' byte, e.g. 0 becomes "00".
            If hexValue.Length = 1 Then
                hexValue = "0" & hexValue
            End If
            returnstr += hexValue
        Next
        Return returnstr
    End Function
    Private Sub GetSMSDetails()
        Dim SMSUserName As String
        Dim SMSPassword As String
        Dim SMSSenderName As String
        Dim FieldnameUser As String
        Dim FieldnamePass As String
        Dim FieldnameSender As String
        Dim rdr As SqlDataReader

        Try
            SMSUserName = "SMSUserName"
            SMSPassword = "SMSPassword"
            SMSSenderName = "SMSSenderName"
            ' Each SystemValue row is looked up by its ValueName. The three queries differ only in
            ' that name.
            FieldnameUser = "SELECT ValueData FROM SystemValue WHERE ValueName = " & General.DBText(SMSUserName)
            FieldnamePass = "SELECT ValueData FROM SystemValue WHERE ValueName = " & General.DBText(SMSPassword)
            FieldnameSender = "SELECT ValueData FROM SystemValue WHERE ValueName = " & General.DBText(SMSSenderName)
            Me.UserName = General.DBGetText(General.ExecuteSQLReturn(FieldnameUser))
            Me.Password = General.DBGetText(General.ExecuteSQLReturn(FieldnamePass))
            ' Decryption runs only when a value came back. If Decrypt throws, for example on text
            ' that is not Base64, the catch below logs the error and emails it, and Password keeps
            ' the undecrypted text.
            If (Me.Password IsNot Nothing) Then
                Me.Password = Me.Decrypt(General.DBGetText(Me.Password))
            End If
            Me.SenderName = General.DBGetText(General.ExecuteSQLReturn(FieldnameSender))
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = String.Concat(ex.Message, vbNewLine, ex.StackTrace, vbNewLine, "Error")
            General.SendEmail(message)
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reverses a Rijndael CBC encryption. The key is derived with PasswordDeriveBytes from the
    ''' fixed pass phrase, salt, hash name and iteration count, and a fixed ASCII initialisation
    ''' vector is used. Input must be Base64, and the result is read as UTF-8.
    ''' </summary>
    Public Function Decrypt(ByVal cipherText As String) As String
        Dim passPhrase As String = "mySMSvalue"
        'Can be any string
        Dim saltValue As String = "mySaltValue"
        'Can be any string
        Dim hashAlgorithm As String = "SHA1"
        'Can be either SHA1 or MD5
        Dim passwordIterations As Integer = 2
        'Can be any number
        Dim initVector As String = "@1B2c3D4e5F6g7H8"
        '16 bytes
        Dim keySize As Integer = 256
        'Can be 128, 192, or 256
        Dim initVectorBytes As Byte()
        ' The ASCII vector is 16 bytes long, which matches RijndaelManaged's default 128-bit block
        ' size.
        initVectorBytes = System.Text.Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte()
        saltValueBytes = System.Text.Encoding.ASCII.GetBytes(saltValue)
        Dim cipherTextBytes As Byte()
        ' Text that is not Base64 raises FormatException here, and it is not caught inside this
        ' method.
        cipherTextBytes = Convert.FromBase64String(cipherText)
        Dim derivedPassword As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)
        Dim keyBytes As Byte()
        ' A keySize of 256 \ 8 gives a 32-byte key, so the AES-256 key size is selected.
        keyBytes = derivedPassword.GetBytes(keySize \ 8)
        Dim symmetricKey As New RijndaelManaged()
        symmetricKey.Mode = CipherMode.CBC
        Dim decryptor As ICryptoTransform
        decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)
        Dim memoryStream As New MemoryStream(cipherTextBytes)
        Dim cryptoStream As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)
        Dim plainTextBytes As Byte()
        ' Removing the padding never makes the plain text longer than the cipher text, so a buffer
        ' of the cipher text length is large enough.
        ReDim plainTextBytes(cipherTextBytes.Length - 1)
        Dim decryptedByteCount As Integer
        decryptedByteCount = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length)
        memoryStream.Close()
        cryptoStream.Close()
        Dim plainText As String
        ' Only the decryptedByteCount bytes that Read reported are decoded, so unused zero bytes
        ' at the end of the buffer are not included.
        plainText = System.Text.Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)
        Return plainText
    End Function

    ''' <summary>
    ''' The three helper calls come first and each catches its own errors, so the labels are still
    ''' filled if one of them fails.
    ''' </summary>
    Private Sub frmFeedingReceiptPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetSMSDetails()
        ' GetAutomaticReceiptID returns the stored counter and UpdateReceiptNo writes that value
        ' plus one. For example, a stored 57 is written back as 58. This runs in both modes, so
        ' the counter also advances when an existing receipt is opened.
        UpdateReceiptNo(GetAutomaticReceiptID)
        GetCorporateDetails()
        Try
            ' Option Compare Text makes this comparison case-insensitive, so "new" also takes the
            ' insert path.
            If Me.Tag = "New" Then
                lblDate.Text = frmReceiveFeedingFee.dtpReceivedDate.Value
                lblCurrency.Text = "GHANA CEDIS"
                lblReceivedForm.Text = frmReceiveFeedingFee.rtbReceivedFrom.Text.ToUpper
                lblPaymentMode.Text = "CASH"
                lblReceivedFrom.Text = frmReceiveFeedingFee.lblName.Text.ToUpper
                lblAmount.Text = frmReceiveFeedingFee.rtbAmountPaid.Text.ToUpper
                lblClass.Text = frmReceiveFeedingFee.lblClass.Text.ToUpper
                lblStudentID.Text = frmReceiveFeedingFee.lblStudentID.Text.ToUpper
                lblAmountWords.Text = General.ConvertCurrencyToWords(frmReceiveFeedingFee.rtbAmountPaid.Text).ToUpper
                lblNarration.Text = frmReceiveFeedingFee.cboDescription.Text.ToUpper & " " & "OF" & " " & "FEEDING FEE"
                lblPayTo.Text = (General.LoggedInUserName)

                ' Val returns 0 for text that is not numeric. For example, a due of 100 and a
                ' payment of 130 give -30, which is shown as "30 Credit", while a payment of 70
                ' shows "30".
                Dim Val3 As Decimal = Val(frmReceiveFeedingFee.rtbAmountDue.Text) - Val(frmReceiveFeedingFee.rtbAmountPaid.Text)
                If Val3 < 0 Then
                    lblBalance.Text = Math.Abs(Val3) & " Credit"
                Else
                    lblBalance.Text = Val3
                End If
                ' This second read picks up the value just incremented, so with a stored 57 the
                ' label ends as "SFD58" and the table holds 58.
                GetAutomaticReceiptID()
            Else
                lblDate.Text = frmReceiveFeedingFee.dtpReceivedDate.Value
                lblCurrency.Text = "GHANA CEDIS"
                lblReceivedForm.Text = frmReceiveFeedingFee.rtbReceivedFrom.Text.ToUpper
                lblPaymentMode.Text = "CASH"
                lblReceivedFrom.Text = frmReceiveFeedingFee.lblName.Text.ToUpper
                lblAmount.Text = frmReceiveFeedingFee.rtbAmountPaid.Text.ToUpper
                lblClass.Text = frmReceiveFeedingFee.lblClass.Text.ToUpper
                lblStudentID.Text = frmReceiveFeedingFee.lblStudentID.Text.ToUpper
                lblAmountWords.Text = General.ConvertCurrencyToWords(frmReceiveFeedingFee.rtbAmountPaid.Text).ToUpper
                lblNarration.Text = frmReceiveFeedingFee.cboDescription.Text.ToUpper & " " & "OF" & " " & "FEEDING FEE"
                lblPayTo.Text = (General.LoggedInUserName)
                ' Replaces the label set during the counter read with the number of the receipt
                ' being edited.
                lblReceiptNumber.Text = "SFD" & frmRetrieveReceipt.lblReceiptNo.Text
            End If
            pd = New Printing.PrintDocument
            Me.StartPosition = FormStartPosition.CenterScreen
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    Private Sub GetCorporateDetails()
        Dim strSQL As String
        Dim rdr As SqlDataReader

        Try
            strSQL = "SELECT * FROM School_Details"
            rdr = General.CreateReader(strSQL)

            ' Every row is read, and the values from the last row are the ones that remain on the
            ' labels.
            Do While rdr.Read = True
                Me.lblSchoolName.Text = (General.DBGetText(rdr("School_Name")))
                Me.lblLocation.Text = General.DBGetText(rdr("School_Name")) & " . " & General.DBGetText(rdr("School_location"))
                Me.lblContact.Text = (" Tel: " & General.DBGetText(rdr("School_Tel1")) & " . Fax: " & General.DBGetText(rdr("School_Fax")) & " . Email: " & General.DBGetText(rdr("School_Email")) & " . " & "Website: " & General.DBGetText(rdr("School_Web")))
                ' A NULL logo makes this cast throw. The catch then logs it, and the picture box
                ' is left without an image.
                bytBLOBData = CType(rdr("school_logo"), Byte())
            Loop
            rdr.Close()
            rdr = Nothing
            If Not bytBLOBData Is Nothing Then
                Dim stmBLOBData As New MemoryStream(bytBLOBData)
                picPhoto.Image = Image.FromStream(stmBLOBData)
            End If
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is printed or sent unless the save succeeds. On failure the user is told and the
    ''' form closes.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If SaveFormData() = True Then
            ' The buttons and the checkbox are hidden before the screen capture so that they do
            ' not appear on the printed image.
            btnPrint.Visible = False
            btnCancel.Visible = False
            chkSendText.Visible = False
            GetFormImage()
            ' This runs after the save, so Balance already includes this payment when SendSMS puts
            ' it in the message.
            CalculateBalance()

            ' An SMS is sent only when a phone number is present and the user ticked the checkbox.
            If Not frmReceiveFeedingFee.lblPhoneSMS.Text = String.Empty Then
                If chkSendText.Checked = True Then
                    SendSMS()
                End If
            End If


            btnPrint.Visible = True
            btnCancel.Visible = True
            chkSendText.Visible = True
            ' The receipt number reaches the report through General.ReceiptNumber, and the
            ' viewer's Tag selects the report.
            General.ReceiptNumber = Me.lblReceiptNumber.Text
            Me.Close()
            ReportBuiltinViewer.Tag = "TermReceiptBookFeeding"
            ReportBuiltinViewer.ShowDialog()
        Else
            MsgBox("An error occurred whiles applying changes please try again.", MsgBoxStyle.Critical, "ElneTec")
            Me.Close()
        End If
    End Sub

    Private Sub CalculateBalance()
        Dim Sql As String
        Dim rdr As SqlDataReader
        Try
            ' With several rows for the student, the last row read sets Balance. With no rows,
            ' Balance is not changed.
            Sql = "SELECT (feedue - amountpaid) AS Balance FROM tblTotalFeedingBill WHERE StudentID=" & General.DBText(frmReceiveFeedingFee.lblStudentID.Text)
            rdr = General.CreateReader(Sql)
            While rdr.Read
                Balance = General.DBGetDecimal(rdr.Item("Balance"))
            End While
            rdr.Close()
            rdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sends the payment notice as one HTTP GET request to the gateway host and port from settings,
    ''' with every parameter in the query string.
    ''' </summary>
    Private Sub SendSMS()
        Dim strResult As String
        Dim Provider As String = My.Settings.SMSGatewayHost
        Dim Port As String = My.Settings.SMSGatewayPort
        Dim MessageType As Integer = 0
        Dim Message As String = "FEES RECEIVED FROM:" & lblReceivedForm.Text & vbNewLine
        Message = Message & "CREDIT: GHC" & lblAmount.Text & vbNewLine
        Message = Message & "BALANCE: GHC" & Me.Balance & vbNewLine
        Message = Message & "TIME:" & Now() & " " & "Thanks"
        ' The message is URL-encoded here, so it is appended to the request string as is below.
        Message = System.Web.HttpUtility.UrlEncode(Message)

        ' MessageType is fixed at 0, so this hex conversion does not run and the plain encoded
        ' text is sent.
        If MessageType = 2 Or MessageType = 6 Then
            Message = ConvertToUnicode(Message)
        End If

        'Delivery report 1=yes 0=no
        Dim DeliveryReport As Integer = 1
        'recipent phone number format e.g 23300000000
        Dim Destination As String = "233" & Replace(frmReceiveFeedingFee.lblPhoneSMS.Text, 0, "", 1, 1)

        Dim StrRes As String = ""
        ' Destination is "233" followed by the phone label with its first "0" removed, so
        ' 0241234567 gives 233241234567. UserName and Password are URL-encoded here, and
        ' SenderName is not.
        Dim request As String = "http://" & Provider & ":" & Port & "/bulksms/bulksms?" & "username=" & System.Web.HttpUtility.UrlEncode(Me.UserName) & "&password=" & System.Web.HttpUtility.UrlEncode(Password) & "&type=" & MessageType & "&dlr=" & DeliveryReport & "&destination=" & Destination & "&source=" & SenderName & "&message=" & Message
        Dim oRequest As System.Net.WebRequest = System.Net.WebRequest.Create(request)
        ' The timeout is in milliseconds, so the request waits 25 seconds.
        oRequest.Timeout = 25000
        Try
            Dim oResponse As System.Net.WebResponse
            oResponse = oRequest.GetResponse()
            Dim oStreamReader As New System.IO.StreamReader(oResponse.GetResponseStream())
            ' The gateway's reply is read but not inspected, so any response counts as sent.
            StrRes = oStreamReader.ReadToEnd()
            oResponse.Close()
            MsgBox("Message(s) send to recepient: Tel " & frmReceiveFeedingFee.lblPhoneSMS.Text, MsgBoxStyle.OkOnly, "ElneTec")
        Catch ex As Exception
            ' Every exception, not only a timeout, shows this same message.
            StrRes = "Request Timeout: Message failed - Note: This message usually displays when  you don't have enough credit for SMS or you are presently not connected to the internet."
            MsgBox(StrRes)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after commit. On any exception it rolls back, logs and emails the error,
    ''' and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim Sql As String
        Dim ReceivedFrom As String = String.Empty
        Try
            Me.Cursor = Cursors.WaitCursor
            ReceivedFrom = frmReceiveFeedingFee.rtbReceivedFrom.Text
            TransactionBegin()
            ' For a new receipt a paid row is inserted and the amount is added to the student's
            ' total. Otherwise the row with this receipt number is overwritten and the total is
            ' adjusted by the difference.
            If Me.Tag = "New" Then
                Sql = "INSERT INTO tblFeedingfeesPaid " _
                        & "(itemname,unitprice,TotalPrice,paymentdate,studentID,receiptno,totalbill,className,paymentType,receivedfrom,receivedBy) " _
                        & "VALUES (" & General.DBText(frmReceiveFeedingFee.cboDescription.Text) _
                        & "," & General.DBNum(Val(frmReceiveFeedingFee.rtbAmountPaid.Text)) _
                        & "," & General.DBNum(frmReceiveFeedingFee.rtbAmountDue.Text) _
                        & "," & General.DBDate(frmReceiveFeedingFee.dtpReceivedDate.Value) _
                        & "," & General.DBText(frmReceiveFeedingFee.lblStudentID.Text) _
                        & "," & General.DBText(Me.lblReceiptNumber.Text) _
                        & "," & General.DBNum(frmReceiveFeedingFee.lblTotalBill.Text) _
                        & "," & General.DBText(frmReceiveFeedingFee.lblClass.Text) _
                        & "," & General.DBText("Receipt") _
                        & "," & General.DBText(ReceivedFrom) _
                        & "," & General.DBText(General.LoggedInUserName) & ")"
                General.ExecuteSQLReturn(Sql) 'execute sql statement
                ' UpdateBill has already rolled back when it returns False. Throwing here sends
                ' control to the catch, which skips the commit.
                If Not UpdateBill() Then Throw New Exception("The total bill could not be updated.")
            Else
                Sql = "UPDATE tblFeedingfeesPaid" _
                    & " SET itemname=" & General.DBText(frmReceiveFeedingFee.cboDescription.Text) _
                    & ",unitprice=" & General.DBNum(Val(frmReceiveFeedingFee.rtbAmountPaid.Text)) _
                    & ",TotalPrice=" & General.DBNum(Val(frmReceiveFeedingFee.rtbAmountDue.Text)) _
                    & ",paymentdate=" & General.DBDate(frmReceiveFeedingFee.dtpReceivedDate.Value) _
                    & ",receiptno=" & General.DBText(Me.lblReceiptNumber.Text) _
                    & ",paymentType=" & General.DBText("Receipt") _
                    & ",receivedfrom=" & General.DBText(ReceivedFrom) _
                    & ",totalbill=" & General.DBNum(frmReceiveFeedingFee.lblTotalBill.Text) _
                    & ",ReceivedBy=" & General.DBText(General.LoggedInUserName) _
                    & " WHERE receiptno=@p0"
                ' The receipt number is passed along with the statement and fills the @p0
                ' placeholder in its WHERE clause.
                Receipt.Query(Sql, Me.lblReceiptNumber.Text)
                ' UpdateTotalBill handles its own errors and does not report them, so this path
                ' still reaches the commit and returns True.
                UpdateTotalBill()
            End If
            TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Adds this payment to the student's row in tblTotalFeedingBill, creating the row when none
    ''' exists. On error it rolls back and returns False.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        Dim Sql As String
        Dim rdrPreviousBill As SqlDataReader
        Dim PreviousPaid As Decimal
        Dim CheckBillExists As Integer
        Dim strSQLBill As String

        Try
            ' The row count decides between adding to an existing bill row and creating a new one.
            Sql = "SELECT count(*) as counter FROM tblTotalFeedingBill where studentid=" & General.DBText(frmReceiveFeedingFee.lblStudentID.Text)
            rdrPreviousBill = General.CreateReader(Sql)
            While rdrPreviousBill.Read
                CheckBillExists = General.DBGetInteger(rdrPreviousBill.Item("counter"))
            End While
            rdrPreviousBill.Close()
            rdrPreviousBill = Nothing

            ' If the student has more than one row, the last amountpaid read is the one used.
            If CheckBillExists > 0 Then
                Sql = "SELECT amountpaid FROM tblTotalFeedingBill where studentid=" & General.DBText(frmReceiveFeedingFee.lblStudentID.Text)
                rdrPreviousBill = General.CreateReader(Sql)
                While rdrPreviousBill.Read
                    PreviousPaid = General.DBGetDecimal(rdrPreviousBill.Item("amountpaid"))
                End While
                rdrPreviousBill.Close()
                rdrPreviousBill = Nothing
            End If

            If CheckBillExists > 0 Then 'update if the bill already exists

                ' The payment is added to the stored total. For example, 200 already paid plus 50
                ' now writes 250.
                Dim Val3 As Decimal = System.Convert.ToDouble(PreviousPaid) + Val(frmReceiveFeedingFee.rtbAmountPaid.Text)
                Me.Cursor = Cursors.WaitCursor
                ' The update has no other condition, so every row for the student receives the new
                ' total.
                strSQLBill = "UPDATE tblTotalFeedingBill SET amountpaid =" & General.DBNum(Val3) & " where studentid=" & General.DBText(frmReceiveFeedingFee.lblStudentID.Text)
                General.ExecuteSQL(strSQLBill)

            Else 'insert if bill doesnt exist

                ' A new row starts with the current amount due as feedue and this payment as
                ' amountpaid. For example, a due of 300 and a payment of 100 leave a balance of
                ' 200.
                Sql = "INSERT INTO tblTotalFeedingBill (feedue,amountpaid,studentid) " _
                & "VALUES (" & General.DBText(frmReceiveFeedingFee.rtbAmountDue.Text) _
                & "," & General.DBText(frmReceiveFeedingFee.rtbAmountPaid.Text) _
                & "," & General.DBText(frmReceiveFeedingFee.lblStudentID.Text) & ")"
                General.ExecuteSQLReturn(Sql) 'execute sql statement
            End If

            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' The rollback runs before the error is returned to SaveFormData.
            TransactionRollback()
            If Not rdrPreviousBill Is Nothing Then
                rdrPreviousBill.Close()
                rdrPreviousBill = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Recomputes amountpaid in tblTotalFeedingBill from the values on frmRetrieveReceipt.
    ''' </summary>
    Private Sub UpdateTotalBill()
        Dim Sql As String
        Dim rdr As SqlDataReader
        Dim PreviousAmountPaid As Decimal
        Dim TotalAmountPaid As Decimal
        Dim DifferenceMade As Decimal

        Try
            ' The student is taken from frmRetrieveReceipt, not from frmReceiveFeedingFee as in
            ' UpdateBill.
            Sql = "SELECT amountpaid FROM tblTotalFeedingBill where studentid=" & General.DBText(frmRetrieveReceipt.lblStudentID.Text)
            rdr = General.CreateReader(Sql)
            While rdr.Read
                PreviousAmountPaid = General.DBGetDecimal(rdr.Item("amountpaid"))
            End While
            rdr.Close()
            rdr = Nothing

            ' Old amount 200 with 150 paid now gives 50, and 150 with 200 gives -50. The
            ' difference is taken off, so the stored amount falls or rises by 50.
            DifferenceMade = Val(frmRetrieveReceipt.txtOldBalance.Text) - Val(frmRetrieveReceipt.rtbAmountPaid.Text)
            ' For example, with 500 stored, an old amount of 200 and a new payment of 150, the
            ' difference is 50 and 450 is written.
            TotalAmountPaid = PreviousAmountPaid - DifferenceMade
            Me.Cursor = Cursors.WaitCursor

            'Update billed amount with current amount Paid 
            Sql = "UPDATE tblTotalFeedingBill SET amountpaid =" & General.DBNum(TotalAmountPaid) & " where studentid=" & General.DBText(frmRetrieveReceipt.lblStudentID.Text)
            General.ExecuteSQL(Sql)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Errors roll back here but are not passed on to SaveFormData.
            TransactionRollback()
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every row of receipt. The returned number and the label both reflect the last row
    ''' read.
    ''' </summary>
    Private Function GetAutomaticReceiptID() As Integer
        Dim sql As String
        Dim ReceiptNumber As Long
        Dim rdr As SqlDataReader

        Try
            sql = "SELECT receiptno from receipt"
            rdr = General.CreateReader(sql)
            While rdr.Read
                ' An empty table leaves the number at 0 and the label unchanged.
                ReceiptNumber = General.DBGetInteger(rdr.Item("receiptno"))
                Me.lblReceiptNumber.Text = "SFD" & ReceiptNumber
            End While
            rdr.Close()
            rdr = Nothing
            ' The Long is narrowed to Integer on return. A value too large for Integer throws here
            ' and is handled by the catch.
            Return ReceiptNumber
        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            ' Nothing converts to 0 for an Integer return, so a failed read gives 0 and the next
            ' counter written is 1.
            Return Nothing
        End Try
    End Function

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage
        ' GetFormImage must have run first, so that formImage holds the capture.
        e.Graphics.DrawImage(formImage, 100, 100)  'the 100,100 are the placement of the image on the printed page
    End Sub

    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long

    ''' <summary>
    ''' Copies the form's pixels from the screen into formImage, so anything lying over the form at
    ''' that moment is captured as well.
    ''' </summary>
    Private Sub GetFormImage()
        Dim g As Graphics = Me.CreateGraphics()                                   'get a graphic object
        Dim s As Size = Me.Size                                                   'get Size of the Form
        formImage = New Bitmap(s.Width, s.Height, g)                              'set the global bitmap
        Dim mg As Graphics = Graphics.FromImage(formImage)                        'set the graphic var with the global bitmap
        Dim dc1 As IntPtr = g.GetHdc()                                            'get the handle on the form
        Dim dc2 As IntPtr = mg.GetHdc()                                           'get the handle on the bitmap
        ' The border sizes are the difference between the outer size and the client size. For
        ' example, an 800x600 form with a 784x561 client area has borders of 16 and 39.
        Dim windowBorderWidth As Integer = (Me.Width - Me.ClientRectangle.Width)  'get the form with of the borders
        Dim windowBorderHeight As Integer = (Me.Height - Me.ClientRectangle.Height) 'get the form height of the borders
        Dim windowTitleHeight As Integer = 0                                      'set to 0
        Dim windowTitleWidth As Integer = 0                                       'set to 0
        ' The copy starts at the client area's top-left corner and covers the client size plus the
        ' border sizes, which equals the form's outer size.
        Graphics.FromImage(formImage).CopyFromScreen(Me.PointToScreen(New Point(-windowTitleWidth, -windowTitleHeight)), Point.Empty, _
               New Size(Me.ClientRectangle.Width + windowBorderWidth, Me.ClientRectangle.Height + windowBorderHeight))   'copy the form's image from the screen
        ' Each device context handle taken above is released on the Graphics object it came from.
        g.ReleaseHdc(dc1)                                                         'release the form handle
        mg.ReleaseHdc(dc2)                                                        'release the bitmap handle
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the given number plus one as receiptno. The statement has no WHERE clause, so it sets
    ''' every row of receipt.
    ''' </summary>
    Private Function UpdateReceiptNo(ByVal oldReceiptNo As Integer) As Boolean
        Dim vSQL As String

        oldReceiptNo = oldReceiptNo + 1
        ' From here on, errors jump to PROC_ERR, which restores the cursor, reports the error and
        ' returns False.
        On Error GoTo PROC_ERR

        Me.Cursor = Cursors.WaitCursor
        vSQL = "UPDATE receipt SET receiptno =" & General.DBNum(oldReceiptNo)
        ExecuteSQL(vSQL)
        Me.Cursor = Cursors.Default
        Return True

' This label is reached only by an error jump, because Return True comes before it.
PROC_ERR:
        Me.Cursor = Cursors.Default
        General.GeneralError("Sales.UpdateReceiptNo", Err.GetException)
        Return False
    End Function

End Class
