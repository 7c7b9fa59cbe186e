Imports elneTec
Imports elneTec.My

''' <summary>Billing, fees and receipts (J58-J86).</summary>
Public Class BillingTests

    ''' <summary>
    ''' Billing, fees, receipts, ledgers and payment corrections are driven through their screens as
    ''' a user would, and each test checks the rows left in tblStudentBill, Totalbill, feesPaid and
    ''' related tables, the messages shown and the reports loaded into the shared viewer. Lazily
    ''' built fixtures give every test the data it needs in any order. Ready makes the database
    ''' objects and BILL001's class. ApplyTuition and ApplyMonthlyFee apply the term and monthly
    ''' fees to that class. SecondStudent and Paid give BIL002 bills and payments. TermBillOf gives
    ''' each edit test a pupil of its own. The shared fields record which fixtures already ran in
    ''' this process.
    ''' </summary>
    Private Shared student As String
    ''' <summary>
    ''' Set once ApplyTuition starts, so the tuition fee is set up and applied at most once per run.
    ''' </summary>
    Private Shared applied As Boolean

    ''' <summary>Signed in, the database updated as System Setup > Update Database does, and a class with one student of this file's own.</summary>
    Friend Shared Sub Ready()
        ' SignedIn runs on every call. The rest runs only once, guarded by student.
        SignedIn()
        If student IsNot Nothing Then Return
        ' OBJECT_ID returns NULL when vwTotalStudentBill is missing. Update Database is then run
        ' with the backup confirmed, because the billing screens read that view.
        If Query("SELECT OBJECT_ID('vwTotalStudentBill') AS v").Rows(0)(0) Is DBNull.Value Then
            MyProject.Forms.frmUpdateDB.Show()
            MyProject.Forms.frmUpdateDB.rdoYes.Checked = True
            MyProject.Forms.frmUpdateDB.btnUpdate.PerformClick()
        End If
        ' The nationality is added only if missing, and the student below takes the highest
        ' matching ID.
        If Query("SELECT id FROM tblNationality WHERE Nationality='Ghanaian'").Rows.Count = 0 Then Query("INSERT INTO tblNationality (Nationality) VALUES ('Ghanaian')")
        ' A class and a house for this file. The highest IDs with these names are picked below, so
        ' repeats from earlier runs are tolerated.
        Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES ('BILLING 1', 'Yes'); INSERT INTO HOUSE (housename) VALUES ('BILLING HOUSE')")
        student = "BIL001"
        ' BIL001 takes its nationality, class and house by subquery and carries an SMS phone
        ' number. Its ID is kept in student for all tests.
        Query("INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType, PhoneSMS) SELECT @p0, 'Ama', 'Billing', 1, " &
              "(SELECT MAX(id) FROM tblNationality WHERE Nationality='Ghanaian'), (SELECT MAX(ClassID) FROM CLASS WHERE ClassName='BILLING 1'), (SELECT MAX(id) FROM HOUSE WHERE housename='BILLING HOUSE'), 1, '0244000001'", student)
    End Sub

    ''' <summary>J58's steps: a tuition fee for the first term of this file's class, applied to all students.</summary>
    Friend Shared Sub ApplyTuition()
        Ready()
        ' The flag is set before the form is driven, so a failing step is not retried by later
        ' tests.
        If applied Then Return
        applied = True
        MyProject.Forms.frmMainForm.tsbFeeSetup.PerformClick()
        Dim f As BillSetup = MyProject.Forms.BillSetup
        ' A 500 tuition fee with code 1, for the first term and only the BILLING 1 class.
        f.rtbFeeName.Text = "TUITION"
        f.rtbAmount.Text = "500"
        f.rtbFeeCode.Text = "1"
        f.cboFeeType.SelectedIndex = 0
        f.cboShow.Text = "Yes"
        f.chk1stTerm.Checked = True
        ' The class is found by its text in the checked list.
        f.lsbClass.SetItemChecked(f.lsbClass.Items.Cast(Of Object).ToList.FindIndex(Function(i) i.ToString = "BILLING 1"), True)
        f.stbSave.PerformClick()
        ' The saved fee is searched by the current academic year and first term, and must be
        ' listed before it is applied.
        Pick(f.cboFindAcademicYear, CurrentAcademicYear)
        f.rdoFirst.Checked = True
        Assert.True(Shown(f.BillSetupDataGridView, "TUITION"))
        ' Yes answers the confirmation that applying the fee asks.
        Answer(DialogResult.Yes)
        Click(f.tsbApplyBill)
        Assert.Contains("Fee successfully applied to all student", Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub J58_TermFeeIsSetUpAndAppliedToAllStudents()
        Run(Sub()
                ApplyTuition()
                ' The first slot of the first-term bill carries the fee name and its 500.
                Dim bill = Query("SELECT ColName1, Col1 FROM tblStudentBill WHERE StudentID=@p0 AND Term='FIRST TERM'", student)
                Assert.Equal("TUITION", bill.Rows(0)("ColName1"))
                Assert.Equal(500D, CDec(bill.Rows(0)("Col1")))
                ' At least 500, because the total due may already hold other bills of this
                ' student.
                Assert.True(CDec(Query("SELECT feedue FROM Totalbill WHERE studentid=@p0", student).Rows(0)(0)) >= 500D)
            End Sub)
    End Sub

    <Fact>
    Public Sub J58_FeesAreClonedWhileAFeeIsSelected()
        Run(Sub()
                ApplyTuition()
                ' A target year for the clone that no other test uses.
                Query("INSERT INTO tblAcademicYear (AcademicYear) VALUES ('2058/2059')")
                MyProject.Forms.frmMainForm.tsbFeeSetup.PerformClick()
                Dim f As BillSetup = MyProject.Forms.BillSetup
                Pick(f.cboFindAcademicYear, CurrentAcademicYear)
                f.rdoFirst.Checked = True
                ' The TUITION row's fee-name cell in the grid for the current year's first term.
                Dim tuition = f.BillSetupDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("fee_name").Value) = "TUITION").Cells("fee_name")
                f.BillSetupDataGridView.CurrentCell = tuition
                ' The grid's protected OnCellClick is raised through ClickOn with the cell's
                ' indexes, as a click would raise it. That selects the fee and fills lblFeeID.
                ClickOn(f.BillSetupDataGridView, "OnCellClick", New DataGridViewCellEventArgs(tuition.ColumnIndex, tuition.RowIndex))
                ' A fee ID must be shown, since cloning works on the selected fee.
                Assert.NotEqual("", f.lblFeeID.Text)
                ' The clone dialog's answer is registered before Clone opens it: third term of
                ' 2058/2059.
                OnForm(Of frmCloneFee)(Sub(c)
                                           Pick(c.cboTerm, "THIRD TERM")
                                           Pick(c.cboToAcademicYrs, "2058/2059")
                                           c.btnClone.PerformClick()
                                       End Sub)
                Click(f.tsbClone)
                Assert.Contains("Bill successfully clone", Messages)
                ' The copy keeps the 500 and is flagged for term 3.
                Dim copy = Query("SELECT amount, term3 FROM otherfees WHERE fee_name='TUITION' AND AcademicYear='2058/2059'")
                Assert.Equal(500D, CDec(copy.Rows(0)("amount")))
                Assert.True(CBool(copy.Rows(0)("term3")))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J61_StudentsTermBillIsShownAndPrinted()
        Run(Sub()
                Ready()
                ' BIL061 with TUITION 500 in slot 1 and a total due of 500.
                Dim f As Bill = TermBillOf("BIL061", ", ColName1, Col1", ", 'TUITION', 500", 500)
                Dim tuition = f.dgvFees.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colFeeName").Value) = "TUITION")
                ' Registered before the edit click: the edit dialog sets the fee to 450.
                OnForm(Of frmAddToStudentBill)(Sub(a)
                                                   a.cboScholarship.SelectedIndex = 0
                                                   a.txtAmount.Text = "450"
                                                   Click(a.tsbSave)
                                               End Sub)
                ' Column 8 is the row's edit link. Its content click is raised on the grid with
                ' the same indexes.
                f.dgvFees.CurrentCell = tuition.Cells(8)
                ClickOn(f.dgvFees, "OnCellContentClick", New DataGridViewCellEventArgs(8, tuition.Index))
                ' The edit replaces the fee: 500 becomes 450 in slot 1.
                Assert.Equal(450D, CDec(Query("SELECT Col1 FROM tblStudentBill WHERE StudentID='BIL061'").Rows(0)(0)))
                ' The total due follows the edit: 500 - 500 + 450 = 450.
                Assert.Equal(450D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid='BIL061'").Rows(0)(0)))
                ' Add to bill, then the dialog is closed without saving: the total stays.
                OnForm(Of frmAddToStudentBill)(Sub(a) a.Close())
                tuition = f.dgvFees.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colFeeName").Value) = "TUITION")
                ' Column 7 is the add link. Its dialog is closed by the handler above without
                ' saving.
                f.dgvFees.CurrentCell = tuition.Cells(7)
                ClickOn(f.dgvFees, "OnCellContentClick", New DataGridViewCellEventArgs(7, tuition.Index))
                Assert.Equal(450D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid='BIL061'").Rows(0)(0)))
                ' The bill is printed into the shared viewer.
                f.tsbPrint.PerformClick()
                Dim report = MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport
                Assert.Equal("elneTec.ReportBill.rdlc", report.ReportEmbeddedResource)
                ' The printed rows list TUITION under Details.
                Assert.Contains(CType(report.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow), Function(r) CStr(r("Details")) = "TUITION")
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J61_AFeeAddedToAFullBillLeavesTheTotal()
        Run(Sub()
                Ready()
                ' Thirty slot pairs: ", ColName1, Col1, ColName2, Col2" and so on up to Col30.
                Dim slots = String.Join("", Enumerable.Range(1, 30).Select(Function(i) ", ColName" & i & ", Col" & i))
                ' Thirty fees of 10 each, "FEE 1" to "FEE 30", so the total due is 30 × 10 = 300.
                Dim fees = String.Join("", Enumerable.Range(1, 30).Select(Function(i) ", 'FEE " & i & "', 10"))
                Dim f As Bill = TermBillOf("BIL061F", slots, fees, 300)
                OnForm(Of frmAddToStudentBill)(Sub(a)
                                                   a.cboScholarship.SelectedIndex = 0
                                                   a.txtFeeName.Text = "LATE FEE"
                                                   a.txtAmount.Text = "50"
                                                   Click(a.tsbSave)
                                               End Sub)
                ' The add link of the first row asks for one more fee on a bill whose slots are
                ' all used.
                f.dgvFees.CurrentCell = f.dgvFees.Rows(0).Cells(7)
                ClickOn(f.dgvFees, "OnCellContentClick", New DataGridViewCellEventArgs(7, 0))
                ' The full bill refuses the fee with this warning.
                Assert.Contains(Messages, Function(m) m.StartsWith("You have exhausted the number of items"))
                ' The refused fee leaves the total at 300.
                Assert.Equal(300D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid='BIL061F'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J61_EnterInTheAmountBoxChecksTheFeeAsSaveDoes()
        Run(Sub()
                Ready()
                Dim f As Bill = TermBillOf("BIL061E", ", ColName1, Col1", ", 'TUITION', 500", 500)
                ' Add to bill with an amount but no fee name, and Enter in the amount box: the
                ' dialog asks for the name as Save does, and nothing is added.
                Dim stayed As Boolean
                ' The fee name is left empty and Enter is raised on the amount box through its
                ' protected OnKeyDown.
                OnForm(Of frmAddToStudentBill)(Sub(a)
                                                   a.cboScholarship.SelectedIndex = 0
                                                   a.txtAmount.Text = "50"
                                                   ClickOn(a.txtAmount, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                                   ' The dialog is still visible after Enter, as it is
                                                   ' after a refused Save. It is closed here so the
                                                   ' test can go on.
                                                   stayed = a.Visible
                                                   If a.Visible Then a.Close()
                                               End Sub)
                f.dgvFees.CurrentCell = f.dgvFees.Rows(0).Cells(7)
                ClickOn(f.dgvFees, "OnCellContentClick", New DataGridViewCellEventArgs(7, 0))
                Assert.Contains("Please enter Fee name", Messages)
                Assert.True(stayed)
                ' Col26 stays NULL and the total stays at 500, so nothing was written to the bill.
                Assert.Equal(DBNull.Value, Query("SELECT Col26 FROM tblStudentBill WHERE StudentID='BIL061E'").Rows(0)(0))
                Assert.Equal(500D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid='BIL061E'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J61_AnAmountOfOnlyAPointIsRefusedAsAnEmptyOneIs()
        Run(Sub()
                Ready()
                Dim f As Bill = TermBillOf("BIL061D", ", ColName1, Col1", ", 'TUITION', 500", 500)
                ' Add to bill with a fee named and "." as its amount, then Save: the dialog asks
                ' for the amount and stays open, and nothing is added.
                Dim stayed As Boolean
                OnForm(Of frmAddToStudentBill)(Sub(a)
                                                   a.cboScholarship.SelectedIndex = 0
                                                   a.txtFeeName.Text = "LATE FEE"
                                                   ' A lone decimal point is the amount.
                                                   a.txtAmount.Text = "."
                                                   ' Save with "." must be treated like an empty
                                                   ' amount.
                                                   Click(a.tsbSave)
                                                   stayed = a.Visible
                                                   If a.Visible Then a.Close()
                                               End Sub)
                f.dgvFees.CurrentCell = f.dgvFees.Rows(0).Cells(7)
                ClickOn(f.dgvFees, "OnCellContentClick", New DataGridViewCellEventArgs(7, 0))
                Assert.Contains("Please enter amount", Messages)
                Assert.True(stayed)
                ' Col26 stays NULL and the total stays 500: the amount "." added nothing.
                Assert.Equal(DBNull.Value, Query("SELECT Col26 FROM tblStudentBill WHERE StudentID='BIL061D'").Rows(0)(0))
                Assert.Equal(500D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid='BIL061D'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    ''' <summary>A pupil of a class of its own with a first-term bill of the slots and values given (", ColName1, Col1" and ", 'TUITION', 500") and that total due, picked on the Bill screen as a user picks it.</summary>
    Private Shared Function TermBillOf(ByVal id As String, ByVal slots As String, ByVal fees As String, ByVal due As Decimal) As Bill
        ' @p0 is BIL001, whose nationality and house are copied, @p1 the current year, @p2 the new
        ' ID, which is used for both the class name and the student, and @p3 the total due. The
        ' slot and fee strings are spliced into the bill insert, so both must list the same number
        ' of columns and values.
        Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES (@p2, 'Yes'); " &
              "INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) SELECT @p2, 'Efua', 'Edit', 2, Nationality, (SELECT MAX(ClassID) FROM CLASS WHERE ClassName=@p2), house, 1 FROM Student WHERE student_ID=@p0; " &
              "INSERT INTO tblStudentBill (StudentID, Term, AcademicYear" & slots & ") VALUES (@p2, 'FIRST TERM', @p1" & fees & "); INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES (@p2, @p3, 0)", student, CurrentAcademicYear, id, due)
        MyProject.Forms.frmMainForm.tsbBill.PerformClick()
        Dim f As Bill = MyProject.Forms.Bill
        Pick(f.cboAcademicYear, CurrentAcademicYear)
        Pick(f.cboTerm, "FIRST TERM")
        ' The class combo is picked by the ID, since the class is named after the pupil.
        Pick(f.cboClass, id)
        ' The class holds only this pupil, so the first listed student is the one just made.
        f.lsbStudent.Items(0).Selected = True
        Return f
    End Function

    <Fact>
    Public Sub J64_TermBillsOfAClassArePrinted()
        Run(Sub()
                ' The tuition must be applied before term bills can be printed for the class.
                ApplyTuition()
                MyProject.Forms.frmMainForm.mnuTermlyBill.PerformClick()
                Dim f As frmSelectBillToPrint = MyProject.Forms.frmSelectBillToPrint
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                Pick(f.cboTerm, "FIRST TERM")
                Pick(f.cboClass, "BILLING 1")
                Dim rows As DataTable = Nothing
                ' The viewer handler is registered before printing, so it records the report's
                ' rows and closes the viewer as it opens.
                OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                   rows = CType(v.ReportContent.LocalReport.DataSources(0).Value, DataTable)
                                                   v.Close()
                                               End Sub)
                f.btnPrintReport.PerformClick()
                ' BIL001's row carries TUITION in slot 1.
                Assert.Contains(rows.Rows.Cast(Of DataRow), Function(r) CStr(r("StudentID")) = student AndAlso CStr(r("ColName1")) = "TUITION")
            End Sub)
    End Sub

    Private Shared Function Shown(ByVal grid As DataGridView, ByVal text As String) As Boolean
        ' True if any cell of any row shows the text. Convert.ToString turns a DBNull or Nothing
        ' value into "", so empty cells never match a nonempty text.
        Return grid.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) Convert.ToString(c.Value) = text))
    End Function

    ''' <summary>Double-clicks a grid cell as Mono passes on a user's double-click: a click on the cell, then the grid's OnMouseDoubleClick.</summary>
    Private Shared Sub DoubleClickOn(ByVal grid As DataGridView, ByVal cell As DataGridViewCell)
        ' The cell's displayed rectangle gives the point of the click: 5 pixels in from its
        ' top-left corner.
        Dim box As Rectangle = grid.GetCellDisplayRectangle(cell.ColumnIndex, cell.RowIndex, False)
        ' Left button with a click count of 2 at that point.
        Dim e As New MouseEventArgs(MouseButtons.Left, 2, box.X + 5, box.Y + 5, 0)
        ' Down, up, then double-click, in that order, through the grid's protected handlers.
        For Each method In {"OnMouseDown", "OnMouseUp", "OnMouseDoubleClick"}
            ClickOn(grid, method, e)
        Next
    End Sub

    Private Shared Function Total(ByVal grid As DataGridView, ByVal column As Integer) As Decimal
        ' Cells with a Nothing value count as 0. For example, 100, Nothing and 50 give 150.
        Return grid.Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(If(r.Cells(column).Value, 0D)))
    End Function

    <Fact>
    Public Sub J70_PaymentStatusListsTheBilledStudentAndPrints()
        Run(Sub()
                ApplyTuition()
                MyProject.Forms.frmMainForm.mnuFeeStatus.PerformClick()
                Dim f As frmFullPayment = MyProject.Forms.frmFullPayment
                Pick(f.cboacadyear, CurrentAcademicYear)
                Pick(f.cboterm, "FIRST TERM")
                ' The billed student appears in the current term's payment status.
                Assert.True(Shown(f.dgvArrears, student))
                ' The balance total button equals the sum of the grid's column 7.
                Assert.Equal(Total(f.dgvArrears, 7), CDec(f.btnTotalBalance.Text))
                f.tsbPrint.PerformClick()
                Assert.Equal("elneTec.ReportFeeStatus.rdlc", MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport.ReportEmbeddedResource)
                MyProject.Forms.ReportBuiltinViewer.Close()
                ' A double-click on BIL001's ID cell opens that student's ledger.
                DoubleClickOn(f.dgvArrears, f.dgvArrears.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colStudentID").Value) = student).Cells("colStudentID"))
                Assert.True(MyProject.Forms.frmStudentGeneralLedger.Visible)
                ' The ledger is tagged with the screen that opened it.
                Assert.Equal("FullPayment", MyProject.Forms.frmStudentGeneralLedger.Tag)
                Assert.Equal(student, MyProject.Forms.frmStudentGeneralLedger.lblStudentID.Text)
                MyProject.Forms.frmStudentGeneralLedger.Close()
                ' BIL070 is in a class of its own with 70 due and 70 paid, so it is a full
                ' payment.
                Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES ('BILLING 70', 'Yes'); INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) SELECT 'BIL070', 'Esi', 'Paid', 1, " &
                      "(SELECT MAX(id) FROM tblNationality), MAX(ClassID), (SELECT MAX(id) FROM HOUSE), 1 FROM CLASS WHERE ClassName='BILLING 70'; " &
                      "INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES ('BIL070', 70, 70)")
                ' Filtering by status instead of by term.
                f.rdbStatus.Checked = True
                Pick(f.cboStatus, "Full Payment")
                ' The fully paid student is listed.
                Assert.True(Shown(f.dgvArrears, "BIL070"))
                ' Bill and paid totals equal the sums of columns 4 and 5.
                Assert.Equal(Total(f.dgvArrears, 4), CDec(f.btnTotalBill.Text))
                Assert.Equal(Total(f.dgvArrears, 5), CDec(f.btnTotalPaid.Text))
                ' Two students in credit: the balance total is the sum of their balances.
                Query("INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) SELECT 'BIL071', 'Kojo', 'Credit', 2, Nationality, class, house, 1 FROM Student WHERE student_ID='BIL070'; " &
                      "INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) SELECT 'BIL072', 'Yaa', 'Credit', 1, Nationality, class, house, 1 FROM Student WHERE student_ID='BIL070'; " &
                      "INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES ('BIL071', 70, 100), ('BIL072', 70, 90)")
                ' BIL071 paid 100 of 70 and BIL072 paid 90 of 70: both are in credit, by 30 and
                ' 20.
                Pick(f.cboStatus, "Over Payment (Credit)")
                Assert.True(Shown(f.dgvArrears, "BIL071") AndAlso Shown(f.dgvArrears, "BIL072"))
                ' The balance total matches the sum of column 7 for the two credit rows.
                Assert.Equal(Total(f.dgvArrears, 7), CDec(f.btnTotalBalance.Text))
                f.Close()
            End Sub)
    End Sub

    ''' <summary>The closing balance the user reads in a ledger's last row: the debits less the credits listed above it.</summary>
    Private Shared Function ClosingBalance(ByVal g As DataGridView) As Decimal
        ' Val turns empty or nonnumeric text into 0. Debits 500 and 200 with a credit of 100 give
        ' 500 + 200 - 100 = 600.
        Dim owed As Decimal = g.Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(Val(Convert.ToString(r.Cells(3).Value)) - Val(Convert.ToString(r.Cells(4).Value))))
        ' The last row's column 5 must show the same figure the rows add up to.
        Assert.Equal(owed, CDec(Val(Convert.ToString(g.Rows(g.RowCount - 1).Cells(5).Value))))
        ' A nonzero balance shows the ledger actually listed a bill or payment.
        Assert.NotEqual(0D, owed)
        Return owed
    End Function

    ''' <summary>Clicks the save icon (column 8) of a ledger's payment row, which opens that payment's receipt for reprinting.</summary>
    Private Shared Function Reprint(ByVal grid As DataGridView, ByVal receipt As String) As frmPrintReceiptForStudentLedger
        ' Column 8 of the row whose receipt number matches.
        ClickCell(grid, grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("colReceiptNo").Value) = receipt), 8)
        Return MyProject.Forms.frmPrintReceiptForStudentLedger
    End Function

    <Fact>
    Public Sub J71_StudentLedgerShowsTheBillAndPrints()
        Run(Sub()
                ' BIL002 pays 100 on receipt 7101.
                Paid("7101", 100D)
                MyProject.Forms.frmMainForm.tsbStudentLedger.PerformClick()
                Dim f As frmStudentGeneralLedger = MyProject.Forms.frmStudentGeneralLedger
                Pick(f.cboSelectClass, "BILLING 2")
                ' The payer is found by ID in the class's list, then the list's click is raised so
                ' the ledger loads.
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = payer).Selected = True
                ClickOn(f.lsbStudent)
                ' The 500 tuition bill appears in the ledger.
                Assert.True(Shown(f.dgvGeneralLedger, "500.00"))
                Dim balance As Decimal = ClosingBalance(f.dgvGeneralLedger)
                f.tsbPrint.PerformClick()
                ' The printed ledger carries the payer with a debit of 500.
                Assert.Contains(ReportRows(), Function(r) CStr(r("StudentID")) = payer AndAlso r("Debit") IsNot DBNull.Value AndAlso CDec(r("Debit")) = 500D)
                ' Some printed row carries the closing balance the grid shows.
                Assert.Contains(ReportRows(), Function(r) r("Balance") IsNot DBNull.Value AndAlso CDec(r("Balance")) = balance)
                MyProject.Forms.ReportBuiltinViewer.Close()
                Dim copy = Reprint(f.dgvGeneralLedger, "7101")
                Dim report As Microsoft.Reporting.WinForms.LocalReport = Nothing
                ' Registered before the receipt copy prints, so its report is caught and the
                ' viewer closed.
                OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                   report = v.ReportContent.LocalReport
                                                   v.Close()
                                               End Sub)
                Click(copy.btnPrint)
                ' The reprint carries the receipt number and the payer's class.
                Assert.Equal("7101", Parameter(report, "ReceiptNo"))
                Assert.Equal("BILLING 2", Parameter(report, "Class"))
                copy.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J71_APaymentCorrectedInTheLedgerMovesWhatItsBillHasPaid()
        Run(Sub()
                Ready()
                ' The first-term bill of 500 is fully paid by receipt 7111; the second-term bill of
                ' 200 has not been paid anything yet.
                Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES ('BILLING 71', 'Yes'); " &
                      "INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) SELECT 'BIL071L', 'Yaw', 'Ledger', 2, Nationality, (SELECT MAX(ClassID) FROM CLASS WHERE ClassName='BILLING 71'), house, 1 FROM Student WHERE student_ID=@p0; " &
                      "INSERT INTO tblStudentBill (StudentID, Term, AcademicYear, ColName1, Col1, BillDate, AmountPaid) VALUES ('BIL071L', 'FIRST TERM', @p1, 'TUITION', 500, @p2, 500); " &
                      "INSERT INTO tblStudentBill (StudentID, Term, AcademicYear, ColName1, Col1, BillDate) VALUES ('BIL071L', 'SECOND TERM', @p1, 'TUITION', 200, @p2); " &
                      "INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES ('BIL071L', 700, 500); " &
                      "INSERT INTO feesPaid (itemname,unitprice,totalprice,PaymentDate,StudentID,ReceiptNo,paymenttype) VALUES ('SCHOOL FEES',500,700,@p2,'BIL071L','7111','Receipt')", student, CurrentAcademicYear, Today)
                MyProject.Forms.frmMainForm.tsbStudentLedger.PerformClick()
                Dim f As frmStudentGeneralLedger = MyProject.Forms.frmStudentGeneralLedger
                Pick(f.cboSelectClass, "BILLING 71")
                f.lsbStudent.Items(0).Selected = True
                ClickOn(f.lsbStudent)
                ' The payment is corrected from 500 to 300 and saved.
                Dim row = f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("colReceiptNo").Value) = "7111")
                ' The credit cell of receipt 7111 is edited through the grid's editing control, as
                ' typing would do.
                f.dgvGeneralLedger.CurrentCell = row.Cells("colCredit")
                f.dgvGeneralLedger.BeginEdit(True)
                f.dgvGeneralLedger.EditingControl.Text = "300"
                f.dgvGeneralLedger.EndEdit()
                ' Column 8 saves the correction and opens the receipt copy, which is closed at
                ' once.
                ClickCell(f.dgvGeneralLedger, row, 8)
                MyProject.Forms.frmPrintReceiptForStudentLedger.Close()
                ' The payment, the total paid and the first-term bill all drop from 500 to 300.
                Assert.Equal(300D, CDec(Query("SELECT unitprice FROM feesPaid WHERE ReceiptNo='7111'").Rows(0)(0)))
                Assert.Equal(300D, CDec(Query("SELECT amountpaid FROM Totalbill WHERE studentid='BIL071L'").Rows(0)(0)))
                Assert.Equal(300D, CDec(Query("SELECT AmountPaid FROM tblStudentBill WHERE StudentID='BIL071L' AND Term='FIRST TERM'").Rows(0)(0)))
                ' The second-term bill gets nothing from the cut: it stays NULL.
                Assert.Equal(DBNull.Value, Query("SELECT AmountPaid FROM tblStudentBill WHERE StudentID='BIL071L' AND Term='SECOND TERM'").Rows(0)(0))
                ' Corrected back to 500: the rise goes to the oldest bill with something left to pay.
                row = f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("colReceiptNo").Value) = "7111")
                f.dgvGeneralLedger.CurrentCell = row.Cells("colCredit")
                f.dgvGeneralLedger.BeginEdit(True)
                ' Back to 500, a rise of 200.
                f.dgvGeneralLedger.EditingControl.Text = "500"
                f.dgvGeneralLedger.EndEdit()
                ClickCell(f.dgvGeneralLedger, row, 8)
                MyProject.Forms.frmPrintReceiptForStudentLedger.Close()
                ' The first-term bill had 500 - 300 = 200 left, so it takes the whole rise back to
                ' 500. The second-term bill stays NULL.
                Assert.Equal(500D, CDec(Query("SELECT AmountPaid FROM tblStudentBill WHERE StudentID='BIL071L' AND Term='FIRST TERM'").Rows(0)(0)))
                Assert.Equal(DBNull.Value, Query("SELECT AmountPaid FROM tblStudentBill WHERE StudentID='BIL071L' AND Term='SECOND TERM'").Rows(0)(0))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J74_FeeSummaryTotalsTheClassAndPrints()
        Run(Sub()
                ApplyTuition()
                MyProject.Forms.frmMainForm.mnuFeeSummary.PerformClick()
                Dim f As frmTotalFeeSummary = MyProject.Forms.frmTotalFeeSummary
                ' Print with nothing chosen asks for a term first.
                f.btnPrintReport.PerformClick()
                Assert.Contains("Select Term", Messages)
                Pick(f.cboTerm, "FIRST TERM")
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                Pick(f.cboClass, "BILLING 1")
                ' With term, year and class chosen, the button fills the fee breakdown.
                f.btnPrintReport.PerformClick()
                ' The breakdown lists TUITION.
                Assert.True(Shown(f.dgvFeeBreakDown, "TUITION"))
                ' A receipt shown before in the viewer (modal, so the viewer is kept) left its parameters on it.
                MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport.SetParameters({New Microsoft.Reporting.WinForms.ReportParameter("ReceiptNo", "7401")})
                f.btnPrint.PerformClick()
                Dim report = MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport
                Assert.Equal("elneTec.ReportFeeSummary.rdlc", report.ReportEmbeddedResource)
                ' Printing the summary must leave no ReceiptNo parameter from the earlier receipt.
                Assert.DoesNotContain(report.Parameters, Function(p) p.Name = "ReceiptNo")
                Assert.NotEmpty(ReportRows())
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' The current month's name in the running culture, such as "March" in English. It keys monthly
    ''' bills, fees and receipts made here.
    ''' </summary>
    Private Shared ReadOnly ThisMonth As String = MonthName(Month(Today))

    ''' <summary>J60 then J59: a fee name added, then a monthly fee for this month set up and applied.</summary>
    Private Shared Sub ApplyMonthlyFee()
        ApplyTuition()
        ' Skipped if BIL001 already has a bill for this month from an earlier test.
        If Query("SELECT ID FROM tblStudentBill WHERE StudentID=@p0 AND BillMonth=@p1", student, ThisMonth).Rows.Count > 0 Then Return
        ' Handlers are nested by order. ManageRecords opens ListEditRecords, its Add opens
        ' frmFeeName, and the name form is answered before the list closes.
        OnForm(Of ListEditRecords)(Sub(l)
                                       OnForm(Of frmFeeName)(Sub(n)
                                                                 n.NumericUpDown1.Value = 1
                                                                 ' A first Save with the name box empty.
                                                                 n.stbSave.PerformClick()
                                                                 n.Controls.OfType(Of TextBox)().First().Text = "FEEDING J59"
                                                                 ' The second Save adds "FEEDING J59".
                                                                 n.stbSave.PerformClick()
                                                             End Sub)
                                       l.ActAdd.PerformClick()
                                       l.ActClose.PerformClick()
                                   End Sub)
        ' Opening the fee-name list runs the handlers registered above.
        MyProject.Forms.ListEditRecords.ManageRecords(New frmFeeName)
        Assert.Contains("Fee Name added sucessfully", Messages)
        Dim f As frmMonthlyBillSetup = MyProject.Forms.frmMonthlyBillSetup
        f.Show()
        ' Save with no fee name must be refused.
        f.stbSave.PerformClick()
        Assert.Contains("Please supply Fee name.", Messages)
        Pick(f.cboFeeName, "FEEDING J59")
        Pick(f.cboMonth, ThisMonth)
        Pick(f.cboAcademicYear, CurrentAcademicYear)
        ' A 200 feeding fee for this month, second term, current year, for the BILLING 1 class
        ' only.
        f.chk2ndTerm.Checked = True
        f.rtbAmount.Text = "200"
        f.lsbClass.SetItemChecked(f.lsbClass.Items.Cast(Of Object).ToList.FindIndex(Function(i) i.ToString = "BILLING 1"), True)
        f.stbSave.PerformClick()
        ' Searched by year, month and second term, so it is listed before it is applied.
        Pick(f.cboFindAcademicYear, CurrentAcademicYear)
        Pick(f.cboSearchMonth, ThisMonth)
        f.rdoSecond.Checked = True
        Assert.True(Shown(f.BillSetupDataGridView, "FEEDING J59"))
        ' Yes answers the confirmation that applying the fee asks.
        Answer(DialogResult.Yes)
        Click(f.tsbApplyBill)
        Assert.Contains("Fee successfully applied to all student", Messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub J59_J60_MonthlyFeeIsNamedSetUpAndApplied()
        Run(Sub()
                ApplyMonthlyFee()
                ' BIL001's bill for this month has FEEDING J59 in slot 1 with 200.
                Dim bill = Query("SELECT ColName1, Col1 FROM tblStudentBill WHERE StudentID=@p0 AND BillMonth=@p1", student, ThisMonth)
                Assert.Equal("FEEDING J59", bill.Rows(0)("ColName1"))
                Assert.Equal(200D, CDec(bill.Rows(0)("Col1")))
                ' The first fee name has the ID of the signed-in administrator, and is deleted like any other.
                Dim id As Integer = General.LoggedInUserID
                ' If no such fee name exists, one is inserted with that ID, so the delete below
                ' always has a row.
                If Query("SELECT ID FROM tblFeeNames WHERE ID=@p0", id).Rows.Count = 0 Then Query("INSERT INTO tblFeeNames (ID, FeeName) VALUES (@p0, 'LEVY J60')", id)
                Dim first As String = CStr(Query("SELECT FeeName FROM tblFeeNames WHERE ID=@p0", id).Rows(0)(0))
                Dim listed As Integer
                OnForm(Of ListEditRecords)(Sub(l)
                                               ' FindStringExact gives the row's index in the list,
                                               ' and -1 once it is gone.
                                               l.RecordsList.SelectedIndex = l.RecordsList.FindStringExact(first)
                                               ' Yes answers the delete confirmation.
                                               Answer(DialogResult.Yes)
                                               Click(l.ActDelete)
                                               listed = l.RecordsList.FindStringExact(first)
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.ListEditRecords.ManageRecords(New frmFeeName)
                ' After the delete the name is no longer listed.
                Assert.Equal(-1, listed)
                ' The row has left tblFeeNames.
                Assert.Empty(Query("SELECT ID FROM tblFeeNames WHERE ID=@p0", id).Rows)
            End Sub)
    End Sub

    <Fact>
    Public Sub J59_AllTwentySevenMonthlyFeesOfAPupilAreApplied()
        Run(Sub()
                Ready()
                ' The fees are for boarding girls of a class of this case, in a year of its own that only
                ' this case bills; the blank bills the other students get in that year are dropped.
                Dim own As String = "J59 OWN"
                ' BIL059 is a girl (sex 1), a boarder (residence 2), of nationality 1, in the
                ' BILLING 59 class.
                Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES ('BILLING 59', 'Yes'); INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) " &
                      "SELECT 'BIL059', 'Adwoa', 'Boarder', 1, 1, (SELECT MAX(ClassID) FROM CLASS WHERE ClassName='BILLING 59'), house, 2 FROM Student WHERE student_ID=@p0", student)
                Dim cls As String = CStr(Query("SELECT MAX(ClassID) FROM CLASS WHERE ClassName='BILLING 59'").Rows(0)(0))
                For n As Integer = 1 To 27
                    ' Fee n has code n and amount n. Every fee is for the first term, girls,
                    ' boarders and local students, in the J59 OWN year and this month.
                    Query("INSERT INTO otherfees (feecode, fee_name, amount, FormID, term1, term2, term3, Female, Male, DayStudent, Boarding, InternationalStudent, LocalStudent, academicyear, isshow, BillMonth) " &
                          "VALUES (@p0, @p1, @p0, @p2, 1, 0, 0, 1, 0, 0, 1, 0, 1, @p3, 'Yes', @p4)", n, "FEE J59 " & n, cls, own, ThisMonth)
                Next
                Dim f As frmMonthlyBillSetup = MyProject.Forms.frmMonthlyBillSetup
                f.Show()
                ' The year is added to the combo by hand, since no tblAcademicYear row names it.
                f.cboFindAcademicYear.Items.Add(own)
                Pick(f.cboFindAcademicYear, own)
                Pick(f.cboSearchMonth, ThisMonth)
                ' Yes answers the apply confirmation for the 27 fees.
                Answer(DialogResult.Yes)
                Click(f.tsbApplyBill)
                f.Close()
                ' Other students' bills in this year are blank and are removed here.
                Query("DELETE FROM tblStudentBill WHERE AcademicYear=@p0 AND StudentID<>'BIL059'", own)
                Dim bill As DataRow = Query("SELECT ColName26, Col27, FeeCode27 FROM tblStudentBill WHERE StudentID='BIL059' AND AcademicYear=@p0", own).Rows(0)
                ' Fee n lands in slot n: slot 26 is named "FEE J59 26", and slot 27 holds 27 with
                ' fee code 27.
                Assert.Equal("FEE J59 26", bill("ColName26").ToString())
                Assert.Equal(27D, CDec(bill("Col27")))
                Assert.Equal(27, CInt(bill("FeeCode27")))
            End Sub)
    End Sub

    <Fact>
    Public Sub J68_MonthlyFeeIsReceivedTwiceAndTheReceiptsPrinted()
        Run(Sub()
                ApplyMonthlyFee()
                Query("INSERT INTO ReceiptDescription (DescriptionText) VALUES ('Being payment of fees J68')")
                ' Two payments of this month's feeding fee: 150, then 50.
                For Each amount As String In {"150", "50"}
                    MyProject.Forms.frmMainForm.mnuReceiveMonthlyFee.PerformClick()
                    Dim f As frmReceiveMonthlyFees = MyProject.Forms.frmReceiveMonthlyFees
                    f.chk2ndTerm.Checked = True
                    Pick(f.cboMonth, ThisMonth)
                    Pick(f.cboAcademicYear, CurrentAcademicYear)
                    Pick(f.cboClass, "BILLING 1")
                    ' BIL001 is picked by ID from the class's students.
                    f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = student).Selected = True
                    Dim row = f.dgvFee.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colFeeName").Value) = "FEEDING J59")
                    f.dgvFee.CurrentCell = row.Cells("colAmtPaid")
                    f.dgvFee.BeginEdit(True)
                    ' The amount paid is typed into the fee row. The amount-paid box must show the
                    ' same text.
                    f.dgvFee.EditingControl.Text = amount
                    f.dgvFee.EndEdit()
                    Assert.Equal(amount, f.rtbAmountPaid.Text)
                    ' The first preview, with no receipt description chosen, is refused.
                    f.btnPreview.PerformClick()
                    Assert.Contains("Please selected receipt description", Messages)
                    Pick(f.cboDescription, "Being payment of fees J68")
                    Dim report As Microsoft.Reporting.WinForms.LocalReport = Nothing
                    ' The preview handler prints, and the viewer handler records the report and
                    ' closes the viewer.
                    OnForm(Of frmMonthlyReceiptPreview)(Sub(p) p.btnPrint.PerformClick())
                    OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                       report = v.ReportContent.LocalReport
                                                       v.Close()
                                                   End Sub)
                    ' The second preview, now with a description, goes through the preview and
                    ' print registered above.
                    f.btnPreview.PerformClick()
                    Assert.Contains("Fee Saved", Messages)
                    Assert.Equal("elneTec.ReportReceipt.rdlc", report.ReportEmbeddedResource)
                    ' The payment mode joins four parts with "/". Only cash is set here, so the
                    ' other three are empty.
                    Assert.Equal("Cash///", Parameter(report, "PaymentMode"))
                    f.Close()
                Next
                ' One feesPaid row per payment, in order.
                Assert.Equal({150D, 50D}, Query("SELECT unitprice FROM feesPaid WHERE StudentID=@p0 ORDER BY ID", student).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
                ' The monthly total received is 150 + 50 = 200.
                Assert.Equal(200D, CDec(Query("SELECT AmtPaid FROM tblMonthlyFeeReceived WHERE StudentID=@p0", student).Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J82_BillingTotalIsFixedFromTheBills()
        Run(Sub()
                ApplyTuition()
                ' The total due is set to 1 so the fix has something to correct.
                Query("UPDATE Totalbill SET feedue=1 WHERE studentid=@p0", student)
                MyProject.Forms.frmMainForm.mnuAdminTools.PerformClick()
                Dim f As frmFixTotalFee = MyProject.Forms.frmFixTotalFee
                Pick(f.cboClass, "BILLING 1")
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = student).Selected = True
                f.btnFix.PerformClick()
                Assert.Contains("Issue Fixed", Messages)
                ' The fixed total equals the bill total the screen shows, and is at least the 500
                ' tuition.
                Assert.Equal(CDec(f.rtbTotalBill.Text), CDec(Query("SELECT feedue FROM Totalbill WHERE studentid=@p0", student).Rows(0)(0)))
                Assert.True(CDec(f.rtbTotalBill.Text) >= 500D)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J86_ExchangeRateIsSet()
        Run(Sub()
                Ready()
                ' An empty rate is refused, 12.5 is stored, and 1 is saved last and left in place.
                For Each value As String In {"", "12.5", "1"}
                    ' Each value's handler is registered before the menu click that opens the rate
                    ' form.
                    OnForm(Of frmExchangeRate)(Sub(f)
                                                   f.txtExchangeRate.Text = value
                                                   f.btnEdit.PerformClick()
                                                   ' The stored rate is checked while the form is open,
                                                   ' right after saving 12.5.
                                                   If value = "12.5" Then Assert.Equal(12.5D, CDec(Query("SELECT ExchangeRate FROM tblExchangeRate").Rows(0)(0)))
                                                   f.Close()
                                               End Sub)
                    MyProject.Forms.frmMainForm.mnuExchangeRate.PerformClick()
                Next
                Assert.Contains("Please enter exchange rate", Messages)
                Assert.Contains("Exchange Rate updated", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub J62_LateStudentIsBilledOnceOnly()
        Run(Sub()
                ApplyTuition()
                ' BIL062 joins BILLING 1 after the tuition was applied, copying BIL001's details.
                Query("INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) SELECT 'BIL062', 'Kofi', 'Late', 2, Nationality, class, house, 1 FROM Student WHERE student_ID=@p0", student)
                MyProject.Forms.frmMainForm.mnuBillIndividual.PerformClick()
                Dim f As frmBillIndividual = MyProject.Forms.frmBillIndividual
                Pick(f.cboSelectAcademicYrs, CurrentAcademicYear)
                ' Both year combos take the current year, with first term chosen.
                Pick(f.cboAcademicYrs, CurrentAcademicYear)
                f.chk1stTerm.Checked = True
                Pick(f.cboTerm, "FIRST TERM")
                f.rtbIndexNo.Text = "BIL062"
                f.btnSearchID.PerformClick()
                f.lsbStudent.Items(0).Selected = True
                ' Yes answers the confirmation before the first apply.
                Answer(DialogResult.Yes)
                f.btnApply.PerformClick()
                Assert.Contains("Fee successfully applied.", Messages)
                ' The late student now has the TUITION fee in slot 1.
                Assert.Equal("TUITION", Query("SELECT ColName1 FROM tblStudentBill WHERE StudentID='BIL062' AND Term='FIRST TERM'").Rows(0)(0))
                ' A second apply for the same student and term must be refused.
                f.btnApply.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("You are cannot bill this student twice"))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J65_MonthlyBillsOfAClassArePrinted()
        Run(Sub()
                ApplyMonthlyFee()
                MyProject.Forms.frmMainForm.mnuPrintMonthlyBill.PerformClick()
                Dim f As frmPrintMonthlyBill = MyProject.Forms.frmPrintMonthlyBill
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                Pick(f.cboTerm, "SECOND TERM")
                Pick(f.cboMonth, ThisMonth)
                Pick(f.cboClass, "BILLING 1")
                Dim rows As DataTable = Nothing
                ' Registered before printing, so the viewer's rows are caught.
                OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                   rows = CType(v.ReportContent.LocalReport.DataSources(0).Value, DataTable)
                                                   v.Close()
                                               End Sub)
                f.btnPrintReport.PerformClick()
                ' BIL001's monthly bill row carries FEEDING J59 in slot 1.
                Assert.Contains(rows.Rows.Cast(Of DataRow), Function(r) CStr(r("StudentID")) = student AndAlso CStr(r("ColName1")) = "FEEDING J59")
            End Sub)
    End Sub

    <Fact>
    Public Sub J63_StudentsMonthlyBillIsShownAndPrinted()
        Run(Sub()
                ApplyMonthlyFee()
                MyProject.Forms.frmMainForm.mnuMonthlyBill.PerformClick()
                Dim f As frmMonthlyBill = MyProject.Forms.frmMonthlyBill
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                f.chk2ndTerm.Checked = True
                Pick(f.cboSearchMonth, ThisMonth)
                Pick(f.cboClass, "BILLING 1")
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = student).Selected = True
                ' BIL001's monthly bill lists the feeding fee.
                Assert.True(Shown(f.dgvFees, "FEEDING J59"))
                f.tsbPrint.PerformClick()
                Assert.Equal("elneTec.ReportBill.rdlc", MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport.ReportEmbeddedResource)
                ' The printed rows list FEEDING J59 under Details.
                Assert.Contains(ReportRows(), Function(r) CStr(r("Details")) = "FEEDING J59")
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J63_ScholarshipOnTheMonthlyBillIsEdited()
        Run(Sub()
                Ready()
                ' BIL063's monthly bill holds 200 feeding and a bursary of -100, so the total due
                ' is 200 - 100 = 100.
                Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES ('BILLING 63', 'Yes'); " &
                      "INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) SELECT 'BIL063', 'Esi', 'Bursary', 2, Nationality, (SELECT MAX(ClassID) FROM CLASS WHERE ClassName='BILLING 63'), house, 1 FROM Student WHERE student_ID=@p0; " &
                      "INSERT INTO tblStudentBill (StudentID, Term, AcademicYear, ColName1, Col1, ColName2, Col2, BillMonth) VALUES ('BIL063', 'SECOND TERM', @p1, 'FEEDING J63', 200, 'BURSARY J63', -100, @p2); INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES ('BIL063', 100, 0)", student, CurrentAcademicYear, ThisMonth)
                MyProject.Forms.frmMainForm.mnuMonthlyBill.PerformClick()
                Dim f As frmMonthlyBill = MyProject.Forms.frmMonthlyBill
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                f.chk2ndTerm.Checked = True
                Pick(f.cboSearchMonth, ThisMonth)
                Pick(f.cboClass, "BILLING 63")
                f.lsbStudent.Items(0).Selected = True
                Dim bursary = f.dgvFees.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colFeeName").Value) = "BURSARY J63")
                ' The edit dialog marks the line as a scholarship and sets it to 150.
                OnForm(Of frmAddToMonthlyBill)(Sub(a)
                                                   Pick(a.cboScholarship, "Scholarship, Bursary etc")
                                                   a.txtAmount.Text = "150"
                                                   Click(a.tsbSave)
                                               End Sub)
                f.dgvFees.CurrentCell = bursary.Cells(8)
                ' Column 8 of the bursary row opens the edit dialog.
                ClickOn(f.dgvFees, "OnCellContentClick", New DataGridViewCellEventArgs(8, bursary.Index))
                ' A scholarship is stored as a negative amount: -150.
                Assert.Equal(-150D, CDec(Query("SELECT Col2 FROM tblStudentBill WHERE StudentID='BIL063'").Rows(0)(0)))
                ' The total follows: 100 - (-100) + (-150) = 50.
                Assert.Equal(50D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid='BIL063'").Rows(0)(0)))
                ' Add to bill, then edit, each dialog closed without saving: the total stays.
                For Each column As Integer In {7, 8}
                    OnForm(Of frmAddToMonthlyBill)(Sub(a) a.Close())
                    bursary = f.dgvFees.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colFeeName").Value) = "BURSARY J63")
                    f.dgvFees.CurrentCell = bursary.Cells(column)
                    ClickOn(f.dgvFees, "OnCellContentClick", New DataGridViewCellEventArgs(column, bursary.Index))
                    Assert.Equal(50D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid='BIL063'").Rows(0)(0)))
                Next
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J66_BillNoteIsAddedAndEdited()
        Run(Sub()
                Ready()
                OnForm(Of ListEditRecords)(Sub(l)
                                               OnForm(Of frmBillNote)(Sub(n)
                                                                          n.NumericUpDown1.Value = 1
                                                                          n.stbSave.PerformClick()
                                                                          n.Controls.OfType(Of TextBox)().First().Text = "Fees are due J66"
                                                                          n.stbSave.PerformClick()
                                                                      End Sub)
                                               l.ActAdd.PerformClick()
                                               OnForm(Of frmEditBillNote)(Sub(d)
                                                                              d.txtName.Text = ""
                                                                              d.btnSave.PerformClick()
                                                                              d.txtName.Text = "Fees are due by Friday J66"
                                                                              d.btnSave.PerformClick()
                                                                          End Sub)
                                               l.ActEdit.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuBillNote.PerformClick()
                Assert.Contains("Please supply Note", Messages)
                Assert.Contains("Please supply the bill note.", Messages)
                Assert.Equal(1, Query("SELECT ID FROM tblBillNote WHERE Note='Fees are due by Friday J66'").Rows.Count)
            End Sub)
    End Sub

    Private Shared payer As String

    ''' <summary>
    ''' A second student, in a class of his own, billed tuition (first term) and this month's feeding (second term):
    ''' the payments of J67 and J72-J77 are his.
    ''' </summary>
    Private Shared Sub SecondStudent()
        Ready()
        ' BIL002 is made once per run, guarded by payer.
        If payer IsNot Nothing Then Return
        payer = "BIL002"
        ' A class of his own named BILLING 2, with a first-term tuition of 500 (no month) and a
        ' second-term feeding fee of 200 for this month, both billed today, and a total of 700
        ' due, 0 paid.
        Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES ('BILLING 2', 'Yes'); " &
              "INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType) SELECT @p0, 'Kwame', 'Payer', 2, Nationality, (SELECT MAX(ClassID) FROM CLASS WHERE ClassName='BILLING 2'), house, 1 FROM Student WHERE student_ID=@p1; " &
              "INSERT INTO tblStudentBill (StudentID, Term, AcademicYear, ColName1, Col1, BillMonth, BillDate) VALUES (@p0, 'FIRST TERM', @p2, 'TUITION', 500, NULL, @p3), (@p0, 'SECOND TERM', @p2, 'FEEDING J59', 200, @p4, @p3); " &
              "INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES (@p0, 700, 0)", payer, student, CurrentAcademicYear, Today, ThisMonth)
    End Sub

    ''' <summary>The payer's payment of this month's fee as frmMonthlyReceiptPreview records it: feesPaid and the history row.</summary>
    Private Shared Sub Paid(ByVal receipt As String, ByVal amount As Decimal)
        ' Each call adds a receipt and a history row, so every test passes a receipt number of its
        ' own.
        SecondStudent()
        ' A cash-only feesPaid line of the amount, with 700 as the receipt total and the payer as
        ' sender. The history row shows 200 due for this month's fee, the amount paid and a
        ' balance of 0.
        Query("INSERT INTO feesPaid (itemname,unitprice,totalprice,PaymentDate,StudentID,ReceiptNo,paymenttype,receivedfrom,cashpayment,bankdraft,chequepayment,payinslip) VALUES ('FEEDING J59',@p1,700,@p2,@p0,@p3,'Receipt','Kwame Payer','True','False','False','False'); " &
              "INSERT INTO tblHistoryMonthlyFeeReceived (feename,feecurrency,AmtDue,AmtPaid,Balance,StudentID,PaymentDate,ReceiptNo,Term,BillMonth,AcademicYear) VALUES ('FEEDING J59','GHC',200,@p1,0,@p0,@p2,@p3,'SECOND TERM',@p4,@p5)",
              payer, amount, Today, receipt, ThisMonth, CurrentAcademicYear)
    End Sub

    <Fact>
    Public Sub J72_MonthlyLedgerShowsBillsAndPayments()
        Run(Sub()
                Paid("7201", 150D)
                MyProject.Forms.frmMainForm.mnuMonthlyStudentLedger.PerformClick()
                Dim f As frmStudentLedgerMonthlyPayment = MyProject.Forms.frmStudentLedgerMonthlyPayment
                ' The monthly ledger is loaded by class, by picking the payer, and by raising the
                ' list's click.
                Pick(f.cboClassName, "BILLING 2")
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = payer).Selected = True
                ClickOn(f.lsbStudent)
                Assert.True(Shown(f.dgvGeneralLedger, "7201"))
                ' A line for the second term's total due appears among the rows.
                Assert.Contains(f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow), Function(r) Convert.ToString(r.Cells(2).Value).StartsWith("TOTAL FEE AMOUNT DUE FOR SECOND TERM"))
                ' The balance check of ClosingBalance is applied to the monthly ledger too.
                ClosingBalance(f.dgvGeneralLedger)
                Dim copy = Reprint(f.dgvGeneralLedger, "7201")
                Assert.Equal("7201", copy.lblReceiptNumber.Text)
                ' The copy shows the receipt number and the 150 paid, with two decimals.
                Assert.Equal("150.00", copy.lblAmount.Text)
                copy.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J73_MonthlyPaymentHistoryIsShown()
        Run(Sub()
                ' Receipt 7301 holds a tuition line of 300 and then this month's fee of 120.
                SecondStudent()
                ' A tuition line of 300 on receipt 7301, inserted before the fee line so that it
                ' has the lower ID.
                Query("INSERT INTO feesPaid (itemname,unitprice,totalprice,PaymentDate,StudentID,ReceiptNo,paymenttype,receivedfrom,cashpayment,bankdraft,chequepayment,payinslip) VALUES ('TUITION',300,700,@p1,@p0,'7301','Receipt','Kwame Payer','True','False','False','False')", payer, Today)
                Paid("7301", 120D)
                MyProject.Forms.frmMainForm.mnuMonthlyPaymentHistory.PerformClick()
                Dim f As frmMonthlyPaymentHistory = MyProject.Forms.frmMonthlyPaymentHistory
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                f.chk2ndTerm.Checked = True
                Pick(f.cboClass, "BILLING 2")
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = payer).Selected = True
                Assert.True(Shown(f.dgvGeneralLedger, "7301"))
                ' The fee's payment is corrected to 100 and saved: the tuition line keeps its 300.
                Dim row = f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("colReceiptNo").Value) = "7301")
                ' Only the fee line's amount-paid cell is edited, to 100.
                f.dgvGeneralLedger.CurrentCell = row.Cells("colAmtPaid")
                f.dgvGeneralLedger.BeginEdit(True)
                f.dgvGeneralLedger.EditingControl.Text = "100"
                f.dgvGeneralLedger.EndEdit()
                ' Column 9 saves the corrected line.
                ClickCell(f.dgvGeneralLedger, row, 9)
                ' Ordered by ID, the tuition line keeps 300 and the fee line now holds 100.
                Assert.Equal({300D, 100D}, Query("SELECT unitprice FROM feesPaid WHERE ReceiptNo='7301' ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
                f.Close()
            End Sub)
    End Sub

    Private Shared Function Parameter(ByVal report As Microsoft.Reporting.WinForms.LocalReport, ByVal name As String) As String
        ' The first value of the named parameter. First throws if the report has no such
        ' parameter.
        Return report.Parameters.First(Function(p) p.Name = name).Values(0)
    End Function

    <Fact>
    Public Sub J67_TermFeeIsReceivedAndTheReceiptPrinted()
        Run(Sub()
                SecondStudent()
                Query("INSERT INTO ReceiptDescription (DescriptionText) VALUES ('Being payment of school fees J67')")
                ' A NULL amount paid counts as 0, so the check below works whether or not earlier
                ' tests paid.
                Dim paid As Decimal = CDec(Query("SELECT CASE WHEN amountpaid IS NULL THEN 0 ELSE amountpaid END FROM Totalbill WHERE studentid=@p0", payer).Rows(0)(0))
                MyProject.Forms.frmMainForm.mnuReceipt.PerformClick()
                Dim f As Receipt = MyProject.Forms.Receipt
                Pick(f.cboClass, "BILLING 2")
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = payer).Selected = True
                ' The due shown before paying, such as 700 if nothing was paid yet.
                Dim due As Decimal = CDec(f.rtbAmountDue.Text)
                ' Preview with no amount is refused, and preview with 300 but no description is
                ' refused too.
                f.btnPreview.PerformClick()
                f.rtbAmountPaid.Text = "300"
                f.btnPreview.PerformClick()
                Assert.Contains("Please supply amount been paid", Messages)
                Assert.Contains("Please selected receipt description", Messages)
                Pick(f.cboDescription, "Being payment of school fees J67")
                ' The cheque box must belong to the Receipt form itself.
                Assert.Same(f, f.txtCheque.FindForm())
                f.txtCheque.Text = "Cheque"
                Dim report As Microsoft.Reporting.WinForms.LocalReport = Nothing
                ' The preview prints, and the viewer's report is caught as it opens.
                OnForm(Of frmReceiptPreview)(Sub(p) p.btnPrint.PerformClick())
                OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                   report = v.ReportContent.LocalReport
                                                   v.Close()
                                               End Sub)
                f.btnPreview.PerformClick()
                Assert.Equal("elneTec.ReportReceipt.rdlc", report.ReportEmbeddedResource)
                Assert.Equal("300", Parameter(report, "AmountReceived"))
                Assert.Equal(payer, Parameter(report, "StudentID"))
                Assert.Equal(CurrentTerm, Parameter(report, "Term"))
                ' With the cheque box filled, the second part carries "Cheque" beside cash.
                Assert.Equal("Cash/Cheque//", Parameter(report, "PaymentMode"))
                ' The feesPaid line of 300 is stored under the chosen description.
                Assert.Equal(300D, CDec(Query("SELECT unitprice FROM feesPaid WHERE StudentID=@p0 AND itemname='Being payment of school fees J67'", payer).Rows(0)(0)))
                ' The total paid rises by exactly 300.
                Assert.Equal(paid + 300D, CDec(Query("SELECT amountpaid FROM Totalbill WHERE studentid=@p0", payer).Rows(0)(0)))
                ' The due shown drops by 300, for example 700 to 400, and the amount box is
                ' cleared.
                Assert.Equal(due - 300D, CDec(f.rtbAmountDue.Text))
                Assert.Equal("", f.rtbAmountPaid.Text)
                f.Close()
            End Sub)
    End Sub

    Private Shared Sub ClickCell(ByVal grid As DataGridView, ByVal row As DataGridViewRow, ByVal column As Integer)
        ' The current cell is set before the click, as a real click would set it.
        grid.CurrentCell = row.Cells(column)
        ' The protected OnCellClick is raised with the cell's column and row.
        ClickOn(grid, "OnCellClick", New DataGridViewCellEventArgs(column, row.Index))
    End Sub

    <Fact>
    Public Sub J76_ReceiptIsAdjustedAndReprinted()
        Run(Sub()
                Paid("7601", 100D)
                MyProject.Forms.frmMainForm.mnuAdjustReceipt.PerformClick()
                Dim f As frmAdjustFeeReceived = MyProject.Forms.frmAdjustFeeReceived
                Pick(f.cboSelectClass, "BILLING 2")
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = payer).Selected = True
                ClickOn(f.lsbStudent)
                ' Column 8 of receipt 7601's row opens frmChangeReceipt.
                ClickCell(f.dgvGeneralLedger, f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("colReceiptNo").Value) = "7601"), 8)
                Dim c As frmChangeReceipt = MyProject.Forms.frmChangeReceipt
                c.rtbAmountPaid.Text = "80"
                ' Saving before a year is chosen is refused.
                c.btnSave.PerformClick()
                Assert.Contains("Please select academic year", Messages)
                Pick(c.cboAcademicYear, CurrentAcademicYear)
                Pick(c.cboTerm, "SECOND TERM")
                c.rtbAmountPaid.Text = ""
                ' An empty amount is refused once year and term are set.
                c.btnSave.PerformClick()
                Assert.Contains("Please enter a valid amount", Messages)
                c.rtbAmountPaid.Text = "80"
                Dim report As Microsoft.Reporting.WinForms.LocalReport = Nothing
                ' Registered before the valid save, so the reprinted receipt is caught.
                OnForm(Of ReportBuiltinViewer)(Sub(v)
                                                   report = v.ReportContent.LocalReport
                                                   v.Close()
                                               End Sub)
                c.btnSave.PerformClick()
                Assert.Contains("Changes Applied Successfully", Messages)
                Assert.Equal("elneTec.ReportReceipt.rdlc", report.ReportEmbeddedResource)
                ' The receipt's line now holds 80 instead of 100.
                Assert.Equal(80D, CDec(Query("SELECT unitprice FROM feesPaid WHERE ReceiptNo='7601'").Rows(0)(0)))
                c.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J77_ReceiptIsRetrievedAndCorrected()
        Run(Sub()
                Paid("7701", 100D)
                ' The total paid before the correction, with NULL counted as 0.
                Dim before As Decimal = CDec(Query("SELECT CASE WHEN amountpaid IS NULL THEN 0 ELSE amountpaid END FROM Totalbill WHERE studentid=@p0", payer).Rows(0)(0))
                MyProject.Forms.frmMainForm.mnuRetrieveReceipt.PerformClick()
                Dim f As frmRetrieveReceipt = MyProject.Forms.frmRetrieveReceipt
                f.rtbIndexNo.Text = payer
                f.btnSearchID.PerformClick()
                f.lsbReceipts.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "7701").Selected = True
                ' Selecting the receipt fills its amount with two decimals.
                Assert.Equal("100.00", f.rtbAmountPaid.Text)
                f.rtbAmountPaid.Text = ""
                ' An empty amount is refused at preview.
                f.btnPreview.PerformClick()
                Assert.Contains("Please supply amount been paid", Messages)
                f.rtbAmountPaid.Text = "90"
                ' Registered before the valid preview, so the preview prints.
                OnForm(Of frmReceiptPreview)(Sub(p) p.btnPrint.PerformClick())
                f.btnPreview.PerformClick()
                Assert.Equal(90D, CDec(Query("SELECT unitprice FROM feesPaid WHERE ReceiptNo='7701'").Rows(0)(0)))
                ' The cut from 100 to 90 lowers the total paid by 10.
                Assert.Equal(before - 10D, CDec(Query("SELECT amountpaid FROM Totalbill WHERE studentid=@p0", payer).Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J77_APayInSlipReceiptIsRetrievedForPreview()
        Run(Sub()
                Paid("7702", 100D)
                ' The receipt is turned into a pay-in slip payment of 100, with no cash.
                Query("UPDATE feesPaid SET cashpayment='False', payinslip='True', payinslipamount='100' WHERE ReceiptNo='7702'")
                MyProject.Forms.frmMainForm.mnuRetrieveReceipt.PerformClick()
                Dim f As frmRetrieveReceipt = MyProject.Forms.frmRetrieveReceipt
                f.rtbIndexNo.Text = payer
                f.btnSearchID.PerformClick()
                f.lsbReceipts.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "7702").Selected = True
                ' Retrieving it restores the pay-in slip flag.
                Assert.True(f.chkPayInSlip.Checked)
                Dim previewed As Boolean
                OnForm(Of frmReceiptPreview)(Sub(p)
                                                 previewed = True
                                                 p.Close()
                                             End Sub)
                f.btnPreview.PerformClick()
                ' The preview must open. On failure, the messages shown are joined into the
                ' assert's text.
                Assert.True(previewed, String.Join(" | ", Messages))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J69_APastStudentWhoOwesIsNotShownInCredit()
        Run(Sub()
                Ready()
                ' BIL069C paid 150 of 100 and BIL069D paid 0 of 100.
                For Each p In {New With {.id = "BIL069C", .paid = 150, .parent = 691}, New With {.id = "BIL069D", .paid = 0, .parent = 692}}
                    ' Each student is added, copied into oldstudents, then removed from student,
                    ' so it exists only as a past student with its total bill.
                    Query("INSERT INTO Student (student_ID, firstname, lastname, parentid) VALUES (@p0, 'Kofi', 'Past', @p2); INSERT oldstudents SELECT * FROM student WHERE student_id=@p0; " &
                          "DELETE FROM student WHERE student_id=@p0; INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES (@p0, 100, @p1)", p.id, p.paid, p.parent)
                Next
                MyProject.Forms.frmReceiveFeeOldStudent.Show()
                Dim f As frmReceiveFeeOldStudent = MyProject.Forms.frmReceiveFeeOldStudent
                ' Only the overpaid student is shown as "Credit". The one who still owes shows an
                ' empty label.
                For Each p In {New With {.id = "BIL069C", .credit = "Credit"}, New With {.id = "BIL069D", .credit = ""}}
                    f.rtbIndexNo.Text = p.id
                    f.btnSearchID.PerformClick()
                    f.lsbStudent.Items(0).Selected = True
                    Assert.Equal(p.id, f.lblStudentID.Text)
                    Assert.Equal(p.credit, f.lblCredit.Text)
                Next
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J69_PastStudentsFeeIsReceivedAndTheReceiptPrinted()
        Run(Sub()
                Ready()
                ' BIL069 becomes a past student in the same way, owing a 400 first-term tuition.
                Query("INSERT INTO Student (student_ID, firstname, lastname, parentid) VALUES ('BIL069', 'Esi', 'Past', '69'); INSERT oldstudents SELECT * FROM student WHERE student_id='BIL069'; " &
                      "DELETE FROM student WHERE student_id='BIL069'; INSERT INTO tblStudentBill (StudentID, Term, AcademicYear, ColName1, Col1) VALUES ('BIL069', 'FIRST TERM', @p0, 'TUITION', 400); " &
                      "INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES ('BIL069', 400, 0)", CurrentAcademicYear)
                MyProject.Forms.frmReceiveFeeOldStudent.Show()
                Dim f As frmReceiveFeeOldStudent = MyProject.Forms.frmReceiveFeeOldStudent
                ' Preview with no student chosen reports nothing to pay.
                f.btnPreview.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("Student does not have any outstanding amount to pay"))
                f.rtbIndexNo.Text = "BIL069"
                f.btnSearchID.PerformClick()
                f.lsbStudent.Items(0).Selected = True
                Assert.Equal("Esi Past", f.rtbReceivedFrom.Text)
                ' The name and the 400 due are filled from the past student's records.
                Assert.Equal(400D, CDec(f.rtbAmountDue.Text))
                f.rtbAmountPaid.Text = "150"
                ' The preview is checked for the student ID and then printed.
                OnForm(Of frmReceiptPreviewOldStudent)(Sub(p)
                                                           Assert.Equal("BIL069", p.lblCustomerCode.Text)
                                                           Pump(500)
                                                           p.btnPrint.PerformClick()
                                                       End Sub)
                f.btnPreview.PerformClick()
                ' The 150 reaches the receipt line, the bill's amount paid and the total paid.
                Assert.Equal(150D, CDec(Query("SELECT unitprice FROM feesPaid WHERE StudentID='BIL069'").Rows(0)(0)))
                Assert.Equal(150D, CDec(Query("SELECT AmountPaid FROM tblStudentBill WHERE StudentID='BIL069'").Rows(0)(0)))
                Assert.Equal(150D, CDec(Query("SELECT amountpaid FROM Totalbill WHERE studentid='BIL069'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J69_APaymentPassesAnOverpaidBillAndIsAddedToWhatEachLaterBillHasPaid()
        Run(Sub()
                Ready()
                ' Four bills in ID order: an earlier year's 100 paid 150 (overpaid), current first
                ' term 400 paid 0, second term 300 paid 100 (200 left), and third term 500 paid
                ' 50.
                Query("INSERT INTO Student (student_ID, firstname, lastname, parentid) VALUES ('BIL169', 'Kofi', 'Past', '169'); INSERT oldstudents SELECT * FROM student WHERE student_id='BIL169'; " &
                      "DELETE FROM student WHERE student_id='BIL169'; INSERT INTO tblStudentBill (StudentID, Term, AcademicYear, ColName1, Col1, AmountPaid) VALUES " &
                      "('BIL169', 'FIRST TERM', '2020/2021', 'TUITION', 100, 150), ('BIL169', 'FIRST TERM', @p0, 'TUITION', 400, 0), ('BIL169', 'SECOND TERM', @p0, 'TUITION', 300, 100), ('BIL169', 'THIRD TERM', @p0, 'TUITION', 500, 50); " &
                      "INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES ('BIL169', 1300, 300)", CurrentAcademicYear)
                MyProject.Forms.frmReceiveFeeOldStudent.Show()
                Dim f As frmReceiveFeeOldStudent = MyProject.Forms.frmReceiveFeeOldStudent
                f.rtbIndexNo.Text = "BIL169"
                f.btnSearchID.PerformClick()
                f.lsbStudent.Items(0).Selected = True
                ' A payment of 600 against those bills.
                f.rtbAmountPaid.Text = "600"
                ' The preview is printed once it opens.
                OnForm(Of frmReceiptPreviewOldStudent)(Sub(p)
                                                           Pump(500)
                                                           p.btnPrint.PerformClick()
                                                       End Sub)
                f.btnPreview.PerformClick()
                ' The second bill is cleared with 400, and the 200 left over exactly clears the third on top of its 100.
                Assert.Equal({150D, 400D, 300D, 50D}, Query("SELECT AmountPaid FROM tblStudentBill WHERE StudentID='BIL169' ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray)
                f.Close()
            End Sub)
    End Sub

End Class
