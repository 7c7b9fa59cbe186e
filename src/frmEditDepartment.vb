' Edits the name of one department record chosen from a list elsewhere. On load, the selected list
' entry's text goes into the name editor and its data into an ID box. Saving first checks that the
' name is not blank, then runs an UPDATE keyed by that ID. Toolbar buttons apply undo, redo, cut,
' copy and paste to whichever text box has focus. Option Compare Text makes string comparisons in
' this file case-insensitive.
Option Compare Text
Public Class frmEditDepartment


    Private Sub frmEditProgram_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme

        ' The cast assumes an item is selected in ListEditRecords.RecordsList and that it is a
        ' ListItemData; ItemText becomes the editable name and ItemData the record ID that
        ' SaveFormData later uses.
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)

            rtbDepartment.Text = .ItemText
            txtProgrammeID.Text = .ItemData
        End With
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs)


        'Check to see if all values are present
        If ValidateFormData() = False Then
            Exit Sub
        End If

        'Save data
        If SaveFormData() = False Then
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK

    End Sub

    Private Function ValidateFormData() As Boolean

        On Error GoTo ErrHandler
        ' Trim makes a name of only spaces count as missing, so "   " is rejected the same as "".
        If Trim(rtbDepartment.Text) = "" Then
            MsgBox("Please supply Department name.", vbExclamation, "ElneTec")
            Return False
        End If

        Return True

' Reached only through On Error, because both earlier paths return first; any runtime error is
' reported and the method returns False.
ErrHandler:
        GeneralError("Department.ValidateFormData", Err.GetException)
        Return False
    End Function

    Private Function SaveFormData() As Boolean

        Dim SQL As String, rtnValue As Integer = -1
        On Error GoTo ErrHandler


        Me.Cursor = Cursors.WaitCursor

        ' The name passes through Trim and DBText, but the ID text is inserted unchanged, so the
        ' WHERE clause matches whatever ID the load step placed in txtProgrammeID.
        SQL = "UPDATE Department SET " &
        "deptname = " & DBText(Trim(rtbDepartment.Text)) &
        " WHERE ID = " & txtProgrammeID.Text

        ExecuteSQL(SQL)

        ' The cursor is restored on both the success path and the error path, so the form never
        ' stays in the wait state.
        Me.Cursor = Cursors.Default

        Return True

ErrHandler:
        Me.Cursor = Cursors.Default
        GeneralError("frmEditDepartment.SaveFormData", Err.GetException)
        Return False

    End Function

    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click


        'Check to see if all values are present
        If ValidateFormData() = False Then
            Exit Sub
        End If

        'Save data
        If SaveFormData() = False Then
            Exit Sub
        End If

        ' Closes only after validation and the save both succeed; a failure leaves the form open
        ' with its text intact.
        Me.Close()

    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click

        Dim objForm As Form = Me.ActiveMdiChild
        Dim txtBoxText As TextBoxBase


        Try

            ' When the focused control is not a text box, the cast throws and the empty Catch
            ' ignores the click.
            txtBoxText = CType(Me.ActiveControl, TextBoxBase)

            If txtBoxText IsNot Nothing Then

                If txtBoxText.CanUndo Then

                    txtBoxText.Undo()

                End If

            End If

        Catch

        End Try

        'Undo functionality
    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click


        Dim objForm As Form = Me.ActiveMdiChild
        Dim txtBoxText As RichTextBox


        Try

            ' Redo exists only on RichTextBox, so this handler casts to that type rather than
            ' TextBoxBase.
            txtBoxText = CType(Me.ActiveControl, RichTextBox)
            If txtBoxText.CanRedo Then txtBoxText.Redo()
        Catch

        End Try

    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click


        Dim objForm As Form = Me.ActiveMdiChild
        Dim txtBoxText As TextBoxBase

        Try

            txtBoxText = CType(Me.ActiveControl, TextBoxBase)

            If txtBoxText IsNot Nothing Then
                If txtBoxText.SelectedText <> "" Then
                    txtBoxText.Cut()
                End If
            End If
        Catch

        End Try

    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click

        Dim objForm As Form = Me.ActiveMdiChild
        Dim txtBoxText As TextBoxBase

        Try

            txtBoxText = CType(Me.ActiveControl, TextBoxBase)

            If txtBoxText IsNot Nothing Then
                ' if some text is selected in text box
                If txtBoxText.SelectionLength > 0 Then
                    ' copy selected text to Clipboard
                    Clipboard.SetDataObject(txtBoxText.SelectedText)
                End If
            End If
        Catch
            ' Any exception while copying, including a failed cast, shows this message.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click


        Try

            Dim focusControl As TextBoxBase = CType(Me.ActiveControl, TextBoxBase)


            ' if there is text in the clipboard
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                ' if some text is selected in the text box
                If focusControl.SelectionLength > 0 Then

                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        ' Answering No moves the caret to the end of the selection and clears it,
                        ' so Paste inserts after the selected text. For example, start 4 with
                        ' length 3 becomes start 7 with length 0.
                        focusControl.SelectionStart = focusControl.SelectionStart + focusControl.SelectionLength
                        focusControl.SelectionLength = 0
                    End If
                End If
                ' paste text into the text box
                focusControl.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

End Class
