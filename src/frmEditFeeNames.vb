' Edits one fee name. On load, the form takes the item selected in ListEditRecords.RecordsList and
' shows its text and its ID. The save button checks that the name is not blank and then runs an
' UPDATE on tblFeeNames for that ID. The form closes only if both steps succeed. The other toolbar
' buttons apply undo, redo, cut, copy and paste to whichever text control has focus. Option
' Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Public Class frmEditFeeNames
    ' Allows a Fee Name in tblFeeNames to be modified.

    Private Sub frmEditProgram_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' MAKE THE FORM LOOK THE SAME AS THEMES...
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        Me.BackColor = Theme

        ' now pick up the list item chosen from the Listform and display it...
        With ListEditRecords.RecordsList
            Dim li As ListItemData
            ' An item must be selected in RecordsList when the form loads. Its ItemData becomes
            ' txtFeeNameID, which SaveFormData later uses as the WHERE key.
            li = CType(.SelectedItem, ListItemData)
            Me.rtbFeeName.Text = li.ItemText
            Me.txtFeeNameID.Text = CStr(li.ItemData)
        End With
    End Sub


    Private Sub cmdSave_Click(sender As Object, e As EventArgs)
        If ValidateFormData() Then
            If SaveFormData() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Function ValidateFormData() As Boolean

        On Error GoTo Err_Handler

        ' NO EMPTY VALUES
        If Trim(Me.rtbFeeName.Text) = "" Then
            MsgBox("Please supply Fee Name.", vbExclamation, "ElneTec")
            Return False
        End If

        ValidateFormData = True
        Exit Function

' On this path the function returns its default of False, so the caller treats an error as failed
' validation.
Err_Handler:
        GeneralError("Fee Name.ValidateFormData", Err.GetException)
        Exit Function

    End Function

    Private Function SaveFormData() As Boolean

        Dim strSQL As String
        Dim lngNewRecordID As Integer = -1

        On Error GoTo Err_Handler

        Me.Cursor = Cursors.WaitCursor

        ' The name is trimmed before saving, so " Late Fee " is stored as "Late Fee". The ID is
        ' appended exactly as the text box holds it.
        strSQL = "UPDATE tblFeeNames SET" & " FeeName = " & DBText(Trim$(Me.rtbFeeName.Text)) _
        & " WHERE ID = " & Me.txtFeeNameID.Text

        ExecuteSQL(strSQL)

        Me.Cursor = Cursors.Default
        ' Returning here keeps a successful save from falling through into the error handler
        ' below.
        Return True

Err_Handler:

        ' The error jump skipped the earlier cursor reset, so it is restored here before the error
        ' is reported.
        Me.Cursor = Cursors.Default
        GeneralError("Edit Fee Names.SaveFormData", Err.GetException)
        Return False

    End Function

    ''' <summary>
    ''' If validation or saving fails, the form stays open with the user's edits intact so they can
    ''' correct and retry.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        If ValidateFormData() Then
            If SaveFormData() Then
                Me.Close()
            End If
        End If
    End Sub


    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click

        Dim frmTemp As Form
        frmTemp = Me.ActiveMdiChild 'Return active MDI child form.

        Try
            ' When the focused control is not a TextBoxBase, the cast throws and the empty Catch
            ' ignores the click.
            Dim selectBox As TextBoxBase = CType(Me.ActiveControl, TextBoxBase)
            If selectBox IsNot Nothing Then
                If selectBox.CanUndo Then
                    selectBox.Undo()
                End If
            End If
        Catch
        End Try

    End Sub


    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim frmTemp As Form
        frmTemp = Me.ActiveMdiChild 'Return active MDI child form.

        Try
            ' The cast is to RichTextBox because CanRedo and Redo exist only there. Any other
            ' focused control makes the click do nothing.
            Dim selectBox As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If selectBox IsNot Nothing Then
                If selectBox.CanRedo Then selectBox.Redo()
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        ' cut selected text from source TextBox
        Dim frmTemp As Form
        frmTemp = Me.ActiveMdiChild 'Return active MDI child form.

        Try
            Dim selectBox As TextBoxBase = CType(Me.ActiveControl, TextBoxBase)
            If selectBox IsNot Nothing Then
                If selectBox.SelectedText <> "" Then
                    selectBox.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim frmTemp As Form
        frmTemp = Me.ActiveMdiChild 'Return active MDI child form.

        Try
            Dim selectBox As TextBoxBase = CType(Me.ActiveControl, TextBoxBase)
            If selectBox IsNot Nothing Then
                ' The selected text is written to the clipboard directly. Nothing is copied when
                ' the selection is empty.
                If selectBox.SelectionLength > 0 Then
                    Clipboard.SetDataObject(selectBox.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        ' paste text from Clipboard 
        Try
            Dim selectBox As TextBoxBase = CType(Me.ActiveControl, TextBoxBase)
            ' Paste runs only when the clipboard holds text. Otherwise the click does nothing.
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                If selectBox.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        ' Moving the caret past the selection and clearing its length makes Paste insert after
                        ' the selected text instead of replacing it.
                        selectBox.SelectionStart = selectBox.SelectionStart + selectBox.SelectionLength
                        selectBox.SelectionLength = 0
                    End If
                End If

                ' If the selection was kept, Paste replaces it. If it was cleared above, the text
                ' is inserted after it.
                selectBox.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")

        End Try
    End Sub


End Class
