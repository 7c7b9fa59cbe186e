Option Compare Text
Imports System.Text
Imports System.Data.SqlClient
Imports System.Net
Imports System.IO
Imports System.Web
Imports System.Security.Cryptography
Public Class frmBusFeeReceiptPreview
    Private newID As Integer
    Dim Fees(12, 2) As Decimal
    Dim TotalBillDue As Decimal
    Dim bytBLOBData As Byte()
    Dim imgDataNew As Byte
    Dim Balance As Decimal
    Dim Password As String
    Dim UserName As String
    Dim SenderName As String
    Private WithEvents pd As Printing.PrintDocument
    Dim formImage As Bitmap
    Private el As New ErrorLogger

    ' Declare the BitBlt function from  gdi32.dll
    Private Declare Function BitBlt Lib "gdi32.dll" _
  (ByVal hdcDest As IntPtr, _
  ByVal nXDest As Integer, _
  ByVal nYDest As Integer, _
  ByVal nWidth As Integer, _
  ByVal nHeight As Integer, _
  ByVal hdcSrc As IntPtr, _
  ByVal nXSrc As Integer, _
  ByVal nYSrc As Integer, _
  ByVal dwRop As Integer) As Long

    Public Function ConvertToUnicode(ByVal str As String) As String
        ' Code to convert to unicode

        Dim btArray As Byte() = Encoding.Unicode.GetBytes(str)

        Dim res As String = ""
        For cnt As Int32 = 0 To btArray.Length - 1
            ' swap unicode 0x1234 is stored as 0x34 0x12
            If cnt Mod 2 = 0 Then
                Dim byt As Integer = btArray(cnt)
                btArray(cnt) = btArray(cnt + 1)
                btArray(cnt + 1) = byt
            End If
        Next

        For cnt As Int32 = 0 To btArray.Length - 1
            Dim x As String = Hex(btArray(cnt))
            ' Each Hex conversion returns at most
            ' two hex numbers. If its less than 0x10
            ' then a single leading 0 is not added and
            ' we need to explictly pad it with a zero
            If x.Length = 1 Then
                x = "0" + x
            End If
            res += x
        Next
        Return res
    End Function
    Private Sub GetSMSDetails()
        'To get the SMS configurations
        Dim rst As SqlDataReader = Nothing
        Dim strPassword As String
        Dim strUserName As String
        Dim strSenderName As String
        Dim strSQL1 As String
        Dim strSQL2 As String
        Dim strSQL3 As String

        Try
            strPassword = "SMSPassword"
            strUserName = "SMSUsername"
            strSenderName = "SMSSenderName"
            'select the sms password from getsystemvalue

            strSQL1 = "SELECT ValueData FROM systemValue WHERE valueName = " & General.DBText(strUserName)
            strSQL2 = "SELECT ValueData FROM systemValue WHERE valueName = " & General.DBText(strPassword)
            strSQL3 = "SELECT ValueData FROM systemValue WHERE valueName = " & General.DBText(strSenderName)
            UserName = General.DBGetText(General.ExecuteSQLReturn(strSQL1))
            Password = General.DBGetText(General.ExecuteSQLReturn(strSQL2))
            If Password IsNot Nothing Then
                Password = Decrypt(General.DBGetText(Password))
            End If

            SenderName = General.DBGetText(General.ExecuteSQLReturn(strSQL3))
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
        End Try
    End Sub
    Public Function Decrypt(ByVal cipherText As String) As String
        Dim passPhrase As String = "mySMSvalue" 'can be any string
        Dim saltValue As String = "mySaltValue" ' can be any string
        Dim hashAlgorithm As String = "SHA1" ' can be "MD5"
        Dim passwordIterations As Integer = 2 ' can be any number
        Dim initVector As String = "@1B2c3D4e5F6g7H8" ' must be 16 bytes
        Dim keySize As Integer = 256 ' can be 192 or 128

        ' Convert strings defining encryption key characteristics.
        Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)

        ' Convert our ciphertext into a byte array.
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)

        ' First, we must create a password, from which the key will be 
        ' derived. This password will be generated from the specified 
        ' passphrase and salt value. The password will be created using
        ' the specified hash algorithm. Password creation can be done in
        ' several iterations.
        Dim derivedPassword As PasswordDeriveBytes = New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes As Byte() = derivedPassword.GetBytes(keySize \ 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As RijndaelManaged = New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = CipherMode.CBC

        ' Generate decryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream As MemoryStream = New MemoryStream(cipherTextBytes)

        ' Define cryptographic stream which will read and decrypt the data.
        Dim cryptoStream As CryptoStream = New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)

        ' Since at this point we don't know what the size of decrypted data
        ' will be, allocate the buffer long enough to hold ciphertext;
        ' plaintext is never longer than ciphertext.
        Dim plainTextBytes As Byte() = New Byte(cipherTextBytes.Length - 1) {}

        ' Start decrypting.
        Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length)

        ' Close both streams.
        memoryStream.Close()
        cryptoStream.Close()

        ' Convert decrypted data into a string. 
        ' Let us assume that the original plaintext string was UTF8-encoded.
        Dim plainText As String = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

        ' Return decrypted string.
        Return plainText

    End Function
    Private Sub frmReceiptPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetSMSDetails()
        UpdateReceiptNo(GetAutomaticReceiptID())
        GetCorporateDetails()
        Try
            '  Receipt is either a new one from sales or a retrieved old receipt
            If Me.Tag = "New" Then
                '  This is a new receipt so i get values from the sales form 
                'and pass on to the ReceiptPreviewform
                lblDate.Text = frmReceiveBusFee.dtpReceivedDate.Value
                lblCurrency.Text = "GHANA CEDIS"
                lblReceivedForm.Text = frmReceiveBusFee.rtbReceivedFrom.Text.ToUpper
                lblPaymentMode.Text = "CASH"
                lblReceivedFrom.Text = frmReceiveBusFee.lblName.Text.ToUpper
                lblAmount.Text = frmReceiveBusFee.rtbAmountPaid.Text.ToUpper
                lblClass.Text = frmReceiveBusFee.lblClass.Text.ToUpper
                lblStudentID.Text = frmReceiveBusFee.lblStudentID.Text.ToUpper
                lblAmountWords.Text = ConvertCurrencyToWords(frmReceiveBusFee.rtbAmountPaid.Text).ToUpper
                lblNarration.Text = frmReceiveBusFee.cboDescription.Text.ToUpper() + " OF BUS FEE"
                lblPayTo.Text = LoggedInUserName
                Dim Balance As Decimal = Val(frmReceiveBusFee.rtbAmountDue.Text) - Val(frmReceiveBusFee.rtbAmountPaid.Text)
                If Balance < 0 Then
                    lblBalance.Text = CStr(System.Math.Abs(Balance)) + " Credit"
                Else
                    lblBalance.Text = Balance
                End If
                GetAutomaticReceiptID()
            Else
                '  This is an update of an old receipt that is being retrieved
                'and passed on to the ReceiptPreview form
                lblDate.Text = frmReceiveBusFee.dtpReceivedDate.Value
                lblCurrency.Text = "GHANA CEDIS"
                lblReceivedForm.Text = frmRetrieveReceipt.rtbReceivedFrom.Text.ToUpper
                lblPaymentMode.Text = (frmRetrieveReceipt.txtCash.Text + "/" + frmRetrieveReceipt.txtCheque.Text + "/" + frmRetrieveReceipt.txtPostalOrder.Text + "/" + frmRetrieveReceipt.txtPayInSlip.Text).ToUpper()
                lblReceivedFrom.Text = frmRetrieveReceipt.lblName.Text.ToUpper
                lblAmount.Text = frmRetrieveReceipt.rtbAmountPaid.Text.ToUpper
                lblClass.Text = frmRetrieveReceipt.lblClass.Text.ToUpper
                lblStudentID.Text = frmRetrieveReceipt.lblStudentID.Text.ToUpper
                lblAmountWords.Text = ConvertCurrencyToWords(frmRetrieveReceipt.rtbAmountPaid.Text).ToUpper
                lblNarration.Text = frmRetrieveReceipt.rtbSchoolFees.Text.ToUpper + " OF BUS FEE"
                lblPayTo.Text = LoggedInUserName
                lblReceiptNumber.Text = "SFD" + frmRetrieveReceipt.lblReceiptNo.Text
            End If
            'Instantiate the printing object
            pd = New Printing.PrintDocument
            'Specify that the form will appear in the centre screen
            Me.StartPosition = FormStartPosition.CenterScreen

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
        End Try
    End Sub
    Private Sub GetCorporateDetails()
        'To get the school logo and contact details
        Dim strSQL As String
        Dim rst As SqlDataReader = Nothing
        Try
            strSQL = "SELECT * FROM School_Details"
            rst = General.CreateReader(strSQL)
            Do While rst.Read
                lblSchoolName.Text = General.DBGetText(rst.Item("School_Name"))
                lblLocation.Text = General.DBGetText(rst.Item("School_Name")) + " . " + General.DBGetText(rst.Item("School_location"))
                lblContact.Text = " Tel: " + General.DBGetText(rst.Item("School_Tel1")) + " . Fax: " + General.DBGetText(rst.Item("School_Fax")) + " . Email: " + General.DBGetText(rst.Item("School_Email")) + " . Website: " + General.DBGetText(rst.Item("School_Web"))
                bytBLOBData = DirectCast(rst.Item("school_logo"), Byte())
            Loop
            rst.Close()
            rst = Nothing
            Dim oMemoryStream As MemoryStream
            If bytBLOBData IsNot Nothing Then
                oMemoryStream = New MemoryStream(bytBLOBData)
                picPhoto.Image = Image.FromStream(oMemoryStream)
            End If
        Catch ex As Exception
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
        End Try
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        '  This button saves the receipt and prints it to the configured printer
        'The first in the printing process is to save the form
        If SaveFormData() = True Then
            btnPrint.Visible = False
            btnCancel.Visible = False
            chkSendText.Visible = False
            GetFormImage()
            CalculateBalance()
            If frmReceiveBusFee.lblPhoneSMS.Text <> String.Empty Then
                If chkSendText.Checked = True Then
                    SendSMS()
                End If
            End If
            btnPrint.Visible = True
            btnCancel.Visible = True
            chkSendText.Visible = True
            ReceiptNumber = lblReceiptNumber.Text
            Me.Close()
            ReportBuiltinViewer.Tag = "TermReceiptBook"
            ReportBuiltinViewer.ShowDialog()
        Else
            MsgBox("An error occurred whiles applying changes please try again.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ElneTec")
            Me.Close()
        End If
    End Sub
    Private Sub CalculateBalance()
        'We need to calculate balance so it can be used for the text message
        Dim strSQL As String
        Dim rst As SqlDataReader = Nothing
        Try
            strSQL = "SELECT (feedue - amountpaid) AS Balance FROM tblTotalTransportBill WHERE StudentID=" + General.DBText(frmReceiveBusFee.lblStudentID.Text)
            rst = General.CreateReader(strSQL)
            Do While rst.Read
                Balance = General.DBGetDecimal(rst.Item("Balance"))
            Loop
            rst.Close()
            rst = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
        End Try
    End Sub
    Private Sub SendSMS()
        'function to send SMS to the payer
        'This is the main function to send http request
        Dim myHttpWebRequest As WebRequest
        Dim myHttpWebResponse As WebResponse
        Dim SMSServer As String = My.Settings.SMSGatewayHost
        Dim SMSPort As String = My.Settings.SMSGatewayPort
        Dim messageType As Integer = 0
        Dim message As String = "FEES RECEIVED FROM:" + lblReceivedForm.Text + vbNewLine
        message = message + "CREDIT: GHC" + lblAmount.Text + vbNewLine
        message = message + "BALANCE: GHC" + CStr(Balance) + vbNewLine
        message = message & "TIME:" & Now() & " Thanks"
        message = HttpUtility.UrlEncode(message)
        If messageType = 2 Or messageType = 6 Then message = ConvertToUnicode(message)
        'Force delivery reports
        Dim reportType As Integer
        reportType = 1
        Dim number As String = "233" & Replace(frmReceiveBusFee.lblPhoneSMS.Text, 0, "", 1, 1, CompareMethod.Text)
        Dim result As String = ""

        Dim URL As String = "http://" & SMSServer & ":" & SMSPort & "/bulksms/bulksms?" & "username=" & HttpUtility.UrlEncode(UserName) & "&password=" & HttpUtility.UrlEncode(Password) & "&type=" & messageType & "&dlr=" & reportType & "&destination=" & number & "&source=" & SenderName & "&message=" & message & ""
        'Create a new WebRequest object to the mentioned URL.
        myHttpWebRequest = WebRequest.Create(URL)
        myHttpWebRequest.Timeout = 25000
        Try
            'Wait for a response from the SMS gateway server
            myHttpWebResponse = myHttpWebRequest.GetResponse()
            Dim myRead As StreamReader = New StreamReader(myHttpWebResponse.GetResponseStream())
            result = myRead.ReadToEnd()
            myHttpWebResponse.Close()
            MsgBox("Message(s) send to recepient: Tel " + frmReceiveBusFee.lblPhoneSMS.Text, vbOKOnly, "ElneTec")
        Catch expected As Exception
            result = "Request Timeout: Message failed - Note: This message usually displays when  you don't have enough credit for SMS or you are presently not connected to the internet."
            MsgBox(result)
        End Try
    End Sub
    Private Function SaveFormData() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strSQL As String
            Dim strReceivedFrom As String
            strReceivedFrom = frmReceiveBusFee.rtbReceivedFrom.Text
            'Wrap the updates in a transaction
            TransactionBegin()

            If Me.Tag = "New" Then
                '  This is an insert of the new record to the receipt table
                'Below is the insert statement
                strSQL = "INSERT INTO tblTransportfeesPaid (itemname,unitprice,TotalPrice,paymentdate,studentID,receiptno,totalbill,className,paymentType,receivedfrom,bus,receivedBy) VALUES (" & _
                         DBText(frmReceiveBusFee.cboDescription.Text) & "," & _
                         DBNum(Val(frmReceiveBusFee.rtbAmountPaid.Text)) & "," & _
                         DBNum(frmReceiveBusFee.rtbAmountDue.Text) & "," & _
                         DBDate(frmReceiveBusFee.dtpReceivedDate.Value) & "," & _
                         DBText(frmReceiveBusFee.lblStudentID.Text) & "," & _
                         DBText(lblReceiptNumber.Text) & "," & _
                         DBNum(frmReceiveBusFee.lblTotalBill.Text) & "," & _
                         DBText(frmReceiveBusFee.lblClass.Text) & "," & _
                         DBText("Receipt") & "," & _
                         DBText(strReceivedFrom) & "," & _
                         DBCombo(frmReceiveBusFee.cboBus) & "," & _
                         DBText(LoggedInUserName) & _
                         ")"
                General.ExecuteSQLReturn(strSQL)

                If Not UpdateBill() Then Throw New Exception("The total bill could not be updated.")
            Else
                '  This is an update of the current receipt
                strSQL = "UPDATE tblTransportfeesPaid SET " & _
                        "itemname=" & DBText(frmReceiveBusFee.cboDescription.Text) & "," & _
                        "unitprice=" & DBNum(Val(frmReceiveBusFee.rtbAmountPaid.Text)) & "," & _
                        "TotalPrice=" & DBNum(Val(frmReceiveBusFee.rtbAmountDue.Text)) & "," & _
                        "paymentdate=" & DBDate(frmReceiveBusFee.dtpReceivedDate.Value) & "," & _
                        "receiptno=" & DBText(lblReceiptNumber.Text) & "," & _
                        "bus=" & DBCombo(frmReceiveBusFee.cboBus) & "," & _
                        "paymentType=" & DBText("Receipt") & "," & _
                        "receivedfrom=" & DBText(strReceivedFrom) & "," & _
                        "className=" & DBText(lblClass.Text) & "," & _
                        "studentname=" & DBText(strReceivedFrom) & "," & _
                        "totalbill=" & DBNum(frmReceiveBusFee.lblTotalBill.Text) & "," & _
                        "ReceivedBy=" & DBText(LoggedInUserName) & _
                        " WHERE receiptno=@p0"
                Receipt.Query(strSQL, lblReceiptNumber.Text)
                UpdateTotalBill()
            End If

            TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
            Return False
        End Try
    End Function
    Private Function UpdateBill() As Boolean
        Dim strSQL As String
        Dim rst As SqlDataReader = Nothing
        Dim prevPayment As Decimal
        Dim counter As Integer
        Try
            strSQL = "SELECT count(*) as counter FROM tblTotalTransportbill where studentid=" + General.DBText(frmReceiveBusFee.lblStudentID.Text)
            rst = General.CreateReader(strSQL)
            Do While rst.Read()
                counter = General.DBGetInteger(rst.Item("counter"))
            Loop
            rst.Close()
            rst = Nothing
            If counter > 0 Then
                strSQL = "SELECT amountpaid FROM tblTotalTransportbill where studentid=" + General.DBText(frmReceiveBusFee.lblStudentID.Text)
                rst = General.CreateReader(strSQL)
                Do While rst.Read
                    prevPayment = General.DBGetDecimal(rst.Item("amountpaid"))
                Loop
                rst.Close()
                rst = Nothing
            End If
            If counter > 0 Then
                Dim newBalance As Decimal = (CType(prevPayment, Double) + Val(frmReceiveBusFee.rtbAmountPaid.Text))
                Me.Cursor = Cursors.WaitCursor
                strSQL = "UPDATE tblTotalTransportbill SET amountpaid =" + General.DBNum(newBalance) + " where studentid=" + General.DBText(frmReceiveBusFee.lblStudentID.Text)
                General.ExecuteSQL(strSQL)
            Else
                strSQL = "INSERT INTO tblTotalTransportbill (feedue,amountpaid,studentid) VALUES (" + General.DBText(frmReceiveBusFee.rtbAmountDue.Text) + "," + General.DBText(frmReceiveBusFee.rtbAmountPaid.Text) + "," + General.DBText(frmReceiveBusFee.lblStudentID.Text) + ")"
                General.ExecuteSQLReturn(strSQL)
            End If
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            General.TransactionRollback()
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
            Return False
        End Try
    End Function
    Private Sub UpdateTotalBill()
        Dim strSQL As String
        Dim rst As SqlDataReader = Nothing
        Dim prevPayment As Decimal
        Try

            strSQL = "SELECT amountpaid FROM tblTotalTransportbill where studentid=" + General.DBText(frmRetrieveReceipt.lblStudentID.Text)
            rst = General.CreateReader(strSQL)
            Do While rst.Read
                prevPayment = General.DBGetDecimal(rst.Item("amountpaid"))
            Loop
            rst.Close()
            rst = Nothing
            Dim change As Decimal
            Dim newBalance As Decimal
            change = (Val(frmRetrieveReceipt.txtOldBalance.Text) - Val(frmRetrieveReceipt.rtbAmountPaid.Text))

            newBalance = prevPayment - change
            Me.Cursor = Cursors.WaitCursor
            strSQL = "UPDATE tblTotalTransportbill SET amountpaid =" + General.DBNum(newBalance) + " where studentid=" + General.DBText(frmRetrieveReceipt.lblStudentID.Text)
            General.ExecuteSQL(strSQL)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            General.TransactionRollback()
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
        End Try
    End Sub
    Private Function GetAutomaticReceiptID() As Integer
        Dim newID As Long
        Dim rst As SqlDataReader = Nothing
        Dim strSQL As String
        Try
            strSQL = "SELECT receiptno from receipt"
            rst = General.CreateReader(strSQL)


            Do While rst.Read
                newID = General.DBGetInteger(rst.Item("receiptno"))
                lblReceiptNumber.Text = "SFD" & newID
            Loop
            rst.Close()
            rst = Nothing
            Return newID
        Catch ex As Exception
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
            Return 0
        End Try
    End Function

    Private Sub pd_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles pd.PrintPage
        e.Graphics.DrawImage(formImage, 100, 100)
    End Sub

    Private Sub GetFormImage()
        ' Make a Graphics object for the form. 
        Dim frm_gr As Graphics = Me.CreateGraphics()

        ' Make an image the size of the form. 
        Dim frm_size As Size = Me.Size
        formImage = New Bitmap(frm_size.Width, frm_size.Height, frm_gr)

        ' Make a Graphics object for the image. 
        Dim img_gr As Graphics = Graphics.FromImage(formImage)

        ' Copy the form's image onto the Bitmap. 
        Dim dest_dc As IntPtr = frm_gr.GetHdc
        Dim src_dc As IntPtr = img_gr.GetHdc
        Dim border_width As Integer = Me.Width - Me.ClientRectangle.Width
        Dim border_height As Integer = Me.Height - Me.ClientRectangle.Height
        Dim x0 As Integer = 0
        Dim y0 As Integer = 0
        Graphics.FromImage(formImage).CopyFromScreen(Me.PointToScreen(New Point(-y0, -x0)), Point.Empty, New Size(Me.ClientRectangle.Width +
            border_width, Me.ClientRectangle.Height +
            border_height))
        frm_gr.ReleaseHdc(dest_dc)
        img_gr.ReleaseHdc(src_dc)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Function UpdateReceiptNo(ByVal oldReceiptNo As Integer) As Boolean

        Dim strSQL As String
        Dim newPrintCount As Integer

        newPrintCount = oldReceiptNo + 1

        On Error GoTo ErrorHandler

        Me.Cursor = Cursors.WaitCursor
        strSQL = "UPDATE receipt SET receiptno =" & DBNum(newPrintCount)
        General.ExecuteSQL(strSQL)
        Me.Cursor = Cursors.Default
        Return True

ErrorHandler:
        Me.Cursor = Cursors.Default
        Call GeneralError("Sales.UpdateReceiptNo", Err.GetException)
        Return False
    End Function
End Class
