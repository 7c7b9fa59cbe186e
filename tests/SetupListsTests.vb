Imports elneTec
Imports elneTec.My

''' <summary>School set-up lists: nationalities, levels, medical and other info, ID prefix, report values, attendance (J47-J55).</summary>
Public Class SetupListsTests

    Private Shared Function Unique(ByVal head As String) As String
        Return head & Guid.NewGuid().ToString("N").Substring(0, 6)
    End Function

    ''' <summary>Types one entry in the list's add form and saves it (a form left open is closed), then closes the list.</summary>
    Friend Shared Sub AddToList(ByVal open As ToolStripItem, ByVal text As String)
        ' The list handler is set up before the opening click at the end of this method. Inside
        ' it, the add-dialog handler is set up before ActAdd, so each handler is in place before
        ' the click that shows its form. ActClose then closes the list, so the caller continues
        ' from the main form.
        OnForm(Of ListEditRecords)(Sub(l)
                                       OnForm(Of BaseCodeForm)(Sub(d)
                                                                   ' Find with True also searches nested containers,
                                                                   ' unlike the OfType call on the next line, which
                                                                   ' sees only direct children. First throws
                                                                   ' InvalidOperationException when nothing matches.
                                                                   ' The count is 1, so exactly one entry is taken from
                                                                   ' the text box.
                                                                   d.Controls.Find("NumericUpDown1", True).OfType(Of NumericUpDown)().First().Value = 1
                                                                   d.Controls.OfType(Of TextBox)().First().Text = text
                                                                   ' The save button is read by reflection as a
                                                                   ' non-public instance property of the dialog's
                                                                   ' runtime type. If no such property exists,
                                                                   ' GetProperty returns Nothing and the GetValue call
                                                                   ' throws NullReferenceException.
                                                                   DirectCast(d.GetType().GetProperty("stbSave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), ToolStripButton).PerformClick()
                                                                   d.Close()
                                                               End Sub)
                                       l.ActAdd.PerformClick()
                                       l.ActClose.PerformClick()
                                   End Sub)
        ' The click that opens the list comes last, after both handlers have been registered.
        open.PerformClick()
    End Sub

    ''' <summary>Opens the list, selects <paramref name="name"/> and edits it with <paramref name="edit"/> in the dialog of type T.</summary>
    Private Shared Sub EditInList(Of T As Form)(ByVal open As ToolStripItem, ByVal name As String, ByVal edit As Action(Of T))
        ' Same ordering as AddToList. The caller's edit action is handed on unchanged and is set
        ' up before ActEdit, so it acts on the dialog that ActEdit shows.
        OnForm(Of ListEditRecords)(Sub(l)
                                       OnForm(Of T)(edit)
                                       ' FindStringExact matches the whole text and returns -1
                                       ' when the name is absent. Setting -1 clears the selection,
                                       ' so ActEdit would then run with nothing selected; this is
                                       ' why every caller passes the exact Unique name it added.
                                       l.RecordsList.SelectedIndex = l.RecordsList.FindStringExact(name)
                                       l.ActEdit.PerformClick()
                                       l.ActClose.PerformClick()
                                   End Sub)
        open.PerformClick()
    End Sub

    <Fact>
    Public Sub J47_AddAndRenameANationality()
        Run(Sub()
                SignedIn()
                ' Unique returns head followed by the first six hex digits of a new GUID in "N"
                ' form, which has 32 hex digits and no hyphens. For example, Unique("Natl") gives
                ' a ten-character name, Natl plus six of 0-9 and a-f, so reruns never match rows
                ' left by earlier runs.
                Dim name As String = Unique("Natl")
                AddToList(MyProject.Forms.frmMainForm.mnuNationality, name)
                ' The entry is added through the menu item and edited through the toolbar button,
                ' so both must reach the same nationality list.
                EditInList(Of frmEditNationality)(MyProject.Forms.frmMainForm.tsbNationality, name, Sub(d)
                                                                                                      ' The blank save must raise "Please supply
                                                                                                      ' Nationality." and leave the dialog open, because
                                                                                                      ' the same dialog instance is saved again with the
                                                                                                      ' new name.
                                                                                                      d.txtName.Text = ""
                                                                                                      d.btnSave.PerformClick()
                                                                                                      d.txtName.Text = name & "x"
                                                                                                      d.btnSave.PerformClick()
                                                                                                  End Sub)
                Assert.Contains("Please supply Nationality.", Messages)
                ' Exactly one row must carry the new name, which also shows the rename did not add
                ' a second row.
                Assert.Equal(1, Query("SELECT * FROM tblNationality WHERE Nationality=@p0", name & "x").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J48_AddAndRenameAnEducationalLevel()
        Run(Sub()
                SignedIn()
                Dim name As String = Unique("Level")
                AddToList(MyProject.Forms.frmMainForm.ToolStripMenuItem2, name)
                ' One menu item opens the list for both adding and editing. The edit dialog's
                ' blank-name message is worded differently from the add form's message checked in
                ' EmptyEntriesAreRefused.
                EditInList(Of frmEditEduLevel)(MyProject.Forms.frmMainForm.ToolStripMenuItem2, name, Sub(d)
                                                                                                         d.rtbEdulevel.Text = ""
                                                                                                         d.stbSave.PerformClick()
                                                                                                         d.rtbEdulevel.Text = name & "x"
                                                                                                         d.stbSave.PerformClick()
                                                                                                     End Sub)
                Assert.Contains("Please supply Education Level.", Messages)
                Assert.Equal(1, Query("SELECT * FROM tblEducationLevel WHERE EduLevel=@p0", name & "x").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J50_AddAMedicalCondition()
        Run(Sub()
                SignedIn()
                Dim name As String = Unique("Asthma")
                ' The same name goes into the medical list and the staff list. This lets the test
                ' show that renaming one entry leaves the other untouched: medicalinfo must hold
                ' name & "x", while other_instru_info still holds the plain name.
                AddToList(MyProject.Forms.frmMainForm.mnuMedicalInfo, name)
                AddToList(MyProject.Forms.frmMainForm.mnuStaffInfo, name)
                ' The medical list's edit dialog is typed here as frmEditStaffInfo.
                EditInList(Of frmEditStaffInfo)(MyProject.Forms.frmMainForm.mnuMedicalInfo, name, Sub(d)
                                                                                                     d.rtbStaffInfo.Text = name & "x"
                                                                                                     Click(d.stbSave)
                                                                                                 End Sub)
                Assert.Equal(1, Query("SELECT * FROM medicalinfo WHERE otherinfo=@p0", name & "x").Rows.Count)
                Assert.Equal(1, Query("SELECT * FROM other_instru_info WHERE otherinfo=@p0", name).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J51_DefineExtraStudentAndStaffFields()
        Run(Sub()
                SignedIn()
                Dim name As String = Unique("Hobby")
                ' The student list is reached through the toolbar button and the staff list
                ' through the menu item, each given the same name.
                AddToList(MyProject.Forms.frmMainForm.tsbOtherStudentInfo, name)
                AddToList(MyProject.Forms.frmMainForm.mnuStaffInfo, name)
                EditInList(Of frmEditStaffInfo)(MyProject.Forms.frmMainForm.mnuStaffInfo, name, Sub(d)
                                                                                                    d.rtbStaffInfo.Text = ""
                                                                                                    d.stbSave.PerformClick()
                                                                                                    d.rtbStaffInfo.Text = name & "x"
                                                                                                    d.stbSave.PerformClick()
                                                                                                End Sub)
                ' This print handler is set up before mnuStudentInfo opens the list, so printing
                ' happens before the student entry is renamed. That is why the report check
                ' further down looks for the original name rather than name & "y".
                OnForm(Of ListEditRecords)(Sub(l)
                                               l.btnPrint.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuStudentInfo.PerformClick()
                Assert.Contains("Please supply Staff Info.", Messages)
                Assert.Equal(1, Query("SELECT * FROM other_instru_info WHERE otherinfo=@p0", name & "x").Rows.Count)
                ' The staff entry already reads name & "x". Renaming the student entry to name &
                ' "y" and repeating the staff check shows the student edit wrote only to
                ' other_stu_info.
                EditInList(Of frmEditStaffInfo)(MyProject.Forms.frmMainForm.tsbOtherStudentInfo, name, Sub(d)
                                                                                                           d.rtbStaffInfo.Text = name & "y"
                                                                                                           Click(d.stbSave)
                                                                                                       End Sub)
                Assert.Equal(1, Query("SELECT * FROM other_stu_info WHERE otherinfo=@p0", name & "y").Rows.Count)
                Assert.Equal(1, Query("SELECT * FROM other_instru_info WHERE otherinfo=@p0", name & "x").Rows.Count)
                ' The viewer is read from the default instance, the one filled by the print from
                ' the student list.
                Dim viewer As ReportBuiltinViewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportOtherStudentInfo.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                ' DataTable.Select takes a filter expression, and the name is spliced between
                ' single quotes. This works because Unique yields only letters and hex digits,
                ' never a quote. Exactly one matching row is expected.
                Assert.Equal(1, CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Select("otherinfo='" & name & "'").Length)
                viewer.Close()
                ' Save with the count left at 0 adds nothing and closes the form.
                OnForm(Of ListEditRecords)(Sub(l)
                                               ' The add dialog for this list is frmStudentInfo,
                                               ' not the BaseCodeForm that AddToList drives, so it
                                               ' is handled here directly.
                                               OnForm(Of frmStudentInfo)(Sub(d) Click(d.stbSave))
                                               l.ActAdd.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.tsbOtherStudentInfo.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub J52_ChangeTheStudentIDPrefix()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.mnuStudentIDPrefix.PerformClick()
                Pump()
                Dim f As StudentIDPrefix = MyProject.Forms.StudentIDPrefix
                ' The current prefix is kept so the last save can restore it for later tests. The
                ' blank save must give "Please enter ID Prefix", and the "SX" save is read back
                ' from the table's first row before the restore.
                Dim old As String = f.txtIDPrefix.Text
                f.txtIDPrefix.Text = ""
                f.stbSave.PerformClick()
                f.txtIDPrefix.Text = "SX"
                f.stbSave.PerformClick()
                Assert.Equal("SX", Query("SELECT prefix FROM studentIDPrefix").Rows(0)(0))
                f.txtIDPrefix.Text = old
                f.stbSave.PerformClick()
                f.Close()
                ' Both messages are checked only after the form is closed, once all three saves
                ' have run.
                Assert.Contains("Please enter ID Prefix", Messages)
                Assert.Contains("ID Prefix has been updated", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub J54_AddToTheTerminalReportValueLists()
        Run(Sub()
                SignedIn()
                Dim m As frmMainForm = MyProject.Forms.frmMainForm, name As String = Unique("Value")
                ' All four report-value lists get the same name. Only the conduct entry is then
                ' renamed, through frmModifyAdmissionYr, and the other three tables must still
                ' hold the plain name, showing that each list writes its own table.
                For Each item As ToolStripItem In {m.mnuConduct, m.mnuInterest, m.mnuRemarks, m.mnuAttitude}
                    AddToList(item, name)
                Next
                EditInList(Of frmModifyAdmissionYr)(m.mnuConduct, name, Sub(d)
                                                                            d.txtName.Text = name & "x"
                                                                            d.btnSave.PerformClick()
                                                                        End Sub)
                Assert.Equal(1, Query("SELECT * FROM tblConductValues WHERE Conduct_Data=@p0", name & "x").Rows.Count)
                Assert.Equal(1, Query("SELECT * FROM tblInterestValues WHERE Interest_Data=@p0", name).Rows.Count)
                Assert.Equal(1, Query("SELECT * FROM tblRemarkValues WHERE Remark_Data=@p0", name).Rows.Count)
                Assert.Equal(1, Query("SELECT * FROM tblAttitudeValues WHERE Attitude_Data=@p0", name).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J55_SetTheTotalAttendanceDays()
        Run(Sub()
                SignedIn()
                ' Emptying the totals table makes the first save in the loop a save with no
                ' earlier total.
                Query("DELETE FROM tblTotalAttendance")
                MyProject.Forms.frmMainForm.mnuAttendance.PerformClick()
                Pump()
                Dim f As frmTotalAttendance = MyProject.Forms.frmTotalAttendance
                ' Term index 1 must show SECOND TERM, because the inserted pupil row and the final
                ' check both use that text. The inserted row takes cboAcademicYear.Text, so its
                ' year matches the selected year.
                f.cboTerm.SelectedIndex = 1
                f.cboAcademicYear.SelectedIndex = 0
                Dim pupil As String = Unique("P")
                ' The pupil starts with 50 days and no set out of. Each save must then copy the
                ' typed total into outof: 61 after the first pass and 62 after the second.
                Query("INSERT INTO attendance (indexno, attendance, term, academicyear) VALUES (@p0, 50, 'SECOND TERM', @p1)", pupil, f.cboAcademicYear.Text)
                For Each days As String In {"61", "62"}
                    f.txtAttendance.Text = days
                    f.btnSave.PerformClick()
                    ' The first save of a total (none saved before) sets the pupils' out of, as a later one does.
                    Assert.Equal(CInt(days), CInt(Query("SELECT outof FROM attendance WHERE indexno=@p0", pupil).Rows(0)(0)))
                Next
                f.Close()
                Assert.Contains("Total Attendance save", Messages)
                ' The first row of the totals table must hold the second value, 62, with the term
                ' SECOND TERM.
                Dim row As DataRow = Query("SELECT * FROM tblTotalAttendance").Rows(0)
                Assert.Equal(62, CInt(row("Attendance")))
                Assert.Equal("SECOND TERM", row("Term"))
            End Sub)
    End Sub

    <Fact>
    Public Sub EmptyEntriesAreRefused()
        Run(Sub()
                SignedIn()
                Dim m As frmMainForm = MyProject.Forms.frmMainForm
                ' Nine lists, each given an empty entry through the same add path.
                For Each item As ToolStripItem In {m.mnuNationality, m.ToolStripMenuItem2, m.mnuMedicalInfo, m.mnuStudentInfo, m.mnuStaffInfo, m.mnuConduct, m.mnuInterest, m.mnuRemarks, m.mnuAttitude}
                    AddToList(item, "")
                Next
                ' Assert.Equal compares the whole sequence in order. So each empty add must raise
                ' exactly one message, in the order the lists are visited, and no other message
                ' may be collected. Wording is exact: the nationality text here has no trailing
                ' period, unlike the edit dialog's message.
                Assert.Equal({"Please supply Nationality", "Please supply the name for education level", "Please supply a Medical Info", "Please supply a Student Info", "Please supply a Staff Info",
                              "Please supply Conduct", "Please supply Interest", "Please supply remark", "Please supply Attitude"}, Messages.ToArray())
            End Sub)
    End Sub

End Class
