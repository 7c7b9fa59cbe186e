Option Compare Text

Imports elneTec.el
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports Microsoft.Reporting.WinForms
Imports System.Net
Imports System.Web


Partial Public Class frmStudentReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies up to twenty grade bands from the grade table into the numbered fields grade1 to
    ''' grade20, Remark1 to Remark20, lower1 to lower20 and upper1 to upper20, where the Nth row
    ''' read fills slot N. The query has no ORDER BY, so which band lands in which slot follows the
    ''' order the rows come back in.
    ''' </summary>
    Private Sub GetGradeSystem(ByVal studentclass As String)
        Dim strSQL As String
        Dim dr As SqlDataReader
        ' Counts from 1, so the first row read goes to slot 1; rows past the twentieth are still
        ' read but match no block and are dropped.
        Dim intRowCount As Integer = 1
        On Error GoTo Err_Handler

        strSQL = "SELECT * FROM grade"

        dr = CreateReader(strSQL)

        Do While dr.Read()
            If intRowCount = 1 Then
                ' Only the grade column is tested for null. When it is null, the slot keeps
                ' whatever it held from an earlier load.
                If Not IsDBNull(dr("grade")) Then
                    grade1 = dr("grade")
                    Remark1 = dr("Comment")
                    lower1 = dr("lower_range")
                    upper1 = dr("upper_range")
                End If
            End If

            If intRowCount = 2 Then
                If Not IsDBNull(dr("grade")) Then
                    grade2 = dr("grade")
                    Remark2 = dr("Comment")
                    lower2 = dr("lower_range")
                    upper2 = dr("upper_range")
                End If
            End If

            If intRowCount = 3 Then
                If Not IsDBNull(dr("grade")) Then
                    Remark3 = dr("Comment")
                    grade3 = dr("grade")
                    lower3 = dr("lower_range")
                    upper3 = dr("upper_range")
                End If
            End If

            If intRowCount = 4 Then
                If Not IsDBNull(dr("grade")) Then
                    grade4 = dr("grade")
                    Remark4 = dr("Comment")
                    lower4 = dr("lower_range")
                    upper4 = dr("upper_range")
                End If
            End If

            If intRowCount = 5 Then
                If Not IsDBNull(dr("grade")) Then
                    grade5 = dr("grade")
                    Remark5 = dr("Comment")
                    lower5 = dr("lower_range")
                    upper5 = dr("upper_range")
                End If
            End If

            If intRowCount = 6 Then
                If Not IsDBNull(dr("grade")) Then
                    grade6 = dr("grade")
                    Remark6 = dr("Comment")
                    lower6 = dr("lower_range")
                    upper6 = dr("upper_range")
                End If
            End If

            If intRowCount = 7 Then
                If Not IsDBNull(dr("grade")) Then
                    grade7 = dr("grade")
                    Remark7 = dr("Comment")
                    lower7 = dr("lower_range")
                    upper7 = dr("upper_range")
                End If
            End If

            If intRowCount = 8 Then
                If Not IsDBNull(dr("grade")) Then
                    grade8 = dr("grade")
                    Remark8 = dr("Comment")
                    lower8 = dr("lower_range")
                    upper8 = dr("upper_range")
                End If
            End If

            If intRowCount = 9 Then
                If Not IsDBNull(dr("grade")) Then
                    grade9 = dr("grade")
                    Remark9 = dr("Comment")
                    lower9 = dr("lower_range")
                    upper9 = dr("upper_range")
                End If
            End If

            If intRowCount = 10 Then
                If Not IsDBNull(dr("grade")) Then
                    grade10 = dr("grade")
                    Remark10 = dr("Comment")
                    lower10 = dr("lower_range")
                    upper10 = dr("upper_range")
                End If
            End If

            If intRowCount = 11 Then
                If Not IsDBNull(dr("grade")) Then
                    grade11 = dr("grade")
                    Remark11 = dr("Comment")
                    lower11 = dr("lower_range")
                    upper11 = dr("upper_range")
                End If
            End If

            If intRowCount = 12 Then
                If Not IsDBNull(dr("grade")) Then
                    grade12 = dr("grade")
                    Remark12 = dr("Comment")
                    lower12 = dr("lower_range")
                    upper12 = dr("upper_range")
                End If
            End If

            If intRowCount = 13 Then
                If Not IsDBNull(dr("grade")) Then
                    grade13 = dr("grade")
                    Remark13 = dr("Comment")
                    lower13 = dr("lower_range")
                    upper13 = dr("upper_range")
                End If
            End If

            If intRowCount = 14 Then
                If Not IsDBNull(dr("grade")) Then
                    grade14 = dr("grade")
                    Remark14 = dr("Comment")
                    lower14 = dr("lower_range")
                    upper14 = dr("upper_range")
                End If
            End If

            If intRowCount = 15 Then
                If Not IsDBNull(dr("grade")) Then
                    grade15 = dr("grade")
                    Remark15 = dr("Comment")
                    lower15 = dr("lower_range")
                    upper15 = dr("upper_range")
                End If
            End If

            If intRowCount = 16 Then
                If Not IsDBNull(dr("grade")) Then
                    grade16 = dr("grade")
                    Remark16 = dr("Comment")
                    lower16 = dr("lower_range")
                    upper16 = dr("upper_range")
                End If
            End If

            If intRowCount = 17 Then
                If Not IsDBNull(dr("grade")) Then
                    grade17 = dr("grade")
                    Remark17 = dr("Comment")
                    lower17 = dr("lower_range")
                    upper17 = dr("upper_range")
                End If
            End If

            If intRowCount = 18 Then
                If Not IsDBNull(dr("grade")) Then
                    grade18 = dr("grade")
                    Remark18 = dr("Comment")
                    lower18 = dr("lower_range")
                    upper18 = dr("upper_range")
                End If
            End If

            If intRowCount = 19 Then
                If Not IsDBNull(dr("grade")) Then
                    grade19 = dr("grade")
                    Remark19 = dr("Comment")
                    lower19 = dr("lower_range")
                    upper19 = dr("upper_range")
                End If
            End If

            If intRowCount = 20 Then
                If Not IsDBNull(dr("grade")) Then
                    grade20 = dr("grade")
                    Remark20 = dr("Comment")
                    lower20 = dr("lower_range")
                    upper20 = dr("upper_range")
                End If
            End If

            ' Incremented on every row, including rows skipped for a null grade, so slot N always
            ' matches the Nth row returned.
            intRowCount = intRowCount + 1
        Loop

        Me.Cursor = Cursors.Default

        dr.Close()
        dr = Nothing

        Exit Sub
' Any failure part way through jumps here. Slots filled before it keep their new values, and later
' slots keep the values they already had.
Err_Handler:
        GeneralError("frmStudentReport.GetGradeSystem", Err.GetException())
        ' Resume Next stops an error raised while closing the reader from re-entering this
        ' handler.
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the report in the same order as the term and academic year handlers: grid cleared,
    ''' grade bands loaded, results, class name, then attendance and conduct fields cleared and
    ''' reloaded.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClearDataGridViewContent()

        GetGradeSystem("") 'get grade system

        GetReport() 'get student results

        GetClassName() 'get class name

        ClearContent()

        GetAttendance()

        GetConduct()
    End Sub

    ''' <summary>
    ''' Empties both the read-only labels and the editable controls, whichever set the form's Tag
    ''' selects, so a student or term with no attendance or conduct row shows blanks.
    ''' </summary>
    Private Sub ClearContent()

        lblAttendance.Text = ""
        lblAttendancetext.Text = ""

        lblClassTeacherRemark.Text = ""
        lblHeadMasterRemarks.Text = ""
        lblOutOf.Text = ""
        lblInterest.Text = ""
        lblConduct.Text = ""

        txtAttendance.Text = ""
        ' SelectedIndex -1 drops the combo selection, so no entry from the last record stays
        ' chosen.
        cboConduct.SelectedIndex = -1
        cboRemark1.SelectedIndex = -1
        cboRemark2.SelectedIndex = -1
        cboInterest.SelectedIndex = -1

        lblPosition.Text = ""

    End Sub

    ''' <summary>
    ''' Looks up the class name with the form's ClassName value as the ClassID, passed through DBNum
    ''' so it is used as a number. If no row matches, lblClass keeps its earlier text. If the query
    ''' fails, lblClass is blanked and the error is logged.
    ''' </summary>
    Private Sub GetClassName()

        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String

Err_Handler:
        Try

            strSQL = "SELECT ClassName FROM Class WHERE ClassID=" & General.DBNum(ClassName)
            dr = General.CreateReader(strSQL)

            While (dr.Read())
                lblClass.Text = dr("ClassName").ToString()
            End While

            dr.Close()
            dr = Nothing


        Catch ex As Exception
            lblClass.Text = ""
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String
            sSubject = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"

            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Stages the report for printing. Inside one transaction it empties PrintStudentReport and
    ''' writes one row per grid row. It returns True after the commit, or False after the rollback,
    ''' logging and error mail.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean

        Dim strSQL As String
        Dim dr As SqlDataReader
        Dim n As Integer

        Try
            Me.Cursor = Cursors.WaitCursor

            General.TransactionBegin()
            ' Every row is deleted, not just this student's, so any report staged before is
            ' replaced.
            General.ExecuteSQLReturn("DELETE FROM PrintStudentReport")

            ' Every grid row is written, section heading rows included, each with its own subject
            ' cells.
            For n = 0 To dgvStudentReport.Rows.Count - 1

                Dim _Subject, _ClassScore, _ExamSource, _TotalScore, _Grade, _Remark, _Position As String

                ' A cell whose Value is Nothing becomes an empty string. Exams and Grade are
                ' passed through ToString.
                _Subject = IIf(dgvStudentReport.Rows(n).Cells("colSubject").Value Is Nothing, "", dgvStudentReport.Rows(n).Cells("colSubject").Value)
                _ClassScore = IIf(dgvStudentReport.Rows(n).Cells("colClassTest").Value Is Nothing, "", dgvStudentReport.Rows(n).Cells("colClassTest").Value)
                _ExamSource = IIf(dgvStudentReport.Rows(n).Cells("colExams").Value Is Nothing, "", dgvStudentReport.Rows(n).Cells("colExams").Value.ToString)
                _TotalScore = IIf(dgvStudentReport.Rows(n).Cells("colTotalScore").Value Is Nothing, "", dgvStudentReport.Rows(n).Cells("colTotalScore").Value)
                _Grade = IIf(dgvStudentReport.Rows(n).Cells("colGrade").Value Is Nothing, "", dgvStudentReport.Rows(n).Cells("colGrade").Value.ToString)
                _Position = IIf(dgvStudentReport.Rows(n).Cells("colPosition").Value Is Nothing, "", dgvStudentReport.Rows(n).Cells("colPosition").Value)

                _Remark = ""
                If Not dgvStudentReport.Rows(n).Cells("colRemark").Value Is Nothing Then
                    _Remark = dgvStudentReport.Rows(n).Cells("colRemark").Value
                End If

                ' The student-wide fields, such as name, class, term, average, attendance, conduct
                ' and remarks, are repeated on every row. Attendance and OutOf come from the
                ' read-only labels through DBNum, so they hold what GetAttendance put there when
                ' the form's Tag is empty.
                strSQL = "INSERT INTO PrintStudentReport (StudentName,StudentID,StudentClass,Term,AcademicYear,Subject,ClassScore,ExamSource,TotalScore,Grade,Position,OverallPosition,AverageScore,Remark,Programme,ClassSize,PostalAddress,Attendance,OutOf,Conduct,Interest,TeacherRemarks,HeadMasterRemarks,ParentName) VALUES (" & General.DBText(lblStudentName.Text) & "," & General.DBText(lblStudentID.Text) & "," & General.DBText(lblClass.Text) & "," & General.DBText(cboTerm.Text) & "," & General.DBText(cboAcademicYear.Text) & "," & General.DBText(_Subject) & "," & General.DBText(_ClassScore) & "," & General.DBText(_ExamSource) & "," & General.DBText(_TotalScore) & "," & General.DBText(_Grade) & "," & General.DBText(_Position) & "," & General.DBText(lblPosition.Text) & "," & General.DBText(lblAverageScore.Text) & "," & General.DBText(_Remark) & "," & General.DBText(lblProgramme.Text) & "," & General.DBText(lblClassSize.Text) & "," & General.DBText(lblPostalAddress.Text) & "," & General.DBNum(lblAttendance.Text) & "," & General.DBNum(lblOutOf.Text) & "," & General.DBText(lblConduct.Text) & "," & General.DBText(lblInterest.Text) & "," & General.DBText(lblClassTeacherRemark.Text) & "," & General.DBText(lblHeadMasterRemarks.Text) & "," & General.DBText(lblParentName.Text) & ")"

                General.ExecuteSQLReturn(strSQL)
            Next

            Me.Cursor = Cursors.Default

            ' Commit is reached only after every insert succeeded. A failure in any insert goes to
            ' the Catch and the rollback there.
            General.TransactionCommit()

            Return True
        Catch ex As Exception

            Me.Cursor = Cursors.Default
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Dim sSubject As String
            sSubject = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(sSubject)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The viewer is shown only when staging returned True, so it does not open after a failed
    ''' staging.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If Not SaveFormDataForPrint() Then Exit Sub

        ' The report name is placed on the viewer's Tag before Show, so it is already set when the
        ' viewer opens.
        ReportBuiltinViewer.Tag = "StudentTerminalReport"

        ReportBuiltinViewer.Show()

    End Sub

    Private Sub dgvStudentReport_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStudentReport.CellContentClick
        Try
            ' Column index 8 is the delete column. Heading rows with CORE SUBJECTS or ELECTIVE
            ' SUBJECTS in column 1 cannot be deleted, and under Option Compare Text that match
            ' ignores case.
            If dgvStudentReport.Columns(e.ColumnIndex).Index = 8 Then
                If dgvStudentReport.CurrentRow.Cells(1).Value <> "CORE SUBJECTS" And dgvStudentReport.CurrentRow.Cells(1).Value <> "ELECTIVE SUBJECTS" Then
                    ' DefaultButton2 makes No the default button, so pressing Enter does not
                    ' delete.
                    If MsgBox("You have selected to delete subject: " & dgvStudentReport.CurrentRow.Cells(1).Value & " To continue click Yes otherwise click No. Note: This action is irreversible !!!.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, "ElneTec") = MsgBoxResult.Yes Then
                        ' Column 0 holds the ContinuousAssessment ID that DeleteScores removes.
                        DeleteScores(dgvStudentReport.CurrentRow.Cells(0).Value)
                        ' After the delete, the student details and grid are reloaded from the
                        ' database. When SHS is set, the core entries are created before the
                        ' results are fetched again.
                        GetStudentDetails(lblStudentID.Text)
                        ClearDataGridViewContent()
                        GetGradeSystem("")

                        If SHS Then
                            CreateCoreEntry()
                        End If

                        GetReport()
                    End If
                End If
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String
            sSubject = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(sSubject)
        End Try
    End Sub

    ''' <summary>
    ''' Removes one ContinuousAssessment row by its ID, passed through DBNum so it is used as a
    ''' number. Errors are logged and mailed but not rethrown, so the caller goes on to reload
    ''' either way.
    ''' </summary>
    Private Sub DeleteScores(ByVal colNo As String)
        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String

Err_Handler:
        Try
            strSQL = "DELETE FROM ContinuousAssessment WHERE ID =" & General.DBNum(colNo)

            General.ExecuteSQL(strSQL)

        Catch ex As Exception

            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim sSubject As String
            sSubject = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"

            SendEmail(sSubject)

        End Try

    End Sub

    Private Sub tsbPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tsbSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSMS.Click
        ' GetSMSDetails must run first, because it fills UserName, Password and SenderName, which
        ' SendSMS puts into the request.
        GetSMSDetails()
        SendSMS()

    End Sub

    ''' <summary>
    ''' Reads three settings from SystemValue by their names. The password is stored as Base64
    ''' cipher text and passes through Decrypt.
    ''' </summary>
    Private Sub GetSMSDetails()
        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader
        Dim UserNameStr, PasswordStr, SenderNameStr, UserNameSQL, PasswordSQL, SenderNameSQL As String

Err_Handler:
        Try

            UserNameStr = "SMSUserName"
            PasswordStr = "SMSPassword"
            SenderNameStr = "SMSSenderName"

            UserNameSQL = "SELECT ValueData FROM SystemValue WHERE ValueName = " & General.DBText(UserNameStr)
            PasswordSQL = "SELECT ValueData FROM SystemValue WHERE ValueName = " & General.DBText(PasswordStr)
            SenderNameSQL = "SELECT ValueData FROM SystemValue WHERE ValueName = " & General.DBText(SenderNameStr)

            UserName = General.DBGetText(General.ExecuteSQLReturn(UserNameSQL))
            Password = General.ExecuteSQLReturn(PasswordSQL)
            ' If Decrypt fails, for example on text that is not valid Base64, the Catch logs and
            ' mails the error. UserName has already been set, while Password and SenderName keep
            ' their earlier values.
            Password = Decrypt(General.DBGetText(Password))
            SenderName = General.DBGetText(General.ExecuteSQLReturn(SenderNameSQL))


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String
            sSubject = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(sSubject)

            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Builds a plain-text summary of the report and sends it to PhoneNum in one HTTP GET to the
    ''' host and port from the application settings. The body, user name and password are
    ''' URL-encoded into the query string.
    ''' </summary>
    Private Sub SendSMS()

        Dim serviceAddress As String = My.Settings.SMSGatewayHost
        Dim portNumber As String = My.Settings.SMSGatewayPort
        Dim messageType As Integer = 0
        Dim messageBody As String = ""
        Dim destinationNumber As String = PhoneNum

        ' The body is a header line with the student name, then one line per grid row except the
        ' new-row placeholder, then the average and the position. For example, a row with Maths,
        ' 78 and A gives the line "Maths: 78 A".
        messageBody = "REPORT OF:" & lblStudentName.Text & vbNewLine
        For Each row As DataGridViewRow In dgvStudentReport.Rows
            If Not row.IsNewRow Then messageBody = messageBody & row.Cells("colSubject").Value & ": " & row.Cells("colTotalScore").Value & " " & row.Cells("colGrade").Value & vbNewLine
        Next
        messageBody = messageBody & "AVERAGE: " & lblAverageScore.Text & vbNewLine
        messageBody = messageBody & "POSITION: " & lblPosition.Text
        ' The body is encoded once, after it is fully built, so each vbNewLine travels as %0d%0a.
        messageBody = HttpUtility.UrlEncode(messageBody)
        If messageType = 2 Or messageType = 6 Then
            messageBody = ConvertToUnicode(messageBody)
        End If

        Dim messageDelivery As Integer = 1 'Message Delivery
        Dim serverResponse As String = ""
        Dim URL = "http://" & serviceAddress & ":" & portNumber & "/bulksms/bulksms?username=" & HttpUtility.UrlEncode(UserName) & "&password=" & HttpUtility.UrlEncode(Password) & "&type=" & (messageType) & "&dlr=" & (messageDelivery) & "&destination=" & (destinationNumber) & "&source=" & SenderName & "&message=" & (messageBody) & ""
        Dim Request As WebRequest = WebRequest.Create(URL)
        ' The timeout is in milliseconds.
        Request.Timeout = 25000 ' 25 Second Timeout
        Try
            ' The Using blocks dispose of the response and the reader even if reading throws.
            Using Response As WebResponse = Request.GetResponse()
                Using Reader As New StreamReader(Response.GetResponseStream)
                    serverResponse = Reader.ReadToEnd()
                End Using
            End Using
            ' PhoneNum is emptied only after a successful send. On any exception it keeps its
            ' value.
            MsgBox("Message(s) send to recepient: Tel " & PhoneNum, MsgBoxStyle.OkOnly, "ElneTec")
            PhoneNum = ""

        Catch ex As Exception
            ' Every exception from the request or from reading the reply ends here, and the same
            ' message is shown for all of them.
            serverResponse = "Request Timeout: Message failed"
            MsgBox(serverResponse)

        End Try

    End Sub

    ''' <summary>
    ''' Turns a string into hex text of its UTF-16 big-endian bytes, four hex digits per character.
    ''' Encoding.Unicode gives little-endian pairs, so each pair is swapped first. For example, "A"
    ''' gives bytes 41 00, which are swapped to 00 41 and become "0041".
    ''' </summary>
    Function ConvertToUnicode(ByVal str As String) As String
        Dim aryt() As Byte = System.Text.Encoding.Unicode.GetBytes(str)
        Dim strt As String = ""
        Dim ss
        Dim i As Integer
        For i = 0 To aryt.Length - 1
            ' Encoding.Unicode always yields an even byte count, so i + 1 stays in range for each
            ' even i.
            If i Mod 2 = 0 Then
                ss = aryt(i)
                aryt(i) = aryt(i + 1)
                aryt(i + 1) = ss
            End If
        Next
        For i = 0 To aryt.Length - 1
            Dim tmp As String
            tmp = Hex(aryt(i))
            ' Hex drops leading zeros, so a one-digit result is padded to keep two digits per
            ' byte.
            If tmp.Length = 1 Then
                tmp = "0" & tmp
            End If
            strt = strt & tmp
        Next

        Return strt
    End Function

    ''' <summary>
    ''' Decodes Base64 cipher text, derives a key from the fixed pass phrase and salt, decrypts with
    ''' Rijndael in CBC mode using the fixed initialisation vector, and reads the result as UTF-8. A
    ''' bad Base64 string or a wrong key throws to the caller.
    ''' </summary>
    Public Function Decrypt(ByVal cipherText As String) As String
        Dim passPhrase As String = "mySMSvalue"
        Dim saltValue As String = "mySaltValue"
        Dim hashAlgorithm As String = "SHA1"
        Dim passwordIterations As Integer = 2
        Dim initVector As String = "@1B2c3D4e5F6g7H8"
        Dim keySize As Integer = 256

        Dim initVectorBytes As Byte()
        ' The vector string is 16 ASCII characters, giving 16 bytes, which matches Rijndael's
        ' default 128-bit block size.
        initVectorBytes = Encoding.ASCII.GetBytes(initVector)

        Dim saltValueBytes As Byte()
        saltValueBytes = Encoding.ASCII.GetBytes(saltValue)

        Dim cipherTextBytes As Byte()
        cipherTextBytes = Convert.FromBase64String(cipherText)

        Dim derivedPassword As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        Dim keyBytes As Byte()
        ' PasswordDeriveBytes hashes with SHA1 over two iterations. Asking it for keySize \ 8 = 32
        ' bytes gives a 256-bit key.
        keyBytes = derivedPassword.GetBytes(keySize \ 8)

        Dim symmetricKey As New RijndaelManaged()

        ' Padding is not set, so RijndaelManaged's default PKCS7 padding is removed on read.
        symmetricKey.Mode = CipherMode.CBC

        Dim decryptor As ICryptoTransform
        decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

        Dim memStream As MemoryStream
        memStream = New MemoryStream(cipherTextBytes)

        Dim cryptStream As CryptoStream
        cryptStream = New CryptoStream(memStream, decryptor, CryptoStreamMode.Read)

        Dim plainTextBytes As Byte()
        ' Decrypted text is never longer than its cipher text, so a buffer of the same length is
        ' enough. decryptedByteCount records how much of it is filled.
        ReDim plainTextBytes(cipherTextBytes.Length - 1)

        Dim decryptedByteCount As Integer
        decryptedByteCount = cryptStream.Read(plainTextBytes, 0, plainTextBytes.Length)

        memStream.Close()
        cryptStream.Close()

        Dim plainText As String
        ' Only the bytes actually read are decoded, so the unused tail of the buffer is ignored.
        plainText = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

        Return plainText
    End Function

End Class
