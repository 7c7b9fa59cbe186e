' Edits the subject selected on ListEditRecords. On load it reads the subject's category and
' stage, where stage is a comma-separated list of class IDs. It lists the shown classes in a
' checked list box and ticks those whose IDs appear in the stage. On save, GetWhichClass rebuilds
' the ID list from the ticked items into the ClassID and ClassName fields, and SaveFormData writes
' the name, category and that list back with an UPDATE. Option Compare Text makes the string
' comparisons with = and <> ignore case.
Option Compare Text

Public Class frmEditSubject
    Dim el As ErrorLogger
    ''' <summary>
    ''' Filled by GetWhichClass with a leading comma before each entry; SaveFormData reads ClassID
    ''' right after.
    ''' </summary>
    Dim ClassID, ClassName As String
    Private Sub frmEditSubject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elneTec
        Me.BackColor = General.Theme
        Dim strSql As String
        Dim dr As SqlClient.SqlDataReader

        ' An item must be selected on ListEditRecords. This runs before On Error is set, so a
        ' Nothing item raises an unhandled error. ItemText holds the subject name and ItemData its
        ' ID.
        Dim objListItem As ListItemData = ListEditRecords.RecordsList.SelectedItem
        With Me
            .rtbSubject.Text = objListItem.ItemText
            .txtSubjectID.Text = objListItem.ItemData
            ' txtClassID is still empty at this point, so CheckClasses ticks nothing. The list is
            ' rebuilt again once the stage has been read.
            Call GetClass()
            Call CheckClasses()
        End With

        On Error GoTo ErrHandler

        strSql = "SELECT CATEGORY,Stage FROM SUBJECT " & _
                    "WHERE SUBJECTID = " & objListItem.ItemData
        dr = General.CreateReader(strSql)  ' use a common function to instantiate the reader object
        ' If several rows come back, the last one sets both boxes.
        While dr.Read  ' read each  record returned by the sql query
            Dim strCategory As String = dr.Item("category")
            With Me
                .cboCategory.Text = strCategory
                .txtClassID.Text = General.DBGetText(dr.Item("Stage"))
            End With
        End While
        dr.Close()
        dr = Nothing
        ' Rebuild the list, then tick the IDs now held in txtClassID. CheckClasses needs that
        ' text, so the order matters.
        Call GetClass()
        Call CheckClasses()
        Exit Sub
ErrHandler:
        Call GeneralError("Edit Subject.frmEditSubject_Load", Err.GetException)
        ' Cleanup continues even if closing the reader fails.
        On Error Resume Next

        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
    End Sub
    Private Sub CheckClasses()
        Dim ClassID As String
        Dim arr As Array
        Dim chkValue As Boolean = False
        Call UncheckAllClasses(chkValue)
        ClassID = txtClassID.Text
        ' A stored value ",5,9" splits into "", "5" and "9". The empty first entry comes from the
        ' leading comma and is skipped below.
        arr = ClassID.Split(",")
        For i = 0 To arr.Length - 1
            If arr(i) <> String.Empty Then
                ' IndexOf compares the integer with each ListItemData item and returns -1 when
                ' none matches, so IDs of hidden or removed classes are ignored. CInt raises an
                ' error on any non-numeric entry.
                If lsbClass.Items.IndexOf(CInt(arr(i))) <> -1 Then
                    lsbClass.SetItemChecked(lsbClass.Items.IndexOf(CInt(arr(i))), True)
                End If


            End If
        Next
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = False Then
            Exit Sub
        End If

        ' Setting DialogResult closes the form when it is shown modally and tells the caller the
        ' save succeeded.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub
    Private Function ValidateFormData() As Boolean

        On Error GoTo ErrHandler

        If Trim(Me.rtbSubject.Text) = "" Then
            MsgBox("Please supply Subject name.", vbExclamation, "ElneTec")
            Return False
        End If

        With Me
            ' Only "Core" or "Elective" pass, in any case. A value with extra spaces, such as
            ' "Core ", is rejected.
            If .cboCategory.Text.ToUpper <> "ELECTIVE" Then
                If .cboCategory.Text.ToUpper <> "CORE" Then
                    MsgBox("Subject category must either be 'Core' or 'Elective'.", vbExclamation, "ElneTec")
                    Return False
                End If

            End If

        End With
        Return True
ErrHandler:
        Call GeneralError("Edit Subject.ValidateFormData", Err.GetException)
        Return False
    End Function
    ''' <summary>
    ''' Returns the ID of the last class whose name matches, or 0 when there is no match or the
    ''' query fails. The value passes through an Int16 before it is returned.
    ''' </summary>
    Private Function GetClassID(ClassName As String) As Integer
        Dim strSql As String
        Dim dr As SqlClient.SqlDataReader
        Dim Stage As Int16
        Try
            ' DBText is used to put the name into the SQL as text.
            strSql = "SELECT classID FROM CLASS WHERE ClassName=" & General.DBText(ClassName)
            dr = General.CreateReader(strSql)
            While dr.Read
                Stage = General.DBGetInteger(dr.Item("classID"))
            End While
            dr.Close()
            dr = Nothing
            Return Stage
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String
            message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Return 0
        End Try
    End Function
    Private Sub GetWhichClass()
        Try
            ClassID = ""
            ClassName = ""
            ' Runs one GetClassID query per ticked item, using the item's ToString text as the
            ' class name. Ticking classes with IDs 5 and 9 gives ClassID ",5,9", which
            ' CheckClasses can split again.
            For i = 0 To lsbClass.CheckedItems.Count - 1
                ClassID = ClassID & "," & Trim(GetClassID(lsbClass.CheckedItems(i).ToString))
                ClassName = ClassName & "," & RTrim(lsbClass.CheckedItems(i).ToString)
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String
            message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try
    End Sub
    Private Function SaveFormData() As Boolean
        Dim strSql As String
        Dim gyDfts As Integer = 1

        On Error GoTo ErrHandler

        Me.Cursor = Cursors.WaitCursor

        ' Must run before the UPDATE is built, because ClassID is read from the field it fills.
        Call GetWhichClass()
        strSql = "UPDATE SUBJECT SET subjectname = " & General.DBText(Trim(rtbSubject.Text)) & _
                ",Stage=" & General.DBText(ClassID) & _
                ",category = " & General.DBText(Me.cboCategory.Text) & _
                " WHERE SUBJECTID = " & txtSubjectID.Text
        General.ExecuteSQL(strSql)

        Me.Cursor = Cursors.Default

        Return True
ErrHandler:
        ' The cursor is restored on the failure path as well, and False keeps the form open.
        Me.Cursor = Cursors.Default
        Call GeneralError("Edit Subject.SaveFormData", Err.GetException)
        Return False
    End Function

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim txtBox As TextBoxBase

        Try
            ' If the focused control is not a text box, the assignment fails and the empty Catch
            ' ignores the click.
            txtBox = Me.ActiveControl
            If Not txtBox Is Nothing Then
                If txtBox.CanUndo Then txtBox.Undo()
            End If
        Catch
        End Try
    End Sub

    Private Sub UncheckAllClasses(checkvalue As Boolean)
        Dim r As Integer
        For r = 0 To lsbClass.Items.Count - 1
            lsbClass.SetItemChecked(r, checkvalue)
        Next

    End Sub

    Private Sub GetClass()
        Dim chkValue As Boolean = False
        Dim strSql As String
        Dim dr As SqlClient.SqlDataReader
        Dim intID As Integer
        Try
            ' Unticking happens before Clear. Clear alone would also drop the ticks, since it
            ' removes the items.
            Call UncheckAllClasses(chkValue)
            lsbClass.Items.Clear()
            ' Lists only classes marked isshow='Yes', leaves out the two excluded IDs, and sorts
            ' them by name. Each item keeps the name and its integer ID for the IndexOf lookup in
            ' CheckClasses.
            strSql = "SELECT classID,CLASSNAME FROM CLASS WHERE isshow='Yes' AND ClassID <> '233' AND ClassID <> '234' ORDER BY CLASSNAME ASC"
            dr = General.CreateReader(strSql)
            While dr.Read
                lsbClass.Items.Add(New ListItemData(dr.Item("classname"), CType(dr.Item("classID"), Integer)))
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String
            message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same validate-then-save path as cmdSave, but it closes the form directly instead of setting
    ''' DialogResult.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = False Then
            Exit Sub
        End If

        Me.Close()

    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim txtBox As TextBoxBase
        Try
            txtBox = Me.ActiveControl
            If Not txtBox Is Nothing Then
                ' Only a RichTextBox offers Redo, so other text boxes are left unchanged.
                If TypeOf txtBox Is RichTextBox Then
                    Dim rtb As RichTextBox = DirectCast(txtBox, RichTextBox)
                    If rtb.CanRedo Then rtb.Redo()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim txtBox As TextBoxBase

        Try
            txtBox = Me.ActiveControl
            If Not txtBox Is Nothing Then
                ' Cut only when something is selected, so the clipboard is not cleared by an empty
                ' cut.
                If txtBox.SelectedText <> "" Then
                    txtBox.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim txtBox As TextBoxBase
        Try
            txtBox = Me.ActiveControl
            If Not txtBox Is Nothing Then
                If txtBox.SelectionLength > 0 Then
                    ' Copies only the selected text, leaving the selection itself unchanged.
                    Clipboard.SetDataObject(txtBox.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        Try
            Dim txtBox As TextBoxBase = Me.ActiveControl
            Dim data As IDataObject = Clipboard.GetDataObject()

            ' Pastes only when the clipboard holds text. Other formats are ignored silently.
            If (data.GetDataPresent(DataFormats.Text)) Then
                If txtBox.SelectionLength > 0 Then  'Text is selected in the textbox, therefore paste would replace
                    Dim ans As DialogResult = MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo)

                    If ans = DialogResult.No Then
                        ' Answering No moves the caret to the end of the selection. Paste then
                        ' inserts after the selection instead of replacing it.
                        txtBox.SelectionStart = txtBox.SelectionStart + txtBox.SelectionLength
                        txtBox.SelectionLength = 0
                    End If
                End If
                txtBox.Paste() 'Paste the contents of the Clipboard.
            End If
        Catch
            ' Reached when the focused control is not a text box, because the assignment or Paste
            ' fails.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub rtbSubject_TextChanged(sender As Object, e As EventArgs) Handles rtbSubject.TextChanged

    End Sub

    Private Sub lbCheckAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbCheckAll.LinkClicked
        Dim chkValue As Boolean = True
        ' Passing True ticks every class. UncheckPermission sets every item to the value given.
        Call UncheckPermission(chkValue)
    End Sub

    Private Sub lbkUncheckAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbkUncheckAll.LinkClicked
        Dim chkValue As Boolean = False
        Call UncheckPermission(chkValue)

    End Sub
    ''' <summary>
    ''' Does the same loop as UncheckAllClasses, setting each item's check state to checkvalue.
    ''' </summary>
    Private Sub UncheckPermission(checkvalue As Boolean)

        Dim r As Integer
        For r = 0 To lsbClass.Items.Count - 1
            lsbClass.SetItemChecked(r, checkvalue)
        Next
    End Sub
End Class
