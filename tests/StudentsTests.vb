Imports System.IO
Imports elneTec
Imports elneTec.My

''' <summary>Students (J5-J16): admit, print the form, find/edit, details, scholarship, past students, lists, attendance.</summary>
Public Class StudentsTests

    ''' <summary>
    ''' The last six digits of the current tick count, from 0 to 999999, are shared by every case of
    ''' one run. Tick count 638…123456 gives "123456", so the class is "Class 123456". The tag keeps
    ''' this run's classes, houses, programmes, subjects and students apart from rows left by
    ''' earlier runs in the same database.
    ''' </summary>
    Private Shared ReadOnly Tag As String = CStr(Now.Ticks Mod 1000000)

    ''' <summary>Picks the "add new" entry of a combo and fills the quick-add form it opens.</summary>
    Private Shared Sub QuickAdd(Of T As Form)(ByVal cbo As ComboBox, ByVal fill As Action(Of T))
        ' The handler is set up first because selecting the last entry is what opens form T. The
        ' handler fills the form through the caller's action (which also saves), then closes it.
        OnForm(Of T)(Sub(f)
                         fill(f)
                         f.Close()
                     End Sub)
        cbo.SelectedIndex = cbo.Items.Count - 1
    End Sub

    ''' <summary>Education levels have no quick-add: System Setup's list gets one.</summary>
    Private Shared Sub SeedLevel()
        ' Each insert happens only when its check finds nothing, so repeated calls add no rows.
        ' Any academic year at all satisfies the second check, so CurrentAcademicYear is inserted
        ' only into an empty table.
        If Query("SELECT ID FROM tblEducationLevel WHERE EduLevel='JHS'").Rows.Count = 0 Then Query("INSERT INTO tblEducationLevel (EduLevel) VALUES ('JHS')")
        If Query("SELECT ID FROM tblAcademicYear").Rows.Count = 0 Then Query("INSERT INTO tblAcademicYear (AcademicYear) VALUES (@p0)", CurrentAcademicYear)
    End Sub

    ''' <summary>The father's first and last name as the parent details showed them, before his first name was typed.</summary>
    Private Shared shownFather As String

    ''' <summary>Admits a student through Add Student (the class, house and programme of this run, quick-added once) and returns the new ID.</summary>
    Private Shared Function Admit(ByVal first As String) As String
        ' Seeding first makes sure the JHS entry picked below exists.
        SeedLevel()
        MyProject.Forms.frmMainForm.mnuAddStudent.PerformClick()
        Pump()
        Dim f As AddStudent = MyProject.Forms.AddStudent
        ' The ID is read before saving: the prefix label followed by the number in the ID box. The
        ' caller gets this value, and J5 later checks that the box has moved on by one.
        Dim id As String = f.lblPrefix.Text & f.txtStudent_ID.Text
        ' Only the class is looked up. The house and programme are quick-added together with it,
        ' so on the first Admit of a run all three are created, and later calls reuse them by
        ' name.
        If f.cboClass.FindStringExact("Class " & Tag) < 0 Then
            QuickAdd(Of frmClassForm)(f.cboClass, Sub(c)
                                                      c.txtClass.Text = "Class " & Tag
                                                      c.btnSave.PerformClick()
                                                  End Sub)
            QuickAdd(Of frmHouseForm)(f.cboHouse, Sub(h)
                                                      h.txtHouse.Text = "House " & Tag
                                                      h.btnSave.PerformClick()
                                                  End Sub)
            QuickAdd(Of frmProgramForm)(f.cboProgramme, Sub(p)
                                                            p.txtProgram.Text = "Prog " & Tag
                                                            p.btnSave.PerformClick()
                                                        End Sub)
        End If
        Pick(f.cboClass, "Class " & Tag)
        Pick(f.cboHouse, "House " & Tag)
        Pick(f.cboProgramme, "Prog " & Tag)
        Pick(f.cboSex, "Male")
        Pick(f.cboEducationLevel, "JHS")
        f.txtFirstname.Text = first
        f.txtLastName.Text = "Mensah"
        f.txtPhoneSMS.Text = "0244123456"
        ' The fixed date of birth, 4 March 2012, is read back by the navigator checks in J7 and
        ' J10.
        f.dtpDOB.Value = New Date(2012, 3, 4)
        ' The handler is in place before the save below, during which the parent form appears. The
        ' father's boxes are recorded before anything is typed, and then his first name is set and
        ' the parent details are saved.
        OnForm(Of AddStudent2)(Sub(p)
                                   shownFather = p.txtFatherFirstName.Text & "|" & p.txtFatherLastName.Text
                                   p.txtFatherFirstName.Text = "Kwame"
                                   p.tsbSave.PerformClick()
                               End Sub)
        ' Yes is set up as the answer to the question the save asks.
        Answer(DialogResult.Yes)
        f.tsbSave.PerformClick()
        ' Add Student is left open, and every caller closes it or reads it further.
        Return id
    End Function

    ''' <summary>Finds a student by ID on Student Information (current or past) and selects it.</summary>
    Private Shared Sub Find(ByVal rtbIndexNo As RichTextBox, ByVal search As Button, ByVal list As ListView, ByVal id As String)
        ' The search must leave the wanted student as the list's first item. An empty result makes
        ' Items(0) throw.
        rtbIndexNo.Text = id
        search.PerformClick()
        list.Items(0).Selected = True
        ' Pump runs after the selection so the form's fields hold the chosen record before the
        ' caller reads them.
        Pump()
    End Sub

    ''' <summary>The student takes this run's subject, as Add Student's subject lists would record it.</summary>
    Private Shared Sub TakesMaths(ByVal id As String)
        ' The subject is created once per run, and the check keeps it to one row by that name. The
        ' INSERT…SELECT below therefore adds exactly one link row for each call.
        If Query("SELECT * FROM SUBJECT WHERE SubjectName=@p0", "Maths" & Tag).Rows.Count = 0 Then Query("INSERT INTO SUBJECT (SubjectName, CATEGORY) VALUES (@p0, 'Core')", "Maths" & Tag)
        Query("INSERT INTO studentsubject (student_id, subject) SELECT @p0, SubjectID FROM SUBJECT WHERE SubjectName=@p1", id, "Maths" & Tag)
    End Sub

    ''' <summary>
    ''' The ID of the class student from Student(). It stays Nothing until the first call and is
    ''' shared by all cases in the run.
    ''' </summary>
    Private Shared listed As String

    ''' <summary>One student of this run's class, admitted once, for the lists.</summary>
    Private Shared Function Student() As String
        ' Ready runs on every call, even when the student is already cached.
        AccountsTests.Ready()
        If listed Is Nothing Then
            ' The first call admits Ato and closes the form. Later calls return the same ID
            ' without opening any form.
            listed = Admit("Ato" & Tag)
            MyProject.Forms.AddStudent.Close()
        End If
        Return listed
    End Function

    Private Shared Function Report() As Microsoft.Reporting.WinForms.LocalReport
        ' The caller has just clicked a print action. After pumping, the shared report viewer's
        ' LocalReport holds that report.
        Pump()
        Return MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport
    End Function

    <Fact>
    Public Sub J5_AdmitAStudentWithQuickAddsPhotoAndParents()
        Run(Sub()
                ' This case uses the toolbar button, while Admit later clicks the menu item. Both
                ' reach the same default AddStudent instance, so the nationality and photo chosen
                ' here are saved with the student Admit fills in.
                AccountsTests.Ready()
                SeedLevel()
                MyProject.Forms.frmMainForm.tsbAddStudent.PerformClick()
                Pump()
                Dim f As AddStudent = MyProject.Forms.AddStudent
                QuickAdd(Of frmNationalityForm)(f.cboNationality, Sub(n)
                                                                      n.txtNationality.Text = "Natl " & Tag
                                                                      n.btnSave.PerformClick()
                                                                  End Sub)
                Assert.Equal("Natl " & Tag, f.cboNationality.Text)
                ' A blank 40×50 PNG named with the tag is written to the temp folder for the file
                ' dialog to return.
                Dim photo As String = Path.Combine(Path.GetTempPath(), "stud" & Tag & ".png")
                Using b As New Bitmap(40, 50)
                    b.Save(photo, Imaging.ImageFormat.Png)
                End Using
                ' The file choice is set up before the button that shows the dialog.
                PickFile(f.ofdSelectPhoto, photo)
                f.btnOpenDialog.PerformClick()
                Assert.Equal(photo, f.txtFilePath.Text)
                ' PhotoFolder points at the temp folder before the camera capture, and the path
                ' the capture leaves in txtFilePath must then exist.
                MySettings.Default.PhotoFolder = Path.GetTempPath()
                ClickOn(f.btnStartCam)
                ClickOn(f.camSigCapture)
                Assert.True(File.Exists(f.txtFilePath.Text))
                Dim id As String = Admit("Kofi" & Tag)
                ' The student row is joined to its class to read no_on_roll alongside it.
                Dim row As DataRow = Query("SELECT s.*, c.no_on_roll FROM student s JOIN class c ON c.ClassID=s.class WHERE student_ID=@p0", id).Rows(0)
                Assert.Equal("Kofi" & Tag, row("firstname"))
                Assert.Equal("Natl " & Tag, Query("SELECT Nationality FROM tblNationality WHERE id=@p0", row("Nationality")).Rows(0)(0))
                ' After the save, the class's no_on_roll must equal the number of students in that
                ' class.
                Assert.Equal(Query("SELECT * FROM student WHERE class=@p0", row("class")).Rows.Count, CInt(row("no_on_roll")))
                ' The image column must hold bytes that decode as an image.
                Assert.NotNull(Image.FromStream(New MemoryStream(DirectCast(row("image"), Byte()))))
                ' The father's box came with the student's surname only; his first name is the one typed.
                Assert.Equal("|Mensah", shownFather)
                Assert.Equal("Kwame", Query("SELECT fatherfirstname FROM tblFather WHERE stu_ParentID=@p0", row("parentid")).Rows(0)(0))
                Assert.Contains("Student Information added", Messages)
                ' The admission creates exactly one bill row for the student in the current year.
                Assert.Equal(1, Query("SELECT * FROM tblStudentBill WHERE StudentID=@p0 AND AcademicYear=@p1", id, CurrentAcademicYear).Rows.Count)
                ' After the save, the ID box moves to the next number. With prefix P and the saved
                ' ID P41, the substring after the prefix is 41, so the box must read 42.
                Assert.Equal(CInt(id.Substring(f.lblPrefix.Text.Length)) + 1, CInt(f.txtStudent_ID.Text))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J5_AStudentWithoutALastNameIsNotSaved()
        Run(Sub()
                ' Only sign-in is needed, because the save is refused before any class or level is
                ' used.
                SignedIn()
                MyProject.Forms.frmMainForm.mnuAddStudent.PerformClick()
                Dim f As AddStudent = MyProject.Forms.AddStudent
                Dim before As Integer = Query("SELECT * FROM student").Rows.Count
                f.txtFirstname.Text = "Ama"
                f.tsbSave.PerformClick()
                ' The refused save shows its prompt last and adds no student row.
                Assert.Equal("Please supply a Last Name", Messages.Last())
                Assert.Equal(before, Query("SELECT * FROM student").Rows.Count)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J5_AMonthlyAdmissionBillsAllTwentySevenFeesOfTheMonth()
        Run(Sub()
                Student()
                ' The fees are for boarding girls of this run's class in a year of this case's own, so
                ' only this admission bills them; the other students' blank bills of that year are dropped.
                Dim own As String = "M" & Tag, year As String = CurrentAcademicYear, school As String = SchoolName
                ' MAX picks a single ClassID even if several classes share the name.
                Dim cls As String = CStr(Query("SELECT MAX(ClassID) FROM CLASS WHERE ClassName=@p0", "Class " & Tag).Rows(0)(0))
                ' Fee n has code n, name FEEn and amount n. Only the term flag matching
                ' CurrentTerm is true. The fees are marked Female, Boarding and LocalStudent, and
                ' they are billed in the current month's name. The amounts add up to 1 + 2 + … +
                ' 27 = 378.
                For n As Integer = 1 To 27
                    Query("INSERT INTO otherfees (feecode, fee_name, amount, FormID, term1, term2, term3, Female, Male, DayStudent, Boarding, InternationalStudent, LocalStudent, academicyear, isshow, BillMonth) " &
                          "VALUES (@p0, @p1, @p0, @p2, @p3, @p4, @p5, 1, 0, 0, 1, 0, 1, @p6, 'Yes', @p7)", n, "FEE" & n, cls, CurrentTerm = "FIRST TERM", CurrentTerm = "SECOND TERM", CurrentTerm = "THIRD TERM", own, MonthName(Month(Today)))
                Next
                MyProject.Forms.frmMainForm.mnuAddStudent.PerformClick()
                Pump()
                Dim f As AddStudent = MyProject.Forms.AddStudent
                Dim id As String = f.lblPrefix.Text & f.txtStudent_ID.Text
                Pick(f.cboClass, "Class " & Tag)
                Pick(f.cboHouse, "House " & Tag)
                Pick(f.cboProgramme, "Prog " & Tag)
                ' Female and Boarding match the flags the fees were given above.
                Pick(f.cboSex, "Female")
                Pick(f.cboNationality, "Ghanaian")
                Pick(f.cboResidenceType, "Boarding")
                Pick(f.cboEducationLevel, "JHS")
                f.txtFirstname.Text = "Adwoa" & Tag
                f.txtLastName.Text = "Mensah"
                f.txtPhoneSMS.Text = "0244123456"
                ' The academic year is switched to own only while the monthly parent form saves,
                ' and it is put back straight after.
                OnForm(Of frmAddStudent2Monthly)(Sub(p)
                                                     p.txtFatherFirstName.Text = "Kwame"
                                                     CurrentAcademicYear = own
                                                     p.tsbSave.PerformClick()
                                                     CurrentAcademicYear = year
                                                 End Sub)
                Answer(DialogResult.Yes)
                ' This school name is set only for the main save. Finally restores both the name
                ' and the year even if the save throws.
                SchoolName = "DORLEVEX MONTESSORI SCHOOL"
                Try
                    f.tsbSave.PerformClick()
                Finally
                    SchoolName = school
                    CurrentAcademicYear = year
                End Try
                f.Close()
                Query("DELETE FROM tblStudentBill WHERE AcademicYear=@p0 AND StudentID<>@p1", own, id)
                ' The bill keeps each fee in numbered columns of names, amounts and codes. Slot 26
                ' must hold the name FEE26, and slot 27 must hold amount 27 with code 27, so all
                ' 27 fees fit.
                Dim bill As DataRow = Query("SELECT ColName26, Col27, FeeCode27 FROM tblStudentBill WHERE StudentID=@p0 AND AcademicYear=@p1", id, own).Rows(0)
                Assert.Equal("FEE26", bill("ColName26").ToString())
                Assert.Equal(27D, CDec(bill("Col27")))
                Assert.Equal(27, CInt(bill("FeeCode27")))
                ' The fee due is the sum of the 27 amounts: 27 × 28 / 2 = 378.
                Assert.Equal(378D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid=@p0", id).Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J6_PrintTheAdmissionForm()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.mnuAddStudent.PerformClick()
                ' Printing needs no filled-in student. Report() then reads the viewer that the
                ' print opened.
                MyProject.Forms.AddStudent.tsbPrint.PerformClick()
                Assert.Equal("elneTec.ReportPrintableAdmissionForm.rdlc", Report().ReportEmbeddedResource)
                MyProject.Forms.ReportBuiltinViewer.Close()
                MyProject.Forms.AddStudent.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J7_J8_ReachWithTheNavigatorEditWithACameraPhotoAndPrintDetails()
        Run(Sub()
                ' Student() makes sure this run's class exists and that another student comes
                ' before Esi.
                Student()
                Dim id As String = Admit("Esi" & Tag)
                MyProject.Forms.AddStudent.Close()
                ' The subject link is written straight to the table.
                TakesMaths(id)
                ' The captured photo must land in the temp folder as the student ID with .jpg.
                MySettings.Default.PhotoFolder = Path.GetTempPath()
                MyProject.Forms.frmMainForm.mnuEditStudentInfo.PerformClick()
                Dim f As EditStudentInfo = MyProject.Forms.EditStudentInfo
                ' Esi, admitted last, is the navigator's last record; shown with his own date of birth and subject.
                Click(f.BindingNavigatorMoveLastItem1)
                Assert.Equal(id, f.txtStudent_ID.Text)
                Assert.Equal(New Date(2012, 3, 4), f.dtpDOB.Value.Date)
                ' The offered list must hold exactly this subject, and the available list must not
                ' also show it.
                Assert.Equal({"Maths" & Tag}, f.lvwSubStudOffered.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                Assert.DoesNotContain(f.lvwSubAvaliable.Items.Cast(Of ListViewItem), Function(i) i.Text = "Maths" & Tag)
                ' Esi, still without a photo, is shown with no error message.
                Assert.DoesNotContain(Messages, Function(m) m.Contains("error occurred"))
                f.txtLastName.Text = "Owusu"
                f.txtResidentialAddress.Text = "H/No 5 Adenta"
                f.txtPlaceOfBirth.Text = "Kumasi Central"
                f.txtEmailAddress.Text = "esi@example.org"
                ' Rows.Add returns the new row's index. One attendance row is entered for the
                ' current year: FIRST TERM, 60.
                Dim a As DataGridViewRow = f.dgvAttendence.Rows(f.dgvAttendence.Rows.Add())
                a.Cells("colAttendanceAcademicYear").Value = CurrentAcademicYear
                a.Cells("colAttendanceTerm").Value = "FIRST TERM"
                a.Cells("colAttendanceNo").Value = "60"
                ClickOn(f.btnStartCam)
                ClickOn(f.camSigCapture)
                Assert.True(File.Exists(Path.Combine(Path.GetTempPath(), id & ".jpg")))
                Click(f.tsbSaveDetail)
                ' Saved a second time, as a user does after another edit.
                Click(f.tsbSaveDetail)
                ' After both saves the last message is the update notice.
                Assert.Equal("Student Information updated", Messages.Last())
                Dim row As DataRow = Query("SELECT lastname, image, datebirth FROM student WHERE student_ID=@p0", id).Rows(0)
                Assert.Equal("Owusu", row("lastname"))
                Assert.Equal(New Date(2012, 3, 4), CDate(row("datebirth")).Date)
                ' Saving twice must leave one subject link, not one per save.
                Assert.Equal(1, Query("SELECT * FROM studentsubject WHERE student_id=@p0", id).Rows.Count)
                ' The stored photo decodes with a height of 100 pixels.
                Assert.Equal(100, Image.FromStream(New MemoryStream(DirectCast(row("image"), Byte()))).Height)
                Click(f.tsbPrintDetails)
                Dim r = Report()
                Assert.Equal("elneTec.ReportStudentDetails.rdlc", r.ReportEmbeddedResource)
                ' The details report's first data source holds one row per student, and this
                ' student's row is first.
                Dim sheet As DataRow = CType(r.DataSources(0).Value, DataTable).Rows(0)
                Assert.Equal("H/No 5 Adenta", sheet("physicaladdress"))
                Assert.Equal("JHS", sheet("educationlevel"))
                MyProject.Forms.ReportBuiltinViewer.Close()
                ' A fresh pick shows what is stored: the new place of birth and e-mail, and one attendance row.
                Find(f.rtbIndexNo, f.btnSearchID, f.lsbStudent, id)
                Assert.Equal("Kumasi Central esi@example.org", f.txtPlaceOfBirth.Text & " " & f.txtEmailAddress.Text)
                ' The count skips the grid's new-row placeholder, so two saves must have kept
                ' exactly one attendance row.
                Assert.Equal(1, f.dgvAttendence.Rows.Cast(Of DataGridViewRow).Count(Function(w) Not w.IsNewRow))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J10_J11_MoveToPastStudentsAndRestore()
        Run(Sub()
                AccountsTests.Ready()
                Dim id As String = Admit("Yaw" & Tag)
                MyProject.Forms.AddStudent.Close()
                TakesMaths(id)
                ' A past student before him, so the navigator has somewhere to move from.
                Query("INSERT INTO oldstudents (student_ID, firstname, lastname) VALUES (@p0, 'Past', 'Mensah')", "P" & Tag)
                MyProject.Forms.frmMainForm.mnuEditStudentInfo.PerformClick()
                Dim f As EditStudentInfo = MyProject.Forms.EditStudentInfo
                Find(f.rtbIndexNo, f.btnSearchID, f.lsbStudent, id)
                ' In the move dialog, Move is pressed once with no year group, which gives the
                ' prompt checked below. A first year group is then picked and Move is pressed
                ' again.
                OnForm(Of frmSelectMoveType)(Sub(m)
                                                 m.btnMove.PerformClick()
                                                 m.cboYearGroup.SelectedIndex = 0
                                                 m.btnMove.PerformClick()
                                             End Sub)
                f.tsbMoveTo.PerformClick()
                Assert.Contains("Please select year group", Messages)
                ' The move takes the student out of student and into oldstudents under the same
                ' ID.
                Assert.Equal(0, Query("SELECT * FROM student WHERE student_ID=@p0", id).Rows.Count)
                Assert.Equal("Yaw" & Tag, Query("SELECT firstname FROM oldstudents WHERE student_ID=@p0", id).Rows(0)(0))
                f.Close()
                MyProject.Forms.frmMainForm.ViewStudentsPast.PerformClick()
                Dim o As OldStudentInformation = MyProject.Forms.OldStudentInformation
                ' Yaw, moved last, is the navigator's last record: his own date of birth and subject are shown.
                Click(o.BindingNavigatorMoveLastItem)
                Assert.Equal(id, o.txtStudent_ID.Text)
                Assert.Equal(New Date(2012, 3, 4), o.dtpDOB.Value.Date)
                Assert.Equal({"Maths" & Tag}, o.lvwSubStudOffered.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                ' Selecting the moved student by search must also load without an error message.
                Find(o.rtbIndexNo, o.btnSearchID, o.lsbStudent, id)
                Assert.DoesNotContain(Messages, Function(m) m.Contains("error occurred"))
                ' Going back, Move is pressed once with no other choice.
                OnForm(Of frmSelectMoveType)(Sub(m) m.btnMove.PerformClick())
                o.tsbMoveTo.PerformClick()
                ' Restoring reverses the move: the row leaves oldstudents and returns to student
                ' with its first name.
                Assert.Equal(0, Query("SELECT * FROM oldstudents WHERE student_ID=@p0", id).Rows.Count)
                Assert.Equal("Yaw" & Tag, Query("SELECT firstname FROM student WHERE student_ID=@p0", id).Rows(0)(0))
                o.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J10_DeleteAfterChoosingClassInTheMoveDialogDeletesOnlyTheStudentShown()
        Run(Sub()
                ' Kept and gone are both in this run's class, so the class list shows both when
                ' gone is deleted.
                Dim kept As String = Student()
                Dim gone As String = Admit("Kwesi" & Tag)
                MyProject.Forms.AddStudent.Close()
                MyProject.Forms.frmMainForm.mnuEditStudentInfo.PerformClick()
                Dim f As EditStudentInfo = MyProject.Forms.EditStudentInfo
                Pick(f.cboSelectClass, "Class " & Tag)
                ' Class is ticked in the move dialog, which is then cancelled.
                OnForm(Of frmSelectMoveType)(Sub(m)
                                                 m.rdoClass.Checked = True
                                                 m.btnCancel.PerformClick()
                                             End Sub)
                f.tsbMoveTo.PerformClick()
                ' Gone is selected by its ID. First throws if the class list does not show it.
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = gone).Selected = True
                Pump()
                Click(f.tsbDelete)
                Assert.Equal(0, Query("SELECT * FROM student WHERE student_ID=@p0", gone).Rows.Count)
                ' Only the selected student is deleted, and the other student in the same class
                ' stays.
                Assert.Equal(1, Query("SELECT * FROM student WHERE student_ID=@p0", kept).Rows.Count)
                OnForm(Of frmSelectMoveType)(Sub(m)
                                                 m.rdoSingleStudent.Checked = True
                                                 m.btnCancel.PerformClick()
                                             End Sub)
                f.tsbMoveTo.PerformClick()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J7_AnUnknownIDIsNotFoundAndAnEmptyFirstNameIsNotSaved()
        Run(Sub()
                Dim id As String = Student()
                MyProject.Forms.frmMainForm.tsbStudent.PerformClick()
                Dim f As EditStudentInfo = MyProject.Forms.EditStudentInfo
                ' An ID with this prefix matches no student, so the search must report nothing
                ' found.
                f.rtbIndexNo.Text = "none" & Tag
                f.btnSearchID.PerformClick()
                Assert.Equal("No Records found", Messages.Last())
                Find(f.rtbIndexNo, f.btnSearchID, f.lsbStudent, id)
                f.txtFirstname.Text = ""
                f.tsbSaveDetail.PerformClick()
                ' The empty first name is refused, and the stored name stays the one Student()
                ' admitted.
                Assert.Equal("Please supply a First Name", Messages.Last())
                Assert.Equal("Ato" & Tag, Query("SELECT firstname FROM student WHERE student_ID=@p0", id).Rows(0)(0))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J5_PickingAClassTicksOnlyThatClassesSubjects()
        Run(Sub()
                SignedIn()
                ' Subject Own is taught in a class of this case's own; Other only in the class whose ID is that one's with a 1 after it.
                Query("INSERT INTO CLASS (ClassName, ISSHOW, no_on_roll) VALUES (@p0, 'Yes', 0)", "Stage " & Tag)
                Dim cls As String = CStr(Query("SELECT MAX(ClassID) FROM CLASS WHERE ClassName=@p0", "Stage " & Tag).Rows(0)(0))
                ' With class ID 12, Own gets stage ",12" and Other gets ",121". A match on ",12"
                ' by prefix alone would wrongly tick Other too.
                Query("INSERT INTO SUBJECT (SubjectName, CATEGORY, stage) VALUES (@p0, 'Core', @p1)", "Own" & Tag, "," & cls)
                Query("INSERT INTO SUBJECT (SubjectName, CATEGORY, stage) VALUES (@p0, 'Core', @p1)", "Other" & Tag, "," & cls & "1")
                MyProject.Forms.frmMainForm.mnuAddStudent.PerformClick()
                Pump()
                Dim f As AddStudent = MyProject.Forms.AddStudent
                Pick(f.cboClass, "Stage " & Tag)
                ' The ticked names are copied before the form closes and the subjects are deleted.
                Dim ticked = f.lsbSubjects.CheckedItems.Cast(Of Object).Select(Function(i) i.ToString()).ToList()
                f.Close()
                ' The subjects are removed before the assertions, so a failing assertion leaves
                ' them out of the database.
                Query("DELETE FROM SUBJECT WHERE SubjectName IN (@p0, @p1)", "Own" & Tag, "Other" & Tag)
                Assert.Contains("Own" & Tag, ticked)
                Assert.DoesNotContain("Other" & Tag, ticked)
            End Sub)
    End Sub

    ''' <summary>The parent ID of a student on record.</summary>
    Private Shared Function ParentOf(ByVal id As String) As String
        ' Rows(0) throws if no student has the ID.
        Return CStr(Query("SELECT parentid FROM student WHERE student_ID=@p0", id).Rows(0)(0))
    End Function

    <Fact>
    Public Sub J7_ParentsGivenForAStudentLeaveTheParentsOfTheStudentShownBefore()
        Run(Sub()
                Student()
                Dim shown As String = Admit("Akua" & Tag)
                MyProject.Forms.AddStudent.Close()
                Dim id As String = Admit("Kobina" & Tag)
                MyProject.Forms.AddStudent.Close()
                ' Akua, looked at first, has her father Kwame on record; Kobina has no parent on record.
                For Each table In {"tblFather", "tblMother", "tblGuardian"}
                    ' The table names come from the fixed list above. All three parent kinds are
                    ' cleared for Kobina's parent ID.
                    Query("DELETE FROM " & table & " WHERE stu_ParentID=@p0", ParentOf(id))
                Next
                MyProject.Forms.frmMainForm.mnuEditStudentInfo.PerformClick()
                Dim f As EditStudentInfo = MyProject.Forms.EditStudentInfo
                ' Akua is shown first so that her parents are on the form when Kobina is picked.
                Find(f.rtbIndexNo, f.btnSearchID, f.lsbStudent, shown)
                Find(f.rtbIndexNo, f.btnSearchID, f.lsbStudent, id)
                f.txtFatherFirstName.Text = "Ekow"
                f.txtFatherLastName.Text = "Kobina" & Tag
                Click(f.tsbSaveDetail)
                Assert.Equal("Student Information updated", Messages.Last())
                ' Each parent ID must have exactly one father row, with its own name. Akua keeps
                ' Kwame from Admit, and Kobina gets Ekow.
                Assert.Equal({"Kwame"}, Query("SELECT fatherfirstname FROM tblFather WHERE stu_ParentID=@p0", ParentOf(shown)).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
                Assert.Equal({"Ekow"}, Query("SELECT fatherfirstname FROM tblFather WHERE stu_ParentID=@p0", ParentOf(id)).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J7_AStudentWithNoDatesIsShownWhole()
        Run(Sub()
                Student()
                Dim id As String = Admit("Kojo" & Tag)
                MyProject.Forms.AddStudent.Close()
                ' A record kept from before the dates were filled in has none.
                Query("UPDATE student SET datebirth=NULL, dateadmitted=NULL, datecommenced=NULL WHERE student_ID=@p0", id)
                MyProject.Forms.frmMainForm.mnuEditStudentInfo.PerformClick()
                Dim f As EditStudentInfo = MyProject.Forms.EditStudentInfo
                Find(f.rtbIndexNo, f.btnSearchID, f.lsbStudent, id)
                ' With all three dates NULL, the class and the name label must still show. The
                ' label puts two spaces between the first and last names.
                Assert.Equal("Class " & Tag, f.cboClass.Text)
                Assert.Equal("Kojo" & Tag & "  Mensah", f.lblStudentName.Text)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J9_GiveAStudentABursaryAndADiscountBothOnTheBill()
        Run(Sub()
                Dim id As String = Student()
                Dim other As String = Admit("Ama" & Tag)
                MyProject.Forms.AddStudent.Close()
                ' Each credit type is inserted only if it is missing, so reruns add none.
                For Each credit In {"Bursary", "Staff Discount"}
                    If Query("SELECT * FROM tblCreditType WHERE CreditName=@p0", credit).Rows.Count = 0 Then Query("INSERT INTO tblCreditType (CreditName, Isshow) VALUES (@p0, 'Yes')", credit)
                Next
                MyProject.Forms.frmMainForm.mnuScholarship.PerformClick()
                Dim f As EditStudentInfo = MyProject.Forms.EditStudentInfo
                ' The scholarship menu opens Student Information at tab index 7.
                Assert.Equal(7, f.tabStudentInfo.SelectedIndex)
                Find(f.rtbIndexNo, f.btnSearchID, f.lsbStudent, id)
                ' Two credit rows are added for the current term and year: Bursary 50 and Staff
                ' Discount 30.
                For Each credit In {({"Bursary", "50"}), ({"Staff Discount", "30"})}
                    Dim r As DataGridViewRow = f.dgvCredit.Rows(f.dgvCredit.Rows.Add())
                    r.Cells("colCreditType").Value = credit(0)
                    r.Cells("colAmount").Value = credit(1)
                    r.Cells("colCreditTerm").Value = CurrentTerm
                    r.Cells("colCreditAcademicYear").Value = CurrentAcademicYear
                Next
                Click(f.tsbSaveDetail)
                Assert.Equal(50D, CDec(Query("SELECT Amount FROM tblStudentCredit WHERE StudentID=@p0 AND CreditType='Bursary'", id).Rows(0)(0)))
                ' Ama, admitted last, reached with the navigator: her own credits (none) are shown and saved.
                Click(f.BindingNavigatorMoveLastItem1)
                Assert.Equal(other, f.txtStudent_ID.Text)
                ' Only rows other than the new-row placeholder count, so Ama must show no credits.
                Assert.Equal(0, f.dgvCredit.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                Click(f.tsbSaveDetail)
                f.Close()
                ' The class's term bills, as Billing prints them.
                MyProject.Forms.frmMainForm.mnuTermlyBill.PerformClick()
                Dim p As frmSelectBillToPrint = MyProject.Forms.frmSelectBillToPrint
                Pick(p.cboAcademicYear, CurrentAcademicYear)
                Pick(p.cboTerm, CurrentTerm)
                Pick(p.cboClass, "Class " & Tag)
                ' The bill table is captured inside the handler, when the viewer appears during
                ' the print click. It stays Nothing until then.
                Dim bills As DataTable = Nothing
                OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                   bills = CType(v.ReportContent.LocalReport.DataSources(0).Value, DataTable)
                                                   v.Close()
                                               End Sub)
                Click(p.btnPrintReport)
                Dim bill As DataRow = bills.Rows.Cast(Of DataRow).First(Function(r) CStr(r("StudentID")) = id)
                ' The four credit fields are joined with spaces. The credits come out in the order
                ' entered, with the amounts shown to two decimals.
                Assert.Equal("Bursary 50.00 Staff Discount 30.00", String.Join(" ", {"Credit1", "Credit1Amount", "Credit2", "Credit2Amount"}.Select(Function(c) Convert.ToString(bill(c)))))
                ' Convert.ToString turns a database null into an empty string, so Ama's empty
                ' first credit slot reads as "".
                Assert.Equal("", Convert.ToString(bills.Rows.Cast(Of DataRow).First(Function(r) CStr(r("StudentID")) = other)("Credit1")))
                p.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J12_ListAllStudents()
        Run(Sub()
                Dim id As String = Student()
                MyProject.Forms.frmMainForm.tsbAllStudents.PerformClick()
                Pump()
                Dim grid As DataGridView = MyProject.Forms.frmAllStudent.dgvStudents
                ' The grid must hold a row whose student ID cell equals this student's ID.
                Assert.Contains(grid.Rows.Cast(Of DataGridViewRow)(), Function(r) id = CStr(r.Cells("colStudentID").Value))
                MyProject.Forms.frmAllStudent.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J13_PrintAClassList()
        Run(Sub()
                Dim id As String = Student()
                MyProject.Forms.frmMainForm.mnuPrintClassList.PerformClick()
                Pick(MyProject.Forms.frmPrintClassList.cboSelectClass, "Class " & Tag)
                MyProject.Forms.frmPrintClassList.btnPrint.PerformClick()
                Dim r = Report()
                Assert.Equal("elneTec.ReportClassList.rdlc", r.ReportEmbeddedResource)
                ' The class list's data must include this student's row.
                Assert.Contains(DirectCast(r.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow)(), Function(row) id = CStr(row("student_ID")))
                MyProject.Forms.ReportBuiltinViewer.Close()
                MyProject.Forms.frmPrintClassList.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J14_StudentPopulationPerClass()
        Run(Sub()
                Student()
                MyProject.Forms.frmMainForm.mnuStudentPop.PerformClick()
                Dim f As frmStudentPopulation = MyProject.Forms.frmStudentPopulation
                ' The roll is counted by joining students to this run's class by name. It is
                ' compared as a string with the grid's no-on-roll cell.
                Dim roll As Integer = Query("SELECT * FROM student s JOIN class c ON c.ClassID=s.class WHERE c.ClassName=@p0", "Class " & Tag).Rows.Count
                Assert.Contains(f.dvgPoplutaion.Rows.Cast(Of DataGridViewRow)(), Function(r) "Class " & Tag = CStr(r.Cells("colClass").Value) AndAlso CStr(roll) = CStr(r.Cells("colNoOnRoll").Value))
                f.btnPrint.PerformClick()
                Assert.Equal("elneTec.ReportClassInfo.rdlc", Report().ReportEmbeddedResource)
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J15_J16_WeeklyAttendanceAndOneStudentsAttendance()
        Run(Sub()
                Dim id As String = Student()
                ' The attendance form is shown directly rather than through a menu.
                MyProject.Forms.frmAttendance.Show()
                Dim f As frmAttendance = MyProject.Forms.frmAttendance
                Pick(f.cboTerm, "First Term")
                Pick(f.cboWeek, "Week 1")
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                Pick(f.cboClass, "Class " & Tag)
                ' Monday is ticked for this student. First throws if the class grid lacks the
                ' student.
                f.dgvAttendance.Rows.Cast(Of DataGridViewRow)().First(Function(r) id = CStr(r.Cells("colStudentID").Value)).Cells("colMonday").Value = True
                f.btnSave.PerformClick()
                Assert.Equal("Data Saved", Messages.Last())
                ' The Monday tick is stored as Day1 with the value True.
                Assert.Equal("True", CStr(Query("SELECT Day1 FROM tblWeeklyAttendance WHERE StudentID=@p0", id).Rows(0)(0)))
                f.btnPrint.PerformClick()
                Assert.Equal("elneTec.ReportClassAttendance.rdlc", Report().ReportEmbeddedResource)
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
                MyProject.Forms.frmIndividualAttendance.Show()
                Dim i As frmIndividualAttendance = MyProject.Forms.frmIndividualAttendance
                Pick(i.cboTerm, "First Term")
                Pick(i.cboAcademicYear, CurrentAcademicYear)
                Pick(i.cboClass, "Class " & Tag)
                ' Selecting the student loads that student's weeks for the chosen term: Week 1
                ' first, with its first day ticked.
                i.lsbStudent.Items.Cast(Of ListViewItem)().First(Function(l) l.Text = id).Selected = True
                Assert.Equal("Week 1", CStr(i.dgvAttendance.Rows(0).Cells(0).Value))
                Assert.True(CBool(i.dgvAttendance.Rows(0).Cells(1).Value))
                ' A term with no attendance shows none, not the term seen before.
                Pick(i.cboTerm, "Second Term")
                Dim pupil As ListViewItem = i.lsbStudent.Items.Cast(Of ListViewItem)().First(Function(l) l.Text = id)
                ' Deselecting and then selecting again changes the selection, so the grid reloads
                ' for the second term.
                pupil.Selected = False
                pupil.Selected = True
                Assert.DoesNotContain(i.dgvAttendance.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(0).Value) = "Week 1")
                i.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J15_AnotherWeeksAttendanceStartsUnticked()
        Run(Sub()
                Dim id As String = Student()
                MyProject.Forms.frmAttendance.Show()
                Dim f As frmAttendance = MyProject.Forms.frmAttendance
                Pick(f.cboTerm, "First Term")
                Pick(f.cboWeek, "Week 3")
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                Pick(f.cboClass, "Class " & Tag)
                f.dgvAttendance.Rows.Cast(Of DataGridViewRow)().First(Function(r) id = CStr(r.Cells("colStudentID").Value)).Cells("colMonday").Value = True
                f.btnSave.PerformClick()
                ' Week 4 is saved right after Week 3 without ticking anything. Its Day1 must not
                ' carry Week 3's tick, and Convert.ToString lets a null value pass as not True.
                Pick(f.cboWeek, "Week 4")
                f.btnSave.PerformClick()
                Assert.Equal("Data Saved", Messages.Last())
                Assert.NotEqual("True", Convert.ToString(Query("SELECT Day1 FROM tblWeeklyAttendance WHERE StudentID=@p0 AND WeekName='Week 4'", id).Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

End Class
