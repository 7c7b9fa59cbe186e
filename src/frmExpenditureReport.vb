Imports System.Data.SqlClient

''' <summary>
''' Lists the expenses of a date range, for one expense type or all, and prints them through
''' ReportBuiltinViewer ("Expenditure"), which reads tblPrintExpenditure and this form's pickers.
''' </summary>
Public Class frmExpenditureReport
    ''' <summary>
    ''' Logger shared by all the Catch blocks in this form, which write the message and stack trace
    ''' and then email the same text.
    ''' </summary>
    Dim el As New ErrorLogger

    ' Shared by the list and the print table; @Cat = -1 means every expense type.
    Private Const ExpenseFilter As String = " FROM expenses e LEFT JOIN expensetype t ON t.id = e.expensecategory" &
        " WHERE e.dateofexpense >= @Start AND e.dateofexpense < @End AND (@Cat = -1 OR e.expensecategory = @Cat)"

    Private Sub frmExpenditureReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        cboExpenseCategory.Items.Clear()
        cboExpenseCategory.Items.Add(New ListItemData("All", -1))
        Dim reader As SqlDataReader = Nothing
        Try
            reader = CreateReader("SELECT id,categoryname FROM expensetype ORDER BY categoryname ASC")
            While reader.Read
                cboExpenseCategory.Items.Add(New ListItemData(DBGetText(reader("categoryname")), CInt(reader("id"))))
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            ' On a failed read the error is logged, the reader is closed and the error is emailed.
            ' The combo keeps "All" and any types read before the failure.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
        ' "All" is always at index 0 because it was added before the query. This line runs even
        ' after a failed read, so the combo never starts with nothing selected.
        cboExpenseCategory.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' View and Print both build their commands here, so both filter by the same pickers and combo,
    ''' read at the moment of the click. Each command runs on the shared connection inside the held
    ''' transaction.
    ''' </summary>
    Private Function NewCommand(ByVal sql As String) As SqlCommand
        Dim cmd As New SqlCommand(sql, HyperplusDB)
        cmd.Transaction = HoldTransaction
        cmd.Parameters.AddWithValue("@Start", dtpStartDate.Value.Date)
        ' The end bound is the day after the end date, so the filter's "< @End" takes in the whole
        ' end day. For example, an end date of 31 Mar gives @End of 1 Apr 00:00, so an expense
        ' dated 31 Mar 15:00 is listed.
        cmd.Parameters.AddWithValue("@End", dtpEndDate.Value.Date.AddDays(1))
        ' The filter lets every type through only when this is -1, the value given to "All" in
        ' Load.
        cmd.Parameters.AddWithValue("@Cat", CInt(DBCombo(cboExpenseCategory)))
        Return cmd
    End Function

    ''' <summary>
    ''' The grid is rebound only after Fill succeeds, so on an error it keeps the rows of the
    ''' previous view.
    ''' </summary>
    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click
        Try
            Dim table As New DataTable
            ' The aliases become the grid's column headers. Because of the LEFT JOIN, an expense
            ' whose category has no expensetype row is still listed, with an empty Expense Type.
            Using cmd As SqlCommand = NewCommand("SELECT e.RefNo AS [Voucher], e.dateofexpense AS [Date], t.categoryname AS [Expense Type]," &
                                                 " e.expensename AS [Narration], e.amount AS [Amount]" & ExpenseFilter & " ORDER BY e.dateofexpense")
                Using adapter As New SqlDataAdapter(cmd)
                    adapter.Fill(table)
                End Using
            End Using
            dgvExpenses.DataSource = table
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The print table is emptied and then refilled with the same filter as the view, so the report
    ''' shows only the rows of this print.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            ' The print table holds only the rows of the latest print.
            ExecuteSQL("DELETE FROM tblPrintExpenditure")
            ' Style 105 stores the date as dd-mm-yyyy text. Any ChequePayment other than 'True' or
            ' '1', NULL included, is printed as Cash.
            Using cmd As SqlCommand = NewCommand("INSERT INTO tblPrintExpenditure (Expenditure_Date,Amount,Narration,Voucher,paymentmode,Chequeno,Chequeamt)" &
                " SELECT CONVERT(VARCHAR(10), e.dateofexpense, 105), e.amount, e.expensename, e.RefNo," &
                " CASE WHEN e.ChequePayment IN ('True','1') THEN 'Cheque' ELSE 'Cash' END, e.ChequeNo, e.ChequeAmount" &
                ExpenseFilter & " ORDER BY e.dateofexpense")
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
            ' Leaving here means the viewer is never opened after a failed delete or insert.
            Exit Sub
        End Try
        ' The Tag has to be set before Show, because it tells the viewer which report to build.
        ReportBuiltinViewer.Tag = "Expenditure"
        ReportBuiltinViewer.Show()
    End Sub
End Class
