Imports elneTec
Imports elneTec.My

''' <summary>Book shop, stores and inventory (J119-J133).</summary>
Public Class ShopTests

    ''' <summary>
    ''' Shared, so it outlives a single test: once Ready has stored a nonzero ClassID here, later
    ''' calls in the same process skip the seeding below. Tests pass it as the class for
    ''' tblClassItems and Student rows.
    ''' </summary>
    Private Shared classID As Integer

    ''' <summary>Signed in, the shop's tables made by Admin Tools > Update Database, and a class of the shop's own.</summary>
    Private Shared Sub Ready()
        ' Signing in comes before the early return, so every test is signed in even when the seed
        ' rows already exist.
        SignedIn()
        ' Seeding again would add second 'SHOP CLASS' and 'SHOP BOOKS' rows.
        ' J131_CategoryIsModifiedUnderItsOwnNameAndADuplicateIsRefused expects exactly one 'SHOP
        ' BOOKS' category.
        If classID <> 0 Then Return
        ' OBJECT_ID gives NULL when no object of that name exists, and NULL arrives here as
        ' DBNull. The shop's view is then missing, so the Update Database screen is driven through
        ' the main menu.
        If Query("SELECT OBJECT_ID('vwItemCategory') AS v").Rows(0)(0) Is DBNull.Value Then
            MyProject.Forms.frmMainForm.mnuUpdateDatabase.PerformClick()
            ' The Yes option has to be checked before Update is clicked.
            MyProject.Forms.frmUpdateDB.rdoYes.Checked = True
            MyProject.Forms.frmUpdateDB.btnUpdate.PerformClick()
            MyProject.Forms.frmUpdateDB.Close()
        End If
        ' The category starts with CatID 0, which J132 later changes. tblItemType.CategoryName
        ' holds the category's ID, not its name; J131 joins on c.ID=t.CategoryName. MAX(ID) picks
        ' the newest 'SHOP BOOKS' row. The 'BOX J122' unit is the one J122 picks as its issue
        ' unit.
        Query("INSERT INTO CLASS (ClassName, ISSHOW) VALUES ('SHOP CLASS', 'Yes'); INSERT INTO tblItemCategory (CategoryName, IsShow, CatID) VALUES ('SHOP BOOKS', 'Yes', 0); " &
              "INSERT INTO tblTempItemCategory (CategoryName, IsShow, CatID) VALUES ('SHOP BOOKS', 'Yes', 0); " &
              "INSERT INTO tblItemType (CategoryName, IsShow, ItemType) SELECT MAX(ID), 'Yes', 'NOTEBOOKS' FROM tblItemCategory WHERE CategoryName='SHOP BOOKS'; " &
              "INSERT INTO tblUnits (UnitName, Units, isshow) VALUES ('BOX J122', 'BOX J122', 'Yes')")
        ' MAX(ClassID) reads back the class just inserted, even if older 'SHOP CLASS' rows exist.
        ' A nonzero result makes later calls return early.
        classID = CInt(Query("SELECT MAX(ClassID) FROM CLASS WHERE ClassName='SHOP CLASS'").Rows(0)(0))
    End Sub

    ''' <summary>An item in stock, as a receipt leaves it.</summary>
    Private Shared Sub Stock(ByVal code As String, ByVal name As String, ByVal price As Decimal, ByVal qty As Decimal)
        ' Parameters bind by position, so @p0..@p3 are code, name, price and qty. @p2 fills both
        ' SellingPrice and Cost. The item joins the newest 'SHOP BOOKS' category and has its whole
        ' quantity at location 1. For example, Stock("SHOP-J120", "Exercise Book J120", 2.5D, 40)
        ' leaves 40 at location 1, priced 2.5.
        Query("INSERT INTO tblItems (ItemCode, ItemName, SellingPrice, Cost, CategoryID) SELECT @p0, @p1, @p2, @p2, MAX(ID) FROM tblItemCategory WHERE CategoryName='SHOP BOOKS'; " &
              "INSERT INTO tblItemLocQty (ItemCode, Location, Qty) VALUES (@p0, 1, @p3); INSERT INTO tblItemCode (ItemCode, ItemName) VALUES (@p0, @p1)", code, name, price, qty)
    End Sub

    ''' <summary>
    ''' Finds the index of the first entry whose ToString equals text exactly. FindIndex gives -1
    ''' when there is none. As a SelectedIndex, -1 clears the selection. SetItemChecked(-1) throws
    ''' ArgumentOutOfRangeException, so a missing entry stops the test at that step.
    ''' </summary>
    Private Shared Function Pick(ByVal box As ListControl, ByVal text As String) As Integer
        ' ListControl has no Items of its own, so the list is taken from the concrete control.
        ' Anything that is not a ComboBox is cast to ListBox. A CheckedListBox such as lsbClass
        ' passes that cast; any other control throws InvalidCastException.
        Dim items As IList = If(TypeOf box Is ComboBox, CType(CType(box, ComboBox).Items, IList), CType(box, ListBox).Items)
        Return items.Cast(Of Object).ToList().FindIndex(Function(i) i.ToString() = text)
    End Function

    ''' <summary>
    ''' Callers first click the button that loads a report, then use the result. They read the
    ''' embedded resource name, parameters and first data source of the LocalReport held by the
    ''' shared ReportBuiltinViewer.
    ''' </summary>
    Private Shared Function Report() As Microsoft.Reporting.WinForms.LocalReport
        ' Pump runs before the viewer's report is read.
        Pump()
        Return MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport
    End Function

    ''' <summary>
    ''' Drives the Receive Items screen from the main menu. A new item without a quantity is
    ''' refused. A saved receipt sets the selling price, the stock at its location and one
    ''' receive-advice row. Then two new items of the same category and type, saved one after the
    ''' other, get different codes.
    ''' </summary>
    <Fact>
    Public Sub J119_NewItemIsReceivedIntoStockAndAMissingQuantityIsRefused()
        Run(Sub()
                Ready()
                Query("INSERT INTO tblClient (BusinessName) VALUES ('SHOP VENDOR J119')")
                ' The menu click shows the default instance, which MyProject.Forms returns on the
                ' next line.
                MyProject.Forms.frmMainForm.ShippmentToolStripMenuItem.PerformClick()
                Dim f As frmReceiveItems = MyProject.Forms.frmReceiveItems
                f.rdoNew.Checked = True
                ' Category is picked before type. Once the type is picked, txtItemCode already
                ' holds the generated code, which this test expects to start with "SHONOTE-".
                f.cboCategory.SelectedIndex = Pick(f.cboCategory, "SHOP BOOKS")
                f.cboType.SelectedIndex = Pick(f.cboType, "NOTEBOOKS")
                ' The code is read before saving; it is the only key used later to find the saved
                ' rows.
                Dim code As String = f.txtItemCode.Text
                Assert.StartsWith("SHONOTE-", code)
                f.txtWayBill.Text = "119"
                f.txtDetails.Text = "Jotter J119"
                f.cboVendor.SelectedIndex = Pick(f.cboVendor, "SHOP VENDOR J119")
                f.lsbClass.SetItemChecked(Pick(f.lsbClass, "SHOP CLASS"), True)
                f.txtCost.Text = "1"
                f.txtSellingPrice.Text = "1.5"
                ' The quantity box is still empty here, so this Add must raise "Enter quantity"
                ' and add nothing.
                f.btnAdd_Modify.PerformClick()
                Assert.Contains("Enter quantity", Messages)
                ' Set through Text, as typed text, not through Value.
                f.nudQuantity.Text = "20"
                f.btnAdd_Modify.PerformClick()
                f.btnSave.PerformClick()
                Assert.Contains("Receive Advice Updated", Messages)
                ' The item row is matched on both code and name, so a row under another name with
                ' this code would not satisfy the check.
                Assert.Equal(1.5D, CDec(Query("SELECT SellingPrice FROM tblItems WHERE ItemCode=@p0 AND ItemName='Jotter J119'", code).Rows(0)(0)))
                ' No stock existed for this new code, so the received 20 is the whole quantity.
                Assert.Equal(20D, CDec(Query("SELECT Qty FROM tblItemLocQty WHERE ItemCode=@p0", code).Rows(0)(0)))
                ' The waybill number is saved as AdviceNo; exactly one advice row must exist for
                ' it.
                Assert.Equal(1, Query("SELECT * FROM tblReceiveAdvice WHERE ItemCode=@p0 AND AdviceNo='119'", code).Rows.Count)
                ' Two new text books of the seeded Books category, received one after the other.
                Dim books As String() = {"Reader J119", "Atlas J119"}
                ' Collects the code shown for each book, in the same order as books.
                Dim codes As New List(Of String)
                For Each book As String In books
                    ' Each pass repeats the whole new-item entry, and the code shown after the
                    ' type is picked is recorded before saving.
                    f.rdoNew.Checked = True
                    f.cboCategory.SelectedIndex = Pick(f.cboCategory, "Books")
                    f.cboType.SelectedIndex = Pick(f.cboType, "Text Book")
                    codes.Add(f.txtItemCode.Text)
                    f.txtDetails.Text = book
                    f.cboVendor.SelectedIndex = Pick(f.cboVendor, "SHOP VENDOR J119")
                    f.lsbClass.SetItemChecked(Pick(f.lsbClass, "SHOP CLASS"), True)
                    f.txtCost.Text = "4"
                    f.txtSellingPrice.Text = "5"
                    ' Read after the previous pass's Add, so the first book is received as 1 and
                    ' the second as 2. Each book's stock then identifies it.
                    f.nudQuantity.Text = CStr(codes.Count)
                    Click(f.btnAdd_Modify)
                    Click(f.btnSave)
                Next
                ' Two new items of the same category and type must not share a code.
                Assert.NotEqual(codes(0), codes(1))
                ' Checks each book against Current Stock's list by the code recorded for it.
                For i As Integer = 0 To 1
                    ' Current Stock's own list.
                    Dim item As DataRow = Query("SELECT itemname, Qty FROM vwCurrentStock WHERE ItemCode=@p0", codes(i)).Rows.Cast(Of DataRow).Single()
                    Assert.Equal(books(i), item(0))
                    ' i + 1 matches the quantity typed for that book: 1 for the first, 2 for the
                    ' second.
                    Assert.Equal(i + 1, CInt(item(1)))
                Next
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' A new item is received 20 on one waybill and 5 on another, giving 25. Correcting the first
    ''' receipt to 15 moves the stock by 15 − 20 = −5, so 25 becomes 20. It does not become 15, and
    ''' it does not become 25 + 15.
    ''' </summary>
    <Fact>
    Public Sub J119_ACorrectedReceiptMovesTheStockByTheCorrectionOnly()
        Run(Sub()
                Ready()
                Query("INSERT INTO tblClient (BusinessName) VALUES ('SHOP VENDOR J119C')")
                MyProject.Forms.frmMainForm.ShippmentToolStripMenuItem.PerformClick()
                Dim f As frmReceiveItems = MyProject.Forms.frmReceiveItems
                ' 20 of a new item come on one waybill, then 5 more on another.
                f.rdoNew.Checked = True
                f.cboCategory.SelectedIndex = Pick(f.cboCategory, "SHOP BOOKS")
                f.cboType.SelectedIndex = Pick(f.cboType, "NOTEBOOKS")
                Dim code As String = f.txtItemCode.Text
                f.txtWayBill.Text = "1191"
                f.txtDetails.Text = "Diary J119"
                f.cboVendor.SelectedIndex = Pick(f.cboVendor, "SHOP VENDOR J119C")
                f.lsbClass.SetItemChecked(Pick(f.lsbClass, "SHOP CLASS"), True)
                f.txtCost.Text = "1"
                f.txtSellingPrice.Text = "2"
                f.nudQuantity.Text = "20"
                Click(f.btnAdd_Modify)
                Click(f.btnSave)
                ' Exist mode: the item is picked by name from cboItem instead of getting a new
                ' code.
                f.rdoExist.Checked = True
                f.cboCategory.SelectedIndex = Pick(f.cboCategory, "SHOP BOOKS")
                f.cboType.SelectedIndex = Pick(f.cboType, "NOTEBOOKS")
                f.cboItem.SelectedIndex = Pick(f.cboItem, "Diary J119")
                f.txtWayBill.Text = "1192"
                f.txtCost.Text = "1"
                f.txtSellingPrice.Text = "2"
                f.nudQuantity.Text = "5"
                Click(f.btnAdd_Modify)
                Click(f.btnSave)
                ' 20 + 5 = 25 at the item's location.
                Assert.Equal(25D, CDec(Query("SELECT Qty FROM tblItemLocQty WHERE ItemCode=@p0", code).Rows(0)(0)))
                ' The first receipt is found by its waybill and corrected from 20 to 15.
                f.rtbSearchString.Text = "1191"
                Click(f.btnSearchID)
                f.lsbProforma.Items(0).Selected = True
                Assert.Equal(20D, CDec(f.nudQuantity.Text))
                f.nudQuantity.Text = "15"
                Click(f.btnAdd_Modify)
                Click(f.btnSave)
                ' The saved advice line now reads 15.
                Assert.Equal(15D, CDec(Query("SELECT ReceivedQty FROM tblReceiveAdvice WHERE ItemCode=@p0 AND AdviceNo='1191'", code).Rows(0)(0)))
                ' The stock row moved only by the difference between the old and new line: 25 −
                ' (20 − 15) = 20.
                Assert.Equal(20D, CDec(Query("SELECT Qty FROM tblItemLocQty WHERE ItemCode=@p0", code).Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    ''' <summary>Types into the box as Mono delivers a typed key: WM_CHAR to the focused window, which the form sees first (KeyPreview).</summary>
    Private Shared Sub Type(ByVal box As Object, ByVal text As String)
        ' box is Object, so these calls are late-bound. Focus comes first so that GetFocus below
        ' returns this box's window.
        box.Focus()
        ' Selecting the whole text means the typed characters replace it instead of adding to it.
        box.Select(0, box.Text.Length)
        ' XplatUI is a non-public class of the Windows Forms assembly, reached by reflection.
        ' GetType returns Nothing when that assembly has no such class, and the next GetMethod
        ' call then throws.
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic
        ' The focused window is read once, so every character below goes to the same window.
        Dim focused As IntPtr = xplat.GetMethod("GetFocus", flags).Invoke(Nothing, Nothing)
        ' The SendMessage overload is chosen by its single ByRef Message parameter. Reflection
        ' passes it inside an Object array.
        Dim send As Reflection.MethodInfo = xplat.GetMethod("SendMessage", flags, Nothing, {GetType(Message).MakeByRefType()}, Nothing)
        For Each c As Char In text
            ' One &H102 message per character, with the character code as WParam and LParam zero.
            ' Typing "20" sends two messages, '2' then '0'.
            send.Invoke(Nothing, {Message.Create(focused, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
        ' Long enough for frmSale's one-second barcode timer.
        Pump(1500)
    End Sub

    ''' <summary>
    ''' Opens the Sale screen. Saving it empty must be refused. Then two rounds each add the same
    ''' two items through the product picker, type a quantity for the first line and an amount
    ''' received, and save. Each round must get a receipt of its own with two lines.
    ''' </summary>
    <Fact>
    Public Sub J120_TwoSalesInARowGetOneReceiptEachWithTypedQuantityAndAmount()
        Run(Sub()
                Ready()
                Stock("SHOP-J120", "Exercise Book J120", 2.5D, 40)
                Stock("SHOP-J120R", "Ruler J120", 1D, 40)
                ' Cleared so that the exact list of three messages checked below holds only this
                ' sale's messages.
                Messages.Clear()
                MyProject.Forms.frmMainForm.SellToolStripMenuItem.PerformClick()
                Dim sale As frmSale = MyProject.Forms.frmSale
                ' Saving with no lines gives the first expected message, "Select Items to sell".
                Click(sale.btnSave)
                For Each qty As String In {"2", "3"}
                    For Each name As String In {"Exercise Book J120", "Ruler J120"}
                        ' Each item is added through the picker: filter by name, make row 0
                        ' current, then Select. The item must therefore be the first row after
                        ' filtering.
                        Click(sale.btnSearch)
                        Dim picker As frmViewProducts = MyProject.Forms.frmViewProducts
                        picker.txtSearch.Text = name
                        picker.dgvProducts.CurrentCell = picker.dgvProducts.Rows(0).Cells(0)
                        Click(picker.btnSelect)
                    Next
                    ' "Qty0" is the first line's quantity box, which holds the exercise book,
                    ' added first. The ruler keeps quantity 1.
                    Type(sale.tlp.Controls("Qty0"), qty)
                    Type(sale.txtAmtReceived, "20")
                    ' qty is a string, so qty * 2.5 is converted late-bound to Double. With the
                    ' ruler at 1 × 1, a quantity of 2 gives 6 and a quantity of 3 gives 8.5. CStr
                    ' formats the expected text in the current culture.
                    Assert.Equal(CStr(qty * 2.5 + 1), sale.lblTotalCost.Text)
                    Assert.Equal("20", sale.txtAmtReceived.Text)
                    Click(sale.btnSave)
                Next
                ' Exact order: one refusal, then one completion per saved round.
                Assert.Equal({"Select Items to sell", "Sale Complete", "Sale Complete"}, Messages)
                Dim receipts As DataTable = Query("SELECT ReceiptNo, COUNT(*) FROM tblIssues WHERE ItemCode LIKE 'SHOP-J120%' GROUP BY ReceiptNo")
                ' Two receipts of two lines each show that the second round did not reuse or
                ' extend the first receipt. Because both counts are equal, the order of the groups
                ' does not matter.
                Assert.Equal({2, 2}, receipts.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(1))))
                ' The exercise book started at 40 and lost 2 and then 3: 40 − 5 = 35.
                Assert.Equal(35D, CDec(Query("SELECT Qty FROM tblItemLocQty WHERE ItemCode='SHOP-J120'").Rows(0)(0)))
                sale.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' Checks that a sale takes its receipt number from the receipt counter and moves the counter
    ''' on by one, with the counter above 32767.
    ''' </summary>
    <Fact>
    Public Sub J120_ASaleTakesAReceiptNumberAbove32767AndMovesTheCounterOn()
        Run(Sub()
                Ready()
                Stock("SHOP-J120X", "Eraser J120", 1D, 10)
                ' The receipt counter, which fee receipts move too, after many receipts.
                Query("UPDATE receipt SET receiptno=40000")
                Messages.Clear()
                MyProject.Forms.frmMainForm.SellToolStripMenuItem.PerformClick()
                Dim sale As frmSale = MyProject.Forms.frmSale
                Click(sale.btnSearch)
                Dim picker As frmViewProducts = MyProject.Forms.frmViewProducts
                picker.txtSearch.Text = "Eraser J120"
                picker.dgvProducts.CurrentCell = picker.dgvProducts.Rows(0).Cells(0)
                Click(picker.btnSelect)
                Click(sale.btnSave)
                sale.Close()
                Assert.Equal({"Sale Complete"}, Messages)
                ' The sale's receipt number is compared as text, so the column's type does not
                ' matter here.
                Assert.Equal("40000", CStr(Query("SELECT ReceiptNo FROM tblIssues WHERE ItemCode='SHOP-J120X'").Rows(0)(0)))
                ' The counter advanced by one after the sale.
                Assert.Equal(40001, CInt(Query("SELECT receiptno FROM receipt").Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J121_ClassItemIsIssuedOnAStoreIssueVoucherAndTooManyAreRefused()
        Run(Sub()
                Ready()
                ' Code and barcode are both '121121'. The item is linked to the seeded class so it
                ' is offered for that class.
                Stock("121121", "Slate J121", 3D, 10)
                Query("UPDATE tblItems SET barcodeval='121121' WHERE ItemCode='121121'; INSERT INTO tblClassItems (ItemCode, ClassID) VALUES ('121121', @p0)", classID)
                ' Declared outside the lambda so the lambda can fill it and the assertion after
                ' the dialog can read it.
                Dim second As IEnumerable(Of Decimal) = Nothing
                ' These steps go to OnForm before ShowDialog below opens the modal screen.
                ' ShowDialog returns only after f.Close in the last step, so Messages and second
                ' are checked after it.
                OnForm(Of frmIssue)(Sub(f)
                                        f.cboClass.SelectedIndex = Pick(f.cboClass, "SHOP CLASS")
                                        f.txtBarcode.Text = "121121"
                                        f.cboItemCode.SelectedIndex = Pick(f.cboItemCode, "121121 :: Slate J121")
                                        ' 11 is more than the 10 in stock, so this OK must be
                                        ' refused.
                                        f.nudQuantity.Value = 11
                                        f.btnOK.PerformClick()
                                        ' 4 is accepted, leaving 10 − 4 = 6 before the second
                                        ' sale.
                                        f.nudQuantity.Value = 4
                                        f.btnOK.PerformClick()
                                        f.btnSave.PerformClick()
                                        Dim r = Report()
                                        Assert.Equal("elneTec.ReportSIV.rdlc", r.ReportEmbeddedResource)
                                        ' The first voucher's first row names the item.
                                        Assert.Equal("Slate J121", CStr(CType(r.DataSources(0).Value, DataTable).Rows(0)("Article")))
                                        MyProject.Forms.ReportBuiltinViewer.Close()
                                        ' A second sale on the same screen gets a voucher of its own.
                                        f.txtBarcode.Text = "121121"
                                        f.cboItemCode.SelectedIndex = Pick(f.cboItemCode, "121121 :: Slate J121")
                                        f.nudQuantity.Value = 2
                                        Click(f.btnOK)
                                        Click(f.btnSave)
                                        ' ToList evaluates the rows now, before the viewer is
                                        ' closed and the next report replaces its data source.
                                        second = CType(Report().DataSources(0).Value, DataTable).Rows.Cast(Of DataRow).Select(Function(x) CDec(x("Qty"))).ToList()
                                        MyProject.Forms.ReportBuiltinViewer.Close()
                                        f.Close()
                                    End Sub)
                MyProject.Forms.frmIssue.ShowDialog()
                Assert.Contains("Quantity to be issued is not avaliable, Please enter a less quantity or restock", Messages)
                Assert.Contains("Sale Complete", Messages)
                ' The second voucher lists the second sale alone.
                Assert.Equal({2D}, second)
                ' 10 − 4 − 2 = 4.
                Assert.Equal(4D, CDec(Query("SELECT Qty FROM tblItemLocQty WHERE ItemCode='121121'").Rows(0)(0)))
            End Sub)
    End Sub

    ''' <summary>On a cleared Sales screen, shown as a dialog as its menus show it, finds voucher <paramref name="voucher"/>, picks its line,
    ''' scans <paramref name="barcode"/>, issues <paramref name="quantity"/> instead and saves; returns the unit the picked line showed.</summary>
    Private Shared Function ChangeSavedLine(ByVal voucher As String, ByVal barcode As String, ByVal quantity As Integer) As String
        ' Set inside the lambda and returned only after ShowDialog, once the steps have run.
        Dim shown As String = Nothing
        OnForm(Of frmIssue)(Sub(f)
                                ' Starts from a cleared screen, so nothing from an earlier sale on
                                ' it is carried into the search.
                                Click(f.btnClear)
                                f.txtReqNo.Text = voucher
                                Click(f.btnSearchID)
                                ' The first item of the search result is the voucher found by its
                                ' number. Selecting it loads its lines into dgvIssues.
                                f.lsbItems.Items(0).Selected = True
                                ' The item-name column is looked up by name, so its position in
                                ' the grid does not matter.
                                Dim column As Integer = f.dgvIssues.Columns("colItemName").Index
                                f.dgvIssues.CurrentCell = f.dgvIssues.Rows(0).Cells(column)
                                ' Makes that cell current and raises OnCellClick for it, as a
                                ' user's click would, to load the line into the editing fields.
                                ClickOn(f.dgvIssues, "OnCellClick", New DataGridViewCellEventArgs(column, 0))
                                ' Read right after the line is loaded, before the barcode and
                                ' quantity are changed, so it is the unit the saved line showed.
                                shown = f.cboUoM.Text
                                f.txtBarcode.Text = barcode
                                f.nudQuantity.Value = quantity
                                ' The edited quantity is applied to the loaded line with Edit
                                ' Sale, then the voucher is saved.
                                Click(f.btnEditSale)
                                Click(f.btnSave)
                                ' Saving shows the voucher report; it is closed before the screen
                                ' is cleared.
                                Report()
                                MyProject.Forms.ReportBuiltinViewer.Close()
                                ' An empty search and New Sales leave the screen cleared for the next sale on it.
                                f.txtReqNo.Text = ""
                                Click(f.btnSearchID)
                                Click(f.btnClear)
                                f.Close()
                            End Sub)
        ' Runs the steps above; returns after f.Close.
        MyProject.Forms.frmIssue.ShowDialog()
        Return shown
    End Function

    <Fact>
    Public Sub J121_ASavedLineChangedOnItsVoucherRewritesItsOwnStockHistoryOnly()
        Run(Sub()
                Ready()
                Stock("176176", "Crayon J121", 2D, 25)
                ' Adds a unit for the issued lines and links the item to the seeded class. Two
                ' students in that class are the two customers.
                Query("UPDATE tblItems SET barcodeval='176176' WHERE ItemCode='176176'; INSERT INTO tblClassItems (ItemCode, ClassID) VALUES ('176176', @p0); " &
                      "INSERT INTO tblUnits (UnitName, Units, isshow) VALUES ('EACH J121', 'EACH J121', 'Yes'); " &
                      "INSERT INTO Student (student_ID, firstname, lastname, class, sex, Nationality, house, ResidenceType) VALUES ('SHOP121A', 'Ama', 'J121', @p0, 2, 1, 1, 1), ('SHOP121K', 'Kofi', 'J121', @p0, 1, 1, 1, 1)", classID)
                ' Two vouchers of the item as their saves leave them: 2 to Ama yesterday, then 3 to Kofi today.
                For Each line In {New Object() {"9121", "Ama J121", 2, 30, Today.AddDays(-1)}, New Object() {"9122", "Kofi J121", 3, 28, Today}}
                    Query("INSERT INTO tblIssues (ReceiptNo, DateIssued, ItemCode, Article, Qty, Unit, UnitPrice, Discount, TotalPrice, Class, IssueTo, SaleType) VALUES (@p0, @p4, '176176', 'Crayon J121', @p2, 'EACH J121', 2, 0, @p2 * 2, @p5, @p1, 'Cash'); " &
                          "INSERT INTO tblItemLocQtyHistory (ItemCode, Customer, Qty, QtyBefore, QtyAfter, ReceivedDate) VALUES ('176176', @p1, @p2, @p3, @p3 - @p2, @p4)", line(0), line(1), line(2), line(3), line(4), classID)
                Next
                ' Ama's voucher: 4 issued instead of 2.
                ChangeSavedLine("9121", "176176", 4)
                Assert.Contains("Sale Complete", Messages)
                Assert.Equal(4D, CDec(Query("SELECT Qty FROM tblIssues WHERE ReceiptNo='9121'").Rows(0)(0)))
                ' The extra 2 is taken from stock: 25 − (4 − 2) = 23.
                Assert.Equal(23D, CDec(Query("SELECT Qty FROM tblItemLocQty WHERE ItemCode='176176'").Rows(0)(0)))
                ' Ama's row now shows 4; Kofi's row is as his save left it.
                Dim history = Query("SELECT Customer, Qty FROM tblItemLocQtyHistory WHERE ItemCode='176176' ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)) & " " & CDec(r(1))).ToList()
                ' Only the changed voucher's history row shows the new quantity; the second
                ' voucher's row still shows 3.
                Assert.Equal({"Ama J121 4", "Kofi J121 3"}, history)
            End Sub)
    End Sub

    <Fact>
    Public Sub J121_ASavedLineChangedOnItsVoucherKeepsItsUnit()
        Run(Sub()
                Ready()
                Stock("177177", "Chalk J121", 1D, 20)
                ' Two units are added. The saved line uses 'PACK J121', so a unit kept from the
                ' screen's default or first entry would show as a mismatch.
                Query("UPDATE tblItems SET barcodeval='177177' WHERE ItemCode='177177'; INSERT INTO tblClassItems (ItemCode, ClassID) VALUES ('177177', @p0); " &
                      "INSERT INTO tblUnits (UnitName, Units, isshow) VALUES ('TIN J121', 'TIN J121', 'Yes'), ('PACK J121', 'PACK J121', 'Yes'); " &
                      "INSERT INTO tblIssues (ReceiptNo, DateIssued, ItemCode, Article, Qty, Unit, UnitPrice, Discount, TotalPrice, Class, SaleType) VALUES ('9123', @p1, '177177', 'Chalk J121', 2, 'PACK J121', 1, 0, 2, @p0, 'Cash')", classID, Today)
                ' Changes the line from 2 to 3 and gets back the unit the loaded line showed.
                Dim shown As String = ChangeSavedLine("9123", "177177", 3)
                ' The picked line showed the unit it was issued in, and keeps it.
                Assert.Equal("PACK J121", shown)
                ' The voucher still has one line, now 3 in its original unit. "0.00" turns 3 into
                ' "3.00".
                Assert.Equal({"3.00 PACK J121"}, Query("SELECT Qty, Unit FROM tblIssues WHERE ReceiptNo='9123'").Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0)).ToString("0.00") & " " & CStr(r(1))))
            End Sub)
    End Sub

    ''' <summary>
    ''' Covers the Product Details screen. It refuses a product without a name, saves one with a
    ''' picture, and finds the product again by its code. After changes to prices, vendor and class,
    ''' it saves again.
    ''' </summary>
    <Fact>
    Public Sub J122_ProductWithAPictureIsCreatedThenPickedChangedAndSavedAndOneWithoutANameIsRefused()
        Run(Sub()
                Ready()
                ' Adds a two-letter type 'CD' under 'SHOP BOOKS' beside the seeded 'NOTEBOOKS'.
                Query("INSERT INTO tblClient (BusinessName) VALUES ('SHOP VENDOR J122'); INSERT INTO tblItemType (CategoryName, IsShow, ItemType) SELECT MAX(ID), 'Yes', 'CD' FROM tblItemCategory WHERE CategoryName='SHOP BOOKS'")
                Messages.Clear()
                ' The file name includes Port, so each value of Port gets its own picture file.
                MySettings.Default.ProductPictureFile = IO.Path.Combine(IO.Path.GetTempPath(), "elneTec-pix-" & Port & ".jpg")
                MyProject.Forms.frmMainForm.mnuProductDetails.PerformClick()
                Dim f As frmProduct = MyProject.Forms.frmProduct
                f.btnAdd.PerformClick()
                f.cboCategory.SelectedIndex = Pick(f.cboCategory, "SHOP BOOKS")
                ' A two-letter type is picked first, then changed.
                f.cboType.SelectedIndex = Pick(f.cboType, "CD")
                f.cboType.SelectedIndex = Pick(f.cboType, "NOTEBOOKS")
                f.nudUnitSellingPrice.Value = 4
                f.cboIssueUoM.SelectedIndex = Pick(f.cboIssueUoM, "BOX J122")
                ' Index 0 is the first entry of the months list.
                f.cboMonths.SelectedIndex = 0
                ' Everything but the name is filled, so this save must give "Please enter Item
                ' name".
                f.btnSave.PerformClick()
                Assert.Contains("Please enter Item name", Messages)
                ' The code is read after the refused save; the form keeps it for the next save.
                Dim code As String = f.txtItemCode.Text
                f.txtItemName.Text = "Map J122"
                ' A blank 40 × 30 bitmap is enough to be saved as a picture.
                f.picPhoto.Image = New Bitmap(40, 30)
                f.txtFilePath.Text = "map.jpg"
                f.btnSave.PerformClick()
                Dim item As DataRow = Query("SELECT SellingPrice, Picture FROM tblItems WHERE ItemCode=@p0 AND ItemName='Map J122'", code).Rows(0)
                Assert.Equal(4D, CDec(item(0)))
                ' The file at ProductPictureFile is read after the save, and the stored bytes must
                ' begin with its bytes. Take(picture.Length) compares only that prefix.
                Dim picture As Byte() = IO.File.ReadAllBytes(MySettings.Default.ProductPictureFile)
                Assert.Equal(picture, CType(item(1), Byte()).Take(picture.Length))
                ' Lists the products, selects the saved one by its code, and clicks the list to
                ' load it back into the form.
                Click(f.btnSearchID)
                f.lsbProducts.Items.Cast(Of ListViewItem).First(Function(i) i.Text = code).Selected = True
                ClickOn(f.lsbProducts)
                Assert.Equal("Map J122", f.txtItemName.Text)
                f.nudUnitSellingPrice.Value = 5
                f.nudCostPrice.Value = 3
                f.lsbVendor.SetItemChecked(Pick(f.lsbVendor, "SHOP VENDOR J122"), True)
                f.lsbClass.SetItemChecked(Pick(f.lsbClass, "SHOP CLASS"), True)
                Click(f.btnSave)
                ' Exact order: one refusal, one add, one update.
                Assert.Equal({"Please enter Item name", "Product Added", "Product Information was updated"}, Messages)
                item = Query("SELECT SellingPrice, Cost FROM tblItems WHERE ItemCode=@p0", code).Rows(0)
                ' Both prices changed on the second save: selling 5, cost 3.
                Assert.Equal({5D, 3D}, {CDec(item(0)), CDec(item(1))})
                ' The checked vendor and class are saved as one link row each.
                Assert.Equal(1, Query("SELECT * FROM tblVendorItems v JOIN tblClient c ON c.ClientID=v.VendorID WHERE v.ItemCode=@p0 AND c.BusinessName='SHOP VENDOR J122'", code).Rows.Count)
                Assert.Equal(1, Query("SELECT * FROM tblClassItems WHERE ItemCode=@p0 AND ClassID=@p1", code, classID).Rows.Count)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J122_AnEmptyMovementListIsPrintedWithNoTransactionLeftOpen()
        Run(Sub()
                Ready()
                MyProject.Forms.frmMainForm.mnuProductDetails.PerformClick()
                Dim f As frmProduct = MyProject.Forms.frmProduct
                ' The movement list is on the second tab.
                f.TabControl1.SelectedTab = f.TabPage2
                ' The list is saved for printing before the print dialog, which is cancelled.
                OnDialog(Function(d)
                             If d.GetType().Name <> "DialogForm" OrElse d.Text <> "Print" Then Return False
                             ' The cancel is posted with BeginInvoke, so it takes effect once the
                             ' dialog's own message loop runs.
                             d.BeginInvoke(Sub() d.DialogResult = DialogResult.Cancel)
                             Return True
                         End Function)
                Click(f.btnMovementPrint)
                ' A transaction left open would hold every later write the program makes without one of its own.
                Assert.Equal(0, CInt(General.ExecuteSQLReturn("SELECT @@TRANCOUNT")))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J123_ProductListIsShownByCategory()
        Run(Sub()
                Ready()
                Stock("SHOP-J123", "Ruler J123", 1D, 5)
                MyProject.Forms.frmMainForm.mnuProductList.PerformClick()
                Dim f As frmProductList = MyProject.Forms.frmProductList
                ' Only one category is picked, and the report must carry it as its ItemCategory
                ' parameter.
                f.cboCategory.SelectedIndex = Pick(f.cboCategory, "SHOP BOOKS")
                f.btnShow.PerformClick()
                Dim r = Report()
                Assert.Equal("elneTec.ReportProductList.rdlc", r.ReportEmbeddedResource)
                Assert.Contains(CType(r.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow), Function(row) CStr(row("ItemName")) = "Ruler J123")
                MyProject.Forms.ReportBuiltinViewer.Close()
                ' Read after the viewer is closed, from the report object taken before.
                Assert.Equal("SHOP BOOKS", r.Parameters.First(Function(p) p.Name = "ItemCategory").Values(0))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J124_CurrentStockIsFoundByNameAndPrintedOnlyAfterASearch()
        Run(Sub()
                Ready()
                Stock("SHOP-J124", "Pencil J124", 0.5D, 12)
                MyProject.Forms.frmMainForm.mnuCurrentStock.PerformClick()
                Dim f As frmCurrentStock = MyProject.Forms.frmCurrentStock
                ' Print before any search must not show the viewer.
                f.btnPrint.PerformClick()
                Assert.False(MyProject.Forms.ReportBuiltinViewer.Visible)
                f.rtbSearchString.Text = "Pencil J124"
                f.btnSearchID.PerformClick()
                ' Column 3 of the stock grid holds the quantity that Stock gave.
                Assert.Equal(12, CInt(f.dgvStock.Rows(0).Cells(3).Value))
                ' After a search, Print shows the Current Stock report. Its first row is the found
                ' item.
                f.btnPrint.PerformClick()
                Dim r = Report()
                Assert.Equal("elneTec.ReportCurrentStock.rdlc", r.ReportEmbeddedResource)
                Assert.Equal("SHOP-J124", CStr(CType(r.DataSources(0).Value, DataTable).Rows(0)("ItemCode")))
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J125_ItemsReceivedInThePeriodAreListed()
        Run(Sub()
                Ready()
                ' The advice is dated today, inside the yesterday-to-today range searched below.
                Query("INSERT INTO tblReceiveAdvice (AdviceNo, ReceivedDate, Details, ReceivedQty, ItemCode) VALUES ('125', @p0, 'Globe J125', 4, 'SHOP-J125')", Today)
                MyProject.Forms.frmMainForm.mnuReceivedItems.PerformClick()
                Dim f As frmReceiveReport = MyProject.Forms.frmReceiveReport
                f.dtpStartDate.Value = Today.AddDays(-1)
                f.dtpEndDate.Value = Today
                f.btnSearch.PerformClick()
                ' The row is found by the text in column 3; column 5 holds the received quantity.
                Dim row As DataGridViewRow = f.dgvReceivedItems.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = "Globe J125")
                Assert.Equal(4D, CDec(row.Cells(5).Value))
                ' The per-day summary shows the summed balance under Balance.
                Query("UPDATE tblReceiveAdvice SET Balance=3 WHERE ItemCode='SHOP-J125'")
                Click(f.btnSummary)
                row = f.dgvReceivedItems.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = "Globe J125")
                ' In the summary, column 8 is headed Balance and holds the summed balance, 3 for
                ' this one row.
                Assert.Equal("Balance", f.dgvReceivedItems.Columns(8).HeaderText)
                Assert.Equal(3D, CDec(row.Cells(8).Value))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J127_IssuedItemsShowTheStockLeft()
        Run(Sub()
                Ready()
                Stock("SHOP-J127", "Chalk J127", 1D, 7)
                ' The issue row is written directly, so stock stays at the 7 that Stock gave.
                Query("INSERT INTO tblItemsIssued (issueNo, Itemcode, ItemName, Qty) VALUES (127, 'SHOP-J127', 'Chalk J127', 3)")
                MyProject.Forms.frmIssuedStockLeft.Show()
                Dim row As DataGridViewRow = MyProject.Forms.frmIssuedStockLeft.dgvIssued.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "SHOP-J127")
                ' Column 3 shows the stock left, 7, not the 3 issued.
                Assert.Equal(7D, CDec(row.Cells(3).Value))
                MyProject.Forms.frmIssuedStockLeft.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J126_SalesOfThePeriodAreListedAndReported()
        Run(Sub()
                Ready()
                ' A sale line dated today, inside the yesterday-to-today range searched below.
                Query("INSERT INTO tblIssues (Qty, ItemCode, TotalPrice, UnitPrice, DateIssued, Article, ReceiptNo) VALUES (2, 'SHOP-J126', 6, 3, @p0, 'Atlas J126', 9126)", Today)
                MyProject.Forms.frmMainForm.mnuIssuedItems.PerformClick()
                Dim f As frmIssueReport = MyProject.Forms.frmIssueReport
                f.dtpStartDate.Value = Today.AddDays(-1)
                f.dtpEndDate.Value = Today
                f.btnSearch.PerformClick()
                ' Column 5 of the grid holds the article.
                Assert.Contains(f.dgvIssued.Rows.Cast(Of DataGridViewRow), Function(row) CStr(row.Cells(5).Value) = "Atlas J126")
                ' Printing after the search gives the Daily Sales report with the same line.
                f.tsbPrint.PerformClick()
                Dim r = Report()
                Assert.Equal("elneTec.ReportDailySales.rdlc", r.ReportEmbeddedResource)
                Assert.Contains(CType(r.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow), Function(row) CStr(row("Article")) = "Atlas J126")
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J128_PurchaseOrderIsRaisedAndALineWithoutAQuantityIsRefused()
        Run(Sub()
                Ready()
                Query("INSERT INTO tblClient (BusinessName) VALUES ('SHOP VENDOR J128')")
                MyProject.Forms.frmPurchaseOrder.Show()
                Dim f As frmPurchaseOrder = MyProject.Forms.frmPurchaseOrder
                f.cboSupplier.SelectedIndex = Pick(f.cboSupplier, "SHOP VENDOR J128")
                f.rtbProforma.Text = "LPO128"
                f.rtbDescription.Text = "Atlases J128"
                f.rtbUnitPrice.Text = "5"
                ' Quantity is still empty, so this OK must give "Please enter quantity".
                f.btnOK.PerformClick()
                Assert.Contains("Please enter quantity", Messages)
                f.rtbQuantity.Text = "3"
                f.btnOK.PerformClick()
                f.btnSave.PerformClick()
                Assert.Contains("Purchase Order Saved", Messages)
                ' Found by its proforma number; quantity and description must be as entered.
                Dim order As DataRow = Query("SELECT Quantity, UnitPrice, Description FROM tblProductOrder WHERE Proforma='LPO128'").Rows(0)
                Assert.Equal(3D, CDec(order(0)))
                Assert.Equal("Atlases J128", CStr(order(2)))
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' An order saved on screen is listed as undelivered. An earlier order of the same supplier,
    ''' marked received, is not listed.
    ''' </summary>
    <Fact>
    Public Sub J128_AnOrderMarkedReceivedIsNoLongerListedAsUndelivered()
        Run(Sub()
                Ready()
                Query("INSERT INTO tblClient (BusinessName) VALUES ('SHOP VENDOR J128U')")
                MyProject.Forms.frmPurchaseOrder.Show()
                Dim f As frmPurchaseOrder = MyProject.Forms.frmPurchaseOrder
                f.cboSupplier.SelectedIndex = Pick(f.cboSupplier, "SHOP VENDOR J128U")
                f.rtbProforma.Text = "LPO128B"
                f.rtbDescription.Text = "Maps J128"
                f.rtbUnitPrice.Text = "5"
                f.rtbQuantity.Text = "2"
                f.btnOK.PerformClick()
                f.btnSave.PerformClick()
                f.Close()
                ' An earlier order of the same supplier, already marked received.
                Query("INSERT INTO tblProductOrder (Supplier, Proforma, Quantity, Received, Status) SELECT ClientID, 'LPO128A', 2, 'Yes', 'Closed' FROM tblClient WHERE BusinessName='SHOP VENDOR J128U'")
                ' DISTINCT gives one row per order even if the view lists it once per line.
                Dim listed As DataTable = Query("SELECT DISTINCT Proforma FROM vwUndeliveredOrder WHERE BusinessName='SHOP VENDOR J128U'")
                Assert.Equal({"LPO128B"}, listed.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
            End Sub)
    End Sub

    <Fact>
    Public Sub J129_ItemsAreIssuedToAReceiverWhoMustBeNamed()
        Run(Sub()
                Ready()
                Stock("SHOP-J129", "Crayon J129", 2D, 9)
                ' A vendor price of 2 for the item, with vendor ID 1.
                Query("INSERT INTO tblProductVendors (ItemCode, VendorID, Price) VALUES ('SHOP-J129', 1, 2)")
                Dim f As frmShipping = MyProject.Forms.frmShipping
                ' Tag is set before Show, so it is already in place when the form loads.
                f.Tag = "Issue"
                f.Show()
                ' Rows.Add returns the new row's index, which is used to fetch the row.
                Dim row As DataGridViewRow = f.dgvItems.Rows(f.dgvItems.Rows.Add())
                row.Cells("colItemName").Value = "Crayon J129"
                ' After the name and then the quantity are entered, the current cell is moved
                ' between columns 2 and 3, as a user tabbing through would. The total is read only
                ' afterwards.
                f.dgvItems.CurrentCell = row.Cells(2)
                row.Cells("colQty").Value = 3
                f.dgvItems.CurrentCell = row.Cells(3)
                f.dgvItems.CurrentCell = row.Cells(2)
                f.dgvItems.CurrentCell = row.Cells(3)
                ' 3 at a price of 2 gives 6.
                Assert.Equal(6D, CDec(f.lblTotalCost.Text))
                f.tsbSave.PerformClick()
                ' No receiver has been named yet, so this save must be refused.
                Assert.Contains("Please supply Receiver", Messages)
                f.txtReceiver.Text = "Class Teacher J129"
                f.tsbSave.PerformClick()
                Assert.Contains("Transaction Complete", Messages)
                Dim issued As DataRow = Query("SELECT Qty, Price, SubTotal FROM tblItemsIssued WHERE ItemCode='SHOP-J129' AND Receiver='Class Teacher J129'").Rows(0)
                Assert.Equal(3D, CDec(issued(0)))
                Assert.Equal(6D, CDec(issued(2)))
                ' With one line, the grand total equals that line's subtotal of 6.
                Assert.Equal(6D, CDec(Query("SELECT GrandTotal FROM tblItemsIssued WHERE ItemCode='SHOP-J129'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J129_ItemsInStockAreListedForTheLocationPicked()
        Run(Sub()
                Ready()
                Stock("SHOP-J129B", "Brush J129", 1D, 4)
                ' Adds a shown location and a history row putting the item's 4 there.
                Query("INSERT INTO tblLocation (Name, isshow) VALUES ('STORE J129', 'Yes'); " &
                      "INSERT INTO tblItemLocQtyHistory (ItemCode, Location, Qty, QtyBefore, QtyAfter) SELECT 'SHOP-J129B', MAX(id), 4, 0, 4 FROM tblLocation WHERE Name='STORE J129'")
                ' The combo below should list exactly the locations marked as shown.
                Dim locations As Integer = Query("SELECT * FROM tblLocation WHERE isshow='Yes'").Rows.Count
                Dim items As New List(Of String), listed As New List(Of Integer)
                ' The screen is opened twice. A second opening must not duplicate the item rows or
                ' the location entries.
                For pass As Integer = 1 To 2
                    OnForm(Of frmSelectItems)(Sub(f)
                                                  f.cboLocation.SelectedIndex = Pick(f.cboLocation, "STORE J129")
                                                  items.AddRange(f.dgvItemInStock.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colItem").Value)))
                                                  listed.Add(f.cboLocation.Items.Count)
                                                  f.Close()
                                              End Sub)
                    ' Runs the steps above; returns after f.Close.
                    MyProject.Forms.frmSelectItems.ShowDialog()
                Next
                ' One listing of the item per opening.
                Assert.Equal({"Brush J129", "Brush J129"}, items)
                Assert.Equal({locations, locations}, listed)
            End Sub)
    End Sub

    <Fact>
    Public Sub J130_SupplierIsAddedAndOneWithoutATelephoneIsRefused()
        Run(Sub()
                Ready()
                MyProject.Forms.frmMainForm.mnuSuppliers.PerformClick()
                Dim f As frmAddVendor = MyProject.Forms.frmAddVendor
                f.rtbBusinessName.Text = "Shop Books Ltd"
                ' Only the business name is filled, so this save must give "Please enter Telephone
                ' number".
                f.btnSave.PerformClick()
                Assert.Contains("Please enter Telephone number", Messages)
                f.rtbTel1.Text = "0302000130"
                f.btnSave.PerformClick()
                Assert.Contains("New Client has been added to the database", Messages)
                ' The client and its contact row are saved together under the entered name and
                ' telephone.
                Assert.Equal(1, Query("SELECT c.ClientID FROM tblClient c JOIN tblClientContact t ON t.ClientID=c.ClientID WHERE c.BusinessName='Shop Books Ltd' AND t.Phone1='0302000130'").Rows.Count)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J131_IndustryCategoryTypeAndUnitAreAddedAndABlankCategoryIsRefused()
        Run(Sub()
                Ready()
                MyProject.Forms.frmMainForm.mnuItemCategory.PerformClick()
                ' The steps go to OnForm before Add below opens the category form. The first Save
                ' is blank and must be refused.
                OnForm(Of frmCategoryForm)(Sub(f)
                                               f.btnSave.PerformClick()
                                               f.rtbCategory.Text = "SHOP STATIONERY"
                                               f.cboActive.Text = "Yes"
                                               f.btnSave.PerformClick()
                                               f.Close()
                                           End Sub)
                ' Add opens the category form and runs the steps above.
                MyProject.Forms.frmItemCategory.btnAdd.PerformClick()
                Assert.Contains("Please supply Body Type", Messages)
                Assert.Contains("New Category added", Messages)
                Assert.Equal(1, Query("SELECT * FROM tblItemCategory WHERE CategoryName='SHOP STATIONERY' AND IsShow='Yes'").Rows.Count)
                MyProject.Forms.frmItemCategory.Close()
                MyProject.Forms.frmMainForm.mnuIndustry.PerformClick()
                ' Same pattern for industry: steps first, then Add opens the form.
                OnForm(Of frmIndustryForm)(Sub(f)
                                               f.rtbCategory.Text = "SHOP PUBLISHING"
                                               f.cboActive.Text = "Yes"
                                               f.btnSave.PerformClick()
                                               f.Close()
                                           End Sub)
                MyProject.Forms.frmIndustry.btnAdd.PerformClick()
                MyProject.Forms.frmIndustry.Close()
                MyProject.Forms.frmMainForm.mnuItemType.PerformClick()
                ' The new type is filed under the category just added.
                OnForm(Of frmItemTypeForm)(Sub(f)
                                               f.rtbItemType.Text = "PENS J131"
                                               f.cboCategory.SelectedIndex = Pick(f.cboCategory, "SHOP STATIONERY")
                                               f.cboActive.Text = "Yes"
                                               f.btnSave.PerformClick()
                                               f.Close()
                                           End Sub)
                MyProject.Forms.frmItemType.btnAdd.PerformClick()
                MyProject.Forms.frmItemType.Close()
                ' frmUnit's steps register frmUnitForm's steps before clicking its own Add, so the
                ' nested form runs with them. The UOM menu click below opens frmUnit.
                OnForm(Of frmUnit)(Sub(u)
                                       OnForm(Of frmUnitForm)(Sub(f)
                                                                  f.rtbUnitName.Text = "CARTON J131"
                                                                  ' 12 receive pieces per carton, stored as
                                                                  ' MainUnitQty.
                                                                  f.rtbReceivePieces.Text = "12"
                                                                  f.rtbIssuingUnits.Text = "PIECE"
                                                                  f.rtbIssuingPieces.Text = "1"
                                                                  f.cboActive.Text = "Yes"
                                                                  f.btnSave.PerformClick()
                                                                  f.Close()
                                                              End Sub)
                                       u.btnAdd.PerformClick()
                                       u.Close()
                                   End Sub)
                MyProject.Forms.frmMainForm.mnuUOM.PerformClick()
                Assert.Equal(1, Query("SELECT * FROM tblIndustry WHERE IndustryName='SHOP PUBLISHING'").Rows.Count)
                ' The type's CategoryName holds the category's ID, so it is joined on c.ID.
                Assert.Equal(1, Query("SELECT t.ID FROM tblItemType t JOIN tblItemCategory c ON c.ID=t.CategoryName WHERE t.ItemType='PENS J131' AND c.CategoryName='SHOP STATIONERY'").Rows.Count)
                Assert.Equal(12D, CDec(Query("SELECT MainUnitQty FROM tblUnits WHERE UnitName='CARTON J131'").Rows(0)(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub J131_CategoryIsModifiedUnderItsOwnNameAndADuplicateIsRefused()
        Run(Sub()
                Ready()
                MyProject.Forms.frmMainForm.mnuItemCategory.PerformClick()
                Dim g = MyProject.Forms.frmItemCategory
                ' Makes the 'SHOP BOOKS' row current, so Edit opens it.
                g.dgvItemCategory.CurrentCell = g.dgvItemCategory.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(2).Value) = "SHOP BOOKS").Cells(2)
                ' Saving the opened category unchanged must count as an update.
                OnForm(Of frmCategoryForm)(Sub(f)
                                               f.btnSave.PerformClick()
                                               f.Close()
                                           End Sub)
                g.btnEdit.PerformClick()
                Assert.Contains("Category Information is updated", Messages)
                ' The same name is then entered through Add and must be refused.
                OnForm(Of frmCategoryForm)(Sub(f)
                                               f.rtbCategory.Text = "SHOP BOOKS"
                                               f.cboActive.Text = "Yes"
                                               f.btnSave.PerformClick()
                                               f.Close()
                                           End Sub)
                g.btnAdd.PerformClick()
                Assert.Contains("Category already exist. Please add another Category", Messages)
                ' Still one 'SHOP BOOKS' row after the refused add.
                Assert.Equal(1, Query("SELECT * FROM tblItemCategory WHERE CategoryName='SHOP BOOKS'").Rows.Count)
                g.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J132_CategoryIDIsAdjusted()
        Run(Sub()
                Ready()
                ' A category that has received more than 100 items.
                Query("UPDATE tblItemCategory SET CatID=150 WHERE CategoryName='SHOP BOOKS'")
                MyProject.Forms.frmMainForm.AdjustProductIDToolStripMenuItem.PerformClick()
                Dim f As frmAdjustID = MyProject.Forms.frmAdjustID
                f.dgvItemCategory.CurrentCell = f.dgvItemCategory.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = "SHOP BOOKS").Cells(2)
                Dim shown As Decimal
                ' The adjust form must show the category's name and its current 150, then save 40.
                OnForm(Of frmadjustpdtform)(Sub(a)
                                                Assert.Equal("SHOP BOOKS", a.rtbCategory.Text)
                                                shown = a.nudID.Value
                                                a.nudID.Value = 40
                                                a.btnSave.PerformClick()
                                                a.Close()
                                            End Sub)
                ' Edit opens the adjust form and runs the steps above.
                f.btnEdit.PerformClick()
                Assert.Equal(150D, shown)
                Assert.Contains("ID Information is updated", Messages)
                ' MAX(CatID) would still read 150 if the change had not been saved.
                Assert.Equal(40, CInt(Query("SELECT MAX(CatID) FROM tblItemCategory WHERE CategoryName='SHOP BOOKS'").Rows(0)(0)))
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub J133_ClassroomInventoryIsRecordedFoundAndReported()
        Run(Sub()
                Ready()
                MyProject.Forms.frmMainForm.InventoryToolStripMenuItem.PerformClick()
                Dim f As frmClassInventoryRecords = MyProject.Forms.frmClassInventoryRecords
                f.cboClass.SelectedIndex = Pick(f.cboClass, "SHOP CLASS")
                ' The record is saved under term index 2 and academic-year index 0.
                f.cboTerm.SelectedIndex = 2
                f.cboAcademicYear.SelectedIndex = 0
                f.nudChair.Value = 31
                f.rtbChalkBoard.Text = "Cracked"
                f.rtbRemarks.Text = "Good"
                f.btnSave.PerformClick()
                Assert.Contains("Inventory added", Messages)
                f.cboSearchClass.SelectedIndex = f.cboClass.SelectedIndex
                ' A search with term index 0 must find nothing: "No Results found".
                f.cboSearchTerm.SelectedIndex = 0
                f.cboSearchYear.SelectedIndex = 0
                f.btnSearch.PerformClick()
                Assert.Contains("No Results found", Messages)
                ' The same search with the saved term finds the record; column 1 holds its chair
                ' count.
                f.cboSearchTerm.SelectedIndex = 2
                f.btnSearch.PerformClick()
                Assert.Equal(31, CInt(f.dgvData.Rows(0).Cells(1).Value))
                ' The found record is loaded back into the form by clicking its row.
                f.dgvData.CurrentCell = f.dgvData.Rows(0).Cells(0)
                ' Raises OnCellClick for row 0, column 0.
                ClickOn(f.dgvData, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
                Assert.Equal("Cracked", f.rtbChalkBoard.Text)
                Assert.Equal("Good", f.rtbRemarks.Text)
                Assert.Equal("SHOP CLASS", f.cboClass.Text)
                f.btnViewReport.PerformClick()
                Dim r = Report()
                Assert.Equal("elneTec.ReportInventory.rdlc", r.ReportEmbeddedResource)
                ' The inventory report holds the one saved record.
                Assert.Equal(1, CType(r.DataSources(0).Value, DataTable).Rows.Count)
                MyProject.Forms.ReportBuiltinViewer.Close()
                f.Close()
            End Sub)
    End Sub

End Class
