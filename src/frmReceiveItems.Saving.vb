' Saves the rows of the receive-advice grid dgvItems to the database inside one transaction, and
' lets the user add, modify, find and step through receipts by way bill number. Rows reach the
' grid through btnOk_Click once ValidateFormData and a class check pass. btnSave_Click then calls
' SaveFormData, which routes each row by its colID marker ("New", "old" or a saved receipt ID), by
' btnSave.Text and by lblType.Text, and writes items, balances, receipt lines, stock on hand and
' class links. After a successful commit the category table is reloaded from its temp copy and the
' way bill is searched again, and picking a result in lsbProforma calls Populateform. Option
' Compare Text makes the = and <> string comparisons in this file ignore case, so "New" and "new"
' are the same marker.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmReceiveItems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True after the commit and False after a rollback. Any exception inside the Try rolls
    ''' back every row written so far, so a save is all or nothing, and the grid is cleared only on
    ''' success.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        General.TransactionBegin()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim Sql As String
            Dim Qty As Decimal
            Dim lastRowIndex As Integer
            Dim QtyBefore As Decimal
            Dim BeforeQty As Decimal
            Dim varQty As Decimal
            Dim ID As Integer

            Dim ProformaExist As Boolean = False
            ' Each row first works out its new stock figure Qty. At most one write branch below
            ' then applies: the "New" or "old" branch when btnSave.Text is "Save", or the edit
            ' branch for rows holding a saved ID when lblType.Text is "Edit".
            For j As Integer = 0 To Me.dgvItems.Rows.Count - 1
                QtyBefore = GetQtyBefore(dgvItems.Rows(j).Cells("colItemCode").Value.ToString)
                ' A saved receipt's row carries its ID in colID, and the stock already holds the
                ' quantity it was saved with. A row not saved yet holds nothing in the stock.
                BeforeQty = 0
                ' Option Compare Text makes these tests ignore case, so "New" rows are excluded
                ' too. The ID is parsed with CInt, so a non-numeric colID throws and rolls back
                ' the save. The lookup runs under the held transaction, so it sees writes made
                ' earlier in this save.
                If dgvItems.Rows(j).Cells("colID").Value.ToString <> "old" And dgvItems.Rows(j).Cells("colID").Value.ToString <> "new" Then
                    Dim savedQty As New SqlCommand("SELECT ReceivedQty FROM tblReceiveAdvice WHERE ID=@id", General.HyperplusDB, General.HoldTransaction)
                    savedQty.Parameters.AddWithValue("@id", CInt(dgvItems.Rows(j).Cells("colID").Value.ToString))
                    BeforeQty = General.DBGetDecimal(savedQty.ExecuteScalar())
                End If
                ' CDbl on empty or non-numeric cell text throws, and the result is widened to
                ' Decimal by implicit conversion.
                varQty = CDbl(dgvItems.Rows(j).Cells("colQty").Value.ToString)

                Dim Difference As Decimal
                Difference = BeforeQty - varQty
                If lblType.Text <> "" Then
                    ' The stock moves by the change from the saved quantity: stock 25, saved 20
                    ' and grid 15 gives 25 - 5 = 20, and grid 22 gives 25 + 2 = 27. A row not
                    ' saved yet adds its whole quantity.
                    Qty = QtyBefore - Difference ' Difference = BeforeQty - varQty
                Else
                    ' With lblType.Text empty, the whole grid quantity is added even to a saved
                    ' row: stock 25 and grid 10 give 35.
                    Qty = QtyBefore + varQty
                End If
                ' New and old rows are written only while the save button reads "Save". Otherwise
                ' only the edit branch below can touch the database.
                If btnSave.Text = "Save" Then

                    ' A "New" row (in any case) may create the item. Its class links are rebuilt
                    ' from the comma-separated colClass: "3,,5" splits into "3", "" and "5",
                    ' inserts links for 3 and 5, and leaves classText as ",3,5".
                    If dgvItems.Rows(j).Cells("colID").Value.ToString = "New" Then
                        General.ExecuteSQL("DELETE FROM tblClassItems WHERE ItemCode=" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString))

                        Dim strListOfClasses As String() = dgvItems.Rows(j).Cells("colClass").Value.ToString.Split(",")
                        Dim classText As String = ""

                        For i As Integer = 0 To strListOfClasses.Count - 1
                            If strListOfClasses(i) <> String.Empty Then
                                classText = classText & "," & strListOfClasses(i)
                                'save tblClassItems, many classes to one item similar to vendor class
                                Sql = "INSERT INTO tblClassItems(ItemCode,ClassID) " & _
                                "VALUES (" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & ", " & General.DBNum(strListOfClasses(i)) & ")"
                                General.ExecuteSQLReturn(Sql)
                            End If
                        Next


                        ' ValidateProduct returns True when its lookup fails, so such a row takes
                        ' the update branch instead of creating the item.
                        Dim ItemIsNew As Boolean = (ValidateProduct(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) = False)
                        If ItemIsNew Then
                            ' OUTPUT INSERTED.ID returns the new identity as the statement's
                            ' result, which ExecuteSQLReturn hands back as ID for the receipt line
                            ' below. ClassID here takes the raw colClass text, empty entries
                            ' included, whereas the update branch writes the cleaned classText.
                            Sql = "INSERT INTO tblItems (ItemCode,ItemName,Description,ReceivedDate,CategoryID,Cost,sellingprice,Type,ClassID,Remarks)  " & _
                                "OUTPUT INSERTED.ID " & _
                                "VALUES (" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & "," & _
                                General.DBText(dgvItems.Rows(j).Cells("colDetails").Value.ToString) & "," & _
                                General.DBText("") & "," & _
                                General.DBDate(dgvItems.Rows(j).Cells("ColDate").Value.ToString) & "," & _
                                General.DBNum(dgvItems.Rows(j).Cells("colCategory").Value.ToString) & "," & _
                                General.DBNum(dgvItems.Rows(j).Cells("colCostPrice").Value.ToString) & "," & _
                                General.DBNum(dgvItems.Rows(j).Cells("colSellingPrice").Value.ToString) & "," & _
                                General.DBNum(dgvItems.Rows(j).Cells("colType").Value.ToString) & "," & _
                                General.DBText(dgvItems.Rows(j).Cells("colClass").Value.ToString) & "," & _
                                General.DBText("") & _
                                ")"
                            ID = General.ExecuteSQLReturn(Sql)

                            ' GetColumnName supplies a column name that is pasted straight into
                            ' the SQL. The row's quantity becomes the balance in whichever column
                            ' it names, and Year comes from the received-date picker.
                            Dim Year As String = GetColumnName()
                            '//Saving the Balances
                            Sql = "INSERT INTO tblBalances (ItemCode," & Year & ",Year) " & _
                          "VALUES (" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & "," & _
                          General.DBNum(dgvItems.Rows(j).Cells("colQty").Value.ToString) & "," & _
                          General.DBNum(dtpDateReceived.Value.Year) & ")"
                            General.ExecuteSQL(Sql)

                        Else
                            ' Substring(1) drops classText's leading comma, so ",3,5" becomes
                            ' "3,5". If colClass held no non-empty entries, classText is empty,
                            ' Substring(1) throws, and the whole save rolls back.
                            Sql = "UPDATE tblItems SET ReceivedDate=" & General.DBDate(dgvItems.Rows(j).Cells("ColDate").Value.ToString) & ",Cost=" & General.DBNum(dgvItems.Rows(j).Cells("ColCostPrice").Value.ToString) & ",sellingprice=" & General.DBNum(dgvItems.Rows(j).Cells("colSellingPrice").Value.ToString) & ",classid=" & General.DBText(classText.Substring(1)) & " WHERE ItemCode=" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString)
                            General.ExecuteSQL(Sql)
                            ' The existing item's ID is read back so that the receipt line below
                            ' links to it.
                            Sql = "SELECT ID FROM tblItems WHERE ItemCode=" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString)
                            ID = General.ExecuteSQLReturn(Sql)
                        End If

                        ' ItemCodeID takes ID, the row ID of the item inserted or looked up
                        ' above.
                        Sql = "INSERT INTO tblReceiveAdvice (AdviceNo,ReceivedDate,Details,ReceivedQty,ItemCode,ItemCodeID,SellingPrice,costprice,DeliveryType,SRA,ClassID,vocabulary,EnteredBy) VALUES (" & General.DBText(txtWayBill.Text) & "," & _
                              General.DBDate(dgvItems.Rows(j).Cells("colDate").Value.ToString) & "," & _
                              General.DBText(dgvItems.Rows(j).Cells("colDetails").Value.ToString) & "," & _
                              General.DBNum(dgvItems.Rows(j).Cells("colQty").Value.ToString) & "," & _
                              General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & "," & _
                              General.DBNum(ID) & "," & _
                              General.DBNum(dgvItems.Rows(j).Cells("colSellingPrice").Value.ToString) & "," & _
                              General.DBNum(dgvItems.Rows(j).Cells("colCostPrice").Value.ToString) & "," & _
                              General.DBText(dgvItems.Rows(j).Cells("colCategory").Value.ToString) & "," & _
                              General.DBText(dgvItems.Rows(j).Cells("colType").Value.ToString) & "," & _
                              General.DBText(dgvItems.Rows(j).Cells("colClass").Value.ToString) & "," & _
                              General.DBText(dgvItems.Rows(j).Cells("colVendor").Value.ToString) & "," & _
                              General.DBText(General.LoggedInUserName) & ")"
                        ' The receipt columns take these cells: vocabulary from colVendor,
                        ' DeliveryType from colCategory, SRA from colType and ClassID from
                        ' colClass. The "old" branch uses the same mapping, so keep the two
                        ' inserts aligned when changing either.
                        General.ExecuteSQL(Sql)
                        Dim ItemCode As String = dgvItems.Rows(j).Cells("colItemCode").Value.ToString
                        ' If the item has no tblItemLocQty row yet, it gets one at location 1
                        ' holding Qty. Otherwise its quantity is overwritten with Qty and dated
                        ' from the received-date picker. Qty is the absolute new stock, not an
                        ' increment.
                        If ValidateQuantity(ItemCode) = False Then
                            Sql = "INSERT INTO tblItemLocQty (ItemCode,Location,Qty,ReceivedDate) " & _
                          "VALUES (" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & "," & _
                          General.DBNum(1) & "," & _
                          General.DBNum(Qty) & "," & _
                            General.DBDate(dtpDateReceived.Value) & ")"
                            General.ExecuteSQL(Sql)
                        Else
                            Sql = "UPDATE tblItemLocQty SET Qty=" & General.DBNum(Qty) & " ,ReceivedDate=" & General.DBDate(dtpDateReceived.Value) & " WHERE ItemCode=" & General.DBText(ItemCode)
                            General.ExecuteSQL(Sql)
                        End If
                        Dim intUniqueID As Integer
                        ' GetItemCount plus one is written as the CatID of the category chosen in
                        ' cboCategory. That is the form's combo, not the row's colCategory.
                        intUniqueID = GetItemCount() + 1
                        Sql = "UPDATE tblItemCategory SET CatID=" & General.DBNum(intUniqueID) & " WHERE CategoryName= " & General.DBText(cboCategory.Text)
                        General.ExecuteSQL(Sql)
                        SaveItemCode(dgvItems.Rows(j).Cells("colItemCode").Value.ToString, dgvItems.Rows(j).Cells("colDetails").Value.ToString)
                        ' This and the UoM insert run only when this row created the item.
                        If ItemIsNew Then
                            Sql = "INSERT INTO tblStorageInfo (ReorderPoint,ReorderQty,ItemCode) VALUES (" & General.DBNum(0) & ", " & General.DBNum(0) & ", " & General.DBText(ItemCode) & ")"
                            General.ExecuteSQLReturn(Sql)

                            ' The ship unit comes from cboIssueUoM on the form rather than from
                            ' the row. The standard and receive units are written as -1.
                            Sql = "INSERT INTO tblItemUoM(ItemCode,StandardUoM,ShipUoM,ReceiveUoM) VALUES (" & General.DBText(ItemCode) & ", " & _
                            General.DBNum(-1) & ", " & _
                            General.DBCombo(cboIssueUoM) & ", " & _
                            General.DBNum(-1) & ")"
                            General.ExecuteSQLReturn(Sql)
                        End If
                    End If
                    ' An "old" row refers to an item already in tblItems, so it skips item
                    ' creation and takes ItemCodeID from the grid. It writes the same receipt
                    ' columns as the "New" branch, but formats vocabulary, DeliveryType and SRA
                    ' through DBNum.
                    If dgvItems.Rows(j).Cells("colID").Value.ToString = "old" Then
                        Sql = "INSERT INTO tblReceiveAdvice (AdviceNo,ReceivedDate,Details,ReceivedQty,ItemCode,ItemCodeID,SellingPrice,costprice,vocabulary,DeliveryType,SRA,ClassID,EnteredBy) VALUES (" & General.DBText(txtWayBill.Text) & "," & _
                               General.DBDate(dgvItems.Rows(j).Cells("colDate").Value.ToString) & "," & _
                               General.DBText(dgvItems.Rows(j).Cells("colDetails").Value.ToString) & "," & _
                               General.DBNum(dgvItems.Rows(j).Cells("colQty").Value.ToString) & "," & _
                               General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & "," & _
                               General.DBNum(dgvItems.Rows(j).Cells("colItemCodeID").Value.ToString) & "," & _
                               General.DBNum(dgvItems.Rows(j).Cells("colSellingPrice").Value.ToString) & "," & _
                               General.DBNum(dgvItems.Rows(j).Cells("colCostPrice").Value.ToString) & "," & _
                               General.DBNum(dgvItems.Rows(j).Cells("colVendor").Value.ToString) & "," & _
                               General.DBNum(dgvItems.Rows(j).Cells("colcategory").Value.ToString) & "," & _
                               General.DBNum(dgvItems.Rows(j).Cells("coltype").Value.ToString) & "," & _
                               General.DBText(dgvItems.Rows(j).Cells("colclass").Value.ToString) & "," & _
                               General.DBText(General.LoggedInUserName) & ")"
                        General.ExecuteSQL(Sql)
                        Dim ItemCode As String = dgvItems.Rows(j).Cells("colItemCode").Value.ToString
                        If ValidateQuantity(ItemCode) = False Then
                            Sql = "INSERT INTO tblItemLocQty (ItemCode,Location,Qty,ReceivedDate) " & _
                          "VALUES (" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & "," & _
                          General.DBNum(1) & "," & _
                          General.DBNum(Qty) & "," & _
                            General.DBDate(dtpDateReceived.Value) & ")"
                            General.ExecuteSQL(Sql)
                        Else
                            ' Unlike the "New" branch, an existing stock row here is dated Today
                            ' instead of from dtpDateReceived.
                            Sql = "UPDATE tblItemLocQty SET Qty=" & General.DBNum(Qty) & " ,ReceivedDate=" & General.DBDate(Today) & " WHERE ItemCode=" & General.DBText(ItemCode)
                            General.ExecuteSQL(Sql)
                        End If

                        ' Class links are rebuilt after the stock write. The same empty-class rule
                        ' for Substring(1) applies to the item update below.
                        General.ExecuteSQL("DELETE FROM tblClassItems WHERE ItemCode=" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString))

                        Dim strListOfClasses As String() = dgvItems.Rows(j).Cells("colClass").Value.ToString.Split(",")
                        Dim classText As String = ""

                        For i As Integer = 0 To strListOfClasses.Count - 1
                            If strListOfClasses(i) <> String.Empty Then
                                classText = classText & "," & strListOfClasses(i)
                                'save tblClassItems, many classes to one item similar to vendor class
                                Sql = "INSERT INTO tblClassItems(ItemCode,ClassID) " & _
                                "VALUES (" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & ", " & General.DBNum(strListOfClasses(i)) & ")"
                                General.ExecuteSQLReturn(Sql)
                            End If
                        Next

                        Sql = "UPDATE tblItems SET ReceivedDate=" & General.DBDate(dgvItems.Rows(j).Cells("ColDate").Value.ToString) & ",Cost=" & General.DBNum(dgvItems.Rows(j).Cells("ColCostPrice").Value.ToString) & ",sellingprice=" & General.DBNum(dgvItems.Rows(j).Cells("colSellingPrice").Value.ToString) & ",classid=" & General.DBText(classText.Substring(1)) & " WHERE ItemCode=" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString)
                        General.ExecuteSQL(Sql)

                    End If
                End If
                ' Edit mode rewrites each saved receipt in place by its ID. Rows marked "old" or
                ' "new" were handled above or are skipped. OrderedQty and ReceivedQty both take
                ' colQty, and AdviceNo comes from the row's colWayBill rather than from
                ' txtWayBill.
                If lblType.Text = "Edit" Then
                    If dgvItems.Rows(j).Cells("colID").Value.ToString <> "old" And dgvItems.Rows(j).Cells("colID").Value.ToString <> "new" Then


                        Sql = "UPDATE tblReceiveAdvice SET itemcode=" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & ",itemcodeid=" & General.DBText(dgvItems.Rows(j).Cells("colitemcodeid").Value.ToString) & ",AdviceNo=" & General.DBText(dgvItems.Rows(j).Cells("colWayBill").Value.ToString) & ",ReceivedDate=" & General.DBDate(dgvItems.Rows(j).Cells("ColDate").Value.ToString) & ",Details=" & General.DBText(dgvItems.Rows(j).Cells("colDetails").Value.ToString) & ",Vocabulary=" & General.DBText(dgvItems.Rows(j).Cells("colCategory").Value.ToString) & ",OrderedQty=" & General.DBNum(dgvItems.Rows(j).Cells("colQty").Value.ToString) & ",ReceivedQty=" & General.DBNum(dgvItems.Rows(j).Cells("colQty").Value.ToString) & ",costprice=" & General.DBNum(dgvItems.Rows(j).Cells("colcostprice").Value.ToString) & ",SellingPrice=" & General.DBNum(dgvItems.Rows(j).Cells("colSellingPrice").Value.ToString) & ",EnteredBy=" & General.DBText(General.LoggedInUserName) & " WHERE ID=" & General.DBNum(dgvItems.Rows(j).Cells("colID").Value.ToString)
                        General.ExecuteSQL(Sql)
                        Dim ItemCode As String = dgvItems.Rows(j).Cells("colItemCode").Value.ToString

                        ' Edit mode sets stock on hand to Qty, the stock moved by the change
                        ' from the receipt's saved quantity.
                        Sql = "UPDATE tblItemLocQty SET Qty=" & General.DBNum(Qty) & " ,ReceivedDate=" & General.DBDate(Today) & " WHERE ItemCode=" & General.DBText(ItemCode)
                        ' Only an UPDATE is issued, so an item with no tblItemLocQty row gets no
                        ' stock row in this branch.
                        General.ExecuteSQL(Sql)

                        ' Class links are rebuilt here, but tblItems.classid is left untouched in
                        ' this branch.
                        General.ExecuteSQL("DELETE FROM tblClassItems WHERE ItemCode=" & General.DBText(ItemCode))
                        Dim strListOfClasses As String() = dgvItems.Rows(j).Cells("colClass").Value.ToString.Split(",")
                        For i As Integer = 0 To strListOfClasses.Count - 1
                            If strListOfClasses(i) <> String.Empty Then
                                Sql = "INSERT INTO tblClassItems(ItemCode,ClassID) " & _
                                    "VALUES (" & General.DBText(dgvItems.Rows(j).Cells("colItemCode").Value.ToString) & ", " & General.DBNum(strListOfClasses(i)) & ")"
                                General.ExecuteSQL(Sql)
                            End If
                        Next
                    End If
                End If
                lastRowIndex = j
            Next

            ' The way bill counter advances only when the first grid row is "New": way bill 1041
            ' stores 1042. An empty grid makes Rows(0) throw and a non-numeric way bill makes CInt
            ' throw, and both roll back the save.
            If dgvItems.Rows(0).Cells("colID").Value.ToString = "New" Then
                Sql = "UPDATE tblAutoWayBillID SET Auto_ID=" & General.DBNum(CInt(txtWayBill.Text) + 1)
                General.ExecuteSQL(Sql)
            End If
            General.TransactionCommit()
            ' The grid is emptied only after the commit has succeeded.
            dgvItems.Rows.Clear()
            MsgBox("Receive Advice Updated", MsgBoxStyle.OkOnly, "ElneTec")
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' A failure is logged, emailed and shown to the user. The grid is kept, so
            ' the rows can be saved again.
            General.TransactionRollback()
            Me.Cursor = Cursors.Default
            MsgBox("Receive Advice was not saved." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strMessage As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            General.SendEmail(strMessage)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns whether tblItems has any row for the code. On an error it reports through
    ''' GeneralError, closes the reader and returns True, which SaveFormData reads as "item exists".
    ''' </summary>
    Private Function ValidateProduct(ByVal ItemCode As String) As Boolean
        On Error GoTo err_handler

        Dim Sql As String
        Dim dr As SqlClient.SqlDataReader
        Dim varItem As Boolean

        Sql = "SELECT * FROM tblItems WHERE ItemCode=" & General.DBText(ItemCode)

        dr = General.CreateReader(Sql)

        varItem = dr.HasRows

        dr.Close()
        dr = Nothing

        Return varItem

err_handler:
        General.GeneralError("frmProduct.ValidateProduct", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If

        Return True
    End Function

    ''' <summary>
    ''' Sums ReceivedQty over the receipts with the given Proforma, and the While loop reads the
    ''' single aggregate row. On an error it logs, emails and returns Nothing, which as a Decimal is
    ''' 0.
    ''' </summary>
    Private Function CountQtyReceived_tblReceiveAdvice(ByVal Proforma As String) As Decimal
        Dim Sql As String
        Dim dr As SqlClient.SqlDataReader
        Dim qty As Decimal
        Try
            Me.Cursor = Cursors.WaitCursor

            Sql = "SELECT SUM(ReceivedQty) as ReceivedQty FROM tblReceiveAdvice WHERE Proforma=" & General.DBText(Proforma)

            dr = General.CreateReader(Sql)

            While dr.Read = True
                qty = General.DBGetDecimal(dr("ReceivedQty"))
            End While
            dr.Close()
            dr = Nothing
            Me.Cursor = Cursors.Default

            Return qty

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strMessage As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            General.SendEmail(strMessage)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Has no error handler, so a failed query propagates to the caller. Inside SaveFormData that
    ''' rolls back the whole save.
    ''' </summary>
    Private Function ValidateQuantity(ByVal ItemCode As String) As Boolean
        Dim Sql As String
        Dim dr As SqlClient.SqlDataReader
        Dim bln As Boolean

        Sql = "SELECT Qty FROM tblItemLocQty WHERE ItemCode=" & General.DBText(ItemCode)

        dr = General.CreateReader(Sql)

        bln = dr.HasRows

        dr.Close()
        dr = Nothing

        Return bln
    End Function

    ''' <summary>
    ''' Same pattern as CountQtyReceived_tblReceiveAdvice, summing Quantity from tblProductOrder for
    ''' the Proforma. An error yields 0.
    ''' </summary>
    Private Function CountOrderFrom_tblProductOrder(ByVal Proforma As String) As Decimal
        Dim Sql As String
        Dim dr As SqlClient.SqlDataReader
        Dim qty As Decimal

        Try
            Me.Cursor = Cursors.WaitCursor

            Sql = "SELECT SUM(Quantity) as Qty FROM tblProductOrder WHERE Proforma=" & General.DBText(Proforma)

            dr = General.CreateReader(Sql)

            While dr.Read = True
                qty = General.DBGetDecimal(dr("Qty"))
            End While
            dr.Close()
            dr = Nothing
            Me.Cursor = Cursors.Default

            Return qty

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strMessage As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            General.SendEmail(strMessage)
            Return Nothing
        End Try
    End Function

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        FindSupplierProforma(rtbSearchString.Text)
    End Sub

    ''' <summary>
    ''' Refills lsbProforma with the ID and Details of each receipt line matching the way bill. Only
    ''' the exact text "%" uses LIKE and so lists every receipt. Any other text, even one containing
    ''' %, is matched with =.
    ''' </summary>
    Private Sub FindSupplierProforma(ByVal Proforma As String)
        Dim sql As String
        Dim dr As SqlClient.SqlDataReader


        Try
            lsbProforma.Items.Clear()
            If Proforma = "%" Then
                sql = "SELECT id,Details FROM tblReceiveAdvice WHERE AdviceNo like " & General.DBText(Proforma)
            Else
                sql = "SELECT id,Details FROM tblReceiveAdvice WHERE AdviceNo=" & General.DBText(Proforma)
            End If

            dr = General.CreateReader(sql)
            Dim lsv As ListViewItem
            While dr.Read
                lsv = lsbProforma.Items.Add(dr("ID").ToString)
                lsv.SubItems.Add(dr("Details").ToString)
            End While
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMessage As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            General.SendEmail(strMessage)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    ''' <summary>
    ''' Has no Handles clause here. With an empty list, intCount is -1 and selecting that index
    ''' throws.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim intCount As Integer = lsbProforma.Items.Count - 1
        lsbProforma.Items(intCount).Selected = True
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lsbProforma.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Selects the item before or after the first selected one. move is compared as a string, so
    ''' only "previous" and "next" do anything. At the first item "previous" is ignored, and at the
    ''' last item "next" is ignored: with 5 items and index 4 selected, "next" changes nothing. Each
    ''' selection change raises SelectedIndexChanged, which repopulates the form.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If lsbProforma.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim intCurrent As Integer
        ' SelectedIndices(0) is turned into a string and back into an Integer by implicit
        ' conversion.
        intCurrent = lsbProforma.SelectedIndices(0).ToString
        If intCurrent = -1 Then
            Exit Sub
        End If

        If Not intCurrent = 0 Then
            If move = "previous" Then
                Dim intPrevious As Integer = intCurrent - 1
                lsbProforma.Items(intPrevious).Selected = True

            End If
        End If

        If Not intCurrent = lsbProforma.Items.Count - 1 Then
            If move = "next" Then
                Dim intnext As Integer = intCurrent + 1
                lsbProforma.Items(intnext).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every selection change of the ListView, including when an item is deselected.
    ''' </summary>
    Private Sub lsbProforma_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbProforma.SelectedIndexChanged
        Populateform()
    End Sub

    Private Sub rtbSearchString_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbSearchString.KeyDown
        ' Key code 13 is Enter, so pressing Enter runs the same search as btnSearchID.
        If e.KeyCode = 13 Then
            FindSupplierProforma(rtbSearchString.Text)
        End If
    End Sub

    Private Sub rtbSearchString_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbSearchString.TextChanged

    End Sub

    Private Sub rdoPart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub rdoFull_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Validates the entry fields and requires a class, then puts the entry into the grid and
    ''' clears the entry controls. Save is enabled here, and btnSave_Click disables it again after a
    ''' successful save.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_Modify.Click
        If ValidateFormData() = False Then Exit Sub
        If GetWhichClass() = "" Then
            MsgBox("Please select class", MsgBoxStyle.Information, "ElneTec")
            Exit Sub
        End If

        btnSave.Enabled = True
        btnAdd_Modify.Visible = True

        If btnAdd_Modify.Text = "Modify" Then
            If Me.dgvItems.RowCount > 0 Then
                ' In Modify mode the row at currentRowID is removed first and the edited entry is
                ' inserted again, so the grid does not hold both versions. lblType.Text decides
                ' whether the entry goes in as "Modify" or "Edit".
                Me.dgvItems.Rows.RemoveAt(currentRowID)
            End If
            If lblType.Text = "" Then
                InsertIntoDataGridView("Modify")
            Else
                InsertIntoDataGridView("Edit")
            End If
            ClearForm()
            UncheckAllClasses(False)
        Else
            InsertIntoDataGridView("Add")
            ClearForm()
            UncheckAllClasses(False)
        End If

    End Sub

    ''' <summary>
    ''' Checks the fields in order and stops at the first gap, showing a message and focusing that
    ''' control.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        '//txtWayBill must have no blanks
        If txtWayBill.Text = "" Then
            MsgBox("Please enter Way Bill No.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            txtWayBill.Focus()
            Return False
        End If
        If txtSellingPrice.Text = "" Then
            MsgBox("Please enter Selling Price.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            txtSellingPrice.Focus()
            Return False
        End If
        If txtCost.Text = "" Then
            MsgBox("Please enter Cost Price.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            txtCost.Focus()
            Return False
        End If
        If txtItemCode.Text = "" Then
            MsgBox("Item Code not supplied. Select type to generate Item Code", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            cboType.Focus()
            Return False
        End If
        ' Val reads leading digits only, so "abc" gives 0 and is rejected, "2.5" passes, and "3x"
        ' passes as 3.
        If Val(nudQuantity.Text) <= 0 Then
            MsgBox("Enter quantity", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            nudQuantity.Focus()
            Return False
        End If
        ' An existing item needs a selection in cboItem. A new item needs details and a vendor
        ' instead.
        If rdoExist.Checked = True Then
            If cboItem.SelectedIndex = -1 Then
                MsgBox("Select Item", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
                cboItem.Focus()
                Return False
            End If
        Else
            If txtDetails.Text = "" Then
                MsgBox("Enter Item", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
                txtDetails.Focus()
                Return False
            End If
            If cboVendor.SelectedIndex = -1 Then
                MsgBox("Select vendor", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
                cboVendor.Focus()
                Return False
            End If
        End If
        Return True

    End Function



    ''' <summary>
    ''' The follow-up steps run only after SaveFormData returns True. On failure the grid and
    ''' buttons stay as they were, so the save can be retried. The way bill is searched again so the
    ''' list shows the saved lines.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If SaveFormData() = False Then Exit Sub
        UpdateItemCategoryFromTable()
        FindSupplierProforma(txtWayBill.Text)
        btnSave.Enabled = False
        btnAdd_Modify.Visible = True
    End Sub

    ''' <summary>
    ''' Replaces every row of tblItemCategory with the rows of tblTempItemCategory, running after
    ''' SaveFormData has committed. TRUNCATE runs first, so between the two statements the table is
    ''' empty.
    ''' </summary>
    Private Sub UpdateItemCategoryFromTable()
        Dim strsql As String = ""
        strsql = "TRUNCATE TABLE tblItemCategory"
        General.ExecuteSQL(strsql)
        strsql = "INSERT INTO tblItemCategory (categoryName,isShow,CatID)  (SELECT categoryName,isShow,CatID FROM tblTempItemCategory)"
        General.ExecuteSQL(strsql)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ClearForm()
    End Sub

    Private Sub nudQuantity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nudQuantity.KeyPress
        ' Accepts digits, Backspace (8) and one period (46). A second period is rejected because
        ' the text already contains one, so "12.5" refuses another ".". The sender is cast to
        ' TextBox, so the control must be one.
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then

                If CType(sender, TextBox).Text.Contains(".") Then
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
    ''' Same filter as nudQuantity_KeyPress, applied to the selling price.
    ''' </summary>
    Private Sub txtSellingPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSellingPrice.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then

                If CType(sender, TextBox).Text.Contains(".") Then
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
    ''' Refills cboCategory with the categories whose isshow is 'Yes', sorted by name, each as a
    ''' ListItemData pairing the name with its ID. The combo is cleared before the error handler is
    ''' set. On an error GeneralError reports it and the reader is closed.
    ''' </summary>
    Private Sub GetCategory()
        cboCategory.Items.Clear()
        On Error GoTo err_handler

        Dim sql As String
        Dim dr As SqlClient.SqlDataReader
        sql = "SELECT CategoryName,ID FROM tblItemCategory WHERE isshow='Yes' ORDER BY CategoryName"
        dr = General.CreateReader(sql)

        While dr.Read
            cboCategory.Items.Add(New ListItemData(General.DBGetText(dr("CategoryName")), General.DBGetInteger(dr("id"))))
        End While
        dr.Close()
        dr = Nothing
        Exit Sub
err_handler:
        General.GeneralError("frmProduct.GetCategory", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
    End Sub
End Class
