' Builds a purchase order as rows in the dgvItems grid and writes those rows to tblProductOrder.
' The user picks a supplier and an item code, then types a description, quantity, unit price and
' VAT percentage. btnOK_Click validates these, appends a grid row, clears the line fields and
' recomputes the grand total. SaveFormData inserts every data row, or updates each one by its ID
' when the save button's caption is not "Save". The search combo refills the grid from
' tblProductOrder through a search dialog. A clicked row is loaded back into the entry controls,
' and its ID (lblProductID) and grid index (currentRowID) are what the delete path uses.
Option Compare Text
Imports System.IO
Imports System.Drawing.Printing
Public Class frmPurchaseOrder
    ''' <summary>
    ''' Shared logger; every Try/Catch here writes the exception to it before passing the same text
    ''' to SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    Dim printFont As System.Drawing.Font
    Dim streamToPrint As StreamReader
    ''' <summary>
    ''' Incremented once per row added, by InsertIntoDataGridView and by all four search loaders;
    ''' nothing in this form resets it.
    ''' </summary>
    Dim intCounter As Integer = 1
    ''' <summary>
    ''' Line amount (unit price times quantity) of the row most recently added by
    ''' InsertIntoDataGridView; ClearAllControlContent sets it back to 0.
    ''' </summary>
    Dim TotalCost As Decimal
    ''' <summary>
    ''' Grid index of the row last clicked in dgvItems_CellClick; btnDelete_Click removes the row at
    ''' this index once the database delete succeeds.
    ''' </summary>
    Dim currentRowID As Integer
    Dim decTotalSale As Decimal


    ''' <summary>
    ''' Clears lblProductID so the first row added gets ID 0, then fills the item code, supplier and
    ''' unit lists. cboSupplier is cleared first because GetSupplier only appends.
    ''' </summary>
    Private Sub frmPurchaseOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ClearComboBoxes()

        cboSupplier.Items.Clear()
        dgvItems.Select()
        GetItemCode()
        GetSupplier()
        GetUnits()


    End Sub


    Private Sub ClearComboBoxes()
        lblProductID.Text = ""
    End Sub

    ''' <summary>
    ''' Turns the current entry fields into one grid row. Cells are set by position here but read by
    ''' column name in SaveFormData and dgvItems_CellClick, so the grid's column order must match
    ''' these indexes.
    ''' </summary>
    Private Sub InsertIntoDataGridView()

        ' Item list entries look like "ABC :: Widget". Splitting on ":" gives "ABC ", "" and "
        ' Widget", and Trim of the first part leaves "ABC". A plain code with no colon passes
        ' through unchanged.
        Dim strItemCodeArray() As String = cboItemCode.Text.Split(":")
        Dim strItemCode As String = Trim(strItemCodeArray(0))
        Dim row As New DataGridViewRow()

        ' The key press handlers limit both boxes to digits and one dot. For example, price "2.5"
        ' and quantity "4" give a TotalCost of 10.0.
        TotalCost = CDec(rtbUnitPrice.Text) * CDec(rtbQuantity.Text)

        row.CreateCells(dgvItems)


        With row
            Dim intPrintID As Integer
            ' An empty lblProductID leaves the ID at 0, which marks a line not yet in the
            ' database. A clicked row puts its database ID in the label, and the implicit
            ' string-to-Integer conversion copies it here.
            If lblProductID.Text <> "" Then
                intPrintID = lblProductID.Text
            End If
            .Cells(0).Value = intPrintID
            ' Cells 1 to 4 get empty strings rather than being left as Nothing, because
            ' SaveFormData reads every cell it saves through .Value.ToString.
            .Cells(1).Value = ""
            .Cells(2).Value = ""
            .Cells(3).Value = ""
            .Cells(4).Value = ""
            .Cells(5).Value = rtbDescription.Text
            .Cells(6).Value = rtbQuantity.Text
            .Cells(7).Value = rtbUnitPrice.Text
            .Cells(8).Value = TotalCost
            .Cells(10).Value = strItemCode
            .Cells(11).Value = cboVATPercentage.Text
        End With

        intCounter += 1


        ' The row is added only after all of its cells are filled, so CalculateTotalCost, which
        ' runs after this, sees its amount.
        dgvItems.Rows.Add(row)


    End Sub

    ''' <summary>
    ''' Fills cboSupplier from tblClient in business-name order. Each item is a ListItemData pairing
    ''' the name shown with the ClientID that DBCombo(cboSupplier) is later built from. On failure
    ''' the list keeps the items added before the error, and the error is logged and emailed.
    ''' </summary>
    Private Sub GetSupplier()
        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT ClientID,BusinessName FROM tblClient ORDER BY BusinessName ASC"
            dr = CreateReader(strSQL)

            While (dr.Read = True)

                cboSupplier.Items.Add(New ListItemData(dr("BusinessName"), dr("ClientID")))

            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            ' VB starts the reader variable as Nothing, so this test also covers a CreateReader
            ' call that threw before assigning it.
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Adds each item code twice: as a bare code to the autocomplete source, and as "code :: name"
    ''' to the drop-down list, in item-name order. Every caller that reads cboItemCode.Text splits
    ''' on ":" and keeps the first part, so the list entry format must keep the code first.
    ''' </summary>
    Private Sub GetItemCode()
        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader
        Try
            ' BeginUpdate stops the combo from repainting once per added item; EndUpdate below
            ' lets it redraw once.
            cboItemCode.BeginUpdate()
            strSQL = "SELECT ItemName,ItemCode FROM tblItems ORDER BY ItemName ASC"
            dr = CreateReader(strSQL)

            While (dr.Read = True)
                cboItemCode.AutoCompleteCustomSource.Add(DBGetText((dr("ItemCode"))))
                cboItemCode.Items.Add(DBGetText(dr("ItemCode")) & " :: " & DBGetText(dr("ItemName")))

            End While
            dr.Close()
            dr = Nothing
            cboItemCode.EndUpdate()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the name of the item code currently in cboItemCode and puts it in the description
    ''' box. If several rows match, the last one read wins; if none match, the description is left
    ''' as it was.
    ''' </summary>
    Private Sub GetItemName()
        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader
        Try
            Dim strItemCodeArray() As String = cboItemCode.Text.Split(":")
            Dim strItemCode As String = Trim(strItemCodeArray(0))
            strSQL = "SELECT ItemName FROM tblItems WHERE ItemCode=" & DBText(strItemCode)
            dr = CreateReader(strSQL)

            While (dr.Read = True)

                rtbDescription.Text = DBGetText(dr("ItemName"))

            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Refills cboUoM with only the units flagged isshow='Yes', keyed by their id. Errors jump to
    ''' L0, which reports through GeneralError and then closes the reader with errors ignored.
    ''' </summary>
    Private Sub GetUoM(ByVal str As String)
        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        ' The list is cleared first, so repeated calls do not build up duplicate units.
        cboUoM.Items.Clear()

        cboUoM.BeginUpdate()

        On Error GoTo L0
        strSQL = "SELECT * FROM tblUnits WHERE isshow='Yes' ORDER BY Units"
        dr = CreateReader(strSQL)

        While (dr.Read = True)
            cboUoM.Items.Add(New ListItemData(DBGetText(dr("UnitName")), dr("id")))
        End While
        dr.Close()
        dr = Nothing


        cboUoM.EndUpdate()

L0:
        GeneralError("frmPurchaseOrder.GetUoM", Err.GetException())

        On Error Resume Next
        If dr IsNot Nothing Then
            dr.Close()
            dr = Nothing
        End If


    End Sub


    ''' <summary>
    ''' Checks supplier, LPO number, description, unit price and quantity, in that order, and stops
    ''' at the first gap. It shows a message, focuses that control and colours it yellow. Item code
    ''' and VAT percentage are not checked here.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        If cboSupplier.SelectedIndex = -1 Then
            MsgBox("Please select supplier", MsgBoxStyle.Exclamation, "ElneTec")
            cboSupplier.Focus()
            cboSupplier.BackColor = Color.Yellow
            Return False
        End If

        ' Trim means a field of only spaces counts as empty, for example "   " for the LPO number.
        If Trim(rtbProforma.Text) = "" Then
            MsgBox("Please enter LPO Number", MsgBoxStyle.Exclamation, "ElneTec")
            rtbProforma.Focus()
            rtbProforma.BackColor = Color.Yellow
            Return False
        End If

        If Trim(rtbDescription.Text) = "" Then
            MsgBox("Please enter Item description", MsgBoxStyle.Exclamation, "ElneTec")
            rtbDescription.Focus()
            rtbDescription.BackColor = Color.Yellow
            Return False
        End If

        If Trim(rtbUnitPrice.Text) = "" Then
            MsgBox("Please enter unit price", MsgBoxStyle.Exclamation, "ElneTec")
            rtbUnitPrice.Focus()
            rtbUnitPrice.BackColor = Color.Yellow
            Return False
        End If

        If Trim(rtbQuantity.Text) = "" Then
            MsgBox("Please enter quantity", MsgBoxStyle.Exclamation, "ElneTec")
            rtbQuantity.Focus()
            rtbQuantity.BackColor = Color.Yellow
            Return False
        End If

        Return True

    End Function
    Private Sub EnableOkButton()

    End Sub
    ''' <summary>
    ''' Order matters: the row must be inserted before ClearControlContent empties the fields it
    ''' reads, and the total is recomputed only after the new row is in the grid.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        If ValidateFormData() = False Then

            Exit Sub
        End If
        InsertIntoDataGridView()
        ClearControlContent()
        CalculateTotalCost()
        btnSave.Enabled = True


    End Sub
    ''' <summary>
    ''' Writes every data row in the grid and returns True on success. With the caption "Save"
    ''' (compared without regard to case under Option Compare Text), all rows are inserted in one
    ''' transaction. With any other caption, each row is updated by its colID in a transaction of
    ''' its own. Supplier, VAT, TIN, site, LPO number and date come from the header controls and
    ''' repeat on each row.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            If btnSave.Text = "Save" Then
                TransactionBegin()

                Dim strSQL As String

                ' Rows.Count - 2 leaves out the last row, the grid's blank new-row placeholder.
                ' With three item lines Count is 4, so rows 0 to 2 are written.
                For intRowIndex As Integer = 0 To dgvItems.Rows.Count - 2
                    ' New lines are stored with Received "No" and Status "New", and with the
                    ' logged-in user as EnteredBy.
                    strSQL = "INSERT INTO tblProductOrder (Supplier,VAT,TIN,Site,Proforma,Quantity,UnitPrice,Class,Item,SubItem,SubSubItem,Description,TransactDate,TotalAmount,Received,Status,ItemCode,VATPercentage,EnteredBy) VALUES (" & _
                    DBCombo(cboSupplier) & "," & _
                    DBText(lblVAT.Text) & "," & _
                    DBText(lblTIN.Text) & "," & _
                    DBText(lblSite.Text) & "," & _
                    DBText(rtbProforma.Text) & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colQty").Value.ToString) & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colUnitPrice").Value.ToString) & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colClass").Value.ToString) & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colItem").Value.ToString) & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colSubItem").Value.ToString) & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colSubSubItem").Value.ToString) & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colItemDescription").Value.ToString) & "," & _
                    DBDate(dtpDate.Value) & "," & _
                    DBNum(dgvItems.Rows(intRowIndex).Cells("colAmount").Value.ToString) & "," & _
                    DBText("No") & "," & _
                    DBText("New") & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colItemCode").Value.ToString) & "," & _
                    DBNum(dgvItems.Rows(intRowIndex).Cells("colVatPercentage").Value.ToString) & "," & _
                                        DBText(LoggedInUserName) & ")"
                    ExecuteSQL(strSQL)
                Next
                ' Commits only after all inserts have run, so a failure on any row rolls back
                ' every insert from this save.
                TransactionCommit()
                MsgBox("Purchase Order Saved", MsgBoxStyle.OkOnly, "ElneTec")

                MsgBox("Do you automatically receive this order", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "ElneTec")

            Else
                Dim strSQL As String

                For intRowIndex As Integer = 0 To dgvItems.Rows.Count - 2
                    ' Each update commits on its own. If row 2 fails, rows 0 and 1 stay updated,
                    ' and the rollback in the Catch covers only the transaction opened for the
                    ' failing row.
                    TransactionBegin()
                    strSQL = "UPDATE tblProductOrder SET Supplier=" & DBCombo(cboSupplier) & "," & _
                                           "VAT=" & DBText(lblVAT.Text) & "," & _
                                           "TIN=" & DBText(lblTIN.Text) & "," & _
                                           "Site=" & DBText(lblSite.Text) & "," & _
                                           "Proforma=" & DBText(rtbProforma.Text) & "," & _
                                           "Quantity=" & DBText(dgvItems.Rows(intRowIndex).Cells("colQty").Value.ToString) & "," & _
                                           "UnitPrice=" & DBText(dgvItems.Rows(intRowIndex).Cells("colUnitPrice").Value.ToString) & "," & _
                                           "Class=" & DBText(dgvItems.Rows(intRowIndex).Cells("colClass").Value.ToString) & "," & _
                                           "Item=" & DBText(dgvItems.Rows(intRowIndex).Cells("colItem").Value.ToString) & "," & _
                                           "SubItem=" & DBText(dgvItems.Rows(intRowIndex).Cells("colSubItem").Value.ToString) & "," & _
                                           "SubSubItem=" & DBText(dgvItems.Rows(intRowIndex).Cells("colSubSubItem").Value.ToString) & "," & _
                                           "Description=" & DBText(dgvItems.Rows(intRowIndex).Cells("colItemDescription").Value.ToString) & "," & _
                                           "ItemCode=" & DBText(dgvItems.Rows(intRowIndex).Cells("colItemCode").Value.ToString) & "," & _
                                           "TransactDate=" & DBDate(dtpDate.Value) & "," & _
                                           "TotalAmount=" & DBNum(dgvItems.Rows(intRowIndex).Cells("colAmount").Value.ToString) & "," & _
                                           "VATPercentage=" & DBNum(dgvItems.Rows(intRowIndex).Cells("colVATPercentage").Value.ToString) & "," & _
                                           "EnteredBy=" & DBText(LoggedInUserName) & " WHERE ID=" & DBNum(dgvItems.Rows(intRowIndex).Cells("colID").Value.ToString)
                    ExecuteSQL(strSQL)
                    TransactionCommit()
                Next
                MsgBox("Purchase Order Updated", MsgBoxStyle.OkOnly, "ElneTec")
            End If
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Both branches share this handler. It rolls back, restores the cursor, tells the
            ' user, logs and emails the error, and returns False so the callers keep the grid as
            ' it is.
            TransactionRollback()
            Me.Cursor = Cursors.Default
            MsgBox("Unable to save. Please try again")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Counts expensetype rows with the given category name and calls InsertExpenseType when the
    ''' count is 0, so a category is added only if it is missing. The string read from the reader is
    ''' converted to Integer by assignment.
    ''' </summary>
    Private Sub FindExpenseType(ByVal type As String)

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader
        Dim num As Integer

        Me.Cursor = Cursors.WaitCursor

        strSQL = "SELECT count(*) as num from expensetype where categoryname=" & DBText(type)
        dr = CreateReader(strSQL)

        While (dr.Read = True)
            num = dr("num").ToString
        End While

        dr.Close()
        dr = Nothing

        If num = 0 Then
            'Does not exists. Let's call the insert expense function
            InsertExpenseType(type)
        End If

        Me.Cursor = Cursors.Default


    End Sub
    ''' <summary>
    ''' Inserts one tblProductVendors row per grid line, pairing the selected supplier with that
    ''' line's item code and unit price. All inserts share one transaction, so a failure on any row
    ''' rolls them all back.
    ''' </summary>
    Private Sub CreateVendorItemPrice()
        Try
            Me.Cursor = Cursors.WaitCursor
            TransactionBegin()

            Dim strSQL As String


            ' Same bound as SaveFormData: Count - 2 leaves out the new-row placeholder.
            For intRowIndex As Integer = 0 To dgvItems.Rows.Count - 2
                strSQL = "INSERT INTO tblProductVendors (VendorID,ItemCode,UnitPrice) VALUES (" & _
                DBCombo(cboSupplier) & "," & _
                   DBText(dgvItems.Rows(intRowIndex).Cells("colItemCode").Value.ToString) & "," & _
                    DBText(dgvItems.Rows(intRowIndex).Cells("colUnitPrice").Value.ToString) & ")"
                ExecuteSQL(strSQL)
            Next


            TransactionCommit()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Adds an expense category marked isshow 'Yes'. Errors jump to L0, which restores the cursor
    ''' and reports through GeneralError.
    ''' </summary>
    Private Sub InsertExpenseType(ByVal newExpenseType As String)
        Dim strSQL As String

        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor

        strSQL = "INSERT INTO expensetype (categoryname,isshow) VALUES (" & DBText(newExpenseType) & "," & DBText("Yes") & ")"
        ExecuteSQLReturn(strSQL)

        Me.Cursor = Cursors.Default

L0:
        Me.Cursor = Cursors.Default
        GeneralError("ExpenseType.InsertEXpenseType", Err.GetException())

    End Sub
    ''' <summary>
    ''' Clears only the per-line fields. Supplier, LPO number, item code, VAT percentage and date
    ''' stay set, so the next line added belongs to the same order.
    ''' </summary>
    Private Sub ClearControlContent()

        rtbDescription.Text = ""
        rtbUnitPrice.Text = ""

        rtbQuantity.Text = ""

    End Sub

    ''' <summary>
    ''' Broader reset used by the refresh and reload buttons. It also puts the date back to today,
    ''' zeroes TotalCost and shows the OK button again after dgvItems_CellClick hid it. It leaves
    ''' the grid and the supplier alone.
    ''' </summary>
    Private Sub ClearAllControlContent()

        rtbDescription.Text = ""
        rtbUnitPrice.Text = ""

        rtbQuantity.Text = ""
        rtbDescription.Text = ""
        rtbQuantity.Text = ""
        rtbUnitPrice.Text = ""
        dtpDate.Value = Today
        TotalCost = 0
        btnOK.Visible = True

    End Sub

    ''' <summary>
    ''' Empties the grid but keeps the new-row placeholder. The loop always removes row 0. Its end
    ''' value is evaluated once when the For starts, so decrementing intLastRow inside it does not
    ''' shorten the loop. With three item lines plus the placeholder, intLastRow is 2 and three
    ''' passes remove the three lines.
    ''' </summary>
    Private Sub ClearDataGridViewContent()

        Dim intLastRow As Integer = dgvItems.Rows.Count - 2
        Dim intRowIndex As Integer

        For intRowIndex = 0 To intLastRow
            dgvItems.Rows.RemoveAt(0)
            intLastRow -= 1
        Next

    End Sub


    ''' <summary>
    ''' Handles each page request from PrintDocument1. It draws a bold 13-point banner at the
    ''' top-left of the margin area. HasMorePages is never set, so printing stops after this one
    ''' page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage_1(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintDocument1.DocumentName = "Receipt"

        Dim boldFont As System.Drawing.Font
        Dim line As String = String.Empty
        Dim pf As New StringFormat



        'print banner text
        Dim rect As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, _
                                    e.MarginBounds.Width, e.MarginBounds.Height)
        boldFont = New System.Drawing.Font("Arial", 13, FontStyle.Bold)
        Dim tabs(1) As Single
        ' Both tab stops are one tenth of the margin width. SetTabStops treats each value as an
        ' offset from the previous stop, so tabs fall at 10% and 20% of the width.
        tabs(0) = e.MarginBounds.Width * 1 / 10
        tabs(1) = e.MarginBounds.Width * 1 / 10
        pf.SetTabStops(0, tabs)

        e.Graphics.DrawString("Student Information", boldFont, Brushes.Black, rect, pf)


        'print information
        Dim rect1 As New RectangleF(e.MarginBounds.Left, _
                                    e.MarginBounds.Top + boldFont.GetHeight(e.Graphics) * 2, _
                                    e.MarginBounds.Width, _
                                    e.MarginBounds.Height - (boldFont.GetHeight(e.Graphics) * 1.5))
        Dim tabs1(3) As Single
        tabs1(0) = 10
        tabs1(1) = 10
        tabs1(2) = 10
        tabs1(3) = 10
        pf.SetTabStops(0, tabs1)
        boldFont = New System.Drawing.Font("Arial", 7, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Print raises PrintPage for each page, so the output is whatever PrintDocument1_PrintPage_1
    ''' draws.
    ''' </summary>
    Private Sub PrintReceipt()
        PrintDocument1.Print()
    End Sub


    Private Sub dgvItems_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvItems.CellClick

        'this code handles the event when a row is selected to either be deleted or updated.
        'the first step is to clear all controls this is to ensure that no data from the previous 
        'selection is still in the control. The current row index is handled together with the two
        'button objects. Once the values are released from the data grid view the are inserted
        'in the appropriate control

        If dgvItems.CurrentRow.Cells("colItemDescription").Value Is Nothing Then Exit Sub
        ' The guard above skips rows with no description, such as the new-row placeholder, before
        ' any state changes.
        ClearSomeControls()
        ' Stored for btnDelete_Click, which removes this index from the grid after the database
        ' delete.
        currentRowID = dgvItems.CurrentRow.Index

        ' Puts the form in edit mode. Hiding OK keeps the loaded values from being added again as
        ' a new line; ClearAllControlContent shows it again.
        btnEdit.Visible = True
        btnDelete.Enabled = True
        btnOK.Visible = False

        ' FindString returns the first list entry that starts with the code, since entries read
        ' "code :: name" in item-name order. If the code is not found the index becomes -1, and
        ' the SelectedIndexChanged handler exits at once. A successful match raises that handler,
        ' which reloads the description from tblItems, so the next line must run after it to
        ' restore the grid's own text.
        cboItemCode.SelectedIndex = cboItemCode.FindString(dgvItems.CurrentRow.Cells("colItemCode").Value.ToString)
        rtbDescription.Text = dgvItems.CurrentRow.Cells("colItemDescription").Value.ToString
        rtbQuantity.Text = dgvItems.CurrentRow.Cells("colQty").Value.ToString
        rtbUnitPrice.Text = dgvItems.CurrentRow.Cells("colUnitPrice").Value.ToString
        ' The database ID of the clicked row; DeleteLPO deletes by this value and
        ' InsertIntoDataGridView copies it into a re-added row.
        lblProductID.Text = dgvItems.CurrentRow.Cells("colID").Value.ToString
        cboVATPercentage.Text = dgvItems.CurrentRow.Cells("colVATPercentage").Value.ToString

    End Sub

    ''' <summary>
    ''' Sums colAmount over the data rows, leaving out the placeholder, and shows the result with
    ''' two decimals and a leading zero. For example, amounts 10 and 0.5 give "10.50", with digit
    ''' grouping following regional settings. Each cell's Object value is converted to Decimal as it
    ''' is added.
    ''' </summary>
    Private Sub CalculateTotalCost()

        Dim intRowIndex As Integer
        Dim decTotalAmount As Decimal

        For intRowIndex = 0 To dgvItems.Rows.Count - 2
            decTotalAmount += dgvItems.Rows(intRowIndex).Cells("colAmount").Value
        Next

        txtGrandTotal.Text = FormatNumber(decTotalAmount, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ClearAllControlContent()
    End Sub

    Private Sub ClearSomeControls()

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        ' Asks for confirmation first. The grid row removed is the one recorded in currentRowID by
        ' the last row click.
        If MsgBox("You have selected to delete the item below. To continue click Yes to cancel click No. Please Note this is irreversible!", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.Yes Then

            ' Only the deleted line is taken out of the grid, and only when the delete succeeded.
            If DeleteLPO() Then
                dgvItems.Rows.RemoveAt(currentRowID)
                CalculateTotalCost()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Deletes the tblProductOrder row whose ID is in lblProductID and returns True on success. It
    ''' then clears the label and disables the delete button, so the same ID cannot be sent twice
    ''' without another row click. On failure it tells the user, logs and emails the error, and
    ''' returns False.
    ''' </summary>
    Private Function DeleteLPO() As Boolean

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strSQL As String

            strSQL = "DELETE FROM tblProductOrder WHERE ID=" & DBNum(lblProductID.Text)

            ExecuteSQL(strSQL)

            lblProductID.Text = ""
            btnDelete.Enabled = False

            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            MsgBox("Unable to delete. Please try again")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function

    Private Sub dgvItems_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvItems.CellContentClick

        If dgvItems.CurrentRow.Cells("colItemDescription").Value = "" Then Exit Sub

    End Sub

    ''' <summary>
    ''' F1 opens the named help topic. The method has no Handles clause, so it runs only where it is
    ''' attached with AddHandler.
    ''' </summary>
    Private Sub txtExpenses_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.F1 Then
            OnlineHelp(Me, "adding_a_bank.htm")
        End If
    End Sub

    Private Sub txtExpenses_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' On a successful save it clears the grid and the line fields; on failure it leaves both as
    ''' they were so the user can retry.
    ''' </summary>
    Private Sub tsbSave_Click(sender As Object, e As EventArgs)

        If SaveFormData() = False Then

            Exit Sub

        Else
            ClearDataGridViewContent()
            ClearControlContent()

        End If

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        OnlineHelp(Me, "adding_expenditure.htm")

    End Sub

    Private Sub chkCheque_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkCash_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Index 0 searches by order number, 1 by date range, 2 by supplier and 3 by amount. Each
    ''' branch shows its search dialog modally first, and the loader then reads that dialog's
    ''' controls, which keep their values after it closes. Choosing the already selected entry again
    ''' raises no event, so the same search cannot be rerun without first picking another entry.
    ''' </summary>
    Private Sub cboSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSearch.SelectedIndexChanged

        If cboSearch.SelectedIndex = 0 Then

            frmPOSearchOrderNo.ShowDialog()
            ' The grid is emptied before loading so results never mix with the previous rows; the
            ' total is then recomputed from the loaded rows alone.
            dgvItems.Rows.Clear()
            GetByOrderNo()

            CalculateTotalCost()
        End If
        If cboSearch.SelectedIndex = 1 Then

            frmPOSearchDate.ShowDialog()
            dgvItems.Rows.Clear()
            GetOrderByDate()

            CalculateTotalCost()
        End If
        If cboSearch.SelectedIndex = 2 Then

            frmPOSearchSupplier.ShowDialog()
            dgvItems.Rows.Clear()
            GetOrderBySupplier()

            CalculateTotalCost()
        End If
        If cboSearch.SelectedIndex = 3 Then

            frmPOAmtSearch.ShowDialog()
            dgvItems.Rows.Clear()
            GetOrderByAmount()

            CalculateTotalCost()
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen supplier's order lines whose TotalAmount compares to the entered amount,
    ''' newest ID first.
    ''' </summary>
    Private Sub GetOrderByAmount()

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        ' Val reads the leading number and ignores the rest: "250abc" gives 250 and an empty box
        ' gives 0.
        Dim decAmount As Decimal = Val(frmPOAmtSearch.txtAmount.Text)
        Dim strAmountSign As String
        Dim strAmountType As String = frmPOAmtSearch.cboAmountType.Text

        ' Option Compare Text makes these matches case-insensitive. Any other text, including an
        ' empty choice, falls through to "=".
        If strAmountType = "Greater than" Then
            strAmountSign = ">"
        ElseIf strAmountType = "Less than" Then
            strAmountSign = "<"
        Else : strAmountSign = "="
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT * FROM tblProductOrder" & _
                     " WHERE Supplier=" & DBCombo(frmPOAmtSearch.cboSupplier) & _
                     " AND TotalAmount " & strAmountSign & decAmount & _
                     " ORDER BY ID DESC"

            dr = CreateReader(strSQL)

            While dr.Read
                Dim row As New DataGridViewRow()

                row.CreateCells(dgvItems)

                With row
                    ' Cell positions match InsertIntoDataGridView, so loaded rows can be clicked,
                    ' edited and saved like new ones; cell 0 carries the database ID used by the
                    ' update and delete paths.
                    .Cells(0).Value = DBGetInteger(dr("ID"))
                    .Cells(1).Value = DBGetText(dr("Class"))
                    .Cells(2).Value = DBGetText(dr("Item"))
                    .Cells(3).Value = DBGetText(dr("SubItem"))
                    .Cells(4).Value = DBGetText(dr("SubSubItem"))
                    .Cells(5).Value = DBGetText(dr("Description"))
                    .Cells(6).Value = DBGetDecimal(dr("Quantity"))
                    .Cells(7).Value = DBGetDecimal(dr("UnitPrice"))
                    ' The amount is recomputed as quantity times unit price, for example 3 × 12.50
                    ' = 37.50, rather than read from TotalAmount.
                    .Cells(8).Value = CDec(.Cells(6).Value * .Cells(7).Value)
                    ' Set on every row, so the label ends up showing the LPO number of the last
                    ' row read.
                    lblOrderNumber.Text = DBGetText(dr("Proforma"))
                    .Cells(10).Value = DBGetText(dr("ItemCode"))
                    .Cells(11).Value = DBGetDecimal(dr("VATPercentage"))
                    ' Changing the index raises cboSupplier_SelectedIndexChanged, which reloads
                    ' the TIN, VAT and site labels for that supplier.
                    cboSupplier.SelectedIndex = cboSupplier.Items.IndexOf(DBGetInteger(dr("Supplier")))

                End With

                intCounter += 1


                dgvItems.Rows.Add(row)
            End While

            dr.Close()
            dr = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

        End Try

    End Sub

    ''' <summary>
    ''' Loads every order line of the supplier chosen in the supplier search dialog, newest ID
    ''' first, using the same cell layout as the other loaders.
    ''' </summary>
    Private Sub GetOrderBySupplier()

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT * FROM tblProductOrder WHERE Supplier=" & DBCombo(frmPOSearchSupplier.cboSupplier) & " ORDER BY ID DESC"
            dr = CreateReader(strSQL)

            While dr.Read
                Dim row As New DataGridViewRow()

                row.CreateCells(dgvItems)

                With row
                    .Cells(0).Value = DBGetInteger(dr("ID"))
                    .Cells(1).Value = DBGetText(dr("Class"))
                    .Cells(2).Value = DBGetText(dr("Item"))
                    .Cells(3).Value = DBGetText(dr("SubItem"))
                    .Cells(4).Value = DBGetText(dr("SubSubItem"))
                    .Cells(5).Value = DBGetText(dr("Description"))
                    .Cells(6).Value = DBGetDecimal(dr("Quantity"))
                    .Cells(7).Value = DBGetDecimal(dr("UnitPrice"))
                    .Cells(8).Value = CDec(.Cells(6).Value * .Cells(7).Value)
                    lblOrderNumber.Text = DBGetText(dr("Proforma"))
                    .Cells(10).Value = DBGetText(dr("ItemCode"))
                    .Cells(11).Value = DBGetDecimal(dr("VATPercentage"))
                    cboSupplier.SelectedIndex = cboSupplier.Items.IndexOf(DBGetInteger(dr("Supplier")))

                End With

                intCounter += 1


                dgvItems.Rows.Add(row)
            End While

            dr.Close()
            dr = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the chosen supplier's lines dated within the dialog's range. BETWEEN includes both end
    ''' dates, so equal start and end dates return that single day.
    ''' </summary>
    Private Sub GetOrderByDate()

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT * FROM tblProductOrder" & _
                     " WHERE Supplier=" & DBCombo(frmPOSearchDate.cboSupplier) & _
                     " AND TransactDate" & _
                     " BETWEEN " & DBDate(frmPOSearchDate.dtpStartDate.Text) & " AND " _
                     & DBDate(frmPOSearchDate.dtpEndDate.Text) & _
                     " ORDER BY ID DESC"

            dr = CreateReader(strSQL)

            While dr.Read
                Dim row As New DataGridViewRow()

                row.CreateCells(dgvItems)

                With row
                    .Cells(0).Value = DBGetInteger(dr("ID"))
                    .Cells(1).Value = DBGetText(dr("Class"))
                    .Cells(2).Value = DBGetText(dr("Item"))
                    .Cells(3).Value = DBGetText(dr("SubItem"))
                    .Cells(4).Value = DBGetText(dr("SubSubItem"))
                    .Cells(5).Value = DBGetText(dr("Description"))
                    .Cells(6).Value = DBGetDecimal(dr("Quantity"))
                    .Cells(7).Value = DBGetDecimal(dr("UnitPrice"))
                    .Cells(8).Value = CDec(.Cells(6).Value * .Cells(7).Value)
                    lblOrderNumber.Text = DBGetText(dr("Proforma"))
                    .Cells(10).Value = DBGetText(dr("ItemCode"))
                    .Cells(11).Value = DBGetDecimal(dr("VATPercentage"))
                    cboSupplier.SelectedIndex = cboSupplier.Items.IndexOf(DBGetInteger(dr("Supplier")))

                End With

                intCounter += 1

                dgvItems.Rows.Add(row)
            End While

            dr.Close()
            dr = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

        End Try

    End Sub

    ''' <summary>
    ''' Loads every line whose LPO number equals the dialog's text, newest ID first. Unlike the
    ''' other loaders it does not set cboSupplier, so the header labels stay as they were.
    ''' </summary>
    Private Sub GetByOrderNo()

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT * FROM tblProductOrder WHERE Proforma=" & DBText(frmPOSearchOrderNo.txtVoucher.Text) & " ORDER BY ID DESC"

            dr = CreateReader(strSQL)

            While dr.Read
                Dim row As New DataGridViewRow()

                row.CreateCells(dgvItems)

                With row
                    .Cells(0).Value = DBGetInteger(dr("ID"))
                    .Cells(1).Value = DBGetText(dr("Class"))
                    .Cells(2).Value = DBGetText(dr("Item"))
                    .Cells(3).Value = DBGetText(dr("SubItem"))
                    .Cells(4).Value = DBGetText(dr("SubSubItem"))
                    .Cells(5).Value = DBGetText(dr("Description"))
                    .Cells(6).Value = DBGetDecimal(dr("Quantity"))
                    .Cells(7).Value = DBGetDecimal(dr("UnitPrice"))
                    .Cells(8).Value = CDec(.Cells(6).Value * .Cells(7).Value)
                    lblOrderNumber.Text = DBGetText(dr("Proforma"))
                    .Cells(10).Value = DBGetText(dr("ItemCode"))
                    .Cells(11).Value = DBGetDecimal(dr("VATPercentage"))

                End With

                intCounter += 1


                dgvItems.Rows.Add(row)
            End While

            dr.Close()
            dr = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

        End Try

    End Sub

    ''' <summary>
    ''' Any index change, including one made in code by the search loaders or the reload button,
    ''' refreshes the supplier detail labels.
    ''' </summary>
    Private Sub cboSupplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSupplier.SelectedIndexChanged
        GetSupplierDetails()
    End Sub

    ''' <summary>
    ''' Appends bare item codes from tblItemType to cboItemCode, without the " :: name" part.
    ''' Splitting on ":" still returns the whole code for these entries.
    ''' </summary>
    Private Sub GetSupplierProduct()

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        Try

            strSQL = "SELECT ItemCode FROM tblItemType ORDER BY ItemCode ASC"
            dr = CreateReader(strSQL)

            While (dr.Read = True)

                cboItemCode.Items.Add(DBGetText(dr("ItemCode")))

            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Copies TIN, VAT and site of the selected supplier into the labels that SaveFormData stores
    ''' with every line. If no row matches, the labels keep their previous values.
    ''' </summary>
    Private Sub GetSupplierDetails()

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        Try

            strSQL = "SELECT TIN,VAT,Site FROM tblClient WHERE ClientID=" & DBCombo(cboSupplier)

            dr = CreateReader(strSQL)

            While (dr.Read = True)

                lblTIN.Text = DBGetText(dr("TIN"))
                lblVAT.Text = DBGetText(dr("VAT"))

                lblSite.Text = DBGetText(dr("Site"))

            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Accepts digits, backspace (8) and a dot (46), but only one dot per box: typing "." into "12"
    ''' is allowed, into "12.5" it is rejected. Any other key is swallowed by setting Handled.
    ''' </summary>
    Private Sub rtbQuantity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles rtbQuantity.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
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

    ''' <summary>
    ''' Same filter as rtbQuantity_KeyPress, so the unit price reaching CDec in
    ''' InsertIntoDataGridView holds at most one dot.
    ''' </summary>
    Private Sub rtbUnitPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles rtbUnitPrice.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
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

    ''' <summary>
    ''' After a successful save only the grid is cleared. The header fields and the current line's
    ''' fields remain for the next order.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If SaveFormData() = False Then

            Exit Sub

        Else
            ClearDataGridViewContent()


        End If
    End Sub


    ''' <summary>
    ''' Warns when the typed or selected code is not in tblItemCode. Focus is still allowed to move
    ''' on, since the handler only shows a message.
    ''' </summary>
    Private Sub cboItemCode_LostFocus(sender As Object, e As EventArgs) Handles cboItemCode.LostFocus
        If ValidateItemCode() = False Then
            MsgBox("Please select a valid Item Code", MsgBoxStyle.OkOnly, "ElneTec")
            Exit Sub
        End If


    End Sub

    Private Sub cboItemCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboItemCode.SelectedIndexChanged
        ' Index -1 comes from clearing the selection, for example in btnReload_Click or when
        ' FindString finds nothing, and needs no lookup.
        If cboItemCode.SelectedIndex = -1 Then Exit Sub
        If ValidateItemCode() = False Then
            MsgBox("Please select a valid Item Code", MsgBoxStyle.OkOnly, "ElneTec")
            cboItemCode.Focus()
        Else
            ' Only a code confirmed by ValidateItemCode fills in the description and default unit.
            GetItemName()
            GetItemUoM()
        End If


    End Sub

    ''' <summary>
    ''' Returns True when tblItemCode holds at least one row for the code part of cboItemCode.Text.
    ''' This table is separate from tblItems, which supplies the drop-down list. On an error it
    ''' logs, emails and returns False, so callers treat the code as invalid.
    ''' </summary>
    Private Function ValidateItemCode() As Boolean

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        Try

            Dim blnExist As Boolean

            ' An empty combo splits to a single empty string, so the lookup runs with an empty
            ' code instead of failing on the array index.
            Dim strItemCodeArray() As String = cboItemCode.Text.Split(":")
            Dim strItemCode As String = Trim(strItemCodeArray(0))

            strSQL = "SELECT ID FROM tblItemCode WHERE ItemCode=" & DBText(strItemCode)

            dr = CreateReader(strSQL)

            blnExist = dr.HasRows

            dr.Close()
            dr = Nothing

            Return blnExist


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Selects in cboUoM the standard unit stored for the current item code. If several rows exist
    ''' the last one wins. If the ID matches no list item, IndexOf gives -1 and the selection is
    ''' cleared.
    ''' </summary>
    Private Sub GetItemUoM()

        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        Try
            Dim strItemCodeArray() As String = cboItemCode.Text.Split(":")
            Dim strItemCode As String = Trim(strItemCodeArray(0))
            strSQL = "SELECT StandardUoM FROM tblItemUoM WHERE ItemCode=" & DBText(strItemCode)
            dr = CreateReader(strSQL)

            While (dr.Read = True)

                cboUoM.SelectedIndex = cboUoM.Items.IndexOf(DBGetInteger(dr("StandardUoM")))

            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Appends every unit from tblUnits as a ListItemData of name and ID, without the isshow filter
    ''' GetUoM applies. It does not clear the list first, so a second call would duplicate the
    ''' entries.
    ''' </summary>
    Private Sub GetUnits()
        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT ID,Units FROM tblUnits"
            dr = CreateReader(strSQL)

            While (dr.Read = True)
                cboUoM.Items.Add(New ListItemData(dr("Units"), dr("ID")))
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, ("Error"))
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)
        End Try
    End Sub


    ''' <summary>
    ''' Full reset for a new order: grid rows, line fields, supplier and item selections, and LPO
    ''' number. It disables Save until btnOK_Click adds a line again. Setting the supplier index to
    ''' -1 raises its change handler, while the item handler exits at -1.
    ''' </summary>
    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        ClearDataGridViewContent()
        ClearAllControlContent()
        cboSupplier.SelectedIndex = -1
        cboItemCode.SelectedIndex = -1
        rtbProforma.Text = ""
        btnSave.Enabled = False
    End Sub

    Private Sub Label20_Click(sender As Object, e As EventArgs) Handles Label20.Click

    End Sub
End Class
