' Shows the ledger for one account picked from a combo box, with string comparisons that ignore
' case. Loading fills the combo from tblAccounts and hides the detail labels. Picking an account
' shows the labels, then fills type, description and period, then the entry grid for the chosen
' dates, then the balance, in that order. Each step opens its own reader and closes it before the
' next step runs. Double-clicking a grid row opens frmEntry for that entry through its Tag.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmAccountDetails

    Private Sub frmAccountDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = Theme

        Call GetAccountType()
        Call ControlVisibility(False)
        ' The start date defaults to one month before today; the period label and the entry query
        ' read the pickers only when an account is selected.
        dtpStartDate.Value = Today.AddMonths(-1)
        dgvAccounts.Columns("colID").Visible = False
    End Sub

    Private Sub ControlVisibility(ByVal valType As Boolean)
        lblBalance.Visible = valType
        lblBalanceText.Visible = valType
        lblDescription.Visible = valType
        lblDescriptionText.Visible = valType
        lblPeriod.Visible = valType
        lblPeriodText.Visible = valType
        lblType.Visible = valType
        lblTypeText.Visible = valType

    End Sub


    Private Sub GetAccountType()
        Dim strSQL As String
        Dim dtrReader As SqlDataReader

        ' The account with ID 1 is never offered in the combo.
        strSQL = "SELECT * FROM tblAccounts WHERE ID <> 1 ORDER BY AccountName asc"

        dtrReader = CreateReader(strSQL)

        While dtrReader.Read
            ' Each item shows "Abbrev - AccountName" and keeps the numeric ID alongside it.
            cboAccount.Items.Add(New ListItemData(dtrReader("Abbrev").ToString & " - " & dtrReader("AccountName").ToString, CType(dtrReader("ID"), Integer)))
        End While
        dtrReader.Close()
        dtrReader = Nothing

    End Sub
    Private Sub cboAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAccount.SelectedIndexChanged
        Call ControlVisibility(True)
        Call GetAccountDetails()
        Call GetEntry()
        Call GetBalance()
    End Sub
    Private Sub GetBalance()
        Dim strSQL, strBalance As String
        Dim dtrReader As SqlDataReader

        ' Debits minus credits, e.g. Dr 500 and Cr 200 give 300, shown as "300 Dr".
        strSQL = "SELECT SUM(Dr_Amount) - SUM(Cr_Amount) AS Balance FROM tblEntry WHERE AccountType=" & DBCombo(cboAccount)

        dtrReader = CreateReader(strSQL)

        While dtrReader.Read
            ' With no matching entries the SUM is NULL, so the balance becomes 0.
            strBalance = CStr(CDec(If(IsDBNull(dtrReader("Balance")), 0, dtrReader("Balance"))))
            ' A positive balance is labelled Dr, and anything else is labelled Cr as its absolute
            ' value. For example, -150 shows as "150 Cr" and 0 shows as "0 Cr".
            If CDbl(strBalance) > 0 Then
                lblBalanceText.Text = strBalance & " Dr"
            Else
                lblBalanceText.Text = Math.Abs(CDec(strBalance)) & " Cr"
            End If
        End While
        dtrReader.Close()
        dtrReader = Nothing

    End Sub


    Private Sub GetAccountDetails()
        Dim strSQL As String
        Dim dtrReader As SqlDataReader

        strSQL = "SELECT Type,Description FROM tblAccounts WHERE ID=" & DBCombo(cboAccount)

        dtrReader = CreateReader(strSQL)

        While dtrReader.Read
            If (dtrReader("Type").ToString.ToUpper = "L") Then
                lblTypeText.Text = "L - Liability"
            ElseIf (dtrReader("Type").ToString.ToUpper = "A") Then
                lblTypeText.Text = "A - Asset"
            ElseIf (dtrReader("Type").ToString.ToUpper = "P") Then
                lblTypeText.Text = "P - Equity"
            ElseIf (dtrReader("Type").ToString.ToUpper = "E") Then
                lblTypeText.Text = "E - Expense"
            Else
                ' Any type code other than L, A, P or E is shown as Income.
                lblTypeText.Text = "I - Income"
            End If
            lblDescriptionText.Text = dtrReader("Description").ToString
            lblPeriodText.Text = dtpStartDate.Value.ToShortDateString & " ------ " & dtpEndDate.Value.ToShortDateString
        End While
        dtrReader.Close()
        dtrReader = Nothing

    End Sub
    Private Sub GetEntry()
        Dim strSQL As String
        Dim dtrReader As SqlDataReader
        Dim rowAccount As DataGridViewRow

        ' The grid is cleared first so switching accounts does not mix rows.
        dgvAccounts.Rows.Clear()

        strSQL = "SELECT TransactionDate,Description,Cr_Amount,Dr_Amount,OtherAC,AccountName,TransID FROM vwAccounts WHERE AccountType=" & DBCombo(cboAccount) & _
            " AND TransactionDate >= @Start AND TransactionDate < @End ORDER BY TransactionDate DESC"

        ' The query runs on the shared connection inside HoldTransaction, so it can see work
        ' pending in that transaction.
        Dim cmdEntry As New SqlCommand(strSQL, HyperplusDB, HoldTransaction)
        cmdEntry.Parameters.AddWithValue("@Start", dtpStartDate.Value.Date)
        ' The end bound is exclusive and moved one day later, so every time on the end date is
        ' included. An end date of 31 March gives TransactionDate < 1 April.
        cmdEntry.Parameters.AddWithValue("@End", dtpEndDate.Value.Date.AddDays(1))
        dtrReader = cmdEntry.ExecuteReader()

        While dtrReader.Read
            rowAccount = New DataGridViewRow
            rowAccount.CreateCells(dgvAccounts)

            With rowAccount
                .Cells(0).Value = dtrReader("TransID").ToString
                .Cells(1).Value = CDate(dtrReader("TransactionDate")).ToShortDateString
                .Cells(2).Value = dtrReader("Description").ToString
                ' A zero amount is left blank, so a row normally shows only its debit or its
                ' credit.
                .Cells(3).Value = IIf(CDbl(dtrReader("Dr_Amount")) <> 0, dtrReader("Dr_Amount").ToString, "")
                .Cells(4).Value = IIf(CDbl(dtrReader("Cr_Amount")) <> 0, dtrReader("Cr_Amount").ToString, "")
                ' When OtherAC is 1, "****" is shown instead of the other account's name.
                .Cells(5).Value = IIf(CDbl(dtrReader("OtherAC").ToString) <> 1, dtrReader("AccountName").ToString, "****")
            End With
            dgvAccounts.Rows.Add(rowAccount)
        End While
        dtrReader.Close()
        dtrReader = Nothing

    End Sub

    Private Sub dgvAccounts_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvAccounts.CellDoubleClick
        If dgvAccounts.CurrentRow Is Nothing Then Exit Sub
        ' The value of the hidden colID cell is passed to frmEntry through its Tag before the form
        ' is shown.
        frmEntry.Tag = dgvAccounts.CurrentRow.Cells("colID").Value.ToString
        frmEntry.Show()

    End Sub

End Class
