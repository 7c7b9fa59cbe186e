' Lets the user rename one education level record. On load, the form copies the text and ID of the
' item selected in ListEditRecords.RecordsList into its two fields. Saving first validates the
' text, then writes it back with an UPDATE keyed by that ID, and stops at the first step that
' returns False. The remaining toolbar handlers apply undo, redo, cut, copy and paste to whichever
' text control currently has focus.
Option Compare Text

Public Class frmEditEduLevel

    Private Sub frmEditProgram_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' Needs an item to be selected in RecordsList before the form opens, because that item
        ' supplies both the displayed text and the record ID.
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)
            rtbEdulevel.Text = .ItemText
            txtEduLevelID.Text = .ItemData
        End With
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Validation runs before the save, so a blank name never reaches the database.
        If Not ValidateFormData Then Exit Sub

        If Not SaveFormData Then Exit Sub

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Function ValidateFormData() As Boolean

        On Error GoTo Error_Handler

        ' Trim makes text made only of spaces count as empty.
        If Trim(rtbEdulevel.Text) = "" Then
            MsgBox("Please supply Education Level.", MsgBoxStyle.Exclamation, "ElneTec")
            ValidateFormData = False
            Exit Function
        End If

        ValidateFormData = True
        Exit Function

Error_Handler:

        GeneralError("frmEditEdulevel.ValidateFormData", Err.GetException)
        ValidateFormData = False

    End Function

    Private Function SaveFormData() As Boolean
        Dim strSQL As String
        Dim lngCourseID As Integer = -1

        On Error GoTo Error_Handler

        Me.Cursor = Cursors.WaitCursor

        ' The ID is converted with CLng, so a non-numeric ID raises an error that jumps to
        ' Error_Handler and makes the function return False.
        strSQL = "UPDATE tblEducationLevel SET edulevel = " & DBText(Trim(rtbEdulevel.Text)) & " WHERE ID = " & CLng(txtEduLevelID.Text)

        ExecuteSQL(strSQL)
        Me.Cursor = Cursors.Default
        SaveFormData = True

        Exit Function

Error_Handler:

        ' Restores the cursor on failure too, so it never stays as the wait cursor.
        Me.Cursor = Cursors.Default
        GeneralError("frmEditEdulevel.SaveFormData", Err.GetException)
        SaveFormData = False
    End Function

    Private Sub stbSave_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles stbSave.Click
        If Not ValidateFormData Then Exit Sub

        If Not SaveFormData Then Exit Sub

        ' The form closes only after both validation and the save succeed.
        Me.Close()
    End Sub

    Private Sub stbUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim ChildForm As Form = Me.ActiveMdiChild
        Try
            ' If the focused control is not a TextBoxBase, the cast throws and the empty Catch
            ' silently ignores the click.
            Dim txtInput As TextBoxBase = Me.ActiveControl
            If Not txtInput Is Nothing Then
                If txtInput.CanUndo Then
                    txtInput.Undo()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub stbRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim ChildForm As Form = Me.ActiveMdiChild
        Try
            ' The cast is to RichTextBox, so redo works only when a rich text box has focus.
            Dim txtInput As RichTextBox = Me.ActiveControl
            If Not txtInput Is Nothing Then
                If txtInput.CanRedo Then txtInput.Redo()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim ChildForm As Form = Me.ActiveMdiChild

        Try
            Dim txtInput As TextBoxBase = Me.ActiveControl
            If Not txtInput Is Nothing Then
                If Not txtInput.SelectedText = "" Then
                    txtInput.Cut()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim ChildForm As Form = Me.ActiveMdiChild
        Try
            Dim txtInput As TextBoxBase = Me.ActiveControl
            If Not txtInput Is Nothing Then
                If txtInput.SelectionLength > 0 Then
                    ' Copies only the selected text and leaves the control's contents unchanged.
                    Clipboard.SetDataObject(txtInput.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Try
            Dim txtInput As TextBoxBase = Me.ActiveControl

            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                If txtInput.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        ' Answering No collapses the selection to its end, so the paste inserts
                        ' after the selection instead of replacing it. For example, a selection
                        ' starting at 3 with length 4 leaves the caret at 7.
                        txtInput.Select(txtInput.SelectionStart + txtInput.SelectionLength, 0)
                    End If
                End If
                txtInput.Paste()

            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
End Class
