''' <summary>
''' Shows a cash book for the chosen date range in one grid, with daily cash receipts in columns 0–4
''' and expenses in columns 5–9 sharing the same rows side by side. A search clears the grid, counts
''' the rows in both views for the range, and pre-adds as many grid rows as the larger count. It
''' then fills the cash side and the expense side, each starting at row 0. An entry paid both in
''' cash and by cheque takes two rows, and those extra rows are appended as the fill goes. Any
''' failure is written to the error log and emailed, and the grid is left as far as it got.
''' </summary>
Public Class frmCashBook

    ''' <summary>
    ''' One logger instance, used by every catch block in the form.
    ''' </summary>
    Dim el As New ErrorLogger
    Private Sub frmCashBook_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub
    ''' <summary>
    ''' Fills the expense columns 5–9 from vwExpenditure rows dated within the picker range. It
    ''' writes into rows already created by the search handler or the cash fill, and adds more only
    ''' when it runs past them.
    ''' </summary>
    Private Sub DisplayExpenseDetails()
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            Dim Query As String
            Query = "SELECT * FROM vwExpenditure WHERE (DateofExpense BETWEEN " & DBDate(dtpStartDate.Value) & " AND " &
                    DBDate(dtpEndDate.Value) & ")"

            dr = CreateReader(Query)
            ' i starts at 0 and is the grid row being written; it moves two rows for a split
            ' cash-and-cheque entry.
            Dim i As Integer
            While dr.Read
                ' The grid keeps a trailing new-record row, so Count - 1 is the number of real
                ' rows. With 3 real rows Count is 4, and i = 3 triggers an Add before row 3 is
                ' written.
                If i >= dgvGeneralLedger.Rows.Count - 1 Then dgvGeneralLedger.Rows.Add()
                dgvGeneralLedger.Rows(i).Cells(5).Value = dr.Item("DateOfExpense").ToString
                dgvGeneralLedger.Rows(i).Cells(6).Value = dr.Item("RefNo").ToString
                dgvGeneralLedger.Rows(i).Cells(7).Value = dr.Item("ExpenseName").ToString
                ' VB converts the field's text to Boolean for this comparison, so "True" sends the
                ' cash amount to column 8 and anything else sends the cheque amount to column 9.
                ' Text that cannot convert throws into the catch.
                If dr.Item("CashPayment").ToString = True Then
                    dgvGeneralLedger.Rows(i).Cells(8).Value = dr.Item("Amount").ToString
                Else
                    dgvGeneralLedger.Rows(i).Cells(9).Value = dr.Item("ChequeAmount").ToString
                End If

                ' Expenses use the same two-row split, with the cheque amount in cell 9 of row
                ' i+1. A row is appended when the row is missing or is the grid's new-record row.
                If dr.Item("CashPayment").ToString = True And dr.Item("ChequePayment").ToString = True Then
                    If i + 1 >= dgvGeneralLedger.Rows.Count - 1 Then dgvGeneralLedger.Rows.Add()
                    dgvGeneralLedger.Rows(i + 1).Cells(5).Value = dr.Item("DateOfExpense").ToString
                    dgvGeneralLedger.Rows(i + 1).Cells(6).Value = dr.Item("RefNo").ToString
                    dgvGeneralLedger.Rows(i + 1).Cells(7).Value = dr.Item("ExpenseName").ToString
                    dgvGeneralLedger.Rows(i + 1).Cells(9).Value = dr.Item("ChequeAmount").ToString
                    i = i + 1
                End If
                i = i + 1
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErr)
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills the cash columns 0–4 from vwDailyCashRegister in ascending payment date. Cash-paid
    ''' items go in column 3, other items in column 4, and the cheque part of a split payment goes
    ''' on its own row.
    ''' </summary>
    Private Sub GetDailyCash()
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            Dim Query As String
            Query = "SELECT * FROM vwDailyCashRegister WHERE  (PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " &
                    DBDate(dtpEndDate.Value) & ") ORDER BY PaymentDate ASC"

            dr = CreateReader(Query)
            Dim i As Integer
            While dr.Read
                If i >= dgvGeneralLedger.Rows.Count - 1 Then dgvGeneralLedger.Rows.Add()
                dgvGeneralLedger.Rows(i).Cells(0).Value = dr.Item("PaymentDate").ToString
                dgvGeneralLedger.Rows(i).Cells(1).Value = dr.Item("ReceiptNo").ToString
                dgvGeneralLedger.Rows(i).Cells(2).Value = dr.Item("ItemName").ToString
                If dr.Item("CashPayment").ToString = True Then
                    dgvGeneralLedger.Rows(i).Cells(3).Value = dr.Item("TotalPrice").ToString
                Else
                    dgvGeneralLedger.Rows(i).Cells(4).Value = dr.Item("TotalPrice").ToString
                End If
                If dr.Item("CashPayment").ToString = True And dr.Item("ChequePayment").ToString = True Then
                    ' Unlike the expense fill, a split entry appends a row every time, whether or
                    ' not row i + 1 already exists.
                    dgvGeneralLedger.Rows.Add()
                    dgvGeneralLedger.Rows(i + 1).Cells(0).Value = dr.Item("PaymentDate").ToString
                    dgvGeneralLedger.Rows(i + 1).Cells(1).Value = dr.Item("ReceiptNo").ToString
                    dgvGeneralLedger.Rows(i + 1).Cells(2).Value = dr.Item("ItemName").ToString
                    dgvGeneralLedger.Rows(i + 1).Cells(4).Value = dr.Item("ChequeAmount").ToString
                    i = i + 1
                End If
                i = i + 1
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErr)
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Counts the expense rows in the range so the search handler can size the grid. Split entries
    ''' count once, even though they fill two rows.
    ''' </summary>
    Private Function DisplayExpenseDetailsCounter() As Integer
        Dim ExpenseCount As Integer
        Try
            Dim Query As String
            Dim dr As SqlClient.SqlDataReader
            Query = "SELECT COUNT(*)AS TotalExpenseCount FROM vwExpenditure WHERE (DateofExpense BETWEEN " & DBDate(dtpStartDate.Value) & " AND " &
                    DBDate(dtpEndDate.Value) & ")"
            dr = CreateReader(Query)
            While dr.Read
                ' COUNT(*) returns one row, and its text is converted back to Integer on
                ' assignment.
                ExpenseCount = dr.Item("TotalExpenseCount").ToString
            End While
            dr.Close()
            dr = Nothing
            Return ExpenseCount
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErr)
            ' On failure the count is still 0, so no rows are pre-added for expenses.
            Return ExpenseCount
        End Try
    End Function
    Private Function DisplayDailyCashCounter() As Integer
        Dim CashCount As Integer
        Try
            Dim Query As String
            Dim dr As SqlClient.SqlDataReader
            Query = "SELECT COUNT(*)AS TotalCashCount FROM vwDailyCashRegister WHERE (PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " &
                    DBDate(dtpEndDate.Value) & ")"
            dr = CreateReader(Query)
            While dr.Read
                CashCount = dr.Item("TotalCashCount").ToString
            End While
            dr.Close()
            dr = Nothing
            Return CashCount
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErr)
            Return CashCount
        End Try
    End Function
    ''' <summary>
    ''' Empties the grid before a new search and makes sure the new-record row is enabled, which the
    ''' fill methods rely on when they compare against Count - 1.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            dgvGeneralLedger.Visible = True
            ' On an already empty grid, AllowUserToAddRows is left as it was.
            If dgvGeneralLedger.RowCount > 0 Then

                dgvGeneralLedger.Rows.Clear()
                dgvGeneralLedger.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErr)
        End Try
    End Sub
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        ClearDataGridViewContent()
        Dim ExpenseCount = DisplayExpenseDetailsCounter()
        Dim CashCount = DisplayDailyCashCounter()
        ' With 5 expenses and 3 cash rows, 5 rows are pre-added. With equal non-zero counts, the
        ' ElseIf adds CashCount rows. With both at 0, nothing is added.
        If ExpenseCount > CashCount Then
            dgvGeneralLedger.Rows.Add(ExpenseCount)
        ElseIf CashCount > 0 Then
            dgvGeneralLedger.Rows.Add(CashCount)
        End If
        ' Both fills start from row 0, so each day's cash and expense entries end up on shared
        ' rows rather than one list following the other.
        GetDailyCash()
        DisplayExpenseDetails()
    End Sub
End Class
