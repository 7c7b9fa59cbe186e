' Builds an income and expenditure summary in dgvGeneralLedger for the dates in dtpStartDate and
' dtpEndDate, narrowed by the text of cboFilter, and sends it either to print preview or to a
' report viewer. Every refresh, whether from load, Search or a filter change, runs the same steps
' in order: clear the grid and totals, count cash register rows, add income rows while adding to
' TotalRevenue, then add expense rows, a Total Expenditure row and a Surplus or Deficit row.
' TotalRevenue and blnIncomeFailed carry the income step's result into the expense step, so the
' income step must run first. Option Compare Text makes every filter-text comparison below ignore
' case.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmIncomeExpenditureSummary

    ''' <summary>
    ''' Each catch block writes the exception here first, then mails the same message and stack
    ''' trace through SendEmail.
    ''' </summary>
    Private el As New ErrorLogger
    ''' <summary>
    ''' Goes up by one for each data row a refresh adds, and ResetIntcounter sets it back to 0 at
    ''' the end of every refresh.
    ''' </summary>
    Dim intCounter As Integer = 1
    ''' <summary>
    ''' Holds the number of cash register rows in the chosen date range, as stored by
    ''' DisplayCashDetailsCount.
    ''' </summary>
    Dim DailyCashCounter As Integer
    ''' <summary>
    ''' TotalRevenue adds up every income amount of the current refresh, and DisplayExpenseDetails
    ''' reads it to work out the variance. ClearDataGridViewContent zeroes both fields.
    ''' </summary>
    Private TotalExpenditure, TotalRevenue As Decimal
    ''' <summary>
    ''' Set when GetDailyCash throws, which stops DisplayExpenseDetails from adding expense and
    ''' variance rows on top of incomplete income. Cleared at the start of each refresh.
    ''' </summary>
    Private blnIncomeFailed As Boolean

    ''' <summary>
    ''' GetIncomeType runs first so the filter list exists before the first refresh. The calls after
    ''' it are the same refresh sequence that Search and a filter change use.
    ''' </summary>
    Private Sub frmIncomeExpenditureSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetIncomeType()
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
    ''' Starts a refresh. The totals and the failure flag must be reset here, or a second refresh
    ''' would add new amounts on top of the previous range's TotalRevenue.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        TotalExpenditure = 0
        TotalRevenue = 0
        blnIncomeFailed = False
        Try
            dgvGeneralLedger.Visible = True
            ' Rows.Clear runs only when the grid has rows. AllowUserToAddRows is then turned on,
            ' which leaves a blank new-row entry at the end of the grid; SaveFormDataForPrint's
            ' loop bound steps over that entry.
            If dgvGeneralLedger.RowCount > 0 Then
                dgvGeneralLedger.Rows.Clear()
                dgvGeneralLedger.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exStr As String
            exStr = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(exStr)

        End Try

    End Sub

    ''' <summary>
    ''' Counts the cash register entries paid within the selected dates and stores the count in
    ''' DailyCashCounter.
    ''' </summary>
    Private Sub DisplayCashDetailsCount()
        Dim strSQL As String
        Dim objDataReader As SqlDataReader = Nothing
        Try
            ' COUNT(*) with no GROUP BY returns exactly one row even when nothing matches, so the
            ' loop below runs once. BETWEEN includes both end dates.
            strSQL = "SELECT COUNT(*) AS DailyCashCounter FROM vwDailyCashRegister WHERE  " & _
                     "(PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                     " AND " & General.DBDate(dtpEndDate.Value) & ")"
            objDataReader = CreateReader(strSQL)
            While objDataReader.Read
                Me.DailyCashCounter = General.DBGetInteger(objDataReader("DailyCashCounter"))
            End While
            objDataReader.Close()
            objDataReader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exStr As String
            exStr = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(exStr)

            ' The reader may still be open if the query or a read failed, so it is closed here to
            ' release the connection for the next query.
            If objDataReader IsNot Nothing Then
                objDataReader.Close()
                objDataReader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds the income half of the ledger and adds each amount to TotalRevenue. Which sources are
    ''' queried depends on the filter text: one fee table for the two named fees; every source for
    ''' empty or "All"; otherwise, only other-income rows for the selected category.
    ''' </summary>
    Private Sub GetDailyCash()
        Dim strSQL As String
        Dim objDataReader As SqlDataReader = Nothing
        Dim blnTitle As Boolean = True
        Try
            ' Because of Option Compare Text, typing "feeding fee" in any case also takes this
            ' branch.
            If cboFilter.Text = "Feeding Fee" Then
                ' A SUM with no GROUP BY always returns one row, so this branch always adds the
                ' title and one fee row. The amount shown is whatever General.DBGetDecimal makes
                ' of the sum, which is NULL when no payments fall in the range.
                strSQL = "SELECT sum(FeeAmt) TotalFees FROM tblFeedingFeePaid WHERE  " & _
                "(PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                " AND " & General.DBDate(dtpEndDate.Value) & ")"
                objDataReader = CreateReader(strSQL)
                Dim thisRow3 As DataGridViewRow
                While objDataReader.Read
                    thisRow3 = New DataGridViewRow

                    thisRow3.CreateCells(dgvGeneralLedger)
                    With thisRow3
                        ' The title row is added inside the loop, before the first data row is
                        ' added, so it appears above the first income line. If no query returns a
                        ' row, no title is added.
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = "Total Feeding Fee"
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalFees"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalFees"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow3)
                End While
                objDataReader.Close()
                objDataReader = Nothing
                ' Total rows put the label in column 1 and the amount in column 2. Detail rows use
                ' columns 0 and 1, so totals stand one column to the right.
                Dim thisRow5 As New DataGridViewRow
                thisRow5.CreateCells(dgvGeneralLedger)
                With thisRow5
                    .Cells(0).Value = ""
                    .Cells(1).Value = "Total Income"
                    .Cells(2).Value = Me.TotalRevenue
                    .Cells(3).Value = ""
                    dgvGeneralLedger.Rows.Add(thisRow5)
                End With
            ElseIf cboFilter.Text = "Transportation Fee" Then
                strSQL = "SELECT sum(FeeAmt) TotalFees FROM tblTransportationFeePaid WHERE  " & _
                         "(PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                         " AND " & General.DBDate(dtpEndDate.Value) & ")"
                objDataReader = CreateReader(strSQL)
                Dim thisRow21 As DataGridViewRow
                While objDataReader.Read
                    thisRow21 = New DataGridViewRow

                    thisRow21.CreateCells(dgvGeneralLedger)
                    With thisRow21
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = "Total Transportation Fee"
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalFees"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalFees"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow21)
                End While
                objDataReader.Close()
                objDataReader = Nothing
                Dim thisRow2 As New DataGridViewRow
                thisRow2.CreateCells(dgvGeneralLedger)
                With thisRow2
                    .Cells(0).Value = ""
                    .Cells(1).Value = "Total Income"
                    .Cells(2).Value = Me.TotalRevenue
                    .Cells(3).Value = ""
                    dgvGeneralLedger.Rows.Add(thisRow2)
                End With
            ElseIf cboFilter.Text = String.Empty Or cboFilter.Text = "All" Then
                ' Grouped by category, so each income category with payments in the range gives
                ' one row. If no category has payments, this query adds nothing, and the title
                ' comes from the next query instead.
                strSQL = "SELECT sum(FeeAmt) AS TotalFees,categoryname FROM tblOtherIncome INNER JOIN tblIncomeType ON tblOtherIncome.incomecategory = tblincometype.ID WHERE " & _
                        "(PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                        " AND " & General.DBDate(dtpEndDate.Value) & ") group by incomecategory,categoryname"
                objDataReader = CreateReader(strSQL)
                Dim thisRow2 As DataGridViewRow
                While objDataReader.Read
                    thisRow2 = New DataGridViewRow

                    thisRow2.CreateCells(dgvGeneralLedger)
                    With thisRow2
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = General.DBGetText(objDataReader("categoryname"))
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalFees"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalFees"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow2)
                End While
                objDataReader.Close()
                objDataReader = Nothing
                ' Adds the UnitPrice sum from the cash register view as a single "Total Fees" row.
                strSQL = "SELECT sum(UnitPrice) TotalFees FROM vwDailyCashRegister WHERE  " & _
                "(PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                " AND " & General.DBDate(dtpEndDate.Value) & ")"
                objDataReader = CreateReader(strSQL)
                Dim thisRow As DataGridViewRow
                While objDataReader.Read
                    thisRow = New DataGridViewRow

                    thisRow.CreateCells(dgvGeneralLedger)
                    With thisRow
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = "Total Fees"
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalFees"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalFees"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow)
                End While
                objDataReader.Close()
                objDataReader = Nothing

                ' Same as the query above, but reads vwDailyCashRegisterOld. Its sum shows as a
                ' second "Total Fees" row and is also added to TotalRevenue.
                strSQL = "SELECT sum(UnitPrice) TotalFees FROM vwDailyCashRegisterOld WHERE  " & _
                "(PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                " AND " & General.DBDate(dtpEndDate.Value) & ")"
                objDataReader = CreateReader(strSQL)
                Dim thisRow1 As DataGridViewRow
                While objDataReader.Read
                    thisRow1 = New DataGridViewRow

                    thisRow1.CreateCells(dgvGeneralLedger)
                    With thisRow1
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = "Total Fees"
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalFees"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalFees"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow1)
                End While
                objDataReader.Close()
                objDataReader = Nothing

                strSQL = "SELECT sum(FeeAmt) TotalFees FROM tblFeedingFeePaid WHERE  " & _
                "(PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                " AND " & General.DBDate(dtpEndDate.Value) & ")"
                objDataReader = CreateReader(strSQL)
                Dim thisRow3 As DataGridViewRow
                While objDataReader.Read
                    thisRow3 = New DataGridViewRow

                    thisRow3.CreateCells(dgvGeneralLedger)
                    With thisRow3
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = "Total Feeding Fee"
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalFees"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalFees"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow3)
                End While
                objDataReader.Close()
                objDataReader = Nothing

                strSQL = "SELECT sum(FeeAmt) TotalFees FROM tblTransportationFeePaid WHERE  " & _
                        "(PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                         " AND " & General.DBDate(dtpEndDate.Value) & ")"
                objDataReader = CreateReader(strSQL)
                Dim thisRow4 As DataGridViewRow
                While objDataReader.Read
                    thisRow4 = New DataGridViewRow

                    thisRow4.CreateCells(dgvGeneralLedger)
                    With thisRow4
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = "Total Transportation Fee"
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalFees"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalFees"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow4)
                End While
                objDataReader.Close()
                objDataReader = Nothing

                ' Item sales are grouped by Article, so each article issued in the range adds its
                ' own row. The sum column here is named TotalSale, not TotalFees.
                strSQL = "SELECT sum(TotalPrice) TotalSale,Article FROM tblIssues WHERE  " & _
                         "(DateIssued BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                         " AND " & General.DBDate(dtpEndDate.Value) & ") group by Article"
                objDataReader = CreateReader(strSQL)
                Dim thisRow8 As DataGridViewRow
                While objDataReader.Read
                    thisRow8 = New DataGridViewRow

                    thisRow8.CreateCells(dgvGeneralLedger)
                    With thisRow8
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = General.DBGetText(objDataReader("Article"))
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalSale"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalSale"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow8)
                End While
                objDataReader.Close()
                objDataReader = Nothing

                ' The Total Income row shows TotalRevenue, which at this point includes every row
                ' added in this branch. For example, other income 1200, register 3000, old
                ' register 500 and fees 800 give 5500.
                Dim thisRow77 As New DataGridViewRow
                thisRow77.CreateCells(dgvGeneralLedger)
                With thisRow77
                    .Cells(0).Value = ""
                    .Cells(1).Value = "Total Income"
                    .Cells(2).Value = Me.TotalRevenue
                    .Cells(3).Value = ""
                    dgvGeneralLedger.Rows.Add(thisRow77)
                End With
            Else
                ' Any other filter text limits the other-income query to the category
                ' General.DBCombo returns for the combo. This branch adds no Total Income row of
                ' its own.
                strSQL = "SELECT sum(FeeAmt) AS TotalFees,categoryname FROM tblOtherIncome INNER JOIN tblIncomeType ON tblOtherIncome.incomecategory = tblincometype.ID WHERE " & _
                        "(PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & _
                        " AND " & General.DBDate(dtpEndDate.Value) & ")" & " AND incomecategory=" & General.DBCombo(cboFilter) & " group by incomecategory,categoryname"
                objDataReader = CreateReader(strSQL)
                While objDataReader.Read
                    Dim thisRow2 As New DataGridViewRow
                    thisRow2.CreateCells(dgvGeneralLedger)
                    With thisRow2
                        If blnTitle Then
                            SetIncomeTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = General.DBGetText(objDataReader("categoryname"))
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("TotalFees"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        TotalRevenue += General.DBGetDecimal(objDataReader("TotalFees"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow2)

                End While
                objDataReader.Close()
                objDataReader = Nothing
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exStr As String
            exStr = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(exStr)
            ' Rows added before the failure stay in the grid. The flag makes DisplayExpenseDetails
            ' skip its totals, so no variance is shown against incomplete income.
            blnIncomeFailed = True
            If objDataReader IsNot Nothing Then
                objDataReader.Close()
                objDataReader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds the expenditure half of the ledger, then a Total Expenditure row and a Surplus or
    ''' Deficit row. The variance uses the TotalRevenue that GetDailyCash has just built, so this
    ''' must run after it.
    ''' </summary>
    Private Sub DisplayExpenseDetails()
        Dim strSQL, strMessage As String

        Dim objDataReader As SqlDataReader = Nothing
        Dim blnTitle As Boolean = True
        Dim dclExpenditure As Decimal
        Dim dclVariance As Decimal

        ' Returns with no expense or total rows when the income step failed. The grid then ends
        ' with whatever income rows were added.
        If blnIncomeFailed Then Return
        Try
            ' Expense rows depend on the filter text. An empty filter or "All" lists every category,
            ' "Feeding Fee" lists only 'Feeding Service', and "Transportation Fee" lists only 'Bus
            ' Service'. Any other filter adds no expense rows, so Total Expenditure and the
            ' variance rest on income alone.
            If cboFilter.Text = String.Empty Or cboFilter.Text = "All" Then
                ' In the CASE, the four named categories get 1 to 4, and every other category gets
                ' NULL. Sorting DESC puts the fourth-listed name first and the first-listed name
                ' fourth. The remaining categories follow in no set order, because SQL Server
                ' sorts NULLs last when the order is descending.
                strSQL = "SELECT sum(amount) as Totalexpense,expensecategory,categoryname FROM expenses INNER JOIN ExpenseType ON ExpenseType.ID = expenses.expensecategory WHERE (DateofExpense BETWEEN " & _
                   General.DBDate(dtpStartDate.Value) & _
                     " AND " & General.DBDate(dtpEndDate.Value) & " ) group by expensecategory,categoryname  ORDER BY  CASE categoryname  WHEN 'Ghana Revenue Authority' THEN 1  WHEN '2nd Tier' THEN 2  WHEN 'Ssnit' THEN 3  WHEN 'Salaries' THEN 4  END desc"
                objDataReader = CreateReader(strSQL)
                Dim thisRow3 As DataGridViewRow
                While objDataReader.Read
                    thisRow3 = New DataGridViewRow

                    thisRow3.CreateCells(dgvGeneralLedger)
                    With thisRow3
                        If blnTitle Then
                            SetExpenditureTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = General.DBGetText(objDataReader("categoryname"))
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("Totalexpense"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        dclExpenditure += General.DBGetDecimal(objDataReader("Totalexpense"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow3)
                End While
                objDataReader.Close()
                objDataReader = Nothing
            End If
            If cboFilter.Text = "Feeding Fee" Then
                ' With the Feeding Fee filter, the only expense shown is the 'Feeding Service'
                ' category, so the variance sets that fee income against that one cost.
                strSQL = "SELECT sum(amount) as Totalexpense,expensecategory,categoryname FROM expenses INNER JOIN ExpenseType ON ExpenseType.ID = expenses.expensecategory WHERE (DateofExpense BETWEEN " & _
                   General.DBDate(dtpStartDate.Value) & _
                     " AND " & General.DBDate(dtpEndDate.Value) & " )  AND categoryname='Feeding Service' group by expensecategory,categoryname"
                objDataReader = CreateReader(strSQL)
                Dim thisRow3 As DataGridViewRow
                While objDataReader.Read
                    thisRow3 = New DataGridViewRow

                    thisRow3.CreateCells(dgvGeneralLedger)
                    With thisRow3
                        If blnTitle Then
                            SetExpenditureTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = General.DBGetText(objDataReader("categoryname"))
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("Totalexpense"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        dclExpenditure += General.DBGetDecimal(objDataReader("Totalexpense"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow3)
                End While
                objDataReader.Close()
                objDataReader = Nothing
            End If
            If cboFilter.Text = "Transportation Fee" Then
                ' With the Transportation Fee filter, the only expense shown is the 'Bus Service'
                ' category.
                strSQL = "SELECT sum(amount) as Totalexpense,expensecategory,categoryname FROM expenses INNER JOIN ExpenseType ON ExpenseType.ID = expenses.expensecategory WHERE (DateofExpense BETWEEN " & _
                   General.DBDate(dtpStartDate.Value) & _
                 " AND " & General.DBDate(dtpEndDate.Value) & " ) AND categoryname='Bus Service'group by expensecategory,categoryname"
                objDataReader = CreateReader(strSQL)
                Dim thisRow31 As DataGridViewRow
                While objDataReader.Read
                    thisRow31 = New DataGridViewRow

                    thisRow31.CreateCells(dgvGeneralLedger)
                    With thisRow31
                        If blnTitle Then
                            SetExpenditureTitle()
                            blnTitle = False
                        End If

                        .Cells(0).Value = General.DBGetText(objDataReader("categoryname"))
                        .Cells(1).Value = General.DBGetDecimal(objDataReader("Totalexpense"))
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        dclExpenditure += General.DBGetDecimal(objDataReader("Totalexpense"))
                    End With
                    intCounter += 1
                    dgvGeneralLedger.Rows.Add(thisRow31)
                End While
                objDataReader.Close()
                objDataReader = Nothing
            End If

            ' Added even when no expense rows were found, in which case it shows 0.
            Dim thisRow As New DataGridViewRow
            thisRow.CreateCells(dgvGeneralLedger)
            With thisRow
                .Cells(0).Value = ""
                .Cells(1).Value = "Total Expenditure"
                .Cells(2).Value = dclExpenditure
                .Cells(3).Value = ""
                dgvGeneralLedger.Rows.Add(thisRow)
            End With

            Dim thisRow1 As New DataGridViewRow
            thisRow1.CreateCells(dgvGeneralLedger)
            With thisRow1

                ' Variance is expenditure minus revenue. For example, revenue 5000 and expenditure
                ' 3200 give -1800, shown as "Surplus" 1800. Expenditure 6000 gives 1000, shown as
                ' "Deficit" 1000. Equal totals show "Surplus" 0.
                dclVariance = dclExpenditure - TotalRevenue
                If dclExpenditure > TotalRevenue Then
                    strMessage = "Deficit"
                Else
                    strMessage = "Surplus"
                End If
                .Cells(0).Value = ""
                .Cells(1).Value = strMessage
                ' The sign already picked the label, so only the size of the difference is shown.
                .Cells(2).Value = Math.Abs(dclVariance)
                .Cells(3).Value = ""
                dgvGeneralLedger.Rows.Add(thisRow1)
            End With
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exStr As String
            exStr = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(exStr)

            If objDataReader IsNot Nothing Then
                objDataReader.Close()
                objDataReader = Nothing
            End If
        End Try

    End Sub

    Private Function ValidateFormData() As Boolean
        ' DateTimePicker values carry the time of day, so only the days are compared and a one-day
        ' range passes. Only the Search button checks this; loading the form and changing the filter
        ' refresh without it.
        If dtpStartDate.Value.Date > dtpEndDate.Value.Date Then
            MsgBox("Start Date for search cannot be greater than end date", MsgBoxStyle.Exclamation, "ElneTec")
            dtpStartDate.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Search is the only refresh that checks the dates first; after that it runs the same sequence
    ''' as load and a filter change.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If Not ValidateFormData() Then Return
        ClearDataGridViewContent()
        DisplayCashDetailsCount()
        GetDailyCash()
        DisplayExpenseDetails()
        ResetIntcounter()
    End Sub

    ''' <summary>
    ''' Adds a bold, tinted heading row above the income lines. Its style is set on this row's
    ''' DefaultCellStyle, so no other rows are affected.
    ''' </summary>
    Private Sub SetIncomeTitle()
        Dim thisRow As New DataGridViewRow
        thisRow.CreateCells(dgvGeneralLedger)
        With thisRow
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Font = New Font("Nina", 9, FontStyle.Bold, GraphicsUnit.Point, 0)
            .DefaultCellStyle.BackColor = Color.AliceBlue
            .Cells(0).Value = ""
            .Cells(1).Value = " Income"
            .Cells(2).Value = ""
            .Cells(3).Value = ""
            dgvGeneralLedger.Rows.Add(thisRow)
        End With

    End Sub

    ''' <summary>
    ''' Heading row for the expense lines, styled the same way as the income heading.
    ''' </summary>
    Private Sub SetExpenditureTitle()
        Dim thisRow As New DataGridViewRow
        thisRow.CreateCells(dgvGeneralLedger)
        With thisRow
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .DefaultCellStyle.Font = New Font("Nina", 9, FontStyle.Bold, GraphicsUnit.Point, 0)
            .DefaultCellStyle.BackColor = Color.AliceBlue
            .Cells(0).Value = ""
            .Cells(1).Value = "Less Expenditure"
            .Cells(2).Value = ""
            .Cells(3).Value = ""
            dgvGeneralLedger.Rows.Add(thisRow)
        End With

    End Sub
    ''' <summary>
    ''' Shows a print dialog limited to whole-document printing and copies the chosen printer's
    ''' settings into MyPrintDocument. It then builds a new DataGridViewPrinter from the grid as it
    ''' is now. Returns False when the dialog is cancelled.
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

        ' On cancel, nothing on MyPrintDocument or MyDataGridViewPrinter has been changed yet.
        If (Not MyPrintDialog.ShowDialog() = DialogResult.OK) Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Income Expenditure"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Printing margins are in hundredths of an inch, so 40 gives 0.4 inch on each side.
        MyPrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)

        ' PRINTING CODE:'
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvGeneralLedger, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 10, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        ' True is returned only after MyDataGridViewPrinter has been rebuilt, and the PrintPage
        ' handler depends on that object being set.
        Return True
    End Function

    ''' <summary>
    ''' The preview runs MyPrintDocument, which raises PrintPage, so it can only follow a successful
    ''' SetupThePrinting.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        If (SetupThePrinting()) Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Created by SetupThePrinting and used by MyPrintDocument_PrintPage to draw the grid one page
    ''' at a time.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

    ''' <summary>
    ''' Copies the grid into the staging table, then opens the viewer form with the Tag
    ''' "IncomeExpenditure". If the copy fails, the viewer is not opened.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If Not SaveFormDataForPrint() Then Return

        My.Forms.ReportBuiltinViewer.Tag = "IncomeExpenditure"
        My.Forms.ReportBuiltinViewer.Show()
    End Sub

    ''' <summary>
    ''' Each call draws the next part of the grid onto the page. DrawDataGridView returns True while
    ''' rows are still left to print.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        ' HasMorePages makes MyPrintDocument raise PrintPage again for the next page. Left False,
        ' printing stops after this page.
        If more = True Then
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Replaces the contents of tblPrintIncomeExpenditure with the grid rows, mapping the four grid
    ''' columns onto Details, Particulars, Debit and Credit. Returns False after logging if any step
    ''' throws.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean
        Try
            ' The table is emptied first so it holds only this grid's rows. This delete runs
            ' before TransactionBegin.
            ExecuteSQL("Delete FROM tblPrintIncomeExpenditure")
            Cursor = Cursors.WaitCursor
            TransactionBegin()
            Dim strSQL As String
            ' Indexes 1 to Count - 2 skip the first row and the last row. For example, a grid of
            ' 10 rows writes rows 1 through 8. The first row is the " Income" heading whenever
            ' income rows exist.
            For intSpace As Integer = 1 To dgvGeneralLedger.Rows.Count - 2
                strSQL = "INSERT INTO tblPrintIncomeExpenditure(" & _
                        "Details," & _
                        "Particulars," & _
                        "Debit," & _
                        "Credit) " & _
                        "VALUES (" & _
                        General.DBText(dgvGeneralLedger.Rows(intSpace).Cells("colDate").Value.ToString()) & "," & _
                        General.DBText(dgvGeneralLedger.Rows(intSpace).Cells("colParticulars").Value.ToString()) & "," & _
                        General.DBNum(dgvGeneralLedger.Rows(intSpace).Cells("colDebit").Value.ToString()) & "," & _
                        General.DBNum(dgvGeneralLedger.Rows(intSpace).Cells("colCredit").Value.ToString()) & ")"
                ExecuteSQL(strSQL)
            Next
            TransactionCommit()
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Undoes the inserts made since TransactionBegin and restores the cursor before the
            ' error is logged.
            TransactionRollback()
            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exStr As String
            exStr = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(exStr)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same staging step as the toolbar print, but the viewer form's Tag is set to
    ''' "IncomeExpenditureSummary" instead.
    ''' </summary>
    Private Sub btnPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Not SaveFormDataForPrint() Then Return

        My.Forms.ReportBuiltinViewer.Tag = "IncomeExpenditureSummary"
        My.Forms.ReportBuiltinViewer.Show()
    End Sub

    ''' <summary>
    ''' Picking a category refreshes the grid at once, using the same sequence as Search.
    ''' </summary>
    Private Sub cboFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFilter.SelectedIndexChanged
        ClearDataGridViewContent()
        DisplayCashDetailsCount()
        GetDailyCash()
        DisplayExpenseDetails()
        ResetIntcounter()

    End Sub

    ''' <summary>
    ''' Fills the filter with one ListItemData per income category, holding the category name and
    ''' id. The Else branch of GetDailyCash filters by this selection.
    ''' </summary>
    Private Sub GetIncomeType()
        cboFilter.Items.Clear()
        Dim strSQL As String
        Dim objDataReader As SqlDataReader = Nothing
        Try
            strSQL = "SELECT id,categoryname from tblIncometype order by categoryname Asc"
            objDataReader = CreateReader(strSQL)

            While objDataReader.Read
                ' CStr and CInt throw on a database NULL, so a NULL categoryname or id ends the
                ' loading in the catch, and only the items added before it remain.
                cboFilter.Items.Add(New ListItemData(CStr(objDataReader("categoryname")), CInt(objDataReader("id"))))
            End While
            objDataReader.Close()
            objDataReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If objDataReader IsNot Nothing Then
                objDataReader.Close()
                objDataReader = Nothing
            End If
            Dim exStr As String
            exStr = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(exStr)
        End Try

    End Sub

End Class
