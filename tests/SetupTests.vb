Imports elneTec
Imports elneTec.My

''' <summary>School set-up lists and values (J38-J57).</summary>
Public Class SetupTests

    <Fact>
    Public Sub J46_AddADepartment()
        Run(Sub()
                SignedIn()
                ' The name is built the same way as Unique, which is Private to SetupListsTests,
                ' while the Friend AddToList can be reused here.
                Dim name As String = "Dept" & Guid.NewGuid().ToString("N").Substring(0, 6)
                ' The department is added through the generic list path, and its one row is then
                ' looked up by name.
                SetupListsTests.AddToList(MyProject.Forms.frmMainForm.mnuDepartment, name)
                Assert.Equal(1, Query("SELECT * FROM Department WHERE deptname=@p0", name).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J45_TheToolbarProgrammesButtonOpensTheProgrammesList()
        Run(Sub()
                SignedIn()
                Dim name As String = "Prog" & Guid.NewGuid().ToString("N").Substring(0, 6)
                ' Adding through the toolbar button rather than a menu item shows that the button
                ' opens the programmes list, since the new row must land in programs.
                SetupListsTests.AddToList(MyProject.Forms.frmMainForm.tsbProgrammes, name)
                Assert.Equal(1, Query("SELECT * FROM programs WHERE program_name=@p0", name).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J53_SetTheNextStaffNumber()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.mnuAdjustStaffID.PerformClick()
                Pump()
                Dim f As frmChangeStaffID = MyProject.Forms.frmChangeStaffID
                ' The typed number is saved with Button1. The first row of auto_staff_ID must then
                ' read 500, and the completion message is checked after the form is closed.
                f.txtStaffID.Text = "500"
                f.Button1.PerformClick()
                f.Close()
                Assert.Contains("Modification Complete", Messages)
                Assert.Equal(500, CInt(Query("SELECT auto_ID FROM auto_staff_ID").Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J56_ChooseTheReportLayoutAndHeadTitle()
        Run(Sub()
                SignedIn()
                ' Both settings are read first so they can be written back at the end, leaving the
                ' saved layout and head title as other tests expect them.
                Dim layout As String = MySettings.Default.TerminalReportType, head As String = MySettings.Default.HeadType
                ' Each menu click must change its setting at once. The head-title item must also
                ' show its check mark.
                MyProject.Forms.frmMainForm.mnuNewSHS.PerformClick()
                MyProject.Forms.frmMainForm.mnuHeadMistress.PerformClick()
                Assert.Equal("SHS", MySettings.Default.TerminalReportType)
                Assert.Equal("HEAD MISTRESS", MySettings.Default.HeadType)
                Assert.True(MyProject.Forms.frmMainForm.mnuHeadMistress.Checked)
                MySettings.Default.TerminalReportType = layout
                MySettings.Default.HeadType = head
            End Sub)
    End Sub

    <Fact>
    Public Sub J57_SetTheReOpeningDate()
        Run(Sub()
                SignedIn()
                ' The handler sets the date, saves with btnEdit and closes. It is set up before
                ' mnuReOpening opens the form.
                OnForm(Of frmReOpeningDate)(Sub(f)
                                                f.dtpDate.Value = New Date(2031, 9, 8)
                                                f.btnEdit.PerformClick()
                                                f.Close()
                                            End Sub)
                MyProject.Forms.frmMainForm.mnuReOpening.PerformClick()
                Assert.Contains("Re-Opening Date Saved", Messages)
                ' .Date drops any time part stored with the value, so only the day is compared.
                Assert.Equal(New Date(2031, 9, 8), CDate(Query("SELECT OpeningDate FROM tblReOpeningDate").Rows(0)(0)).Date)
            End Sub)
    End Sub

    <Fact>
    Public Sub J44_AddAndRenameAHouse()
        Run(Sub()
                SignedIn()
                Dim name As String = "House" & Guid.NewGuid().ToString("N").Substring(0, 6)
                SetupListsTests.AddToList(MyProject.Forms.frmMainForm.mnuHouses, name)
                ' This repeats the EditInList steps inline because that helper is Private to
                ' SetupListsTests. The list is reopened for editing through tsbHouses, while the
                ' add used mnuHouses.
                OnForm(Of ListEditRecords)(Sub(l)
                                               OnForm(Of frmEditHouse)(Sub(d)
                                                                           d.txtName.Text = name & "x"
                                                                           d.btnSave.PerformClick()
                                                                       End Sub)
                                               l.RecordsList.SelectedIndex = l.RecordsList.FindStringExact(name)
                                               l.ActEdit.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.tsbHouses.PerformClick()
                Assert.Equal(1, Query("SELECT * FROM HOUSE WHERE housename=@p0", name & "x").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J49_AddAndEditAnAdmissionYear()
        Run(Sub()
                SignedIn()
                Dim name As String = "Y" & Guid.NewGuid().ToString("N").Substring(0, 6)
                SetupListsTests.AddToList(MyProject.Forms.frmMainForm.mnuAdmissionYear, name)
                ' The admission-year edit dialog gets a blank save, which must raise "Please
                ' supply Admission Year." and stay open, then the rename that is checked by one
                ' row in tblAcademicYear.
                OnForm(Of ListEditRecords)(Sub(l)
                                               OnForm(Of frmModifyAdmissionYr)(Sub(d)
                                                                                   d.txtName.Text = ""
                                                                                   d.btnSave.PerformClick()
                                                                                   d.txtName.Text = name & "x"
                                                                                   d.btnSave.PerformClick()
                                                                               End Sub)
                                               l.RecordsList.SelectedIndex = l.RecordsList.FindStringExact(name)
                                               l.ActEdit.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuAdmissionYear.PerformClick()
                Assert.Contains("Please supply Admission Year.", Messages)
                Assert.Equal(1, Query("SELECT * FROM tblAcademicYear WHERE AcademicYear=@p0", name & "x").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J38_ExtendTheCurrentTerm()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.mnuAcademicYear.PerformClick()
                Dim f As frmAcademicYear = MyProject.Forms.frmAcademicYear
                ' btnShow fills the grid before any row is searched.
                f.btnShow.PerformClick()
                ' Cell 1 is read as the start, cell 2 as the end and cell 0 as the id used in the
                ' query below. First picks the first term whose span includes today and throws
                ' InvalidOperationException if none does, so the data must hold a current term.
                Dim row As DataGridViewRow = f.dgvAcademicYear.Rows.Cast(Of DataGridViewRow)().First(Function(r) CDate(r.Cells(1).Value) <= Today AndAlso CDate(r.Cells(2).Value) >= Today)
                f.dgvAcademicYear.CurrentCell = row.Cells(1)
                ' The protected OnCellClick is named as a string, with column 1 and the row's
                ' index, so the grid raises CellClick as a mouse click would. CurrentCell is set
                ' first so the grid's own current cell matches.
                ClickOn(f.dgvAcademicYear, "OnCellClick", New DataGridViewCellEventArgs(1, row.Index))
                ' dtpTo is read only after the cell click. The end moves a week later: an end five
                ' days from now becomes twelve days from now, and the saved enddate for that id
                ' must equal it.
                Dim ends As Date = f.dtpTo.Value.Date.AddDays(7)
                f.dtpTo.Value = ends
                f.tsbSave.PerformClick()
                Assert.Contains("Academic Year updated", Messages)
                Assert.Equal(ends, CDate(Query("SELECT enddate FROM year WHERE id=@p0", CInt(row.Cells(0).Value)).Rows(0)(0)).Date)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J38_SaveIsOfferedWhenTheYearIsTypedBeforeTheTermIsPicked()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.mnuAcademicYear.PerformClick()
                Dim f As frmAcademicYear = MyProject.Forms.frmAcademicYear
                ' Typing a year with no term picked must keep Save disabled. Picking term index 0
                ' must then enable it, so the enable check also runs when the term changes.
                f.txtAcademicYear.Text = "2042/2043"
                Assert.False(f.tsbSave.Enabled)
                f.cboTerm.SelectedIndex = 0
                Assert.True(f.tsbSave.Enabled)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J39_SaveTheSchoolDetailsWithALogoThatReportsShow()
        Run(Sub()
                SignedIn()
                ' A unique temporary path is used, and a 4 by 4 bitmap saved as JPEG gives a small
                ' but real image file for the upload.
                Dim logo As String = IO.Path.Combine(IO.Path.GetTempPath(), "logo" & Guid.NewGuid().ToString("N") & ".jpg")
                Using b As New Bitmap(4, 4)
                    b.Save(logo, Imaging.ImageFormat.Jpeg)
                End Using
                OnForm(Of frmSchoolInfo)(Sub(f)
                                             f.txtSchoolName.Text = "SETUP SCHOOL"
                                             f.txtLocation.Text = "Accra"
                                             f.txtTel.Text = "0302000000"
                                             f.txtPostal.Text = "Box 39"
                                             f.txtFilePath.Text = logo
                                             f.cmdModify.PerformClick()
                                             f.Close()
                                         End Sub)
                MyProject.Forms.frmMainForm.mnuSchoolDetails.PerformClick()
                Assert.Contains("School details update was successful", Messages)
                ' The file's bytes are compared with school_logo byte for byte, so the logo must
                ' be stored as the raw file contents. The row is found by the postal value typed
                ' above.
                Dim bytes As Byte() = IO.File.ReadAllBytes(logo)
                Assert.Equal(bytes, CType(Query("SELECT school_logo FROM school_Details WHERE school_postal='Box 39'").Rows(0)(0), Byte()))
                ' This print handler is set up before mnuSubjects opens the subjects list. The
                ' report's SchoolLogo parameter must be the Base64 text of the same bytes.
                OnForm(Of ListEditRecords)(Sub(l)
                                               l.btnPrint.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuSubjects.PerformClick()
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal(Convert.ToBase64String(bytes), viewer.ReportContent.LocalReport.Parameters.First(Function(p) p.Name = "SchoolLogo").Values(0))
                viewer.Close()
                ' The temporary logo is deleted only at the end, after both checks have read it.
                IO.File.Delete(logo)
            End Sub)
    End Sub

    <Fact>
    Public Sub J41_AddAndEditASubject()
        Run(Sub()
                SignedIn()
                Dim name As String = "Subj" & Guid.NewGuid().ToString("N").Substring(0, 6)
                ' Both dialog handlers are set up inside the list handler: the add one before
                ' ActAdd and the edit one before ActEdit. Each is therefore waiting before the
                ' click that shows its dialog.
                OnForm(Of ListEditRecords)(Sub(l)
                                               OnForm(Of frmSubject)(Sub(d)
                                                                         ' The count is 1, so one subject is created from the
                                                                         ' first text box, with index 1 picked in the first
                                                                         ' combo box.
                                                                         d.NumericUpDown1.Value = 1
                                                                         d.Controls.OfType(Of TextBox)().First().Text = name
                                                                         d.Controls.OfType(Of ComboBox)().First().SelectedIndex = 1
                                                                         d.cmdCreate.PerformClick()
                                                                     End Sub)
                                               l.ActAdd.PerformClick()
                                               OnForm(Of frmEditSubject)(Sub(d)
                                                                             d.rtbSubject.Text = name & "x"
                                                                             ' The category is set by text. It is then read back
                                                                             ' from SUBJECT under the renamed subject, so the
                                                                             ' rename and the category must be saved together.
                                                                             d.cboCategory.Text = "Core"
                                                                             d.cmdSave.PerformClick()
                                                                         End Sub)
                                               l.RecordsList.SelectedIndex = l.RecordsList.FindStringExact(name)
                                               l.ActEdit.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuSubjects.PerformClick()
                Assert.Equal("Core", Query("SELECT category FROM SUBJECT WHERE subjectname=@p0", name & "x").Rows(0)(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub J42_GradeBandsAreTypedIntoAnEmptyTable()
        Run(Sub()
                AccountsTests.Ready()
                ' A new school's bands: the table is emptied for the test and its bands put back after.
                Dim bands As DataTable = Query("SELECT grade,lower_range,upper_range,comment FROM grade")
                Query("DELETE FROM grade")
                Try
                    MyProject.Forms.frmMainForm.mnuGradeSystem.PerformClick()
                    Dim f As frmGradeSystem = MyProject.Forms.frmGradeSystem
                    Dim g As DataGridView = f.dgvGradeSystem
                    ' Each band on a row of its own from Add new, typed cell by cell; a cell the grid refuses stays in edit.
                    Dim type = Sub(band As String())
                                   Click(f.BindingNavigatorAddNewItem)
                                   Dim row As DataGridViewRow = g.Rows(g.Rows.Count - 1)
                                   For c As Integer = 0 To 3
                                       g.CurrentCell = row.Cells({"colGrade", "colLowerLimit", "colUpperLimit", "colRemarks"}(c))
                                       g.BeginEdit(True)
                                       g.EditingControl.Text = band(c)
                                       ' EndEdit returns False when the grid refuses the value.
                                       ' The remaining cells of that band are then left untyped.
                                       If Not g.EndEdit() Then Exit Sub
                                   Next
                               End Sub
                    For Each band In {({"A1", "80", "100", "Excellent"}), ({"B2", "70", "79", "Very Good"}), ({"C3", "60", "69", "Good"})}
                        type(band)
                    Next
                    Click(f.GradeBindingNavigatorSaveItem)
                    Assert.Contains("Grade System saved", Messages)
                    ' After the save the grid must hold exactly the three typed rows.
                    Assert.Equal(3, g.Rows.Count)
                    ' Ordering by lower_range descending gives A1 (80), B2 (70), C3 (60), the same
                    ' order they were typed.
                    Dim saved = Query("SELECT grade, lower_range, upper_range, comment FROM grade ORDER BY lower_range DESC")
                    Assert.Equal({"A1", "B2", "C3"}, saved.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
                    ' column_2 is expected to hold four values per band (grade, lower, upper,
                    ' comment) in typed order, twelve values in all.
                    Assert.Equal("A1,80,100,Excellent,B2,70,79,Very Good,C3,60,69,Good", String.Join(",", Query("SELECT column_2 FROM tblDestinyGradeSystem").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))))
                    ' A word for a limit: Save Data leaves it in its cell to be corrected, then saves the band.
                    type({"D4", "fifty", "59", "Credit"})
                    Click(f.GradeBindingNavigatorSaveItem)
                    ' Save Data must leave the refused text in the editor rather than discard it.
                    Assert.Equal("fifty", g.EditingControl.Text)
                    g.EditingControl.Text = "50"
                    g.EndEdit()
                    ' The upper limit is typed and saved while still in edit, so the save itself
                    ' must commit the open edit.
                    g.CurrentCell = g.Rows(3).Cells("colUpperLimit")
                    g.BeginEdit(True)
                    g.EditingControl.Text = "59"
                    Click(f.GradeBindingNavigatorSaveItem)
                    Assert.Equal(4, g.Rows.Count)
                    ' Only grade and limits are checked, since the remark was never typed.
                    ' ItemArray values are turned into strings to compare with the expected text.
                    Assert.Equal({"D4", "50", "59"}, Query("SELECT grade, lower_range, upper_range FROM grade WHERE grade='D4'").Rows(0).ItemArray.Select(Function(v) v.ToString()))
                    f.Close()
                Finally
                    ' The rows typed by the test are removed. Each original band is then
                    ' reinserted, its four values bound to @p0 through @p3 in the order of the
                    ' earlier SELECT.
                    Query("DELETE FROM grade")
                    For Each band As DataRow In bands.Rows
                        Query("INSERT INTO grade(grade,lower_range,upper_range,comment) VALUES(@p0,@p1,@p2,@p3)", band.ItemArray)
                    Next
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub J43_AddCAAndExamWeights()
        Run(Sub()
                SignedIn()
                ' Counting rows before and after means the test holds whether or not a 40/60 row
                ' already exists. The save must add exactly one.
                Dim count = Function() Query("SELECT * FROM percentage WHERE percentage1=40 AND percentage2=60").Rows.Count
                Dim before As Integer = count()
                MyProject.Forms.frmMainForm.mnuPercentage.PerformClick()
                Dim f As frmPercentage = MyProject.Forms.frmPercentage
                f.txtCAPercentage.Text = "40"
                f.txtExamPercentage.Text = "60"
                f.btnSave.PerformClick()
                Assert.Contains("Percentage Added", Messages)
                Assert.Equal(before + 1, count())
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub SetUpScreensRefuseAShortTermABlankNameAndWeightsNotMaking100()
        Run(Sub()
                SignedIn()
                ' Four screens are checked in one test. Messages are checked at the end with
                ' Contains, so their order does not matter.
                MyProject.Forms.frmMainForm.tsbAcademicYear.PerformClick()
                Dim y As frmAcademicYear = MyProject.Forms.frmAcademicYear
                ' The end is only ten days after the start, well below the hundred days the
                ' expected message demands.
                y.dtpTo.Value = y.dtpFrom.Value.AddDays(10)
                y.cboTerm.SelectedIndex = 0
                y.txtAcademicYear.Text = "2040/2041"
                y.tsbSave.PerformClick()
                y.Close()
                OnForm(Of frmSchoolInfo)(Sub(f)
                                             f.txtSchoolName.Text = ""
                                             f.cmdModify.PerformClick()
                                             f.Close()
                                         End Sub)
                MyProject.Forms.frmMainForm.tsbSchoolDetails.PerformClick()
                OnForm(Of ListEditRecords)(Sub(l)
                                               OnForm(Of frmSubject)(Sub(d)
                                                                         ' The count is 1 but no subject name is typed, so
                                                                         ' the create must be refused.
                                                                         d.NumericUpDown1.Value = 1
                                                                         d.cmdCreate.PerformClick()
                                                                         d.Close()
                                                                     End Sub)
                                               l.ActAdd.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.tsbSubject.PerformClick()
                MyProject.Forms.frmMainForm.tsbPercentage.PerformClick()
                Dim p As frmPercentage = MyProject.Forms.frmPercentage
                ' 30 plus 60 makes 90, not 100, so the save must be refused.
                p.txtCAPercentage.Text = "30"
                p.txtExamPercentage.Text = "60"
                p.btnSave.PerformClick()
                p.Close()
                For Each m In {"End date is incorrect. The number of days between the start and end date should be at least 100", "Please supply a School name", "Please supply the name for Subject", "The summation of Percentage 1 and Percentage 2 must alway be equal to 100"}
                    Assert.Contains(m, Messages)
                Next
            End Sub)
    End Sub

End Class
