Option Compare Text
Imports System.Data.SqlClient

Public Class frmSale
    ''' <summary>
    ''' Zero-based suffix for the next row's control names ("itemname0", "price0", "total0", "Qty0",
    ''' "itemcode0"). It stays one less than the grid row the controls go into, as long as tlp
    ''' starts with one row, as ClearControlContent leaves it.
    ''' </summary>
    Dim RowCount As Short
    ''' <summary>
    ''' Current receipt number. GetReceiptNo loads it, SaveFormData writes it onto every tblIssues
    ''' row of a sale, and UpdateReceiptNo moves it on by one.
    ''' </summary>
    Dim ReceiptNo As Integer
    ''' <summary>
    ''' Logger used only by GetStudentInClass's error path.
    ''' </summary>
    Dim el As ErrorLogger

    ''' <summary>
    ''' Steers the first stray key into the barcode box so a scan starts there, and arms Timer1,
    ''' whose tick runs the lookup on whatever the box then holds.
    ''' </summary>
    Private Sub frmSale_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' An amount or quantity typed into its own box stays there; other keys go to the barcode box.
        If txtAmtReceived.Focused OrElse tlp.ContainsFocus Then Exit Sub
        ' The barcode lookup runs after the timer interval rather than on a terminating key, so a
        ' scanned code must be fully typed before the tick.
        Timer1.Enabled = True

        If txtBarcode.Focused = False Then
            txtBarcode.Focus()
            ' Replacing the text with the key drops any leftover text. e.Handled stops the same
            ' character being typed a second time into the newly focused box.
            txtBarcode.Text = e.KeyChar.ToString
            txtBarcode.SelectionStart = txtBarcode.Text.Length
            e.Handled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        GetRecord()
    End Sub

    Private Sub GetRecord()
        ' The timer is stopped before the lookup so one tick performs exactly one lookup. The box
        ' is then emptied so the next scan starts clean.
        Timer1.Stop()
        GetItems()
        txtBarcode.Text = ""
    End Sub

    ''' <summary>
    ''' Adds one sale row for the code in lblItemCode. If the query returns several rows the last
    ''' one's values are used; if none, ItemName stays Nothing and only the message is shown.
    ''' </summary>
    Private Sub GetItemsByItemCode()
        Dim SQL As String
        Dim rsData As SqlDataReader
        Dim ItemName As String
        Dim SellingPrice As String

        Dim ItemCode As String
        SQL = "SELECT ItemName,sellingprice,itemcode FROM tblItems WHERE itemcode=" & DBText(lblItemCode.Text)
        rsData = CreateReader(SQL)

        While rsData.Read()
            ItemName = DBGetText(rsData("ItemName"))
            SellingPrice = DBGetDecimal(rsData("sellingprice"))
            ItemCode = DBGetText(rsData("itemcode"))
        End While
        rsData.Close()
        rsData = Nothing
        If Not ItemName Is Nothing Then

            ' Each of the five controls is named with the RowCount suffix because every later step
            ' (totals, quantity changes, saving) finds them by name through tlp.Controls.Item.
            Dim ItemNamelbl As New Label
            ItemNamelbl.Dock = DockStyle.Fill
            ItemNamelbl.Text = ItemName
            ItemNamelbl.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)
            ItemNamelbl.Name = "itemname" & CStr(RowCount)

            Dim Sellingpricelbl As New Label
            Sellingpricelbl.Name = "price" & CStr(RowCount)
            Sellingpricelbl.Text = SellingPrice
            Sellingpricelbl.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)

            Dim Totallbl As New Label
            Totallbl.Name = "total" & CStr(RowCount)
            ' The row total starts equal to the unit price because the quantity starts at 1.
            Totallbl.Text = SellingPrice
            Totallbl.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)

            ' Maximum is left at the NumericUpDown default of 100, so one row cannot exceed that
            ' quantity.
            Dim Qty As New NumericUpDown
            Qty.Name = "Qty" & CStr(RowCount)
            Qty.Value = 1
            Qty.Minimum = 0


            Dim itemcodelbl As New Label
            itemcodelbl.Name = "itemcode" & CStr(RowCount)
            itemcodelbl.Text = ItemCode
            itemcodelbl.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)
            itemcodelbl.Visible = False


            ' The handler is attached only after Value is set. An earlier attachment would fire
            ' before the row's controls are in tlp, and the name lookups in nudQty_TextChanged
            ' would find nothing.
            AddHandler Qty.TextChanged, AddressOf nudQty_TextChanged

            ' A new AutoSize row is appended, and the new row's index is tlp.RowCount - 1. Columns
            ' are name, price, total, quantity, item code.
            tlp.RowStyles.Add(New RowStyle(SizeType.AutoSize))
            tlp.RowCount += 1
            tlp.Controls.Add(ItemNamelbl, 0, tlp.RowCount - 1)
            tlp.Controls.Add(Sellingpricelbl, 1, tlp.RowCount - 1)
            tlp.Controls.Add(Totallbl, 2, tlp.RowCount - 1)
            tlp.Controls.Add(Qty, 3, tlp.RowCount - 1)
            tlp.Controls.Add(itemcodelbl, 4, tlp.RowCount - 1)
            RowCount += 1
            ' Running total: Val of a blank label is 0, so after a clear a first item priced 2.50
            ' gives 2.5. Adding 4 for the next item gives 6.5.
            lblTotalCost.Text = Val(lblTotalCost.Text) + Val(Totallbl.Text)
        Else
            MsgBox("Item not found")
        End If
    End Sub
    ''' <summary>
    ''' Same row-building as GetItemsByItemCode, but it filters on barcodeval from txtBarcode and
    ''' leaves the item code label visible. It is called only from the timer path.
    ''' </summary>
    Private Sub GetItems()
        Dim SQL As String
        Dim rsData As SqlDataReader
        Dim ItemName As String
        Dim SellingPrice As String
        Dim ItemCode As String
        SQL = "SELECT ItemName,sellingprice,itemcode FROM tblItems WHERE barcodeval=" & DBText(txtBarcode.Text)
        rsData = CreateReader(SQL)

        While rsData.Read()
            ItemName = DBGetText(rsData("ItemName"))
            SellingPrice = DBGetDecimal(rsData("sellingprice"))
            ItemCode = DBGetText(rsData("itemcode"))
        End While
        rsData.Close()
        rsData = Nothing
        If Not ItemName Is Nothing Then

            Dim ItemNamelbl As New Label
            ItemNamelbl.Dock = DockStyle.Fill
            ItemNamelbl.Text = ItemName
            ItemNamelbl.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)
            ItemNamelbl.Name = "itemname" & CStr(RowCount)

            Dim Sellingpricelbl As New Label
            Sellingpricelbl.Name = "price" & CStr(RowCount)
            Sellingpricelbl.Text = SellingPrice
            Sellingpricelbl.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)

            Dim Totallbl As New Label
            Totallbl.Name = "total" & CStr(RowCount)
            Totallbl.Text = SellingPrice
            Totallbl.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)

            Dim Qty As New NumericUpDown
            Qty.Name = "Qty" & CStr(RowCount)
            Qty.Value = 1
            Qty.Minimum = 0


            Dim itemcodelbl As New Label
            itemcodelbl.Name = "itemcode" & CStr(RowCount)
            itemcodelbl.Text = ItemCode
            itemcodelbl.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)


            AddHandler Qty.TextChanged, AddressOf nudQty_TextChanged

            tlp.RowStyles.Add(New RowStyle(SizeType.AutoSize))
            tlp.RowCount += 1
            tlp.Controls.Add(ItemNamelbl, 0, tlp.RowCount - 1)
            tlp.Controls.Add(Sellingpricelbl, 1, tlp.RowCount - 1)
            tlp.Controls.Add(Totallbl, 2, tlp.RowCount - 1)
            tlp.Controls.Add(Qty, 3, tlp.RowCount - 1)
            tlp.Controls.Add(itemcodelbl, 4, tlp.RowCount - 1)
            RowCount += 1
            lblTotalCost.Text = Val(lblTotalCost.Text) + Val(Totallbl.Text)
        Else
            MsgBox("Item not found")
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grand total from every row's total label instead of adding to it, so quantity
    ''' edits stay consistent. The balance is refreshed only when an amount received is present;
    ''' otherwise it keeps its previous text.
    ''' </summary>
    Private Sub CalTotalCost()
        Dim TotalCost As Decimal = 0

        ' Item rows sit in grid rows 1 to tlp.RowCount - 1 with suffixes one lower. For example,
        ' tlp.RowCount 3 visits total0 and total1.
        For x As Integer = 0 To tlp.RowCount - 2
            TotalCost = TotalCost + CDbl(tlp.Controls.Item("total" & x).Text)
        Next
        lblTotalCost.Text = TotalCost

        If Val(txtAmtReceived.Text) = 0.0 Then

        Else
            lblBalance.Text = Val(txtAmtReceived.Text) - Val(lblTotalCost.Text)
        End If
    End Sub

    ''' <summary>
    ''' The row index comes from the sender's name ("Qty12" gives "12"). Price 2.50 with quantity
    ''' text "3" sets total12 to 7.5. This runs on every text change while typing, and blank text
    ''' counts as 0.
    ''' </summary>
    Private Sub nudQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As String = sender.name.Substring(3)
        Dim SellingPrice As Decimal = tlp.Controls.Item("price" & index).Text
        Dim Results As Decimal = SellingPrice * Val(sender.text)
        tlp.Controls.Item("total" & index).Text = Results
        CalTotalCost()
    End Sub

    ''' <summary>
    ''' Cash-note buttons put the note's value in the amount box and set the balance to the note
    ''' minus the total. For example, a total of 3.5 with the 5 button gives a balance of 1.5. A
    ''' note below the total only shows the message and leaves the balance unchanged.
    ''' </summary>
    Private Sub btn1cedi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1cedi.Click
        If lblTotalCost.Text Is String.Empty = True Then
            Exit Sub
        Else
            txtAmtReceived.Text = 1
            ' A blank total that passes the check above reads as 0 through Val, so the balance
            ' becomes the note's full value.
            If Val(lblTotalCost.Text) <= Val(txtAmtReceived.Text) Then
                lblBalance.Text = 1.0 - Val(lblTotalCost.Text)
            Else
                MsgBox("Cash received is less than total cost of items")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as btn1cedi_Click with a value of 2.
    ''' </summary>
    Private Sub btn2cedis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2cedis.Click
        If lblTotalCost.Text Is String.Empty = True Then
            Exit Sub
        Else
            txtAmtReceived.Text = 2
            If Val(lblTotalCost.Text) <= Val(txtAmtReceived.Text) Then
                lblBalance.Text = 2.0 - Val(lblTotalCost.Text)
            Else
                MsgBox("Cash received is less than total cost of items")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as btn1cedi_Click with a value of 5.
    ''' </summary>
    Private Sub btn5cedis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5cedis.Click
        If lblTotalCost.Text Is String.Empty = True Then
            Exit Sub
        Else
            txtAmtReceived.Text = 5
            If Val(lblTotalCost.Text) <= Val(txtAmtReceived.Text) Then
                lblBalance.Text = 5.0 - Val(lblTotalCost.Text)
            Else
                MsgBox("Cash received is less than total cost of items")
            End If
        End If
    End Sub

    Private Sub btn10cedis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10cedis.Click
        If lblTotalCost.Text Is String.Empty = True Then
            Exit Sub
        Else
            txtAmtReceived.Text = 10
            If Val(lblTotalCost.Text) <= Val(txtAmtReceived.Text) Then
                lblBalance.Text = 10.0 - Val(lblTotalCost.Text)
            Else
                MsgBox("Cash received is less than total cost of items")
            End If
        End If
    End Sub

    Private Sub btn20cedis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn20cedis.Click
        If lblTotalCost.Text Is String.Empty = True Then
            Exit Sub
        Else
            txtAmtReceived.Text = 20
            If Val(lblTotalCost.Text) <= Val(txtAmtReceived.Text) Then
                lblBalance.Text = 20.0 - Val(lblTotalCost.Text)
            Else
                MsgBox("Cash received is less than total cost of items")
            End If
        End If
    End Sub

    Private Sub btn50cedis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn50cedis.Click
        If lblTotalCost.Text Is String.Empty = True Then
            Exit Sub
        Else
            txtAmtReceived.Text = 50
            If Val(lblTotalCost.Text) <= Val(txtAmtReceived.Text) Then
                lblBalance.Text = 50.0 - Val(lblTotalCost.Text)
            Else
                MsgBox("Cash received is less than total cost of items")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads every row of receipt and keeps the last value, showing it in txtReceiptNo. If the
    ''' table is empty, ReceiptNo keeps its previous value.
    ''' </summary>
    Private Sub GetReceiptNo()
        On Error GoTo L0

        Dim SQL As String
        Dim rsData As SqlDataReader

        SQL = "SELECT receiptno from receipt"
        rsData = CreateReader(SQL)

        While rsData.Read()
            ReceiptNo = CInt(rsData("receiptno"))
            txtReceiptNo.Text = CStr(ReceiptNo)
        End While
        rsData.Close()
        rsData = Nothing
        Exit Sub
L0:
        Me.Cursor = Cursors.Default

        Call GeneralError("Sales.SaveFormData", Err.GetException)
        ' Resume Next keeps a failing Close from re-entering this handler.
        On Error Resume Next
        If Not rsData Is Nothing Then rsData.Close() : rsData = Nothing
    End Sub

    Private Sub btn100cedis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn100cedis.Click
        If lblTotalCost.Text Is String.Empty = True Then
            Exit Sub
        Else
            txtAmtReceived.Text = 100
            If Val(lblTotalCost.Text) <= Val(txtAmtReceived.Text) Then
                lblBalance.Text = 100.0 - Val(lblTotalCost.Text)
            Else
                MsgBox("Cash received is less than total cost of items")
            End If
        End If
    End Sub

    Private Sub btn200cedis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn200cedis.Click
        If lblTotalCost.Text Is String.Empty = True Then
            Exit Sub
        Else
            txtAmtReceived.Text = 200
            If Val(lblTotalCost.Text) <= Val(txtAmtReceived.Text) Then
                lblBalance.Text = 200.0 - Val(lblTotalCost.Text)
            Else
                MsgBox("Cash received is less than total cost of items")
            End If
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' More than one grid row means at least one item row has been added.
        If tlp.RowCount > 1 Then
            If SaveFormData() = False Then Exit Sub

        Else
            MsgBox("Select Items to sell", MsgBoxStyle.Information, "ElneTec")
        End If

    End Sub
    ''' <summary>
    ''' Runs the whole sale inside one transaction. For each row it writes an issue record and a
    ''' stock-history record and lowers the stock; then it advances the receipt number, commits and
    ''' clears the form. Any error, including the Throw statements, jumps to L0, which rolls back,
    ''' keeps the form contents and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        On Error GoTo L0

        Dim Sql As String
        Call TransactionBegin()
        Me.Cursor = Cursors.WaitCursor
        Dim QtyBefore As Decimal
        Dim QtyAfter As Decimal
        For i As Integer = 0 To tlp.RowCount - 2
            ' Rows whose name label is blank are skipped entirely.
            If tlp.Controls.Item("itemname" & i).Text = String.Empty Then

            Else
                QtyBefore = GetQtyBefore(tlp.Controls.Item("itemcode" & i).Text)
                ' The label text converts implicitly, so stock 20 with quantity 3 gives 17. This
                ' is the same subtraction UpdateStock's "Add" path applies, keeping the history
                ' row in step with the stock table.
                QtyAfter = QtyBefore - tlp.Controls.Item("Qty" & i).Text

                Sql = "INSERT INTO tblIssues (Qty,Unit,ItemCode,TotalPrice,UnitPrice,DateIssued,Article,ReceiptNo,Class,Issueto,EnteredBy) VALUES (" & _
                    DBNum(tlp.Controls.Item("Qty" & i).Text) & "," & DBText("each") & "," & _
                    DBText(tlp.Controls.Item("itemcode" & i).Text) & "," & _
                    DBText(tlp.Controls.Item("total" & i).Text) & "," & _
                    DBText(tlp.Controls.Item("price" & i).Text) & "," & _
                    DBDate(Now) & "," & DBText(tlp.Controls.Item("itemname" & i).Text) & "," & _
                    DBNum(ReceiptNo) & "," & _
                    DBCombo(cboClass) & "," & DBText(cboCustomerName.Text) & "," & DBText(LoggedInUserName) & ")"
                Call ExecuteSQLReturn(Sql)

                Sql = "INSERT INTO tblItemLocQtyHistory (ItemCode,Customer,Qty,QtyBefore,QtyAfter,ReceivedDate) VALUES (" & _
                    DBText(tlp.Controls.Item("itemcode" & i).Text) & "," & _
                    DBText("Customer") & "," & _
                    DBNum(tlp.Controls.Item("Qty" & i).Text) & "," & _
                    DBNum(QtyBefore) & "," & _
                    DBNum(QtyAfter) & "," & _
                DBDate(Now) & ")"
                Call ExecuteSQL(Sql)
                ' UpdateStock traps its own errors and returns False. The Throw turns that into a
                ' jump to L0, so the whole sale is rolled back.
                If Not UpdateStock(tlp.Controls.Item("itemcode" & i).Text, CInt(tlp.Controls.Item("Qty" & i).Text), "Add", 0) Then Throw New Exception("The stock could not be updated.")
            End If
        Next
        ' The receipt number is advanced once per sale, after every row has been written with the
        ' current number.
        If Not UpdateReceiptNo(ReceiptNo) Then Throw New Exception("The receipt number could not be updated.")

        Call TransactionCommit()
        ' Clearing happens only after the commit, so a failed sale leaves the rows on screen to
        ' try again.
        Call ClearControlContent()
        MsgBox("Sale Complete", , "ElneTec")
        Me.Cursor = Cursors.Default
        Return True
L0:
        Me.Cursor = Cursors.Default

        Call GeneralError("frmIssue.SaveFormData", Err.GetException)
        Call TransactionRollback()

        Return False
    End Function

    Private Sub ClearControlContent()
        'Clear content from controls
        tlp.Controls.Clear()
        ' Restores the grid to its one starting row and restarts name suffixes at 0, which keeps
        ' the suffix-to-row relation that the loops rely on.
        tlp.RowCount = 1
        RowCount = 0
        lblBalance.Text = ""
        ' Emptying lblItemCode fires its TextChanged handler, which ignores empty text.
        lblItemCode.Text = ""
        ' A blank total reads as 0 through Val when the next item is added.
        lblTotalCost.Text = ""
        txtAmtReceived.Text = ""
        txtBarcode.Text = ""
        txtProductName.Text = ""
    End Sub

    ''' <summary>
    ''' For example, 41 becomes 42 and is written to every row of receipt, since there is no filter.
    ''' GetReceiptNo then reloads ReceiptNo and the on-screen number. A failure returns False, which
    ''' SaveFormData turns into a rollback.
    ''' </summary>
    Private Function UpdateReceiptNo(ByVal oldReceiptNo As Integer) As Boolean
        Dim SQL As String
        oldReceiptNo = oldReceiptNo + 1
        On Error GoTo L0

        SQL = "UPDATE receipt SET receiptno =" & DBText(CStr(oldReceiptNo))
        Call ExecuteSQL(SQL)
        Call GetReceiptNo()
        Return True
L0:
        Me.Cursor = Cursors.Default
        Call GeneralError("frmSale.UpdateReceiptNo", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Reads the item's stock and writes back a new quantity. "Add" subtracts the sold quantity: 20
    ''' - 3 gives 17. Any other fromWhere applies the difference between OriginalQty and soldQty: 5
    ''' to 3 adds 2, and 3 to 5 removes 2.
    ''' </summary>
    Private Function UpdateStock(ByVal pdtCode As String, ByVal soldQty As Integer, ByVal fromWhere As String, ByVal OriginalQty As Decimal) As Boolean
        '--- Updates tblItemLoq stock
        Dim SQL As String
        Dim rsData As SqlDataReader
        Dim CurrentQty As Integer
        Dim NewQty As Integer
        On Error GoTo L0

        'get data from stock
        SQL = "SELECT Qty FROM tblItemLocQty where ItemCode=" & DBText(pdtCode)
        rsData = CreateReader(SQL)

        While rsData.Read()
            ' CInt rounds a fractional stock to a whole number. With no matching row, CurrentQty
            ' stays 0.
            CurrentQty = CInt(DBGetDecimal(rsData("Qty")))
        End While
        rsData.Close()
        rsData = Nothing

        Dim Diff As Decimal = 0

        If fromWhere = "Add" Then
            'calculate stock
            NewQty = CurrentQty - soldQty
        Else
            '--- An update qty

            Diff = OriginalQty - soldQty

            ' Both branches come to CurrentQty + Diff.
            If OriginalQty > soldQty Then
                NewQty = (CDec(CurrentQty) + Diff)
            Else
                NewQty = (CDec(CurrentQty) - Math.Abs(Diff))
            End If

        End If

        Me.Cursor = Cursors.WaitCursor
        'update stock
        SQL = "UPDATE tblItemLocQty SET Qty=" & DBNum(CStr(NewQty)) & " WHERE ItemCode=" & DBText(pdtCode)
        Call ExecuteSQL(SQL)
        Me.Cursor = Cursors.Default

        Return True
L0:
        Me.Cursor = Cursors.Default
        Call GeneralError("frmIssue.UpdateStock", Err.GetException)
        Return False

    End Function


    ''' <summary>
    ''' Loads the receipt number and class list. The customer list is filled only once a class is
    ''' chosen.
    ''' </summary>
    Private Sub frmSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GetReceiptNo()
        Call GetClass()
    End Sub

    ''' <summary>
    ''' Refills the customer list with "First Last" names in descending first-name order for the
    ''' chosen class. On error it logs and closes the reader.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        Dim SQL As String
        Dim rsData As SqlDataReader
        cboCustomerName.Items.Clear()
        cboCustomerName.BeginUpdate()
        Try
            ' The filter value is whatever DBCombo returns for cboClass, passed through DBNum.
            SQL = "SELECT student_id,firstname,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY FirstName Desc"
            rsData = CreateReader(SQL)
            While rsData.Read
                cboCustomerName.Items.Add(CStr(rsData("FirstName").ToString & " " & rsData("LastName").ToString))
            End While
            rsData.Close()
            rsData = Nothing
            cboCustomerName.EndUpdate()

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            If rsData Is Nothing = False Then
                rsData.Close()
                rsData = Nothing
            End If
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        frmViewProducts.Show()
    End Sub
    ''' <summary>
    ''' Fills cboClass with ListItemData pairs of class name and ID, sorted by name. Two specific
    ''' class IDs and classes whose ISSHOW is not 'Yes' are left out.
    ''' </summary>
    Private Sub GetClass()
        cboClass.BeginUpdate()
        Dim SQL As String
        SQL = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
        Dim rsData As SqlDataReader = CreateReader(SQL)

        While rsData.Read()
            cboClass.Items.Add(New ListItemData(CStr(rsData("classname")), CInt(rsData("classID"))))
        End While
        rsData.Close()
        rsData = Nothing
        cboClass.EndUpdate()

    End Sub

    ''' <summary>
    ''' Any non-empty code adds a row. Setting the same code twice in a row raises no TextChanged,
    ''' so it adds nothing.
    ''' </summary>
    Private Sub lblItemCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblItemCode.TextChanged
        If lblItemCode.Text <> "" Then Call GetItemsByItemCode()
    End Sub

    Private Sub cboCustomerName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomerName.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Changing the class reloads the customer list for it.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        Dim classname As String
        classname = DBCombo(cboClass)
        Call GetStudentInClass(classname)
    End Sub

    ''' <summary>
    ''' Returns the item's current stock, using the last row if several match and 0 if none. On
    ''' error it sends the error text through SendEmail and returns Nothing, which as a Decimal is
    ''' 0, so SaveFormData would then compute QtyAfter from 0.
    ''' </summary>
    Private Function GetQtyBefore(ByVal ItemCode As String) As Decimal

        Dim SQL As String
        Dim rsData As SqlDataReader
        Dim oldQty As Decimal
        Try
            Me.Cursor = Cursors.WaitCursor
            SQL = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & DBText(ItemCode)
            rsData = CreateReader(SQL)
            While rsData.Read()
                oldQty = DBGetDecimal(rsData("Qty"))
            End While
            rsData.Close()
            rsData = Nothing
            Me.Cursor = Cursors.Default

            Return oldQty
        Catch ex As Exception
            If rsData Is Nothing = False Then
                rsData.Close()
                rsData = Nothing
            End If
            Dim errMsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            Call SendEmail(errMsg)
            Return Nothing
        End Try

    End Function
End Class
