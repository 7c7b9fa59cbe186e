' Handles the product form's movement and order-history tabs: radio buttons choose whether order
' history is filtered by vendor or by order status, validation checks that the matching combo has
' a selection, and the show buttons load the grids. Before printing, each grid's rows are copied
' into a work table (tblProductMovement or tblPrintOrderHistory) inside one transaction, and then
' the grid itself is sent to the printer page by page. Class checkboxes can be set all at once.
' Checked class names are turned into a comma-joined list of IDs, looked up one by one in the
' CLASS table.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In vendor mode only the vendor combo can be edited, so it is the one ValidateDataForShow
    ''' checks while this radio is checked.
    ''' </summary>
    Private Sub rdoVendor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoVendor.CheckedChanged
        cboVendor.Enabled = True
        cboOrderStatus.Enabled = False
    End Sub

    ''' <summary>
    ''' In order-status mode only the status combo can be edited, the reverse of vendor mode.
    ''' </summary>
    Private Sub rdoOrderStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOrderStatus.CheckedChanged
        cboVendor.Enabled = False
        cboOrderStatus.Enabled = True
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' When no class is chosen, 0 is passed in place of a class ID.
        If cboClass.SelectedIndex <> -1 Then
            GetStockMovement(lblSelectedID.Text, General.DBCombo(cboClass))
        Else
            GetStockMovement(lblSelectedID.Text, 0)
        End If
    End Sub

    Private Sub btnMovementPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovementPrint.Click
        ' The movement rows are copied to tblProductMovement before the grid is printed.
        SaveFormDataForPrint()
        ' No report was made for this list: it is printed from its grid, as the other shop lists are.
        PrintGrid(dgvMovementHistory, "Product Movement")
    End Sub

    ''' <summary>Prints the grid through DataGridViewPrinter once the print dialog is confirmed.</summary>
    Private Sub PrintGrid(ByVal grid As DataGridView, ByVal title As String)
        ' The PrintDocument is named after the title and attached to the dialog, so Print() goes
        ' to the printer the user picks.
        Dim dialog As New PrintDialog With {.Document = New Printing.PrintDocument With {.DocumentName = title}}
        If dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim printer As New DataGridViewPrinter(grid, dialog.Document, False, True, title, New Font("Tahoma", 12, FontStyle.Bold), Color.Black, True)
        ' PrintDocument keeps raising PrintPage while HasMorePages is True, so each call draws the
        ' next page and DrawDataGridView's return decides whether another page follows.
        AddHandler dialog.Document.PrintPage, Sub(s, ev) ev.HasMorePages = printer.DrawDataGridView(ev.Graphics)
        dialog.Document.Print()
    End Sub

    Private Function SaveFormDataForPrint() As Boolean
        'save data to tblProductMovement
        Dim xSql As String
        Try
            ' The table is emptied first so it holds only the rows from this save.
            General.ExecuteSQL("Delete FROM tblProductMovement")
            Dim i As Integer
            Dim tempCount As Integer
            ' The last index is Count - 2, which leaves out the grid's final row. With 5 rows,
            ' rows 0 to 3 are saved; with 1 row, tempCount is -1 and the loop does not run.
            tempCount = dgvMovementHistory.Rows.Count - 2

            'if the count is less than one then there is no row to save
            Me.Cursor = Cursors.WaitCursor
            ' All inserts share one transaction, so a failure on any row rolls back the rows
            ' inserted before it.
            General.TransactionBegin()
            For i = 0 To tempCount Step 1
                ' Grid columns map by position to table columns: colWareHouse goes to Region and
                ' colRemark to Office. colQty is passed through DBText, while the before and after
                ' quantities go through DBNum.
                xSql = "INSERT INTO tblProductMovement" & _
                        "(MovementDate," & _
                      "Region," & _
                      "Office," & _
                       "Qty," & _
                       "QtyBefore," & _
                       "QtyAfter" & _
                        ") VALUES (" & _
                        General.DBDate(dgvMovementHistory.Rows(i).Cells("colDate").Value.ToString) & "," & _
                       General.DBText(dgvMovementHistory.Rows(i).Cells("colWareHouse").Value.ToString) & "," & _
                       General.DBText(dgvMovementHistory.Rows(i).Cells("colRemark").Value.ToString) & "," & _
                      General.DBText(dgvMovementHistory.Rows(i).Cells("colQty").Value.ToString) & "," & _
                      General.DBNum(dgvMovementHistory.Rows(i).Cells("colQtyBefore").Value.ToString) & "," & _
                      General.DBNum(dgvMovementHistory.Rows(i).Cells("colQtyAfter").Value.ToString) & _
                      ")"
                General.ExecuteSQL(xSql)
            Next
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Any error rolls the transaction back, is logged and emailed, and the function
            ' returns False.
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(body)
            Return False
        End Try
    End Function

    Private Function SaveFormDataForPrintOrderHistory() As Boolean
        'save data to tblPrintOrderHistory
        Dim xSql As String
        Try
            ' The table is emptied first so it holds only the rows from this save.
            General.ExecuteSQL("Delete FROM tblPrintOrderHistory")
            Dim i As Integer
            Dim tempCount As Integer
            ' Same row range as the movement save: the final grid row is left out, and a one-row
            ' grid saves nothing.
            tempCount = dgvOrderHistory.Rows.Count - 2

            'if the count is less than one then there is no row to save
            Me.Cursor = Cursors.WaitCursor
            General.TransactionBegin()
            For i = 0 To tempCount Step 1
                ' ActivityNo takes the colOrder value, and the quantity, unit price and total
                ' columns are passed through DBNum.
                xSql = "INSERT INTO tblPrintOrderHistory" & _
                        " (ActivityNo," & _
                      "Vendor," & _
                      "OrderDate," & _
                       "Qty," & _
                       "UnitPrice," & _
                       "TotalPrice" & _
                        ") VALUES (" & _
                        General.DBText(dgvOrderHistory.Rows(i).Cells("colOrder").Value.ToString) & "," & _
                       General.DBText(dgvOrderHistory.Rows(i).Cells("colVendorName").Value.ToString) & "," & _
                        General.DBDate(dgvOrderHistory.Rows(i).Cells("colOrderDate").Value.ToString) & "," & _
                       General.DBNum(dgvOrderHistory.Rows(i).Cells("colOrderQty").Value.ToString) & "," & _
                       General.DBNum(dgvOrderHistory.Rows(i).Cells("colUnitPrice").Value.ToString) & "," & _
                      General.DBNum(dgvOrderHistory.Rows(i).Cells("colTotal").Value.ToString) & _
                      ")"
                General.ExecuteSQL(xSql)
            Next
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(body)
            Return False
        End Try
    End Function

    Private Sub btnHistoryShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistoryShow.Click
        ' Nothing is loaded until the combo matching the checked radio has a selection.
        If ValidateDataForShow() = False Then Exit Sub
        If rdoVendor.Checked = True Then
            GetOrderHistory(txtItemCode.Text, _
                            General.DBCombo(cboVendor), _
                             General.DBText(cboOrderStatus.Text))
        Else
            GetOrderHistory(txtItemCode.Text, _
                              General.DBCombo(cboVendor), _
                              General.DBText(cboOrderStatus.Text))

        End If

    End Sub

    Private Function ValidateDataForShow() As Boolean
        ' Only the combo for the checked radio is checked, so the other one may be left empty.
        If rdoVendor.Checked = True Then
            If cboVendor.SelectedIndex = -1 Then
                MsgBox("Please supply vendor", MsgBoxStyle.Exclamation, "ElneTec")
                cboVendor.Focus()
                Return False
            End If
        End If

        If rdoOrderStatus.Checked = True Then
            If cboOrderStatus.SelectedIndex = -1 Then
                MsgBox("Please supply Order Status", MsgBoxStyle.Exclamation, "ElneTec")
                cboOrderStatus.Focus()
                Return False
            End If
        End If

        Return True
    End Function


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The order rows are copied to tblPrintOrderHistory before the grid is printed.
        SaveFormDataForPrintOrderHistory()
        PrintGrid(dgvOrderHistory, "Product Order History")
    End Sub

    ''' <summary>
    ''' Picking a product switches the form to edit mode: navigation is enabled and Save becomes
    ''' Modify. The item code label is cleared before PopulateControls fills the controls.
    ''' </summary>
    Private Sub lsbProducts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbProducts.SelectedIndexChanged
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        btnSave.Text = "Modify"
        lblItemCodeID.Text = ""
        PopulateControls()
    End Sub

    Private Sub dgvOpeningStock_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvOpeningStock.DataError
        Try
            ' Only formatting and preferred-size errors are silenced; other contexts keep the
            ' grid's default handling.
            If (e.Context = DataGridViewDataErrorContexts.Formatting Or _
           e.Context = DataGridViewDataErrorContexts.PreferredSize) Then
                e.ThrowException = False
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(body)
        End Try
    End Sub

    Private Sub txtUnitPrice_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Accepted keys are digits, backspace (code 8) and the period (code 46); any other key is
        ' swallowed by setting Handled.
        If Char.IsDigit(e.KeyChar) Or (Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 46) Then
            If Asc(e.KeyChar) = 46 Then
                ' A period is refused when the text already has one, so typing cannot add a second
                ' decimal point.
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

    Private Sub lbCheckAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbCheckAll.LinkClicked
        UncheckClass(True)
    End Sub

    Private Sub lbkUncheckAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbkUncheckAll.LinkClicked
        UncheckClass(False)
    End Sub

    ''' <summary>
    ''' Despite its name, this sets every class item to checkvalue, so True checks them all and
    ''' False clears them.
    ''' </summary>
    Private Sub UncheckClass(ByVal checkvalue As Boolean)
        Dim counter As Integer
        For counter = 0 To lsbClass.Items.Count - 1 Step 1
            lsbClass.SetItemChecked(counter, checkvalue)
        Next counter
    End Sub

    ''' <summary>
    ''' Does exactly what UncheckClass does.
    ''' </summary>
    Private Sub UncheckAllClasses(ByVal checkvalue As Boolean)
        Dim counter As Integer
        For counter = 0 To lsbClass.Items.Count - 1 Step 1
            lsbClass.SetItemChecked(counter, checkvalue)
        Next counter
    End Sub

    Private Function GetWhichClass() As String
        Try
            Dim counter As Integer
            Dim myString As String
            ' Each checked class name is turned into its ID and appended after a comma. For
            ' example, names with IDs 3 and 7 give ",3,7", with a leading comma.
            For counter = 0 To lsbClass.CheckedItems.Count - 1 Step 1
                myString = myString & "," & Trim(GetClassID(lsbClass.CheckedItems(counter).ToString))
            Next counter
            Return myString
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(body)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the class ID by exact name. If several rows match, the last one read wins; with no
    ''' match, or on an error, the result is 0.
    ''' </summary>
    Private Function GetClassID(ByVal ClassName As String) As Integer
        Dim xSQL As String
        ' The ID is held in a Short and widened to Integer on return.
        Dim iClass As Short
        Dim dr As SqlDataReader
        Try
            xSQL = "SELECT classID FROM CLASS WHERE ClassName=" & General.DBText(ClassName)
            dr = General.CreateReader(xSQL)
            While dr.Read = True
                iClass = General.DBGetInteger(dr.Item("classID"))
            End While
            dr.Close()
            dr = Nothing
            Return iClass
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(body)
            ' On error the reader is closed too, when it was opened before the failure.
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Return 0
        End Try
    End Function

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

End Class
