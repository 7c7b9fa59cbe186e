Imports elneTec
Imports elneTec.My

''' <summary>School set-up lists and values (J38-J57).</summary>
Public Class SetupTests

    ''' <summary>Adds one entry through the list's Add button and its add form, then closes the list.</summary>
    Private Shared Sub AddToList(Of T As Form)(ByVal open As ToolStripItem, ByVal text As String)
        OnForm(Of ListEditRecords)(Sub(l)
                                       OnForm(Of T)(Sub(d)
                                                        Dim n As NumericUpDown = d.Controls.Find("NumericUpDown1", True).OfType(Of NumericUpDown)().First()
                                                        n.Value = 1
                                                        d.Controls.OfType(Of TextBox)().First().Text = text
                                                        DirectCast(d.GetType().GetProperty("stbSave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), ToolStripButton).PerformClick()
                                                    End Sub)
                                       l.ActAdd.PerformClick()
                                       l.ActClose.PerformClick()
                                   End Sub)
        open.PerformClick()
    End Sub

    <Fact>
    Public Sub J46_AddADepartment()
        Run(Sub()
                SignedIn()
                Dim name As String = "Dept" & Guid.NewGuid().ToString("N").Substring(0, 6)
                AddToList(Of frmDepartment)(MyProject.Forms.frmMainForm.mnuDepartment, name)
                Assert.Equal(1, Query("SELECT * FROM Department WHERE deptname=@p0", name).Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J45_TheToolbarProgrammesButtonOpensTheProgrammesList()
        Run(Sub()
                SignedIn()
                Dim name As String = "Prog" & Guid.NewGuid().ToString("N").Substring(0, 6)
                AddToList(Of frmPrograms)(MyProject.Forms.frmMainForm.tsbProgrammes, name)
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
                Dim layout As String = MySettings.Default.TerminalReportType, head As String = MySettings.Default.HeadType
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
                OnForm(Of frmReOpeningDate)(Sub(f)
                                                f.dtpDate.Value = New Date(2031, 9, 8)
                                                f.btnEdit.PerformClick()
                                                f.Close()
                                            End Sub)
                MyProject.Forms.frmMainForm.mnuReOpening.PerformClick()
                Assert.Contains("Re-Opening Date Saved", Messages)
                Assert.Equal(New Date(2031, 9, 8), CDate(Query("SELECT OpeningDate FROM tblReOpeningDate").Rows(0)(0)).Date)
            End Sub)
    End Sub

    <Fact>
    Public Sub J44_AddAndRenameAHouse()
        Run(Sub()
                SignedIn()
                Dim name As String = "House" & Guid.NewGuid().ToString("N").Substring(0, 6)
                AddToList(Of frmHouses)(MyProject.Forms.frmMainForm.mnuHouses, name)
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
                AddToList(Of frmEditAdmissionYr)(MyProject.Forms.frmMainForm.mnuAdmissionYear, name)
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

End Class
