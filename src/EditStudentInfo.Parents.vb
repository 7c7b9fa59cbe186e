' Loads a student's parent, guardian, other and medical details from the database into this form,
' and manages the subject lists, student navigation, clipboard buttons and photo choice. Each
' loader runs one parameterised query through CreateParameterReader, which opens its own
' connection and returns a reader that closes that connection when the loader closes the reader.
' The parent loaders look rows up by txtParentID, and the other and medical loaders by
' txtStudent_ID. Those boxes must therefore be filled, and ClearControlsOnForm run, before the
' loaders, because a query with no rows leaves the controls as they were. Option Compare Text
' makes every = and <> on strings here case-insensitive.
Option Compare Text
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Logger used only by GetSubjectAvaliable's error handler in this part of the class.
    ''' </summary>
    Dim el As New ErrorLogger
    Dim StudentBindingSource As New BindingSource
    ''' <summary>
    ''' Both connectionString and connectString read the same DBConnection setting, and
    ''' CreateParameterReader uses connectionString.
    ''' </summary>
    Dim connectionString As String = My.Settings.DBConnection
    Dim strlist As New List(Of String)
    Dim NewBind As Boolean = True
    Dim ClassChange As Boolean = False
    Dim connectString As String = My.Settings.DBConnection
    ''' <summary>
    ''' A VB array declared with (NoOnRoll) has NoOnRoll as its upper bound, so it holds NoOnRoll +
    ''' 1 elements, indexes 0 to NoOnRoll.
    ''' </summary>
    Dim StudentIDArray(NoOnRoll) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Opens a fresh connection on each call and binds a single named parameter, whose value is
    ''' always sent as a string. CommandBehavior.CloseConnection ties the connection's life to the
    ''' returned reader, so callers must Close the reader or the connection stays open. If anything
    ''' fails before the reader is returned, the connection is disposed here and the original
    ''' exception is rethrown unchanged by the bare Throw.
    ''' </summary>
    Private Function CreateParameterReader(ByVal sql As String, ByVal name As String, ByVal value As String) As SqlDataReader
        Dim conn As New SqlConnection(connectionString)
        Try
            Dim cmd As New SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue(name, value)
            conn.Open()
            Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch
            conn.Dispose()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Each row overwrites the same controls, so with several matching rows the last one read wins,
    ''' and with none the controls keep their old values.
    ''' </summary>
    Private Sub GetFatherDetails()
        Dim sql As String = "SELECT * FROM tblFather WHERE stu_parentID=@parentID"
        Dim fatherdr As SqlDataReader
        fatherdr = CreateParameterReader(sql, "@parentID", txtParentID.Text)
        While fatherdr.Read
            ' Setting SelectedValue selects the item whose ValueMember equals the value, so
            ' cboFatherTitle must be bound with a ValueMember for this to pick a title.
            cboFatherTitle.SelectedValue = DBGetInteger(fatherdr("f_title"))
            txtFatherFirstName.Text = DBGetText(fatherdr("fatherfirstname"))
            txtFatherLastName.Text = DBGetText(fatherdr("fatherlastname"))
            txtFatherOccupation.Text = DBGetText(fatherdr("f_occupation"))
            txtFatherReligion.Text = DBGetText(fatherdr("f_religion"))
            txtFatherEduLevel.Text = DBGetText(fatherdr("f_education"))
            txtFatherResidentialAddress.Text = DBGetText(fatherdr("f_physicaladdress"))
            txtFatherPostalAddress.Text = DBGetText(fatherdr("f_postaladdress"))
            txtFatherPhone.Text = DBGetText(fatherdr("f_cellphone"))
            txtFatherEmailAddress.Text = DBGetText(fatherdr("f_emailaddress"))
            ' txtParentID is rewritten with the stored key, and txtOldParentID keeps a copy of the
            ' key as loaded, so later code can tell whether the user edited it.
            txtParentID.Text = DBGetText(fatherdr("stu_parentID"))
            txtOldParentID.Text = DBGetText(fatherdr("stu_parentID"))
        End While
        fatherdr.Close()
        fatherdr = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as GetFatherDetails. It reads txtParentID after the father loader may have
    ''' rewritten it, so calling the two in either order looks up the same key.
    ''' </summary>
    Private Sub GetMotherDetails()
        Dim sql As String = "SELECT * FROM tblMother WHERE stu_parentID=@parentID"
        Dim motherdr As SqlDataReader
        motherdr = CreateParameterReader(sql, "@parentID", txtParentID.Text)
        While motherdr.Read
            cboMotherTitle.SelectedValue = DBGetInteger(motherdr("m_title"))
            txtMotherFirstName.Text = DBGetText(motherdr("motherfirstname"))
            txtMotherLastName.Text = DBGetText(motherdr("motherlastname"))
            txtMotherOccupation.Text = DBGetText(motherdr("m_occupation"))
            txtMotherReligion.Text = DBGetText(motherdr("m_religion"))
            txtMotherEduLevel.Text = DBGetText(motherdr("m_education"))
            txtMotherResidentialAddress.Text = DBGetText(motherdr("m_physicaladdress"))
            txtMotherPostalAddress.Text = DBGetText(motherdr("m_postaladdress"))
            txtMotherPhone.Text = DBGetText(motherdr("m_cellphone"))
            txtMotherEmailAddress.Text = DBGetText(motherdr("m_emailaddress"))
            txtParentID.Text = DBGetText(motherdr("stu_parentID"))
            txtOldParentID.Text = DBGetText(motherdr("stu_parentID"))
        End While
        motherdr.Close()
        motherdr = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as the father and mother loaders, with one extra field for the guardian's
    ''' relationship to the student.
    ''' </summary>
    Private Sub GetGuardianDetails()
        Dim sql As String = "SELECT * FROM tblGuardian WHERE stu_parentID=@parentID"
        Dim guardiandr As SqlDataReader
        guardiandr = CreateParameterReader(sql, "@parentID", txtParentID.Text)
        While guardiandr.Read
            cboGuardianTitle.SelectedValue = DBGetInteger(guardiandr("G_title"))
            txtGuardianFirstName.Text = DBGetText(guardiandr("G_firstname"))
            txtGuardianLastName.Text = DBGetText(guardiandr("G_lastname"))
            txtGuardianOccupation.Text = DBGetText(guardiandr("G_occupation"))
            txtGuardianReligion.Text = DBGetText(guardiandr("G_religion"))
            txtGuardianEduLevel.Text = DBGetText(guardiandr("G_education"))
            txtGuardianResidentialAddress.Text = DBGetText(guardiandr("G_physicaladdress"))
            txtGuardianPostalAddress.Text = DBGetText(guardiandr("G_postaddress"))
            txtGuardianPhone.Text = DBGetText(guardiandr("G_cellphone"))
            txtGuardianEmailAddress.Text = DBGetText(guardiandr("G_emailaddress"))
            txtGuardianRelationToStudent.Text = DBGetText(guardiandr("G_relationship"))
            txtParentID.Text = DBGetText(guardiandr("stu_parentID"))
            txtOldParentID.Text = DBGetText(guardiandr("stu_parentID"))
        End While
        guardiandr.Close()
        guardiandr = Nothing
    End Sub
    ''' <summary>
    ''' Only slots 1 to 5 are read from studentotherinfo, and the Specify combos must already hold
    ''' their items for the IndexOf lookups to match.
    ''' </summary>
    Private Sub GetOtherStudentInfo()
        Dim sql As String = "SELECT * FROM studentotherinfo WHERE student_id=@studentID"
        Dim otherinfodr As SqlDataReader
        otherinfodr = CreateParameterReader(sql, "@studentID", txtStudent_ID.Text)
        While otherinfodr.Read
            ' Items.IndexOf compares with Equals, so an item matches only if it is an Integer of
            ' the same value. With items 1, 2, 3 stored as Integers and Specify1 = 2, the index is
            ' 1. If the items are strings, IndexOf returns -1, which clears the selection.
            cboSpecify1.SelectedIndex = cboSpecify1.Items.IndexOf(DBGetInteger(otherinfodr("Specify1")))
            ' DBNull.ToString returns an empty string, so a NULL column blanks the box instead of
            ' throwing.
            txtSpecify1.Text = otherinfodr("otherinfo1").ToString
            cboSpecify2.SelectedIndex = cboSpecify2.Items.IndexOf(DBGetInteger(otherinfodr("Specify2")))
            txtSpecify2.Text = otherinfodr("otherinfo2").ToString
            cboSpecify3.SelectedIndex = cboSpecify3.Items.IndexOf(DBGetInteger(otherinfodr("Specify3")))
            txtSpecify3.Text = otherinfodr("otherinfo3").ToString
            cboSpecify4.SelectedIndex = cboSpecify4.Items.IndexOf(DBGetInteger(otherinfodr("Specify4")))
            txtSpecify4.Text = otherinfodr("otherinfo4").ToString
            cboSpecify5.SelectedIndex = cboSpecify5.Items.IndexOf(DBGetInteger(otherinfodr("Specify5")))
            txtSpecify5.Text = otherinfodr("otherinfo5").ToString
        End While
        otherinfodr.Close()
        otherinfodr = Nothing
    End Sub
    ''' <summary>
    ''' Mirrors GetOtherStudentInfo for the five medical combo and text pairs, with the same IndexOf
    ''' matching rule.
    ''' </summary>
    Private Sub GetMediInfo()
        Dim sql As String = "SELECT * FROM medinfo WHERE student_id=@studentID"
        Dim medicalinfodr As SqlDataReader
        medicalinfodr = CreateParameterReader(sql, "@studentID", txtStudent_ID.Text)
        While medicalinfodr.Read
            cbomed1.SelectedIndex = cbomed1.Items.IndexOf(DBGetInteger(medicalinfodr("med1")))
            txtmed1.Text = medicalinfodr("info1").ToString
            cbomed2.SelectedIndex = cbomed2.Items.IndexOf(DBGetInteger(medicalinfodr("med2")))
            txtmed2.Text = medicalinfodr("info2").ToString
            cbomed3.SelectedIndex = cbomed3.Items.IndexOf(DBGetInteger(medicalinfodr("med3")))
            txtmed3.Text = medicalinfodr("info3").ToString
            cbomed4.SelectedIndex = cbomed4.Items.IndexOf(DBGetInteger(medicalinfodr("med4")))
            txtmed4.Text = medicalinfodr("info4").ToString
            cbomed5.SelectedIndex = cbomed5.Items.IndexOf(DBGetInteger(medicalinfodr("med5")))
            txtmed5.Text = medicalinfodr("info5").ToString
        End While
        medicalinfodr.Close()
        medicalinfodr = Nothing
    End Sub
    Private Sub lsbStudent_SelectedIndexChanged(sender As Object, e As EventArgs)

        Populateform()
    End Sub
    ''' <summary>
    ''' When several rows are selected, each one's ID is written and loaded in turn, so the last
    ''' selected row is what stays on screen. The save button and the three grids are enabled only
    ''' when at least one row is selected.
    ''' </summary>
    Private Sub Populateform()
        Dim selecteditems As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems
        Dim item As ListViewItem

        If selecteditems.Count > 0 Then
            For Each item In selecteditems
                txtStudent_ID.Text = item.Text
                GetStudentDetail(item.Text)
            Next
            tsbSaveDetail.Enabled = True

            dgvAttendence.Enabled = True
            dgvConduct.Enabled = True
            dgvCredit.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Resets every field to blank, index -1 or today's date. When cleartype is True, it also
    ''' empties the available-subjects list, the student list and the items of all ten Specify
    ''' combos, which must then be refilled before GetOtherStudentInfo can select anything. When it
    ''' is False, only the offered-subjects list is emptied and the combo items are kept.
    ''' </summary>
    Private Sub ClearControlsOnForm(ByVal cleartype As Boolean)
        txtFirstname.Text = ""
        txtMiddlename.Text = ""
        txtLastName.Text = ""
        cboSex.SelectedIndex = -1
        dtpDOB.Value = Today
        dtpDOA.Value = Today
        txtPostalAddress.Text = ""
        txtResidentialAddress.Text = ""
        dtpDAC.Value = Today
        ' Setting Value to 1 throws ArgumentOutOfRangeException unless 1 lies between the
        ' control's Minimum and Maximum.
        nudCourseDuration.Value = 1
        picPhoto.Image = Nothing
        txtParentID.Text = ""
        cboResidentialArea.SelectedIndex = -1
        cboFatherTitle.SelectedIndex = -1
        txtFatherFirstName.Text = ""
        txtFatherLastName.Text = ""
        txtFatherOccupation.Text = ""
        txtFatherReligion.Text = ""
        txtFatherEduLevel.Text = ""
        txtFatherResidentialAddress.Text = ""
        txtFatherPostalAddress.Text = ""
        txtFatherPhone.Text = ""
        txtFatherEmailAddress.Text = ""
        cboMotherTitle.SelectedIndex = -1
        txtMotherFirstName.Text = ""
        txtMotherLastName.Text = ""
        txtMotherOccupation.Text = ""
        txtMotherReligion.Text = ""
        txtMotherEduLevel.Text = ""
        txtMotherResidentialAddress.Text = ""
        txtMotherPostalAddress.Text = ""
        txtMotherPhone.Text = ""
        txtMotherEmailAddress.Text = ""
        cboGuardianTitle.SelectedIndex = -1
        txtGuardianFirstName.Text = ""
        txtGuardianLastName.Text = ""
        txtGuardianOccupation.Text = ""
        txtGuardianReligion.Text = ""
        txtGuardianEduLevel.Text = ""
        txtGuardianResidentialAddress.Text = ""
        txtGuardianPostalAddress.Text = ""
        txtGuardianPhone.Text = ""
        txtGuardianEmailAddress.Text = ""
        txtGuardianRelationToStudent.Text = ""
        cboSpecify1.SelectedIndex = -1
        txtSpecify1.Text = ""
        cboSpecify2.SelectedIndex = -1
        txtSpecify2.Text = ""
        cboSpecify3.SelectedIndex = -1
        txtSpecify3.Text = ""
        cboSpecify4.SelectedIndex = -1
        txtSpecify4.Text = ""
        cboSpecify5.SelectedIndex = -1
        txtSpecify5.Text = ""
        cboSpecify6.SelectedIndex = -1
        txtSpecify6.Text = ""
        cboSpecify7.SelectedIndex = -1
        txtSpecify7.Text = ""
        cboSpecify8.SelectedIndex = -1
        txtSpecify8.Text = ""
        cboSpecify9.SelectedIndex = -1
        txtSpecify9.Text = ""
        cboSpecify10.SelectedIndex = -1
        txtSpecify10.Text = ""

        cboStatus.SelectedIndex = -1
        ' The Integer 0 is converted implicitly to the text "0".
        lblNoSubjectOffered.Text = 0
        cboHouse.SelectedIndex = -1
        cboClass.SelectedIndex = -1
        cboProgramme.SelectedIndex = -1
        cboFatherTitle.SelectedIndex = -1
        cboMotherTitle.SelectedIndex = -1
        cboGuardianTitle.SelectedIndex = -1
        cboStatus.SelectedIndex = -1

        cboResidenceType.SelectedIndex = -1
        cboSex.SelectedIndex = -1
        cboAcademicYear.SelectedIndex = -1
        cboNationality.SelectedIndex = -1
        cboEducationLevel.SelectedIndex = -1
        txtPlaceOfBirth.Text = ""
        txtEmailAddress.Text = ""
        txtStudent_ID.Text = ""

        If cleartype Then
            lvwSubAvaliable.Items.Clear()
            lsbStudent.Items.Clear()
            cboSpecify1.Items.Clear()
            cboSpecify2.Items.Clear()
            cboSpecify3.Items.Clear()
            cboSpecify4.Items.Clear()
            cboSpecify5.Items.Clear()
            cboSpecify6.Items.Clear()
            cboSpecify7.Items.Clear()
            cboSpecify8.Items.Clear()
            cboSpecify9.Items.Clear()
            cboSpecify10.Items.Clear()
        Else
            lvwSubStudOffered.Items.Clear()

        End If
        cbomed1.SelectedIndex = -1
        txtmed1.Text = ""
        cbomed2.SelectedIndex = -1
        txtmed2.Text = ""
        cbomed3.SelectedIndex = -1
        txtmed3.Text = ""
        cbomed4.SelectedIndex = -1
        txtmed4.Text = ""
        cbomed5.SelectedIndex = -1
        txtmed5.Text = ""

    End Sub
    ''' <summary>
    ''' Appends to lvwSubAvaliable without clearing it first, so calling it twice without
    ''' ClearControlsOnForm(True) in between lists every subject twice.
    ''' </summary>
    Private Sub GetSubjectAvaliable()
        Dim strSql As String
        Dim dr As SqlDataReader = Nothing

        Try

            strSql = "SELECT SUBJECTNAME FROM SUBJECT ORDER BY SUBJECTNAME asc"
            dr = CreateReader(strSql)
            Do While dr.Read
                ' AndAlso stops before the string comparison when the value is DBNull. Under
                ' Option Compare Text, the next check also drops "NULL" or "null" entries.
                If Not IsDBNull(dr("subjectname")) AndAlso dr("subjectname") <> "" Then
                    If dr("subjectname") <> "Null" Then
                        lvwSubAvaliable.Items.Add(CStr(dr("subjectname")))
                    End If
                End If
            Loop
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorstring As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Works in two passes: it first copies the text of every selected item, then removes them.
    ''' </summary>
    Private Sub AddSubjectToOffered()

        Dim i As Integer
        For i = 0 To lvwSubAvaliable.SelectedItems.Count - 1
            lvwSubStudOffered.Items.Add(lvwSubAvaliable.SelectedItems(i).Text)
        Next
        ' The loop bound is fixed when the For starts, and each Remove shrinks SelectedItems, so
        ' the code always removes item 0. With 3 selected items, i runs 0 to 2 and removes the
        ' first selected item three times. Removing SelectedItems(i) instead would skip items.
        For i = 0 To lvwSubAvaliable.SelectedItems.Count - 1
            lvwSubAvaliable.SelectedItems(0).Remove()
        Next
        ' The label shows the count of offered subjects and is refreshed after every move between
        ' the two lists.
        lblNoSubjectOffered.Text = lvwSubStudOffered.Items.Count
    End Sub
    ''' <summary>
    ''' Mirror of AddSubjectToOffered: copies the selected offered subjects back to the available
    ''' list, then removes them by repeatedly taking index 0.
    ''' </summary>
    Private Sub RemoveSubjectToOffered()
        Dim i As Integer
        For i = 0 To lvwSubStudOffered.SelectedItems.Count - 1
            lvwSubAvaliable.Items.Add(lvwSubStudOffered.SelectedItems(i).Text)
        Next
        For i = 0 To lvwSubStudOffered.SelectedItems.Count - 1
            lvwSubStudOffered.SelectedItems(0).Remove()
        Next
        lblNoSubjectOffered.Text = lvwSubStudOffered.Items.Count

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached elsewhere. The button stays enabled after
    ''' the selection is cleared, and btnAddOne_Click_1 guards that case.
    ''' </summary>
    Private Sub lsbSubAvaliable_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

        btnAddOne.Enabled = True
    End Sub

    Private Sub lsbSubStudOffered_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

        btnRemoveOne.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies every available subject by index and then clears the source in one step. This avoids
    ''' removing items while indexing the same collection.
    ''' </summary>
    Private Sub btnAddAll_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddAll.Click
        Dim i, counter As Integer
        counter = lvwSubAvaliable.Items.Count
        For i = 0 To counter - 1
            lvwSubStudOffered.Items.Add(lvwSubAvaliable.Items(i).Text)
        Next
        lvwSubAvaliable.Items.Clear()
        lblNoSubjectOffered.Text = lvwSubStudOffered.Items.Count

    End Sub

    ''' <summary>
    ''' Checks the selection count so that a button left enabled with nothing selected does nothing.
    ''' </summary>
    Private Sub btnAddOne_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddOne.Click
        If lvwSubAvaliable.SelectedItems.Count > 0 Then
            AddSubjectToOffered()
        End If

    End Sub

    Private Sub btnRemoveOne_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveOne.Click
        If lvwSubStudOffered.SelectedItems.Count > 0 Then
            RemoveSubjectToOffered()
        End If

    End Sub

    Private Sub btnRemoveAll_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveAll.Click

        Dim i, counter As Integer
        counter = lvwSubStudOffered.Items.Count
        For i = 0 To counter - 1
            lvwSubAvaliable.Items.Add(lvwSubStudOffered.Items(i).Text)
        Next
        lvwSubStudOffered.Items.Clear()
        lblNoSubjectOffered.Text = lvwSubStudOffered.Items.Count
    End Sub
    ''' <summary>
    ''' Like the SelectedIndexChanged handlers, these double-click handlers carry no Handles clause.
    ''' </summary>
    Private Sub lsbSubAvaliable_DoubleClick1(ByVal sender As Object, ByVal e As EventArgs)

        AddSubjectToOffered()
    End Sub
    Private Sub lsbSubStudOffered_DoubleClick1(ByVal sender As Object, ByVal e As EventArgs)
        RemoveSubjectToOffered()
    End Sub


    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub


    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub
    ''' <summary>
    ''' move is compared to "previous" and "next" under Option Compare Text, so any casing matches
    ''' and any other value does nothing. At the first row "previous" does nothing, and at the last
    ''' row "next" does nothing.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If lsbStudent.SelectedItems.Count = 0 Then Exit Sub
        ' SelectedIndices gives the row's position in the list.
        Dim current As Integer = lsbStudent.SelectedIndices.Item(0)

        If current = -1 Then Exit Sub
        If current <> 0 Then

            If move = "previous" Then
                Dim previous As Integer = current - 1
                ' Setting Selected adds the row to the selection, and the current row stays
                ' selected too unless the list view's MultiSelect is off.
                lsbStudent.Items(previous).Selected = True
            End If
        End If

        ' With 5 rows and the third selected, current is 2, which is not 4, so "next" selects
        ' index 3.
        If current <> lsbStudent.Items.Count - 1 Then
            If move = "next" Then
                Dim Test As Integer = current + 1
                lsbStudent.Items(Test).Selected = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' The empty-list guard prevents indexing -1 when Count is 0.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        Dim last As Integer = lsbStudent.Items.Count - 1
        lsbStudent.Items.Item(last).Selected = True

    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items.Item(0).Selected = True


    End Sub

    ''' <summary>
    ''' Me.ActiveControl is converted implicitly to TextBox. When another control has focus the cast
    ''' throws, and the Catch turns that, or a Nothing control, into the "select a Text Box"
    ''' message.
    ''' </summary>
    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try

            Dim txtBox As TextBox = Me.ActiveControl
            Dim Data As IDataObject = Clipboard.GetDataObject
            If (Data.GetDataPresent(DataFormats.Text)) Then

                ' Prompt the user before pasting over selected text.
                If txtBox.SelectionLength > 0 AndAlso
                MessageBox.Show("Do you want to paste over current selection?",
                    "Cut Example", MessageBoxButtons.YesNo) =
                    System.Windows.Forms.DialogResult.No Then

                    ' Move to the end of selection before pasting when the user
                    ' clicks no.
                    txtBox.SelectionStart = _
                    txtBox.SelectionStart + txtBox.SelectionLength
                    ' Collapsing the selection to its end makes Paste insert after the selected
                    ' text instead of replacing it.
                    txtBox.SelectionLength = 0

                End If
                txtBox.Paste()
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Copies only when the text box has a non-empty selection. Any other control having focus
    ''' reaches the Catch and shows the message.
    ''' </summary>
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim ChildForm As Form = Me.ActiveMdiChild
        Try
            Dim txtBox As TextBox = Me.ActiveControl

            If Not txtBox Is Nothing AndAlso
                txtBox.SelectionLength > 0 Then
                Clipboard.SetDataObject(txtBox.SelectedText)
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
            Exit Sub

        End Try
    End Sub
    Private Sub btnChangePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePhoto.Click
        ' Clicking the stop button through code runs its Click handler before the file dialog
        ' opens.
        If Not webcam Is Nothing Then
            camSigStop.PerformClick()
        End If
        With ofdSelectPhoto
            .Filter = "All Files|*.*|Bitmaps|*.bmp|GIFs|*.gif|JPEGs|*.jpg"
            ' FilterIndex counts from 1, so 4 preselects the JPEGs entry of the filter string.
            .FilterIndex = 4
        End With

        If ofdSelectPhoto.ShowDialog() = DialogResult.OK Then
            ' The old image is held and disposed only after the new one is assigned, so the
            ' PictureBox never shows a disposed image. Bitmap.FromFile keeps the chosen file
            ' locked for as long as the new image lives.
            Dim oldImage As System.Drawing.Image = Me.picPhoto.Image
            Me.picPhoto.Image =
                    System.Drawing.Bitmap.FromFile(ofdSelectPhoto.FileName)
            If oldImage IsNot Nothing Then oldImage.Dispose()
            picPhoto.SizeMode = PictureBoxSizeMode.StretchImage
            picPhoto.BorderStyle = BorderStyle.Fixed3D
            txtFilePath.Text = ofdSelectPhoto.FileName
        End If
    End Sub

    ''' <summary>
    ''' Undoes only when the text box reports CanUndo, and ignores any error without a message.
    ''' </summary>
    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ChildForm As Form = Me.ActiveMdiChild
        Try
            Dim txtBox As TextBox = Me.ActiveControl

            If Not txtBox Is Nothing AndAlso
                txtBox.CanUndo Then
                txtBox.Undo()
            End If

        Catch
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' TextBox.ClearUndo empties the undo buffer, so a later Undo has nothing to revert.
    ''' </summary>
    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ChildForm As Form = Me.ActiveMdiChild
        Try
            Dim txtBox As TextBox = Me.ActiveControl

            If Not txtBox Is Nothing Then
                txtBox.ClearUndo()
            End If

        Catch
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Cut moves the selected text to the clipboard only when some text is selected, and a
    ''' non-TextBox focus is ignored without a message.
    ''' </summary>
    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim ChildForm As Form = Me.ActiveMdiChild
        Try
            Dim txtBox As TextBox = Me.ActiveControl

            If Not txtBox Is Nothing Then
                If txtBox.SelectedText <> "" Then

                    txtBox.Cut()
                End If
            End If

        Catch
            Exit Sub

        End Try
    End Sub


End Class
