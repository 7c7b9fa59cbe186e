Option Compare Text

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DGVPrinterHelper
Imports DataGridViewAutoFilter
Imports System.IO
Imports elneTec.General
Imports Microsoft.Reporting.WinForms

Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the product shown on the form and returns True, or returns False when ValidateProduct
    ''' rejects a new product. A button text other than "Save" updates the existing rows. "Save"
    ''' inserts tblItems, tblStorageInfo, tblItemUoM and the vendor and class link rows, then bumps
    ''' the category's CatID. Both paths then write the opening stock for the month picked in
    ''' cboMonths into tblBalances and adjust tblItemLocQty. There is no Catch here, so an exception
    ''' from any step reaches the caller.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim SQL As String
        ' The checked class IDs, in the ",3,7" form GetWhichClass builds, are written as text to
        ' tblItems.ClassID on update. The per-class rows in tblClassItems are rebuilt separately
        ' below.
        Dim whichclass As String = GetWhichClass()
        Dim ColumnName As String
        ' Option Compare Text makes this comparison case-insensitive, so "save" or "SAVE" still
        ' counts as an add. "Modify", which the lsbProducts handlers set, takes the update path.
        If btnSave.Text <> "Save" Then
            'this is for modifying a product
            General.TransactionBegin()

            ' The tblItems row is keyed by lblSelectedID.Text, while the statements after it key
            ' on lblItemCodeID.Text. Both labels must hold the product's code for all tables to
            ' update.
            SQL = "UPDATE tblItems SET ItemName =" & General.DBText(txtItemName.Text) & ",Description =" & General.DBText(rtbDescription.Text) & ",CategoryID =" & General.DBCombo(cboCategory) & ",Cost =" & General.DBNum(nudCostPrice.Value) & ",sellingprice =" & General.DBNum(nudUnitSellingPrice.Value) & ",barcodeval =" & General.DBText(txtBarcode.Text) & ",ClassID =" & General.DBText(whichclass) & ",Type =" & General.DBCombo(cboType) & " WHERE itemcode=" & General.DBText(lblSelectedID.Text)
            General.ExecuteSQL(SQL)
            SQL = "UPDATE tblStorageInfo SET ReorderPoint =" & General.DBNum(nudReorderLevel.Value) & ",ReorderQty =" & General.DBNum(nudReorderQty.Value) & " WHERE ItemCode =" & General.DBText(lblItemCodeID.Text)
            General.ExecuteSQL(SQL)
            SQL = "UPDATE tblItemUoM SET StandardUoM =" & General.DBCombo(cboStandardUoM) & ",ShipUoM =" & General.DBCombo(cboIssueUoM) & ",ReceiveUoM =" & General.DBCombo(cboReceivingUoM) & " WHERE ItemCode =" & General.DBText(lblItemCodeID.Text)
            General.ExecuteSQL(SQL)
            ' Vendor links are replaced, not merged. All rows for the item are deleted and only
            ' the currently checked vendors are inserted again, so with nothing checked the
            ' product ends with no vendor rows.
            General.ExecuteSQL("DELETE FROM tblVendorItems WHERE ItemCode=" & General.DBText(lblItemCodeID.Text))
            For a = 0 To lsbVendor.CheckedItems.Count - 1
                SQL = "INSERT INTO tblVendorItems(ItemCode,VendorID) VALUES (" & General.DBText(lblItemCodeID.Text) & ", " & General.DBNum(GetVendorID(lsbVendor.CheckedItems(a).ToString())) & ")"
                General.ExecuteSQLReturn(SQL)
            Next
            ' Class links follow the same delete-then-reinsert rule as the vendor links.
            General.ExecuteSQL("DELETE FROM tblClassItems WHERE ItemCode=" & General.DBText(lblItemCodeID.Text))
            For a = 0 To lsbClass.CheckedItems.Count - 1
                ' GetClassID returns 0 when the class name is not found or the lookup fails, and
                ' that 0 is inserted as the ClassID.
                SQL = "INSERT INTO tblClassItems(ItemCode,ClassID) VALUES (" & General.DBText(lblItemCodeID.Text) & ", " & General.DBNum(GetClassID(lsbClass.CheckedItems(a).ToString())) & ")"
                General.ExecuteSQLReturn(SQL)
            Next
            General.TransactionCommit()
            MsgBox("Product Information was updated", vbInformation, "ElneTec")
        Else

            ' A True result from ValidateProduct stops the add before any transaction begins, so
            ' nothing is written and the caller gets False.
            If ValidateProduct() Then
                Return False
            End If

            General.TransactionBegin()
            Dim categoryCode As Integer
            ' The tblItems insert uses a parameterised command on this separate connection instead
            ' of General.ExecuteSQL. The Finally below closes and disposes the connection on both
            ' success and failure.
            Dim con As SqlConnection = New SqlConnection(connectionString)
            Try
            ' The picture bytes are read from the file at My.Settings.ProductPictureFile after
            ' ResizeImage is called with the chosen path, not from the chosen file itself.
            If txtFilePath.Text <> "" Then
                ResizeImage(txtFilePath.Text)
                Dim fp As FileInfo = New FileInfo(My.Settings.ProductPictureFile)
                Dim s As Stream = fp.OpenRead()
                ' VB array bounds are inclusive, so an upper bound of Length - 1 gives exactly
                ' Length bytes. For example, a 2048-byte file gets indices 0 to 2047.
                Dim b() As Byte = New [Byte](s.Length - 1) {}
                s.Read(b, 0, fp.Length)
                s.Close()
                ' This insert has no barcodeval column, so a product added with a picture stores
                ' no barcode from txtBarcode. The branch without a picture does store it.
                Dim cmd As SqlCommand = New SqlCommand("INSERT INTO tblItems (ItemCode,ItemName,Description,ReceivedDate,CategoryID,Cost,sellingprice,Picture,Type,Remarks) VALUES (@txtItemCode,@txtItemName,@rtbDescription,@Date,@cboCategory,@txtCost,@txtSellingPrice,@PicPath,@cboType,@Remarks)", con)
                Dim pitem As SqlParameter = New SqlParameter("@txtItemCode", SqlDbType.VarChar, 50)
                pitem.Value = txtItemCode.Text
                cmd.Parameters.Add(pitem)
                Dim pname As SqlParameter = New SqlParameter("@txtItemName", SqlDbType.VarChar, 50)
                pname.Value = txtItemName.Text
                cmd.Parameters.Add(pname)
                Dim pdesc As SqlParameter = New SqlParameter("@rtbDescription", SqlDbType.Text)
                pdesc.Value = rtbDescription.Text
                cmd.Parameters.Add(pdesc)
                Dim pdate As SqlParameter = New SqlParameter("@Date", SqlDbType.DateTime)
                ' ShortDate formatting drops the time of day, so ReceivedDate is stored as today
                ' at midnight once SqlClient converts it to DateTime.
                pdate.Value = FormatDateTime(Now, DateFormat.ShortDate)
                cmd.Parameters.Add(pdate)
                Dim pcat As SqlParameter = New SqlParameter("@cboCategory", SqlDbType.Int)
                pcat.Value = DBCombo(cboCategory)
                cmd.Parameters.Add(pcat)
                Dim pcost As SqlParameter = New SqlParameter("@txtCost", SqlDbType.Decimal)
                ' The control's Text is passed here and converted to Decimal when the command
                ' runs. The branch without a picture passes DBNum of Value instead.
                pcost.Value = nudCostPrice.Text
                cmd.Parameters.Add(pcost)
                Dim pselling As SqlParameter = New SqlParameter("@txtSellingPrice", SqlDbType.Decimal)
                pselling.Value = nudUnitSellingPrice.Text
                cmd.Parameters.Add(pselling)
                Dim ppic As SqlParameter = New SqlParameter("@PicPath", SqlDbType.VarBinary)
                ppic.Value = b
                cmd.Parameters.Add(ppic)
                Dim ptype As SqlParameter = New SqlParameter("@cboType", SqlDbType.Int)
                ptype.Value = DBCombo(cboType)
                cmd.Parameters.Add(ptype)
                Dim premarks As SqlParameter = New SqlParameter("@Remarks", SqlDbType.Text)
                premarks.Value = rtbRemarks.Text
                cmd.Parameters.Add(premarks)
                con.Open()
                cmd.ExecuteNonQuery()
            Else
                ' Same columns as the picture branch, minus Picture and plus barcodeval. Both
                ' commands bind parameters by name.
                Dim cmd As SqlCommand = New SqlCommand("INSERT INTO tblItems (ItemCode,ItemName,Description,ReceivedDate,CategoryID,Cost,sellingprice,Type,Remarks,barcodeval) VALUES (@txtItemCode,@txtItemName,@rtbDescription,@Date,@cboCategory,@txtCost,@txtsellingprice,@cboType,@Remarks,@barcode)", con)
                Dim pitem As SqlParameter = New SqlParameter("@txtItemCode", SqlDbType.VarChar, 50)
                pitem.Value = txtItemCode.Text
                cmd.Parameters.Add(pitem)
                Dim pname As SqlParameter = New SqlParameter("@txtItemName", SqlDbType.VarChar, 50)
                pname.Value = txtItemName.Text
                cmd.Parameters.Add(pname)
                Dim pdesc As SqlParameter = New SqlParameter("@rtbDescription", SqlDbType.Text)
                pdesc.Value = rtbDescription.Text
                cmd.Parameters.Add(pdesc)
                Dim pdate As SqlParameter = New SqlParameter("@Date", SqlDbType.DateTime)
                pdate.Value = FormatDateTime(Now, DateFormat.ShortDate)
                cmd.Parameters.Add(pdate)
                Dim pcat As SqlParameter = New SqlParameter("@cboCategory", SqlDbType.Int)
                pcat.Value = DBCombo(cboCategory)
                cmd.Parameters.Add(pcat)
                Dim pcost As SqlParameter = New SqlParameter("@txtCost", SqlDbType.Decimal)
                pcost.Value = DBNum(nudCostPrice.Value)
                cmd.Parameters.Add(pcost)
                Dim pselling As SqlParameter = New SqlParameter("@txtsellingprice", SqlDbType.Decimal)
                pselling.Value = DBNum(nudUnitSellingPrice.Value)
                cmd.Parameters.Add(pselling)
                Dim ptype As SqlParameter = New SqlParameter("@cboType", SqlDbType.Int)
                ptype.Value = DBCombo(cboType)
                cmd.Parameters.Add(ptype)
                Dim premarks As SqlParameter = New SqlParameter("@Remarks", SqlDbType.Text)
                premarks.Value = rtbRemarks.Text
                cmd.Parameters.Add(premarks)
                Dim pbarcode As SqlParameter = New SqlParameter("@barcode", SqlDbType.Text)
                pbarcode.Value = txtBarcode.Text
                cmd.Parameters.Add(pbarcode)
                con.Open()
                cmd.ExecuteNonQuery()
            End If
            Finally
            ' Runs whether ExecuteNonQuery succeeded or threw.
            con.Close()
            con.Dispose()
            End Try
            ' New rows are keyed by txtItemCode.Text, whereas the update path keys on
            ' lblItemCodeID.Text.
            SQL = "INSERT INTO tblStorageInfo (ReorderPoint,ReorderQty,ItemCode) VALUES (" & General.DBText(nudReorderLevel.Text) & ", " & General.DBText(nudReorderQty.Text) & ", " & General.DBText(txtItemCode.Text) & ")"
            General.ExecuteSQLReturn(SQL)
            SQL = "INSERT INTO tblItemUoM(ItemCode,StandardUoM,ShipUoM,ReceiveUoM) VALUES (" & General.DBText(txtItemCode.Text) & ", " & General.DBCombo(cboStandardUoM) & ", " & General.DBCombo(cboIssueUoM) & ", " & General.DBCombo(cboReceivingUoM) & ")"
            General.ExecuteSQLReturn(SQL)
            For a = 0 To lsbVendor.CheckedItems.Count - 1
                SQL = "INSERT INTO tblVendorItems(ItemCode,VendorID) VALUES (" & General.DBText(txtItemCode.Text) & ", " & General.DBNum(GetVendorID(lsbVendor.CheckedItems(a).ToString())) & ")"
                General.ExecuteSQLReturn(SQL)
            Next
            For a = 0 To lsbClass.CheckedItems.Count - 1
                SQL = "INSERT INTO tblClassItems(ItemCode,ClassID) VALUES (" & General.DBText(txtItemCode.Text) & ", " & General.DBNum(GetClassID(lsbClass.CheckedItems(a).ToString())) & ")"
                General.ExecuteSQLReturn(SQL)
            Next
            General.TransactionCommit()
            ' GetItemCount returns the category's current CatID, not an item count. This update
            ' runs after the commit, so a CatID of 12 becomes 13 for the category name in
            ' cboCategory.
            categoryCode = GetItemCount() + 1
            SQL = "UPDATE tblItemCategory SET CatID=" & General.DBNum(categoryCode) & " WHERE CategoryName= " & General.DBText(cboCategory.Text)
            General.ExecuteSQL(SQL)
            MsgBox("Product Added", vbInformation, "ElneTec")
        End If
        ' The month name maps to a balance column; for example, "March" gives "Mar_Open". The name
        ' is concatenated into the SQL below, so it must only come from GetColumnName's fixed
        ' list.
        ColumnName = GetColumnName()
        ' A False result means the item has no tblBalances row for the current year. A new balance
        ' row and a location-1 quantity row are then inserted; otherwise the existing rows are
        ' adjusted.
        If ValidateOpenBalance(txtItemCode.Text) = False Then
            SQL = "INSERT INTO tblBalances (ItemCode," & ColumnName & ",Year) VALUES (" & DBText(txtItemCode.Text) & "," & DBNum(txtOpeningStock.Text) & "," & Today.Year & ")"
            General.ExecuteSQL(SQL)
            ' An empty opening stock box is stored as quantity 0 through the IIf.
            SQL = "INSERT INTO tblItemLocQty (ItemCode,Location,Qty,ReceivedDate) VALUES (" & DBText(txtItemCode.Text) & "," & DBNum(1) & "," & DBText(IIf(txtOpeningStock.Text = String.Empty, 0, txtOpeningStock.Text)) & "," & DBDate(Today) & ")"
            General.ExecuteSQL(SQL)
        Else
            ' Both old values are read before the UPDATE below overwrites the balance. Reversing
            ' this order would make the difference always 0.
            Dim BalQtyBefore As Decimal = GetBalanceQtyBefore(txtItemCode.Text, ColumnName)
            Dim Before As Decimal = GetQtyBefore(txtItemCode.Text)
            SQL = "UPDATE tblBalances SET " & ColumnName & "=" & General.DBNum(txtOpeningStock.Text) & " WHERE ItemCode=" & DBText(txtItemCode.Text) & " AND Year=" & Today.Year
            General.ExecuteSQL(SQL)
            Dim Difference As Decimal
            ' Difference is the old balance minus the new one. For example, with a balance of 50,
            ' a location quantity of 80 and a new entry of 30, Difference is 20 and the quantity
            ' becomes 80 - 20 = 60. With a new entry of 70, Difference is -20 and the quantity
            ' becomes 80 + 20 = 100.
            Difference = BalQtyBefore - Val(txtOpeningStock.Text)
            Dim NewQtyBefore As Decimal
            If BalQtyBefore > Val(txtOpeningStock.Text) Then
                NewQtyBefore = Before - Difference
            ElseIf BalQtyBefore = Val(txtOpeningStock.Text) Then
                NewQtyBefore = BalQtyBefore
            Else
                NewQtyBefore = Before + Math.Abs(Difference)
            End If

            ' When the balance is unchanged, the location quantity is left alone, so the
            ' NewQtyBefore assigned in the equal case is never written.
            If BalQtyBefore <> Val(txtOpeningStock.Text) Then
                ' The WHERE clause filters only on ItemCode, so every location row of the item is
                ' set to the same NewQtyBefore.
                SQL = "UPDATE tblItemLocQty SET Qty =" & DBNum(NewQtyBefore) & " WHERE ItemCode =" & DBText(txtItemCode.Text)
                General.ExecuteSQL(SQL)
            End If


        End If
        Cursor = Cursors.Default
        Return True
    End Function

    ''' <summary>
    ''' Returns the current-year balance in the given month column for the item. With several rows
    ''' the last one read wins, and no row gives 0. Any name not from January to November reads
    ''' Dec_Open. On an error it logs, emails the message and returns 0.
    ''' </summary>
    Private Function GetBalanceQtyBefore(ByVal ItemCode As String, ByVal ColumnName As String) As Decimal
        Dim reader As SqlDataReader
        Try
            Cursor = Cursors.WaitCursor
            Dim SQL As String
            SQL = "SELECT " & ColumnName & " FROM tblBalances WHERE ItemCode=" & General.DBText(ItemCode) & " AND Year=" & General.DBNum(Today.Year)
            reader = CreateReader(SQL)
            Dim BalanceQtyBefore As Decimal
            While reader.Read
                If ColumnName = "Jan_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Jan_Open"))
                ElseIf ColumnName = "Feb_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Feb_Open"))
                ElseIf ColumnName = "Mar_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Mar_Open"))
                ElseIf ColumnName = "Apr_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Apr_Open"))
                ElseIf ColumnName = "May_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("May_Open"))
                ElseIf ColumnName = "Jun_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Jun_Open"))
                ElseIf ColumnName = "Jul_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Jul_Open"))
                ElseIf ColumnName = "Aug_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Aug_Open"))
                ElseIf ColumnName = "Sep_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Sep_Open"))
                ElseIf ColumnName = "Oct_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Oct_Open"))
                ElseIf ColumnName = "Nov_Open" Then
                    BalanceQtyBefore = DBGetDecimal(reader("Nov_Open"))
                Else
                    BalanceQtyBefore = DBGetDecimal(reader("Dec_Open"))
                End If
            End While
            reader.Close()
            reader = Nothing
            Cursor = Cursors.Default
            Return BalanceQtyBefore
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim Msg As String
            Msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Msg)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Maps cboMonths text to a tblBalances column. Under Option Compare Text the month match
    ''' ignores case, and any other text, including an empty box, falls through to "Dec_Open".
    ''' </summary>
    Private Function GetColumnName() As String
        Dim ColumnName As String
        If cboMonths.Text = "January" Then
            ColumnName = "Jan_Open"
        ElseIf cboMonths.Text = "February" Then
            ColumnName = "Feb_Open"
        ElseIf cboMonths.Text = "March" Then
            ColumnName = "Mar_Open"
        ElseIf cboMonths.Text = "April" Then
            ColumnName = "Apr_Open"
        ElseIf cboMonths.Text = "May" Then
            ColumnName = "May_Open"
        ElseIf cboMonths.Text = "June" Then
            ColumnName = "Jun_Open"
        ElseIf cboMonths.Text = "July" Then
            ColumnName = "Jul_Open"
        ElseIf cboMonths.Text = "August" Then
            ColumnName = "Aug_Open"
        ElseIf cboMonths.Text = "September" Then
            ColumnName = "Sep_Open"
        ElseIf cboMonths.Text = "October" Then
            ColumnName = "Oct_Open"
        ElseIf cboMonths.Text = "November" Then
            ColumnName = "Nov_Open"
        Else
            ColumnName = "Dec_Open"
        End If
        Return ColumnName
    End Function

    ''' <summary>
    ''' Returns True when the item has at least one tblItemLocQty row, whatever the quantity. There
    ''' is no Try, so a failed query throws to the caller.
    ''' </summary>
    Private Function ValidateQuantity(ByVal ItemCode As String) As Boolean
        Dim reader As SqlDataReader
        Dim SQL As String
        SQL = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & General.DBText(ItemCode)
        reader = CreateReader(SQL)
        ValidateQuantity = reader.HasRows
        reader.Close()
        reader = Nothing
    End Function

    ''' <summary>
    ''' Returns True when the item already has a tblBalances row for the current year. SaveFormData
    ''' uses this to choose between insert and update.
    ''' </summary>
    Private Function ValidateOpenBalance(ByVal ItemCode As String) As Boolean
        Dim reader As SqlDataReader
        Dim SQL As String
        SQL = "SELECT * FROM tblBalances WHERE ItemCode=" & General.DBText(ItemCode) & " AND Year=" & General.DBNum(Today.Year)
        reader = CreateReader(SQL)
        ValidateOpenBalance = reader.HasRows
        reader.Close()
        reader = Nothing
    End Function

    ''' <summary>
    ''' Returns the CatID stored for the category selected in cboCategory. It gives 0 when no row
    ''' matches or the lookup fails, and the last row wins if several match.
    ''' </summary>
    Private Function GetItemCount() As Integer
        Dim SQL As String
        Dim ItemCount As Integer
        Dim reader As SqlDataReader
        Try
            SQL = "SELECT CatID FROM tblItemCategory WHERE ID=" & General.DBCombo(cboCategory)
            reader = CreateReader(SQL)
            While reader.Read
                ItemCount = DBGetInteger(reader("CatID"))
            End While
            reader.Close()
            reader = Nothing
            Return ItemCount
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim Msg As String
            Msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Msg)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Sets every vendor entry to checkvalue, matching UncheckClass for classes.
    ''' </summary>
    Private Sub UncheckAllVendors(ByVal checkvalue As Boolean)
        For x As Integer = 0 To lsbVendor.Items.Count - 1
            lsbVendor.SetItemChecked(x, checkvalue)
        Next
    End Sub

    ''' <summary>
    ''' Clears all vendor checks, then checks those linked to the item code shown in frmCodes.lblID.
    ''' Items are matched by the integer VendorID through IndexOf.
    ''' </summary>
    Private Sub CheckVendors()
        UncheckAllVendors(False)
        Dim SQL As String
        Dim reader As SqlDataReader
        Dim i As Integer = 1
        Try
            SQL = "SELECT VendorID FROM tblVendorItems WHERE ItemCode=" & General.DBText(frmCodes.lblID.Text)
            reader = CreateReader(SQL)
            While reader.Read
                ' An ID with no matching list item gives index -1, which SetItemChecked rejects.
                ' The exception lands in the Catch and the remaining rows are not checked.
                lsbVendor.SetItemChecked(lsbVendor.Items.IndexOf(DBGetInteger(reader("VendorID"))), True)
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Msg As String
            Msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Msg)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Clears the form and fills it from vwProductDetails for ProductID. If several rows match, the
    ''' last one read wins. Category and type are selected after the reader closes.
    ''' </summary>
    Private Sub GetProductDetails(ByVal ProductID As String)

        Dim reader As SqlDataReader
        Dim SQL As String
        Dim whichitem As Integer = 0
        Dim whichcategory As Integer

        ClearFormControls()

        ' Any runtime error from here on jumps straight to L0, skipping the remaining assignments.
        On Error GoTo L0

        SQL = "SELECT * FROM vwProductDetails WHERE itemCode=" & General.DBText(ProductID)

        reader = CreateReader(SQL)

        While reader.Read
            txtBarcode.Text = General.DBGetText(reader("barcodeval"))
            lblItemCodeID.Text = General.DBGetText(reader("ItemCode"))
            txtItemCode.Text = reader("ItemCode").ToString
            nudReorderLevel.Text = reader("ReorderPoint").ToString
            nudReorderQty.Text = reader("ReorderQty").ToString
            txtItemName.Text = reader("ItemName").ToString
            ' IndexOf finds an item equal to the integer ID. When none matches it returns -1,
            ' which leaves the combo with no selection instead of throwing.
            cboStandardUoM.SelectedIndex = cboStandardUoM.Items.IndexOf(CInt(reader("StandardUoM")))
            cboIssueUoM.SelectedIndex = cboIssueUoM.Items.IndexOf(CInt(reader("ShipUoM")))
            cboReceivingUoM.SelectedIndex = cboReceivingUoM.Items.IndexOf(CInt(reader("ReceiveUoM")))
            whichcategory = CInt(reader("CategoryID"))
            whichitem = CInt(reader("Type"))
            rtbDescription.Text = reader("Description").ToString
            ' A NumericUpDown throws when the value lies outside its Minimum and Maximum, which
            ' sends control to L0.
            nudUnitSellingPrice.Value = General.DBGetDecimal(reader("sellingprice"))
            rtbRemarks.Text = General.DBGetText(reader("Remarks"))
            nudCostPrice.Value = General.DBGetDecimal(reader("Cost"))
        End While

        reader.Close()
        reader = Nothing


        cboCategory.SelectedIndex = cboCategory.Items.IndexOf(whichcategory)
        ' cboType holds ListItemData entries. The one whose ItemData equals the stored Type is
        ' found, then selected by FindString on its text, which picks the first item starting with
        ' that text.
        For Each item As ListItemData In cboType.Items
            If item.ItemData = whichitem Then
                cboType.SelectedIndex = cboType.FindString(item.ItemText)
                Exit For
            End If
        Next
L0:
        GeneralError("frmProduct.GetClientPolicy", Err.GetException)
        ' Resume Next lets the reader cleanup run even if Close itself raises.
        On Error Resume Next
        If Not reader Is Nothing Then
            reader.Close()
            reader = Nothing
        End If
    End Sub

    Private Sub btnSearchID_Click(sender As Object, e As EventArgs) Handles btnSearchID.Click
        GetProducts("all")
    End Sub

    Private Sub rtbSearchString_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbSearchString.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the search box calls GetProducts with an empty string, whereas the search
            ' button passes "all".
            GetProducts("")
        End If
    End Sub

    ''' <summary>
    ''' Same steps as lsbProducts_SelectedIndexChanged. A click on the product already selected also
    ''' reloads it, which SelectedIndexChanged alone would not do.
    ''' </summary>
    Private Sub lsbProducts_Click(sender As Object, e As EventArgs) Handles lsbProducts.Click
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        btnSave.Text = "Modify"
        lblItemCodeID.Text = ""
        PopulateControls()
    End Sub
End Class
