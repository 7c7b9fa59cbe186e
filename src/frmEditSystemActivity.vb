Option Compare Text

''' <summary>
''' Dialog that renames the activity selected in ListEditRecords.RecordsList and closes once the new
''' name is saved.
''' </summary>
Public Class frmEditSystemActivity

    Private Sub frmEditProgram_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objListItem As ListItemData
        Me.Icon = My.Resources.elneTec
        Me.BackColor = General.Theme
        Me.BackColor = General.Theme
        ' A record must already be selected in ListEditRecords.RecordsList before this form loads,
        ' because its text and ID seed the form.
        objListItem = ListEditRecords.RecordsList.SelectedItem
        Me.rtbProgramme.Text = objListItem.ItemText
        ' The hidden, disabled box keeps the record ID, which SaveFormData uses as the WHERE key.
        Me.txtProgrammeID.Text = objListItem.ItemData
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Validate data on form
        If ValidateFormData() = False Then Return
        'Save form data
        If SaveFormData() = False Then Return

        ' Everything successful
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Function ValidateFormData() As Boolean
        ' Validate variables on form
        On Error GoTo PROC_ERR

        ' Trim makes a name of only spaces count as blank, so "   " is rejected.
        If Trim(rtbProgramme.Text) = "" Then
            MsgBox("Please supply programme name.", vbExclamation, "ElneTec")
            Return False
        End If

        Return True

' Any error counts as failed validation, so the caller stops before saving.
PROC_ERR:
        General.GeneralError("System Activity.ValidateFormData", Err.GetException)
        Return False

    End Function

    Private Function SaveFormData() As Boolean
        ' Update activity
        Dim strSQL As String
        Dim lngProgramID As Integer = -1

        On Error GoTo PROC_ERR

        Me.Cursor = Cursors.WaitCursor

        ' The name is trimmed before saving, so " Maths " is stored as "Maths". Val reads leading
        ' digits, so "12" gives 12 and a non-numeric ID gives 0.
        strSQL = "UPDATE Activity " & _
                 "SET Fullname = " & General.DBText(Trim(rtbProgramme.Text)) & _
                 " WHERE ID = " & CLng(Val(txtProgrammeID.Text))
        General.ExecuteSQL(strSQL)

        Me.Cursor = Cursors.Default
        Return True

' The wait cursor is reset on the error path as well as on success.
PROC_ERR:
        Me.Cursor = Cursors.Default
        GeneralError("Edit System Activity.SaveFormData", Err.GetException)
        Return False

    End Function


    ''' <summary>
    ''' The form closes only when validation and save both succeed. Otherwise it stays open with the
    ''' edits intact.
    ''' </summary>
    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        ' Validate data on form
        If ValidateFormData() = False Then Return
        'Save form data
        If SaveFormData() = False Then Return

        Me.Close()
    End Sub

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim frmActive As Form = Me.ActiveMdiChild

        Try
            ' If the active control is not a text box, this conversion throws and the Catch
            ' ignores the click.
            Dim txtActive As TextBoxBase = Me.ActiveControl
            If txtActive IsNot Nothing Then
                If txtActive.CanUndo Then
                    txtActive.Undo()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim frmActive As Form = Me.ActiveMdiChild

        Try
            Dim txtActive As TextBoxBase = Me.ActiveControl
            If txtActive IsNot Nothing Then

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim frmActive As Form = Me.ActiveMdiChild

        Try
            Dim txtActive As TextBoxBase = Me.ActiveControl
            If txtActive IsNot Nothing Then
                If txtActive.SelectedText <> "" Then
                    txtActive.Cut()
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim frmActive As Form = Me.ActiveMdiChild

        Try
            Dim txtActive As TextBoxBase = Me.ActiveControl
            If txtActive IsNot Nothing Then
                If txtActive.SelectionLength > 0 Then
                    ' Copy data to clipboard
                    Clipboard.SetDataObject(txtActive.SelectedText)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Dim ctlTextBox As TextBoxBase
        'Determine if there is any text in the
        'Clipboard to paste into the text box.
        Try
            'Do nothing if there is no data in the clipboard in a
            'text box format. 
            ctlTextBox = Me.ActiveControl

            ' If the user keeps the selection, the caret moves past it, so a selection at 2 with
            ' length 3 leaves the caret at 5 and the paste is inserted there.
            If Clipboard.GetDataObject().GetDataPresent _
                (System.Windows.Forms.DataFormats.Text) = True Then
                'Determine if any text is selected in the destination
                'TextBox.
                If ctlTextBox.SelectionLength > 0 Then
                    'Determine if text should replace selected text
                    'in destination TextBox.
                    If MessageBox.Show("Do you want to paste over " & _
                        "current selection?", "Cut Example", _
                        MessageBoxButtons.YesNo) = DialogResult.No Then
                        'Move the current insertion point to the
                        'end of the selected text in the destination
                        'TextBox if user selects not to overwrite 
                        'selected text.
                        ctlTextBox.SelectionStart = _
                            ctlTextBox.SelectionStart + _
                            ctlTextBox.SelectionLength()
                    End If
                End If
                'Paste current text in clipboard into text box.
                ctlTextBox.Paste()
            End If
        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try


    End Sub
End Class
