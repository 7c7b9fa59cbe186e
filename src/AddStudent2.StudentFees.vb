Option Compare Text
Imports System.Data.SqlClient

Partial Public Class AddStudent2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the selected student's Sex, ResidenceType, Nationality, House, ID and Class into
    ''' StudentArray, one row per matching record. ArrayCount must run first, because it sizes
    ''' StudentArray with the same WHERE clause; GetStudentFees then reads these rows.
    ''' </summary>
    Private Sub GetGenderResidenceNationality()

        Dim sSQL As String
        Dim sReader As SqlDataReader = Nothing
        Dim I As Short

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The filter keeps only students whose six fields are all non-null. An incomplete
            ' record therefore yields no row and gets no fees. The ID is built from AddStudent's
            ' prefix label plus General.CurrentStudentID.
            sSQL = "SELECT Sex,ResidenceType,Nationality,House,student_ID,Class FROM Student " &
                "WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND  (Nationality is not null) AND " &
                "(House is not null) AND (student_ID is not null) AND  Student_ID=" & General.DBText(AddStudent.lblPrefix.Text & General.CurrentStudentID)
            sReader = General.CreateReader(sSQL)
            Do While sReader.Read
                StudentArray(I, 0) = General.DBGetInteger(sReader("Sex"))
                StudentArray(I, 1) = General.DBGetInteger(sReader("ResidenceType"))
                StudentArray(I, 2) = General.DBGetInteger(sReader("Nationality"))
                StudentArray(I, 3) = General.DBGetInteger(sReader("House"))
                StudentArray(I, 4) = General.DBGetText(sReader("Student_ID"))
                StudentArray(I, 5) = General.DBGetText(sReader("Class"))
                I += 1
            Loop
            sReader.Close()
            sReader = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default

            ' The reader may still be open if Read or a column conversion threw, so it is closed
            ' here before the error is logged.
            If sReader IsNot Nothing Then
                sReader.Close()
                sReader = Nothing
            End If

            ' Failures are logged and emailed but not rethrown. Callers continue with whatever
            ' rows were filled.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String
            ErrorMessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(ErrorMessage)
        End Try

    End Sub

    ''' <summary>
    ''' Counts the records that GetGenderResidenceNationality will read and allocates the three
    ''' student arrays from that count. Keep the WHERE clause identical to that method's, or the row
    ''' counts drift apart.
    ''' </summary>
    Private Sub ArrayCount()

        Dim sSQL As String
        Dim sReader As SqlDataReader
        Dim intCounter As Short
        Try
            Me.Cursor = Cursors.WaitCursor
            sSQL = "SELECT Count(*) As IntCounter From Student " &
                "WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND  (Nationality is not null) AND " &
                "(House is not null) AND (student_ID is not null) AND  Student_ID=" & General.DBText(AddStudent.lblPrefix.Text & General.CurrentStudentID)
            sReader = General.CreateReader(sSQL)
            Do While sReader.Read
                ' COUNT returns a single row, so the loop sets intCounter once. It is read as text
                ' and converted to Short.
                intCounter = CShort(sReader("IntCounter").ToString)
            Loop
            sReader.Close()
            sReader = Nothing
            ' VB array bounds are inclusive, so a count of 1 gives rows 0 and 1. The consumers
            ' loop only to GetUpperBound(0) - 1, so with a count of 1 only row 0 is used.
            StudentArray = New Object(intCounter, 5) {}
            ' Columns 0 to 2 hold ID, term and academic year. Columns 3 to 33 hold up to 31
            ' "name|amount" fee entries per student.
            StudentFeeArray = New Object(intCounter, 33) {}
            ' If the count query fails, these assignments are skipped and the arrays keep any
            ' earlier allocation.
            StudentBillArray = New Object(intCounter, 1) {}
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String
            ErrorMessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(ErrorMessage)
        End Try

    End Sub


    ''' <summary>
    ''' For each student row, builds a query on otherfees from term flags, sex, residence,
    ''' nationality, academic year and class. It then stores the matching fee names and amounts in
    ''' StudentFeeArray.
    ''' </summary>
    Private Sub GetStudentFees()
        Dim SQL As String = Nothing
        Dim FeeName As String

        Dim reader As SqlDataReader = Nothing
        ' X is the next free fee column. It starts at 3 because columns 0 to 2 hold the header
        ' values.
        Dim X As Integer = 3
        Dim studentID As String
        Dim Sex As Integer
        Dim residence As Integer
        Dim Nationality As Integer
        Dim ClassYear As Integer
        Dim FormID As String
        Dim AcademicYear As String
        Dim FeeAmount As Decimal
        Dim ExchangeRate As Decimal
        Dim Female As Boolean
        Dim Male As Boolean
        Dim DayStudent As Boolean
        Dim Boarding As Boolean
        Dim LocalStudent As Boolean
        Dim InternationalStudent As Boolean
        ' Sets Term1, Term2, Term3 and TermText, which the queries and column 1 below depend on.
        ' It runs outside the Try block.
        GetTermInformation()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Stops at GetUpperBound(0) - 1, which covers exactly intCounter rows given
            ' ArrayCount's inclusive-bound allocation.
            For i = 0 To StudentArray.GetUpperBound(0) - 1
                Sex = StudentArray(i, 0)
                residence = StudentArray(i, 1)
                Nationality = StudentArray(i, 2)
                ClassYear = StudentArray(i, 3)
                studentID = StudentArray(i, 4)
                FormID = StudentArray(i, 5)
                ' The three header columns are filled even when no fee rows match later.
                StudentFeeArray(i, 0) = studentID
                StudentFeeArray(i, 1) = TermText
                StudentFeeArray(i, 2) = General.CurrentAcademicYear
                ' Doubling single quotes keeps a quote inside FormID or the academic year from
                ' ending the SQL string literal.
                FormID = Replace(FormID, "'", "''")
                AcademicYear = Replace(General.CurrentAcademicYear, "'", "''")
                ' The string "True" converts to the Boolean True. When concatenated into SQL
                ' below, the flag renders as 'True' or 'False'.
                If Sex = 1 Then
                    Female = "True"
                Else
                    Male = "True"
                End If
                If residence = 1 Then
                    DayStudent = "True"
                Else
                    Boarding = "True"
                End If
                If Nationality = 1 Then
                    LocalStudent = "True"
                Else
                    InternationalStudent = "True"
                End If
                If Nationality <> Ghanaian Then
                    ExchangeRate = GetExchangeRate()
                End If

                ' Eight branches cover residence 1 or 2 × sex 1 or 2 × nationality 1 or other. Sex
                ' picks the Female or Male column, residence picks DayStudent or Boarding, and
                ' nationality picks LocalStudent or InternationalStudent. Example: residence 2,
                ' sex 1, nationality 3 filters on Female, Boarding and InternationalStudent. For a
                ' residence or sex value outside 1 and 2, no branch matches and SQL keeps its
                ' previous value.
                If residence = 1 And Sex = 1 And Nationality <> 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND " &
                        "Female='" & Female & "' AND academicyear = '" & AcademicYear & "' AND DayStudent='" & DayStudent & "' AND " &
                        "InternationalStudent='" & InternationalStudent & "' AND FormID like '%" & FormID & "%' AND isshow='Yes'"
                ElseIf residence = 2 And Sex = 1 And Nationality <> 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND " &
                        "Female='" & Female & "'  AND academicyear = '" & AcademicYear & "' AND Boarding='" & Boarding & "' AND " &
                        "InternationalStudent='" & InternationalStudent & "' AND FormID like '%" & FormID & "%' AND isshow='Yes'"
                ElseIf residence = 1 And Sex = 1 And Nationality = 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND " &
                        "Female='" & Female & "' AND academicyear = '" & AcademicYear & "' AND DayStudent='" & DayStudent & "' AND " &
                        "LocalStudent='" & LocalStudent & "' AND FormID like '%" & FormID & "%' AND isshow='Yes'"
                ElseIf residence = 2 And Sex = 1 And Nationality = 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND " &
                        "Female='" & Female & "'  AND academicyear = '" & AcademicYear & "' AND Boarding='" & Boarding & "' AND " &
                        "LocalStudent='" & LocalStudent & "' AND FormID like '%" & FormID & "%' AND isshow='Yes'"
                ElseIf residence = 1 And Sex = 2 And Nationality <> 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND " &
                        "Male='" & Male & "' AND academicyear = '" & AcademicYear & "' AND DayStudent='" & DayStudent & "' AND " &
                        "InternationalStudent='" & InternationalStudent & "' AND FormID like '%" & FormID & "%' AND isshow='Yes'"
                ElseIf residence = 2 And Sex = 2 And Nationality <> 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND " &
                        "Male='" & Male & "'  AND academicyear = '" & AcademicYear & "' AND Boarding='" & Boarding & "' AND " &
                        "InternationalStudent='" & InternationalStudent & "' AND FormID like '%" & FormID & "%' AND isshow='Yes'"
                ElseIf residence = 1 And Sex = 2 And Nationality = 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND " &
                        "Male='" & Male & "' AND academicyear = '" & AcademicYear & "' AND DayStudent='" & DayStudent & "' AND " &
                        "LocalStudent='" & LocalStudent & "' AND FormID like '%" & FormID & "%' AND isshow='Yes'"
                ElseIf residence = 2 And Sex = 2 And Nationality = 1 Then
                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND " &
                        "Male='" & Male & "'  AND academicyear = '" & AcademicYear & "' AND Boarding='" & Boarding & "' AND " &
                        "LocalStudent='" & LocalStudent & "' AND FormID like '%" & FormID & "%' AND isshow='Yes'"
                End If
                ' FormID is matched with LIKE '%…%', so a fee row whose FormID list contains the
                ' student's class text matches. Only rows with isshow='Yes' are returned.
                reader = General.CreateReader(SQL)
                Do While reader.Read
                    FeeName = General.DBGetText(reader("fee_name"))
                    FeeAmount = General.DBGetDecimal(reader("amount"))
                    ' Each fee is stored as one string, for example "Library|25.00". A 32nd
                    ' matching fee would go past column 33 and end in the Catch block.
                    StudentFeeArray(i, X) = FeeName & "|" & FeeAmount
                    X = X + 1
                Loop
                reader.Close()
                reader = Nothing
                ' Resets the column pointer so the next student's fees again start at column 3.
                X = 3
            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim ErrorMessage As String
            ErrorMessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(ErrorMessage)
            ' Reached when a query or array write fails mid-loop. Students after the failing one
            ' get no fees.
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reads every row of tblExchangeRate and returns the last value read, or 0 when the table is
    ''' empty. Exceptions are not caught here and surface in the caller's Catch block.
    ''' </summary>
    Private Function GetExchangeRate() As Decimal
        Dim SQL As String
        Dim reader As SqlDataReader
        Dim ExchangeRate As Decimal
        SQL = "SELECT ExchangeRate FROM tblExchangeRate"
        reader = General.CreateReader(SQL)
        Do While reader.Read
            ExchangeRate = General.DBGetDecimal(reader("ExchangeRate"))
        Loop
        reader.Close()
        reader = Nothing
        Return ExchangeRate

    End Function

    ''' <summary>
    ''' Turns General.CurrentTerm into three "True"/"False" strings, one per term, for the otherfees
    ''' filters, and sets TermText to the matched term name.
    ''' </summary>
    Private Sub GetTermInformation()
        ' Option Compare Text makes these comparisons case-insensitive, so "first term" also
        ' matches.
        If General.CurrentTerm = "FIRST TERM" Then
            Term1 = "True"
            TermText = "FIRST TERM"
        Else
            Term1 = "False"
        End If

        If General.CurrentTerm = "SECOND TERM" Then
            Term2 = "True"
            TermText = "SECOND TERM"
        Else
            Term2 = "False"
        End If

        ' If CurrentTerm matches none of the three names, all flags become "False" and TermText
        ' keeps its earlier value.
        If General.CurrentTerm = "THIRD TERM" Then
            Term3 = "True"
            TermText = "THIRD TERM"
        Else
            Term3 = "False"
        End If

    End Sub

End Class
