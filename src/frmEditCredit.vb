' Edits the name of one credit type record. On load it copies the text and numeric key of the item
' selected in ListEditRecords.RecordsList into two boxes. Save validates the name, writes it back
' with an SQL UPDATE keyed on that ID, and closes the form only when both steps return True. The
' toolbar buttons run undo, redo, cut, copy and paste on whichever text control has focus.
Option Compare Text

Public Class frmEditCredit

    Private Sub frmEditCredit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' Assumes an item is selected and is a ListItemData; its ItemData becomes text here and is
        ' parsed back with CLng when saving.
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)
            rtbCreditType.Text = .ItemText
            txtHouseID.Text = CStr(.ItemData)
        End With
    End Sub

    Private Function ValidateFormData() As Boolean
        On Error GoTo ErrorHandler
        ' Trim makes a name of only spaces count as missing.
        If Trim(rtbCreditType.Text) = "" Then
            MsgBox("Please supply Credit Type.", MsgBoxStyle.Exclamation, "ElneTec")
            Return False
        End If
        Return True
' Falling through to End Function returns the default False, so tsbSave_Click stops and the form
' stays open.
ErrorHandler:
        GeneralError("frmEditCredit.ValidateFormData", Err.GetException())
    End Function

    Private Function SaveFormData() As Boolean
        Dim SQL As String
        Dim intStudentID As Integer = -1
        On Error GoTo ErrorHandler
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' CLng raises an error for a non-numeric key, which jumps to the handler. With key 7 the
        ' statement ends in "WHERE ID = 7".
        SQL = "UPDATE tblCreditType SET CreditName = " & DBText(Trim(rtbCreditType.Text)) & " " & "WHERE ID = " & CLng(txtHouseID.Text)

        General.ExecuteSQL(SQL)

        Cursor = System.Windows.Forms.Cursors.Default
        Return True

ErrorHandler:
        ' Restores the cursor on failure as well, so the wait cursor set above does not remain.
        Cursor = System.Windows.Forms.Cursors.Default
        GeneralError("frmEditCredit.SaveFormData", Err.GetException())
    End Function

    Private Sub tsbUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim ActiveMDI As Form
        ActiveMDI = Me.ActiveMdiChild
        Try
            ' CType throws when the focused control is not a RichTextBox, and the empty Catch then
            ' makes the button do nothing.
            Dim ActiveBox As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If ActiveBox IsNot Nothing Then
                If ActiveBox.CanUndo Then
                    ActiveBox.Undo()
                End If
            End If
        Catch Except As Exception
        End Try
    End Sub

    Private Sub tsbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' Validation runs before saving, and the form closes only after both succeed.
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        Me.Close()
    End Sub

    Private Sub tsbRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        Dim ActiveMDI As Form
        ActiveMDI = Me.ActiveMdiChild
        Try
            Dim ActiveBox As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If ActiveBox IsNot Nothing Then
                If ActiveBox.CanRedo Then
                    ActiveBox.Redo()
                End If
            End If
        Catch Except As Exception
        End Try
    End Sub

    Private Sub tsbCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim ActiveMDI As Form
        ActiveMDI = Me.ActiveMdiChild
        Try
            ' TextBoxBase accepts both TextBox and RichTextBox; Cut runs only when some text is
            ' selected.
            Dim ActiveBox As TextBoxBase = CType(Me.ActiveControl, TextBoxBase)
            If ActiveBox IsNot Nothing Then
                If Not ActiveBox.SelectedText = "" Then
                    ActiveBox.Cut()
                End If
            End If
        Catch Except As Exception
        End Try
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim ActiveMDI As Form
        ActiveMDI = Me.ActiveMdiChild
        Try
            Dim ActiveBox As TextBoxBase = CType(Me.ActiveControl, TextBoxBase)
            If ActiveBox IsNot Nothing Then
                If ActiveBox.SelectionLength > 0 Then
                    ' Only the selected text goes to the clipboard, as a plain string.
                    Clipboard.SetDataObject(ActiveBox.SelectedText)
                End If
            End If
        Catch Except As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub tsbPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try
            With CType(Me.ActiveControl, TextBoxBase)
                Dim iData As System.Windows.Forms.IDataObject = Clipboard.GetDataObject
                If iData.GetDataPresent(DataFormats.Text) Then
                    If .SelectionLength > 0 Then
                        If MessageBox.Show("Do you want to paste over " & _
                         "current selection?", _
                          "Cut Example", MessageBoxButtons.YesNo) = _
                           Windows.Forms.DialogResult.No Then
                            ' Answering No moves the caret to the end of the selection and clears
                            ' it, so Paste inserts after the selection instead of replacing it.
                            .SelectionStart = .SelectionStart + .SelectionLength
                            .SelectionLength = 0
                        End If
                    End If
                    .Paste()
                End If
            End With
        Catch Except As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
End Class
