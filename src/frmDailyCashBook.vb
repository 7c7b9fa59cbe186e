' Builds a cash book for the date range picked on the form. A search clears the grid, then fills
' it with fee, feeding, transport, other income and sales issue rows, writes category totals to
' buttons and shows a revenue sum taken from a separate view. Printing copies the grid rows back
' into tblPrintDailyCash inside a database transaction, then tags and shows a report viewer. The
' grid is the state these steps share: GetDailyCash fills it, SaveFormDataForPrint reads it back
' by column name, and printing works only on rows that a search has already placed there.
Option Compare Text
Public Class frmDailyCashBook
    ''' <summary>
    ''' Every catch block in this class writes the exception message and stack trace here, then
    ''' passes the same text to SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    Dim MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Fills the grid from five sources in a fixed order: fees, feeding, transport, other income
    ''' and sales issues. The last four are taken in cash, so the cheque, pay-in slip and postal
    ''' order categories leave them out. It then writes the cash, cheque, pay-in slip, postal order
    ''' and grand totals to the buttons.
    ''' </summary>
    Private Sub GetDailyCash()
        ' These are declared outside the Try, so they keep whatever was summed before a failure.
        ' As Decimal locals they start at 0, so a source with no rows adds nothing. TotalShipTotal
        ' is the pay-in slip total.
        Dim TotalCashTotal, TotalChequeTotal, TotalShipTotal, TotalPostalOrderTotal As Decimal
        Dim rd As SqlClient.SqlDataReader
        ' The inner joins keep only fee rows whose student and class both match, so every fee row
        ' carries a student name and class name.
        Dim sql As String = "SELECT feesPaid.StudentID,Student.firstname,Student.middlenames,Student.lastname," & _
            "feesPaid.itemname,feesPaid.totalprice,feesPaid.PaymentDate,class.classname,feesPaid.chequepayment," & _
            "feesPaid.cashpayment,feesPaid.ReceiptNo,feesPaid.chequeamount,feesPaid.unitprice,feesPaid.chequeno," & _
            "feesPaid.draftreceiptno,feesPaid.payinslipamount,feesPaid.bankdraftamount,feesPaid.ReceivedBy,feesPaid.quantity," & _
            "feesPaid.totalprice,feesPaid.paymenttype,feesPaid.cashpayment,feesPaid.chequepayment,feesPaid.bankdraft,feesPaid.payinslip," & _
            " feesPaid.chequeamount, feesPaid.ReceivedBy,feesPaid.bankdraftamount,feesPaid.Bank,feesPaid.Branch,feesPaid.PayInSlipNo,feesPaid.ID " &
            "FROM feesPaid INNER JOIN Student ON feesPaid.StudentID = Student.student_ID INNER JOIN " & _
            "class ON Student.class = class.classID"
        ' This is a running row number across all five sources, so numbering continues from one
        ' source into the next. For example, if there are three fee rows numbered 1 to 3, the
        ' first feeding row gets 4.
        Dim ctr As Integer = 1
        ' This is False only for the three non-cash categories. The four later loops test it
        ' before calling rd.Read, so for those categories the queries still run but none of their
        ' rows are read. It is True for "All" and "Cash Only".
        Dim CashIncome As Boolean = cboCategory.Text <> "Cheque Only" And cboCategory.Text <> "Pay In Slip Only" And cboCategory.Text <> "Postal Order/Bank Draft Only"
        Try
            ' check category by user
            If cboCategory.Text = "All" Then
                ' Option Compare Text makes these category matches ignore case. Any category not
                ' matched here adds no clause, so every feesPaid row is read with no date filter
                ' and no ORDER BY.
                sql = sql & " WHERE  (PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
            " AND " & General.DBDate(dtpEndDate.Value) & ") ORDER BY PaymentDate ASC"

            ElseIf cboCategory.Text = "Cheque Only" Then
                ' A payment flagged as both cheque and cash matches neither this clause nor the
                ' Cash Only clause, so it appears only under "All".
                sql = sql & " WHERE  (PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                                " AND " & General.DBDate(dtpEndDate.Value) & ") AND ChequePayment=1 AND CashPayment=0 ORDER BY PaymentDate ASC"
            ElseIf cboCategory.Text = "Cash Only" Then
                sql = sql & " WHERE  (PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                               " AND " & General.DBDate(dtpEndDate.Value) & ") AND ChequePayment=0 AND CashPayment=1 ORDER BY PaymentDate ASC"
            ElseIf cboCategory.Text = "Pay In Slip Only" Then
                ' The clause accepts either the text True or the value 1 in the PayInSlip column.
                sql = sql & " WHERE  (PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                               " AND " & General.DBDate(dtpEndDate.Value) & ") AND PayInSlip IN ('True','1') ORDER BY PaymentDate ASC"

            ElseIf cboCategory.Text = "Postal Order/Bank Draft Only" Then
                sql = sql & " WHERE  (PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                               " AND " & General.DBDate(dtpEndDate.Value) & ") AND BankDraft IN ('True','1') ORDER BY PaymentDate ASC"

            End If
            ' The label shows the final fee query, with the category clause that was chosen.
            lblSqlText.Text = sql
            rd = General.CreateReader(sql)

            While rd.Read
                ' Printing is enabled once any fee, feeding, transport or other income row is
                ' read. Sales issue rows do not enable it.
                btnPrint.Enabled = True
                Dim dgvrLedger As New DataGridViewRow
                ' CreateCells builds one cell per grid column, so indexes 0 to 17 follow the
                ' column order of dgvGeneralLedger.
                dgvrLedger.CreateCells(dgvGeneralLedger)

                With dgvrLedger
                    .Cells(0).Value = ctr

                    .Cells(1).Value = rd("PaymentDate")
                    .Cells(2).Value = General.DBGetText(rd("ReceiptNo"))
                    .Cells(3).Value = General.DBGetText(rd("StudentID"))
                    ' The query reads middle names, but this cell does not show them.
                    .Cells(4).Value = General.DBGetText(rd("LastName")) & " " & General.DBGetText(rd("FirstName"))
                    .Cells(5).Value = General.DBGetText(rd("ClassName"))
                    .Cells(6).Value = General.DBGetText(rd("ItemName"))
                    .Cells(7).Value = General.DBGetDecimal(rd("UnitPrice"))
                    .Cells(8).Value = General.DBGetDecimal(rd("ChequeAmount"))
                    .Cells(9).Value = General.DBGetText(rd("chequeno"))
                    ' The cash part of a fee is the unit price less the cheque amount, and
                    ' TotalCashTotal sums this cell. For example, a unit price of 500 with a
                    ' cheque of 200 gives cash 300.
                    .Cells(10).Value = General.DBGetDecimal(rd("UnitPrice")) - General.DBGetDecimal(rd("ChequeAmount"))
                    ' The pay-in slip and bank draft amounts go in as text, unlike the decimal
                    ' cells 7, 8 and 10.
                    .Cells(11).Value = General.DBGetText(rd("PayInSlipAmount"))
                    .Cells(12).Value = General.DBGetText(rd("PayInSlipNo"))
                    .Cells(13).Value = General.DBGetText(rd("draftreceiptno"))
                    .Cells(14).Value = General.DBGetText(rd("bankdraftamount"))
                    .Cells(15).Value = General.DBGetText(rd("Bank"))
                    .Cells(16).Value = General.DBGetText(rd("Branch"))
                    .Cells(17).Value = General.DBGetText(rd("ReceivedBy"))

                    ' The four totals read cells 10, 8, 11 and 14. Cells 11 and 14 hold text, and
                    ' Val reads empty text as 0.
                    TotalCashTotal = TotalCashTotal + Val(dgvrLedger.Cells(10).Value)
                    TotalChequeTotal = TotalChequeTotal + Val(dgvrLedger.Cells(8).Value)
                    TotalShipTotal = TotalShipTotal + Val(dgvrLedger.Cells(11).Value)
                    TotalPostalOrderTotal = TotalPostalOrderTotal + Val(dgvrLedger.Cells(14).Value)
                End With
                ctr = ctr + 1
                dgvGeneralLedger.Rows.Add(dgvrLedger)

            End While
            rd.Close()
            rd = Nothing
            '----------------------------------------------------------

            sql = "SELECT * FROM TBLFEEDINGFEEPAID WHERE  (PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                       " AND " & General.DBDate(dtpEndDate.Value) & ")"
            rd = General.CreateReader(sql)
            ' CashIncome is tested first with AndAlso, so for a non-cash category Read is never
            ' called and the loop body never runs.
            While CashIncome AndAlso rd.Read
                btnPrint.Enabled = True
                Dim dgvrLedger As New DataGridViewRow
                dgvrLedger.CreateCells(dgvGeneralLedger)

                With dgvrLedger
                    .Cells(0).Value = ctr

                    .Cells(1).Value = rd("PaidDate")
                    .Cells(2).Value = General.DBGetText(rd("ReceiptNo"))
                    .Cells(3).Value = General.DBGetText(rd("StudentID"))
                    .Cells(4).Value = General.DBGetText(rd("StudentName"))
                    .Cells(5).Value = General.DBGetText(rd("ClassName"))
                    .Cells(6).Value = General.DBGetText(rd("narration"))
                    .Cells(7).Value = General.DBGetDecimal(rd("FeeAmt"))
                    ' Only cell 7 holds an amount here. Cells 8 to 16 are empty, so the cheque,
                    ' pay-in slip and draft totals never count these rows.
                    .Cells(8).Value = ""
                    .Cells(9).Value = ""
                    .Cells(10).Value = ""
                    .Cells(11).Value = ""
                    .Cells(12).Value = ""
                    .Cells(13).Value = ""
                    .Cells(14).Value = ""
                    .Cells(15).Value = ""
                    .Cells(16).Value = ""
                    .Cells(17).Value = General.DBGetText(rd("ReceivedBy"))
                    ' The whole fee counts as cash, read from cell 7 rather than cell 10 as for
                    ' fee rows. For example, a FeeAmt of 50 adds 50 to TotalCashTotal.
                    TotalCashTotal = TotalCashTotal + Val(.Cells(7).Value)

                End With
                ctr = ctr + 1
                dgvGeneralLedger.Rows.Add(dgvrLedger)

            End While
            rd.Close()
            rd = Nothing

            ' Transport rows use the same layout and cash rule as feeding rows and come after them
            ' in the grid.
            sql = "SELECT * FROM TBLTRANSPORTATIONFEEPAID WHERE  (PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) &
                      " AND " & General.DBDate(dtpEndDate.Value) & ")"
            rd = General.CreateReader(sql)
            While CashIncome AndAlso rd.Read
                btnPrint.Enabled = True
                Dim dgvrLedger As New DataGridViewRow
                dgvrLedger.CreateCells(dgvGeneralLedger)

                With dgvrLedger
                    .Cells(0).Value = ctr

                    .Cells(1).Value = rd("PaidDate")
                    .Cells(2).Value = General.DBGetText(rd("ReceiptNo"))
                    .Cells(3).Value = General.DBGetText(rd("StudentID"))
                    .Cells(4).Value = General.DBGetText(rd("StudentName"))
                    .Cells(5).Value = General.DBGetText(rd("ClassName"))
                    .Cells(6).Value = General.DBGetText(rd("narration"))
                    .Cells(7).Value = General.DBGetDecimal(rd("FeeAmt"))
                    .Cells(8).Value = ""
                    .Cells(9).Value = ""
                    .Cells(10).Value = ""
                    .Cells(11).Value = ""
                    .Cells(12).Value = ""
                    .Cells(13).Value = ""
                    .Cells(14).Value = ""
                    .Cells(15).Value = ""
                    .Cells(16).Value = ""
                    .Cells(17).Value = General.DBGetText(rd("ReceivedBy"))
                    TotalCashTotal = TotalCashTotal + Val(.Cells(7).Value)
                End With
                ctr = ctr + 1
                dgvGeneralLedger.Rows.Add(dgvrLedger)
            End While
            rd.Close()

            rd = Nothing

            ' Other income rows have no receipt, student or class, so cells 2 to 5 stay empty. The
            ' person column is filled from PostedBy instead of ReceivedBy.
            sql = "SELECT * FROM TBLOTHERINCOME WHERE  (PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) &
                " AND " & General.DBDate(dtpEndDate.Value) & ")"
            rd = General.CreateReader(sql)
            While CashIncome AndAlso rd.Read
                btnPrint.Enabled = True
                Dim dgvrLedger As New DataGridViewRow
                dgvrLedger.CreateCells(dgvGeneralLedger)

                With dgvrLedger
                    .Cells(0).Value = ctr

                    .Cells(1).Value = rd("PaidDate")
                    .Cells(2).Value = ""
                    .Cells(3).Value = ""
                    .Cells(4).Value = ""
                    .Cells(5).Value = ""
                    .Cells(6).Value = General.DBGetText(rd("narration"))
                    .Cells(7).Value = General.DBGetDecimal(rd("FeeAmt"))
                    .Cells(8).Value = ""
                    .Cells(9).Value = ""
                    .Cells(10).Value = ""
                    .Cells(11).Value = ""
                    .Cells(12).Value = ""
                    .Cells(13).Value = ""
                    .Cells(14).Value = ""
                    .Cells(15).Value = ""
                    .Cells(16).Value = ""
                    .Cells(17).Value = General.DBGetText(rd("PostedBy"))
                    TotalCashTotal = TotalCashTotal + Val(.Cells(7).Value)
                End With
                ctr = ctr + 1
                dgvGeneralLedger.Rows.Add(dgvrLedger)
            End While
            rd.Close()
            rd = Nothing

            ' Only the listed columns are read. The ORDER BY sorts these rows among themselves
            ' only; the grid as a whole is grouped by source, not sorted by date.
            sql = "SELECT DateIssued,ReceiptNo,Article,TotalPrice,IssueTo,Enteredby FROM tblIssues WHERE  (DateIssued BETWEEN " & General.DBDate(dtpStartDate.Value) &
               " AND " & General.DBDate(dtpEndDate.Value) & ") ORDER BY DateIssued ASC"
            rd = General.CreateReader(sql)
            While CashIncome AndAlso rd.Read
                Dim dgvrLedger As New DataGridViewRow
                dgvrLedger.CreateCells(dgvGeneralLedger)

                With dgvrLedger
                    .Cells(0).Value = ctr

                    .Cells(1).Value = rd("DateIssued")
                    .Cells(2).Value = General.DBGetText(rd("ReceiptNo"))
                    .Cells(3).Value = ""
                    ' The recipient goes in the name column and the article in the particulars
                    ' column. There is no student ID or class.
                    .Cells(4).Value = General.DBGetText(rd("IssueTo"))
                    .Cells(5).Value = ""
                    .Cells(6).Value = General.DBGetText(rd("Article"))
                    .Cells(7).Value = General.DBGetDecimal(rd("TotalPrice"))
                    .Cells(8).Value = ""
                    .Cells(9).Value = ""
                    .Cells(10).Value = ""
                    .Cells(11).Value = ""
                    .Cells(12).Value = ""
                    .Cells(13).Value = ""
                    .Cells(14).Value = ""
                    .Cells(15).Value = ""
                    .Cells(16).Value = ""
                    .Cells(17).Value = General.DBGetText(rd("EnteredBy"))
                    TotalCashTotal = TotalCashTotal + Val(.Cells(7).Value)
                End With
                ctr = ctr + 1
                dgvGeneralLedger.Rows.Add(dgvrLedger)
            End While
            rd.Close()
            rd = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
            ' Each reader is closed before the next query reuses rd, so only the current reader
            ' can still be open here. Rows added before the failure stay in the grid, the totals
            ' below count them, and the user sees the error message.
            If Not rd Is Nothing Then
                rd.Close()
                rd = Nothing
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' These lines run after a success and after a caught error alike, so after a failure they
        ' show partial sums.
        btnTotalCash.Text = "Total Cash Amount: GHC: " & TotalCashTotal
        btnChequeTotal.Text = "Total Cheque Amount: GHC: " & TotalChequeTotal
        btnSlipAmount.Text = "Total Pay In Slip Amount: GHC: " & TotalShipTotal
        btnTotalOrder.Text = "Total B Order/ P Order: GHC: " & TotalPostalOrderTotal
        ' The grand total is the sum of the four category totals. For example, cash 300, cheque
        ' 200, slip 0 and draft 0 give 500.
        btnGrandTotal.Text = "Grand Total: " & (TotalCashTotal + TotalChequeTotal + TotalShipTotal + TotalPostalOrderTotal)
    End Sub
    Private Sub GetTotalRevenue()
        Dim rd As SqlClient.SqlDataReader
        Dim sql As String

        Try
            ' This sums UnitPrice from a view for the date range with no category clause. Under
            ' "Cheque Only" it can therefore exceed the grid's grand total.
            sql = "SELECT SUM(UnitPrice) AS TotalRevenue " & _
                   "FROM vwDailyCashRegister WHERE (PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                   " AND " & General.DBDate(dtpEndDate.Value) & ")"
            rd = General.CreateReader(sql)
            While rd.Read
                ' SUM over no rows returns NULL, whose ToString is empty. In that case the button
                ' shows zero.
                If rd.Item("TotalRevenue").ToString() <> String.Empty Then
                    ' The "N" format with the invariant culture uses comma grouping and two
                    ' decimals, so 1234.5 shows as "1,234.50" whatever the machine's locale.
                    btnTotalRevenue.Text = CDbl(rd.Item("TotalRevenue")).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                Else
                    btnTotalRevenue.Text = CDbl(0).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                End If
            End While
            rd.Close()
            rd = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
            If Not rd Is Nothing Then
                rd.Close()
                rd = Nothing
            End If
            ' On failure the button keeps its previous text, and unlike GetDailyCash no message
            ' box is shown.
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' The end date cannot be later than today. Setting SelectedIndex to 0 picks the first category
    ''' in the list and raises SelectedIndexChanged.
    ''' </summary>
    Private Sub frmDailyCashBook_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        dtpEndDate.MaxDate = Today
        cboCategory.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Empties the grid before a new search so rows from earlier searches do not pile up.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            dgvGeneralLedger.Visible = True
            If dgvGeneralLedger.RowCount > 0 Then
                dgvGeneralLedger.Rows.Clear()
                ' AllowUserToAddRows keeps the blank new row at the bottom of the grid.
                ' SaveFormDataForPrint skips that row by stopping at Rows.Count - 2.
                dgvGeneralLedger.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing must come first, or the new search's rows would be appended to the old ones. The
    ''' revenue figure is fetched after the grid and totals are filled.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ClearDataGridViewContent()
        GetDailyCash()
        GetTotalRevenue()
    End Sub

    Private Function ValidateFormData() As Boolean

    End Function
    ''' <summary>
    ''' Replaces the contents of tblPrintDailyCash with the current grid rows and returns True on
    ''' commit. Any failure rolls back, logs, and returns False so that printing stops.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean
        Try
            Dim INSERTSQL As String
            Dim RecordCount As Integer
            Me.Cursor = Cursors.WaitCursor

            'BEGIN TRANSACTION
            General.TransactionBegin()
            ' The delete runs after TransactionBegin, inside the begin and commit pair.
            General.ExecuteSQL("Delete FROM tblPrintDailyCash")
            ' This index stops one row short of the blank new row. For example, 5 data rows plus
            ' the new row give Count 6, so i runs from 0 to 4 for five inserts. A grid holding
            ' only the new row gives -1, so nothing is inserted.
            RecordCount = dgvGeneralLedger.Rows.Count - 2
            'Save data in database
            For i = 0 To RecordCount
                ' Each row becomes one INSERT, with cells read by column name rather than index.
                ' Rows filled by GetDailyCash set every cell, using "" for empty ones, so each
                ' ToString here has a value to work on.
                INSERTSQL = "INSERT INTO tblPrintDailyCash(PaymentDate,ReceiptNo,StudentID,StudentName,ClassName,ItemName,UnitPrice,ChequeAmount,chequeno,PayInSlipAmount,PayInSlipNo,draftreceiptno,bankdraftamount,Bank,Branch,ReceivedBy) VALUES (" _
                        & General.DBDate(dgvGeneralLedger.Rows(i).Cells("colDate").Value.ToString) & "," _
                & General.DBText(dgvGeneralLedger.Rows(i).Cells("colReceiptNo").Value.ToString) & "," _
                        & General.DBText(dgvGeneralLedger.Rows(i).Cells("colStudentID").Value.ToString) & "," _
                & General.DBText(dgvGeneralLedger.Rows(i).Cells("colStudent").Value.ToString) & "," _
                        & General.DBText(dgvGeneralLedger.Rows(i).Cells("colClass").Value.ToString) & "," _
                & General.DBText(dgvGeneralLedger.Rows(i).Cells("colParticulars").Value.ToString) & "," _
                        & General.DBNum(dgvGeneralLedger.Rows(i).Cells("colAmount").Value.ToString) & "," _
            & General.DBNum(dgvGeneralLedger.Rows(i).Cells("colChequeAmount").Value.ToString) & "," _
            & General.DBText(dgvGeneralLedger.Rows(i).Cells("colChequeno").Value.ToString) & "," _
            & General.DBText(dgvGeneralLedger.Rows(i).Cells("colSlip").Value.ToString) & "," _
            & General.DBText(dgvGeneralLedger.Rows(i).Cells("colPayin").Value.ToString) & "," _
            & General.DBNum(dgvGeneralLedger.Rows(i).Cells("colPOBO").Value.ToString) & "," _
            & General.DBText(dgvGeneralLedger.Rows(i).Cells("colPostalOrder").Value.ToString) & "," _
            & General.DBText(dgvGeneralLedger.Rows(i).Cells("colBankName").Value.ToString) & "," _
            & General.DBText(dgvGeneralLedger.Rows(i).Cells("colBankBranch").Value.ToString) & "," _
            & General.DBText(dgvGeneralLedger.Rows(i).Cells("colReceived").Value.ToString) & ")"
                ' Each insert runs inside the transaction begun above.
                General.ExecuteSQL(INSERTSQL)
            Next
            ' The commit comes only after every insert succeeds. If any insert fails, control
            ' jumps to the Catch, and the rollback also undoes the delete.
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            SaveFormDataForPrint = True
            Exit Function
        Catch ex As Exception
            'ROLLBACK TRANSACTION
            General.TransactionRollback()

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(msg)
            SaveFormDataForPrint = False
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' The toolbar button forwards to btnPrint. Button.PerformClick raises Click only when the
    ''' button can be selected, so it does nothing until a search has enabled btnPrint.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click
        btnPrint.PerformClick()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCategory.SelectedIndexChanged
        If cboCategory.SelectedIndex = 0 Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' If the save fails, the report is not shown. The Tag is set before Show, so it is already in
    ''' place when the viewer opens.
    ''' </summary>
    Private Sub btnPrint_Click_1(sender As Object, e As EventArgs) Handles btnPrint.Click
        If Not SaveFormDataForPrint() Then Exit Sub
        ReportBuiltinViewer.Tag = "DailyCash"
        ReportBuiltinViewer.Show()
    End Sub
End Class
