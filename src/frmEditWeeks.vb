' Lets the user rename one week record chosen in ListEditRecords and write the new name back to
' tblWeeks. On load the form copies the selected item's text and ID into its fields. Save
' validates, then runs an UPDATE keyed by that ID, and closes only when both steps succeed. The
' toolbar edit buttons act on whichever text control has focus.
Option Compare Text
Imports System.Data.OleDb
Imports DataGridViewAutoFilter
Public Class frmEditWeeks

    Private Sub frmEditNationality_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dataitem As ListItemData
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' An item must already be selected in ListEditRecords' list; ItemText gives the week name
        ' and ItemData gives the record ID that SaveFormData later uses.
        dataitem = ListEditRecords.RecordsList.SelectedItem
        rtbWeek.Text = dataitem.ItemText
        txtWeekID.Text = dataitem.ItemData
    End Sub
    Private Function ValidateFormData() As Boolean
        On Error GoTo ErrorHandler
        ' Check that a Week has been entered
        If Trim(rtbWeek.Text) = "" Then
            MsgBox("Please supply Week.", vbExclamation, "ElneTec")
            ValidateFormData = False
            Exit Function
        End If
        ValidateFormData = True
        Exit Function
ErrorHandler:
        GeneralError("Weeks.ValidateFormData", Err.GetException)
        ValidateFormData = False
    End Function
    Private Function SaveFormData() As Boolean
        Dim strSQL As String
        Dim lngRecID As Integer
        lngRecID = -1
        On Error GoTo ErrorHandler
        Me.Cursor = Cursors.WaitCursor
        ' The name is trimmed before DBText formats it. Val reads the leading digits of the ID
        ' text, so "12" targets ID 12, and text with no leading digits gives 0.
        strSQL = "UPDATE tblWeeks SET WeekName = " & DBText(Trim(rtbWeek.Text)) & " WHERE ID = " & Val(txtWeekID.Text)
        ExecuteSQL(strSQL)
        Me.Cursor = Cursors.Default
        SaveFormData = True
        Exit Function
ErrorHandler:
        ' The cursor is reset on the error path as well, so a failed save does not leave the wait
        ' cursor showing.
        Me.Cursor = Cursors.Default
        GeneralError("Edit Week.SaveFormData", Err.GetException)
        SaveFormData = False
    End Function

    Private Sub tsbUndo_Click(sender As Object, e As EventArgs) Handles tsbUndo.Click
        Dim frm As Form
        Dim ctl As RichTextBox
        frm = Me.ActiveMdiChild
        Try
            ctl = CType(Me.ActiveControl, System.Windows.Forms.RichTextBox)
            If Not ctl Is Nothing Then
                If ctl.CanUndo Then ctl.Undo()
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        ' Save runs only after validation passes. The form closes only after a successful save, so
        ' the user keeps their edits if either step fails.
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        Me.Close()
    End Sub

    Private Sub tsbRedo_Click(sender As Object, e As EventArgs) Handles tsbRedo.Click
        Dim frm As Form
        Dim ctl As RichTextBox
        frm = Me.ActiveMdiChild
        Try
            ' CType throws when the focused control is not a RichTextBox, and the empty Catch then
            ' makes the button do nothing.
            ctl = CType(Me.ActiveControl, System.Windows.Forms.RichTextBox)
            If Not ctl Is Nothing Then
                If ctl.CanRedo Then ctl.Redo()
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbCut_Click(sender As Object, e As EventArgs) Handles tsbCut.Click
        Dim frm As Form
        Dim ctl As TextBoxBase
        frm = Me.ActiveMdiChild
        Try
            ' Cut accepts any TextBoxBase, including a plain TextBox, while Undo and Redo handle
            ' only RichTextBox.
            ctl = CType(Me.ActiveControl, System.Windows.Forms.TextBoxBase)
            If Not ctl Is Nothing Then
                If ctl.SelectedText <> "" Then ctl.Cut()
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbCopy_Click(sender As Object, e As EventArgs) Handles tsbCopy.Click
        Dim frm As Form
        frm = Me.ActiveMdiChild
        Try
            Dim ctl As TextBoxBase
            ctl = CType(Me.ActiveControl, System.Windows.Forms.TextBoxBase)
            If Not ctl Is Nothing Then
                ' Only the selected text is placed on the clipboard, as a plain string.
                If ctl.SelectionLength > 0 Then Clipboard.SetDataObject(ctl.SelectedText)
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub tsbPaste_Click(sender As Object, e As EventArgs) Handles tsbPaste.Click
        Try
            Dim txtBox As TextBoxBase
            txtBox = CType(Me.ActiveControl, TextBoxBase)
            'make sure the clipboard DataObject object has Text typr Data
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
                If txtBox.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        'Paste AFTER selected text
                        txtBox.SelectionStart = txtBox.SelectionStart + txtBox.SelectionLength
                        txtBox.SelectionLength = 0
                    End If
                End If
                txtBox.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
End Class
