Option Compare Text

Public Class frmEditReceiptDescription

    Private Sub rmEditReceiptDescription_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec


        Me.BackColor = Theme

        Me.BackColor = Theme


        Dim objItemData As ListItemData

        ' The dialog must open while an item is selected in ListEditRecords.RecordsList. With no
        ' selection objItemData is Nothing and reading ItemText below raises an error.
        objItemData = My.Forms.ListEditRecords.RecordsList.SelectedItem

        rtbReceiptDescription.Text = objItemData.ItemText
        ' The ID sits in a hidden, disabled text box so SaveFormData can read it back for the
        ' WHERE clause.
        txtReceiptDescriptionID.Text = objItemData.ItemData


    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs)

        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        End If

        ' On a modal dialog this closes the form and reports OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' An error during the check also returns False, which blocks the save.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo ValidateFormDataVbErr


        ' Trim strips only spaces, so text made only of spaces counts as blank. Text with a line
        ' break does not.
        If Trim(Me.rtbReceiptDescription.Text) = "" Then
            MsgBox("Please supply Receipt Description.", MsgBoxStyle.Exclamation, "ElneTec")
            Return False
        End If
        Return True

ValidateFormDataVbErr:
        GeneralError("Edit_Receipt_Description.ValidateFormData", Err.GetException)
        Return False

    End Function

    Private Function SaveFormData() As Boolean
        On Error GoTo SaveFormDataVbErr

        Dim lngReceiptTypeID As Integer = -1
        Dim strSQL As String

        Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The saved text is trimmed, so "  Fees  " is stored as "Fees".
        strSQL = "UPDATE ReceiptDescription" _
            & " SET DescriptionText = " & General.DBText(Trim(rtbReceiptDescription.Text)) _
            & " WHERE DescId = " _
            & Val(txtReceiptDescriptionID.Text)

        General.ExecuteSQL(strSQL)

        Cursor = Cursors.Default

        Return True

' An error skips the reset above, so the wait cursor is cleared here too. SaveFormData then
' returns False and the dialog stays open.
SaveFormDataVbErr:
        'set control defaults
        Cursor = Cursors.Default
        GeneralError("Edit_Receipt_Description.SaveFormData", Err.GetException)
        Return False

    End Function


    'UPGRADE_WARNING: Event stbSave.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        ' The text is checked before saving, so a blank description is never written.
        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        End If

        Me.Close()
    End Sub

    'UPGRADE_WARNING: Event stbUndo.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim tbUndo As TextBoxBase
        Dim fMDI As Form = Me.ActiveMdiChild

        Try
            tbUndo = ActiveControl
            If Not tbUndo Is Nothing Then
                If tbUndo.CanUndo = True Then
                    tbUndo.Undo()
                End If
            End If
        Catch
            'comes here if the ActiveControl is not a text box
        End Try
    End Sub

    'UPGRADE_WARNING: Event stbRedo.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim tbRedo As RichTextBox
        Dim fMDI As Form = Me.ActiveMdiChild

        Try
            tbRedo = ActiveControl
            If Not tbRedo Is Nothing Then
                If tbRedo.CanRedo Then tbRedo.Redo()
            End If
        Catch
            'comes here if the ActiveControl is not a text box
        End Try

    End Sub

    'UPGRADE_WARNING: Event stbCut.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim tbCut As TextBoxBase
        Dim fMDI As Form = Me.ActiveMdiChild
        Try
            tbCut = ActiveControl
            If Not tbCut Is Nothing Then
                ' Cut runs only when some text is selected.
                If tbCut.SelectedText <> "" Then
                    tbCut.Cut()
                End If
            End If
        Catch
            'comes here if the ActiveControl is not a text box
        End Try

    End Sub

    'UPGRADE_WARNING: Event stbCopy.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim tbCopy As TextBoxBase
        Dim fMDI As Form = Me.ActiveMdiChild

        Try
            tbCopy = ActiveControl
            If Not tbCopy Is Nothing Then
                If tbCopy.SelectionLength > 0 Then
                    System.Windows.Forms.Clipboard.SetDataObject(tbCopy.SelectedText)
                End If
            End If
        Catch
            System.Windows.Forms.MessageBox.Show("You need to select a Text Box.")
            'comes here if the ActiveControl is not a text box
        End Try

    End Sub

    'UPGRADE_WARNING: Event stbPaste.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Dim tbPaste As TextBoxBase

        Try

            tbPaste = ActiveControl

            ' tbPaste is not checked for Nothing. With no text box active, the error lands in
            ' Catch and shows the message. When the clipboard holds no text, nothing happens.
            If System.Windows.Forms.Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) = True Then
                If tbPaste.SelectionLength > 0 Then
                    If System.Windows.Forms.MessageBox.Show("Do you want to paste over current selection?", "Cut Example", System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                        tbPaste.Select(tbPaste.SelectionStart + tbPaste.SelectionLength, 0)
                    End If
                End If
                tbPaste.Paste()
            End If
        Catch
            System.Windows.Forms.MessageBox.Show("You need to select a Text Box.")
            'comes here if the ActiveControl is not a text box
        End Try

    End Sub
End Class
