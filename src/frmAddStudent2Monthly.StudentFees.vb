' Builds per-student fee lists and bill rows for the monthly billing form.
' GetGenderResidenceNationality fills StudentArray with each student's sex, residence,
' nationality, house, ID and class, and GetStudentFees must run after it because it reads those
' rows. For each student, GetStudentFees selects matching rows from otherfees and writes
' "name|amount|code" strings into StudentFeeArray. UpdateBill, inside one transaction, updates or
' inserts Totalbill and BillSetup rows for each student in StudentBillArray. Term1, Term2 and
' Term3 are shared by the fee query and the BillSetup columns.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class frmAddStudent2Monthly
    Inherits System.Windows.Forms.Form

#Region "Programme Arrays Methods"
    ''' <summary>
    ''' Returns True after committing every Totalbill and BillSetup change, or False after rolling
    ''' all of them back. Column 0 of StudentBillArray holds the amount and column 1 the student ID.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        Try
            Dim SQLString As String
            Dim reader As SqlDataReader
            Dim BillValue As Decimal
            Dim Counter As Integer
            Dim StudentCounter As Integer
            General.TransactionBegin()
            Cursor = Cursors.WaitCursor
            ' The student loop and every write run between TransactionBegin and TransactionCommit,
            ' so a failure on any student discards the changes already made for earlier ones.
            For StudentCounter = 0 To StudentBillArray.GetUpperBound(0) - 1
                ' Under Option Compare Text a string compared with Nothing is compared with the
                ' empty string, so both empty and missing IDs skip the row.
                If StudentBillArray(StudentCounter, 1) <> Nothing Then
                    ' count(*) always returns exactly one row, so Counter is refreshed for every
                    ' student and never keeps the previous student's value.
                    SQLString = "SELECT count(*) as counter FROM Totalbill where studentid=" & DBText(StudentBillArray(StudentCounter, 1))
                    reader = CreateReader(SQLString)
                    Do While reader.Read
                        Counter = DBGetInteger(reader.Item("counter"))
                    Loop
                    reader.Close()
                    reader = Nothing
                    ' An existing Totalbill row selects the update path, which rewrites both
                    ' tables; otherwise both tables get new rows, so Totalbill and BillSetup are
                    ' changed together.
                    If Counter > 0 Then
                        SQLString = "UPDATE Totalbill SET feedue =" & DBNum(StudentBillArray(StudentCounter, 0)) & " where studentid=" & DBText(StudentBillArray(StudentCounter, 1))
                        ExecuteSQL(SQLString)
                        ' AcademicYear is given the full name of the current month, such as
                        ' "March", and not a year value.
                        SQLString = "UPDATE BillSetup SET Amount=" & DBNum(StudentBillArray(StudentCounter, 0)) & ",Type=" & DBText("Total fee due for the following term(s)") & ",Term_1=" & DBText(Term1) & ",Term_2=" & DBText(Term2) & ",Term_3=" & DBText(Term3) & ",AcademicYear=" & DBText(MonthName(DateAndTime.Today.Month, False)) & " WHERE StudentID=" & DBText(StudentBillArray(StudentCounter, 1))
                        ExecuteSQLReturn(SQLString)
                    Else
                        SQLString = "INSERT INTO Totalbill (feedue,studentid) VALUES (" & DBText(StudentBillArray(StudentCounter, 0)) & "," & DBText(StudentBillArray(StudentCounter, 1)) & ")"
                        ExecuteSQLReturn(SQLString)
                        SQLString = "INSERT INTO BillSetup (Amount,Type,Term_1,Term_2,Term_3,AcademicYear,StudentID) VALUES (" & DBNum(StudentBillArray(StudentCounter, 0)) & "," & DBText("Total fee due for the following term(s)") & "," & DBText(Term1) & "," & DBText(Term2) & "," & DBText(Term3) & "," & DBText(MonthName(DateAndTime.Today.Month, False)) & "," & DBText(StudentBillArray(StudentCounter, 1)) & ")"
                        ExecuteSQLReturn(SQLString)
                    End If
                End If
            Next
            General.TransactionCommit()
            Cursor = Cursors.Default
            UpdateBill = True
        Catch ex As Exception
            ' Rolling back first makes sure nothing from this call is left half-written before the
            ' user is told and the error is logged and emailed.
            General.TransactionRollback()
            Cursor = Cursors.Default
            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailex As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(mailex)
            UpdateBill = False
        End Try
    End Function
    ''' <summary>
    ''' Copies students that have all six columns filled into StudentArray, one row per student, and
    ''' fills columns 0 to 5 in the order the later fee loop reads them.
    ''' </summary>
    Private Sub GetGenderResidenceNationality()
        Dim reader As SqlDataReader
        Try
            Dim SQLString As String
            Cursor = Cursors.WaitCursor
            ' Rows with a null in any of the six columns are left out, so the DBGet conversions
            ' below always receive a real value.
            SQLString = "SELECT Sex,ResidenceType,Nationality,House,student_ID,Class FROM Student WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND  (Nationality is not null) AND (House is not null) AND (student_ID is not null)"
            reader = CreateReader(SQLString)
            Dim ArrayCounter As Short
            ArrayCounter = 0
            ' If more rows come back than StudentArray can hold, the assignment throws, the catch
            ' logs it, and the rows already copied remain.
            Do While reader.Read
                StudentArray(ArrayCounter, 0) = DBGetInteger(reader.Item("Sex"))
                StudentArray(ArrayCounter, 1) = DBGetInteger(reader.Item("ResidenceType"))
                StudentArray(ArrayCounter, 2) = DBGetInteger(reader.Item("Nationality"))
                StudentArray(ArrayCounter, 3) = DBGetInteger(reader.Item("House"))
                StudentArray(ArrayCounter, 4) = DBGetText(reader.Item("Student_ID"))
                StudentArray(ArrayCounter, 5) = DBGetText(reader.Item("Class"))
                ArrayCounter = ArrayCounter + 1
            Loop
            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The reader is closed here as well because an exception can occur while it is still
            ' open.
            Cursor = Cursors.Default
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailex As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(mailex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one row of StudentFeeArray per StudentArray row: columns 0 to 2 hold ID, term text
    ''' and academic year, fees start at column 3, column 34 holds the class and column 35 the
    ''' current month name.
    ''' </summary>
    Private Sub GetStudentFees()
        Dim reader As SqlDataReader
        ' This runs before the Try, so an exception from GetTermInformation is not caught or
        ' logged here.
        GetTermInformation()
        Try
            ' Starts at 3 because columns 0 to 2 are filled with the student's ID, term text and
            ' year. It is reset to 3 after each student.
            Dim ArrayCounter As Integer = 3
            Dim SQLString, ShowFee12, ShowFee34, ShowFee59, ShowFee1012, FeeName, FeeCode, StudentClass As String
            Cursor = Cursors.WaitCursor
            For Count As Integer = 0 To StudentArray.GetUpperBound(0) - 1
                Dim Gender As Integer = StudentArray(Count, 0)
                Dim ResidenceType As Integer = StudentArray(Count, 1)
                Dim Nationality As Integer = StudentArray(Count, 2)
                Dim House As Integer = StudentArray(Count, 3)
                Dim StudentID As String = StudentArray(Count, 4)
                StudentClass = StudentArray(Count, 5)
                ' Single quotes are doubled because the class and the year are placed inside
                ' quoted SQL literals below.
                Dim SafeClass As String = Replace(StudentClass, "'", "''")
                Dim SafeYear As String = Replace(CurrentAcademicYear, "'", "''")
                StudentFeeArray(Count, 0) = StudentID
                StudentFeeArray(Count, 1) = TermText
                StudentFeeArray(Count, 2) = CurrentAcademicYear
                StudentFeeArray(Count, 34) = StudentClass
                StudentFeeArray(Count, 35) = MonthName(DateAndTime.Today.Month, False)
                Dim IsFemale As Boolean
                Dim IsMale As Boolean
                Dim DayStudent As Boolean
                Dim IsBoarding As Boolean
                Dim IsLocalStudent As Boolean
                Dim IsIntStudent As Boolean
                ' Any gender value other than 1 is treated as male and set to 2, and any residence
                ' value other than 1 as boarding and set to 2. The eight query branches below
                ' therefore cover every case.
                If Gender = 1 Then
                    IsFemale = True
                Else
                    IsMale = True
                    Gender = 2
                End If
                If ResidenceType = 1 Then
                    DayStudent = True
                Else
                    IsBoarding = True
                    ResidenceType = 2
                End If
                ' Nationality is not normalised like gender and residence, so the branches test it
                ' only as equal to 1 or not equal to 1.
                If Nationality = 1 Then
                    IsLocalStudent = True
                Else
                    IsIntStudent = True
                End If
                Dim ExchRate As Decimal
                ' The exchange rate is fetched once per student and used only when the nationality
                ' differs from Ghanaian. The fee loop applies the same test.
                If Nationality <> Ghanaian Then
                    ExchRate = GetExchangeRate()
                End If


                ' Each branch chooses one flag column from each pair Female/Male,
                ' DayStudent/Boarding and LocalStudent/InternationalStudent. Booleans concatenate
                ' as "True" or "False", so the query matches the text 'True'. FormID LIKE
                ' '%class%' matches on substrings, so class "2B" matches a FormID of "1A,2B,3C".
                ' Only rows for the current month name with isshow='Yes' are returned.
                If ResidenceType = 1 And Gender = 1 And Nationality <> 1 Then
                    SQLString = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & IsFemale & "' AND academicyear = '" & SafeYear & "' AND BillMonth='" & MonthName(DateAndTime.Today.Month, False) & "' AND DayStudent='" & DayStudent & "' AND InternationalStudent='" & IsIntStudent & "' AND FormID like '%" & SafeClass & "%' AND isshow='Yes'"
                End If

                If ResidenceType = 2 And Gender = 1 And Nationality <> 1 Then
                    SQLString = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & IsFemale & "' AND academicyear = '" & SafeYear & "' AND BillMonth='" & MonthName(DateAndTime.Today.Month, False) & "' AND Boarding='" & IsBoarding & "' AND InternationalStudent='" & IsIntStudent & "' AND FormID like '%" & SafeClass & "%' AND isshow='Yes'"
                End If

                If ResidenceType = 1 And Gender = 1 And Nationality = 1 Then
                    SQLString = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & IsFemale & "' AND academicyear = '" & SafeYear & "' AND BillMonth='" & MonthName(DateAndTime.Today.Month, False) & "' AND DayStudent='" & DayStudent & "' AND LocalStudent='" & IsLocalStudent & "' AND FormID like '%" & SafeClass & "%' AND isshow='Yes'"
                End If

                If ResidenceType = 2 And Gender = 1 And Nationality = 1 Then
                    SQLString = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & IsFemale & "' AND academicyear = '" & SafeYear & "' AND BillMonth='" & MonthName(DateAndTime.Today.Month, False) & "' AND Boarding='" & IsBoarding & "' AND LocalStudent='" & IsLocalStudent & "' AND FormID like '%" & SafeClass & "%' AND isshow='Yes'"
                End If

                If ResidenceType = 1 And Gender = 2 And Nationality <> 1 Then
                    SQLString = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & IsMale & "' AND academicyear = '" & SafeYear & "' AND BillMonth='" & MonthName(DateAndTime.Today.Month, False) & "' AND DayStudent='" & DayStudent & "' AND InternationalStudent='" & IsIntStudent & "' AND FormID like '%" & SafeClass & "%' AND isshow='Yes'"
                End If

                If ResidenceType = 2 And Gender = 2 And Nationality <> 1 Then
                    SQLString = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & IsMale & "' AND academicyear = '" & SafeYear & "' AND BillMonth='" & MonthName(DateAndTime.Today.Month, False) & "' AND Boarding='" & IsBoarding & "' AND InternationalStudent='" & IsIntStudent & "' AND FormID like '%" & SafeClass & "%' AND isshow='Yes'"
                End If

                If ResidenceType = 1 And Gender = 2 And Nationality = 1 Then
                    SQLString = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & IsMale & "' AND academicyear = '" & SafeYear & "' AND BillMonth='" & MonthName(DateAndTime.Today.Month, False) & "' AND DayStudent='" & DayStudent & "' AND LocalStudent='" & IsLocalStudent & "' AND FormID like '%" & SafeClass & "%' AND isshow='Yes'"
                End If

                If ResidenceType = 2 And Gender = 2 And Nationality = 1 Then
                    SQLString = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & IsMale & "' AND academicyear = '" & SafeYear & "' AND BillMonth='" & MonthName(DateAndTime.Today.Month, False) & "' AND Boarding='" & IsBoarding & "' AND LocalStudent='" & IsLocalStudent & "' AND FormID like '%" & SafeClass & "%' AND isshow='Yes'"
                End If

                ' Exactly one of the eight branches has set SQLString, because residence and
                ' gender are each 1 or 2 and nationality is either 1 or something else.
                reader = CreateReader(SQLString)
                Dim rate As Decimal
                Do While reader.Read
                    FeeName = DBGetText(reader.Item("fee_name"))
                    rate = DBGetDecimal(reader.Item("amount"))
                    FeeCode = DBGetText(reader.Item("feecode"))
                    If Nationality <> Ghanaian Then
                        ' Dividing by the rate and then formatting with "N" under the invariant
                        ' culture rounds to two decimals with a comma group separator, and
                        ' NumberStyles.Number accepts that separator when parsing back. For
                        ' example, 25000 divided by 2 becomes "12,500.00" and then 12500.00, and
                        ' 1000 divided by 3 becomes 333.33.
                        rate = Decimal.Parse(Decimal.Divide(rate, ExchRate).ToString("N", CultureInfo.InvariantCulture), NumberStyles.Number, CultureInfo.InvariantCulture)
                    End If
                    ' Each fee is stored as one pipe-separated string. The amount is turned into
                    ' text with the current culture at this point.
                    StudentFeeArray(Count, ArrayCounter) = FeeName & "|" & rate & "|" & FeeCode
                    ArrayCounter = ArrayCounter + 1
                Loop
                reader.Close()
                reader = Nothing
                ' Resetting here makes the next student's fees start again at column 3.
                ArrayCounter = 3
            Next
            Cursor = Cursors.Default
        Catch ex As Exception
            ' Fee rows already written for earlier students stay in StudentFeeArray. The reader is
            ' closed in case the failure happened during the read.
            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mailex As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(mailex)
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub
#End Region
End Class
