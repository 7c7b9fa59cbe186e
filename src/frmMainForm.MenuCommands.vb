Option Compare Text

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a new frmClasses on each click and hands it to the shared list-edit screen. No
    ''' SecurityProfile check comes first, so any user who can click the button reaches the class
    ''' editor.
    ''' </summary>
    Private Sub tsbAddClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddClass.Click
        ' ManageRecords gets a newly built editor form on every call, unlike the default instances
        ' used by the Show handlers.
        ListEditRecords.ManageRecords(New frmClasses)
        ' Assigning Nothing to a My.Forms entry disposes the default instance. The next reference
        ' to ListEditRecords then builds a fresh one, so nothing from this session carries into
        ' the next list-edit command.
        My.Forms.ListEditRecords = Nothing

    End Sub


    Private Sub tsbAddExpenses_Click(sender As System.Object, e As System.EventArgs) Handles tsbAddExpenses.Click
        ' Show is non-modal, so this handler returns at once and the main window stays usable
        ' while the expenses screen is open.
        Expenses.Show()
    End Sub


    Private Sub tsbAcademicYear_Click(sender As System.Object, e As System.EventArgs) Handles tsbAcademicYear.Click
        ' Show goes through the default instance, so a second click while the window is open
        ' reuses it instead of making another. Closing a window opened with Show disposes it, and
        ' the next reference builds a new one.
        frmAcademicYear.Show()
    End Sub


    Private Sub tsbSubject_Click(sender As System.Object, e As System.EventArgs) Handles tsbSubject.Click
        ' Subjects take the same list-edit path as classes: a new frmSubject per click, with no
        ' permission check before it.
        ListEditRecords.ManageRecords(New frmSubject)
        ' This runs once ManageRecords has returned, so within one click the editor session and
        ' this reset do not overlap.
        My.Forms.ListEditRecords = Nothing
    End Sub


    Private Sub mnuFeeStatus_Click(sender As System.Object, e As System.EventArgs) Handles mnuFeeStatus.Click
        ' The Fee Status command opens frmFullPayment. The menu and form names do not match, so
        ' this handler is the only link between them.
        frmFullPayment.Show()
    End Sub


    Private Sub mnuAbout_Click(sender As System.Object, e As System.EventArgs) Handles mnuAbout.Click
        ' AboutProgram opens non-modally and can stay open beside the main window.
        AboutProgram.Show()
    End Sub


    Private Sub mnuReceiveFeesOldStudents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceiveFeesOldStudents.Click
        ' Old-student fee receipts have their own screen, separate from frmReceiveMonthlyFees and
        ' frmFeedingFee, which are opened further down.
        frmReceiveFeeOldStudent.Show()
    End Sub

    Private Sub mnuBillNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillNote.Click
        ' The permission check comes before anything is created or shown. A denied user gets only
        ' the message, and ListEditRecords is never touched.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            ' MsgBox waits for the user to dismiss the message before Exit Sub runs.
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If

        ' This line is reached only when SecurityProfile did not return False for ManageUsers, and
        ' a new frmBillNote is built just for this session.
        ListEditRecords.ManageRecords(New frmBillNote)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub tsbClassReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClassReport.Click
        ' The class test report opens non-modally through its default instance.
        frmClassTestReport.Show()
    End Sub

    Private Sub mnuEditExpense_Click(sender As System.Object, e As System.EventArgs) Handles mnuEditExpense.Click

    End Sub
    Private Sub mnuActivationCode_Click(sender As System.Object, e As System.EventArgs) Handles mnuActivationCode.Click
        'KEY GENERATION
        ' frmGenerateKey is left out of the build: it needs key routines that are not written (README).
        'frmGenerateKey.ShowDialog()
    End Sub
    Private Sub mnuRegister_Click(sender As System.Object, e As System.EventArgs) Handles mnuRegister.Click
        ' frmRegisterKey is left out of the build with frmGenerateKey (README).
        'frmRegisterKey.ShowDialog()
    End Sub

    Private Sub tsbDailyCash_Click(sender As System.Object, e As System.EventArgs) Handles tsbDailyCash.Click
        ' The daily cash book opens without a permission check and without blocking the main
        ' window.
        frmDailyCashBook.Show()
    End Sub

    Private Sub mnuSuppliers_Click(sender As System.Object, e As System.EventArgs) Handles mnuSuppliers.Click
        ' The Suppliers command opens frmAddVendor. The menu text and the form name differ, so
        ' this handler is where the two meet.
        frmAddVendor.Show()
    End Sub

    Private Sub mnuItemCategory_Click(sender As System.Object, e As System.EventArgs) Handles mnuItemCategory.Click
        ' Item categories are edited on their own form, not through ListEditRecords like the class
        ' and subject lists.
        frmItemCategory.Show()
    End Sub

    Private Sub mnuIndustry_Click(sender As System.Object, e As System.EventArgs) Handles mnuIndustry.Click
        ' Industries, like item categories, open as an ordinary non-modal form rather than through
        ' the list-edit path.
        frmIndustry.Show()
    End Sub

    Private Sub mnuUOM_Click(sender As System.Object, e As System.EventArgs) Handles mnuUOM.Click
        ' ShowDialog blocks this handler until the unit dialog closes. A dialog closed that way is
        ' hidden rather than disposed, so the next click shows the same default instance with
        ' whatever state it kept.
        frmUnit.ShowDialog()
    End Sub

    Private Sub mnuReOpeningDate_Click(sender As System.Object, e As System.EventArgs) Handles mnuReOpening.Click
        ' This follows the same modal pattern as mnuUOM_Click. The handler is named
        ' mnuReOpeningDate_Click, but its Handles clause wires it to mnuReOpening.
        frmReOpeningDate.ShowDialog()
    End Sub

    Private Sub ReceiveItemsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub mnuNewSales_Click(sender As System.Object, e As System.EventArgs) Handles mnuNewSales.Click
        ' This and the Sales item open the same default instance of frmIssue modally, so both
        ' commands lead to one screen.
        frmIssue.ShowDialog()
    End Sub

    Private Sub SalesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SalesToolStripMenuItem.Click
        ' The first call is modal, so the main menu cannot be used again until frmIssue closes.
        ' These two Sales commands therefore cannot ask to show it while one of them has it up.
        frmIssue.ShowDialog()
    End Sub

    Private Sub mnuIssueItems_Click(sender As System.Object, e As System.EventArgs) Handles mnuIssueItems.Click
        ' Tag is set before Show so the value is already there when the form loads. Load fires
        ' only once per instance, so if frmShipping is already open, the new Tag is not seen
        ' through Load.
        frmShipping.Tag = "Issue"
        ' If the shipping window was closed since its last use, the reference to frmShipping above
        ' already built a fresh instance. In that case "Issue" is the only Tag that instance has
        ' carried.
        frmShipping.Show()
    End Sub

    Private Sub PurchaseOrderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        frmSalesReport.Show()
    End Sub


    Private Sub mnuReceivedItems_Click(sender As System.Object, e As System.EventArgs) Handles mnuReceivedItems.Click
        ' The received-items report opens non-modally; its issued-items counterpart is in the next
        ' handler.
        frmReceiveReport.Show()
    End Sub

    Private Sub mnuIssuedItems_Click(sender As System.Object, e As System.EventArgs) Handles mnuIssuedItems.Click
        ' Issued items get their own report form, frmIssueReport, separate from frmReceiveReport
        ' above.
        frmIssueReport.Show()
    End Sub

    Private Sub InventoryToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles InventoryToolStripMenuItem1.Click
        ' The Handles clause names InventoryToolStripMenuItem1, and that is how this menu entry
        ' reaches frmIssuedStockLeft.
        frmIssuedStockLeft.Show()
    End Sub

    Private Sub mnuPrintReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuPrintReport.Click
        ' SchoolName must be set before this runs, because ToUpper on Nothing throws
        ' NullReferenceException. Under Option Compare Text the = comparison already ignores case,
        ' so any casing of the stored name picks the first branch.
        If SchoolName.ToUpper = "QUAVIZO SCHOOL" Then
            ' One specific school name gets its own report-printing screen; every other name gets
            ' the general report selector.
            frmPrintReportSolvoLor.Show()
        Else
            ' Schools other than the one named above reach report printing only through this
            ' selector.
            frmSelectReportToPrint.Show()
        End If

    End Sub


    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click

    End Sub

    Private Sub mnuSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMS.Click
        ' SMS sending opens modally, so this handler waits until frmSMS closes. The SMS
        ' configuration screen below opens without blocking.
        frmSMS.ShowDialog()
    End Sub

    Private Sub mnuSMSConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSConfig.Click
        ' frmSMSConfig is shown non-modally and can be open alongside other screens, though not
        ' reachable while frmSMS is up modally.
        frmSMSConfig.Show()
    End Sub

    Private Sub mnuExpenseType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpenseType.Click
        ' Expense types are gated by the ManageHouse right, the same entry as income types. The other
        ' list-edit gates here use ManageUsers.
        If SecurityProfile(LibrarySecurity.ManageHouse) = False Then
            ' This uses the same refusal text and caption as the ManageUsers gates.
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            ' Exit Sub here stops a refused user before any frmExpenseType is built.
            Exit Sub
        End If

        ' A new frmExpenseType is built per click, and the reset on the next line runs after
        ' ManageRecords returns.
        ListEditRecords.ManageRecords(New frmExpenseType)
        My.Forms.ListEditRecords = Nothing

    End Sub


    Private Sub mnuDeleteBillFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteBillFee.Click
        ' This and mnuDeleteBill both open the same default instance of frmEmptyFeeBillDetails.
        frmEmptyFeeBillDetails.Show()
    End Sub

    Private Sub frmPastStudentReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frmPastStudentReport.Click
        ' The handler is named like a form, but its Handles clause binds it to a menu item called
        ' frmPastStudentReport. That item leads to frmFindPastStudentReport.
        frmFindPastStudentReport.Show()
    End Sub

    Private Sub mnuPrintClassList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintClassList.Click
        ' Class lists print from their own screen, which opens non-modally.
        frmPrintClassList.Show()
    End Sub

    Private Sub mnuCreditType_Click(sender As System.Object, e As System.EventArgs) Handles mnuCreditType.Click
        ' Credit types, like conduct, interest and remarks below, use the list-edit path with no
        ' SecurityProfile check first.
        ListEditRecords.ManageRecords(New frmCreditType)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuMessageStatus_Click(sender As System.Object, e As System.EventArgs) Handles mnuMessageStatus.Click
        ' Message Status and Credit Status both show the same default instance of frmOnlineSMS.
        frmOnlineSMS.Show()
    End Sub

    Private Sub mnuCreditStatus_Click(sender As System.Object, e As System.EventArgs) Handles mnuCreditStatus.Click
        ' Both commands share one instance, so a window left open from Message Status is the same
        ' window this command shows.
        frmOnlineSMS.Show()
    End Sub
    Private Sub mnuModifyStudentID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModifyStudentID.Click
        ' This and mnuAdjustStudentID both open the same default instance of frmChangeStudentID.
        frmChangeStudentID.Show()
    End Sub

    Private Sub mnuDeleteBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteBill.Click
        ' mnuDeleteBill and mnuDeleteBillFee lead to one form, so changing what either opens means
        ' editing both handlers.
        frmEmptyFeeBillDetails.Show()
    End Sub

    Private Sub mnuAdminTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdminTools.Click
        ' The Admin Tools command goes straight to frmFixTotalFee, with no permission check in
        ' this handler.
        frmFixTotalFee.Show()
    End Sub

    Private Sub mnuStudentPop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentPop.Click
        ' Student population opens as a non-modal window.
        frmStudentPopulation.Show()
    End Sub

    Private Sub mnuFeeSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeSummary.Click
        frmTotalFeeSummary.Show()
    End Sub

    Private Sub mnuExpectedBreakDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpectedBreakDown.Click
        frmFeeBreakDown.Show()
    End Sub

    Private Sub mnuBillIndividual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBillIndividual.Click
        ' Individual billing has its own screen, separate from the termly BillSetup and the
        ' monthly bill screens further down.
        frmBillIndividual.Show()
    End Sub

    Private Sub mnuProductDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProductDetails.Click
        frmProduct.Show()
    End Sub

    Private Sub mnuItemType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemType.Click
        frmItemType.Show()
    End Sub


    Private Sub tsbFindCA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFindCA.Click
        frmFindCA.Show()
    End Sub


    Private Sub mnuUpdateDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdateDatabase.Click
        ' ToolStripButton1 opens this same instance modally, and this menu cannot be used while
        ' that modal session runs. If this Show opened the window first, the button's Visible
        ' check sends it to Activate instead.
        frmUpdateDB.Show()
    End Sub


    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub mnuMoveCA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMoveCA.Click
        frmMoveCA.Show()
    End Sub

    Private Sub mnuAttendance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAttendance.Click
        ' Total attendance here is distinct from frmAttendance and frmIndividualAttendance, which
        ' are opened further down.
        frmTotalAttendance.Show()
    End Sub

    Private Sub mnuConduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConduct.Click
        ' Conduct records go through the list-edit path with no permission check. Medical
        ' information uses the same path but sits behind ManageUsers.
        ListEditRecords.ManageRecords(New frmConduct)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuSignature_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub mnuInterest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInterest.Click
        ' Interest entries follow the same ungated list-edit pattern as conduct.
        ListEditRecords.ManageRecords(New frmInterest)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuRemarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemarks.Click
        ' This command uses frmRemarks, not frmTeacherRemark. The subject-remark commands further
        ' down check ManageUsers and set a heading first; this one does neither.
        ListEditRecords.ManageRecords(New frmRemarks)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuAddModifyConduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddModifyConduct.Click
        ' Tag is set before Show so it is in place when frmStudentReport loads. The same one-time
        ' Load rule applies if the form is already open.
        frmStudentReport.Tag = "Add"
        ' Tag stays "Add" on this default instance until something changes it. While that instance
        ' lives, another command that opens frmStudentReport without setting Tag would still see
        ' "Add".
        frmStudentReport.Show()
    End Sub

    Private Sub mnuMedicalInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMedicalInfo.Click
        ' Medical information sits behind the ManageUsers right, like the fee, bill-note, week and
        ' teacher-remark lists.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If

        ' Medical information editing starts only after the ManageUsers check, with a new
        ' frmMedicalInfo per click.
        ListEditRecords.ManageRecords(New frmMedicalInfo)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub PromoteStudentsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPromoteStu.Click
        ' The handler is named PromoteStudentsToolStripMenuItem1_Click, but its Handles clause
        ' wires it to mnuPromoteStu.
        frmPromote.Show()
    End Sub

    Private Sub mnuPromoteCriteria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPromoteCriteria.Click
        ' Promotion criteria are set on a different screen from the promotion itself, and neither
        ' handler requires the other to run first.
        frmPromotionCriteria.Show()
    End Sub

    Private Sub mnuChangeClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeClass.Click
        frmChangeCAClass.Show()
    End Sub

    Private Sub mnuAdjustClassSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdjustClassSize.Click
        ' Adjust Class Size opens frmCalculateNoOnRoll, while the manual adjustment command below
        ' opens frmManuallyAdjustClassSize.
        frmCalculateNoOnRoll.Show()
    End Sub

    Private Sub mnuAdjustStudentID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdjustStudentID.Click
        ' This shares frmChangeStudentID with mnuModifyStudentID_Click, so both menu paths reach
        ' the same open window.
        frmChangeStudentID.Show()
    End Sub

    Private Sub stClassManually_Click(sender As System.Object, e As System.EventArgs) Handles stClassManually.Click
        frmManuallyAdjustClassSize.Show()
    End Sub

    Private Sub mnuIncomeExpenSummary_Click(sender As System.Object, e As System.EventArgs) Handles mnuIncomeExpenSummary.Click
        frmIncomeExpenditureSummary.Show()
    End Sub

    Private Sub mnuProductList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProductList.Click
        ' The product list and the current stock report, in the next handler, are two separate
        ' forms.
        frmProductList.Show()
    End Sub

    Private Sub mnuCurrentStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCurrentStock.Click
        frmCurrentStock.Show()
    End Sub

    Private Sub mnuTermly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTermly.Click
        ' mnuTermly opens BillSetup and mnuMonthly opens frmMonthlyBillSetup, so termly and
        ' monthly bill setup live on separate screens.
        BillSetup.Show()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' This is the same default instance that the Update Database menu opens with Show. If that
        ' window is already visible, it is brought forward instead, because a visible form cannot
        ' be made modal.
        If frmUpdateDB.Visible Then
            ' Activate gives focus to the window already opened from the menu path instead of
            ' opening a second copy.
            frmUpdateDB.Activate()
        Else
            ' ShowDialog blocks until the window closes. Closed from this modal call, the window
            ' is hidden rather than disposed, so a later Show from the menu reuses the same
            ' instance.
            frmUpdateDB.ShowDialog()
        End If

    End Sub

    Private Sub mnuStudentAttendance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentAttendance.Click
        ' Class-wide attendance and individual attendance, in the next handler, open separate
        ' forms.
        frmAttendance.Show()
    End Sub

    Private Sub mnuIndividualAttendance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIndividualAttendance.Click
        frmIndividualAttendance.Show()
    End Sub

    Private Sub mnuMonthlyBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonthlyBill.Click
        ' The monthly bill screen, its setup, fee receipt and payment history are four separate
        ' forms, each opened by its own handler here.
        frmMonthlyBill.Show()
    End Sub

    Private Sub mnuMonthly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonthly.Click
        frmMonthlyBillSetup.Show()
    End Sub

    Private Sub mnuReceiveMonthlyFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceiveMonthlyFee.Click
        frmReceiveMonthlyFees.Show()
    End Sub

    Private Sub mnuMonthlyPaymentHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonthlyPaymentHistory.Click
        frmMonthlyPaymentHistory.Show()
    End Sub

    Private Sub mnuSetFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetFont.Click
        ' Font settings open in a non-modal window.
        frmSetFont.Show()
    End Sub

    Private Sub mnuMonthlyStudentLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonthlyStudentLedger.Click
        frmStudentLedgerMonthlyPayment.Show()
    End Sub

    Private Sub mnuFeedingFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceiveFeedingFee.Click
        ' The handler is named mnuFeedingFee_Click, but it handles mnuReceiveFeedingFee.
        ' Feeding-fee setup is a separate command further down.
        frmFeedingFee.Show()
    End Sub

    Private Sub mnuReceiptDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceiptDescription.Click
        ' Receipt descriptions sit behind ManageUsers, the same right that gates fee names, weeks
        ' and residential areas.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If

        ' The editor is built only after the check passes, so a refused click creates no
        ' frmReceiptDescription.
        ListEditRecords.ManageRecords(New frmReceiptDescription)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuFeeNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeNames.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If

        ' Fee names use the gated list-edit pattern, and the reset below runs once ManageRecords
        ' returns.
        ListEditRecords.ManageRecords(New frmFeeName)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuFeedingFeeSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeedingFeeSetup.Click
        ' Feeding-fee setup and feeding-fee receipt are separate forms; this handler opens the
        ' setup.
        frmFeedingFeeSetup.Show()
    End Sub

    Private Sub mnuTermlyBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTermlyBill.Click
        ' Termly bill printing goes through a selector, frmSelectBillToPrint, while monthly bills
        ' print from frmPrintMonthlyBill in the next handler.
        frmSelectBillToPrint.Show()
    End Sub

    Private Sub mnuPrintMonthlyBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintMonthlyBill.Click
        frmPrintMonthlyBill.Show()
    End Sub

    Private Sub mnuWeeks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWeeks.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' Week records follow the gated list-edit pattern, and the editor is built right after End
        ' If with no step in between.
        ListEditRecords.ManageRecords(New frmWeeks)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub SMSToParentInArrearsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSArrears.Click
        ' The handler is named SMSToParentInArrearsToolStripMenuItem_Click but is wired to
        ' mnuSMSArrears. Unlike frmSMS, this arrears SMS screen opens non-modally.
        frmSendSMSFeeArrears.Show()
    End Sub

    Private Sub mnuChangeTermAcademic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeTermAcademic.Click
        frmChangeTermAcademicYearInCA.Show()
    End Sub

    Private Sub mnuNoClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNoClass.Click
        ' mnuNoClass opens frmModifyCAClass. The menu and form names do not match, so this handler
        ' is the link.
        frmModifyCAClass.Show()

    End Sub

    Private Sub mnuUpdateClassInCA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdateClassInCA.Click
        frmUpdateStudentClassCA.Show()
    End Sub

    Private Sub mnuScholarship_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScholarship.Click
        ' EditStudentInfo receives "Scholarship" through Tag before it is shown. The same one-time
        ' Load rule applies if the form is already open.
        EditStudentInfo.Tag = "Scholarship"
        ' "Scholarship" stays in EditStudentInfo.Tag while this default instance lives. Another
        ' command that opens EditStudentInfo without setting Tag would still see it.
        EditStudentInfo.Show()
    End Sub

    Private Sub mnuReportFeedingFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportFeedingFee.Click

    End Sub

    Private Sub mnuTransportFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTransportFee.Click
        ' Transport-fee setup and transport-fee receipt, in the next handler, are separate forms.
        frmTransportFeeSetup.Show()

    End Sub

    Private Sub mnuReceiveTransportFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReceiveTransportFee.Click
        frmTransportationFee.Show()
    End Sub

    Private Sub mnuResidentialArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResidentialArea.Click
        ' Residential areas are gated by ManageUsers, like fee names and weeks.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If

        ListEditRecords.ManageRecords(New frmResidentialArea)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuReportTransportFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReportTransportFee.Click

    End Sub

    Private Sub mnuStudentScholarship_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentScholarship.Click
        ' This report form is separate from EditStudentInfo, which mnuScholarship opens with its
        ' Tag set.
        frmReportStudentonScholarship.Show()
    End Sub

    Private Sub mnuOnlineHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOnlineHelp.Click

        ' The help address is a literal in this handler, so pointing the command elsewhere means
        ' editing this string.
        Dim strURL As String = "http://www.schoolhelpdesk.example/"
        ' Process.Start with a web address goes through the shell (UseShellExecute defaults to
        ' True on .NET Framework), so the user's default browser opens it. If no browser is
        ' registered, the call throws.
        OpenAddress(strURL)
    End Sub

    Private Sub mnuModifyOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuModifyOrder.Click

    End Sub

    Private Sub mnuAdjustStaffID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdjustStaffID.Click
        ' Staff IDs change on frmChangeStaffID, while student IDs have their own form, reached
        ' through two other commands.
        frmChangeStaffID.Show()
    End Sub

    Private Sub mnuComm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuComm.Click
        ' Each subject command below repeats the same three steps: check ManageUsers, set the
        ' heading, then open frmTeacherRemark.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            ' A refused user sees this message before anything else in the handler runs.
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' The heading is written before the remark screen opens, so while that screen runs, the
        ' label on this window names the subject picked. If the check above fails, the label keeps
        ' its previous value.
        lblTeacherRemark.Text = "Communication, Language and Literacy"
        ' Each subject command passes its own new frmTeacherRemark. The only thing that tells
        ' subjects apart on this side is the text just set on lblTeacherRemark.
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        ' Nothing here clears lblTeacherRemark after the reset, so it keeps naming the last
        ' subject picked until another subject command writes it.
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' mnuPSED and mnuPSHE, further down, have close names but set different headings: Personal,
    ''' Social and Emotional Development versus Personal, Social &amp; Health Education.
    ''' </summary>
    Private Sub mnuPSED_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPSED.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' Set before opening, as in mnuComm_Click. Only the heading text differs between the
        ' subject handlers.
        lblTeacherRemark.Text = "Personal, Social and Emotional Development"
        ' Only users with ManageUsers reach this line, and the heading above is already set when
        ' the new frmTeacherRemark is passed in.
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' This runs the same three steps as mnuComm_Click, with the Arts &amp; Creativity heading.
    ''' </summary>
    Private Sub mnuArtCreativity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArtCreativity.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Arts & Creativity"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' mnuMathDev and mnuMaths, further down, are separate commands with different headings,
    ''' Mathematical Development and Mathematics. Both lead to the same remark screen.
    ''' </summary>
    Private Sub mnuMathDev_Click(sender As System.Object, e As System.EventArgs) Handles mnuMathDev.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Mathematical Development"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The menu name is abbreviated, but the heading written below spells out the full subject.
    ''' </summary>
    Private Sub mnuKUW_Click(sender As System.Object, e As System.EventArgs) Handles mnuKUW.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Knowledge and Understanding of the World"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' To add another subject, copy this handler's shape: the ManageUsers gate, the heading, a new
    ''' frmTeacherRemark, then the reset.
    ''' </summary>
    Private Sub mnuEnglishLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnglishLanguage.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "English Language"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' Mathematics gets its own heading, distinct from Mathematical Development, so the two
    ''' commands produce different label text.
    ''' </summary>
    Private Sub mnuMaths_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMaths.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Mathematics"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' As in the other subject commands, these lines match the rest apart from the heading text.
    ''' </summary>
    Private Sub mnuScience_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScience.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Science"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuTechnology_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTechnology.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Technology"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' PSHE differs from PSED above only in the heading it writes.
    ''' </summary>
    Private Sub mnuPSHE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPSHE.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Personal, Social & Health Education"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuRME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRME.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Religious and Moral Education"
        ' The remark editor is created after the heading is set, so ManageRecords starts with the
        ' label already in place.
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing

    End Sub

    Private Sub mnuSocialStudies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSocialStudies.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Social Studies (History & Geography)"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuFrench_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFrench.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "French"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The menu item is mnuGhanaLanguage, while the heading written is Ghanaian Language.
    ''' </summary>
    Private Sub mnuGhanaLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGhanaLanguage.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Ghanaian Language"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub


    ''' <summary>
    ''' Social and Personal Development is a separate heading from Personal, Social and Emotional
    ''' Development, which mnuPSED sets.
    ''' </summary>
    Private Sub mnuSocialPersonalDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSocialPersonalDev.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Social and Personal Development"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuLearningDevelopment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLearningDevelopment.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Learning Development"
        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub mnuPhysicalEducationRecActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPhysicalEducationRecActivity.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' Same order as the other subject handlers: permission check, heading, then the remark
        ' screen.
        lblTeacherRemark.Text = "Physical Education and Recreational Activities"

        ListEditRecords.ManageRecords(New frmTeacherRemark)
        My.Forms.ListEditRecords = Nothing
    End Sub

    Private Sub DeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeToolStripMenuItem.Click

    End Sub

    Private Sub ClearToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        Dim sqlstr As String
        ' With no WHERE clause, the update sets image to null on every row of student. There is no
        ' confirmation before it runs.
        sqlstr = "Update student set image=null"
        ' ExecuteSQL receives the fixed statement text. Nothing in this handler checks how many
        ' rows changed, or whether any did.
        ExecuteSQL(sqlstr)
        ' The message appears once ExecuteSQL returns. Whether a failed update still reaches this
        ' line depends on how ExecuteSQL handles errors.
        MsgBox("done")


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Bill.Show()

    End Sub

    Private Sub ClearStudentBillAndFeesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearStudentBillAndFeesToolStripMenuItem.Click
        ' The Clear Student Bill and Fees command opens a form instead of running SQL directly,
        ' unlike the image-clearing command above.
        frmClearBillFees.Show()

    End Sub


    Private Sub mnuIncomeType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIncomeType.Click
        ' Income types share the ManageHouse right with expense types, so one permission covers both
        ' lists.
        If SecurityProfile(LibrarySecurity.ManageHouse) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If

        ' A new frmIncomeType is built per call. Setting the default ListEditRecords to Nothing
        ' afterwards disposes it, so the next list-edit command starts clean.
        ListEditRecords.ManageRecords(New frmIncomeType)
        My.Forms.ListEditRecords = Nothing

    End Sub

    Private Sub mnuOtherIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOtherIncome.Click
        ' Other income is recorded on frmEnterIncome, separate from the gated income-type list
        ' above.
        frmEnterIncome.Show()
    End Sub

End Class
