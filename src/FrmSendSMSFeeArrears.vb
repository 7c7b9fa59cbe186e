Option Compare Text

Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.IO
Imports System.Net
Imports System.Web

''' <summary>
''' Form that loads students with their fee arrears into dgvArrears, lets the user remove rows, and
''' sends each remaining row an SMS made of the message text plus the student's name and balance,
''' through an HTTP gateway.
''' </summary>
Public Class frmSendSMSFeeArrears
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Filled by GetSMSDetails at the start of btnOk_Click and read when building each gateway URL;
    ''' Password holds the already decrypted value.
    ''' </summary>
    Dim Password As String
    Dim SenderName As String
    Dim UserName As String
    ''' <summary>
    ''' One row per student, filled by GetStudentInfo: column 0 is a 1-based sequence number, 1 the
    ''' student ID, 2 the full name, 3 the class, 4 the arrears set by GetArrears, 5 the SMS phone,
    ''' and 6 to 8 the separate name parts.
    ''' </summary>
    Private StudentArray(,) As Object = New Object(0, 0) {}
    Private StudentFeeArray(,) As Object = New Object(0, 0) {}

    Private MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Sizes both arrays from the number of students whose class, sex, residence type, nationality,
    ''' house and ID are all present, so GetStudentInfo has a row ready for each student.
    ''' </summary>
    Private Sub ArrayCount()
        Dim Sql As String, dR As SqlDataReader, StudentCount As Int16

        Try
            Me.Cursor = Cursors.WaitCursor
            Sql = "SELECT Count(*) As IntCounter From Student WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND " _
                  & " (Nationality is not null) AND (House is not null) AND (student_ID is not null)"
            dR = CreateReader(Sql)
            While dR.Read
                ' The string converts implicitly to Int16, so a count above 32767 throws and is
                ' handled by the Catch below.
                StudentCount = dR("IntCounter").ToString
            End While
            dR.Close()
            dR = Nothing
            ' ReDim without Preserve discards earlier contents, which clears rows from a previous
            ' class; an upper bound of StudentCount gives StudentCount+1 rows, so a count of 120
            ' allows rows 0 to 120.
            ReDim StudentArray(StudentCount, 8)
            ReDim StudentFeeArray(StudentCount, 6)
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try

    End Sub

    ''' <summary>
    ''' Fills StudentArray from vwStudentClass for one class, or for all classes when ClassName is
    ''' empty; it needs ArrayCount first, because it writes rows from index 0 without clearing the
    ''' ones it skips.
    ''' </summary>
    Private Sub GetStudentInfo(ByVal ClassName As String)
        Dim Sql As String, dR As SqlDataReader, i As Integer = 1
        dgvArrears.Rows.Clear()
        Dim intCount As Int16, TotalBill As Decimal
        Try
            'STUDENT ARRAY INFORMATION-----------------------------------------------------------------------------
            If ClassName = "" Then
                Sql = "SELECT vwStudentClass.firstname, vwStudentClass.middlenames,vwStudentClass.PhoneSMS,vwStudentClass.lastname,vwStudentClass.classname As ClassName,vwStudentClass.student_ID " _
                & "FROM vwStudentClass ORDER BY Classname"
            Else
                Sql = "SELECT vwStudentClass.firstname, vwStudentClass.middlenames,vwStudentClass.PhoneSMS,vwStudentClass.lastname,vwStudentClass.classname As ClassName,vwStudentClass.student_ID " _
                & "FROM vwStudentClass WHERE vwStudentClass.ClassName=" & DBText(ClassName) & " ORDER BY Classname"
            End If

            dR = CreateReader(Sql)
            While dR.Read
                ' intCount is the 0-based array row and i is the 1-based number shown to the user;
                ' column 4 stays empty here and is filled later by GetArrears.
                StudentArray(intCount, 0) = i
                StudentArray(intCount, 1) = DBGetText(dR("student_ID"))
                StudentArray(intCount, 2) = DBGetText(dR("FirstName")) & " " & DBGetText(dR("MiddleNames")) & " " & DBGetText(dR("LastName"))
                StudentArray(intCount, 3) = DBGetText(dR("ClassName"))
                StudentArray(intCount, 5) = DBGetText(dR("PhoneSMS"))
                StudentArray(intCount, 6) = DBGetText(dR("FirstName"))
                StudentArray(intCount, 7) = DBGetText(dR("MiddleNames"))
                StudentArray(intCount, 8) = DBGetText(dR("LastName"))

                intCount += 1 : i += 1

            End While
            dR.Close()
            dR = Nothing
            '-------------------------------------------------------------------------------------------------------
            btnTotalArrears.Text = "GHC " & FormatNumber(TotalBill, 2)
            Me.lblSqlText.Text = Sql

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
            If dR IsNot Nothing Then
                dR.Close()
                dR = Nothing
            End If

        End Try

    End Sub


    ''' <summary>
    ''' GetUpperBound(0) equals the StudentCount used in ArrayCount, so the loop visits rows 0 to
    ''' StudentCount-1; with a count of 120, rows 0 to 119 are visited and row 120 is not. Rows left
    ''' empty by a class filter are still visited.
    ''' </summary>
    Private Sub GetArrears()
        For i As Integer = 0 To StudentArray.GetUpperBound(0) - 1
            ' Arrears are bills minus payments minus credits; for example, a bill of 1500,
            ' payments of 1000 and a credit of 200 give 300.
            StudentArray(i, 4) = GetDebit(StudentArray(i, 1)) - GetCredit(StudentArray(i, 1)) - GetScholarship(StudentArray(i, 1))
        Next
    End Sub
    ''' <summary>
    ''' Totals all bill amounts for one student. The aggregate returns a single row, so the loop
    ''' keeps that one value; a failure is logged and mailed, and the method returns zero.
    ''' </summary>
    Private Function GetDebit(ByVal StudentID As String) As Decimal
        Dim Sql As String, dR As SqlDataReader, intValue As Decimal

        Try
            Sql = "SELECT sum(TotalBill) AS TotalBill FROM vwTotalStudentBill WHERE StudentID=" & DBText(StudentID)
            dR = CreateReader(Sql)
            While dR.Read
                intValue = DBGetDecimal(dR("TotalBill"))
            End While
            dR.Close()
            dR = Nothing
            Return intValue
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
            If dR IsNot Nothing Then
                dR.Close()
                dR = Nothing
            End If
            ' Return Nothing from a Decimal function yields 0, so a failed lookup counts as no
            ' debit in the arrears sum instead of stopping GetArrears.
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Totals the amounts paid by one student from FeesPaid; it follows the same pattern as
    ''' GetDebit, and a failure also returns zero.
    ''' </summary>
    Private Function GetCredit(ByVal StudentID As String) As Decimal
        Dim Sql As String, dR As SqlDataReader, intValue As Decimal

        Try
            Sql = "SELECT sum(UnitPrice) AS unitprice FROM FeesPaid WHERE StudentID=" & DBText(StudentID)
            dR = CreateReader(Sql)
            While dR.Read
                intValue = DBGetDecimal(dR("UnitPrice"))
            End While
            dR.Close()
            Return intValue

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
            If dR IsNot Nothing Then
                dR.Close()
                dR = Nothing
            End If
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Totals the credit amounts recorded for one student in tblStudentCredit; this is subtracted
    ''' as the third term of the arrears, and a failure returns zero.
    ''' </summary>
    Private Function GetScholarship(ByVal StudentID As String) As Decimal
        Dim Sql As String, dR As SqlDataReader, intValue As Decimal
        Try
            Sql = "SELECT sum(Amount) AS Amount FROM tblStudentCredit WHERE StudentID=" & DBText(StudentID)
            dR = CreateReader(Sql)
            While dR.Read
                intValue = DBGetDecimal(dR("Amount"))
            End While
            dR.Close()
            dR = Nothing
            Return intValue
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
            If dR IsNot Nothing Then
                dR.Close()
                dR = Nothing
            End If
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The order matters: the temp table and combo lists are set up first, then ArrayCount sizes
    ''' the arrays before GetStudentInfo fills them, GetArrears adds balances, and PopulateGrid
    ''' shows them.
    ''' </summary>
    Private Sub frmSendSMSFeeArrears_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        CreateTempTable()
        GetClass()
        GetAcademicYear()
        ArrayCount()
        GetStudentInfo("")
        GetArrears()
        PopulateGrid()
        ' Adding the delete column after PopulateGrid places it after the data columns, where
        ' dgvArrears_CellContentClick looks for index 6.
        GetIcons()
        rtbMessage.Text = My.Settings.ArrearsMessage
    End Sub

    Private Sub GetIcons()
        Try
            ' Delete
            Dim colImage2 As New DataGridViewImageColumn()
            colImage2.ImageLayout = DataGridViewImageCellLayout.Normal
            colImage2.Image = My.Resources.delete_on
            ' The custom cell template makes the new-row placeholder show the delete image as
            ' well, in place of the default empty-image icon.
            colImage2.CellTemplate = New DefaultImageCell()
            dgvArrears.Columns.Add(colImage2)
            colImage2.Width = 26
            colImage2.Frozen = True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try

    End Sub

    ''' <summary>
    ''' Image cell whose value for the grid's new row is the delete image rather than the default
    ''' placeholder.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.delete_on
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Reverses a Base64, CBC-mode Rijndael encryption. The key is derived from the fixed pass
    ''' phrase and salt with PasswordDeriveBytes, and the result is decoded as UTF-8; it is used
    ''' here only for the stored SMS password.
    ''' </summary>
    Public Function Decrypt(ByVal cipherText As String) As String

        'Protecting the pass phrase, salt, Hash Algorithm and iterations -------------------------------------------------------------------------------------------
        Dim passPhrase As String = "mySMSvalue"
        Dim saltValue As String = "mySaltValue"
        Dim hashAlgorithm As String = "SHA1"
        Dim passwordIterations As Integer = 2
        Dim initVector As String = "@1B2c3D4e5F6g7H8"
        Dim keySize As Integer = 256
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------

        Dim initVectorBytes As Byte()
        initVectorBytes = System.Text.Encoding.ASCII.GetBytes(initVector)

        Dim saltValueBytes As Byte()
        saltValueBytes = System.Text.Encoding.ASCII.GetBytes(saltValue)

        ' Convert the ciphertext into a byte array.
        Dim cipherTextBytes As Byte()
        ' Input that is not valid Base64 throws here; Decrypt has no handler, so the exception
        ' reaches the Catch in GetSMSDetails.
        cipherTextBytes = System.Convert.FromBase64String(cipherText)

        ' First, we must create a password, from which the key will be derived.
        ' This password will be generated from the specified passphrase and 
        ' salt value. The password will be created using the specified hash 
        ' algorithm. Password creation can be done in several iterations.
        Dim derivedPassword As System.Security.Cryptography.PasswordDeriveBytes

        derivedPassword = New System.Security.Cryptography.PasswordDeriveBytes(passPhrase, _
                                                                                saltValueBytes, _
                                                                                hashAlgorithm, _
                                                                                passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes As Byte()
        ' 256 \ 8 requests a 32-byte key, which selects 256-bit Rijndael; the ASCII initialization
        ' vector must be 16 bytes to match the default 128-bit block.
        keyBytes = derivedPassword.GetBytes(keySize \ 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As System.Security.Cryptography.RijndaelManaged
        Dim encryptor As System.Security.Cryptography.ICryptoTransform
        symmetricKey = New System.Security.Cryptography.RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = System.Security.Cryptography.CipherMode.CBC

        ' Generate decryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        encryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream As System.IO.MemoryStream
        memoryStream = New System.IO.MemoryStream(cipherTextBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim cryptoStream As System.Security.Cryptography.CryptoStream

        cryptoStream = New System.Security.Cryptography.CryptoStream(memoryStream, _
                                                      encryptor, _
                                                      System.Security.Cryptography.CryptoStreamMode.Read)

        ' Since at this point we don't know what the size of decrypted data
        ' will be, allocate the buffer long enough to hold ciphertext;
        ' plaintext is never longer than ciphertext.
        Dim plainTextBytes As Byte()
        ' The ciphertext length is an upper bound for the plaintext, and decryptedByteCount later
        ' trims the unused tail when the bytes are turned into a string.
        ReDim plainTextBytes(cipherTextBytes.Length - 1)

        ' Start decrypting.
        Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, _
                                                               0, _
                                                               plainTextBytes.Length)

        ' Close both streams.
        memoryStream.Close()
        cryptoStream.Close()

        Dim plainText As String
        ' Convert decrypted data into a string. 
        ' Let us assume that the original plaintext string was UTF8-encoded.
        plainText = System.Text.Encoding.UTF8.GetString(plainTextBytes, _
                                                         0, _
                                                         decryptedByteCount)

        ' Return decrypted string.
        Return plainText

    End Function

    ''' <summary>
    ''' Reads the gateway user name, encrypted password and sender name from SystemValue by their
    ''' ValueName keys; a failure, including a failed decryption, is logged and mailed and leaves
    ''' the fields unset.
    ''' </summary>
    Private Sub GetSMSDetails()

        Dim sqlstring1 As String, sqlstring2 As String, sqlstring3 As String
        Dim SMSUserName As String, SMSPassword As String, SMSSenderName As String

        Dim dR As SqlDataReader

        Try

            'these are the variables which will be used in the searches-------------
            SMSUserName = "SMSUserName"
            SMSPassword = "SMSPassword"
            SMSSenderName = "SMSSenderName"
            '------------------------------------------------------------------------

            sqlstring1 = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(SMSUserName)
            sqlstring2 = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(SMSPassword)
            sqlstring3 = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(SMSSenderName)

            UserName = DBGetText(ExecuteSQLReturn(sqlstring1))
            Password = ExecuteSQLReturn(sqlstring2)
            ' The stored password is encrypted, so it goes through Decrypt before being placed in
            ' the URL.
            Password = Decrypt(DBGetText(Password))
            SenderName = DBGetText(ExecuteSQLReturn(sqlstring3))

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
            If dR IsNot Nothing Then
                dR.Close()
                dR = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Sends one HTTP GET per grid row, using the current message text and the credentials loaded
    ''' just before the loop; rows removed with the delete column are not sent.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        GetSMSDetails()
        Dim request As WebRequest
        Dim response As WebResponse
        Dim server As String = My.Settings.SMSGatewayHost
        Dim port As String = My.Settings.SMSGatewayPort
        ' Type 0 is passed to the gateway unchanged, so with this value the hex conversion branch
        ' below is not taken.
        Dim type As Integer = 0
        If Me.dgvArrears.RowCount > 0 Then


            For i = 0 To dgvArrears.RowCount - 1
                Dim mess As String = rtbMessage.Text
                Dim dlr As Integer = 1
                ' The first "0" found in the phone number is removed and the prefix "233" is
                ' added; for example, 0241234567 becomes 233241234567. Replace finds the first
                ' zero wherever it is, not only at the start.
                Dim destination As String = "233" & Replace(dgvArrears.Rows(i).Cells("colPhone").Value, 0, "", 1, 1)
                Dim Unicode As String
                Unicode = destination
                Dim surname As String = dgvArrears.Rows(i).Cells("colStudentName").Value
                Dim Balance As String = dgvArrears.Rows(i).Cells("colBalance").Value
                ' Each SMS is the template text plus the name and the balance taken from the grid
                ' row, so edits to rtbMessage apply to every recipient.
                mess = mess & " Student Name: " & surname & " Total Amount: " & Balance

                Dim url As String
                Dim encodedString As String
                Dim responseString = ""

                encodedString = HttpUtility.UrlEncode(mess)
                If type = 2 Or type = 6 Then
                    encodedString = ConvertToUnicode(encodedString)
                End If

                ' The message, user name and password are URL-encoded; the destination and sender
                ' name go into the URL as they are.
                url = "http://" & server & ":" & port & "/bulksms/bulksms" & "?username=" & HttpUtility.UrlEncode(UserName) & "&password=" & HttpUtility.UrlEncode(Password) & "&type=" & type & "&dlr=" & dlr & "&destination=" & Unicode & "&source=" & SenderName & "&message=" & encodedString & ""

                request = Net.WebRequest.Create(url)
                ' The timeout is in milliseconds, so each request waits at most 25 seconds for a
                ' response.
                request.Timeout = 25000

                Try
                    response = request.GetResponse()
                    Dim reader As New IO.StreamReader(response.GetResponseStream())
                    responseString = reader.ReadToEnd()
                    response.Close()
                Catch ex As Exception
                    ' Any failure, not only a timeout, shows this text in a message box and then
                    ' continues with the next row.
                    responseString = "Request Timeout: Message failed"
                    MsgBox(responseString)
                    Exit Try
                End Try
                encodedString = ""
            Next
            ' This box appears after the loop even when some requests failed.
            MsgBox("Message delivered", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "ElneTec")
        End If
    End Sub

    ''' <summary>
    ''' Hex-encodes the string as big-endian UTF-16; for example, "A" gives the little-endian bytes
    ''' 41 00, which are swapped to 00 41 and written as "0041".
    ''' </summary>
    Public Function ConvertToUnicode(ByVal str As String) As String
        Dim buffer() As Byte = Encoding.Unicode.GetBytes(str)

        Dim sResult = ""
        For i As Integer = 0 To buffer.Length - 1
            ' Encoding.Unicode gives two bytes per UTF-16 code unit, so swapping at each even
            ' index turns every pair from little-endian to big-endian order.
            If ((i Mod 2) = 0) Then
                Dim tmpbyte As Integer = buffer(i)
                buffer(i) = buffer(i + 1)
                buffer(i + 1) = tmpbyte
            End If
        Next

        For i As Integer = 0 To buffer.Length - 1
            Dim strHex As String = Hex(buffer(i))
            ' Hex drops leading zeros, so single-digit results are padded; this keeps each byte at
            ' exactly two characters.
            If (strHex.Length = 1) Then
                strHex = "0" & strHex
            End If

            sResult += strHex
        Next

        Return sResult
    End Function

    ''' <summary>
    ''' Fills the class combo with ListItemData entries (name and ID) for classes flagged
    ''' ISSHOW='Yes', leaving out the two listed class IDs; there is no handler, so an error reaches
    ''' the Load event.
    ''' </summary>
    Private Sub GetClass()
        Dim sql As String, dR As SqlDataReader
        cboSelectClass.BeginUpdate()
        sql = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"

        dR = CreateReader(sql)

        ' Populate the form with the data from the database
        While dR.Read
            cboSelectClass.Items.Add(New ListItemData(dR("classname"), dR("classID")))
        End While
        dR.Close()
        dR = Nothing
        cboSelectClass.EndUpdate()
    End Sub


    ''' <summary>
    ''' Rebuilds the grid for the chosen class in the same order as Load; ArrayCount runs first so
    ''' rows from the previous class are cleared.
    ''' </summary>
    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        ArrayCount()
        GetStudentInfo(cboSelectClass.Text)
        GetArrears()
        PopulateGrid()
    End Sub

    Private Sub dgvArrears_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArrears.CellContentClick
        ' Column 6 is the delete image column added by GetIcons; a click there removes the current
        ' row and updates the total.
        If dgvArrears.Columns(e.ColumnIndex).Index = 6 Then
            RemoveReceipant(dgvArrears.CurrentRow.Index)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns False when the user cancels the print dialog; otherwise it copies the chosen printer
    ''' settings into MyPrintDocument and builds MyDataGridViewPrinter, which the PrintPage handler
    ''' needs.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean

        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        If Not (MyPrintDialog.ShowDialog = DialogResult.OK) Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Fees in Arrears"

        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are given in hundredths of an inch, so each side is 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' Define the MyDataGridViewPrinter
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvArrears, MyPrintDocument, True, True, Text, _
                                                               New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), _
                                                               Color.Black, True)
        Return True
    End Function

    ''' <summary>
    ''' DrawDataGridView reports whether rows remain, and setting HasMorePages makes the print
    ''' system raise PrintPage again for the next page.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        Dim morePages As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If morePages Then e.HasMorePages = True
    End Sub

    ''' <summary>
    ''' The preview is shown only after SetupThePrinting succeeds, so MyDataGridViewPrinter exists
    ''' before the preview raises PrintPage.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The report viewer is opened with its Tag set to "PrintArrears".
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ReportBuiltinViewer.Tag = "PrintArrears"
        ReportBuiltinViewer.Show()
    End Sub
    ''' <summary>
    ''' Creates the #Arrearss temp table only when it does not exist yet, so running this again on
    ''' the same session does not fail; the Closing handler drops it.
    ''' </summary>
    Private Sub CreateTempTable()
        Dim sql As String
        sql = "IF OBJECT_ID(N'tempdb.#Arrearss') IS NULL" & vbNewLine & _
               "               BEGIN " & vbNewLine & _
                "                create table #Arrearss" & vbNewLine & _
                    "                    (" & vbNewLine & _
                        "                        VID varchar(5)," & vbNewLine & _
                        "                        StudentID Varchar(50), " & vbNewLine & _
                        "                        FirstName Varchar(50)," & vbNewLine & _
                        "                        MiddleNames Varchar(50)," & vbNewLine & _
                        "                        LastName Varchar(50)," & vbNewLine & _
                        "                        Arrears decimal(18,2)," & vbNewLine & _
                        "                        ClassName Varchar(50)" & vbNewLine & _
                    "                    )" & vbNewLine & _
        "        END"
        ExecuteSQL(sql)
    End Sub

    ''' <summary>
    ''' Removes a grid row and recomputes the displayed total, so the figure on the button matches
    ''' the rows that will be sent.
    ''' </summary>
    Private Sub RemoveReceipant(ByVal rowNo As Int16)
        Me.dgvArrears.Rows.RemoveAt(rowNo)
        RecalculateTotalFee()
    End Sub

    ''' <summary>
    ''' Sums colBalance over the rows still in the grid; for example, balances of 300 and 450.5 give
    ''' "GHC 750.50".
    ''' </summary>
    Private Sub RecalculateTotalFee()
        Dim TotalBalance As Decimal
        For i As Integer = 0 To dgvArrears.RowCount - 1
            TotalBalance = TotalBalance + dgvArrears.Rows(i).Cells("colBalance").Value
        Next
        btnTotalArrears.Text = "GHC " & FormatNumber(TotalBalance, 2)

    End Sub


    ''' <summary>
    ''' Drops the temp table created in CreateTempTable when the form closes.
    ''' </summary>
    Private Sub frmSendSMSFeeArrears_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim sql As String
        sql = "DROP TABLE #Arrearss"
        ExecuteSQL(sql)
    End Sub

End Class
