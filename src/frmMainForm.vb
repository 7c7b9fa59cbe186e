' Acts as the program's main window. Load applies the saved menu colour, waits on the modal
' ChangeUser dialog, and then calls SecuritySettings, which hides menu and toolbar items based on
' SecurityProfile, indexed by LibrarySecurity values. Click handlers open other screens in one of
' three ways: modeless with Show, modal with ShowDialog, or by passing a fresh screen instance to
' ListEditRecords.ManageRecords. Some menu handlers check a right again before opening, often
' ManageUsers rather than the right that decides the item's visibility. The toolbar-only handlers
' check nothing, so a button and its menu twin can admit different users. Option Compare Text
' makes string comparisons with = in this file case-insensitive.
Option Compare Text

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The visibility of mnuSubjects comes from ManageSubjects, while this click checks ManageUsers. Opening
    ''' the screen from the menu therefore needs both.
    ''' </summary>
    Private Sub mnuSubjects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubjects.Click
        ' If the check fails, the handler shows a message and returns before any screen is
        ' created, so ManageRecords and the ListEditRecords reset run only when the right is True.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' A new frmSubject is built on each click and handed to ManageRecords, and ListEditRecords
        ' is set to Nothing after that call returns. Every ManageRecords handler in this class
        ' repeats the same two steps.
        ListEditRecords.ManageRecords(New frmSubject)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The visibility of mnuClassForm comes from ManageClass, but this click checks ManageUsers, so both must
    ''' be True.
    ''' </summary>
    Private Sub mnuClassForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClassForm.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If

        ListEditRecords.ManageRecords(New frmClasses)
        ListEditRecords = Nothing
    End Sub
    ''' <summary>
    ''' Here the checked right is ManageHouse, the same right SecuritySettings uses to hide
    ''' mnuHouses, so a user who can see the item also passes the check.
    ''' </summary>
    Private Sub mnuHouses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHouses.Click
        If SecurityProfile(LibrarySecurity.ManageHouse) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ListEditRecords.ManageRecords(New frmHouses)
        ListEditRecords = Nothing
    End Sub
    ''' <summary>
    ''' mnuSchoolDetails is hidden by ManageSchoolDetails, but this click checks ManageUsers, so the
    ''' menu route needs both rights. tsbSchoolDetails_Click opens the same screen with no check.
    ''' </summary>
    Private Sub mnuSchoolDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSchoolDetails.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If

        ' ShowDialog makes frmSchoolInfo modal, so this handler does not return until that screen
        ' closes.
        frmSchoolInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles both mnuProgram and the toolbar button tsbProgrammes, so this is the one toolbar
    ''' button that goes through a profile check. Both items are hidden by ManageProgrammes while
    ''' the check is ManageUsers. For example, ManageProgrammes True and ManageUsers False leaves
    ''' both items visible, yet each click ends in the not-authorized message.
    ''' </summary>
    Private Sub mnuProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProgram.Click, tsbProgrammes.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ListEditRecords.ManageRecords(New frmPrograms)
        ListEditRecords = Nothing
    End Sub
    ''' <summary>
    ''' mnuAdmissionYear is hidden together with the academic year items by ManageAcademicYear,
    ''' while this click checks ManageUsers, so both must be True to reach frmEditAdmissionYr.
    ''' </summary>
    Private Sub mnuAdmissionYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmissionYear.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ListEditRecords.ManageRecords(New frmEditAdmissionYr)
        ListEditRecords = Nothing
    End Sub
    ''' <summary>
    ''' No profile check here. Whether this item is reachable depends only on ManageAcademicYear in
    ''' SecuritySettings.
    ''' </summary>
    Private Sub mnuAcademicYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAcademicYear.Click


        ' Show is modeless and returns at once, without waiting for frmAcademicYear to close.
        frmAcademicYear.Show()

    End Sub
    ''' <summary>
    ''' The checked right and the hiding right are both ManageGradeSystem, so a user who can see
    ''' mnuGradeSystem passes this check.
    ''' </summary>
    Private Sub mnuGradeSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGradeSystem.Click
        If SecurityProfile(LibrarySecurity.ManageGradeSystem) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        frmGradeSystem.Show()
    End Sub

    ''' <summary>
    ''' mnuPercentage and tsbPercentage are both hidden by ManagePercentage, but only this menu
    ''' route also checks ManageUsers. tsbPercentage_Click opens frmPercentage with no check.
    ''' </summary>
    Private Sub mnuPercentage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPercentage.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        frmPercentage.Show()
    End Sub

    ''' <summary>
    ''' mnuStaffInfo is visible only when both OtherStaffInfo and EditStaffDetails are True, and
    ''' this check also needs ManageUsers. For example, OtherStaffInfo True, EditStaffDetails False
    ''' and ManageUsers False hides this item, yet tsbOtherStaffInfo stays visible and opens the
    ''' same screen unchecked.
    ''' </summary>
    Private Sub mnuStaffInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaffInfo.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ListEditRecords.ManageRecords(New frmStaffInfo)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' mnuStudentInfo is hidden by OtherStudentInfo, and its click adds a ManageUsers check. With
    ''' OtherStudentInfo True and ManageUsers False, this menu item shows the not-authorized message
    ''' while tsbOtherStudentInfo opens frmStudentInfo.
    ''' </summary>
    Private Sub mnuStudentInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentInfo.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ListEditRecords.ManageRecords(New frmStudentInfo)
        ListEditRecords = Nothing
    End Sub

    Private Sub frmMainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec

        ' The menu strip colour is read from My.Settings.ColorSetting, the value that
        ' mnuColor_Click and tsbColor_Click write when a colour is picked.
        Me.MainMenuStrip.BackColor = My.Settings.ColorSetting
        ' The form is disabled before the ChangeUser dialog opens, so its menus and buttons can't
        ' be clicked while that dialog is up.
        Me.Enabled = False
        ' ShowDialog blocks until ChangeUser closes, so SecuritySettings on the next line reads
        ' SecurityProfile only after that dialog has finished.
        ChangeUser.ShowDialog()
        Call SecuritySettings()
        Me.Text = "ElneTec"
        ' Under Option Compare Text this = is already case-insensitive, and ToUpper makes it so
        ' either way, so a SchoolName that matches the literal in any letter case closes the main
        ' window. SchoolName must not be Nothing, since ToUpper is called on it directly.
        If General.SchoolName.ToUpper = "NORTHWIND HILLS ACADEMY" Then
            ' By the time this Close runs, ChangeUser and SecuritySettings have already run.
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Sets Visible = False on menu items and toolbar buttons whose LibrarySecurity right is False
    ''' in SecurityProfile. No line here sets Visible to True, so the method can only hide. Calling
    ''' it again, or repeating a block, never reveals an item, and an item guarded by several blocks
    ''' shows only when all of its rights are True.
    ''' </summary>
    Private Sub SecuritySettings()


        ' ManageAcademicYear also hides mnuAdmissionYear, whose click handler checks a different
        ' right, ManageUsers.
        If SecurityProfile(LibrarySecurity.ManageAcademicYear) = False Then
            tsbAcademicYear.Visible = False
            mnuAcademicYear.Visible = False
            mnuAdmissionYear.Visible = False
        End If
        ' ManageClass hides tsbAddClass and mnuClassForm, and mnuClassForm_Click then checks
        ' ManageUsers as well.
        If SecurityProfile(LibrarySecurity.ManageClass) = False Then
            tsbAddClass.Visible = False
            mnuClassForm.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.ManageDepartment) = False Then
            tsbDepartments.Visible = False
            mnuDepartment.Visible = False
        End If
        ' AddExpenses hides tsbExpenses and mnuExpenditureAdd, the two items whose handlers open
        ' Expenses directly.
        If SecurityProfile(LibrarySecurity.AddExpenses) = False Then
            tsbExpenses.Visible = False
            mnuExpenditureAdd.Visible = False
        End If
        ' ViewExpenses hides mnuViewExpenditure here and, near the end of the method,
        ' mnuExpenditure too.
        If SecurityProfile(LibrarySecurity.ViewExpenses) = False Then

            mnuViewExpenditure.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.EditExpenses) = False Then
            mnuEditExpense.Visible = False

        End If


        ' ManageFeeSetup hides mnuFees and tsbFeeSetup, whose click opens BillSetup.
        If SecurityProfile(LibrarySecurity.ManageFeeSetup) = False Then
            tsbFeeSetup.Visible = False
            mnuFees.Visible = False
        End If

        ' OtherStaffInfo is the only right that hides tsbOtherStaffInfo, but it is one of two
        ' rights that hide mnuStaffInfo.
        If SecurityProfile(LibrarySecurity.OtherStaffInfo) = False Then
            tsbOtherStaffInfo.Visible = False
            mnuStaffInfo.Visible = False
        End If


        If SecurityProfile(LibrarySecurity.OtherStudentInfo) = False Then
            tsbOtherStudentInfo.Visible = False
            mnuStudentInfo.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.ManageExchangeRate) = False Then
            tsbExchangeRate.Visible = False
            mnuExchangeRate.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.ManageGradeSystem) = False Then
            tsbGradeSystem.Visible = False
            mnuGradeSystem.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageGroupActivity) = False Then
            tsbGroupActivity.Visible = False
            mnuGroupActivity.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.ManageHouse) = False Then
            tsbHouses.Visible = False
            mnuHouses.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.ManageNationality) = False Then
            tsbNationality.Visible = False
            mnuNationality.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManagePercentage) = False Then
            tsbPercentage.Visible = False
            mnuPercentage.Visible = False
        End If
        ' ManageProgrammes hides both routes to frmPrograms, and both routes then face the
        ' ManageUsers check in mnuProgram_Click.
        If SecurityProfile(LibrarySecurity.ManageProgrammes) = False Then
            tsbProgrammes.Visible = False
            mnuProgram.Visible = False
        End If

        ' ManageSchoolDetails hides both school-details items, and only the menu item's click adds
        ' a ManageUsers check.
        If SecurityProfile(LibrarySecurity.ManageSchoolDetails) = False Then
            tsbSchoolDetails.Visible = False
            mnuSchoolDetails.Visible = False
        End If
        ' SendSMS hides only the toolbar SMS button. SmsToolStripMenuItem and
        ' CashBookToolStripMenuItem are not gated by any index in this method.
        If SecurityProfile(LibrarySecurity.SendSMS) = False Then
            tsbSMS.Visible = False

        End If
        ' ManageSubjects hides tsbSubject and mnuSubjects, and mnuSubjects_Click further requires
        ' ManageUsers.
        If SecurityProfile(LibrarySecurity.ManageSubjects) = False Then
            tsbSubject.Visible = False
            mnuSubjects.Visible = False
        End If

        ' ManageAdministration hides mnuAdministration here and is one of the four rights that
        ' hide mnuExpenditure further down.
        If SecurityProfile(LibrarySecurity.ManageAdministration) = False Then
            mnuAdministration.Visible = False

        End If
        If SecurityProfile(LibrarySecurity.ManageIDPrefix) = False Then
            mnuStudentIDPrefix.Visible = False
        End If
        ' mnuStaffInfo is hidden by OtherStaffInfo above as well as by EditStaffDetails. EditStaffDetails also hides
        ' tsbStaffInfo and, further down, mnuEditStaffInfo.
        If SecurityProfile(LibrarySecurity.EditStaffDetails) = False Then
            tsbStaffInfo.Visible = False
            mnuStaffInfo.Visible = False
        End If
        ' AddStudents hides mnuAddStudent and tsbAddStudent, whose handlers both open AddStudent
        ' without a check.
        If SecurityProfile(LibrarySecurity.AddStudents) = False Then
            tsbAddStudent.Visible = False
            mnuAddStudent.Visible = False
        End If
        ' EditStudents hides mnuEditStudentInfo and tsbStudent, the two items wired to
        ' EditStudentInfo.Show.
        If SecurityProfile(LibrarySecurity.EditStudents) = False Then
            mnuEditStudentInfo.Visible = False
            tsbStudent.Visible = False
        End If
        ' FilterStudentInfo hides tsbAllStudents and mnuAllStudentReport, the two items that open
        ' frmAllStudent.
        If SecurityProfile(LibrarySecurity.FilterStudentInfo) = False Then
            tsbAllStudents.Visible = False
            mnuAllStudentReport.Visible = False
        End If
        ' ManageDailyCashBook hides tsbDailyCash and mnuDailyCashBook here, and it also counts
        ' toward hiding mnuExpenditure later.
        If SecurityProfile(LibrarySecurity.ManageDailyCashBook) = False Then
            tsbDailyCash.Visible = False
            mnuDailyCashBook.Visible = False

        End If
        ' ReceiveFees hides both items that open Receipt. mnuRetrieveReceipt and mnuInvoice are
        ' not tied to any right in this method.
        If SecurityProfile(LibrarySecurity.ReceiveFees) = False Then
            tsbReceipt.Visible = False
            mnuReceipt.Visible = False
        End If
        ' ManageBilling hides tsbBill and mnuBill, both of which open Bill.
        If SecurityProfile(LibrarySecurity.ManageBilling) = False Then
            tsbBill.Visible = False
            mnuBill.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManagePromotion) = False Then
            mnuPromote.Visible = False
        End If
        ' ManageUsers hides only mnuSysUsers here. It is also the right most click handlers check
        ' before opening their screen, so a user without ManageUsers still sees those items but gets the
        ' not-authorized message.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            mnuSysUsers.Visible = False

        End If
        ' ManageGeneralLedger hides mnuGeneralAccounts and tsbGeneralLedger, the menu and toolbar
        ' items that open frmAccountDetails.
        If SecurityProfile(LibrarySecurity.ManageGeneralLedger) = False Then

            mnuGeneralAccounts.Visible = False
            tsbGeneralLedger.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.BillIndividuals) = False Then
            mnuBillIndividual.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ViewStudentLedger) = False Then
            tsbStudentLedger.Visible = False
            mnuStudentGL.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ViewPastStudentInfo) = False Then
            ViewStudentsPast.Visible = False
            tsbPastStudent.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.ViewFeePaymentStatus) = False Then

            mnuFeeStatus.Visible = False

        End If
        ' ManageCA hides mnuCA and tsbCA, the two items that set SelectCAOptions.Tag and open it
        ' modally.
        If SecurityProfile(LibrarySecurity.ManageCA) = False Then
            tsbCA.Visible = False
            mnuCA.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ViewCummulativeRecord) = False Then
            mnuCummulative.Visible = False
            tsbCummulative.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ViewBroadSheet) = False Then
            tsbBoardSheet.Visible = False
            mnuBroadSheet.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ReceiveFeesPastStudents) = False Then
            mnuReceiveFeesOldStudents.Visible = False
        End If
        ' Repeats the ViewPastStudentInfo block above with the same two items. Because blocks only hide, the
        ' repeat changes nothing.
        If SecurityProfile(LibrarySecurity.ViewPastStudentInfo) = False Then
            tsbPastStudent.Visible = False
            ViewStudentsPast.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.AddStaff) = False Then
            tsbAddStaff.Visible = False
            mnuAddStaff.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageUserConnectivity) = False Then
            mnuUsersConnectivity.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.EditStaffDetails) = False Then
            mnuEditStaffInfo.Visible = False
        End If
        ' Repeats the ManageDepartment block above with the same items.
        If SecurityProfile(LibrarySecurity.ManageDepartment) = False Then

            tsbDepartments.Visible = False
            mnuDepartment.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageBillNote) = False Then
            mnuBillNote.Visible = False
        End If
        ' mnuIncomeExpenSummary depends on ManageIncomeExpenditure alone, while
        ' mnuIncomeExpenditure has further rights below.
        If SecurityProfile(LibrarySecurity.ManageIncomeExpenditure) = False Then
            mnuIncomeExpenditure.Visible = False
            mnuIncomeExpenSummary.Visible = False

        End If

        If SecurityProfile(LibrarySecurity.ManageClassReport) = False Then
            tsbClassReport.Visible = False
            mnuClassReport.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageStudentReport) = False Then
            tsbReport.Visible = False
            mnuStudentReport.Visible = False
        End If

        ' FindCA hides mnuFindCA, whose handler opens frmFindCA, and tsbFindCA.
        If SecurityProfile(LibrarySecurity.FindCA) = False Then
            mnuFindCA.Visible = False
            tsbFindCA.Visible = False
        End If
        ' mnuUsersConnectivity is hidden by either ManageUserConnectivity or ManageUsers.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            mnuUsersConnectivity.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageSystemSetup) = False Then
            mnuSystemSetup.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.AdministrativeTools) = False Then
            mnuAdminTools.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageAccounts) = False Then
            mnuAccountSetup.Visible = False
        End If
        ' EditExpenses already hid mnuEditExpense earlier. This block also hides tsbEditExpenditure.
        If SecurityProfile(LibrarySecurity.EditExpenses) = False Then
            mnuEditExpense.Visible = False
            tsbEditExpenditure.Visible = False
        End If
        ' ManageFleet hides mnuFleet, while mnuFleetManagment and mnuFleetSystemSetup are each
        ' hidden by their own rights at the end of the method.
        If SecurityProfile(LibrarySecurity.ManageFleet) = False Then
            mnuFleet.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageBookShop) = False Then
            mnuBookshop.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageAcademics) = False Then
            mnuAcademics.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.ViewTermlyBill) = False Then
            mnuTermlyBill.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ReceiveTransportationFee) = False Then
            mnuReceiveTransportFee.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ReceiveFeedingFee) = False Then
            mnuReceiveFeedingFee.Visible = False
        End If
        ' mnuDailyCashBook is hidden by ManageDailyCashBook as well as ViewDailyCashBook. ManageDailyCashBook alone also hides
        ' tsbDailyCash, so the button and the menu item can end up with different visibility.
        If SecurityProfile(LibrarySecurity.ViewDailyCashBook) = False Then
            mnuDailyCashBook.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.SMSArrearsToParents) = False Then
            mnuSMSArrears.Visible = False
        End If
        ' mnuIncomeExpenditure is also hidden by ManageIncomeExpenditure above. Together with ViweIncomeExpenditureSummary and PrintBill, all
        ' three must be True for it to show.
        If SecurityProfile(LibrarySecurity.ViweIncomeExpenditureSummary) = False Then
            mnuIncomeExpenditure.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.PrintBill) = False Then
            mnuIncomeExpenditure.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageCreditType) = False Then
            mnuCreditType.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ViewFeeSummary) = False Then
            mnuFeeSummary.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ReceiveMonthlyFee) = False Then
            mnuReceiveMonthlyFee.Visible = False
        End If

        If SecurityProfile(LibrarySecurity.ManageScholarship) = False Then
            mnuScholarship.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.EnterOtherIncome) = False Then
            mnuOtherIncome.Visible = False
        End If
        ' mnuExpenditure is hidden by any of ManageExpenditure, ManageDailyCashBook, ManageAdministration and ViewExpenses. A user needs all four to
        ' see it.
        If SecurityProfile(LibrarySecurity.ManageExpenditure) = False Then
            mnuExpenditure.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageDailyCashBook) = False Then
            mnuExpenditure.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageAdministration) = False Then
            mnuExpenditure.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ViewExpenses) = False Then
            mnuExpenditure.Visible = False
        End If
        ' mnuWeeks and the feeding-fee items after it each depend on one right alone, with no
        ' second block hiding them.
        If SecurityProfile(LibrarySecurity.SetupFeedingFeeWeeks) = False Then
            mnuWeeks.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ReceiveFeedingFeeWeekly) = False Then
            mnuReceiveFeedingFeeWeekly.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.FeedingFeeSetupWeekly) = False Then
            mnuFeedingFeeSetupWeekly.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.FeedingFeeSetupTermly) = False Then
            mnuFeedingFeeSetupTermly.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ReceiveFeedingTermly) = False Then
            mnuReceiveFeedingFeeTermly.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ViewFeedingFeeLedger) = False Then
            mnuFeedingLedger.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.viewFeedingFeeStatement) = False Then
            mnuFeedingStatement.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageFleetDetails) = False Then
            mnuFleetManagment.Visible = False
        End If
        If SecurityProfile(LibrarySecurity.ManageFleetSystemSetup) = False Then
            mnuFleetSystemSetup.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Opens AddStudent with no profile check, so AddStudents alone decides whether this item and
    ''' tsbAddStudent can be used.
    ''' </summary>
    Private Sub mnuAddStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddStudent.Click
        AddStudent.Show()
    End Sub
    Private Sub OldStudentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    ''' <summary>
    ''' This handler is wired to mnuEditStudentInfo and opens EditStudentInfo with no check.
    ''' </summary>
    Private Sub FindStudentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditStudentInfo.Click
        EditStudentInfo.Show()
    End Sub

    ''' <summary>
    ''' Wired to ViewStudentsPast, which is hidden by ViewPastStudentInfo. It opens
    ''' OldStudentInformation, the same screen tsbPastStudent opens.
    ''' </summary>
    Private Sub ViewStudentsByToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewStudentsPast.Click
        OldStudentInformation.Show()
    End Sub
    ''' <summary>
    ''' mnuInvoice is not hidden by any block in SecuritySettings, and its click has no check.
    ''' </summary>
    Private Sub mnuInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInvoice.Click
        invoice.Show()
    End Sub


    Private Sub mnuReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceipt.Click
        Receipt.Show()
    End Sub


    Private Sub mnuBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBill.Click
        Bill.Show()

    End Sub
    Private Sub mnuBillSetUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Bill.Show()
    End Sub
    ''' <summary>
    ''' Visibility comes from ManageIDPrefix, and there is no check on click.
    ''' </summary>
    Private Sub mnuStudentIDPrefix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentIDPrefix.Click
        StudentIDPrefix.Show()
    End Sub

    Private Sub AddStaffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddStaff.Click
        AddStaff.Show()
    End Sub

    ''' <summary>
    ''' mnuSysUsers is hidden by ManageUsers, and nothing is checked again when frmUserName opens.
    ''' </summary>
    Private Sub mnuSysUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSysUsers.Click
        frmUserName.Show()
    End Sub

    Private Sub mnuStudentGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentGL.Click
        frmStudentGeneralLedger.Show()
    End Sub

    ''' <summary>
    ''' Nothing changes if the dialog is cancelled. On OK the colour goes to Theme, to the menu
    ''' strip at once, and to My.Settings.ColorSetting, which Load reads the next time the form
    ''' loads.
    ''' </summary>
    Private Sub mnuColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuColor.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Theme = ColorDialog1.Color
            MainMenuStrip.BackColor = Theme
            My.Settings.ColorSetting = Theme
        End If

    End Sub

    ''' <summary>
    ''' Wired to mnuDailyCashBook, which ManageDailyCashBook and ViewDailyCashBook can each hide.
    ''' </summary>
    Private Sub DailyCBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDailyCashBook.Click
        frmDailyCashBook.Show()

    End Sub

    Private Sub mnuExpenditureAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpenditureAdd.Click
        Expenses.Show()
    End Sub

    Private Sub mnuViewExpenditure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewExpenditure.Click
        frmExpenditureReport.Show()
    End Sub

    ''' <summary>
    ''' This item opens frmSendSMSFeeArrears, the same screen tsbSMS opens.
    ''' </summary>
    Private Sub CashBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashBookToolStripMenuItem.Click
        frmSendSMSFeeArrears.Show()
    End Sub

    Private Sub mnuIncomeExpenditure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIncomeExpenditure.Click
        frmIncomeExpenditure.Show()
    End Sub
    Private Sub FinesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinesToolStripMenuItem.Click


    End Sub

    Private Sub mnuEditStaffInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditStaffInfo.Click
        EditStaffInfo.Show()
    End Sub

    ''' <summary>
    ''' mnuGroupActivity and tsbGroupActivity both open frmGroupActivity without a check, and
    ''' ManageGroupActivity hides both.
    ''' </summary>
    Private Sub mnuGroupActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGroupActivity.Click
        frmGroupActivity.Show()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' No check here. ManageGeneralLedger hides this item and tsbGeneralLedger, which opens the
    ''' same screen.
    ''' </summary>
    Private Sub mnuGeneralAccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGeneralAccounts.Click
        frmAccountDetails.Show()
    End Sub

    ''' <summary>
    ''' Both the visibility and this check use ManageNationality, so the two agree on the menu
    ''' route.
    ''' </summary>
    Private Sub mnuNationality_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNationality.Click
        If SecurityProfile(LibrarySecurity.ManageNationality) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ListEditRecords.ManageRecords(New frmNationality)
        ListEditRecords = Nothing
    End Sub

    Private Sub SmsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmsToolStripMenuItem.Click
        frmSMS.Show()
    End Sub

    Private Sub mnuExchangeRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExchangeRate.Click
        ' Opened modally, with no profile check in this handler. Visibility comes from ManageExchangeRate.
        frmExchangeRate.ShowDialog()
    End Sub

    Private Sub mnuCummulative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCummulative.Click
        CummulativeRecordStudents.Show()
    End Sub

    Private Sub mnuRetrieveReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRetrieveReceipt.Click
        frmRetrieveReceipt.Show()
    End Sub

    Private Sub mnuFindCA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuPromote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPromote.Click

    End Sub

    Private Sub mnuExpenditure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpenditure.Click

    End Sub

    ''' <summary>
    ''' mnuDepartment is hidden by ManageDepartment, yet this click checks ManageUsers, so a user
    ''' needs both rights for this route.
    ''' </summary>
    Private Sub mnuDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDepartment.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ListEditRecords.ManageRecords(New frmDepartment)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' Wired to mnuAllStudentReport and opens frmAllStudent with no check.
    ''' </summary>
    Private Sub ReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAllStudentReport.Click
        frmAllStudent.Show()
    End Sub

    ''' <summary>
    ''' The Tag is set before ShowDialog, so the value is already on SelectCAOptions while the modal
    ''' dialog runs. tsbCA_Click sets the same value.
    ''' </summary>
    Private Sub ContinuousAssessmentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCA.Click
        SelectCAOptions.Tag = "CurrentStudent"
        SelectCAOptions.ShowDialog()
    End Sub

    Private Sub mnuStudentReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentReport.Click
        frmStudentReport.Show()
    End Sub

    Private Sub mnuClassReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClassReport.Click
        frmClassTestReport.Show()
    End Sub

    Private Sub mnuBroadSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBroadSheet.Click
        frmBoardSheet.Show()
    End Sub

    ''' <summary>
    ''' Wired to mnuFindCA and opens frmFindCA modeless with no check.
    ''' </summary>
    Private Sub FindContinuousAssessmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFindCA.Click
        frmFindCA.Show()
    End Sub

    ''' <summary>
    ''' Tag and Text are both set before Show, so frmSelectYearTerm already carries them when it
    ''' loads and appears.
    ''' </summary>
    Private Sub InClassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmSelectYearTerm.Tag = "Class Performance"
        frmSelectYearTerm.Text = "Show Class Performance Graph"
        frmSelectYearTerm.Show()


    End Sub

    Private Sub AccountingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAccountDetails.Show()
    End Sub

    ''' <summary>
    ''' The toolbar handlers from here to the end of the class open screens without any profile
    ''' check, relying on SecuritySettings having hidden the button.
    ''' </summary>
    Private Sub tsbAddStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddStaff.Click
        AddStaff.Show()
    End Sub

    Private Sub tsbAddStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddStudent.Click
        AddStudent.Show()
    End Sub

    Private Sub tsbStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStudent.Click
        EditStudentInfo.Show()
    End Sub

    ''' <summary>
    ''' The toolbar bill button and mnuBill both open Bill, the termly bill screen.
    ''' </summary>
    Private Sub tsbBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBill.Click
        Bill.Show()
    End Sub

    Private Sub tsbBoardSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBoardSheet.Click
        frmBoardSheet.Show()
    End Sub

    Private Sub tsbReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReport.Click
        frmStudentReport.Show()
    End Sub

    ''' <summary>
    ''' Same Tag-then-ShowDialog steps as the mnuCA handler, so both routes hand SelectCAOptions the
    ''' same value.
    ''' </summary>
    Private Sub tsbCA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCA.Click
        SelectCAOptions.Tag = "CurrentStudent"
        SelectCAOptions.ShowDialog()
    End Sub

    Private Sub tsbCummulative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCummulative.Click
        CummulativeRecordStudents.Show()
    End Sub

    ''' <summary>
    ''' Wired to tsbEditExpenditure, which EditExpenses hides, yet it opens Expenses, the same
    ''' screen that tsbExpenses and mnuExpenditureAdd open under AddExpenses.
    ''' </summary>
    Private Sub tsbExpenditure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEditExpenditure.Click
        Expenses.Show()
    End Sub

    Private Sub tsbGeneralLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGeneralLedger.Click
        frmAccountDetails.Show()
    End Sub

    ''' <summary>
    ''' tsbStaffInfo is hidden by EditStaffDetails, the same right that hides mnuEditStaffInfo, and
    ''' both open EditStaffInfo.
    ''' </summary>
    Private Sub tsbStaffInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStaffInfo.Click
        EditStaffInfo.Show()
    End Sub

    Private Sub tsbPastStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPastStudent.Click
        OldStudentInformation.Show()
    End Sub

    Private Sub tsbStudentLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStudentLedger.Click
        frmStudentGeneralLedger.Show()
    End Sub

    Private Sub tsbExpenses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExpenses.Click
        Expenses.Show()
    End Sub

    Private Sub tsbAllStudents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAllStudents.Click
        frmAllStudent.Show()
    End Sub

    Private Sub tsbReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReceipt.Click
        Receipt.Show()
    End Sub

    ''' <summary>
    ''' With ManagePercentage True and ManageUsers False, this button opens frmPercentage while
    ''' mnuPercentage_Click refuses.
    ''' </summary>
    Private Sub tsbPercentage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPercentage.Click
        frmPercentage.Show()
    End Sub

    ''' <summary>
    ''' Opens frmSchoolInfo modally with no check, while the menu route also needs ManageUsers.
    ''' </summary>
    Private Sub tsbSchoolDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSchoolDetails.Click
        frmSchoolInfo.ShowDialog()
    End Sub

    Private Sub tsbSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSMS.Click
        frmSendSMSFeeArrears.Show()
    End Sub

    ''' <summary>
    ''' No profile check here, unlike mnuStudentInfo_Click, which checks ManageUsers. Reaching this screen
    ''' from the toolbar depends only on SecuritySettings hiding the button through OtherStudentInfo.
    ''' </summary>
    Private Sub tsbOtherStudentInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOtherStudentInfo.Click
        ListEditRecords.ManageRecords(New frmStudentInfo)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' No profile check here. Reaching the screen depends only on OtherStaffInfo hiding
    ''' tsbOtherStaffInfo.
    ''' </summary>
    Private Sub tsbOtherStaffInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOtherStaffInfo.Click
        ListEditRecords.ManageRecords(New frmStaffInfo)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' No profile check here, while mnuNationality_Click checks ManageNationality. The button is hidden by that
    ''' same ManageNationality.
    ''' </summary>
    Private Sub tsbNationality_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNationality.Click
        ListEditRecords.ManageRecords(New frmNationality)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' No profile check here, while mnuHouses_Click checks ManageHouse. The button is hidden by that same
    ''' ManageHouse.
    ''' </summary>
    Private Sub tsbHouses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHouses.Click
        ListEditRecords.ManageRecords(New frmHouses)
        ListEditRecords = Nothing
    End Sub

    Private Sub tsbGroupActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGroupActivity.Click
        frmGroupActivity.Show()
    End Sub

    ''' <summary>
    ''' No profile check here, while mnuGradeSystem_Click checks ManageGradeSystem. The button is hidden by that
    ''' same ManageGradeSystem.
    ''' </summary>
    Private Sub tsbGradeSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGradeSystem.Click
        frmGradeSystem.Show()
    End Sub

    ''' <summary>
    ''' Opens BillSetup, and tsbFeeSetup is hidden by ManageFeeSetup.
    ''' </summary>
    Private Sub tsbFeeSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFeeSetup.Click
        BillSetup.Show()
    End Sub

    ''' <summary>
    ''' No profile check here. mnuDepartment_Click checks ManageUsers, but this button is hidden only by
    ''' ManageDepartment.
    ''' </summary>
    Private Sub tsbDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDepartments.Click
        ListEditRecords.ManageRecords(New frmDepartment)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' Same three steps as mnuColor_Click, so the toolbar and the menu both update Theme, the menu
    ''' strip and the saved ColorSetting in the same way.
    ''' </summary>
    Private Sub tsbColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbColor.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Theme = ColorDialog1.Color
            MainMenuStrip.BackColor = Theme
            My.Settings.ColorSetting = Theme
        End If

    End Sub



End Class
