' Fills the form's lookup lists from SQL Server through CreateReader, builds item codes for new
' stock items and restores class checks for existing ones. Choosing a category loads its item
' types. Choosing a type then either composes a new item code, when rdoNew is checked, or loads
' the items of that type. Choosing an item reads its stored code into txtItemCode, which
' GetClassItem then uses to tick its classes. Each reader-based method closes its reader on both
' the normal and the error path, and reports errors through GeneralError or through the error log
' plus an e-mail.
Imports System.Data.SqlClient

Partial Public Class frmReceiveItems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears cboType before the error handler is armed, so the list is emptied even if the query
    ''' fails. The filter takes the selected value of cboCategory through DBCombo rather than the
    ''' str argument. Each row becomes a ListItemData that shows ItemType and carries id.
    ''' </summary>
    Private Sub GetItemType(ByVal str As String)
        cboType.Items.Clear()
        On Error GoTo ErrorHandler

        Dim sSQL As String = "SELECT * FROM tblItemType " _
            & "WHERE isshow='Yes' and CategoryName=" & DBCombo(cboCategory) & " ORDER BY CategoryName"

        Dim dr As SqlDataReader = CreateReader(sSQL)

        While dr.Read

            cboType.Items.Add(New ListItemData(dr.Item("ItemType"), dr.Item("id")))
        End While
        dr.Close()
        dr = Nothing
        Exit Sub

ErrorHandler:
        GeneralError("frmProduct.GetItemType", Err.GetException)
        ' Resume Next here lets the cleanup below run without a failing Close re-entering the
        ' handler.
        On Error Resume Next

        If Not (dr Is Nothing) Then
            dr.Close()
            dr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Loads the items whose Type equals the id selected in cboType, sorted by name. Each item
    ''' keeps its id as its value, which GetItemCode later uses to look up the stored code.
    ''' </summary>
    Private Sub GetItems(ByVal str As String)
        cboItem.Items.Clear()
        On Error GoTo ErrorHandler

        Dim sSQL As String = "SELECT id,ItemName FROM tblItems WHERE Type=" & DBCombo(cboType) _
            & " ORDER BY ItemName"

        Dim dr As SqlDataReader = CreateReader(sSQL)

        While dr.Read

            cboItem.Items.Add(New ListItemData(dr.Item("ItemName"), dr.Item("id")))
        End While
        dr.Close()
        dr = Nothing
        Exit Sub

ErrorHandler:
        GeneralError("frmReceiveItem.GetItems", Err.GetException)
        On Error Resume Next
        If Not (dr Is Nothing) Then
            dr.Close()
            dr = Nothing
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        GetItemType(DBCombo(cboCategory))
    End Sub

    ''' <summary>
    ''' Switches between new-item entry, with the details box, an enabled vendor list and a fresh
    ''' waybill number from GetWayBillNo, and existing-item entry, with the item list and a locked
    ''' vendor list.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If rdoNew.Checked = True Then

            txtDetails.Visible = True
            cboItem.Visible = False
            cboVendor.Enabled = True
            GetWayBillNo()

        Else
            txtDetails.Visible = False
            cboItem.Visible = True
            cboVendor.Enabled = False


        End If
    End Sub

    ''' <summary>
    ''' In new-item mode this builds a proposed code from the first three characters of the
    ''' category, the first four of the type, a dash and the next counter value. Text shorter than
    ''' those limits is used whole, so a category shown as "IT" stays "IT". In existing-item mode it
    ''' loads the items of the chosen type instead.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        If rdoNew.Checked = True Then

            If cboCategory.SelectedIndex <> -1 Then
                Dim txtCat As String
                If cboCategory.Text.Length < 3 Then
                    txtCat = cboCategory.Text
                Else : txtCat = cboCategory.Text.Substring(0, 3)
                End If

                If cboType.SelectedIndex <> -1 Then
                    Dim txtType As String
                    If cboType.Text.Length < 4 Then
                        txtType = cboType.Text
                    Else : txtType = cboType.Text.Substring(0, 4)
                    End If
                    ' Because & binds more loosely than +, the count is incremented before
                    ' concatenation. For example, category "Electrical", type "Cable" and a stored
                    ' count of 41 give "EleCabl-42".
                    txtItemCode.Text = txtCat & txtType & "-" & GetItemCount() + 1
                End If

            End If

        Else
            GetItems(DBCombo(cboType))

        End If
    End Sub

    ''' <summary>
    ''' Reads the per-category counter CatID from tblTempItemCategory for the row whose ID is the
    ''' selected category value. If several rows match, the last one read wins, and with no row the
    ''' result is 0.
    ''' </summary>
    Private Function GetItemCount() As Integer
        Dim dr As SqlDataReader = Nothing
        Try
            Dim sSQL As String = "SELECT CatID FROM tblTempItemCategory WHERE ID=" _
                & DBCombo(cboCategory)
            Dim txtCatID As String
            Dim intCatID As Integer

            dr = CreateReader(sSQL)

            While dr.Read
                txtCatID = DBGetText(dr.Item("CatID"))
                ' Relies on implicit String-to-Integer conversion, so a non-numeric CatID throws
                ' and lands in the Catch block.
                intCatID = txtCatID
            End While
            dr.Close()
            dr = Nothing
            Return intCatID
        Catch exc As Exception
            el.WriteToErrorLog(exc.Message, exc.StackTrace, "Error")
            If Not (dr Is Nothing) Then
                dr.Close()
                dr = Nothing
            End If
            Dim strBuilder As String = exc.Message & vbCrLf & exc.StackTrace & vbCrLf & "Error"
            SendEmail(strBuilder)

            ' Nothing converts to 0 for an Integer, so after a failure the caller's +1 produces 1.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' The order matters: GetItemCode must fill txtItemCode before GetClassItem reads it.
    ''' </summary>
    Private Sub cboItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboItem.SelectedIndexChanged
        GetItemCode()
        GetClassItem(txtItemCode.Text)

    End Sub

    ''' <summary>
    ''' Copies the ItemCode of the selected item into txtItemCode. With no matching row the text box
    ''' keeps its previous value.
    ''' </summary>
    Private Sub GetItemCode()
        Dim dr As SqlDataReader = Nothing
        Try
            Dim sSQL As String = "SELECT ItemCode FROM tblItems WHERE ID=" _
                & DBCombo(cboItem)
            dr = CreateReader(sSQL)
            While dr.Read
                txtItemCode.Text = DBGetText(dr.Item("ItemCode"))
            End While
            dr.Close()
            dr = Nothing
        Catch exc As Exception
            el.WriteToErrorLog(exc.Message, exc.StackTrace, "Error")
            Dim strBuilder As String = exc.Message & vbCrLf & exc.StackTrace & vbCrLf & "Error"
            SendEmail(strBuilder)
            If Not (dr Is Nothing) Then
                dr.Close()
                dr = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Fires both when the button becomes checked and when it becomes unchecked, so any switch of
    ''' mode clears the code, the item and type choices and the type label.
    ''' </summary>
    Private Sub rdoNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNew.CheckedChanged
        txtItemCode.Text = ""
        cboItem.SelectedIndex = -1
        cboType.SelectedIndex = -1
        cboItem.Visible = False
        txtDetails.Visible = True
        ' The integer 0 is converted implicitly to the text "0".
        lblOrigQty.Text = 0
        lblType.Text = ""

        btnAdd_Modify.Text = "Add"

    End Sub


    ''' <summary>
    ''' Clears the code and the item choice but leaves the cboType selection as it is.
    ''' </summary>
    Private Sub rdoExist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoExist.CheckedChanged
        txtItemCode.Text = ""
        cboItem.SelectedIndex = -1
        cboItem.Visible = True
        txtDetails.Visible = False
        lblType.Text = ""
    End Sub

    ''' <summary>
    ''' Lists every client by BusinessName and keeps ClientID as each entry's value.
    ''' </summary>
    Private Sub GetVendors()
        cboVendor.Items.Clear()
        On Error GoTo ErrorHandler

        Dim sSQL As String = "SELECT * FROM tblClient ORDER BY BusinessName"

        ' executes command while instantiating data reader
        Dim dr As SqlDataReader = CreateReader(sSQL)

        While dr.Read
            cboVendor.Items.Add(New ListItemData(dr.Item("BusinessName"), dr.Item("ClientID")))
        End While
        dr.Close()
        dr = Nothing
        Exit Sub

ErrorHandler:
        GeneralError("frmProduct.GetVendors", Err.GetException)
        On Error Resume Next
        If Not (dr Is Nothing) Then
            dr.Close()
            dr = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Lets only digits, backspace (code 8) and a single period (code 46) through. A period is
    ''' rejected once the text already contains one, so typing "." after "12.5" does nothing.
    ''' </summary>
    Private Sub txtCost_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCost.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If DirectCast(sender, TextBox).Text.Contains(".") Then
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
    ''' Maps the month of dtpDateReceived to a monthly opening-balance column name. For example, any
    ''' March date gives "Mar_Open". Month 12 is the only value that reaches the final Else.
    ''' </summary>
    Private Function GetColumnName() As String
        Dim dte As Integer = dtpDateReceived.Value.Month
        Dim strColumn As String
        If dte = 1 Then
            strColumn = "Jan_Open"

        ElseIf dte = 2 Then
            strColumn = "Feb_Open"

        ElseIf dte = 3 Then
            strColumn = "Mar_Open"

        ElseIf dte = 4 Then
            strColumn = "Apr_Open"

        ElseIf dte = 5 Then
            strColumn = "May_Open"

        ElseIf dte = 6 Then
            strColumn = "Jun_Open"

        ElseIf dte = 7 Then
            strColumn = "Jul_Open"

        ElseIf dte = 8 Then
            strColumn = "Aug_Open"

        ElseIf dte = 9 Then
            strColumn = "Sep_Open"

        ElseIf dte = 10 Then
            strColumn = "Oct_Open"

        ElseIf dte = 11 Then
            strColumn = "Nov_Open"

        Else
            strColumn = "Dec_Open"

        End If
        Return strColumn
    End Function

    ''' <summary>
    ''' Unchecks and then clears the class checklist, and reloads it with the visible classes sorted
    ''' by name. Two specific ClassID values are left out.
    ''' </summary>
    Private Sub GetClass()
        Dim sSQL As String
        Dim dr As SqlDataReader = Nothing
        Try

            UncheckAllClasses(False)
            lsbClass.Items.Clear()
            sSQL = "SELECT classID,CLASSNAME FROM CLASS " _
                        & "WHERE isshow='Yes' AND ClassID <> '233' AND ClassID <> '234' AND ISSHOW='Yes' ORDER BY CLASSNAME ASC"

            dr = CreateReader(sSQL)
            While dr.Read
                lsbClass.Items.Add(New ListItemData(dr.Item("classname"), dr.Item("classID")))

            End While
            dr.Close()
            dr = Nothing

        Catch exc As Exception
            el.WriteToErrorLog(exc.Message, exc.StackTrace, "Error")
            Dim strBuilder As String = exc.Message & vbCrLf & exc.StackTrace & vbCrLf & "Error"
            SendEmail(strBuilder)
            If Not (dr Is Nothing) Then
                dr.Close()
                dr = Nothing
            End If

        End Try

    End Sub

    Private Sub lbCheckAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbCheckAll.LinkClicked
        UncheckClass(True)
    End Sub

    Private Sub lbkUncheckAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbkUncheckAll.LinkClicked
        UncheckClass(False)
    End Sub
    ''' <summary>
    ''' Sets every entry in the class checklist to checkvalue, so it serves both the check-all and
    ''' the uncheck-all links.
    ''' </summary>
    Private Sub UncheckClass(ByVal checkvalue As Boolean)
        Dim intLine As Integer
        For intLine = 0 To lsbClass.Items.Count - 1 Step 1
            lsbClass.SetItemChecked(intLine, checkvalue)
        Next
    End Sub

    Private Sub UncheckAllClasses(ByVal checkvalue As Boolean)
        Dim intLine As Integer
        For intLine = 0 To lsbClass.Items.Count - 1 Step 1
            lsbClass.SetItemChecked(intLine, checkvalue)
        Next
    End Sub

    ''' <summary>
    ''' Builds a comma-prefixed list of class IDs by passing each checked entry's ToString text to
    ''' GetClassID. Two checked classes with IDs 5 and 12 give ",5,12". With nothing checked, or
    ''' after an error, the result is Nothing.
    ''' </summary>
    Private Function GetWhichClass() As String
        Dim intLine As Integer
        Dim strClass As String
        Try
            For intLine = 0 To lsbClass.CheckedItems.Count - 1 Step 1
                strClass = strClass & "," & Trim(GetClassID(lsbClass.CheckedItems(intLine).ToString))
            Next

            Return strClass

        Catch exc As Exception
            el.WriteToErrorLog(exc.Message, exc.StackTrace, "Error")
            Dim strBuilder As String = exc.Message & vbCrLf & exc.StackTrace & vbCrLf & "Error"
            SendEmail(strBuilder)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Reads every classID linked to the item code, passes each integer ID to Items.IndexOf and
    ''' checks the entry at the returned index.
    ''' </summary>
    Private Function GetClassItem(ByVal ItemCode As String) As Integer
        Dim sSQL As String
        Dim intClass As Int16
        Dim dr As SqlDataReader = Nothing
        Try
            sSQL = "SELECT classID FROM tblClassItems WHERE itemcode=" & DBText(ItemCode)

            dr = CreateReader(sSQL)

            While dr.Read
                Dim intClassID As Integer = General.DBGetInteger(dr.Item("classID"))
                lsbClass.SetItemChecked(lsbClass.Items.IndexOf(intClassID), True)


            End While
            dr.Close()
            dr = Nothing
            Return intClass

        Catch exc As Exception
            el.WriteToErrorLog(exc.Message, exc.StackTrace, "Error")
            Dim strBuilder As String = exc.Message & vbCrLf & exc.StackTrace & vbCrLf & "Error"
            SendEmail(strBuilder)
            If Not (dr Is Nothing) Then
                dr.Close()
                dr = Nothing
            End If

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the classID for an exact ClassName match. The last row read wins, and no match gives
    ''' 0. On error, False converts to 0. The ID is held in an Int16, so a value above 32767
    ''' overflows and is handled by the Catch block.
    ''' </summary>
    Private Function GetClassID(ByVal ClassName As String) As Integer
        Dim sSQL As String
        Dim intClass As Int16
        Dim dr As SqlDataReader = Nothing
        Try


            sSQL = "SELECT classID FROM CLASS WHERE ClassName=" & DBText(ClassName)

            dr = CreateReader(sSQL)
            While dr.Read
                intClass = General.DBGetInteger(dr.Item("classID"))

            End While
            dr.Close()
            dr = Nothing
            Return intClass

        Catch exc As Exception
            el.WriteToErrorLog(exc.Message, exc.StackTrace, "Error")
            Dim strBuilder As String = exc.Message & vbCrLf & exc.StackTrace & vbCrLf & "Error"
            SendEmail(strBuilder)
            If Not (dr Is Nothing) Then
                dr.Close()
                dr = Nothing
            End If

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Records a code/name pair in tblItemCode through ExecuteSQLReturn.
    ''' </summary>
    Private Sub SaveItemCode(ByVal itemcode As String, ByVal itemname As String)
        Dim sSQL As String = "INSERT INTO tblItemCode(ItemCode,ItemName) VALUES (" _
            & DBText(itemcode) & ", " & DBText(itemname) & ")"

        ExecuteSQLReturn(sSQL)

    End Sub

    ''' <summary>
    ''' Advances the stored counter to the same count+1 used when the code was built, so a counter
    ''' of 41 becomes 42 and the next new item gets -43. The read matches on the category's ID value
    ''' and the write matches on its displayed name, so both must refer to the same row.
    ''' </summary>
    Private Sub UpdateTempCatValues()
        Dim intItemCount As Integer = GetItemCount() + 1

        Dim sSQL As String = "UPDATE tblTempItemCategory SET CatID=" _
            & DBNum(intItemCount) & " WHERE CategoryName= " & DBText(cboCategory.Text)

        ExecuteSQL(sSQL)
    End Sub

    ''' <summary>
    ''' Loads the units of measure between BeginUpdate and EndUpdate to avoid repainting after each
    ''' entry, then selects the first unit. With no rows, setting index 0 raises an error, which
    ''' goes to the handler.
    ''' </summary>
    Private Sub GetUoM()
        cboIssueUoM.Items.Clear()
        cboIssueUoM.BeginUpdate()
        ' Tracks whether EndUpdate is still owed, so the handler calls it only when the failure
        ' happened before the normal call.
        Dim bUpdating As Boolean = True
        On Error GoTo ErrorHandler

        Dim sSQL As String = "SELECT id,units FROM tblUnits WHERE isshow='Yes' ORDER BY UnitName"

        ' executes command while instantiating data reader
        Dim dr As SqlDataReader = CreateReader(sSQL)

        While dr.Read
            cboIssueUoM.Items.Add(New ListItemData(DBGetText(dr.Item("Units")), dr.Item("id")))
        End While
        dr.Close()
        dr = Nothing
        cboIssueUoM.EndUpdate()
        bUpdating = False
        cboIssueUoM.SelectedIndex = 0

        Exit Sub

ErrorHandler:
        GeneralError("frmReceiveItems.GetUoM", Err.GetException)
        On Error Resume Next
        If bUpdating Then cboIssueUoM.EndUpdate()
        If Not (dr Is Nothing) Then
            dr.Close()
            dr = Nothing
        End If

    End Sub

    Private Sub dgvItems_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvItems.CellContentClick

    End Sub

    ''' <summary>
    ''' Grid image cell whose placeholder in the new row shows the add image from the project
    ''' resources instead of the default image.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits System.Windows.Forms.DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object

            Get

                Return My.Resources.add
            End Get
        End Property
    End Class

End Class
