' Records a double-entry journal transaction as grid rows, each holding an account, a description,
' a debit or a credit amount and an account ID, and saves them under one new GUID transaction ID.
' The Debit and Credit buttons' back colour (Yellow for the active side, Silver otherwise) is the
' shared state that decides which column the amount box writes to. Choosing an account sets that
' side from the account type and adds or updates a row. The balance label tracks the absolute
' difference of the grid totals. Saving requires a zero balance and replaces the stored rows when
' an existing entry is being edited. Option Compare Text makes every string comparison here
' case-insensitive, including the Tag and account-type checks.
Option Compare Text

Imports System.Globalization

Public Class frmEntry
    Private TotalCrDr As Decimal
    Private Balance As Decimal
    Private el As ErrorLogger
    ''' <summary>
    ''' These two flags are never read or written elsewhere in the shown code; the active side is
    ''' tracked by the button colours instead.
    ''' </summary>
    Private Cr_Checked As Boolean = False
    Private Dr_Checked As Boolean = False
    ''' <summary>
    ''' Set by Edit and cleared by New, Duplicate and a successful save; when True, SaveFormData
    ''' deletes the rows stored under lblTransID before inserting.
    ''' </summary>
    Private EditValues As Boolean = False
    ''' <summary>
    ''' Holds cboAccount.Text split on "-"; for an item shown as "CA - Cash", index 1 is " Cash"
    ''' with its leading space, and a hyphen inside the account name would cut the name short.
    ''' </summary>
    Private AC(2) As String
    Private Sub frmEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        BackColor = General.Theme
        lblDescription.Text = ""
        lblAccountType.Text = ""
        txtAmount.Text = ""
        lblAccountID.Text = ""
        ' Balance is never assigned here, so this shows the Decimal default of 0.
        lblBalance.Text = CStr(Balance)
        GetAccountType()

        ' Row 0 is the grid's blank new-row placeholder when nothing has been loaded yet, so this
        ' index exists even on an empty form.
        dgvEntry.Rows(0).Selected = True
        Focus()
        dgvEntry.CurrentCell = dgvEntry(1, 0)
        dgvEntry.Columns("colAccountID").Visible = False
        ' A non-empty Tag is taken as the TransID of a stored entry: it opens read-only with only
        ' Edit enabled, while an empty Tag opens a blank entry ready for input.
        If Tag <> String.Empty Then
            tsbEntryNew.Enabled = False
            tsbEntryEdit.Enabled = True
            tsbEntryDelete.Enabled = False
            tsbEntrySave.Enabled = False
            GetEntry()
        Else
            tsbEntryDuplicate.Enabled = False
            tsbEntryDelete.Enabled = False
            tsbEntryEdit.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Adds one grid row per stored line of the transaction; each row also overwrites the date
    ''' picker and lblTransID, so the last row read sets them.
    ''' </summary>
    Private Sub GetEntry()
        Dim strSQL As String = "SELECT TransName,TransactionDate,Description,AccountType,Dr_Amount,Cr_Amount,TransID FROM vwAccounts WHERE TransID=" & General.DBText(Tag)
        Dim Rdr As SqlClient.SqlDataReader = General.CreateReader(strSQL)
        Do While Rdr.Read
            Dim dgvRow As New DataGridViewRow
            dgvRow.CreateCells(dgvEntry)
            With dgvRow
                ' Round-trips through ToShortDateString to drop the time part, so only the
                ' calendar date is shown.
                dtpTransDate.Value = CDate(CDate(Rdr.Item("TransactionDate")).ToShortDateString)
                .Cells(0).Value = Rdr.Item("TransName").ToString
                .Cells(1).Value = Rdr.Item("Description").ToString
                ' A zero amount is shown as a blank cell, matching the grid rule that exactly one
                ' of debit or credit holds text on each line.
                .Cells(2).Value = IIf(CDec(Rdr.Item("Dr_Amount")) <> 0, Rdr.Item("Dr_Amount").ToString, "")
                .Cells(3).Value = IIf(CDec(Rdr.Item("Cr_Amount")) <> 0, Rdr.Item("Cr_Amount").ToString, "")
                .Cells(4).Value = Rdr.Item("AccountType").ToString
                lblTransID.Text = Rdr.Item("TransID").ToString
            End With
            dgvEntry.Rows.Add(dgvRow)
        Loop
        Rdr.Close()
        Rdr = Nothing
    End Sub

    ''' <summary>
    ''' Called when an account is chosen for a new entry. If the current row has no account it
    ''' appends a new row, otherwise it rewrites the current row. The amount goes into the debit or
    ''' credit cell by the Yellow button, and the other side is left blank.
    ''' </summary>
    Private Sub InsertEntry()
        AC = cboAccount.Text.Split("-"c)
        If dgvEntry.CurrentRow.Cells("colAccount").Value = String.Empty Then
            Dim dgvRow As New DataGridViewRow
            dgvRow.CreateCells(dgvEntry)
            With dgvRow
                .Cells(0).Value = AC(1)
                If btnDebit.BackColor = Color.Yellow Then
                    ' Val returns a Double, so "12.5" is stored as 12.5, while an empty box stores
                    ' the text "0.00".
                    .Cells(2).Value = IIf(txtAmount.Text = String.Empty, "0.00", Val(txtAmount.Text))
                    .Cells(3).Value = ""
                    .Cells(4).Value = lblAccountID.Text
                Else
                    .Cells(2).Value = ""
                    .Cells(3).Value = IIf(txtAmount.Text = String.Empty, "0.00", Val(txtAmount.Text))
                    .Cells(4).Value = lblAccountID.Text
                End If
            End With
            dgvEntry.Rows.Add(dgvRow)
            ' The new-row placeholder is switched off here and switched back on at the end of the
            ' method, so the grid again ends with one blank row, which the total and save loops
            ' skip by stopping at Count - 2.
            dgvEntry.AllowUserToAddRows = False
            dgvEntry.Rows(dgvEntry.CurrentRow.Index).Selected = True
        Else
            dgvEntry.CurrentRow.Cells("colAccount").Value = AC(1)
            dgvEntry.Rows(dgvEntry.CurrentRow.Index).Selected = True
            Dim tempAmount As Decimal
            If txtAmount.Text = String.Empty Then
                ' The string "0.00" is implicitly converted, so tempAmount becomes 0.
                tempAmount = "0.00"
            Else
                tempAmount = txtAmount.Text
            End If

            If btnDebit.BackColor = Color.Yellow Then
                dgvEntry.CurrentRow.Cells("colDebit").Value = tempAmount
                dgvEntry.CurrentRow.Cells("colCredit").Value = ""
                dgvEntry.CurrentRow.Cells("colAccountID").Value = lblAccountID.Text
            Else
                dgvEntry.CurrentRow.Cells("colDebit").Value = ""
                dgvEntry.CurrentRow.Cells("colCredit").Value = tempAmount
                dgvEntry.CurrentRow.Cells("colAccountID").Value = lblAccountID.Text
            End If
        End If
        dgvEntry.AllowUserToAddRows = True
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        dgvEntry.CurrentRow.Cells("colDescription").Value = txtDescription.Text
    End Sub

    ''' <summary>
    ''' Copies the clicked row back into the editing controls. When both amount cells have text the
    ''' debit check runs last and wins, and a cell holding "0.00" sets the side but leaves the
    ''' amount box as it was.
    ''' </summary>
    Private Sub dgvEntry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvEntry.CellClick
        dgvEntry.Rows(dgvEntry.CurrentRow.Index).Selected = True

        If dgvEntry.CurrentRow.Cells("colAccount").Value = String.Empty Then
            cboAccount.SelectedIndex = -1
            txtAmount.Text = ""
            txtDescription.Text = ""
        Else
            cboAccount.SelectedIndex = cboAccount.Items.IndexOf(CInt(dgvEntry.CurrentRow.Cells("colAccountID").Value))
            txtDescription.Text = dgvEntry.CurrentRow.Cells("colDescription").Value

            If dgvEntry.CurrentRow.Cells("colCredit").Value.ToString <> String.Empty Then
                btnCredit.BackColor = Color.Yellow
                btnDebit.BackColor = Color.Silver
                If dgvEntry.CurrentRow.Cells("colCredit").Value.ToString <> "0.00" Then
                    txtAmount.Text = dgvEntry.CurrentRow.Cells("colCredit").Value
                End If
            End If
            If dgvEntry.CurrentRow.Cells("colDebit").Value.ToString <> String.Empty Then
                btnCredit.BackColor = Color.Silver
                btnDebit.BackColor = Color.Yellow
                If dgvEntry.CurrentRow.Cells("colDebit").Value.ToString <> "0.00" Then
                    txtAmount.Text = dgvEntry.CurrentRow.Cells("colDebit").Value
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Offers the amount that would balance the entry when the empty amount box is clicked. With
    ''' debits of 150 and credits of 100 and Credit active, the box is filled with 50. With Debit
    ''' active, nothing is filled because credits are not larger. Rows.Count &gt;= 2 means at least
    ''' one data row besides the blank row.
    ''' </summary>
    Private Sub txtAmount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.Click
        Dim TotalCredit As Decimal
        Dim TotalDebit As Decimal
        TotalDebit = GetTotalDebit()
        TotalCredit = GetTotalCredit()
        If txtAmount.Text = String.Empty Then
            If dgvEntry.Rows.Count >= 2 Then
                If btnCredit.BackColor = Color.Yellow Then
                    If TotalDebit = 0 Then
                        txtAmount.Text = ""
                    Else
                        If lblBalance.Text <> "0" Then
                            If TotalCredit < TotalDebit Then
                                txtAmount.Text = Math.Abs(TotalCredit - TotalDebit)
                            End If
                        End If
                    End If
                End If
                If btnDebit.BackColor = Color.Yellow Then
                    If TotalCredit = 0 Then
                        txtAmount.Text = ""
                    Else
                        If lblBalance.Text <> "0" Then
                            If TotalCredit > TotalDebit Then
                                txtAmount.Text = Math.Abs(TotalCredit - TotalDebit)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only digits, backspace (8) and a full stop (46) get through, and a second full stop is
    ''' rejected, so "12.5" cannot become "12.5.".
    ''' </summary>
    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If (CType(sender, Windows.Forms.TextBox)).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.LostFocus
        lblBalance.Text = CStr(Math.Abs(GetTotalCredit - GetTotalDebit))
    End Sub

    ''' <summary>
    ''' Pushes the typed amount into the current row on the active side. An empty or zero value
    ''' writes 0, and "N" with the invariant culture formats 1234.5 as "1,234.50".
    ''' </summary>
    Private Sub txtAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmount.TextChanged

        Dim curAmount As Decimal
        If Val(txtAmount.Text) <> 0 Then
            curAmount = txtAmount.Text
        End If

        If btnCredit.BackColor = Color.Yellow Then
            dgvEntry.CurrentRow.Cells("colCredit").Value = curAmount.ToString("N", CultureInfo.InvariantCulture)
        Else
            dgvEntry.CurrentRow.Cells("colDebit").Value = curAmount.ToString("N", CultureInfo.InvariantCulture)
        End If
    End Sub

    ''' <summary>
    ''' Sums the debit column over every row except the last one, which is the blank new-row
    ''' placeholder; blank cells are skipped.
    ''' </summary>
    Private Function GetTotalDebit() As Decimal
        Dim TotalDebit As Decimal
        Dim I As Integer
        For I = 0 To dgvEntry.Rows.Count - 2
            If dgvEntry.Rows(I).Cells("colDebit").Value.ToString <> String.Empty Then
                TotalDebit += CDec(dgvEntry.Rows(I).Cells("colDebit").Value)
            End If
        Next
        Return TotalDebit
    End Function
    ''' <summary>
    ''' Mirrors GetTotalDebit for the credit column, with the same skipping of the final placeholder
    ''' row and blank cells.
    ''' </summary>
    Private Function GetTotalCredit() As Decimal
        Dim TotalCredit As Decimal
        Dim I As Integer
        For I = 0 To dgvEntry.Rows.Count - 2
            If dgvEntry.Rows(I).Cells("colCredit").Value.ToString <> String.Empty Then
                TotalCredit += CDec(dgvEntry.Rows(I).Cells("colCredit").Value)
            End If
        Next
        Return TotalCredit
    End Function


    ''' <summary>
    ''' Saving is only attempted after validation passes, and the controls are locked only after a
    ''' successful save, so a failed save leaves the entry editable.
    ''' </summary>
    Private Sub tsbEntrySave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEntrySave.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If


        If Not SaveFormData() Then
            Exit Sub
        Else
            DisEnableControls()
        End If
    End Sub
    Private Function ValidateFormData() As Boolean
        ' The balance label is the only balance check. It is refreshed from the grid totals here,
        ' as well as when the amount box loses focus and when Debit or Credit is toggled.
        ' CDbl needs the label to hold a number.
        lblBalance.Text = CStr(Math.Abs(GetTotalCredit - GetTotalDebit))
        ' Credits of 100 and debits of 100 give "0" and pass; 100 against 90 gives "10" and the
        ' save stops.
        If CDbl(lblBalance.Text) <> 0 Then
            MsgBox("Debit and Credit not equal", MsgBoxStyle.Exclamation, Title:="ElneTec")
            Return False
        End If


        Return True

    End Function

    ''' <summary>
    ''' Runs inside one database transaction: an optional delete, one insert per grid row and, for
    ''' two-line entries, the OtherAC updates. Any exception rolls all of them back, writes to the
    ''' error log, mails the message with its stack trace and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        ' A fresh GUID is generated on every save, so an edited entry is stored under a new
        ' TransID after its old rows are deleted.
        Dim TransID As String = Guid.NewGuid.ToString
        Dim strSQL As String

        Try
            General.TransactionBegin()
            'The Edit
            If Tag <> "" Or EditValues Then
                strSQL = "DELETE tblEntry WHERE TransID=" & General.DBText(lblTransID.Text)
                General.ExecuteSQL(strSQL)
            End If
            'Save normally
            For Index As Integer = 0 To dgvEntry.Rows.Count - 2
                strSQL = "INSERT INTO tblEntry (TransactionDate,AccountType,Description,Dr_Amount,Cr_Amount,TransID) VALUES (" & General.DBDate(dtpTransDate.Value) & "," &
                General.DBNum(dgvEntry.Rows(Index).Cells("colAccountID").Value.ToString) & "," &
                General.DBText(Convert.ToString(dgvEntry.Rows(Index).Cells("colDescription").Value)) & "," &
                General.DBNum(dgvEntry.Rows(Index).Cells("colDebit").Value.ToString) & "," &
                General.DBNum(dgvEntry.Rows(Index).Cells("colCredit").Value.ToString) & "," &
                General.DBText(TransID) & ")"
                General.ExecuteSQLReturn(strSQL)
            Next
            'When the entry has exactly two lines, each line records the other line's account
            If dgvEntry.Rows.Count = 3 Then
                For Index As Integer = 0 To dgvEntry.Rows.Count - 2
                    strSQL = "UPDATE tblEntry SET  OtherAC = " & General.DBNum(dgvEntry.Rows(Index).Cells("colAccountID").Value.ToString) &
                    " WHERE TransID = " & General.DBText(TransID) &
                    " AND AccountType <> " & General.DBNum(dgvEntry.Rows(Index).Cells("colAccountID").Value.ToString)
                    General.ExecuteSQL(strSQL)
                Next
            End If
            General.TransactionCommit()
            EditValues = False
            ' The label now holds the new ID, so a later Edit and save deletes these rows rather
            ' than the ones first opened.
            lblTransID.Text = TransID
            Cursor = Cursors.Default
            MsgBox("Entries saved", MsgBoxStyle.OkOnly, Title:="ElneTec")
            Return True
        Catch ex As Exception
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorCaught As String = ex.Message + Chr(13) + Chr(10) + ex.StackTrace + Chr(13) + Chr(10) + "Error"
            General.SendEmail(ErrorCaught)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Moves the current row's credit amount to the debit side and marks Debit as active. When the
    ''' credit cell is empty, nothing changes, including the button colours.
    ''' </summary>
    Private Sub btnDebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebit.Click

        If dgvEntry.CurrentRow.Cells("colCredit").Value <> String.Empty Then
            dgvEntry.CurrentRow.Cells("colDebit").Value = dgvEntry.CurrentRow.Cells("colCredit").Value
            dgvEntry.CurrentRow.Cells("colCredit").Value = ""
            btnDebit.BackColor = Color.Yellow
            btnCredit.BackColor = Color.Silver
            lblBalance.Text = CStr(Math.Abs(GetTotalCredit - GetTotalDebit))

        End If

    End Sub

    ''' <summary>
    ''' The mirror of btnDebit_Click, moving an existing debit amount into the credit column and
    ''' marking Credit as active.
    ''' </summary>
    Private Sub btnCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCredit.Click

        If dgvEntry.CurrentRow.Cells("colDebit").Value <> String.Empty Then
            dgvEntry.CurrentRow.Cells("colCredit").Value = dgvEntry.CurrentRow.Cells("colDebit").Value
            dgvEntry.CurrentRow.Cells("colDebit").Value = ""
            btnCredit.BackColor = Color.Yellow
            btnDebit.BackColor = Color.Silver
            lblBalance.Text = CStr(Math.Abs(GetTotalCredit - GetTotalDebit))

        End If
    End Sub

    Private Sub tsbEntryCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEntryCancel.Click
        cboAccount.SelectedIndex = -1
        txtAmount.Text = ""
        txtDescription.Text = ""
        ' Clearing rows leaves the new-row placeholder, so selecting row 0 on the next line still
        ' works.
        dgvEntry.Rows.Clear()
        dgvEntry.Rows(0).Selected = True
        Focus()
        dgvEntry.CurrentCell = dgvEntry(1, 0)
        dgvEntry.Columns("colAccountID").Visible = False
    End Sub
    ''' <summary>
    ''' Locks editing after a save; only New, Edit and Duplicate stay enabled.
    ''' </summary>
    Private Sub DisEnableControls()
        txtAmount.Enabled = False
        txtDescription.Enabled = False
        dtpTransDate.Enabled = False
        cboAccount.Enabled = False
        tsbEntrySave.Enabled = False
        tsbEntryDelete.Enabled = False
        tsbEntryCancel.Enabled = False
        tsbEntryEdit.Enabled = True
        tsbEntryNew.Enabled = True
        tsbEntryDuplicate.Enabled = True
    End Sub
    Private Sub EnableControls()
        txtAmount.Enabled = True
        txtDescription.Enabled = True
        dtpTransDate.Enabled = True
        cboAccount.Enabled = True
        tsbEntryEdit.Enabled = False
        tsbEntryNew.Enabled = False
        tsbEntryDuplicate.Enabled = False
    End Sub
    Private Sub GetAccountType()
        ' ID 1 is left out of the list. Each item shows "Abbrev - AccountName" and carries the
        ' numeric ID, and the split into AC relies on that display format.
        Dim strSQL As String = "SELECT * FROM tblAccounts WHERE ID <> 1 ORDER BY AccountName asc"
        Dim rdr As SqlClient.SqlDataReader = General.CreateReader(strSQL)
        Do While rdr.Read
            cboAccount.Items.Add(New ListItemData(rdr("Abbrev").ToString & " - " & rdr("AccountName").ToString, CInt(rdr("ID"))))
        Loop
        rdr.Close()
        rdr = Nothing

    End Sub

    ''' <summary>
    ''' Looks up the chosen account and sets the default side from its type: L, P and any unlisted
    ''' code choose Credit, while A and E choose Debit. For a new entry it then calls InsertEntry;
    ''' for a stored entry it only relabels the current row's account.
    ''' </summary>
    Private Sub cboAccount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccount.SelectedIndexChanged
        Dim strSQL As String = "SELECT ID,AccountName,Type,Description FROM tblAccounts WHERE ID=" & General.DBCombo(cboAccount)
        Dim rdr As SqlClient.SqlDataReader = General.CreateReader(strSQL)
        Dim AccountType As String
        Try
        Do While rdr.Read
            If rdr.Item("Type").ToString.ToUpper = "L" Then
                AccountType = "L - Liability"
                btnDebit.BackColor = Color.Silver
                btnCredit.BackColor = Color.Yellow
            ElseIf rdr.Item("Type").ToString.ToUpper = "A" Then
                AccountType = "A - Asset"
                btnDebit.BackColor = Color.Yellow
                btnCredit.BackColor = Color.Silver
            ElseIf rdr.Item("Type").ToString.ToUpper = "P" Then
                AccountType = "P - Equity"
                btnDebit.BackColor = Color.Silver
                btnCredit.BackColor = Color.Yellow
            ElseIf rdr.Item("Type").ToString.ToUpper = "E" Then
                AccountType = "E - Expense"
                btnDebit.BackColor = Color.Yellow
                btnCredit.BackColor = Color.Silver
            Else
                AccountType = "I - Income"
                btnDebit.BackColor = Color.Silver
                btnCredit.BackColor = Color.Yellow
            End If

            lblAccountType.Text = AccountType
            lblDescription.Text = rdr.Item("Description").ToString
            lblAccountID.Text = rdr.Item("ID").ToString
            If Tag = "" Then
                InsertEntry()
            Else
                AC = cboAccount.Text.Split("-"c)
                dgvEntry.CurrentRow.Cells("colAccount").Value = AC(1)
                dgvEntry.CurrentRow.Cells("colAccountID").Value = lblAccountID.Text

            End If
        Loop
        Finally
        rdr.Close()
        rdr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' No Handles clause is attached here, so this runs only if it is wired up or called elsewhere.
    ''' </summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EnableDisableControls(True)
        tsbEntryNew.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables or disables every input together with Delete and Save; Edit, New and Duplicate are
    ''' left for the caller to set.
    ''' </summary>
    Private Sub EnableDisableControls(ByVal ValType As Boolean)
        dgvEntry.Enabled = ValType
        cboAccount.Enabled = ValType
        txtAmount.Enabled = ValType
        txtDescription.Enabled = ValType
        dtpTransDate.Enabled = ValType
        btnCredit.Enabled = ValType
        btnDebit.Enabled = ValType
        tsbEntryDelete.Enabled = ValType
        tsbEntrySave.Enabled = ValType
    End Sub

    Private Sub tsbEntryEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEntryEdit.Click
        EnableDisableControls(True)
        tsbEntryEdit.Enabled = False
        tsbEntryNew.Enabled = True
        EditValues = True
        dgvEntry.Enabled = True
    End Sub

    ''' <summary>
    ''' Reuses the Cancel handler to empty the grid and the inputs. Clearing Tag makes later account
    ''' choices append rows through InsertEntry, and makes the next save insert without deleting.
    ''' </summary>
    Private Sub tsbEntryNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEntryNew.Click
        tsbEntryCancel_Click(sender, e)
        Tag = String.Empty
        EditValues = False
        cboAccount.Enabled = True
        txtAmount.Enabled = True
        txtDescription.Enabled = True
        dtpTransDate.Enabled = True
        btnCredit.Enabled = True
        btnDebit.Enabled = True
        tsbEntryDelete.Enabled = False
        tsbEntrySave.Enabled = True
        tsbEntryNew.Enabled = False
    End Sub

    ''' <summary>
    ''' Keeps the grid rows and clears Tag and EditValues, so the next save stores the same lines
    ''' under a new TransID.
    ''' </summary>
    Private Sub tsbEntryDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEntryDuplicate.Click
        EnableDisableControls(True)
        tsbEntryNew.Enabled = False
        tsbEntryDuplicate.Enabled = False
        tsbEntryEdit.Enabled = False
        EditValues = False
        Tag = String.Empty

    End Sub


End Class
