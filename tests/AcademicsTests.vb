Imports elneTec
Imports elneTec.My

''' <summary>Academics: CA marks, terminal and progress reports, promotion (J20-J37).</summary>
Public Class AcademicsTests

    ''' <summary>
    ''' Class and subject IDs of ACA 1 and ACA Maths, read back after Ready inserts them. They are
    ''' shared by every test in the class. A nonzero classID is what tells Ready that the seed rows
    ''' already exist, so they are set once per run and the same database rows are reused by each
    ''' later test.
    ''' </summary>
    Private Shared classID As Integer, subjectID As Integer

    Private Shared Sub Exec(ByVal sql As String, ParamArray values() As Object)
        ' The connection and the command are both disposed when the block ends. Each call
        ' therefore stands alone, with no transaction spanning two calls.
        Using connection As New SqlClient.SqlConnection(ConnectionString), command As New SqlClient.SqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                ' AddWithValue takes the SQL type from the value. DBNull.Value is sent as NULL and
                ' a Byte array is sent as binary, so callers pass whatever type the column needs.
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            ' Any SQL error is raised here as an exception, which fails the calling test at the
            ' seeding step rather than at a later assertion.
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Signed in, the database updated as System Setup > Update Database does, a class ACA 1 of two pupils taking ACA Maths in
    ''' programme ACA GENERAL, and past student ACA009 of ACA 1 with a father and an archived ACA Maths mark of 70, as a graduation leaves them.</summary>
    Private Shared Sub Ready()
        ' Signing in comes before the early return, so every test starts signed in even when the
        ' seed rows already exist.
        SignedIn()
        ' The seed below inserts rows with no existence checks. This guard is what stops a second
        ' test in the same run from adding a duplicate ACA 1 class, duplicate subjects and
        ' duplicate pupils.
        If classID <> 0 Then Return
        ' The vwStudentCA view is taken as the sign that the schema update has been applied. When
        ' it is missing, the update is driven through the main menu and the update form with Yes
        ' chosen, as a user would do it.
        If Query("SELECT * FROM sys.views WHERE name='vwStudentCA'").Rows.Count = 0 Then
            MyProject.Forms.frmMainForm.mnuUpdateDatabase.PerformClick()
            MyProject.Forms.frmUpdateDB.rdoYes.Checked = True
            MyProject.Forms.frmUpdateDB.btnUpdate.PerformClick()
        End If
        ' An empty school_Details table gets one row. The one-byte array is bound as a single
        ' binary parameter, which fills school_logo.
        If Query("SELECT * FROM school_Details").Rows.Count = 0 Then Exec("INSERT INTO school_Details(school_name,school_tel3,school_logo) VALUES('ACA SCHOOL','False',@p0)", New Byte() {0})
        ' Both updates run every time seeding happens. An existing row with a blank school_tel3 or
        ' a null logo is brought to the same state as a freshly inserted one before the details
        ' are loaded.
        Exec("UPDATE school_Details SET school_tel3='False' WHERE school_tel3 IS NULL OR school_tel3=''; UPDATE school_Details SET school_logo=@p0 WHERE school_logo IS NULL", New Byte() {0})
        ' Loads the school details into General after they have been put right. J25_J26 later
        ' compares General.SchoolName with the report's SchoolName parameter.
        General.GetSchoolDetails()
        ' The 40/60 percentage row is the split behind the worked totals below: an exam of 80
        ' counts as 48, and a class test of 8 counts as 3.2. The grade bands are A from 50 to 100
        ' and F from 0 to 49.99. The promotion test reads their lower ranges back as 50 and 0.
        Exec("INSERT INTO CLASS(ClassName,ISSHOW,no_on_roll) VALUES('ACA 1','Yes',2); INSERT INTO SUBJECT(SubjectName,CATEGORY) VALUES('ACA Maths','CORE'),('ACA English','CORE'),('ACA Science','CORE');" &
             "INSERT INTO percentage(percentage1,percentage2,levels) VALUES(40,60,'JHS'); INSERT INTO grade(grade,lower_range,upper_range,comment) VALUES('A',50,100,'PASS'),('F',0,49.99,'FAIL')")
        ' Identity values are not known beforehand, so both IDs are read back by name. Rows(0)
        ' throws if the insert above did not happen.
        classID = CInt(Query("SELECT ClassID FROM CLASS WHERE ClassName='ACA 1'").Rows(0)(0))
        subjectID = CInt(Query("SELECT SubjectID FROM SUBJECT WHERE SubjectName='ACA Maths'").Rows(0)(0))
        ' The stage column is given the class ID as text, which is why CStr is applied while the
        ' subject ID stays numeric.
        Exec("UPDATE SUBJECT SET stage=@p0 WHERE SubjectID=@p1", CStr(classID), subjectID)
        Exec("INSERT INTO programs(program_name) VALUES('ACA GENERAL')")
        For Each id In {"ACA001", "ACA002"}
            ' Each pupil takes its program id from the ACA GENERAL row through INSERT ... SELECT,
            ' and the later CA saves report that programme. Each pupil is also enrolled in every
            ' subject whose name starts with "ACA ". The phone 0244000001 is the number J27
            ' expects to see texted as 233244000001.
            Exec("INSERT INTO Student(student_ID,firstname,lastname,class,sex,Status,PhoneSMS,ResidenceType,Nationality,House,program) SELECT @p0,'Ama',@p1,@p2,1,1,'0244000001',1,1,1,id FROM programs WHERE program_name='ACA GENERAL'; INSERT INTO studentsubject SELECT @p0,SubjectID FROM SUBJECT WHERE SubjectName LIKE 'ACA %'", id, "Pupil" & id, classID)
        Next
        ' Past student ACA009 reaches its father through parentid PACA009, which matches
        ' tblFather.stu_ParentID. Its archived mark (ID 900) is in the current term and year, with
        ' a total of 70, an exam of 50 and a class score of 20. The past-student report, graph and
        ' cumulative tests read these values back.
        Exec("INSERT INTO OldStudents(student_ID,firstname,lastname,class,parentid,noofyears,program) SELECT 'ACA009','Esi','PupilACA009',@p0,'PACA009',3,id FROM programs WHERE program_name='ACA GENERAL'; INSERT INTO oldstudentsubject VALUES('ACA009',@p1); INSERT INTO tblFather(stu_ParentID,fatherfirstname,fatherlastname) VALUES('PACA009','Kwame','PupilACA009');" &
             "INSERT INTO CAPastStudents(ID,Student_ID,Subject,Class,Term,AcademicYear,overalltotalpercentage,endoftermscorepercentage,TotalClassScorePercentage) VALUES(900,'ACA009',@p1,@p0,@p2,@p3,70,50,20)", classID, subjectID, General.CurrentTerm, General.CurrentAcademicYear)
    End Sub


    ''' <summary>Picks class ACA 1 and ACA Maths on the CA options dialog in the given view.</summary>
    Private Shared Sub ChooseCA(ByVal view As Func(Of SelectCAOptions, RadioButton), Optional ByVal subject As String = "ACA Maths", Optional ByVal className As String = "ACA 1")
        ' The dialog's actions go to OnForm first, and the menu click that opens SelectCAOptions
        ' comes after, so the actions are in place before the dialog appears. The view argument
        ' chooses which radio button is ticked, and so which CA form Continue opens.
        OnForm(Of SelectCAOptions)(Sub(f)
                                       f.cboClass.SelectedIndex = f.cboClass.FindStringExact(className)
                                       ' First throws if no subject button carries that text. A
                                       ' misspelt subject therefore fails here instead of falling
                                       ' back to another subject.
                                       f.tlpSubject.Controls.OfType(Of RadioButton)().First(Function(r) r.Text = subject).Checked = True
                                       view(f).Checked = True
                                       f.btnContinue.PerformClick()
                                       f.Close()
                                   End Sub)
        MyProject.Forms.frmMainForm.mnuCA.PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub J20_EnterCAMarksForAClassAndSubject()
        Run(Sub()
                Ready()
                ChooseCA(Function(f) f.rdoFull)
                Dim v = MyProject.Forms.frmCAFullview
                ' The grid must hold one row for each of the two seeded ACA 1 pupils.
                Assert.Equal(2, v.dgvCAs.RowCount)
                ' This first save comes before any term is chosen, so it must be refused with the
                ' term message.
                v.btnSave.PerformClick()
                Assert.Contains("Please select Term", Messages)
                v.cboTerm.Text = General.CurrentTerm
                v.cboAcademicYear.Text = General.CurrentAcademicYear
                ' Picks the first percentage type in the list before the scores are typed in.
                v.cboPercentageType.SelectedIndex = 0
                ' Only ACA001's row gets scores, a class test of 9 and an exam of 80. ACA002 stays
                ' blank.
                v.dgvCAs.Rows(0).Cells("colClassTest1").Value = "9"
                v.dgvCAs.Rows(0).Cells("colExamination").Value = "80"
                Click(v.btnSave)
                Assert.Contains("Scores saved", Messages)
                ' Expected values: an exam of 80 at the 60% weight gives 48 as the end-of-term
                ' percentage. The overall 51 is that 48 plus 3 from the class test of 9. ACA001,
                ' the only pupil scored, is ranked 1. Programme is the pupil's program, ACA
                ' GENERAL.
                Dim row = Query("SELECT endoftermscorepercentage,overalltotalpercentage,positions,Programme FROM ContinuousAssessment WHERE Student_ID='ACA001' AND Subject=@p0", subjectID).Rows(0)
                Assert.Equal(48D, CDec(row(0)))
                Assert.Equal(51D, CDec(row(1)))
                Assert.Equal(1, CInt(row(2)))
                Assert.Equal("ACA GENERAL", row(3))
                v.Close()
            End Sub)
    End Sub

    ''' <summary>Opens the student report as the menu item does and picks pupil ACA001 of ACA 1.</summary>
    Private Shared Function OpenReport(ByVal item As ToolStripMenuItem, Optional ByVal pupil As String = Nothing) As frmStudentReport
        ' The conduct-entry menu and the report menu both open frmStudentReport. The tests tell
        ' the two apart by whether btnSave is visible.
        item.PerformClick()
        Pump()
        Dim f = MyProject.Forms.frmStudentReport
        f.cboClass.SelectedIndex = f.cboClass.FindStringExact("ACA 1")
        ' With no pupil given, the first listed pupil is taken; the callers then query ACA001.
        ' Otherwise the item whose text matches the pupil is taken, and First throws if there is
        ' none.
        If pupil Is Nothing Then f.lsbStudent.Items(0).Selected = True Else f.lsbStudent.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = pupil).Selected = True
        Pump()
        Return f
    End Function

    <Fact>
    Public Sub J25_J26_TerminalReportExtrasAreSavedAndTheReportPrinted()
        Run(Sub()
                Ready()
                Dim f = OpenReport(MyProject.Forms.frmMainForm.mnuAddModifyConduct)
                ' Opened from the conduct-entry menu, the form offers a save button.
                Assert.True(f.btnSave.Visible)
                f.txtAttendance.Text = "58"
                f.cboConduct.Text = "Good"
                f.cboRemark1.Text = "Works hard"
                ' ACA001 has no conduct row yet, so this save must create rows in both tblConduct
                ' and attendance and report "Details added".
                f.btnSave.PerformClick()
                Assert.Contains("Details added", Messages)
                Assert.Equal("Good", Query("SELECT Conduct FROM tblConduct WHERE IndexNo='ACA001'").Rows(0)(0))
                Assert.Equal(58, CInt(Query("SELECT attendance FROM attendance WHERE IndexNo='ACA001'").Rows(0)(0)))
                f.Close()
                ' Opened from the Student Report menu, the same form is read-only: there is no
                ' save button, and it shows the conduct just saved.
                f = OpenReport(MyProject.Forms.frmMainForm.mnuStudentReport)
                Assert.False(f.btnSave.Visible)
                Assert.Equal("Good", f.lblConduct.Text)
                ' Printing opens the built-in viewer on the ReportTerminal layout. The school name
                ' reaches the layout as a report parameter.
                f.tsbPrint.PerformClick()
                Pump()
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.EndsWith("ReportTerminal.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Assert.Equal(General.SchoolName, viewer.ReportContent.LocalReport.Parameters.First(Function(p) p.Name = "SchoolName").Values(0))
                viewer.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J25_AttendanceIsSavedForAPupilWhoseConductWasEnteredOnTheStudentScreen()
        Run(Sub()
                Ready()
                ' Conduct only, as the Conduct grid of Student Info saves it.
                Exec("INSERT INTO tblConduct(indexno,conduct,term,academicyear) VALUES('ACA002','Fair',@p0,@p1)", General.CurrentTerm, General.CurrentAcademicYear)
                ' A conduct row already exists for ACA002, so saving attendance takes the update
                ' path and reports "Details updated". The attendance must still be stored and then
                ' shown on the report.
                Dim f = OpenReport(MyProject.Forms.frmMainForm.mnuAddModifyConduct, "ACA002")
                f.txtAttendance.Text = "57"
                f.btnSave.PerformClick()
                Assert.Contains("Details updated", Messages)
                f.Close()
                f = OpenReport(MyProject.Forms.frmMainForm.mnuStudentReport, "ACA002")
                Assert.Equal("57", f.lblAttendance.Text)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J27_ReportIsTextedToTheStudentsPhone()
        Run(Sub()
                Ready()
                ' EnterMarks gives ACA001 an ACA Maths mark, so the report has a subject line to
                ' text.
                EnterMarks()
                SmsTests.StandIns()
                SmsTests.Configure()
                Dim f = OpenReport(MyProject.Forms.frmMainForm.mnuStudentReport)
                ' The expected score, grade, average and position are read off the form itself.
                ' The texted message must therefore match what the report shows, whatever the
                ' computed values are.
                Dim maths = f.dgvStudentReport.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colSubject").Value) = "ACA Maths")
                Click(f.tsbSMS)
                ' Takes the last request recorded under "sms", the one sent by the click above.
                Dim sent As String = SmsTests.Recorded("sms").Last()
                ' The seeded 0244000001 must go out with its leading zero replaced by 233.
                Assert.Contains("""destination"":""233244000001""", sent)
                Assert.Contains("ACA Maths: " & CStr(maths.Cells("colTotalScore").Value) & " " & CStr(maths.Cells("colGrade").Value), sent)
                Assert.Contains("AVERAGE: " & f.lblAverageScore.Text, sent)
                Assert.Contains("POSITION: " & f.lblPosition.Text, sent)
                f.Close()
            End Sub)
    End Sub

    ''' <summary>Saves an exam mark of 80 for ACA001 through the Full view, as J20 does.</summary>
    Private Shared Sub EnterMarks()
        ' Same steps as J20, but only the exam is filled in. ACA001 gets an exam of 80 and no
        ' class test, and the term, year and percentage type are set before the save so it is not
        ' refused.
        ChooseCA(Function(f) f.rdoFull)
        Dim v = MyProject.Forms.frmCAFullview
        v.cboTerm.Text = General.CurrentTerm
        v.cboAcademicYear.Text = General.CurrentAcademicYear
        v.cboPercentageType.SelectedIndex = 0
        v.dgvCAs.Rows(0).Cells("colExamination").Value = "80"
        v.btnSave.PerformClick()
        v.Close()
    End Sub

    <Fact>
    Public Sub J21_FindCAShowsTheSavedMarksReadOnly()
        Run(Sub()
                Ready()
                EnterMarks()
                ' The CA entry dialog is left at ACA English; Find picks ACA Maths.
                ChooseCA(Function(c) c.rdoFull, "ACA English")
                MyProject.Forms.frmCAFullview.Close()
                MyProject.Forms.frmMainForm.mnuFindCA.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmFindCA
                f.cboAcademicYear.Text = General.CurrentAcademicYear
                f.cboTerm.Text = General.CurrentTerm
                f.cboClass.SelectedIndex = f.cboClass.FindStringExact("ACA 1")
                ' On the Find form each subject radio button is named by its subject ID as text,
                ' so the seeded subjectID locates ACA Maths.
                CType(f.tlpSubject.Controls(subjectID.ToString()), RadioButton).Checked = True
                f.rdoFull.Checked = True
                Click(f.btnContinue)
                Pump()
                Dim v = MyProject.Forms.frmCAFullview
                Assert.Equal("ACA Maths", v.lblSub.Text)
                Assert.Equal(80D, CDec(v.dgvCAs.Rows(0).Cells("colExamination").Value))
                ' Opened through Find, the Full view is read-only: both of its save controls must
                ' be disabled.
                Assert.False(v.tsbSave.Enabled)
                Assert.False(v.btnSave.Enabled)
                v.Close()
                ' The same Find form is reused for the Summary view. Its year, term, class and
                ' subject stay as chosen, and the partial view must show that term and the exam of
                ' 80.
                f.rdoSummary.Checked = True
                Click(f.btnContinue)
                Pump()
                Dim p = MyProject.Forms.frmCAPartialView
                Assert.Equal(General.CurrentTerm, p.cboTerm.Text)
                Assert.Equal("ACA Maths", p.lblSubject.Text)
                Assert.Equal(80D, CDec(p.dgvCA.Rows(0).Cells("colExam").Value))
                p.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J22_J23_J24_ClassReportBroadSheetAndCumulativeRecord()
        Run(Sub()
                Ready()
                EnterMarks()
                ' The total is read from the database first, so the three reports below are
                ' compared with the stored value rather than with a fixed number.
                Dim total As Decimal = CDec(Query("SELECT overalltotalpercentage FROM ContinuousAssessment WHERE Student_ID='ACA001' AND Subject=@p0", subjectID).Rows(0)(0))
                MyProject.Forms.frmMainForm.mnuClassReport.PerformClick()
                Pump()
                Dim cr = MyProject.Forms.frmClassTestReport
                cr.cboAcademicYear.Text = General.CurrentAcademicYear
                cr.cboClass.SelectedIndex = cr.cboClass.FindStringExact("ACA 1")
                cr.cboTerm.Text = General.CurrentTerm
                CType(cr.tlpSubject.Controls(subjectID.ToString()), RadioButton).Checked = True
                ' On the class report the first row's fourth cell holds the overall total.
                Assert.Equal(total, CDec(cr.dgvStudentReport.Rows(0).Cells(3).Value))
                cr.Close()
                MyProject.Forms.frmMainForm.mnuBroadSheet.PerformClick()
                Pump()
                Dim bs = MyProject.Forms.frmBoardSheet
                bs.cboAcademicYear.Text = General.CurrentAcademicYear
                bs.cboTerm.Text = General.CurrentTerm
                bs.cboClass.SelectedIndex = bs.cboClass.FindStringExact("ACA 1")
                Assert.Equal("ACA001", bs.dgvBoardSheet.Rows(0).Cells(0).Value)
                ' The broadsheet shows the total as text with two decimals. It may sit in any cell
                ' of ACA001's row.
                Assert.Contains(total.ToString("0.00"), bs.dgvBoardSheet.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
                bs.Close()
                MyProject.Forms.frmMainForm.mnuCummulative.PerformClick()
                Pump()
                Dim cu = MyProject.Forms.CummulativeRecordStudents
                cu.cboClass.SelectedIndex = cu.cboClass.FindStringExact("ACA 1")
                cu.lsbStudent.Items(0).Selected = True
                ' In the cumulative record the first column is the subject and the second is its
                ' total.
                Assert.Equal(total, CDec(cu.dgvCummulative.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "ACA Maths").Cells(1).Value))
                cu.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J24_CumulativeRecordHasOneRowPerSubject()
        Run(Sub()
                Ready()
                ' Class ACA 24 with one pupil, ACA024, who takes ACA Maths and ACA English.
                Exec("INSERT INTO CLASS(ClassName,ISSHOW) VALUES('ACA 24','Yes'); INSERT INTO Student(student_ID,firstname,lastname,class,sex,ResidenceType,Nationality,House) SELECT 'ACA024','Yaw','PupilACA024',ClassID,1,1,1,1 FROM CLASS WHERE ClassName='ACA 24'; " &
                     "INSERT INTO studentsubject SELECT 'ACA024',SubjectID FROM SUBJECT WHERE SubjectName IN ('ACA Maths','ACA English')")
                ' Two terms of 2001/2002 give four CA rows, two for each subject.
                For Each term In {"FIRST TERM", "SECOND TERM"}
                    Exec("INSERT INTO ContinuousAssessment(Student_ID,Subject,Class,Term,AcademicYear,overalltotalpercentage) SELECT 'ACA024',SubjectID,(SELECT ClassID FROM CLASS WHERE ClassName='ACA 24'),@p0,'2001/2002',60 FROM SUBJECT WHERE SubjectName IN ('ACA Maths','ACA English')", term)
                Next
                MyProject.Forms.frmMainForm.mnuCummulative.PerformClick()
                Pump()
                Dim cu = MyProject.Forms.CummulativeRecordStudents
                cu.cboClass.SelectedIndex = cu.cboClass.FindStringExact("ACA 24")
                cu.lsbStudent.Items(0).Selected = True
                ' The grid must hold exactly two rows, one per subject, not one per term mark. The
                ' new-row placeholder is skipped and the names are sorted, so the grid's own order
                ' does not matter.
                Assert.Equal({"ACA English", "ACA Maths"}, cu.dgvCummulative.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(n) n))
                cu.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J37_PromotionCriteriaAreSavedAndAnUngradedSubjectIsRefused()
        Run(Sub()
                Ready()
                MyProject.Forms.frmPromotionCriteria.Show()
                Pump()
                Dim f = MyProject.Forms.frmPromotionCriteria
                f.cboClass.SelectedIndex = f.cboClass.FindStringExact("ACA 1")
                ' Ticking a subject for grading with no least grade chosen must be refused.
                f.dgvSubjects.Rows(0).Cells("colChkGrade").Value = "True"
                f.tsbSave.PerformClick()
                Assert.Contains("Please Select Least Grade for Checked Subjects", Messages)
                f.dgvSubjects.Rows(0).Cells("colLeastGrade").Value = "A"
                f.tsbSave.PerformClick()
                Assert.Contains("Promotion Criteria Updated", Messages)
                ' Least grade A is stored as mark 50, the lower range of grade A seeded in Ready.
                Assert.Equal(50D, CDec(Query("SELECT mark FROM tblpromotecriteria WHERE class=@p0 AND subject=@p1", classID, subjectID).Rows(0)(0)))
                ' Saving again with another least grade replaces the class's criteria.
                f.dgvSubjects.Rows(0).Cells("colLeastGrade").Value = "F"
                f.tsbSave.PerformClick()
                ' After choosing F there must be exactly one row, holding 0, the lower range of F.
                ' The one-element expected array shows the earlier 50 was replaced and not kept
                ' beside the new row.
                Assert.Equal({0D}, Query("SELECT mark FROM tblpromotecriteria WHERE class=@p0 AND subject=@p1", classID, subjectID).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J32_TeacherRemarkIsAddedToItsLearningArea()
        Run(Sub()
                Ready()
                ' The outer actions run when mnuComm opens ListEditRecords. Inside them, the
                ' remark form's actions are registered before ActAdd opens that form.
                OnForm(Of ListEditRecords)(Sub(f)
                                               OnForm(Of frmTeacherRemark)(Sub(t)
                                                                               t.NumericUpDown1.Value = 1
                                                                               ' The first save comes before any text is typed, so
                                                                               ' it must be refused with "Please supply remark".
                                                                               t.stbSave.PerformClick()
                                                                               t.Controls.OfType(Of TextBox)().First().Text = "Listens well J32"
                                                                               t.stbSave.PerformClick()
                                                                           End Sub)
                                               f.ActAdd.PerformClick()
                                               f.ActClose.PerformClick()
                                           End Sub)
                ' Clicking this menu starts the whole nested chain. Remark_Type is then expected
                ' to name the menu's learning area.
                MyProject.Forms.frmMainForm.mnuComm.PerformClick()
                Assert.Contains("Please supply remark", Messages)
                Assert.Equal("Communication, Language and Literacy", Query("SELECT Remark_Type FROM tblTeacherRemark WHERE Remark_Data='Listens well J32'").Rows(0)(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub J33_ProgressReportItemIsAddedAndRenamed()
        Run(Sub()
                Ready()
                OnForm(Of ListEditRecords)(Sub(f)
                                               OnForm(Of frmProgressReport)(Sub(t)
                                                                                t.NumericUpDown1.Value = 1
                                                                                t.stbSave.PerformClick()
                                                                                t.Controls.OfType(Of TextBox)().First().Text = "Shares toys J33"
                                                                                t.stbSave.PerformClick()
                                                                            End Sub)
                                               f.ActAdd.PerformClick()
                                               OnForm(Of frmEditProgressReport)(Sub(d)
                                                                                    ' A blank name must be refused with "Please supply
                                                                                    ' Remark." before the rename is saved.
                                                                                    d.txtName.Text = ""
                                                                                    d.btnSave.PerformClick()
                                                                                    d.txtName.Text = "Shares toys well J33"
                                                                                    d.btnSave.PerformClick()
                                                                                End Sub)
                                               ' ActEdit opens the edit dialog, whose actions were
                                               ' registered just before.
                                               f.ActEdit.PerformClick()
                                               f.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.SocialAndEmotionalDevelopmentToolStripMenuItem.PerformClick()
                Assert.Contains("Please supply remark", Messages)
                Assert.Contains("Please supply Remark.", Messages)
                ' Only the renamed text is searched, so the rename must have updated the stored
                ' row. The area and class come from the menu used: Social And Emotional
                ' Development, Nursery Lower.
                Dim row = Query("SELECT Remark_Type,Class_ID FROM tblProgressReport WHERE Remark_Data='Shares toys well J33'").Rows(0)
                Assert.Equal("Social And Emotional Development", row(0))
                Assert.Equal("Nursery Lower", row(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub J33_KG1FineMotorSkillsItemIsAKG1Item()
        Run(Sub()
                Ready()
                OnForm(Of ListEditRecords)(Sub(f)
                                               OnForm(Of frmProgressReport)(Sub(t)
                                                                                t.NumericUpDown1.Value = 1
                                                                                ' The text is typed before the only save, so no
                                                                                ' refusal message is involved here.
                                                                                t.Controls.OfType(Of TextBox)().First().Text = "Holds a pencil J33"
                                                                                t.stbSave.PerformClick()
                                                                            End Sub)
                                               f.ActAdd.PerformClick()
                                               f.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.FineMotorSkillsToolStripMenuItem.PerformClick()
                Dim row = Query("SELECT Remark_Type,Class_ID FROM tblProgressReport WHERE Remark_Data='Holds a pencil J33'").Rows(0)
                Assert.Equal("Fine Motor Skills", row(0))
                ' Through the Fine Motor Skills menu the item must be stored under class KG 1.
                Assert.Equal("KG 1", row(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub J36_StudentsArePromotedOnlyIntoAnEmptyClass()
        Run(Sub()
                Ready()
                ' ACA 3 holds one pupil, ACA003. ACA 4 is empty.
                Exec("INSERT INTO CLASS(ClassName,ISSHOW,no_on_roll) VALUES('ACA 3','Yes',1),('ACA 4','Yes',0); INSERT INTO Student(student_ID,firstname,lastname,class,sex,ResidenceType,Nationality,House) SELECT 'ACA003','Kofi','PupilACA003',ClassID,1,1,1,1 FROM CLASS WHERE ClassName='ACA 3'")
                MyProject.Forms.frmMainForm.mnuPromoteStu.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmPromote
                f.cboFromClass.SelectedIndex = f.cboFromClass.FindStringExact("ACA 3")
                ' ACA 1 already holds the seeded pupils, so promoting into it must be refused.
                ' Only the start of the message is checked.
                f.cboToClass.SelectedIndex = f.cboToClass.FindStringExact("ACA 1")
                f.btnPromote.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("Student(s) already exist in the class"))
                f.cboToClass.SelectedIndex = f.cboToClass.FindStringExact("ACA 4")
                ' Promoting into the empty ACA 4 must succeed, and ACA003's class must change to
                ' it.
                f.btnPromote.PerformClick()
                Assert.Contains("Student(s) promoted", Messages)
                Assert.Equal("ACA 4", Query("SELECT ClassName FROM Student INNER JOIN CLASS ON class=ClassID WHERE student_ID='ACA003'").Rows(0)(0))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J34_J35_ProgressReportIsEnteredAndPreparedForPrint()
        Run(Sub()
                Ready()
                MyProject.Forms.frmMainForm.ProgressReportToolStripMenuItem.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmCAProgressReport
                ' Saving before anything is chosen must be refused. The refusal message is checked
                ' after the real save below.
                f.btnSave.PerformClick()
                f.cboAcademicYear.Text = General.CurrentAcademicYear
                f.cboTerm.Text = General.CurrentTerm
                f.cboMonth.Text = "March"
                f.cboSelectClass.SelectedIndex = f.cboSelectClass.FindStringExact("ACA 1")
                f.lsbStudent.Items(0).Selected = True
                Pump()
                ' The stage picked after the pupil fills its remark types; all eight Numeracy items of KG 1 are stored.
                f.cboStageType.SelectedIndex = f.cboStageType.FindStringExact("KG 1")
                f.cboType.SelectedIndex = f.cboType.FindStringExact("Numeracy")
                ' KG 1 Numeracy lists eight items, so index 7 is the last one.
                Assert.Equal(8, f.dgvProgressReport.Rows.Count)
                ' Ticks the third column of the last item. It is read back below as outstanding
                ' Yes and achieved No.
                f.dgvProgressReport.Rows(7).Cells(2).Value = True
                Click(f.btnSave)
                Assert.Contains("Select the student, academic year, term, month, stage and remark type first", Messages)
                Assert.Contains("Progress report saved", Messages)
                ' The eighth item's text and ticks are read back from the columns ending in 84, in
                ' the row for this pupil whose types100 holds the month.
                Dim row = Query("SELECT remarkdata84,outstanding84,achieved84 FROM tblPrintProgressReport_KG1 WHERE studentid=@p0 AND types100='March'", f.lblStudentID.Text).Rows(0)
                Assert.Equal(f.dgvProgressReport.Rows(7).Cells(1).Value, row(0))
                Assert.Equal("Yes", row(1))
                Assert.Equal("No", row(2))
                ' The pupil ID is kept before the form closes, for the query after printing.
                Dim id As String = f.lblStudentID.Text
                f.Close()
                MyProject.Forms.frmMainForm.PrintProgressReportToolStripMenuItem.PerformClick()
                Pump()
                Dim p = MyProject.Forms.frmPrintProgressReport
                p.cboAcademicYear.Text = General.CurrentAcademicYear
                p.cboTerm.Text = General.CurrentTerm
                p.cboMonth.Text = "March"
                p.cboStageType.Text = "KG 1"
                p.cboClass.SelectedIndex = p.cboClass.FindStringExact("ACA 1")
                ' Printing reports that the data is ready for the Word document. The outstanding
                ' tick must now also be found in tblPrintProgressReportKG1.
                p.btnPrintReport.PerformClick()
                Assert.Contains("Report Ready. Open the related word document and print", Messages)
                Assert.Equal("Yes", Query("SELECT outstanding84 FROM tblPrintProgressReportKG1 WHERE studentid=@p0", id).Rows(0)(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub J34_KG2WritingRemarksAreOneType()
        Run(Sub()
                Ready()
                MyProject.Forms.frmMainForm.ProgressReportToolStripMenuItem.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmCAProgressReport
                f.cboStageType.SelectedIndex = f.cboStageType.FindStringExact("KG 2")
                ' KG 2 must not list a "Witing" type. The single "Writing" type holds two items.
                Assert.Equal(-1, f.cboType.FindStringExact("Witing"))
                f.cboType.SelectedIndex = f.cboType.FindStringExact("Writing")
                Assert.Equal(2, f.dgvProgressReport.Rows.Count)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J28_TerminalReportsArePrintedForAClass()
        Run(Sub()
                Ready()
                EnterMarks()
                MyProject.Forms.frmMainForm.mnuPrintReport.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmSelectReportToPrint
                f.cboAcademicYear.Text = General.CurrentAcademicYear
                f.cboTerm.Text = General.CurrentTerm
                f.cboClass.SelectedIndex = f.cboClass.FindStringExact("ACA 1")
                Dim layout As String = "", rows As DataTable = Nothing
                ' The viewer's actions are registered before the print click. They copy the layout
                ' name and the first data source's table, then close the viewer.
                OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                   layout = v.ReportContent.LocalReport.ReportEmbeddedResource
                                                   rows = CType(v.ReportContent.LocalReport.DataSources(0).Value, DataTable)
                                                   v.Close()
                                               End Sub)
                f.btnPrintReport.PerformClick()
                ' The embedded resource name includes the elneTec namespace.
                Assert.Equal("elneTec.ReportAllStudentTerminalReport.rdlc", layout)
                ' At least one data row must contain both ACA001 and ACA Maths among its values.
                Assert.Contains(rows.Rows.Cast(Of DataRow)(), Function(r) r.ItemArray.Contains("ACA001") AndAlso r.ItemArray.Contains("ACA Maths"))
            End Sub)
    End Sub

    <Fact>
    Public Sub J29_PastStudentReportIsFoundAndPrinted()
        Run(Sub()
                Ready()
                MyProject.Forms.frmMainForm.frmPastStudentReport.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmFindPastStudentReport
                ' An index with no past student must give "No Records found".
                f.rtbIndexNo.Text = "ACA000"
                f.btnSearchID.PerformClick()
                Assert.Contains("No Records found", Messages)
                f.rtbIndexNo.Text = "ACA009"
                f.btnSearchID.PerformClick()
                ' The first pupil found for ACA009 is selected, which fills the report grid.
                f.lsbStudent.Items(0).Selected = True
                Pump()
                Click(f.tsbPrint)
                Pump()
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportTerminal.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Dim row = CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow)().First(Function(r) r.ItemArray.Contains("ACA Maths"))
                ' StudentName is the last name, then the first name, with a trailing space.
                ' ParentName comes from tblFather through the pupil's parentid.
                Assert.Equal({"PupilACA009 Esi ", "ACA 1", "ACA GENERAL", "Kwame PupilACA009"}, {row("StudentName"), row("StudentClass"), row("Programme"), row("ParentName")})
                viewer.Close()
                f.Close()
            End Sub)
    End Sub

    ''' <summary>Opens Find Past Student Report and finds and picks each past student given, in turn.</summary>
    Private Shared Function PastStudentReport(ByVal ParamArray ids As String()) As frmFindPastStudentReport
        ' Each ID is searched and its first match picked in turn, so the form returned shows the
        ' last one. With two IDs, the earlier pupil's details were on screen first.
        MyProject.Forms.frmMainForm.frmPastStudentReport.PerformClick()
        Pump()
        Dim f = MyProject.Forms.frmFindPastStudentReport
        For Each id In ids
            f.rtbIndexNo.Text = id
            f.btnSearchID.PerformClick()
            f.lsbStudent.Items(0).Selected = True
            Pump()
        Next
        Return f
    End Function

    <Fact>
    Public Sub J29_PastStudentsSubjectIsDeletedFromThePastMarks()
        Run(Sub()
                Ready()
                ' Past student ACA019 of ACA 1 with an archived ACA English mark.
                Exec("INSERT INTO OldStudents(student_ID,firstname,lastname,class,noofyears,program) SELECT 'ACA019','Efua','PupilACA019',@p0,3,id FROM programs WHERE program_name='ACA GENERAL'; " &
                     "INSERT INTO CAPastStudents(ID,Student_ID,Subject,Class,Term,AcademicYear,overalltotalpercentage,endoftermscorepercentage,TotalClassScorePercentage) SELECT 901,'ACA019',SubjectID,@p0,@p1,@p2,70,50,20 FROM SUBJECT WHERE SubjectName='ACA English'", classID, General.CurrentTerm, General.CurrentAcademicYear)
                Dim f = PastStudentReport("ACA019")
                Dim english = f.dgvStudentReport.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "ACA English")
                ' The current cell is set to column 8 of the English row before the event is
                ' raised, as a real click would leave it.
                f.dgvStudentReport.CurrentCell = english.Cells(8)
                ' The Yes answer is set up before the click, so the confirmation that follows is
                ' accepted.
                Answer(DialogResult.Yes)
                ' Raises the grid's cell-content-click handler directly, for column 8 of the
                ' English row.
                ClickOn(f.dgvStudentReport, "OnCellContentClick", New DataGridViewCellEventArgs(8, english.Index))
                ' ACA019's only archived mark was ACA English, so deleting it must leave none.
                Assert.Equal(0, Query("SELECT * FROM CAPastStudents WHERE Student_ID='ACA019'").Rows.Count)
                f.Close()
            End Sub)
    End Sub

    ''' <summary>Opens Students > Student Info > Past Students and loads past student ACA009, or the one given.</summary>
    Private Shared Function PastStudentScreen(Optional ByVal id As String = "ACA009") As OldStudentInformation
        MyProject.Forms.frmMainForm.ViewStudentsPast.PerformClick()
        Pump()
        Dim o = MyProject.Forms.OldStudentInformation
        o.rtbIndexNo.Text = id
        ' The first match of the search is selected below, which loads the pupil's screen.
        Click(o.btnSearchID)
        o.lsbStudent.Items(0).Selected = True
        Pump()
        Return o
    End Function

    <Fact>
    Public Sub J30_J31_J24_PastStudentsGraphsAndCumulativeRecord()
        Run(Sub()
                Ready()
                Dim o = PastStudentScreen()
                o.mnuGraphSubjectReport.PerformClick()
                Pump()
                Dim s = MyProject.Forms.frmSelectSubjectTermYear
                s.cboSubject.SelectedIndex = s.cboSubject.FindStringExact("ACA Maths")
                s.cboAcademicYear.Text = General.CurrentAcademicYear
                s.cboTerm.Text = General.CurrentTerm
                Click(s.btnSubmit)
                Pump()
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportSubjectGraph.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                ' The subject graph's data must carry ACA009's archived mark under its report
                ' name.
                Assert.Contains(CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow)(), Function(r) r.ItemArray.Contains("PupilACA009 Esi "))
                viewer.Close()
                s.Close()
                Dim names As New List(Of String)
                ' The class graph's actions are registered before mnuGraphClassReport is clicked.
                ' The student names are copied out of the ClassReport table before the graph form
                ' closes, and they are checked after submit.
                OnForm(Of frmBroadSheetGraph)(Sub(g)
                                                  names.AddRange(DirectCast(g.ClassReportGraph, DataSet).Tables("ClassReport").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("StudentName"))))
                                                  g.Close()
                                              End Sub)
                o.mnuGraphClassReport.PerformClick()
                Pump()
                Dim y = MyProject.Forms.frmSelectYearTerm
                y.cboAcademicYear.Text = General.CurrentAcademicYear
                y.cboTerm.Text = General.CurrentTerm
                Click(y.btnSubmit)
                Assert.Contains("PupilACA009 Esi ", names)
                Click(o.tsbCummulativeRec)
                Pump()
                y = MyProject.Forms.frmSelectYearTerm
                y.cboAcademicYear.Text = General.CurrentAcademicYear
                y.cboTerm.Text = General.CurrentTerm
                Click(y.btnSubmit)
                Pump()
                Dim cu = MyProject.Forms.frmPastStudentCummula
                Assert.Equal("ACA009", cu.lblStudentID.Text)
                ' Before the older years are added, the only archived Maths mark is Ready's 70.
                Assert.Equal(70D, CDec(cu.dgvCummulative.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "ACA Maths").Cells(1).Value))
                cu.Close()
                ' Three earlier years, the third with two terms so far: one row, each year's terms summed / 3 at 40%, the overall the years' sum / 3.
                For Each t In {({"2001/2002", "FIRST TERM", 60}), ({"2002/2003", "FIRST TERM", 60}), ({"2003/2004", "FIRST TERM", 60}), ({"2003/2004", "SECOND TERM", 70})}
                    ' Only a total is given for these marks; no term scores or ID are supplied.
                    Exec("INSERT INTO CAPastStudents(Student_ID,Subject,Class,AcademicYear,Term,overalltotalpercentage) VALUES('ACA009',@p0,@p1,@p2,@p3,@p4)", subjectID, classID, t(0), t(1), t(2))
                Next
                Click(o.tsbCummulativeRec)
                Pump()
                y = MyProject.Forms.frmSelectYearTerm
                y.cboAcademicYear.Text = General.CurrentAcademicYear
                y.cboTerm.Text = General.CurrentTerm
                Click(y.btnSubmit)
                Pump()
                cu = MyProject.Forms.frmPastStudentCummula
                Dim rows = cu.dgvCummulative.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
                Assert.Equal({"ACA Maths"}, rows.Select(Function(r) CStr(r.Cells(0).Value)))
                ' Worked values: 2001/2002 gives 60 / 3 = 20, and 40% of that is 8; 2002/2003
                ' gives the same 8. 2003/2004 gives (60 + 70) / 3 = 43.33, and 40% of that is
                ' 17.33. The overall is (8 + 8 + 17.33 + 14) / 3 = 15.78, where 14 is the value in
                ' column 15.
                Assert.Equal({8D, 8D, 17.33D, 14D, 15.78D}, {4, 8, 12, 15, 16}.Select(Function(c) CDec(rows(0).Cells(c).Value)))
                ' AcademicYear is compared as text, and all three inserted years sort before
                ' '2004'. They are removed so other tests of ACA009 do not meet them.
                Exec("DELETE FROM CAPastStudents WHERE Student_ID='ACA009' AND AcademicYear<'2004'")
                cu.Close()
                o.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_SBAViewSavesClassTestAndExamScores()
        Run(Sub()
                Ready()
                ChooseCA(Function(f) f.rdoSBA, "ACA English")
                Dim s = MyProject.Forms.frmCASummaryView
                ' The boxes are named by row index, so row 0 is ACA001, the first pupil.
                s.tlpCA.Controls("ClassTest0").Text = "25"
                s.tlpCA.Controls("EndOfTerm0").Text = "60"
                s.tsbSave.PerformClick()
                ' The SBA view stores the class score as entered, and the overall is class plus
                ' exam: 25 + 60 = 85. ACA001 is ranked 1.
                Dim row = Query("SELECT TotalClassScorePercentage,overalltotalpercentage,positions FROM ContinuousAssessment WHERE Student_ID='ACA001' AND Subject IN (SELECT SubjectID FROM SUBJECT WHERE SubjectName='ACA English')").Rows(0)
                Assert.Equal(25D, CDec(row(0)))
                Assert.Equal(85D, CDec(row(1)))
                Assert.Equal(1, CInt(row(2)))
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_SBAViewTotalsABlankClassScoreAsNothing()
        Run(Sub()
                Ready()
                ChooseCA(Function(f) f.rdoSBA, "ACA English")
                Dim s = MyProject.Forms.frmCASummaryView
                ' ACA002's class test and exam boxes stand 5 and 4 places before the student ID.
                Dim at As Integer = s.tlpCA.Controls.IndexOf(s.tlpCA.Controls.OfType(Of Label)().First(Function(l) l.Text = "ACA002"))
                s.tlpCA.Controls(at - 5).Text = ""
                s.tlpCA.Controls(at - 4).Text = "60"
                s.tsbSave.PerformClick()
                Dim row = Query("SELECT TotalClassScorePercentage,overalltotalpercentage FROM ContinuousAssessment WHERE Student_ID='ACA002' AND Subject IN (SELECT SubjectID FROM SUBJECT WHERE SubjectName='ACA English')").Rows(0)
                ' A blank class score is stored as -1, and the total is then the exam alone, 60.
                Assert.Equal(-1D, CDec(row(0)))
                Assert.Equal(60D, CDec(row(1)))
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_SBAViewSavesEveryPupilNewToAnExistingSheet()
        Run(Sub()
                Ready()
                ' Class ACA 6 has a sheet for ACA061 only; ACA062 and ACA063 join it.
                Exec("INSERT INTO CLASS(ClassName,ISSHOW,no_on_roll) VALUES('ACA 6','Yes',3)")
                ' Three pupils of ACA 6, each taking ACA Science.
                For Each id In {"ACA061", "ACA062", "ACA063"}
                    Exec("INSERT INTO Student(student_ID,firstname,lastname,class,sex,Status,PhoneSMS,ResidenceType,Nationality,House,program) SELECT @p0,'Kwesi',@p1,c.ClassID,1,1,'0244000001',1,1,1,p.id FROM CLASS c, programs p WHERE c.ClassName='ACA 6' AND p.program_name='ACA GENERAL'; " &
                         "INSERT INTO studentsubject SELECT @p0,SubjectID FROM SUBJECT WHERE SubjectName='ACA Science'", id, "Pupil" & id)
                Next
                ' Only ACA061 already has a mark row this term.
                Exec("INSERT INTO ContinuousAssessment(Student_ID,Subject,Class,Term,AcademicYear,TotalClassScorePercentage,endoftermscorepercentage,overalltotalpercentage) SELECT 'ACA061',s.SubjectID,c.ClassID,@p0,@p1,20,50,70 FROM SUBJECT s, CLASS c WHERE s.SubjectName='ACA Science' AND c.ClassName='ACA 6'", General.CurrentTerm, General.CurrentAcademicYear)
                ChooseCA(Function(f) f.rdoSBA, "ACA Science", "ACA 6")
                Dim s = MyProject.Forms.frmCASummaryView
                ' Each row's class test and exam boxes stand 5 and 4 places before its student ID.
                For Each id In {"ACA062", "ACA063"}
                    Dim at As Integer = s.tlpCA.Controls.IndexOf(s.tlpCA.Controls.OfType(Of Label)().First(Function(l) l.Text = id))
                    s.tlpCA.Controls(at - 5).Text = "25"
                    s.tlpCA.Controls(at - 4).Text = "60"
                Next
                Click(s.tsbSave)
                ' Each pupil new to the sheet must get exactly one row, with 25 + 60 = 85. A sheet
                ' that already exists for the class must not cause them to be skipped.
                For Each id In {"ACA062", "ACA063"}
                    Dim rows = Query("SELECT overalltotalpercentage FROM ContinuousAssessment WHERE Student_ID=@p0", id).Rows
                    Assert.Equal(1, rows.Count)
                    Assert.Equal(85D, CDec(rows(0)(0)))
                Next
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_SBAViewListsAPupilMarkedOnlyInAnotherYear()
        Run(Sub()
                Ready()
                MarkedElsewhere("ACA 8", "ACA08", Function(f) f.rdoSBA)
                Dim s = MyProject.Forms.frmCASummaryView
                ' ACA082, marked only in 2001/2002, must still be listed for this term.
                Assert.Contains("ACA082", s.tlpCA.Controls.OfType(Of Label)().Select(Function(l) l.Text))
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_SBAViewShowsAMarkWithNoClassScore()
        Run(Sub()
                Ready()
                ' ACA091's mark this term has an exam score and total but no class score.
                MarkedElsewhere("ACA 9", "ACA09", Function(f) f.rdoSBA, DBNull.Value)
                Dim s = MyProject.Forms.frmCASummaryView
                ' The NULL class score shows as an empty box, the exam of 50 is shown, and the
                ' pupil marked only in another year is still listed.
                Assert.Equal("", s.tlpCA.Controls("ClassTest0").Text)
                Assert.Equal(50D, CDec(s.tlpCA.Controls("EndOfTerm0").Text))
                Assert.Contains("ACA092", s.tlpCA.Controls.OfType(Of Label)().Select(Function(l) l.Text))
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_ConvertedViewSavesRawScores()
        Run(Sub()
                Ready()
                ChooseCA(Function(f) f.rdoConverted, "ACA Science")
                Dim c = MyProject.Forms.EnterCA
                c.tlpCA.Controls("ClassTest10").Text = "8"
                ' The exam of 70 at 60% gives 42, and the class test of 8 at 40% adds 3.2, which
                ' makes 45.2 overall.
                c.tlpCA.Controls("EndOfTerm0").Text = "70"
                c.tsbSave.PerformClick()
                Assert.Contains("Score saved", Messages)
                Dim row = Query("SELECT endoftermscore,overalltotalpercentage FROM ContinuousAssessment WHERE Student_ID='ACA001' AND Subject IN (SELECT SubjectID FROM SUBJECT WHERE SubjectName='ACA Science')").Rows(0)
                Assert.Equal(70D, CDec(row(0)))
                Assert.Equal(45.2D, CDec(row(1)))
                ' The class test mark counts as a class test, not as an assignment.
                Dim subtotals = Query("SELECT cae_subtotal,classtest_subtotal FROM ContinuousAssessment WHERE Student_ID='ACA001' AND Subject IN (SELECT SubjectID FROM SUBJECT WHERE SubjectName='ACA Science')").Rows(0)
                ' The mark must be counted in classtest_subtotal, with cae_subtotal left at 0.
                Assert.Equal({0D, 8D}, {CDec(subtotals(0)), CDec(subtotals(1))})
                c.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_SummaryReportAndStudentViewsShowTheSavedMarks()
        Run(Sub()
                Ready()
                EnterMarks()
                ChooseCA(Function(f) f.rdoSummary)
                Dim p = MyProject.Forms.frmCAPartialView
                p.cboAcademicYear.Text = General.CurrentAcademicYear
                p.cboTerm.Text = General.CurrentTerm
                ' The summary view shows the raw exam of 80.
                Assert.Equal(80D, CDec(p.dgvCA.Rows(0).Cells("colExam").Value))
                p.Close()
                ChooseCA(Function(f) f.rdoReport)
                Dim r = MyProject.Forms.frmReportView
                r.cboAcademicYear.Text = General.CurrentAcademicYear
                r.cboTerm.Text = General.CurrentTerm
                ' The report view shows the weighted exam, 80 at 60% = 48.
                Assert.Equal(48D, CDec(r.dgvCA.Rows(0).Cells("colTotalExamPercentage").Value))
                r.Close()
                ChooseCA(Function(f) f.rdoStudentView)
                Dim s = MyProject.Forms.frmCAClassView
                s.cboAcademicYear.Text = General.CurrentAcademicYear
                s.cboTerm.Text = General.CurrentTerm
                s.lsbStudent.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "ACA001").Selected = True
                ' The subjects take the slots in the order their marks were saved.
                Dim slot As Integer = Enumerable.Range(1, 9).First(Function(i) s.Controls.Find("cboSubject" & i, True)(0).Text = "ACA Maths")
                Assert.Equal(48D, CDec(s.Controls.Find("rtbExamScore" & slot, True)(0).Text))
                s.Close()
            End Sub)
    End Sub

    ''' <summary>Class <paramref name="name"/> of pupils <paramref name="prefix"/>1, with an ACA Science mark this term, and
    ''' <paramref name="prefix"/>2, with one only in 2001/2002, both with the given class score; then that class and subject opened in the given view.</summary>
    Private Shared Sub MarkedElsewhere(ByVal name As String, ByVal prefix As String, ByVal view As Func(Of SelectCAOptions, RadioButton), Optional ByVal classScore As Object = 20)
        Exec("INSERT INTO CLASS(ClassName,ISSHOW,no_on_roll) VALUES(@p0,'Yes',2)", name)
        ' Each array holds the pupil, term and year. @p3 is the class name and @p4 the class
        ' score. With its default, classScore is 20; DBNull.Value stores NULL instead.
        For Each t In {({prefix & "1", General.CurrentTerm, General.CurrentAcademicYear}), ({prefix & "2", "FIRST TERM", "2001/2002"})}
            Exec("INSERT INTO Student(student_ID,firstname,lastname,class,sex,Status,PhoneSMS,ResidenceType,Nationality,House,program) SELECT @p0,'Kwesi',@p0,c.ClassID,1,1,'0244000001',1,1,1,p.id FROM CLASS c, programs p WHERE c.ClassName=@p3 AND p.program_name='ACA GENERAL'; " &
                 "INSERT INTO studentsubject SELECT @p0,SubjectID FROM SUBJECT WHERE SubjectName='ACA Science'; " &
                 "INSERT INTO ContinuousAssessment(Student_ID,Subject,Class,Term,AcademicYear,TotalClassScorePercentage,endoftermscorepercentage,overalltotalpercentage) SELECT @p0,s.SubjectID,c.ClassID,@p1,@p2,@p4,50,70 FROM SUBJECT s, CLASS c WHERE s.SubjectName='ACA Science' AND c.ClassName=@p3", t(0), t(1), t(2), name, classScore)
        Next
        ' Opens the new class and ACA Science in the chosen view once both pupils and their marks
        ' exist.
        ChooseCA(view, "ACA Science", name)
    End Sub

    <Fact>
    Public Sub J20_ReportViewListsAPupilMarkedOnlyInAnotherYear()
        Run(Sub()
                Ready()
                MarkedElsewhere("ACA 7", "ACA07", Function(f) f.rdoReport)
                Dim r = MyProject.Forms.frmReportView
                r.cboAcademicYear.Text = General.CurrentAcademicYear
                r.cboTerm.Text = General.CurrentTerm
                ' Both pupils must be listed in this order in the third column, with the new-row
                ' placeholder skipped.
                Assert.Equal({"ACA071", "ACA072"}, r.dgvCA.Rows.Cast(Of DataGridViewRow)().Where(Function(x) Not x.IsNewRow).Select(Function(x) CStr(x.Cells(2).Value)))
                r.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J21_FoundReportViewWeighsTheMarksByTheirOwnPercentage()
        Run(Sub()
                Ready()
                ' Class ACA 12 of pupil ACA121, whose only ACA Science mark is of 2001/2002, entered at 40% class score and 60% exam.
                Dim weights As Integer = CInt(Query("SELECT MIN(percentage_id) FROM percentage WHERE percentage1=40 AND percentage2=60").Rows(0)(0))
                ' The 2001/2002 year row is added only when absent, so repeated runs keep a single
                ' row.
                Exec("IF NOT EXISTS (SELECT * FROM Year WHERE academicyear='2001/2002') INSERT INTO Year(startdate,enddate,term,academicyear) VALUES('2001-09-01','2001-12-20','FIRST TERM','2001/2002')")
                Exec("INSERT INTO CLASS(ClassName,ISSHOW,no_on_roll) VALUES('ACA 12','Yes',1); INSERT INTO Student(student_ID,firstname,lastname,class,sex,Status,PhoneSMS,ResidenceType,Nationality,House,program) SELECT 'ACA121','Kwesi','PupilACA121',c.ClassID,1,1,'0244000001',1,1,1,p.id FROM CLASS c, programs p WHERE c.ClassName='ACA 12' AND p.program_name='ACA GENERAL'; " &
                     "INSERT INTO studentsubject SELECT 'ACA121',SubjectID FROM SUBJECT WHERE SubjectName='ACA Science'; " &
                     "INSERT INTO ContinuousAssessment(Student_ID,Subject,Class,Term,AcademicYear,TotalClassScorePercentage,endoftermscorepercentage,overalltotalpercentage,Program) SELECT 'ACA121',s.SubjectID,c.ClassID,'FIRST TERM','2001/2002',20,50,70,@p0 FROM SUBJECT s, CLASS c WHERE s.SubjectName='ACA Science' AND c.ClassName='ACA 12'", weights)
                MyProject.Forms.frmMainForm.mnuFindCA.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmFindCA
                f.cboAcademicYear.Text = "2001/2002"
                f.cboTerm.Text = "FIRST TERM"
                f.cboClass.SelectedIndex = f.cboClass.FindStringExact("ACA 12")
                f.tlpSubject.Controls.OfType(Of RadioButton)().First(Function(b) b.Text = "ACA Science").Checked = True
                f.rdoReport.Checked = True
                Click(f.btnContinue)
                Pump()
                ' The report view opens at its latest year; the term is picked there.
                Dim r = MyProject.Forms.frmReportView
                r.cboTerm.Text = "FIRST TERM"
                ' The stored total of 70 must be shown unchanged, and the headers must name the 40
                ' and 60 weights of the percentage row used for the mark.
                Assert.Equal(70D, CDec(r.dgvCA.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(2).Value) = "ACA121").Cells("colOverTotal").Value))
                Assert.Equal({"40% of Class Score", "60% of Exam Score"}, {r.dgvCA.Columns("colTotalIA").HeaderText, r.dgvCA.Columns("colTotalExamPercentage").HeaderText})
                r.Close()
                f.Close()
            End Sub)
    End Sub

    ''' <summary>Runs <paramref name="steps"/> with twenty grade bands of five marks, G1 from 95 down to G20 from 0; the table's own bands are put back after.</summary>
    Private Shared Sub WithTwentyBands(ByVal steps As Action)
        ' The existing bands are read before they are deleted, and the Finally block puts them
        ' back even if steps throws.
        Dim bands As DataTable = Query("SELECT grade,lower_range,upper_range,comment FROM grade")
        Exec("DELETE FROM grade")
        Try
            For i As Integer = 1 To 20
                ' Worked bands: G1 is 95 to 100, G2 is 90 to 90.99, and so on down to G20, which
                ' is 0 to 0.99. The top band alone has upper bound 100.
                Exec("INSERT INTO grade(grade,lower_range,upper_range,comment) VALUES(@p0,@p1,@p2,'Band')", "G" & i, 100 - 5 * i, If(i = 1, 100, 100.99 - 5 * i))
            Next
            steps()
        Finally
            Exec("DELETE FROM grade")
            For Each band As DataRow In bands.Rows
                ' Each saved row's four values bind as @p0 to @p3, in the SELECT's column order.
                Exec("INSERT INTO grade(grade,lower_range,upper_range,comment) VALUES(@p0,@p1,@p2,@p3)", band.ItemArray)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub J20_ReportViewGradesNoPupilWithoutAMark()
        Run(Sub()
                Ready()
                ' Class ACA 11 of pupil ACA111, whose ACA Science mark of this term is entered with no score yet.
                Exec("INSERT INTO CLASS(ClassName,ISSHOW,no_on_roll) VALUES('ACA 11','Yes',1); INSERT INTO Student(student_ID,firstname,lastname,class,sex,Status,PhoneSMS,ResidenceType,Nationality,House,program) SELECT 'ACA111','Kwesi','PupilACA111',c.ClassID,1,1,'0244000001',1,1,1,p.id FROM CLASS c, programs p WHERE c.ClassName='ACA 11' AND p.program_name='ACA GENERAL'; " &
                     "INSERT INTO studentsubject SELECT 'ACA111',SubjectID FROM SUBJECT WHERE SubjectName='ACA Science'; " &
                     "INSERT INTO ContinuousAssessment(Student_ID,Subject,Class,Term,AcademicYear) SELECT 'ACA111',s.SubjectID,c.ClassID,@p0,@p1 FROM SUBJECT s, CLASS c WHERE s.SubjectName='ACA Science' AND c.ClassName='ACA 11'", General.CurrentTerm, General.CurrentAcademicYear)
                WithTwentyBands(Sub()
                                    ChooseCA(Function(f) f.rdoReport, "ACA Science", "ACA 11")
                                    Dim r = MyProject.Forms.frmReportView
                                    r.cboAcademicYear.Text = General.CurrentAcademicYear
                                    r.cboTerm.Text = General.CurrentTerm
                                    Dim row = r.dgvCA.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(2).Value) = "ACA111")
                                    ' A G20 band starts at 0, so a missing mark treated as zero
                                    ' would be graded G20. Both the total and the grade must stay
                                    ' blank.
                                    Assert.Equal({"", ""}, {CStr(row.Cells("colOverTotal").Value), CStr(row.Cells("colGrade").Value)})
                                    r.Close()
                                End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_StudentViewMovesAMarkToAnotherSubject()
        Run(Sub()
                Ready()
                ' IF NOT EXISTS keeps a single ACA Drawing row across runs.
                Exec("IF NOT EXISTS (SELECT * FROM SUBJECT WHERE SubjectName='ACA Drawing') INSERT INTO SUBJECT(SubjectName,CATEGORY) VALUES('ACA Drawing','CORE')")
                ' Each call reopens the student view on ACA002 with the current term and year and
                ' the first percentage type.
                Dim open = Function()
                               ChooseCA(Function(f) f.rdoStudentView)
                               Dim v = MyProject.Forms.frmCAClassView
                               v.cboAcademicYear.Text = General.CurrentAcademicYear
                               v.cboTerm.Text = General.CurrentTerm
                               v.cboPercentageType.SelectedIndex = 0
                               v.lsbStudent.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "ACA002").Selected = True
                               Return v
                           End Function
                ' Finds the first of the nine subject boxes showing ACA Maths or the given text.
                ' Passing "" finds either the Maths slot or the first empty one.
                Dim box = Function(v As frmCAClassView, text As String) CType(Enumerable.Range(1, 9).Select(Function(i) v.Controls.Find("cboSubject" & i, True)(0)).First(Function(c) c.Text = "ACA Maths" OrElse c.Text = text), ComboBox)
                ' A Maths mark for ACA002 in its slot or the first free one, then the mark is moved to ACA Drawing.
                Dim s = open()
                Dim maths = box(s, "")
                Pick(maths, "ACA Maths")
                ' The exam box for a slot is found by swapping the prefix of the subject box's
                ' name, so the two pair by their number.
                s.Controls.Find(maths.Name.Replace("cboSubject", "rtbExamScore"), True)(0).Text = "50"
                Click(s.btnSave)
                s.Close()
                s = open()
                ' In the reopened view the Maths slot is switched to ACA Drawing and saved.
                Pick(box(s, "ACA Maths"), "ACA Drawing")
                Click(s.btnSave)
                Assert.Contains("Scores Saved", Messages)
                Dim count = Function(subject As String) CInt(Query("SELECT COUNT(*) FROM ContinuousAssessment WHERE Student_ID='ACA002' AND Term=@p0 AND AcademicYear=@p1 AND Subject IN (SELECT SubjectID FROM SUBJECT WHERE SubjectName=@p2)", General.CurrentTerm, General.CurrentAcademicYear, subject).Rows(0)(0))
                ' The mark must move rather than be copied: none left under ACA Maths, and one
                ' under ACA Drawing.
                Assert.Equal(0, count("ACA Maths"))
                Assert.Equal(1, count("ACA Drawing"))
                s.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J20_SummaryViewSavesTheTotalOfAnExamOnlyMark()
        Run(Sub()
                Ready()
                Exec("INSERT INTO CLASS(ClassName,ISSHOW,no_on_roll) VALUES('ACA 5','Yes',1); INSERT INTO Student(student_ID,firstname,lastname,class,sex,Status,PhoneSMS,ResidenceType,Nationality,House,program) " &
                     "SELECT 'ACA005','Yaw','PupilACA005',c.ClassID,1,1,'0244000001',1,1,1,p.id FROM CLASS c, programs p WHERE c.ClassName='ACA 5' AND p.program_name='ACA GENERAL'; INSERT INTO studentsubject SELECT 'ACA005',SubjectID FROM SUBJECT WHERE SubjectName='ACA Science'")
                ChooseCA(Function(f) f.rdoSummary, "ACA Science", "ACA 5")
                Dim p = MyProject.Forms.frmCAPartialView
                p.cboAcademicYear.Text = General.CurrentAcademicYear
                p.cboTerm.Text = General.CurrentTerm
                ' Only the exam is entered; its 60% share is the whole total.
                p.dgvCA.Rows(0).Cells("colExam").Value = "80"
                p.btnSave.PerformClick()
                Assert.Contains("Scores Saved", Messages)
                ' The exam of 80 at 60% gives the stored total of 48.
                Assert.Equal(48D, CDec(Query("SELECT overalltotalpercentage FROM ContinuousAssessment WHERE Student_ID='ACA005'").Rows(0)(0)))
                p.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J26_PastStudentsTerminalReportIsPrintedFromTheStudentsScreen()
        Run(Sub()
                Ready()
                Dim o = PastStudentScreen()
                ' The terminal report is asked for from the past student's own screen, for the
                ' current year and term.
                Click(o.tsbTerminalReports)
                Pump()
                Dim y = MyProject.Forms.frmSelectYearTerm
                y.cboAcademicYear.Text = General.CurrentAcademicYear
                y.cboTerm.Text = General.CurrentTerm
                Click(y.btnSubmit)
                Pump()
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportTerminal.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Dim row = CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow)().First(Function(r) r.ItemArray.Contains("ACA Maths"))
                ' TotalScore is text, taken from the archived 70, and ParentName is the father's
                ' name.
                Assert.Equal({"ACA009", "PupilACA009 Esi ", "70", "Kwame PupilACA009"}, {row("StudentID"), row("StudentName"), row("TotalScore"), row("ParentName")})
                viewer.Close()
                o.Close()
            End Sub)
    End Sub

    ''' <summary>Past student ACA039 of ACA 1, whose only parent on record is her guardian Abena, with an archived ACA Maths mark of 70.</summary>
    Private Shared Sub GuardianOnly()
        ' Returns early when ACA039 already exists, so the inserts below run once per database.
        If Query("SELECT * FROM OldStudents WHERE student_ID='ACA039'").Rows.Count > 0 Then Return
        ' Only a guardian row is stored under PACA039; there is no father or mother record.
        Exec("INSERT INTO OldStudents(student_ID,firstname,lastname,class,parentid,noofyears,program) SELECT 'ACA039','Adjoa','PupilACA039',@p0,'PACA039',3,id FROM programs WHERE program_name='ACA GENERAL'; INSERT INTO oldstudentsubject VALUES('ACA039',@p1); " &
             "INSERT INTO tblGuardian(stu_ParentID,G_FirstName,G_LastName,G_postaddress) VALUES('PACA039','Abena','Guardian39','Box 39');" &
             "INSERT INTO CAPastStudents(ID,Student_ID,Subject,Class,Term,AcademicYear,overalltotalpercentage,endoftermscorepercentage,TotalClassScorePercentage) VALUES(939,'ACA039',@p1,@p0,@p2,@p3,70,50,20)", classID, subjectID, General.CurrentTerm, General.CurrentAcademicYear)
    End Sub

    ''' <summary>The terminal report's row for ACA Maths, as the viewer shows it; the viewer is then closed.</summary>
    Private Shared Function ShownMathsRow() As DataRow
        Dim viewer = MyProject.Forms.ReportBuiltinViewer
        ' The row is taken before the viewer closes, so callers need not close it themselves.
        Dim row = CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow)().First(Function(r) r.ItemArray.Contains("ACA Maths"))
        viewer.Close()
        Return row
    End Function

    <Fact>
    Public Sub J26_PastStudentsTerminalReportNamesTheGuardianOfAPupilWithOnlyAGuardian()
        Run(Sub()
                Ready()
                GuardianOnly()
                Dim o = PastStudentScreen("ACA039")
                Click(o.tsbTerminalReports)
                Pump()
                Dim y = MyProject.Forms.frmSelectYearTerm
                y.cboAcademicYear.Text = General.CurrentAcademicYear
                y.cboTerm.Text = General.CurrentTerm
                Click(y.btnSubmit)
                Pump()
                Dim row = ShownMathsRow()
                ' With no father on record, ParentName must be the guardian's names.
                Assert.Equal({"ACA039", "Abena Guardian39"}, {row("StudentID"), row("ParentName")})
                o.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J29_PastStudentReportNamesTheGuardianOfAPupilWithOnlyAGuardian()
        Run(Sub()
                Ready()
                GuardianOnly()
                Dim f = PastStudentReport("ACA039")
                Click(f.tsbPrint)
                Pump()
                Dim row = ShownMathsRow()
                ' The postal address must come from the guardian's G_postaddress.
                Assert.Equal({"ACA039", "Abena Guardian39", "Box 39"}, {row("StudentID"), row("ParentName"), row("PostalAddress")})
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J29_PastStudentReportOfAPupilWithNoParentNamesNoneOfTheOneShownBefore()
        Run(Sub()
                Ready()
                ' Past student ACA049 of ACA 1 has no parent on record and an archived ACA Maths mark of 60.
                Exec("IF NOT EXISTS (SELECT * FROM OldStudents WHERE student_ID='ACA049') INSERT INTO OldStudents(student_ID,firstname,lastname,class,parentid,noofyears,program) SELECT 'ACA049','Ekua','PupilACA049',@p0,'PACA049',3,id FROM programs WHERE program_name='ACA GENERAL'; " &
                     "IF NOT EXISTS (SELECT * FROM CAPastStudents WHERE ID=949) INSERT INTO CAPastStudents(ID,Student_ID,Subject,Class,Term,AcademicYear,overalltotalpercentage,endoftermscorepercentage,TotalClassScorePercentage) VALUES(949,'ACA049',@p1,@p0,@p2,@p3,60,40,20)", classID, subjectID, General.CurrentTerm, General.CurrentAcademicYear)
                ' ACA009, who has a father on record, is shown first, then ACA049, who has no
                ' parent.
                Dim f = PastStudentReport("ACA009", "ACA049")
                Click(f.tsbPrint)
                Pump()
                Dim row = ShownMathsRow()
                ' ToString turns DBNull into "", so a null or an empty value both pass. What
                ' matters is that ACA009's father and address are not carried over.
                Assert.Equal({"ACA049", "", ""}, {row("StudentID").ToString(), row("ParentName").ToString(), row("PostalAddress").ToString()})
                f.Close()
            End Sub)
    End Sub

End Class
