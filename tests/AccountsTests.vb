Imports elneTec
Imports elneTec.My

''' <summary>Accounts: expenses, other income, cash book, income and expenditure (J87-J95).</summary>
Public Class AccountsTests

    ''' <summary>
    ''' Shared by every test in the class, and set only after the update's success message is seen.
    ''' If the assertion before it fails, the flag stays False and the next test tries the update
    ''' again.
    ''' </summary>
    Private Shared updated As Boolean

    ''' <summary>Signed in, on a database System Setup > Update Database has brought up to date once.</summary>
    Friend Shared Sub Ready()
        ' Runs on every call, so each test is signed in even when the database update is skipped.
        SignedIn()
        If updated Then Return
        MyProject.Forms.frmMainForm.mnuUpdateDatabase.PerformClick()
        ' Yes is chosen before btnUpdate is clicked, because the update runs on that click.
        MyProject.Forms.frmUpdateDB.rdoYes.Checked = True
        MyProject.Forms.frmUpdateDB.btnUpdate.PerformClick()
        ' Throws when the message is missing, which leaves updated False.
        Assert.Contains("Database Updated", Messages)
        updated = True
    End Sub

    ''' <summary>
    ''' Adds an expense type through frmExpenseType and an expense category through frmEditExpense,
    ''' both inside the ListEditRecords list opened by the expense type menu.
    ''' </summary>
    <Fact>
    Public Sub J89_ExpenseTypeIsAddedAndRenamed()
        Run(Sub()
                Ready()
                ' These handlers are passed before mnuExpenseType is clicked below, and the steps
                ' inside them act on the forms that menu opens.
                OnForm(Of ListEditRecords)(Sub(f)
                                               OnForm(Of frmExpenseType)(Sub(t)
                                                                             ' The counter is set and saved once before a name is
                                                                             ' typed, and then saved again with the name.
                                                                             t.NumericUpDown1.Value = 1
                                                                             t.stbSave.PerformClick()
                                                                             ' OfType searches only the form's direct child
                                                                             ' controls, so this is the first TextBox placed
                                                                             ' straight on the form.
                                                                             t.Controls.OfType(Of TextBox)().First().Text = "Stationery J89"
                                                                             t.stbSave.PerformClick()
                                                                         End Sub)
                                               f.ActAdd.PerformClick()
                                               OnForm(Of frmEditExpense)(Sub(d)
                                                                             d.txtName.Text = "Paper J89"
                                                                             d.btnSave.PerformClick()
                                                                         End Sub)
                                               ' Edit and then Close are clicked after the add
                                               ' dialog has saved its record.
                                               f.ActEdit.PerformClick()
                                               f.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuExpenseType.PerformClick()
                Assert.Contains("Please supply ExpenseType", Messages)
                ' Exactly one ExpenseType row must carry the name typed into frmEditExpense.
                Assert.Equal(1, Query("SELECT ID FROM ExpenseType WHERE CategoryName='Paper J89'").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J87_ExpenseIsSavedAndItsVoucherShown()
        Run(Sub()
                Ready()
                ' The category is inserted directly so that the combo box has an exact entry to
                ' find.
                Query("INSERT INTO ExpenseType (CategoryName) VALUES ('Fuel J87')")
                MyProject.Forms.frmMainForm.mnuExpenditureAdd.PerformClick()
                Dim f As Expenses = MyProject.Forms.Expenses
                f.txtExpenses.Text = "Diesel for the bus"
                ' FindStringExact returns -1 when the text is absent, which would leave the combo
                ' box with no selection.
                f.cboExpenseCategory.SelectedIndex = f.cboExpenseCategory.FindStringExact("Fuel J87")
                f.txtAmount.Text = "150"
                f.chkCash.Checked = True
                f.txtAuthorizedBy.Text = "Head"
                ' The first OK has Received By empty, so the message asserted next must appear and
                ' the expense is not yet the one queried below.
                f.btnOK.PerformClick()
                Assert.Contains("Please enter Received By", Messages)
                f.txtReceivedBy.Text = "Driver J87"
                f.btnOK.PerformClick()
                ' The voucher label, read after the second OK, is the RefNo the saved row is
                ' looked up by.
                Dim voucher As String = f.lblVoucherNumber.Text
                Assert.Equal(150D, CDec(Query("SELECT amount FROM expenses WHERE RefNo=@p0 AND ReceivedBy='Driver J87'", voucher).Rows(0)(0)))
                ' Paid all in cash, so the whole amount is the cash part.
                Assert.Equal(150D, CDec(Query("SELECT CashAmount FROM expenses WHERE RefNo=@p0", voucher).Rows(0)(0)))
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                ' The viewer must be showing the voucher report embedded in the elneTec assembly.
                Assert.Equal("elneTec.ReportVoucher.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                ' The report's first data source holds a DataTable whose first row is the expense
                ' just saved.
                Dim rows As DataTable = CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable)
                Assert.Equal("Diesel for the bus", rows.Rows(0)("expensename"))
                viewer.Close()
                ' The voucher search dialog handler is passed before cboSearch changes, and index
                ' 0 brings that dialog up.
                OnForm(Of frmExpenseSearchVoucher)(Sub(d)
                                                       d.txtVoucher.Text = voucher
                                                       d.btnSearch.PerformClick()
                                                   End Sub)
                f.cboSearch.SelectedIndex = 0
                ' The grid's new-row placeholder is not counted, so exactly one real row must
                ' match the voucher.
                Assert.Equal(1, f.dgvExpenses.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                OnForm(Of frmExpenseSearchDate)(Sub(d)
                                                    ' A start date of yesterday puts today's expense
                                                    ' inside the range, and the end date is left as the
                                                    ' picker has it.
                                                    d.dtpStartDate.Value = Today.AddDays(-1)
                                                    Click(d.btnDateSearch)
                                                End Sub)
                f.cboSearch.SelectedIndex = 1
                ' Column 2 holds the expense description, and Contains passes when any row
                ' matches, so other expenses in the range do no harm.
                Assert.Contains(f.dgvExpenses.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(2).Value) = "Diesel for the bus")
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J88_ExpensesOfAPeriodArePrinted()
        Run(Sub()
                Ready()
                Query("INSERT INTO ExpenseType (CategoryName) VALUES ('Repairs J88')")
                ' Expenses store their category as the ExpenseType ID, so the new ID is read back
                ' for the insert.
                Dim id As Integer = CInt(Query("SELECT ID FROM ExpenseType WHERE CategoryName='Repairs J88'").Rows(0)(0))
                Query("INSERT INTO expenses (expensename,amount,dateofexpense,expensecategory,RefNo) VALUES ('Roof J88',75,@p0,@p1,'88')", Today, id)
                MyProject.Forms.frmMainForm.mnuViewExpenditure.PerformClick()
                Dim f As frmExpenditureReport = MyProject.Forms.frmExpenditureReport
                ' Starting yesterday brings today's inserted expense into the period.
                f.dtpStartDate.Value = Today.AddDays(-1)
                f.cboExpenseCategory.SelectedIndex = f.cboExpenseCategory.FindStringExact("Repairs J88")
                f.btnView.PerformClick()
                ' With the category filter on Repairs J88, only the one inserted expense is
                ' expected.
                Assert.Equal(1, CType(f.dgvExpenses.DataSource, DataTable).Rows.Count)
                f.btnPrint.PerformClick()
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportExpenditure.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Dim rows As DataTable = CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable)
                ' The first report row's Narration carries the expensename inserted above.
                Assert.Equal("Roof J88", rows.Rows(0)("Narration"))
                viewer.Close()
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' Adds an income type and deletes the first one, which shares its ID with the signed-in user.
    ''' </summary>
    <Fact>
    Public Sub J91_IncomeTypeIsAdded()
        Run(Sub()
                Ready()
                ' The first income type has the ID of the signed-in administrator.
                Dim id As Integer = General.LoggedInUserID
                ' The row is inserted only when missing, so a row with this ID exists before the
                ' list opens.
                If Query("SELECT ID FROM tblIncomeType WHERE ID=@p0", id).Rows.Count = 0 Then Query("INSERT INTO tblIncomeType (ID, CategoryName) VALUES (@p0, 'Gifts J91')", id)
                ' The current name is read because the list is searched by name, not ID.
                Dim first As String = CStr(Query("SELECT CategoryName FROM tblIncomeType WHERE ID=@p0", id).Rows(0)(0))
                Dim listed As Integer
                OnForm(Of ListEditRecords)(Sub(f)
                                               OnForm(Of frmIncomeType)(Sub(t)
                                                                            t.NumericUpDown1.Value = 1
                                                                            t.stbSave.PerformClick()
                                                                            t.Controls.OfType(Of TextBox)().First().Text = "Donations J91"
                                                                            t.stbSave.PerformClick()
                                                                        End Sub)
                                               f.ActAdd.PerformClick()
                                               ' After Add, the list's text shows the record just
                                               ' added by the type dialog.
                                               Assert.Equal("Donations J91", f.RecordsList.Text)
                                               f.RecordsList.SelectedIndex = f.RecordsList.FindStringExact(first)
                                               ' The Yes answer is given before ActDelete is
                                               ' clicked, and the rows gone from list and table are
                                               ' checked afterwards.
                                               Answer(DialogResult.Yes)
                                               Click(f.ActDelete)
                                               ' Taken inside the handler, before Close; -1 means
                                               ' the deleted name is no longer listed.
                                               listed = f.RecordsList.FindStringExact(first)
                                               f.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuIncomeType.PerformClick()
                Assert.Contains("Please supply tblIncomeType", Messages)
                Assert.Equal(1, Query("SELECT ID FROM tblIncomeType WHERE CategoryName='Donations J91'").Rows.Count)
                Assert.Equal(-1, listed)
                ' The delete must also remove the row from tblIncomeType.
                Assert.Empty(Query("SELECT ID FROM tblIncomeType WHERE ID=@p0", id).Rows)
            End Sub)
    End Sub

    <Fact>
    Public Sub J90_OtherIncomeIsRecorded()
        Run(Sub()
                Ready()
                Query("INSERT INTO tblIncomeType (CategoryName) VALUES ('Rent J90')")
                MyProject.Forms.frmMainForm.mnuOtherIncome.PerformClick()
                Dim f As frmEnterIncome = MyProject.Forms.frmEnterIncome
                ' A year is chosen but no term, so the first save must fail with the term message,
                ' matched exactly as the form words it.
                f.cboAcademicYear.SelectedIndex = 0
                f.btnSave.PerformClick()
                Assert.Contains("Please selected term", Messages)
                f.cboterm.SelectedIndex = 0
                f.cboIncomeCategory.SelectedIndex = f.cboIncomeCategory.FindStringExact("Rent J90")
                f.txtAmount.Text = "90"
                f.rtbNarration.Text = "Hall rent J90"
                f.btnSave.PerformClick()
                Assert.Contains("Amount successfully saved", Messages)
                ' The amount typed is stored in FeeAmt of the row found by its narration.
                Assert.Equal(90D, CDec(Query("SELECT FeeAmt FROM tblOtherIncome WHERE Narration='Hall rent J90'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J92_DailyCashBookListsTheIncomeOfThePeriodAndPrintsIt()
        Run(Sub()
                Ready()
                ' A feeding fee dated today, so it falls inside a range starting yesterday.
                Query("INSERT INTO tblFeedingFeePaid (FeeAmt,StudentName,PaidDate,Narration) VALUES (92,'Pupil J92',@p0,'Feeding J92')", Today)
                MyProject.Forms.frmMainForm.mnuDailyCashBook.PerformClick()
                Dim f As frmDailyCashBook = MyProject.Forms.frmDailyCashBook
                f.dtpStartDate.Value = Today.AddDays(-1)
                f.btnSearch.PerformClick()
                f.btnPrint.PerformClick()
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportDailyCashBook.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Dim rows As DataTable = CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable)
                ' The fee only has to be among the report rows, since other income in the period
                ' may also be listed.
                Assert.Contains(rows.Rows.Cast(Of DataRow), Function(r) r("StudentName").ToString = "Pupil J92")
                viewer.Close()
                f.Close()
            End Sub)
    End Sub

    ''' <summary>Feeding fees are taken in cash, so the cheque-only cash book leaves them out of its rows and its cash total.</summary>
    <Fact>
    Public Sub J92_ChequeOnlyCashBookLeavesOutFeesTakenInCash()
        Run(Sub()
                Ready()
                ' A fixed date in 2002 keeps rows dated today by other tests out of the March 2002
                ' range searched here.
                Query("INSERT INTO tblFeedingFeePaid (FeeAmt,StudentName,PaidDate,Narration) VALUES (92,'Pupil J92C',@p0,'Feeding J92C')", New Date(2002, 3, 10))
                MyProject.Forms.frmMainForm.mnuDailyCashBook.PerformClick()
                Dim f As frmDailyCashBook = MyProject.Forms.frmDailyCashBook
                f.dtpStartDate.Value = New Date(2002, 3, 1)
                f.dtpEndDate.Value = New Date(2002, 3, 31)
                ' Each pair holds the category to pick and how many grid rows should show the
                ' pupil: once for Cash Only and none for Cheque Only.
                For Each c In {Tuple.Create("Cash Only", 1), Tuple.Create("Cheque Only", 0)}
                    Pick(f.cboCategory, c.Item1)
                    Click(f.btnSearch)
                    ' Column 4 holds the student name.
                    Assert.Equal(c.Item2, f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(4).Value) = "Pupil J92C"))
                Next
                ' The loop ends on Cheque Only, so the total shown is for that category and must
                ' be zero.
                Assert.Equal("Total Cash Amount: GHC: 0", f.btnTotalCash.Text)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J93_J94_IncomeAndExpenditureAndItsSummaryArePrinted()
        Run(Sub()
                Ready()
                ' An income row dated today keeps both reports from coming up empty.
                Query("INSERT INTO tblOtherIncome (FeeAmt,PaidDate,Narration) VALUES (93,@p0,'Gift J93')", Today)
                MyProject.Forms.frmMainForm.mnuIncomeExpenditure.PerformClick()
                Dim f As frmIncomeExpenditure = MyProject.Forms.frmIncomeExpenditure
                ' A start date of tomorrow is later than the end picker's date, so the search must
                ' be refused.
                f.dtpStartDate.Value = Today.AddDays(1)
                Click(f.btnSearch)
                Assert.Contains("Start Date for search cannot be greater than end date", Messages)
                f.dtpStartDate.Value = Today.AddDays(-1)
                f.btnSearch.PerformClick()
                f.btnPrint.PerformClick()
                Dim viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportIncomeExpenditure.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Assert.NotEmpty(CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows)
                viewer.Close()
                ' The summary form is opened from the income and expenditure form rather than from
                ' the menu.
                f.btnSummary.PerformClick()
                Dim s As frmIncomeExpenditureSummary = MyProject.Forms.frmIncomeExpenditureSummary
                s.dtpStartDate.Value = Today.AddDays(1)
                ' Clears the date message already raised by the first form, so only the summary's
                ' own check can satisfy the next assertion.
                Messages.Clear()
                Click(s.btnSearch)
                Assert.Contains("Start Date for search cannot be greater than end date", Messages)
                s.dtpStartDate.Value = Today.AddDays(-1)
                s.btnSearch.PerformClick()
                s.btnPrint.PerformClick()
                viewer = MyProject.Forms.ReportBuiltinViewer
                Assert.Equal("elneTec.ReportIncomeExpenditureSummary.rdlc", viewer.ReportContent.LocalReport.ReportEmbeddedResource)
                Assert.NotEmpty(CType(viewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows)
                viewer.Close()
                s.Close()
                f.Close()
                ' Opened from the menu, both pickers on today: a one-day range is searched.
                CType(MyProject.Forms.frmMainForm.mnuIncomeExpenSummary.OwnerItem, ToolStripMenuItem).ShowDropDown()
                Click(MyProject.Forms.frmMainForm.mnuIncomeExpenSummary)
                Messages.Clear()
                Click(MyProject.Forms.frmIncomeExpenditureSummary.btnSearch)
                ' No message means a range with start and end both today is accepted.
                Assert.Empty(Messages)
                MyProject.Forms.frmIncomeExpenditureSummary.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J95_GeneralLedgerShowsAnAccountsEntriesAndBalance()
        Run(Sub()
                Ready()
                ' The ledger never lists account ID 1, which a fresh database gives the first account.
                Query("INSERT INTO tblAccounts (AccountName,Abbrev,Type) VALUES ('Bank J95','BJ95','A')")
                Query("INSERT INTO tblAccounts (AccountName,Abbrev,Type,Description) VALUES ('Cash J95','CJ95','A','Cash at hand')")
                ' Ordered by Abbrev, so row 0 is BJ95 and row 1 is CJ95.
                Dim id As DataTable = Query("SELECT ID FROM tblAccounts WHERE Abbrev IN ('BJ95','CJ95') ORDER BY Abbrev")
                ' One entry on CJ95 against itself, with Dr 500 and Cr 200.
                Query("INSERT INTO tblEntry (TransID,TransactionDate,AccountType,OtherAC,Description,Dr_Amount,Cr_Amount) VALUES ('T95',@p0,@p1,@p1,'Float J95',500,200)", Today, id.Rows(1)(0))
                MyProject.Forms.frmMainForm.tsbGeneralLedger.PerformClick()
                Dim f As frmAccountDetails = MyProject.Forms.frmAccountDetails
                f.cboAccount.SelectedIndex = f.cboAccount.FindStringExact("CJ95 - Cash J95")
                ' Cell 2 shows the entry's description and cell 5 the account name.
                Assert.Equal("Float J95", f.dgvAccounts.Rows(0).Cells(2).Value)
                Assert.Equal("Cash J95", f.dgvAccounts.Rows(0).Cells(5).Value)
                ' The balance is Dr minus Cr: 500 − 200 = 300, shown with two decimals and marked
                ' Dr.
                Assert.Equal("300.00 Dr", f.lblBalanceText.Text)
                ' The stored type code A is shown as A - Asset.
                Assert.Equal("A - Asset", f.lblTypeText.Text)
                ' An account with no entries yet shows a zero balance.
                f.cboAccount.SelectedIndex = f.cboAccount.FindStringExact("BJ95 - Bank J95")
                ' Bank J95 has no entries, so its balance is shown as 0 Cr without decimals.
                Assert.Equal("0 Cr", f.lblBalanceText.Text)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J95_CreditBalanceShowsAsCreditWithoutASign()
        Run(Sub()
                Ready()
                ' Account ID 1 is never listed, so a first account is added ahead of the one shown.
                Query("INSERT INTO tblAccounts (AccountName,Abbrev,Type) VALUES ('Bank J95C','BJ95C','A')")
                Query("INSERT INTO tblAccounts (AccountName,Abbrev,Type) VALUES ('Fees J95C','FJ95C','I')")
                Dim id As Object = Query("SELECT ID FROM tblAccounts WHERE Abbrev='FJ95C'").Rows(0)(0)
                ' Dr 100 and Cr 600 give 100 − 600 = −500 for the income account.
                Query("INSERT INTO tblEntry (TransID,TransactionDate,AccountType,OtherAC,Description,Dr_Amount,Cr_Amount) VALUES ('T95C',@p0,@p1,@p1,'Fees J95C',100,600)", Today, id)
                MyProject.Forms.frmMainForm.tsbGeneralLedger.PerformClick()
                Dim f As frmAccountDetails = MyProject.Forms.frmAccountDetails
                Pick(f.cboAccount, "FJ95C - Fees J95C")
                ' The negative balance is shown as its size with Cr and no minus sign.
                Assert.Equal("500.00 Cr", f.lblBalanceText.Text)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J95_DuplicatedEntryIsSavedBesideTheOriginal()
        Run(Sub()
                Ready()
                Query("INSERT INTO tblAccounts (AccountName,Abbrev,Type) VALUES ('Bank J95D','BJ95D','A')")
                Query("INSERT INTO tblAccounts (AccountName,Abbrev,Type) VALUES ('Cash J95D','CJ95D','A')")
                ' Ordered by Abbrev, so row 0 is BJ95D and row 1 is CJ95D.
                Dim id As DataTable = Query("SELECT ID FROM tblAccounts WHERE Abbrev IN ('BJ95D','CJ95D') ORDER BY Abbrev")
                ' This line and the next form a balanced pair under TransID T95D: Dr 100 on Cash
                ' against Bank, then Cr 100 on Bank against Cash.
                Query("INSERT INTO tblEntry (TransID,TransactionDate,AccountType,OtherAC,Description,Dr_Amount,Cr_Amount) VALUES ('T95D',@p0,@p1,@p2,'Float J95D',100,0)", Today, id.Rows(1)(0), id.Rows(0)(0))
                Query("INSERT INTO tblEntry (TransID,TransactionDate,AccountType,OtherAC,Description,Dr_Amount,Cr_Amount) VALUES ('T95D',@p0,@p2,@p1,'Float J95D',0,100)", Today, id.Rows(1)(0), id.Rows(0)(0))
                MyProject.Forms.frmMainForm.tsbGeneralLedger.PerformClick()
                Dim f As frmAccountDetails = MyProject.Forms.frmAccountDetails
                Pick(f.cboAccount, "CJ95D - Cash J95D")
                ' The current cell is set to the first row's description before the double-click
                ' event is raised on that same cell.
                f.dgvAccounts.CurrentCell = f.dgvAccounts.Rows(0).Cells(2)
                ClickOn(f.dgvAccounts, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, 0))
                Dim entry As frmEntry = MyProject.Forms.frmEntry
                ' Duplicate is clicked before Save, so the copy is what gets saved.
                Click(entry.tsbEntryDuplicate)
                Click(entry.tsbEntrySave)
                Assert.Contains("Entries saved", Messages)
                ' T95D still has only its two rows, so the copy was saved under another TransID.
                Assert.Equal(2, Query("SELECT TransID FROM tblEntry WHERE TransID='T95D'").Rows.Count)
                ' Four rows share the description, meaning both sides of the pair were copied.
                Assert.Equal(4, Query("SELECT TransID FROM tblEntry WHERE Description='Float J95D'").Rows.Count)
                entry.Close()
                f.Close()
            End Sub)
    End Sub

End Class
