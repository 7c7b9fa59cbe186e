' Routes main-window menu clicks to the program's screens for fee receipts, staff, inventory,
' transport and fleet, feeding fees, week lists and progress reports, and also handles two option
' menus that write report settings. Plain screens open by calling Show on the form's name.
' List-and-edit screens are built fresh with New and handed to ListEditRecords.ManageRecords, and
' ListEditRecords is cleared right after. Guarded handlers first ask General.SecurityProfile for a
' right; when it is refused they show a warning box and return. The progress-report handlers leave
' state on this form through lblTeacherRemark.Text and Stage, which they set before the screen is
' created.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the receipt adjustment screen with no rights check. In Visual Basic, Show on a form's
    ''' name uses that form's default instance, so clicking again while it is open does not create a
    ''' second copy.
    ''' </summary>
    Private Sub mnuAdjustReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdjustReceipt.Click
        frmAdjustFeeReceived.Show()

    End Sub

    Private Sub mnuAttitude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAttitude.Click
        ' ManageRecords gets a new frmAttitude on every click, so the attitude form object is
        ' never reused between openings. Unlike the fleet and progress screens, this one checks no
        ' right first.
        Call ListEditRecords.ManageRecords(New frmAttitude)
        ' ListEditRecords is cleared as soon as ManageRecords returns. Every ManageRecords call in
        ' this file is followed by the same line, so keep that pairing when adding another such
        ' handler.
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The three terminal-report items act as one choice: each writes its own string into
    ''' My.Settings.TerminalReportType and unchecks the other two. For example, clicking the JHS
    ''' item stores JHS and leaves Legacy and SHS unchecked. None of the three handlers ticks its
    ''' own item, and any code comparing the setting must use these exact strings.
    ''' </summary>
    Private Sub mnuLegacy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLegacy.Click
        mnuNewJHS.Checked = False
        mnuNewSHS.Checked = False
        My.Settings.TerminalReportType = "Legacy"
    End Sub

    Private Sub mnuNewJHS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewJHS.Click
        mnuLegacy.Checked = False
        mnuNewSHS.Checked = False
        My.Settings.TerminalReportType = "JHS"

    End Sub

    ''' <summary>
    ''' Stores SHS. Like its two siblings, it leaves the Checked state of the clicked item alone.
    ''' </summary>
    Private Sub mnuNewSHS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewSHS.Click
        mnuNewJHS.Checked = False
        mnuLegacy.Checked = False
        My.Settings.TerminalReportType = "SHS"

    End Sub

    ''' <summary>
    ''' Unlike the report-type items, each head-title handler ticks its own item, clears the other
    ''' one, and stores the title in uppercase in My.Settings.HeadType.
    ''' </summary>
    Private Sub mnuHeadMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHeadMaster.Click
        My.Settings.HeadType = "HEAD MASTER"
        mnuHeadMaster.Checked = True
        mnuHeadMistress.Checked = False
    End Sub

    Private Sub mnuHeadMistress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHeadMistress.Click
        My.Settings.HeadType = "HEAD MISTRESS"
        mnuHeadMistress.Checked = True
        mnuHeadMaster.Checked = False
    End Sub

    Private Sub ClassInventoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' The Handles clause, not the Sub name, decides the wiring: InventoryToolStripMenuItem is the
    ''' item that opens the class inventory records screen.
    ''' </summary>
    Private Sub InventoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InventoryToolStripMenuItem.Click
        frmClassInventoryRecords.Show()
    End Sub

    Private Sub mnuStaffList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStaffList.Click
        frmStaffList.Show()

    End Sub

    ''' <summary>
    ''' Body types open as a plain screen through Show, not as a ManageRecords list like vehicle
    ''' makes below.
    ''' </summary>
    Private Sub mnuBodyType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBodyType.Click
        frmBodyType.Show()
    End Sub

    Private Sub mnuVehicleMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVehicleMake.Click
        ' A refused right shows the warning and exits before any form is built, so ListEditRecords
        ' is not touched on that path.
        If Not General.SecurityProfile(LibrarySecurity.ManageFleet) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub

        ' Unlike most transport screens, which open without a check, this one needs right ManageFleet.
        Call ListEditRecords.ManageRecords(New frmAddVehicleMake)
        ListEditRecords = Nothing
    End Sub

    Private Sub mnuInsurance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsurance.Click
        ' The insurance item opens frmdisplayDLVA through Show, with no rights check, the same way
        ' as the vehicle display screens that follow.
        frmdisplayDLVA.Show()

    End Sub

    ''' <summary>
    ''' From here through downtime, each vehicle screen opens directly by Show and needs no right;
    ''' in this group only vehicle makes is guarded.
    ''' </summary>
    Private Sub mnuVehicles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVehicles.Click
        frmDisplayVehicles.Show()

    End Sub

    Private Sub mnuVehicleMaint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVehicleMaint.Click
        frmDisplayMaintenance.Show()
    End Sub

    Private Sub mnuMileage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMileage.Click
        frmDisplayMileage.Show()
    End Sub

    Private Sub mnuFuelAllocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFuelAllocation.Click
        frmDisplayFuelAllocation.Show()
    End Sub

    Private Sub mnuDowntime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDowntime.Click
        frmDisplayDownTime.Show()
    End Sub

    ''' <summary>
    ''' mnuReceiveBusFee.Click also has ReceiveBusFeeToolStripMenuItem_Click further down, so one
    ''' click runs both handlers and Show is called twice. The second call finds the same default
    ''' instance already shown.
    ''' </summary>
    Private Sub mnuReceiveBusFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceiveBusFee.Click
        frmReceiveBusFee.Show()

    End Sub

    ''' <summary>
    ''' mnuFeeStatement.Click also has a second handler, BusFeeStatementToolStripMenuItem_Click.
    ''' Both show frmStudentOnBus, so a change of target screen has to be mirrored in both.
    ''' </summary>
    Private Sub mnuFeeStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeStatement.Click
        frmStudentOnBus.Show()

    End Sub


    Private Sub ShippmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShippmentToolStripMenuItem.Click
        frmReceiveItems.Show()
    End Sub

    Private Sub OrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderToolStripMenuItem.Click
        frmPurchaseOrder.Show()
    End Sub

    ''' <summary>
    ''' Residential areas go through ManageRecords with a fresh frmResidentialArea each time, after
    ''' the rights check inside.
    ''' </summary>
    Private Sub ResidentialAreaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResidentialAreaToolStripMenuItem.Click
        ' This uses right ManageUsers, the same check as the weeks and progress-report screens.
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub

        Call ListEditRecords.ManageRecords(New frmResidentialArea)
        ListEditRecords = Nothing

    End Sub

    ''' <summary>
    ''' This Sub handles mnuStudentBus. The Handles clause, not the Sub name, decides which menu
    ''' item opens frmBusStudents.
    ''' </summary>
    Private Sub AddStudentToBusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentBus.Click
        frmBusStudents.Show()
    End Sub

    Private Sub AddLocationToBusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmBusLocation.Show()
    End Sub


    ''' <summary>
    ''' Wired to mnuLedger, whatever the Sub is called.
    ''' </summary>
    Private Sub TransportLedgerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLedger.Click
        frmTransportLedger.Show()
    End Sub

    ''' <summary>
    ''' This is the second handler on mnuReceiveBusFee.Click (see mnuReceiveBusFee_Click). Despite
    ''' its name it is not connected to ReceiveBusFeeToolStripMenuItem, whose click goes to
    ''' ReceiveBusFeeToolStripMenuItem_Click_1 and opens frmTransportationFee.
    ''' </summary>
    Private Sub ReceiveBusFeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceiveBusFee.Click
        frmReceiveBusFee.Show()
    End Sub

    Private Sub BusFeeSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBusFeeSetup.Click
        frmBusFeeSetup.Show()
    End Sub

    ''' <summary>
    ''' Second handler on mnuFeeStatement.Click; it shows the same frmStudentOnBus as
    ''' mnuFeeStatement_Click.
    ''' </summary>
    Private Sub BusFeeStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeStatement.Click
        frmStudentOnBus.Show()
    End Sub

    ''' <summary>
    ''' This menu and mnuFeedingWeeks below open the same frmWeeks screen under the same right ManageUsers.
    ''' Changing one without the other gives two different paths to the same records.
    ''' </summary>
    Private Sub WeeksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeeksToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub

        ' Each click passes a new frmWeeks to ManageRecords, so closing and reopening the screen
        ' always gives a fresh form object.
        Call ListEditRecords.ManageRecords(New frmWeeks)
        ListEditRecords = Nothing

    End Sub

    ''' <summary>
    ''' Wired to mnuRunningCost and opened with no rights check.
    ''' </summary>
    Private Sub BusRunningCostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRunningCost.Click
        frmBusRunningCost.Show()
    End Sub

    ''' <summary>
    ''' This handler belongs to the ReceiveBusFeeToolStripMenuItem control itself. It opens
    ''' frmTransportationFee, a different form from the frmReceiveBusFee that mnuReceiveBusFee
    ''' shows.
    ''' </summary>
    Private Sub ReceiveBusFeeToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiveBusFeeToolStripMenuItem.Click
        frmTransportationFee.Show()

    End Sub

    Private Sub TransportFeeSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransportFeeSetupToolStripMenuItem.Click
        frmTransportFeeSetup.Show()
    End Sub

    ''' <summary>
    ''' The feeding-fee setup and receipt screens are wired to the weekly items
    ''' mnuFeedingFeeSetupWeekly and mnuReceiveFeedingFeeWeekly, and neither checks a right.
    ''' </summary>
    Private Sub FeedingFeeSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeedingFeeSetupWeekly.Click
        frmFeedingFeeSetup.Show()

    End Sub

    Private Sub ReceiveFeedingFeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceiveFeedingFeeWeekly.Click
        frmFeedingFee.Show()
    End Sub

    ''' <summary>
    ''' Its body matches WeeksToolStripMenuItem_Click line for line, so when one changes, compare
    ''' the two.
    ''' </summary>
    Private Sub WeeksToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeedingWeeks.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        Call ListEditRecords.ManageRecords(New frmWeeks)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' Each progress-report entry follows one pattern. The check comes first, so a refused click
    ''' changes neither lblTeacherRemark nor Stage and the previous selection stays. Then both are
    ''' set, and only then is New frmProgressReport passed to ManageRecords. Here the pair is Social
    ''' And Emotional Development with Nursery Lower.
    ''' </summary>
    Private Sub SocialAndEmotionalDevelopmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SocialAndEmotionalDevelopmentToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        ' The label holds the selected learning area as plain text on this main form. Any code
        ' matching on it depends on this exact wording and capitalisation.
        lblTeacherRemark.Text = "Social And Emotional Development"
        ' Stage is set before New frmProgressReport runs, so any constructor or load step that
        ' reads Stage already sees Nursery Lower.
        Stage = "Nursery Lower"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub ReadinessAndWorkHabitsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadinessAndWorkHabitsToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Readiness And Work Habits"
        Stage = "Nursery Lower"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' frmCAProgressReport and frmPrintProgressReport open directly by Show, with no ManageUsers
    ''' check, unlike the per-area entries around them.
    ''' </summary>
    Private Sub ProgressReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressReportToolStripMenuItem.Click
        frmCAProgressReport.Show()
    End Sub

    Private Sub PrintProgressReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintProgressReportToolStripMenuItem.Click
        frmPrintProgressReport.Show()
    End Sub

    ''' <summary>
    ''' The stored text is Maths And Reasoning, worded differently from the menu item's name.
    ''' </summary>
    Private Sub MathAndReasoningToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathAndReasoningToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Maths And Reasoning"
        Stage = "Nursery Lower"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub FineMotorSkillsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Fine Motor Skills"
        Me.Tag = "Nursery Lower"

        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing

    End Sub

    ''' <summary>
    ''' Nursery Lower gross motor entry. The Nursery Lower fine motor entry that is wired to a menu
    ''' item is FineMotorSkillsToolStripMenuItem3_Click, just below.
    ''' </summary>
    Private Sub GrossMotorSkillsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrossMotorSkillsToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Gross Motor Skills"
        Stage = "Nursery Lower"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing

    End Sub

    ''' <summary>
    ''' Wired to FineMotorSkillsToolStripMenuItem3 and writes Nursery Lower. The KG 1 and KG 2 fine
    ''' motor entries store the same remark and differ only in the Stage string.
    ''' </summary>
    Private Sub FineMotorSkillsToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FineMotorSkillsToolStripMenuItem3.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Fine Motor Skills"
        Stage = "Nursery Lower"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing

    End Sub

    ''' <summary>
    ''' Stored as Language Development; the spelling in the menu item's name is not carried into the
    ''' text.
    ''' </summary>
    Private Sub LanguageDevelopementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageDevelopementToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Language Development"
        Stage = "Nursery Lower"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The KG 1 group starts here. The same remark texts as Nursery Lower come back, such as Social
    ''' And Emotional Development. A lookup keyed on the remark text alone would mix the two stages,
    ''' and Stage = KG 1 is what separates them.
    ''' </summary>
    Private Sub SocialAndEmotionalDevelopmentToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SocialAndEmotionalDevelopmentToolStripMenuItem1.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Social And Emotional Development"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub ReadinessAndWorkHabitsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadinessAndWorkHabitsToolStripMenuItem1.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Readiness And Work Habits"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The item is named GrossMotor, but the stored remark is the full Gross Motor Skills, matching
    ''' the Nursery Lower and KG 2 entries.
    ''' </summary>
    Private Sub GrossMotorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrossMotorToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Gross Motor Skills"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The Handles clause ties this _1 Sub to FineMotorSkillsToolStripMenuItem, and it sets Stage
    ''' to KG 1.
    ''' </summary>
    Private Sub FineMotorSkillsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FineMotorSkillsToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Fine Motor Skills"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' This longest remark text is repeated exactly in the KG 2 entry, so only Stage tells the two
    ''' apart.
    ''' </summary>
    Private Sub LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Language Development, Vocabulary And Memory Skills"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub ComprehensionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComprehensionToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Comprehension"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' Among these handlers, Numeracy appears only under KG 1, while KG 2 uses Mathematics instead.
    ''' </summary>
    Private Sub NumeracyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumeracyToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Numeracy"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub PhonicsphonologicalAwarenessToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhonicsphonologicalAwarenessToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Phonics/Phonological Awareness"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' What ends up in lblTeacherRemark is Farm Animals, not the menu item's Science And Nature
    ''' name, so the label and the menu read differently.
    ''' </summary>
    Private Sub ScienceAndNatureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScienceAndNatureToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Farm Animals"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' Day And Night, like Farm Animals and Numeracy, appears only under KG 1 in this file.
    ''' </summary>
    Private Sub DayAndNightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayAndNightToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Day And Night"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub WritingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WritingToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Writing"
        Stage = "KG 1"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The KG 2 group sets Stage to KG 2. It shares most remark texts with KG 1 and adds Concept Of
    ''' Print, Reading and Mathematics.
    ''' </summary>
    Private Sub SocialAndEmotionalDevelopmentToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SocialAndEmotionalDevelopmentToolStripMenuItem2.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Social And Emotional Development"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub ReadinessAndWorkHabitsToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadinessAndWorkHabitsToolStripMenuItem2.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Readiness And Work Habits"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The physical development item stores Gross Motor Skills, so its text matches the gross motor
    ''' entries of the two earlier stages.
    ''' </summary>
    Private Sub PhysicalDevelopmentToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhysicalDevelopmentToolStripMenuItem2.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Gross Motor Skills"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub FineMotorSkillsToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FineMotorSkillsToolStripMenuItem2.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Fine Motor Skills"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Language Development, Vocabulary And Memory Skills"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub ComprehensionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComprehensionToolStripMenuItem1.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Comprehension"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub ConceptOfPrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConceptOfPrintToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        ' Concept Of Print appears only under KG 2 among these handlers.
        lblTeacherRemark.Text = "Concept Of Print"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub PhonicsphonologicalAwarenessToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhonicsphonologicalAwarenessToolStripMenuItem1.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Phonics/Phonological Awareness"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub ReadingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadingToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Reading"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub MathematicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathematicsToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Mathematics"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub PerformsNumericalOperationsAccuratelyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Performs Numerical Operations Accurately"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub WritingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WritingToolStripMenuItem1.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Writing"
        Stage = "KG 2"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The Primary group: Reading and Writing reuse the KG 2 remark texts, and Stage Primary is
    ''' what keeps them apart.
    ''' </summary>
    Private Sub ReadingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadingToolStripMenuItem1.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Reading"
        Stage = "Primary"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    Private Sub WritingToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WritingToolStripMenuItem2.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Writing"
        Stage = "Primary"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The stored text adds And between the two skills, unlike the item name, and appears only
    ''' under Primary.
    ''' </summary>
    Private Sub SpeakingListeningSkillsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeakingListeningSkillsToolStripMenuItem.Click
        If Not General.SecurityProfile(LibrarySecurity.ManageUsers) Then MsgBox("You are not authorized to perform this task.", vbExclamation, "ElneTec") : Exit Sub
        lblTeacherRemark.Text = "Speaking And Listening Skills"
        Stage = "Primary"
        Call ListEditRecords.ManageRecords(New frmProgressReport)
        ListEditRecords = Nothing
    End Sub
End Class
