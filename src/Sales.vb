' Runs a point-of-sale form. The user picks an item by code or from a category picker and chooses
' a customer. Each accepted line is priced as quantity × unit price, minus a discount percentage,
' plus a tax percentage, and is appended to dgvProductSales; its rows are then summed into the
' total boxes. Credit sales are checked against the customer's available credit, and every line is
' checked against stock in tblItemLocQty. Printing runs in a fixed order: GetReceiptNo, then
' ReadReceiptDataIntoTextFile, then PrintDocument, and only then SaveFormData, which writes the
' sales rows, lowers stock and advances the receipt number. Option Compare Text makes every string
' comparison in the class case-insensitive, so "credit" matches "Credit".
Option Compare Text
#Region " assignments "
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.IO
#End Region

Public Class Sales

    Private printFont As Font
    Private streamToPrint As StreamReader
    ''' <summary>
    ''' Line number written into cell 1 of each new sale row; it starts at 1 and ClearControlContent
    ''' resets it. GetData also advances it once per picker row it loads.
    ''' </summary>
    Private intCounter As Integer = 1
    ''' <summary>
    ''' Running sums of line totals and line discounts, added to by InsertIntoDataGridView and
    ''' zeroed by ClearControlContent. The total boxes are recomputed from the grid and do not read
    ''' these sums.
    ''' </summary>
    Private decTotalSale As Decimal, decDiscount As Decimal
    Private constVAT As Decimal
    Private constNHIL As Decimal
    ''' <summary>
    ''' Tax percentage applied to each line's cost in both InsertIntoDataGridView and
    ''' IsCreditSufficient. For example, with 5 here, a line costing 30 carries 1.50 tax.
    ''' </summary>
    Private TotalTaxPercentage As Decimal
    ''' <summary>
    ''' Shared scratch value for quantity × unit price of the line being entered. IsCreditSufficient
    ''' and InsertIntoDataGridView each overwrite it.
    ''' </summary>
    Private TotalCost As Decimal
    ''' <summary>
    ''' Receipt number loaded by GetReceiptNo. It is then used for the printed receipt text, the
    ''' PrintPage query and every sales row SaveFormData inserts, before UpdateReceiptNo stores it
    ''' plus one.
    ''' </summary>
    Private ReceiptNo As Integer
    Private NameCompany As String
    Private CompanyLocation As String
    Private Address As String
    Private Tel As String
    Private Fax As String
    ''' <summary>
    ''' Index in dgvProductSales of the line last clicked. btnEditSale_Click and btnDelete_Click
    ''' remove the row at this index.
    ''' </summary>
    Private currentRowID As Integer
    Private el As New ErrorLogger

#Region "  Form Behaviour  "

    ''' <summary>
    ''' F1 opens the help page. F12 opens the item picker panel exactly as btnItemBrowse_Click does.
    ''' </summary>
    Private Sub Sales_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            General.OnlineHelp(Me, "selling_a_product.htm")
            Exit Sub
        End If

        If e.KeyCode = Keys.F12 Then
            ' An unassigned Short holds 0, so GetData takes its unfiltered branch and lists items
            ' from every category.
            Dim n As Short
            cboProductCat.Items.Clear()
            cboProductCat.Visible = True
            btnClose.Visible = True
            BorderLabel.Visible = True
            lblProductCategory.Visible = True
            pdtpriceDataGridView.Visible = True
            GroupBox3.Visible = True
            GetProductsCategory()
            GetData(n)
            reloadData()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The sale type defaults to the first entry before the product and customer lists are filled
    ''' by LoadForm and the class list by GetClass.
    ''' </summary>
    Private Sub Sales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' set the forms icon
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        Me.cboProductCat.Items.Clear()
        Me.cboSaleType.SelectedIndex = 0
        LoadForm()
        GetClass()
    End Sub

#End Region

#Region "   Form Procedures"

    ''' <summary>
    ''' Fills two autocomplete sources: product codes from tblItemsIssued for txtProductCode, and
    ''' customer entries for cboCustomerName. The customer entries are added both as list items and
    ''' as autocomplete text, sorted by first name. BeginUpdate/EndUpdate hold off repainting while
    ''' the list is filled.
    ''' </summary>
    Private Sub LoadForm()

        On Error GoTo LoadForm_Error

        Dim strSql As String
        Dim rdo As SqlClient.SqlDataReader
        strSql = "SELECT Itemcode FROM tblItemsIssued"
        rdo = General.CreateReader(strSql)
        Do While rdo.Read
            Me.txtProductCode.AutoCompleteCustomSource.Add(rdo!Itemcode.ToString())
        Loop
        rdo.Close()
        rdo = Nothing

        Me.cboCustomerName.BeginUpdate()

        strSql = "SELECT Student_ID,FirstName,MiddleNames,LastName from Student ORDER BY FirstName"
        rdo = General.CreateReader(strSql)

        While rdo.Read()
            ' Each entry has the form "First  Last - ID", with two spaces after the first name.
            ' Later code splits on " - " to recover the ID, e.g. "First  Last - 42" yields "42".
            Me.cboCustomerName.Items.Add(General.DBGetText(rdo!FirstName) + "  " + General.DBGetText(rdo!LastName) + " - " + General.DBGetText(rdo!Student_ID))
            Me.cboCustomerName.AutoCompleteCustomSource.Add(General.DBGetText(rdo!FirstName) + "  " + General.DBGetText(rdo!LastName) + " - " + General.DBGetText(rdo!Student_ID))
        End While
        rdo.Close()
        rdo = Nothing

        Me.cboCustomerName.EndUpdate()

LoadForm_Error:
        General.GeneralError("Sales.LoadForm", Err.GetException())
        ' FINALLY BLOCK
        On Error Resume Next
        ' CLOSE READER IF IT IS OPEN
        If Not (rdo Is Nothing) Then
            rdo.Close()
            rdo = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Replaces the customer list with the students of one class. These entries are "First Last"
    ''' with a single space and no " - ID" suffix. InsertIntoDataGridView and IsCreditSufficient
    ''' then use the whole text as the customer key. The autocomplete source filled by LoadForm is
    ''' left unchanged.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        Me.cboCustomerName.Items.Clear()

        Me.cboCustomerName.BeginUpdate()
        Dim sqlstr As String
        Dim rdr As SqlClient.SqlDataReader


        Try
            ' The class value goes through DBNum into a numeric filter. Rows are sorted by first
            ' name in descending order.
            sqlstr = "SELECT student_id,firstname,lastname FROM student WHERE class=" & _
                         General.DBNum(classname) & " ORDER BY FirstName Desc"

            rdr = General.CreateReader(sqlstr)

            While rdr.Read()
                Me.cboCustomerName.Items.Add(rdr("FirstName").ToString() + " " + rdr("LastName").ToString())
            End While
            rdr.Close()
            rdr = Nothing
            Me.cboCustomerName.EndUpdate()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            If Not (rdr Is Nothing) Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Get all available class
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetClass()

        Me.cboClass.BeginUpdate()

        Dim strSql As String

        ' Only classes flagged ISSHOW='Yes' are listed, minus the two class IDs excluded in the
        ' filter, sorted by name.
        strSql = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
        Dim rdo As SqlClient.SqlDataReader

        rdo = General.CreateReader(strSql)
        While rdo.Read()
            ' Each item shows the class name and carries the class ID.
            ' cboClass_SelectedIndexChanged reads it back through General.DBCombo.
            Me.cboClass.Items.Add(New ListItemData(rdo!classname, rdo!classID))
        End While
        rdo.Close()
        rdo = Nothing

        Me.cboClass.EndUpdate()
    End Sub

    ''' <summary>
    ''' Returns True when at least one tblItemLocQty row for the code holds the requested quantity
    ''' or more. A single row must cover the whole amount. For example, rows of 3 and 4 with a
    ''' request of 5 fail, although 7 are held in total. UpdateStock uses the same Qty &gt;=
    ''' condition, so a line that passes here matches a row there.
    ''' </summary>
    Private Function ValidateQuantity() As Boolean
        Dim strSql As String
        strSql = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & _
                  General.DBText(Me.txtProductCode.Text) & " AND Qty >= " & _
                  General.DBNum(Me.nudQuantity.Value)
        Dim rdo As SqlClient.SqlDataReader
        Dim blOutcome As Boolean

        rdo = General.CreateReader(strSql)

        blOutcome = rdo.HasRows

        rdo.Close()
        rdo = Nothing
        If blOutcome = False Then
            MsgBox("Quantity to be sold is not avaliable, Please enter a less quantity or restock", MsgBoxStyle.Critical, "ElneTec")
            Return blOutcome
        End If
        Return blOutcome
    End Function

    ''' <summary>
    ''' Checks that a product code was typed and that the lookup found an item name. In both failure
    ''' cases the product code box gets focus and is highlighted yellow.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If Trim(Me.txtProductCode.Text) = "" Then
            MsgBox("Please supply Product Category", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtProductCode.Focus()
            Me.txtProductCode.BackColor = Color.Yellow
            Return False
        End If
        ' An empty item name means GetProductDetails found no tblItemsIssued row for the code. The
        ' code box is therefore the one flagged.
        If Trim(Me.txtItemName.Text) = "" Then
            MsgBox("Please enter valid product", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtProductCode.Focus()
            Me.txtProductCode.BackColor = Color.Yellow
            Return False
        End If
        Return True
    End Function

#End Region

#Region " Textboxes Behaviour"

    ''' <summary>
    ''' Leaving the code box resets name, price and quantity, then reloads the item. Focus moves on
    ''' to the customer box only when a code was entered.
    ''' </summary>
    Private Sub txtProductCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProductCode.LostFocus

        If Me.txtProductCode.Text = "" Then
            txtItemName.Text = ""
        End If
        If Me.txtProductCode.Text <> "" Then
            Me.cboCustomerName.Focus()
        End If

        Me.txtItemName.Text = ""
        Me.txtUnitPrice.Text = ""
        Me.nudQuantity.Text = 1

        ' With an unknown or empty code the lookup finds no row. The name stays empty and
        ' EnableOkButton leaves the buttons as they are.
        GetProductDetails(Me.txtProductCode.Text)
        EnableOkButton()
    End Sub

    ''' <summary>
    ''' Same refresh as LostFocus, but only for non-empty text. A code set from the picker grid or
    ''' from a clicked sale line is therefore looked up immediately.
    ''' </summary>
    Private Sub txtProductCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProductCode.TextChanged

        If Me.txtProductCode.Text <> "" Then

            Me.txtItemName.Text = ""
            Me.txtUnitPrice.Text = ""
            Me.nudQuantity.Text = 1
            GetProductDetails(Me.txtProductCode.Text)
            EnableOkButton()
        End If
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Copies name, price and category ID of the item with the given code into the entry boxes. If
    ''' several rows match, the last one read wins. If none match, the boxes keep whatever the
    ''' caller set, which the callers clear first.
    ''' </summary>
    Private Sub GetProductDetails(ByVal ProductCode)

        On Error GoTo GetProductDetails_Error

        Dim strSql As String
        Dim rdo As SqlClient.SqlDataReader

        strSql = "SELECT * FROM tblItemsIssued where ItemCode=" & _
                    General.DBText(ProductCode)

        rdo = General.CreateReader(strSql)

        While rdo.Read()
            Me.txtItemName.Text = General.DBGetText(rdo!ItemName)
            Me.txtUnitPrice.Text = General.DBGetText(rdo!Price)
            Me.txtProductCategory.Text = General.DBGetInteger(rdo!CategoryID)
        End While
        rdo.Close()
        rdo = Nothing

GetProductDetails_Error:
        General.GeneralError("ProductCategory.GetProductDetails", Err.GetException())
        ' FINALLY BLOCK
        On Error Resume Next
        ' CLOSE READER IF IT IS OPEN
        If Not (rdo Is Nothing) Then
            rdo.Close()
            rdo = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Only ever enables the OK and Refresh buttons. Nothing in this class disables them again once
    ''' an item has been found.
    ''' </summary>
    Private Sub EnableOkButton()
        If Me.txtItemName.Text <> "" Then
            Me.btnOK.Enabled = True
            Me.btnRefresh.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Works out the customer's credit left after this sale and returns False when it would drop
    ''' below zero. The amount is the current Amount Due box plus this line's cost and tax, less its
    ''' discount.
    ''' </summary>
    Private Function IsCreditSufficient() As Boolean
        Dim CreditAvailable As Decimal
        On Error GoTo GetProductDetails_Error

        Dim strSql As String
        Dim rdo As SqlClient.SqlDataReader

        ' The text after the last " - " is used as the customerID key for the credit lookup.
        Dim splString As String() = Split(Me.cboCustomerName.Text, " - ")
        Dim customerName As String = splString(splString.Length - 1)

        strSql = "SELECT creditavailable FROM customerCreditLimit where customerID=" & _
                                   General.DBText(customerName)

        rdo = General.CreateReader(strSql)

        ' Without a customerCreditLimit row, CreditAvailable stays 0, so any positive amount due
        ' makes the result False.
        While rdo.Read()
            CreditAvailable = rdo!creditavailable.ToString()
        End While
        rdo.Close()
        rdo = Nothing
        Dim TotalAmountDue As String

        ' Example: price 10, quantity 3 gives cost 30. A 10% discount takes off 3, and 5% tax adds
        ' 1.50. With 20.00 already due, the total is 48.50. Credit of 50 leaves 1.50, so the check
        ' passes.
        TotalCost = CDec(txtUnitPrice.Text) * CDec(nudQuantity.Text)
        Dim decDiscountAmount As Decimal = TotalCost * CDec(nudDiscount.Text) / 100
        Dim decTaxAmount As Decimal = TotalCost * TotalTaxPercentage / 100
        ' TotalAmountDue is a String, so the addition below converts the box text to a number and
        ' stores the sum back as text. An empty box is replaced by "0" so that conversion has a
        ' value.
        TotalAmountDue = txtAmountDue.Text
        If TotalAmountDue = "" Then TotalAmountDue = "0"
        'TotalCost - discountamount + VAT+ NHIL
        TotalAmountDue = TotalAmountDue + TotalCost + decTaxAmount - decDiscountAmount
        Dim decComputeCreditAvailable As Decimal = CreditAvailable - CDec(TotalAmountDue)

GetProductDetails_Error:
        ' On the normal path Err.Number is 0 and the computed balance stands. Any run-time error
        ' above forces -1, so the credit sale is refused.
        If Err.Number <> 0 Then decComputeCreditAvailable = -1
        General.GeneralError("ProductCategory.GetProductDetails", Err.GetException())
        ' FINALLY BLOCK
        On Error Resume Next
        ' CLOSE READER IF IT IS OPEN
        If Not (rdo Is Nothing) Then
            rdo.Close()
            rdo = Nothing
        End If

        If decComputeCreditAvailable < 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Adds the entered item as a new sale line. Form data and stock are checked first. For credit
    ''' sales with a named customer, available credit is checked too. Totals are then recomputed
    ''' from the grid and the entry boxes cleared.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If ValidateFormData() = False Then Exit Sub
        If ValidateQuantity() = False Then Exit Sub

        ' Because of Option Compare Text, any letter case of "Credit" selects the credit check. A
        ' credit sale with no customer chosen skips it.
        If Trim(Me.cboSaleType.Text) = "Credit" Then

            If Trim(Me.cboCustomerName.Text) <> "" Then

                'if sale is on credit, makesure that
                'the customer credit is greater that 0.0
                If IsCreditSufficient() = False Then
                    MsgBox("Customer does have enough credit to complete the transaction. Please contact your System Administrator.", _
                                                   MsgBoxStyle.Exclamation, "ElneTec")
                    Exit Sub
                End If
            End If
        End If

        InsertIntoDataGridView("ok")

        CalculateTotalCost()
        ClearSomeControls()

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Me.nudDiscount.Value = 0
    End Sub

    ''' <summary>
    ''' Reset is only ever enabled here, when the discount rises above zero.
    ''' </summary>
    Private Sub nudDiscount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDiscount.ValueChanged

        If Me.nudDiscount.Value > 0 Then
            Me.btnReset.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the current receipt number into ReceiptNo. Every row of the receipt table is read and
    ''' the last one wins, so the table is expected to hold one row.
    ''' </summary>
    Private Sub GetReceiptNo()
        On Error GoTo SaveContentIntoAccountsTable_Error

        Dim strSql As String
        Dim rdo As SqlClient.SqlDataReader

        strSql = "SELECT receiptno from receipt"
        rdo = General.CreateReader(strSql)

        While rdo.Read()
            ReceiptNo = rdo!receiptno
        End While
        rdo.Close()
        rdo = Nothing

SaveContentIntoAccountsTable_Error:
        Me.Cursor = Cursors.Default
        General.GeneralError("Sales.SaveFormData", Err.GetException())
        On Error Resume Next
        If Not rdo Is Nothing Then rdo.Close() : rdo = Nothing
    End Sub

    ''' <summary>
    ''' The receipt text is built and printed before SaveFormData runs. The printed receipt number
    ''' is therefore the one the sales rows are stored under.
    ''' </summary>
    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' read the current information
        GetReceiptNo()
        ReadReceiptDataIntoTextFile()
        ' An empty txtDisplay means ReadReceiptDataIntoTextFile failed, so nothing is printed or
        ' saved.
        If Me.txtDisplay.Text = "" Then Exit Sub

        If Not PrintDocument() Then
            MsgBox("No installed printer found on this computer", MsgBoxStyle.Exclamation, "ElneTec")
        Else
            ' Sales are saved only after PrintDocument reports success. When it returns False,
            ' only the printer message is shown and the sale stays on the form.
            If SaveFormData() = False Then
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Inserts one sales row per grid line under ReceiptNo and lowers stock for each. It then
    ''' advances the receipt number and resets the form and both grids. Any run-time error jumps to
    ''' the handler, restores the cursor and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        On Error GoTo SaveContentIntoAccountsTable_Error

        Me.Cursor = Cursors.WaitCursor

        Dim strSql As String

        Dim index As Integer


        ' Stops at Count - 2, so the grid's last row is never inserted. This matches the totals
        ' loops, which treat that row as the blank new-row entry.
        For index = 0 To Me.dgvProductSales.Rows.Count - 2

            Dim itemCode As String = Me.dgvProductSales.Rows(index).Cells("colItemCode").Value.ToString()
            Dim itemName As String = Me.dgvProductSales.Rows(index).Cells("colItemName").Value.ToString()
            Dim itemCategory As String = Me.dgvProductSales.Rows(index).Cells("colItemCategory").Value.ToString()
            Dim unitprice As Decimal = Me.dgvProductSales.Rows(index).Cells("colUnitPrice").Value
            Dim quantity As Decimal = Me.dgvProductSales.Rows(index).Cells("colQuantity").Value
            Dim totalprice As Decimal = Me.dgvProductSales.Rows(index).Cells("colTotalPrice").Value
            Dim discount As Decimal = Me.dgvProductSales.Rows(index).Cells("colDiscount").Value
            Dim discountpercentage As Decimal = Me.dgvProductSales.Rows(index).Cells("colDiscountPercentage").Value
            Dim taxpercentage As Decimal = Me.dgvProductSales.Rows(index).Cells("colTaxesPercentage").Value
            Dim taxamount As Decimal = Me.dgvProductSales.Rows(index).Cells("colTaxAmount").Value
            Dim dateofsale As Date = Me.dgvProductSales.Rows(index).Cells("colDateofSale").Value
            ' Every line of the receipt takes the customer from the row's colCustomerName cell.
            Dim customername As String = Me.dgvProductSales.Rows(index).Cells("colCustomerName").Value.ToString()

            ' totalbill is recomputed per line as cost minus discount plus tax. For example, 30 -
            ' 3 + 1.50 stores 28.50.
            strSql = "INSERT INTO sales (itemname,itemcategory,unitprice,quantity,totalcost,discountpercentage,discountamount,taxespercentage,taxamount,totalbill,dateofsale,customername,receiptno,itemcode) VALUES " & _
                      "(" & General.DBText(itemName) & "," & _
                      General.DBText(itemCategory) & "," & _
                      General.DBNum(unitprice) & "," & _
                      General.DBNum(quantity) & "," & _
                      General.DBNum(totalprice) & "," & _
                       General.DBNum(discountpercentage) & "," & _
                      General.DBNum(discount) & "," & _
                      General.DBNum(taxpercentage) & "," & _
                      General.DBNum(taxamount) & "," & _
                      General.DBNum(totalprice - discount + taxamount) & "," & _
                      General.DBDate(dateofsale) & "," & _
                      General.DBText(customername) & "," & _
                      General.DBNum(ReceiptNo) & "," & _
                      General.DBText(itemCode) & ")"

            General.ExecuteSQLReturn(strSql)
            ' Quantity is cast to Integer for the stock update. CInt rounds half to even, so 2.5
            ' becomes 2.
            UpdateStock(itemCode, CInt(quantity))

        Next
        ' Runs once after every line is stored, so all lines share one receipt number and the next
        ' sale gets ReceiptNo + 1.
        UpdateReceiptNo(ReceiptNo)

        ClearControlContent()
        ClearDataGridViewContent()
        Me.dgvProductSales.Rows.Clear()
        Me.Cursor = Cursors.Default

        Return True

SaveContentIntoAccountsTable_Error:
        Me.Cursor = Cursors.Default
        General.GeneralError("Sales.SaveFormData", Err.GetException())
        Return False
    End Function

    ''' <summary>
    ''' Full reset after a sale is saved or cancelled. Besides the entry boxes it empties the total
    ''' boxes and zeroes the per-sale counters, unlike ClearSomeControls.
    ''' </summary>
    Private Sub ClearControlContent()
        Me.txtItemName.Text = ""
        Me.txtProductCategory.Text = ""
        Me.txtUnitPrice.Text = ""
        Me.nudQuantity.Text = ""
        Me.txtProductCode.Text = ""
        Me.cboCustomerName.Text = ""
        Me.nudDiscount.Text = 0
        Me.txtTotalSales.Text = ""
        Me.nudQuantity.Text = 1
        Me.txtTotalDiscount.Text = ""
        Me.txtVATNHIL.Text = ""
        Me.txtAmountDue.Text = ""

        ' clear class_level variables from datagridview adding
        Me.intCounter = 1
        ' Restarting these sums and the line number here keeps the next sale from carrying over
        ' values from the previous one.
        Me.decTotalSale = 0D
        Me.decDiscount = 0D
        Me.TotalCost = 0D
    End Sub

    ''' <summary>
    ''' Lowers by soldQty the quantity of one stock row of the item that holds at least soldQty.
    ''' </summary>
    Private Function UpdateStock(ByVal pdtCode As String, ByVal soldQty As Integer) As Boolean

        Dim strSql As String
        Dim rdo As SqlClient.SqlDataReader
        Dim oldQuantity As Integer
        Dim newQuantity As Integer

        On Error GoTo UpdateReceiptNo_Error

        strSql = "SELECT Qty FROM tblItemLocQty where ItemCode=" & _
                   General.DBText(pdtCode)

        rdo = General.CreateReader(strSql)

        While rdo.Read()
            oldQuantity = CInt(General.DBGetDecimal(rdo!Qty))
        End While

        rdo.Close()
        rdo = Nothing

        newQuantity = oldQuantity - soldQty

        On Error GoTo UpdateReceiptNo_Error

        Me.Cursor = Cursors.WaitCursor

        ' TOP (1) changes a single qualifying row. For example, with location rows of 2 and 10 and
        ' a sale of 5, only the row holding 10 qualifies and drops to 5. If no row holds enough,
        ' no row changes and the function still returns True.
        strSql = "UPDATE TOP (1) tblItemLocQty SET Qty = Qty - " & _
                          General.DBNum(soldQty) & _
                          " WHERE ItemCode=" & _
                      General.DBText(pdtCode) & " AND Qty >= " & General.DBNum(soldQty)

        General.ExecuteSQL(strSql)

        Me.Cursor = Cursors.Default

        Return True


UpdateReceiptNo_Error:
        Me.Cursor = Cursors.Default
        General.GeneralError("Sales.UpdateReceiptNo", Err.GetException())
        Return False
    End Function

    ''' <summary>
    ''' Stores oldReceiptNo + 1 as the next receipt number.
    ''' </summary>
    Private Function UpdateReceiptNo(ByVal oldReceiptNo As Integer) As Boolean

        Dim strSql As String
        Dim rdo As SqlClient.SqlDataReader

        Dim newReceiptNo As Integer = oldReceiptNo + 1

        On Error GoTo UpdateReceiptNo_Error

        Me.Cursor = Cursors.WaitCursor

        ' The UPDATE has no WHERE clause, so every row of the receipt table is set to the new
        ' number.
        strSql = "UPDATE receipt SET receiptno =" & _
                          General.DBText(newReceiptNo)

        General.ExecuteSQL(strSql)

        Me.Cursor = Cursors.Default

        Return True


UpdateReceiptNo_Error:
        Me.Cursor = Cursors.Default
        General.GeneralError("Sales.UpdateReceiptNo", Err.GetException())
        Return False
    End Function

    ''' <summary>
    ''' Draws one page: a bold 13-point heading at the top margin, then the sales lines for
    ''' ReceiptNo in 7-point text. The lines start two heading-line heights lower. e.HasMorePages is
    ''' never set, so the document is always a single page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage_1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim strItems As String = GetItemsToPrintReceipt(ReceiptNo)
        Me.PrintDocument1.DocumentName = "Receipt"

        Dim font As Font
        Dim textline As String = String.Empty
        Dim stringFormat As New StringFormat()

        Dim layoutRectangle As New RectangleF(e.MarginBounds.Left, _
                                               e.MarginBounds.Top, _
                                               e.MarginBounds.Width, _
                                               e.MarginBounds.Height)
        font = New Font("Arial", 13, FontStyle.Bold)

        ' Two tab stops, each a tenth of the margin width. SetTabStops offsets are relative, so a
        ' 650-unit width gives stops at 65 and 130.
        Dim posTabStops() As Single = {e.MarginBounds.Width * 1.0 / 10.0, e.MarginBounds.Width * 1.0 / 10.0}
        stringFormat.SetTabStops(0, posTabStops)
        e.Graphics.DrawString("Student Information", font, _
                            System.Drawing.Brushes.Black, layoutRectangle, stringFormat)
        ' draw details 
        Dim layoutRectangle2 As New RectangleF(e.MarginBounds.Left, _
                                              e.MarginBounds.Top + font.GetHeight(e.Graphics) * 2, _
                                              e.MarginBounds.Width, _
                                              e.MarginBounds.Height - (font.GetHeight(e.Graphics) * 1.5))
        ' The detail area's top and height are taken from the 13-point font before it is replaced
        ' below. The details then get tab stops every 10 units.
        Dim posTabStop() As Single = {10, 10, 10, 10}
        stringFormat.SetTabStops(0, posTabStop)
        font = New Font("Arial", 7, FontStyle.Regular)
        e.Graphics.DrawString(strItems, font, _
                           System.Drawing.Brushes.Black, layoutRectangle2, stringFormat)

    End Sub

    ''' <summary>
    ''' Print raises the PrintPage event, which is handled by PrintDocument1_PrintPage_1.
    ''' </summary>
    Private Sub PrintReceipt()
        Me.PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Builds a tab-separated, double-spaced list from the stored sales rows of one receipt: a
    ''' header line, then quantity, item code, unit price and total per row. Quantity 3, code A1,
    ''' price 10 and total 30 give "3&lt;tab&gt;A1&lt;tab&gt;10&lt;tab&gt;30.00". The header alone
    ''' is returned when no rows match.
    ''' </summary>
    Private Function GetItemsToPrintReceipt(ByVal receiptnumber As Integer) As String
        On Error GoTo GetItemsToPrintReceip_Error

        Dim strSql As String
        Dim strItems As String

        strItems = "Qty" + vbTab + "Description" + vbTab + "Unit" + vbTab + "Total" + vbCrLf + vbCrLf
        strSql = "SELECT itemcode,quantity,itemname,unitprice,totalcost FROM sales where receiptno=" & _
                    General.DBText(receiptnumber)

        Dim rdo As SqlClient.SqlDataReader

        rdo = General.CreateReader(strSql)

        ' The total is formatted with two decimals and digit grouping. The quantity is rounded to
        ' a whole number by CInt.
        While rdo.Read()
            strItems = strItems + CStr(CInt(rdo!quantity.ToString())) + _
                                 vbTab + rdo!itemcode.ToString() + _
                                 vbTab + CStr(CDec(rdo!unitprice)) + _
                                 vbTab + FormatNumber(CDec(rdo!totalcost), 2, TriState.True) + vbCrLf + vbCrLf


        End While
        rdo.Close()
        rdo = Nothing

GetItemsToPrintReceip_Error:
        General.GeneralError("Sales.GetItemsToPrintReceip", Err.GetException())
        ' FINALLY BLOCK
        On Error Resume Next
        ' CLOSE READER IF IT IS OPEN
        If Not (rdo Is Nothing) Then
            rdo.Close()
            rdo = Nothing
        End If
        Return strItems
    End Function

    ''' <summary>
    ''' Loads a clicked sale line back into the entry boxes and remembers its index for edit or
    ''' delete. The OK button is swapped for Edit.
    ''' </summary>
    Private Sub dgvProductSales_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProductSales.CellContentClick
        ' A Nothing cell value compares equal to "", so clicking the blank new-row entry does
        ' nothing.
        If Me.dgvProductSales.CurrentRow.Cells("colItemCode").Value <> "" Then
            Me.currentRowID = Me.dgvProductSales.CurrentRow.Index
            Me.btnEditSale.Visible = True
            Me.btnDelete.Enabled = True
            Me.btnOK.Visible = False
            Me.txtProductCode.Text = Me.dgvProductSales.CurrentRow.Cells("colItemCode").Value.ToString()
            Me.txtItemName.Text = Me.dgvProductSales.CurrentRow.Cells("colItemName").Value.ToString()
            Me.cboCustomerName.Text = Me.dgvProductSales.CurrentRow.Cells("colCustomerName").Value.ToString()
            Me.nudQuantity.Text = Me.dgvProductSales.CurrentRow.Cells("colQuantity").Value.ToString()
            Me.dtpDateOfSale.Value = Me.dgvProductSales.CurrentRow.Cells("colDateofSale").Value.ToString()
            Me.txtUnitPrice.Text = Me.dgvProductSales.CurrentRow.Cells("colUnitPrice").Value.ToString()
            Me.txtProductCategory.Text = Me.dgvProductSales.CurrentRow.Cells("colItemCategory").Value.ToString()
            Me.nudDiscount.Text = Me.dgvProductSales.CurrentRow.Cells("colDiscountPercentage").Value.ToString()
            Me.txtHiddenTotalPrice.Text = Me.dgvProductSales.CurrentRow.Cells("colTotalPrice").Value.ToString()
            Me.txtHiddenTotalDiscount.Text = Me.dgvProductSales.CurrentRow.Cells("colDiscount").Value.ToString()
            Me.txtHiddenTotalTax.Text = Me.dgvProductSales.CurrentRow.Cells("colTaxAmount").Value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the selected line: the old row is removed and a freshly priced one is appended at
    ''' the end of the grid. Only ValidateFormData runs here; the stock and credit checks of
    ''' btnOK_Click are not repeated.
    ''' </summary>
    Private Sub btnEditSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSale.Click
        If ValidateFormData() = False Then Exit Sub

        Me.dgvProductSales.Rows.RemoveAt(Me.currentRowID)

        InsertIntoDataGridView("editsale")
        CalculateTotalCost()
        ClearSomeControls()

    End Sub

    ''' <summary>
    ''' Prices the current entry and appends it as a new row. Cell indices 0 to 13 must stay in step
    ''' with the grid's column order, because SaveFormData, CalculateTotalCost and the cell-click
    ''' handler read the values back by column name.
    ''' </summary>
    Private Sub InsertIntoDataGridView(ByVal OkType As String)
        Dim index As Integer
        index = Me.dgvProductSales.CurrentRow.Index
        Dim row As New DataGridViewRow

        ' Example: price 12.50 and quantity 2 give 25. A 4% discount gives 1.00 and 5% tax gives
        ' 1.25.
        TotalCost = CDec(txtUnitPrice.Text) * CDec(nudQuantity.Text)
        Dim decDiscountAmount As Decimal = TotalCost * CDec(nudDiscount.Text) / 100
        Dim decTaxAmount As Decimal = TotalCost * TotalTaxPercentage / 100


        ' create a new row
        row.CreateCells(dgvProductSales)
        ' enter the row information 
        With row
            .Cells(0).Value = Me.txtProductCode.Text
            .Cells(1).Value = Me.intCounter
            .Cells(2).Value = Me.txtItemName.Text
            .Cells(3).Value = Me.txtProductCategory.Text
            .Cells(4).Value = Me.txtUnitPrice.Text
            .Cells(5).Value = Me.nudQuantity.Text
            .Cells(6).Value = TotalCost
            .Cells(7).Value = decDiscountAmount
            .Cells(8).Value = Me.nudDiscount.Value
            .Cells(9).Value = Me.TotalTaxPercentage
            .Cells(10).Value = decTaxAmount
            .Cells(11).Value = Me.dtpDateOfSale.Value

            Dim customerName As String
            If Me.cboCustomerName.Text <> "" Then
                ' An entry in the "First  Last - ID" form stores only the part after the first " -
                ' ", e.g. "42". Text without the separator, such as a class-list entry, is stored
                ' whole.
                Dim splString As String() = Split(Me.cboCustomerName.Text, " - ")
                If splString.Length > 1 Then
                    customerName = splString(1)
                Else
                    customerName = Me.cboCustomerName.Text
                End If
            Else
                customerName = ""
            End If
            .Cells(12).Value = customerName
            .Cells(13).Value = ""

        End With

        ' increment the counter
        Me.intCounter += 1
        ' calculate the sale and the discount
        Me.decTotalSale += TotalCost
        ' These running sums are kept alongside the grid. The total boxes are always rebuilt from
        ' the grid rows by CalculateTotalCost.
        Me.decDiscount += decDiscountAmount
        ' add the row to the dgvProductSales control
        Me.dgvProductSales.Rows.Add(row)

    End Sub

    ''' <summary>
    ''' Sums cost, discount and tax over the grid rows and shows them with two decimals and digit
    ''' grouping. The amount due is cost plus tax minus discount.
    ''' </summary>
    Private Sub CalculateTotalCost()
        Dim index As Integer
        Dim lngTotal As Decimal = 0
        Dim lngDiscount As Decimal = 0
        Dim lngTax As Decimal = 0
        ' Count - 2 leaves out the grid's last row, the blank new-row entry.
        For index = 0 To Me.dgvProductSales.Rows.Count - 2

            lngTotal += CDec(Me.dgvProductSales.Rows(index).Cells("colTotalPrice").Value)
            lngDiscount += CDec(Me.dgvProductSales.Rows(index).Cells("colDiscount").Value)
            lngTax += CDec(Me.dgvProductSales.Rows(index).Cells("colTaxAmount").Value)

        Next
        Me.txtTotalSales.Text = FormatNumber(lngTotal, 2, TriState.True)
        Me.txtTotalDiscount.Text = FormatNumber(lngDiscount, 2, TriState.True)
        Me.txtVATNHIL.Text = FormatNumber(lngTax, 2, TriState.True)
        ' Example: lines of 30 and 20 with discounts 3 and 0 and tax 1.50 and 1 show 50.00, 3.00,
        ' 2.50 and an amount due of 49.50.
        Me.txtAmountDue.Text = FormatNumber((lngTotal + lngTax) - lngDiscount, 2, TriState.True)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ClearSomeControls()
    End Sub

    ''' <summary>
    ''' Clears only the entry boxes and restores the OK button in place of Edit. Totals, counters
    ''' and grid rows are kept.
    ''' </summary>
    Private Sub ClearSomeControls()
        Me.txtItemName.Text = ""
        Me.txtProductCategory.Text = ""
        Me.txtUnitPrice.Text = ""
        Me.nudQuantity.Text = ""
        Me.txtProductCode.Text = ""
        Me.cboCustomerName.Text = ""
        Me.nudDiscount.Text = 0
        Me.nudQuantity.Text = 1
        Me.btnEditSale.Visible = False
        Me.btnOK.Visible = True
    End Sub

    ''' <summary>
    ''' A selected line is recognised by a non-empty product code, which the cell-click handler
    ''' fills in. After confirmation the line at currentRowID is removed and the totals are rebuilt
    ''' the same way CalculateTotalCost does.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If Trim(Me.txtProductCode.Text) = "" Then
            MsgBox("Please select Item you want to delete", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtProductCode.Focus()
            Me.txtProductCode.BackColor = Color.Yellow
            Exit Sub
        End If


        If MsgBox("Do you really want to delete " & Me.dgvProductSales.CurrentRow.Cells("colItemName").Value.ToString() & _
                " from product category", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "ElneTec") _
                = MsgBoxResult.Yes Then

            Dim index As Integer
            Me.dgvProductSales.Rows.RemoveAt(Me.currentRowID)

            Dim lngTotal As Decimal = 0
            Dim lngDiscount As Decimal = 0
            Dim lngTax As Decimal = 0
            For index = 0 To Me.dgvProductSales.Rows.Count - 2

                lngTotal += CDec(Me.dgvProductSales.Rows(index).Cells("colTotalPrice").Value)
                lngDiscount += CDec(Me.dgvProductSales.Rows(index).Cells("colDiscount").Value)
                lngTax += CDec(Me.dgvProductSales.Rows(index).Cells("colTaxAmount").Value)

            Next
            Me.txtTotalSales.Text = FormatNumber(lngTotal, 2, TriState.True)
            Me.txtTotalDiscount.Text = FormatNumber(lngDiscount, 2, TriState.True)
            Me.txtVATNHIL.Text = FormatNumber(lngTax, 2, TriState.True)
            Me.txtAmountDue.Text = FormatNumber((lngTotal + lngTax) - lngDiscount, 2, TriState.True)

            ClearSomeControls()
        End If

    End Sub

    ''' <summary>
    ''' Shows the item picker panel with the categories loaded and all items listed. btnClose_Click
    ''' hides the same set of controls.
    ''' </summary>
    Private Sub btnItemBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemBrowse.Click

        cboProductCat.Items.Clear()
        cboProductCat.Visible = True
        btnClose.Visible = True
        BorderLabel.Visible = True
        lblProductCategory.Visible = True
        pdtpriceDataGridView.Visible = True
        GroupBox3.Visible = True
        GetProductsCategory()
        Dim n As Short
        GetData(n)
        reloadData()


    End Sub

    Private Sub reloadData()

    End Sub

    Private Sub tsbNextSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintDocument()
    End Sub

    ''' <summary>
    ''' Hands txtDisplay's text to PCPrint in 8-point Verdana. Any exception is turned into a False
    ''' result, which tsbPrint_Click reports as a missing printer.
    ''' </summary>
    Public Function PrintDocument() As Boolean
        Dim utilityObjects As New PCPrint
        Dim Success As Boolean

        Try
            utilityObjects.PrinterFont = New Font("Verdana", 8)
            utilityObjects.TextToPrint = Me.txtDisplay.Text
            utilityObjects.Print()
            Success = True
        Catch ex As Exception
            Success = False
        End Try
        Return Success
    End Function

    ''' <summary>
    ''' ClearDataGridViewContent empties only the item picker grid, so the sale lines grid is
    ''' cleared separately here.
    ''' </summary>
    Private Sub tsbCancelSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCancelSale.Click
        ' Only form state is dropped. No database rows are written or changed.
        ClearDataGridViewContent()
        Me.dgvProductSales.Rows.Clear()
        ClearControlContent()
    End Sub

    ''' <summary>
    ''' Read and save receipt information into textbox and persist in a file
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadReceiptDataIntoTextFile()

        ' Writes the receipt to a file and reads it back into txtDisplay, which PrintDocument then
        ' prints. Any exception is reported, and txtDisplay is emptied.
        Dim outFile As FileStream
        Dim myWriter As StreamWriter

        Try

            ' FileMode.Create overwrites the file from any previous receipt. The file name is
            ' appended directly to My.Settings.PrintFolder, so that setting must already end with
            ' a path separator.
            outFile = New FileStream(My.Settings.PrintFolder & "MyFile1.txt", FileMode.Create)
            myWriter = New StreamWriter(outFile)

            ' In {0,n} the n is a minimum width with right alignment. Text longer than n, like
            ' most of these lines, is written unpadded.
            myWriter.WriteLine("{0,15}", "------------- Official Receipt -----------")
            myWriter.WriteLine()

            myWriter.WriteLine("{0,5}", General.SchoolName)
            myWriter.WriteLine("{0,5}", General.SchoolLocation)
            myWriter.WriteLine("{0,5}", General.SchoolPostal)
            myWriter.WriteLine("{0,5}", General.SchoolTel1)
            myWriter.WriteLine()

            myWriter.WriteLine("{0,5}", "Served By: " & General.LoggedInUserName)
            myWriter.WriteLine("{0,5}", "Receipt #: " & CStr(Me.ReceiptNo))
            myWriter.WriteLine("{0,5}", "Date of Sale: " & FormatDateTime(Today(), DateFormat.LongDate))
            myWriter.WriteLine("{0,5}", "Time: " & FormatDateTime(Now(), DateFormat.ShortTime))
            ' The header shows the customer stored on the first sale line.
            myWriter.WriteLine("{0,5}", "Customer: " & Me.dgvProductSales.Item("colCustomerName", 0).Value)
            myWriter.WriteLine()

            ' Qty is right-aligned in 5 characters and Price in the next 32. Each item line below
            ' uses widths 10 and 27 so the figures fall under these headings.
            myWriter.WriteLine("{0,5}{1,32}", "Qty", "Price")
            myWriter.WriteLine("--------------------------------------------------")

            Dim index As Integer
            For index = 0 To Me.dgvProductSales.RowCount - 1

                myWriter.WriteLine()
                myWriter.WriteLine("{0,5}", Me.dgvProductSales.Item("colItemName", index).Value)
                myWriter.WriteLine("{0,10}{1,27}", _
                   Me.dgvProductSales.Item("colQuantity", index).Value, _
                    Me.dgvProductSales.Item("coltotalprice", index).Value)
            Next
            ' The totals are re-read from their text boxes. If those boxes are empty, as before
            ' any line is added, FormatNumber cannot convert them. The Catch then clears
            ' txtDisplay and printing stops.
            myWriter.WriteLine("{0,5}{1,22}", "VAT + NHIL", FormatNumber(Me.txtVATNHIL.Text, 2, TriState.True))
            myWriter.WriteLine("{0,5}{1,27}", "Discount", FormatNumber(Me.txtTotalDiscount.Text, 2, TriState.True))
            myWriter.WriteLine("{0,5}{1,31}", "Total", FormatNumber(Me.txtAmountDue.Text, 2, TriState.True))

            myWriter.WriteLine()

            myWriter.WriteLine("{0,5}", "Good Sold are not returnable.")
            myWriter.WriteLine("----------------------------------------------------")
            myWriter.WriteLine("----------------------------------------------------")
            myWriter.WriteLine("{0,5}", "Developed by Sample Soft Ltd. Tel:020-0000000")

            myWriter.Close()
            outFile.Close()

            Dim inFile As New FileStream(My.Settings.PrintFolder & "MyFile1.txt", FileMode.Open)
            Dim myReader As New StreamReader(inFile)
            Me.txtDisplay.Text = myReader.ReadToEnd()
            myReader.Close()
            inFile.Close()

        Catch ex As Exception
            Me.txtDisplay.Text = ""
            General.GeneralError("Sales.ReadReceiptDataIntoTextFile", ex)
        Finally
            If Not (myWriter Is Nothing) Then myWriter.Close()
            If Not (outFile Is Nothing) Then outFile.Close()
            myWriter = Nothing
            outFile = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Putting the picked item code into txtProductCode fires its TextChanged handler, which looks
    ''' up and fills the item's details.
    ''' </summary>
    Private Sub pdtpriceDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles pdtpriceDataGridView.CellContentClick
        If Me.pdtpriceDataGridView.CurrentRow.Cells("colID").Value <> "" Then
            Me.txtProductCode.Text = Me.pdtpriceDataGridView.CurrentRow.Cells("colID").Value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' The selected category's value is converted to Short to filter the picker. A value of 0 would
    ''' list every item.
    ''' </summary>
    Private Sub cboProductCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductCat.SelectedIndexChanged
        Dim category As String = General.DBCombo(Me.cboProductCat)

        GetData(CShort(category))

    End Sub

    Private Sub FormatDataGridViewCell()
        Me.pdtpriceDataGridView.AutoResizeColumns()
        Me.pdtpriceDataGridView.Columns("UnitPrice").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

        Me.pdtpriceDataGridView.Columns("productcode").HeaderText = "Item Code"
        Me.pdtpriceDataGridView.Columns("productname").HeaderText = "Item name"
        Me.pdtpriceDataGridView.Columns("UnitPrice").HeaderText = "Unit Price GH¢"
        Me.pdtpriceDataGridView.Columns("UnitPrice").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Fills the picker's category list with categories flagged isshow='Yes', sorted by name. Each
    ''' item carries its ID, converted from a decimal to an Int32.
    ''' </summary>
    Private Sub GetProductsCategory()

        On Error GoTo GetProducts_Error

        Dim strSql As String
        Dim rdo As SqlClient.SqlDataReader

        strSql = "SELECT ID,categoryname FROM tblItemCategory where isshow='Yes' ORDER BY categoryname asc"

        rdo = General.CreateReader(strSql)

        While rdo.Read()
            Me.cboProductCat.Items.Add(New ListItemData(General.DBGetText(rdo!categoryname), _
                                     Convert.ToInt32(General.DBGetDecimal(rdo!ID))))
        End While
        rdo.Close()
        rdo = Nothing

GetProducts_Error:
        General.GeneralError("ProductSetup.GetProducts", Err.GetException())
        ' FINALLY BLOCK
        On Error Resume Next
        ' CLOSE READER IF IT IS OPEN
        If Not (rdo Is Nothing) Then
            rdo.Close()
            rdo = Nothing
        End If

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        cboProductCat.Visible = False
        btnClose.Visible = False
        BorderLabel.Visible = False
        lblProductCategory.Visible = False
        pdtpriceDataGridView.Visible = False
        GroupBox3.Visible = False
    End Sub

    Private Sub tsbHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelp.Click
        General.OnlineHelp(Me, "selling_a_product.htm")
    End Sub

    ''' <summary>
    ''' Narrows the customer list to the students of the chosen class.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        Dim classname As String = General.DBCombo(Me.cboClass)
        GetStudentInClass(classname)
    End Sub


    ''' <summary>
    ''' Refills the picker grid with code, name and price from vwItemQtyPrice, sorted by name.
    ''' ItemCategory 0 lists all categories; any other value filters on CategoryID. On failure the
    ''' error is logged and sent through General.SendEmail, and the grid may be partly filled.
    ''' </summary>
    Private Sub GetData(ByVal ItemCategory As Short)
        Dim strSql As String
        Dim rdo As SqlClient.SqlDataReader

        Try

            ClearDataGridViewContent()

            If ItemCategory <> 0 Then
                strSql = "SELECT Itemname,Price,ItemCode FROM vwItemQtyPrice WHERE CategoryID=" & _
               General.DBNum(ItemCategory) & _
               " ORDER BY Itemname ASC"
            Else
                strSql = "SELECT Itemname,Price,ItemCode FROM vwItemQtyPrice ORDER BY Itemname ASC"
            End If

            rdo = General.CreateReader(strSql)

            While rdo.Read()
                Dim row As New DataGridViewRow
                row.CreateCells(Me.pdtpriceDataGridView)
                With row

                    .Cells(0).Value = General.DBGetText(rdo!ItemCode)
                    .Cells(1).Value = General.DBGetText(rdo!Itemname)
                    .Cells(2).Value = General.DBGetDecimal(rdo!Price)

                End With

                Me.intCounter += 1
                Me.pdtpriceDataGridView.Rows.Add(row)

            End While

            rdo.Close()
            rdo = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            General.SendEmail(message)
            If Not (rdo Is Nothing) Then
                rdo.Close()
                rdo = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Makes the picker grid visible and empties it when it has rows. The grid is left accepting a
    ''' trailing new row. GetData calls this before every reload, so rows never accumulate between
    ''' categories.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            Me.pdtpriceDataGridView.Visible = True

            If Me.pdtpriceDataGridView.RowCount > 0 Then
                Me.pdtpriceDataGridView.Rows.Clear()
                Me.pdtpriceDataGridView.AllowUserToAddRows = True
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            General.SendEmail(message)
        End Try
    End Sub

#End Region

End Class
