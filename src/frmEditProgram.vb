Option Compare Text

Public Class frmEditProgram

    Private Sub frmEditProgram_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Load graphics 
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme

        ' Load custom colour scheme with current settings 
        Me.BackColor = Theme

        ' Set course details text 
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)
            ' Requires a ListItemData selected in ListEditRecords.RecordsList; with none, reading
            ' .ItemText throws before the form shows.
            rtbProgramme.Text = .ItemText
            ' The hidden, disabled box carries the record ID through to SaveFormData.
            txtProgrammeID.Text = .ItemData
        End With

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs)

        ' Validate data
        If ValidateFormData() = False Then Exit Sub

        ' Save data 
        If SaveFormData() = False Then Exit Sub

        Me.DialogResult = DialogResult.OK

    End Sub

    Private Function ValidateFormData() As Boolean

        ' Dimension variables
        Dim iAnswer As MsgBoxResult

        ' Defaults to False so both the empty-name exit and the error handler report failure.
        ValidateFormData = False

        On Error GoTo ValidateFormData_Error

        ' Trim rejects names made only of spaces, matching the trimmed name that SaveFormData
        ' stores.
        If Trim(rtbProgramme.Text) = vbNullString Then
            iAnswer = MsgBox("Please supply programme name.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Function
        End If

        ValidateFormData = True

        Exit Function

ValidateFormData_Error:

        Call General.GeneralError("Programme.ValidateFormData", Err.GetException())

    End Function

    Private Function SaveFormData() As Boolean

        ' Dimension variables
        Dim lProgrammeID As Integer = -1
        Dim szSQL As String

        ' Set default return value
        SaveFormData = False

        On Error GoTo SaveFormData_Error

        ' The wait cursor is reset on both the success and error paths, so a failed ExecuteSQL
        ' does not leave it showing.
        Cursor = Cursors.WaitCursor

        ' Val reads only leading digits, so "12abc" becomes 12 and an empty ID becomes 0, which
        ' updates the row with ID 0.
        szSQL = "UPDATE programs " _
              & "SET program_name = " & General.DBText(Trim(rtbProgramme.Text)) _
              & " WHERE ID = " & CLng(Val(txtProgrammeID.Text))

        ' Call subroutine
        Call General.ExecuteSQL(szSQL)

        ' Set cursor
        Cursor = Cursors.Default

        ' Set return value
        SaveFormData = True

        Exit Function

SaveFormData_Error:

        Cursor = Cursors.Default

        Call General.GeneralError("Programme.SaveFormData", Err.GetException())

    End Function

    ''' <summary>
    ''' The form closes only after validation and the save both succeed; otherwise it stays open for
    ''' correction.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click

        ' Validate data
        If ValidateFormData() = False Then Exit Sub

        ' Save data
        If SaveFormData() = False Then Exit Sub

        Me.Close()

    End Sub

    ''' <summary>
    ''' When the active control is not a TextBoxBase the conversion throws and is swallowed, so the
    ''' button does nothing.
    ''' </summary>
    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click
        Dim objForm As Form
        Dim objTextBox As TextBoxBase

        'get the active MDI child window (if any)
        objForm = Me.ActiveMdiChild

        Try

            'get the active control on the form
            objTextBox = Me.ActiveControl

            'if a control is active then...
            If Not (objTextBox Is Nothing) Then

                'if text can be undone...
                If objTextBox.CanUndo Then

                    'undo text
                    objTextBox.Undo()

                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim objForm As Form
        Dim objTextBox As RichTextBox

        'get the active MDI child window (if any)
        objForm = Me.ActiveMdiChild

        Try

            'get the active control on the form
            objTextBox = Me.ActiveControl
            If objTextBox.CanRedo Then objTextBox.Redo()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click

        Dim objForm As Form
        Dim objTextBox As TextBoxBase

        'get the active MDI child window (if any)
        objForm = Me.ActiveMdiChild

        Try

            'get the active control on the form
            objTextBox = Me.ActiveControl

            'if a control is active then...
            If Not (objTextBox Is Nothing) Then

                'if some text is selected...
                If objTextBox.SelectedText <> "" Then

                    'cut the selected text
                    objTextBox.Cut()

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click

        Dim objForm As Form
        Dim objTextBox As TextBoxBase

        'get the active MDI child window (if any)
        objForm = Me.ActiveMdiChild

        Try

            'get the active control on the form
            objTextBox = CType(Me.ActiveControl, TextBoxBase)

            'if a control is active then...
            If Not (objTextBox Is Nothing) Then

                'if some text is selected...
                If objTextBox.SelectionLength > 0 Then

                    'copy the text to the clip board
                    Clipboard.SetDataObject(objTextBox.SelectedText)

                End If

            End If

        Catch ex As Exception

            'display error message
            MessageBox.Show("You need to select a Text Box.")

        End Try

    End Sub

    ''' <summary>
    ''' Answering No moves the caret past the selection, so the pasted text is inserted after it
    ''' instead of replacing it.
    ''' </summary>
    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        Dim objTextBox As TextBoxBase
        Dim objData As IDataObject

        Try

            'get the active control on the form
            objTextBox = CType(Me.ActiveControl, TextBoxBase)

            'get a reference to the clipboard
            objData = Clipboard.GetDataObject()

            'if the data is text...
            If objData.GetDataPresent(DataFormats.Text) Then

                'if there is a selection then...
                If objTextBox.SelectionLength > 0 Then

                    'if the user chooses not to overwrite the selection...
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then

                        'position to the end of the selection
                        objTextBox.SelectionStart = objTextBox.SelectionStart + objTextBox.SelectionLength
                        objTextBox.SelectionLength = 0

                    End If

                End If

                'paste the text from the clipboard
                objTextBox.Paste()

            End If

        Catch ex As Exception

            MessageBox.Show("You need to select a Text Box.")

        End Try

    End Sub

End Class
