' Drives the product screen's list sorting, history grids, record navigation, saving and
' unit-of-measure entry. Selecting a row in lsbProducts leads PopulateControls to store its code
' in lblSelectedID and pass it to each loader, which builds SQL text with DBText, DBDate and
' DBNum, opens a reader through CreateReader and fills one grid or control row by row. The btnSave
' caption acts as the mode flag: "Save" means a new item is inserted, any other text means the
' existing one is updated, and cboType only proposes a new item code in insert mode.
' m_SortingColumn carries the header that shows the "> " or "< " sort marker between clicks.
' Option Compare Text makes the = and <> string tests here, such as those against "Save" and
' "Standard", ignore case.
Option Compare Text
Imports DataGridViewAutoFilter
Imports Microsoft.Reporting.WinForms

Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts lsbProducts by the clicked column, flipping direction on repeated clicks of the same
    ''' header, and marks the header with "&gt; " for ascending or "&lt; " for descending. For
    ''' example, clicking Name first gives "&gt; Name" ascending; clicking it again gives "&lt;
    ''' Name" descending; clicking Price next restores "Name" and shows "&gt; Price".
    ''' </summary>
    Private Sub lsbProducts_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbProducts.ColumnClick

        Dim columnHeader As System.Windows.Forms.ColumnHeader = Me.lsbProducts.Columns(e.Column)

        Dim sortOrder As System.Windows.Forms.SortOrder
        ' m_SortingColumn is Nothing only until the first header click, so there is no old marker
        ' to strip.
        If m_SortingColumn Is Nothing Then

            ' New column. Sort ascending.
            sortOrder = System.Windows.Forms.SortOrder.Ascending
        Else
            ' See if this is the same column.
            If columnHeader.Equals(m_SortingColumn) Then


                ' Same column. Switch the sort order.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    ' The current marker says ascending, so this click flips to descending; a "< "
                    ' marker flips back to ascending in the branch below.
                    sortOrder = System.Windows.Forms.SortOrder.Descending
                Else
                    sortOrder = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                ' New column. Sort ascending.
                sortOrder = System.Windows.Forms.SortOrder.Ascending
            End If

            ' Remove the old sort indicator.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order.
        m_SortingColumn = columnHeader
        ' The marker added here is exactly two characters, which is what lets Substring(2) above
        ' remove it on the next click.
        If sortOrder = System.Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' Create a comparer.
        lsbProducts.ListViewItemSorter = New clsListviewSorter(e.Column, sortOrder)

        ' Sort.
        lsbProducts.Sort()

    End Sub
    ''' <summary>
    ''' When several items are selected the loop runs for each, so the last one's code stays in
    ''' lblSelectedID; with nothing selected the five loaders below run again for whatever code the
    ''' label already holds.
    ''' </summary>
    Private Sub PopulateControls()
        Dim itmList As ListViewItem
        Dim selecteditms As ListView.SelectedListViewItemCollection
        selecteditms = lsbProducts.SelectedItems
        If selecteditms.Count > 0 Then
            For Each itmList In selecteditms
                ' GetProductDetails runs before CheckVendors and CheckClass, which read
                ' lblItemCodeID.Text for their queries.
                GetProductDetails(itmList.Text)
                CheckVendors(itmList.SubItems(1).Text)
                CheckClass(itmList.SubItems(1).Text)
                lblSelectedID.Text = itmList.Text
            Next
        End If
        ' Each loader gets the same code; for item "A100" all five match ItemCode against "A100"
        ' through DBText in their own table or view.
        GetLocationQty(lblSelectedID.Text)
        GetStockMovement(lblSelectedID.Text)
        GetOrderHistory(lblSelectedID.Text)
        GetOpeningStock(lblSelectedID.Text)
        GetStock(lblSelectedID.Text)
    End Sub

    ''' <summary>
    ''' Returns the Qty stored for the item in tblItemLocQty. If several rows match, the loop keeps
    ''' the last one read, and with no row the result is the Decimal default 0.
    ''' </summary>
    Private Function GetQtyBefore(ByVal ItemCode As String) As Decimal
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader
        Dim ItemQty As Decimal
        Try
            Me.Cursor = Cursors.WaitCursor

            strSQL = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & DBText(ItemCode)
            objReader = CreateReader(strSQL)
            Do While objReader.Read
                ItemQty = DBGetDecimal(objReader.Item("Qty"))
            Loop
            objReader.Close()
            objReader = Nothing
            Me.Cursor = Cursors.Default
            Return ItemQty

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' objReader stays Nothing if CreateReader itself failed, so only a reader that was
            ' opened gets closed.
            If Not objReader Is Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            Dim info As String
            info = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(info)
            ' The error is passed on so that a failed read is not taken as zero stock.
            Me.Cursor = Cursors.Default
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Clears only the photo; the text fields and grids stay as they are, unlike ClearFormControls.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs)
        picPhoto.Image = Nothing
    End Sub

    ''' <summary>
    ''' Fills dgvOpeningStock with one row per tblBalances row for the item: column 0 is a running
    ''' number from 1 and columns 1 to 12 are the Jan_Open to Dec_Open balances. The grid needs at
    ''' least 13 columns, because CreateCells builds one cell per grid column.
    ''' </summary>
    Private Sub GetStock(ByVal ItemID As String)
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader
        Dim X As Integer = 1
        On Error GoTo ErrorHandler
        ' Rows are cleared before the query, so an item with no balances shows an empty grid
        ' rather than the previous item's figures.
        dgvOpeningStock.Rows.Clear()
        strSQL = "SELECT * FROM tblBalances "
        strSQL = strSQL & "WHERE ItemCode=" & DBText(ItemID)

        objReader = CreateReader(strSQL)
        Do While objReader.Read
            With dgvOpeningStock
                Dim r As New DataGridViewRow
                r.CreateCells(dgvOpeningStock)
                With r
                    .Cells(0).Value = X
                    .Cells(1).Value = DBGetDecimal(objReader.Item("Jan_Open"))
                    .Cells(2).Value = DBGetDecimal(objReader.Item("Feb_Open"))
                    .Cells(3).Value = DBGetDecimal(objReader.Item("Mar_Open"))
                    .Cells(4).Value = DBGetDecimal(objReader.Item("Apr_Open"))
                    .Cells(5).Value = DBGetDecimal(objReader.Item("May_Open"))
                    .Cells(6).Value = DBGetDecimal(objReader.Item("Jun_Open"))
                    .Cells(7).Value = DBGetDecimal(objReader.Item("Jul_Open"))
                    .Cells(8).Value = DBGetDecimal(objReader.Item("Aug_Open"))
                    .Cells(9).Value = DBGetDecimal(objReader.Item("Sep_Open"))
                    .Cells(10).Value = DBGetDecimal(objReader.Item("Oct_Open"))
                    .Cells(11).Value = DBGetDecimal(objReader.Item("Nov_Open"))
                    .Cells(12).Value = DBGetDecimal(objReader.Item("Dec_Open"))

                End With
                ' X numbers rows in read order, so three balance rows show as 1, 2 and 3.
                X = X + 1
                .Rows.Add(r)
            End With

        Loop

        objReader.Close()
        objReader = Nothing
ErrorHandler:
        GeneralError("frmProduct.GetStock", Err.GetException)
        ' Resume Next lets the clean-up below run even if closing raises; after a normal pass
        ' objReader is already Nothing, so only a reader left open by an error is closed.
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Fills dgvMovementHistory from vwMovementHistory for the item, limited to a ReceivedDate
    ''' within the two movement date pickers; SQL BETWEEN includes both end dates. Column 2 stays
    ''' empty in this form and column 3 holds the customer. PopulateControls uses this one-argument
    ''' form.
    ''' </summary>
    Private Sub GetStockMovement(ByVal ItemID As String)
        Dim strSQL As String
        Dim RecDate As Date
        Dim objReader As SqlClient.SqlDataReader
        Dim X As Integer = 1
        On Error GoTo ErrorHandler

        dgvMovementHistory.Rows.Clear()
        strSQL = "SELECT * FROM vwMovementHistory WHERE ItemCode=" & DBText(ItemID) & " AND ReceivedDate " & _
        "BETWEEN " & DBDate(dtpFromMovementDate.Value) & " AND " & DBDate(dtpToMovementDate.Value)

        objReader = CreateReader(strSQL)
        Do While objReader.Read
            ' The value is assigned straight to a Date, so a NULL ReceivedDate raises and sends
            ' control to ErrorHandler, leaving the rows added so far in the grid.
            RecDate = objReader.Item("ReceivedDate")
            With dgvMovementHistory
                Dim r As New DataGridViewRow
                r.CreateCells(dgvMovementHistory)
                With r
                    .Cells(0).Value = X
                    ' ToShortDateString follows the current culture, so the date text shown
                    ' changes with regional settings.
                    .Cells(1).Value = RecDate.ToShortDateString
                    .Cells(3).Value = DBGetText(objReader.Item("Customer"))
                    .Cells(4).Value = DBGetInteger(objReader.Item("Qty"))
                    .Cells(5).Value = DBGetInteger(objReader.Item("QtyBefore"))
                    .Cells(6).Value = DBGetInteger(objReader.Item("QtyAfter"))
                End With
                X = X + 1
                .Rows.Add(r)
            End With

        Loop

        objReader.Close()
        objReader = Nothing
ErrorHandler:
        GeneralError("frmProduct.GetStockMovement", Err.GetException)
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Reads tblItemLocQtyHistory instead of the view and puts RegionName in column 2 and Station
    ''' in column 3. A ClassID of 0 means every class; only a nonzero value adds the filter, so 3
    ''' restricts rows to ClassID 3.
    ''' </summary>
    Private Sub GetStockMovement(ByVal ItemID As String, ByVal ClassID As Short)
        Dim strSQL As String
        Dim RecDate As Date
        Dim objReader As SqlClient.SqlDataReader
        Dim X As Integer = 1
        On Error GoTo ErrorHandler

        dgvMovementHistory.Rows.Clear()
        If ClassID <> 0 Then
            strSQL = "SELECT * FROM tblItemLocQtyHistory WHERE ItemCode=" & DBText(ItemID) & " AND ReceivedDate " & _
            "BETWEEN " & DBDate(dtpFromMovementDate.Value) & " AND " & DBDate(dtpToMovementDate.Value) & " AND ClassID=" & DBNum(ClassID)
        Else
            strSQL = "SELECT * FROM tblItemLocQtyHistory WHERE ItemCode=" & DBText(ItemID) & " AND ReceivedDate " & _
            "BETWEEN " & DBDate(dtpFromMovementDate.Value) & " AND " & DBDate(dtpToMovementDate.Value)
        End If

        objReader = CreateReader(strSQL)
        Do While objReader.Read
            RecDate = objReader.Item("ReceivedDate")
            With dgvMovementHistory
                Dim r As New DataGridViewRow
                r.CreateCells(dgvMovementHistory)
                With r
                    .Cells(0).Value = X
                    .Cells(1).Value = RecDate.ToShortDateString
                    .Cells(2).Value = DBGetText(objReader.Item("RegionName"))
                    .Cells(3).Value = DBGetText(objReader.Item("Station"))
                    .Cells(4).Value = DBGetInteger(objReader.Item("Qty"))
                    .Cells(5).Value = DBGetInteger(objReader.Item("QtyBefore"))
                    .Cells(6).Value = DBGetInteger(objReader.Item("QtyAfter"))
                End With
                X = X + 1
                .Rows.Add(r)
            End With

        Loop

        objReader.Close()
        objReader = Nothing
ErrorHandler:
        GeneralError("frmProduct.GetStockMovement", Err.GetException)
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Fills dgvOrderHistory with every vwOrderHistory row for the item, with no date limit,
    ''' numbering rows from 1 and showing TransactDate as a short date.
    ''' </summary>
    Private Sub GetOrderHistory(ByVal ItemID As String)
        Dim strSQL As String
        Dim RecDate As Date
        Dim objReader As SqlClient.SqlDataReader
        Dim X As Integer = 1

        On Error GoTo ErrorHandler

        dgvOrderHistory.Rows.Clear()

        strSQL = "SELECT * FROM vwOrderHistory WHERE ItemCode=" & DBText(ItemID)

        objReader = CreateReader(strSQL)
        Do While objReader.Read
            RecDate = objReader.Item("TransactDate")
            With dgvOrderHistory
                Dim r As New DataGridViewRow
                r.CreateCells(dgvOrderHistory)
                With r
                    .Cells(0).Value = X
                    .Cells(1).Value = DBGetText(objReader.Item("ActivityNo"))
                    .Cells(2).Value = DBGetText(objReader.Item("BusinessName"))
                    .Cells(3).Value = RecDate.ToShortDateString
                    .Cells(4).Value = DBGetText(objReader.Item("Status"))
                    .Cells(5).Value = DBGetInteger(objReader.Item("Quantity"))
                    .Cells(6).Value = DBGetDecimal(objReader.Item("UnitPrice"))
                    .Cells(7).Value = DBGetDecimal(objReader.Item("TotalAmount"))

                End With
                X = X + 1
                .Rows.Add(r)
            End With

        Loop

        objReader.Close()
        objReader = Nothing
ErrorHandler:
        GeneralError("frmProduct.GetOrderHistory", Err.GetException)
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Date-limited form using dtpFromOrder and dtpToOrder. rdoVendor decides the second filter:
    ''' when checked, rows must have ClientID equal to VendorID and Status is ignored; when
    ''' unchecked, rows must match Status and VendorID is ignored.
    ''' </summary>
    Private Sub GetOrderHistory(ByVal ItemID As String, ByVal VendorID As Short, ByVal Status As String)
        Dim strSQL As String
        Dim RecDate As Date
        Dim objReader As SqlClient.SqlDataReader
        Dim X As Integer = 1

        On Error GoTo ErrorHandler

        dgvOrderHistory.Rows.Clear()
        If rdoVendor.Checked = True Then
            strSQL = "SELECT * FROM vwOrderHistory WHERE ItemCode=" & DBText(ItemID) & " AND TransactDate " & _
            "BETWEEN " & DBDate(dtpFromOrder.Value) & " AND " & DBDate(dtpToOrder.Value) & " AND ClientID=" & DBNum(VendorID)
        Else
            strSQL = "SELECT * FROM vwOrderHistory WHERE ItemCode=" & DBText(ItemID) & " AND TransactDate " & _
            "BETWEEN " & DBDate(dtpFromOrder.Value) & " AND " & DBDate(dtpToOrder.Value) & " AND Status=" & DBText(Status)
        End If

        objReader = CreateReader(strSQL)
        Do While objReader.Read
            RecDate = objReader.Item("TransactDate")
            With dgvOrderHistory
                Dim r As New DataGridViewRow
                r.CreateCells(dgvOrderHistory)
                With r
                    .Cells(0).Value = X
                    .Cells(1).Value = DBGetText(objReader.Item("ActivityNo"))
                    .Cells(2).Value = DBGetText(objReader.Item("BusinessName"))
                    .Cells(3).Value = RecDate.ToShortDateString
                    .Cells(4).Value = DBGetText(objReader.Item("Status"))
                    .Cells(5).Value = DBGetInteger(objReader.Item("Quantity"))
                    .Cells(6).Value = DBGetDecimal(objReader.Item("UnitPrice"))
                    .Cells(7).Value = DBGetDecimal(objReader.Item("TotalAmount"))

                End With
                X = X + 1
                .Rows.Add(r)
            End With

        Loop

        objReader.Close()
        objReader = Nothing
ErrorHandler:
        GeneralError("frmProduct.GetOrderHistory", Err.GetException)
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Empties dgvLocation, then shows the item's tblItemLocQty quantity in lblQtyOnHand. With
    ''' several rows the label ends on the last one; with none it keeps its earlier text, since
    ''' nothing is written.
    ''' </summary>
    Private Sub GetLocationQty(ByVal ItemID As String)
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader
        Dim X As Integer = 0
        On Error GoTo ErrorHandler
        ClearDataGridViewContent()

        strSQL = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & DBText(ItemID)

        objReader = CreateReader(strSQL)
        Do While objReader.Read
            lblQtyOnHand.Text = DBGetDecimal(objReader.Item("Qty"))

        Loop

        objReader.Close()
        objReader = Nothing
ErrorHandler:
        GeneralError("frmProduct.GetLocationQty", Err.GetException)
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Empties only dgvLocation; each history grid is cleared by its own loader.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        dgvLocation.Rows.Clear()

    End Sub

    ''' <summary>
    ''' Puts the item's January opening balance from tblBalances into txtOpeningStock through
    ''' DBGetInteger. With no row the box keeps its earlier value, and with several rows the last
    ''' one read is shown.
    ''' </summary>
    Private Sub GetOpeningStock(ByVal ItemID As String)
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader

        On Error GoTo ErrorHandler

        strSQL = "SELECT jan_open FROM tblBalances WHERE ItemCode=" & DBText(ItemID)

        objReader = CreateReader(strSQL)
        Do While objReader.Read
            txtOpeningStock.Text = DBGetInteger(objReader.Item("jan_open"))
        Loop

        objReader.Close()
        objReader = Nothing
ErrorHandler:
        GeneralError("frmProduct.GetOpeningStock", Err.GetException)
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Switches the form to insert mode; btnSave_Click and cboType_SelectedIndexChanged both test
    ''' for the "Save" caption.
    ''' </summary>
    Private Sub tsbNew_Click(sender As Object, e As EventArgs)
        ClearFormControls()
        btnSave.Text = "Save"
    End Sub
    Private Sub ClearFormControls()
        txtBarcode.Text = ""
        lblQtyOnHand.Text = ""
        txtLength.Text = ""
        txtHeight.Text = ""
        txtWidth.Text = ""
        txtWeight.Text = ""
        txtItemCode.Text = ""
        nudReorderLevel.Value = 0
        nudReorderQty.Value = 0
        nudUnitSellingPrice.Value = 0
        txtItemName.Text = ""
        cboStandardUoM.SelectedIndex = -1
        ' Resetting cboIssueUoM and cboReceivingUoM to -1 can fire their change handlers, which
        ' copy the combo texts to the conversion labels and set the ratio boxes back to 1.
        cboIssueUoM.SelectedIndex = -1
        cboReceivingUoM.SelectedIndex = -1
        ' cboCategory is reset before cboType, so if cboType's change event fires, the category is
        ' already -1 and no item code is proposed.
        cboCategory.SelectedIndex = -1
        cboType.SelectedIndex = -1
        rtbDescription.Text = ""
        rtbRemarks.Text = ""
        txtCost.Text = ""
        txtOpeningStock.Text = ""
        nudCostPrice.Value = 0
        picPhoto.Image = Nothing

        UncheckAllVendors(False)
    End Sub

    ''' <summary>
    ''' Moves the selection one step in lsbProducts. move must be "next" or "previous"; any other
    ''' value does nothing. With five items, index 2 and "next" selects index 3, while index 4 with
    ''' "next" or index 0 with "previous" leaves the selection as it is.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If Me.lsbProducts.SelectedItems.Count = 0 Then
            Exit Sub

        End If
        Dim lngIndex As Integer
        Dim lngNext As Integer
        Dim lngPrevious As Integer

        ' The first selected index is turned into a string and back to Integer by implicit
        ' conversion; with several items selected only the first one counts.
        lngIndex = lsbProducts.SelectedIndices.Item(0).ToString

        'Item is not selected in listbox
        If lngIndex = -1 Then Exit Sub

        If lngIndex = 0 Then
            If move = "previous" Then Exit Sub
        End If

        If lngIndex = Me.lsbProducts.Items.Count - 1 Then
            If move = "next" Then Exit Sub
        End If

        If move = "previous" Then
            lngPrevious = lngIndex - 1
            lsbProducts.Items.Item(lngPrevious).Selected = True
        End If

        If move = "next" Then
            lngNext = lngIndex + 1
            lsbProducts.Items.Item(lngNext).Selected = True
        End If

    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub
    ''' <summary>
    ''' Needs at least one item: with an empty list Count - 1 is -1 and Item(-1) throws.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs)
        Dim lngLast As Integer
        lngLast = Me.lsbProducts.Items.Count - 1
        lsbProducts.Items.Item(lngLast).Selected = True
    End Sub

    ''' <summary>
    ''' Item(0) likewise throws when the list is empty.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs)
        lsbProducts.Items.Item(0).Selected = True

    End Sub

    ''' <summary>
    ''' Stops at the first step that returns False, ValidateFormData and then SaveFormData. Only
    ''' after both succeed is tblItemCode written, with an insert under the "Save" caption and an
    ''' update otherwise; the form is then emptied for the next entry.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        If btnSave.Text = "Save" Then
            SaveItemCode()
        Else
            UpdateItemCode()
        End If
        ClearFormControls()
        ClearDataGridViewContent()
        UncheckAllClasses(False)
    End Sub

    ''' <summary>
    ''' Insert-mode write: adds one tblItemCode row that pairs the entered code and name.
    ''' </summary>
    Private Sub SaveItemCode()
        Dim strSQL As String
        strSQL = "INSERT INTO tblItemCode(ItemCode,ItemName) " & "VALUES (" & DBText(txtItemCode.Text) & ", " & DBText(txtItemName.Text) & ")"
        ExecuteSQLReturn(strSQL)

    End Sub

    ''' <summary>
    ''' Changes only ItemName. The code in txtItemCode selects the row, so the code itself is never
    ''' changed here.
    ''' </summary>
    Private Sub UpdateItemCode()
        Dim sqlString As String
        sqlString = "UPDATE tblItemCode SET " & _
            "ItemName=" & DBText(txtItemName.Text) & _
            " WHERE ItemCode=" & DBText(txtItemCode.Text)

        ExecuteSQL(sqlString)

    End Sub

    Private Sub cboIssueUoM_LostFocus(sender As Object, e As EventArgs) Handles cboIssueUoM.LostFocus
    End Sub

    ''' <summary>
    ''' Names the issue unit against the standard unit and sets a default 1 to 1 ratio in txtIUoM1
    ''' and txtSUoM1, which InsertUoM reads for the "Item" type.
    ''' </summary>
    Private Sub cboIssuingUoM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboIssueUoM.SelectedIndexChanged
        lblIUOM1.Text = cboIssueUoM.Text
        lblIUOM2.Text = cboStandardUoM.Text
        txtIUoM1.Text = 1
        txtSUoM1.Text = 1
    End Sub

    Private Sub cboReceivingUoM_LostFocus(sender As Object, e As EventArgs) Handles cboReceivingUoM.LostFocus
    End Sub

    ''' <summary>
    ''' The receiving-unit counterpart: txtPUoM1 and txtPSoM1 feed InsertUoM for any type other than
    ''' "Standard" or "Item".
    ''' </summary>
    Private Sub cboReceivingUoM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboReceivingUoM.SelectedIndexChanged
        lblPUOM1.Text = cboReceivingUoM.Text
        lblPUOM2.Text = cboStandardUoM.Text
        txtPUoM1.Text = 1
        txtPSoM1.Text = 1
    End Sub

    Private Sub txtIUoM1_LostFocus(sender As Object, e As EventArgs) Handles txtIUoM1.LostFocus

    End Sub

    ''' <summary>
    ''' Adds a tblUnits row for a new unit unless Units is empty or either lookup already finds it.
    ''' UnitsType picks the ratio source: "Standard" uses 1 and 1, "Item" uses the issue boxes, and
    ''' anything else uses the receiving boxes. UnitName is always the standard unit's text.
    ''' </summary>
    Private Sub InsertUoM(ByVal Units As String, ByVal UnitsType As String)
        Dim strSQL As String
        Dim sMainUnit As String
        Dim sSubUnit1 As String
        Dim sSubUnit2 As String
        Dim sMainUnitName As String

        If Units = String.Empty Then Exit Sub

        ' Both lookups return a Boolean converted to Integer, so a match gives -1 and no match
        ' gives 0. Or evaluates both queries even when the first one matches.
        If FindStandardUoM(Units) <> 0 Or FindIssuePurchaseUoM(Units) <> 0 Then Exit Sub

        On Error GoTo ErrorHandler


        If UnitsType = "Standard" Then
            sMainUnitName = cboStandardUoM.Text
            sMainUnit = 1
            sSubUnit1 = 1
            sSubUnit2 = Units
        Else
            If UnitsType = "Item" Then
                sMainUnitName = cboStandardUoM.Text
                sMainUnit = txtIUoM1.Text
                sSubUnit1 = txtSUoM1.Text
                sSubUnit2 = Units

            Else
                sMainUnitName = cboStandardUoM.Text
                sMainUnit = txtPUoM1.Text
                sSubUnit1 = txtPSoM1.Text
                sSubUnit2 = Units
            End If


        End If


        Me.Cursor = Cursors.WaitCursor

        ' Column order matters here: MainUnitQty receives sSubUnit1 and SubUnitQty receives
        ' sMainUnit. For "Standard" with Units "Box", the row is the cboStandardUoM text, 1, 1,
        ' "Box" and "Yes".
        strSQL = "INSERT INTO tblUnits (UnitName,MainUnitQty,SubUnitQty,Units,isshow) " & _
        "VALUES (" & DBText(sMainUnitName) & "," & DBText(sSubUnit1) & "," & DBText(sMainUnit) & "," & _
        DBText(sSubUnit2) & "," & DBText("Yes") & ")"

        ExecuteSQLReturn(strSQL)

        Me.Cursor = Cursors.Default

ErrorHandler:
        ' Resetting here covers the jump from an error, when the reset above is skipped.
        Me.Cursor = Cursors.Default
        GeneralError("ExpenseType.InsertEXpenseType", Err.GetException)
    End Sub

    Private Sub cboStandardUoM_LostFocus(sender As Object, e As EventArgs) Handles cboStandardUoM.LostFocus
    End Sub

    ''' <summary>
    ''' Reports whether tblUnits has a row with this UnitName, as -1 for found and 0 for not found.
    ''' A failure is logged and e-mailed and returns whatever blnRows held, which is 0 unless
    ''' HasRows had already run.
    ''' </summary>
    Private Function FindStandardUoM(ByVal str As String) As Integer
        Dim strSQL As String
        Dim blnRows As Boolean
        Dim objReader As SqlClient.SqlDataReader

        Try
            strSQL = "SELECT id FROM tblUnits WHERE UnitName=" & DBText(str)

            objReader = CreateReader(strSQL)
            blnRows = objReader.HasRows
            objReader.Close()
            objReader = Nothing
            Return blnRows
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not objReader Is Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            Dim info As String
            info = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(info)
            Return blnRows
        End Try

    End Function
    ''' <summary>
    ''' Does the same check against the Units column. An empty string leaves the function at once
    ''' with the Integer default 0, so it counts as not found.
    ''' </summary>
    Private Function FindIssuePurchaseUoM(ByVal str As String) As Integer
        Dim strSQL As String
        Dim blnRows As Boolean
        Dim objReader As SqlClient.SqlDataReader

        Try
            If str = String.Empty Then Exit Function

            strSQL = "SELECT id FROM tblUnits WHERE Units=" & DBText(str)

            objReader = CreateReader(strSQL)
            blnRows = objReader.HasRows
            objReader.Close()
            objReader = Nothing
            Return blnRows
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not objReader Is Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            Dim info As String
            info = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(info)
            Return blnRows
        End Try

    End Function

    ''' <summary>
    ''' Works like tsbNew_Click, but also empties dgvLocation before entering insert mode.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ClearFormControls()
        ClearDataGridViewContent()
        btnSave.Text = "Save"

    End Sub

    ''' <summary>
    ''' Proposes an item code only while a new item is being added and only once a category has been
    ''' chosen.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboType.SelectedIndexChanged

        If btnSave.Text <> "Save" Then Exit Sub
        If cboCategory.SelectedIndex = -1 Then Exit Sub

        Dim strCat As String
        Dim strType As String
        Dim lngCount As Long

        ' A category of one character makes Substring throw. For example, "Tools" gives "Too",
        ' and type "Kit" gives "Kit".
        If cboCategory.Text.Length < 3 Then
            strCat = cboCategory.Text.Substring(0, 2)
        Else
            strCat = cboCategory.Text.Substring(0, 3)
        End If
        ' A type shorter than four characters is kept whole; a longer one is cut to four, so
        ' "Hardware" gives "Hard".
        If cboType.Text.Length < 4 Then
            strType = cboType.Text
        Else
            strType = cboType.Text.Substring(0, 4)
        End If
        ' The proposed code is the count plus one, assigned to the text box as a number: a count
        ' of 41 gives "42".
        lngCount = GetItemCount()
        txtItemCode.Text = lngCount + 1

    End Sub

    ''' <summary>
    ''' Unchecks every vendor and empties dgvLocation, then checks each vendor that tblVendorItems
    ''' links to the item. Any failure is logged and e-mailed and ends the loop, so later vendors
    ''' stay unchecked.
    ''' </summary>
    Private Sub CheckVendors(ByVal ItemCode As String)
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader

        UncheckAllVendors(False)
        ClearDataGridViewContent()

        Try
        ' The query reads lblItemCodeID.Text, so that label must already hold the product's code;
        ' PopulateControls calls GetProductDetails before this.
        strSQL = "SELECT * FROM tblVendorItems WHERE ItemCode=" & DBText(lblItemCodeID.Text)

        objReader = CreateReader(strSQL)
        Do While objReader.Read
            With lsbVendor
                ' lsbVendor must hold items equal to the integer VendorID. An unmatched ID gives
                ' IndexOf -1, SetItemChecked then throws, and the throw is caught below.
                .SetItemChecked(lsbVendor.Items.IndexOf(DBGetInteger(objReader.Item("VendorID"))), True)
            End With
        Loop

        objReader.Close()
        objReader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not objReader Is Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            Dim info As String
            info = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(info)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern for classes from tblClassItems. Rows with ClassID -1 are skipped,
    ''' and any other ID must match an integer item in lsbClass, or the exception handler ends the
    ''' loop.
    ''' </summary>
    Private Sub CheckClass(ByVal ItemCode As String)
        Dim strSQL As String
        Dim objReader As SqlClient.SqlDataReader

        UncheckAllClasses(False)
        ClearDataGridViewContent()
        Try
            strSQL = "SELECT * FROM tblClassItems WHERE ItemCode=" & DBText(lblItemCodeID.Text)

            objReader = CreateReader(strSQL)
            Do While objReader.Read
                If objReader.Item("ClassID") <> -1 Then
                    lsbClass.SetItemChecked(lsbClass.Items.IndexOf(DBGetInteger(objReader.Item("ClassID"))), True)
                End If
            Loop

            objReader.Close()
            objReader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not objReader Is Nothing Then
                objReader.Close()
                objReader = Nothing
            End If

            Dim info As String
            info = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(info)

        End Try

    End Sub


End Class
