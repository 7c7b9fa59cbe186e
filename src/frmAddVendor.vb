' Runs a form for adding, editing, searching and deleting supplier records that span tblClient,
' tblClientContact, tblClientIndustry and tblSupplierCategory. On load the form fills the industry
' checklist and the region combo. A search fills the client list view, and selecting a row loads
' that record into the controls and ticks its categories. Save validates the input, then updates
' the record if txtClientID holds an ID or inserts a new one if it is empty. Option Compare Text
' makes the = and <> string comparisons in this file case-insensitive, for example the "next" and
' "previous" checks in MoveNext.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmAddVendor
    Dim sortColumn As Integer = -1
    ''' <summary>
    ''' Filled from tblAutoClientID by GetAutomaticClientID and added to the end of the label text
    ''' built in GetClientIDPrefix.
    ''' </summary>
    Private newID As Integer
    ''' <summary>
    ''' ID of the record on screen. GetClientByID and SaveFormData set it, and the delete handler
    ''' reads it. ClearControls does not reset it.
    ''' </summary>
    Private ClientCode As String
    ''' <summary>
    ''' Set to True only after a new record's insert transaction commits.
    ''' </summary>
    Private ValInserted As Boolean = False
    ''' <summary>
    ''' Read once when the form is created. The parameterized search and EmptyPolicy open their own
    ''' connections with it, while the other queries go through CreateReader and ExecuteSQL.
    ''' </summary>
    Dim connectionString As String = My.Settings.DBConnection
    Dim el As New ErrorLogger

    ''' <summary>
    ''' Resets every input and hides the action group so the form reopens blank.
    ''' </summary>
    Private Sub AddCorporateClient_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ClearControls()
        grbAction.Visible = False
    End Sub

    ''' <summary>
    ''' The delete button is disabled here for non-administrators and nothing in this form enables
    ''' it again. When Populateform later shows it, those users see it greyed out.
    ''' </summary>
    Private Sub addCorporate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec

        ClearControls()
        If LoggedInGroupID <> enGroupID.Group_Administrator Then
            btnDelete.Enabled = False
        End If

        ' Starts in add mode: Save inserts, and Add and Delete stay hidden until a row is selected
        ' in the list.
        btnSave.Text = "Save"
        btnAdd.Visible = False
        btnDelete.Visible = False
        ' The industry list must be filled before any record is loaded, because CheckIndustry and
        ' GetClientByID look items up by index in this list.
        GetIndustry()
        GetRegion()
    End Sub

    'Get all industries and populate the industry list
    Private Sub GetIndustry()
        Dim sql As String
        Dim tmpreader As SqlDataReader

        Try
            lsbIndustry.Items.Clear()
            ' BeginUpdate and EndUpdate stop the list from redrawing after every Add. If the read
            ' throws, EndUpdate is skipped.
            lsbIndustry.BeginUpdate()
            sql = "SELECT id,IndustryName FROM tblIndustry WHERE isshow='Yes' ORDER BY IndustryName"
            tmpreader = CreateReader(sql)

            While tmpreader.Read
                lsbIndustry.Items.Add(New ListItemData(tmpreader("IndustryName"), tmpreader("id")))
            End While

            tmpreader.Close()
            tmpreader = Nothing

            lsbIndustry.EndUpdate()

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            ' Closes the reader only if CreateReader returned one before the failure.
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the region combo with ListItemData items (name and id), sorted by name. GetClientByID
    ''' later selects the client's region from these items.
    ''' </summary>
    Private Sub GetRegion()
        Dim sql As String
        Dim tmpreader As SqlDataReader

        Try
            cboRegion.Items.Clear()
            cboRegion.BeginUpdate()
            sql = "SELECT id,RegionName FROM tblRegions ORDER BY RegionName"
            tmpreader = CreateReader(sql)

            While tmpreader.Read
                cboRegion.Items.Add(New ListItemData(tmpreader("RegionName"), tmpreader("id")))
            End While

            tmpreader.Close()
            tmpreader = Nothing

            cboRegion.EndUpdate()

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object, which DBText receives. Commas are
    ''' removed only when the text is exactly 11 characters long. For example "12,34567890" becomes
    ''' "1234567890", while a 12-character "12,345678901" is returned unchanged.
    ''' </summary>
    Private Function RemoveComma(Phone As String)
        Dim strNewPhone As String = Phone
        If Trim(Phone) <> String.Empty Then
            If Phone.Length = 11 Then
                strNewPhone = Replace(Phone, ",", "")
            End If
        End If
        Return strNewPhone
    End Function


    'Get all clients and populate the client list
    Private Sub GetClients()
        Dim sql As String
        Dim tmpreader As SqlDataReader
        Try
            lsbClients.Items.Clear()
            lsbClients.BeginUpdate()
            sql = "SELECT ClientID,BusinessName FROM tblClient"
            tmpreader = CreateReader(sql)
            While tmpreader.Read
                With lsbClients
                    With .Items.Add(DBGetText(tmpreader("ClientID")))
                        .SubItems.Add(DBGetText(tmpreader("BusinessName")))
                    End With
                End With
            End While

            tmpreader.Close()
            tmpreader = Nothing
            lsbClients.EndUpdate()

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
        End Try
    End Sub

    'Load client details to the form
    Private Sub GetClientByID(ByVal ClientID As String)
        Dim sql As String
        Dim tmpreader As SqlDataReader

        Try
            ClearControls()
            ' Remembering the ID here lets the delete handler act on the record shown even after
            ' the text boxes are edited.
            ClientCode = ClientID
            'Get  client information
            sql = "SELECT * FROM tblClient WHERE ClientID=" & DBText(ClientID)
            tmpreader = CreateReader(sql)
            While tmpreader.Read
                rtbBusinessName.Text = DBGetText(tmpreader("BusinessName"))
                txtClientID.Text = DBGetText(tmpreader("ClientID"))
                rtbVAT.Text = DBGetText(tmpreader("VAT"))
                rtbTIN.Text = DBGetText(tmpreader("TIN"))
                rtbSuppierSite.Text = DBGetText(tmpreader("Site"))
                ' Adds the last editor and update time to the window title. Every row read adds
                ' another suffix, so the title has one suffix per matching row.
                Text = Me.Text & Space(10) & " Last worked on by: " & DBGetText(tmpreader("CreatedBy")) & " on " & DBGetText(tmpreader("lastupdate"))
            End While
            tmpreader.Close()
            tmpreader = Nothing

            'Get client location information
            sql = "SELECT * FROM tblClientContact WHERE ClientID=" & DBText(ClientID)
            tmpreader = CreateReader(sql)
            While tmpreader.Read
                rtbCity.Text = DBGetText(tmpreader("City"))
                ' The region is chosen by IndexOf on the stored region number. If no item matches,
                ' IndexOf gives -1 and the combo is left with no selection.
                cboRegion.SelectedIndex = cboRegion.Items.IndexOf(DBGetInteger(tmpreader("Region")))
                rtbAddress.Text = DBGetText(tmpreader("Address"))
                rtbPostalAddress.Text = DBGetText(tmpreader("PostalAddress"))
                rtbTel1.Text = DBGetText(tmpreader("phone1"))
                rtbTel2.Text = DBGetText(tmpreader("phone2"))
                rtbFax.Text = DBGetText(tmpreader("Fax"))
                rtbCellPhone.Text = DBGetText(tmpreader("CellPhone"))
                rtbEmail1.Text = DBGetText(tmpreader("Email1"))
                rtbEmail2.Text = DBGetText(tmpreader("Email2"))
                rtbWebsite.Text = DBGetText(tmpreader("website"))
            End While
            tmpreader.Close()
            tmpreader = Nothing

            ' The loaded ID is stored in this label, and the update branch of SaveFormData later
            ' uses the label as the key for tblClientIndustry.
            lblClientPrefixID.Text = ClientID

            'Get Client Industry information
            sql = "SELECT Industry,BizNature FROM tblClientIndustry WHERE ClientID=" & DBText(ClientID)
            tmpreader = CreateReader(sql)
            While tmpreader.Read
                ' With several industry rows, the selection and the nature-of-business text end up
                ' holding the last row's values.
                lsbIndustry.SelectedIndex = lsbIndustry.Items.IndexOf(DBGetInteger(tmpreader("Industry")))
                rtbBizNature.Text = DBGetText(tmpreader("BizNature"))
            End While
            tmpreader.Close()
            tmpreader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the display ID as "C", then the IDPrefix column, then newID. If the table has several
    ''' rows, the last one read sets the label. GetAutomaticClientID should run first so that newID
    ''' holds a value.
    ''' </summary>
    Private Sub GetClientIDPrefix()
        Dim sql As String
        Dim tmpreader As SqlDataReader

        Try
            sql = "SELECT * FROM tblClientIDPrefix"
            tmpreader = CreateReader(sql)

            While tmpreader.Read
                lblClientPrefixID.Text = "C" & tmpreader("IDPrefix").ToString & newID
            End While

            tmpreader.Close()
            tmpreader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
        End Try
    End Sub

    'get the latest count of the client id automatically
    Private Sub GetAutomaticClientID()
        Dim sql As String
        Dim tmpreader As SqlDataReader

        Try
            sql = "SELECT AutoID FROM tblAutoClientID"
            tmpreader = CreateReader(sql)

            While tmpreader.Read
                newID = tmpreader("AutoID").ToString
            End While
            tmpreader.Close()
            tmpreader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
        End Try
    End Sub

    'Save either a new client or edit details of an existing client
    Private Function SaveFormData() As Boolean
        Dim sql As String
        Dim tmpreader As SqlDataReader

        Dim strCLientIDFromDB As String = lblClientPrefixID.Text

        Try
            ClientCode = txtClientID.Text
            If txtClientID.Text <> String.Empty Then
                ' The four UPDATEs, the category DELETE and the category INSERTs all have to
                ' succeed together, or the catch block rolls them all back.
                TransactionBegin()
                'update client
                sql = "UPDATE tblClient SET BusinessName =" & DBText(rtbBusinessName.Text) & ","
                sql &= "VAT =" & DBText(rtbVAT.Text) & ","
                sql &= "TIN =" & DBText(rtbTIN.Text) & ","
                sql &= "Site =" & DBText(rtbSuppierSite.Text)
                sql &= " WHERE ClientID =" & DBNum(txtClientID.Text)

                ExecuteSQL(sql)

                'update client location
                sql = "UPDATE tblClientContact SET "
                sql &= "Address =" & DBText(rtbAddress.Text) & ","
                sql &= "PostalAddress =" & DBText(rtbPostalAddress.Text) & ","
                sql &= "Region =" & DBCombo(cboRegion) & ","
                sql &= "City =" & DBText(rtbCity.Text) & ","
                sql &= "Phone1 =" & DBText(rtbTel1.Text) & ","
                sql &= "Phone2 =" & DBText(rtbTel2.Text) & ","
                sql &= "Email1 =" & DBText(rtbEmail1.Text) & ","
                sql &= "Fax =" & DBText(rtbFax.Text) & ","
                sql &= "Website =" & DBText(rtbWebsite.Text) & ","
                sql &= "CellPhone =" & DBText(RemoveComma(rtbCellPhone.Text)) & ","
                sql &= "Email2 =" & DBText(rtbEmail2.Text)
                sql &= " WHERE ClientID =" & DBNum(txtClientID.Text)

                ExecuteSQL(sql)

                'update client industry
                sql = "UPDATE tblClientIndustry SET BizNature =" & DBText(rtbBizNature.Text) & " WHERE ClientID =" & DBNum(lblClientPrefixID.Text)

                ExecuteSQL(sql)

                ' Categories are replaced, not compared: every existing link is deleted, then one
                ' row is inserted for each ticked item. Unticking everything leaves the supplier
                ' with no categories.
                sql = "DELETE FROM tblSupplierCategory WHERE SupplierID =" & DBNum(txtClientID.Text)
                ExecuteSQL(sql)

                'add the checked categories
                For intcounter As Integer = 0 To lsbIndustry.CheckedItems.Count - 1
                    sql = "INSERT INTO tblSupplierCategory(SupplierID,CategoryID) VALUES (" _
                     & DBNum(txtClientID.Text) & ", " & DBNum(GetCategoryID(lsbIndustry.CheckedItems.Item(intcounter).ToString)) & ")"
                    ExecuteSQLReturn(sql)
                Next
                TransactionCommit()
                MsgBox("Client Information was updated", vbInformation, "ElneTec")
                btnSave.Text = "Save"
                btnAdd.Visible = False
                btnDelete.Visible = False
            Else
                'Add section
                'insert new client
                TransactionBegin()
                ' OUTPUT INSERTED.ClientID makes the INSERT return the new key, which
                ' ExecuteSQLReturn passes back for CInt to convert.
                sql = "INSERT INTO tblClient (BusinessName,VAT,TIN,Site,CreatedBy,LastUpdate) OUTPUT INSERTED.ClientID VALUES (" _
                 & DBText(rtbBusinessName.Text) & "," & DBText(rtbVAT.Text) & "," & DBText(rtbTIN.Text) & "," & DBText(rtbSuppierSite.Text) & "," _
                 & DBText(LoggedInUserName) & "," & DBDate(Now) & ")"

                ' This one ID is used as the foreign key for the contact, industry and category
                ' rows below, so all of them point to the record just created.
                Dim Identifer As Integer = CInt(ExecuteSQLReturn(sql))

                'insert new client location
                sql = "INSERT INTO tblClientContact (ClientID,Address,PostalAddress,Region,City,Phone1,Phone2,CellPhone,Fax,Email1,Email2,Website) " _
                & "VALUES (" & DBNum(CStr(Identifer)) & "," & DBText(rtbAddress.Text) & "," & DBText(rtbPostalAddress.Text) & "," & DBCombo(cboRegion) _
                & "," & DBText(rtbCity.Text) & "," & DBText(rtbTel1.Text) & "," & DBText(rtbTel2.Text) & "," _
                & DBText(RemoveComma(rtbCellPhone.Text)) & "," & DBText(rtbFax.Text) & "," _
                & DBText(rtbEmail1.Text) & "," & DBText(rtbEmail2.Text) & "," & DBText(rtbWebsite.Text) & ")"

                ExecuteSQLReturn(sql)

                'insert new client industry
                sql = "INSERT INTO tblClientIndustry (ClientID,BizNature) VALUES (" _
                     & DBNum(CStr(Identifer)) & "," & DBText(rtbBizNature.Text) & ")"

                ExecuteSQLReturn(sql)

                'insert selection of checked list box category
                For intcounter As Integer = 0 To lsbIndustry.CheckedItems.Count - 1
                    sql = "INSERT INTO tblSupplierCategory(SupplierID,CategoryID) VALUES (" _
                     & DBNum(CStr(Identifer)) & ", " & DBNum(GetCategoryID(lsbIndustry.CheckedItems.Item(intcounter).ToString)) & ")"
                    ExecuteSQLReturn(sql)
                Next

                TransactionCommit()
                ValInserted = True

                MsgBox("New Client has been added to the database", vbInformation, "ElneTec")
            End If
            Me.Cursor = Cursors.Default
            SaveFormData = True

        Catch ex As Exception
            ' Undoes any statements that already ran in this transaction, so a failure partway
            ' through leaves no partial record behind.
            TransactionRollback()
            MsgBox("An error occurred when adding/updating Client information, no data has committed to the Database. Please try again", vbInformation, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
            SaveFormData = False
        End Try
    End Function

    ''' <summary>
    ''' Turns a category's display name into its ID from tblIndustry. If no row matches, the result
    ''' stays at the Integer default of 0. If several rows match, the last one read is returned.
    ''' </summary>
    Private Function GetCategoryID(ByVal str As String) As Integer
        Dim sql As String
        Dim tmpreader As SqlDataReader

        On Error GoTo errHandler

        sql = "SELECT ID FROM tblIndustry WHERE IndustryName" & "=" & DBText(str)
        tmpreader = CreateReader(sql)
        While (tmpreader.Read)
            GetCategoryID = tmpreader("ID")
        End While

        tmpreader.Close()
        tmpreader = Nothing

        Exit Function

errHandler:
        ' Reports the failure through GeneralError. The function then returns whatever value was
        ' set before the error.
        GeneralError("frmAddCorporateClient.GetCategoryID()", Err.GetException)

        ' Resume Next ensures a failed Close during cleanup cannot raise a second error out of the
        ' handler.
        On Error Resume Next
        If tmpreader Is Nothing = False Then
            tmpreader.Close()
            tmpreader = Nothing
        End If

    End Function

    'Clear the supplier form
    Private Sub ClearControls()
        ' Setting the title back to its fixed text removes the "Last worked on by" suffix that
        ' GetClientByID adds.
        Me.Text = ""
        Me.Text = "Add & Modify Supplier"
        lblClientPrefixID.Text = ""
        rtbAddress.Text = ""
        rtbPostalAddress.Text = ""
        cboRegion.SelectedIndex = -1
        rtbCity.Text = ""
        rtbBizNature.Text = ""
        rtbTel1.Text = ""
        rtbTel2.Text = ""
        rtbFax.Text = ""
        rtbEmail1.Text = ""
        rtbEmail2.Text = ""
        rtbBusinessName.Text = ""
        rtbWebsite.Text = ""
        rtbCellPhone.Text = ""
        txtClientID.Text = ""
        rtbVAT.Text = ""
        rtbTIN.Text = ""
        rtbSuppierSite.Text = ""

        Call UncheckAllIndustry(False)
        cboRegion.SelectedText = ""
    End Sub

    ''' <summary>
    ''' Checks the fields in order and stops at the first failure. A blank or whitespace-only
    ''' business name fails, then an empty first telephone fails. Focus moves to the failing field.
    ''' The telephone check does not trim, so a value of only spaces passes.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If (Trim(rtbBusinessName.Text) = "") Then

            'Enter a name
            MsgBox("Please supply Business Name", vbExclamation + vbOKOnly, "ElneTec")
            rtbBusinessName.Focus()
            ValidateFormData = False
        ElseIf rtbTel1.Text = "" Then

            'Enter a telephone number
            MsgBox("Please enter Telephone number", vbExclamation + vbOKOnly, "ElneTec")
            rtbTel1.Focus()
            ValidateFormData = False
        Else

            'Validations are successful move on
            ValidateFormData = True
        End If
    End Function

    Private Sub lsbClients_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbClients.Click
        Populateform()
    End Sub

    ''' <summary>
    ''' Loads each selected row in turn, so with several rows selected the last one stays on screen.
    ''' Afterwards the form switches to edit mode: Save reads "Modify" and Add and Delete become
    ''' visible.
    ''' </summary>
    Private Sub Populateform()
        Try
            Dim selectedItems As ListView.SelectedListViewItemCollection = lsbClients.SelectedItems
            If selectedItems.Count > 0 Then
                For Each itm As ListViewItem In selectedItems
                    GetClientByID(itm.Text)
                    ' This must run after GetClientByID, because it reads the txtClientID value
                    ' that GetClientByID has just filled.
                    Call CheckIndustry()
                    txtClientID.Text = itm.Text
                Next itm
                rdbEdit.Checked = True
                rdbAdd.Checked = False
                btnSave.Text = "Modify"
                btnAdd.Visible = True
                btnDelete.Visible = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
        End Try

    End Sub

    ''' <summary>
    ''' Header of the column currently sorted. Its text carries a "&gt; " or "&lt; " prefix that
    ''' marks the sort direction.
    ''' </summary>
    Dim m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' The sort direction is read from the header text. For example, the first click on "Name"
    ''' sorts ascending and shows "&gt; Name". A second click sees "&gt; ", sorts descending and
    ''' shows "&lt; Name". A third click sees no "&gt; " prefix and sorts ascending again. Clicking
    ''' any other column always starts ascending.
    ''' </summary>
    Private Sub lsbClients_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbClients.ColumnClick
        Dim new_sorting_column As ColumnHeader = lsbClients.Columns(e.Column)

        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            'if theres no prev sorting column 
            sort_order = System.Windows.Forms.SortOrder.Ascending
        Else
            If new_sorting_column.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = System.Windows.Forms.SortOrder.Descending
                Else
                    sort_order = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                sort_order = System.Windows.Forms.SortOrder.Ascending
            End If

            ' Removes the two-character prefix from the previous header before the new one gets
            ' its own, so only one header is marked at a time.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        m_SortingColumn = new_sorting_column

        If sort_order = System.Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' A new sorter is made for each click with the chosen column and direction, and Sort
        ' applies it straight away.
        lsbClients.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        lsbClients.Sort()
    End Sub

    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If lsbClients.Items.Count > 0 Then
            ' Selecting an item fires SelectedIndexChanged, which loads that record into the form.
            lsbClients.Items(0).Selected = True
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim rows As Integer = lsbClients.Items.Count - 1
        If rows >= 0 Then
            lsbClients.Items(rows).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' The parameter has no declared type, so it is compared as text. Any value other than
    ''' "previous" or "next" does nothing. At the first item "previous" is ignored, and at the last
    ''' item "next" is ignored. Only the first selected index is used as the starting point.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        Dim selectedIndex As Integer
        Dim previousIndex As Integer
        Dim nextIndex As Integer
        Try
            If lsbClients.SelectedItems.Count <> 0 Then
                selectedIndex = lsbClients.SelectedIndices(0)

                ' check record has been selected
                If selectedIndex <> -1 Then
                    ' select previous item
                    If selectedIndex <> 0 Then
                        If move = "previous" Then
                            previousIndex = selectedIndex - 1
                            ' Selecting the neighbour fires SelectedIndexChanged, which
                            ' repopulates the form with that record.
                            lsbClients.Items(previousIndex).Selected = True
                        End If
                    End If

                    ' make sure we are not at the last record
                    If selectedIndex <> lsbClients.Items.Count - 1 Then
                        ' select next item
                        If move = "next" Then
                            nextIndex = selectedIndex + 1
                            lsbClients.Items(nextIndex).Selected = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
        End Try
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Call MoveNext("next")
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Call MoveNext("previous")
    End Sub

    ''' <summary>
    ''' The text "NULL" from DBCombo maps to -1. Any other value that CInt cannot convert throws,
    ''' and the error is logged and emailed.
    ''' </summary>
    Private Sub cboRegion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRegion.SelectedIndexChanged
        Dim strValue As String = DBCombo(cboRegion)
        Dim intValue As Integer

        Try
            If (strValue = "NULL") Then
                intValue = -1
            Else
                intValue = CInt(strValue)
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
        End Try

    End Sub

    ''' <summary>
    ''' Edit mode is allowed only when a business name is on screen. Otherwise the form switches
    ''' back to add mode.
    ''' </summary>
    Private Sub rdbEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbEdit.Click
        If (Trim(rtbBusinessName.Text) = "") Then

            'Enter a name
            MsgBox("Please select a Client to edit", vbExclamation + vbOKOnly, "ElneTec")
            rdbAdd.Checked = True
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Every selection change enables both navigation buttons and reloads the form.
    ''' </summary>
    Private Sub lsbClients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbClients.SelectedIndexChanged
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        Call Populateform()
    End Sub

    Private Sub btnSearchID_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        Call GetClients("ClientID")
    End Sub

    'Get all clients and populate the client list
    Private Sub GetClients(ByVal clientType As String)
        Dim sql As String
        Dim tmpreader As SqlDataReader

        Try
            lsbClients.Items.Clear()
            lsbClients.BeginUpdate()

            Using sqlDBConnection As New SqlConnection(connectionString)
                Using sqlDBCommand As New SqlCommand()
                    If clientType = "ClientID" Then
                        sql = "SELECT ClientID,BusinessName FROM tblClient WHERE ClientID = @ClientID ORDER BY ClientID"
                        Dim searchID As Long
                        If Long.TryParse(Trim(rtbIndexNo.Text), searchID) Then
                            sqlDBCommand.Parameters.AddWithValue("@ClientID", searchID)
                        Else
                            sqlDBCommand.Parameters.AddWithValue("@ClientID", DBNull.Value)
                        End If
                    Else
                        sql = "SELECT ClientID,BusinessName FROM tblClient WHERE BusinessName like @BusinessName ORDER BY ClientID"
                        sqlDBCommand.Parameters.AddWithValue("@BusinessName", "%" & rtbFirstName.Text)
                    End If

                    sqlDBCommand.CommandText = sql
                    sqlDBCommand.Connection = sqlDBConnection
                    sqlDBConnection.Open()

                    ' The Using blocks close the command and connection even if reading throws.
                    ' The reader is closed here, or in the Catch if an exception escapes.
                    tmpreader = sqlDBCommand.ExecuteReader()
                    Do While tmpreader.Read
                        With lsbClients.Items.Add(tmpreader("ClientID").ToString)
                            .SubItems.Add(tmpreader("BusinessName").ToString)
                        End With
                    Loop
                    tmpreader.Close()
                    tmpreader = Nothing
                End Using
            End Using
            lsbClients.EndUpdate()

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
        End Try
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        ' A name search runs only when some text has been typed.
        If rtbFirstName.Text <> String.Empty Then
            Call GetClients("ClientName")
        End If
    End Sub

    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetClients("ClientID")
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddClicked()

    End Sub

    ''' <summary>
    ''' Returns the form to add mode: blank fields, Add and Delete hidden, and Save set to insert.
    ''' </summary>
    Private Sub AddClicked()
        ClearControls()
        btnAdd.Visible = False
        btnDelete.Visible = False
        btnSave.Text = "Save"
        rdbAdd.Checked = True
    End Sub

    ''' <summary>
    ''' Stops if validation or the save fails. After a successful save it relists every client,
    ''' blanks the form and reloads newID.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        GetClients()
        ClearControls()
        GetAutomaticClientID()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' Deletes only after a record has been loaded and the user confirms. The Critical
            ' style with DefaultButton2 makes No the default answer.
            If Not String.IsNullOrEmpty(ClientCode) Then
                Dim result As Integer = MsgBox("You have selected to delete " & rtbBusinessName.Text & ". Note: You cannot undo this action. " & _
                                               "This will also delete policy(s) and claims associated with this client. To continue Click Yes, otherwise click No", _
                                               MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "ElneTec")
                If result = MsgBoxResult.Yes Then
                    ' The delete runs on its own connection outside any transaction. EmptyPolicy
                    ' logs and rethrows failures, so the form resets and the list refreshes
                    ' only when the delete succeeds.
                    Call EmptyPolicy("DELETE FROM tblClient Where ClientID=" & DBText(ClientCode))
                    AddClicked()
                    ' The list is refreshed with the name search, so it uses whatever text is in
                    ' the name box at that moment.
                    GetClients("ClientName")
                End If
            End If
        Catch ex As Exception
            MsgBox("The supplier could not be deleted. Please try again", vbExclamation, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
        End Try
    End Sub

    ''' <summary>
    ''' Runs one SQL statement on its own connection. The Finally closes that connection on success
    ''' and on failure. The exception is logged and then thrown again, so the delete handler can
    ''' show its own message.
    ''' </summary>
    Private Sub EmptyPolicy(ByVal sqlTextInfo As String)
        Dim sqlDBConnection As New SqlConnection
        Dim sqlDBCommand As New SqlCommand
        Dim sqlDBDataAdapter As New SqlDataAdapter
        Dim sqlDBDataSet As New DataSet

        Try
            sqlDBConnection = New SqlConnection(connectionString)
            sqlDBConnection.Open()
            sqlDBCommand.CommandText = sqlTextInfo
            sqlDBCommand.Connection = sqlDBConnection
            sqlDBCommand.ExecuteNonQuery()

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            Throw
        Finally
            sqlDBConnection.Close()
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter starts a name search, but only when the name box is not empty.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If rtbFirstName.Text <> String.Empty Then
            If e.KeyCode = Keys.Enter Then
                Call GetClients("ClientName")
            End If
        End If
    End Sub

    ''' <summary>
    ''' AddClicked clears the form as well, so ClearControls runs twice.
    ''' </summary>
    Private Sub lbKClearForm_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbKClearForm.LinkClicked
        ClearControls()
        AddClicked()
    End Sub

    ''' <summary>
    ''' Fills the same checklist as GetIndustry, but with item categories from tblItemCategory, and
    ''' clears it first. An error goes to GeneralError, and the cleanup after it cannot raise
    ''' another error.
    ''' </summary>
    Private Sub GetItemCategory()
        Dim sql As String
        Dim tmpreader As SqlDataReader

        lsbIndustry.Items.Clear()

        On Error GoTo errHandler

        sql = "SELECT ID,CategoryName FROM tblItemCategory ORDER BY CategoryName"

        tmpreader = CreateReader(sql)

        While tmpreader.Read
            lsbIndustry.Items.Add(New ListItemData(tmpreader("CategoryName"), tmpreader("ID")))
        End While

        tmpreader.Close()
        tmpreader = Nothing

        Exit Sub

errHandler:
        GeneralError("frmProduct.GetVendors", Err.GetException)

        On Error Resume Next
        If tmpreader Is Nothing = False Then
            tmpreader.Close()
            tmpreader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Sets the tick on every checklist item to the value passed in. ClearControls and
    ''' CheckIndustry both pass False to untick them all.
    ''' </summary>
    Private Sub UncheckAllIndustry(ByVal checkvalue As Boolean)
        Dim intCount As Integer
        For intCount = 0 To lsbIndustry.Items.Count - 1
            lsbIndustry.SetItemChecked(intCount, checkvalue)
        Next


    End Sub

    ''' <summary>
    ''' Unticks everything, then ticks each category linked to the ID in txtClientID. An item is
    ''' found by IndexOf on the category number. A category with no matching item gives -1,
    ''' SetItemChecked throws, and the remaining rows are skipped after the error is logged.
    ''' </summary>
    Private Sub CheckIndustry()
        Dim currentChecked As Boolean = False
        Call UncheckAllIndustry(currentChecked)

        Dim sql As String
        Dim tmpreader As SqlDataReader
        Dim Ord As Integer = 1
        Try
            sql = "SELECT CategoryID FROM tblSupplierCategory WHERE SupplierID=" & DBText(txtClientID.Text)
            tmpreader = CreateReader(sql)

            While tmpreader.Read
                lsbIndustry.SetItemChecked(lsbIndustry.Items.IndexOf(DBGetInteger(tmpreader("CategoryID"))), True)

            End While

            tmpreader.Close()
            tmpreader = Nothing


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Errmsg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(Errmsg)
            If tmpreader Is Nothing = False Then
                tmpreader.Close()
                tmpreader = Nothing
            End If
        End Try
    End Sub


End Class
