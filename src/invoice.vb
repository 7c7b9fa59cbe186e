' Records fee items charged to one student and prints an invoice receipt for them. The user picks
' a class and then a student, and adds fee items to dgvFees, either by typing a fee code or by
' picking one from a browse grid filtered by the current term. txtAmountDue shows the running
' total. On print, the order is: tsbPrint reads the receipt number, writes the receipt text to a
' file in PrintFolder, loads that text into txtDisplay, and prints it. It then inserts each grid
' row into feesPaid, adds the total to Totalbill, increments the stored receipt number and clears
' the form. Option Compare Text makes every = and <> string comparison in this file
' case-insensitive, so "Next" and "next" match in MoveNext.
Option Compare Text

Imports System.Data.SqlClient
Imports System.IO
Imports System.Globalization
Imports System.ComponentModel

Public Class invoice

    ''' <summary>
    ''' Feeds feeDataGridView. GetData replaces its DataSource with a fresh table on every query.
    ''' </summary>
    Private bindingSource1 As BindingSource = New BindingSource()

    ''' <summary>
    ''' GetData replaces this adapter on each query, and reloadData reruns its CommandText. The
    ''' adapter created here has no SelectCommand, so reloadData depends on GetData having run
    ''' first.
    ''' </summary>
    Private dataAdapter As SqlDataAdapter = New SqlDataAdapter()
    Private printFont As Font
    Private streamToPrint As StreamReader
    ''' <summary>
    ''' Numbers each added grid row, starting at 1. It goes into cell 1 and rises by one on every
    ''' add, edits included, and nothing shown here resets it.
    ''' </summary>
    Dim intCounter As Integer = 1
    ''' <summary>
    ''' decTotalSale gathers each added row's TotalCost. The total the form displays is recomputed
    ''' from the grid by CalculateTotalCost instead.
    ''' </summary>
    Dim decTotalSale, decDiscount As Decimal
    Dim constVAT, constNHIL As Decimal
    Dim TotalTaxPercentage As Decimal
    Dim TotalCost As Decimal
    ''' <summary>
    ''' Filled by GetReceiptNo and stamped on grid rows, on the receipt text and on every feesPaid
    ''' insert. After saving, UpdateReceiptNo stores ReceiptNo + 1.
    ''' </summary>
    Dim ReceiptNo As Integer
    Dim currentRowID As Integer
    ''' <summary>
    ''' documentContents keeps the whole document text, while stringToPrint is consumed page by page
    ''' and refilled from documentContents after the last page.
    ''' </summary>
    Dim documentContents As String
    Private strlist As New List(Of String)
    Private stringToPrint As String
    Dim cboHouseTextArray As String()
    Dim cboProgrammeTextArray As String()
    Dim cboClassTextArray As String()

    ''' <summary>
    ''' Applies the shared theme colour, then fills cboClass with ListItemData entries (class name
    ''' and ID) and adds each name to its autocomplete list.
    ''' </summary>
    Private Sub invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = General.Theme
        ' Any runtime error jumps to L0. Execution also reaches L0 after the loop ends normally,
        ' and the reader is closed there if it is still open.
        On Error GoTo L0
        Dim sql As String
        sql = "SELECT classID, CLASSNAME FROM CLASS ORDER BY CLASSNAME asc"
        Dim rs As SqlDataReader = General.CreateReader(sql)
        While rs.Read
            cboClass.Items.Add(New ListItemData(rs("classname"), rs("classID")))
            cboClass.AutoCompleteCustomSource.Add(rs("classname"))
        End While
        rs.Close()
        rs = Nothing
L0:
        General.GeneralError("Invoice_Load.formLoad", Err.GetException)
        On Error Resume Next
        If Not rs Is Nothing Then rs.Close() : rs = Nothing
    End Sub

    Private Sub cboClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged
        ' Reloads the student list whenever the class changes, passing the class value obtained
        ' through DBCombo.
        GetStudentInClass(DBCombo(cboClass))
    End Sub

    ''' <summary>
    ''' Builds one list entry per student in the class, ordered by last name. The list is cleared
    ''' first so that a class change replaces the entries instead of appending to them.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname)
        lsbStudent.Items.Clear()
        On Error GoTo L0
        ' Single quotes are doubled so a value containing one stays inside the SQL literal.
        Dim sql As String = "SELECT student_id, firstname,middlenames,lastname FROM student WHERE class='" & Replace(Trim(classname), "'", "''") & "'" & " ORDER BY lastname asc"
        Dim rs As SqlDataReader = General.CreateReader(sql)
        While rs.Read
            Dim Student_ID As String = rs("student_id")
            Dim FName As String = rs("firstname")
            Dim LName As String = rs("lastname")

            ' The tab is the only separator lsbStudent_SelectedIndexChanged splits on. For ID 17,
            ' "17" & Tab & "     Last   First" splits into "17" and "     Last   First", so the
            ' name part keeps its padding and both names.
            Dim ID As String = Student_ID & vbTab & "     " & LName & "   " & FName
            lsbStudent.Items.Add(ID)
        End While
        rs.Close()
        rs = Nothing
L0:
        General.GeneralError("Get Student in Class.EditStudentInfo", Err.GetException)
        On Error Resume Next
        If Not rs Is Nothing Then rs.Close() : rs = Nothing
    End Sub

    Private Sub lsbStudent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim strStudent As String
        Dim strSplit(2) As String
        strStudent = lsbStudent.SelectedItem
        ' In VB, Nothing = "" is True, so when the list is cleared and SelectedItem becomes
        ' Nothing the handler leaves here.
        If strStudent = "" Then Exit Sub
        ' Split returns a new array, so the size declared for strSplit does not limit the result.
        strSplit = strStudent.Split(vbTab)
        txtStudentID.Text = strSplit(0)
        txtStudentName.Text = strSplit(1)
        btnOK.Visible = True
    End Sub

    ''' <summary>
    ''' Resets the header fields after a save or a cancel. txtStudentID, txtFeeItem and txtUnitPrice
    ''' are left as they are.
    ''' </summary>
    Private Sub ClearControlsOnForm()
        txtFeeCode.Text = ""
        txtAmountDue.Text = ""
        txtStudentName.Text = ""
        cboClass.Text = ""
        nudQuantity.Value = 1
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Moves the student selection by one in the direction named by move. Setting SelectedIndex
    ''' raises lsbStudent_SelectedIndexChanged, which fills the student fields. At either end
    ''' nothing changes: with 3 items and row 2 selected, "next" fails the Count - 1 test.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        Dim row As Integer
        row = lsbStudent.SelectedIndex
        ' -1 means no student is selected, so there is nothing to move from.
        If row = -1 Then Exit Sub

        '*** MOVE TO THE PREVIOUS RECORD IN MEMORY ***
        If row <> 0 Then
            If move = "previous" Then
                Dim GoPrevious As Integer
                GoPrevious = row - 1
                lsbStudent.SelectedIndex = GoPrevious
            End If
        End If

        '*** MOVE TO THE NEXT RECORD ***
        If row <> lsbStudent.Items.Count - 1 Then
            If move = "next" Then
                Dim GoNext As Integer
                GoNext = row + 1
                lsbStudent.SelectedIndex = GoNext
            End If
        End If
    End Sub

    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        ' With an empty list this sets SelectedIndex to -1, which clears the selection.
        lsbStudent.SelectedIndex = lsbStudent.Items.Count - 1
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count > 0 Then lsbStudent.SelectedIndex = 0
    End Sub

    Public Sub New()
        ' This call is necessary by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Read data from txt file and set to print
    Private Sub ReadDocument()
        ' The file path is PrintFolder joined directly to the file name, so the setting must end
        ' with a path separator.
        Dim document_name As String = "trash.txt"
        Dim folder As String = My.Settings.PrintFolder
        PrintDocument1.DocumentName = document_name
        'Use FileStream to open the file
        Using fs As New FileStream(folder & document_name, FileMode.Open)
            'Read file content and return to string
            Using sr As StreamReader = New StreamReader(fs)
                documentContents = sr.ReadToEnd()
            End Using
        End Using
        ' Seeds the page-by-page printing in printDocument1_PrintPage.
        stringToPrint = documentContents  'Set content of txt file to the string to print
    End Sub

    'Print            
    Public Sub printDocument1_PrintPage(ByVal sender As Object, _
        ByVal ev As Drawing.Printing.PrintPageEventArgs) _
        Handles PrintDocument1.PrintPage
        ' For a 5000-character text where MeasureString reports 3000 characters fitting, page one
        ' is drawn, 2000 characters remain and HasMorePages is True. The next call prints the
        ' rest, after which the text is refilled from documentContents.
        Dim chars As Integer = 0
        Dim lines As Integer = 0
        'determine how much chars and lines that can be printed in e.marginbounds size then set the value to chars and lines
        ev.Graphics.MeasureString(stringToPrint, Me.Font, ev.MarginBounds.Size, StringFormat.GenericTypographic, chars, lines)
        'print string
        ev.Graphics.DrawString(stringToPrint, Me.Font, Brushes.Black, ev.MarginBounds, StringFormat.GenericTypographic)
        'next page
        stringToPrint = stringToPrint.Substring(chars) ''Trim the printed part
        ev.HasMorePages = stringToPrint.Length > 0 'Set HasMorePages flag and next page will print if flag is set to true
        If Not ev.HasMorePages Then
            stringToPrint = documentContents 'Set the string back and it is ready for being print at the next time
        End If
    End Sub

    Private Sub Sales_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
        End If
    End Sub

    ''' <summary>
    ''' Checks the fee code first and then the fee item. The first empty one gets a message, focus
    ''' and a yellow background, and False is returned. Nothing here resets the yellow colour.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If Trim(txtFeeCode.Text) = "" Then
            MsgBox("Please supply Product Category", MsgBoxStyle.Exclamation, "ElneTec")
            txtFeeCode.Focus()
            txtFeeCode.BackColor = Color.Yellow
            Return False
        End If
        If Trim(txtFeeItem.Text) = "" Then
            MsgBox("Please enter valid product", MsgBoxStyle.Exclamation, "ElneTec")
            txtFeeItem.Focus()
            txtFeeItem.BackColor = Color.Yellow
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Leaving the code box clears the item and price, sets quantity to 1, looks the code up again
    ''' and may enable OK. When a code is present, focus moves to the student name.
    ''' </summary>
    Private Sub txtFeeCode_LostFocus(sender As Object, e As EventArgs) Handles txtFeeCode.LostFocus
        If txtFeeCode.Text = "" Then
            txtFeeItem.Text = ""
        End If
        If txtFeeCode.Text <> "" Then
            txtStudentName.Focus()
        End If
        txtFeeItem.Text = ""
        txtUnitPrice.Text = ""
        nudQuantity.Text = 1
        GetFeeDetails(txtFeeCode.Text)
        EnableOkButton()
    End Sub

    ''' <summary>
    ''' Runs the fee lookup on every non-empty change, keystrokes included. If no fee matches,
    ''' txtFeeItem stays empty and EnableOkButton leaves the buttons as they are.
    ''' </summary>
    Private Sub txtfeeCode_TextChanged(sender As Object, e As EventArgs) Handles txtFeeCode.TextChanged
        If txtFeeCode.Text <> "" Then
            txtFeeItem.Text = ""
            txtUnitPrice.Text = ""
            nudQuantity.Text = 1
            GetFeeDetails(txtFeeCode.Text)
            EnableOkButton()
        End If
    End Sub

    ''' <summary>
    ''' Fills the fee name and price for the code. If several rows match, the last one read wins; if
    ''' none match, both boxes keep the empty values set by the callers.
    ''' </summary>
    Private Sub GetFeeDetails(ByVal FeeCode)
        On Error GoTo L0
        Dim sql As String = "SELECT fee_name,amount FROM otherfees where feecode=" & General.DBText(FeeCode)
        Dim rs As SqlDataReader = General.CreateReader(sql)
        While rs.Read
            txtFeeItem.Text = rs("fee_name").ToString()
            txtUnitPrice.Text = rs("amount").ToString()
        End While
        rs.Close()
        rs = Nothing
L0:
        General.GeneralError("Invoice.GetFeeDetails", Err.GetException)
        On Error Resume Next
        If Not rs Is Nothing Then rs.Close() : rs = Nothing
    End Sub

    ''' <summary>
    ''' Only ever enables the buttons; no path here disables them.
    ''' </summary>
    Private Sub EnableOkButton()
        If txtFeeItem.Text <> "" Then
            btnOK.Enabled = True
            btnRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Order matters: validate, append the row, recompute the total from the grid, then clear the
    ''' entry fields for the next item.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If Not ValidateFormData() Then Exit Sub
        InsertIntoDataGridView("ok")
        CalculateTotalCost()
        ClearSomeControls()
    End Sub

    ''' <summary>
    ''' Reads every row of the receipt table and keeps the last receiptno read. An empty table
    ''' leaves ReceiptNo at its previous value, which is 0 at first.
    ''' </summary>
    Private Sub GetReceiptNo()
        On Error GoTo L0
        Dim sql As String = "SELECT receiptno from receipt"
        Dim rs As SqlDataReader = General.CreateReader(sql)
        While rs.Read
            ReceiptNo = rs("receiptno")
        End While
        rs.Close()
        rs = Nothing
L0:
        Me.Cursor = Cursors.Default
        General.GeneralError("Sales.SaveFormData", Err.GetException)
        On Error Resume Next
        If Not rs Is Nothing Then rs.Close() : rs = Nothing
    End Sub

    ''' <summary>
    ''' Order: fetch the number, build the receipt text, print, then save. An empty txtDisplay (the
    ''' receipt build failed) stops before printing, and a failed print stops before anything is
    ''' written to the database.
    ''' </summary>
    Private Sub tsbPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click
        GetReceiptNo()
        ReadReceiptDataIntoTextFile()
        If txtDisplay.Text = "" Then Exit Sub
        If Not PrintDocument() Then
            MsgBox("No installed printer found on this computer", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        If Not SaveFormData() Then Exit Sub
    End Sub

    ''' <summary>
    ''' Inserts one feesPaid row per grid row, all with the same receipt number and the payment type
    ''' "Invoice". The loop stops at Count - 2, leaving out the last grid row, as CalculateTotalCost
    ''' and ClearDataGridViewContent also do.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        ' These are never assigned here, so each insert stores their default 0 in the three term
        ' columns.
        Dim FirstTerm, SecondTerm, ThirdTerm As Integer
        On Error GoTo L0
        Dim SQL As String
        Me.Cursor = Cursors.WaitCursor
        Dim rowCounter As Integer
        For rowCounter = 0 To dgvFees.Rows.Count - 2
            Dim itemcode As String = dgvFees.Rows(rowCounter).Cells("colItemCode").Value.ToString()
            Dim itemName As String = dgvFees.Rows(rowCounter).Cells("colItemName").Value.ToString()
            Dim unitPrice As Decimal = dgvFees.Rows(rowCounter).Cells("colUnitPrice").Value
            Dim Quantity As Decimal = dgvFees.Rows(rowCounter).Cells("colQuantity").Value
            Dim currentTotalPrice As Decimal = dgvFees.Rows(rowCounter).Cells("colTotalPrice").Value
            ' The date written is the time the row was added to the grid, not the time of saving.
            Dim dateofSale As Date = dgvFees.Rows(rowCounter).Cells("colDateofSale").Value
            Dim studentID As String = dgvFees.Rows(rowCounter).Cells("colStudentID").Value
            Dim receiptnumber As String = CStr(ReceiptNo)
            SQL = "INSERT INTO feesPaid (itemname,unitprice,quantity, TotalPrice,paymentdate,studentID,receiptno,itemcode,FirstTerm,SecondTerm, ThirdTerm, PaymentType) VALUES (" & General.DBText(itemName) & "," & General.DBNum(CStr(unitPrice)) & "," & General.DBNum(CStr(Quantity)) & _
                "," & General.DBNum(CStr(currentTotalPrice)) & "," & General.DBDate(dateofSale) & "," & General.DBText(studentID) & "," & General.DBNum(receiptnumber) & "," & General.DBText(itemcode) & "," & General.DBNum(CStr(FirstTerm)) & "," & General.DBNum(CStr(SecondTerm)) & "," & General.DBNum(CStr(ThirdTerm)) & "," & General.DBText("Invoice") & ")"
            General.ExecuteSQLReturn(SQL)
        Next rowCounter
        ' UpdateBill reads txtAmountDue and txtStudentID, so it must run before
        ' ClearControlsOnForm blanks the amount. The receipt number is advanced only after every
        ' row is inserted.
        UpdateBill()
        UpdateReceiptNo(ReceiptNo)
        ClearControlsOnForm()
        ClearDataGridViewContent()
        Me.Cursor = Cursors.Default
        Return True
' Any error jumps here. The remaining steps, including the bill and receipt-number updates and the
' clearing, are skipped, and False is returned.
L0:
        Me.Cursor = Cursors.Default
        General.GeneralError("Sales.SaveFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Always removes row 0, once per row except the last. For 4 rows, RowNumber is 2, so three
    ''' removals leave one row. The For bound is fixed when the loop starts, so decrementing
    ''' RowNumber inside the loop does not shorten it.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Dim RowNumber As Integer = dgvFees.Rows.Count - 2
        For index = 0 To RowNumber
            dgvFees.Rows.RemoveAt(0)
            RowNumber = RowNumber - 1
        Next
    End Sub

    ''' <summary>
    ''' Adds the invoice total to the student's stored amountpaid. For example, 200 already paid
    ''' plus 150.50 due gives an UPDATE to 350.50. If the student has no Totalbill row, amountDue
    ''' stays 0 and the UPDATE matches nothing.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        On Error GoTo L0
        Dim amountDue As Decimal
        Dim RSql As String = "SELECT amountpaid FROM Totalbill where studentid=" & General.DBText(txtStudentID.Text)
        Dim rs As SqlDataReader = General.CreateReader(RSql)
        While rs.Read
            ' amountDue is a Decimal, so a fractional amountpaid keeps its cents when the new
            ' total is added (150.5 stays 150.5).
            amountDue = rs("amountpaid").ToString()
        End While
        rs.Close()
        rs = Nothing
        Dim SQL As String
        Dim sales As Decimal = amountDue + General.DBNum(txtAmountDue.Text)
        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor
        SQL = "UPDATE Totalbill SET amountpaid =" & General.DBNum(CStr(sales)) & " where studentid=" & General.DBText(txtStudentID.Text)
        General.ExecuteSQL(SQL)
        Me.Cursor = Cursors.Default
        Return True
L0:
        Me.Cursor = Cursors.Default
        General.GeneralError("Invoice.UpdateBill", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' The UPDATE has no WHERE clause, so every row of receipt gets the new number: old 41 becomes
    ''' 42 everywhere.
    ''' </summary>
    Private Function UpdateReceiptNo(ByVal oldReceiptNo As Integer) As Boolean
        Dim newReceiptNo As Integer = oldReceiptNo + 1
        Dim SQL As String
        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor
        SQL = "UPDATE receipt SET receiptno =" & General.DBText(CStr(newReceiptNo))
        General.ExecuteSQL(SQL)
        Me.Cursor = Cursors.Default
        Return True
L0:
        Me.Cursor = Cursors.Default
        General.GeneralError("Sales.UpdateReceiptNo", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Also handles PrintDocument1.PrintPage, so it runs alongside printDocument1_PrintPage. Its
    ''' empty body adds nothing to the page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage_1(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
    End Sub

    Private Sub PrintReceipt()
        ' Print raises the PrintPage handlers above once per page until HasMorePages is False.
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Returns a tab-separated header followed by one line per item, each followed by a blank line.
    ''' For quantity 2, code F01, unit 50 and total 100, the line is "2 F01 50 100.00" with tabs
    ''' between the fields. On an error, the text built so far is returned.
    ''' </summary>
    Private Function GetItemsToPrintReceipt(ByVal receiptnumber As Integer) As String
        On Error GoTo L0
        Dim ReceiptData As String = "Qty" & vbTab & "Description" & vbTab & "Unit" & vbTab & "Total" & vbCrLf & vbCrLf
        Dim sql As String = "SELECT itemcode,quantity,itemname,unitprice,totalcost FROM feePaid where receiptno=" & General.DBText(receiptnumber)
        Dim rs As SqlDataReader = General.CreateReader(sql)
        While rs.Read
            ReceiptData &= CInt(rs("quantity").ToString()) & vbTab & rs("itemcode").ToString() & vbTab & CDec(rs("unitprice")) & vbTab & FormatNumber(CDec(rs("totalcost")), 2) & vbCrLf & vbCrLf
        End While
        rs.Close()
        rs = Nothing
L0:
        General.GeneralError("Sales.GetItemsToPrintReceip", Err.GetException)
        On Error Resume Next
        If Not rs Is Nothing Then rs.Close() : rs = Nothing
        Return ReceiptData
    End Function

    Private Sub dgvFees_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFees.CellContentClick
        ' A Nothing cell equals "" in VB, so clicking an empty row skips the edit setup.
        If dgvFees.CurrentRow.Cells("colItemCode").Value <> "" Then
            ' The row index is kept for btnEditSale, which removes by this index rather than by
            ' the current selection.
            currentRowID = dgvFees.CurrentRow.Index
            ' Switches the form into edit mode: Edit Sale is shown and OK is hidden until
            ' ClearSomeControls runs.
            btnEditSale.Visible = True
            btnDelete.Enabled = True
            btnOK.Visible = False

            txtFeeCode.Text = dgvFees.CurrentRow.Cells("colItemCode").Value.ToString()
            txtFeeItem.Text = dgvFees.CurrentRow.Cells("colItemName").Value.ToString()
            txtStudentID.Text = dgvFees.CurrentRow.Cells("colStudentID").Value.ToString()
            nudQuantity.Text = dgvFees.CurrentRow.Cells("colQuantity").Value.ToString()
            txtUnitPrice.Text = dgvFees.CurrentRow.Cells("colUnitPrice").Value.ToString()
            txtHiddenTotalPrice.Text = dgvFees.CurrentRow.Cells("colTotalPrice").Value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Removes the stored row and appends the edited values as a new row. The edited item therefore
    ''' moves to the bottom of the grid and takes the next intCounter number.
    ''' </summary>
    Private Sub btnEditSale_Click(sender As Object, e As EventArgs) Handles btnEditSale.Click
        If Not ValidateFormData() Then Exit Sub
        dgvFees.Rows.RemoveAt(currentRowID)
        InsertIntoDataGridView("editsale")
        CalculateTotalCost()
        ClearSomeControls()
    End Sub

    ''' <summary>
    ''' Appends one grid row from the entry fields. For a unit price of 25.50 and a quantity of 3,
    ''' TotalCost is 76.50 and the cell shows "76.50". Cells are filled by position: code, counter,
    ''' name, unit price, quantity, total, time, student and receipt number.
    ''' </summary>
    Private Sub InsertIntoDataGridView(ByVal OkType As String)
        Dim rowIndex As Integer = 0
        Dim ListViewRow As New DataGridViewRow
        TotalCost = CDec(txtUnitPrice.Text) * CDec(nudQuantity.Text)
        ListViewRow.CreateCells(dgvFees)

        With ListViewRow
            .Cells(0).Value = txtFeeCode.Text
            .Cells(1).Value = intCounter
            .Cells(2).Value = txtFeeItem.Text
            ' Prices and totals are stored as formatted strings. CalculateTotalCost and
            ' SaveFormData convert them back to Decimal.
            .Cells(3).Value = FormatNumber(txtUnitPrice.Text, 2)
            .Cells(4).Value = nudQuantity.Text
            .Cells(5).Value = FormatNumber(TotalCost, 2)
            .Cells(6).Value = Now
            .Cells(7).Value = txtStudentID.Text
            .Cells(8).Value = ReceiptNo
        End With
        intCounter += 1
        decTotalSale += TotalCost
        dgvFees.Rows.Add(ListViewRow)
    End Sub

    ''' <summary>
    ''' Sums colTotalPrice over every grid row except the last and shows it with two decimals. Rows
    ''' of 76.50 and 20.00 give "96.50".
    ''' </summary>
    Private Sub CalculateTotalCost()
        Dim rowCount As Integer
        Dim decSubTotalSale As Decimal
        For rowCount = 0 To dgvFees.Rows.Count - 2
            decSubTotalSale += CDec(dgvFees.Rows(rowCount).Cells("colTotalPrice").Value)
        Next
        txtAmountDue.Text = FormatNumber(decSubTotalSale, 2)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ClearSomeControls()
    End Sub

    ''' <summary>
    ''' Clears the entry fields and resets quantity to 1. OK is shown again only when a student is
    ''' chosen.
    ''' </summary>
    Private Sub ClearSomeControls()
        txtFeeItem.Text = ""
        txtUnitPrice.Text = ""
        nudQuantity.Text = ""
        txtFeeCode.Text = ""
        nudQuantity.Text = 1
        btnEditSale.Visible = False

        If txtStudentID.Text <> "" Then
            btnOK.Visible = True
        End If
    End Sub


    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Requires a fee code in the entry box and a real current row, not the grid's new-row
        ' placeholder, before offering deletion.
        If Trim(txtFeeCode.Text) = "" OrElse dgvFees.CurrentRow Is Nothing OrElse dgvFees.CurrentRow.IsNewRow Then
            MsgBox("Please select Item you want to delete", MsgBoxStyle.Exclamation, "ElneTec")
            txtFeeCode.Focus()
            txtFeeCode.BackColor = Color.Yellow
            Exit Sub
        Else
            Dim rowCount As Integer
            Dim TotalPriceAmount, TotalDiscountAmount, TotalTaxAmount As Decimal
            Dim result As Integer
            result = MsgBox("Do you really want to delete " & dgvFees.CurrentRow.Cells("colItemName").Value.ToString() & " from product category", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "ElneTec")
            If result = MsgBoxResult.Yes Then
                'Delete
                dgvFees.Rows.RemoveAt(dgvFees.CurrentRow.Index)
                For rowCount = 0 To dgvFees.Rows.Count - 2
                    TotalPriceAmount = CDec(dgvFees.Rows(rowCount).Cells("colTotalPrice").Value) + TotalPriceAmount
                Next
                txtAmountDue.Text = FormatNumber(TotalPriceAmount, 2)
                ClearSomeControls()
            Else
                'Do nothing
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the fee browse panel. Categories are reloaded after clearing cboFeeType so they do not
    ''' pile up. The grid then lists fees for the current term, keyed by the first three characters
    ''' of General.CurrentTerm; a term shorter than three characters makes Substring throw.
    ''' </summary>
    Private Sub btnItemBrowse_Click(sender As Object, e As EventArgs) Handles btnItemBrowse.Click
        cboFeeType.Items.Clear()
        cboFeeType.Visible = True
        btnClose.Visible = True
        BorderLabel.Visible = True
        lblFeeType.Visible = True
        feeDataGridView.Visible = True
        GroupBox1.Visible = True
        Dim cterm As String
        cterm = General.CurrentTerm.Substring(0, 3)
        GetFeeCategory()
        feeDataGridView.DataSource = bindingSource1
        ' A fee matches when any one of its three term columns equals the current term key.
        GetData("select feecode,fee_name,amount from otherfees where term1=" & General.DBText(cterm) & " or term2=" & General.DBText(cterm) & " or term3=" & General.DBText(cterm) & "")
        reloadData()
    End Sub

    Private Sub reloadData()
        ' Reruns the adapter's last query, here the one GetData just ran.
        GetData(dataAdapter.SelectCommand.CommandText)
    End Sub

    Private Sub tsbNextSale_Click(sender As Object, e As EventArgs)
        PrintDocument()
    End Sub

    ''' <summary>
    ''' Sends txtDisplay's text to PCPrint in Verdana 8. Any exception gives False, which tsbPrint
    ''' reports as no printer found.
    ''' </summary>
    Public Function PrintDocument() As Boolean
        Dim Pr As New PCPrint
        Try
            Pr.PrinterFont = New Font("Verdana", 8)
            Dim text As String
            text = txtDisplay.Text
            Pr.TextToPrint = text
            Pr.Print()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Discards the pending items and the header fields without any database writes.
    ''' </summary>
    Private Sub tsbCancelSale_Click(sender As Object, e As EventArgs) Handles tsbCancelSale.Click
        'Cancel Sale
        ClearDataGridViewContent()
        ClearControlsOnForm()
    End Sub

    ''' <summary>
    ''' Builds the receipt as text in PrintFolder\MyFile1.txt, then reads it back into txtDisplay.
    ''' Format items such as {0,5} right-align within at least 5 characters, and longer values are
    ''' not cut. "{0,10}{1,27}" with 3 and "76.50" puts 3 at the end of a 10-wide field and the
    ''' total at the end of the next 27.
    ''' </summary>
    Private Sub ReadReceiptDataIntoTextFile()
        Dim counter As Integer
        General.GetSchoolDetails()
        Dim lpctdata, lpctreader As FileStream
        Dim writedata As StreamWriter
        Dim readdata As StreamReader
        Try
            lpctdata = New FileStream(My.Settings.PrintFolder & "MyFile1.txt", FileMode.Create)
            writedata = New StreamWriter(lpctdata)
            writedata.WriteLine("{0,15}", "------------- Official Receipt -----------")
            writedata.WriteLine()
            writedata.WriteLine("{0,5}", General.SchoolName)
            writedata.WriteLine("{0,5}", General.SchoolLocation)
            writedata.WriteLine("{0,5}", General.SchoolPostal)
            writedata.WriteLine("{0,5}", General.SchoolTel1)
            writedata.WriteLine()
            writedata.WriteLine()
            writedata.WriteLine("{0,5}", "Served By: " & General.LoggedInUserName)
            ' The receipt text is written to MyFile1.txt in PrintFolder and read back into txtDisplay,
            ' which PrintDocument sends to the printer.
            writedata.WriteLine("{0,5}", "Receipt #: " & ReceiptNo)
            writedata.WriteLine("{0,5}", "Date of Sale: " & FormatDateTime(Today, DateFormat.LongDate))
            writedata.WriteLine("{0,5}", "Time: " & FormatDateTime(Now, DateFormat.ShortTime))
            ' counter is still 0 here, so the customer is the student ID of the first grid row. An
            ' empty grid makes this throw into the Catch.
            writedata.WriteLine("{0,5}", "Customer: " & dgvFees.Item("colStudentID", counter).Value)
            writedata.WriteLine()
            writedata.WriteLine("{0,5}{1,32}", "Qty", "Price")
            writedata.WriteLine("--------------------------------------------------")
            ' Unlike the save and total loops, this one covers every grid row, up to RowCount - 1.
            For counter = 0 To dgvFees.RowCount - 1
                writedata.WriteLine()
                writedata.WriteLine("{0,5}", dgvFees.Item("colItemName", counter).Value)
                writedata.WriteLine("{0,10}{1,27}", dgvFees.Item("ColQuantity", counter).Value, dgvFees.Item("colTotalPrice", counter).Value)
            Next
            writedata.WriteLine("{0,5}{1,31}", "Total", FormatNumber(txtAmountDue.Text, 2))
            writedata.WriteLine()
            writedata.WriteLine("{0,5}", "Thank you.")
            writedata.WriteLine("----------------------------------------------------")
            writedata.WriteLine("----------------------------------------------------")
            writedata.WriteLine("{0,5}", "Developed by Example Soft. Tel:000-000000")
            ' The writer and file are closed before the same file is reopened for reading.
            writedata.Close()
            lpctdata.Close()

            lpctreader = New FileStream(My.Settings.PrintFolder & "MyFile1.txt", FileMode.Open)
            readdata = New StreamReader(lpctreader)
            txtDisplay.Text = readdata.ReadToEnd()
            readdata.Close()
            lpctreader.Close()
        Catch ex As Exception
            ' An empty txtDisplay is what makes tsbPrint stop before printing.
            txtDisplay.Text = ""
            General.GeneralError("Invoice.ReadReceiptDataIntoTextFile", ex)
        Finally
            ' Closes whichever streams were opened. Closing a stream that is already closed does
            ' nothing further.
            If writedata IsNot Nothing Then writedata.Close()
            If lpctdata IsNot Nothing Then lpctdata.Close()
            If readdata IsNot Nothing Then readdata.Close()
            If lpctreader IsNot Nothing Then lpctreader.Close()
            writedata = Nothing
            lpctdata = Nothing
        End Try
    End Sub

   
    Private Sub feeDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles feeDataGridView.CellContentClick
        ' Setting txtFeeCode raises its TextChanged handler, which looks up the fee and may enable
        ' OK.
        If feeDataGridView.CurrentRow.Cells("feecode").Value.ToString() <> "" Then
            txtFeeCode.Text = feeDataGridView.CurrentRow.Cells("feecode").Value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Lists each fee type once, sorted, for the category filter in the browse panel.
    ''' </summary>
    Private Sub GetFeeCategory()
        On Error GoTo L0
        Dim sql As String
        sql = "SELECT distinct feetype FROM otherfees ORDER BY feetype asc"
        Dim rs As SqlDataReader = General.CreateReader(sql)
        While rs.Read
            cboFeeType.Items.Add(rs("feetype"))
            cboFeeType.AutoCompleteCustomSource.Add(rs("feetype"))
        End While
        rs.Close()
        rs = Nothing
L0:
        General.GeneralError("Invoice.GetFeeCategory", Err.GetException)
        On Error Resume Next
        If Not rs Is Nothing Then rs.Close() : rs = Nothing
    End Sub

    ''' <summary>
    ''' Runs the query on a new adapter using the DBConnection setting, fills a culture-invariant
    ''' table and binds it to the browse grid. An SqlException shows a message and leaves the old
    ''' binding in place. Other exceptions are not caught here.
    ''' </summary>
    Private Sub GetData(ByVal selectCommand As String)
        Try
            dataAdapter = New SqlDataAdapter(selectCommand, My.Settings.DBConnection)

            Dim commandBuilder As SqlCommandBuilder = New SqlCommandBuilder(dataAdapter)

            Dim table As DataTable = New DataTable()
            table.Locale = CultureInfo.InvariantCulture
            dataAdapter.Fill(table)

            bindingSource1.DataSource = table
            FormatDataGridViewCell()
        Catch ex As SqlException
            MessageBox.Show("To run this example, replace the value of the " + "connectionString variable with a connection string that is " + "valid for your system.")
        End Try
    End Sub

    ''' <summary>
    ''' The column names feecode, fee_name and amount come from the select list, and both fee
    ''' queries return exactly these.
    ''' </summary>
    Private Sub FormatDataGridViewCell()
        feeDataGridView.AutoResizeColumns()

        feeDataGridView.Columns("feecode").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        feeDataGridView.Columns("fee_name").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        feeDataGridView.Columns("feecode").HeaderText = "Code"
        feeDataGridView.Columns("fee_name").HeaderText = "Fee"
        feeDataGridView.Columns("amount").HeaderText = "Amount"

        feeDataGridView.Columns("amount").DefaultCellStyle.Alignment = _
            DataGridViewContentAlignment.MiddleRight
    End Sub


    ''' <summary>
    ''' Only hides the browse panel; its data and binding stay for the next time it opens.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        cboFeeType.Visible = False
        btnClose.Visible = False
        BorderLabel.Visible = False
        lblFeeType.Visible = False
        feeDataGridView.Visible = False
        GroupBox1.Visible = False
    End Sub

    Private Sub tsbHelp_Click(sender As Object, e As EventArgs) Handles tsbHelp.Click

    End Sub

    Private Sub cboFeeType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFeeType.SelectedIndexChanged
        Dim cterm As String
        cterm = General.CurrentTerm.Substring(0, 3)
        ' The parentheses keep the term ORs together; without them, AND would bind first and a fee
        ' of any type whose term2 or term3 matched would be listed.
        GetData("select feecode,fee_name,amount from otherfees where feetype=" & General.DBText(cboFeeType.Text) & " and (term1=" & General.DBText(cterm) & " or term2=" & General.DBText(cterm) & " or term3=" & General.DBText(cterm) & ")")

    End Sub
End Class
