' Builds report-card data for one class, academic year and term, then opens a report viewer. When
' the back page is printed, the click handler runs a fixed chain: grade bands load into twenty
' slot fields, ArrayCount sizes the shared ScoreArray, GetStudentID seeds one row per student,
' GetReport fills subject blocks plus remark and grade-system columns, and CreateMergeTable copies
' each student row into tblDestinyRemarks. Each step reads state an earlier step left in the
' fields, so the order cannot change. Under Option Compare Text, string comparisons with = and <>
' here ignore case.
Option Compare Text

#Region "Imports"
Imports System.Data.SqlClient
#End Region

''' <summary>
''' The form's fields, not method arguments, carry data between the steps of a print run.
''' btnPrintReport_Click closes the form once the viewer returns, so each instance produces a single
''' report.
''' </summary>
Public Class frmPrintReportSolvoLor
#Region "Private Constants And Variables"
    Dim el As New ErrorLogger        'Create instance of Error class
    ''' <summary>
    ''' The twenty numbered grade, lower, upper and Remark fields form parallel slots. Slot N is
    ''' filled from the Nth row the grade query returns, and only twenty rows fit. A slot whose row
    ''' was never read keeps Nothing for its texts and 0 for both bounds.
    ''' </summary>
    Dim grade1 As String             'to hold grading system value
    Dim grade2 As String             'to hold grading system value
    Dim grade3 As String             'to hold grading system value
    Dim grade4 As String             'to hold grading system value
    Dim grade5 As String             'to hold grading system value
    Dim grade6 As String             'to hold grading system value
    Dim grade7 As String             'to hold grading system value
    Dim grade8 As String             'to hold grading system value
    Dim grade9 As String             'to hold grading system value
    Dim grade10 As String             'to hold grading system value
    Dim grade11 As String             'to hold grading system value
    Dim grade12 As String             'to hold grading system value
    Dim grade13 As String             'to hold grading system value
    Dim grade14 As String             'to hold grading system value
    Dim grade15 As String             'to hold grading system value
    Dim grade16 As String             'to hold grading system value
    Dim grade17 As String             'to hold grading system value
    Dim grade18 As String             'to hold grading system value
    Dim grade19 As String             'to hold grading system value
    Dim grade20 As String             'to hold grading system value
    ''' <summary>
    ''' Both bounds are inclusive. GetReport passes whole numbers, so bands such as 50-59 and 60-69
    ''' cover every score between them. A gap, say upper 59 followed by lower 61, leaves 60 with no
    ''' grade and no remark.
    ''' </summary>
    Dim lower1 As Decimal             'to hold grading system value
    Dim lower2 As Decimal             'to hold grading system value
    Dim lower3 As Decimal             'to hold grading system value
    Dim lower4 As Decimal             'to hold grading system value
    Dim lower5 As Decimal             'to hold grading system value
    Dim lower6 As Decimal             'to hold grading system value
    Dim lower7 As Decimal             'to hold grading system value
    Dim lower8 As Decimal             'to hold grading system value
    Dim lower9 As Decimal             'to hold grading system value
    Dim lower10 As Decimal             'to hold grading system value
    Dim lower11 As Decimal             'to hold grading system value
    Dim lower12 As Decimal             'to hold grading system value
    Dim lower13 As Decimal             'to hold grading system value
    Dim lower14 As Decimal             'to hold grading system value
    Dim lower15 As Decimal             'to hold grading system value
    Dim lower16 As Decimal             'to hold grading system value
    Dim lower17 As Decimal             'to hold grading system value
    Dim lower18 As Decimal             'to hold grading system value
    Dim lower19 As Decimal             'to hold grading system value
    Dim lower20 As Decimal             'to hold grading system value
    ''' <summary>
    ''' An unread slot holds 0 for both bounds. It therefore matches a score of exactly 0, which is
    ''' the value tempHold has when the overall total is null or zero.
    ''' </summary>
    Dim upper1 As Decimal             'to hold grading system value
    Dim upper2 As Decimal             'to hold grading system value
    Dim upper3 As Decimal             'to hold grading system value
    Dim upper4 As Decimal             'to hold grading system value
    Dim upper5 As Decimal             'to hold grading system value
    Dim upper6 As Decimal             'to hold grading system value
    Dim upper7 As Decimal             'to hold grading system value
    Dim upper8 As Decimal             'to hold grading system value
    Dim upper9 As Decimal             'to hold grading system value
    Dim upper10 As Decimal             'to hold grading system value
    Dim upper11 As Decimal             'to hold grading system value
    Dim upper12 As Decimal             'to hold grading system value
    Dim upper13 As Decimal             'to hold grading system value
    Dim upper14 As Decimal             'to hold grading system value
    Dim upper15 As Decimal             'to hold grading system value
    Dim upper16 As Decimal             'to hold grading system value
    Dim upper17 As Decimal             'to hold grading system value
    Dim upper18 As Decimal             'to hold grading system value
    Dim upper19 As Decimal             'to hold grading system value
    Dim upper20 As Decimal             'to hold grading system value
    ''' <summary>
    ''' RemarkN is the comment text GetRemark returns for band N. It is the only band field that
    ''' GetReport does not read directly.
    ''' </summary>
    Dim Remark1 As String             'to hold grading system value
    Dim Remark2 As String             'to hold grading system value
    Dim Remark3 As String             'to hold grading system value
    Dim Remark4 As String             'to hold grading system value
    Dim Remark5 As String             'to hold grading system value
    Dim Remark6 As String             'to hold grading system value
    Dim Remark7 As String             'to hold grading system value
    Dim Remark8 As String             'to hold grading system value
    Dim Remark9 As String             'to hold grading system value
    Dim Remark10 As String             'to hold grading system value
    Dim Remark11 As String             'to hold grading system value
    Dim Remark12 As String             'to hold grading system value
    Dim Remark13 As String             'to hold grading system value
    Dim Remark14 As String             'to hold grading system value
    Dim Remark15 As String             'to hold grading system value
    Dim Remark16 As String             'to hold grading system value
    Dim Remark17 As String             'to hold grading system value
    Dim Remark18 As String             'to hold grading system value
    Dim Remark19 As String             'to hold grading system value
    Dim Remark20 As String             'to hold grading system value
    ''' <summary>
    ''' One row per student and 271 columns, numbered 0 to 270. Columns 0-155 hold up to thirteen
    ''' 12-column subject blocks, teacher remarks start at 156, and grade-system entries start at
    ''' 231. Column 10 is the student-ID key: GetStudentID writes it, and GetReport and
    ''' CreateMergeTable test it. ArrayCount replaces this one-row starting array before each run.
    ''' </summary>
    Dim ScoreArray(,) As Object = New Object(0, 270) {}            'create array for score storage
    ''' <summary>
    ''' GetReport sets this from each subject record's Program value, or 5 when that value is null,
    ''' so afterwards it holds the value from the last record read. GetCAPercentage then looks up
    ''' the percentage row with that id. Before GetReport runs it is 0.
    ''' </summary>
    Dim PercentageUsed As Short             'holds e percentage used for calculation
    ''' <summary>
    ''' Holds the count of tblTeacherRemark rows, set by ArrayCount. GetReport copies the remark
    ''' columns into rows 0 through this value inclusive.
    ''' </summary>
    Dim IntRemarkCount As Short             'Set total number of remark
    ''' <summary>
    ''' Holds four times the count of grade rows, set by ArrayCount. GetReport copies the
    ''' grade-system columns into rows 0 through this value inclusive; for example, 6 grade rows
    ''' give 24, so rows 0 to 24 are filled.
    ''' </summary>
    Dim IntGradeCount As Short
#End Region


    ''' <summary>
    ''' Only the year and class lists are filled here. Grade bands and scores are not read until
    ''' btnPrintReport_Click runs.
    ''' </summary>
    Private Sub frmPrintReportSolvoLor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set icon to elnetec
        Me.Icon = My.Resources.Resources.elnetec

        'Set theme
        Me.BackColor = Theme

        'Load academic year
        Call GetAcademicYear()

        ' GetClass has no error handler, so a failing class query raises out of this Load handler.
        Call GetClass()

        ' Selects the first page entry by default. The click handler branches on the text of this
        ' combo.
        Me.cboPage.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Reads every row of the grade table into slots 1 to 20, one row per slot; rows past the
    ''' twentieth are read and ignored. Slots are overwritten but never cleared. After a call that
    ''' reads fewer grade rows than an earlier call, the higher slots keep their old bands and still
    ''' take part in grading.
    ''' </summary>
    Private Sub GetGradeSystem(ByVal studentclass As String)
        'Get grading values from the DB and assign them to variables. 
        'This is on form load and saves repetitions by so many routines
        Dim SQL As String
        ' rsSettings stays Nothing until CreateReader returns, which is why the error path checks
        ' it before closing.
        Dim rsSettings As SqlDataReader
        ' Counter is the 1-based slot number for the row just read.
        Dim Counter As Integer = 1

        ' Any failure jumps to CatchError. Slots filled before the failure keep their new values
        ' and later slots keep their old ones.
        On Error GoTo CatchError
        ' The query has no ORDER BY, so slot numbering follows the order in which the server
        ' returns the rows. Because GetRemark takes the first matching band and GetReport the
        ' last, that order matters when bands overlap.
        SQL = "SELECT * FROM grade"
        rsSettings = CreateReader(SQL)
        While rsSettings.Read
            ' Only one If matches per pass, because Counter rises by exactly one after each row.
            If Counter = 1 Then
                grade1 = rsSettings("grade")
                Remark1 = rsSettings("Comment")
                ' The bounds are assigned from the reader by implicit conversion. A null
                ' lower_range or upper_range cannot convert to Decimal, so it raises and goes to
                ' CatchError.
                lower1 = rsSettings("lower_range")
                upper1 = rsSettings("upper_range")
            End If
            If Counter = 2 Then
                grade2 = rsSettings("grade")
                Remark2 = rsSettings("Comment")
                lower2 = rsSettings("lower_range")
                upper2 = rsSettings("upper_range")
            End If
            If Counter = 3 Then
                Remark3 = rsSettings("Comment")
                grade3 = rsSettings("grade")
                lower3 = rsSettings("lower_range")
                upper3 = rsSettings("upper_range")
            End If
            If Counter = 4 Then
                grade4 = rsSettings("grade")
                Remark4 = rsSettings("Comment")
                lower4 = rsSettings("lower_range")
                upper4 = rsSettings("upper_range")
            End If
            If Counter = 5 Then
                grade5 = rsSettings("grade")
                Remark5 = rsSettings("Comment")
                lower5 = rsSettings("lower_range")
                upper5 = rsSettings("upper_range")
            End If
            If Counter = 6 Then
                grade6 = rsSettings("grade")
                Remark6 = rsSettings("Comment")
                lower6 = rsSettings("lower_range")
                upper6 = rsSettings("upper_range")
            End If
            If Counter = 7 Then
                grade7 = rsSettings("grade")
                Remark7 = rsSettings("Comment")
                lower7 = rsSettings("lower_range")
                upper7 = rsSettings("upper_range")
            End If
            If Counter = 8 Then
                grade8 = rsSettings("grade")
                Remark8 = rsSettings("Comment")
                lower8 = rsSettings("lower_range")
                upper8 = rsSettings("upper_range")
            End If
            If Counter = 9 Then
                grade9 = rsSettings("grade")
                Remark9 = rsSettings("Comment")
                lower9 = rsSettings("lower_range")
                upper9 = rsSettings("upper_range")
            End If
            If Counter = 10 Then
                grade10 = rsSettings("grade")
                Remark10 = rsSettings("Comment")
                lower10 = rsSettings("lower_range")
                upper10 = rsSettings("upper_range")
            End If
            If Counter = 11 Then
                grade11 = rsSettings("grade")
                Remark11 = rsSettings("Comment")
                lower11 = rsSettings("lower_range")
                upper11 = rsSettings("upper_range")
            End If
            If Counter = 12 Then
                grade12 = rsSettings("grade")
                Remark12 = rsSettings("Comment")
                lower12 = rsSettings("lower_range")
                upper12 = rsSettings("upper_range")
            End If
            If Counter = 13 Then
                grade13 = rsSettings("grade")
                Remark13 = rsSettings("Comment")
                lower13 = rsSettings("lower_range")
                upper13 = rsSettings("upper_range")
            End If
            If Counter = 14 Then
                grade14 = rsSettings("grade")
                Remark14 = rsSettings("Comment")
                lower14 = rsSettings("lower_range")
                upper14 = rsSettings("upper_range")
            End If
            If Counter = 15 Then
                grade15 = rsSettings("grade")
                Remark15 = rsSettings("Comment")
                lower15 = rsSettings("lower_range")
                upper15 = rsSettings("upper_range")
            End If
            If Counter = 16 Then
                grade16 = rsSettings("grade")
                Remark16 = rsSettings("Comment")
                lower16 = rsSettings("lower_range")
                upper16 = rsSettings("upper_range")
            End If
            If Counter = 17 Then
                grade17 = rsSettings("grade")
                Remark17 = rsSettings("Comment")
                lower17 = rsSettings("lower_range")
                upper17 = rsSettings("upper_range")
            End If
            If Counter = 18 Then
                grade18 = rsSettings("grade")
                Remark18 = rsSettings("Comment")
                lower18 = rsSettings("lower_range")
                upper18 = rsSettings("upper_range")
            End If
            If Counter = 19 Then
                grade19 = rsSettings("grade")
                Remark19 = rsSettings("Comment")
                lower19 = rsSettings("lower_range")
                upper19 = rsSettings("upper_range")
            End If
            If Counter = 20 Then
                grade20 = rsSettings("grade")
                Remark20 = rsSettings("Comment")
                lower20 = rsSettings("lower_range")
                upper20 = rsSettings("upper_range")
            End If

            ' Counter keeps rising past 20, so the 21st and later rows match no If and are
            ' skipped.
            Counter = Counter + 1
        End While
        'Return cursor to default
        Me.Cursor = Cursors.Default
        rsSettings.Close()
        rsSettings = Nothing
        ' Exit Sub keeps the success path from falling through into CatchError.
        Exit Sub

CatchError:
        GeneralError("AddStudent.FillFormWithSubjects", Err.GetException)
        ' Resume Next lets the cleanup below run to the end even if closing the reader raises
        ' again.
        On Error Resume Next
        If rsSettings IsNot Nothing Then
            rsSettings.Close()
            rsSettings = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns the remark of the first band, in slot order 1 to 20, whose inclusive range holds
    ''' Score; no match gives an empty string. GetReport picks grades by the last matching band
    ''' instead, so overlapping bands can pair a grade from one band with the remark of another.
    ''' Example: with band 1 at 70-100 and band 2 at 60-75, a score of 72 gets remark 1 but grade 2.
    ''' </summary>
    Private Function GetRemark(ByVal Score As Decimal) As String
        'This function gets the remark for the score
        Dim TempRemark As String = ""
        ' Any exception yields String.Empty, the same result as no band matching.
        Try
            If (Score >= lower1) And (Score <= upper1) Then
                TempRemark = Remark1
                Return TempRemark
            End If
            If (Score >= lower2) And (Score <= upper2) Then
                TempRemark = Remark2
                Return TempRemark
            End If
            If (Score >= lower3) And (Score <= upper3) Then
                TempRemark = Remark3
                Return TempRemark
            End If
            If (Score >= lower4) And (Score <= upper4) Then
                TempRemark = Remark4
                Return TempRemark
            End If
            If (Score >= lower5) And (Score <= upper5) Then
                TempRemark = Remark5
                Return TempRemark
            End If
            If (Score >= lower6) And (Score <= upper6) Then
                TempRemark = Remark6
                Return TempRemark
            End If
            If (Score >= lower7) And (Score <= upper7) Then
                TempRemark = Remark7
                Return TempRemark
            End If
            If (Score >= lower8) And (Score <= upper8) Then
                TempRemark = Remark8
                Return TempRemark
            End If
            If (Score >= lower9) And (Score <= upper9) Then
                TempRemark = Remark9
                Return TempRemark
            End If
            If (Score >= lower10) And (Score <= upper10) Then
                TempRemark = Remark10
                Return TempRemark
            End If
            If (Score >= lower11) And (Score <= upper11) Then
                TempRemark = Remark11
                Return TempRemark
            End If
            If (Score >= lower12) And (Score <= upper12) Then
                TempRemark = Remark12
                Return TempRemark
            End If
            If (Score >= lower13) And (Score <= upper13) Then
                TempRemark = Remark13
                Return TempRemark
            End If
            If (Score >= lower14) And (Score <= upper14) Then
                TempRemark = Remark14
                Return TempRemark
            End If
            If (Score >= lower15) And (Score <= upper15) Then
                TempRemark = Remark15
                Return TempRemark
            End If
            If (Score >= lower16) And (Score <= upper16) Then
                TempRemark = Remark16
                Return TempRemark
            End If
            If (Score >= lower17) And (Score <= upper17) Then
                TempRemark = Remark17
                Return TempRemark
            End If
            If (Score >= lower18) And (Score <= upper18) Then
                TempRemark = Remark18
                Return TempRemark
            End If
            If (Score >= lower19) And (Score <= upper19) Then
                TempRemark = Remark19
                Return TempRemark
            End If
            If (Score >= lower20) And (Score <= upper20) Then
                TempRemark = Remark20
                Return TempRemark
            End If
            ' Reached when no band holds Score, for example 101 when the highest upper bound is
            ' 100.
            Return TempRemark
        Catch ex As Exception
            GetRemark = String.Empty
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Adds one ListItemData per visible class, with the class name as the item text and classID as
    ''' its second value. Rows with ClassID 233 or 234 are left out, as are classes named OLD
    ''' STUDENT or OLD STUDENTS.
    ''' </summary>
    Private Sub GetClass()
        'Get All the class get to be load
        Dim SQL As String
        Dim rsTmp As SqlDataReader

        'get all the class from class table
        SQL = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ClassID <> 234 AND ISSHOW='Yes' ORDER BY CLASSNAME"
        ' The query keeps only classes flagged ISSHOW='Yes' and sorts them by name, so the list
        ' appears in alphabetical order.
        rsTmp = CreateReader(SQL)
        While rsTmp.Read
            ' UCase and Option Compare Text both ignore case, so a class named Old Students is
            ' excluded as well.
            If UCase(DBGetText(rsTmp!ClassName)) <> "OLD STUDENT" Then
                If UCase(DBGetText(rsTmp!ClassName)) <> "OLD STUDENTS" Then
                    ' cboClass.Text, the displayed name, is compared directly with preschool names
                    ' in btnPrintReport_Click. Renaming a class can therefore change which report
                    ' layout it prints with.
                    cboClass.Items.Add(New ListItemData(rsTmp("classname"), rsTmp("classID")))
                End If
            End If
        End While
        ' This runs only when the whole loop succeeds. A failure inside the loop leaves the reader
        ' open and raises to the caller.
        rsTmp.Close()
        rsTmp = Nothing

    End Sub
    ''' <summary>
    ''' Rebuilds the year list, newest id first. DISTINCT applies to the year and id pair, so the
    ''' same year stored under two ids comes back twice. The Tmp check drops a row only when its
    ''' year equals the year of the row just before it. Example: ids 9, 8, 7 with years A, A, B add
    ''' two items, carrying ids 9 and 7.
    ''' </summary>
    Private Sub GetAcademicYear()
        'Procedure to populate the academic year combo box
        Dim SQL As String
        Dim rsTmp As SqlDataReader
        Dim Tmp As String
        Try
            ' Clearing first means that repeated calls do not duplicate entries.
            cboAcademicYear.Items.Clear()

            SQL = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            rsTmp = CreateReader(SQL)
            While rsTmp.Read
                ' This parses as (Tmp = year) = False. Tmp starts as Nothing, which VB treats as
                ' equal to an empty string, so a blank year on the first row is skipped.
                If Tmp = rsTmp!academicyear.ToString = False Then
                    ' Each item shows the year and keeps its id. Later queries filter on
                    ' cboAcademicYear.Text, the year text, not on the id.
                    cboAcademicYear.Items.Add(New ListItemData(rsTmp("academicyear"), rsTmp("id")))
                    Tmp = rsTmp!academicyear.ToString
                End If
            End While
            rsTmp.Close()
            rsTmp = Nothing
        Catch myerror As Exception
            el.WriteToErrorLog(myerror.Message, myerror.StackTrace, "Error")
            Dim message As String = myerror.Message + vbNewLine + myerror.StackTrace + vbNewLine + "Error"
            If rsTmp IsNot Nothing Then
                rsTmp.Close()
                rsTmp = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' For the back page, runs the data chain in the required order. Grade bands load first because
    ''' GetReport reads them. ArrayCount runs before GetStudentID because its ReDim would erase rows
    ''' written earlier. GetReport runs before CreateMergeTable and GetCAPercentage, which read the
    ''' ScoreArray and PercentageUsed values it fills. The front page needs none of this and goes
    ''' straight to choosing a report.
    ''' </summary>
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click

        ' Compared ignoring case, so back or BACK also take this branch.
        If Me.cboPage.Text = "Back" Then
            ' The class name is passed in, but the slots are filled from the whole grade table
            ' either way.
            GetGradeSystem(cboClass.Text)
            ArrayCount()

            GetStudentID()
            GetReport()
            ' Row 0, column 10 holds the first student ID from GetStudentID. When the class has no
            ' CA rows the cell stays Nothing, which compares equal to String.Empty, so the else
            ' branch runs.
            If ScoreArray(0, 10) <> String.Empty Then
                CreateMergeTable()
                ' Runs after the table is written. It reads PercentageUsed as left by GetReport
                ' and writes two labels on this form.
                GetCAPercentage()
            Else
                Dim Y As String
                Y = "DELETE FROM tblDestinyRemarks"
                ' Only the back page with no students empties the table here, so no rows from an
                ' earlier run remain in it. The front page leaves the table as it is.
                ExecuteSQL(Y)
            End If
        End If

        ' Tag carries the report name for ReportBuiltinViewer. Any page text other than Front,
        ' including Back, falls to the else branch.
        If Me.cboPage.Text = "Front" Then
            ReportBuiltinViewer.Tag = "SolvoLorReport1"
        Else
            ' Four preschool class names select the preschool layout. The match is exact apart
            ' from case, so a class named NURSERY 3 uses the standard back-page layout.
            If (cboClass.Text <> "NURSERY 1" And cboClass.Text <> "NURSERY 2" And cboClass.Text <> "CRECHE" And cboClass.Text <> "RECEPTION") Then
                ReportBuiltinViewer.Tag = "SolvoLorReport"
            Else
                ReportBuiltinViewer.Tag = "SolvoLorReportPreschool"
            End If
        End If


        ' ShowDialog blocks until the viewer closes, and this form then closes too, so a second
        ' print needs the form to be opened again.
        ReportBuiltinViewer.ShowDialog()

        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the percentage row whose percentage_id equals PercentageUsed and shows percentage1 and
    ''' percentage2 in two labels. If several rows match, the last one read wins. If none match, the
    ''' labels keep their previous text.
    ''' </summary>
    Private Sub GetCAPercentage()
        'This procedure gets the CA percentage used by the school
        Dim SQL As String
        Dim rsTmp As SqlDataReader
        On Error GoTo CatchError
        SQL = "SELECT * FROM percentage WHERE percentage_id=" & DBText(CStr(PercentageUsed))
        rsTmp = CreateReader(SQL)
        While rsTmp.Read
            ' The values go into the labels as text, without any numeric formatting.
            lblPercentage1.Text = DBGetText(rsTmp!percentage1)
            lblPercentage2.Text = DBGetText(rsTmp!percentage2)
        End While
        rsTmp.Close()
        rsTmp = Nothing

        Exit Sub
CatchError:
        GeneralError("EnterCA.GetCAPercentage", Err.GetException)
        On Error Resume Next
        'The error could have occurred before the connection is closed
        If rsTmp IsNot Nothing Then
            ' Resume Next above means a failure while closing here does not raise a second error
            ' out of the handler.
            rsTmp.Close()
            rsTmp = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Writes each distinct Student_ID for the class, year and term into column 10 of consecutive
    ''' rows, starting at row 0 and sorted by Student_ID. GetReport walks these rows in the same
    ''' order, so the row holding an ID is also the row that receives that student's subject data.
    ''' </summary>
    Private Sub GetStudentID()
        'Procedure to get students' ID so that it can later be selected for
        'result to be produced one after another
        Dim SQL As String
        Dim rsTmp As SqlDataReader
        ' Counter starts at 0 by default, so row 0 is the first student's row. The button handler
        ' tests that cell to decide whether any student was found.
        Dim Counter As Integer
        Try
            'Open Query String
            SQL = "SELECT DISTINCT Student_ID FROM vwStudentCA WHERE Class = " & DBCombo(cboClass) & " AND academicyear = " & DBText(cboAcademicYear.Text) & _
                  " AND term = " & DBText(cboTerm.Text) & " order by Student_ID"

            rsTmp = CreateReader(SQL)
            With ScoreArray
                While rsTmp.Read
                    ' SetValue would throw if there were more IDs than rows. ArrayCount sizes the
                    ' rows from the count of all CA records under the same filter, which is at
                    ' least the number of distinct students.
                    .SetValue(DBGetText(rsTmp!Student_ID), Counter, 10)
                    Counter = Counter + 1
                End While
            End With

            'Clean up
            rsTmp.Close()
            rsTmp = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(message)

            If rsTmp IsNot Nothing Then
                rsTmp.Close()
                rsTmp = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills ScoreArray in three passes. First, for each row seeded with a student ID, it reads
    ''' that student's subject records ordered by Category and writes record k into columns 12k to
    ''' 12k+11. Second, each tblTeacherRemark row becomes one column from 156 onward, copied into
    ''' rows 0 to IntRemarkCount. Third, each tblDestinyGradeSystem row's column_2 becomes one
    ''' column from 231 onward, copied into rows 0 to IntGradeCount.
    ''' </summary>
    Private Sub GetReport()
        'This procedure gets the student representativeand position,
        Dim SQL As String
        ' tempGrade is declared once for the whole method, so its value carries over from one
        ' subject record to the next.
        Dim tempGrade As String
        Dim rsTmp As SqlDataReader
        ' tempHold is the whole-number score used for grade and remark lookup. The Total stored in
        ' the block is worked out separately and can keep decimals.
        Dim tempHold As Decimal
        ' Starts at -1 so that the first new student ID raises it to row 0. It rises once per
        ' change of Student_ID, which keeps it equal to the seeded row being processed.
        Dim intCurrentStudent As Integer = -1
        Dim inti As Integer
        ' retID holds the Student_ID of the previous record and is kept across students, so a
        ' change of ID marks the first record of a new student.
        Dim retID As String
        ' SubjectCtr is the first array column of the current 12-column block. intCol counts the
        ' records already placed for the current student.
        Dim SubjectCtr As Integer
        Dim intCol As Integer
        Dim Exam As Object
        Dim Total As Object
        Dim Test As Object

        'Loop through the rows to get required data
        For inti = ScoreArray.GetLowerBound(0) To ScoreArray.GetUpperBound(0)
            ' Rows past the last seeded ID, including the extra rows sized for remarks and grades,
            ' hold Nothing in column 10 and are skipped.
            If ScoreArray(inti, 10) <> Nothing Then
                SQL = "SELECT SubjectName,Totalclassscorepercentage,endoftermscorepercentage,overalltotalpercentage,Program, positions,remark,category,ClassName,FirstName,MiddleNames,LastName,Student_ID FROM vwStudentCA WHERE Class = " & _
                       DBCombo(cboClass) & " AND Student_ID = " & DBText(ScoreArray(inti, 10)) & " AND academicyear = " & DBText(cboAcademicYear.Text) & " AND term = " & DBText(cboTerm.Text) & " order by Student_ID,Category ASC"
                'Get recordset and loop through it to list all the subject that the student is doing
                Try
                ' A new reader is opened for each student, so a class of 30 students runs 30
                ' subject queries.
                rsTmp = CreateReader(SQL)
                While rsTmp.Read
                    ' IIf evaluates both branches before choosing. tempHold then takes the overall
                    ' total, or 0 when that total is null.
                    tempHold = IIf(rsTmp("overalltotalpercentage") IsNot DBNull.Value, rsTmp("overalltotalpercentage"), 0)
                    ' A non-zero total is rebuilt as the exam percentage plus the class percentage
                    ' rounded by Math.Round, then converted to Integer; both roundings go to the
                    ' even number at .5. Example: class 27.4 and exam 45.6 give 27 + 45.6 = 72.6,
                    ' stored as 73. Class 26.5 and exam 44.5 give 26 + 44.5 = 70.5, stored as 70.
                    If tempHold <> 0 Then
                        'To enable for the total to be rounded up in case it is a decimal
                        tempHold = CType(DBGetDecimal(rsTmp!endoftermscorepercentage) + Math.Round(DBGetDecimal(rsTmp!totalclassscorepercentage)), Integer)
                    End If

                    ' The grade comes from tempHold, not from the stored overall total. Every band
                    ' is tested and each match overwrites tempGrade, so with overlapping bands the
                    ' highest-numbered matching slot wins, the reverse of GetRemark.
                    If rsTmp("overalltotalpercentage") IsNot DBNull.Value Then
                        'If tempHold is up to as the one set in the grade table, assign grade letter to it. 
                        If ((tempHold >= lower1) And (tempHold <= upper1)) Then
                            tempGrade = grade1
                        End If
                        If ((tempHold >= lower2) And (tempHold <= upper2)) Then
                            tempGrade = grade2
                        End If
                        If ((tempHold >= lower3) And (tempHold <= upper3)) Then
                            tempGrade = grade3
                        End If
                        If ((tempHold >= lower4) And (tempHold <= upper4)) Then
                            tempGrade = grade4
                        End If
                        If ((tempHold >= lower5) And (tempHold <= upper5)) Then
                            tempGrade = grade5
                        End If
                        If ((tempHold >= lower6) And (tempHold <= upper6)) Then
                            tempGrade = grade6
                        End If
                        If ((tempHold >= lower7) And (tempHold <= upper7)) Then
                            tempGrade = grade7
                        End If
                        If ((tempHold >= lower8) And (tempHold <= upper8)) Then
                            tempGrade = grade8
                        End If
                        If ((tempHold >= lower9) And (tempHold <= upper9)) Then
                            tempGrade = grade9
                        End If
                        If ((tempHold >= lower10) And (tempHold <= upper10)) Then
                            tempGrade = grade10
                        End If
                        If ((tempHold >= lower11) And (tempHold <= upper11)) Then
                            tempGrade = grade11
                        End If
                        If ((tempHold >= lower12) And (tempHold <= upper12)) Then
                            tempGrade = grade12
                        End If
                        If ((tempHold >= lower13) And (tempHold <= upper13)) Then
                            tempGrade = grade13
                        End If
                        If ((tempHold >= lower14) And (tempHold <= upper14)) Then
                            tempGrade = grade14
                        End If
                        If ((tempHold >= lower15) And (tempHold <= upper15)) Then
                            tempGrade = grade15
                        End If
                        If ((tempHold >= lower16) And (tempHold <= upper16)) Then
                            tempGrade = grade16
                        End If
                        If ((tempHold >= lower17) And (tempHold <= upper17)) Then
                            tempGrade = grade17
                        End If
                        If ((tempHold >= lower18) And (tempHold <= upper18)) Then
                            tempGrade = grade18
                        End If
                        If ((tempHold >= lower19) And (tempHold <= upper19)) Then
                            tempGrade = grade19
                        End If
                        If ((tempHold >= lower20) And (tempHold <= upper20)) Then
                            tempGrade = grade20
                        End If
                    Else
                        ' A null overall total gives a blank grade. Its remark still comes from
                        ' GetRemark(0), because tempHold is 0 in that case.
                        tempGrade = ""
                    End If

                    If rsTmp("totalclassscorepercentage") IsNot DBNull.Value Then
                        Test = ""
                    Else
                        Test = DBGetDecimal(rsTmp!totalclassscorepercentage)
                    End If

                    If rsTmp("endoftermscorepercentage") IsNot DBNull.Value Then
                        Exam = ""
                    Else
                        Exam = DBGetDecimal(rsTmp!endoftermscorepercentage)
                    End If

                    ' The four tests below run in sequence and each can overwrite Total, so the
                    ' last one that holds decides it. When both percentages come through as
                    ' values, the final test stores their decimal sum, for example 27.4 + 45.6 =
                    ' 73.0.
                    If rsTmp("totalclassscorepercentage") IsNot DBNull.Value And DBGetText(rsTmp!endoftermscorepercentage) Is Nothing Then
                        Total = ""
                    End If

                    If rsTmp("totalclassscorepercentage") Is DBNull.Value And DBGetText(rsTmp!endoftermscorepercentage) IsNot DBNull.Value Then
                        Total = DBGetText(rsTmp!endoftermscorepercentage)
                    End If
                    If DBGetText(rsTmp!totalclassscorepercentage) IsNot DBNull.Value And DBGetText(rsTmp!endoftermscorepercentage) Is DBNull.Value Then
                        Total = DBGetText(rsTmp!totalclassscorepercentage)
                    End If
                    If DBGetText(rsTmp!totalclassscorepercentage) IsNot DBNull.Value And DBGetText(rsTmp!endoftermscorepercentage) IsNot DBNull.Value Then
                        Total = DBGetDecimal(rsTmp!totalclassscorepercentage) + DBGetDecimal(rsTmp!endoftermscorepercentage)
                    End If
                    ' A change of Student_ID starts a new row at block 0. A repeat of the same ID
                    ' picks the block that matches intCol; for example, the third record (intCol
                    ' 2) starts at column 24.
                    If rsTmp!Student_ID <> retID Then
                        SubjectCtr = 0
                        intCurrentStudent = intCurrentStudent + 1
                        intCol = 0
                    Else
                        ' The chain maps intCol values 1 to 12 onto 12 times intCol. For intCol 13
                        ' or more no branch matches and SubjectCtr keeps 144, so each further
                        ' record overwrites the thirteenth block and at most thirteen subjects per
                        ' student remain.
                        If intCol = 1 Then
                            'If it is a repetitive student ID, make the second column the target
                            SubjectCtr = 12

                        ElseIf intCol = 2 Then
                            'if the repetition is up to 3rd time.
                            SubjectCtr = 24

                        ElseIf intCol = 3 Then
                            'If the repetition is up to 4th time.
                            SubjectCtr = 36

                        ElseIf intCol = 4 Then
                            SubjectCtr = 48

                        ElseIf intCol = 5 Then
                            SubjectCtr = 60

                        ElseIf intCol = 6 Then
                            SubjectCtr = 72

                        ElseIf intCol = 7 Then
                            SubjectCtr = 84

                        ElseIf intCol = 8 Then
                            SubjectCtr = 96

                        ElseIf intCol = 9 Then
                            SubjectCtr = 108

                        ElseIf intCol = 10 Then
                            SubjectCtr = 120

                        ElseIf intCol = 11 Then
                            SubjectCtr = 132

                        ElseIf intCol = 12 Then
                            SubjectCtr = 144

                        End If
                    End If

                    ' Block layout relative to SubjectCtr: 0 subject, 1 class-score text, 2 exam
                    ' text, 3 total, 4 grade, 5 position, 6 remark, 7 to 9 first, middle and last
                    ' name, 10 student ID, 11 program. Names, ID and program repeat in every
                    ' block, and CreateMergeTable copies all of them.
                    With ScoreArray
                        'Put subject name in array
                        .SetValue(DBGetText(rsTmp!SubjectName), intCurrentStudent, SubjectCtr + 0)
                        'Put test mark in array
                        .SetValue(IIf(rsTmp!totalclassscorepercentage IsNot DBNull.Value, GetNumberDisplay(DBGetText(rsTmp!totalclassscorepercentage)), ""), intCurrentStudent, SubjectCtr + 1)
                        'Put exam score in array
                        .SetValue(IIf(rsTmp!endoftermscorepercentage IsNot DBNull.Value, GetNumberDisplay(DBGetText(rsTmp!endoftermscorepercentage)), ""), intCurrentStudent, SubjectCtr + 2)
                        'Put total in array
                        .SetValue(String.Format("{0:0.##}", Total), intCurrentStudent, SubjectCtr + 3)
                        'put grade in array
                        .SetValue(IIf(tempGrade = String.Empty, "", tempGrade), intCurrentStudent, SubjectCtr + 4)
                        'put position in array
                        .SetValue(DBGetText(rsTmp!positions), intCurrentStudent, SubjectCtr + 5)
                        'put remark in array
                        .SetValue(GetRemark(tempHold), intCurrentStudent, SubjectCtr + 6)
                        .SetValue(DBGetText(rsTmp!FirstName), intCurrentStudent, SubjectCtr + 7)
                        .SetValue(DBGetText(rsTmp!MiddleNames), intCurrentStudent, SubjectCtr + 8)
                        .SetValue(DBGetText(rsTmp!LastName), intCurrentStudent, SubjectCtr + 9)
                        ' For block 0 this rewrites column 10 with the same ID that GetStudentID
                        ' placed there.
                        .SetValue(DBGetText(rsTmp!Student_ID), intCurrentStudent, SubjectCtr + 10)
                        .SetValue(DBGetText(rsTmp!Program), intCurrentStudent, SubjectCtr + 11)
                    End With

                    ' retID and intCol are updated only after the record is stored, so the block
                    ' choice above uses the counts from before this record.
                    retID = rsTmp!Student_ID
                    intCol = intCol + 1
                    ' Total is cleared so that a record whose tests assign nothing stores an empty
                    ' total instead of the previous subject's total.
                    Total = ""
                    ' Both IIf branches are evaluated before the choice is made, and the chosen
                    ' value is converted to the Short field.
                    PercentageUsed = IIf(rsTmp!Program IsNot DBNull.Value, DBGetDecimal(rsTmp!Program), "5")
                End While
                ' This runs after each student's records, so the wait cursor set by ArrayCount
                ' goes back to normal after the first student while later students are still being
                ' read.
                Me.Cursor = Cursors.Default
                rsTmp.Close()
                rsTmp = Nothing
                Finally
                    If rsTmp IsNot Nothing Then
                        rsTmp.Close()
                        rsTmp = Nothing
                    End If
                End Try
            End If
        Next


        ' Remark columns start at 156, right after the thirteenth block (columns 144 to 155). With
        ' 75 remark rows they reach column 230; more rows would run into the grade-system columns
        ' that start at 231.
        SubjectCtr = 156
        SQL = "SELECT * FROM tblTeacherRemark"
        'Get recordset and loop through it to list all the subject that the student is doing
        rsTmp = CreateReader(SQL)
        While rsTmp.Read
            ' Rows 0 to IntRemarkCount inclusive all receive the same remark text, and students in
            ' rows past that count get none. Example: 3 remark rows fill rows 0 to 3 only.
            For intCtr = 0 To IntRemarkCount
                ScoreArray(intCtr, SubjectCtr) = DBGetText(rsTmp!Remark_Data)
            Next
            ' Each remark row takes the next column in reader order, because the query has no
            ' ORDER BY.
            SubjectCtr = SubjectCtr + 1
        End While
        rsTmp.Close()
        rsTmp = Nothing

        Dim tempCount As Integer = 1
        ' Grade-system columns run from 231 to the last column, 270, which leaves room for 40 rows
        ' of tblDestinyGradeSystem. A 41st row would index past the array's second bound.
        SubjectCtr = 231
        SQL = "SELECT * FROM tblDestinyGradeSystem"
        'Get recordset and loop through it to list all the subject that the student is doing
        rsTmp = CreateReader(SQL)
        While rsTmp.Read
            ' Rows 0 to IntGradeCount, which is four times the grade count, receive each entry.
            ' CStr raises if column_2 is null.
            For intCtr = 0 To IntGradeCount
                ScoreArray(intCtr, SubjectCtr) = CStr(rsTmp!column_2)
            Next
            SubjectCtr = SubjectCtr + 1
        End While
        ' If no student was processed above, this is where the wait cursor set by ArrayCount is
        ' cleared.
        Me.Cursor = Cursors.Default
        rsTmp.Close()
    End Sub
    ''' <summary>
    ''' Drops an all-zero fraction from a score string by checking the characters after a fixed
    ''' position: position 3 for values of 10 or more, position 2 below 10. That assumes two or one
    ''' integer digits plus a separator. Examples: 27.00 gives 27, 27.50 stays 27.50, 5.00 gives 5,
    ''' and 100.00 gives 100 through the separate 100 test.
    ''' </summary>
    Private Function GetNumberDisplay(ByVal value As String) As String
        'Procedure to handle exceptional value like 100 that adds total to 101
        Try
            Dim myvalue As String
            Dim tempvalue As String

            ' An empty value skips the whole block, and the function returns Nothing because no
            ' Return is reached.
            If value <> String.Empty Then
                If CDbl(value) >= 10 Then
                    ' A string too short for the slice, such as 27 or 100 with no decimals, leaves
                    ' nothing to convert. The conversion then throws and the Catch returns an
                    ' empty string.
                    tempvalue = value.Substring(3)
                Else
                    tempvalue = value.Substring(2)
                End If

                ' A non-zero remainder keeps the full string. For example, 9.5 leaves a remainder
                ' of 5 and stays 9.5.
                If CDbl(tempvalue) > 0 Then
                    myvalue = value
                Else
                    ' 100 needs its own case because it has three integer digits, which the
                    ' two-character cut below would shorten to 10.
                    If CDbl(value) = 100 Then
                        myvalue = value.Substring(0, 3)
                    Else
                        If CDbl(value) >= 10 Then
                            myvalue = value.Substring(0, 2)
                        Else
                            myvalue = value.Substring(0, 1)
                        End If
                    End If
                End If
                Return myvalue
            End If

        Catch myerror As Exception
            ' Any slicing or conversion failure is logged and returns an empty string, so the cell
            ' shows blank and the report run continues.
            el.WriteToErrorLog(myerror.Message, myerror.StackTrace, "Error")
            Dim message As String = myerror.Message + vbNewLine + myerror.StackTrace + vbNewLine + "Error"
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Sizes ScoreArray so every later write fits. The row upper bound is the CA record count plus
    ''' the teacher-remark count plus four times the grade count; the columns stay 0 to 270.
    ''' Example: 30 CA records, 5 remarks and 6 grades give ReDim ScoreArray(59, 270), which is rows
    ''' 0 to 59. The sum also keeps the IntRemarkCount and IntGradeCount row limits inside the
    ''' array.
    ''' </summary>
    Private Sub ArrayCount()
        'Get total number of students in the class
        'that are to undergo this exercise and set 
        'it bondary in readiness for the array

        Dim SQL As String
        Dim rsTmp As SqlDataReader
        ' The counters are Short, so a count above 32,767 overflows on assignment and goes to the
        ' Catch.
        Dim IntClassCounter As Short
        Dim IntSubjectCounter As Short
        Dim IntGradeCounter As Short
        Try
            ' The wait cursor stays on through GetStudentID and into GetReport, which resets it.
            Me.Cursor = Cursors.WaitCursor
            'Open Query String. 
            SQL = "SELECT Count(*) As IntCounter FROM vwStudentCA WHERE Class = " & DBCombo(cboClass) & " AND academicyear = " & DBText(cboAcademicYear.Text) & " AND term = " & DBText(cboTerm.Text)

            ' This counts subject records, not students. For example, 10 students with 8 subjects
            ' each give 80, more rows than GetStudentID needs.
            rsTmp = CreateReader(SQL)
            While rsTmp.Read
                ' The count arrives as text and is converted implicitly to Short.
                IntClassCounter = rsTmp.Item("IntCounter").ToString
            End While
            rsTmp.Close()
            rsTmp = Nothing

            'Get nos of rows for the Teacher remark
            SQL = "SELECT Count(*) As IntCounter FROM tblTeacherRemark"
            rsTmp = CreateReader(SQL)
            While rsTmp.Read
                IntSubjectCounter = rsTmp.Item("IntCounter").ToString
            End While
            ' Kept in a field because GetReport uses it as the last row for the remark columns.
            IntRemarkCount = IntSubjectCounter

            rsTmp.Close()
            rsTmp = Nothing

            'Get nos of rows for the Grading system
            SQL = "SELECT Count(*) As IntCounter FROM grade"
            rsTmp = CreateReader(SQL)
            While rsTmp.Read
                IntGradeCounter = rsTmp.Item("IntCounter").ToString
            End While
            ' Multiplied by four before both the field and the array size use it; for example, 6
            ' grade rows become 24.
            IntGradeCounter = IntGradeCounter * 4
            IntGradeCount = IntGradeCounter

            rsTmp.Close()
            ' The ReDim that follows has no Preserve, so the array from an earlier run, or the
            ' one-row starting array, is discarded and every cell starts as Nothing.
            rsTmp = Nothing

            'Set array boundary
            ReDim ScoreArray(IntClassCounter + IntSubjectCounter + IntGradeCounter, 270)
            Me.Cursor = Cursors.Default
        Catch myError As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(myError.Message, myError.StackTrace, "Error")
            Dim message As String = myError.Message + vbNewLine + myError.StackTrace + vbNewLine + "Error"
            SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns no_on_roll for the selected class. The value passes through a String local before
    ''' CInt, so with no matching row it stays Nothing and CInt gives 0. On an exception the error
    ''' is logged and emailed, and the function returns its default of 0.
    ''' </summary>
    Private Function GetClassSize() As Integer
        'This function gets the class size
        Dim SQL As String
        Dim RsTmp As SqlDataReader
        Dim IntResult As String

        Try
            SQL = "SELECT no_on_roll FROM Class WHERE ClassID = " & DBCombo(cboClass)

            RsTmp = CreateReader(SQL)
            While RsTmp.Read
                ' With several rows, the last one read wins.
                IntResult = DBGetInteger(RsTmp!no_on_roll)
            End While
            RsTmp.Close()
            RsTmp = Nothing

            Return CInt(IntResult)

        Catch myerror As Exception
            el.WriteToErrorLog(myerror.Message, myerror.StackTrace, "Error")
            Dim message As String = myerror.Message + vbNewLine + myerror.StackTrace + vbNewLine + "Error"
            SendEmail(message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the contents of tblDestinyRemarks with one row for each ScoreArray row that has a
    ''' student ID in column 10. Array columns 0 to 155 go to column_2 through column_157, and
    ''' columns 156 to 270 go to column_159 through column_273. Teacher remarks therefore start at
    ''' column_159 and grade-system entries at column_234. Every value passes through DBText.
    ''' </summary>
    Private Function CreateMergeTable() As Boolean
        'This procedure creates a Merge table for the report card.
        Dim SQL As String
        Dim x As Integer
        Try

            'Cursor to wait mode
            Me.Cursor = Cursors.WaitCursor

            'This segment clean student record from previous score to prevent double entry.
            SQL = "DELETE FROM tblDestinyRemarks"
            ' The DELETE has no WHERE clause, so every row goes, whichever class produced it.
            ExecuteSQL(SQL)

            Dim IntId As String
            Dim i As Integer
            IntId = ScoreArray(1, 10)


            ' Loops over every row, including the extra rows sized for remarks and grades. The
            ' column 10 test keeps only student rows.
            For i = ScoreArray.GetLowerBound(0) To ScoreArray.GetUpperBound(0)
                If ScoreArray(i, 10) <> Nothing Then
                    ' One INSERT per student, built as a single string of 271 values. The column
                    ' list and the value list must keep the same length and the same order.
                    SQL = "INSERT INTO tblDestinyRemarks(" & _
                            "column_2," & _
                            "column_3," & _
                            "column_4," & _
                            "column_5," & _
                            "column_6," & _
                            "column_7," & _
                            "column_8," & _
                            "column_9, " & _
                            "column_10, " & _
                            "column_11," & _
                            "column_12," & _
                            "column_13," & _
                            "column_14," & _
                            "column_15," & _
                            "column_16," & _
                            "column_17," & _
                            "column_18," & _
                            "column_19," & _
                            "column_20," & _
                            "column_21," & _
                            "column_22," & _
                            "column_23," & _
                            "column_24," & _
                            "column_25," & _
                            "column_26," & _
                            "column_27," & _
                            "column_28," & _
                            "column_29," & _
                            "column_30," & _
                            "column_31," & _
                            "column_32," & _
                            "column_33," & _
                            "column_34," & _
                            "column_35," & _
                            "column_36," & _
                            "column_37," & _
                            "column_38," & _
                            "column_39," & _
                            "column_40," & _
                            "column_41," & _
                            "column_42," & _
                            "column_43," & _
                            "column_44," & _
                            "column_45," & _
                            "column_46," & _
                            "column_47," & _
                            "column_48," & _
                            "column_49," & _
                            "column_50," & _
                            "column_51," & _
                            "column_52," & _
                            "column_53," & _
                            "column_54," & _
                            "column_55," & _
                            "column_56," & _
                            "column_57," & _
                            "column_58," & _
                            "column_59," & _
                            "column_60," & _
                            "column_61," & _
                            "column_62," & _
                            "column_63," & _
                            "column_64," & _
                            "column_65," & _
                            "column_66," & _
                            "column_67," & _
                            "column_68," & _
                            "column_69," & _
                            "column_70," & _
                            "column_71," & _
                            "column_72," & _
                            "column_73," & _
                            "column_74," & _
                            "column_75," & _
                            "column_76," & _
                            "column_77," & _
                            "column_78," & _
                            "column_79," & _
                            "column_80," & _
                            "column_81," & _
                            "column_82," & _
                            "column_83," & _
                            "column_84," & _
                            "column_85," & _
                            "column_86," & _
                            "column_87," & _
                            "column_88," & _
                            "column_89," & _
                            "column_90," & _
                            "column_91," & _
                            "column_92," & _
                            "column_93," & _
                            "column_94," & _
                            "column_95," & _
                            "column_96," & _
                            "column_97," & _
                            "column_98," & _
                            "column_99," & _
                            "column_100," & _
                            "column_101," & _
                            "column_102," & _
                            "column_103," & _
                            "column_104," & _
                            "column_105," & _
                            "column_106," & _
                            "column_107," & _
                            "column_108," & _
                            "column_109," & _
                            "column_110," & _
                            "column_111," & _
                            "column_112," & _
                            "column_113," & _
                            "column_114," & _
                            "column_115," & _
                            "column_116," & _
                            "column_117," & _
                            "column_118," & _
                            "column_119," & _
                            "column_120," & _
                            "column_121," & _
                            "column_122," & _
                            "column_123," & _
                            "column_124," & _
                            "column_125," & _
                            "column_126," & _
                            "column_127," & _
                            "column_128," & _
                            "column_129," & _
                            "column_130," & _
                            "column_131," & _
                            "column_132," & _
                            "column_133," & _
                            "column_134," & _
                            "column_135," & _
                            "column_136," & _
                            "column_137," & _
                            "column_138," & _
                            "column_139," & _
                            "column_140," & _
                            "column_141," & _
                            "column_142," & _
                            "column_143," & _
                            "column_144," & _
                            "column_145," & _
                            "column_146," & _
                            "column_147," & _
                            "column_148," & _
                            "column_149," & _
                            "column_150," & _
                            "column_151," & _
                            "column_152," & _
                            "column_153," & _
                            "column_154," & _
                            "column_155," & _
                            "column_156," & _
                            "column_157," & _
                            "column_159," & _
                            "column_160," & _
                            "column_161," & _
                            "column_162," & _
                            "column_163," & _
                            "column_164," & _
                            "column_165," & _
                            "column_166," & _
                            "column_167," & _
                            "column_168," & _
                            "column_169," & _
                            "column_170," & _
                            "column_171," & _
                            "column_172," & _
                            "column_173," & _
                            "column_174," & _
                            "column_175," & _
                            "column_176," & _
                            "column_177," & _
                            "column_178," & _
                            "column_179," & _
                            "column_180," & _
                            "column_181," & _
                            "column_182," & _
                            "column_183," & _
                            "column_184," & _
                            "column_185," & _
                            "column_186," & _
                            "column_187," & _
                            "column_188," & _
                            "column_189," & _
                            "column_190," & _
                            "column_191," & _
                            "column_192," & _
                            "column_193," & _
                            "column_194," & _
                            "column_195," & _
                            "column_196," & _
                            "column_197," & _
                            "column_198," & _
                            "column_199," & _
                            "column_200," & _
                            "column_201," & _
                            "column_202," & _
                            "column_203," & _
                            "column_204," & _
                            "column_205," & _
                            "column_206," & _
                            "column_207," & _
                            "column_208," & _
                            "column_209," & _
                            "column_210," & _
                            "column_211," & _
                            "column_212," & _
                            "column_213," & _
                            "column_214," & _
                            "column_215," & _
                            "column_216," & _
                            "column_217," & _
                            "column_218," & _
                            "column_219," & _
                            "column_220," & _
                            "column_221," & _
                            "column_222," & _
                            "column_223," & _
                            "column_224," & _
                            "column_225," & _
                            "column_226," & _
                            "column_227," & _
                            "column_228," & _
                            "column_229," & _
                            "column_230," & _
                            "column_231," & _
                            "column_232," & _
                            "column_233," & _
                            "column_234," & _
                            "column_235," & _
                            "column_236," & _
                            "column_237," & _
                            "column_238," & _
                            "column_239," & _
                            "column_240," & _
                            "column_241," & _
                            "column_242," & _
                            "column_243," & _
                            "column_244," & _
                            "column_245," & _
                            "column_246," & _
                            "column_247," & _
                            "column_248," & _
                            "column_249," & _
                            "column_250," & _
                            "column_251," & _
                            "column_252," & _
                            "column_253," & _
                            "column_254," & _
                            "column_255," & _
                            "column_256," & _
                            "column_257," & _
                            "column_258," & _
                            "column_259," & _
                            "column_260," & _
                            "column_261," & _
                            "column_262," & _
                            "column_263," & _
                            "column_264," & _
                            "column_265," & _
                            "column_266," & _
                            "column_267," & _
                            "column_268," & _
                            "column_269," & _
                            "column_270," & _
                            "column_271," & _
                            "column_272," & _
                            "column_273" & _
                            ") VALUES (" & _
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
                            DBText(ScoreArray(i, 11)) & "," & _
                            DBText(ScoreArray(i, 12)) & "," & _
                            DBText(ScoreArray(i, 13)) & "," & _
                            DBText(ScoreArray(i, 14)) & "," & _
                            DBText(ScoreArray(i, 15)) & "," & _
                            DBText(ScoreArray(i, 16)) & "," & _
                            DBText(ScoreArray(i, 17)) & "," & _
                            DBText(ScoreArray(i, 18)) & "," & _
                            DBText(ScoreArray(i, 19)) & "," & _
                            DBText(ScoreArray(i, 20)) & "," & _
                            DBText(ScoreArray(i, 21)) & "," & _
                            DBText(ScoreArray(i, 22)) & "," & _
                            DBText(ScoreArray(i, 23)) & "," & _
                            DBText(ScoreArray(i, 24)) & "," & _
                            DBText(ScoreArray(i, 25)) & "," & _
                            DBText(ScoreArray(i, 26)) & "," & _
                            DBText(ScoreArray(i, 27)) & "," & _
                            DBText(ScoreArray(i, 28)) & "," & _
                            DBText(ScoreArray(i, 29)) & "," & _
                            DBText(ScoreArray(i, 30)) & "," & _
                            DBText(ScoreArray(i, 31)) & "," & _
                            DBText(ScoreArray(i, 32)) & "," & _
                            DBText(ScoreArray(i, 33)) & "," & _
                            DBText(ScoreArray(i, 34)) & "," & _
                            DBText(ScoreArray(i, 35)) & "," & _
                            DBText(ScoreArray(i, 36)) & "," & _
                            DBText(ScoreArray(i, 37)) & "," & _
                            DBText(ScoreArray(i, 38)) & "," & _
                            DBText(ScoreArray(i, 39)) & "," & _
                            DBText(ScoreArray(i, 40)) & "," & _
                            DBText(ScoreArray(i, 41)) & "," & _
                            DBText(ScoreArray(i, 42)) & "," & _
                            DBText(ScoreArray(i, 43)) & "," & _
                            DBText(ScoreArray(i, 44)) & "," & _
                            DBText(ScoreArray(i, 45)) & "," & _
                            DBText(ScoreArray(i, 46)) & "," & _
                            DBText(ScoreArray(i, 47)) & "," & _
                            DBText(ScoreArray(i, 48)) & "," & _
                            DBText(ScoreArray(i, 49)) & "," & _
                            DBText(ScoreArray(i, 50)) & "," & _
                            DBText(ScoreArray(i, 51)) & "," & _
                            DBText(ScoreArray(i, 52)) & "," & _
                            DBText(ScoreArray(i, 53)) & "," & _
                            DBText(ScoreArray(i, 54)) & "," & _
                            DBText(ScoreArray(i, 55)) & "," & _
                            DBText(ScoreArray(i, 56)) & "," & _
                            DBText(ScoreArray(i, 57)) & "," & _
                            DBText(ScoreArray(i, 58)) & "," & _
                            DBText(ScoreArray(i, 59)) & "," & _
                            DBText(ScoreArray(i, 60)) & "," & _
                            DBText(ScoreArray(i, 61)) & "," & _
                            DBText(ScoreArray(i, 62)) & "," & _
                            DBText(ScoreArray(i, 63)) & "," & _
                            DBText(ScoreArray(i, 64)) & "," & _
                            DBText(ScoreArray(i, 65)) & "," & _
                            DBText(ScoreArray(i, 66)) & "," & _
                            DBText(ScoreArray(i, 67)) & "," & _
                            DBText(ScoreArray(i, 68)) & "," & _
                            DBText(ScoreArray(i, 69)) & "," & _
                            DBText(ScoreArray(i, 70)) & "," & _
                            DBText(ScoreArray(i, 71)) & "," & _
                            DBText(ScoreArray(i, 72)) & "," & _
                            DBText(ScoreArray(i, 73)) & "," & _
                            DBText(ScoreArray(i, 74)) & "," & _
                            DBText(ScoreArray(i, 75)) & "," & _
                            DBText(ScoreArray(i, 76)) & "," & _
                            DBText(ScoreArray(i, 77)) & "," & _
                            DBText(ScoreArray(i, 78)) & "," & _
                            DBText(ScoreArray(i, 79)) & "," & _
                            DBText(ScoreArray(i, 80)) & "," & _
                            DBText(ScoreArray(i, 81)) & "," & _
                            DBText(ScoreArray(i, 82)) & "," & _
                            DBText(ScoreArray(i, 83)) & "," & _
                            DBText(ScoreArray(i, 84)) & "," & _
                            DBText(ScoreArray(i, 85)) & "," & _
                            DBText(ScoreArray(i, 86)) & "," & _
                            DBText(ScoreArray(i, 87)) & "," & _
                            DBText(ScoreArray(i, 88)) & "," & _
                            DBText(ScoreArray(i, 89)) & "," & _
                            DBText(ScoreArray(i, 90)) & "," & _
                            DBText(ScoreArray(i, 91)) & "," & _
                            DBText(ScoreArray(i, 92)) & "," & _
                            DBText(ScoreArray(i, 93)) & "," & _
                            DBText(ScoreArray(i, 94)) & "," & _
                            DBText(ScoreArray(i, 95)) & "," & _
                            DBText(ScoreArray(i, 96)) & "," & _
                            DBText(ScoreArray(i, 97)) & "," & _
                            DBText(ScoreArray(i, 98)) & "," & _
                            DBText(ScoreArray(i, 99)) & "," & _
                            DBText(ScoreArray(i, 100)) & "," & _
                            DBText(ScoreArray(i, 101)) & "," & _
                            DBText(ScoreArray(i, 102)) & "," & _
                            DBText(ScoreArray(i, 103)) & "," & _
                            DBText(ScoreArray(i, 104)) & "," & _
                            DBText(ScoreArray(i, 105)) & "," & _
                            DBText(ScoreArray(i, 106)) & "," & _
                            DBText(ScoreArray(i, 107)) & "," & _
                            DBText(ScoreArray(i, 108)) & "," & _
                            DBText(ScoreArray(i, 109)) & "," & _
                            DBText(ScoreArray(i, 110)) & "," & _
                            DBText(ScoreArray(i, 111)) & "," & _
                            DBText(ScoreArray(i, 112)) & "," & _
                            DBText(ScoreArray(i, 113)) & "," & _
                            DBText(ScoreArray(i, 114)) & "," & _
                            DBText(ScoreArray(i, 115)) & "," & _
                            DBText(ScoreArray(i, 116)) & "," & _
                            DBText(ScoreArray(i, 117)) & "," & _
                            DBText(ScoreArray(i, 118)) & "," & _
                            DBText(ScoreArray(i, 119)) & "," & _
                            DBText(ScoreArray(i, 120)) & "," & _
                            DBText(ScoreArray(i, 121)) & "," & _
                            DBText(ScoreArray(i, 122)) & "," & _
                            DBText(ScoreArray(i, 123)) & "," & _
                            DBText(ScoreArray(i, 124)) & "," & _
                            DBText(ScoreArray(i, 125)) & "," & _
                            DBText(ScoreArray(i, 126)) & "," & _
                            DBText(ScoreArray(i, 127)) & "," & _
                            DBText(ScoreArray(i, 128)) & "," & _
                            DBText(ScoreArray(i, 129)) & "," & _
                            DBText(ScoreArray(i, 130)) & "," & _
                            DBText(ScoreArray(i, 131)) & "," & _
                            DBText(ScoreArray(i, 132)) & "," & _
                            DBText(ScoreArray(i, 133)) & "," & _
                            DBText(ScoreArray(i, 134)) & "," & _
                            DBText(ScoreArray(i, 135)) & "," & _
                            DBText(ScoreArray(i, 136)) & "," & _
                            DBText(ScoreArray(i, 137)) & "," & _
                            DBText(ScoreArray(i, 138)) & "," & _
                            DBText(ScoreArray(i, 139)) & "," & _
                            DBText(ScoreArray(i, 140)) & "," & _
                            DBText(ScoreArray(i, 141)) & "," & _
                            DBText(ScoreArray(i, 142)) & "," & _
                            DBText(ScoreArray(i, 143)) & "," & _
                            DBText(ScoreArray(i, 144)) & "," & _
                            DBText(ScoreArray(i, 145)) & "," & _
                            DBText(ScoreArray(i, 146)) & "," & _
                            DBText(ScoreArray(i, 147)) & "," & _
                            DBText(ScoreArray(i, 148)) & "," & _
                            DBText(ScoreArray(i, 149)) & "," & _
                            DBText(ScoreArray(i, 150)) & "," & _
                            DBText(ScoreArray(i, 151)) & "," & _
                            DBText(ScoreArray(i, 152)) & "," & _
                            DBText(ScoreArray(i, 153)) & "," & _
                            DBText(ScoreArray(i, 154)) & "," & _
                            DBText(ScoreArray(i, 155)) & "," & _
                            DBText(ScoreArray(i, 156)) & "," & _
                            DBText(ScoreArray(i, 157)) & "," & _
                            DBText(ScoreArray(i, 158)) & "," & _
                            DBText(ScoreArray(i, 159)) & "," & _
                            DBText(ScoreArray(i, 160)) & "," & _
                            DBText(ScoreArray(i, 161)) & "," & _
                            DBText(ScoreArray(i, 162)) & "," & _
                            DBText(ScoreArray(i, 163)) & "," & _
                            DBText(ScoreArray(i, 164)) & "," & _
                            DBText(ScoreArray(i, 165)) & "," & _
                            DBText(ScoreArray(i, 166)) & "," & _
                            DBText(ScoreArray(i, 167)) & "," & _
                            DBText(ScoreArray(i, 168)) & "," & _
                            DBText(ScoreArray(i, 169)) & "," & _
                            DBText(ScoreArray(i, 170)) & "," & _
                            DBText(ScoreArray(i, 171)) & "," & _
                            DBText(ScoreArray(i, 172)) & "," & _
                            DBText(ScoreArray(i, 173)) & "," & _
                            DBText(ScoreArray(i, 174)) & "," & _
                            DBText(ScoreArray(i, 175)) & "," & _
                            DBText(ScoreArray(i, 176)) & "," & _
                            DBText(ScoreArray(i, 177)) & "," & _
                            DBText(ScoreArray(i, 178)) & "," & _
                            DBText(ScoreArray(i, 179)) & "," & _
                            DBText(ScoreArray(i, 180)) & "," & _
                            DBText(ScoreArray(i, 181)) & "," & _
                            DBText(ScoreArray(i, 182)) & "," & _
                            DBText(ScoreArray(i, 183)) & "," & _
                            DBText(ScoreArray(i, 184)) & "," & _
                            DBText(ScoreArray(i, 185)) & "," & _
                            DBText(ScoreArray(i, 186)) & "," & _
                            DBText(ScoreArray(i, 187)) & "," & _
                            DBText(ScoreArray(i, 188)) & "," & _
                            DBText(ScoreArray(i, 189)) & "," & _
                            DBText(ScoreArray(i, 190)) & "," & _
                            DBText(ScoreArray(i, 191)) & "," & _
                            DBText(ScoreArray(i, 192)) & "," & _
                            DBText(ScoreArray(i, 193)) & "," & _
                            DBText(ScoreArray(i, 194)) & "," & _
                            DBText(ScoreArray(i, 195)) & "," & _
                            DBText(ScoreArray(i, 196)) & "," & _
                            DBText(ScoreArray(i, 197)) & "," & _
                            DBText(ScoreArray(i, 198)) & "," & _
                            DBText(ScoreArray(i, 199)) & "," & _
                            DBText(ScoreArray(i, 200)) & "," & _
                            DBText(ScoreArray(i, 201)) & "," & _
                            DBText(ScoreArray(i, 202)) & "," & _
                            DBText(ScoreArray(i, 203)) & "," & _
                            DBText(ScoreArray(i, 204)) & "," & _
                            DBText(ScoreArray(i, 205)) & "," & _
                            DBText(ScoreArray(i, 206)) & "," & _
                            DBText(ScoreArray(i, 207)) & "," & _
                            DBText(ScoreArray(i, 208)) & "," & _
                            DBText(ScoreArray(i, 209)) & "," & _
                            DBText(ScoreArray(i, 210)) & "," & _
                            DBText(ScoreArray(i, 211)) & "," & _
                            DBText(ScoreArray(i, 212)) & "," & _
                            DBText(ScoreArray(i, 213)) & "," & _
                            DBText(ScoreArray(i, 214)) & "," & _
                            DBText(ScoreArray(i, 215)) & "," & _
                            DBText(ScoreArray(i, 216)) & "," & _
                            DBText(ScoreArray(i, 217)) & "," & _
                            DBText(ScoreArray(i, 218)) & "," & _
                            DBText(ScoreArray(i, 219)) & "," & _
                            DBText(ScoreArray(i, 220)) & "," & _
                            DBText(ScoreArray(i, 221)) & "," & _
                            DBText(ScoreArray(i, 222)) & "," & _
                            DBText(ScoreArray(i, 223)) & "," & _
                            DBText(ScoreArray(i, 224)) & "," & _
                            DBText(ScoreArray(i, 225)) & "," & _
                            DBText(ScoreArray(i, 226)) & "," & _
                            DBText(ScoreArray(i, 227)) & "," & _
                            DBText(ScoreArray(i, 228)) & "," & _
                            DBText(ScoreArray(i, 229)) & "," & _
                            DBText(ScoreArray(i, 230)) & "," & _
                            DBText(ScoreArray(i, 231)) & "," & _
                            DBText(ScoreArray(i, 232)) & "," & _
                            DBText(ScoreArray(i, 233)) & "," & _
                            DBText(ScoreArray(i, 234)) & "," & _
                            DBText(ScoreArray(i, 235)) & "," & _
                            DBText(ScoreArray(i, 236)) & "," & _
                            DBText(ScoreArray(i, 237)) & "," & _
                            DBText(ScoreArray(i, 238)) & "," & _
                            DBText(ScoreArray(i, 239)) & "," & _
                            DBText(ScoreArray(i, 240)) & "," & _
                            DBText(ScoreArray(i, 241)) & "," & _
                            DBText(ScoreArray(i, 242)) & "," & _
                            DBText(ScoreArray(i, 243)) & "," & _
                            DBText(ScoreArray(i, 244)) & "," & _
                            DBText(ScoreArray(i, 245)) & "," & _
                            DBText(ScoreArray(i, 246)) & "," & _
                            DBText(ScoreArray(i, 247)) & "," & _
                            DBText(ScoreArray(i, 248)) & "," & _
                            DBText(ScoreArray(i, 249)) & "," & _
                            DBText(ScoreArray(i, 250)) & "," & _
                            DBText(ScoreArray(i, 251)) & "," & _
                            DBText(ScoreArray(i, 252)) & "," & _
                            DBText(ScoreArray(i, 253)) & "," & _
                            DBText(ScoreArray(i, 254)) & "," & _
                            DBText(ScoreArray(i, 255)) & "," & _
                            DBText(ScoreArray(i, 256)) & "," & _
                            DBText(ScoreArray(i, 257)) & "," & _
                            DBText(ScoreArray(i, 258)) & "," & _
                            DBText(ScoreArray(i, 259)) & "," & _
                            DBText(ScoreArray(i, 260)) & "," & _
                            DBText(ScoreArray(i, 261)) & "," & _
                            DBText(ScoreArray(i, 262)) & "," & _
                            DBText(ScoreArray(i, 263)) & "," & _
                            DBText(ScoreArray(i, 264)) & "," & _
                            DBText(ScoreArray(i, 265)) & "," & _
                            DBText(ScoreArray(i, 266)) & "," & _
                            DBText(ScoreArray(i, 267)) & "," & _
                            DBText(ScoreArray(i, 268)) & "," & _
                            DBText(ScoreArray(i, 269)) & "," & _
                            DBText(ScoreArray(i, 270)) & _
                            ")"

                    'Run SQL statement
                    ExecuteSQLReturn(SQL)
                    x = x + 1
                End If

            Next
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The user sees the message, the error is logged and emailed, and the function returns
            ' False.
            MsgBox("An error occurred when creating Report info, no data has committed to the Database. Please try again", _
                                         MsgBoxStyle.Information, "ElneTec")

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills the same twenty slots from the whole grade table in reader order, without taking a
    ''' class argument. btnPrintReport_Click calls the overload that takes a class name.
    ''' </summary>
    Private Sub GetGradeSystem()
        'Get grading values from the DB and assign them to variables. 
        'This is on form load and saves repetitions by so many routines
        Dim SQL As String
        Dim rsSettings As SqlDataReader
        ' Counter is the 1-based slot for the row just read, as in the other overload.
        Dim Counter As Integer = 1

        On Error GoTo CatchError
        SQL = "SELECT * FROM grade"
        rsSettings = CreateReader(SQL)
        ' Rows after the twentieth still advance Counter but match no slot.
        While rsSettings.Read
            If Counter = 1 Then
                grade1 = rsSettings("grade")
                Remark1 = rsSettings("Comment")
                lower1 = rsSettings("lower_range")
                upper1 = rsSettings("upper_range")
            End If
            If Counter = 2 Then
                grade2 = rsSettings("grade")
                Remark2 = rsSettings("Comment")
                lower2 = rsSettings("lower_range")
                upper2 = rsSettings("upper_range")
            End If
            If Counter = 3 Then
                Remark3 = rsSettings("Comment")
                grade3 = rsSettings("grade")
                lower3 = rsSettings("lower_range")
                upper3 = rsSettings("upper_range")
            End If
            If Counter = 4 Then
                grade4 = rsSettings("grade")
                Remark4 = rsSettings("Comment")
                lower4 = rsSettings("lower_range")
                upper4 = rsSettings("upper_range")
            End If
            If Counter = 5 Then
                grade5 = rsSettings("grade")
                Remark5 = rsSettings("Comment")
                lower5 = rsSettings("lower_range")
                upper5 = rsSettings("upper_range")
            End If
            If Counter = 6 Then
                grade6 = rsSettings("grade")
                Remark6 = rsSettings("Comment")
                lower6 = rsSettings("lower_range")
                upper6 = rsSettings("upper_range")
            End If
            If Counter = 7 Then
                grade7 = rsSettings("grade")
                Remark7 = rsSettings("Comment")
                lower7 = rsSettings("lower_range")
                upper7 = rsSettings("upper_range")
            End If
            If Counter = 8 Then
                grade8 = rsSettings("grade")
                Remark8 = rsSettings("Comment")
                lower8 = rsSettings("lower_range")
                upper8 = rsSettings("upper_range")
            End If
            If Counter = 9 Then
                grade9 = rsSettings("grade")
                Remark9 = rsSettings("Comment")
                lower9 = rsSettings("lower_range")
                upper9 = rsSettings("upper_range")
            End If
            If Counter = 10 Then
                grade10 = rsSettings("grade")
                Remark10 = rsSettings("Comment")
                lower10 = rsSettings("lower_range")
                upper10 = rsSettings("upper_range")
            End If
            If Counter = 11 Then
                grade11 = rsSettings("grade")
                Remark11 = rsSettings("Comment")
                lower11 = rsSettings("lower_range")
                upper11 = rsSettings("upper_range")
            End If
            If Counter = 12 Then
                grade12 = rsSettings("grade")
                Remark12 = rsSettings("Comment")
                lower12 = rsSettings("lower_range")
                upper12 = rsSettings("upper_range")
            End If
            If Counter = 13 Then
                grade13 = rsSettings("grade")
                Remark13 = rsSettings("Comment")
                lower13 = rsSettings("lower_range")
                upper13 = rsSettings("upper_range")
            End If
            If Counter = 14 Then
                grade14 = rsSettings("grade")
                Remark14 = rsSettings("Comment")
                lower14 = rsSettings("lower_range")
                upper14 = rsSettings("upper_range")
            End If
            If Counter = 15 Then
                grade15 = rsSettings("grade")
                Remark15 = rsSettings("Comment")
                lower15 = rsSettings("lower_range")
                upper15 = rsSettings("upper_range")
            End If
            If Counter = 16 Then
                grade16 = rsSettings("grade")
                Remark16 = rsSettings("Comment")
                lower16 = rsSettings("lower_range")
                upper16 = rsSettings("upper_range")
            End If
            If Counter = 17 Then
                grade17 = rsSettings("grade")
                Remark17 = rsSettings("Comment")
                lower17 = rsSettings("lower_range")
                upper17 = rsSettings("upper_range")
            End If
            If Counter = 18 Then
                grade18 = rsSettings("grade")
                Remark18 = rsSettings("Comment")
                lower18 = rsSettings("lower_range")
                upper18 = rsSettings("upper_range")
            End If
            If Counter = 19 Then
                grade19 = rsSettings("grade")
                Remark19 = rsSettings("Comment")
                lower19 = rsSettings("lower_range")
                upper19 = rsSettings("upper_range")
            End If
            If Counter = 20 Then
                grade20 = rsSettings("grade")
                lower20 = rsSettings("lower_range")
                upper20 = rsSettings("upper_range")
            End If

            ' Counter advances even when no If matched, so the slot number always equals the row's
            ' position in the reader.
            Counter = Counter + 1
        End While
        'Return cursor to default
        Me.Cursor = Cursors.Default
        rsSettings.Close()
        rsSettings = Nothing
        ' Exit Sub keeps the success path from running the CatchError cleanup.
        Exit Sub

CatchError:
        GeneralError("AddStudent.FillFormWithSubjects", Err.GetException)
        ' Resume Next makes the cleanup continue past a second failure while closing the reader.
        On Error Resume Next
        If rsSettings IsNot Nothing Then
            rsSettings.Close()
            rsSettings = Nothing
        End If
    End Sub

End Class
