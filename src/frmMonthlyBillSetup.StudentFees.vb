' Fills StudentFeeArray with one row per student from StudentArray, listing the fees in the
' otherfees table that match that student's term, academic year, bill month, stream, category
' flags and education level. For each student a text query is built from the form's combo boxes
' and the student's codes, run through General.CreateReader, and every returned fee is packed into
' a name|amount|code string. Amounts for students whose LevelID differs from Ghanaian are divided
' by the rate from GetExchangeRate before being stored. GetTermInformation runs first, before the
' loop that reads Term1, Term2, Term3 and TermText.
Imports System.Data.SqlClient
Partial Public Class frmMonthlyBillSetup
    Inherits System.Windows.Forms.Form

    Private Sub GetStudentFees()
        Dim SQL As String
        Dim StudentID As Integer
        Dim StudentName As String
        Dim amount As Decimal
        Dim StreamID As Integer
        Dim LevelID As Integer
        Dim feeName As String
        Dim educationlevel As String
        Dim feecode As String
        Dim FeeDR As SqlClient.SqlDataReader
        ' k is the next free column in the current StudentFeeArray row; fee entries start at
        ' column 3, after name, term and year, and k is put back to 3 after each student.
        Dim k As Integer = 3
        GetTermInformation()
        Dim Female, Male, Day, Boarding, Local, International As Boolean

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ExchangeRate As Decimal
            ' Single quotes are doubled so the combo box text can sit inside the quoted SQL
            ' literals below.
            Dim academicYear As String = Replace(cboFindAcademicYear.Text, "'", "''")
            Dim billMonth As String = Replace(cboSearchMonth.Text, "'", "''")

            ' Columns 0 to 5 of each StudentArray row supply the codes and text for the query; the
            ' loop ends one row before the upper bound.
            For i As Integer = 0 To StudentArray.GetUpperBound(0) - 1
                'display all fees for the student depending on the criteria provided
                StudentID = StudentArray(i, 0)
                StreamID = StudentArray(i, 1)
                LevelID = StudentArray(i, 2)
                Dim FormID As Integer = StudentArray(i, 3)
                StudentName = StudentArray(i, 4)
                educationlevel = StudentArray(i, 5)
                ' Columns 0 to 2 and 34 to 35 hold the row's fixed header data, which leaves
                ' columns 3 upward for fee entries.
                StudentFeeArray(i, 0) = StudentName
                StudentFeeArray(i, 1) = TermText
                StudentFeeArray(i, 2) = cboFindAcademicYear.Text
                StudentFeeArray(i, 34) = educationlevel
                StudentFeeArray(i, 35) = cboSearchMonth.Text
                Dim formFilter As String = Replace(educationlevel, "'", "''")
                ' The string "True" converts to Boolean True; these flags are later concatenated
                ' into the SQL as the text True.
                If StudentID = 1 Then
                    Female = "True"
                Else
                    Male = "True"
                End If
                If StreamID = 1 Then
                    Day = "True"
                Else
                    Boarding = "True"
                End If
                If LevelID = 1 Then
                    Local = "True"
                Else
                    International = "True"
                End If
                ' The rate is fetched only for these students, and the same LevelID test guards
                ' the division in the fee loop, so ExchangeRate is set whenever it is used.
                If LevelID <> Ghanaian Then ExchangeRate = GetExchangeRate()
                ' Eight cases pick the query: StudentID 1 filters on Female and 2 on Male,
                ' StreamID 1 on DayStudent and 2 on Boarding, and LevelID 1 on LocalStudent and
                ' any other value on InternationalStudent. FormID matches when it contains the
                ' education level text.
                If StreamID = 1 And StudentID = 1 And LevelID <> 1 Then SQL = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & Female & "' AND academicyear = '" & academicYear & "' AND BillMonth='" & billMonth & "' AND DayStudent='" & Day & "' AND InternationalStudent='" & International & "' AND FormID like '%" & formFilter & "%' AND isshow='Yes'"
                If StreamID = 2 And StudentID = 1 And LevelID <> 1 Then SQL = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & Female & "' AND academicyear = '" & academicYear & "' AND BillMonth='" & billMonth & "' AND Boarding='" & Boarding & "' AND InternationalStudent='" & International & "' AND FormID like '%" & formFilter & "%' AND isshow='Yes'"
                If StreamID = 1 And StudentID = 1 And LevelID = 1 Then SQL = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & Female & "' AND academicyear = '" & academicYear & "' AND BillMonth='" & billMonth & "' AND DayStudent='" & Day & "' AND LocalStudent='" & Local & "' AND FormID like '%" & formFilter & "%' AND isshow='Yes'"
                If StreamID = 2 And StudentID = 1 And LevelID = 1 Then SQL = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Female='" & Female & "' AND academicyear = '" & academicYear & "' AND BillMonth='" & billMonth & "' AND Boarding='" & Boarding & "' AND LocalStudent='" & Local & "' AND FormID like '%" & formFilter & "%' AND isshow='Yes'"

                If StreamID = 1 And StudentID = 2 And LevelID <> 1 Then SQL = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & Male & "' AND academicyear = '" & academicYear & "' AND BillMonth='" & billMonth & "' AND DayStudent='" & Day & "' AND InternationalStudent='" & International & "' AND FormID like '%" & formFilter & "%' AND isshow='Yes'"
                If StreamID = 2 And StudentID = 2 And LevelID <> 1 Then SQL = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & Male & "' AND academicyear = '" & academicYear & "' AND BillMonth='" & billMonth & "' AND Boarding='" & Boarding & "' AND InternationalStudent='" & International & "' AND FormID like '%" & formFilter & "%' AND isshow='Yes'"
                If StreamID = 1 And StudentID = 2 And LevelID = 1 Then SQL = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & Male & "' AND academicyear = '" & academicYear & "' AND BillMonth='" & billMonth & "' AND DayStudent='" & Day & "' AND LocalStudent='" & Local & "' AND FormID like '%" & formFilter & "%' AND isshow='Yes'"
                If StreamID = 2 And StudentID = 2 And LevelID = 1 Then SQL = "SELECT fee_name,amount,feecode FROM otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND Male='" & Male & "' AND academicyear = '" & academicYear & "' AND BillMonth='" & billMonth & "' AND Boarding='" & Boarding & "' AND LocalStudent='" & Local & "' AND FormID like '%" & formFilter & "%' AND isshow='Yes'"

                FeeDR = General.CreateReader(SQL)
                While FeeDR.Read
                    feeName = General.DBGetText(FeeDR.Item("fee_name"))
                    amount = General.DBGetDecimal(FeeDR.Item("amount"))
                    feecode = General.DBGetText(FeeDR.Item("feecode"))
                    ' Formatting with N and parsing back rounds to two places; for example 100 / 3
                    ' gives 33.333..., which formats as 33.33 and is stored as 33.33. The
                    ' invariant culture makes the comma group separator readable by
                    ' NumberStyles.Number.
                    If LevelID <> Ghanaian Then amount = Decimal.Parse((amount / ExchangeRate).ToString("N", System.Globalization.CultureInfo.InvariantCulture), System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture)
                    ' Each fee takes one column, as text such as Tuition|33.33|T01, so a later
                    ' reader must split on the pipe character.
                    StudentFeeArray(i, k) = feeName & "|" & amount & "|" & feecode
                    k = k + 1
                End While
                FeeDR.Close()
                FeeDR = Nothing
                k = 3
            Next i
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Any failure restores the cursor, logs and emails the message and stack trace, and
            ' closes a reader left open partway through the loop; rows filled before the failure
            ' stay in StudentFeeArray.
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emailBody = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emailBody)
            If Not FeeDR Is Nothing Then
                FeeDR.Close()
                FeeDR = Nothing
            End If
        End Try
    End Sub
End Class
