' Fills the product form's lookup controls from the database and checks a product before it is
' saved. On load, categories, locations, vendors, units, item types, suppliers and classes are
' each read through CreateReader, mostly into list or combo items that pair a display text with an
' id, while location names feed an autocomplete list used when typing into the location grid.
' Choosing a category reloads the item types filtered by it. The ID lookups, product search, photo
' loading and resizing, and the two validation functions work off the same controls. Option
' Compare Text makes the string tests here, such as the Reload and search-mode checks,
' case-insensitive.
Option Compare Text
Imports elneTec.My.Resources
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Imaging
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every lookup in a fixed order, and an empty argument picks each loader's sorted query.
    ''' GetCategory runs before GetItemType because the item-type query without Reload is filtered
    ''' on the category combo through DBCombo.
    ''' </summary>
    Private Sub frmProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim StrEmpty As String = ""

        GetCategory(StrEmpty)
        GetLocations(StrEmpty)
        GetVendors(StrEmpty)
        GetUoM(StrEmpty)
        GetItemType(StrEmpty)
        GetSupplier()
        GetClass()
        ' cboSearch and cboCurrency must already hold items: indexes 0 and 1 throw if the lists
        ' are shorter, and GetCurrency is not called here.
        cboSearch.SelectedIndex = 0

        cboCurrency.SelectedIndex = 1


        ''' Add opening dummy row
        dgvLocation.Rows(0).Cells(0).Value = "Accra"
        ' Assumes dgvLocation already has a row 0; column 0 is the cell that gets location
        ' autocomplete when edited.
        dgvLocation.Rows(0).Cells(1).Value = 0


    End Sub
    ''' <summary>
    ''' Fills cboCurrency with each currency symbol paired with its id, ordered by currency type
    ''' name. The id is turned to text and parsed with CInt, so a non-numeric id raises.
    ''' </summary>
    Private Sub GetCurrency()

        cboCurrency.Items.Clear()
        On Error GoTo errHandler
        Dim SQL As String

        SQL = "SELECT id,symbol FROM tblCurrencyType ORDER BY CurrencyType"

        Dim rsR = CreateReader(SQL)

        While rsR.Read
            cboCurrency.Items.Add(New ListItemData(rsR.Item("symbol").ToString, CInt(rsR.Item("id").ToString)))
        End While

        rsR.Close()
        rsR = Nothing
' The handler reports through GeneralError, then closes the reader if it is still held, under
' Resume Next so a failing Close cannot raise again.
errHandler:
        GeneralError("frmCurrency.GetCurrency()", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Clears the class list and refills it with visible classes, leaving out ids 233 and 234. On
    ''' failure the exception is logged, mailed as message plus stack trace, and the reader closed.
    ''' </summary>
    Private Sub GetClass()
        Dim SQL As String
        Dim rsR As SqlClient.SqlDataReader = Nothing

        Try
            UncheckAllClasses(False)
            lsbClass.Items.Clear()
            SQL = "SELECT classID,CLASSNAME FROM CLASS WHERE isshow='Yes' AND ClassID <> '233' AND ClassID <> '234' AND ISSHOW='Yes' ORDER BY CLASSNAME ASC"
            rsR = CreateReader(SQL)

            While rsR.Read
                lsbClass.Items.Add(New ListItemData(CStr(rsR.Item("classname")), CInt(rsR.Item("classID"))))
            End While
            rsR.Close()
            rsR = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
            If rsR IsNot Nothing Then
                rsR.Close()
                rsR = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Reloads item types without Reload, so cboType lists only types whose CategoryName matches
    ''' the new category selection.
    ''' </summary>
    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        GetItemType("")
    End Sub
    ''' <summary>
    ''' Passing "Reload" (any letter case) drops the ORDER BY, so rows come in whatever order the
    ''' server returns; any other value sorts by category name. Each item carries the name and id
    ''' read through DBGetText and DBGetInteger.
    ''' </summary>
    Private Sub GetCategory(str As String)

        cboCategory.Items.Clear()
        On Error GoTo errHandler
        Dim SQL As String

        If str = "Reload" Then
            SQL = "SELECT CategoryName,ID FROM tblItemCategory WHERE isshow='Yes'"
        Else
            SQL = "SELECT CategoryName,ID FROM tblItemCategory WHERE isshow='Yes' ORDER BY CategoryName"
        End If

        Dim rsR = CreateReader(SQL)

        While rsR.Read
            cboCategory.Items.Add(New ListItemData(DBGetText(rsR.Item("CategoryName")), DBGetInteger(rsR.Item("id"))))
        End While

        rsR.Close()
        rsR = Nothing
errHandler:
        GeneralError("frmProduct.GetCategory", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If
    End Sub
    ''' <summary>
    ''' With "Reload" every visible item type is listed; otherwise only those whose CategoryName
    ''' equals the value DBCombo builds from cboCategory. Type text and id are read with CStr and
    ''' CInt, so a null in either column raises.
    ''' </summary>
    Private Sub GetItemType(str As String)

        cboType.Items.Clear()
        On Error GoTo errHandler
        Dim SQL As String

        If str = "Reload" Then
            SQL = "SELECT * FROM tblItemType WHERE isshow='Yes'"
        Else
            SQL = "SELECT * FROM tblItemType WHERE isshow='Yes' and CategoryName=" & DBCombo(cboCategory) & " ORDER BY CategoryName"
        End If

        Dim rsR = CreateReader(SQL)

        While rsR.Read
            cboType.Items.Add(New ListItemData(CStr(rsR.Item("ItemType")), CInt(rsR.Item("id"))))
        End While

        rsR.Close()
        rsR = Nothing
errHandler:
        GeneralError("frmProduct.GetItemType", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Appends names to LocationAutoComplete without clearing it first, so each call adds the names
    ''' again. This collection is what the location grid's name cell suggests from.
    ''' </summary>
    Private Sub GetLocations(str As String)
        On Error GoTo errHandler
        Dim SQL As String

        If str = "Reload" Then
            SQL = "SELECT Name FROM tblLocation WHERE isshow='Yes'"
        Else
            SQL = "SELECT Name FROM tblLocation WHERE isshow='Yes' ORDER BY Name"
        End If

        Dim rsR = CreateReader(SQL)
        While rsR.Read
            LocationAutoComplete.Add(CStr(rsR.Item("Name")))
        End While

        rsR.Close()
        rsR = Nothing
errHandler:
        GeneralError("frmProduct.GetLocations()", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Looks up a location id by exact name. If several rows match, the loop keeps the last one
    ''' read; if none match, the result stays at the Integer default of 0.
    ''' </summary>
    Private Function GetLocationID(str As String) As Integer
        Dim ID As Integer
        On Error GoTo errHandler
        Dim SQL As String

        SQL = "SELECT id FROM tblLocation WHERE Name=" & DBText(str)
        Dim rsR = CreateReader(SQL)

        While rsR.Read
            ID = CInt(rsR.Item("id"))
        End While

        rsR.Close()
        rsR = Nothing
errHandler:
        GeneralError("frmProduct.GetLocationID()", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If

        Return ID
    End Function
    ''' <summary>
    ''' Same lookup for a ClientID by BusinessName: last matching row wins, 0 when nothing matches.
    ''' The success path returns before the handler, and after an error the handler returns whatever
    ''' ID held when the error hit.
    ''' </summary>
    Private Function GetVendorID(str As String) As Integer
        Dim ID As Integer
        On Error GoTo errHandler
        Dim SQL As String

        SQL = "SELECT ClientID FROM tblClient WHERE BusinessName=" & DBText(str)
        Dim rsR = CreateReader(SQL)

        While rsR.Read
            ID = CInt(rsR.Item("ClientID"))
        End While

        rsR.Close()
        rsR = Nothing

        Return ID

errHandler:
        GeneralError("frmProduct.GetVendorID()", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If

        Return ID
    End Function
    ''' <summary>
    ''' Fills the product ListView with item code in the first column and item name as a sub-item.
    ''' "all" in any case lists every item ordered by category id; otherwise cboSearch.Text picks
    ''' which column is matched with LIKE against the search box text, ordered by item name.
    ''' </summary>
    Private Sub GetProducts(SearchType As String)
        Dim SQL As String

        lsbProducts.Items.Clear()
        On Error GoTo errHandler

        If SearchType.ToLower = "all" Then
            SQL = "SELECT ID,ItemCode,itemname FROM vwItemCategory ORDER BY categoryID"
        Else
            If cboSearch.Text = "Name" Then
                SQL = "SELECT ItemCode,itemname FROM vwItemCategory WHERE ItemName like " & DBText(rtbSearchString.Text) & " ORDER BY ItemName ASC"
            ElseIf cboSearch.Text = "Item Code" Then
                SQL = "SELECT ItemCode,itemname FROM vwItemCategory WHERE ItemCode like " & DBText(rtbSearchString.Text) & " ORDER BY ItemName ASC"
            ElseIf cboSearch.Text = "Category" Then
                SQL = "SELECT ItemCode,itemname FROM vwItemCategory WHERE CategoryName like " & DBText(rtbSearchString.Text) & " ORDER BY ItemName ASC"
            End If
        End If

        Dim rsR = CreateReader(SQL)

        Dim New_Item As ListViewItem

        While rsR.Read

            ' Items.Add returns the new row, so the item name can be attached to it as its second
            ' column.
            New_Item = lsbProducts.Items.Add(rsR.Item("ItemCode").ToString)
            New_Item.SubItems.Add(rsR.Item("ItemName").ToString)

        End While

        rsR.Close()
        rsR = Nothing
errHandler:
        GeneralError("frmProduct.GetProducts()", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Fills the standard, issue and receiving unit combos with the same list, adding each unit
    ''' both as an id-bearing item and as an autocomplete entry. The autocomplete sources are
    ''' appended to, not cleared, so a second call repeats entries.
    ''' </summary>
    Private Sub GetUoM(str As String)

        cboStandardUoM.Items.Clear()
        cboIssueUoM.Items.Clear()
        cboReceivingUoM.Items.Clear()

        ' BeginUpdate stops the three combos repainting on every added item; each must be matched
        ' by EndUpdate, which is why both the normal path and the handler call it.
        cboStandardUoM.BeginUpdate()
        cboIssueUoM.BeginUpdate()
        cboReceivingUoM.BeginUpdate()

        On Error GoTo errHandler
        Dim SQL As String

        If str = "Reload" Then
            SQL = "SELECT id,units FROM tblUnits WHERE isshow='Yes'"
        Else
            SQL = "SELECT id,units FROM tblUnits WHERE isshow='Yes' ORDER BY UnitName"
        End If

        Dim rsR = CreateReader(SQL)

        While rsR.Read
            cboStandardUoM.Items.Add(New ListItemData(DBGetText(rsR.Item("Units")), CInt(rsR.Item("id"))))
            cboIssueUoM.Items.Add(New ListItemData(DBGetText(rsR.Item("Units")), CInt(rsR.Item("id"))))
            cboReceivingUoM.Items.Add(New ListItemData(DBGetText(rsR.Item("Units")), CInt(rsR.Item("id"))))

            cboStandardUoM.AutoCompleteCustomSource.Add(DBGetText(rsR.Item("Units")))
            cboIssueUoM.AutoCompleteCustomSource.Add(DBGetText(rsR.Item("Units")))
            cboReceivingUoM.AutoCompleteCustomSource.Add(DBGetText(rsR.Item("Units")))
        End While

        rsR.Close()
        rsR = Nothing
        cboStandardUoM.EndUpdate()
        cboIssueUoM.EndUpdate()
        cboReceivingUoM.EndUpdate()
        ' Keeps the success path from running into the handler below.
        Exit Sub
errHandler:
        GeneralError("frmProduct.GetCategory", Err.GetException())
        On Error Resume Next
        cboStandardUoM.EndUpdate()
        cboIssueUoM.EndUpdate()
        cboReceivingUoM.EndUpdate()

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If
    End Sub
    ''' <summary>
    ''' When a cell in column 0 enters edit mode, its TextBox editor gets suggest-and-append
    ''' completion over the location names gathered by GetLocations.
    ''' </summary>
    Private Sub dgvLocation_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgvLocation.EditingControlShowing
        Dim txtBox As TextBox
        If dgvLocation.CurrentCell.ColumnIndex = 0 Then
            ' Setup for the entry into the cell
            If TypeOf e.Control Is TextBox Then
                txtBox = CType(e.Control, TextBox)
                txtBox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                txtBox.AutoCompleteSource = AutoCompleteSource.CustomSource
                txtBox.AutoCompleteCustomSource = LocationAutoComplete
                txtBox = Nothing

            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills lsbVendor with every client, business name as text and ClientID as value; Reload
    ''' leaves the rows unsorted.
    ''' </summary>
    Private Sub GetVendors(str As String)
        lsbVendor.Items.Clear()
        On Error GoTo errHandler

        Dim SQL As String
        If str = "Reload" Then
            SQL = "SELECT * FROM tblClient"
        Else
            SQL = "SELECT * FROM tblClient ORDER BY BusinessName"
        End If

        Dim rsR = CreateReader(SQL)

        While rsR.Read
            lsbVendor.Items.Add(New ListItemData(CStr(rsR.Item("BusinessName")), CInt(rsR.Item("ClientID"))))
        End While
        rsR.Close()
        rsR = Nothing
errHandler:
        GeneralError("frmProduct.GetVendors", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Fills cboVendor from the same client table, always sorted by business name. The combo is not
    ''' cleared first, so calling this again would add the clients twice. On error the exception is
    ''' logged, the reader closed, then message and stack trace mailed.
    ''' </summary>
    Private Sub GetSupplier()
        Dim rsR As SqlClient.SqlDataReader = Nothing
        Dim SQL As String

        Try


            SQL = "SELECT ClientID,BusinessName FROM tblClient ORDER BY BusinessName ASC"
            rsR = CreateReader(SQL)

            While rsR.Read
                cboVendor.Items.Add(New ListItemData(CStr(rsR.Item("BusinessName")), CInt(rsR.Item("ClientID"))))
            End While

            rsR.Close()
            rsR = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If rsR IsNot Nothing Then
                rsR.Close()
                rsR = Nothing
            End If
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
        End Try

    End Sub
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        With Me.ofdSelectPhoto

            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg|PNG|*.png"
            ' FilterIndex is one-based, so 4 preselects the JPEGs filter.
            .FilterIndex = 4

        End With
        If Me.ofdSelectPhoto.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The previous image is disposed only after the new one is shown, so the PictureBox
            ' never holds a disposed image. Image.FromFile keeps the chosen file locked while the
            ' image is in use.
            Dim oldImage As Image = picPhoto.Image
            picPhoto.Image = Image.FromFile(Me.ofdSelectPhoto.FileName)
            If oldImage IsNot Nothing Then oldImage.Dispose()
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            picPhoto.BorderStyle = BorderStyle.Fixed3D
            txtFilePath.Text = Me.ofdSelectPhoto.FileName
        End If
    End Sub

    ''' <summary>
    ''' Redraws the current picPhoto image into a 193 by 103 bitmap with bicubic interpolation,
    ''' stretching it to that size whatever its aspect ratio: a 386 by 206 photo is halved on each
    ''' side. The small bitmap is then shown and written to My.Settings.ProductPictureFile.
    ''' picPhoto.Image must be set, or DrawImage raises.
    ''' </summary>
    Private Sub ResizeImage(ByVal PicPath As String)

        Dim width As Integer = 193
        Dim height As Integer = 103

        Dim bmPhotoSmall As Bitmap = New Bitmap(width, height)

        ''Small Size-Size match off other items
        Dim gSmall As Graphics = Graphics.FromImage(bmPhotoSmall)
        gSmall.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        gSmall.DrawImage(picPhoto.Image, 0, 0, bmPhotoSmall.Width, bmPhotoSmall.Height)
        gSmall.Dispose()

        ' AutoSize makes the PictureBox take the bitmap's 193 by 103 size instead of stretching
        ' it.
        picPhoto.SizeMode = PictureBoxSizeMode.AutoSize
        picPhoto.Image = bmPhotoSmall
        picPhoto.Invalidate()
        bmPhotoSmall.Save(My.Settings.ProductPictureFile)

    End Sub
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Checks required fields in order and stops at the first gap, showing a message and moving
    ''' focus to that control before returning False. Category, issue unit and month must be picked
    ''' from their lists, while the type only needs text. Standard and receiving units are not
    ''' checked here.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If Trim(txtItemCode.Text) = "" Then
            MsgBox("Please enter Itemcode", MsgBoxStyle.Exclamation, "ElneTec")
            txtItemCode.Focus()
            Return False
        End If

        If Trim(txtItemName.Text) = "" Then
            MsgBox("Please enter Item name", MsgBoxStyle.Exclamation, "ElneTec")
            txtItemName.Focus()
            Return False
        End If

        ' Trim turns the price into text, which VB then compares numerically with 0, so a price of
        ' 0 or 0.00 fails and 0.01 passes.
        If Trim(nudUnitSellingPrice.Value) = 0 Then
            MsgBox("Please enter unit price", MsgBoxStyle.Exclamation, "ElneTec")
            nudUnitSellingPrice.Focus()
            Return False
        End If

        If cboCategory.SelectedIndex = -1 Then
            MsgBox("Please select category", MsgBoxStyle.Exclamation, "ElneTec")
            cboCategory.Focus()
            Return False
        End If

        If Trim(cboType.Text) = "" Then
            MsgBox("Please supply type", MsgBoxStyle.Exclamation, "ElneTec")
            cboType.Focus()

            Return False
        End If

        If cboIssueUoM.SelectedIndex = -1 Then
            MsgBox("Please select Issue Unit of Measurement", MsgBoxStyle.Exclamation, "ElneTec")
            cboIssueUoM.Focus()
            Return False
        End If
        If cboMonths.SelectedIndex = -1 Then
            MsgBox("Please select Month of Opening Stock", MsgBoxStyle.Exclamation, "ElneTec")
            cboMonths.Focus()
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Returns True when an item with the entered code already exists in tblItems, after telling
    ''' the user, and False when the code is free. HasRows answers without reading any row.
    ''' </summary>
    Private Function ValidateProduct() As Boolean
        On Error GoTo errHandler
        Dim rsR As SqlClient.SqlDataReader

        Dim b As Boolean
        Dim SQL = "SELECT * FROM tblItems WHERE ItemCode=" & DBText(txtItemCode.Text)
        rsR = CreateReader(SQL)
        b = rsR.HasRows
        rsR.Close()
        rsR = Nothing

        If b = True Then
            MsgBox("Product already exist. Please add another product")
        End If

        Return b

' On any error the function also returns True, so a failed check looks the same to the caller as a
' duplicate code.
errHandler:
        GeneralError("frmProduct.ValidateProduct", Err.GetException())
        On Error Resume Next

        If rsR IsNot Nothing Then
            rsR.Close()
            rsR = Nothing
        End If
        Return True
    End Function
End Class
