Option Compare Text

Imports System.Data.SqlClient
Imports System.IO
Imports DataGridViewAutoFilter
Imports System.Drawing.Printing
Imports WebCam_Capture
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Math

Public Class Expenses
    ''' <summary>
    ''' Shared error logger. Each Try/Catch in the form writes the exception message and stack trace
    ''' here, then e-mails the same text through SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    Private printFont As Font
    Private streamToPrint As StreamReader
    ''' <summary>
    ''' Running row number written into column 0 of each grid row that a search fills.
    ''' cboSearch_SelectedIndexChanged and ClearControlContent reset it to 1, so numbering restarts
    ''' with each new result set.
    ''' </summary>
    Dim intCounter As Integer = 1
    Dim TotalCost As Decimal
    ''' <summary>
    ''' Grid index of the row last clicked, set in dgvExpenses_CellClick. btnEditSale_Click and
    ''' btnDelete_Click remove the row at this index, so it only points at the clicked expense while
    ''' the grid has not been reloaded since the click.
    ''' </summary>
    Dim currentRowID As Integer
    ''' <summary>
    ''' Runs when the form opens: applies the icon and theme colour, then loads the category list
    ''' into the combo.
    ''' </summary>
    Private Sub Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' The list is emptied before GetExpenseType appends to it, so each category appears once
        ' per load.
        cboExpenseCategory.Items.Clear()
        dgvExpenses.Select()
        ''''''''
        GetExpenseType()
    End Sub

    ''' <summary>
    ''' Fills cboExpenseCategory with one ListItemData per expensetype row, carrying the category
    ''' name and its id, sorted by name. On any error the reader is closed and the error is logged
    ''' and e-mailed. The combo keeps whatever items were added before the failure, and the user
    ''' sees no message.
    ''' </summary>
    Private Sub GetExpenseType()
        Dim str As String
        Dim reader As SqlDataReader = Nothing
        Try
            str = "SELECT id,categoryname from expensetype order by categoryname Asc"
            reader = CreateReader(str)
            Do While reader.Read
                Me.cboExpenseCategory.Items.Add(New ListItemData((reader("categoryname")), reader("id")))
            Loop
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader Is Nothing = False Then
                reader.Close()
                reader = Nothing
            End If
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the entry fields in a fixed order and stops at the first failure. It shows a message,
    ''' moves focus to that control, paints it yellow and returns False; the yellow is not reset
    ''' here. It returns True only when every check passes, and the cheque rules apply only while
    ''' chkCheque is ticked.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        'Make sure Expense description is entered
        If Trim(txtExpenses.Text) = "" Then
            MsgBox("Please enter expense description", MsgBoxStyle.Exclamation, "ElneTec")
            txtExpenses.Focus()
            txtExpenses.BackColor = Color.Yellow
            Return False
        End If
        'Make sure Expense Category is selected
        If cboExpenseCategory.SelectedIndex = -1 Then
            MsgBox("Please select expense category", MsgBoxStyle.Exclamation, "ElneTec")
            cboExpenseCategory.Focus()
            cboExpenseCategory.BackColor = Color.Yellow
            Return False
        End If
        'Make sure Amount is entered
        If Trim(txtAmount.Text) = "" Then
            MsgBox("Please enter valid expense amount", MsgBoxStyle.Exclamation, "ElneTec")
            txtAmount.Focus()
            txtAmount.BackColor = Color.Yellow
            Return False
        End If
        'Make sure amount is numeric
        If Not IsNumeric(Trim(txtAmount.Text)) Then
            MsgBox("Please enter valid expense amount", MsgBoxStyle.Exclamation, "ElneTec")
            txtAmount.Focus()
            txtAmount.BackColor = Color.Yellow
            Return False
        End If
        'Check Payment
        If chkCheque.Checked = True Then
            'than all should be check
            If rtbCheckAmount.Text = "" Then
                MsgBox("Please enter cheque amount", MsgBoxStyle.Exclamation, "ElneTec")
                rtbCheckAmount.Focus()
                rtbCheckAmount.BackColor = Color.Yellow
                Return False
            End If
            ' Cheque-only payment: the cheque must cover the whole amount. Both values are
            ' compared through Val, so an amount of 500 with a cheque of 500.00 passes, while a
            ' cheque of 450 fails.
            If chkCash.Checked = False Then
                If Val(rtbCheckAmount.Text) <> Val(txtAmount.Text) Then
                    MsgBox("Amount entered should the equal to check amount.", MsgBoxStyle.Exclamation, "ElneTec")
                    rtbCheckAmount.Focus()
                    rtbCheckAmount.BackColor = Color.Yellow
                    Return False
                End If
            End If
            If IsNumeric(Trim(rtbCheckAmount.Text)) = False Then
                MsgBox("Please enter valid Cheque amount", MsgBoxStyle.Exclamation, "ElneTec")
                rtbCheckAmount.Focus()
                rtbCheckAmount.BackColor = Color.Yellow
                Return False
            End If
            'Validate cheque number, bank and branch
            If rtbChequeNo.Text = "" Then
                MsgBox("Please enter Cheque No.", MsgBoxStyle.Exclamation, "ElneTec")
                rtbChequeNo.Focus()
                rtbChequeNo.BackColor = Color.Yellow
                Return False
            End If
            If rtbBank.Text = "" Then
                MsgBox("Please enter Bank Name", MsgBoxStyle.Exclamation, "ElneTec")
                rtbBank.Focus()
                rtbBank.BackColor = Color.Yellow
                Return False
            End If
            If rtbBranch.Text = "" Then
                MsgBox("Please enter Bank Branch", MsgBoxStyle.Exclamation, "ElneTec")
                rtbBranch.Focus()
                rtbBranch.BackColor = Color.Yellow
                Return False
            End If
        End If
        ' Mixed payment: with both boxes ticked the cheque covers part of the amount, so it may be
        ' at most the amount. An amount of 500 with a cheque of 300 passes, leaving 200 in cash; a
        ' cheque of 600 fails.
        If chkCheque.Checked = True And chkCash.Checked = True Then
            'than all should be check
            If Val(rtbCheckAmount.Text) > Val(txtAmount.Text) Then
                MsgBox("Cheque Amount cannot be more than Amount entered.", MsgBoxStyle.Exclamation, "ElneTec")
                rtbCheckAmount.Focus()
                rtbCheckAmount.BackColor = Color.Yellow
                Return False
            End If
        End If


        'Make sure Authorized person is entered
        If Trim(txtAuthorizedBy.Text) = "" Then
            MsgBox("Please enter Authorized By", MsgBoxStyle.Exclamation, "ElneTec")
            txtAuthorizedBy.Focus()
            txtAuthorizedBy.BackColor = Color.Yellow
            Return False
        End If
        'Make sure ReceivedBy is entered
        If Trim(txtReceivedBy.Text) = "" Then
            MsgBox("Please enter Received By", MsgBoxStyle.Exclamation, "ElneTec")
            txtReceivedBy.Focus()
            txtReceivedBy.BackColor = Color.Yellow
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Enables Save and Refresh once an amount is present. It never disables them, and
    ''' ClearSomeControls does not touch their Enabled state, so they stay enabled after the fields
    ''' are cleared.
    ''' </summary>
    Private Sub EnableOkButton()
        If txtAmount.Text = "" Then Exit Sub
        btnOK.Enabled = True
        btnRefresh.Enabled = True
    End Sub


    ''' <summary>
    ''' Saves only after ValidateFormData passes. The Boolean returned by SaveFormData is not used
    ''' here.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If ValidateFormData() = False Then Exit Sub
        'Save Data
        SaveFormData()
    End Sub

    ''' <summary>
    ''' Inserts a new expense, then sets its voucher number (RefNo) equal to the new row's ID,
    ''' clears the entry fields and opens the voucher report. Returns True on success. On any error
    ''' it logs and e-mails the exception, restores the cursor, tells the user and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim Id As Long
        Dim str As String
        Dim ChequeAMT As Decimal
        Dim reader As SqlDataReader = Nothing
        ' ChequeAMT holds the cash portion that goes into CashAmount: the amount minus the cheque
        ' amount when a cheque is used, otherwise the whole amount. An amount of 500 with a 300
        ' cheque gives 200. A cheque-only payment, which validation forces to equal the amount,
        ' gives 0.
        If chkCheque.Checked = True Then
            ChequeAMT = Val(txtAmount.Text) - Val(rtbCheckAmount.Text)
        Else
            ChequeAMT = Val(txtAmount.Text)
        End If
        Try
            Cursor = Cursors.WaitCursor
            'Insert Expense
            str = "INSERT INTO expenses (expensename,amount,dateofexpense,expensecategory,AuthorizedBy,ReceivedBy,Currency,CashPayment,ChequePayment,ChequeAmount,ChequeNo,ChequeBank,ChequeBranch,DateEntered,AmountInWords,CashAmount,Enteredby) OUTPUT INSERTED.ID VALUES (" & DBText(txtExpenses.Text) & "," & DBNum((txtAmount.Text)) & "," & DBDate(dtpExpenseDate.Value) & "," & DBCombo(cboExpenseCategory) & "," & DBText(txtAuthorizedBy.Text) & "," & DBText(txtReceivedBy.Text) & "," & DBText("GHC") & "," & DBText(chkCash.Checked) & "," & DBText(chkCheque.Checked) & "," & DBNum(rtbCheckAmount.Text) & "," & DBText(rtbChequeNo.Text) & "," & DBText(rtbBank.Text) & "," & DBText(rtbBranch.Text) & "," & DBDate(Today) & "," & DBText(ConvertCurrencyToWords(txtAmount.Text)) & "," & DBText(ChequeAMT) & "," & DBText(LoggedInUserName) & ")"

            ' The INSERT carries an OUTPUT INSERTED.ID clause, and its result is taken as the new
            ' ID. Currency is fixed to GHC, the two check-box states are stored through DBText,
            ' and AmountInWords comes from ConvertCurrencyToWords.
            Id = ExecuteSQLReturn(str)
            'Display Refence No in Voucher Number Label
            lblVoucherNumber.Text = Id
            ' RefNo is written in a second statement because the ID is only known after the
            ' insert. GetExpense, UpdateExpense and MoveFormData all look records up by RefNo, so
            ' a row left without it cannot be reached through them.
            ExecuteSQL("UPDATE Expenses SET RefNo=" & Id & " WHERE ID=" & Id)
            ' ClearSomeControls leaves lblVoucherNumber unchanged, so the label still shows the
            ' new voucher number when the report viewer is opened with the PrintVoucher tag.
            ClearSomeControls()
            ReportBuiltinViewer.Tag = "PrintVoucher"
            ReportBuiltinViewer.Show()
            Cursor = Cursors.Default
            SaveFormData = True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader Is Nothing = False Then
                reader.Close()
                reader = Nothing
            End If
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
            Cursor = Cursors.Default
            MsgBox("Unable to save. Please try again")
            SaveFormData = False
        End Try
    End Function

    ''' <summary>
    ''' Adds a category to expensetype only when no row with that name exists yet. It counts
    ''' matching rows first and calls InsertExpenseType when the count is 0.
    ''' </summary>
    Private Sub FindExpenseType(type As String)
        Dim sql As String
        Dim num As Integer
        Cursor = Cursors.WaitCursor
        sql = "SELECT count(*) as num from expensetype where categoryname=" & General.DBText(type)
        Dim reader As SqlDataReader = CreateReader(sql)
        Do While reader.Read
            ' The count arrives as a single row, and its text is converted to Integer on
            ' assignment. num stays 0 if no row is read.
            num = reader("num").ToString
        Loop
        reader.Close()
        reader = Nothing

        If num = 0 Then
            InsertExpenseType(type)
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Inserts one category with isshow set to "Yes". Any error jumps to L0 through On Error, which
    ''' restores the cursor and reports the exception through GeneralError under the given label.
    ''' </summary>
    Private Sub InsertExpenseType(ByVal newExpenseType As String)
        On Error GoTo L0
        Dim id As Long
        Dim sql As String

        'Set cursor
        Cursor = Cursors.WaitCursor

        sql = "INSERT INTO expensetype (categoryname,isshow) VALUES (" & DBText(newExpenseType) & "," & DBText("Yes") & ")"

        id = ExecuteSQLReturn(sql)

        'Set cursor
        Cursor = Cursors.Default
        Exit Sub
L0:
        'Clean up
        Cursor = Cursors.Default
        GeneralError("ExpenseType.InsertEXpenseType", Err.GetException)
    End Sub
    ''' <summary>
    ''' Resets the form after the posting in tsbSave_Click and restarts grid numbering. Unlike
    ''' ClearSomeControls, it clears txtAuthorizedBy but leaves txtReceivedBy, the branch, the
    ''' cheque number and the date. Unticking chkCheque fires chkCheque_CheckedChanged, which
    ''' disables the cheque fields and ticks chkCash.
    ''' </summary>
    Private Sub ClearControlContent()
        txtAmount.Text = ""
        txtExpenses.Text = ""
        intCounter = 1
        cboExpenseCategory.SelectedIndex = -1
        txtAuthorizedBy.Text = ""
        chkCheque.Checked = False
        rtbCheckAmount.Text = ""
        rtbBank.Text = ""
    End Sub

    ''' <summary>
    ''' Removes rows from the top of the grid. The For limit is fixed when the loop starts, so the
    ''' loop runs Rows.Count - 1 times and leaves the last row in place. With 5 rows, j starts at 3
    ''' and four rows are removed.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Dim j As Integer = dgvExpenses.Rows.Count - 2
        Dim i As Integer
        For i = 0 To j
            dgvExpenses.Rows.RemoveAt(0)
            j = j - 1
        Next
    End Sub

    ''' <summary>
    ''' Print handler: names the job "Receipt" and draws a bold 13-point heading inside the page
    ''' margins.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage_1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintDocument1.DocumentName = "Receipt"
        Dim printFont As Font
        Dim text As String = String.Empty
        Dim format As New StringFormat()
        Dim area As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        printFont = New Font("Arial", 13, FontStyle.Bold)

        Dim posX As Single = 0.0F
        ' The first tab stop falls at a tenth of the margin width and the next one a further tenth
        ' after it. For a margin width of 650, the stops sit at 65 and 130.
        Dim cols As Single() = New Single() {e.MarginBounds.Width * 1 / 10, e.MarginBounds.Width * 1 / 10}
        format.SetTabStops(posX, cols)
        e.Graphics.DrawString("Student Information", printFont, Brushes.Black, area, format)
        ' The next area starts two heading line heights below the top margin.
        area = New RectangleF(e.MarginBounds.Left, (e.MarginBounds.Top + (printFont.GetHeight(e.Graphics) * 2)), e.MarginBounds.Width, e.MarginBounds.Height - (printFont.GetHeight(e.Graphics) * 1.5))
        Dim position As Single = 0.0F
        Dim col As Single() = New Single() {10, 10, 10, 10}
        format.SetTabStops(position, col)
        printFont = New Font("Arial", 7, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Print raises PrintPage on PrintDocument1, and that handler produces the page content.
    ''' </summary>
    Private Sub PrintReceipt()
        PrintDocument1.Print()
    End Sub
    ''' <summary>
    ''' Loads the clicked expense into the form and switches to edit mode. Clicks on a row with no
    ''' description, such as the empty new row, are ignored.
    ''' </summary>
    Private Sub dgvExpenses_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvExpenses.CellClick
        If dgvExpenses.CurrentRow.Cells("colExpense").Value Is Nothing Then Exit Sub
        ' Clearing must come before the button changes below, because ClearSomeControls hides
        ' btnEditSale and shows btnOK.
        ClearSomeControls()
        currentRowID = dgvExpenses.CurrentRow.Index
        btnEditSale.Visible = True
        btnDelete.Enabled = True
        btnOK.Visible = False
        'get the selected voucher 
        GetExpense(dgvExpenses.CurrentRow.Cells("colVoucher").Value.ToString)
        lblVoucherNumber.Text = dgvExpenses.CurrentRow.Cells("colVoucher").Value.ToString
    End Sub

    ''' <summary>
    ''' Validates the fields, drops the clicked row from the grid, writes the changes and leaves
    ''' edit mode. The row is removed rather than redrawn, so the edited expense only reappears
    ''' after a new search.
    ''' </summary>
    Private Sub btnEditSale_Click(sender As Object, e As EventArgs) Handles btnEditSale.Click
        If ValidateFormData() = False Then Exit Sub
        ' The row is removed by the index saved at the click, before the database update runs.
        dgvExpenses.Rows.RemoveAt(currentRowID)
        'Update fields in the table expenses
        UpdateExpense()
        ClearSomeControls()
    End Sub

    ''' <summary>
    ''' Rewrites every editable column of the expense whose RefNo is shown in lblVoucherNumber, then
    ''' reopens the voucher report. The cash portion is derived as in SaveFormData: an amount of 500
    ''' with a 200 cheque stores 300 in CashAmount. There is no Try block, so database errors
    ''' propagate to the caller.
    ''' </summary>
    Private Sub UpdateExpense()
        Dim CashPaymentAMt As Decimal
        Dim str As String
        If chkCheque.Checked = True Then
            CashPaymentAMt = Val(txtAmount.Text) - Val(rtbCheckAmount.Text)
        Else
            CashPaymentAMt = Val(txtAmount.Text)
        End If
        str = "UPDATE Expenses SET dateofexpense = " & DBDate(dtpExpenseDate.Value) & ",expensecategory = " & DBCombo(cboExpenseCategory) & ",expensename = " & DBText(txtExpenses.Text) & ",AuthorizedBy = " & DBText(txtAuthorizedBy.Text) & ",ReceivedBy = " & DBText(txtReceivedBy.Text) & ",Amount = " & DBText(txtAmount.Text) & ",CashPayment = " & DBText(chkCash.Checked) & ",ChequePayment = " & DBText(chkCheque.Checked) & ",ChequeAmount = " & DBNum(rtbCheckAmount.Text) & ",ChequeNo = " & DBText(rtbChequeNo.Text) & ",ChequeBank = " & DBText(rtbBank.Text) & ",ChequeBranch = " & DBText(rtbBranch.Text) & ",AmountInWords = " & DBText(ConvertCurrencyToWords(txtAmount.Text)) & ",CashAmount = " & DBText(CashPaymentAMt) & ",Enteredby = " & DBText(LoggedInUserName) & " WHERE refNo =" & DBText(Me.lblVoucherNumber.Text)
        ExecuteSQL(str)
        ReportBuiltinViewer.Tag = "PrintVoucher"
        ReportBuiltinViewer.Show()
    End Sub
    ''' <summary>
    ''' Clears the entry fields and returns to new-entry mode. The grid and the voucher label are
    ''' left as they are.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        'clear relevant fields
        ClearSomeControls()
    End Sub
    ''' <summary>
    ''' Blanks the entry fields, sets the date to today, and restores new-entry mode by hiding Edit
    ''' and showing OK. txtAuthorizedBy and chkCash are left unchanged. Unticking chkCheque also
    ''' disables the cheque fields and ticks chkCash through chkCheque_CheckedChanged.
    ''' </summary>
    Private Sub ClearSomeControls()
        txtAmount.Text = ""
        txtExpenses.Text = ""
        cboExpenseCategory.SelectedIndex = -1
        dtpExpenseDate.Value = Today()
        rtbCheckAmount.Text = ""
        rtbBank.Text = ""
        rtbBranch.Text = ""
        rtbChequeNo.Text = ""
        txtReceivedBy.Text = ""
        btnEditSale.Visible = False
        btnOK.Visible = True
        chkCheque.Checked = False
    End Sub
    ''' <summary>
    ''' An empty description is taken to mean that no expense is loaded. After the user confirms,
    ''' the row leaves the grid only if MoveFormData reports that the delete succeeded.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        'Make sure an expense is selected
        If Trim$(txtExpenses.Text) = "" Then
            MsgBox("Please select Item you want to delete", MsgBoxStyle.Exclamation, "ElneTec")
            txtExpenses.Focus()
            txtExpenses.BackColor = Color.Yellow
            Exit Sub
        End If
        If MsgBox("Do you really want to delete " & dgvExpenses.CurrentRow.Cells("colExpense").Value.ToString, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "ElneTec") = MsgBoxResult.Yes Then
            If MoveFormData() = False Then Exit Sub
            dgvExpenses.Rows.RemoveAt(currentRowID)
            ClearSomeControls()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the expense whose RefNo is in lblVoucherNumber, then clears the label and disables
    ''' Delete, so the same voucher cannot be deleted again from the form. On error it shows a
    ''' message, logs and e-mails the exception, and returns False.
    ''' </summary>
    Private Function MoveFormData() As Boolean
        Dim sql As String
        Try
            Cursor = Cursors.WaitCursor
            'delete from expense table 
            sql = "DELETE FROM Expenses WHERE RefNo=" & DBText(lblVoucherNumber.Text)
            ExecuteSQL(sql)
            lblVoucherNumber.Text = ""
            btnDelete.Enabled = False
            Cursor = Cursors.Default
            MoveFormData = True
        Catch ex As Exception
            MsgBox("Unable to delete. Please try again")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
            MoveFormData = False
        End Try
    End Function

    ''' <summary>
    ''' Copies only the description and voucher number of the clicked row. The CellClick handler
    ''' also handles clicks on the grid and loads the full record.
    ''' </summary>
    Private Sub dgvExpenses_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExpenses.CellContentClick
        If (dgvExpenses.CurrentRow.Cells("colExpense").Value <> "") Then
            txtExpenses.Text = dgvExpenses.CurrentRow.Cells("colExpense").Value.ToString
            lblVoucherNumber.Text = dgvExpenses.CurrentRow.Cells("colVoucher").Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' F1 in the description box opens the help topic for adding expenditure.
    ''' </summary>
    Private Sub txtExpenses_KeyDown(sender As Object, e As KeyEventArgs) Handles txtExpenses.KeyDown
        If e.KeyCode = Keys.F1 Then
            General.OnlineHelp(Me, "adding_expenditure.htm")
        End If
    End Sub
    ''' <summary>
    ''' Typing a description enables Save through EnableOkButton, which acts only when an amount is
    ''' already present.
    ''' </summary>
    Private Sub txtExpenses_TextChanged(sender As Object, e As EventArgs) Handles txtExpenses.TextChanged
        If txtExpenses.Text = "" Then Exit Sub
        EnableOkButton()
    End Sub

    ''' <summary>
    ''' Saves the expense, then posts it through UpdateFrontAccounting with a reference number from
    ''' NextReference, and finally clears the grid and the form. If SaveFormData fails, nothing is
    ''' posted.
    ''' </summary>
    Private Sub tsbSave_Click(sender As Object, e As EventArgs)
        If SaveFormData() = False Then Exit Sub
        Dim refId As Short
        Dim refNo As Short
        Dim currentDate As String
        Dim TransactionType As String

        refId = 1
        refNo = NextReference(CStr(refId))
        ' The date is formatted year-month-day, with the day not zero-padded.
        currentDate = Format(Now, "yyyy-MM-d")
        TransactionType = "expense"

        ' The memo joins the voucher number and the received-by name with " -". The account and
        ' type codes are passed as strings.
        UpdateFrontAccounting(currentDate, CDec(txtAmount.Text), CStr(1060), CStr(4011), lblVoucherNumber.Text & " -" & txtReceivedBy.Text, CStr(4), CStr(refNo), CStr(0), refId, TransactionType)

        'Clean up
        ClearDataGridViewContent()
        ClearControlContent()

    End Sub

    ''' <summary>
    ''' Opens the same help topic as F1 in the description box.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        OnlineHelp(Me, "adding_expenditure.htm")
    End Sub
    ''' <summary>
    ''' The cheque fields are editable only while Cheque is ticked. Unticking clears them and ticks
    ''' Cash, so with chkCash_CheckedChanged the two boxes cannot both be cleared through the UI.
    ''' Ticking Cheque leaves Cash as it is, which gives the mixed case that ValidateFormData
    ''' allows.
    ''' </summary>
    Private Sub chkCheque_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheque.CheckedChanged
        If chkCheque.Checked = True Then
            rtbCheckAmount.Enabled = True
            rtbBank.Enabled = True
            rtbBranch.Enabled = True
            rtbChequeNo.Enabled = True
        Else
            rtbCheckAmount.Enabled = False
            rtbBank.Enabled = False
            rtbBranch.Enabled = False
            rtbChequeNo.Enabled = False
            rtbCheckAmount.Text = ""
            rtbBank.Text = ""
            rtbBranch.Text = ""
            rtbChequeNo.Text = ""
            chkCash.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Unticking Cash ticks Cheque, mirroring chkCheque_CheckedChanged.
    ''' </summary>
    Private Sub chkCash_CheckedChanged(sender As Object, e As EventArgs) Handles chkCash.CheckedChanged
        If chkCash.Checked = False Then
            chkCheque.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Each search choice opens its dialog modally, empties the grid, and fills it from a query
    ''' built from the dialog's controls after the dialog closes. Index 0 searches by voucher, 1 by
    ''' date, 2 by category and 3 by amount. intCounter is reset first so row numbers start at 1.
    ''' </summary>
    Private Sub cboSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSearch.SelectedIndexChanged
        intCounter = 1
        If cboSearch.SelectedIndex = 0 Then 'search by voucher
            frmExpenseSearchVoucher.ShowDialog()
            Me.dgvExpenses.Rows.Clear()
            GetExpenseByVoucherNo()
        End If
        If cboSearch.SelectedIndex = 1 Then 'search by date
            frmExpenseSearchDate.ShowDialog()
            Me.dgvExpenses.Rows.Clear()
            GetExpenseByDate()
        End If
        If cboSearch.SelectedIndex = 2 Then
            frmExpenseSearchByCategory.ShowDialog()
            Me.dgvExpenses.Rows.Clear()
            GetExpenseByType()
        End If
        If cboSearch.SelectedIndex = 3 Then
            frmExpenseSearch.ShowDialog()
            Me.dgvExpenses.Rows.Clear()
            GetExpenseByAmount()
        End If
    End Sub

    ''' <summary>
    ''' Lists expenses whose Amount compares with the value entered in frmExpenseSearch. The
    ''' comparison is &gt;, &lt; or =, depending on the chosen wording.
    ''' </summary>
    Private Sub GetExpenseByAmount()
        Dim sql As String
        Dim reader As SqlDataReader = Nothing
        Dim Amount1 As Decimal
        Dim AmountType As String
        Dim Operators As String

        Amount1 = Val(frmExpenseSearch.txtAmount.Text)
        AmountType = frmExpenseSearch.cboAmountType.Text
        ' Under Option Compare Text these matches ignore case, and any other text, including an
        ' empty selection, falls through to "=". Val turns the amount text into a number, so an
        ' empty box searches for 0. "Greater than" with 100 gives WHERE Amount >100.
        If AmountType = "Greater than" Then
            Operators = ">"
        ElseIf AmountType = "Less than" Then
            Operators = "<"
        Else
            Operators = "="
        End If
        Try
            Cursor = Cursors.WaitCursor
            sql = "SELECT * FROM vwExpenditure WHERE Amount " & Operators & Amount1 & " ORDER BY ID DESC"
            reader = CreateReader(sql)
            While reader.Read
                Dim row As New DataGridViewRow()
                ' CreateCells sizes the row from dgvExpenses' columns. The eight cells below are
                ' written by position and must stay in the grid's column order.
                row.CreateCells(Me.dgvExpenses)
                With row
                    .Cells(0).Value = intCounter
                    .Cells(1).Value = DBGetText(reader("refNo"))
                    .Cells(2).Value = DBGetText(reader("expensename"))
                    .Cells(3).Value = DBGetText(reader("CategoryName"))
                    .Cells(4).Value = DBGetDecimal(reader("Amount"))
                    .Cells(5).Value = FormatDateTime(CDate(reader("dateofexpense")), DateFormat.ShortDate)
                    .Cells(6).Value = DBGetText(reader("AuthorizedBy"))
                    .Cells(7).Value = DBGetText(reader("ReceivedBy"))
                    intCounter += 1
                    Me.dgvExpenses.Rows.Add(row)
                End With
            End While
            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader Is Nothing = False Then
                reader.Close()
                reader = Nothing
            End If
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Lists expenses in the category picked in frmExpenseSearchByCategory, newest ID first.
    ''' </summary>
    Private Sub GetExpenseByType()
        Dim sql As String
        Dim reader As SqlDataReader = Nothing
        Try
            Cursor = Cursors.WaitCursor
            sql = "SELECT * FROM vwExpenditure WHERE expensecategory=" & DBCombo(frmExpenseSearchByCategory.cboExpenseType) & " ORDER BY ID DESC"
            reader = CreateReader(sql)
            While reader.Read
                Dim row As New DataGridViewRow()
                row.CreateCells(Me.dgvExpenses)
                With row
                    .Cells(0).Value = intCounter
                    .Cells(1).Value = DBGetText(reader("refNo"))
                    .Cells(2).Value = DBGetText(reader("expensename"))
                    .Cells(3).Value = DBGetText(reader("CategoryName"))
                    .Cells(4).Value = DBGetDecimal(reader("Amount"))
                    .Cells(5).Value = FormatDateTime(CDate(reader("dateofexpense")), DateFormat.ShortDate)
                    .Cells(6).Value = DBGetText(reader("AuthorizedBy"))
                    .Cells(7).Value = DBGetText(reader("ReceivedBy"))
                    intCounter += 1
                    Me.dgvExpenses.Rows.Add(row)
                End With
            End While
            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader Is Nothing = False Then
                reader.Close()
                reader = Nothing
            End If
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Lists expenses dated between the start and end pickers of frmExpenseSearchDate; BETWEEN
    ''' includes both end dates.
    ''' </summary>
    Private Sub GetExpenseByDate()
        Dim sql As String
        Dim reader As SqlDataReader = Nothing
        Try
            Cursor = Cursors.WaitCursor
            ' Mono's DateTimePicker on a closed dialog gives "" as its Text, so the range is read from Value.
            sql = "SELECT * FROM vwExpenditure WHERE dateofexpense BETWEEN " & DBDate(frmExpenseSearchDate.dtpStartDate.Value) & " AND " & DBDate(frmExpenseSearchDate.dtpEndDate.Value) & " ORDER BY ID DESC"
            reader = CreateReader(sql)
            While reader.Read
                Dim row As New DataGridViewRow()
                row.CreateCells(Me.dgvExpenses)
                With row
                    .Cells(0).Value = intCounter
                    .Cells(1).Value = DBGetText(reader("refNo"))
                    .Cells(2).Value = DBGetText(reader("expensename"))
                    .Cells(3).Value = DBGetText(reader("CategoryName"))
                    .Cells(4).Value = DBGetDecimal(reader("Amount"))
                    .Cells(5).Value = FormatDateTime(CDate(reader("dateofexpense")), DateFormat.ShortDate)
                    .Cells(6).Value = DBGetText(reader("AuthorizedBy"))
                    .Cells(7).Value = DBGetText(reader("ReceivedBy"))
                    intCounter += 1
                    Me.dgvExpenses.Rows.Add(row)
                End With
            End While
            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader Is Nothing = False Then
                reader.Close()
                reader = Nothing
            End If
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
        End Try
    End Sub
    ''' <summary>
    ''' Lists expenses whose RefNo matches the voucher number typed in frmExpenseSearchVoucher.
    ''' Because SaveFormData sets RefNo equal to ID, a number normally finds one expense.
    ''' </summary>
    Private Sub GetExpenseByVoucherNo()
        Dim sql As String
        Dim reader As SqlDataReader = Nothing
        Try
            Cursor = Cursors.WaitCursor
            sql = "SELECT * FROM vwExpenditure WHERE RefNo=" & DBText(frmExpenseSearchVoucher.txtVoucher.Text) & " ORDER BY ID DESC"
            reader = CreateReader(sql)
            While reader.Read

                Dim row As New DataGridViewRow()
                row.CreateCells(Me.dgvExpenses)
                With row
                    .Cells(0).Value = intCounter
                    .Cells(1).Value = DBGetText(reader("refNo"))
                    .Cells(2).Value = DBGetText(reader("expensename"))
                    .Cells(3).Value = DBGetText(reader("CategoryName"))
                    .Cells(4).Value = DBGetDecimal(reader("Amount"))
                    .Cells(5).Value = FormatDateTime(CDate(reader("dateofexpense")), DateFormat.ShortDate)
                    .Cells(6).Value = DBGetText(reader("AuthorizedBy"))
                    .Cells(7).Value = DBGetText(reader("ReceivedBy"))
                    intCounter += 1
                    Me.dgvExpenses.Rows.Add(row)
                End With
            End While
            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader Is Nothing = False Then
                reader.Close()
                reader = Nothing
            End If
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
        End Try
    End Sub

    ''' <summary>
    ''' Loads an expense from the Expenses table into the entry fields for editing. If several rows
    ''' share the RefNo, each one overwrites the fields. With the ID DESC order the lowest ID is
    ''' read last, so its values stay shown.
    ''' </summary>
    Private Sub GetExpense(ByVal voucherNo As String)
        Dim sql As String
        Dim reader As SqlDataReader = Nothing
        Try
            Cursor = Cursors.WaitCursor
            sql = "SELECT * FROM Expenses WHERE refNo=" & DBText(voucherNo) & " ORDER BY ID DESC"
            reader = CreateReader(sql)
            While reader.Read
                Dim row As New DataGridViewRow()
                row.CreateCells(Me.dgvExpenses)
                With row
                    txtExpenses.Text = DBGetText(reader("expensename"))
                    txtAmount.Text = DBGetDecimal(reader("Amount"))
                    dtpExpenseDate.Value = reader("dateofexpense").ToString
                    ' The combo is positioned by looking the category id up among its items.
                    ' IndexOf returns -1 when nothing matches, which leaves no category selected.
                    cboExpenseCategory.SelectedIndex = cboExpenseCategory.Items.IndexOf(DBGetInteger(reader("expensecategory")))
                    ' Order matters here. Setting the check boxes fires their CheckedChanged
                    ' handlers, and unticking Cheque clears the cheque fields, so those fields are
                    ' filled only after both boxes are set. The stored text is converted to
                    ' Boolean on assignment.
                    chkCash.Checked = DBGetText(reader("CashPayment"))
                    chkCheque.Checked = DBGetText(reader("ChequePayment"))
                    rtbCheckAmount.Text = DBGetDecimal(reader("ChequeAmount"))
                    rtbChequeNo.Text = DBGetText(reader("ChequeNo"))
                    rtbBank.Text = DBGetText(reader("ChequeBank"))
                    txtAuthorizedBy.Text = DBGetText(reader("AuthorizedBy"))
                    rtbBranch.Text = DBGetText(reader("ChequeBranch"))
                    txtReceivedBy.Text = DBGetText(reader("ReceivedBy"))
                    intCounter += 1
                End With
            End While
            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader Is Nothing = False Then
                reader.Close()
                reader = Nothing
            End If
            Dim emailMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(emailMessage)
        End Try
    End Sub
End Class
