' Loads receive-advice records and grid rows into the item editor of frmReceiveItems and writes
' the editor's values back to the dgvItems grid as fourteen-cell rows. GetItem fills the editor
' from tblReceiveAdvice, dgvItems_CellClick fills it from a grid row, and InsertIntoDataGridView
' turns the editor back into a row. The remaining functions run single lookups against
' tblReceiveAdvice, tblProductOrder and tblItemLocQty. With Option Compare Text, every string test
' here ignores case, so "new" matches "New" and "modify" matches "Modify".
Option Compare Text

Imports System.Data.SqlClient
Imports elneTec.General

Partial Public Class frmReceiveItems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the editor for one receive-advice record. The lookup matches the ID column, not
    ''' Proforma. ClearForm runs first so that a missing record leaves blank fields and the local
    ''' IDs stay zero. If several rows match, the last row read wins.
    ''' </summary>
    Private Sub GetItem(ProformaNo As String)
        ClearForm()
        Dim sQL As String
        Dim dr As SqlDataReader
        Dim CategoryID, DeliveryTypeID, ItemCodeID As Short
        Try
            Cursor = Cursors.WaitCursor
            sQL = "SELECT * FROM tblReceiveAdvice WHERE ID=" & DBText(ProformaNo)
            dr = CreateReader(sQL)
            Do While dr.Read
                txtItemCode.Text = DBGetText(dr!itemcode)
                nudQuantity.Text = DBGetText(dr!ReceivedQty)
                lblID.Text = DBGetText(dr!id)
                ' CInt to a Short throws OverflowException above 32767, and the Catch block
                ' handles it.
                ItemCodeID = CInt(DBNum(dr!itemcodeid))
                txtWayBill.Text = DBGetText(dr!adviceno)
                lblItemCodeID.Text = DBGetText(dr!itemcodeid)
                txtSellingPrice.Text = DBGetText(dr!sellingprice)
                txtCost.Text = DBGetText(dr!costprice)
                ' IndexOf returns -1 when the stored value is not in the list, which clears the
                ' selection rather than failing.
                cboVendor.SelectedIndex = cboVendor.Items.IndexOf(CInt(DBGetText(dr!vocabulary)))
                ' Category is taken from the deliverytype column and the type from the sra column.
                ' Both combos are set only after the reader is closed.
                CategoryID = DBNum(dr!deliverytype)
                DeliveryTypeID = DBNum(dr!sra)
                btnAdd_Modify.Visible = True
                btnAdd_Modify.Text = "Modify"
                btnAdd_Modify.Enabled = True
                lblType.Text = "Edit"
            Loop
            dr.Close()
            dr = Nothing
            Cursor = Cursors.Default

            ' If no record was read, both IDs are 0, and the selection becomes -1 unless the list
            ' holds 0.
            cboCategory.SelectedIndex = cboCategory.Items.IndexOf(CInt(CategoryID))
            cboType.SelectedIndex = cboType.Items.IndexOf(CInt(DeliveryTypeID))

            ' The item is matched by ItemData and selected by its own position in the list.
            For Each mem As ListItemData In cboItem.Items
                If mem.ItemData = ItemCodeID Then
                    cboItem.SelectedIndex = cboItem.Items.IndexOf(mem)
                    Exit For
                End If
            Next
            ' The item's selected ItemData decides what GetClassItem receives. If no item matched,
            ' cboItem stays at -1 from ClearForm.
            GetClassItem(DBCombo(cboItem))
            dgvItems.AllowUserToAddRows = False
        Catch ex As Exception
            Cursor = Cursors.Default
            ' Every error is written to the log and sent by email, and the open reader is closed.
            ' The method then returns with the form partly filled.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not IsNothing(dr) Then
                dr.Close()
                dr = Nothing
            End If
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Any click on a row with an item code records the row index and enables the button before the
    ''' closed-order check. Only a click in column index 14 loads the row into the editor.
    ''' </summary>
    Private Sub dgvItems_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvItems.CellClick
        If dgvItems.CurrentRow.Cells("colItemCode").Value IsNot Nothing Then
            currentRowID = dgvItems.CurrentRow.Index
            btnAdd_Modify.Enabled = True
            If ValidateDelivery(lblProforma.Text, dgvItems.CurrentRow.Cells("colItemCode").Value) Then
                MsgBox("Transaction is closed and cannot be modified. Contact System Administrator.")
                Exit Sub
            End If
            ' GetIcons sets DisplayIndex 0 on the icon column, which changes where it is drawn but
            ' not its ColumnIndex.
            If e.ColumnIndex = 14 Then
                txtItemCode.Text = dgvItems.CurrentRow.Cells("colItemCode").Value.ToString()
                nudQuantity.Text = dgvItems.CurrentRow.Cells("colQty").Value.ToString()
                lblID.Text = dgvItems.CurrentRow.Cells("colID").Value.ToString()
                ' "new" rows hold free-text details instead of a catalogue item, so the details
                ' box replaces the item combo. "old" rows do the reverse and clear the details.
                If dgvItems.CurrentRow.Cells("colInsert").Value.ToString() = "new" Then
                    txtDetails.Text = dgvItems.CurrentRow.Cells("colDetails").Value.ToString()
                    cboCategory.SelectedIndex = cboCategory.Items.IndexOf(CInt(dgvItems.CurrentRow.Cells("colCategory").Value.ToString()))
                    cboType.SelectedIndex = cboType.Items.IndexOf(CInt(dgvItems.CurrentRow.Cells("colType").Value.ToString()))
                    txtDetails.Visible = True
                    cboItem.Visible = False
                    cboItem.SelectedIndex = -1
                Else
                    cboCategory.SelectedIndex = cboCategory.Items.IndexOf(CInt(dgvItems.CurrentRow.Cells("colCategory").Value.ToString()))
                    cboType.SelectedIndex = cboType.Items.IndexOf(CInt(dgvItems.CurrentRow.Cells("colType").Value.ToString()))
                    cboItem.SelectedIndex = cboItem.Items.IndexOf(CInt(dgvItems.CurrentRow.Cells("colItemCodeID").Value.ToString()))
                    txtDetails.Visible = False
                    cboItem.Visible = True
                    txtDetails.Text = ""
                End If
                txtWayBill.Text = dgvItems.CurrentRow.Cells("colWayBill").Value.ToString()
                lblItemCodeID.Text = dgvItems.CurrentRow.Cells("colItemCodeID").Value.ToString()
                txtSellingPrice.Text = dgvItems.CurrentRow.Cells("colSellingPrice").Value.ToString()
                txtCost.Text = dgvItems.CurrentRow.Cells("colCostPrice").Value.ToString()
                cboVendor.SelectedIndex = cboVendor.Items.IndexOf(CInt(dgvItems.CurrentRow.Cells("colVendor").Value.ToString()))
                btnAdd_Modify.Visible = True
                btnAdd_Modify.Text = "Modify"
                CheckClass()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any tblReceiveAdvice row carries this proforma. On error it returns False,
    ''' the same as "no rows".
    ''' </summary>
    Private Function FindOldReceived(ProformaNo As String) As Boolean
        Dim sQL As String
        Dim dr As SqlDataReader, HasRows As Boolean
        Try
            Cursor = Cursors.WaitCursor
            sQL = "SELECT * FROM tblReceiveAdvice WHERE Proforma=" & DBText(ProformaNo)
            dr = CreateReader(sQL)
            HasRows = dr.HasRows
            dr.Close()
            dr = Nothing
            Cursor = Cursors.Default
            Return HasRows
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not IsNothing(dr) Then
                dr.Close()
                dr = Nothing
            End If
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when a tblProductOrder row for this proforma and item code has Status
    ''' 'Closed'. A query failure returns False, so the caller lets the row be edited.
    ''' </summary>
    Private Function ValidateDelivery(ProformaNo As String, ItemCode As String) As Boolean
        Dim sQL As String
        Dim dr As SqlDataReader, HasRows As Boolean
        Try
            Cursor = Cursors.WaitCursor
            sQL = "SELECT * FROM tblProductOrder WHERE Proforma=" & DBText(ProformaNo) & " AND ItemCode=" & DBText(ItemCode) & " AND Status='Closed'"
            dr = CreateReader(sQL)
            HasRows = dr.HasRows
            dr.Close()
            dr = Nothing
            Cursor = Cursors.Default
            Return HasRows
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not IsNothing(dr) Then
                dr.Close()
                dr = Nothing
            End If
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends an image column showing the edit icon. Freezing it at display position 0 keeps it
    ''' visible at the left while the grid scrolls horizontally.
    ''' </summary>
    Private Sub GetIcons()
        Try
            Dim editIcon As New DataGridViewImageColumn
            editIcon.ImageLayout = DataGridViewImageCellLayout.Normal
            editIcon.Image = My.Resources.edit
            editIcon.CellTemplate = New DefaultImageCell()
            dgvItems.Columns.Add(editIcon)
            editIcon.Width = 26
            editIcon.DisplayIndex = 0
            editIcon.Frozen = True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the editor fields and sets the button caption back to "Add". Category, waybill and
    ''' date keep their values.
    ''' </summary>
    Private Sub ClearForm()
        txtDetails.Text = ""
        lblID.Text = ""
        txtSellingPrice.Text = ""
        txtCost.Text = ""
        txtItemCode.Text = ""
        btnAdd_Modify.Text = "Add"
        ' The Integer 0 is converted to the text "0" for the control.
        nudQuantity.Text = 0
        cboVendor.SelectedIndex = -1
        cboType.SelectedIndex = -1
        cboItem.SelectedIndex = -1
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs)
        ClearForm()
    End Sub

    ''' <summary>
    ''' Builds one grid row from the editor fields. The cell positions must match the order in which
    ''' the grid's columns are read back by name in dgvItems_CellClick. "Modify" and "Edit" build
    ''' identical rows, and "Add" differs only in cells 0 and 4. Any other InserType adds nothing.
    ''' </summary>
    Private Sub InsertIntoDataGridView(InserType As String)
        Dim modify As Boolean = False
        Dim ItemCodeInput As String
        Dim InsertMode As String
        ' The radio button decides whether the item text comes from the free-text details or the
        ' chosen catalogue item. The lowercase mode written to cell 12 is what dgvItems_CellClick
        ' tests.
        If rdoNew.Checked Then
            ItemCodeInput = txtDetails.Text
            InsertMode = "new"
        Else
            ItemCodeInput = cboItem.Text
            InsertMode = "old"
        End If

        If InserType = "Modify" Then
            Dim newRow As New DataGridViewRow()
            newRow.CreateCells(dgvItems)
            With newRow

                .Cells(0).Value = lblID.Text
                .Cells(1).Value = txtItemCode.Text
                .Cells(2).Value = ItemCodeInput
                .Cells(3).Value = nudQuantity.Text
                .Cells(4).Value = lblItemCodeID.Text
                .Cells(5).Value = txtSellingPrice.Text
                .Cells(6).Value = txtCost.Text
                .Cells(7).Value = DBCombo(cboCategory)
                .Cells(8).Value = DBCombo(cboVendor)
                .Cells(9).Value = DBCombo(cboType)
                .Cells(10).Value = txtWayBill.Text
                .Cells(11).Value = dtpDateReceived.Value
                .Cells(12).Value = InsertMode
                .Cells(13).Value = GetWhichClass()
            End With
            ' The row is appended as a new row, and no existing row is replaced.
            dgvItems.Rows.Add(newRow)
        End If
        If InserType = "Edit" Then
            Dim newRow As New DataGridViewRow()
            newRow.CreateCells(dgvItems)
            With newRow

                .Cells(0).Value = lblID.Text
                .Cells(1).Value = txtItemCode.Text
                .Cells(2).Value = ItemCodeInput
                .Cells(3).Value = nudQuantity.Text
                .Cells(4).Value = lblItemCodeID.Text
                .Cells(5).Value = txtSellingPrice.Text
                .Cells(6).Value = txtCost.Text
                .Cells(7).Value = DBCombo(cboCategory)
                .Cells(8).Value = DBCombo(cboVendor)
                .Cells(9).Value = DBCombo(cboType)
                .Cells(10).Value = txtWayBill.Text
                .Cells(11).Value = dtpDateReceived.Value
                .Cells(12).Value = InsertMode
                .Cells(13).Value = GetWhichClass()
            End With
            dgvItems.Rows.Add(newRow)
        End If
        If InserType = "Add" Then
            Dim InserTypeRadio As String
            If rdoNew.Checked Then
                InserTypeRadio = "New"
            Else
                InserTypeRadio = "old"
            End If
            Dim newRow As New DataGridViewRow()
            newRow.CreateCells(dgvItems)
            With newRow
                ' For new entries, cell 0 holds "New" or "old" in place of a database ID. Cell 4
                ' takes the selected item's value from the combo rather than lblItemCodeID.
                .Cells(0).Value = InserTypeRadio
                .Cells(1).Value = txtItemCode.Text
                .Cells(2).Value = ItemCodeInput
                .Cells(3).Value = nudQuantity.Text
                .Cells(4).Value = DBCombo(cboItem)
                .Cells(5).Value = txtSellingPrice.Text
                .Cells(6).Value = txtCost.Text
                .Cells(7).Value = DBCombo(cboCategory)
                .Cells(8).Value = DBCombo(cboVendor)
                .Cells(9).Value = DBCombo(cboType)
                .Cells(10).Value = txtWayBill.Text
                .Cells(11).Value = dtpDateReceived.Value
                .Cells(12).Value = InsertMode
                .Cells(13).Value = GetWhichClass()
            End With
            dgvItems.Rows.Add(newRow)
            ' Only the "Add" path calls UpdateTempCatValues after the row is added.
            UpdateTempCatValues()
        End If
    End Sub

    ''' <summary>
    ''' Returns the Qty of the last tblItemLocQty row read for the item code. Both "no rows" and an
    ''' error give 0, because a Decimal starts at 0 and the Catch block returns 0, so the caller
    ''' cannot tell them apart.
    ''' </summary>
    Private Function GetQtyBefore(ItemCode As String) As Decimal
        Dim sQL As String
        Dim dr As SqlDataReader, Qty As Decimal
        Try
            Cursor = Cursors.WaitCursor
            sQL = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & DBText(ItemCode)
            dr = CreateReader(sQL)
            Do While dr.Read
                Qty = DBGetDecimal(dr!Qty)
            Loop
            dr.Close()
            dr = Nothing
            Cursor = Cursors.Default
            Return Qty
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not IsNothing(dr) Then
                dr.Close()
                dr = Nothing
            End If
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            Return 0
        End Try
    End Function
End Class
