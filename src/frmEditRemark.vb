' Edits the remark of the record selected in the remarks list and writes it back to
' tblTeacherRemark. Load copies the selected item's text and ID into the form. Save checks that
' the remark is not blank, runs an UPDATE keyed on that ID, and closes the form only when both
' steps return True. The other toolbar buttons apply undo, redo, cut, copy and paste to the
' focused control.
Option Compare Text

Public Class frmEditRemark

    Private Sub frmEditRemark_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' This needs an item to be selected in the list; its ItemData holds the row ID that
        ' SaveFormData uses in its WHERE clause.
        Dim obj As ListItemData = ListEditRecords.RecordsList.SelectedItem
        rtbRemark.Text = obj.ItemText
        txtWeekID.Text = obj.ItemData
    End Sub

    ''' <summary>
    ''' Returns False, the Boolean default, when the trimmed remark is empty or an error occurs, so
    ''' the save does not run.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        On Error GoTo Err_Handler

        If (Trim(rtbRemark.Text) = "") Then
            MsgBox("Please remark.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Function
        End If

        ValidateFormData = True

        Exit Function

Err_Handler:
        Call GeneralError("Remark.ValidateFormData", Err.GetException)
        Exit Function

    End Function

    Private Function SaveFormData() As Boolean

        Dim lngItemNo As Integer
        Dim strSQL As String

        lngItemNo = -1

        On Error GoTo Err_Handler

        Me.Cursor = Cursors.WaitCursor

        ' Val turns non-numeric ID text into 0, so that text produces WHERE ID = 0 instead of an
        ' error.
        strSQL = "UPDATE tblTeacherRemark" & _
            " SET Remark_Data = " & DBText(Trim(rtbRemark.Text)) & _
            " WHERE ID = " & CLng(Val(txtWeekID.Text))

        Call ExecuteSQL(strSQL)

        Me.Cursor = Cursors.Default

        ' This line runs only if ExecuteSQL raises no error; otherwise Err_Handler restores the
        ' cursor and the function returns False.
        SaveFormData = True
        Exit Function

Err_Handler:
        Me.Cursor = Cursors.Default
        Call GeneralError("Edit Teacher Remark.SaveFormData", Err.GetException)
        Exit Function

    End Function

    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim frm As Form
        frm = Me.ActiveMdiChild
        Try
            ' If the focused control is not a RichTextBox, the conversion throws and the empty
            ' Catch makes the click do nothing.
            Dim rtb As RichTextBox = Me.ActiveControl
            If Not rtb Is Nothing Then
                ' Test to see if the control has the undo
                ' capability before calling the undo function.
                If rtb.CanUndo Then
                    ' Call the Undo method to undo the last edit
                    ' operation in the control.
                    rtb.Undo()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click

        ' Stops at the first failing step, so the form stays open with the user's text intact.
        If Not ValidateFormData() Then Exit Sub

        If Not SaveFormData() Then Exit Sub

        Me.Close()

    End Sub

    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        Dim frm As Form
        frm = Me.ActiveMdiChild
        Try
            Dim txtBox As RichTextBox = Me.ActiveControl
            If Not txtBox Is Nothing Then _
                        txtBox.Redo()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim frm As Form
        frm = Me.ActiveMdiChild
        Try
            Dim txtBox As TextBoxBase = Me.ActiveControl
            If Not txtBox Is Nothing Then
                If txtBox.SelectedText <> "" Then _
                        txtBox.Cut()

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click

        Dim frm As Form
        frm = Me.ActiveMdiChild
        Try
            Dim txtBox As TextBoxBase = Me.ActiveControl
            If Not txtBox Is Nothing Then
                ' A focused control that is not a text box raises a cast error, which the Catch
                ' reports to the user.
                If txtBox.SelectionLength > 0 Then _
                        Clipboard.SetDataObject(txtBox.SelectedText)
            End If
        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try
            Dim txtBox As TextBoxBase = Me.ActiveControl

            Dim iData As IDataObject = Clipboard.GetDataObject()

            If iData.GetDataPresent(DataFormats.Text) Then
                ' Answering No moves the caret past the selection and clears it, so Paste inserts
                ' rather than replaces; a selection starting at 4 with length 3 leaves the caret
                ' at 7.
                If txtBox.SelectionLength > 0 Then
                    If (MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No) Then
                        txtBox.SelectionStart = txtBox.SelectionStart + txtBox.SelectionLength
                        txtBox.SelectionLength = 0
                    End If
                End If
                txtBox.Paste()
            End If

        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
End Class
