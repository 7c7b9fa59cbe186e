Imports System.IO
Imports System.Reflection
Imports elneTec
Imports elneTec.My

''' <summary>The arrears tray, preferences, users and rights, Update Database and the administrative tools (J2-J4, J137-J147).</summary>
Public Class AdminTests

    ''' <summary>
    ''' Drives the administration screens as a user would and checks the rows, settings and messages
    ''' they leave: the arrears tray, the menu colour and font, users and group rights, system
    ''' activities, Update Database, the CA and class-size tools, photos, updates, About and help.
    ''' Every test runs inside Run after SignedIn. The shared fields carry state across tests: Tag
    ''' keeps this run's names apart, ClassID holds the one class NewStudent makes, and updated
    ''' records a confirmed Update Database. The helpers build data or pre-answer a dialog before a
    ''' click. Several tests read only the Messages added after a count taken before the action.
    ''' </summary>
    Private Shared ReadOnly Tag As String = CStr(Now.Ticks Mod 1000000)
    ''' <summary>
    ''' Tag is the tick count at class load modulo a million, so 0 to 999999. Year puts "19" in
    ''' front of it: Tag "123456" gives "19123456". It keys this run's academic year in Year,
    ''' tblAcademicYear and every CA row made here.
    ''' </summary>
    Private Shared ReadOnly Year As String = "19" & Tag
    ''' <summary>
    ''' Stays 0 until NewStudent first runs. From then on it holds the ID of the class "Adm " &amp;
    ''' Tag, which every later NewStudent and the CA tests reuse.
    ''' </summary>
    Private Shared ClassID As Integer
    ''' <summary>
    ''' Set by UpdateDatabase and never cleared, so J2 triggers at most one extra update per run. A
    ''' refused update (backedUp False) leaves it unchanged.
    ''' </summary>
    Private Shared updated As Boolean

    ''' <summary>
    ''' Read from My.Forms on each use, not cached, so code that runs after the main form is closed
    ''' and shown again (as J138 does) reaches the instance that is open now.
    ''' </summary>
    Private Shared ReadOnly Property Main As frmMainForm
        Get
            Return MyProject.Forms.frmMainForm
        End Get
    End Property

    ''' <summary>Runs System Setup > Administrative Tools > Update Database with the given answer to "backup taken?"; returns the messages shown.</summary>
    Private Shared Function UpdateDatabase(Optional ByVal backedUp As Boolean = True) As List(Of String)
        ' Counting first lets the result hold only this update's messages. With 5 messages before
        ' and "Database Updated" added, Skip(5) returns just that one.
        Dim before As Integer = Messages.Count
        Main.mnuUpdateDatabase.PerformClick()
        ' The menu click has already opened frmUpdateDB, so the radio answer is set on the open
        ' form before Update is pressed.
        MyProject.Forms.frmUpdateDB.rdoYes.Checked = backedUp
        MyProject.Forms.frmUpdateDB.btnUpdate.PerformClick()
        Pump()
        ' Or keeps a True from an earlier call, so a later refused run (False) cannot clear it.
        updated = updated Or backedUp
        Return Messages.Skip(before).ToList()
    End Function

    ''' <summary>A class and a past academic year of this run, and a student in the class as Add Student leaves one; returns the student's ID.</summary>
    Private Shared Function NewStudent(ByVal n As Integer) As String
        ' Only the first call makes the class, the year row and the academic year. Later calls
        ' reuse ClassID.
        If ClassID = 0 Then
            Query("INSERT INTO Class (ClassName, ISSHOW) VALUES (@p0, 'Yes')", "Adm " & Tag)
            ' The ID is read back by the run-unique name, because the insert above returns
            ' nothing.
            ClassID = CInt(Query("SELECT ClassID FROM Class WHERE ClassName=@p0", "Adm " & Tag).Rows(0)(0))
            ' A FIRST TERM period for this run's Year, so screens that list terms and years by
            ' Year can find the CA and bill rows made here.
            Query("INSERT INTO Year (startdate, enddate, term, academicyear) VALUES ('2001-01-01', '2001-03-01', 'FIRST TERM', @p0)", Year)
            Query("INSERT INTO tblAcademicYear (AcademicYear) VALUES (@p0)", Year)
        End If
        ' With Tag "123456" and n 2 the ID is "A1234562". The number n keeps students of the same
        ' run apart.
        Dim id As String = "A" & Tag & n
        ' The firstname is "S" & n. Sex, nationality, house and residence type are all 1, as the
        ' Add Student form would leave them.
        Query("INSERT INTO Student (student_ID, firstname, lastname, class, sex, Nationality, house, ResidenceType) VALUES (@p0, @p1, 'Admin', @p2, 1, 1, 1, 1)", id, "S" & n, ClassID)
        Return id
    End Function

    ''' <summary>A CA row of the student in this run's year; returns its ID.</summary>
    Private Shared Function NewCA(ByVal student As String, ByVal cls As Integer) As Integer
        ' Subject is fixed at 1 and Term at FIRST TERM, matching the year row made by NewStudent.
        ' A cls of 0 or -1 gives a CA row with no real class, which J142 relies on.
        Query("INSERT INTO ContinuousAssessment (Student_ID, Class, Term, AcademicYear, Subject) VALUES (@p0, @p1, 'FIRST TERM', @p2, 1)", student, cls, Year)
        ' The highest ID among the student's CA rows. That is the row just added when IDs grow
        ' with each insert, so a second NewCA for the same student returns the larger ID.
        Return CInt(Query("SELECT MAX(ID) FROM ContinuousAssessment WHERE Student_ID=@p0", student).Rows(0)(0))
    End Function

    ''' <summary>Confirms the next showing of a common dialog (colour, font) after <paramref name="choose"/> has picked in it.</summary>
    Private Shared Sub ConfirmDialog(ByVal dialog As CommonDialog, Optional ByVal choose As Action = Nothing)
        ' Reads a private instance field of a WinForms object by name through reflection. It is
        ' used for the dialog's hosting form and its OK button.
        Dim field = Function(o As Object, name As String) o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
        OnDialog(Function(f)
                     ' The form field is read each time the predicate runs, that is, while a
                     ' dialog is showing, not when the handler is registered. Any other dialog
                     ' returns False and is left to other handlers.
                     If f IsNot field(dialog, "form") Then Return False
                     ' The picking action runs before OK, so whatever it sets in the open dialog
                     ' is what OK accepts.
                     choose?.Invoke()
                     ' Pressing the dialog's own OK button makes ShowDialog return OK, as a user's
                     ' click would.
                     DirectCast(field(dialog, "okButton"), Button).PerformClick()
                     ' True tells OnDialog that this showing was handled.
                     Return True
                 End Function)
    End Sub

    ''' <summary>Gives a login, password and group to the user row Add Staff leaves for a staff member, through System Setup > Users.</summary>
    Private Shared Function CreateUser(ByVal login As String, ByVal password As String, ByVal group As Integer) As frmUserName
        ' "9" & Tag & group, for example "91234564" for group 4. The group digit keeps J137's and
        ' J138's staff apart within one run.
        Dim staff As String = "9" & Tag & group
        ' A UserName row with a name and staff ID but no login, as Add Staff leaves it. The Users
        ' screen then finds it by that ID.
        Query("INSERT INTO UserName (FullName, Staff_StudentID) VALUES (@p0, @p1)", "User " & login, staff)
        Main.mnuSysUsers.PerformClick()
        Pump()
        Dim f As frmUserName = MyProject.Forms.frmUserName
        f.rtbIndexNo.Text = staff
        ' The search fills lsbStaff with the matching staff. The first item is taken because only
        ' this run's row matches.
        f.btnSearchID.PerformClick()
        f.lsbStaff.Items(0).Selected = True
        f.rtbLoginID.Text = login
        f.rtbPassword.Text = password
        f.rtbConfirm.Text = password
        ' The group combo is searched for the group number itself. IndexOf gives -1 when it is not
        ' listed, which leaves no group chosen.
        f.SecurityGroup.SelectedIndex = f.SecurityGroup.Items.IndexOf(group)
        f.RecordActive.Checked = True
        Click(f.btnAddUser)
        ' The form is returned still open, so J137 can go on editing the same user and J138 closes
        ' it.
        Return f
    End Function

    ''' <summary>Opens the item's menu and clicks the item, as a user does.</summary>
    Private Shared Sub ClickMenu(ByVal item As ToolStripMenuItem)
        ' The parent menu's drop-down is opened first, so the item is clicked while it is on a
        ' shown menu, as a user reaches it. The owner must itself be a ToolStripMenuItem, or the
        ' cast throws.
        CType(item.OwnerItem, ToolStripMenuItem).ShowDropDown()
        Click(item)
    End Sub

    <Fact>
    Public Sub J2_TrayListsFeesInArrearsAndPrintsThem()
        Run(Sub()
                SignedIn()
                ' Arrears need the database objects that Update Database makes. It runs here only
                ' if no earlier test already ran it with a backup confirmed.
                If Not updated Then UpdateDatabase()
                Dim id As String = NewStudent(2)
                ' A first-term bill of 500 in the run's year.
                Query("INSERT INTO tblStudentBill (StudentID, Term, AcademicYear, Col1) VALUES (@p0, 'FIRST TERM', @p1, 500)", id, Year)
                ' A payment of 120 against it, so the expected arrears are 500 - 120 = 380.
                Query("INSERT INTO feesPaid (StudentID, unitprice) VALUES (@p0, 120)", id)
                Assert.True(MyProject.Forms.frmSystemTray.Visible)
                ' Opened again as the sign-in opens it: its #Arrears lives on the connection of its opening, which other tests' starts replace.
                MyProject.Forms.frmSystemTray.Close()
                MyProject.Forms.frmSystemTray.Show()
                Dim tray As frmSystemTray = MyProject.Forms.frmSystemTray
                ' The tray's double-click handler is private, so it is found by name and invoked
                ' with a null sender, as the notify icon would raise it.
                tray.GetType().GetMethod("notifyIcon1_DoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tray, {Nothing, EventArgs.Empty})
                ' Single fails if this student's row is missing or listed twice. Column 1 holds
                ' the student ID.
                Dim row = tray.dgvArrears.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(1).Value) = id)
                ' Column 4 holds the arrears: 500 billed less 120 paid.
                Assert.Equal(380D, CDec(row.Cells(4).Value))
                tray.btnPrint.PerformClick()
                Pump()
                Dim report = MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport
                ' The print button must load the arrears report into the shared viewer.
                Assert.Equal("elneTec.ReportPrintArrears.rdlc", report.ReportEmbeddedResource)
                ' The report's first data source must carry this student with the same 380 that
                ' the grid showed.
                Assert.Contains(DirectCast(report.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow)(), Function(r) CStr(r("StudentID")) = id AndAlso CDec(r("Arrears")) = 380D)
                MyProject.Forms.ReportBuiltinViewer.Close()
                ' As the next sign-in shows it: the viewer prints a filled tray's list in place of the SMS screen's.
                tray.Close()
                MyProject.Forms.frmSystemTray.Show()
            End Sub)
    End Sub

    <Fact>
    Public Sub J3_MenuColourIsKeptForTheNextStart()
        Run(Sub()
                SignedIn()
                Dim colour As Color = Color.FromArgb(12, 140, 56)
                ' ColorDialog has no public way to set the colour while it is open. The picking
                ' action therefore sets the back colour of its private selected-colour panel,
                ' which OK then returns.
                ConfirmDialog(Main.ColorDialog1, Sub() DirectCast(GetType(ColorDialog).GetField("selectedColorPanel", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Main.ColorDialog1), Panel).BackColor = colour)
                ' The menu click shows ColorDialog1, which the handler registered above answers.
                Main.mnuColor.PerformClick()
                ' ToArgb is compared rather than the Color values, because Color equality also
                ' compares the colour's name and kind, not just its channels.
                Assert.Equal(colour.ToArgb(), Main.MainMenuStrip.BackColor.ToArgb())
                MySettings.Default.Save()
                ' A new MySettings instance reads the saved values, so a match shows the colour
                ' was stored for the next start, not only kept in memory.
                Assert.Equal(colour.ToArgb(), New MySettings().ColorSetting.ToArgb())
            End Sub)
    End Sub

    <Fact>
    Public Sub J4_FontIsKeptForTheNextStart()
        Run(Sub()
                SignedIn()
                Main.mnuSetFont.PerformClick()
                Pump()
                Dim f As frmSetFont = MyProject.Forms.frmSetFont
                ' The font is put on the dialog before it is shown, so the dialog opens on it and
                ' OK returns it unchanged.
                f.FontDialog1.Font = New Font(FontFamily.GenericSansSerif, 11, FontStyle.Bold)
                ' No picking action is given: the dialog is only confirmed.
                ConfirmDialog(f.FontDialog1)
                f.btnSetFont.PerformClick()
                ' The chosen size of 11 must reach the application setting.
                Assert.Equal(11, MySettings.Default.SystemFont.Size)
                ' The label shows the stored font's ToString text.
                Assert.Equal(MySettings.Default.SystemFont.ToString(), f.lblFont.Text)
                MySettings.Default.Save()
                ' Comparing ToString text through a fresh MySettings checks the saved font's
                ' family, size and style together.
                Assert.Equal(MySettings.Default.SystemFont.ToString(), New MySettings().SystemFont.ToString())
                f.btnReset.PerformClick()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J137_GiveAStaffMemberALogin()
        Run(Sub()
                SignedIn()
                Dim before As Integer = Messages.Count
                ' Group 4 user with this run's login, made through the Users screen.
                Dim f As frmUserName = CreateUser("u137" & Tag, "pw137", 4)
                Dim row As DataRow = Query("SELECT * FROM UserName WHERE LoginID=@p0", "u137" & Tag).Rows(0)
                Assert.Equal(4, CInt(row("GroupID")))
                ' The stored password is EncryptPassword of the login and password together, so
                ' the expected value is computed the same way rather than written out.
                Assert.Equal(General.EncryptPassword("u137" & Tag, "pw137"), CStr(row("Password")))
                ' Exactly one message, and only this one, since the count taken before CreateUser.
                Assert.Equal({"User Information added"}, Messages.Skip(before))
                ' A new login ID keys the stored password, so the password is asked for again.
                f.btnSearchID.PerformClick()
                f.lsbStaff.Items(0).Selected = True
                f.rtbLoginID.Text = "v137" & Tag
                ' The first modify carries only the new login. It must stop and ask for the
                ' password.
                Click(f.btnModifyUser)
                Assert.Equal("Please re-enter the password for the new Login ID", Messages.Last())
                f.rtbPassword.Text = "pw137"
                f.rtbConfirm.Text = "pw137"
                Click(f.btnModifyUser)
                ' After the password is retyped, the row is found by the new login and its
                ' password is keyed on "v137" & Tag.
                Assert.Equal(General.EncryptPassword("v137" & Tag, "pw137"), CStr(Query("SELECT Password FROM UserName WHERE LoginID=@p0", "v137" & Tag).Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J138_GroupRightsDecideTheMenusAUserSees()
        Run(Sub()
                SignedIn()
                ' Group rights are edited on frmGroupActivity, then saved for the cashier group.
                Main.mnuGroupActivity.PerformClick()
                Pump()
                Dim g As frmGroupActivity = MyProject.Forms.frmGroupActivity
                g.rdoCashier.Checked = True
                For i As Integer = 0 To g.lsbPermissions.Items.Count - 1
                    ' Each permission is checked only if its ItemData is 10 or 49, so every other
                    ' right of the group is cleared.
                    g.lsbPermissions.SetItemChecked(i, {10, 49}.Contains(CType(g.lsbPermissions.Items(i), ListItemData).ItemData))
                Next
                g.btnSave.PerformClick()
                g.Close()
                ' The cashier option is saved as GroupID 6, with exactly activities 10 and 49 in
                ' order.
                Assert.Equal({10, 49}, Query("SELECT ActivityID FROM GroupActivity WHERE GroupID=6 ORDER BY ActivityID").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))))
                ' A group 6 user. Its form is closed at once because only the login is needed.
                CreateUser("u138" & Tag, "pw138", 6).Close()
                Try
                    Main.Close()
                    ' A wrong password first, so the sign-in asks again on ChangeUser. The handler
                    ' registered next supplies the right password there.
                    SignIn("u138" & Tag, "wrong")
                    OnForm(Of ChangeUser)(Sub(c)
                                              c.Password.Text = "pw138"
                                              c.ActOK.PerformClick()
                                          End Sub)
                    ' The main form is rebuilt for the cashier, so its menus reflect group 6's
                    ' rights.
                    ShowMainForm()
                    Assert.Equal(6, General.LoggedInGroupID)
                    ' Receipt stays available and the setup, administration and academics menus
                    ' are hidden for this group.
                    Assert.True(Main.mnuReceipt.Available)
                    Assert.False(Main.mnuSystemSetup.Available)
                    Assert.False(Main.mnuAdministration.Available)
                    Assert.False(Main.mnuAcademics.Available)
                Finally
                    Main.Close()
                    SignIn(AdminLogin, AdminPassword)
                    ShowMainForm()
                End Try
                ' After the admin is back, System Setup must be available again.
                Assert.True(Main.mnuSystemSetup.Available)
            End Sub)
    End Sub

    <Fact>
    Public Sub J139_AddASystemActivity()
        Run(Sub()
                SignedIn()
                ' Handlers are registered before the screens open. ListEditRecords opens first
                ' (from the menu) and its Add opens frmSystemActivity.
                OnForm(Of frmSystemActivity)(Sub(a)
                                                 ' One new activity is asked for, so the form has
                                                 ' exactly one text box, which Single requires.
                                                 a.NumericUpDown1.Value = 1
                                                 a.Controls.OfType(Of TextBox)().Single().Text = "Activity " & Tag
                                                 a.stbSave.PerformClick()
                                             End Sub)
                OnForm(Of ListEditRecords)(Sub(l)
                                               l.ActAdd.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                Main.mnuActivity.PerformClick()
                ' Exactly one Activity row with this run's name.
                Assert.Equal(1, Query("SELECT ID FROM Activity WHERE FullName=@p0", "Activity " & Tag).Rows.Count)
                Assert.Contains("Activity(s) added sucessfully", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub J140_UpdateDatabaseRunsTwiceOnANewDatabase()
        Run(Sub()
                SignedIn()
                ' The first update on a new database must succeed.
                Assert.Equal({"Database Updated"}, UpdateDatabase())
                ' A second update on the same database must succeed too.
                Assert.Equal({"Database Updated"}, UpdateDatabase())
                ' 76 activities after both runs shows the second run added none twice.
                Assert.Equal(76, CInt(Query("SELECT COUNT(*) FROM Activity").Rows(0)(0)))
                ' The total-bill view exists once after both runs.
                Assert.Equal(1, CInt(Query("SELECT COUNT(*) FROM sys.views WHERE name='vwTotalStudentBill'").Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J140_ToolbarButtonWhileUpdateDatabaseIsOpen()
        Run(Sub()
                SignedIn()
                Main.mnuUpdateDatabase.PerformClick()
                ' A toolbar button pressed while Update Database is open must not close or hide
                ' it.
                Click(Main.ToolStripButton1)
                Assert.True(MyProject.Forms.frmUpdateDB.Visible)
                MyProject.Forms.frmUpdateDB.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J141_ArchiveATermsCA()
        Run(Sub()
                SignedIn()
                ' A CA row of a new student in the run's class, FIRST TERM of the run's Year.
                Dim ca As Integer = NewCA(NewStudent(141), ClassID)
                Main.mnuMoveCA.PerformClick()
                Pump()
                Dim f As frmMoveCA = MyProject.Forms.frmMoveCA
                f.cboTerm.Text = "FIRST TERM"
                f.cboAcademicYear.Text = Year
                ' Moving the term and year archives the matching CA rows.
                f.btnMove.PerformClick()
                f.Close()
                ' The row has left ContinuousAssessment.
                Assert.Equal(0, Query("SELECT ID FROM ContinuousAssessment WHERE ID=@p0", ca).Rows.Count)
                ' The row is found in tempcontinuousassessment under its old ID.
                Assert.Equal(1, Query("SELECT ID FROM tempcontinuousassessment WHERE ID=@p0", ca).Rows.Count)
                Assert.Contains("Move completed successfully", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub J142_CorrectCAClassTermAndYear()
        Run(Sub()
                SignedIn()
                Dim student As String = NewStudent(142)
                ' Class 0 and class -1 rows of one student. Both carry FIRST TERM and are moved to
                ' THIRD TERM at the end.
                Dim moved As Integer = NewCA(student, 0)
                Dim noClass As Integer = NewCA(student, -1)
                Main.mnuUpdateClassInCA.PerformClick()
                Pump()
                Dim u As frmUpdateStudentClassCA = MyProject.Forms.frmUpdateStudentClassCA
                u.cboTerm.Text = "FIRST TERM"
                u.cboAcademicYear.Text = Year
                ' The class combo is searched for the class ID.
                u.cboSelectClass.SelectedIndex = u.cboSelectClass.Items.IndexOf(ClassID)
                ' Selecting the student in the list with term, year and class chosen is what gives
                ' the student's classless CA rows the chosen class.
                u.lsbStudent.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = student).Selected = True
                u.Close()
                ' The -1 row now has the run's class.
                Assert.Equal(ClassID, CInt(Query("SELECT Class FROM ContinuousAssessment WHERE ID=@p0", noClass).Rows(0)(0)))
                ' A second class of this run, so CA rows can be moved from one class to another.
                Query("INSERT INTO Class (ClassName, ISSHOW) VALUES (@p0, 'Yes')", "Adm2 " & Tag)
                Dim target As Integer = CInt(Query("SELECT ClassID FROM Class WHERE ClassName=@p0", "Adm2 " & Tag).Rows(0)(0))
                Main.mnuChangeClass.PerformClick()
                Pump()
                Dim c As frmChangeCAClass = MyProject.Forms.frmChangeCAClass
                c.cboFromClass.SelectedIndex = c.cboFromClass.Items.IndexOf(ClassID)
                c.cboToClass.SelectedIndex = c.cboToClass.Items.IndexOf(target)
                c.cboTerm.Text = "FIRST TERM"
                c.cboAcademicYear.Text = Year
                ' Every CA row of the first class in FIRST TERM of Year goes to the target class.
                c.btnPromote.PerformClick()
                c.Close()
                ' The row classed above has followed its class to the target.
                Assert.Equal(target, CInt(Query("SELECT Class FROM ContinuousAssessment WHERE ID=@p0", noClass).Rows(0)(0)))
                Main.mnuChangeTermAcademic.PerformClick()
                Pump()
                Dim t As frmChangeTermAcademicYearInCA = MyProject.Forms.frmChangeTermAcademicYearInCA
                t.cboTerm.Text = "FIRST TERM"
                t.cboAcademicYear.Text = Year
                t.cboToTerm.Text = "THIRD TERM"
                t.cboToYear.Text = Year
                ' FIRST TERM rows of Year are moved to THIRD TERM of the same year.
                t.btnPromote.PerformClick()
                t.Close()
                ' Both rows, the class 0 one and the reclassed one, now carry THIRD TERM.
                Assert.Equal({"THIRD TERM", "THIRD TERM"}, Query("SELECT Term FROM ContinuousAssessment WHERE ID IN (@p0, @p1)", moved, noClass).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
            End Sub)
    End Sub

    <Fact>
    Public Sub J142_StudentClickedBeforeATermIsKeptUntilATermIsChosen()
        Run(Sub()
                SignedIn()
                Dim student As String = NewStudent(1420)
                Dim noClass As Integer = NewCA(student, -1)
                Main.mnuUpdateClassInCA.PerformClick()
                Pump()
                Dim u As frmUpdateStudentClassCA = MyProject.Forms.frmUpdateStudentClassCA
                ' The year and class are chosen but the term is left empty.
                u.cboAcademicYear.Text = Year
                u.cboSelectClass.SelectedIndex = u.cboSelectClass.Items.IndexOf(ClassID)
                Dim item As ListViewItem = u.lsbStudent.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = student)
                item.Selected = True
                ' Selecting a student with no term chosen only warns.
                Assert.Equal("Please select a term first.", Messages.Last())
                ' The student stays listed, so the user can pick it again after choosing a term.
                Assert.Contains(item, u.lsbStudent.Items.Cast(Of ListViewItem)())
                u.cboTerm.Text = "FIRST TERM"
                item.Selected = True
                ' With a term chosen, the same selection handles the student and removes it from
                ' the list.
                Assert.DoesNotContain(item, u.lsbStudent.Items.Cast(Of ListViewItem)())
                u.Close()
                ' The classless CA row has the run's class.
                Assert.Equal(ClassID, CInt(Query("SELECT Class FROM ContinuousAssessment WHERE ID=@p0", noClass).Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J142_CAWithNoClassIsGivenAClass()
        Run(Sub()
                SignedIn()
                Dim ca As Integer = NewCA(NewStudent(1421), -1)
                Main.mnuNoClass.PerformClick()
                Pump()
                Dim f As frmModifyCAClass = MyProject.Forms.frmModifyCAClass
                ' Column 1 holds the CA ID as text, so the ID is compared as a string. Column 6 is
                ' the class cell.
                Dim cell = f.dgvCAClass.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(1).Value) = CStr(ca)).Cells(6)
                ' Under Mono the first entry into the class cell only makes the grid's binding context; the second starts the edit.
                f.dgvCAClass.CurrentCell = cell
                f.dgvCAClass.CurrentCell = cell
                ' The class is entered by name. The row must end up with the class's ID.
                cell.Value = "Adm " & Tag
                f.Close()
                ' Closing the form has stored ClassID for the row.
                Assert.Equal(ClassID, CInt(Query("SELECT Class FROM ContinuousAssessment WHERE ID=@p0", ca).Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J143_RecountAndSetClassSize()
        Run(Sub()
                SignedIn()
                ' Two more students in the run's class, so the recount has something to add.
                NewStudent(1431)
                NewStudent(1432)
                Main.mnuAdjustClassSize.PerformClick()
                Pump()
                Dim r As frmCalculateNoOnRoll = MyProject.Forms.frmCalculateNoOnRoll
                r.cboSelectClass.SelectedIndex = r.cboSelectClass.Items.IndexOf(ClassID)
                ' The recount sets the class's no_on_roll from its students.
                r.btnAdjust.PerformClick()
                r.Close()
                Dim count As Integer = CInt(Query("SELECT COUNT(*) FROM Student WHERE class=@p0", ClassID).Rows(0)(0))
                ' The stored size equals the number of Student rows in the class, whatever earlier
                ' tests added there.
                Assert.Equal(count, CInt(Query("SELECT no_on_roll FROM Class WHERE ClassID=@p0", ClassID).Rows(0)(0)))
                Main.stClassManually.PerformClick()
                Pump()
                Dim m As frmManuallyAdjustClassSize = MyProject.Forms.frmManuallyAdjustClassSize
                m.cboClass.SelectedIndex = m.cboClass.Items.IndexOf(ClassID)
                m.txtClassSize.Text = "35"
                ' A manual size of 35 overrides the recount.
                m.btnChangeSize.PerformClick()
                m.Close()
                Assert.Equal(35, CInt(Query("SELECT no_on_roll FROM Class WHERE ClassID=@p0", ClassID).Rows(0)(0)))
            End Sub)
    End Sub

    ''' <summary>
    ''' A 640 by 480 blank image as PNG bytes, big enough for J145's resize to show.
    ''' </summary>
    Private Shared Function Photo() As Byte()
        Using picture As New Bitmap(640, 480), stream As New MemoryStream
            picture.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub J144_ClearAllStudentPhotos()
        Run(Sub()
                SignedIn()
                Dim id As String = NewStudent(144)
                ' The photo is stored straight into the student's image column.
                Query("UPDATE Student SET image=@p0 WHERE student_ID=@p1", Photo(), id)
                Main.ClearToolStripMenuItem.PerformClick()
                ' Clearing must empty every student's photo, not only this one, so the whole table
                ' is counted.
                Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM Student WHERE image IS NOT NULL").Rows(0)(0)))
                Assert.Contains("done", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub J145_ResizeStoredStudentPhotos()
        Run(Sub()
                SignedIn()
                Dim id As String = NewStudent(145)
                ' The same 640 by 480 photo as J144.
                Query("UPDATE Student SET image=@p0 WHERE student_ID=@p1", Photo(), id)
                ' The hidden button's click, as the code raises it.
                ClickOn(Main.Button1)
                Pump()
                ' Resizing rewrites each stored photo.
                MyProject.Forms.frmResizeStudentPhotos.btnResize.PerformClick()
                MyProject.Forms.frmResizeStudentPhotos.Close()
                Using stored As Image = Image.FromStream(New MemoryStream(DirectCast(Query("SELECT image FROM Student WHERE student_ID=@p0", id).Rows(0)(0), Byte())))
                    ' The stored photo is now 120 by 100.
                    Assert.Equal(New Size(120, 100), stored.Size)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub J146_CheckForUpdatesInTheUpdateFolder()
        Run(Sub()
                SignedIn()
                ' The update folder as the start command names it, with a newer version published in it.
                Dim folder As String = Path.Combine(Path.GetTempPath(), "elneTec-updates-" & Tag)
                ' The folder exists only for this run, because its name carries Tag.
                Directory.CreateDirectory(folder)
                Dim running As Version = GetType(frmMainForm).Assembly.GetName().Version
                File.WriteAllText(Path.Combine(folder, "version.txt"), "version=" & New Version(running.Major, running.Minor, running.Build + 1).ToString() & vbLf)
                Try
                    ' The variable is set only for this process, and the Finally below clears it
                    ' again.
                    Environment.SetEnvironmentVariable("CLICKONCE_UPDATE_FOLDER", folder)
                    ' Cancel answers the update prompt, so nothing is installed.
                    Answer(DialogResult.Cancel)
                    ClickMenu(Main.mnuUpdate)
                    Assert.Equal("An update is available. Would you like to update the application now?", Messages.Last())
                    ' A subfolder that was never created: the check can no longer read a version
                    ' there.
                    Environment.SetEnvironmentVariable("CLICKONCE_UPDATE_FOLDER", Path.Combine(folder, "gone"))
                    ClickMenu(Main.mnuUpdate)
                    ' Only the opening of the download message is compared.
                    Assert.StartsWith("The new version of the application cannot be downloaded at this time.", Messages.Last())
                Finally
                    Environment.SetEnvironmentVariable("CLICKONCE_UPDATE_FOLDER", Nothing)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub J147_AboutAndOnlineHelpOpenTheBrowser()
        Run(Sub()
                SignedIn()
                Main.mnuAbout.PerformClick()
                Pump()
                Dim about As AboutProgram = MyProject.Forms.AboutProgram
                ' My.Application.Info reads the entry assembly: elneTec when the program runs, the test runner here.
                Assert.Equal("Version : " & Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString(), about.ProgramVersion.Text)
                ' No licence line is shown.
                Assert.DoesNotContain("Licensed to", about.LabelLicensed.Text)
                Click(about.ActClose)
                Pump()
                ' The close button hides the About box.
                Assert.False(about.Visible)
                Main.mnuAbout.PerformClick()
                ' Opening About again gives a new instance, so a closed About box is not reused.
                Assert.NotSame(about, MyProject.Forms.AboutProgram)
                MyProject.Forms.AboutProgram.Close()
                ' The system's opener (xdg-open) hands the address to the browser named in BROWSER, here one that writes it down.
                Dim opened As String = Path.Combine(Path.GetTempPath(), "elneTec-browser-" & Tag)
                ' A script that writes its first argument into the file, which the loop below
                ' waits for.
                File.WriteAllText(opened & ".sh", "echo ""$1"" > " & opened & vbLf)
                ' BROWSER names the script for this process only, and the Finally clears it.
                Environment.SetEnvironmentVariable("BROWSER", "sh " & opened & ".sh")
                Try
                    ClickMenu(Main.mnuOnlineHelp)
                    ' The opener runs apart from this process, so events are pumped until the file
                    ' appears or 10 seconds pass.
                    Dim until As Date = Now.AddSeconds(10)
                    Do Until File.Exists(opened) OrElse Now > until
                        Pump()
                    Loop
                    ' The help address is read back from the file, with its trailing newline
                    ' trimmed.
                    Assert.Equal("http://www.schoolhelpdesk.example/", File.ReadAllText(opened).Trim())
                Finally
                    Environment.SetEnvironmentVariable("BROWSER", Nothing)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub J148_RegistrationItemsStayHiddenAndDisabled()
        Run(Sub()
                SignedIn()
                ' The assert passes only when the item is both unavailable and disabled.
                Assert.False(Main.mnuActivationCode.Available OrElse Main.mnuActivationCode.Enabled)
                Assert.False(Main.mnuRegister.Available OrElse Main.mnuRegister.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Rules_EmptyFieldsAndNoBackupAreRefused()
        Run(Sub()
                SignedIn()
                ' Without a backup confirmed, only the refusal is shown and nothing is updated.
                ' The updated field stays as it was.
                Assert.Equal({"Plese backup your Database before you continue"}, UpdateDatabase(False))
                Main.mnuSysUsers.PerformClick()
                Pump()
                Dim u As frmUserName = MyProject.Forms.frmUserName
                u.rtbLoginID.Text = "nopassword"
                ' A login with no password must be refused.
                u.btnAddUser.PerformClick()
                u.Close()
                Assert.Equal("Please supply password", Messages.Last())
                OnForm(Of frmSystemActivity)(Sub(a)
                                                 ' One new activity with its text box left empty.
                                                 a.NumericUpDown1.Value = 1
                                                 a.stbSave.PerformClick()
                                                 a.Close()
                                             End Sub)
                OnForm(Of ListEditRecords)(Sub(l)
                                               l.ActAdd.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                Main.mnuActivity.PerformClick()
                ' The empty activity must be refused.
                Assert.Contains("Please supply activity", Messages)
            End Sub)
    End Sub

End Class
