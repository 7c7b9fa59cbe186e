Imports elneTec
Imports elneTec.My

''' <summary>Billing tools (J75, J78-J81, J83-J85): fee breakdown, credit types, receipt descriptions, scholarships, arrears texts, clearing bills, invoices.</summary>
Public Class BillingToolsTests

    ''' <summary>BillingTests' set-up, then a student <paramref name="id"/> in a class of this file's own, billed <paramref name="bill"/> for the first term.</summary>
    Private Shared Sub Student(ByVal id As String, ByVal phone As String, ByVal bill As Decimal, Optional ByVal className As String = "BILL TOOLS")
        ' Ready must run first: the insert below copies Nationality and house from student BIL001,
        ' and an INSERT ... SELECT that finds no BIL001 row adds no student at all.
        BillingTests.Ready()
        ' A class is created only when none of that name exists, so students set up with the same
        ' className share one class; J84 puts BTL084 and BTL184 both in BILL TOOLS this way.
        If Query("SELECT ClassID FROM CLASS WHERE ClassName=@p0", className).Rows.Count = 0 Then Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES (@p0, 'Yes')", className)
        ' MAX(ClassID) yields a single id even if the class name occurs more than once. The
        ' trailing arguments fill @p0, @p1 and @p2 in order, so className is @p2 here.
        Query("INSERT INTO Student (student_ID, firstname, lastname, sex, Nationality, class, house, ResidenceType, PhoneSMS) SELECT @p0, 'Kwesi', 'Tools', 1, Nationality, " &
              "(SELECT MAX(ClassID) FROM CLASS WHERE ClassName=@p2), house, 1, @p1 FROM Student WHERE student_ID='BIL001'", id, phone, className)
        ' Totalbill starts with feedue equal to the bill and amountpaid 0, so the whole bill is
        ' owed: a student billed 400, as in J81, shows a 400 balance.
        Query("INSERT INTO tblStudentBill (StudentID, Term, AcademicYear, ColName1, Col1) VALUES (@p0, 'FIRST TERM', @p1, 'TOOLS FEE', @p2); " &
              "INSERT INTO Totalbill (studentid, feedue, amountpaid) VALUES (@p0, @p2, 0)", id, CurrentAcademicYear, bill)
    End Sub

    <Fact>
    Public Sub J75_ExpectedFeeBreakdownHeadsAColumnPerFee()
        Run(Sub()
                ' The tuition fee from BillingTests.ApplyTuition is expected to appear as a grid
                ' column headed TUITION once the breakdown is built for BILLING 1.
                BillingTests.ApplyTuition()
                Dim f As frmFeeBreakDown = MyProject.Forms.frmFeeBreakDown
                f.Show()
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                Pick(f.cboTerm, "FIRST TERM")
                Pick(f.cboClass, "BILLING 1")
                ' Columns are read only after this click, because the click is what fills
                ' dgvFeeBreakDown.
                f.btnPrintReport.PerformClick()
                Assert.Contains(f.dgvFeeBreakDown.Columns.Cast(Of DataGridViewColumn), Function(c) c.HeaderText = "TUITION")
                f.Close()
            End Sub)
    End Sub

    ''' <summary>Whether the list the list screen's Print showed holds <paramref name="text"/>; the report is closed.</summary>
    Private Shared Function ListPrinted(ByVal text As String) As Boolean
        Dim report As frmPrintSetupData = MyProject.Forms.frmPrintSetupData
        ' Takes the first data source of frmPrintSetupData's local report as a DataTable and looks
        ' for a row whose Description equals the text.
        ListPrinted = CType(report.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow).Any(Function(r) CStr(r("Description")) = text)
        ' The result is computed before the report is closed, so the report is not left open for
        ' later checks.
        report.Close()
    End Function

    <Fact>
    Public Sub J78_CreditTypeIsAddedAndRenamed()
        Run(Sub()
                BillingTests.Ready()
                ' Assigned inside the list-screen handler and read only after the menu click that
                ' opens that screen.
                Dim shown As String = Nothing
                ' Handlers are nested in the order the screens open: the list screen first, then
                ' the add form on ActAdd, then the edit form on ActEdit. Each OnForm is set up
                ' before the click that brings its form up.
                OnForm(Of ListEditRecords)(Sub(l)
                                               OnForm(Of frmCreditType)(Sub(c)
                                                                            c.NumericUpDown1.Value = 1
                                                                            ' This save comes before any name is typed; it is
                                                                            ' what raises the 'Please supply the name for
                                                                            ' credit' message asserted at the end.
                                                                            c.stbSave.PerformClick()
                                                                            ' The name goes into the first TextBox the form
                                                                            ' contains, and the second save stores it.
                                                                            c.Controls.OfType(Of TextBox)().First().Text = "BURSARY J78"
                                                                            c.stbSave.PerformClick()
                                                                        End Sub)
                                               l.ActAdd.PerformClick()
                                               OnForm(Of frmEditCredit)(Sub(e)
                                                                            ' The single-row count at the end shows that this
                                                                            ' edit renames the record rather than adding a
                                                                            ' second one.
                                                                            e.rtbCreditType.Text = "BURSARY J78B"
                                                                            e.tsbSave.PerformClick()
                                                                        End Sub)
                                               l.ActEdit.PerformClick()
                                               ' Read right after the edit, so it holds the renamed
                                               ' entry the list keeps selected.
                                               shown = l.RecordsList.SelectedItem.ToString
                                               ' This opens frmPrintSetupData, which ListPrinted
                                               ' inspects once the list screen has closed.
                                               l.btnPrint.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                ' This click opens the list screen and runs every handler above before the asserts
                ' read shown and the messages.
                MyProject.Forms.frmMainForm.mnuCreditType.PerformClick()
                Assert.Equal("BURSARY J78B", shown)
                Assert.True(ListPrinted("BURSARY J78B"))
                Assert.Contains("Please supply the name for credit", Messages)
                Assert.Equal(1, Query("SELECT ID FROM tblCreditType WHERE CreditName='BURSARY J78B'").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J79_ReceiptDescriptionIsAddedAndRenamed()
        Run(Sub()
                BillingTests.Ready()
                Dim shown As String = Nothing
                OnForm(Of ListEditRecords)(Sub(l)
                                               OnForm(Of frmReceiptDescription)(Sub(c)
                                                                                    c.NumericUpDown1.Value = 1
                                                                                    ' As in J78, this first save with an empty
                                                                                    ' description raises the prompt asserted below; the
                                                                                    ' second save stores the typed text and reports
                                                                                    ' success.
                                                                                    c.stbSave.PerformClick()
                                                                                    c.Controls.OfType(Of TextBox)().First().Text = "Being part payment J79"
                                                                                    c.stbSave.PerformClick()
                                                                                End Sub)
                                               l.ActAdd.PerformClick()
                                               OnForm(Of frmEditReceiptDescription)(Sub(e)
                                                                                        e.rtbReceiptDescription.Text = "Being full payment J79"
                                                                                        e.stbSave.PerformClick()
                                                                                    End Sub)
                                               l.ActEdit.PerformClick()
                                               shown = l.RecordsList.SelectedItem.ToString
                                               l.btnPrint.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuReceiptDescription.PerformClick()
                Assert.Equal("Being full payment J79", shown)
                Assert.True(ListPrinted("Being full payment J79"))
                Assert.Contains("Please supply Receipt Description", Messages)
                Assert.Contains("Receipt Description added sucessfully", Messages)
                ' Exactly one row with the new text means the edit changed the record in place.
                Assert.Equal(1, Query("SELECT DescId FROM ReceiptDescription WHERE DescriptionText='Being full payment J79'").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J79_PasteBesideASelectionKeepsTheSelectedText()
        Run(Sub()
                BillingTests.Ready()
                ' Inserted directly so the list screen can select it by exact text without going
                ' through the add form.
                Query("INSERT INTO ReceiptDescription (DescriptionText) VALUES ('Being payment J79P')")
                OnForm(Of ListEditRecords)(Sub(l)
                                               l.RecordsList.SelectedIndex = l.RecordsList.FindStringExact("Being payment J79P")
                                               OnForm(Of frmEditReceiptDescription)(Sub(e)
                                                                                        Clipboard.SetText(" part")
                                                                                        ' Focus comes first, so the selection set next
                                                                                        ' applies to the focused box.
                                                                                        e.rtbReceiptDescription.Select()
                                                                                        ' Selects the first five characters, 'Being', of
                                                                                        ' 'Being payment J79P'.
                                                                                        e.rtbReceiptDescription.Select(0, 5)
                                                                                        ' The No answer is queued before the paste click
                                                                                        ' raises its question. The expected 'Being part
                                                                                        ' payment J79P' is 'Being' kept, ' part' from the
                                                                                        ' clipboard after it, then the rest unchanged.
                                                                                        Answer(DialogResult.No)
                                                                                        Click(e.stbPaste)
                                                                                        e.stbSave.PerformClick()
                                                                                    End Sub)
                                               l.ActEdit.PerformClick()
                                               l.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuReceiptDescription.PerformClick()
                Assert.Equal(1, Query("SELECT DescId FROM ReceiptDescription WHERE DescriptionText='Being part payment J79P'").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J80_StudentsOnScholarshipAreListedAndPrinted()
        Run(Sub()
                Student("BTL080", "0244000080", 300D)
                ' A 120 BURSARY credit for the current year's first term against a 300 bill; the
                ' search should list the credit amount, 120, not the bill.
                Query("INSERT INTO tblStudentCredit (StudentID, CreditType, Amount, AcademicYear, Term) VALUES ('BTL080', 'BURSARY', 120, @p0, 'FIRST TERM')", CurrentAcademicYear)
                MyProject.Forms.frmMainForm.mnuStudentScholarship.PerformClick()
                Dim f As frmReportStudentonScholarship = MyProject.Forms.frmReportStudentonScholarship
                Pick(f.cboAcademicYear, CurrentAcademicYear)
                Pick(f.cboTerm, "FIRST TERM")
                f.btnSearch.PerformClick()
                ' In dgvGeneralLedger, cell 1 holds the student id and cell 4 the credit amount.
                Assert.Contains(f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "BTL080" AndAlso CDec(r.Cells(4).Value) = 120D)
                f.btnPrint.PerformClick()
                Assert.Equal("elneTec.ReportStudentOnScholarship.rdlc", MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport.ReportEmbeddedResource)
                ' ReportRows reads the rows bound to the built-in viewer, so the printed data, and
                ' not only the grid, must include BTL080.
                Assert.Contains(ReportRows(), Function(r) CStr(r("StudentID")) = "BTL080")
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J81_ArrearsAreTextedToParentsAndPrinted()
        Run(Sub()
                Student("BTL081", "0244000081", 400D)
                SmsTests.StandIns()
                SmsTests.Configure()
                ' Messages already recorded are counted so that only those sent by this screen are
                ' compared below.
                Dim before As Integer = SmsTests.Recorded("sms").Length
                MyProject.Forms.frmMainForm.mnuSMSArrears.PerformClick()
                Dim f As frmSendSMSFeeArrears = MyProject.Forms.frmSendSMSFeeArrears
                ' Picking the class loads its students with balances; BTL081, billed 400 with
                ' nothing paid, shows a balance of 400.
                Pick(f.cboSelectClass, "BILL TOOLS")
                Dim row = f.dgvArrears.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colStudentID").Value) = "BTL081")
                Assert.Equal(400D, CDec(row.Cells("colBalance").Value))
                f.rtbMessage.Text = "Please pay the fees owed."
                f.btnOk.PerformClick()
                Assert.Contains("Message delivered", Messages)
                Dim sent = SmsTests.Recorded("sms").Skip(before)
                ' One message is expected for each student listed in the grid.
                Assert.Equal(f.dgvArrears.RowCount, sent.Count)
                ' Phone 0244000081 goes out as destination 233244000081, with the leading 0
                ' replaced by 233. The body is the typed text, then the student's name and the
                ' balance with two decimals.
                Assert.Contains(sent, Function(m) m.Contains("""destination"":""233244000081""") AndAlso m.Contains("Please pay the fees owed. Student Name: Kwesi  Tools Total Amount: 400.00"))
                f.btnPrint.PerformClick()
                Assert.Equal("elneTec.ReportPrintArrears.rdlc", MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport.ReportEmbeddedResource)
                ' The printed arrears for BTL081 must match the 400 balance the grid showed.
                Assert.Contains(ReportRows(), Function(r) CStr(r("StudentID")) = "BTL081" AndAlso CDec(r("Arrears")) = 400D)
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J84_OneStudentsBillAndFeesAreCleared()
        Run(Sub()
                Student("BTL084", "", 250D)
                Student("BTL184", "", 250D)
                ' Only BTL084 gets a 100 payment and a 50 credit, so clearing can be checked in
                ' all three tables while BTL184 keeps its bill.
                Query("INSERT INTO feesPaid (StudentID, itemname, unitprice) VALUES ('BTL084', 'TOOLS FEE', 100); INSERT INTO tblStudentCredit (StudentID, Amount) VALUES ('BTL084', 50)")
                MyProject.Forms.frmClearBillFees.Show()
                Dim f As frmClearBillFees = MyProject.Forms.frmClearBillFees
                Pick(f.cboClass, "BILL TOOLS")
                f.lsbStudent.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "BTL084").Selected = True
                ' Total fees shows the 250 bill, not reduced by the 100 paid or the 50 credit.
                Assert.Equal(250D, CDec(f.rtbTotalFees.Text))
                f.btnFix.PerformClick()
                Assert.Contains("Issue Fixed", Messages)
                For Each table As String In {"tblStudentBill", "feesPaid", "tblStudentCredit"}
                    Assert.Equal(0, Query("SELECT ID FROM " & table & " WHERE StudentID='BTL084'").Rows.Count)
                Next
                ' The Totalbill row stays but its feedue is reset to 0.
                Assert.Equal(0D, CDec(Query("SELECT feedue FROM Totalbill WHERE studentid='BTL084'").Rows(0)(0)))
                ' The classmate's bill is untouched, so the fix applies only to the selected
                ' student.
                Assert.Equal(1, Query("SELECT ID FROM tblStudentBill WHERE StudentID='BTL184'").Rows.Count)
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' J83 empties four tables for every student, and the other tests share the database: their rows are read
    ''' before and each emptied table gets them back (ids and all) straight after, before any assertion can stop the test.
    ''' </summary>
    <Fact>
    Public Sub J83_AllBillsAndFeesAreDeletedOnlyWhenConfirmed()
        Run(Sub()
                ' Gives BTL083 a bill row, so both the refused and the confirmed delete have
                ' something to act on.
                Student("BTL083", "", 80D)
                Dim tables As String() = {"BillSetup", "tblStudentBill", "Totalbill", "feesPaid"}
                ' Full snapshots are taken in the same order as tables, so kept(i) always belongs
                ' to tables(i).
                Dim kept As DataTable() = tables.Select(Function(t) Query("SELECT * FROM " & t)).ToArray
                Dim f As frmEmptyFeeBillDetails = MyProject.Forms.frmEmptyFeeBillDetails
                f.Show()
                f.chkDeleteBills.Checked = True
                f.chkDeleteFees.Checked = True
                ' Declining the confirmation must leave the bills in place, which BTL083's row
                ' checks next.
                Answer(DialogResult.No)
                f.btnDelete.PerformClick()
                Assert.Equal(1, Query("SELECT ID FROM tblStudentBill WHERE StudentID='BTL083'").Rows.Count)
                Answer(DialogResult.Yes)
                f.btnDelete.PerformClick()
                f.Close()
                ' Counts are taken before restoring; the assert on them waits until the rows are
                ' back.
                Dim left As Integer() = tables.Select(Function(t) Query("SELECT * FROM " & t).Rows.Count).ToArray
                For i As Integer = 0 To 3
                    ' A table that was not emptied keeps its rows and is skipped, since
                    ' reinserting its snapshot would duplicate them, ids included.
                    If left(i) > 0 Then Continue For
                    Dim names = kept(i).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList
                    For Each row As DataRow In kept(i).Rows
                        ' Column names and @p0…@pN follow the snapshot's column order, which is
                        ' also the order of row.ItemArray, so each value lands in its own column.
                        Query("INSERT INTO " & tables(i) & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n, j) "@p" & j)) & ")", row.ItemArray)
                    Next
                Next
                Assert.Contains("Delete Successful", Messages)
                Assert.Equal({0, 0, 0, 0}, left)
                ' BTL083's bill being present again shows that the restore ran.
                Assert.Equal(1, Query("SELECT ID FROM tblStudentBill WHERE StudentID='BTL083'").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub J85_ItemsAreInvoicedToAStudent()
        Run(Sub()
                ' A class of its own with one student, so index 0 picks S85; with a bill of 0,
                ' amountpaid changes only through the invoice.
                Student("S85", "", 0D, "BILL TOOLS 85")
                Query("INSERT INTO otherfees (feecode, fee_name, amount, feetype) VALUES ('B85', 'UNIFORM J85', 45, 'ITEMS')")
                ' This is the highest receipt number before printing; the invoice should carry it
                ' and raise the maximum by one.
                Dim receipt As Integer = CInt(Query("SELECT MAX(receiptno) FROM receipt").Rows(0)(0))
                Dim f As invoice = MyProject.Forms.invoice
                f.Show()
                Pick(f.cboClass, "BILL TOOLS 85")
                f.lsbStudent.SelectedIndex = 0
                f.txtFeeCode.Text = "B85"
                ' Typing the fee code fills the item name from otherfees.
                Assert.Equal("UNIFORM J85", f.txtFeeItem.Text)
                f.nudQuantity.Value = 2
                f.btnOK.PerformClick()
                ' A quantity of 2 at 45 each gives 90.00.
                Assert.Equal("90.00", f.txtAmountDue.Text)
                ' This second OK, with no product category chosen, only raises the prompt.
                f.btnOK.PerformClick()
                Assert.Contains("Please supply Product Category", Messages)
                ' Pages printed before this moment are ignored by ReportsTests.Printed.
                Dim since As Date = Now
                f.tsbPrint.PerformClick()
                Dim page As String = ReportsTests.Printed(since, "UNIFORM J85")
                Assert.Contains("Customer: S85", page)
                Assert.Contains("Receipt #: " & receipt, page)
                Assert.Equal(receipt + 1, CInt(Query("SELECT MAX(receiptno) FROM receipt").Rows(0)(0)))
                Dim paid = Query("SELECT totalprice, paymenttype FROM feesPaid WHERE StudentID='S85'")
                ' The printed invoice is stored in feesPaid with payment type Invoice and the 90
                ' total.
                Assert.Equal("Invoice", paid.Rows(0)("paymenttype"))
                Assert.Equal(90D, CDec(paid.Rows(0)("totalprice")))
                Assert.Equal(CStr(receipt), CStr(Query("SELECT receiptno FROM feesPaid WHERE StudentID='S85'").Rows(0)(0)))
                ' amountpaid moves from 0 to the 90 invoiced.
                Assert.Equal(90D, CDec(Query("SELECT amountpaid FROM Totalbill WHERE studentid='S85'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

End Class
