' Lets the user pick an academic year and term for one student, then acts on the form's Tag: for a
' terminal report it builds a grid of subject marks, grades and remarks, fills attendance and
' conduct labels, saves everything to PrintStudentReport and opens the report viewer; other Tags
' open the cumulative or class performance form. The terminal report steps share state through the
' form's fields and must run in order. GetGradeSystem loads the grade bands before GetReport and
' GetRemark use them, and GetReport sets PercentageUsed before GetCAPercentage reads it.
' SaveFormDataForPrint then reads the grid and labels the earlier steps filled. PastStudent
' switches every query to the archived student tables.
Option Compare Text
Option Explicit On
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Public Class frmSelectYearTerm

    'Error logger
    Private el As ErrorLogger
    ''' <summary>
    ''' Set by GetReport to the Class column of each assessment row read, so it ends up holding the
    ''' last row's class.
    ''' </summary>
    Private ClassName As String
    ''' <summary>
    ''' Filled by GetStudentDetails and used as the key into tblFather, tblMother and tblGuardian.
    ''' </summary>
    Private ParentID As String
    ''' <summary>
    ''' Last name, first name and middle names joined with single spaces, e.g. "Doe John K".
    ''' </summary>
    Private StudentName As String
    ''' <summary>
    ''' Taken from the first parent table that has a row for ParentID, checked father, then mother,
    ''' then guardian.
    ''' </summary>
    Private ParentName As String
    ''' <summary>
    ''' Read alongside ParentName. The saved report takes its address from the student screen's
    ''' txtPostalAddress instead.
    ''' </summary>
    Private PostalAddress As String
    ''' <summary>
    ''' The grade, lower, upper and Remark fields with the same number form one grade band, filled
    ''' by GetGradeSystem from the grade table in the order its rows are read, up to twenty bands.
    ''' </summary>
    Private grade1 As String
    Private grade2 As String
    Private grade3 As String
    Private grade4 As String
    Private grade5 As String
    Private grade6 As String
    Private grade7 As String
    Private grade8 As String
    Private grade9 As String
    Private grade10 As String
    Private grade11 As String
    Private grade12 As String
    Private grade13 As String
    Private grade14 As String
    Private grade15 As String
    Private grade16 As String
    Private grade17 As String
    Private grade18 As String
    Private grade19 As String
    Private grade20 As String
    ''' <summary>
    ''' Inclusive lower bound of the band with the same number, compared with &gt;=.
    ''' </summary>
    Private lower1 As Decimal
    Private lower2 As Decimal
    Private lower3 As Decimal
    Private lower4 As Decimal
    Private lower5 As Decimal
    Private lower6 As Decimal
    Private lower7 As Decimal
    Private lower8 As Decimal
    Private lower9 As Decimal
    Private lower10 As Decimal
    Private lower11 As Decimal
    Private lower12 As Decimal
    Private lower13 As Decimal
    Private lower14 As Decimal
    Private lower15 As Decimal
    Private lower16 As Decimal
    Private lower17 As Decimal
    Private lower18 As Decimal
    Private lower19 As Decimal
    Private lower20 As Decimal
    ''' <summary>
    ''' Inclusive upper bound of the band with the same number, compared with &lt;=.
    ''' </summary>
    Private upper1 As Decimal
    Private upper2 As Decimal
    Private upper3 As Decimal
    Private upper4 As Decimal
    Private upper5 As Decimal
    Private upper6 As Decimal
    Private upper7 As Decimal
    Private upper8 As Decimal
    Private upper9 As Decimal
    Private upper10 As Decimal
    Private upper11 As Decimal
    Private upper12 As Decimal
    Private upper13 As Decimal
    Private upper14 As Decimal
    Private upper15 As Decimal
    Private upper16 As Decimal
    Private upper17 As Decimal
    Private upper18 As Decimal
    Private upper19 As Decimal
    Private upper20 As Decimal
    ''' <summary>
    ''' The grade table's Comment for the band with the same number, returned by GetRemark.
    ''' </summary>
    Private Remark1 As String
    Private Remark2 As String
    Private Remark3 As String
    Private Remark4 As String
    Private Remark5 As String
    Private Remark6 As String
    Private Remark7 As String
    Private Remark8 As String
    Private Remark9 As String
    Private Remark10 As String
    Private Remark11 As String
    Private Remark12 As String
    Private Remark13 As String
    Private Remark14 As String
    Private Remark15 As String
    Private Remark16 As String
    Private Remark17 As String
    Private Remark18 As String
    Private Remark19 As String
    Private Remark20 As String
    ''' <summary>
    ''' Set by GetReport from the Program column, 5 when that column is null. GetCAPercentage uses
    ''' it as percentage_id, so GetReport has to run first.
    ''' </summary>
    Private PercentageUsed As Integer
    ''' <summary>
    ''' The no_on_roll value read by GetStudentDetails, saved as text with every printed row.
    ''' </summary>
    Private ClassSize As Integer
    ''' <summary>
    ''' Set by OldStudentInformation: the student and class are its past student's, and the marks
    ''' are those archived in CAPastStudents.
    ''' </summary>
    Friend PastStudent As Boolean


    ''' <summary>
    ''' The student ID and class come from the student screen that opened this form (EditStudentInfo,
    ''' or OldStudentInformation for a past student). The year list is made distinct and sorted in
    ''' ascending order.
    ''' </summary>
    Private Sub frmSelectYearTerm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' Any failure below jumps to L0, which logs the error and closes the reader if one was
        ' opened.
        On Error GoTo L0
        ' The If picks which screen's control to read, so PastStudent has to be set before this
        ' form loads or the ID and class come from the wrong screen.
        lblStudentID.Text = If(PastStudent, OldStudentInformation.txtStudent_ID, EditStudentInfo.txtStudent_ID).Text
        lblClass.Text = If(PastStudent, OldStudentInformation.cboClass, EditStudentInfo.cboClass).Text
        Dim sq1U As String = "SELECT distinct academicyear FROM year ORDER BY academicyear asc"
        Dim dr1U As SqlDataReader = CreateReader(sq1U)
        While dr1U.Read
            ' Each year is added as text. Because the query uses distinct, the list has no
            ' duplicates.
            cboAcademicYear.Items.Add(CStr(dr1U.Item("academicyear")))
        End While
        dr1U.Close()
        dr1U = Nothing
        Exit Sub
L0:
        ' The exception is reported under a fixed label string. On Error Resume Next then stops
        ' the cleanup from raising again.
        GeneralError("GetClass.FillComboWithClass", Err.GetException)
        On Error Resume Next
        If Not dr1U Is Nothing Then dr1U.Close()
        dr1U = Nothing
    End Sub

    ''' <summary>
    ''' Option Compare Text makes these Tag comparisons case-insensitive, so "terminal report" also
    ''' takes the first branch. A Tag that matches none of the three only closes the form.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        If Me.Tag = "Terminal Report" Then
            ' Order matters: the grid is cleared, student details and grade bands are loaded, and
            ' optionally the core header is added. GetReport then fills rows and sets
            ' PercentageUsed, and the label-filling steps run before the save.
            ClearDataGridViewContent()
            GetStudentDetails(lblStudentID.Text)
            ' Must come before GetReport, which grades each row against the bands this fills.
            GetGradeSystem("")
            ' For SHS the "CORE SUBJECTS" header row is added first, so it becomes row 0 and sits
            ' above the subject rows.
            If General.SHS Then
                CreateCoreEntry()
            End If

            ' Besides the rows, this sets PercentageUsed, which GetCAPercentage below reads.
            GetReport()
            ' The attendance and conduct labels filled here are read back by SaveFormDataForPrint.
            GetAttendance()
            GetConduct()
            GetCAPercentage()
            ' The viewer opens only when the save committed. A rolled-back save shows nothing.
            If SaveFormDataForPrint() Then
                ' The Tag tells the shared viewer which report to render.
                ReportBuiltinViewer.Tag = "StudentTerminalReport"
                ReportBuiltinViewer.Show()
            End If
        ElseIf Me.Tag = "Cummulative" Then
            ' Only OldStudentInformation asks for this: the past student's record, which reads lblStudentID.
            frmPastStudentCummula.Tag = "Individual"
            frmPastStudentCummula.Show()
        ElseIf Me.Tag = "Class Performance" Then
            frmBroadSheetGraph.ShowDialog()
        End If
        ' Runs after every branch, including a failed save. The other forms are opened before this
        ' one closes.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces the contents of PrintStudentReport with one row per grid row, all inside one
    ''' transaction. Returns True after commit and False after rollback. Header rows such as
    ''' "ELECTIVE SUBJECTS" are inserted too, with empty mark columns.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean
        Dim strSQL As String
        Dim dr1E As SqlDataReader
        Dim intIndex As Integer
        Dim strRemark As String
        Try
            Cursor = Cursors.WaitCursor
            ' Wrapping the delete and the inserts together means a failure part-way rolls back to
            ' the table's previous contents, not a half-written report.
            TransactionBegin()
            ' The table holds a single report at a time, so it is emptied before each build.
            ExecuteSQLReturn("DELETE FROM PrintStudentReport")
            ' GetReport turns AllowUserToAddRows off when it finishes, so Rows.Count then counts
            ' only data and header rows, not the placeholder new row.
            For intIndex = 0 To dgvStudentReport.Rows.Count - 1
                ' Cells are read by column name, so reordering the grid's columns does not change
                ' what is saved.
                Dim strSubject As String = IIf(dgvStudentReport.Rows(intIndex).Cells("colSubject").Value Is Nothing, "", dgvStudentReport.Rows(intIndex).Cells("colSubject").Value)
                Dim classts As String = IIf(dgvStudentReport.Rows(intIndex).Cells("colClassTest").Value Is Nothing, "", dgvStudentReport.Rows(intIndex).Cells("colClassTest").Value)
                Dim exam As String = IIf(dgvStudentReport.Rows(intIndex).Cells("colExams").Value Is Nothing, "", dgvStudentReport.Rows(intIndex).Cells("colExams").Value.ToString)
                Dim totalscore As String = IIf(dgvStudentReport.Rows(intIndex).Cells("colTotalScore").Value Is Nothing, "", dgvStudentReport.Rows(intIndex).Cells("colTotalScore").Value)
                Dim grade As String = IIf(dgvStudentReport.Rows(intIndex).Cells("colGrade").Value Is Nothing, "", dgvStudentReport.Rows(intIndex).Cells("colGrade").Value.ToString)
                Dim position As String = IIf(dgvStudentReport.Rows(intIndex).Cells("colPosition").Value Is Nothing, "", dgvStudentReport.Rows(intIndex).Cells("colPosition").Value)
                strRemark = ""
                If Not dgvStudentReport.Rows(intIndex).Cells("colRemark").Value Is Nothing Then strRemark = dgvStudentReport.Rows(intIndex).Cells("colRemark").Value
                ' Each grid row repeats the student-level values: name, ID, class, term, year,
                ' programme, class size, address, attendance, conduct and the two remarks.
                ' Programme and address come from the opening student screen chosen by
                ' PastStudent. Attendance and out-of go through DBNum and everything else through
                ' DBText. For example, 9 subjects plus 2 header rows give 11 inserted rows.
                strSQL = "INSERT INTO PrintStudentReport (StudentName,StudentID,StudentClass,Term,AcademicYear,Subject,ClassScore,ExamSource,TotalScore,Grade,Position,Remark,Programme,ClassSize,PostalAddress,Attendance,OutOf,Conduct,Interest,TeacherRemarks,HeadMasterRemarks,ParentName) VALUES (" & DBText(StudentName) & "," & DBText(lblStudentID.Text) & "," & DBText(lblClass.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(strSubject) & "," & DBText(classts) & "," & DBText(exam) & "," & DBText(totalscore) & "," & DBText(grade) & "," & DBText(position) & "," & DBText(strRemark) & "," & DBText(If(PastStudent, OldStudentInformation.cboProgramme, EditStudentInfo.cboProgramme).Text) & "," & DBText(CStr(ClassSize)) & "," & DBText(If(PastStudent, OldStudentInformation.txtPostalAddress, EditStudentInfo.txtPostalAddress).Text) & "," & DBNum(lblAttendance.Text) & "," & DBNum(lblOutOf.Text) & "," & DBText(lblConduct.Text) & "," & DBText(lblInterest.Text) & "," & DBText(lblClassTeacherRemark.Text) & "," & DBText(lblHeadMasterRemarks.Text) & "," & DBText(ParentName) & ")"
                ExecuteSQLReturn(strSQL)
            Next
            Cursor = Cursors.Default
            TransactionCommit()
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            ' Undoes the delete and any inserts already made, leaving the previous report in the
            ' table.
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dr1E IsNot Nothing Then
                dr1E.Close()
                dr1E = Nothing
            End If
            Dim errString As String
            errString = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            ' Error details (message, stack trace and a fixed "Error" tag) are sent by email as
            ' well as written to the log. The other methods use the same pattern.
            SendEmail(errString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the name, parent key and class size, then the class for the chosen term, then the
    ''' parent's name and address. Past students read OldStudents joined to class for no_on_roll,
    ''' and current students read vwStudentClass.
    ''' </summary>
    Private Sub GetStudentDetails(ByVal StudentID As String)
        Dim dr As SqlDataReader = Nothing
        Try
            'get student details
            Dim strSQL As String = "SELECT LastName,FirstName,middlenames,ParentID,no_on_roll FROM " & If(PastStudent, "OldStudents INNER JOIN class ON OldStudents.class=class.classID", "vwStudentClass") & " WHERE student_id=" & DBText(StudentID)

            dr = CreateReader(strSQL)
            ' If several rows match, the last one read wins.
            While dr.Read
                StudentName = DBGetText(dr.Item("LastName")) & " " & DBGetText(dr.Item("FirstName")) & " " & DBGetText(dr.Item("middlenames"))
                ' DBGetText's result is converted to Integer on assignment. A value that is not
                ' numeric throws and lands in the Catch.
                ClassSize = DBGetText(dr.Item("no_on_roll"))
                ParentID = DBGetText(dr.Item("ParentID"))
            End While
            dr.Close()
            dr = Nothing
            'get student's class
            strSQL = "SELECT className FROM " & If(PastStudent, "vwPastStudentCA", "vwStudentCA") & " WHERE student_id=" & DBText(StudentID) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            dr = CreateReader(strSQL)
            While dr.Read
                lblClass.Text = DBGetText(dr.Item("ClassName"))
            End While
            dr.Close()
            dr = Nothing

            'check table
            strSQL = "SELECT Stu_ParentID FROM tblFather WHERE Stu_ParentID=" & DBText(ParentID)
            dr = CreateReader(strSQL)
            Dim hasFather As Boolean = dr.HasRows
            dr.Close()
            dr = Nothing

            strSQL = "SELECT Stu_ParentID FROM tblMother WHERE Stu_ParentID=" & DBText(ParentID)
            dr = CreateReader(strSQL)
            Dim hasMother As Boolean = dr.HasRows
            dr.Close()
            dr = Nothing

            strSQL = "SELECT Stu_ParentID FROM tblGuardian WHERE Stu_ParentID=" & DBText(ParentID)
            dr = CreateReader(strSQL)
            Dim hasGuardian As Boolean = dr.HasRows
            dr.Close()
            dr = Nothing

            'get ParentName
            If hasFather = True Then
                strSQL = "SELECT F_Title,FatherFirstName,FatherLastName,F_PostalAddress FROM tblFather WHERE Stu_ParentID=" & DBText(ParentID)
                dr = CreateReader(strSQL)
                While dr.Read
                    ParentName = DBGetText(dr.Item("FatherFirstName")) & " " & DBGetText(dr.Item("FatherLastName"))
                    PostalAddress = DBGetText(dr.Item("F_PostalAddress"))
                End While
                dr.Close()
                dr = Nothing
            ElseIf hasMother = True Then
                strSQL = "SELECT M_Title,MotherFirstName,MotherLastName,M_PostalAddress FROM tblMother WHERE Stu_ParentID=" & DBText(ParentID)
                dr = CreateReader(strSQL)
                While dr.Read
                    ParentName = DBGetText(dr.Item("MotherFirstName")) & " " & DBGetText(dr.Item("MOtherLastName"))
                    PostalAddress = DBGetText(dr.Item("M_PostalAddress"))
                End While
                dr.Close()
                dr = Nothing
            ElseIf hasGuardian = True Then
                ' Guardian rows come through Receipt.Query, with ParentID passed as parameter @p0,
                ' not concatenated into the SQL.
                For Each guardian As DataRow In Receipt.Query("SELECT G_FirstName,G_LastName,G_PostAddress FROM tblGuardian WHERE Stu_ParentID=@p0", ParentID).Rows
                    ParentName = DBGetText(guardian("G_FirstName")) & " " & DBGetText(guardian("G_LastName"))
                    PostalAddress = DBGetText(guardian("G_PostAddress"))
                Next
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errString As String
            errString = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(errString)
            ' Closes a reader left open by whichever query failed.
            If Not dr Is Nothing Then dr.Close()
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills the conduct, interest and the two remark labels for the chosen student, term and year
    ''' from tblConduct, matched on indexno. With no row, the labels keep their current text, and
    ''' that text is what gets saved.
    ''' </summary>
    Private Sub GetConduct()
        Dim dr As SqlDataReader = Nothing
        Try
            Dim strSQL As String
            strSQL = "SELECT conduct,interest,remarkteacher,remarkheadmaster FROM tblConduct WHERE indexno=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            dr = CreateReader(strSQL)
            While dr.Read
                lblConduct.Text = DBGetText(dr.Item("conduct"))
                lblInterest.Text = DBGetText(dr.Item("interest"))
                lblClassTeacherRemark.Text = DBGetText(dr.Item("remarkteacher"))
                lblHeadMasterRemarks.Text = DBGetText(dr.Item("remarkheadmaster"))
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errString As String
            errString = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(errString)
            If Not dr Is Nothing Then dr.Close()
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the percentage row whose id is PercentageUsed and relabels the two score columns.
    ''' For example, percentage1 30 and percentage2 70 give headers "30% Class" and "70% Exam". Both
    ''' values are also stored in Percentage1 and Percentage2. This runs after GetReport, so the
    ''' headers change after the rows are filled.
    ''' </summary>
    Private Sub GetCAPercentage()
        On Error GoTo L0
        Dim strSQL As String
        strSQL = "SELECT * FROM percentage WHERE percentage_id=" & DBNum(CStr(PercentageUsed))
        Dim dr As SqlDataReader = CreateReader(strSQL)
        While dr.Read
            dgvStudentReport.Columns("colClassTest").HeaderText = DBGetText(dr.Item("percentage1")) & "% Class"
            dgvStudentReport.Columns("colExams").HeaderText = DBGetText(dr.Item("percentage2")) & "% Exam"
            Percentage1 = DBGetText(dr.Item("percentage1"))
            Percentage2 = DBGetText(dr.Item("percentage2"))
        End While
        dr.Close()
        dr = Nothing
        Exit Sub
L0:
        GeneralError("EnterCA.GetCAPercentage", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then dr.Close()
        dr = Nothing
    End Sub

    ''' <summary>
    ''' Empties the grid before a new build and turns row adding back on. GetReport writes to
    ''' Rows(0), which needs a row to exist.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            dgvStudentReport.Visible = True
            If dgvStudentReport.RowCount > 0 Then
                dgvStudentReport.Rows.Clear()
                dgvStudentReport.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errString As String
            errString = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(errString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads attendance for the chosen student, term and year. For example, 58 and 60 show "58 Out
    ''' of 60" in lblAttendancetext, while lblAttendance and lblOutOf keep the bare numbers that
    ''' SaveFormDataForPrint passes through DBNum.
    ''' </summary>
    Private Sub GetAttendance()
        Dim dr As SqlDataReader = Nothing
        Try
            Dim strSQL As String
            strSQL = "SELECT attendance,outof FROM attendance WHERE indexno=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            dr = CreateReader(strSQL)
            While dr.Read
                lblAttendancetext.Text = DBGetInteger(dr.Item("attendance")) & " Out of " & DBGetInteger(dr.Item("outof"))
                lblAttendance.Text = DBGetInteger(dr.Item("attendance"))
                lblOutOf.Text = DBGetInteger(dr.Item("outof"))
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errString As String
            errString = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(errString)
            If Not dr Is Nothing Then dr.Close()
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Adds a "CORE SUBJECTS" header row with only the subject column set. Setting Cells(7) assumes
    ''' the grid has at least eight columns; fewer throws and is caught here.
    ''' </summary>
    Private Sub CreateCoreEntry()
        dgvStudentReport.AllowUserToAddRows = True
        Try
            Dim myrow As New DataGridViewRow()
            myrow.CreateCells(dgvStudentReport)
            With myrow

                .Cells(0).Value = ""
                .Cells(1).Value = "CORE SUBJECTS"
                .Cells(2).Value = ""
                .Cells(3).Value = ""
                .Cells(4).Value = ""
                .Cells(5).Value = ""
                .Cells(6).Value = ""
                .Cells(7).Value = ""

            End With
            dgvStudentReport.Rows.Add(myrow)
            Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errString As String
            errString = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(errString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the "ELECTIVE SUBJECTS" header row. GetReport calls it the first time it reads an
    ''' Elective row, before adding that row, so the header sits directly above the first elective
    ''' subject.
    ''' </summary>
    Private Sub CreateElectiveEntry()
        dgvStudentReport.AllowUserToAddRows = True
        Try
            Dim myrow As New DataGridViewRow()
            myrow.CreateCells(dgvStudentReport)
            With myrow
                .Cells(0).Value = ""
                .Cells(1).Value = "ELECTIVE SUBJECTS"
                .Cells(2).Value = ""
                .Cells(3).Value = ""
                .Cells(4).Value = ""
                .Cells(5).Value = ""
                .Cells(6).Value = ""
                .Cells(7).Value = ""

            End With
            dgvStudentReport.Rows.Add(myrow)
            Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errString As String
            errString = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(errString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every assessment row for the student, year and term, joined to subject, and adds one
    ''' grid row per subject with its class, exam and total scores, grade, position and remark. It
    ''' also sets ClassName and PercentageUsed from the rows read.
    ''' </summary>
    Private Sub GetReport()
        'get subjects and populates the datagridview
        Dim dr As SqlDataReader
        Dim strSQL As String
        Dim dcmTotal As Decimal
        Dim strGrade As String
        Dim count As Short = 1
        Dim count2 As Short = 1
        dgvStudentReport.AllowUserToAddRows = True
        ' This write sits before the Try, so a row must exist at index 0: the CORE SUBJECTS row
        ' when CreateCoreEntry ran, otherwise the placeholder new row that AllowUserToAddRows
        ' keeps.
        dgvStudentReport.Rows(0).Cells(0).Value = "CORE"
        Try
            strSQL = "SELECT dbo.continuousassessment.AcademicYear, dbo.continuousassessment.Term," & _
           "dbo.continuousassessment.Class, dbo.continuousassessment.Remark," & _
           "dbo.continuousassessment.Totalclassscore,dbo.continuousassessment.ID,dbo.continuousassessment.overalltotalpercentage,dbo.continuousassessment.endoftermscorepercentage,dbo.continuousassessment.TotalClassScorePercentage,dbo.continuousassessment.Program,dbo.continuousassessment.positions,dbo.subject.subjectname,dbo.subject.category,dbo.Student.student_ID FROM dbo.continuousassessment " & _
            "INNER JOIN dbo.Student ON dbo.continuousassessment.Student_ID = dbo.Student.student_ID " & _
            "INNER JOIN dbo.subject ON dbo.continuousassessment.Subject = dbo.subject.subjectID WHERE dbo.Student.student_id = " & DBText(lblStudentID.Text) & " AND academicyear = " & DBText(cboAcademicYear.Text) & " AND term = " & DBText(cboTerm.Text) & " order by category asc"
            ' Past students read the archived tables. The Replace calls also rewrite the qualified
            ' column names, e.g. dbo.Student.student_ID becomes dbo.OldStudents.student_ID, while
            ' dbo.subject is left alone because String.Replace matches case exactly.
            If PastStudent Then strSQL = strSQL.Replace("dbo.continuousassessment", "dbo.CAPastStudents").Replace("dbo.Student", "dbo.OldStudents")
            dr = CreateReader(strSQL)
            While dr.Read

                ' A null overall total counts as 0 here.
                dcmTotal = Math.Round(IIf(dr.Item("overalltotalpercentage") IsNot DBNull.Value, dr.Item("overalltotalpercentage"), 0))
                ' A non-zero total is recomputed as the exam percentage plus the rounded class
                ' percentage, converted to Integer. For example, class 27.6 and exam 55.3 give
                ' 55.3 + 28 = 83.3, which becomes 83. This integer, not the stored overall total,
                ' is what gets graded.
                If dcmTotal <> 0 Then
                    dcmTotal = CType((DBGetDecimal(dr.Item("endoftermscorepercentage")) + Math.Round(DBGetDecimal(dr.Item("totalclassscorepercentage")))), Integer)
                End If
                ' Only rows with an overall total get a grade. All twenty bands are tested with no
                ' early exit, so where ranges overlap the highest-numbered matching band decides
                ' the grade.
                If dr.Item("overalltotalpercentage") IsNot DBNull.Value Then
                    If dcmTotal >= lower1 And dcmTotal <= upper1 Then strGrade = grade1
                    If dcmTotal >= lower2 And dcmTotal <= upper2 Then strGrade = grade2
                    If dcmTotal >= lower3 And dcmTotal <= upper3 Then strGrade = grade3
                    If dcmTotal >= lower4 And dcmTotal <= upper4 Then strGrade = grade4
                    If dcmTotal >= lower5 And dcmTotal <= upper5 Then strGrade = grade5
                    If dcmTotal >= lower6 And dcmTotal <= upper6 Then strGrade = grade6
                    If dcmTotal >= lower7 And dcmTotal <= upper7 Then strGrade = grade7
                    If dcmTotal >= lower8 And dcmTotal <= upper8 Then strGrade = grade8
                    If dcmTotal >= lower9 And dcmTotal <= upper9 Then strGrade = grade9
                    If dcmTotal >= lower10 And dcmTotal <= upper10 Then strGrade = grade10
                    If dcmTotal >= lower11 And dcmTotal <= upper11 Then strGrade = grade11
                    If dcmTotal >= lower12 And dcmTotal <= upper12 Then strGrade = grade12
                    If dcmTotal >= lower13 And dcmTotal <= upper13 Then strGrade = grade13
                    If dcmTotal >= lower14 And dcmTotal <= upper14 Then strGrade = grade14
                    If dcmTotal >= lower15 And dcmTotal <= upper15 Then strGrade = grade15
                    If dcmTotal >= lower16 And dcmTotal <= upper16 Then strGrade = grade16
                    If dcmTotal >= lower17 And dcmTotal <= upper17 Then strGrade = grade17
                    If dcmTotal >= lower18 And dcmTotal <= upper18 Then strGrade = grade18
                    If dcmTotal >= lower19 And dcmTotal <= upper19 Then strGrade = grade19
                    If dcmTotal >= lower20 And dcmTotal <= upper20 Then strGrade = grade20
                Else
                    strGrade = ""
                End If
                dgvStudentReport.AllowUserToAddRows = True
                Dim myrow As New DataGridViewRow()
                myrow.CreateCells(dgvStudentReport)
                With myrow
                    .Cells(0).Value = DBGetInteger(dr.Item("ID"))
                    .Cells(1).Value = DBGetText(dr.Item("subjectname"))
                    ' The "0.##" format shows at most two decimals and drops trailing zeros, e.g.
                    ' 27.456 shows "27.46" and 30.00 shows "30". A null score gives an empty cell.
                    .Cells(2).Value = String.Format("{0:0.##}", IIf(dr.Item("TotalClassScorePercentage") IsNot DBNull.Value, DBGetDecimal(dr.Item("TotalClassScorePercentage")), ""))
                    .Cells(3).Value = String.Format("{0:0.##}", IIf(dr.Item("Endoftermscorepercentage") IsNot DBNull.Value, DBGetDecimal(dr.Item("Endoftermscorepercentage")), ""))
                    .Cells(4).Value = String.Format("{0:0.##}", IIf(dr.Item("OverAllTotalPercentage") IsNot DBNull.Value, DBGetDecimal(dr.Item("OverAllTotalPercentage")), ""))
                    .Cells(5).Value = IIf(strGrade = String.Empty, "", strGrade)
                    .Cells(6).Value = DBGetText(dr.Item("positions"))
                    If strGrade <> String.Empty Then
                        ' The remark comes from the displayed overall total in column 4, converted
                        ' back to Decimal. That is not the recomputed dcmTotal, so grade and
                        ' remark can come from slightly different values.
                        .Cells(7).Value = GetRemark(myrow.Cells(4).Value)
                    End If


                    ' Option Compare Text makes this match regardless of case. count2 ensures the
                    ' elective header is added only once. The query orders by category ascending,
                    ' and Core sorts before Elective, so the header falls between the two groups.
                    If DBGetText(dr.Item("Category")) = "Elective" Then
                        If count2 = 1 Then
                            CreateElectiveEntry()
                            count2 = 0
                        End If
                    End If


                    ClassName = DBGetInteger(dr.Item("Class"))
                    ' Each row overwrites this, so the last row read sets the percentage scheme
                    ' used for the column headers.
                    PercentageUsed = IIf(dr.Item("Program") IsNot DBNull.Value, DBGetDecimal(dr.Item("Program")), "5")

                End With
                dgvStudentReport.Rows.Add(myrow)
            End While

            ' Removes the placeholder new row so the save loop sees only real rows.
            dgvStudentReport.AllowUserToAddRows = False
            Cursor = Cursors.Default
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errString As String
            errString = ex.Message & ControlChars.NewLine & ex.StackTrace & ControlChars.NewLine & "Error"
            SendEmail(errString)
            If Not dr Is Nothing Then dr.Close()
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the comment of the first band, in order 1 to 20, whose inclusive range holds Score.
    ''' For example, if band 1 is 80 to 100, a score of 85 returns Remark1 even when a later band
    ''' also covers 85. With no match, the unassigned local is returned.
    ''' </summary>
    Private Function GetRemark(ByVal Score As Decimal) As String
        Dim remark As String
        Try
            If Score >= lower1 And Score <= upper1 Then
                remark = Remark1
                Return remark
            End If
            If Score >= lower2 And Score <= upper2 Then
                remark = Remark2
                Return remark
            End If
            If Score >= lower3 And Score <= upper3 Then
                remark = Remark3
                Return remark
            End If
            If Score >= lower4 And Score <= upper4 Then
                remark = Remark4
                Return remark
            End If
            If Score >= lower5 And Score <= upper5 Then
                remark = Remark5
                Return remark
            End If
            If Score >= lower6 And Score <= upper6 Then
                remark = Remark6
                Return remark
            End If
            If Score >= lower7 And Score <= upper7 Then
                remark = Remark7
                Return remark
            End If
            If Score >= lower8 And Score <= upper8 Then
                remark = Remark8
                Return remark
            End If
            If Score >= lower9 And Score <= upper9 Then
                remark = Remark9
                Return remark
            End If
            If Score >= lower10 And Score <= upper10 Then
                remark = Remark10
                Return remark
            End If
            If Score >= lower11 And Score <= upper11 Then
                remark = Remark11
                Return remark
            End If
            If Score >= lower12 And Score <= upper12 Then
                remark = Remark12
                Return remark
            End If
            If Score >= lower13 And Score <= upper13 Then
                remark = Remark13
                Return remark
            End If
            If Score >= lower14 And Score <= upper14 Then
                remark = Remark14
                Return remark
            End If
            If Score >= lower15 And Score <= upper15 Then
                remark = Remark15
                Return remark
            End If
            If Score >= lower16 And Score <= upper16 Then
                remark = Remark16
                Return remark
            End If
            If Score >= lower17 And Score <= upper17 Then
                remark = Remark17
                Return remark
            End If
            If Score >= lower18 And Score <= upper18 Then
                remark = Remark18
                Return remark
            End If
            If Score >= lower19 And Score <= upper19 Then
                remark = Remark19
                Return remark
            End If
            If Score >= lower20 And Score <= upper20 Then
                remark = Remark20
                Return remark
            End If
            Return remark
        Catch ex As Exception
            ' Any failure during the comparisons yields an empty remark, and the exception is not
            ' logged.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Copies the grade table's rows into the twenty band fields in the order the rows are read.
    ''' The query has no ORDER BY, so band numbers follow the database's row order. Rows past the
    ''' twentieth are read but ignored.
    ''' </summary>
    Private Sub GetGradeSystem(ByVal studentclass As String)
        Dim strSQL As String
        Dim dr As SqlDataReader
        Dim intIndex As Integer = 1
        On Error GoTo L0
        strSQL = "SELECT * FROM grade"
        dr = CreateReader(strSQL)
        While dr.Read
            If intIndex = 1 Then
                ' Values are converted implicitly to String and Decimal. A NULL grade, comment or
                ' range throws and goes to L0, leaving later bands unloaded.
                grade1 = dr.Item("grade")
                Remark1 = dr.Item("Comment")
                lower1 = dr.Item("lower_range")
                upper1 = dr.Item("upper_range")
            End If
            If intIndex = 2 Then
                grade2 = dr.Item("grade")
                Remark2 = dr.Item("Comment")
                lower2 = dr.Item("lower_range")
                upper2 = dr.Item("upper_range")
            End If
            If intIndex = 3 Then
                Remark3 = dr.Item("Comment")
                grade3 = dr.Item("grade")
                lower3 = dr.Item("lower_range")
                upper3 = dr.Item("upper_range")
            End If
            If intIndex = 4 Then
                grade4 = dr.Item("grade")
                Remark4 = dr.Item("Comment")
                lower4 = dr.Item("lower_range")
                upper4 = dr.Item("upper_range")
            End If
            If intIndex = 5 Then
                grade5 = dr.Item("grade")
                Remark5 = dr.Item("Comment")
                lower5 = dr.Item("lower_range")
                upper5 = dr.Item("upper_range")
            End If
            If intIndex = 6 Then
                grade6 = dr.Item("grade")
                Remark6 = dr.Item("Comment")
                lower6 = dr.Item("lower_range")
                upper6 = dr.Item("upper_range")
            End If
            If intIndex = 7 Then
                grade7 = dr.Item("grade")
                Remark7 = dr.Item("Comment")
                lower7 = dr.Item("lower_range")
                upper7 = dr.Item("upper_range")
            End If
            If intIndex = 8 Then
                grade8 = dr.Item("grade")
                Remark8 = dr.Item("Comment")
                lower8 = dr.Item("lower_range")
                upper8 = dr.Item("upper_range")
            End If
            If intIndex = 9 Then
                grade9 = dr.Item("grade")
                Remark9 = dr.Item("Comment")
                lower9 = dr.Item("lower_range")
                upper9 = dr.Item("upper_range")
            End If
            If intIndex = 10 Then
                grade10 = dr.Item("grade")
                Remark10 = dr.Item("Comment")
                lower10 = dr.Item("lower_range")
                upper10 = dr.Item("upper_range")
            End If
            If intIndex = 11 Then
                grade11 = dr.Item("grade")
                Remark11 = dr.Item("Comment")
                lower11 = dr.Item("lower_range")
                upper11 = dr.Item("upper_range")
            End If
            If intIndex = 12 Then
                grade12 = dr.Item("grade")
                Remark12 = dr.Item("Comment")
                lower12 = dr.Item("lower_range")
                upper12 = dr.Item("upper_range")
            End If
            If intIndex = 13 Then
                grade13 = dr.Item("grade")
                Remark13 = dr.Item("Comment")
                lower13 = dr.Item("lower_range")
                upper13 = dr.Item("upper_range")
            End If
            If intIndex = 14 Then
                grade14 = dr.Item("grade")
                Remark14 = dr.Item("Comment")
                lower14 = dr.Item("lower_range")
                upper14 = dr.Item("upper_range")
            End If
            If intIndex = 15 Then
                grade15 = dr.Item("grade")
                Remark15 = dr.Item("Comment")
                lower15 = dr.Item("lower_range")
                upper15 = dr.Item("upper_range")
            End If
            If intIndex = 16 Then
                grade16 = dr.Item("grade")
                Remark16 = dr.Item("Comment")
                lower16 = dr.Item("lower_range")
                upper16 = dr.Item("upper_range")
            End If
            If intIndex = 17 Then
                grade17 = dr.Item("grade")
                Remark17 = dr.Item("Comment")
                lower17 = dr.Item("lower_range")
                upper17 = dr.Item("upper_range")
            End If
            If intIndex = 18 Then
                grade18 = dr.Item("grade")
                Remark18 = dr.Item("Comment")
                lower18 = dr.Item("lower_range")
                upper18 = dr.Item("upper_range")
            End If
            If intIndex = 19 Then
                grade19 = dr.Item("grade")
                Remark19 = dr.Item("Comment")
                lower19 = dr.Item("lower_range")
                upper19 = dr.Item("upper_range")
            End If
            If intIndex = 20 Then
                grade20 = dr.Item("grade")
                Remark20 = dr.Item("Comment")
                lower20 = dr.Item("lower_range")
                upper20 = dr.Item("upper_range")
            End If
            ' Advances to the next band slot. Past 20 no branch matches, so the remaining rows
            ' have no effect.
            intIndex += 1
        End While
        Cursor = Cursors.Default
        dr.Close()
        dr = Nothing
        Exit Sub
L0:
        ' The error is reported under a fixed label string. Bands loaded before the failure keep
        ' their values.
        GeneralError("AddStudent.FillFormWithSubjects", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then dr.Close()
        dr = Nothing
    End Sub

End Class
