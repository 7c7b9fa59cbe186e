' Runs a two-tab stock form: tab 0 records items received and tab 1 records items issued to a
' receiver. Load fills the autocomplete lists, reads the next issue and receive numbers from
' single-value counter tables, and picks the tab from the form's Tag. On both grids, entering the
' subtotal column sets quantity times price and re-sums every row into a total label. Save acts on
' the active tab: it inserts one record per filled grid row, adjusts a per-item quantity table for
' each, then raises the counter and reads it back. Option Compare Text makes string tests
' case-insensitive, so a Tag of "issue" also selects the issue tab.
Option Compare Text
Imports System.ComponentModel
Public Class frmShipping
    Dim m_table As TableLayoutPanel
    Dim HeadExist As Boolean = False
    ''' <summary>
    ''' Every Catch block in the form writes to this logger and then calls SendEmail with the
    ''' message and stack trace.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Item names for the issue grid's column 1, loaded once by GetData. Only items whose quantity
    ''' is not zero are included.
    ''' </summary>
    Dim ItemAutoComplete As New AutoCompleteStringCollection
    ''' <summary>
    ''' Receive-grid autocomplete lists, both filled from the same tblItems rows by
    ''' GetReceiveItemData. One list holds names and the other holds codes.
    ''' </summary>
    Dim ReceivedItemAutoComplete As New AutoCompleteStringCollection
    Dim ReceivedItemCodeAutoComplete As New AutoCompleteStringCollection
    ''' <summary>
    ''' Running totals rebuilt from the grid rows whenever a subtotal column is entered. They are
    ''' shown in lblTotalCost and lblReceivedCost.
    ''' </summary>
    Dim GrandTotal As Decimal
    Dim ReceiveGrandTotal As Decimal
    ''' <summary>
    ''' Last issue number read by GetIssueID. As a Short it only holds values up to 32767, and a
    ''' larger counter value makes the conversion throw.
    ''' </summary>
    Dim intIssueID As Short
    Dim intReceivedID As Short
    ''' <summary>
    ''' Mirrors the tab control's SelectedIndex. A value of 0 saves a receipt, and any other value
    ''' saves an issue.
    ''' </summary>
    Dim ActiveTab As Short
    ''' <summary>
    ''' The autocomplete lists and ID labels are filled before a tab is chosen. Tag "Issue" selects
    ''' the issue tab (index 1), and any other Tag, including none, selects the receive tab.
    ''' GetIssueID and GetReceiveID have no error handling, so a failure while reading either
    ''' counter surfaces here.
    ''' </summary>
    Private Sub frmShipping_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetData()
        GetIssueID()
        GetReceiveID()
        GetReceiveItemData()
        txtIssuedBy.Text = LoggedInUserName
        lblReceivedBy.Text = LoggedInUserName
        If Me.Tag = "Issue" Then
            tacReceiveShip.SelectedIndex = 1
        Else
            tacReceiveShip.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' An image cell whose placeholder row shows the add icon instead of the grid's default image.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        Public Overrides ReadOnly Property DefaultNewRowValue As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class

    Private Sub DataGridColumns()

    End Sub
    ''' <summary>
    ''' Opens frmSelectItems modally through its default instance. Nothing is read back from it
    ''' here.
    ''' </summary>
    Private Sub QtyButtonClicked(sender As Object, e As EventArgs)
        frmSelectItems.ShowDialog()
    End Sub
    Private Sub ItemButtonClicked(sender As Object, e As EventArgs)
        frmSelectItems.ShowDialog()
    End Sub

    Private Sub cboSite_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub AddNewSite()
    End Sub

    Private Sub cboReurnItemSite_SelectedIndexChanged(sender As Object, e As EventArgs)
        AddNewSite()
    End Sub

    Private Sub cboDamageSite_SelectedIndexChanged(sender As Object, e As EventArgs)
        AddNewSite()
    End Sub

    ''' <summary>
    ''' Handles entry into two dgvItems columns. Entering column 2 looks up the code, unit price and
    ''' category for the name typed in the row. Entering column 3 recalculates the row's subtotal
    ''' and the grand total.
    ''' </summary>
    Private Sub dgvItems_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvItems.CellEnter
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader
        If dgvItems.CurrentCell.ColumnIndex = 2 Then
            Try
                ' If no row matches the name, the three cells keep their old values. If several
                ' rows match, the last one read wins.
                strSQL = "SELECT ItemCode,Cost,CategoryID FROM vwItemQtyPrice WHERE ItemName=" & DBText(dgvItems.Rows(dgvItems.CurrentRow.Index).Cells("colItemName").Value)
                objReader = CreateReader(strSQL)
                Do While objReader.Read
                    dgvItems.Rows(dgvItems.CurrentRow.Index).Cells("colItemCode").Value = DBGetText(objReader.Item("ItemCode"))
                    dgvItems.Rows(dgvItems.CurrentRow.Index).Cells("colUnitPrice").Value = DBGetDecimal(objReader.Item("Cost"))
                    dgvItems.Rows(dgvItems.CurrentRow.Index).Cells("colCategory").Value = DBGetInteger(objReader.Item("CategoryID"))
                Loop
                objReader.Close()
                objReader = Nothing
            Catch ex As Exception
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                SendEmail(message)
                If Not objReader Is Nothing Then
                    objReader.Close()
                    objReader = Nothing
                End If
                Exit Sub
            End Try
        End If
        If dgvItems.CurrentCell.ColumnIndex = 3 Then
            Try
                ' CDec treats an empty (Nothing) cell as 0, so a row with no quantity or price
                ' gets a subtotal of 0. For example, 3 at 5.00 gives 15.00.
                Dim Qty As Decimal = CDec(dgvItems.Rows(dgvItems.CurrentRow.Index).Cells("colQty").Value)
                Dim UnitPrice As Decimal = CDec(dgvItems.Rows(dgvItems.CurrentRow.Index).Cells("colUnitPrice").Value)
                dgvItems.Rows(dgvItems.CurrentRow.Index).Cells("colSub_Total").Value = UnitPrice * Qty
                ' GrandTotal is summed from the rows on each entry into this column. The label
                ' text is what SaveFormData stores as GrandTotal.
                GrandTotal = 0
                For Each row As DataGridViewRow In dgvItems.Rows
                    If Not row.IsNewRow Then GrandTotal = GrandTotal + CDec(row.Cells("colSub_Total").Value)
                Next
                lblTotalCost.Text = GrandTotal
            Catch ex As Exception
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                SendEmail(message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Only column 2 is checked. Blank text and the new-row placeholder are allowed through.
    ''' Non-numeric text sets Cancel, which keeps focus in the cell until the value is corrected.
    ''' </summary>
    Private Sub dgvItems_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgvItems.CellValidating
        If dgvItems.CurrentCell.ColumnIndex = 2 Then
            If dgvItems.Rows(e.RowIndex).IsNewRow Then
                Return
            End If
            If e.FormattedValue.ToString() <> String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid number", , "ElneTec")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Attaches the item-name list to the editing TextBox while column 1 of dgvItems is being
    ''' edited.
    ''' </summary>
    Private Sub dgvItems_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgvItems.EditingControlShowing
        Try
            If dgvItems.CurrentCell.ColumnIndex = 1 Then
                If TypeOf e.Control Is TextBox Then
                    With TryCast(e.Control, TextBox)
                        .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                        .AutoCompleteSource = AutoCompleteSource.CustomSource
                        .AutoCompleteCustomSource = ItemAutoComplete
                    End With
                End If
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the issue-grid name list in ascending name order. On failure it logs, emails and
    ''' closes the reader, so the list may be only partly filled.
    ''' </summary>
    Private Sub GetData()
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT Itemname FROM vwItemQtyPrice WHERE Qty <> 0 ORDER BY Itemname ASC"
            objReader = CreateReader(strSQL)
            Do While objReader.Read
                ItemAutoComplete.Add(DBGetText(objReader.Item("Itemname")))
            Loop
            objReader.Close()
            objReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(message)
            If Not objReader Is Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Shows the current issue counter in lblIssueID and keeps it in intIssueID for the next save.
    ''' If the table has no row, both keep their previous values, and if it has several, the last
    ''' one read wins.
    ''' </summary>
    Private Sub GetIssueID()
        Dim strSQL As String = "SELECT auto_ID FROM autoIssueID"
        Dim objReader As SqlClient.SqlDataReader = CreateReader(strSQL)
        Do While objReader.Read
            lblIssueID.Text = DBGetDecimal(objReader.Item("auto_ID"))
            intIssueID = CType(lblIssueID.Text, Short)
        Loop
        objReader.Close()
        objReader = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as GetIssueID, for the receive counter, lblReceivedID and intReceivedID.
    ''' </summary>
    Private Sub GetReceiveID()
        Dim strSQL As String = "SELECT auto_ID FROM autoReceiveID"
        Dim objReader As SqlClient.SqlDataReader = CreateReader(strSQL)
        Do While objReader.Read
            lblReceivedID.Text = DBGetDecimal(objReader.Item("auto_ID"))
            intReceivedID = CType(lblReceivedID.Text, Short)
        Loop
        objReader.Close()
        objReader = Nothing
    End Sub
    ''' <summary>
    ''' Used only for the issue tab, and only the receiver is required. Text that is blank after
    ''' trimming fails the check, and the field is focused and highlighted yellow.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If Trim$(txtReceiver.Text) = "" Then
            MsgBox("Please supply Receiver", MsgBoxStyle.Exclamation, "ElneTec")
            txtReceiver.Focus()
            txtReceiver.BackColor = Color.Yellow
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' The receive tab saves without ValidateFormData. The issue tab must pass it first.
    ''' </summary>
    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        If ActiveTab = 0 Then
            If Not SaveReceiveFormData() Then Exit Sub
        Else
            If Not ValidateFormData() Then Exit Sub
            If Not SaveFormData() Then Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Inserts one tblItemsIssued record per grid row, repeating the header fields on each: issuer,
    ''' date, receiver, remark, the total label's text and the issue number. It then adjusts stock,
    ''' raises the counter, clears the form and reads back the new number. Errors are reported to
    ''' the user, logged and emailed in the Catch.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strSQL As String
            ' Stops at Count - 2 to skip the trailing new-row placeholder. For example, three
            ' filled rows plus the placeholder give Count 4, so indices 0 to 2 are saved.
            For ItemCount As Integer = 0 To dgvItems.Rows.Count - 2
                ' An empty code or name cell has no value, so ToString throws and the save jumps
                ' to the Catch.
                Dim pdtCode As String = dgvItems.Rows(ItemCount).Cells("colItemCode").Value.ToString()
                Dim pdtName As String = dgvItems.Rows(ItemCount).Cells("colItemName").Value.ToString()
                Dim pdtQty As Decimal = CDec(dgvItems.Rows(ItemCount).Cells("colQty").Value)
                Dim pdtPrice As Decimal = CDec(dgvItems.Rows(ItemCount).Cells("colUnitPrice").Value)
                Dim pdtSubTotal As Decimal = CDec(dgvItems.Rows(ItemCount).Cells("colSub_Total").Value)
                strSQL = "INSERT INTO tblItemsIssued (IssuedBy,IssuedDate,Receiver,Remark,GrandTotal,ItemCode,ItemName,Qty,Price,issueNo,SubTotal) VALUES (" & DBText(txtIssuedBy.Text) & "," & DBDate(dtpDateIssued.Value) & _
                                "," & DBText(txtReceiver.Text) & "," & DBText(rtbRemarks.Text) & "," & DBNum(lblTotalCost.Text) & "," & DBText(pdtCode) & "," & DBText(pdtName) & _
                                "," & DBNum(CType(pdtQty, String)) & "," & DBNum(CType(pdtPrice, String)) & "," & DBNum(lblIssueID.Text) & "," & DBText(pdtSubTotal) & ")"
                ExecuteSQLReturn(strSQL)
                ' A failed stock update stops the loop. Rows already inserted are not removed
                ' here, and the counter is not raised.
                If Not UpdateStock(pdtCode, pdtQty) Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            Next
            ' The next number comes from intIssueID as read at load, New or the last save, not from
            ' the table at save time: 41 becomes 42.
            Dim intNewIssueID As Integer = intIssueID + 1
            strSQL = "UPDATE autoIssueID SET auto_ID = " & (DBNum(CType(intNewIssueID, String)))
            ExecuteSQL(strSQL)
            ' Clears txtIssuedBy as well. Only Load fills that box with the user name, so it stays
            ' empty for later issues until the user types it.
            ClearFormContent()
            GetIssueID()
            MsgBox("Transaction Complete", , "ElneTec")
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Problem encountered. Transaction unable to Complete. Try again", MsgBoxStyle.Critical, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the item's quantity from tblItemLocQty, adds the passed quantity, and writes the
    ''' result back. For example, 10 stored plus 4 gives 14. With no stored row, it inserts 4.
    ''' </summary>
    Private Function UpdateStock(ByVal pdtCode As String, ByVal QtyIssued As Integer) As Boolean
        Dim intCurrentQty As Integer
        ' On Error routes any failure to L0. There GeneralError reports it and the function ends
        ' with its default False, so the exception never reaches the caller's Catch.
        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor
        Dim strSQL As String = "SELECT Qty FROM tblItemLocQty where ItemCode=" & DBText(pdtCode)
        Dim objReader As SqlClient.SqlDataReader = CreateReader(strSQL)
        ' HasRows is read before the loop because it decides between UPDATE and INSERT. If several
        ' rows exist for the code, the last quantity read is used.
        Dim recordExist As Boolean = objReader.HasRows
        Do While objReader.Read
            intCurrentQty = CType(DBGetDecimal(objReader.Item("Qty")), Integer)
        Loop
        objReader.Close()
        objReader = Nothing

        ' The Decimal quantity passed in was converted to Integer with round-half-to-even, so 2.5
        ' arrives as 2 and 3.5 as 4.
        Dim newQty As Integer = intCurrentQty + QtyIssued

        On Error GoTo L0
        If recordExist Then
            strSQL = "UPDATE tblItemLocQty SET Qty =" & DBNum(CType(newQty, String)) & "WHERE ItemCode=" & DBText(pdtCode)
            ExecuteSQL(strSQL)
        Else
            'No Record Found:Insert New Qty in the location
            strSQL = "INSERT INTO tblItemLocQty(ItemCode,Qty)VALUES(" & DBText(pdtCode) & "," & DBNum(CType(newQty, String)) & ")"
            ExecuteSQLReturn(strSQL)
        End If
        Me.Cursor = Cursors.Default
        Return True
L0:
        Me.Cursor = Cursors.Default
        GeneralError("Sales.UpdateReceiptNo", Err.GetException)
    End Function

    ''' <summary>
    ''' Resets only the issue tab and rereads its number. The receive grid is not touched.
    ''' </summary>
    Private Sub tsbNew_Click(sender As Object, e As EventArgs) Handles tsbNew.Click
        ClearFormContent()
        GetIssueID()
    End Sub
    ''' <summary>
    ''' Clears the issue grid and header fields. AllowUserToAddRows is set back to True so the
    ''' placeholder row exists, which the Count - 2 loop in SaveFormData relies on. Dates and the ID
    ''' label are left for the callers.
    ''' </summary>
    Private Sub ClearFormContent()
        Try
            If dgvItems.RowCount > 0 Then
                dgvItems.Rows.Clear()
                dgvItems.AllowUserToAddRows = True
            End If
            txtIssuedBy.Text = ""
            txtReceiver.Text = ""
            GrandTotal = 0
            lblTotalCost.Text = ""
            rtbRemarks.Text = ""
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(message)
        End Try
    End Sub

    Private Sub tacReceiveShip_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tacReceiveShip.SelectedIndexChanged
        ActiveTab = tacReceiveShip.SelectedIndex
    End Sub

    ''' <summary>
    ''' Receipt counterpart of SaveFormData. It inserts one tblItems record per filled row and
    ''' updates tblItemLocQtyHistory through UpdateReceivedStock. There is no header validation, and
    ''' after a save only the receive number is reread, so the grid keeps its rows.
    ''' </summary>
    Private Function SaveReceiveFormData() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strSQL As String
            ' Like the issue loop, this skips the trailing placeholder row. An empty code or name
            ' cell throws into the Catch.
            For ItemCount As Integer = 0 To dgvReceive.Rows.Count - 2
                Dim pdtCode As String = dgvReceive.Rows(ItemCount).Cells("colReceiveItemCode").Value.ToString()
                Dim pdtName As String = dgvReceive.Rows(ItemCount).Cells("colReceiveItemName").Value.ToString()
                Dim pdtQty As Decimal = CDec(dgvReceive.Rows(ItemCount).Cells("colReceiveQty").Value)
                Dim pdtPrice As Decimal = CDec(dgvReceive.Rows(ItemCount).Cells("colReceivePrice").Value)
                Dim pdtSubTotal As Decimal = CDec(dgvReceive.Rows(ItemCount).Cells("colReceiveSubTotal").Value)
                strSQL = "INSERT INTO tblItems (ReceivedBy,ReceivedDate,ReceivedID,ItemCode,ItemName,Qty,Cost,SubTotal) VALUES (" & DBText(lblReceivedBy.Text) & "," & DBDate(dtpReceivedDate.Value) & _
                              "," & DBNum(lblReceivedID.Text) & "," & DBText(pdtCode) & "," & DBText(pdtName) & "," & DBNum(CType(pdtQty, String)) & "," & DBNum(CType(pdtPrice, String)) & "," & DBText(pdtSubTotal) & ")"
                ExecuteSQLReturn(strSQL)
                If Not UpdateReceivedStock(pdtCode, pdtQty) Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            Next
            ' Unlike the issue save, the next number comes from the label text at save time. For
            ' example, "7" becomes 8.
            Dim intNewIssueID As Integer = CType(lblReceivedID.Text, Double) + 1
            strSQL = "UPDATE autoReceiveID SET auto_ID = " & (DBNum(CType(intNewIssueID, String)))
            ExecuteSQL(strSQL)
            GetReceiveID()
            MsgBox("Transaction Complete", , "ElneTec")
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Problem encountered. Transaction unable to Complete. Try again", MsgBoxStyle.Critical, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(message)
        End Try
    End Function

    ''' <summary>
    ''' Same read-add-write pattern as UpdateStock, against tblItemLocQtyHistory. For example, 6
    ''' stored plus 5 received gives 11. Failures go to L0 and return False.
    ''' </summary>
    Private Function UpdateReceivedStock(ByVal pdtCode As String, ByVal QtyIssued As Integer) As Boolean
        Dim intCurrentQty As Integer
        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor
        'Get Current Qty in Item's Location             
        Dim strSQL As String = "SELECT Qty FROM tblItemLocQtyHistory where ItemCode=" & DBText(pdtCode)
        Dim objReader As SqlClient.SqlDataReader = CreateReader(strSQL)
        Dim recordExist As Boolean = objReader.HasRows
        Do While objReader.Read
            intCurrentQty = CType(DBGetDecimal(objReader.Item("Qty")), Integer)
        Loop
        objReader.Close()
        objReader = Nothing

        Dim newQty As Integer = intCurrentQty + QtyIssued

        On Error GoTo L0
        If recordExist Then
            strSQL = "UPDATE tblItemLocQtyHistory SET Qty =" & DBNum(CType(newQty, String)) & "WHERE ItemCode=" & DBText(pdtCode)
            ExecuteSQL(strSQL)
        Else
            'No Record Found:Insert New Qty in the location
            strSQL = "INSERT INTO tblItemLocQtyHistory(ItemCode,Qty)VALUES(" & DBText(pdtCode) & "," & DBNum(CType(newQty, String)) & ")"
            ExecuteSQLReturn(strSQL)
        End If
        Me.Cursor = Cursors.Default
        Return True
L0:
        Me.Cursor = Cursors.Default
        GeneralError("Sales.UpdateReceiptNo", Err.GetException)
    End Function
    ''' <summary>
    ''' Entering column 1 fills the item name from tblItems for the code typed in column 0. If there
    ''' is no match, the name is left unchanged, and if there are several, the last one read wins.
    ''' The inner Catch exits the sub, so column 4 is not processed after a failed lookup.
    ''' </summary>
    Private Sub dgvReceive_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvReceive.CellEnter
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader
        If dgvReceive.CurrentCell.ColumnIndex = 1 Then
            Try
                Try
                    strSQL = "SELECT Itemname FROM tblItems WHERE ItemCode=" & DBText(dgvReceive.Rows(dgvReceive.CurrentRow.Index).Cells("colReceiveItemCode").Value)
                    objReader = CreateReader(strSQL)
                    Do While objReader.Read
                        dgvReceive.Rows(dgvReceive.CurrentRow.Index).Cells("colReceiveItemName").Value = DBGetText(objReader.Item("Itemname"))
                    Loop
                    objReader.Close()
                    objReader = Nothing
                Catch ex As Exception
                    el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                    Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                    SendEmail(message)
                    If Not objReader Is Nothing Then
                        objReader.Close()
                        objReader = Nothing
                    End If
                    Exit Sub
                End Try
            Catch ex As Exception
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                SendEmail(message)
            End Try
        End If
        ' Entering SubTotal (column 4) computes quantity times price and sums the rows into
        ' ReceiveGrandTotal, as the issue grid does. For example, 3 at 5.00 gives 15.00.
        If dgvReceive.CurrentCell.ColumnIndex = 4 Then
            Try
                Dim ReceivedQty As Decimal = CDec(dgvReceive.Rows(dgvReceive.CurrentRow.Index).Cells("colReceiveQty").Value)
                Dim ReceivedUnitPrice As Decimal = CDec(dgvReceive.Rows(dgvReceive.CurrentRow.Index).Cells("colReceivePrice").Value)
                dgvReceive.Rows(dgvReceive.CurrentRow.Index).Cells("colReceiveSubTotal").Value = ReceivedQty * ReceivedUnitPrice
                ReceiveGrandTotal = 0
                For Each row As DataGridViewRow In dgvReceive.Rows
                    If Not row.IsNewRow Then ReceiveGrandTotal = ReceiveGrandTotal + CDec(row.Cells("colReceiveSubTotal").Value)
                Next
                lblReceivedCost.Text = ReceiveGrandTotal
            Catch ex As Exception
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                SendEmail(message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Column 2 must hold a numeric quantity and column 3 a numeric price. Blank values and the
    ''' placeholder row are accepted. A Return in the first block ends the whole handler.
    ''' </summary>
    Private Sub dgvReceive_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dgvReceive.CellValidating
        If dgvReceive.CurrentCell.ColumnIndex = 2 Then
            If dgvReceive.Rows(e.RowIndex).IsNewRow Then
                Return
            End If
            If e.FormattedValue.ToString() <> String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid quantity", , "ElneTec")
                End If
            End If
        End If
        If dgvReceive.CurrentCell.ColumnIndex = 3 Then
            If dgvReceive.Rows(e.RowIndex).IsNewRow Then
                Return
            End If
            If e.FormattedValue.ToString() <> String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString()) Then
                    e.Cancel = True
                    MsgBox("Enter a valid price", , "ElneTec")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attaches the name list to column 1 and the code list to column 0, using the grid's editing
    ''' TextBox.
    ''' </summary>
    Private Sub dgvReceive_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgvReceive.EditingControlShowing
        Try
            If dgvReceive.CurrentCell.ColumnIndex = 1 Then
                If TypeOf e.Control Is TextBox Then
                    With TryCast(e.Control, TextBox)
                        .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                        .AutoCompleteSource = AutoCompleteSource.CustomSource
                        .AutoCompleteCustomSource = ReceivedItemAutoComplete
                    End With
                End If
            End If
            If dgvReceive.CurrentCell.ColumnIndex = 0 Then
                If TypeOf e.Control Is TextBox Then
                    With TryCast(e.Control, TextBox)
                        .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                        .AutoCompleteSource = AutoCompleteSource.CustomSource
                        .AutoCompleteCustomSource = ReceivedItemCodeAutoComplete
                    End With
                End If
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(message)
        End Try
    End Sub
    ''' <summary>
    ''' Each tblItems row adds one code and one name, so a code received several times appears in
    ''' the list once per row. On failure, the lists hold whatever was read before the error.
    ''' </summary>
    Private Sub GetReceiveItemData()
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT Itemcode,Itemname FROM tblItems"
            objReader = CreateReader(strSQL)
            Do While objReader.Read
                ReceivedItemCodeAutoComplete.Add(DBGetText(objReader.Item("Itemcode")))
                ReceivedItemAutoComplete.Add(DBGetText(objReader.Item("Itemname")))
            Loop
            objReader.Close()
            objReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(message)
            If Not objReader Is Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            Exit Sub
        End Try
    End Sub
End Class
