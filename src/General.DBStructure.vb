Option Compare Text

Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports System.Xml
Imports System.Text
Imports System.Net.Mail
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Deployment.Application

Partial Module General
    ''' <summary>
    ''' Holds class ranking rows. ArrayCount1 replaces it with one row per student in a class and
    ''' six columns, and GetPosition fills columns 0 to 4 with student ID, term, academic year,
    ''' class and rank. Until ArrayCount1 runs it is a single empty cell.
    ''' </summary>
    Public ClassPositionArray(,) As Object = New Object(0, 0) {}
    ''' <summary>
    ''' Returns True only when the trimmed text matches the whole pattern. The part before @ must
    ''' start and end with a letter or digit. Each domain label before the last needs at least two
    ''' characters, so a one-character label fails. The final label must be two or more letters.
    ''' </summary>
    Public Function IsValidEmail(ByVal email As String) As Boolean
        Dim match As Match = Regex.Match(Trim$(email), "^([0-9a-zA-Z]([-.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,})$", RegexOptions.IgnoreCase)
        'validate the format of the email address
        If (Not match.Success) Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Sends the given text as the body of an error mail, using the host and port from application
    ''' settings. The sender's display name carries the school name, the first telephone number and
    ''' the computer name, so GetSchoolDetails should have loaded those globals first. Any failure,
    ''' including an unreachable server, is swallowed, so reporting an error never raises a new one.
    ''' </summary>
    Public Sub SendEmail(ByVal err As String)
        Try
            Dim client As New SmtpClient
            Dim message As New MailMessage()
            client.Credentials = New NetworkCredential("support@vendor.example", "YOUR_SMTP_PASSWORD")
            client.Port = My.Settings.SmtpPort
            client.Host = My.Settings.SmtpHost
            message = New MailMessage
            message.From = New MailAddress("support@vendor.example", "ElneTec Error From " & SchoolName & ": " & My.Computer.Name & " Tel: " & SchoolTel1)
            ' MailAddressCollection.Add accepts a comma-separated list, so this one call adds both
            ' recipients.
            message.To.Add("developer@mail.example,support@vendor.example")
            message.Subject = "ElneTec Error"
            message.Body = err
            client.Send(message)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns a student's outstanding balance as total billed minus everything credited and paid.
    ''' Credits and fee payments are both added into total, and bills accumulate in the function's
    ''' own return variable, which starts at zero. Example: bills of 500 and 300, a credit of 50 and
    ''' payments of 200 give 800 - 250 = 550. A negative result means more was credited and paid
    ''' than billed.
    ''' </summary>
    Public Function TotalFeeDue(ByVal StudentID As String) As Decimal
        Dim sql As String
        Dim rst As SqlClient.SqlDataReader
        Dim total, FeePaid, TotalBill As Decimal
        Try
            '============ function to calculate the total fee still outstanding of a student =======
            sql = "SELECT * FROM tblStudentCredit WHERE StudentID=" & DBText(StudentID)
            ' Each reader is closed before the next query because a SqlConnection normally allows
            ' only one open reader at a time, and all three queries share the same connection.
            rst = CreateReader(sql)
            While rst.Read
                total += DBGetDecimal(rst("Amount"))
            End While
            rst.Close()
            rst = Nothing
            ' Only UnitPrice is used from this query, so the date conversion and ordering do not
            ' change the sum.
            sql = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID FROM FeesPaid WHERE StudentID=" & DBText(StudentID) & " ORDER BY PaymentDate DESC"
            '"FEE PAYMENT GROUPED DISPLAY"
            rst = CreateReader(sql)

            While rst.Read
                Dim fee As Object = rst("UnitPrice")
                FeePaid = DBGetDecimal(fee)
                total += FeePaid
            End While
            rst.Close()
            rst = Nothing
            sql = "SELECT AcademicYear,TotalBill,Term,Convert(varchar(11), BillDate, 105) AS BillDate FROM vwTotalStudentBill WHERE StudentID=" & DBText(StudentID) & " ORDER BY ID ASC"
            '"STUDENT INDIVIDUAL ACCOUNT STATEMENT"
            rst = CreateReader(sql)
            While rst.Read
                TotalBill = DBGetDecimal(rst("TotalBill"))
                ' TotalFeeDue is the implicit return variable, so adding into it accumulates the
                ' bills without a separate local.
                TotalFeeDue += TotalBill
            End While
            rst.Close()
            rst = Nothing
            Return (TotalFeeDue - total)
        Catch ex As Exception
            ' Closes whichever reader was open when the failure happened, then rethrows the
            ' original exception to the caller unchanged.
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            Throw
        End Try
    End Function
    Public Function BuildFontStyle(ByVal textStyle As String) As FontStyle
        ' Routine to try and convert the database stored styles to the .Net FontStyle settings
        Dim retStyle As FontStyle = Nothing

        retStyle = FontStyle.Regular
        If InStr(UCase$(textStyle), "B") > 0 Then retStyle = retStyle Or FontStyle.Bold
        If InStr(UCase$(textStyle), "I") > 0 Then retStyle = retStyle Or FontStyle.Italic
        If InStr(UCase$(textStyle), "U") > 0 Then retStyle = retStyle Or FontStyle.Underline
        If InStr(UCase$(textStyle), "K") > 0 Then retStyle = retStyle Or FontStyle.Strikeout

        Return retStyle
    End Function

    ''' <summary>
    ''' Any error is reported through GeneralError and the fine reads as 0, so callers cannot tell a
    ''' failure from a patron with no fines.
    ''' </summary>
    Public Function CalculatePatronFines(ByVal patronID As Integer) As Decimal

        ' A routine to calculate the present fine amount for this patron due to late or
        ' 'lost' materials. This is based on the dates entered in the PatronCopy table.

        On Error GoTo ErrorHandler

        Dim sqlText As String
        Dim totalFine As Object

        ' For simplicity we just sum up the fines in the PatronCopy table less the amount
        ' paid off. We do not go back here and calculate for those overdue items.

        sqlText = "SELECT SUM(Fine - Paid) FROM PatronCopy " & _
            "WHERE Patron = " & patronID
        ' SUM returns NULL when the patron has no PatronCopy rows, and rows where Fine or Paid is
        ' NULL drop out of the sum. ExecuteScalar hands back DBNull for a NULL result, which
        ' DBGetDecimal turns into 0.
        totalFine = ExecuteSQLReturn(sqlText)
        Return DBGetDecimal(totalFine)

    ErrorHandler:
        GeneralError("CalculatePatronFines", Err.GetException)
        Return 0
    End Function

    ''' <summary>
    ''' The length check uses the trimmed text, but the padding is computed from the untrimmed
    ''' length. Example: "ab" at width 10 gets (10 - 2) \ 2 = 4 leading spaces, and at width 9 gets
    ''' 3, because integer division drops the odd space. Text as long as the width or longer is cut
    ''' to the width and trimmed.
    ''' </summary>
    Public Function CenterText(ByVal origText As String, ByVal textWidth As Integer) As String
        ' This routine takes a piece of text and centers it in a string of a given width

        Dim tmpText As String = Trim$(origText)

        If Len(tmpText) >= textWidth Then
            ' Yes, then just return it truncated
            Return Trim$(Left$(origText, textWidth))
        End If

        ' No, then add the appropriate amount of spaces to the front
        Return Space((textWidth - Len(origText)) \ 2) & tmpText
    End Function
    ''' <summary>
    ''' Closes the shared connection at shutdown. On Error Resume Next means a connection that was
    ''' never created or is already closed raises nothing.
    ''' </summary>
    Public Sub CleanUpProgram()
        On Error Resume Next ' Let's see how clean we can make it
        HyperplusDB.Close()
        Return
    End Sub

    ''' <summary>
    ''' Uses -1 as the "not set" marker for DefaultItemLocation. If it is unset, the DefaultLocation
    ''' system value is reloaded, and an empty value maps back to -1. Only then is the user warned
    ''' and False returned. A value stored later is picked up on the next call without a restart.
    ''' </summary>
    Public Function ConfirmDefaultLocation() As Boolean
        If DefaultItemLocation = -1 Then
            ' Default server location not set; let's try loading it fresh
            Dim tmpLocation As String = GetSystemValue("DefaultLocation")
            If tmpLocation = "" Then
                tmpLocation = "-1"
            End If
            ' A stored value that is not numeric makes CInt raise, and with no handler here the
            ' exception reaches the caller.
            DefaultItemLocation = CInt(tmpLocation)
        End If

        If DefaultItemLocation = -1 Then
            ' Default location still not set
            MsgBox("You must first define the default item location.", MsgBoxStyle.Exclamation, ProgramTitle)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Produces the stored password form: an HMAC-SHA1 of the password's UTF-16 bytes, keyed with
    ''' the upper-cased login ID. The same password therefore differs per user, while the case of
    ''' the login ID does not matter. Hex drops leading zeros, so byte 0x0A adds "A" and byte 0xFF
    ''' adds "FF". Comparisons must run the typed password through this same routine.
    ''' </summary>
    Public Function EncryptPassword(ByVal loginID As String, ByVal passwordText As String) As String
        ' Routine to encrypt the password and compare it to the stored version
        Dim KeyCode() As Byte ' Encryption uses the login ID as the key
        Dim EncryptMe As System.Text.UnicodeEncoding
        Dim Hash As System.Security.Cryptography.HMACSHA1
        Dim SecDataOut() As Byte
        Dim CountVar As Integer
        Dim tmpString As String = ""

        EncryptMe = New System.Text.UnicodeEncoding

        KeyCode = EncryptMe.GetBytes(UCase(loginID))

        ' The second argument selects the managed SHA-1 implementation and does not change the
        ' hash value.
        Hash = New System.Security.Cryptography.HMACSHA1(KeyCode, True)
        SecDataOut = Hash.ComputeHash(EncryptMe.GetBytes(passwordText))

        For CountVar = 0 To SecDataOut.Length - 1
            tmpString = tmpString & Hex(SecDataOut(CountVar))
        Next

        ' The 20-byte hash yields between 20 and 40 hex characters, so Left always returns exactly
        ' 20 characters.
        Return Left$(tmpString, 20)
    End Function
    ''' <summary>
    ''' Loads the school_details columns into global variables used elsewhere, such as SchoolName
    ''' and SchoolTel1 in SendEmail. Every row is read in turn, so with several rows the last one
    ''' wins, and with none the globals keep their previous values. Some globals are filled from
    ''' columns whose names differ from the variable, for example SchoolMotto from school_tel2.
    ''' </summary>
    Public Sub GetSchoolDetails()
        ' routine to bring the details of the school
        Dim SchoolLogo As Byte() = Nothing
        On Error GoTo ErrorHandler
        Dim sql As String = "SELECT * FROM school_details"
        Dim rst As SqlClient.SqlDataReader
        'also statement to retrieve image from server into a byte()
        rst = CreateReader(sql)
        While rst.Read
            SchoolName = DBGetText(rst.Item("school_name"))
            SchoolLocation = DBGetText(rst.Item("school_location"))
            SchoolFax1 = DBGetText(rst.Item("school_fax"))
            SchoolEmail = DBGetText(rst.Item("school_email"))
            SchoolWeb = DBGetText(rst.Item("school_web"))
            SchoolPostal = DBGetText(rst.Item("school_postal"))
            SchoolTel1 = DBGetText(rst.Item("school_tel1"))
            ' ToString on a DBNull value gives an empty string, the same result DBGetText would
            ' give.
            SchoolMotto = rst.Item("school_tel2").ToString
            SHS = DBGetText(rst.Item("school_tel3"))
            JHS = DBGetText(rst.Item("school_tel4"))
            PRIMARY = DBGetText(rst.Item("school_fax2"))
            ' A NULL logo cannot convert to a byte array, so this assignment raises and control
            ' jumps to the handler. Globals already assigned from that row keep their new values.
            SchoolLogo = rst.Item("school_logo")
        End While
        rst.Close()
        rst = Nothing

' Reached both after normal completion and on error. On success rst is already Nothing. On error
' the open reader is closed, and any failure is ignored rather than reported.
ErrorHandler:
        On Error Resume Next
        If rst IsNot Nothing Then
            rst.Close()
            rst = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Decodes the bytes with Image.FromStream and saves the picture to a fixed report folder.
    ''' Bytes that are not a valid image, or a folder that cannot be written, raise an exception to
    ''' the caller.
    ''' </summary>
    Public Sub GetImage(ByVal Logo() As Byte)
        Dim filePath As String = "c:\sasDocs\Reports\schoollogo.jpg"
        Dim Mystream As New IO.MemoryStream(Logo)
        Dim returnImage As Image = Image.FromStream(Mystream)
        returnImage.Save(filePath)
    End Sub

    ''' <summary>
    ''' Validates the license file in stages and reports the first failing stage through Status.
    ''' Status starts as MissingLicenseFile and becomes CorruptLicenseFile once the file exists.
    ''' Each later check either returns a specific status or, when parsing fails, leaves Corrupt in
    ''' place. A file ends as ValidLicense only if it loads, has a valid signature, has all five
    ''' fields, is within its date range and matches the running version.
    ''' </summary>
    Public Function ExamineLicense() As LicenseFileDetail
        Dim tmpxml As XmlDocument
        Dim tmpRSA As RSA
        Dim tmpSigned As SignedXml
        Dim TagList As XmlNodeList
        Dim tmpVer() As String
        Dim tmpCount As Integer
        Dim testVersion As String
        Dim returnData As LicenseFileDetail
        Dim tmpFileName As String

        returnData = New LicenseFileDetail
        returnData.Status = LicenseStatus.MissingLicenseFile

        ' An empty setting falls back to DefaultLicenseFile in the application's own folder.
        tmpFileName = My.Settings.LicenseFileLocation
        If tmpFileName = "" Then
            tmpFileName = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, DefaultLicenseFile)
        End If

        If Not My.Computer.FileSystem.FileExists(tmpFileName) Then Return returnData

        returnData.Status = LicenseStatus.CorruptLicenseFile

        ' if there are problems with the file, this in retVal will be
        ' the return value, otherwise TabError will be true and we will
        ' examine the contents of the Licence file

        Try
            tmpxml = New XmlDocument
            ' Clearing the resolver stops the loader from fetching external DTDs or entities while
            ' reading the file.
            tmpxml.XmlResolver = Nothing
            tmpxml.Load(tmpFileName)
        Catch ex As Exception
            Return returnData
        End Try

        tmpRSA = RSA.Create
        ' The public key comes from embedded resources, so only files signed with the matching
        ' private key pass CheckSignature.
        tmpRSA.FromXmlString(My.Resources.LibraryPublicKey)

        Try
            ' A file with no Signature element makes LoadXml receive Nothing and throw. The catch
            ' then reports the file as corrupt rather than as having an invalid signature.
            TagList = tmpxml.GetElementsByTagName("Signature")
            tmpSigned = New SignedXml(tmpxml)
            tmpSigned.LoadXml(CType(TagList(0), XmlElement))
            If tmpSigned.CheckSignature(tmpRSA) = False Then
                returnData.Status = LicenseStatus.InvalidSignature
                Return returnData
            End If
        Catch err As Exception
            Return returnData
        End Try

        Try
            ' Each field is taken from the first element with that tag. A missing element, or a
            ' date CDate cannot parse, raises and returns with the Corrupt status.
            TagList = tmpxml.GetElementsByTagName("Licensee")
            returnData.Licensee = TagList(0).InnerText

            TagList = tmpxml.GetElementsByTagName("LicenseDate")
            returnData.LicenseDate = CDate(TagList(0).InnerText)

            TagList = tmpxml.GetElementsByTagName("ExpireDate")
            returnData.ExpireDate = CDate(TagList(0).InnerText)

            TagList = tmpxml.GetElementsByTagName("CoveredVersion")
            returnData.CoveredVersion = TagList(0).InnerText

            TagList = tmpxml.GetElementsByTagName("SerialNumber")
            returnData.SerialNumber = TagList(0).InnerText
        Catch
            Return returnData
        End Try

        ' Both checks compare against Today, so a license counts as valid on its start day and on
        ' its expiry day.
        If returnData.LicenseDate > Today Then
            returnData.Status = LicenseStatus.NotYetLicensed

            Return returnData
        End If

        If returnData.ExpireDate < Today Then
            returnData.Status = LicenseStatus.LicenseExpired

            Return returnData
        End If

        ' Each dot-separated part of CoveredVersion is compared with the same position of the
        ' running version: part 0 with Major, 1 with Minor, 2 with Build, 3 with Revision.
        ' Non-numeric parts are skipped and so act as wildcards. Example: "2.*" accepts any 2.x
        ' build, while "3.1" against a running version 2.5 yields VersionMismatch.
        tmpVer = Split(returnData.CoveredVersion, ".")

        For tmpCount = 0 To UBound(tmpVer)
            If IsNumeric(tmpVer(tmpCount)) Then
                Select Case tmpCount
                    Case 0 ' Major
                        testVersion = CStr(My.Application.Info.Version.Major)
                    Case 1 ' Minor
                        testVersion = CStr(My.Application.Info.Version.Minor)
                    Case 2 ' Build
                        testVersion = CStr(My.Application.Info.Version.Build)
                    Case 3 ' Revision
                        testVersion = CStr(My.Application.Info.Version.Revision)
                    ' A numeric fifth part has no version field to compare with, so the method
                    ' returns with the status still CorruptLicenseFile.
                    Case Else
                        Return returnData
                End Select

                ' Val compares the parts as numbers, so "02" and "2" count as equal.
                If Val(testVersion) <> Val(tmpVer(tmpCount)) Then
                    returnData.Status = LicenseStatus.VersionMismatch

                    Return returnData
                End If

            End If
        Next

        returnData.Status = LicenseStatus.ValidLicense
        Return returnData
    End Function

    ''' <summary>
    ''' Every conversion passes through twips as a common unit: the source is multiplied up to
    ''' twips, then divided down to the target. Example: 2.54 centimetres gives about 1440 twips,
    ''' which is 1 inch or 72 points. The unit letters are accepted in either case. An unknown
    ''' source or target letter returns baseSize unchanged.
    ''' </summary>
    Public Function ConvertPageUnits(ByVal fromUnit As Char, _
                                     ByVal toUnit As Char, _
                                     ByVal baseSize As Single) _
                                     As Single
        ' Routine to convert an arbitrary measurement from one unit to another

        ' fromUnit can be any one of the following:
        '       C       Centimeter
        '       H       Hundredths of an inch
        '       I       Inch
        '       P       Points
        '       T       Twips

        ' Let's see how much error trapping we can do
        On Error GoTo ErrorHandler

        Dim tmpTwip As Single
        Dim tmpReturn As Single

        Select Case UCase(fromUnit)
            Case "C"
                tmpTwip = baseSize * 566.92914!
            Case "H"
                tmpTwip = baseSize * 14.4!
            Case "I"
                tmpTwip = baseSize * 1440.0!
            Case "P"
                tmpTwip = baseSize * 20.0!
            Case "T"
                tmpTwip = baseSize
            Case Else ' Invalid value
                Return baseSize
        End Select

        Select Case UCase(toUnit)
            Case "C"
                tmpReturn = tmpTwip / 566.92914!
            Case "H"
                tmpReturn = tmpTwip / 14.4!
            Case "I"
                tmpReturn = tmpTwip / 1440.0!
            Case "P"
                tmpReturn = tmpTwip / 20.0!
            Case "T"
                tmpReturn = tmpTwip
            Case Else ' Invalid value
                tmpReturn = baseSize
        End Select

        Return tmpReturn

' Any runtime error during the conversion returns the input unchanged, so to callers a failure
' looks like no conversion at all.
ErrorHandler:
        Return baseSize

    End Function
    ''' <summary>
    ''' Counts non-overlapping, case-insensitive matches; after each hit the search resumes just
    ''' past it. Example: "aaaa" with "aa" counts 2, not 3, and "Ab ab AB" with "ab" counts 3. Once
    ''' the start position passes the end of mainText, InStr returns 0 and the loop stops.
    ''' </summary>
    Public Function CountSubStr(ByVal mainText As String, ByVal subText As String) As Integer
        ' A routine to count the number of occurences of a substring in a larger string

        Dim tmpCount As Integer = 0
        Dim tmpPosn As Integer = 1
        Dim tmpLoc As Integer

        Do While True
            tmpLoc = InStr(tmpPosn, mainText, subText, CompareMethod.Text)
            If tmpLoc = 0 Then Exit Do

            tmpCount += 1
            tmpPosn = tmpLoc + Len(subText)
        Loop

        Return tmpCount
    End Function

    ''' <summary>
    ''' Opens the shared HyperplusDB connection from the saved connection string, or asks the user
    ''' to configure one when none is saved. On failure it reports the error, offers to reconfigure
    ''' and retries with the new string. This repeats until the open succeeds or the user declines
    ''' or cancels. HoldTransaction is cleared first so no earlier transaction is attached to
    ''' commands on the new connection.
    ''' </summary>
    Public Function ConnectDatabase() As Boolean
        Dim tmpConnect As String
        Dim NewEntry As Boolean = False
        HoldTransaction = Nothing

        If Trim$(My.Settings.DBConnection & "") = "" Then
            ' If it is not possible to connect, so check with the user ...
            If MsgBox("This copy of the application has not been configured to connect to the elneTec database. " & _
                "If you know the database settings, you can configure it now. Would you like to proceed?", _
                MsgBoxStyle.Question Or MsgBoxStyle.YesNo, ProgramTitle) <> MsgBoxResult.Yes Then

                Return False
            End If
            tmpConnect = LocateDatabase.PromptUser
            ' An empty string from PromptUser is treated as the user cancelling, and the method
            ' returns False.
            If tmpConnect = "" Then Return False
            NewEntry = True
        Else
            tmpConnect = My.Settings.DBConnection ' This is the last database used
        End If

        Do While True
            Try
                HyperplusDB = New SqlClient.SqlConnection(tmpConnect)
                HyperplusDB.Open()
            Catch ex As Exception
                GeneralError("ConnectDatabase", ex)

                If MsgBox("The connection to the database may have failed due to invalid configuration settings. " & _
                    "Would you like to change the database configuration at this time?", _
                    MsgBoxStyle.Question Or MsgBoxStyle.YesNo, ProgramTitle) <> MsgBoxResult.Yes Then

                    Return False
                End If
                tmpConnect = LocateDatabase.PromptUser
                If tmpConnect = "" Then Return False
                NewEntry = True
                ' Jumping to the label at the end of the loop body makes the Do loop retry with
                ' the newly entered connection string.
                GoTo ErrorHandler ' If error then try again
            End Try
            ' Reached only when Open succeeded, which ends the retry loop.
            Exit Do

ErrorHandler:
        Loop

        ' Control reaches here only after a successful open. Settings are therefore overwritten
        ' only with a string entered during this call that has just connected.
        If NewEntry = True Then
            My.Settings.DBConnection = tmpConnect
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs a query and loads all of its rows into a new DataTable through a SqlDataAdapter. Fill
    ''' leaves the already open shared connection open. While a transaction is held, the command is
    ''' enlisted in it, as with the other helpers.
    ''' </summary>
    Public Function CreateDataTable(ByVal sqlText As String) As DataTable
        Dim tmpCommand As New SqlClient.SqlCommand(sqlText, HyperplusDB)

        If HoldTransaction IsNot Nothing Then
            tmpCommand.Transaction = HoldTransaction
        End If
        Dim DBAdapter As New SqlClient.SqlDataAdapter(tmpCommand)
        Dim tmpTable As New DataTable
        DBAdapter.Fill(tmpTable)
        DBAdapter = Nothing
        tmpCommand = Nothing
        Return tmpTable
    End Function
    ''' <summary>
    ''' Returns a reader the caller must close, because later commands on the shared connection fail
    ''' while a reader is still open. When the connection is closed, the user is warned and the
    ''' function returns Nothing instead of a reader.
    ''' </summary>
    Public Function CreateReader(ByVal sqlText As String) As SqlClient.SqlDataReader
        ' Procedure to create a forward moving SqlDataReader for a given SELECT statement

        If HyperplusDB.State = ConnectionState.Closed Then
            MsgBox("You are disconnected from the server any data inserted will not be added to the database. Please check if the Server is on and the network ready. Also close your application and start again", MsgBoxStyle.OkOnly, Nothing)
        Else


            Dim tmpCommand As New SqlClient.SqlCommand(sqlText, HyperplusDB)
            Dim tmpReader As SqlClient.SqlDataReader

            ' SqlClient rejects a command on a connection with a pending local transaction unless
            ' the command carries that transaction. That is why CreateReader, CreateDataTable,
            ' ExecuteSQL and ExecuteSQLReturn each attach HoldTransaction when one is open.
            If HoldTransaction IsNot Nothing Then
                tmpCommand.Transaction = HoldTransaction
            End If

            tmpReader = tmpCommand.ExecuteReader
            tmpCommand = Nothing

            Return tmpReader
        End If
    End Function

    ''' <summary>
    ''' Brings one loaned copy's fine up to untilDate, charging only days past the grace period that
    ''' have not already been charged. It records untilDate as ProcessDate so the next run starts
    ''' from there. The query returns a row only for a copy that is due by today, not returned, and
    ''' not missing on either the loan or the copy.
    ''' </summary>
    Public Sub DailyProcessByPatronCopy(ByVal patronCopyID As Integer, _
                                        ByVal untilDate As Date)
        ' A routine to process the fines for items that are overdue;
        On Error GoTo ErrorHandler

        Dim sqlText As String
        Dim tmpReader As SqlClient.SqlDataReader
        Dim totalDays As Integer
        Dim startDate As Date
        Dim fineAmount As Decimal

        ' for accuracy, we first calculate the period from DueDate to UntidDate
        ' and then subtract the periods between DueDate and StartDate

        sqlText = "SELECT PC.DueDate, PC.ProcessDate, PC.Fine, CMT.DailyFine " & _
            "FROM PatronCopy AS PC " & _
            "INNER JOIN ItemCopy AS IC ON PC.ItemCopy = IC.ID " & _
            "INNER JOIN NamedItem AS NI ON IC.ItemID = NI.ID " & _
            "INNER JOIN CodeMediaType AS CMT ON NI.MediaType = CMT.ID " & _
            "WHERE PC.ID = " & patronCopyID & " " & _
            "AND PC.DueDate <= " & DBDate(Today) & " " & _
            "AND PC.Returned = 0 AND PC.Missing = 0 " & _
            "AND IC.Missing = 0"
        tmpReader = CreateReader(sqlText)

        ' No row means the copy is returned, missing or not yet due, so nothing is charged and
        ' nothing is written.
        If tmpReader.Read = False Then
            tmpReader.Close()
            tmpReader = Nothing
            Return ' Should never occur

        End If

        If Not IsDBNull(tmpReader("ProcessDate")) Then
            ' A ProcessDate on or after untilDate means those days were already charged, so
            ' nothing is added again.
            If (CDate(tmpReader("ProcessDate")) >= untilDate) Then
                tmpReader.Close()
                tmpReader = Nothing
                Return ' Can occur during a repost
            End If
            startDate = CDate(tmpReader("ProcessDate"))
        Else
            startDate = tmpReader("DueDate")
        End If
        ' Chargeable days are the days past grace up to untilDate, minus the days past grace
        ' already charged up to startDate. Example with FineGraceDays 2, untilDate 10 days after
        ' DueDate and ProcessDate 4 days after: max(0, 10 - 2) - max(0, 4 - 2) = 8 - 2 = 6 days.
        ' On the first run startDate is DueDate, so the second term is max(0, 0 - 2) = 0.
        totalDays = Math.Max(0, DateDiff(DateInterval.Day, CDate(tmpReader("DueDate")), untilDate) - FineGraceDays) - Math.Max(0, DateDiff(DateInterval.Day, CDate(tmpReader("DueDate")), startDate) - FineGraceDays)
        If totalDays < 0 Then totalDays = 0

        fineAmount = CDec(0)
        If Not IsDBNull(tmpReader("Fine")) Then fineAmount = CDec(tmpReader("Fine"))

        ' The fine grows by the media type's DailyFine for each chargeable day. A NULL DailyFine
        ' makes CDec raise, and the handler reports it without writing anything.
        fineAmount += CDec(tmpReader("DailyFine")) * totalDays

        tmpReader.Close()
        tmpReader = Nothing

        ' Now update the fineAmount and ProcessDate

        sqlText = "UPDATE PatronCopy " & _
            "SET ProcessDate = " & DBDate(untilDate) & ", " & _
            "Fine = " & Format$(fineAmount, "0.00") & " " & _
            "WHERE ID = " & patronCopyID

        ' ProcessDate and Fine are written in one statement, so the days just charged are also
        ' recorded as processed and a later run does not count them again.
        ExecuteSQL(sqlText)
        Return

' Errors are shown and logged, and the reader is closed if still open. The UPDATE is the last
' step, so a failure leaves the PatronCopy row unchanged.
ErrorHandler:
        GeneralError("DailyProcessByPatronCopy", Err.GetException)
        On Error Resume Next
        If tmpReader IsNot Nothing Then
            tmpReader.Close()
            tmpReader = Nothing
        End If
    End Sub
    ''' <summary>
    ''' This is the text overload. Blank or unparseable text becomes the unquoted SQL keyword NULL.
    ''' Otherwise the text is parsed by IsDate and CDate under the current culture and rewritten as
    ''' a quoted literal: day, abbreviated month name and four-digit year.
    ''' </summary>
    Public Function DBDate(ByVal origText As String) As String
        ' Routine to take a textual version of a date and convert it to a DB compatible string
        ' In the database, the string is in MS-SQL format

        If Trim$(origText) = "" Then Return "NULL"

        Dim tmpDate As Date

        If IsDate(origText) = False Then Return "NULL" ' An invalid date value will be stored with a NULL

        tmpDate = CDate(origText)
        Return "'" & Format$(tmpDate, "d-MMM-yyyy") & "'"
    End Function
    ''' <summary>
    ''' This is the Date overload, used by DBDate(Today) and DBDate(Now). The format keeps only the
    ''' day, so any time of day is dropped. MMM uses the current culture's month abbreviations.
    ''' </summary>
    Public Function DBDate(ByVal origDate As Date) As String
        Return "'" & Format$(origDate, "d-MMM-yyyy") & "'"
    End Function
    ''' <summary>
    ''' Writes the B, I, U and K letter codes that BuildFontStyle reads back. A regular font gives
    ''' an empty string, and a bold italic font gives "BI".
    ''' </summary>
    Public Function DBFontStyle(ByVal useFont As Font) As String
        ' Routine to handle the saving of the font style information

        Dim tmpStyle As String = ""

        If useFont.Bold Then tmpStyle &= "B"
        If useFont.Italic Then tmpStyle &= "I"
        If useFont.Underline Then tmpStyle &= "U"
        If useFont.Strikeout Then tmpStyle &= "K"

        Return tmpStyle
    End Function
    ''' <summary>
    ''' The DBGet helpers map DBNull to a neutral value: 0, or empty text. Everything else goes
    ''' through the matching VB conversion, which raises on a value it cannot convert. ByRef is
    ''' never used to change the argument.
    ''' </summary>
    Public Function DBGetDecimal(ByRef dataField As Object) As Decimal
        ' Routine to reduce the amount of code regarding the handling of decimal data
        ' Accepts the database object as a parameter
        If IsDBNull(dataField) Then
            Return CDec(0)
        Else
            Return CDec(dataField)
        End If
    End Function
    ''' <summary>
    ''' CInt rounds fractions to the nearest even integer, so a stored 2.5 becomes 2 and 3.5 becomes
    ''' 4.
    ''' </summary>
    Public Function DBGetInteger(ByRef dataField As Object) As Integer
        ' Routine to reduce the amount of code regarding the handling of integer data
        ' Accepts the database object as a parameter
        If IsDBNull(dataField) Then
            Return 0
        Else
            Return CInt(dataField)
        End If
    End Function
    ''' <summary>
    ''' Also used for date columns. There CStr gives the date in the current culture's short form,
    ''' and adds the time only when it is not midnight.
    ''' </summary>
    Public Function DBGetText(ByRef dataField As Object) As String
        ' Routine to reduce the amount of code regarding the handling of text data
        ' Accepts the database object as a parameter
        If IsDBNull(dataField) Then
            Return ""
        Else
            Return CStr(dataField)
        End If
    End Function
    ''' <summary>
    ''' Blank text becomes NULL. Anything else is passed through trimmed and unquoted, so the caller
    ''' must supply valid numeric text.
    ''' </summary>
    Public Function DBNum(ByVal origText As String) As String
        ' Routine to take a textual version of a number and convert it to a DB compatible string

        If Trim$(origText) = "" Then Return "NULL"
        Return Trim$(origText)
    End Function
    ''' <summary>
    ''' Whitespace-only text becomes the keyword NULL. Other text is wrapped in single quotes, with
    ''' each embedded quote doubled so it stays one literal: it's becomes 'it''s'. Unlike DBNum,
    ''' leading and trailing spaces are kept.
    ''' </summary>
    Public Function DBText(ByVal origText As String) As String
        ' Routine to take a piece of text and convert it into a valid
        ' DB text string.

        If Trim$(origText) = "" Then Return "NULL"
        Return "'" & Replace(origText, "'", "''") & "'"
    End Function
    ''' <summary>
    ''' Tests each character with IsNumeric and keeps only those that pass. Example: "(024) 55-17"
    ''' gives "0245517".
    ''' </summary>
    Public Function DigitsOnly(ByVal origText As String) As String
        ' This routine takes a piece of text and returns only the digits in the string

        Dim tmpText As String = ""
        Dim tmpCount As Integer

        For tmpCount = 1 To Len(origText)
            If IsNumeric(Mid$(origText, tmpCount, 1)) Then tmpText &= Mid$(origText, tmpCount, 1)
        Next

        Return tmpText
    End Function
    ''' <summary>
    ''' Runs a statement that returns no rows. Errors propagate to the caller, and the affected-row
    ''' count from ExecuteNonQuery is discarded.
    ''' </summary>
    Public Sub ExecuteSQL(ByVal sqlText As String)
        Dim tmpCommand As New SqlClient.SqlCommand(sqlText, HyperplusDB)
        If HoldTransaction IsNot Nothing Then
            tmpCommand.Transaction = HoldTransaction
        End If
        tmpCommand.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Returns the first column of the first row. The result is Nothing when the query yields no
    ''' rows and DBNull.Value when that cell is NULL. Callers pass it to DBGetText or DBGetDecimal,
    ''' which turn either case into empty text or 0.
    ''' </summary>
    Public Function ExecuteSQLReturn(ByVal sqlText As String) As Object
        Dim tmpCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(sqlText, HyperplusDB)

        If HoldTransaction IsNot Nothing Then
            tmpCommand.Transaction = HoldTransaction
        End If
        Return tmpCommand.ExecuteScalar
    End Function
    ''' <summary>
    ''' Returns the text unchanged if it fits. Otherwise it drops one trailing character at a time
    ''' and remeasures with "..." appended until the whole string fits. Each step calls
    ''' MeasureString again, so the cost grows with the number of characters removed. If no
    ''' shortened text fits, the result is an empty string rather than "..." alone.
    ''' </summary>
    Public Function FitTextToWidth(ByVal origText As String, _
                                   ByVal pixelWidth As Integer, _
                                   ByVal canvas As Graphics, _
                                   ByVal useFont As Font) _
                                   As String
        ' Routine to return a substring of the original text that fits within the given pixel width
        ' Adds ... at the end of text to let the user know the entire string is not present.

        Dim stringSize As SizeF
        Dim tmpText As String

        tmpText = origText ' Start off assuming the text will fit

        stringSize = canvas.MeasureString(origText, useFont)
        If stringSize.Width <= pixelWidth Then
            ' The full string will fit into the allotted area
            Return tmpText
        End If
        ' Now we have to start chopping off letters until it fits

        Do While True
            stringSize = canvas.MeasureString(tmpText & "...", useFont)
            If stringSize.Width <= pixelWidth Then Return tmpText & "..."
            tmpText = Left$(tmpText, tmpText.Length - 1)
            If tmpText = "" Then Return "" ' Should never happen but just in case!
        Loop
    End Function
    ''' <summary>
    ''' Shows the routine name and the exception message, then writes the exception to the
    ''' application log. A Nothing exception is ignored. On Error Resume Next keeps a failing
    ''' message box or log write from raising inside an error path.
    ''' </summary>
    Public Sub GeneralError(ByVal routineName As String, ByVal theError As Exception)
        ' Routine to handle general errors
        On Error Resume Next

        ' Routine to display an error message to the user and report it to the log file

        If theError IsNot Nothing Then
            MsgBox("The following error occurred at location '" & routineName & "':" & vbNewLine & vbNewLine & theError.Message, MsgBoxStyle.Exclamation, ProgramTitle)
            My.Application.Log.WriteException(theError)
        End If
    End Sub
    ''' <summary>
    ''' Pads text to a fixed minimum length. The loop runs from 0 to numberofspaces, which adds one
    ''' more space than the difference. Example: "ABC" (3 characters) gets 38 spaces, giving 41
    ''' characters. Text of 40 or more characters gets a single space appended and is never cut.
    ''' </summary>
    Public Function GetTextLength(ByVal textItem As String) As String
        Dim count, numberofspaces, count2 As Integer
        Dim spaces As String

        spaces = ""
        count = textItem.Length

        If count < 40 Then
            numberofspaces = 40 - count

        End If
        For count2 = 0 To numberofspaces

            spaces += " "
        Next
        Return textItem & spaces

    End Function
    ''' <summary>
    ''' Returns the BarcodeFont system value and warns the user when it is empty. The empty value is
    ''' still returned, so callers must check for it.
    ''' </summary>
    Public Function GetBarcodeFont() As String
        Dim tmpText As String

        tmpText = Trim$(GetSystemValue("BarcodeFont"))
        If tmpText = "" Then
            MsgBox("The font used to print barcodes has not been identified. You must identify the barcode font through the Application Maintenance features before editing label templates.", MsgBoxStyle.Exclamation, ProgramTitle)
        End If
        Return tmpText
    End Function
    ''' <summary>
    ''' Gives a copy's status as text. The first query returns a row only when an unreturned
    ''' PatronCopy loan exists, because the Returned test in WHERE discards the LEFT JOIN's
    ''' unmatched rows. Otherwise a second query reads the copy alone, with NULL loan columns. A
    ''' copy absent from ItemCopy is reported as "New Item Copy", and so is any error.
    ''' </summary>
    Public Function GetCopyDisposition(ByVal copyID As Integer) As String
        On Error GoTo ErrorHandler

        Dim sqlText As String
        Dim tmpReader As SqlClient.SqlDataReader
        Dim tmpText As String = ""

        sqlText = "SELECT IC.Reference, IC.Missing, PC.Missing AS PatronMissing, " & _
            "PC.DueDate, PC.Patron " & _
            "FROM ItemCopy AS IC " & _
            "LEFT JOIN PatronCopy AS PC " & _
            "ON IC.ID = PC.ItemCopy " & _
            "WHERE IC.ID = " & copyID & " " & _
            "AND PC.Returned = 0"
        tmpReader = CreateReader(sqlText)

        ' The first reader is closed before the second query because the shared connection takes
        ' one open reader at a time.
        If Not tmpReader.Read Then
            tmpReader.Close()
            sqlText = "SELECT Reference, Missing, NULL AS PatronMissing, " & _
            "NULL AS DueDate, NULL AS Patron " & _
            "FROM ItemCopy " & _
            "WHERE ID = " & copyID
            tmpReader = CreateReader(sqlText)

            If Not tmpReader.Read Then
                tmpReader.Close()
                tmpReader = Nothing
                Return "New Item Copy"
            End If
        End If

        ' A non-NULL Patron means an open loan. Missing on either the copy or the loan wins. After
        ' that, a due date before today gives "Overdue", while a copy due today still counts as
        ' "Checked Out".
        If Not IsDBNull(tmpReader("Patron")) Then
            ' Loaned out
            If (CBool(tmpReader("Missing")) _
                    Or CBool(tmpReader("PatronMissing"))) Then
                tmpText = "Missing"
            Else
                If CDate(tmpReader("DueDate")) < Today Then
                    tmpText = "Overdue"
                Else
                    tmpText = "Checked Out"
                End If
            End If
        Else
            ' Not loaned out
            If CBool(tmpReader("Missing")) Then
                tmpText = "Missing"
            Else
                ' tmpText is still empty at this point, so a copy flagged as a reference copy
                ' reports "Reference", and only the others fall through to "Checked In".
                If CBool(tmpReader("Reference")) Then _
                    tmpText = "Reference"
                If tmpText = "" Then tmpText = "Checked In"
            End If
        End If

        tmpReader.Close()
        tmpReader = Nothing

        Return tmpText

ErrorHandler:
        GeneralError("GetCopyDisposition", Err.GetException)
        On Error Resume Next
        If tmpReader IsNot Nothing Then
            tmpReader.Close()
            tmpReader = Nothing
        End If
        Return "New Item Copy"
    End Function
    ''' <summary>
    ''' Field numbers count from 1. Split keeps empty pieces, so "a~b~c~" has four fields, the
    ''' fourth one empty, and asking for field 5 returns "". Empty text or an empty delimiter also
    ''' returns "".
    ''' </summary>
    Public Function GetSubStr(ByVal origString As String, _
                             ByVal delim As String, _
                             ByVal whichField As Integer) _
                             As String
        ' Returns whichField text value of a given string with a given delimiter
        ' For example, GetSubStr("Harry~Mary~Sue~", "~", 3) will return "Sue"

        If whichField < 0 Then Return ""

        If Len(origString) < 1 Then Return ""

        If Len(delim) = 0 Then Return ""

        Dim tmpArray() As String

        tmpArray = Split(origString, delim)

        If whichField > UBound(tmpArray) + 1 Then Return ""

        Return tmpArray(whichField - 1)
    End Function
    ''' <summary>
    ''' Looks up a SystemValue row by name, ignoring case, because both the column and the argument
    ''' are upper-cased. A missing row, a NULL value or a database error all give an empty result;
    ''' an error is also shown through GeneralError. Callers cannot tell these cases apart.
    ''' </summary>
    Public Function GetSystemValue(ByVal valueName As String) As String
        Dim sqlText As String
        Dim tmpValue As String = ""

        sqlText = "SELECT ValueData FROM SystemValue WHERE UPPER(ValueName) = " & DBText(UCase$(valueName))
        Try
            tmpValue = DBGetText(ExecuteSQLReturn(sqlText))
        Catch ex As Exception
            GeneralError("GetSystemValue", ex)
        End Try
        Return tmpValue
    End Function
    Public Sub InitializeSystem()
        ' Routine to set up the basic field values in the school_year table;
        ' normally run only once after set up.
    End Sub
    ''' <summary>
    ''' Puts enough spaces between the two trimmed strings that the right text ends exactly at
    ''' textWidth. Example: "Total" and "12.00" at width 20 get 20 - 10 = 10 spaces between them.
    ''' When the two together fill or exceed the width, they are joined with no space and cut to the
    ''' width, which can cut off the right-hand text.
    ''' </summary>
    Public Function LeftAndRightText(ByVal origLeft As String, _
                                      ByVal origRight As String, _
                                      ByVal textWidth As Integer) _
                                      As String
        ' This routine takes two strings and puts them on the same line. It calculates
        ' the number of spaces to put in between so that origRight ends on the selected column

        Dim tmpLeft As String = Trim$(origLeft)
        Dim tmpRight As String = Trim$(origRight)

        If Len(tmpLeft & tmpRight) >= textWidth Then
            ' Oops! Too long ... we'll be nice and just truncate it without any error messages
            Return Trim$(Left$(tmpLeft & tmpRight, textWidth))
        End If

        ' No, so do whatever necessary
        Return tmpLeft & Space((textWidth - Len(tmpLeft & tmpRight))) & tmpRight
    End Function

    ''' <summary>
    ''' Loads three numeric settings into globals, using -1 when a value is not stored. Under On
    ''' Error Resume Next, a stored value CInt cannot convert skips that assignment, so the global
    ''' keeps whatever it held before.
    ''' </summary>
    Public Sub LoadDatabaseSettings()
        ' Routine to load the more common database driven settings
        On Error Resume Next
        Dim tmpValue As String
        tmpValue = GetSystemValue("DefaultLocation")
        If tmpValue = "" Then
            tmpValue = "-1"
        End If
        DefaultItemLocation = CInt(tmpValue)
        tmpValue = GetSystemValue("SearchLimit")
        If tmpValue = "" Then
            tmpValue = "-1"
        End If
        SearchMatchLimit = CInt(tmpValue)

        tmpValue = GetSystemValue("FineGrace")
        If tmpValue = "" Then
            tmpValue = "-1"

        End If
        FineGraceDays = CInt(tmpValue)

    End Sub

    ''' <summary>
    ''' Chooses the main help file when nobody is logged in (LoggedInUserID is -1) and the admin
    ''' help file otherwise, then opens it at the topic named by contextName. A missing path or a
    ''' failing ShowHelp only produces a message box.
    ''' </summary>
    Public Sub OnlineHelp(ByVal whichForm As Form, ByVal contextName As String)
        Dim helpPath As String

        If (LoggedInUserID = -1) Then
            helpPath = MainHelpFile
        Else
            helpPath = MainAdminHelpFile
        End If

        If helpPath = "" Then
            MsgBox("Online help is not properly configured.", MsgBoxStyle.Exclamation, ProgramTitle)
            Return
        End If

        ' Try to open to the desired item
        Try
            Help.ShowHelp(whichForm, helpPath, HelpNavigator.Topic, contextName)
        Catch
            MsgBox("An error occurred while trying to access the online help file.", MsgBoxStyle.Exclamation, ProgramTitle)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds SecurityProfile for the logged-in group. Every flag from 1 to MaxLibrarySecurity is
    ''' cleared first, then set True for each ActivityID granted to LoggedInGroupID. With no user or
    ''' group (-1), all permissions stay off.
    ''' </summary>
    Public Sub ReprocessSecuritySet()
        Dim sqlText As String
        Dim tmpReader As SqlClient.SqlDataReader = Nothing
        Dim tmpCount As Integer

        ' Reset the array
        For tmpCount = 1 To MaxLibrarySecurity
            SecurityProfile(tmpCount) = False
        Next

        If LoggedInUserID = -1 Or LoggedInGroupID = -1 Then
            Return
        End If

        Try
            sqlText = "SELECT ActivityID FROM GroupActivity " & _
                "WHERE GroupID = " & LoggedInGroupID
            tmpReader = CreateReader(sqlText)

            Do While tmpReader.Read
                ' ActivityID indexes the array directly, so an ID outside the array bounds raises
                ' and is handled as a failure below.
                SecurityProfile(CInt(tmpReader("ActivityID"))) = True
            Loop

            tmpReader.Close()
        Catch ex As Exception
            GeneralError("ReprocessSecuritySet", ex)
            ' On any failure the user is logged out and the method calls itself. With both IDs now
            ' -1, the recursive call only clears the flags and returns. A failure therefore always
            ' leaves no permissions rather than a partial set.
            If tmpReader IsNot Nothing Then tmpReader.Close()
            LoggedInUserID = -1
            LoggedInGroupID = -1
            ReprocessSecuritySet()
        Finally
            tmpReader = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Adds or replaces a value by first counting rows with the name (compared upper-cased), then
    ''' updating or inserting. A new row keeps the name's original case, which lookups still find
    ''' because both sides are upper-cased. A blank valueData is stored as NULL, which
    ''' GetSystemValue reads back as empty.
    ''' </summary>
    Public Sub SetSystemValue(ByVal valueName As String, ByVal valueData As String)
        ' Procedure to add or replace a system value accordingly
        Dim sqlText As String
        Try
            sqlText = "SELECT COUNT(*) FROM SystemValue " & _
            "WHERE UPPER(ValueName) = " & DBText(UCase$(valueName))
            If CInt(ExecuteSQLReturn(sqlText)) > 0 Then
                sqlText = "UPDATE SystemValue SET ValueData = " & DBText(valueData) & " " & _
                    "WHERE UPPER(ValueName) = " & DBText(UCase$(valueName))
            Else
                sqlText = "INSERT INTO SystemValue (ValueName, ValueData) " & _
                    "VALUES (" & DBText(valueName) & ", " & DBText(valueData) & ")"
            End If
            ExecuteSQL(sqlText)
        Catch ex As Exception
            GeneralError("SetSystemValue", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a transaction on the shared connection and keeps it in HoldTransaction. CreateReader,
    ''' CreateDataTable, ExecuteSQL and ExecuteSQLReturn then attach it to every command until
    ''' TransactionCommit or TransactionRollback clears it. If BeginTransaction raises, the
    ''' assignment is skipped and HoldTransaction keeps its earlier value.
    ''' </summary>
    Public Sub TransactionBegin()
        ' Routine to begin the entire process wrapped in a transaction
        On Error Resume Next ' To debug if necessary
        HoldTransaction = HyperplusDB.BeginTransaction
    End Sub
    ''' <summary>
    ''' Returns the selected entry's ItemData, converted to the String return type, so -1 comes back
    ''' as "-1". The CType cast raises if the selected item is not a ListItemData.
    ''' </summary>
    Public Function DBCombo(ByRef whichField As ComboBox) As String
        ' Routine to determine the ID value of the item currently selected on a combo box

        Dim tmpItemData As ListItemData

        ' Determine if any item is currently selected
        If whichField.SelectedItem Is Nothing Then Return -1

        tmpItemData = CType(whichField.SelectedItem, ListItemData)

        ' Check if the selected item is an "add new" request
        If tmpItemData.ItemData = -1 Then Return -1

        ' Otherwise return the .ItemData value as a string
        Return tmpItemData.ItemData
    End Function
    ''' <summary>
    ''' Commits the held transaction so later commands run without one. With no transaction open it
    ''' does nothing. If Commit raises, Resume Next still runs the next line, so HoldTransaction is
    ''' cleared either way.
    ''' </summary>
    Public Sub TransactionCommit()
        ' Routine to commit the transaction
        On Error Resume Next
        If HoldTransaction Is Nothing Then
            Return
        End If

        HoldTransaction.Commit()
        HoldTransaction = Nothing
    End Sub

    ''' <summary>
    ''' Finds the year row whose StartDate-to-EndDate range contains today's date (BETWEEN includes
    ''' both ends) and copies its year, term and dates into globals. With several matches the last
    ''' row read wins. The return value is a Boolean, carried in an Object, saying whether any row
    ''' matched.
    ''' </summary>
    Public Function GetAcademicYear()
        Dim rst As SqlClient.SqlDataReader

        Dim sql As String = "SELECT academicyear,term,StartDate,EndDate FROM year where " & DBDate(Now) & " between startdate and enddate"
        rst = CreateReader(sql)
        Dim x As Object
        While rst.Read
            CurrentAcademicYear = rst.Item("academicyear").ToString
            CurrentTerm = rst("term")
            x = rst("StartDate")
            CurrentStartDate = DBGetText(x)
            x = rst("EndDate")
            CurrentEndDate = DBGetText(x)
        End While
        ' HasRows is read before Close because a closed reader no longer allows it.
        GetAcademicYear = rst.HasRows
        rst.Close()
        rst = Nothing
    End Function

    ''' <summary>
    ''' Rolls back the held transaction. As with commit, Resume Next clears HoldTransaction even if
    ''' Rollback raises, and with no transaction open the method returns at once.
    ''' </summary>
    Public Sub TransactionRollback()
        ' Routine to rollback the transaction
        On Error Resume Next
        If HoldTransaction Is Nothing Then
            Return
        End If

        HoldTransaction.Rollback()
        HoldTransaction = Nothing
    End Sub

    ''' <summary>
    ''' Spells an amount in words as cedis and pesewas. Str turns the number into text, and the
    ''' first two digits after the point become the pesewas. The whole part is processed three
    ''' digits at a time from the right, each non-zero group gaining the scale word for its
    ''' position. Example: 1234.25 gives "One Thousand Two Hundred Thirty Four Ghana Cedis And
    ''' Twenty Five Pesewa".
    ''' </summary>
    Function ConvertCurrencyToWords(ByVal MyNumber As Object) As String
        Dim DecimalPosition As Integer
        Dim ValNoDecimalPart As String
        Dim StrNoDecimalPart As String = ""
        Dim StrDecimalPart As String = ""
        Dim Counter As Integer

        Dim Steps(9) As String
        ' Steps is indexed by group number counted from the right. Group 1, the units, has no
        ' entry and adds nothing, and groups past 5 have no scale word either.
        Steps(2) = " Thousand "
        Steps(3) = " Million "
        Steps(4) = " Billion "
        Steps(5) = " Trillion "

        'Convert Val into String, trimming excess spaces
        MyNumber = Trim$(Str(MyNumber))


        DecimalPosition = InStr(MyNumber, ".")

        If DecimalPosition > 0 Then
            ' Appending "00" before taking two characters pads a single decimal digit, so .5
            ' becomes "50", fifty pesewas. Digits past the second are dropped, not rounded.
            ValNoDecimalPart = Left$(Mid$(MyNumber, DecimalPosition + 1) & "00", 2)
            StrDecimalPart = ConvertTens(ValNoDecimalPart)
            MyNumber = Trim$(Left$(MyNumber, DecimalPosition - 1))
        End If

        Counter = 1
        Do While MyNumber <> ""
            ValNoDecimalPart = ConvertHundreds(Right(MyNumber, 3))
            ' Zero groups are skipped, because ConvertHundreds returns Nothing for them and VB
            ' compares Nothing as equal to "". Example: 1000000 contributes words only from its
            ' millions group.
            If ValNoDecimalPart <> "" Then _
            StrNoDecimalPart = ValNoDecimalPart & Steps(Counter) & StrNoDecimalPart

            If Len(MyNumber) > 3 Then
                MyNumber = Left$(MyNumber, Len(MyNumber) - 3)
            Else
                MyNumber = ""
            End If
            Counter = Counter + 1
        Loop

        ' Option Compare Text makes these Case tests case-insensitive. Only a whole part that is
        ' exactly "One" gets the singular currency word; 1001 stays plural.
        Select Case StrNoDecimalPart
            Case ""
                StrNoDecimalPart = ""
            Case "One"
                StrNoDecimalPart = "One Ghana Cedi"
            Case Else
                StrNoDecimalPart = StrNoDecimalPart & " Ghana Cedis"
        End Select

        Select Case StrDecimalPart
            Case ""
                StrDecimalPart = ""
            Case "One"
                StrDecimalPart = " And One Pesewa"
            Case Else
                StrDecimalPart = " And " & StrDecimalPart & " Pesewa"
        End Select

        ConvertCurrencyToWords = StrNoDecimalPart & StrDecimalPart

    End Function
    ''' <summary>
    ''' Spells a group of up to three digits, after left-padding it with zeros to three. Example:
    ''' "7" becomes "007" and yields "Seven", and "305" yields "Three Hundred Five". A zero group
    ''' exits with no result.
    ''' </summary>
    Private Function ConvertHundreds(ByVal MyNumber) As Object
        Dim Result As String

        If Val(MyNumber) = 0 Then Exit Function
        MyNumber = Right$("000" & MyNumber, 3)

        If Left$(MyNumber, 1) <> "0" Then
            Result = ConvertDigit(Left$(MyNumber, 1)) & " Hundred "
        End If

        If Mid$(MyNumber, 2, 1) <> "0" Then
            Result = Result & ConvertTens(Mid$(MyNumber, 2))
        Else
            Result = Result & ConvertDigit(Mid$(MyNumber, 3))
        End If

        ConvertHundreds = Trim$(Result)
    End Function
    ''' <summary>
    ''' Spells a two-digit string. A leading 1 selects the teen word from the whole value. Otherwise
    ''' the tens word, with its trailing space, is joined to the units digit. Example: "47" gives
    ''' "Forty Seven", "07" gives just "Seven" because a leading 0 has no tens word, and "40" gives
    ''' "Forty " with the trailing space.
    ''' </summary>
    Private Function ConvertTens(ByVal MyTens) As Object
        Dim Result As String

        If Val(Left$(MyTens, 1)) = 1 Then
            Select Case Val(MyTens)
                Case 10
                    Result = "Ten"
                Case 11
                    Result = "Eleven"
                Case 12
                    Result = "Twelve"
                Case 13
                    Result = "Thirteen"
                Case 14
                    Result = "Fourteen"
                Case 15
                    Result = "Fifteen"
                Case 16
                    Result = "Sixteen"
                Case 17
                    Result = "Seventeen"
                Case 18
                    Result = "Eighteen"
                Case 19
                    Result = "Nineteen"
                Case Else
            End Select
        Else

            Select Case Val(Left$(MyTens, 1))
                Case 2
                    Result = "Twenty "
                Case 3
                    Result = "Thirty "
                Case 4
                    Result = "Forty "
                Case 5
                    Result = "Fifty "
                Case 6
                    Result = "Sixty "
                Case 7
                    Result = "Seventy "
                Case 8
                    Result = "Eighty "
                Case 9
                    Result = "Ninety "
                Case Else
            End Select

            Result = Result & ConvertDigit(Right$(MyTens, 1))
        End If

        ConvertTens = Result
    End Function
    ''' <summary>
    ''' Maps a digit from 1 to 9 to its word. 0 or anything else gives an empty string, so a zero
    ''' units digit adds nothing.
    ''' </summary>
    Private Function ConvertDigit(ByVal MyDigit) As Object

        Select Case Val(MyDigit)
            Case 1
                ConvertDigit = "One"
            Case 2
                ConvertDigit = "Two"
            Case 3
                ConvertDigit = "Three"
            Case 4
                ConvertDigit = "Four"
            Case 5
                ConvertDigit = "Five"
            Case 6
                ConvertDigit = "Six"
            Case 7
                ConvertDigit = "Seven"
            Case 8
                ConvertDigit = "Eight"
            Case 9
                ConvertDigit = "Nine"
            Case Else
                ConvertDigit = ""
        End Select
    End Function
    ''' <summary>
    ''' Applies a new font family across the application. For every open form, and again for each
    ''' MDI child of aForm, each top-level control is passed to the Control overload. That overload
    ''' changes only the children of the control it receives, so top-level controls keep their own
    ''' font while everything nested under them changes.
    ''' </summary>
    Public Sub ChangeFontName(ByVal aForm As Form, ByVal aFont As Font)
        Dim xForm As Form
        Dim xControl As Control
        For Each xForm In My.Application.OpenForms
            If (xForm.HasChildren) Then
                For Each xControl In xForm.Controls
                    ChangeFontName(xControl, aFont)
                Next
            End If
        Next
        If aForm.IsMdiContainer Then
            For Each xForm In aForm.MdiChildren
                If (xForm.HasChildren) Then
                    For Each xControl In xForm.Controls
                        ChangeFontName(xControl, aFont)
                    Next
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Recursively gives each child a font in aFont's family while keeping the child's size, style,
    ''' unit and character set, then descends into that child.
    ''' </summary>
    Public Sub ChangeFontName(ByVal aControl As Control, ByVal aFont As Font)
        Dim xControl As Control
        If (aControl.HasChildren) Then
            For Each xControl In aControl.Controls
                xControl.Font = New Font(aFont.Name, xControl.Font.Size, xControl.Font.Style, xControl.Font.Unit, xControl.Font.GdiCharSet, xControl.Font.GdiVerticalFont)
                ChangeFontName(xControl, aFont)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Outstanding balance from two aggregates: the summed bills in
    ''' vwTotalStudentBillPlusScholarship minus the summed FeesPaid amounts. Each SUM returns one
    ''' row, NULL when the student has none, which DBGetDecimal turns into 0. Unlike TotalFeeDue,
    ''' tblStudentCredit amounts are not subtracted. Example: bills of 800 and payments of 200 give
    ''' 600.
    ''' </summary>
    Public Function FeeDue(ByVal stud_ID) As Decimal
        Dim Amt, paidamt As Decimal
        Dim sql As String = "SELECT SUM(TotalBill) AS overallbill FROM vwTotalStudentBillPlusScholarship " &
        "WHERE StudentID=" & DBText(stud_ID)
        '"OVERALL STUDENT BILL"
        Dim rst As SqlClient.SqlDataReader = CreateReader(sql)
        Dim x As Object
        While rst.Read
            x = rst("overallbill")
            Amt = DBGetDecimal(x)
        End While
        rst.Close()
        rst = Nothing

        sql = "SELECT SUM(UnitPrice) AS TotalPayment FROM FeesPaid " &
        "WHERE StudentID=" & DBText(stud_ID)
        '"OVERALL PAYMENT"
        rst = CreateReader(sql)
        While rst.Read
            x = rst("TotalPayment")
            paidamt = DBGetDecimal(x)
        End While
        rst.Close()
        rst = Nothing
        '"OVERALL OUTSTANDING PAYMENT"
        Return Amt - paidamt
    End Function

    ''' <summary>
    ''' Turns a password into a dashed code: the MD5 of its UTF-8 bytes as 32 hex digits, split into
    ''' eight groups of four and upper-cased. The same input always gives the same code, so a typed
    ''' code can be compared with one computed here.
    ''' </summary>
    Public Function ActivationCode(ByVal pwd As String) As String
        Dim message As String = pwd
        Using md5Hash As MD5 = MD5.Create
            Dim hash As String = GetMd5Hash(md5Hash, message)
            Return AddDash(hash)
        End Using
    End Function
    ''' <summary>
    ''' Removes any existing dashes, then inserts a dash after every fourth character. Each insert
    ''' shifts later positions by one, hence the offset i \ 4 - 1. For 32 characters, dashes go in
    ''' at 4, 9, 14 and so on up to 39; the last lands at the end and is trimmed. The result is 8
    ''' groups of 4 joined by 7 dashes.
    ''' </summary>
    Public Function AddDash(ByVal HashCode) As String
        Dim str As String = HashCode.Replace("-", "")
        Dim l = str.Length
        For i = 4 To l Step 4
            str = str.Insert(i + ((i \ 4) - 1), "-")
        Next
        str = str.TrimEnd("-"c)
        Return str.ToUpper
    End Function

    ''' <summary>
    ''' "x2" formats each byte as two lowercase hex digits, so a 16-byte MD5 always gives 32
    ''' characters with leading zeros kept.
    ''' </summary>
    Public Function GetMd5Hash(ByVal md5Hash As MD5, ByVal input As String) As String

        ' Convert the input string to a byte array and compute the hash. 
        Dim data As Byte() = md5Hash.ComputeHash(Encoding.UTF8.GetBytes(input))

        ' Create a new Stringbuilder to collect the bytes 
        ' and create a string.
        Dim sBuilder As New StringBuilder()

        ' Loop through each byte of the hashed data  
        ' and format each one as a hexadecimal string. 
        Dim i As Integer
        For i = 0 To data.Length - 1
            sBuilder.Append(data(i).ToString("x2"))
        Next i

        ' Return the hexadecimal string. 
        Return sBuilder.ToString()

    End Function 'GetMd5Hash

    ' Verify a hash against a string. 
    Public Function VerifyMd5Hash(ByVal md5Hash As MD5, ByVal input As String, ByVal hash As String) As Boolean
        ' Hash the input. 
        Dim hashOfInput As String = GetMd5Hash(md5Hash, input)

        ' Create a StringComparer an compare the hashes.
        Dim comparer As StringComparer = StringComparer.OrdinalIgnoreCase

        ' The comparison ignores case, so an upper-cased hash matches the lowercase one from
        ' GetMd5Hash. Dashed text from AddDash does not match, because the dashes are compared
        ' too.
        If 0 = comparer.Compare(hashOfInput, hash) Then
            Return True
        Else
            Return False
        End If
    End Function ' VerifyMd5Hash

    ''' <summary>
    ''' Checks for a ClickOnce update and installs it synchronously; applications that are not
    ''' network-deployed skip everything. Download failures and non-ClickOnce errors are shown and
    ''' end the check. An optional update asks the user first, while a required one is announced and
    ''' installed without asking. After a successful Update the application restarts.
    ''' </summary>
    Public Sub InstallUpdateSyncWithInfo()
        Dim info As UpdateCheckInfo = Nothing

        If (ApplicationDeployment.IsNetworkDeployed) Then
            Dim ad As ApplicationDeployment = ApplicationDeployment.CurrentDeployment

            Try
                info = ad.CheckForDetailedUpdate()
            Catch dde As DeploymentDownloadException
                Dim err As DeploymentDownloadException
                err = dde

                If err.InnerException IsNot Nothing Then
                    MsgBox(err.InnerException.Message.ToString)
                End If

                ' The new deployment manifest could not be downloaded.
                MessageBox.Show("The new version of the application cannot be downloaded " + "at this time. " & vbLf & vbLf + "Please check your network connection, " + "or try again later. Error: " & err.Message)
                Return
            Catch ioe As InvalidOperationException
                MessageBox.Show("This application cannot be updated. It is likely not a ClickOnce " + "application. Error: " & ioe.Message)
                Return
            End Try

            ' info is reached only when CheckForDetailedUpdate succeeded, because both catch
            ' blocks return.
            If (info.UpdateAvailable) Then
                Dim doUpdate As Boolean = True

                If (Not info.IsUpdateRequired) Then
                    Dim dr As DialogResult = MessageBox.Show("An update is available. Would you like to update the application now?", "Update Available", MessageBoxButtons.OKCancel)

                    If (Not (DialogResult.OK = dr)) Then
                        doUpdate = False

                    End If
                Else
                    ' Display a message that the app MUST reboot. Display the minimum required version.
                    MessageBox.Show("This application has detected a mandatory update from your current " + "version to version " & info.MinimumRequiredVersion.ToString() + ". The application will now install the update and restart.", "Update Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                If doUpdate Then
                    Try
                        ad.Update()
                        MessageBox.Show("The application has been upgraded, and will now restart.")
                        Application.Restart()
                    Catch dde As DeploymentDownloadException
                        MessageBox.Show("Cannot install the latest version of the application. " & vbLf & vbLf + "Please check your network connection, " + "or try again later.")
                        Return
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks a web endpoint for the next reference number with a GET request and returns it as a
    ''' Short. Line breaks and double quotes are removed from the body first, so a quoted number
    ''' followed by a newline converts cleanly. Text that is not a number raises in CInt, and a
    ''' value above 32767 overflows when narrowed to Short.
    ''' </summary>
    Function NextReference(ByVal trans_type As String) As Short
        Dim url, response As String
        Dim Params As String = "method=get_sys_reference&trans_type=2&module=CUSTOMER"
        url = "http://localhost/asasipro/accounts/api.php?" & Params
        Dim strm As System.IO.Stream
        Dim reader As System.IO.StreamReader

        ' GetResponse throws WebException on a connection failure or an error status code, and the
        ' exception reaches the caller.
        Dim HttpReq As WebRequest = WebRequest.Create(url)
        Dim getResult As WebResponse = HttpReq.GetResponse

        strm = getResult.GetResponseStream
        reader = New System.IO.StreamReader(strm)

        response = Trim(reader.ReadToEnd)

        response = response.Replace(vbCrLf, "")
        response = response.Replace(vbLf, "")
        response = response.Replace("""", "")
        reader.Close()
        getResult.Close()
        Return CInt(response)
    End Function

    ''' <summary>
    ''' Sends a bank transaction to a web endpoint as a GET query string. Only desc and ref are
    ''' percent-encoded; the other values are inserted as given, so they must already be safe in a
    ''' URL.
    ''' </summary>
    Public Sub UpdateFrontAccounting(ByVal transdate As String, ByVal Amt As Decimal, ByVal deposit_item As String, ByVal deposit_acct As String, ByVal desc As String, ByVal bank_acc_id As String, ByVal ref As String, ByVal payment_type_id As String, ByVal transtype As Short, ByVal invoicetype As String)
        Dim url, response As String
        Dim Params As String
        'PARAMS FROM LIBRARY ARE date,ac,,desc,bank_acc_id,tran_d,amt,ref
        Params = "date=" & transdate & "&ac=" & deposit_acct & "&desc=" & Uri.EscapeDataString(desc & "") & "&bank_acc_id=" & bank_acc_id & "&amt=" & Amt & "&ref=" & Uri.EscapeDataString(ref & "") & "&itemacc=" & deposit_item _
        & "&payment_type_id=" & payment_type_id & "&method=create_bank_trans&trans_type=" & transtype & "&module=test" & "&invoicetype=income"
        url = "http://localhost/asasipro/accounts/api_1.php?" & Params
        Dim strm As System.IO.Stream
        Dim reader As System.IO.StreamReader

        Dim HttpReq As WebRequest = WebRequest.Create(url)
        ' A failed request or error status raises WebException here. The response body is read to
        ' complete the request but is not examined.
        Dim getResult As WebResponse = HttpReq.GetResponse

        strm = getResult.GetResponseStream
        reader = New System.IO.StreamReader(strm)
        response = reader.ReadToEnd()
        reader.Close()
        getResult.Close()
    End Sub
    ''' <summary>
    ''' Ranks a class's students by summed overalltotalpercentage for one term and year, highest
    ''' first, and stores the result in ClassPositionArray. Tied students share a rank, and the next
    ''' distinct total skips ahead: totals 90, 85, 85, 80 give ranks 1, 2, 2, 4. The query must
    ''' return no more non-NULL totals than ArrayCount1 counted students. Otherwise the row index
    ''' runs past the array and the error is rethrown.
    ''' </summary>
    Public Sub GetPosition(ByVal form As Short, ByVal term As String, ByVal academicyear As String)
        Dim sql As String
        Dim rst As SqlClient.SqlDataReader
        Dim rowcounts As New Short
        Dim rank As Short = 1
        Dim countrank As Short = 1
        Dim currenttotal As Decimal
        Try
            ' Replaces ClassPositionArray with an empty array sized to the class, discarding any
            ' earlier ranking.
            ArrayCount1(form)
            Dim newtotal As Decimal
            Dim currentID As String
            sql = "SELECT sum(overalltotalpercentage) AS totalscore,Student_ID 
                FROM vwStudentCA  WHERE Class=" & DBGetInteger(form) & "
                AND Term=" & DBText(term) & " AND AcademicYear=" & DBText(academicyear) & "
				group by Student_id ORDER BY totalscore desc"
            rst = CreateReader(sql)
            While rst.Read
                ' Students whose summed score is NULL are skipped and use up neither a row nor a
                ' rank.
                If rst.Item("totalscore") IsNot DBNull.Value Then
                    newtotal = rst.Item("totalscore")
                    currentID = DBGetText(rst.Item("student_id"))

                    ' currenttotal starts at 0, so a first student with a total of 0 takes the tie
                    ' branch. That still gives rank 1, because countrank starts at 1.
                    If newtotal = currenttotal Then
                        ClassPositionArray(rowcounts, 0) = currentID
                        ClassPositionArray(rowcounts, 1) = term
                        ClassPositionArray(rowcounts, 2) = academicyear
                        ClassPositionArray(rowcounts, 3) = form
                        ClassPositionArray(rowcounts, 4) = countrank

                    Else
                        ClassPositionArray(rowcounts, 0) = currentID
                        ClassPositionArray(rowcounts, 1) = term
                        ClassPositionArray(rowcounts, 2) = academicyear
                        ClassPositionArray(rowcounts, 3) = form
                        ClassPositionArray(rowcounts, 4) = rank

                        currenttotal = newtotal
                        countrank = rank
                    End If
                    ' rank counts every ranked student, so after a tie the next distinct total
                    ' gets its position in the list rather than the next number.
                    rank = rank + 1
                    rowcounts = rowcounts + 1
                End If

            End While

            rst.Close()
            rst = Nothing

        Catch ex As Exception
            ' The reader is closed and the original exception rethrown. Rows already written to
            ' the array stay there.
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing

            End If

            Dim sExceptions As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Sizes ClassPositionArray to one row per student whose class matches, with six columns
    ''' (indexes 0 to 5). A count of zero gives a zero-row array. On failure, the error text and
    ''' stack trace are emailed through SendEmail, and the array keeps its previous size.
    ''' </summary>
    Public Sub ArrayCount1(ByVal form As Short)
        Dim sql As String
        Dim totalRows As Short
        Try
            sql = "SELECT Count(*) As IntCounter from student WHERE class=" & DBText(form)
            Dim rst As SqlClient.SqlDataReader = CreateReader(sql)
            While rst.Read
                ' COUNT(*) always returns exactly one row. Its value passes through ToString and
                ' is converted to Short on assignment.
                totalRows = rst.Item("IntCounter").ToString
            End While
            rst.Close()
            rst = Nothing
            ClassPositionArray = New Object(totalRows - 1, 5) {}
        Catch ex As Exception
            Dim sExceptions As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(sExceptions)

        End Try
    End Sub
    ''' <summary>
    ''' Loads the start and end dates of the given term and academic year into TermStartDate and
    ''' TermEndDate as text through DBGetText. With no matching row both keep their previous values,
    ''' and with several the last row read wins.
    ''' </summary>
    Public Sub GetDateforAcaYrTerm(ByVal term As String, ByVal academicyr As String)
        Dim sql As String = "SELECT StartDate,EndDate FROM year where 
                   term=" & DBText(term) & " and academicyear=" & DBText(academicyr)
        Dim rst As SqlClient.SqlDataReader
        rst = CreateReader(sql)
        Dim x As Object

        While rst.Read
            x = rst("StartDate")
            TermStartDate = DBGetText(x)

            x = rst("EndDate")
            TermEndDate = DBGetText(x)

        End While
        rst.Close()
        rst = Nothing
    End Sub

    ''' <summary>
    ''' Opens a web or mail address with the system's handler. Mono 6's shell finds xdg-open for an
    ''' address but never runs it (mono/mono#19836), so under Mono the address is handed to xdg-open by name.
    ''' </summary>
    Public Sub OpenAddress(ByVal address As String)
        ' Type.GetType finds Mono.Runtime only under Mono. On other runtimes, Process.Start with
        ' just the address lets the shell open it with the registered handler.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Process.Start("xdg-open", address) Else Process.Start(address)
    End Sub
End Module
