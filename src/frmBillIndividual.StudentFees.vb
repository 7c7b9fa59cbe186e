' Applies a term's fee bill to the one student shown on the form and then refreshes the shown
' totals. The apply path runs in a fixed order. ArrayCount sizes StudentArray, StudentFeeArray and
' StudentBillArray. GetGenderResidenceNationality fills the student's attributes, GetStudentFees
' turns them into "name|amount" entries for the term in cboTerm, ApplyBillToStudents runs,
' GetTotalBill sums each student's bill, and UpdateBill writes those sums in one transaction. The
' arrays and the Term1–Term3 flags are form-level state, so each step reads what the step before
' it left there. Option Compare Text makes every string comparison here case-insensitive,
' including the term-name checks.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmBillIndividual
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Bills the student only when dgvFees is empty; a grid that already has rows is taken as an
    ''' existing bill and refused. Each step after the confirmation fills shared arrays that the
    ''' next step reads, so the calls must stay in this order. A False from ApplyBillToStudents or
    ''' UpdateBill ends the handler before the success message and the refresh.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click


        If dgvFees.RowCount = 0 Then

            'Write the Code for Creating the FEES BILL HERE
            Dim Msg As MsgBoxResult
            Msg = MsgBox("Do you want to apply the selected term's bill to this Student.", MsgBoxStyle.YesNo, "ElneTec")

            If Msg = MsgBoxResult.Yes Then

                'Prepare the Arrays
                ArrayCount()
                GetGenderResidenceNationality()
                GetStudentFees()
                Dim Success As Boolean

                Success = ApplyBillToStudents()
                If Success = False Then Exit Sub


                ' UpdateBill writes only what StudentBillArray holds, so this must run first or
                ' the table writes would use empty or earlier sums.
                GetTotalBill()

                ' UpdateBill's error path returns Nothing, which a Boolean function turns into
                ' False, so a rolled-back update stops here.
                If UpdateBill() = False Then Exit Sub
                Msg = MsgBox("Fee successfully applied.", MsgBoxStyle.OkOnly, "ElneTec")

                ' These refresh calls run only after UpdateBill has committed.
                GetStudentDetails(lblStudentID.Text)
                GetImage(lblStudentID.Text)
                GetGenderResidence()
                WhatToPay()
                GetTotalBill()

            End If

        Else

            Dim Msg As MsgBoxResult
            ' The button the user picks is never checked; either choice simply ends the handler.
            Msg = MsgBox("You are cannot bill this student twice. If you want to add a fee item, Please go to TERMLY BILL under the ACCOUNT menu to do that.", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "ElneTec")


        End If

    End Sub

    ''' <summary>
    ''' Fills both academic-year combo boxes with ListItemData pairs of year text and Year ID.
    ''' DISTINCT applies to the (academicyear, id) pair, so one year can come back under several
    ''' IDs. Rows come by descending ID, and a row whose year matches the row before it is skipped.
    ''' For example, rows ("A",7), ("A",6), ("B",5) add A with ID 7 and B with ID 5. Only adjacent
    ''' repeats are caught.
    ''' </summary>
    Private Sub GetAcademicYear()

        'Fill the academic year lists

        Dim SQL As String
        Dim dr As SqlDataReader

        Try

            cboSelectAcademicYrs.Items.Clear()
            SQL = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"

            dr = CreateReader(SQL)
            Dim Ayear As String

            While dr.Read

                If Ayear = dr("academicyear").ToString Then

                Else

                    cboSelectAcademicYrs.Items.Add(New ListItemData(dr("academicyear"), dr("id")))
                    cboAcademicYrs.Items.Add(New ListItemData(dr("academicyear"), dr("id")))
                    Ayear = dr("academicyear").ToString

                End If

            End While

            dr.Close()
            dr = Nothing

        Catch ex As Exception

            ' This handler only logs; unlike the other readers in this form it sends no email.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If dr IsNot Nothing Then dr.Close() : dr = Nothing

        End Try

    End Sub


    ''' <summary>
    ''' For each StudentArray row that has a student ID, sums TotalBill in vwTotalStudentBill over
    ''' every term and year for that ID. The sum goes to StudentBillArray(a,0) and the ID to (a,1),
    ''' so both arrays stay aligned by row index.
    ''' </summary>
    Private Sub GetTotalBill()

        'GET THE TOTAL BILL OF THE STUDENTS

        Dim SQL As String
        Dim dr As SqlDataReader

        Try
            Cursor = Cursors.WaitCursor

            For a As Integer = 0 To StudentArray.GetUpperBound(0)

                ' ArrayCount sets the row upper bound equal to the match count, so one matching
                ' student gives rows 0 and 1 with only row 0 filled; this test skips the empty
                ' row.
                If StudentArray(a, 4) <> Nothing Then

                    SQL = "SELECT SUM(TotalBill) AS TotalBill FROM vwTotalStudentBill WHERE  StudentID=" & DBText(StudentArray(a, 4))

                    dr = CreateReader(SQL)

                    ' SUM without GROUP BY yields a single row, so this body runs once per
                    ' student.
                    While dr.Read
                        Dim value As Object = dr("TotalBill")
                        StudentBillArray(a, 0) = DBGetDecimal(value)
                        StudentBillArray(a, 1) = StudentArray(a, 4)

                    End While

                    dr.Close()
                    dr = Nothing

                End If


            Next

            Cursor = Cursors.Default

        Catch ex As Exception

            Cursor = Cursors.Default
            If dr IsNot Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Shows in lblSchoolFeeCedis the student's summed bill for one term and the year in
    ''' cboAcademicYrs. The term comes from GetTerm's checkboxes, so when several are checked the
    ''' last one in first-to-third order wins. When none is checked, SchoolTerm keeps its earlier
    ''' value.
    ''' </summary>
    Private Sub GetGrandTotalBill()

        'GET THE TOTAL BILL OF THE STUDENT FOR THE SELECTED TERM

        GetTerm()

        Dim SQL As String
        Dim dr As SqlDataReader

        Try

            SQL = "SELECT SUM(TotalBill) AS TotalBill FROM vwTotalStudentBill WHERE  StudentID=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(SchoolTerm) & " AND AcademicYear=" & DBText(cboAcademicYrs.Text)


            dr = CreateReader(SQL)

            While dr.Read

                Dim value As Object = dr("TotalBill")
                lblSchoolFeeCedis.Text = DBGetDecimal(value)

            End While

            dr.Close()
            dr = Nothing

        Catch ex As Exception

            If dr IsNot Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Writes each StudentBillArray sum to Totalbill.feedue and to a BillSetup row for the same
    ''' student. BillSetup also stores Term1–Term3 and CurrentAcademicYear. Everything runs in one
    ''' transaction, so a failure for any student rolls back all of them. Returns True after the
    ''' commit and False after a rollback.
    ''' </summary>
    Private Function UpdateBill() As Boolean


        Dim SQL As String
        Dim dr As SqlDataReader

        Dim counter, a As Integer


        Try
            TransactionBegin()
            Cursor = Cursors.WaitCursor


            For a = 0 To StudentBillArray.GetUpperBound(0)


                If StudentBillArray(a, 1) <> Nothing Then

                    ' COUNT(*) always returns one row, so counter is set afresh for every student
                    ' before the update-or-insert choice.
                    SQL = "SELECT count(*) as counter FROM Totalbill where studentid=" & DBText(StudentBillArray(a, 1))
                    dr = CreateReader(SQL)

                    While dr.Read
                        Dim value As Object = dr("counter")
                        counter = DBGetInteger(value)
                    End While

                    dr.Close()
                    dr = Nothing

                    ' An existing Totalbill row leads to UPDATEs on both tables; the BillSetup
                    ' UPDATE then changes nothing if that student has no BillSetup row.
                    If counter > 0 Then

                        SQL = "UPDATE Totalbill SET feedue =" & DBNum(StudentBillArray(a, 0)) & " where studentid=" & DBText(StudentBillArray(a, 1))
                        ExecuteSQL(SQL)


                        SQL = "UPDATE BillSetup SET Amount=" & DBNum(StudentBillArray(a, 0)) & "," & "Type=" & DBText("Total fee due for the following term(s)") & "," & "Term_1=" & DBText(Term1) & "," & "Term_2=" & DBText(Term2) & "," & "Term_3=" & DBText(Term3) & "," & "AcademicYear=" & DBText(CurrentAcademicYear) & " WHERE StudentID=" & DBText(StudentBillArray(a, 1))
                        ExecuteSQLReturn(SQL)

                    Else

                        SQL = "INSERT INTO Totalbill (feedue,studentid) VALUES (" & DBText(StudentBillArray(a, 0)) & "," & DBText(StudentBillArray(a, 1)) & ")"
                        ExecuteSQLReturn(SQL)

                        SQL = "INSERT INTO BillSetup (Amount,Type,Term_1,Term_2,Term_3,AcademicYear,StudentID) VALUES (" & DBNum(StudentBillArray(a, 0)) & "," & DBText("Total fee due for the following term(s)") & "," & DBText(Term1) & "," & DBText(Term2) & "," & DBText(Term3) & "," & DBText(CurrentAcademicYear) & "," & DBText(StudentBillArray(a, 1)) & ")"
                        ExecuteSQLReturn(SQL)

                    End If


                End If

            Next

            TransactionCommit()
            Cursor = Cursors.Default
            Return True

        Catch ex As Exception

            TransactionRollback()
            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stTrace)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Loads the student in lblStudentID into StudentArray from row 0. Columns 0–3 hold Sex,
    ''' ResidenceType, Nationality and House as integers, and columns 4–5 hold the student ID and
    ''' Class as text. A student with any of these fields null matches nothing, so the row stays
    ''' empty and GetTotalBill skips it.
    ''' </summary>
    Private Sub GetGenderResidenceNationality()

        'Retrieve Students details and place in array
        'These are Sex, ResidenceType, Nationality, House, Student_ID, Class
        'The values will be used to determine what fees a student will pay

        Dim SQL As String
        Dim StudentCounter As Short

        Dim dr As SqlDataReader

        Try
            Cursor = Cursors.WaitCursor

            SQL = "SELECT Sex,ResidenceType,Nationality,House,student_ID,Class FROM Student WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND  (Nationality is not null) AND (House is not null) AND (student_ID is not null) AND  Student_ID=" & DBText(lblStudentID.Text)
            dr = CreateReader(SQL)

            Dim value As Object

            While dr.Read

                value = dr("Sex")
                StudentArray(StudentCounter, 0) = DBGetInteger(value)

                value = dr("ResidenceType")
                StudentArray(StudentCounter, 1) = DBGetInteger(value)

                value = dr("Nationality")
                StudentArray(StudentCounter, 2) = DBGetInteger(value)

                value = dr("House")
                StudentArray(StudentCounter, 3) = DBGetInteger(value)

                value = dr("Student_ID")
                StudentArray(StudentCounter, 4) = DBGetText(value)

                value = dr("Class")
                StudentArray(StudentCounter, 5) = DBGetText(value)

                ' The row index must stay within the upper bound ArrayCount set, or the next write
                ' throws and lands in the Catch.
                StudentCounter = StudentCounter + 1

            End While

            dr.Close()
            dr = Nothing


            Cursor = Cursors.Default

        Catch ex As Exception

            Cursor = Cursors.Default

            If dr IsNot Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stTrace)

        End Try

    End Sub

    ''' <summary>
    ''' Counts students that pass the same non-null filters as GetGenderResidenceNationality, for
    ''' the ID built from AddStudent.lblPrefix.Text and CurrentStudentID. That count becomes the row
    ''' upper bound of all three shared arrays. ReDim without Preserve discards their earlier
    ''' contents. For example, a count of 1 gives rows 0 and 1 in each array.
    ''' </summary>
    Private Sub ArrayCount()

        'Determine the number of students in the array
        'And the number of fee elements to expect
        'Place the count in an array using Redim

        Dim SQL As String
        Dim dr As SqlDataReader

        Dim RowCount As Short

        Try
            Cursor = Cursors.WaitCursor

            SQL = "SELECT Count(*) As IntCounter From Student WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND  (Nationality is not null) AND (House is not null) AND (student_ID is not null) AND  Student_ID=" & DBText(AddStudent.lblPrefix.Text & CurrentStudentID)
            dr = CreateReader(SQL)

            While dr.Read

                ' The count is read as text and converted to Short implicitly on assignment.
                RowCount = dr("IntCounter").ToString

            End While

            dr.Close()
            dr = Nothing

            'Student array starts from 0
            'So it is required to add 1
            ReDim StudentArray(RowCount, 5)

            'Since the array for Fee starts from 0
            'Add 1 to the value gotten from the DB

            ReDim StudentFeeArray(RowCount, 33)
            ' StudentFeeArray keeps columns 0–2 for ID, term and year and 3–33 for fee entries, so
            ' 31 fee items fit per student. StudentBillArray column 0 holds the summed bill and
            ' column 1 the ID, as GetTotalBill fills them.
            ReDim StudentBillArray(RowCount, 1)

            Cursor = Cursors.Default

        Catch ex As Exception

            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stTrace)

        End Try

    End Sub

    ''' <summary>
    ''' For each StudentArray row, writes the student ID, the term name and the cboSelectAcademicYrs
    ''' year into StudentFeeArray columns 0–2. From column 3 on it adds one "fee name|amount" entry
    ''' per matching otherfees row. A row matches only with the exact Term1–Term3 combination, the
    ''' selected year, the student's gender, residence and nationality columns set to 'True', a
    ''' FormID containing the class, and isshow='Yes'.
    ''' </summary>
    Private Sub GetStudentFees()


        'THE MOST IMPORTANT FUNCTION
        'IT DETERMINES THE FEES TO A PARTICULAR STUDENT BASED ON HIS ATTRIBUTES IN TERMS OF WHETHER

        '1.MALE OR FEMALE
        '2.DAY OR BOARDING
        '3.GHANAIAN OR FOREIGN


        Dim SQL As String
        Dim FeeName As String
        Dim Student_ID As String
        Dim Form As String

        Dim dr As SqlDataReader
        ' Columns 0–2 are taken by ID, term and year, so fee entries start at 3; the counter goes
        ' back to 3 after each student.
        Dim ColCounter As Integer = 3

        Dim Amount As Decimal

        'Set the term flags from the selected term
        GetTermInformation()

        ' These Booleans become 'True' or 'False' when joined into the SQL. They are declared
        ' outside the loop and only ever set to True, so a flag set for one student stays True for
        ' later rows.
        Dim CanFemale As Boolean
        Dim CanMale As Boolean
        Dim CanBoarding As Boolean
        Dim CanDay As Boolean
        Dim CanLocal As Boolean
        Dim CanForeign As Boolean

        Try

            Cursor = Cursors.WaitCursor
            Dim Gender, Residence, Nationality, House As Integer
            Dim ExchangeRate As Decimal

            For a As Integer = 0 To StudentArray.GetUpperBound(0)

                Gender = StudentArray(a, 0)
                Residence = StudentArray(a, 1)
                Nationality = StudentArray(a, 2)
                House = StudentArray(a, 3)
                Student_ID = StudentArray(a, 4)
                Form = StudentArray(a, 5)

                'Set the fee elements in their correct places in the array
                StudentFeeArray(a, 0) = Student_ID
                StudentFeeArray(a, 1) = TermText
                StudentFeeArray(a, 2) = cboSelectAcademicYrs.Text

                'Insert other elements
                If Gender = 1 Then
                    ' Gender 1 counts as female and any other value as male. Residence 1 is day
                    ' and any other value boarding, and Nationality 1 is local and any other value
                    ' foreign. The string "True" converts to the Boolean True.
                    CanFemale = "True"
                Else
                    CanMale = "True"
                End If

                If Residence = 1 Then
                    CanDay = "True"
                Else
                    CanBoarding = "True"
                End If

                If Nationality = 1 Then
                    CanLocal = "True"
                Else
                    CanForeign = "True"
                End If

                If Not (Nationality = Ghanaian) Then
                    ExchangeRate = Me.GetExchangeRate()
                End If

                '8 Possibilities

                If Residence = 1 And Gender = 1 And (Nationality <> 1) Then
                    'DAY | Female | Foreigner

                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & CanFemale & "' AND academicyear = '" & Replace(cboSelectAcademicYrs.Text, "'", "''") & "' AND DayStudent='" & CanDay & "' AND InternationalStudent='" & CanForeign & "' AND FormID like '%" & Replace(Form, "'", "''") & "%' AND isshow='Yes'"

                End If

                ' Only Residence 1 or 2 with Gender 1 or 2 builds a query. Each branch filters one
                ' gender column, one residence column (DayStudent or Boarding) and one nationality
                ' column (LocalStudent or InternationalStudent). For example, Residence 2, Gender
                ' 1 and Nationality 1 select Female, Boarding and LocalStudent. FormID uses LIKE
                ' '%class%', so class "1" also matches a FormID containing "11".
                If Residence = 2 And Gender = 1 And (Nationality <> 1) Then
                    'Boarding | Female | Foreigner

                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & CanFemale & "'  AND academicyear = '" & Replace(cboSelectAcademicYrs.Text, "'", "''") & "' AND Boarding='" & CanBoarding & "' AND InternationalStudent='" & CanForeign & "' AND FormID like '%" & Replace(Form, "'", "''") & "%' AND isshow='Yes'"

                End If

                If Residence = 1 And Gender = 1 And Nationality = 1 Then
                    'Day | Female | Ghanaian

                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & CanFemale & "' AND academicyear = '" & Replace(cboSelectAcademicYrs.Text, "'", "''") & "' AND DayStudent='" & CanDay & "' AND LocalStudent='" & CanLocal & "' AND FormID like '%" & Replace(Form, "'", "''") & "%' AND isshow='Yes'"

                End If

                If Residence = 2 And Gender = 1 And Nationality = 1 Then
                    'Boarding | Female | Ghanaian

                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & CanFemale & "'  AND academicyear = '" & Replace(cboSelectAcademicYrs.Text, "'", "''") & "' AND Boarding='" & CanBoarding & "' AND LocalStudent='" & CanLocal & "' AND FormID like '%" & Replace(Form, "'", "''") & "%' AND isshow='Yes'"

                End If

                If Residence = 1 And Gender = 2 And (Nationality <> 1) Then
                    'Day | Male | Foreigner

                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & CanMale & "' AND academicyear = '" & Replace(cboSelectAcademicYrs.Text, "'", "''") & "' AND DayStudent='" & CanDay & "' AND InternationalStudent='" & CanForeign & "' AND FormID like '%" & Replace(Form, "'", "''") & "%' AND isshow='Yes'"

                End If

                If Residence = 2 And Gender = 2 And (Nationality <> 1) Then
                    'Boarding | Male | Foreigner

                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & CanMale & "'  AND academicyear = '" & Replace(cboSelectAcademicYrs.Text, "'", "''") & "' AND Boarding='" & CanBoarding & "' AND InternationalStudent='" & CanForeign & "' AND FormID like '%" & Replace(Form, "'", "''") & "%' AND isshow='Yes'"

                End If

                If Residence = 1 And Gender = 2 And Nationality = 1 Then
                    'Day | Male | Ghanaian

                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & CanMale & "' AND academicyear = '" & Replace(cboSelectAcademicYrs.Text, "'", "''") & "' AND DayStudent='" & CanDay & "' AND LocalStudent='" & CanLocal & "' AND FormID like '%" & Replace(Form, "'", "''") & "%' AND isshow='Yes'"

                End If

                If Residence = 2 And Gender = 2 And Nationality = 1 Then
                    'Boarding | Male | Ghanaian

                    SQL = "SELECT fee_name,amount FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & CanMale & "'  AND academicyear = '" & Replace(cboSelectAcademicYrs.Text, "'", "''") & "' AND Boarding='" & CanBoarding & "' AND LocalStudent='" & CanLocal & "' AND FormID like '%" & Replace(Form, "'", "''") & "%' AND isshow='Yes'"
                End If


                dr = CreateReader(SQL)

                Dim value As Object

                While dr.Read

                    value = dr("fee_name")
                    FeeName = DBGetText(value)

                    value = dr("amount")
                    Amount = DBGetDecimal(value)

                    ' Each result row fills the next column. Rows ("Tuition",500) and ("PTA",20)
                    ' give "Tuition|500" in column 3 and "PTA|20" in column 4. A 32nd item would
                    ' pass column 33 and throw, ending the whole loop in the Catch.
                    StudentFeeArray(a, ColCounter) = FeeName & "|" & Amount

                    ColCounter = ColCounter + 1


                End While

                dr.Close()
                dr = Nothing
                ColCounter = 3


            Next


            Cursor = Cursors.Default

        Catch ex As Exception

            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stTrace)

            If dr IsNot Nothing Then dr.Close() : dr = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Returns the ExchangeRate of the last row read from tblExchangeRate, or 0 when the table is
    ''' empty. Without its own Try block, reader errors reach the caller's handler.
    ''' </summary>
    Private Function GetExchangeRate() As Decimal

        Dim SQL As String
        Dim dr As SqlDataReader

        Dim Rate As Decimal

        SQL = "SELECT ExchangeRate FROM tblExchangeRate"

        dr = CreateReader(SQL)

        Dim Value As Object

        While dr.Read

            Value = dr("ExchangeRate")
            Rate = DBGetDecimal(Value)

        End While


        dr.Close()
        dr = Nothing

        Return Rate

    End Function

    ''' <summary>
    ''' Sets Term1–Term3 from the three checkboxes, so several flags can be True at once, and leaves
    ''' SchoolTerm at the last checked term. GetTermInformation writes the same flags from cboTerm,
    ''' and UpdateBill stores whatever the later of the two left.
    ''' </summary>
    Private Sub GetTerm()

        If chk1stTerm.Checked Then
            Term1 = True
            SchoolTerm = "FIRST TERM"
        Else
            Term1 = False
        End If

        If chk2ndTerm.Checked Then
            Term2 = True
            SchoolTerm = "SECOND TERM"
        Else
            Term2 = False
        End If

        If chk3rdTerm.Checked Then
            Term3 = True
            SchoolTerm = "THIRD TERM"
        Else
            Term3 = False
        End If

    End Sub

    ''' <summary>
    ''' When cboTerm holds one of the three term names, exactly one flag ends True and TermText
    ''' takes that name. Any other text clears all three flags and leaves TermText unchanged.
    ''' </summary>
    Private Sub GetTermInformation()
        If cboTerm.Text = "FIRST TERM" Then
            Term1 = True
            TermText = "FIRST TERM"
        Else
            Term1 = False
        End If

        If cboTerm.Text = "SECOND TERM" Then
            Term2 = True
            TermText = "SECOND TERM"
        Else
            Term2 = False
        End If
        If cboTerm.Text = "THIRD TERM" Then
            Term3 = True
            TermText = "THIRD TERM"
        Else
            Term3 = False
        End If
    End Sub
End Class
