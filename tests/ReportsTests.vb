Imports System.IO
Imports elneTec
Imports elneTec.My
Imports Microsoft.Reporting.WinForms

''' <summary>Reports and printing: the report viewer, list printing and the PDF printer (J12, J13, J40, J46, J92).</summary>
Public Class ReportsTests

    ''' <summary>The next print dialog (Mono's CommonDialog form) is confirmed or cancelled.</summary>
    Private Shared Sub AnswerPrintDialog(Optional ByVal ok As Boolean = True)
        ' The form is recognised by its class name and caption, not by its type. Any form not
        ' named DialogForm, or whose title is not exactly "Print", gets False and is left
        ' unanswered.
        OnDialog(Function(f)
                     If f.GetType().Name <> "DialogForm" OrElse f.Text <> "Print" Then Return False
                     ' DialogResult is set through BeginInvoke, so it runs on the dialog's own
                     ' message loop after this callback returns. Giving a modal form a
                     ' DialogResult ends its modal loop with that result.
                     f.BeginInvoke(Sub() f.DialogResult = If(ok, DialogResult.OK, DialogResult.Cancel))
                     Return True
                 End Function)
    End Sub

    ''' <summary>The next print preview is closed; the flag tells whether one was shown.</summary>
    Private Shared Function ClosePreview() As Func(Of Boolean)
        ' Both lambdas capture this local. It stays False until a PrintPreviewDialog is seen and
        ' is never reset.
        Dim shown As Boolean
        OnDialog(Function(d)
                     If Not TypeOf d Is PrintPreviewDialog Then Return False
                     shown = True
                     d.BeginInvoke(Sub() d.Close())
                     Return True
                 End Function)
        ' The flag is read when the returned function is called, not when ClosePreview returns. A
        ' caller must call it after the action that could open the preview.
        Return Function() shown
    End Function

    ''' <summary>Prints through the preview that <paramref name="print"/> opens: the print dialog confirmed, then the
    ''' preview's own Print button (Mono's toolbar button "Print") clicked. The printed text holding <paramref name="mark"/>.</summary>
    Friend Shared Function PrintedFromPreview(ByVal print As Object, ByVal mark As String) As String
        ' The time is taken before anything is clicked, so Printed only looks at PDFs written by
        ' this print.
        Dim since As Date = Now
        ' The print dialog answer and the preview handler are both set up before Click, because
        ' the click is what opens them.
        AnswerPrintDialog()
        OnDialog(Function(d)
                     If Not TypeOf d Is PrintPreviewDialog Then Return False
                     d.BeginInvoke(Sub()
                                       ' First throws if the preview has no ToolBar or no button
                                       ' whose tooltip is "Print".
                                       Dim bar As ToolBar = d.Controls.OfType(Of ToolBar)().First()
                                       Dim button As ToolBarButton = bar.Buttons.Cast(Of ToolBarButton)().First(Function(b) b.ToolTipText = "Print")
                                       If bar.Visible AndAlso button.Visible AndAlso button.Enabled Then
                                           ' OnButtonClick is not public, so reflection is used to
                                           ' raise the toolbar's ButtonClick as a real click
                                           ' would. The check before it limits the click to a
                                           ' button a user could actually press.
                                           GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {New ToolBarButtonClickEventArgs(button)})
                                       End If
                                       ' The preview is closed whether or not the button was
                                       ' pressed. If nothing printed, the later Printed call ends
                                       ' in its timeout.
                                       d.Close()
                                   End Sub)
                     Return True
                 End Function)
        Click(print)
        Return Printed(since, mark)
    End Function

    ''' <summary>The text of the PDF written after <paramref name="since"/> that holds <paramref name="mark"/> (others print to
    ''' the same folder); pages end with form feeds. With <paramref name="bbox"/>, each word with its box in points.</summary>
    Friend Shared Function Printed(ByVal since As Date, ByVal mark As String, Optional ByVal bbox As Boolean = False) As String
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The 150 passes bound the wait. Each pass scans the folder once and then calls Pump(200).
        For i As Integer = 1 To 150
            ' A missing folder gives an empty array instead of an exception. Empty files and files
            ' written at or before since are skipped.
            For Each pdf In If(Directory.Exists(folder), New DirectoryInfo(folder).GetFiles("*.pdf"), {}).Where(Function(p) p.LastWriteTime > since AndAlso p.Length > 0)
                ' Each candidate file gets a 300 ms pause before pdftotext reads it.
                Threading.Thread.Sleep(300)
                ' An output name of "-" makes pdftotext write to standard output. -layout keeps
                ' the page's columns, with a form feed after each page. -bbox gives each word with
                ' xMin, yMin, xMax and yMax attributes. The path is quoted so spaces in it
                ' survive.
                Dim run As Process = Process.Start(New ProcessStartInfo("pdftotext", If(bbox, "-bbox", "-layout") & " """ & pdf.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                ' Standard output is read to the end before WaitForExit, so the child never blocks
                ' on a full pipe while this side waits.
                Dim text As String = run.StandardOutput.ReadToEnd()
                run.WaitForExit()
                ' Files are filtered by time only, so a PDF from another print that lacks the mark
                ' is read again on every later pass.
                If text.Contains(mark) Then Return text
            Next
            Pump(200)
        Next
        ' The error names the folder searched and joins the collected Messages.
        Throw New TimeoutException("Nothing was printed to " & folder & "; messages: " & String.Join(" | ", Messages))
    End Function

    ''' <summary>The top left corner of the printed word, in points from the page's.</summary>
    Private Shared Function Corner(ByVal bbox As String, ByVal word As String) As PointF
        ' The word is placed in the pattern unescaped, so it must hold no regex characters. The
        ' match is the first word element whose text is exactly that word. For <word
        ' xMin="72.000000" yMin="73.500000" ...>Student</word> it gives (72, 73.5). With no match
        ' both groups are empty, Val gives 0, and the corner is (0, 0).
        Dim m = Text.RegularExpressions.Regex.Match(bbox, "xMin=""([\d.]+)"" yMin=""([\d.]+)""[^>]*>" & word & "<")
        ' Val always reads a dot as the decimal point, whatever the current culture.
        Return New PointF(CSng(Val(m.Groups(1).Value)), CSng(Val(m.Groups(2).Value)))
    End Function

    ''' <summary>The report the viewer shows (closed afterwards): its name, parameters and first data source's rows.</summary>
    Private Shared Function Shown(ByVal viewer As Form, ByVal content As ReportViewer) As Tuple(Of String, Dictionary(Of String, String), DataTable)
        Pump()
        Dim report = content.LocalReport
        ' Each parameter is kept with its first value only. Item3 is Nothing when the report has
        ' no data source; otherwise the first source's value must be a DataTable for the
        ' DirectCast to succeed.
        Dim result = Tuple.Create(report.ReportEmbeddedResource, report.Parameters.ToDictionary(Function(p) p.Name, Function(p) p.Values(0)),
                                  If(report.DataSources.Count = 0, Nothing, DirectCast(report.DataSources(0).Value, DataTable)))
        ' The viewer is closed only after the tuple has been built.
        viewer.Close()
        Return result
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as an Integer; an empty result fails at Rows(0).
    ''' Tests use it to look up keys of rows they have just inserted.
    ''' </summary>
    Private Shared Function Id(ByVal sql As String, ByVal value As String) As Integer
        Return CInt(Query(sql, value).Rows(0)(0))
    End Function

    <Fact>
    Public Sub J12_AllStudentsArePrinted()
        Run(Sub()
                SignedIn()
                ' The database is started once and shared by the run, so a unique student ID marks
                ' this row among rows other tests add.
                Query("INSERT INTO Student(student_ID,firstname,lastname) VALUES ('RPT-12','Ama','Reportson')")
                MyProject.Forms.frmMainForm.mnuAllStudentReport.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmAllStudent
                ' Column 1 of the grid holds the student ID.
                Assert.Contains(f.dgvStudents.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "RPT-12")
                f.chkHouse.Checked = True
                ' Ticking chkHouse leaves the House column hidden, so "House" must not appear in
                ' the printout.
                Assert.False(f.colHouse.Visible)
                Dim since As Date = Now
                AnswerPrintDialog()
                f.tsbPrint.PerformClick()
                Dim text As String = Printed(since, "RPT-12")
                ' The printed text must begin with the form's caption.
                Assert.StartsWith(f.Text, text.Trim())
                Assert.Contains("RPT-12", text)
                Assert.DoesNotContain("House", text)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub GridPrintPagesRowsAndColumnsAndStartsAgainAfterThePreview()
        Run(Sub()
                SignedIn()
                ' Seventy students make the list long enough to run to at least a third page.
                For i As Integer = 1 To 70
                    Query("INSERT INTO Student(student_ID,firstname,lastname) VALUES (@p0,'Kofi','Pager')", "RPT-P" & i)
                Next
                MyProject.Forms.frmMainForm.mnuAllStudentReport.PerformClick()
                Pump()
                Dim f = MyProject.Forms.frmAllStudent
                ' Cancelling the print dialog shows no preview.
                AnswerPrintDialog(False)
                ' This one handler serves both clicks below. After the cancelled dialog no preview
                ' appears, so the flag is still False; it becomes True only on the second click.
                Dim preview = ClosePreview()
                f.tsbPrintPreview.PerformClick()
                Assert.False(preview())
                ' The preview draws every page once; printing, from the preview's own Print, then starts again at the first row.
                AnswerPrintDialog()
                f.tsbPrintPreview.PerformClick()
                Assert.True(preview())
                ' Splitting on form feed, character 12, gives one string per page as pdftotext
                ' writes them.
                Dim pages As String() = PrintedFromPreview(f.tsbPrintPreview, "RPT-P70").Split(ChrW(12))
                Assert.StartsWith("Student Information", pages(0).Trim())
                ' A newline followed by "1 " finds a line that begins with row number 1.
                Assert.Contains(vbLf & "1 ", pages(0))
                Assert.Contains(pages, Function(p) p.Contains("RPT-P70"))
                Assert.Contains(pages, Function(p) p.Contains("Page 3"))
                ' The columns that do not fit across come on later pages, headed again.
                Assert.Contains(pages, Function(p) p.Contains("Email") AndAlso Not p.Contains("Student ID"))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub PlainTextPrintGoesOnOverPages()
        Run(Sub()
                Dim since As Date = Now
                ' 150 lines in 8-point Verdana cannot fit on one page, so the text must run on.
                Dim p As New PCPrint With {.PrinterFont = New Font("Verdana", 8), .TextToPrint = String.Join(vbCrLf, Enumerable.Range(1, 150).Select(Function(i) "Receipt line " & i))}
                p.Print()
                Dim pages As String() = Printed(since, "Receipt line 150").Split(ChrW(12))
                Assert.Contains("Receipt line 1" & vbLf, pages(0))
                ' The last line may fall on the second or the third page, depending on how many
                ' lines a page holds.
                Assert.Contains("Receipt line 150", pages(1) & pages(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub HandDrawnStudentSheetStartsAtTheMarginsAndIsWhole()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.mnuEditStudentInfo.PerformClick()
                Dim f As EditStudentInfo = MyProject.Forms.EditStudentInfo
                f.txtStudent_ID.Text = "RPT-SHEET"
                Dim since As Date = Now
                f.tsbPrint.PerformClick()
                ' Bounding-box output is asked for so word positions in points can be checked.
                Dim page As String = Printed(since, "RPT-SHEET", True)
                ' Margins of 1 inch (72 points); the heading is tabbed in by 4/10 of the 6.27 inch wide box.
                Assert.InRange(Corner(page, "Student").X, 71, 74)
                Assert.InRange(Corner(page, "Northwood").Y, 71, 74)
                ' Worked from the box: 72 + 0.4 × 6.27 × 72 = 72 + 180.6 = 252.6, inside 250 to
                ' 255.
                Assert.InRange(Corner(page, "Northwood").X, 250, 255)
                ' The label must appear as a word element of its own in the printed sheet.
                Assert.Contains(">Duration:<", page)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J13_ClassListReportShowsTheClassPupils()
        Run(Sub()
                SignedIn()
                Query("INSERT INTO CLASS(ClassName,ISSHOW) VALUES ('Rpt Class 13','Yes')")
                Query("INSERT INTO tblGender(Gender) VALUES ('RptGender')")
                Query("INSERT INTO tblResidenceType(ResidenceType) VALUES ('RptDay')")
                ' The class, gender and residence type are new rows whose keys are looked up and
                ' passed as @p0 to @p2; Nationality and House are given key 1.
                Query("INSERT INTO Student(student_ID,firstname,lastname,class,sex,ResidenceType,Nationality,House) VALUES ('RPT-13','Esi','Listed',@p0,@p1,@p2,1,1)",
                      Id("SELECT ClassID FROM CLASS WHERE ClassName=@p0", "Rpt Class 13"), Id("SELECT ID FROM tblGender WHERE Gender=@p0", "RptGender"),
                      Id("SELECT ID FROM tblResidenceType WHERE ResidenceType=@p0", "RptDay"))
                MyProject.Forms.frmMainForm.mnuPrintClassList.PerformClick()
                Dim f = MyProject.Forms.frmPrintClassList
                ' FindStringExact gives -1 when the class is not listed, which leaves nothing
                ' selected.
                f.cboSelectClass.SelectedIndex = f.cboSelectClass.FindStringExact("Rpt Class 13")
                f.btnPrint.PerformClick()
                Dim report = Shown(MyProject.Forms.ReportBuiltinViewer, MyProject.Forms.ReportBuiltinViewer.ReportContent)
                Assert.Equal("elneTec.ReportClassList.rdlc", report.Item1)
                Assert.Equal("Rpt Class 13", report.Item2("ClassName"))
                ' The class is new, so the student inserted above must be its only pupil.
                Assert.Equal({"RPT-13"}, report.Item3.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("student_ID"))))
                Assert.Equal("RptGender", report.Item3.Rows(0)("Gender"))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J40_ClassesListIsPrinted()
        Run(Sub()
                SignedIn()
                Query("INSERT INTO CLASS(ClassName,ISSHOW,no_on_roll) VALUES ('Rpt Class 40','Yes',7)")
                ' The callback sets these variables, and it is set up before the menu click that
                ' opens ListEditRecords. They are asserted only after that click.
                Dim listed As Boolean, report As Tuple(Of String, Dictionary(Of String, String), DataTable) = Nothing
                OnForm(Of ListEditRecords)(Sub(f)
                                               listed = f.RecordsList.Items.Cast(Of Object).Any(Function(i) i.ToString() = "Rpt Class 40")
                                               f.btnPrint.PerformClick()
                                               report = Shown(MyProject.Forms.ReportBuiltinViewer, MyProject.Forms.ReportBuiltinViewer.ReportContent)
                                               f.ActClose.PerformClick()
                                           End Sub)
                MyProject.Forms.frmMainForm.mnuClassForm.PerformClick()
                Assert.True(listed)
                Assert.Equal("elneTec.ReportClassInfo.rdlc", report.Item1)
                ' Contains is used because every class in the shared database is listed, not only
                ' this one.
                Assert.Contains(report.Item3.Rows.Cast(Of DataRow), Function(r) CStr(r("Classname")) = "Rpt Class 40" AndAlso CInt(r("no_on_roll")) = 7)
            End Sub)
    End Sub

    ''' <summary>Prints a set-up list from its list screen; returns the Description column frmPrintSetupData shows.</summary>
    Private Shared Function PrintedList(ByVal open As Action, ByVal title As String) As List(Of String)
        Dim report As Tuple(Of String, Dictionary(Of String, String), DataTable) = Nothing
        ' The callback is set up first; open() then shows the list screen it acts on.
        OnForm(Of ListEditRecords)(Sub(f)
                                       f.btnPrint.PerformClick()
                                       report = Shown(MyProject.Forms.frmPrintSetupData, MyProject.Forms.frmPrintSetupData.ReportContent)
                                       f.ActClose.PerformClick()
                                   End Sub)
        open()
        Assert.Equal(title, report.Item2("Title"))
        Return report.Item3.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Description"))).ToList()
    End Function

    <Fact>
    Public Sub J46_DepartmentsListIsPrinted()
        Run(Sub()
                SignedIn()
                Query("INSERT INTO Department(deptname) VALUES ('Rpt Science Dept')")
                Assert.Contains("Rpt Science Dept", PrintedList(Sub() MyProject.Forms.frmMainForm.mnuDepartment.PerformClick(), "Department"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ListWithNoReportOfItsOwnPrintsThroughTheSetUpListReport()
        Run(Sub()
                SignedIn()
                Query("INSERT INTO tblEducationLevel(edulevel) VALUES ('Rpt Tertiary')")
                ' frmEduLevel is passed straight to ManageRecords instead of being opened from a
                ' menu.
                Assert.Contains("Rpt Tertiary", PrintedList(Sub() MyProject.Forms.ListEditRecords.ManageRecords(New frmEduLevel), "Edulevel"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ProductMovementWithNoReportIsPrintedFromItsGrid()
        Run(Sub()
                SignedIn()
                MyProject.Forms.frmMainForm.mnuProductDetails.PerformClick()
                Dim f = MyProject.Forms.frmProduct
                f.TabControl1.SelectedTab = f.TabPage2
                ' The row goes straight into the grid, not the database, so the printout can only
                ' come from the grid's contents.
                f.dgvMovementHistory.Rows.Add(1, Today.ToShortDateString(), "Main Store", "RPT-MOVED", 3, 10, 7)
                Dim since As Date = Now
                AnswerPrintDialog()
                f.btnMovementPrint.PerformClick()
                Dim text As String = Printed(since, "RPT-MOVED")
                ' The printout must begin with the "Product Movement" heading.
                Assert.StartsWith("Product Movement", text.Trim())
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J92_DailyCashBookReportShowsTheMoneyReceived()
        Run(Sub()
                SignedIn()
                Query("INSERT INTO CLASS(ClassName,ISSHOW) VALUES ('Rpt Class 92','Yes')")
                Query("INSERT INTO Student(student_ID,firstname,lastname,class,sex,ResidenceType,Nationality,House) VALUES ('RPT-92','Yaw','Payer',@p0,1,1,1,1)", Id("SELECT ClassID FROM CLASS WHERE ClassName=@p0", "Rpt Class 92"))
                Query("INSERT INTO ReceiptDescription (DescriptionText) VALUES ('Tuition J92')")
                ' Today's fees taken at Accounts > Receive Fees, 250 in cash, then 100 by cheque (cash box emptied,
                ' cheque number typed), then today's cash book by category.
                MyProject.Forms.frmMainForm.mnuReceipt.PerformClick()
                Dim r92 = MyProject.Forms.Receipt
                r92.cboClass.SelectedIndex = r92.cboClass.FindStringExact("Rpt Class 92")
                ' The class is new, so item 0 is the student inserted above.
                r92.lsbStudent.Items(0).Selected = True
                r92.cboDescription.SelectedIndex = r92.cboDescription.FindStringExact("Tuition J92")
                For Each paid As String In {"250", "100"}
                    r92.rtbAmountPaid.Text = paid
                    If paid = "100" Then r92.txtCash.Text = "" : r92.txtCheque.Text = "CHQ 92"
                    ' Both form handlers are set up before btnPreview is clicked. The receipt
                    ' preview's Print is pressed and the report viewer then closed, once for each
                    ' payment.
                    OnForm(Of frmReceiptPreview)(Sub(p) Click(p.btnPrint))
                    OnForm(Of ReportBuiltinViewer)(Sub(v) v.Close())
                    Click(r92.btnPreview)
                Next
                r92.Close()
                ' Ordering by ID puts the cash receipt first and the cheque receipt second,
                ' matching the payment order.
                Dim receipts As DataTable = Query("SELECT ReceiptNo FROM feesPaid WHERE StudentID='RPT-92' ORDER BY ID")
                Dim receipt As String = CStr(receipts.Rows(0)(0)), cheque As String = CStr(receipts.Rows(1)(0))
                MyProject.Forms.frmMainForm.mnuDailyCashBook.PerformClick()
                Dim f = MyProject.Forms.frmDailyCashBook
                f.dtpStartDate.Value = Today
                f.dtpEndDate.Value = Today
                ' Each category is paired with the receipt=amount strings it must show; "All" must
                ' show both payments.
                For Each c In {Tuple.Create("Cash Only", {receipt & "=250"}), Tuple.Create("Cheque Only", {cheque & "=100"}), Tuple.Create("All", {receipt & "=250", cheque & "=100"})}
                    f.cboCategory.SelectedIndex = f.cboCategory.FindStringExact(c.Item1)
                    Click(f.btnSearch)
                    ' Both sides are sorted, so grid order does not matter. Cell 3 holds the
                    ' student ID, cell 2 the receipt number and cell 7 the amount.
                    Assert.Equal(c.Item2.OrderBy(Function(t) t), f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(3).Value) = "RPT-92").Select(Function(r) CStr(r.Cells(2).Value) & "=" & CInt(r.Cells(7).Value)).OrderBy(Function(t) t))
                Next
                f.btnPrint.PerformClick()
                Dim report = Shown(MyProject.Forms.ReportBuiltinViewer, MyProject.Forms.ReportBuiltinViewer.ReportContent)
                Assert.Equal("elneTec.ReportDailyCashBook.rdlc", report.Item1)
                ' Single requires exactly one row for the cash receipt, with the name written as
                ' last name then first name.
                Dim row = report.Item3.Rows.Cast(Of DataRow).Single(Function(r) r("ReceiptNo").ToString() = receipt AndAlso r("StudentName").ToString() = "Payer Yaw")
                Assert.Equal(250D, CDec(row("UnitPrice")))
                f.Close()
            End Sub)
    End Sub

    ''' <summary>A fee paid partly by cheque counts once in the grand total, and the pay-in slip category lists only
    ''' the slips of the chosen dates.</summary>
    <Fact>
    Public Sub J92_CashBookCountsAChequeOnceAndKeepsSlipsToThePeriod()
        Run(Sub()
                SignedIn()
                Query("INSERT INTO CLASS(ClassName,ISSHOW) VALUES ('Rpt Class 92B','Yes')")
                Query("INSERT INTO Student(student_ID,firstname,lastname,class,sex,ResidenceType,Nationality,House) VALUES ('RPT-92B','Ama','Split',@p0,1,1,1,1)", Id("SELECT ClassID FROM CLASS WHERE ClassName=@p0", "Rpt Class 92B"))
                ' Receipt 92001 is marked both cash and cheque, with 100 of its 300 by cheque.
                ' Counted once, the January total is 300, not 400.
                Query("INSERT INTO feesPaid (itemname,unitprice,PaymentDate,StudentID,ReceiptNo,cashpayment,chequepayment,chequeamount,payinslip) VALUES ('Tuition',300,@p0,'RPT-92B','92001','True','True',100,'False')", New Date(2001, 1, 10))
                ' Receipt 92002 is a June pay-in slip, outside the January period of the first
                ' search.
                Query("INSERT INTO feesPaid (itemname,unitprice,PaymentDate,StudentID,ReceiptNo,cashpayment,chequepayment,payinslip,payinslipamount) VALUES ('Tuition',50,@p0,'RPT-92B','92002','False','False','True','50')", New Date(2001, 6, 10))
                MyProject.Forms.frmMainForm.mnuDailyCashBook.PerformClick()
                Dim f = MyProject.Forms.frmDailyCashBook
                f.dtpStartDate.Value = New Date(2001, 1, 1)
                f.dtpEndDate.Value = New Date(2001, 1, 31)
                Pick(f.cboCategory, "All")
                Click(f.btnSearch)
                ' 300 is the unit price of 92001 alone; the June row falls outside the dates.
                Assert.Equal("Grand Total: 300", f.btnGrandTotal.Text)
                ' Moving the end date to June brings 92002 into range. "Pay In Slip Only" must
                ' then keep it and drop 92001, whose payinslip is False.
                f.dtpEndDate.Value = New Date(2001, 6, 30)
                Pick(f.cboCategory, "Pay In Slip Only")
                Click(f.btnSearch)
                Assert.Equal({"92002"}, f.dgvGeneralLedger.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(3).Value) = "RPT-92B").Select(Function(r) CStr(r.Cells(2).Value)))
                f.Close()
            End Sub)
    End Sub

End Class
