Imports elneTec
Imports elneTec.My

''' <summary>Staff: add a member with subjects, photo and login (J17), find/edit/delete and print (J18), the list by department (J19).</summary>
Public Class StaffTests

    ''' <summary>A department, a shown class and a subject of unique names, as set-up leaves them.</summary>
    Private Shared Function Lists(ByVal tag As String) As String
        ' Six hex characters from a new GUID follow the tag (for example "Add" plus six
        ' characters). This keeps names unique across runs, so FindStringExact and the WHERE
        ' clauses match only this test's rows.
        Dim name As String = tag & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' One batch uses the same @p0 name for the department, a class marked 'Yes' in ISSHOW, and
        ' a subject.
        Query("INSERT INTO department (deptname) VALUES (@p0); INSERT INTO Class (ClassName, ISSHOW) VALUES (@p0, 'Yes'); INSERT INTO subject (SubjectName) VALUES (@p0)", name)
        Return name
    End Function

    ''' <summary>Ticks a subject in the list as a click on it does.</summary>
    Private Shared Sub Tick(ByVal list As CheckedListBox, ByVal item As String)
        ' The item must be in the list. Otherwise IndexOf gives -1 and SetItemChecked throws. The
        ' item is selected first so the click acts on it, then it is checked by index.
        list.SelectedIndex = list.Items.IndexOf(item)
        ClickOn(list)
        list.SetItemChecked(list.SelectedIndex, True)
    End Sub

    Friend Shared Function Photo() As String
        ' Each call writes a real 8×8 JPEG under a new GUID name in the temp folder. This gives a
        ' distinct existing path to store and compare.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "elneTec-photo-" & Guid.NewGuid().ToString("N") & ".jpg")
        Using b As New Drawing.Bitmap(8, 8)
            b.Save(file, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    ''' <summary>Adds a staff member through Staff > Add Staff; returns the staff number it got.</summary>
    Private Shared Function AddStaffMember(ByVal name As String, Optional ByVal photoFile As String = "") As String
        MyProject.Forms.frmMainForm.mnuAddStaff.PerformClick()
        Pump()
        Dim f As AddStaff = MyProject.Forms.AddStaff
        f.txtFirstname.Text = name
        f.txtLastName.Text = "Mensah"
        f.txtPhone.Text = "0244000000"
        f.dtpDOB.Value = New Date(1980, 5, 1)
        ' Index 1 for sex and 0 for marital status. J18 later expects '1' and '0' in those staff
        ' columns.
        f.cboSex.SelectedIndex = 1
        f.cboMaritalStatus.SelectedIndex = 0
        ' The department, class and subject are all found by the unique name that Lists inserted.
        f.cboDepartment.SelectedIndex = f.cboDepartment.FindStringExact(name)
        f.cboClass.SelectedIndex = f.cboClass.FindStringExact(name)
        Tick(f.clbSubjects, name)
        ' The photo is chosen only when a path is given; J19 adds a member without one.
        If photoFile <> "" Then
            PickFile(f.ofdSelectPhoto, photoFile)
            f.btnChangePhoto.PerformClick()
        End If
        ' The staff number is read from the form before saving, because the form already shows it.
        Dim id As String = f.txtStaff_ID.Text
        f.tsbSave.PerformClick()
        f.Close()
        Return id
    End Function

    <Fact>
    Public Sub J17_AddStaffWithSubjectPhotoAndLogin()
        Run(Sub()
                SignedIn()
                Dim name As String = Lists("Add")
                Dim file As String = Photo()
                Dim id As String = AddStaffMember(name, file)
                Assert.Contains("Staff Information added", Messages)
                Dim staff As DataTable = Query("SELECT firstname, image, department FROM staff WHERE staffID=@p0", id)
                Assert.Equal(name, staff.Rows(0)("firstname"))
                ' The image column is expected to hold the photo's file path.
                Assert.Equal(file, staff.Rows(0)("image"))
                Assert.Equal(1, Query("SELECT * FROM vwStaffSubject WHERE staffID=@p0 AND subjectname=@p1", id, name).Rows.Count)
                ' FullName is expected as the first name, two spaces, then the last name.
                Assert.Equal(name & "  Mensah", Query("SELECT FullName FROM UserName WHERE Staff_StudentID=@p0", id).Rows(0)(0))
                ' Worked example: a member saved as 15 should leave auto_ID at 16, one past the
                ' number just used.
                Assert.Equal(CInt(id) + 1, CInt(Query("SELECT auto_ID FROM auto_staff_ID").Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J17_AStaffMemberWithoutAPhoneIsNotSaved()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.tsbAddStaff.PerformClick()
                Pump()
                Dim f As AddStaff = MyProject.Forms.AddStaff
                f.txtFirstname.Text = "Kofi"
                f.txtLastName.Text = "Nophone"
                ' No phone is filled in, so saving must be refused with a message and no staff row
                ' written.
                f.tsbSave.PerformClick()
                f.Close()
                Assert.Contains("Please supply phone number", Messages)
                Assert.Equal(0, Query("SELECT * FROM staff WHERE lastname='Nophone'").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J18_FindUpdatePrintAndDeleteAStaffMember()
        Run(Sub()
                SignedIn()
                Dim name As String = Lists("Edit")
                Dim photoFile As String = Photo()
                Dim id As String = AddStaffMember(name, photoFile)
                MyProject.Forms.frmMainForm.mnuEditStaffInfo.PerformClick()
                Pump()
                Dim f As EditStaffInfo = MyProject.Forms.EditStaffInfo
                f.rtbIndexNo.Text = id
                f.btnSearchID.PerformClick()
                ' Selecting the first search result loads the member into the edit fields. Pump
                ' runs before they are read.
                f.lsbStaff.Items(0).Selected = True
                Pump()
                Assert.Equal(name, f.txtFirstname.Text)
                Assert.Equal(name, f.cboDepartment.Text)
                f.txtPosition.Text = "Bursar"
                f.tsbModify.PerformClick()
                Assert.Contains("Staff Information updated", Messages)
                Assert.Equal("Bursar", Query("SELECT position FROM staff WHERE staffID=@p0", id).Rows(0)(0))
                ' The salary is changed and Edit clicked. The row must still hold sex 1, marital
                ' status 0 and the first photo set in AddStaffMember.
                f.txtSalary.Text = "1800"
                Click(f.tsbEdit)
                Assert.Equal({"1", "0", photoFile}, Query("SELECT sex, maritalstatus, image FROM staff WHERE staffID=@p0", id).Rows(0).ItemArray.Select(Function(v) v.ToString()))
                ' A photo changed with Change Photo is stored by Edit and by Update, and shown on a fresh pick.
                Dim newPhoto As String = Photo()
                PickFile(f.ofdSelectPhoto, newPhoto)
                Click(f.btnChangePhoto)
                Click(f.tsbEdit)
                Assert.Equal(newPhoto, Query("SELECT image FROM staff WHERE staffID=@p0", id).Rows(0)(0))
                Click(f.btnSearchID)
                f.lsbStaff.Items(0).Selected = True
                Pump()
                Assert.Equal(name, f.cboDepartment.Text)
                Assert.Equal(newPhoto, f.picPhoto.ImageLocation)
                PickFile(f.ofdSelectPhoto, photoFile)
                Click(f.btnChangePhoto)
                Click(f.tsbModify)
                Assert.Equal(photoFile, Query("SELECT image FROM staff WHERE staffID=@p0", id).Rows(0)(0))
                ' Printing details must use the teaching-staff report, with the member's subject
                ' in its first data source.
                f.tsbPrintDetails.PerformClick()
                Dim viewer As ReportBuiltinViewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportTeachingStaff.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Assert.Equal(name, CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows(0)("subjectname"))
                viewer.Close()
                ' Yes is set as the answer to the confirmation that delete asks.
                Answer(DialogResult.Yes)
                f.frmDelete.PerformClick()
                f.Close()
                ' Deleting removes both the staff row and the login row that adding the member
                ' created.
                Assert.Equal(0, Query("SELECT * FROM staff WHERE staffID=@p0", id).Rows.Count)
                Assert.Equal(0, Query("SELECT * FROM UserName WHERE Staff_StudentID=@p0", id).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J18_AnUnknownStaffNumberFindsNoRecord()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.tsbStaffInfo.PerformClick()
                Pump()
                Dim f As EditStaffInfo = MyProject.Forms.EditStaffInfo
                ' A number that matches no staff row must produce the no-records message.
                f.rtbIndexNo.Text = "no-such-staff"
                f.btnSearchID.PerformClick()
                f.Close()
                Assert.Contains("No Records found", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub J19_PrintTheStaffListOfADepartment()
        Run(Sub()
                SignedIn()
                Dim name As String = Lists("List")
                Dim id As String = AddStaffMember(name)
                MyProject.Forms.frmMainForm.mnuStaffList.PerformClick()
                Pump()
                Dim f As frmStaffList = MyProject.Forms.frmStaffList
                ' The department is chosen by the unique name created for this test.
                f.cboSelectDepartment.SelectedIndex = f.cboSelectDepartment.FindStringExact(name)
                f.btnPrint.PerformClick()
                Dim viewer As ReportBuiltinViewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportStaffList.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Dim rows As DataTable = CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable)
                ' The department was created just for this test, so its list must hold exactly the
                ' one member added here.
                Assert.Equal(1, rows.Rows.Count)
                Assert.Equal(id, rows.Rows(0)("staffID"))
                viewer.Close()
                f.Close()
            End Sub)
    End Sub

End Class
