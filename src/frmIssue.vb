' Records stock issued or sold to customers under a receipt number, and lets existing receipts be
' reloaded, edited and saved again. Choosing a class fills the item and customer lists. Choosing
' an item or scanning a barcode looks up its name, price, unit and stock on hand. OK checks the
' entry and adds a row to the grid. Save writes every grid row in one transaction: rows without an
' ID are inserted and deduct stock, while rows with an ID are updated and adjust stock by the
' change from their original quantity. Option Compare Text makes every string comparison here
' case-insensitive, such as fromWhere = "Add".
Option Compare Text
Public Class frmIssue
    Private printFont As Font
    Private streamToPrint As System.IO.StreamReader
    ''' <summary>
    ''' Starts at 1 and is reset to 1 by ClearControlContent. InsertIntoDataGridView and GetIssues
    ''' each add one per grid row they create.
    ''' </summary>
    Private intCounter As Integer = 1
    Dim decTotalSale As Decimal
    Dim decDiscount As Decimal
    Dim constVAT, constNHIL, TotalTaxPercentage, TotalCost As Decimal
    ''' <summary>
    ''' Holds the last value GetReceiptNo read from the receipt table. SaveFormData passes it to
    ''' UpdateReceiptNo, which stores it plus one, and the print handler prints the receipt with
    ''' this number.
    ''' </summary>
    Dim ReceiptNo As Integer
    Dim NameCompany, CompanyLocation, Address, Tel, Fax As String
    ''' <summary>
    ''' Grid row index saved by dgvIssues_CellClick. btnEditSale_Click removes the row at this index
    ''' before it adds the edited version.
    ''' </summary>
    Dim currentRowID As Integer

    ''' <summary>
    ''' Shared by the Try/Catch handlers, which log through it and then e-mail the same message and
    ''' stack trace through General.SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger

    ''' <summary>
    ''' F1 opens the same help topic as tsbHelp_Click.
    ''' </summary>
    Private Sub frmIssue_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F1) Then
            Call General.OnlineHelp(Me, "selling_a_product.htm")
        End If
    End Sub
    ''' <summary>
    ''' Appends two frozen image columns, 26 pixels wide, after the designer's columns: first
    ''' delete, then edit. Any failure is logged and e-mailed instead of stopping the form load.
    ''' </summary>
    Private Sub GetIcons()
        Try

            Dim ImgDelete As New DataGridViewImageColumn()
            ImgDelete.ImageLayout = DataGridViewImageCellLayout.Normal
            ImgDelete.Image = My.Resources.delete_on
            ' The custom template makes empty cells in this column show the add image rather than
            ' the grid's error icon.
            ImgDelete.CellTemplate = New DefaultImageCell()
            dgvIssues.Columns.Add(ImgDelete)
            ImgDelete.Width = 26
            ImgDelete.Frozen = True

            Dim ImgEdit As New DataGridViewImageColumn()
            ImgEdit.ImageLayout = DataGridViewImageCellLayout.Normal
            ImgEdit.Image = My.Resources.edit
            ImgEdit.CellTemplate = New DefaultImageCell()
            dgvIssues.Columns.Add(ImgEdit)
            ImgEdit.Width = 26
            ImgEdit.Frozen = True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
        End Try
    End Sub
    ''' <summary>
    ''' Cell template used by both image columns that GetIcons creates.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                'To specify a default value for a cell, override the DefaultNewRowValue property
                'to return the image that you want to use instead of displaying the
                'error icon.
                Return My.Resources.add
            End Get
        End Property
    End Class
    ''' <summary>
    ''' The order matters. GetUnits must fill cboUoM before SelectedIndex = 0 is set, because
    ''' setting index 0 on an empty list throws. GetReceiptNo sets the receipt field and textbox
    ''' that Save and print read.
    ''' </summary>
    Private Sub frmIssue_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call ClearControlContent()
        Me.Icon = My.Resources.elnetec
        ' Grid rows come only from InsertIntoDataGridView and GetIssues, so the user cannot type a
        ' blank row that SaveFormData would then try to save.
        dgvIssues.AllowUserToAddRows = False
        lblID.Text = ""
        Me.BackColor = General.Theme
        Call GetUnits()
        Call GetIcons()
        Call GetClass()
        Call GetReceiptNo()
        cboUoM.SelectedIndex = 0
        nudQuantity.Value = 1
        cboSaleType.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Refills the item combo with the items linked to the selected class, sorted by name. Clearing
    ''' first stops entries from the previous class from staying in the list.
    ''' </summary>
    Private Sub GetItemCode()
        On Error GoTo LoadError

        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader

        cboItemCode.Items.Clear()
        strSQL = "SELECT ItemName,tblClassItems.ItemCode FROM tblItems INNER JOIN tblClassItems ON tblItems.itemCode=tblClassItems.ItemCode " &
                "WHERE tblClassItems.ClassID=" & General.DBCombo(cboClass) &
                " ORDER BY ItemName"

        rsData = General.CreateReader(strSQL)
        While rsData.Read = True
            ' The " :: " separator is what other methods rely on when they split the text on ':'
            ' and trim the first part. For example, "A12 :: Pen" splits into "A12 ", "" and "
            ' Pen", and Trim gives the code "A12".
            cboItemCode.Items.Add(General.DBGetText(rsData("ItemCode")) & " :: " & General.DBGetText(rsData("ItemName")))
            cboItemCode.AutoCompleteCustomSource.Add(General.DBGetText(rsData("ItemCode")))
        End While
        rsData.Close()
        rsData = Nothing
LoadError:
        Call General.GeneralError("frmIssue.LoadForm", Err.GetException)
        On Error Resume Next
        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the visible classes, except two fixed class IDs, as name/ID pairs sorted by name.
    ''' BeginUpdate and EndUpdate stop the combo from repainting once per added item.
    ''' </summary>
    Private Sub GetClass()
        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader

        cboClass.BeginUpdate()

        strSQL = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
        rsData = General.CreateReader(strSQL)
        While rsData.Read = True
            cboClass.Items.Add(New ListItemData(CStr(rsData("classname")), CInt(rsData("classID"))))
        End While
        rsData.Close()
        rsData = Nothing

        cboClass.EndUpdate()
    End Sub
    ''' <summary>
    ''' Selects the item's shipping unit in cboUoM. If several rows come back, the last one wins. If
    ''' no combo entry equals the value, IndexOf gives -1, which clears the selection. Errors are
    ''' logged, and the reader is closed if it is open.
    ''' </summary>
    Private Sub GetUnitOfIssue(ItemCode As String)
        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader

        Try
            strSQL = "SELECT ShipUoM FROM tblItemUoM WHERE ItemCode=" & DBText(ItemCode)
            rsData = CreateReader(strSQL)
            While rsData.Read = True
                cboUoM.SelectedIndex = cboUoM.Items.IndexOf(General.DBGetInteger(rsData("ShipUoM")))
            End While

            rsData.Close()
            rsData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Shows the stock on hand for the code in txtItemCode, which GetItemName fills from the
    ''' barcode lookup, so GetItemName has to run first. If no stock row exists, the quantity stays
    ''' 0.
    ''' </summary>
    Private Sub GetQuantity()
        Dim QtyOnHand As Decimal
        Dim sSql As String
        Dim rsData As SqlClient.SqlDataReader = Nothing
        'remove id
        Dim Arr() As String = cboItemCode.Text.Split(":")
        Dim ItemCode As String = Trim(Arr(0))

        sSql = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & General.DBText(txtItemCode.Text)
        rsData = General.CreateReader(sSql)
        While rsData.Read = True
            QtyOnHand = General.DBGetDecimal(rsData("Qty"))
        End While
        rsData.Close()
        rsData = Nothing
        txtQtyOnHand.Text = QtyOnHand
        ' A quantity of 0 disables OK and the quantity box, and a positive quantity enables them.
        ' A negative quantity, for example -2, matches neither branch and leaves both controls as
        ' they were.
        If QtyOnHand = 0 Then
            btnOK.Enabled = False
            nudQuantity.Enabled = False
        ElseIf QtyOnHand > 0 Then
            btnOK.Enabled = True
            nudQuantity.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when a stock row exists for the selected code with Qty at least the
    ''' requested amount. For example, with stock 5, a request of 5 passes and a request of 6
    ''' returns no rows, so it fails and warns the user.
    ''' </summary>
    Private Function ValidateQuantity() As Boolean
        Dim sSql As String
        Dim rsData As SqlClient.SqlDataReader
        'remove id
        Dim Arr() As String = cboItemCode.Text.Split(":")
        Dim ItemCode As String = Trim(Arr(0))

        sSql = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & General.DBText(ItemCode) & " AND Qty >= " & General.DBNum(nudQuantity.Value)
        rsData = General.CreateReader(sSql)
        ValidateQuantity = rsData.HasRows
        rsData.Close()
        rsData = Nothing
        If Not (ValidateQuantity = True) Then
            MsgBox("Quantity to be issued is not avaliable, Please enter a less quantity or restock", vbCritical + vbOKOnly, "ElneTec")
        End If
    End Function
    ''' <summary>
    ''' Needs a looked-up item name and a chosen unit. The first missing field gets focus, turns
    ''' yellow and makes the method return False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If Trim(txtItemName.Text) = "" Then
            MsgBox("Please enter valid product", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            cboItemCode.Focus()
            cboItemCode.BackColor = Color.Yellow
            Return False
        End If
        If cboUoM.SelectedIndex = -1 Then
            MsgBox("Please select unit of measure", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            cboUoM.Focus()
            cboUoM.BackColor = Color.Yellow
            Return False
        End If
        Return True
    End Function
    Private Sub txtProductCode_LostFocus(sender As Object, e As EventArgs)
        If cboItemCode.SelectedIndex = -1 Then
            txtItemName.Text = ""
        End If

        txtItemName.Text = ""
        nudQuantity.Text = 1
        GetProductDetails(General.DBText(cboItemCode.Text))
        EnableOkButton()
    End Sub
    Private Sub txtProductCode_TextChanged(sender As Object, e As EventArgs)
        If cboItemCode.SelectedIndex <> -1 Then
            txtItemName.Text = ""
            GetProductDetails(General.DBText(cboItemCode.Text))
            GetUnitOfIssue(General.DBText(cboItemCode.Text))
            EnableOkButton()
        End If
    End Sub
    ''' <summary>
    ''' Fills txtItemName from the tblItems row with this code, and the last matching row wins. With
    ''' no match the name stays as the caller cleared it, so EnableOkButton leaves OK unchanged.
    ''' </summary>
    Private Sub GetProductDetails(ProductCode As Object)
        '  Get the selected items details and insert them into the grid...
        On Error GoTo LoadError

        Dim strsql As String
        Dim rsData As SqlClient.SqlDataReader

        strsql = "SELECT * FROM tblItems where ItemCode=" & General.DBText(ProductCode)
        rsData = General.CreateReader(strsql)
        While rsData.Read = True
            txtItemName.Text = General.DBGetText(rsData("ItemName"))
        End While
        rsData.Close()
        rsData = Nothing

LoadError:
        Call General.GeneralError("frmIssue.GetProductDetails", Err.GetException)
        On Error Resume Next
        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Only ever enables OK and Clear, and only when an item name was found. Disabling OK is left
    ''' to GetQuantity.
    ''' </summary>
    Private Sub EnableOkButton()
        If txtItemName.Text <> "" Then
            btnOK.Enabled = True
            btnClear.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' The cheap form checks run before the stock query. Only after both pass is the row added and
    ''' the entry controls cleared. Class, customer, date and receipt number are kept, so several
    ''' items can go on the same receipt.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If Not ValidateFormData() Then
            Exit Sub
        Else
            If Not ValidateQuantity() Then
                Exit Sub
            End If
            Call InsertIntoDataGridView("ok")
            Call ClearSomeControls()
            btnSave.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Reads the current receipt counter into both the ReceiptNo field and the textbox. If the
    ''' table holds several rows, the last one read wins. Exit Sub keeps the error report for real
    ''' failures only.
    ''' </summary>
    Private Sub GetReceiptNo()
        On Error GoTo LoadError

        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader

        strSQL = "SELECT receiptno from receipt"
        rsData = General.CreateReader(strSQL)
        While rsData.Read = True
            ReceiptNo = CInt(rsData("receiptno"))
            txtReceiptNo.Text = ReceiptNo
        End While
        rsData.Close()
        rsData = Nothing

        Exit Sub
LoadError:
        Me.Cursor = Cursors.Default
        Call General.GeneralError("Sales.SaveFormData", Err.GetException)
    End Sub
    Private Sub tsbPrint_Click(sender As Object, e As EventArgs)
        If Not SaveFormData() Then Exit Sub
    End Sub
    ''' <summary>
    ''' Returns the current stock for the item so the history row can record quantities before and
    ''' after the issue. It returns 0 when there is no stock row, and also after logging and
    ''' e-mailing any error, so a failure here does not reach SaveFormData's rollback.
    ''' </summary>
    Private Function GetQtyBefore(ItemCode As String) As Decimal
        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader
        Dim Qty As Decimal

        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & General.DBText(ItemCode)
            rsData = General.CreateReader(strSQL)
            While rsData.Read = True
                Qty = General.DBGetDecimal(rsData("Qty"))
            End While
            rsData.Close()
            rsData = Nothing
            Me.Cursor = Cursors.Default

            Return Qty
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Returns QtyBefore from the item's history rows. The query sets no order, so with several
    ''' rows the value kept is whichever the reader returns last. It returns 0 when there are no
    ''' rows or on error.
    ''' </summary>
    Private Function GetHistoryQtyBefore(ItemCode As String) As Decimal
        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader
        Dim Qty As Decimal

        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT QtyBefore FROM tblItemLocQtyHistory WHERE ItemCode=" & General.DBText(ItemCode)
            rsData = General.CreateReader(strSQL)
            While rsData.Read = True
                Qty = General.DBGetDecimal(rsData("QtyBefore"))
            End While
            rsData.Close()
            rsData = Nothing
            Me.Cursor = Cursors.Default

            Return Qty
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Every grid row is written inside one transaction. Any runtime error, or a Throw from a
    ''' failed stock or receipt update, jumps to LoadError, which reports the error, rolls back and
    ''' returns False. On success it commits, clears the entry controls and reloads the new receipt
    ''' number.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        '' This method save the sale into the database...
        On Error GoTo LoadError

        Dim strsql As String
        Dim i As Integer
        Dim QtyBefore, QtyAfter, QtyHistoryBefore, QtyHistoryAfter, OriginalQty As Decimal
        Dim HistoryID As Object

        Me.Cursor = Cursors.WaitCursor
        General.TransactionBegin()
        ' The grid's own rows decide the work. Rows added with OK have an empty colID and are
        ' inserted. Rows loaded by GetIssues carry their tblIssues ID and are updated.
        For i = 0 To dgvIssues.Rows.Count - 1
            ' New rows carry an empty original quantity, which becomes 0. Rows loaded from the
            ' database carry their stored Qty, which the "Edit" stock adjustment compares with the
            ' new quantity.
            If Not dgvIssues.Rows(i).Cells("colOriginalQty").Value.ToString = String.Empty Then
                OriginalQty = dgvIssues.Rows(i).Cells("colOriginalQty").Value.ToString
            Else
                OriginalQty = 0
            End If
            '' Save the new entries just made into the database..
            If dgvIssues.Rows(i).Cells("colID").Value.ToString = String.Empty Then
                ' Stock is read before this row changes it, so the history row shows the change.
                ' For example, stock 20 and quantity 3 give before 20 and after 17.
                QtyBefore = GetQtyBefore(dgvIssues.Rows(i).Cells("colItemCodeID").Value.ToString)
                QtyAfter = QtyBefore - dgvIssues.Rows(i).Cells("colQuantity").Value.ToString
                ' On insert the issue date comes from the date picker and the receipt number from
                ' the textbox, while the history row below takes its date from the grid row's date
                ' cell.
                strsql = "INSERT INTO tblIssues " &
                "(Qty,Unit,ItemCode,TotalPrice,UnitPrice,Discount,Class,IssueTo,DateIssued,Article,SaleType,ReceiptNo,EnteredBy) VALUES " &
                "(" &
                General.DBNum(dgvIssues.Rows(i).Cells("colQuantity").Value) & "," &
                General.DBText(dgvIssues.Rows(i).Cells("colUnit").Value) & "," &
                General.DBText(dgvIssues.Rows(i).Cells("colItemCodeID").Value) & "," &
                General.DBText(dgvIssues.Rows(i).Cells("colTotalPrice").Value) & "," &
                General.DBText(dgvIssues.Rows(i).Cells("colUnitPrice").Value) & "," &
                General.DBText(dgvIssues.Rows(i).Cells("colDiscount").Value) & "," &
                General.DBNum(dgvIssues.Rows(i).Cells("colClass").Value) & "," &
                General.DBText(dgvIssues.Rows(i).Cells("colIssueTo").Value) & "," &
                 General.DBDate(dtpIssueDate.Value) & "," &
                 General.DBText(dgvIssues.Rows(i).Cells("colItemName").Value) & "," &
                 General.DBText(dgvIssues.Rows(i).Cells("colSaleType").Value) & "," &
                  General.DBNum(txtReceiptNo.Text) & "," &
                General.DBText(General.LoggedInUserName) & ")"
                General.ExecuteSQLReturn(strsql)

                ' The edit branch later finds this history row by matching item, customer,
                ' quantity and date against the tblIssues row, so these values have to agree with
                ' the issue just inserted.
                strsql = "INSERT INTO tblItemLocQtyHistory " &
                "(ItemCode,Customer,Qty,QtyBefore,QtyAfter,ReceivedDate) VALUES " &
                "(" &
                General.DBText(dgvIssues.Rows(i).Cells("colItemCodeID").Value.ToString) & "," &
                General.DBText(dgvIssues.Rows(i).Cells("colIssueTo").Value) & "," &
                General.DBNum(dgvIssues.Rows(i).Cells("colQuantity").Value.ToString) & "," &
                 General.DBNum(QtyBefore) & "," &
                 General.DBNum(QtyAfter) & "," &
                 General.DBDate(dgvIssues.Rows(i).Cells("colDate").Value) & ")"
                General.ExecuteSQL(strsql)

                ' "Add" makes UpdateStock subtract the full quantity of the row.
                If Not UpdateStock(dgvIssues.Rows(i).Cells("colItemCodeID").Value, dgvIssues.Rows(i).Cells("colQuantity").Value, "Add", OriginalQty) Then Throw New Exception("The stock could not be updated.")
                ' This runs once per new row but always passes the same field value, which the
                ' loop does not change. For example, with ReceiptNo 100 and three new rows, the
                ' counter is set to 101 three times.
                If Not UpdateReceiptNo(ReceiptNo) Then Throw New Exception("The receipt number could not be updated.")

            Else
                '' Save the changes made into the database...
                ' The line's own history row is the one written with the values stored for the line,
                ' so it is found before the UPDATE below changes them.
                HistoryID = Receipt.Query("SELECT MAX(h.ID) FROM tblItemLocQtyHistory h INNER JOIN tblIssues i ON h.ItemCode=i.ItemCode AND COALESCE(h.Customer,'')=COALESCE(i.IssueTo,'') AND h.Qty=i.Qty AND h.ReceivedDate=i.DateIssued WHERE i.ID=@p0", dgvIssues.Rows(i).Cells("colID").Value).Rows(0)(0)
                ' The update rewrites every column from the grid row. Here the issue date comes
                ' from the row's date cell, not from the picker.
                strsql = "UPDATE tblIssues SET " &
                "Qty=" & General.DBNum(dgvIssues.Rows(i).Cells("colQuantity").Value) & "," &
                "Unit=" & General.DBText(dgvIssues.Rows(i).Cells("colUnit").Value) & "," &
                "ItemCode=" & General.DBText(dgvIssues.Rows(i).Cells("colItemCodeID").Value) & "," &
                "Article=" & General.DBText(dgvIssues.Rows(i).Cells("colItemName").Value) & "," &
                "TotalPrice=" & General.DBText(dgvIssues.Rows(i).Cells("colTotalPrice").Value) & "," &
                "UnitPrice=" & General.DBText(dgvIssues.Rows(i).Cells("colUnitPrice").Value) & "," &
                "Class=" & General.DBNum(dgvIssues.Rows(i).Cells("colClass").Value) & "," &
                "IssueTo=" & General.DBText(dgvIssues.Rows(i).Cells("colIssueTo").Value) & "," &
                "Discount=" & General.DBText(dgvIssues.Rows(i).Cells("colDiscount").Value) & "," &
                "DateIssued=" & General.DBDate(dgvIssues.Rows(i).Cells("colDate").Value) & "," &
                "SaleType=" & General.DBText(dgvIssues.Rows(i).Cells("colSaleType").Value) & "," &
                "EnteredBy=" & General.DBText(General.LoggedInUserName) &
                " WHERE ID=" & General.DBNum(dgvIssues.Rows(i).Cells("colID").Value.ToString)
                General.ExecuteSQL(strsql)
                ' The history quantities are worked out again from the item's history. The new
                ' "after" value is that "before" value minus the row's new quantity.
                QtyHistoryBefore = GetHistoryQtyBefore(dgvIssues.Rows(i).Cells("colItemCodeID").Value.ToString)
                QtyHistoryAfter = QtyHistoryBefore - dgvIssues.Rows(i).Cells("colQuantity").Value.ToString

                ' HistoryID was found before the tblIssues update, so this UPDATE targets the
                ' history row that matched the line's old values.
                strsql = "UPDATE tblItemLocQtyHistory SET " &
                "Customer=" & General.DBText(dgvIssues.Rows(i).Cells("colIssueTo").Value) & "," &
                "Qty=" & General.DBNum(dgvIssues.Rows(i).Cells("colQuantity").Value.ToString) & "," &
                "QtyBefore=" & General.DBNum(QtyHistoryBefore) & "," &
                "QtyAfter=" & General.DBNum(QtyHistoryAfter) & "," &
                "ReceivedDate=" & General.DBDate(dgvIssues.Rows(i).Cells("colDate").Value)
                strsql += " WHERE ID=@p0"
                Receipt.Query(strsql, HistoryID)

                ' "Edit" makes UpdateStock change stock only by the difference between OriginalQty
                ' and the new quantity.
                If Not UpdateStock(dgvIssues.Rows(i).Cells("colItemCodeID").Value, dgvIssues.Rows(i).Cells("colQuantity").Value, "Edit", OriginalQty) Then Throw New Exception("The stock could not be updated.")
            End If
        Next
        General.TransactionCommit()
        ClearControlContent()
        Call GetReceiptNo()
        MsgBox("Sale Complete", MsgBoxStyle.OkOnly, "ElneTec")
        Me.Cursor = Cursors.Default
        Return True
' Reached only on error, because the success path returns True first.
LoadError:
        Me.Cursor = Cursors.Default
        Call General.GeneralError("frmIssue.SaveFormData", Err.GetException)
        General.TransactionRollback()
        Return False
    End Function
    ''' <summary>
    ''' Resets the entry controls and the row counter. Clearing txtBarcode raises its TextChanged
    ''' handler, and changing cboItemCode's selection to -1 raises SelectedIndexChanged, so both
    ''' lookup chains run again on the cleared values.
    ''' </summary>
    Private Sub ClearControlContent()
        txtBarcode.Text = ""
        txtItemName.Text = ""

        nudQuantity.Text = ""

        cboItemCode.SelectedIndex = -1
        nudQuantity.Text = 1
        intCounter = 1
    End Sub
    ''' <summary>
    ''' Reads the item's current stock, works out the new absolute value and writes it back. "Add"
    ''' subtracts soldQty. Any other value adds OriginalQty minus soldQty. It returns False after
    ''' reporting any error.
    ''' </summary>
    Private Function UpdateStock(pdtCode As String, soldQty As Integer, fromWhere As String, OriginalQty As Decimal) As Boolean

        On Error GoTo LoadError

        Dim strsql As String
        Dim strProd As String
        ' Stock is held as an Integer here, so a fractional Qty is rounded when it is assigned.
        Dim decQuantity As Integer
        Dim rsData As SqlClient.SqlDataReader

        ' Get the quanity in stock for item...

        strProd = "SELECT Qty FROM tblItemLocQty where ItemCode=" & General.DBText(pdtCode)
        rsData = General.CreateReader(strProd)
        While rsData.Read = True
            decQuantity = General.DBGetDecimal(rsData("Qty"))
        End While
        rsData.Close()
        rsData = Nothing

        '' Deduct the quantity sold from stock..
        If fromWhere = "Add" Then
            decQuantity = decQuantity - soldQty
        Else
            '' Adjust the stock by the change in the quantity issued...
            Dim DefQty As Decimal = OriginalQty - soldQty
            If OriginalQty > soldQty Then
                decQuantity = decQuantity + DefQty
            Else
                decQuantity = decQuantity - Math.Abs(DefQty)
            End If
        End If

        Me.Cursor = Cursors.WaitCursor


        strsql = "UPDATE tblItemLocQty SET " & "Qty=" & General.DBNum(decQuantity) &
                  " WHERE ItemCode=" & General.DBText(pdtCode)
        General.ExecuteSQL(strsql)
        Me.Cursor = Cursors.Default

        Return True

LoadError:
        Me.Cursor = Cursors.Default
        Call General.GeneralError("frmIssue.UpdateStock", Err.GetException)
        Return False
    End Function
    ''' <summary>
    ''' Stores oldReceiptNo + 1 as the counter. The UPDATE has no WHERE clause, so every row in the
    ''' receipt table gets the value. The local ReceiptNo hides the field, which keeps its old value
    ''' until GetReceiptNo runs again.
    ''' </summary>
    Private Function UpdateReceiptNo(ByVal oldReceiptNo As Integer) As Boolean

        On Error GoTo LoadError

        Dim strsql As String
        Dim ReceiptNo As Integer

        ReceiptNo = oldReceiptNo + 1

        Me.Cursor = Cursors.WaitCursor
        strsql = "UPDATE receipt SET " & _
                  "receiptno =" & General.DBText(ReceiptNo)
        General.ExecuteSQL(strsql)
        Me.Cursor = Cursors.Default

        Return True

LoadError:
        Me.Cursor = Cursors.Default
        Call General.GeneralError("FrmIssue.UpdateReceiptNo", Err.GetException)
        Return False


    End Function
    ''' <summary>
    ''' Draws a bold 13-point heading, then the receipt lines for the ReceiptNo field in 7-point
    ''' Arial below it. HasMorePages is never set, so the document is always one page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage_1(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim ReceiptText As String = GetItemsToPrintReceipt(ReceiptNo)
        PrintDocument1.DocumentName = "Receipt"
        Dim printFont As Font
        Dim stringToPrint As String = String.Empty
        Dim sf As New StringFormat
        Dim rectPrintingArea As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, CSng(e.MarginBounds.Height))

        printFont = New Font("Arial", 13, FontStyle.Bold)

        ' GDI+ tab stops are offsets from the previous stop. Two entries of 10% width therefore
        ' give stops at 10% and 20%, for example 60 and 120 when the margin area is 600 wide.
        Dim TabStops() As Single = {e.MarginBounds.Width * 0.1, e.MarginBounds.Width * 0.1}
        sf.SetTabStops(0, TabStops)

        e.Graphics.DrawString("Student Information", printFont, Brushes.Black, rectPrintingArea, sf)


        ' The body starts two heading-line heights below the top margin, and its height shrinks by
        ' 1.5 heading heights so it stays inside the margin area.
        Dim rectPrintingArea2 As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top + (printFont.GetHeight(e.Graphics) * 2), e.MarginBounds.Width, CSng(e.MarginBounds.Height - printFont.GetHeight(e.Graphics) * 1.5))
        Dim TabStops2() As Single = {10.0F, 10.0F, 10.0F, 10.0F}
        sf.SetTabStops(0, TabStops2)

        printFont = New Font("Arial", 7, FontStyle.Regular)
        e.Graphics.DrawString(ReceiptText, printFont, Brushes.Black, rectPrintingArea2, sf)


    End Sub
    ''' <summary>
    ''' Print raises PrintPage, which builds and draws the receipt.
    ''' </summary>
    Private Sub PrintReceipt()
        PrintDocument1.Print()
    End Sub
    ''' <summary>
    ''' Builds a tab-separated receipt body from the sales table: a header line, then for each sale
    ''' its quantity, item code, unit price and total, with a blank line after each.
    ''' </summary>
    Private Function GetItemsToPrintReceipt(receiptnumber As Integer) As String
        On Error GoTo LoadError

        Dim sSql As String
        Dim rsData As SqlClient.SqlDataReader
        Dim Text As String = "Qty" & vbTab & "Description" & vbTab & "" & "Unit" & vbTab & "Total" & vbNewLine & vbNewLine
        sSql = "SELECT itemcode,quantity,itemname,unitprice,totalcost FROM sales where receiptno=" & General.DBText(receiptnumber)
        rsData = General.CreateReader(sSql)
        While rsData.Read = True
            ' FormatNumber with two decimals and a leading digit prints a total of 0.5 as "0.50".
            Text += CInt(rsData("quantity").ToString) & vbTab & rsData("itemcode").ToString & vbTab & CDec(rsData("unitprice")) & vbTab & FormatNumber(CDec(rsData("totalcost")), 2, TriState.True, TriState.UseDefault, TriState.UseDefault) & vbNewLine & vbNewLine
        End While
        rsData.Close()
        rsData = Nothing
LoadError:
        Call General.GeneralError("Sales.GetItemsToPrintReceip", Err.GetException)
        On Error Resume Next
        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If
        Return Text
    End Function
    ''' <summary>
    ''' Loads the clicked row back into the entry controls and switches to edit mode: the Edit
    ''' button is shown and OK is hidden. Rows whose item code cell is empty are ignored.
    ''' </summary>
    Private Sub dgvIssues_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvIssues.CellClick
        ''handles editing
        If dgvIssues.RowCount <> 0 Then
            If dgvIssues.CurrentRow.Cells("colItemCodeID").Value.ToString <> String.Empty Then
                currentRowID = dgvIssues.CurrentRow.Index
                btnEditSale.Visible = True
                btnDelete.Enabled = True
                btnOK.Visible = False
                btnSave.Enabled = False
                Dim ItemID As String = dgvIssues.CurrentRow.Cells("colItemCodeID").Value.ToString

                txtItemName.Text = dgvIssues.CurrentRow.Cells("colItemName").Value.ToString
                If dgvIssues.CurrentRow.Cells("colClass").Value IsNot Nothing Then
                    cboClass.SelectedIndex = cboClass.Items.IndexOf(CInt(dgvIssues.CurrentRow.Cells("colClass").Value.ToString))
                End If
                If dgvIssues.CurrentRow.Cells("colClass").Value IsNot Nothing Then
                    cboCustomerName.Text = dgvIssues.CurrentRow.Cells("colIssueTo").Value.ToString
                End If
                nudQuantity.Text = dgvIssues.CurrentRow.Cells("colQuantity").Value.ToString
                lblOriginalQuantity.Text = dgvIssues.CurrentRow.Cells("colOriginalQty").Value.ToString
                dtpIssueDate.Value = dgvIssues.CurrentRow.Cells("colDate").Value.ToString
                txtReceiptNo.Text = dgvIssues.CurrentRow.Cells("colReceipNo").Value.ToString
                lblOrigalReceiptNo.Text = dgvIssues.CurrentRow.Cells("colReceipNo").Value.ToString
                lblID.Text = dgvIssues.CurrentRow.Cells("colID").Value.ToString
                btnSave.Enabled = True


                cboUoM.SelectedIndex = cboUoM.FindStringExact(dgvIssues.CurrentRow.Cells("colUnit").Value.ToString)
                ' FindString matches by prefix and returns the first entry that starts with the
                ' code. For example, code "A1" selects "A12 :: ..." if that entry comes before "A1
                ' :: ...".
                cboItemCode.SelectedIndex = cboItemCode.FindString(ItemID)
                ' Only rows not yet saved, which have no ID, can be removed with the Delete
                ' button. Saved rows must go through DeleteIssue.
                If dgvIssues.CurrentRow.Cells("colID").Value.ToString <> String.Empty Then
                    btnDelete.Enabled = False
                Else
                    btnDelete.Enabled = True
                End If
                If dgvIssues.CurrentRow.Cells("colDiscount").Value IsNot Nothing Then
                    txtDiscount.Text = dgvIssues.CurrentRow.Cells("colDiscount").Value.ToString
                End If
                ' A click in column index 13 asks for confirmation and then removes the issue from
                ' the database using the row's ID, item code and quantity.
                If dgvIssues.Columns(e.ColumnIndex).Index = 13 Then
                    If MsgBox("Do you want to delete the selected item.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Call DeleteIssue(CShort(dgvIssues.CurrentRow.Cells("colID").Value.ToString), dgvIssues.CurrentRow.Cells("colItemCodeID").Value.ToString, CDec(dgvIssues.CurrentRow.Cells("colQuantity").Value.ToString))
                    End If
                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' Inside one transaction, puts the issued quantity back into stock and then deletes the
    ''' tblIssues row. For example, stock 17 plus 3 issued gives 20. Only tblItemLocQty and
    ''' tblIssues change, and any error rolls back silently.
    ''' </summary>
    Private Sub DeleteIssue(ID As Short, ItemCode As String, QtyIssued As Decimal)
        '' This method remove the current selected item from the list and update stock...
        Dim rsData As SqlClient.SqlDataReader
        Dim stsql As String
        Dim oldQuantity As Integer
        Dim newQuantity As Integer
        Dim strSql As String

        Try
            General.TransactionBegin()

            ' Get the current quantity in stock for item...
            stsql = "SELECT Qty FROM tblItemLocQty where ItemCode=" & General.DBText(ItemCode)
            rsData = General.CreateReader(stsql)
            While rsData.Read = True
                oldQuantity = General.DBGetDecimal(rsData("Qty"))
            End While
            rsData.Close()
            rsData = Nothing

            newQuantity = oldQuantity + QtyIssued
            ' Update the stock...
            strSql = "UPDATE tblItemLocQty SET Qty=" & General.DBNum(newQuantity) & " WHERE ItemCode=" & General.DBText(ItemCode)
            General.ExecuteSQL(strSql)

            ' Delete the item from the table...
            General.ExecuteSQL("DELETE FROM tblIssues WHERE id=" & General.DBNum(ID))
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Exit Sub
        Catch ex As Exception
            General.TransactionRollback()
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Replaces the row saved by dgvIssues_CellClick. The new row keeps lblID and
    ''' lblOriginalQuantity, so SaveFormData updates the stored issue instead of inserting a new
    ''' one. The replacement is added at the end of the grid.
    ''' </summary>
    Private Sub btnEditSale_Click(sender As Object, e As EventArgs) Handles btnEditSale.Click
        If Not ValidateFormData() Then
            Exit Sub
        Else
            If Not ValidateQuantity() Then
                Exit Sub
            End If
            dgvIssues.Rows.RemoveAt(currentRowID)
            Call InsertIntoDataGridView("editsale")
            Call ClearSomeControls()
            btnSave.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Builds one grid row from the entry controls. The cell positions 0 to 14 must match the
    ''' designer column order that SaveFormData and CellClick read by name, and GetIssues fills the
    ''' same positions.
    ''' </summary>
    Private Sub InsertIntoDataGridView(OkType As String)
        'This method inserts items into the datagridview...
        Dim ProductCode As String
        Dim Discount As Decimal
        'Remove id 
        Dim Arr() As String = cboItemCode.Text.Split(":")
        ProductCode = Trim(Arr(0))

        Dim dr As New DataGridViewRow
        dr.CreateCells(dgvIssues)
        With dr
            If txtDiscount.Text <> "" Then
                ' The discount is typed as a percentage, so 10 becomes 0.1.
                Discount = CDec(txtDiscount.Text) / 100
            Else
                Discount = 0
            End If
            .Cells(0).Value = cboUoM.Text
            .Cells(1).Value = nudQuantity.Value
            .Cells(2).Value = ProductCode
            .Cells(3).Value = txtItemName.Text
            .Cells(4).Value = txtUnitPrice.Text
            ' The line total is quantity times unit price, less the discount. For example, 3 at 20
            ' with a 10 discount gives 60 × 0.9 = 54.
            .Cells(5).Value = (nudQuantity.Value * CDec(txtUnitPrice.Text)) * (1 - Discount)

            ' The raw percentage text is stored here, not the fraction used for the total.
            .Cells(6).Value = txtDiscount.Text
            .Cells(7).Value = DBCombo(cboUoM)
            .Cells(8).Value = DBCombo(cboClass)
            .Cells(9).Value = cboCustomerName.Text
            .Cells(10).Value = dtpIssueDate.Value
            .Cells(11).Value = txtReceiptNo.Text
            ' Empty for new entries. It is set only when a saved row was loaded through CellClick,
            ' and that choice drives insert or update in SaveFormData.
            .Cells(12).Value = lblID.Text
            .Cells(13).Value = lblOriginalQuantity.Text
            .Cells(14).Value = cboSaleType.Text

        End With
        intCounter += 1
        dgvIssues.Rows.Add(dr)
    End Sub
    ''' <summary>
    ''' Lists the receipt number and article of each tblIssues row whose ReceiptNo matches the typed
    ''' text through LIKE, newest ID first. Selecting an entry loads that receipt into the grid
    ''' through Populateform.
    ''' </summary>
    Private Sub GetItems(Requisition As String)
        lsbItems.Items.Clear()
        lsbItems.BeginUpdate()
        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader
        Dim Article, ReceiptNo As String


        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT Article,ReceiptNo FROM tblIssues WHERE ReceiptNo like " & General.DBText(Requisition) & " ORDER BY ID DESC"
            rsData = General.CreateReader(strSQL)
            While rsData.Read = True
                ReceiptNo = General.DBGetText(rsData("ReceiptNo"))
                Article = General.DBGetText(rsData("Article"))
                With lsbItems.Items.Add(ReceiptNo)
                    .SubItems.Add(Article)
                End With
            End While
            rsData.Close()
            rsData = Nothing

            lsbItems.EndUpdate()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
        End Try
    End Sub
    ''' <summary>
    ''' Loads every issue line of one receipt into the grid, newest first, at the same cell
    ''' positions InsertIntoDataGridView uses. Unit text fills both cell 0 and cell 7.
    ''' </summary>
    Private Sub GetIssues(Requisition As String)
        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader

        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT * FROM tblIssues WHERE ReceiptNo=" & General.DBText(Requisition) & " ORDER BY ID DESC"
            rsData = General.CreateReader(strSQL)
            While rsData.Read = True
                Dim dr As New DataGridViewRow
                dr.CreateCells(dgvIssues)
                With dr
                    .Cells(0).Value = General.DBGetText(rsData("Unit"))
                    .Cells(1).Value = General.DBGetInteger(rsData("Qty"))
                    .Cells(2).Value = General.DBGetText(rsData("ItemCode"))
                    .Cells(3).Value = General.DBGetText(rsData("Article"))
                    .Cells(4).Value = General.DBGetDecimal(rsData("UnitPrice"))
                    .Cells(5).Value = General.DBGetDecimal(rsData("TotalPrice"))
                    .Cells(6).Value = General.DBGetDecimal(rsData("Discount"))
                    .Cells(7).Value = General.DBGetText(rsData("Unit"))
                    .Cells(8).Value = General.DBGetInteger(rsData("Class"))
                    .Cells(9).Value = General.DBGetText(rsData("IssueTo"))
                    .Cells(10).Value = General.DBGetText(rsData("DateIssued"))
                    .Cells(11).Value = General.DBGetText(rsData("ReceiptNo"))
                    ' The stored ID marks the row as saved, so SaveFormData updates it instead of
                    ' inserting it.
                    .Cells(12).Value = General.DBGetInteger(rsData("ID"))
                    ' The stored Qty becomes the original quantity. For example, if a line loaded
                    ' with 5 is edited to 3, UpdateStock returns 2 to stock.
                    .Cells(13).Value = General.DBGetInteger(rsData("Qty"))
                    .Cells(14).Value = General.DBGetText(rsData("saleType"))
                End With
                intCounter += 1
                dgvIssues.Rows.Add(dr)
            End While
            rsData.Close()
            rsData = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new receipt: clears the entry controls and the grid, rereads the receipt counter,
    ''' and clears the class and customer.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Call ClearSomeControls()
        Call ClearDataGridViewContent()
        GetReceiptNo()
        cboClass.SelectedIndex = -1
        cboCustomerName.Text = ""
    End Sub
    ''' <summary>
    ''' Clears only the per-item fields and returns to add mode. Barcode, class, customer, date and
    ''' receipt number stay as they are. Clearing lblID and lblOriginalQuantity makes the next OK
    ''' add a new row.
    ''' </summary>
    Private Sub ClearSomeControls()
        txtItemName.Text = ""

        nudQuantity.Text = ""


        cboItemCode.SelectedIndex = -1
        nudQuantity.Text = 1
        btnEditSale.Visible = False
        btnOK.Visible = True
        lblID.Text = ""
        lblOriginalQuantity.Text = ""
        lblItemCodeText.Text = ""
        txtUnitPrice.Text = ""
    End Sub
    ''' <summary>
    ''' Removes the current row from the grid only, without touching the database. An item has to be
    ''' selected as well as a grid row.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If cboItemCode.SelectedIndex = -1 OrElse dgvIssues.CurrentRow Is Nothing Then
            MsgBox("Please select Item you want to delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            cboItemCode.Focus()
            cboItemCode.BackColor = Color.Yellow
        Else
            ' MsgBoxStyle.OkOnly is 0, so the buttons come from YesNo and Exclamation adds the
            ' warning icon.
            If MsgBox("Do you really want to delete " & dgvIssues.CurrentRow.Cells("colItemName").Value.ToString & " from Issue List", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation + vbYesNo, "ElneTec") = MsgBoxResult.Yes Then
                dgvIssues.Rows.RemoveAt(dgvIssues.CurrentRow.Index)
                Call ClearSomeControls()
            End If
        End If
    End Sub
    Private Sub btnItemBrowse_Click(sender As Object, e As EventArgs) Handles btnItemBrowse.Click
        Call GetProductsCategory()
        Call reloadData()
    End Sub
    Private Sub reloadData()
    End Sub
    Private Sub tsbNextSale_Click(sender As Object, e As EventArgs)
        Call PrintDocument()
    End Sub
    ''' <summary>
    ''' Sets the font and an empty text on a PCPrint object and prints it. It returns False if any
    ''' exception occurs.
    ''' </summary>
    Public Function PrintDocument() As Boolean
        Dim pcp As New PCPrint
        Try
            pcp.PrinterFont = New Font("Verdana", 8)
            pcp.TextToPrint = ""

            pcp.Print()

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function
    Private Sub tsbCancelSale_Click(sender As Object, e As EventArgs)
        Call ClearDataGridViewContent()
        Call ClearControlContent()
    End Sub
    Private Sub GetProductsCategory()
        On Error GoTo LoadError

        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader

        strSQL = "SELECT ID,categoryname FROM tblItemCategory where isshow='Yes' ORDER BY categoryname asc"
        rsData = General.CreateReader(strSQL)
        While rsData.Read = True
        End While
        rsData.Close()
        rsData = Nothing
LoadError:
        Call General.GeneralError("ProductSetup.GetProducts", Err.GetException)
        On Error Resume Next
        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If
    End Sub
    Private Sub tsbHelp_Click(sender As Object, e As EventArgs)
        Call General.OnlineHelp(Me, "selling_a_product.htm")

    End Sub
    Private Sub ClearDataGridViewContent()
        Try
            ' This method clears the rows from the datagridview...
            dgvIssues.Rows.Clear()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
        End Try

    End Sub
    ''' <summary>
    ''' Saves only when the grid has rows. After a successful save it shows the report viewer with
    ''' its Tag set and then empties the grid. A failed save leaves the grid as it was, so the user
    ''' can retry.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        '' This method save the transaction...
        If dgvIssues.RowCount > 0 Then
            If Not SaveFormData() Then
                Exit Sub
            End If
            ReportBuiltinViewer.Tag = "PrintStoreIssue"
            ReportBuiltinViewer.Show()
            Call ClearDataGridViewContent()
        Else
            MsgBox("Select Items to sell", MsgBoxStyle.Information, "ElneTec")
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter runs the same receipt search as the search button.
    ''' </summary>
    Private Sub txtReqNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReqNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetItems(txtReqNo.Text)
        End If
    End Sub
    Private Sub btnSearchID_Click(sender As Object, e As EventArgs) Handles btnSearchID.Click
        Call GetItems(txtReqNo.Text)
    End Sub
    Private Sub txtReqNo_TextChanged(sender As Object, e As EventArgs) Handles txtReqNo.TextChanged
    End Sub
    Private Sub lsbItems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbItems.SelectedIndexChanged
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        Populateform()
    End Sub
    ''' <summary>
    ''' Each selected receipt clears the grid before loading, so with several items selected only
    ''' the last one read stays in the grid. Refresh uses this too, so it discards any unsaved grid
    ''' changes.
    ''' </summary>
    Private Sub Populateform()
        Try
            Dim lsbSelection As ListViewItem
            Dim lsbImages As ListView.SelectedListViewItemCollection
            lsbImages = lsbItems.SelectedItems
            If lsbImages.Count > 0 Then
                For Each lsbSelection In lsbImages
                    ClearDataGridViewContent()
                    GetIssues(lsbSelection.Text)
                Next
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
        End Try
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Call Populateform()
    End Sub
    ''' <summary>
    ''' Leaving the item combo looks the item up again by barcode and then sets its standard unit.
    ''' </summary>
    Private Sub cboItemCode_LostFocus(sender As Object, e As EventArgs) Handles cboItemCode.LostFocus
        txtItemName.Text = ""
        Call GetItemName()
        Call GetItemUoM()
    End Sub
    ''' <summary>
    ''' Runs on every change of the barcode text, including the reset in ClearControlContent. The
    ''' order matters: GetItemName fills txtItemCode before GetQuantity reads it.
    ''' </summary>
    Private Sub txtBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtBarcode.TextChanged
        txtItemName.Text = ""
        Call GetItemName()
        Call GetItemUoM()
        Call GetQuantity()
        nudQuantity.Focus()
    End Sub
    Private Sub nudQuantity_ValueChanged(sender As Object, e As EventArgs) Handles nudQuantity.ValueChanged
    End Sub
    Private Sub cboItemCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboItemCode.SelectedIndexChanged
        txtItemName.Text = ""

        Call GetItemName()
        Call GetItemUoM()
        Call GetQuantity()
    End Sub
    ''' <summary>
    ''' Sets lblItemCodeText from the code part of the combo text, but fetches the name, selling
    ''' price and item code by the barcode in txtBarcode. The last matching row wins, and with no
    ''' match the fields keep their earlier values.
    ''' </summary>
    Private Sub GetItemName()
        Dim rsData As SqlClient.SqlDataReader
        Dim strSQL, ItemCode As String
        Try

            Dim Arr() As String = cboItemCode.Text.Split(":")
            ItemCode = Trim(Arr(0))
            lblItemCodeText.Text = ItemCode
            strSQL = "SELECT ItemName,sellingprice,itemcode FROM tblItems WHERE barcodeval=" & DBText(txtBarcode.Text)
            rsData = CreateReader(strSQL)
            While rsData.Read = True
                txtItemName.Text = DBGetText(rsData("ItemName"))
                txtUnitPrice.Text = DBGetDecimal(rsData("sellingprice"))
                txtItemCode.Text = DBGetDecimal(rsData("itemcode"))
            End While

            rsData.Close()
            rsData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Selects the item's standard unit in cboUoM. If no combo entry equals the value, the
    ''' selection is cleared.
    ''' </summary>
    Private Sub GetItemUoM()
        Dim rsData As SqlClient.SqlDataReader
        Dim strSQL As String
        Try
            strSQL = "SELECT StandardUoM FROM tblItemUoM WHERE ItemCode=" & General.DBText(cboItemCode.Text)
            rsData = General.CreateReader(strSQL)
            While rsData.Read = True
                cboUoM.SelectedIndex = cboUoM.Items.IndexOf(General.DBGetInteger(rsData("StandardUoM")))
            End While
            rsData.Close()
            rsData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboUoM with unit name/ID pairs. frmIssue_Load relies on at least one row being loaded
    ''' before it selects index 0.
    ''' </summary>
    Private Sub GetUnits()
        Dim rsData As SqlClient.SqlDataReader
        Dim strSQL As String
        Try
            strSQL = "SELECT ID,Units FROM tblUnits"
            rsData = General.CreateReader(strSQL)
            While rsData.Read = True
                cboUoM.Items.Add(New ListItemData(CStr(rsData("Units")), CInt(rsData("ID"))))
            End While
            rsData.Close()
            rsData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
        End Try
    End Sub
    ''' <summary>
    ''' Changing the class refreshes both the item codes and the customer names for that class.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged
        Call GetItemCode()
        Call GetStudentInClass(General.DBCombo(cboClass))
    End Sub
    ''' <summary>
    ''' Fills the customer combo with "First Last" names for the class, in descending order of first
    ''' name. No IDs are kept, so the issue records the name text as IssueTo.
    ''' </summary>
    Private Sub GetStudentInClass(classname As String)
        cboCustomerName.Items.Clear()
        cboCustomerName.BeginUpdate()

        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT student_id,firstname,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY FirstName Desc"
            rsData = CreateReader(strSQL)
            While rsData.Read = True
                cboCustomerName.Items.Add(CStr(rsData("FirstName").ToString & " " & rsData("LastName").ToString))
            End While

            rsData.Close()
            rsData = Nothing
            cboCustomerName.EndUpdate()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
        End Try
    End Sub
End Class
