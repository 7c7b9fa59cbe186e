' Builds one fee row per student for the bill setup form from the otherfees table. GetStudentFees
' first calls GetTermInformation to turn the term radio buttons into the Term1 to Term3 flags and
' TermText. It then walks StudentArray and, for each student, picks one of eight queries by
' student type, gender and nationality, writing the matching fee names and amounts into the same
' row of StudentFeeArray. GetNationality fills the shared Ghanaian field, which GetStudentFees
' compares with each student's nationality to decide whether amounts are divided by an exchange
' rate, so it needs to have run first. Both database methods log and email any exception rather
' than rethrowing it.
Imports System.Data.SqlClient
Partial Public Class BillSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Term flag mirrors only its own radio button, while TermText is assigned only for a
    ''' checked button, so with none checked all three flags are False and TermText keeps its
    ''' earlier value.
    ''' </summary>
    Private Sub GetTermInformation()
        If rdoFirst.Checked = True Then
            Term1 = True
            TermText = "FIRST TERM"
        Else
            Term1 = False
        End If
        If rdoSecond.Checked = True Then
            Term2 = True
            TermText = "SECOND TERM"
        Else
            Term2 = False
        End If
        If rdoThird.Checked = True Then
            Term3 = True
            TermText = "THIRD TERM"
        Else
            Term3 = False
        End If
    End Sub

    Private Sub GetNationality()
        Dim SQL As String
        Dim reader As SqlDataReader
        Try
            ' If several rows match, the last one read sets Ghanaian; if none match, Ghanaian is
            ' left as it was.
            SQL = "SELECT id FROM tblNationality WHERE Nationality='Ghanaian'"
            reader = CreateReader(SQL)
            While reader.Read
                Dim objid As Object = reader("id")
                Ghanaian = DBGetInteger(objid)
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' reader is still Nothing if CreateReader itself threw, so the check only closes a
            ' reader that was actually opened.
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If

            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Reads student attributes from StudentArray and fills the same row index of StudentFeeArray:
    ''' column 0 student id, 1 term text, 2 academic year, 34 form id, and fee entries from column 3
    ''' upward.
    ''' </summary>
    Private Sub GetStudentFees()
        Dim SQL As String
        Dim reader As SqlDataReader
        Dim FeeID As String
        Dim col As Integer = 3
        ' This call comes before the loop because every query and column 1 of every row use the
        ' term flags and TermText.
        GetTermInformation()
        Dim Amount As Decimal
        Dim StudentID As String
        Dim FormID As String
        Dim DayStudent As Boolean
        Dim Boarding As Boolean
        Dim Female As Boolean
        Dim Male As Boolean
        Dim LocalStudent As Boolean
        Dim InternationalStudent As Boolean
        Dim ExchangeRate As Decimal
        Dim StaffID As Integer
        Dim StudentTypeID As Integer
        Dim NationalityID As Integer
        Dim GenderID As Integer
        Try
            Cursor = Cursors.WaitCursor
            For x As Integer = 0 To StudentArray.GetUpperBound(0) - 1
                ' StudentArray columns are 0 gender, 1 student type, 2 nationality, 3 staff id, 4
                ' student id and 5 form id; CInt throws on a non-numeric value, which ends the
                ' whole loop in the Catch.
                GenderID = CInt(StudentArray(x, 0))
                StudentTypeID = CInt(StudentArray(x, 1))
                NationalityID = CInt(StudentArray(x, 2))
                StaffID = CInt(StudentArray(x, 3))
                StudentID = CStr(StudentArray(x, 4))
                FormID = CStr(StudentArray(x, 5))
                StudentFeeArray(x, 0) = StudentID
                StudentFeeArray(x, 1) = TermText
                StudentFeeArray(x, 2) = cboFindAcademicYear.Text
                StudentFeeArray(x, 34) = FormID

                ' Assigning the string "True" to a Boolean converts it to True, and that value is
                ' later concatenated into the SQL as the text True.
                If GenderID = 1 Then
                    Female = "True"
                Else
                    Male = "True"
                End If
                If StudentTypeID = 1 Then
                    DayStudent = "True"
                Else
                    Boarding = "True"
                End If

                If NationalityID = 1 Then
                    LocalStudent = "True"
                Else
                    InternationalStudent = "True"
                End If

                ' Only students whose nationality id differs from the looked-up Ghanaian id fetch
                ' a rate; for the others, ExchangeRate keeps whatever it already held.
                If NationalityID <> Ghanaian Then
                    ExchangeRate = GetExchangeRate()
                End If

                ' Doubling single quotes keeps the year and form id inside their SQL string
                ' literals; FormID is matched with LIKE '%...%', so it can appear anywhere in the
                ' stored FormID column.
                Dim AcademicYear As String = Replace(cboFindAcademicYear.Text, "'", "''")
                Dim SafeFormID As String = Replace(FormID, "'", "''")

                ' The eight branches cover type 1 day or 2 boarding, gender 1 female or 2 male,
                ' and nationality 1 local or any other international. For example, a boarding male
                ' local student (2, 2, 1) takes the branch at 144 and filters on Male, Boarding
                ' and LocalStudent. If type or gender is outside 1 and 2, no branch assigns SQL
                ' and it keeps its earlier text.
                If StudentTypeID = 1 And GenderID = 1 And NationalityID <> 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "')" _
                        & " AND Female='" & Female & "' AND academicyear = '" & AcademicYear & "'" _
                        & " AND DayStudent='" & DayStudent & "' AND InternationalStudent='" & InternationalStudent & "' AND FormID like '%" & SafeFormID & "%' AND isshow='Yes'"
                End If
                If StudentTypeID = 2 And GenderID = 1 And NationalityID <> 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "')" _
                        & " AND Female='" & Female & "'  AND academicyear = '" & AcademicYear & "'" _
                        & " AND Boarding='" & Boarding & "' AND InternationalStudent='" & InternationalStudent & "' AND FormID like '%" & SafeFormID & "%' AND isshow='Yes'"
                End If
                If StudentTypeID = 1 And GenderID = 1 And NationalityID = 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "')" _
                        & " AND Female='" & Female & "' AND academicyear = '" & AcademicYear & "'" _
                        & " AND DayStudent='" & DayStudent & "' AND LocalStudent='" & LocalStudent & "' AND FormID like '%" & SafeFormID & "%' AND isshow='Yes'"
                End If
                If StudentTypeID = 2 And GenderID = 1 And NationalityID = 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "')" _
                        & " AND Female='" & Female & "'  AND academicyear = '" & AcademicYear & "'" _
                        & " AND Boarding='" & Boarding & "' AND LocalStudent='" & LocalStudent & "' AND FormID like '%" & SafeFormID & "%' AND isshow='Yes'"
                End If
                If StudentTypeID = 1 And GenderID = 2 And NationalityID <> 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "')" _
                        & " AND Male='" & Male & "' AND academicyear = '" & AcademicYear & "'" _
                        & " AND DayStudent='" & DayStudent & "' AND InternationalStudent='" & InternationalStudent & "' AND FormID like '%" & SafeFormID & "%' AND isshow='Yes'"
                End If
                If StudentTypeID = 2 And GenderID = 2 And NationalityID <> 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "')" _
                        & " AND Male='" & Male & "'  AND academicyear = '" & AcademicYear & "'" _
                        & " AND Boarding='" & Boarding & "' AND InternationalStudent='" & InternationalStudent & "' AND FormID like '%" & SafeFormID & "%' AND isshow='Yes'"
                End If
                If StudentTypeID = 1 And GenderID = 2 And NationalityID = 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "')" _
                        & " AND Male='" & Male & "' AND academicyear = '" & AcademicYear & "'" _
                        & " AND DayStudent='" & DayStudent & "' AND LocalStudent='" & LocalStudent & "' AND FormID like '%" & SafeFormID & "%' AND isshow='Yes'"
                End If
                If StudentTypeID = 2 And GenderID = 2 And NationalityID = 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "')" _
                        & " AND Male='" & Male & "'  AND academicyear = '" & AcademicYear & "'" _
                        & " AND Boarding='" & Boarding & "' AND LocalStudent='" & LocalStudent & "' AND FormID like '%" & SafeFormID & "%' AND isshow='Yes'"
                End If
                ' Each returned fee row becomes one entry for this student, in the order the
                ' reader returns them.
                reader = CreateReader(SQL)
                While reader.Read
                    Dim objfeename As Object = reader("fee_name")
                    FeeID = DBGetText(objfeename)
                    Dim objamount As Object = reader("amount")
                    Amount = DBGetDecimal(objamount)

                    If NationalityID <> Ghanaian Then
                        ' For example, 500 at a rate of 12.5 gives "40.00", which goes back into
                        ' Amount as 40. A zero rate (no rate set) leaves the amount unconverted.
                        If ExchangeRate <> 0 Then Amount = (Amount / ExchangeRate).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                    End If
                    ' Entries are stored as name and amount joined by a pipe, for example a fee
                    ' named Tuition at 40 gives "Tuition|40" in column 3 and the next fee goes to
                    ' column 4.
                    StudentFeeArray(x, col) = FeeID & "|" & Amount
                    col = col + 1
                End While
                reader.Close()
                reader = Nothing
                ' Resetting col makes each student's fees start again at column 3.
                col = 3
            Next
            Cursor = Cursors.Default
        Catch ex As Exception
            ' An exception stops the loop, so later students' rows are not filled, and the cursor
            ' is restored before logging and emailing.
            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

End Class
