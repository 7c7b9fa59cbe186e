' Builds an income-and-expenditure ledger in dgvGeneralLedger for the chosen date range and
' filter. GetDailyCash adds income rows and their total first, then DisplayExpenseDetails adds
' expense rows, an expenditure total and a surplus or deficit line. The second step depends on
' TotalRevenue, which the first step fills, so the order matters. Form load, the search button and
' a filter change all run the same clear, count, income, expense and reset sequence. Preview draws
' the grid through a DataGridViewPrinter, and print copies the grid rows into a table for a report
' viewer. Option Compare Text makes the filter string tests, such as "All", ignore case.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class frmIncomeExpenditure
    ''' <summary>
    ''' Logger used by every catch block below, which also emails the same message through
    ''' General.SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Raised by one for each data row added, and set to 0 by ResetIntcounter at the end of each
    ''' rebuild.
    ''' </summary>
    Private intCounter As Integer = 1
    ''' <summary>
    ''' Set by DisplayCashDetailsCount to the number of daily cash register rows in the date range.
    ''' </summary>
    Private DailyCashCounter As Integer
    Private TotalExpenditure As Decimal
    ''' <summary>
    ''' Sum of every income amount added by GetDailyCash. DisplayExpenseDetails reads it for the
    ''' surplus or deficit line. ClearDataGridViewContent zeroes it, so totals do not build up
    ''' across searches.
    ''' </summary>
    Private TotalRevenue As Decimal
    ''' <summary>
    ''' Built in SetupThePrinting and used by the PrintPage handler. Each setup replaces it with a
    ''' printer for the grid as it stands.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter


    Private Sub frmIncomeExpenditure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' Fills the filter before the first load, when its text is still empty, so the first
        ' ledger lists all income sources.
        GetIncomeType()
        ' The rows and totals must be cleared before the income and expense steps run, because
        ' both steps only append.
        ClearDataGridViewContent()
        DisplayCashDetailsCount()
        GetDailyCash()
        DisplayExpenseDetails()
        ResetIntcounter()
    End Sub

    Private Sub ResetIntcounter()
        intCounter = 0
    End Sub

    ''' <summary>
    ''' Zeroes both totals even when the grid is already empty. The catch only logs and emails, so a
    ''' failure here still lets the rebuild go on.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        TotalExpenditure = 0
        TotalRevenue = 0
        Try
            dgvGeneralLedger.Visible = True
            If dgvGeneralLedger.RowCount > 0 Then
                dgvGeneralLedger.Rows.Clear()
                ' With this on, the grid keeps a new-row placeholder as its last row.
                ' SaveFormDataForPrint's loop stops at Count - 2 so that this last row is left
                ' out.
                dgvGeneralLedger.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exceptionMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(exceptionMessage)
        End Try
    End Sub

    Private Sub DisplayCashDetailsCount()
        Dim strSQL As String
        Dim dbRead As SqlDataReader = Nothing
        Try
            ' BETWEEN takes in both end dates. The dates are formatted by General.DBDate and
            ' joined into the SQL text.
            strSQL = "SELECT COUNT(*) AS DailyCashCounter FROM vwDailyCashRegister WHERE  (PaymentDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ")"
            dbRead = CreateReader(strSQL)
            ' COUNT(*) returns exactly one row, so the loop assigns the counter once.
            While dbRead.Read
                Me.DailyCashCounter = DBGetInteger(dbRead.Item("DailyCashCounter"))
            End While
            dbRead.Close()
            dbRead = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exceptionMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(exceptionMessage)
            If dbRead IsNot Nothing Then
                dbRead.Close()
                dbRead = Nothing
            End If
        End Try
    End Sub

    Private Sub GetDailyCash()
        Dim strSQL As String
        Dim dbRead As SqlDataReader = Nothing
        ' Makes sure the " Income" heading is added once, just before the first income row of any
        ' source, and not at all when no income rows are found.
        Dim bolSetTitle As Boolean = True
        Try

            ' Or evaluates both tests, which is harmless here. An empty or "All" filter lists six
            ' sources in turn: the two daily cash views, feeding fees, transportation fees, other
            ' income and issues.
            If cboFilter.Text = String.Empty Or cboFilter.Text = "All" Then
                strSQL = "SELECT * FROM vwDailyCashRegister WHERE  (PaymentDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY PaymentDate ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            ' Called before the current row is added, so the heading lands
                            ' directly above it.
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("PaymentDate")
                        ' Builds the particulars text. For example, ItemName "Fees", FirstName
                        ' "First", LastName "Last" and studentID "7" give "Fees for First Last -
                        ' 7".
                        .Cells(1).Value = DBGetText(dbRead.Item("ItemName")) & " for " & DBGetText(dbRead.Item("FirstName")) & " " & DBGetText(dbRead.Item("LastName")) & " - " & DBGetText(dbRead.Item("studentID"))
                        ' Income amounts go in the fourth column and leave the third blank.
                        ' Expense rows do the opposite.
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("UnitPrice"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("UnitPrice"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()
                dbRead = Nothing

                ' Second register view, read with the same columns and row layout as the first.
                strSQL = "SELECT * FROM vwDailyCashRegisterOld WHERE  (PaymentDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY PaymentDate ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("PaymentDate")
                        .Cells(1).Value = DBGetText(dbRead.Item("ItemName")) & " for " & DBGetText(dbRead.Item("FirstName")) & " " & DBGetText(dbRead.Item("LastName")) & " - " & DBGetText(dbRead.Item("studentID"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("UnitPrice"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("UnitPrice"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()
                dbRead = Nothing
                '........Read feeding 
                strSQL = "SELECT * FROM tblfeedingfeePaid WHERE  (PaidDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY PaidDate ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("PaidDate")
                        .Cells(1).Value = DBGetText(dbRead.Item("narration"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("FeeAmt"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("FeeAmt"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()
                dbRead = Nothing
                ''read the transportation
                strSQL = "SELECT * FROM tbltransportationfeePaid WHERE  (PaidDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY PaidDate ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("PaidDate")
                        .Cells(1).Value = DBGetText(dbRead.Item("narration"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("FeeAmt"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("FeeAmt"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()
                dbRead = Nothing
                '......Other Income

                strSQL = "SELECT * FROM tblOtherIncome WHERE  (PaidDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY PaidDate ASC"
                ' Other income rows are listed here with no category test, unlike the category
                ' branch further down.
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("PaidDate")
                        .Cells(1).Value = DBGetText(dbRead.Item("narration"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("FeeAmt"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("FeeAmt"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()

                ' Issue records count as income, with TotalPrice as the amount and Article as the
                ' particulars.
                strSQL = "SELECT DateIssued,Article,TotalPrice FROM tblIssues WHERE  (DateIssued BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY DateIssued ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("DateIssued")
                        .Cells(1).Value = DBGetText(dbRead.Item("Article"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("TotalPrice"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("TotalPrice"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()
                dbRead = Nothing

            End If

            ''............TRANSPORT FILTER
            If cboFilter.Text = "Transportation Fee" Then
                ' This If chain is separate from the block above. With an empty or "All" filter
                ' its Else branch also runs, querying other income for whatever category
                ' General.DBCombo gives for the combo.
                strSQL = "SELECT * FROM tbltransportationfeePaid WHERE  (PaidDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY PaidDate ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("PaidDate")
                        .Cells(1).Value = DBGetText(dbRead.Item("narration"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("FeeAmt"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("FeeAmt"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()
                dbRead = Nothing
            ElseIf cboFilter.Text = "Feeding Fee" Then
                ' The "Feeding Fee" filter lists only feeding payments. Its matching expense
                ' filter in DisplayExpenseDetails is 'Feeding Service'.
                strSQL = "SELECT * FROM tblfeedingfeePaid WHERE  (PaidDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY PaidDate ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("PaidDate")
                        .Cells(1).Value = DBGetText(dbRead.Item("narration"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("FeeAmt"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("FeeAmt"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()
                dbRead = Nothing

            Else

                ' Any other filter text counts as an other-income category. The category value
                ' comes from General.DBCombo on the combo, whose items are built by GetIncomeType.
                strSQL = "SELECT * FROM tblOtherIncome WHERE  (PaidDate BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") AND incomecategory=" & General.DBCombo(Me.cboFilter) & " ORDER BY PaidDate ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objCashBookDetailRow As New DataGridViewRow
                    objCashBookDetailRow.CreateCells(Me.dgvGeneralLedger)

                    With objCashBookDetailRow
                        If bolSetTitle = True Then
                            SetIncomeTitle()
                            bolSetTitle = False
                        End If

                        .Cells(0).Value = dbRead.Item("PaidDate")
                        .Cells(1).Value = DBGetText(dbRead.Item("narration"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = DBGetDecimal(dbRead.Item("FeeAmt"))
                        Me.TotalRevenue += DBGetDecimal(dbRead.Item("FeeAmt"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objCashBookDetailRow)
                End While
                dbRead.Close()
            End If

            ' Added even when no income rows were found, in which case it shows 0 with no heading
            ' above it.
            Dim objTotalRev As New DataGridViewRow
            objTotalRev.CreateCells(Me.dgvGeneralLedger)
            With objTotalRev
                .Cells(0).Value = ""
                .Cells(1).Value = "Total Income"
                .Cells(2).Value = ""
                .Cells(3).Value = Me.TotalRevenue
            End With
            Me.dgvGeneralLedger.Rows.Add(objTotalRev)
        Catch ex As Exception
            ' Errors are logged and emailed, and the user is warned. The grid keeps
            ' whatever rows were added before the failure.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exceptionMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(exceptionMessage)
            If dbRead IsNot Nothing Then
                dbRead.Close()
                dbRead = Nothing
            End If
            MsgBox("Income could not be fully loaded. The totals shown may be incomplete.", MsgBoxStyle.Exclamation, "ElneTec")
        End Try
    End Sub

    ''' <summary>
    ''' Runs after GetDailyCash and appends below the income rows. It uses TotalRevenue from that
    ''' step, so running it alone would compare expenses against zero income.
    ''' </summary>
    Private Sub DisplayExpenseDetails()
        Dim strSQL As String
        Dim dbRead As SqlDataReader = Nothing
        ' decExpense sums only the expense rows this call adds. TotalBalance is expenses minus
        ' income.
        Dim decExpense, TotalBalance As Decimal
        Dim bolSetTitle As Boolean = True
        Try

            ' Only an empty filter or "All" lists every expense. A category other than the two fee filters
            ' lists no expense rows, leaving only the totals.
            If cboFilter.Text = String.Empty Or cboFilter.Text = "All" Then
                strSQL = "SELECT * FROM vwExpenditure WHERE (DateofExpense BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") ORDER BY DateofExpense ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objExpenseRow As New DataGridViewRow
                    objExpenseRow.CreateCells(Me.dgvGeneralLedger)
                    With objExpenseRow
                        If bolSetTitle = True Then
                            SetExpenditureTitle()
                            bolSetTitle = False
                        End If
                        .Cells(0).Value = dbRead.Item("DateOfExpense")
                        .Cells(1).Value = DBGetText(dbRead.Item("ExpenseName"))
                        .Cells(2).Value = DBGetDecimal(dbRead.Item("Amount"))
                        .Cells(3).Value = ""
                        decExpense += DBGetDecimal(dbRead.Item("Amount"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objExpenseRow)
                End While
                dbRead.Close()
                dbRead = Nothing
            End If

            If cboFilter.Text = "Transportation Fee" Then
                ' The "Transportation Fee" filter matches expenses in the 'Bus Service' category.
                strSQL = "SELECT * FROM vwExpenditure WHERE (DateofExpense BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") AND categoryname='Bus Service' ORDER BY DateofExpense ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objExpenseRow As New DataGridViewRow
                    objExpenseRow.CreateCells(Me.dgvGeneralLedger)
                    With objExpenseRow
                        If bolSetTitle = True Then
                            SetExpenditureTitle()
                            bolSetTitle = False
                        End If
                        .Cells(0).Value = dbRead.Item("DateOfExpense")
                        .Cells(1).Value = DBGetText(dbRead.Item("ExpenseName"))
                        .Cells(2).Value = DBGetDecimal(dbRead.Item("Amount"))
                        .Cells(3).Value = ""
                        decExpense += DBGetDecimal(dbRead.Item("Amount"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objExpenseRow)
                End While
                dbRead.Close()
                dbRead = Nothing
            End If

            If cboFilter.Text = "Feeding Fee" Then
                ' The "Feeding Fee" filter matches expenses in the 'Feeding Service' category.
                strSQL = "SELECT * FROM vwExpenditure WHERE (DateofExpense BETWEEN " & General.DBDate(Me.dtpStartDate.Value) & " AND " & General.DBDate(Me.dtpEndDate.Value) & ") AND categoryname='Feeding Service' ORDER BY DateofExpense ASC"
                dbRead = CreateReader(strSQL)
                While dbRead.Read
                    Dim objExpenseRow As New DataGridViewRow
                    objExpenseRow.CreateCells(Me.dgvGeneralLedger)
                    With objExpenseRow
                        If bolSetTitle = True Then
                            SetExpenditureTitle()
                            bolSetTitle = False
                        End If
                        .Cells(0).Value = dbRead.Item("DateOfExpense")
                        .Cells(1).Value = DBGetText(dbRead.Item("ExpenseName"))
                        .Cells(2).Value = DBGetDecimal(dbRead.Item("Amount"))
                        .Cells(3).Value = ""
                        decExpense += DBGetDecimal(dbRead.Item("Amount"))
                    End With
                    intCounter += 1
                    Me.dgvGeneralLedger.Rows.Add(objExpenseRow)
                End While
                dbRead.Close()
                dbRead = Nothing
            End If

            ' The expenditure total goes in the fourth column, next to the income total, even
            ' though the expense rows use the third.
            Dim objRow1 As New DataGridViewRow
            objRow1.CreateCells(Me.dgvGeneralLedger)
            With objRow1
                .Cells(0).Value = ""
                .Cells(1).Value = "Total Expenditure"
                .Cells(2).Value = ""
                .Cells(3).Value = decExpense
            End With
            Me.dgvGeneralLedger.Rows.Add(objRow1)

            'Display surplus or deficit
            Dim objRow As New DataGridViewRow
            objRow.CreateCells(Me.dgvGeneralLedger)
            With objRow
                ' For example, income 500 and expenses 800 give 300, shown as Deficit 300. Income
                ' 800 and expenses 500 give -300, and Math.Abs shows Surplus 300.
                TotalBalance = decExpense - Me.TotalRevenue
                Dim Title As String
                ' Equal totals fail this test, so a zero balance is shown as Surplus 0.
                If decExpense > TotalRevenue Then
                    Title = "Deficit"
                Else
                    Title = "Surplus"

                End If
                .Cells(0).Value = ""
                .Cells(1).Value = Title
                .Cells(2).Value = ""
                .Cells(3).Value = Math.Abs(TotalBalance)
            End With
            Me.dgvGeneralLedger.Rows.Add(objRow)

        Catch ex As Exception
            ' Unlike GetDailyCash, this catch shows no message. The grid keeps any rows added
            ' before the failure, without the closing totals.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exceptionMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(exceptionMessage)
            If dbRead IsNot Nothing Then
                dbRead.Close()
                dbRead = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the days are compared, so equal days pass. Only a start day later than the end day
    ''' fails, and focus then moves to the start picker.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        Dim blnIsDataValid As Boolean = True
        ' .Date drops the time, so a start of 10:00 and an end of 09:00 on the same day still
        ' passes.
        If Me.dtpStartDate.Value.Date > Me.dtpEndDate.Value.Date Then
            MsgBox("Start Date for search cannot be greater than end date", MsgBoxStyle.Exclamation, "ElneTec")
            Me.dtpStartDate.Focus()
            blnIsDataValid = False
            Return blnIsDataValid
        End If
        Return blnIsDataValid
    End Function

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' An invalid range leaves the grid as it was.
        If Not ValidateFormData() Then Return
        ClearDataGridViewContent()
        DisplayCashDetailsCount()
        GetDailyCash()
        DisplayExpenseDetails()
        ResetIntcounter()
    End Sub

    ''' <summary>
    ''' Adds a bold heading row on an AliceBlue background, with only the particulars cell filled.
    ''' </summary>
    Private Sub SetIncomeTitle()
        Dim objtitleRow As New DataGridViewRow
        objtitleRow.CreateCells(Me.dgvGeneralLedger)
        With objtitleRow
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Font = New Font("Nina", 9, Drawing.FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            .DefaultCellStyle.BackColor = Color.AliceBlue
            .Cells(0).Value = ""
            .Cells(1).Value = " Income"
            .Cells(2).Value = ""
            .Cells(3).Value = ""
        End With
        Me.dgvGeneralLedger.Rows.Add(objtitleRow)
    End Sub

    ''' <summary>
    ''' Same style as the income heading. GetDailyCash places its heading before the first income
    ''' row, and DisplayExpenseDetails places this one before the first expense row.
    ''' </summary>
    Private Sub SetExpenditureTitle()
        Dim objtitleRow As New DataGridViewRow
        objtitleRow.CreateCells(Me.dgvGeneralLedger)
        With objtitleRow
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Font = New Font("Nina", 9, Drawing.FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            .DefaultCellStyle.BackColor = Color.AliceBlue
            .Cells(0).Value = ""
            .Cells(1).Value = "Less Expenditure"
            .Cells(2).Value = ""
            .Cells(3).Value = ""
        End With
        Me.dgvGeneralLedger.Rows.Add(objtitleRow)
    End Sub

    ''' <summary>
    ''' Returns False when the user cancels the dialog, so the caller opens no preview.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Income Expenditure"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so this gives 0.4 inch on each side.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' Define the MyDataGridViewPrinter.
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvGeneralLedger, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 10, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function

    ''' <summary>
    ''' Preview only: the dialog runs MyPrintDocument, whose PrintPage handler draws pages through
    ''' the printer built in SetupThePrinting.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            ' The dialog is disposed here because ShowDialog does not dispose it on close.
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The toolbar print button copies the grid into the print table and opens the report viewer
    ''' only if the copy succeeds. btnPrint_Click_1 does the same for the form button.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbPrint.Click
        If Not SaveFormDataForPrint() Then Return
        ReportBuiltinViewer.Tag = "IncomeExpenditure"
        ReportBuiltinViewer.Show()
    End Sub

    ''' <summary>
    ''' Returns True once all grid rows are inserted and committed, and False after any failure, so
    ''' the callers open the viewer only on success.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean
        Dim strSQL As String
        Try
            'Delete existing records
            General.ExecuteSQL("Delete FROM tblPrintIncomeExpenditure")
            Me.Cursor = Cursors.WaitCursor
            General.TransactionBegin()
            ' Every grid row, including headings and totals, is copied in display order, up to the
            ' second-to-last row.
            For i As Integer = 0 To Me.dgvGeneralLedger.Rows.Count - 2
                ' Reads the cells by the column names colDate, colParticulars, colDebit and
                ' colCredit. Every row built in this form sets all four cells, so ToString has a
                ' value. Heading and total rows pass empty strings.
                strSQL = "INSERT INTO tblPrintIncomeExpenditure(TransDate,Particulars,Debit,Credit) VALUES (" & DBDate(Me.dgvGeneralLedger.Rows(i).Cells("colDate").Value.ToString) & "," & DBText(Me.dgvGeneralLedger.Rows(i).Cells("colParticulars").Value.ToString) & "," & DBNum(Me.dgvGeneralLedger.Rows(i).Cells("colDebit").Value.ToString) & "," & DBNum(Me.dgvGeneralLedger.Rows(i).Cells("colCredit").Value.ToString) & ")"
                General.ExecuteSQL(strSQL)
            Next
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Undoes the inserts begun under the transaction and restores the cursor before
            ' logging.
            General.TransactionRollback()
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exceptionMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(exceptionMessage)
            Return False
        End Try
    End Function

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' Call the DrawDataGridView function to draw the DataGridView.
        Dim morePages As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)

        ' A new PrintPageEventArgs starts with HasMorePages False, so it only needs setting when
        ' the printer reports more to draw.
        If morePages = True Then
            ' Check whether the current page is the last page and set the
            ' HasMorePages property accordingly
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Passes only the date range to the summary form's default instance, not the filter, and shows
    ''' it without reloading this form.
    ''' </summary>
    Private Sub btnSummary_Click(sender As Object, e As EventArgs) Handles btnSummary.Click
        frmIncomeExpenditureSummary.dtpStartDate.Value = Me.dtpStartDate.Value
        frmIncomeExpenditureSummary.dtpEndDate.Value = Me.dtpEndDate.Value
        frmIncomeExpenditureSummary.Show()
    End Sub

    Private Sub cboFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFilter.SelectedIndexChanged
        ' A filter change rebuilds the whole ledger, but only when the date range is valid.
        If Not ValidateFormData() Then Return
        ClearDataGridViewContent()
        DisplayCashDetailsCount()
        GetDailyCash()
        DisplayExpenseDetails()
        ResetIntcounter()
    End Sub

    Private Sub btnPrint_Click_1(sender As Object, e As EventArgs) Handles btnPrint.Click
        If Not SaveFormDataForPrint() Then Return
        ReportBuiltinViewer.Tag = "IncomeExpenditure"
        ReportBuiltinViewer.Show()
    End Sub

    ''' <summary>
    ''' Fills the filter with one ListItemData per income type, ordered by name. The text of the
    ''' chosen item drives the branches in GetDailyCash and DisplayExpenseDetails.
    ''' </summary>
    Private Sub GetIncomeType()
        cboFilter.Items.Clear()  '..remove existing items and reset
        Dim strSQL As String
        Dim dbRead As SqlDataReader = Nothing
        Try
            strSQL = "SELECT id,categoryname from tblIncometype order by categoryname Asc"
            dbRead = General.CreateReader(strSQL)
            While dbRead.Read
                ' CStr and CInt throw on a database null. The catch then closes the reader and
                ' leaves the list holding only the items added so far.
                cboFilter.Items.Add(New ListItemData(CStr(dbRead.Item("categoryname")), CInt(dbRead.Item("id"))))
            End While
            dbRead.Close()
            dbRead = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dbRead IsNot Nothing Then
                dbRead.Close()
                dbRead = Nothing
            End If
            Dim exceptionMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(exceptionMessage)
        End Try
    End Sub

End Class
