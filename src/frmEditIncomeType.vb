' Edits the name of one income category picked in the shared records list and writes it back to
' tblIncomeType. Load copies the selected item's text and ID into the form, and Save runs
' ValidateFormData, then SaveFormData, and closes the form only if both return True. The toolbar
' buttons undo, redo, cut, copy or paste in whichever text control has focus. Option Compare Text
' makes string comparisons in this file case-insensitive.
Option Compare Text

Public Class frmEditIncomeType

    Private Sub EditIncomeType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' A ListItemData item must already be selected in ListEditRecords.RecordsList, or the
        ' member reads here fail.
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)
            rtbIncomeType.Text = .ItemText
            ' txtHouseID keeps the row ID that SaveFormData later uses in its WHERE clause.
            txtHouseID.Text = CStr(.ItemData)
        End With
    End Sub

    Private Function ValidateFormData() As Boolean

        On Error GoTo ValidateFormData_Error

        If Trim(rtbIncomeType.Text) = "" Then
            MsgBox("Please supply Income name.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ElneTec")
            ' Exiting here leaves the return value at its default of False, which blocks the save.
            ' Text made only of spaces also ends up here, because Trim reduces it to "".
            Exit Function
        End If

        ValidateFormData = True
        Exit Function

ValidateFormData_Error:

        GeneralError("Income Type.ValidateFormData", Err.GetException)

    End Function

    Private Function SaveFormData() As Boolean

        Dim sSQL As String
        Dim lngSupportTypeID As Integer = -1

        On Error GoTo SaveFormData_Error

        Cursor = Cursors.WaitCursor

        ' CLng fails on a non-numeric ID, and the error handler below then reports it.
        sSQL = "UPDATE tblIncomeType SET Categoryname = " & _
               DBText(Trim(rtbIncomeType.Text)) & " WHERE ID = " & CLng(txtHouseID.Text)

        ExecuteSQL(sSQL)
        Cursor = Cursors.Default
        SaveFormData = True
        Exit Function

SaveFormData_Error:

        ' The cursor is reset on the error path too, and the function returns False.
        Cursor = Cursors.Default
        GeneralError("Income Type.SaveFormData", Err.GetException)

    End Function

    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Try
            If Me.ActiveControl IsNot Nothing Then
                ' If the focused control is not a RichTextBox, the cast throws and the empty Catch
                ' turns the click into a no-op.
                With CType(Me.ActiveControl, RichTextBox)
                    If .CanUndo Then .Undo()
                End With
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        Me.Close()
    End Sub

    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Try
            If Me.ActiveControl IsNot Nothing Then
                With CType(Me.ActiveControl, RichTextBox)
                    If .CanRedo Then .Redo()
                End With
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim frm As Form = Me.ActiveMdiChild
        Try
            If Me.ActiveControl IsNot Nothing Then
                ' TextBoxBase takes both TextBox and RichTextBox controls.
                With CType(Me.ActiveControl, TextBoxBase)
                    If .SelectedText <> "" Then
                        .Cut()
                    End If
                End With
            End If
        Catch
        End Try
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim frm As Form = Me.ActiveMdiChild
        Try
            If Me.ActiveControl IsNot Nothing Then
                With CType(Me.ActiveControl, TextBoxBase)
                    If .SelectionLength > 0 Then
                        Clipboard.SetDataObject(.SelectedText)
                    End If
                End With
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try
            With CType(Me.ActiveControl, TextBoxBase)
                If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
                    If .SelectionLength > 0 Then
                        If MessageBox.Show("Do you want to paste over current selection?", _
                                            "Cut Example", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                            ' Answering No moves the caret to the end of the selection, so the
                            ' paste inserts text instead of replacing it. For example, start 3 and
                            ' length 4 put the caret at 7.
                            .Select(.SelectionStart + .SelectionLength, 0)
                        End If
                    End If
                    .Paste()
                End If
            End With
        Catch
            ' This also appears when nothing has focus, because the cast then yields Nothing.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub


End Class
