' Builds the end-of-term report for one class. The user picks an academic year, term and class,
' and the print button runs a fixed chain of steps. It loads the grade bands, sizes the shared
' arrays and recomputes each student's summed score. It then gathers core and elective subject
' rows with conduct, attendance and photo data, ranks the students, and rewrites tblReportMerge,
' which the report viewer then shows. The form-level arrays carry data between the steps, so
' ArrayCount must run before any step that fills them, and only the core merge inserts rows that
' the later merge updates can change. Option Compare Text makes every string comparison in the
' class case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmSelectReportToPrint

    ''' <summary>
    ''' Shared logger. Every Catch block that logs passes it the exception message and stack trace,
    ''' and most of those blocks then also email the same text through General.SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Slot n of the grade, lower, upper and Remark fields holds the nth row read from the grade
    ''' table by GetGradeSystem. Only the first 20 rows are kept. A slot with no row keeps Nothing
    ''' for its text and 0 for both of its bounds.
    ''' </summary>
    Dim grade1 As String
    Dim grade2 As String
    Dim grade3 As String
    Dim grade4 As String
    Dim grade5 As String
    Dim grade6 As String
    Dim grade7 As String
    Dim grade8 As String
    Dim grade9 As String
    Dim grade10 As String
    Dim grade11 As String
    Dim grade12 As String
    Dim grade13 As String
    Dim grade14 As String
    Dim grade15 As String
    Dim grade16 As String
    Dim grade17 As String
    Dim grade18 As String
    Dim grade19 As String
    Dim grade20 As String
    ''' <summary>
    ''' Inclusive lower bound of each grade band. A mark m falls in band n when lowerN &lt;= m &lt;=
    ''' upperN.
    ''' </summary>
    Dim lower1 As Decimal
    Dim lower2 As Decimal
    Dim lower3 As Decimal
    Dim lower4 As Decimal
    Dim lower5 As Decimal
    Dim lower6 As Decimal
    Dim lower7 As Decimal
    Dim lower8 As Decimal
    Dim lower9 As Decimal
    Dim lower10 As Decimal
    Dim lower11 As Decimal
    Dim lower12 As Decimal
    Dim lower13 As Decimal
    Dim lower14 As Decimal
    Dim lower15 As Decimal
    Dim lower16 As Decimal
    Dim lower17 As Decimal
    Dim lower18 As Decimal
    Dim lower19 As Decimal
    Dim lower20 As Decimal
    ''' <summary>
    ''' Inclusive upper bound of each grade band, paired with the lower bound of the same number.
    ''' </summary>
    Dim upper1 As Decimal
    Dim upper2 As Decimal
    Dim upper3 As Decimal
    Dim upper4 As Decimal
    Dim upper5 As Decimal
    Dim upper6 As Decimal
    Dim upper7 As Decimal
    Dim upper8 As Decimal
    Dim upper9 As Decimal
    Dim upper10 As Decimal
    Dim upper11 As Decimal
    Dim upper12 As Decimal
    Dim upper13 As Decimal
    Dim upper14 As Decimal
    Dim upper15 As Decimal
    Dim upper16 As Decimal
    Dim upper17 As Decimal
    Dim upper18 As Decimal
    Dim upper19 As Decimal
    Dim upper20 As Decimal
    ''' <summary>
    ''' Comment text for each grade band. GetRemark returns it for a total that falls inside the
    ''' band, while the grade fields supply the letter shown in the grade column.
    ''' </summary>
    Dim Remark1 As String
    Dim Remark2 As String
    Dim Remark3 As String
    Dim Remark4 As String
    Dim Remark5 As String
    Dim Remark6 As String
    Dim Remark7 As String
    Dim Remark8 As String
    Dim Remark9 As String
    Dim Remark10 As String
    Dim Remark11 As String
    Dim Remark12 As String
    Dim Remark13 As String
    Dim Remark14 As String
    Dim Remark15 As String
    Dim Remark16 As String
    Dim Remark17 As String
    Dim Remark18 As String
    Dim Remark19 As String
    Dim Remark20 As String
    ''' <summary>
    ''' One row per core subject result. Column 0 is the subject, 1 the class score, 2 the
    ''' end-of-term score, 3 the total, 4 the grade, 5 positions, 6 the remark, 7 to 9 the names, 10
    ''' the student ID and 11 Program. Columns 12 and 13 hold attendance, 14 to 17 conduct, interest
    ''' and the two remarks, 18 the photo, 19 and 20 the ClassPosition and TotalAverage from
    ''' tblConduct, 21 FullName, 23 attitude, 24 housemaster, 25 House, 26 Programme and 27
    ''' classposition.
    ''' </summary>
    Dim ScoreArray(0, 27)
    ''' <summary>
    ''' Same column layout as ScoreArray, filled by GetElectiveReport for elective subjects. Only
    ''' the subject, score, name, ID and house columns are written for these rows.
    ''' </summary>
    Dim ElectiveScoreArray(0, 27)
    ''' <summary>
    ''' Column 0 holds a student's summed overall percentage and column 1 the student's ID.
    ''' GetAverageScore fills it and UpdateAverageScore writes it back.
    ''' </summary>
    Dim AverageScoreArray(0, 1)
    ''' <summary>
    ''' Column 0 holds the class position, column 1 the student ID and column 2 the average score.
    ''' ArrangePositions fills it and UpdatePosition copies it into tblReportMerge.
    ''' </summary>
    Dim PositionArray(0, 2)
    ''' <summary>
    ''' percentage_id for GetCAPercentage. It is taken from the Program column of the last subject
    ''' row read, and when that column is null the text "5" is used instead.
    ''' </summary>
    Dim PercentageUsed As Short

    ''' <summary>
    ''' Styles the form and fills the year and class pickers. The grade bands and scores are loaded
    ''' only when the print button is clicked.
    ''' </summary>
    Private Sub frmSelectReportToPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetAcademicYear()
        GetClass()
    End Sub

    ''' <summary>
    ''' Fills AverageScoreArray with one row per student of the chosen class, term and year. It must
    ''' run after ArrayCount has sized the array.
    ''' </summary>
    Private Sub GetAverageScore()
        Dim strSQL As String
        Dim Reader As SqlDataReader
        Try
            ' Despite the alias AvgScore, the query returns SUM(overalltotalpercentage) per
            ' student. For example, subject totals of 70, 65 and 80 give 215 for that student.
            strSQL = "SELECT sum(overalltotalpercentage) AS AvgScore,Student_ID " & _
                     "FROM continuousassessment " & _
                     "WHERE Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND class=" & _
                     DBCombo(cboClass) & " group by Student_ID"

            Reader = CreateReader(strSQL)

            ' The counter starts at 0 by default, so the first student lands in row 0. Each Read
            ' moves to the next row, in whatever order the server returns the groups.
            Dim Intincrement As Short
            While Reader.Read
                AverageScoreArray(Intincrement, 0) = DBGetDecimal(Reader!AvgScore)
                AverageScoreArray(Intincrement, 1) = DBGetText(Reader!Student_ID)
                Intincrement = Intincrement + 1
            End While

            Reader.Close()
            Reader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)

            ' The reader is closed here as well, so a failure part-way through the read does not
            ' leave it open.
            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes each stored sum into the averagescore column of continuousassessment. Rows for other
    ''' classes are left alone only because the student IDs come from the chosen class.
    ''' </summary>
    Private Sub UpdateAverageScore()
        Dim strSQL As String
        Dim Reader As SqlDataReader

        Try
            ' Runs from row 0 to GetUpperBound(0) - 1, which is Count rows for an array that
            ' ArrayCount sized to Count + 1.
            For i As Integer = 0 To AverageScoreArray.GetUpperBound(0) - 1

                ' The WHERE clause filters on student, term and year but not class. Every
                ' continuousassessment row of that student for the term receives the same value.
                strSQL = "UPDATE continuousassessment SET averagescore =" & DBNum(AverageScoreArray(i, 0)) & " WHERE student_id=" & DBText(AverageScoreArray(i, 1)) & " AND Term=" & _
                DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                ExecuteSQL(strSQL)
            Next


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)

            ' Reader is never assigned in this method, so this check finds nothing to close.
            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies each computed class position and average into the student's tblReportMerge row. It
    ''' has no error handler, so a failing statement raises the exception into btnPrintReport_Click.
    ''' </summary>
    Private Sub UpdatePosition()
        Dim strSQL As String

        ' Stops one short of the upper bound, like the other loops over arrays sized by
        ' ArrayCount.
        For i As Integer = 0 To PositionArray.GetUpperBound(0) - 1
            ' Matches on StudentID alone. It therefore only changes students that CreateMergeTable
            ' has already inserted.
            strSQL = "UPDATE tblReportMerge SET ClassPosition =" & DBText(PositionArray(i, 0)) & ", averagescore=" & DBNum(PositionArray(i, 2)) & _
            " WHERE StudentID=" & DBText(PositionArray(i, 1))

            ExecuteSQL(strSQL)
        Next
    End Sub
    ''' <summary>
    ''' Loads the grade bands into the numbered fields, one table row per slot. On error it reports
    ''' through GeneralError and closes the reader.
    ''' </summary>
    Private Sub GetGradeSystem(ByVal studentclass As String)
        On Error GoTo LabelError
        Dim incrementer As Integer = 1

        ' The query has no ORDER BY, so which band becomes slot 1 depends on the order the server
        ' returns. That order matters for the first-match search in GetRemark and the last-match
        ' search in GetReport.
        Dim strSQL As String = "SELECT * FROM grade"

        Dim GradeSystemReader As SqlDataReader
        GradeSystemReader = CreateReader(strSQL)

        ' Each pass fills exactly one slot, chosen by incrementer. Rows after the twentieth still
        ' advance the counter but match no branch and are dropped.
        While GradeSystemReader.Read

            If incrementer = 1 Then
                grade1 = GradeSystemReader("grade")
                Remark1 = GradeSystemReader("Comment")
                lower1 = GradeSystemReader("lower_range")
                upper1 = GradeSystemReader("upper_range")
            End If

            If incrementer = 2 Then
                grade2 = GradeSystemReader("grade")
                Remark2 = GradeSystemReader("Comment")
                lower2 = GradeSystemReader("lower_range")
                upper2 = GradeSystemReader("upper_range")
            End If

            If incrementer = 3 Then
                Remark3 = GradeSystemReader("Comment")
                grade3 = GradeSystemReader("grade")
                lower3 = GradeSystemReader("lower_range")
                upper3 = GradeSystemReader("upper_range")
            End If

            If incrementer = 4 Then
                grade4 = GradeSystemReader("grade")
                Remark4 = GradeSystemReader("Comment")
                lower4 = GradeSystemReader("lower_range")
                upper4 = GradeSystemReader("upper_range")
            End If

            If incrementer = 5 Then
                grade5 = GradeSystemReader("grade")
                Remark5 = GradeSystemReader("Comment")
                lower5 = GradeSystemReader("lower_range")
                upper5 = GradeSystemReader("upper_range")
            End If

            If incrementer = 6 Then
                grade6 = GradeSystemReader("grade")
                Remark6 = GradeSystemReader("Comment")
                lower6 = GradeSystemReader("lower_range")
                upper6 = GradeSystemReader("upper_range")
            End If

            If incrementer = 7 Then
                grade7 = GradeSystemReader("grade")
                Remark7 = GradeSystemReader("Comment")
                lower7 = GradeSystemReader("lower_range")
                upper7 = GradeSystemReader("upper_range")
            End If

            If incrementer = 8 Then
                grade8 = GradeSystemReader("grade")
                Remark8 = GradeSystemReader("Comment")
                lower8 = GradeSystemReader("lower_range")
                upper8 = GradeSystemReader("upper_range")
            End If

            If incrementer = 9 Then
                grade9 = GradeSystemReader("grade")
                Remark9 = GradeSystemReader("Comment")
                lower9 = GradeSystemReader("lower_range")
                upper9 = GradeSystemReader("upper_range")
            End If

            If incrementer = 10 Then
                grade10 = GradeSystemReader("grade")
                Remark10 = GradeSystemReader("Comment")
                lower10 = GradeSystemReader("lower_range")
                upper10 = GradeSystemReader("upper_range")
            End If

            If incrementer = 11 Then
                grade11 = GradeSystemReader("grade")
                Remark11 = GradeSystemReader("Comment")
                lower11 = GradeSystemReader("lower_range")
                upper11 = GradeSystemReader("upper_range")
            End If

            If incrementer = 12 Then
                grade12 = GradeSystemReader("grade")
                Remark12 = GradeSystemReader("Comment")
                lower12 = GradeSystemReader("lower_range")
                upper12 = GradeSystemReader("upper_range")
            End If

            If incrementer = 13 Then
                grade13 = GradeSystemReader("grade")
                Remark13 = GradeSystemReader("Comment")
                lower13 = GradeSystemReader("lower_range")
                upper13 = GradeSystemReader("upper_range")
            End If

            If incrementer = 14 Then
                grade14 = GradeSystemReader("grade")
                Remark14 = GradeSystemReader("Comment")
                lower14 = GradeSystemReader("lower_range")
                upper14 = GradeSystemReader("upper_range")
            End If

            If incrementer = 15 Then
                grade15 = GradeSystemReader("grade")
                Remark15 = GradeSystemReader("Comment")
                lower15 = GradeSystemReader("lower_range")
                upper15 = GradeSystemReader("upper_range")
            End If

            If incrementer = 16 Then
                grade16 = GradeSystemReader("grade")
                Remark16 = GradeSystemReader("Comment")
                lower16 = GradeSystemReader("lower_range")
                upper16 = GradeSystemReader("upper_range")
            End If

            If incrementer = 17 Then
                grade17 = GradeSystemReader("grade")
                Remark17 = GradeSystemReader("Comment")
                lower17 = GradeSystemReader("lower_range")
                upper17 = GradeSystemReader("upper_range")
            End If

            If incrementer = 18 Then
                grade18 = GradeSystemReader("grade")
                Remark18 = GradeSystemReader("Comment")
                lower18 = GradeSystemReader("lower_range")
                upper18 = GradeSystemReader("upper_range")
            End If

            If incrementer = 19 Then
                grade19 = GradeSystemReader("grade")
                Remark19 = GradeSystemReader("Comment")
                lower19 = GradeSystemReader("lower_range")
                upper19 = GradeSystemReader("upper_range")
            End If

            If incrementer = 20 Then
                grade20 = GradeSystemReader("grade")
                Remark20 = GradeSystemReader("Comment")
                lower20 = GradeSystemReader("lower_range")
                upper20 = GradeSystemReader("upper_range")
            End If

            ' The counter is advanced after the slot is filled, so row 1 goes to slot 1.
            incrementer = incrementer + 1
        End While

        ' Resets the cursor, which ArrayCount and the merge steps switch to a wait cursor.
        Me.Cursor = Cursors.Default

        GradeSystemReader.Close()
        GradeSystemReader = Nothing
        Exit Sub

' Control reaches this label only through On Error. Resume Next keeps the cleanup below from
' raising a second error.
LabelError:
        GeneralError("frmselectReportToPrint.GetGradeSystem", Err.GetException)
        On Error Resume Next
        If Not (GradeSystemReader Is Nothing) Then
            GradeSystemReader.Close()
            GradeSystemReader = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Maps a total to the comment of the first band, in slot order, whose inclusive range contains
    ''' it. With band 1 set to 80 to 100 and band 2 to 70 to 79, a score of 75 fails band 1 and
    ''' returns Remark2.
    ''' </summary>
    Private Function GetRemark(ByVal Score As Decimal) As String
        Dim Remark As String
        Try
            ' A score that sits on a shared boundary takes the earlier slot. This differs from the
            ' grade lookup in GetReport, where the later slot wins.
            If (Score >= lower1 And Score <= upper1) Then
                Remark = Remark1
                Return Remark
            ElseIf (Score >= lower2 And Score <= upper2) Then
                Remark = Remark2
                Return Remark
            ElseIf (Score >= lower3 And Score <= upper3) Then
                Remark = Remark3
                Return Remark
            ElseIf (Score >= lower4 And Score <= upper4) Then
                Remark = Remark4
                Return Remark
            ElseIf (Score >= lower5 And Score <= upper5) Then
                Remark = Remark5
                Return Remark
            ElseIf (Score >= lower6 And Score <= upper6) Then
                Remark = Remark6
                Return Remark
            ElseIf (Score >= lower7 And Score <= upper7) Then
                Remark = Remark7
                Return Remark
            ElseIf (Score >= lower8 And Score <= upper8) Then
                Remark = Remark8
                Return Remark
            ElseIf (Score >= lower9 And Score <= upper9) Then
                Remark = Remark9
                Return Remark
            ElseIf (Score >= lower10 And Score <= upper10) Then
                Remark = Remark10
                Return Remark
            ElseIf (Score >= lower11 And Score <= upper11) Then
                Remark = Remark11
                Return Remark
            ElseIf (Score >= lower12 And Score <= upper12) Then
                Remark = Remark12
                Return Remark
            ElseIf (Score >= lower13 And Score <= upper13) Then
                Remark = Remark13
                Return Remark
            End If
            ' Every matching branch above returns at once, so reaching this If means bands 1 to 13
            ' did not match. The search is therefore still first-match.
            If (Score >= lower14 And Score <= upper14) Then
                Remark = Remark14
                Return Remark
            End If
            If (Score >= lower15 And Score <= upper15) Then
                Remark = Remark15
                Return Remark
            ElseIf (Score >= lower16 And Score <= upper16) Then
                Remark = Remark16
                Return Remark
            ElseIf (Score >= lower17 And Score <= upper17) Then
                Remark = Remark17
                Return Remark
            ElseIf (Score >= lower18 And Score <= upper18) Then
                Remark = Remark18
                Return Remark
            ElseIf (Score >= lower19 And Score <= upper19) Then
                Remark = Remark19
                Return Remark
            ElseIf (Score >= lower20 And Score <= upper20) Then
                Remark = Remark20
                Return Remark
            Else
                Return Remark
            End If
        Catch ex As Exception
            ' Any failure in the comparisons yields an empty string instead of raising.
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Fills cboClass with the classes flagged for display, each as a ListItemData that pairs the
    ''' class name with its ID. It has no error handler, so a query failure propagates into the Load
    ''' handler.
    ''' </summary>
    Private Sub GetClass()

        Dim strSQL As String
        Dim Reader As SqlDataReader


        ' Two class IDs are excluded by number here, on top of the ISSHOW flag.
        strSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ClassID <> 234 AND ISSHOW='Yes' ORDER BY CLASSNAME"

        Reader = CreateReader(strSQL)

        While Reader.Read
            ' Classes named OLD STUDENT or OLD STUDENTS are skipped by name as well. UCase plus
            ' Option Compare Text make this check case-insensitive twice over.
            If UCase(DBGetText(Reader!classname)) <> "OLD STUDENT" AndAlso UCase(DBGetText(Reader!classname)) <> "OLD STUDENTS" Then
                cboClass.Items.Add(New ListItemData(Reader!classname, Reader!classID))
            End If
        End While
        Reader.Close()
        Reader = Nothing

    End Sub
    ''' <summary>
    ''' Fills cboAcademicYear newest first, by descending id, and clears it beforehand so the list
    ''' is rebuilt on each call.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim strSQL As String
        Dim Reader As SqlDataReader
        Try
            Dim lastAcadYear As String
            cboAcademicYear.Items.Clear()

            ' DISTINCT covers the pair of year and id, so one year text can appear in several rows
            ' with different ids.
            strSQL = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"

            Reader = CreateReader(strSQL)

            While Reader.Read
                ' A row is skipped only when its year text equals that of the previous kept row.
                ' Repeats that are adjacent in id order collapse, and for each year the entry with
                ' the highest id is kept. lastAcadYear starts as Nothing, so the first row is
                ' always added.
                If lastAcadYear <> Reader.Item("academicyear").ToString Then
                    cboAcademicYear.Items.Add(New ListItemData(Reader!academicyear, Reader!id))
                    lastAcadYear = Reader.Item("academicyear").ToString
                End If
            End While

            Reader.Close()
            Reader = Nothing


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"

            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs the whole report build in a fixed order and then shows the viewer. Each step reads form
    ''' fields or arrays that earlier steps have set.
    ''' </summary>
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click

        ' The grade bands must be loaded before GetReport and GetElectiveReport, which grade each
        ' row against them.
        GetGradeSystem(cboClass.Text)
        ' Sizes every shared array. Every later step that writes an array depends on this call.
        ArrayCount()
        GetAverageScore()
        ' Uses the sums that GetAverageScore has just placed in AverageScoreArray.
        UpdateAverageScore()
        ' Core rows come first, because GetConduct, GetAttendance and GetPix look students up
        ' through ScoreArray column 10, which GetReport fills.
        GetReport()
        GetElectiveReport()
        GetConduct()
        GetAttendance()
        GetPix()

        ' Ranks students by the averagescore values read from vwStudentCA and fills PositionArray
        ' for UpdatePosition.
        ArrangePositions()

        ' Column 10 of row 0 is the first core row's student ID. When no core row was read, that
        ' cell is still Nothing, which equals String.Empty here, and the old merge data is cleared
        ' instead.
        If ScoreArray(0, 10) <> String.Empty Then
            ' Order matters in this block. CreateMergeTable deletes the table and inserts one row
            ' per student, and the elective and position updates then change only those inserted
            ' rows.
            CreateMergeTable()
            CreateElectiveMergeTable()
            GetCAPercentage()
            UpdatePosition()
        Else
            Dim strSQL As String
            ' Clears the merge table so the viewer does not show results left from an earlier run.
            strSQL = "DELETE FROM tblReportMerge"
            ExecuteSQL(strSQL)
        End If


        ' The viewer is told which report to show through its Tag string. ShowDialog blocks until
        ' it closes, and then this form closes too.
        ReportBuiltinViewer.Tag = "AllStudentTerminalReport"
        ReportBuiltinViewer.ShowDialog()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Loads percentage1 and percentage2 for the id in PercentageUsed into the two labels and into
    ''' General.Percentage1 and General.Percentage2.
    ''' </summary>
    Private Sub GetCAPercentage()
        On Error GoTo LabelError
        ' PercentageUsed is set by GetReport and GetElectiveReport, so this must run after them.
        ' With no subject rows it stays 0.
        Dim strSQL As String = "SELECT * FROM percentage WHERE percentage_id=" & DBText(PercentageUsed)

        Dim PercentageReader As SqlDataReader
        PercentageReader = CreateReader(strSQL)

        ' When several rows match, each one overwrites the labels and General values, and the last
        ' row read wins.
        While PercentageReader.Read

            lblPercentage1.Text = DBGetText(PercentageReader!percentage1)
            lblPercentage2.Text = DBGetText(PercentageReader!percentage2)
            ' CInt raises if the stored text is not numeric. On Error sends that case to
            ' LabelError, and the labels may already have been set by then.
            General.Percentage1 = CInt(DBGetText(PercentageReader!percentage1))
            General.Percentage2 = CInt(DBGetText(PercentageReader!percentage2))

        End While

        PercentageReader.Close()
        PercentageReader = Nothing
        Exit Sub

LabelError:
        GeneralError("EnterCA.GetCAPercentage", Err.GetException)
        On Error Resume Next
        If Not (PercentageReader Is Nothing) Then
            PercentageReader.Close()
            PercentageReader = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Copies each student's attendance and out-of figures into ScoreArray columns 12 and 13 for
    ''' the chosen term and year.
    ''' </summary>
    Private Sub GetAttendance()
        Dim strSQL As String
        Dim Reader As SqlDataReader

        Try
            ' The loop runs once per subject row, not once per student. A student with eight core
            ' subjects is looked up eight times, and all eight of their rows get the figures.
            For i As Integer = 0 To ScoreArray.GetUpperBound(0) - 1

                strSQL = "SELECT attendance,outof FROM attendance WHERE indexno=" & DBText(ScoreArray(i, 10)) & " AND Term=" & _
                DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                Reader = CreateReader(strSQL)

                ' When no attendance record exists, the columns keep the empty strings GetReport
                ' put there. With several records, the last one read wins.
                While Reader.Read
                    ScoreArray(i, 12) = DBGetInteger(Reader!attendance)
                    ScoreArray(i, 13) = DBGetInteger(Reader!outof)
                End While

                ' One reader is opened and closed for each array row, so only one is open at a
                ' time.
                Reader.Close()
                Reader = Nothing
            Next


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)

            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Copies each student's Image value from the Student table into ScoreArray column 18.
    ''' CreateMergeTable later binds it as the photo parameter.
    ''' </summary>
    Private Sub GetPix()
        Dim strSQL As String
        Dim Reader As SqlDataReader

        Try
            For i As Integer = 0 To ScoreArray.GetUpperBound(0) - 1

                strSQL = "SELECT Image FROM Student WHERE Student_id=" & DBText(ScoreArray(i, 10))
                Reader = CreateReader(strSQL)

                While Reader.Read
                    ' The raw field value is stored as it is, including DBNull when no image is
                    ' set.
                    ScoreArray(i, 18) = Reader.Item("Image")
                End While

                Reader.Close()
                Reader = Nothing


            Next


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)

            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Copies conduct, interest, both remarks, ClassPosition, TotalAverage, attitude and
    ''' housemaster from tblConduct into each of the student's subject rows.
    ''' </summary>
    Private Sub GetConduct()
        Dim strSQL As String
        Dim Reader As SqlDataReader

        Try
            ' Like GetAttendance, this repeats the lookup once per subject row. CreateMergeTable
            ' reads conduct values from the student's first row and attitude and housemaster from
            ' every row.
            For i As Integer = 0 To ScoreArray.GetUpperBound(0) - 1

                strSQL = "SELECT * FROM tblConduct WHERE indexno=" & DBText(ScoreArray(i, 10)) & " AND Term=" & _
                DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)

                Reader = CreateReader(strSQL)

                While Reader.Read
                    ' These overwrite the placeholders that GetReport set. Columns 19, 20, 23 and
                    ' 24 are filled only here.
                    ScoreArray(i, 14) = DBGetText(Reader!conduct)
                    ScoreArray(i, 15) = DBGetText(Reader!interest)
                    ScoreArray(i, 16) = DBGetText(Reader!RemarkTeacher)
                    ScoreArray(i, 17) = DBGetText(Reader!remarkheadmaster)
                    ScoreArray(i, 19) = DBGetText(Reader!ClassPosition)
                    ScoreArray(i, 20) = DBGetText(Reader!TotalAverage)
                    ScoreArray(i, 23) = DBGetText(Reader!attitude)
                    ScoreArray(i, 24) = DBGetText(Reader!housemaster)
                End While

                Reader.Close()
                Reader = Nothing

            Next


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)

            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the chosen class's core subject results, including rows whose subjecttype is null,
    ''' grades each one, and writes one ScoreArray row per subject.
    ''' </summary>
    Private Sub GetReport()
        Dim strSQL As String
        Dim Reader As SqlDataReader

        Dim strOverallTotal As String
        Dim decOverallTotalMark As Decimal
        Dim objOverallTotalMark As Object
        Dim intRow As Integer
        Dim Incrementer1 As Integer = 1
        Dim Incrementer2 As Integer = 1

        Dim DecOverallTotalscore
        Dim DecOverallTotalpercentage
        Try

            ' Ordering by Student_ID first keeps each student's subjects in consecutive rows.
            ' CreateMergeTable depends on this to tell when a new student begins.
            strSQL = "SELECT SubjectName,Totalclassscorepercentage,endoftermscorepercentage,overalltotalpercentage," & _
           "Program, positions,remark,category,ClassName,FirstName,MiddleNames,LastName,Student_ID,FullName,House,Programme,classposition FROM vwStudentCA WHERE Class = " & DBCombo(cboClass) & _
            " AND (subjecttype = 'Core' OR subjecttype is null) AND academicyear = " & DBText(cboAcademicYear.Text) & " AND term = " & DBText(cboTerm.Text) & " order by Student_ID,Category ASC"

            Reader = CreateReader(strSQL)
            While Reader.Read


                ' A null overall percentage is treated as 0 for the test below.
                decOverallTotalMark = IIf(Reader!overalltotalpercentage IsNot DBNull.Value, Reader!overalltotalpercentage, 0)

                If decOverallTotalMark <> 0 Then
                    ' A non-zero total is recomputed from its parts as the end-of-term score plus
                    ' the rounded class score, then passed through CInt. For example, 42.3 +
                    ' Round(27.6) = 42.3 + 28 = 70.3, and CInt gives 70. A zero total is kept at
                    ' 0.
                    decOverallTotalMark = CInt(DBGetDecimal(Reader!endoftermscorepercentage) + Math.Round(DBGetDecimal(Reader!totalclassscorepercentage)))

                End If

                ' Only rows whose overall percentage is not null get a grade. Rows where it is
                ' null get an empty grade.
                If Reader!overalltotalpercentage IsNot DBNull.Value Then

                    ' These are separate Ifs, so every band is tested and the last matching slot
                    ' wins. With bands 60 to 70 and 70 to 80, a mark of 70 gets the grade of
                    ' whichever band has the higher slot.
                    If decOverallTotalMark >= lower1 And decOverallTotalMark <= upper1 Then
                        strOverallTotal = grade1
                    End If
                    If decOverallTotalMark >= lower2 And decOverallTotalMark <= upper2 Then
                        strOverallTotal = grade2
                    End If
                    If decOverallTotalMark >= lower3 And decOverallTotalMark <= upper3 Then
                        strOverallTotal = grade3
                    End If
                    If decOverallTotalMark >= lower4 And decOverallTotalMark <= upper4 Then
                        strOverallTotal = grade4
                    End If
                    If decOverallTotalMark >= lower5 And decOverallTotalMark <= upper5 Then
                        strOverallTotal = grade5
                    End If
                    If decOverallTotalMark >= lower6 And decOverallTotalMark <= upper6 Then
                        strOverallTotal = grade6
                    End If
                    If decOverallTotalMark >= lower7 And decOverallTotalMark <= upper7 Then
                        strOverallTotal = grade7
                    End If
                    If decOverallTotalMark >= lower8 And decOverallTotalMark <= upper8 Then
                        strOverallTotal = grade8
                    End If
                    If decOverallTotalMark >= lower9 And decOverallTotalMark <= upper9 Then
                        strOverallTotal = grade9
                    End If
                    If decOverallTotalMark >= lower10 And decOverallTotalMark <= upper10 Then
                        strOverallTotal = grade10
                    End If
                    If decOverallTotalMark >= lower11 And decOverallTotalMark <= upper11 Then
                        strOverallTotal = grade11
                    End If
                    If decOverallTotalMark >= lower12 And decOverallTotalMark <= upper12 Then
                        strOverallTotal = grade12
                    End If
                    If decOverallTotalMark >= lower13 And decOverallTotalMark <= upper13 Then
                        strOverallTotal = grade13
                    End If
                    If decOverallTotalMark >= lower14 And decOverallTotalMark <= upper14 Then
                        strOverallTotal = grade14
                    End If
                    If decOverallTotalMark >= lower15 And decOverallTotalMark <= upper15 Then
                        strOverallTotal = grade15
                    End If
                    If decOverallTotalMark >= lower16 And decOverallTotalMark <= upper16 Then
                        strOverallTotal = grade16
                    End If
                    If decOverallTotalMark >= lower17 And decOverallTotalMark <= upper17 Then
                        strOverallTotal = grade17
                    End If
                    If decOverallTotalMark >= lower18 And decOverallTotalMark <= upper18 Then
                        strOverallTotal = grade18
                    End If
                    If decOverallTotalMark >= lower19 And decOverallTotalMark <= upper19 Then
                        strOverallTotal = grade19
                    End If
                    If decOverallTotalMark >= lower20 And decOverallTotalMark <= upper20 Then
                        strOverallTotal = grade20
                    End If

                Else
                    strOverallTotal = ""
                End If

                If Reader!totalclassscorepercentage IsNot DBNull.Value Then
                    DecOverallTotalscore = ""
                Else
                    DecOverallTotalscore = DBGetDecimal(Reader!totalclassscorepercentage)
                End If
                If Reader!endoftermscorepercentage IsNot DBNull.Value Then
                    DecOverallTotalpercentage = ""
                Else
                    DecOverallTotalpercentage = DBGetDecimal(Reader!endoftermscorepercentage)
                End If

                ' These four tests build the displayed total. When both parts are present it is
                ' their sum, and when only one is present its text is used. For example, class
                ' score 28 and end-of-term 45.5 give 73.5.
                If Reader!totalclassscorepercentage IsNot DBNull.Value And DBGetText(Reader!endoftermscorepercentage) Is Nothing Then
                    objOverallTotalMark = ""
                End If
                If Reader!totalclassscorepercentage Is DBNull.Value And DBGetText(Reader!endoftermscorepercentage) IsNot DBNull.Value Then
                    objOverallTotalMark = DBGetText(Reader!endoftermscorepercentage)
                End If
                If DBGetText(Reader!totalclassscorepercentage) IsNot DBNull.Value And DBGetText(Reader!endoftermscorepercentage) Is DBNull.Value Then
                    objOverallTotalMark = DBGetText(Reader!totalclassscorepercentage)
                End If
                If DBGetText(Reader!totalclassscorepercentage) IsNot DBNull.Value And DBGetText(Reader!endoftermscorepercentage) IsNot DBNull.Value Then
                    objOverallTotalMark = DBGetDecimal(Reader!totalclassscorepercentage) + DBGetDecimal(Reader!endoftermscorepercentage)
                End If


                ScoreArray(intRow, 0) = DBGetText(Reader!SubjectName)
                ' The class score is shown through GetNumberDisplay, so a whole value like 28.00
                ' is shown as 28. A null score is shown as an empty string.
                ScoreArray(intRow, 1) = IIf(Reader!totalclassscorepercentage IsNot DBNull.Value, GetNumberDisplay(DBGetText(Reader!totalclassscorepercentage)), "")
                ScoreArray(intRow, 2) = IIf(Reader!endoftermscorepercentage IsNot DBNull.Value, GetNumberDisplay(DBGetText(Reader!endoftermscorepercentage)), "")
                ' The format "0.##" keeps at most two decimals and drops trailing zeros, so 73.50
                ' becomes 73.5. A value that is already text passes through unchanged.
                ScoreArray(intRow, 3) = String.Format("{0:0.##}", objOverallTotalMark)

                ' The grade column is empty when no band matched or the overall percentage was
                ' null.
                ScoreArray(intRow, 4) = IIf(strOverallTotal = String.Empty, "", strOverallTotal)
                ScoreArray(intRow, 5) = DBGetText(Reader!positions)
                ' The remark is looked up from the formatted total in column 3, which is converted
                ' back to Decimal for GetRemark.
                ScoreArray(intRow, 6) = GetRemark(ScoreArray(intRow, 3))
                ScoreArray(intRow, 7) = DBGetText(Reader!FirstName)
                ScoreArray(intRow, 8) = DBGetText(Reader!MiddleNames)
                ScoreArray(intRow, 9) = DBGetText(Reader!LastName)
                ScoreArray(intRow, 10) = DBGetText(Reader!Student_ID)
                ScoreArray(intRow, 11) = DBGetText(Reader!Program)
                ' Columns 12 to 17 start empty. The attendance and conduct lookups fill them
                ' later, matched by the Student_ID in column 10.
                ScoreArray(intRow, 12) = "" 'attendance
                ScoreArray(intRow, 13) = "" 'outof
                ScoreArray(intRow, 14) = "" 'conduct
                ScoreArray(intRow, 15) = "" 'interest
                ScoreArray(intRow, 16) = "" 'teacher's remark
                ScoreArray(intRow, 17) = "" 'Headmaster's remark
                ScoreArray(intRow, 21) = DBGetText(Reader!FullName)
                ScoreArray(intRow, 25) = DBGetText(Reader!House)
                ScoreArray(intRow, 26) = DBGetText(Reader!Programme)
                ScoreArray(intRow, 27) = DBGetText(Reader!classposition)

                ' intRow starts at 0 and rises by one per row read. It is never checked against
                ' the array size, so ArrayCount's count must cover every core row.
                intRow = intRow + 1
                ' Resets the total so that a row where none of the four tests fire shows an empty
                ' total, not the previous row's value.
                objOverallTotalMark = ""
                ' Overwritten on every row, so the last row read decides which percentage setting
                ' GetCAPercentage loads.
                PercentageUsed = IIf(Reader!Program IsNot DBNull.Value, DBGetDecimal(Reader!Program), "5")

            End While

            Me.Cursor = Cursors.Default

            Reader.Close()
            Reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)

            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reads the chosen class's elective results into ElectiveScoreArray, using the same grading
    ''' and total rules as GetReport. Its row counter starts again at 0, independent of the core
    ''' rows.
    ''' </summary>
    Private Sub GetElectiveReport()
        Dim strSQL As String
        Dim Reader As SqlDataReader

        Dim strOverallTotal As String
        Dim decOverallTotalMark As Decimal
        Dim objOverallTotalMark As Object
        Dim intRow As Integer
        Dim Incrementer1 As Integer = 1
        Dim Incrementer2 As Integer = 1

        Dim DecOverallTotalscore
        Dim DecOverallTotalpercentage
        Try

            ' Only rows marked Elective are read. Core and null-type rows went to GetReport, so
            ' each subject row reaches exactly one of the two arrays.
            strSQL = "SELECT SubjectName,Totalclassscorepercentage,endoftermscorepercentage,overalltotalpercentage," & _
           "Program, positions,remark,category,ClassName,FirstName,MiddleNames,LastName,Student_ID,FullName,House,Programme,classposition FROM vwStudentCA WHERE Class = " & DBCombo(cboClass) & _
            " AND subjecttype = 'Elective' AND academicyear = " & DBText(cboAcademicYear.Text) & " AND term = " & DBText(cboTerm.Text) & " order by Student_ID,Category ASC"

            Reader = CreateReader(strSQL)
            While Reader.Read


                ' The grading, the total and the remark below follow the same steps and example as
                ' in GetReport.
                decOverallTotalMark = IIf(Reader!overalltotalpercentage IsNot DBNull.Value, Reader!overalltotalpercentage, 0)

                If decOverallTotalMark <> 0 Then
                    decOverallTotalMark = CInt(DBGetDecimal(Reader!endoftermscorepercentage) + Math.Round(DBGetDecimal(Reader!totalclassscorepercentage)))

                End If

                If Reader!overalltotalpercentage IsNot DBNull.Value Then

                    If decOverallTotalMark >= lower1 And decOverallTotalMark <= upper1 Then
                        strOverallTotal = grade1
                    End If
                    If decOverallTotalMark >= lower2 And decOverallTotalMark <= upper2 Then
                        strOverallTotal = grade2
                    End If
                    If decOverallTotalMark >= lower3 And decOverallTotalMark <= upper3 Then
                        strOverallTotal = grade3
                    End If
                    If decOverallTotalMark >= lower4 And decOverallTotalMark <= upper4 Then
                        strOverallTotal = grade4
                    End If
                    If decOverallTotalMark >= lower5 And decOverallTotalMark <= upper5 Then
                        strOverallTotal = grade5
                    End If
                    If decOverallTotalMark >= lower6 And decOverallTotalMark <= upper6 Then
                        strOverallTotal = grade6
                    End If
                    If decOverallTotalMark >= lower7 And decOverallTotalMark <= upper7 Then
                        strOverallTotal = grade7
                    End If
                    If decOverallTotalMark >= lower8 And decOverallTotalMark <= upper8 Then
                        strOverallTotal = grade8
                    End If
                    If decOverallTotalMark >= lower9 And decOverallTotalMark <= upper9 Then
                        strOverallTotal = grade9
                    End If
                    If decOverallTotalMark >= lower10 And decOverallTotalMark <= upper10 Then
                        strOverallTotal = grade10
                    End If
                    If decOverallTotalMark >= lower11 And decOverallTotalMark <= upper11 Then
                        strOverallTotal = grade11
                    End If
                    If decOverallTotalMark >= lower12 And decOverallTotalMark <= upper12 Then
                        strOverallTotal = grade12
                    End If
                    If decOverallTotalMark >= lower13 And decOverallTotalMark <= upper13 Then
                        strOverallTotal = grade13
                    End If
                    If decOverallTotalMark >= lower14 And decOverallTotalMark <= upper14 Then
                        strOverallTotal = grade14
                    End If
                    If decOverallTotalMark >= lower15 And decOverallTotalMark <= upper15 Then
                        strOverallTotal = grade15
                    End If
                    If decOverallTotalMark >= lower16 And decOverallTotalMark <= upper16 Then
                        strOverallTotal = grade16
                    End If
                    If decOverallTotalMark >= lower17 And decOverallTotalMark <= upper17 Then
                        strOverallTotal = grade17
                    End If
                    If decOverallTotalMark >= lower18 And decOverallTotalMark <= upper18 Then
                        strOverallTotal = grade18
                    End If
                    If decOverallTotalMark >= lower19 And decOverallTotalMark <= upper19 Then
                        strOverallTotal = grade19
                    End If
                    If decOverallTotalMark >= lower20 And decOverallTotalMark <= upper20 Then
                        strOverallTotal = grade20
                    End If

                Else
                    strOverallTotal = ""
                End If

                If Reader!totalclassscorepercentage IsNot DBNull.Value Then
                    DecOverallTotalscore = ""
                Else
                    DecOverallTotalscore = DBGetDecimal(Reader!totalclassscorepercentage)
                End If
                If Reader!endoftermscorepercentage IsNot DBNull.Value Then
                    DecOverallTotalpercentage = ""
                Else
                    DecOverallTotalpercentage = DBGetDecimal(Reader!endoftermscorepercentage)
                End If

                If Reader!totalclassscorepercentage IsNot DBNull.Value And DBGetText(Reader!endoftermscorepercentage) Is Nothing Then
                    objOverallTotalMark = ""
                End If
                If Reader!totalclassscorepercentage Is DBNull.Value And DBGetText(Reader!endoftermscorepercentage) IsNot DBNull.Value Then
                    objOverallTotalMark = DBGetText(Reader!endoftermscorepercentage)
                End If
                If DBGetText(Reader!totalclassscorepercentage) IsNot DBNull.Value And DBGetText(Reader!endoftermscorepercentage) Is DBNull.Value Then
                    objOverallTotalMark = DBGetText(Reader!totalclassscorepercentage)
                End If
                If DBGetText(Reader!totalclassscorepercentage) IsNot DBNull.Value And DBGetText(Reader!endoftermscorepercentage) IsNot DBNull.Value Then
                    objOverallTotalMark = DBGetDecimal(Reader!totalclassscorepercentage) + DBGetDecimal(Reader!endoftermscorepercentage)
                End If


                ' Only the subject, score, name, ID and house columns matter for electives.
                ' CreateElectiveMergeTable never reads the attendance or conduct columns of this
                ' array.
                ElectiveScoreArray(intRow, 0) = DBGetText(Reader!SubjectName)
                ElectiveScoreArray(intRow, 1) = IIf(Reader!totalclassscorepercentage IsNot DBNull.Value, GetNumberDisplay(DBGetText(Reader!totalclassscorepercentage)), "")
                ElectiveScoreArray(intRow, 2) = IIf(Reader!endoftermscorepercentage IsNot DBNull.Value, GetNumberDisplay(DBGetText(Reader!endoftermscorepercentage)), "")
                ElectiveScoreArray(intRow, 3) = String.Format("{0:0.##}", objOverallTotalMark)

                ElectiveScoreArray(intRow, 4) = IIf(strOverallTotal = String.Empty, "", strOverallTotal)
                ElectiveScoreArray(intRow, 5) = DBGetText(Reader!positions)
                ElectiveScoreArray(intRow, 6) = GetRemark(ElectiveScoreArray(intRow, 3))
                ElectiveScoreArray(intRow, 7) = DBGetText(Reader!FirstName)
                ElectiveScoreArray(intRow, 8) = DBGetText(Reader!MiddleNames)
                ElectiveScoreArray(intRow, 9) = DBGetText(Reader!LastName)
                ElectiveScoreArray(intRow, 10) = DBGetText(Reader!Student_ID)
                ElectiveScoreArray(intRow, 11) = DBGetText(Reader!Program)
                ElectiveScoreArray(intRow, 12) = "" 'attendance
                ElectiveScoreArray(intRow, 13) = "" 'outof
                ElectiveScoreArray(intRow, 14) = "" 'conduct
                ElectiveScoreArray(intRow, 15) = "" 'interest
                ElectiveScoreArray(intRow, 16) = "" 'teacher's remark
                ElectiveScoreArray(intRow, 17) = "" 'Headmaster's remark
                ElectiveScoreArray(intRow, 21) = DBGetText(Reader!FullName)
                ElectiveScoreArray(intRow, 25) = DBGetText(Reader!House)
                ElectiveScoreArray(intRow, 26) = DBGetText(Reader!Programme)
                ElectiveScoreArray(intRow, 27) = DBGetText(Reader!classposition)

                intRow = intRow + 1
                objOverallTotalMark = ""
                ' When there are elective rows, this runs after GetReport, so the last elective
                ' row read decides PercentageUsed.
                PercentageUsed = IIf(Reader!Program IsNot DBNull.Value, DBGetDecimal(Reader!Program), "5")

            End While

            Me.Cursor = Cursors.Default

            Reader.Close()
            Reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)

            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shortens a two-decimal score text when its decimals are zero. It works by position, so it
    ''' expects the form d.dd, dd.dd or 100.00.
    ''' </summary>
    Private Function GetNumberDisplay(ByVal value As String) As String
        Dim Score As String
        Dim firstvalue As String
        Dim lastvalue As String
        Try
            ' An empty input skips everything and falls out of the function, which then returns
            ' Nothing.
            If value <> String.Empty Then


                ' The string is compared as a number. From 10 upward the digits after the point
                ' start at index 3, and below 10 they start at index 2. For "28.50" the tail is
                ' "50", and for "7.00" it is "00".
                If value >= 10 Then
                    lastvalue = value.Substring(3)
                Else
                    lastvalue = value.Substring(2)
                End If

                ' A non-zero tail keeps the whole text, so "28.50" stays "28.50".
                If lastvalue > 0 Then
                    firstvalue = value
                Else

                    ' For "100.00" the tail taken from index 3 is ".00", which is 0. This branch
                    ' then keeps the three digits "100".
                    If value = 100 Then
                        firstvalue = value.Substring(0, 3)
                    Else
                        ' Otherwise the integer part is cut by length, so "28.00" becomes "28" and
                        ' "7.00" becomes "7".
                        If value >= 10 Then
                            firstvalue = value.Substring(0, 2)
                        Else
                            firstvalue = value.Substring(0, 1)
                        End If
                    End If

                End If
                Score = firstvalue
                Return Score
            End If
        Catch ex As Exception
            ' A text that is too short or not numeric lands here and yields an empty string after
            ' logging.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Counts every subject row of the chosen class, term and year and resizes all four shared
    ''' arrays to that many rows plus one.
    ''' </summary>
    Private Sub ArrayCount()
        Dim strSQL As String
        Dim Counter As SqlDataReader
        Try
            Dim Count As Short
            Me.Cursor = Cursors.WaitCursor

            ' The count has no subjecttype filter, so it covers core and elective rows together.
            ' Every array is sized for the larger total, which leaves room for either split.
            strSQL = "SELECT Count(*) As IntCounter FROM vwStudentCA WHERE Class = " & _
            DBCombo(cboClass) & " AND academicyear = " & _
            DBText(cboAcademicYear.Text) & " AND term = " & DBText(cboTerm.Text)


            Counter = CreateReader(strSQL)

            While Counter.Read
                ' CShort raises above 32767, which the Catch below handles. In that case the
                ' arrays keep their previous size.
                Count = CShort(Counter!IntCounter.ToString)
            End While

            Counter.Close()
            Counter = Nothing
            ' ReDim without Preserve discards earlier contents. A count of 360, for example 40
            ' students with 9 subjects each, gives rows 0 to 360.
            ReDim ScoreArray(Count, 27)
            ReDim ElectiveScoreArray(Count, 27)
            ReDim AverageScoreArray(Count, 1)
            ReDim PositionArray(Count, 2)

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)

        End Try
    End Sub

    ''' <summary>
    ''' Returns the class's no_on_roll figure. The result is 0 when no row is found or the query
    ''' fails.
    ''' </summary>
    Private Function GetClassSize() As Integer
        Dim strSQL As String
        Dim classsize As String
        Try
            strSQL = "SELECT no_on_roll FROM Class WHERE ClassID = " & DBCombo(cboClass)
            Dim reader As SqlDataReader
            reader = CreateReader(strSQL)

            While reader.Read
                ' The integer is kept in a string variable and converted back to Integer on
                ' return. When several rows match, the last one wins.
                classsize = DBGetInteger(reader!no_on_roll)
            End While
            reader.Close()
            reader = Nothing

            Return (classsize)

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds tblReportMerge from ScoreArray with one row per student. A student's first subject
    ''' fills slot 1, and each later subject fills the next numbered slot up to 15. The Boolean
    ''' result is not used by btnPrintReport_Click.
    ''' </summary>
    Private Function CreateMergeTable() As Boolean
        Dim strSQL As String
        Dim conString As String = My.Settings.DBConnection
        Dim strOldIndexNo As String
        Dim intIndexNo As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The whole table is emptied first, so rows from any earlier class or term are removed
            ' before inserting.
            strSQL = "DELETE FROM tblReportMerge"
            ExecuteSQL(strSQL)

            ' Seeds the last-seen ID with row 1's raw ID. Later assignments store the DBText form
            ' of the ID.
            strOldIndexNo = ScoreArray(1, 10)
            ' Runs to the last index. That row, and any row GetReport did not fill, still holds
            ' Nothing and is skipped by the subject check below.
            For i As Integer = 0 To ScoreArray.GetUpperBound(0)


                ' An unfilled cell is Nothing, which compares equal to vbNullString, so empty
                ' array rows produce no SQL.
                If ScoreArray(i, 0) <> vbNullString Then
                    ' A row starts a new student when the DBText form of its ID differs from the
                    ' stored one. Because GetReport groups rows by Student_ID, each student
                    ' triggers this once.
                    If DBText(ScoreArray(i, 10)) <> strOldIndexNo Then


                        ' The insert carries the first subject in slot 1 along with the
                        ' per-student fields: names, term, year, class, class size, attendance,
                        ' conduct and remarks. AverageScore takes TotalAverage from column 20,
                        ' which UpdatePosition later replaces.
                        strSQL = "INSERT INTO tblReportMerge" & _
            "(subjectname1,Totalclassscorepercentage1," & _
            "endoftermscorepercentage1,overalltotalpercentage1,Grade1," & _
            "positions1,remark1,FirstName, MiddleName, LastName," & _
            "StudentID,Term,AcademicYear,ClassName,ClassSize,Attendance,OutOf,Conduct,Interest,TeacherRemarks,HeadMasterRemarks,AverageScore,housemaster,attitude,house,programme,classposition,noonroll1) VALUES (" & _
            DBText(ScoreArray(i, 0)) & "," & _
            DBText(ScoreArray(i, 1)) & "," & _
            DBText(ScoreArray(i, 2)) & "," & _
            DBText(ScoreArray(i, 3)) & "," & _
            DBText(ScoreArray(i, 4)) & "," & _
            DBText(ScoreArray(i, 5)) & "," & _
            DBText(ScoreArray(i, 6)) & "," & _
            DBText(ScoreArray(i, 7)) & "," & _
            DBText(ScoreArray(i, 8)) & "," & _
            DBText(ScoreArray(i, 9)) & "," & _
            DBText(ScoreArray(i, 10)) & "," & _
            DBText(cboTerm.Text) & "," & _
            DBText(cboAcademicYear.Text) & "," & _
            DBText(cboClass.Text) & "," & _
            DBText(GetClassSize()) & "," & _
            DBText(ScoreArray(i, 12)) & "," & _
            DBText(ScoreArray(i, 13)) & "," & _
            DBText(ScoreArray(i, 14)) & "," & _
            DBText(ScoreArray(i, 15)) & "," & _
            DBText(ScoreArray(i, 16)) & "," & _
            DBText(ScoreArray(i, 17)) & "," & _
            DBText(ScoreArray(i, 20)) & "," & _
            DBText(ScoreArray(i, 24)) & "," & _
            DBText(ScoreArray(i, 23)) & "," & _
            DBText(ScoreArray(i, 25)) & "," & _
            DBText(ScoreArray(i, 26)) & "," & _
             DBText(ScoreArray(i, 27)) & "," & _
             DBText(ScoreArray(i, 21)) & ")"

                        ExecuteSQLReturn(strSQL)

                        ' The photo is written by a separate parameterised UPDATE on its own
                        ' connection, made from the DBConnection setting. The Using block disposes
                        ' that connection even if the command fails.
                        Using conn As New SqlClient.SqlConnection(conString)
                        Dim cmd As New SqlClient.SqlCommand("UPDATE tblReportMerge SET Pix=@image WHERE StudentID=" & _
                        DBText(ScoreArray(i, 10)), conn)
                        ' The image bytes from ScoreArray column 18 are bound as VarBinary instead
                        ' of being concatenated into the statement text.
                        Dim param As New SqlClient.SqlParameter("@Image", SqlDbType.VarBinary)
                        param.Value = ScoreArray(i, 18)

                        cmd.Parameters.Add(param)
                        conn.Open()
                        cmd.ExecuteNonQuery()
                        conn.Close()
                        End Using

                        strOldIndexNo = DBText(ScoreArray(i, 10))
                        ' The counter is set to 0 here and raised to 1 at the end of this same
                        ' pass. The student's second subject therefore takes the intIndexNo = 1
                        ' branch, which is slot 2.
                        intIndexNo = 0
                    End If

                    ' Branch k writes slot k + 1. For a student with subjects A, B and C, A is
                    ' inserted in slot 1, B updates slot 2 and C updates slot 3.
                    If intIndexNo = 1 Then

                        ' Each update also rewrites the per-student fields attitude, housemaster,
                        ' house, programme and classposition. The values from the student's latest
                        ' subject row are the ones that remain.
                        strSQL = "UPDATE tblReportMerge SET subjectname2 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage2 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage2 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage2 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade2 =" & DBText(ScoreArray(i, 4)) & _
                        ",positions2 =" & DBText(ScoreArray(i, 5)) & _
                        ",noonroll2 =" & DBText(ScoreArray(i, 21)) & _
                        ",attitude=" & DBText(ScoreArray(i, 23)) & _
                        ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                        ",house=" & DBText(ScoreArray(i, 25)) & _
                        ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                        ",remark2 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))
                    End If

                    If intIndexNo = 2 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname3 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage3 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage3 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage3 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade3 =" & DBText(ScoreArray(i, 4)) & _
                        ",positions3 =" & DBText(ScoreArray(i, 5)) & _
                        ",noonroll3 =" & DBText(ScoreArray(i, 21)) & _
                         ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                         ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                         ",classposition=" & DBText(ScoreArray(i, 27)) & _
                         ",remark3 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))
                    End If

                    If intIndexNo = 3 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname4 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage4 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage4 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage4 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade4 =" & DBText(ScoreArray(i, 4)) & _
                        ",positions4 =" & DBText(ScoreArray(i, 5)) & _
                                                ",noonroll4 =" & DBText(ScoreArray(i, 21)) & _
                         ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                         ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",remark4 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 4 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname5 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage5 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage5 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage5 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade5 =" & DBText(ScoreArray(i, 4)) & _
                        ",positions5 =" & DBText(ScoreArray(i, 5)) & _
                          ",noonroll5 =" & DBText(ScoreArray(i, 21)) & _
                         ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                         ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                        ",remark5 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 5 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname6 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage6 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage6 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage6 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade6 =" & DBText(ScoreArray(i, 4)) & _
                        ",positions6 =" & DBText(ScoreArray(i, 5)) & _
                                          ",noonroll6 =" & DBText(ScoreArray(i, 21)) & _
                         ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                        ",remark6 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 6 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname7 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage7 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage7 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage7 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade7 =" & DBText(ScoreArray(i, 4)) & _
                        ",positions7 =" & DBText(ScoreArray(i, 5)) & _
                                          ",noonroll7 =" & DBText(ScoreArray(i, 21)) & _
                         ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                        ",remark7 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 7 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname8 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage8 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage8 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage8 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade8 =" & DBText(ScoreArray(i, 4)) & _
                        ",positions8 =" & DBText(ScoreArray(i, 5)) & _
                                          ",noonroll8 =" & DBText(ScoreArray(i, 21)) & _
                         ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                        ",remark8 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 8 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname9 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage9 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage9 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage9 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade9 =" & DBText(ScoreArray(i, 4)) & _
                      ",positions9 =" & DBText(ScoreArray(i, 5)) & _
                       ",noonroll9 =" & DBText(ScoreArray(i, 21)) & _
                         ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                        ",remark9 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 9 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname10 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage10 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage10 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage10 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade10 =" & DBText(ScoreArray(i, 4)) & _
                        ",positions10 =" & DBText(ScoreArray(i, 5)) & _
                        ",noonroll10 =" & DBText(ScoreArray(i, 21)) & _
                         ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                        ",remark10 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 10 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname11 =" & DBText(ScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage11 =" & DBText(ScoreArray(i, 1)) & _
                        ",endoftermscorepercentage11 =" & DBText(ScoreArray(i, 2)) & _
                        ",overalltotalpercentage11 =" & DBText(ScoreArray(i, 3)) & _
                        ",Grade11 =" & DBText(ScoreArray(i, 4)) & _
                         ",positions11 =" & DBText(ScoreArray(i, 5)) & _
                          ",noonroll11 =" & DBText(ScoreArray(i, 21)) & _
                           ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                        ",remark11 =" & DBText(ScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 11 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname12 =" & DBText(ScoreArray(i, 0)) & _
                          ",Totalclassscorepercentage12 =" & DBText(ScoreArray(i, 1)) & _
                          ",endoftermscorepercentage12 =" & DBText(ScoreArray(i, 2)) & _
                          ",overalltotalpercentage12 =" & DBText(ScoreArray(i, 3)) & _
                          ",Grade12 =" & DBText(ScoreArray(i, 4)) & _
                          ",positions12 =" & DBText(ScoreArray(i, 5)) & _
                           ",noonroll12 =" & DBText(ScoreArray(i, 21)) & _
                            ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                          ",remark12 =" & DBText(ScoreArray(i, 6)) & _
                          " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 12 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname13 =" & DBText(ScoreArray(i, 0)) & _
                          ",Totalclassscorepercentage13 =" & DBText(ScoreArray(i, 1)) & _
                          ",endoftermscorepercentage13 =" & DBText(ScoreArray(i, 2)) & _
                          ",overalltotalpercentage13 =" & DBText(ScoreArray(i, 3)) & _
                          ",Grade13 =" & DBText(ScoreArray(i, 4)) & _
                          ",positions13 =" & DBText(ScoreArray(i, 5)) & _
                           ",noonroll13 =" & DBText(ScoreArray(i, 21)) & _
                            ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                          ",remark13 =" & DBText(ScoreArray(i, 6)) & _
                          " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    If intIndexNo = 13 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname14 =" & DBText(ScoreArray(i, 0)) & _
                          ",Totalclassscorepercentage14 =" & DBText(ScoreArray(i, 1)) & _
                          ",endoftermscorepercentage14 =" & DBText(ScoreArray(i, 2)) & _
                          ",overalltotalpercentage14 =" & DBText(ScoreArray(i, 3)) & _
                          ",Grade14 =" & DBText(ScoreArray(i, 4)) & _
                          ",positions14 =" & DBText(ScoreArray(i, 5)) & _
                           ",noonroll14 =" & DBText(ScoreArray(i, 21)) & _
                            ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                          ",remark14 =" & DBText(ScoreArray(i, 6)) & _
                          " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    ' The branches stop at intIndexNo = 14, which is slot 15. A student's
                    ' sixteenth core subject and any after it advance the counter but are not
                    ' written.
                    If intIndexNo = 14 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname15 =" & DBText(ScoreArray(i, 0)) & _
                          ",Totalclassscorepercentage15 =" & DBText(ScoreArray(i, 1)) & _
                          ",endoftermscorepercentage15 =" & DBText(ScoreArray(i, 2)) & _
                          ",overalltotalpercentage15 =" & DBText(ScoreArray(i, 3)) & _
                          ",Grade15 =" & DBText(ScoreArray(i, 4)) & _
                          ",positions15 =" & DBText(ScoreArray(i, 5)) & _
                           ",noonroll15 =" & DBText(ScoreArray(i, 21)) & _
                          ",attitude=" & DBText(ScoreArray(i, 23)) & _
                         ",housemaster=" & DBText(ScoreArray(i, 24)) & _
                                                  ",house=" & DBText(ScoreArray(i, 25)) & _
                         ",programme=" & DBText(ScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ScoreArray(i, 27)) & _
                          ",remark15 =" & DBText(ScoreArray(i, 6)) & _
                          " WHERE StudentID=" & DBText(ScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ScoreArray(i, 10))

                    End If

                    ' The counter moves forward once per non-empty row, whether or not a branch
                    ' matched.
                    intIndexNo = intIndexNo + 1

                End If

            Next

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The message box is shown before logging. Rows inserted before the failure stay in
            ' the table.
            MsgBox("An error occurred when creating Report info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes each student's elective subjects into slots 11 to 15 of the row CreateMergeTable
    ''' already inserted. It issues only UPDATEs, so a student with no core row gets no elective
    ''' data.
    ''' </summary>
    Private Function CreateElectiveMergeTable() As Boolean
        Dim strSQL As String
        Dim conString As String = My.Settings.DBConnection
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strOldIndexNo As String
            ' Starts at 1, so the first elective row goes to slot 11 whether or not the ID test
            ' below fires.
            Dim intIndexNo As Integer = 1
            ' Seeded from row 1's raw ID, as in CreateMergeTable. Later values are the DBText
            ' form.
            strOldIndexNo = ElectiveScoreArray(1, 10)
            For i As Integer = 0 To ElectiveScoreArray.GetUpperBound(0)

                ' A change of student resets the slot counter before the empty-row check. The
                ' first elective of each student then lands in slot 11.
                If DBText(ElectiveScoreArray(i, 10)) <> strOldIndexNo Then
                    intIndexNo = 1
                End If
                ' Unfilled rows, including the last one, hold Nothing and are skipped.
                If ElectiveScoreArray(i, 0) <> vbNullString Then

                    If intIndexNo = 1 Then

                        ' Slots 11 to 15 are the same columns CreateMergeTable fills for core
                        ' subjects 11 to 15. For a student with more than ten core subjects,
                        ' elective values replace those core values.
                        strSQL = "UPDATE tblReportMerge SET subjectname11 =" & DBText(ElectiveScoreArray(i, 0)) & _
                          ",Totalclassscorepercentage11 =" & DBText(ElectiveScoreArray(i, 1)) & _
                          ",endoftermscorepercentage11 =" & DBText(ElectiveScoreArray(i, 2)) & _
                          ",overalltotalpercentage11 =" & DBText(ElectiveScoreArray(i, 3)) & _
                          ",Grade11 =" & DBText(ElectiveScoreArray(i, 4)) & _
                           ",positions11 =" & DBText(ElectiveScoreArray(i, 5)) & _
                             ",noonroll11 =" & DBText(ElectiveScoreArray(i, 21)) & _
                          ",house=" & DBText(ElectiveScoreArray(i, 25)) & _
                         ",programme=" & DBText(ElectiveScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ElectiveScoreArray(i, 27)) & _
                        ",remark11 =" & DBText(ElectiveScoreArray(i, 6)) & _
                          " WHERE StudentID=" & DBText(ElectiveScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ElectiveScoreArray(i, 10))

                    End If

                    If intIndexNo = 2 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname12 =" & DBText(ElectiveScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage12 =" & DBText(ElectiveScoreArray(i, 1)) & _
                        ",endoftermscorepercentage12 =" & DBText(ElectiveScoreArray(i, 2)) & _
                        ",overalltotalpercentage12 =" & DBText(ElectiveScoreArray(i, 3)) & _
                        ",Grade12 =" & DBText(ElectiveScoreArray(i, 4)) & _
                        ",positions12 =" & DBText(ElectiveScoreArray(i, 5)) & _
                                          ",noonroll12 =" & DBText(ElectiveScoreArray(i, 21)) & _
                                          ",house=" & DBText(ElectiveScoreArray(i, 25)) & _
                         ",programme=" & DBText(ElectiveScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ElectiveScoreArray(i, 27)) & _
                        ",remark12 =" & DBText(ElectiveScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ElectiveScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ElectiveScoreArray(i, 10))
                    End If

                    If intIndexNo = 3 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname13 =" & DBText(ElectiveScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage13 =" & DBText(ElectiveScoreArray(i, 1)) & _
                        ",endoftermscorepercentage13 =" & DBText(ElectiveScoreArray(i, 2)) & _
                        ",overalltotalpercentage13 =" & DBText(ElectiveScoreArray(i, 3)) & _
                        ",Grade13 =" & DBText(ElectiveScoreArray(i, 4)) & _
                        ",positions13 =" & DBText(ElectiveScoreArray(i, 5)) & _
                                          ",noonroll13 =" & DBText(ElectiveScoreArray(i, 21)) & _
                                          ",house=" & DBText(ElectiveScoreArray(i, 25)) & _
                         ",programme=" & DBText(ElectiveScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ElectiveScoreArray(i, 27)) & _
                         ",remark13 =" & DBText(ElectiveScoreArray(i, 6)) & _
                         " WHERE StudentID=" & DBText(ElectiveScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ElectiveScoreArray(i, 10))

                    End If

                    If intIndexNo = 4 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname14 =" & DBText(ElectiveScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage14 =" & DBText(ElectiveScoreArray(i, 1)) & _
                        ",endoftermscorepercentage14 =" & DBText(ElectiveScoreArray(i, 2)) & _
                        ",overalltotalpercentage14 =" & DBText(ElectiveScoreArray(i, 3)) & _
                        ",Grade14 =" & DBText(ElectiveScoreArray(i, 4)) & _
                        ",positions14 =" & DBText(ElectiveScoreArray(i, 5)) & _
                                          ",noonroll14 =" & DBText(ElectiveScoreArray(i, 21)) & _
                                          ",house=" & DBText(ElectiveScoreArray(i, 25)) & _
                         ",programme=" & DBText(ElectiveScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ElectiveScoreArray(i, 27)) & _
                        ",remark14 =" & DBText(ElectiveScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ElectiveScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ElectiveScoreArray(i, 10))

                    End If

                    ' A sixth elective raises the counter to 6, which matches no branch, so it is
                    ' not written.
                    If intIndexNo = 5 Then

                        strSQL = "UPDATE tblReportMerge SET subjectname15 =" & DBText(ElectiveScoreArray(i, 0)) & _
                        ",Totalclassscorepercentage15 =" & DBText(ElectiveScoreArray(i, 1)) & _
                        ",endoftermscorepercentage15 =" & DBText(ElectiveScoreArray(i, 2)) & _
                        ",overalltotalpercentage15 =" & DBText(ElectiveScoreArray(i, 3)) & _
                        ",Grade15 =" & DBText(ElectiveScoreArray(i, 4)) & _
                        ",positions15 =" & DBText(ElectiveScoreArray(i, 5)) & _
                                            ",noonroll15 =" & DBText(ElectiveScoreArray(i, 21)) & _
                                            ",house=" & DBText(ElectiveScoreArray(i, 25)) & _
                         ",programme=" & DBText(ElectiveScoreArray(i, 26)) & _
                        ",classposition=" & DBText(ElectiveScoreArray(i, 27)) & _
                        ",remark15 =" & DBText(ElectiveScoreArray(i, 6)) & _
                        " WHERE StudentID=" & DBText(ElectiveScoreArray(i, 10))

                        ExecuteSQL(strSQL)

                        strOldIndexNo = DBText(ElectiveScoreArray(i, 10))

                    End If

                    ' Advanced once per non-empty row. A student's electives E1, E2 and E3 fill
                    ' slots 11, 12 and 13.
                    intIndexNo = intIndexNo + 1
                End If

            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("An error occurred when creating Report info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ranks the chosen class's students by averagescore, highest first. Tied averages share a
    ''' position, and the next distinct average takes its row number.
    ''' </summary>
    Private Sub ArrangePositions()

        Dim strSQL As String
        Dim Reader As SqlDataReader

        Dim IntCurrentSubtotal As Decimal
        Dim IntOldSubTotal As Decimal

        ' i is the rank a new, distinct average would take, j is the rank of the current tie
        ' group, and k is the next PositionArray row.
        Dim i As Integer = 1
        Dim j As Integer = 1
        Dim k As Integer

        Try

            ' DISTINCT over the student and average pair yields one row per student. This holds as
            ' long as all of a student's rows carry the same averagescore.
            strSQL = "SELECT distinct student_id,averagescore FROM vwStudentCA WHERE Term=" & DBText(cboTerm.Text) & _
            " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(cboClass) & " ORDER BY averagescore DESC"

            Reader = CreateReader(strSQL)

            While Reader.Read

                ' Students whose average is null are skipped without using a rank number or an
                ' array row.
                If Reader!averagescore IsNot DBNull.Value Then
                    IntCurrentSubtotal = Reader!averagescore

                    ' For averages 80, 75, 75 and 70, the positions are 1, 2, 2 and 4. The second
                    ' 75 reuses j = 2, and 70 takes i = 4. IntOldSubTotal starts at 0, so a first
                    ' average of 0 takes this branch with j = 1, which is the same result.
                    If (IntCurrentSubtotal = IntOldSubTotal) Then
                        PositionArray(k, 0) = j
                        PositionArray(k, 1) = Reader!student_id
                        PositionArray(k, 2) = IntCurrentSubtotal

                    Else
                        PositionArray(k, 0) = i
                        PositionArray(k, 1) = Reader!student_id
                        PositionArray(k, 2) = IntCurrentSubtotal
                        IntOldSubTotal = IntCurrentSubtotal
                        ' Marks the start of a new tie group, so any later equal averages copy
                        ' this rank.
                        j = i
                    End If

                    ' The row counter i rises for tied students too. That is why the rank after a
                    ' tie skips numbers.
                    i = i + 1
                    k = k + 1

                End If

            End While

            Reader.Close()
            Reader = Nothing

        Catch ex As Exception
            If Not (Reader Is Nothing) Then
                Reader.Close()
                Reader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strmessage As String
            strmessage = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strmessage)
        End Try
    End Sub


End Class
