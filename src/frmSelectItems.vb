' Fills a location combo box when the form loads, and each location chosen lists its items from
' vwItemQty in the grid. Clicking the fourth column of an item row shows that item's quantity on
' hand and its picture, and double-clicking an item name copies it to General.gblItemName. Each
' query opens a reader through General.CreateReader; on error it reports through
' General.GeneralError and closes the reader. Option Compare Text makes string tests such as the
' "Reload" check ignore case.
Option Compare Text

Imports System.IO

Public Class frmSelectItems
    Private Sub FrmSelectItems_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub btnClose_Click_1(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ClearDataGridViewContent()
        ' Rows are cleared only while the grid is visible, so a hidden grid keeps its old rows and
        ' new ones are added after them.
        If Me.dgvItemInStock.Visible = True Then
            Me.dgvItemInStock.Rows.Clear()
            Me.dgvItemInStock.AllowUserToAddRows = True
        End If
    End Sub

    Private Sub FrmSelectItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboSearch.SelectedIndex = 0
        ' Any argument other than "Reload" takes the query sorted by Name.
        GetLocations("")
    End Sub
    ''' <summary>
    ''' Adds one grid row per record: the ID, the category, the item name, and the text "View
    ''' Details" in the column that GetQuantity responds to.
    ''' </summary>
    Private Sub GetProducts(LocationID As Integer)
        Dim sSQL As String
        On Error GoTo GetProductsError


        Dim RowNumber As Integer = 0
        ClearDataGridViewContent()

        sSQL = "SELECT * FROM vwItemQty WHERE Location=" & General.DBNum(LocationID)
        Dim objRd As SqlClient.SqlDataReader
        objRd = General.CreateReader(sSQL)
        While objRd.Read = True
            Dim row As Global.System.Windows.Forms.DataGridViewRow = New Global.System.Windows.Forms.DataGridViewRow()
            row.CreateCells(dgvItemInStock)
            With row
                .Cells(0).Value = objRd("ID").ToString()
                .Cells(1).Value = objRd("CategoryName").ToString()
                .Cells(2).Value = objRd("ItemName").ToString()
                .Cells(3).Value = "View Details"
            End With
            RowNumber += 1
            Me.dgvItemInStock.Rows.Add(row)
        End While
        ' Turning this off after filling hides the blank new-row entry at the bottom of the grid.
        dgvItemInStock.AllowUserToAddRows = False
        objRd.Close()
        objRd = Nothing
        Exit Sub

GetProductsError:
        General.GeneralError("frmAddPolicy.GetClientPolicy", Err.GetException)
        ' Resume Next here stops an error while closing the reader from jumping back into this
        ' handler.
        On Error Resume Next
        If Not objRd Is Nothing Then
            objRd.Close()
            objRd = Nothing
        End If
    End Sub
    Private Sub GetLocations(str As String)
        On Error GoTo GetLocationsError
        Dim sSQL As String
        ' With "Reload" the locations come back in the order the database returns them, not sorted
        ' by Name.
        If str = "Reload" Then
            sSQL = "SELECT ID,Name FROM tblLocation WHERE isshow='Yes'"

        Else
            sSQL = "SELECT ID,Name FROM tblLocation WHERE isshow='Yes' ORDER BY Name"
        End If

        Dim objRd As SqlClient.SqlDataReader


        objRd = General.CreateReader(sSQL)
        ' The list is cleared first, as Load fills it again each time the form is shown.
        Me.cboLocation.Items.Clear()
        While objRd.Read = True
            ' Each entry keeps the location ID with its name, so the selection can be turned back
            ' into an ID for GetProducts.
            Me.cboLocation.Items.Add(New ListItemData(objRd("Name"), objRd("ID")))
        End While
        objRd.Close()
        objRd = Nothing
        Exit Sub

GetLocationsError:
        General.GeneralError("frmProduct.GetLocations()", Err.GetException)

        On Error Resume Next
        If Not objRd Is Nothing Then
            objRd.Close()
            objRd = Nothing
        End If
    End Sub

    Private Sub cboLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLocation.SelectedIndexChanged

        GetProducts(General.DBCombo(cboLocation))
    End Sub

    Private Sub dgvItemInStock_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvItemInStock.CellContentClick
        ' Index 3 is colView, because the hidden colID takes index 0.
        If dgvItemInStock.Columns(e.ColumnIndex).Index = 3 Then
            GetQuantity()
        End If
    End Sub
    Private Sub GetQuantity()
        Dim sSQL As String
        On Error GoTo GetMainPicError


        ' The clicked cell's row is the current row, so its hidden colID picks the record.
        sSQL = "SELECT QtyAfter,Picture FROM vwItemQty WHERE ID=" & General.DBNum(Me.dgvItemInStock.CurrentRow.Cells("colID").Value)
        Dim objRd As SqlClient.SqlDataReader
        Dim MemStream As Byte()

        objRd = General.CreateReader(sSQL)
        ' If several records share the ID, the last one's quantity and picture are kept.
        While objRd.Read = True

            lblQtyHand.Text = objRd("QtyAfter").ToString
            MemStream = objRd("picture")

        End While

        objRd.Close()
        objRd = Nothing
        ' If no record matched, MemStream is still Nothing, the MemoryStream constructor raises,
        ' and the error handler reports it.
        picItem.Image = Image.FromStream(New MemoryStream(MemStream))
        Exit Sub


GetMainPicError:
        General.GeneralError("frmAddPolicy.GetClientPolicy", Err.GetException)
        On Error Resume Next
        If Not objRd Is Nothing Then
            objRd.Close()
            objRd = Nothing
        End If
    End Sub

    Private Sub dgvItemInStock_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvItemInStock.CellContentDoubleClick
        ' Index 2 is the item name column.
        If dgvItemInStock.Columns(e.ColumnIndex).Index = 2 Then

            General.gblItemName = dgvItemInStock.CurrentRow.Cells("colItem").Value
        End If
    End Sub
End Class
