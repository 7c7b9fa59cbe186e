' Builds a printable fee receipt with an original and a duplicate copy, and loads the settings and
' school details it needs. On load the form reads the SMS account values from SystemValue,
' decrypting the stored password through Decrypt, then sets the receipt number and fills the
' school header and logo. It then fills every label pair either from the fee-receiving form, when
' Tag is "New", or from the receipt-retrieval form and the saved history rows. Each method here
' logs and emails its exceptions instead of raising them, so loading carries on after a failed
' step. ConvertToUnicode is standalone: it returns the hex text of a string's UTF-16 big-endian
' bytes.
Option Compare Text

Imports System.Drawing.Printing
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class frmMonthlyReceiptPreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to a new PrintDocument at the end of the load handler; because the field is WithEvents,
    ''' Handles clauses bind to whichever instance it currently holds.
    ''' </summary>
    Private WithEvents pd As PrintDocument

    ''' <summary>
    ''' Encoding.Unicode yields UTF-16 little-endian bytes, two per code unit; swapping each pair
    ''' gives big-endian order, and each byte becomes two uppercase hex digits. For example, "A"
    ''' gives 41 00, which is swapped to 00 41 and returned as "0041". An empty string returns "".
    ''' </summary>
    Public Function ConvertToUnicode(ByVal str As String) As String
        Dim bytes As Byte() = System.Text.Encoding.Unicode.GetBytes(str)
        Dim result As String = ""

        For index = 0 To bytes.Length - 1

            ' The byte count is always even, so index + 1 stays in range; odd indices are passed
            ' over because their pair was already swapped.
            If index Mod 2 = 0 Then

                Dim temp As Integer = bytes(index)
                bytes(index) = bytes(index + 1)
                bytes(index + 1) = temp


            End If

        Next

        For position = 0 To bytes.Length - 1

            Dim hexPart As String = Hex(bytes(position))
            ' Hex drops leading zeros, so padding keeps every byte at exactly two characters and
            ' each code unit at four.
            If hexPart.Length = 1 Then

                hexPart = "0" & hexPart

            End If

            result = result & hexPart

        Next

        Return result

    End Function
    ''' <summary>
    ''' Runs three single-value lookups against SystemValue and sets UserName, Password and
    ''' SenderName in that order. If Decrypt throws, UserName is already set, Password still holds
    ''' the raw stored text, and SenderName is left unchanged.
    ''' </summary>
    Private Sub GetSMSDetails()
        Dim UsernameCode As String
        Dim PasswordCode As String
        Dim SenderNameCode As String
        Dim strSQL1 As String
        Dim strSQL2 As String
        Dim strSQL3 As String


        Dim recSMS As SqlClient.SqlDataReader

        Try
            UsernameCode = "SMSUserName"
            PasswordCode = "SMSPassword"
            SenderNameCode = "SMSSenderName"


            strSQL1 = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(UsernameCode)
            strSQL2 = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(PasswordCode)
            strSQL3 = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(SenderNameCode)

            UserName = DBGetText(ExecuteSQLReturn(strSQL1))
            Password = DBGetText(ExecuteSQLReturn(strSQL2))
            ' The stored password must be the Base64 text that Decrypt expects; otherwise the
            ' exception lands in the Catch below.
            Password = Decrypt(DBGetText(Password))
            SenderName = DBGetText(ExecuteSQLReturn(strSQL3))


        Catch ex As Exception
            ' The error is logged and emailed but not rethrown, so the load handler goes on to
            ' fill the receipt without the SMS values.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrorMail As String
            strErrorMail = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(strErrorMail)

            If Not (recSMS Is Nothing) Then
                recSMS.Close()
                recSMS = Nothing
            End If
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Reverses a Rijndael CBC encryption. The 32-byte key is derived from the passphrase and salt
    ''' below, and the IV comes from the fixed init vector. Only text that was encrypted with these
    ''' exact settings and then Base64-encoded will decrypt. A wrong key or bad padding raises a
    ''' CryptographicException to the caller.
    ''' </summary>
    Public Function Decrypt(ByVal cipherText As String) As String
        Dim EncryptionKey As String = "mySMSvalue"
        Dim salt As String = "mySaltValue"

        ' The hash, iteration count, IV and key size must match those used when the value was
        ' encrypted, or already stored values will no longer decrypt.
        Dim hashAlgorithm As String = "SHA1" 'RijndaelManaged parameters
        Dim passwordIterations As Integer = 2
        Dim initVector As String = "@1B2c3D4e5F6g7H8" 'must be 16 bytes
        ' 256 \ 8 = 32 key bytes are requested from the derived password.
        Dim keySize As Integer = 256
        ' Convert strings defining encryption key characteristics.
        Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(salt)

        ' Convert our ciphertext into a byte array.
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)
        ' First, we must create a password, from which the key will be 
        ' derived. This password will be generated from the specified 
        ' passphrase and salt value. The password will be created using
        ' the specified hash algorithm. Password creation can be done in
        ' several iterations.

        Dim derivedPassword As New PasswordDeriveBytes(EncryptionKey, saltValueBytes, hashAlgorithm, passwordIterations)
        ' Use the password to generate pseudo-random bytes for the encryption
        ' key.

        Dim keyBytes As Byte() = derivedPassword.GetBytes(keySize \ 8)
        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As New RijndaelManaged
        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = CipherMode.CBC
        ' Generate decryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)
        ' Define memory stream which will be used to hold encrypted data.

        Dim memoryStream As New MemoryStream(cipherTextBytes)

        ' The default PKCS7 padding is removed during the read, which is why decryptedByteCount,
        ' not the buffer length, bounds the UTF-8 conversion.
        Dim cryptoStream As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)
        ' Since at this point we don't know what the size of decrypted data
        ' will be, allocate the buffer long enough to hold ciphertext;
        ' plaintext is never longer than ciphertext.
        Dim plainTextBytes As Byte() = New Byte(0 To cipherTextBytes.Length - 1) {}
        ' Start decrypting.
        Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, 0, _
            plainTextBytes.Length)
        ' Close both streams.
        memoryStream.Close()
        cryptoStream.Close()
        ' Convert decrypted data into a string. 
        ' Let us assume that the original plaintext string was UTF8-encoded.
        Dim plainText As String = Encoding.UTF8.GetString(plainTextBytes, _
            0, decryptedByteCount)
        ' Return decrypted string.
        Return plainText
    End Function
    ''' <summary>
    ''' The font, SMS settings, receipt number and school details are set before the Try; the SMS
    ''' and school detail methods handle their own exceptions.
    ''' </summary>
    Private Sub frmMonthlyReceiptPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.SystemFont
        Call ChangeFontName(Me, My.Settings.SystemFont)

        Call GetSMSDetails()

        Call UpdateReceiptNo(GetAutomaticReceiptID)
        Call GetCorporateDetails()


        Try


            ' Option Compare Text makes this test case-insensitive, so "new" also takes the first
            ' branch; any other Tag fills the receipt from frmRetrieveReceipt.
            If Me.Tag = "New" Then

                ' Values are read straight from the default instance of frmReceiveMonthlyFees, so
                ' that form must still hold the payment being receipted.
                lblDate.Text = frmReceiveMonthlyFees.dtpReceivedDate.Value
                lblCurrency.Text = "GHANA CEDIS"
                lblReceivedForm.Text = frmReceiveMonthlyFees.rtbReceivedFrom.Text.ToUpper
                ' Joins the four payment fields with "/": cash "100" with the others empty shows
                ' "100///".
                lblPaymentMode.Text = (frmReceiveMonthlyFees.txtCash.Text & "/" & frmReceiveMonthlyFees.txtCheque.Text & "/" & frmReceiveMonthlyFees.txtPostalOrder.Text & "/" & frmReceiveMonthlyFees.txtPayInSlip.Text).ToUpper
                lblReceivedFrom.Text = frmReceiveMonthlyFees.lblName.Text.ToUpper
                lblAmount.Text = frmReceiveMonthlyFees.rtbAmountPaid.Text.ToUpper
                lblClass.Text = frmReceiveMonthlyFees.lblClass.Text.ToUpper
                lblCustomerCode.Text = frmReceiveMonthlyFees.lblStudentID.Text.ToUpper
                lblAmountWords.Text = ConvertCurrencyToWords(frmReceiveMonthlyFees.rtbAmountPaid.Text).ToUpper
                lblNarration.Text = frmReceiveMonthlyFees.cboDescription.Text.ToUpper
                lblPayTo.Text = LoggedInUserName
                ' Val reads leading digits and treats non-numeric text as 0: due "500" and paid
                ' "200" shows 300.
                lblBalance.Text = Val(frmReceiveMonthlyFees.rtbAmountDue.Text) - Val(frmReceiveMonthlyFees.rtbAmountPaid.Text)
                lblTerm.Text = frmReceiveMonthlyFees.PaymentTerm
                lblAcademicYear.Text = frmReceiveMonthlyFees.cboAcademicYear.Text.ToUpper
                ' Each "Dup" label mirrors its primary label for the second copy; a change to one
                ' must be made to its pair.
                lblDupDate.Text = frmReceiveMonthlyFees.dtpReceivedDate.Value
                lblDupCurrency.Text = "GHANA CEDIS"
                lblDupReceivedFrom.Text = frmReceiveMonthlyFees.rtbReceivedFrom.Text.ToUpper
                lblDupPaymentMode.Text = ((frmReceiveMonthlyFees.txtCash.Text & "/" & frmReceiveMonthlyFees.txtCheque.Text & "/" & frmReceiveMonthlyFees.txtPostalOrder.Text & "/" & frmReceiveMonthlyFees.txtPayInSlip.Text).ToUpper)
                lblDupStudentName.Text = frmReceiveMonthlyFees.lblName.Text.ToUpper
                lblDupReceivedAmt.Text = frmReceiveMonthlyFees.rtbAmountPaid.Text.ToUpper
                lblDupClass.Text = frmReceiveMonthlyFees.lblClass.Text.ToUpper
                lblDupStudentID.Text = frmReceiveMonthlyFees.lblStudentID.Text.ToUpper
                lblDupAmtWords.Text = ConvertCurrencyToWords(frmReceiveMonthlyFees.rtbAmountPaid.Text).ToUpper
                lblDupNarration.Text = frmReceiveMonthlyFees.cboDescription.Text.ToUpper
                lblDupPayTo.Text = (LoggedInUserName)
                lblDupBalance.Text = Val(frmReceiveMonthlyFees.rtbAmountDue.Text) - Val(frmReceiveMonthlyFees.rtbAmountPaid.Text)
                lblDupTerm.Text = frmReceiveMonthlyFees.PaymentTerm
                lblDupAcademicYear.Text = frmReceiveMonthlyFees.cboAcademicYear.Text.ToUpper
                AmountInWords = General.ConvertCurrencyToWords(frmReceiveMonthlyFees.rtbAmountPaid.Text)
                Call GetAutomaticReceiptID()

            Else
                ' This branch never sets lblDate from the form; the date comes only from the
                ' history rows below.
                lblCurrency.Text = "GHANA CEDIS"
                lblReceivedForm.Text = frmRetrieveReceipt.rtbReceivedFrom.Text.ToUpper
                lblPaymentMode.Text = ((frmRetrieveReceipt.txtCash.Text & "/" & frmRetrieveReceipt.txtCheque.Text & "/" & frmRetrieveReceipt.txtPostalOrder.Text & "/" & frmRetrieveReceipt.txtPayInSlip.Text).ToUpper)
                lblReceivedFrom.Text = frmRetrieveReceipt.lblName.Text.ToUpper
                lblAmount.Text = frmRetrieveReceipt.rtbAmountPaid.Text.ToUpper
                lblClass.Text = frmRetrieveReceipt.lblClass.Text.ToUpper
                lblCustomerCode.Text = frmRetrieveReceipt.lblStudentID.Text.ToUpper
                lblAmountWords.Text = ConvertCurrencyToWords(frmRetrieveReceipt.rtbAmountPaid.Text).ToUpper
                lblNarration.Text = frmRetrieveReceipt.rtbSchoolFees.Text.ToUpper
                lblPayTo.Text = LoggedInUserName
                ' The displayed number carries the "SFD" prefix, while the history query below
                ' uses the bare number.
                lblReceiptNumber.Text = "SFD" & frmRetrieveReceipt.lblReceiptNo.Text
                ' Term, academic year and date are the retrieved receipt's own, as saved with its
                ' fee lines under its number.
                For Each saved As DataRow In Receipt.Query("SELECT Term, AcademicYear, PaymentDate FROM tblHistoryMonthlyFeeReceived WHERE ReceiptNo=@p0", frmRetrieveReceipt.lblReceiptNo.Text).Rows
                    ' With no matching row, term, year and date keep their designer values; with
                    ' several rows, the last one read wins.
                    lblTerm.Text = DBGetText(saved("Term"))
                    lblAcademicYear.Text = DBGetText(saved("AcademicYear")).ToUpper
                    lblDate.Text = DBGetText(saved("PaymentDate"))
                    lblDupDate.Text = lblDate.Text
                Next
                lblDupCurrency.Text = "GHANA CEDIS"
                lblDupReceivedFrom.Text = frmRetrieveReceipt.rtbReceivedFrom.Text.ToUpper
                lblDupPaymentMode.Text = ((frmRetrieveReceipt.txtCash.Text & "/" & frmRetrieveReceipt.txtCheque.Text & "/" & frmRetrieveReceipt.txtPostalOrder.Text & "/" & frmRetrieveReceipt.txtPayInSlip.Text).ToUpper)
                lblDupStudentName.Text = frmRetrieveReceipt.lblName.Text.ToUpper
                lblDupReceivedAmt.Text = frmRetrieveReceipt.rtbAmountPaid.Text.ToUpper
                lblDupClass.Text = frmRetrieveReceipt.lblClass.Text.ToUpper
                lblDupStudentID.Text = frmRetrieveReceipt.lblStudentID.Text.ToUpper
                lblDupAmtWords.Text = ConvertCurrencyToWords(frmRetrieveReceipt.rtbAmountPaid.Text).ToUpper
                lblDupNarration.Text = frmRetrieveReceipt.rtbSchoolFees.Text.ToUpper
                lblDupPayTo.Text = (LoggedInUserName)
                lblDupReceiptNo.Text = "SFD" & frmRetrieveReceipt.lblReceiptNo.Text
                ' Copied from the primary labels after the loop so that both copies show the same
                ' saved values.
                lblDupTerm.Text = lblTerm.Text
                lblDupAcademicYear.Text = lblAcademicYear.Text


            End If

            ' A new PrintDocument is created each time the form loads, after the labels are
            ' filled.
            pd = New PrintDocument
            Me.StartPosition = FormStartPosition.CenterScreen

        Catch ex As Exception
            ' Any failure while filling the labels is logged and emailed, and the form still opens
            ' with whatever was set before the failure.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrorMail As String
            strErrorMail = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(strErrorMail)

        End Try
    End Sub

    ''' <summary>
    ''' Reads School_Details into the header labels of both copies and loads the logo into both
    ''' picture boxes. Each row read overwrites the labels, so the last row wins.
    ''' </summary>
    Private Sub GetCorporateDetails()
        Dim strSQL As String
        Dim recCorporate As SqlClient.SqlDataReader

        Try
            strSQL = "SELECT * FROM School_Details"
            recCorporate = CreateReader(strSQL)

            While recCorporate.Read
                lblSchoolName.Text = DBGetText(recCorporate!School_Name)
                ' The location line repeats the school name before the location, separated by " .
                ' ".
                lblLocation.Text = DBGetText(recCorporate!School_Name) & " . " & _
                                        DBGetText(recCorporate!School_location)

                lblContact.Text = " Tel: " & DBGetText(recCorporate!School_Tel1) & " . Fax: " _
                                & DBGetText(recCorporate!School_Fax) & " . Email: " & DBGetText(recCorporate!School_Email) & " . Website: " & DBGetText(recCorporate!School_Web)
                ' A null logo leaves bytBLOBData as it was, so a logo from an earlier read can
                ' still be shown.
                If Not IsDBNull(recCorporate.Item("school_logo")) Then
                    bytBLOBData = recCorporate.Item("school_logo")
                End If
            End While

            ' The reader is closed before the images are built, so a failure in image loading
            ' finds it already Nothing in the Catch.
            recCorporate.Close()
            recCorporate = Nothing


            'Copy Details
            lblDupSchoolName.Text = lblSchoolName.Text
            ' The duplicate header is copied after the loop so that it matches the last row read.
            lblDupLocation.Text = lblLocation.Text
            lblDupContact.Text = lblContact.Text

            ' The picture boxes only get images when logo bytes are present; otherwise they keep
            ' their current images.
            If bytBLOBData IsNot Nothing Then
                Dim ms As New MemoryStream(bytBLOBData)

                ' Each image comes from its own MemoryStream over the same bytes. Image.FromStream
                ' needs its stream to stay open for as long as the image is in use.
                picPhoto.Image = Image.FromStream(ms)
                picDupLogo.Image = Image.FromStream(New MemoryStream(bytBLOBData))

            End If

        Catch ex As Exception

            ' Reached with an open reader only when the query or reading failed before the normal
            ' close.
            If Not (recCorporate Is Nothing) Then
                recCorporate.Close()
                recCorporate = Nothing

            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrorMail As String
            strErrorMail = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(strErrorMail)

        End Try
    End Sub


End Class
