' Edits one free-text record in a database table, starting from the item selected in the records
' list. On load, the selected item's text goes into the rich text box and its ID into a text box.
' Saving checks that the text is not blank, then runs an UPDATE on InfoTable keyed by that ID. The
' toolbar buttons run undo, redo, cut, copy and paste on the focused control when it is a
' RichTextBox.
Option Compare Text

Imports VB = Microsoft.VisualBasic
Public Class frmEditStaffInfo
    ' The table of the list that opened this form: each list's EditRecord sets it.
    Public InfoTable As String = "other_instru_info"

    Private Sub frmEditStaffInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme

        Dim idata As ListItemData

        ' The list must have a selection when the form loads, because the Nothing check comes too
        ' late: reading ItemText on a missing item throws.
        idata = ListEditRecords.RecordsList.SelectedItem
        rtbStaffInfo.Text = idata.ItemText
        txtStaffInfoID.Text = idata.ItemData

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        End If

        DialogResult = DialogResult.OK

    End Sub

    Private Function ValidateFormData() As Boolean

        ' Any runtime error jumps to the handler, which reports it and returns the default False.
        On Error GoTo ValidateFormData_Error

        ' Text made only of spaces counts as blank, so the function returns False and the save is
        ' stopped.
        If VB.Trim(rtbStaffInfo.Text) = "" Then
            MsgBox("Please supply Staff Info.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Function
        End If

        ValidateFormData = True

        Exit Function
ValidateFormData_Error:
        GeneralError("Edit_Staff_Info.ValidateFormData", Err.GetException)
        Exit Function

    End Function

    Private Function SaveFormData() As Boolean

        Dim strSQL As String
        Dim session As Integer = -1

        On Error GoTo SaveDetailRecord_Error

        Cursor = Cursors.WaitCursor

        ' Val reads only the leading number of the ID text, so "42abc" becomes 42. The text is
        ' trimmed and passed through DBText before it is joined into the statement.
        strSQL = "UPDATE " & InfoTable & " SET otherinfo = " & DBText(VB.Trim(rtbStaffInfo.Text)) & " WHERE ID = " & CLng(Val(txtStaffInfoID.Text))

        ExecuteSQL(strSQL)

        Cursor = Cursors.Default
        SaveFormData = True
        Exit Function

SaveDetailRecord_Error:

        ' The wait cursor is reset before the error dialog is shown. The function then returns
        ' False, so the caller keeps the form open.
        Cursor = Cursors.Default

        GeneralError("Edit_Staff_Info.SaveFormData", Err.GetException)

    End Function

    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click

        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        End If

        ' The form closes only after a successful save, so on failure the user's edits stay in
        ' place.
        Close()
    End Sub

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim tempForm As System.Windows.Forms.Form
        tempForm = Me.ActiveMdiChild
        Try
            ' If the focused control is not a RichTextBox, this assignment throws and the empty
            ' Catch ignores the click.
            Dim tempRTB As RichTextBox = ActiveControl
            If tempRTB IsNot Nothing Then
                If tempRTB.CanUndo Then
                    tempRTB.Undo()
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim tempForm As System.Windows.Forms.Form
        tempForm = Me.ActiveMdiChild
        Try
            Dim tempRTB As RichTextBox = ActiveControl
            If tempRTB IsNot Nothing Then
                If tempRTB.CanRedo Then
                    tempRTB.Redo()
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click

        Dim tempForm As System.Windows.Forms.Form
        tempForm = Me.ActiveMdiChild
        Try
            Dim tempRTB As RichTextBox = ActiveControl
            If tempRTB IsNot Nothing Then
                ' Cut runs only when some text is selected.
                If tempRTB.SelectedText <> "" Then
                    tempRTB.Cut()
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim tempForm As System.Windows.Forms.Form
        tempForm = Me.ActiveMdiChild
        Try
            Dim tempRTB As RichTextBox = ActiveControl
            If tempRTB IsNot Nothing Then
                If tempRTB.SelectionLength > 0 Then
                    ' Only the plain selected text is copied, without its rich-text formatting.
                    Clipboard.SetDataObject(tempRTB.SelectedText)
                End If
            End If

        Catch
            ' This message appears when the focused control cannot be treated as a RichTextBox.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Try
            Dim tempRTB As RichTextBox = ActiveControl
            Dim iData As IDataObject = Clipboard.GetDataObject()

            ' Clipboard data is pasted only when a text format is present.
            If iData.GetDataPresent(DataFormats.Text) Then
                If tempRTB.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", _
                                       "Cut Example", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                        ' Answering No moves the caret to the end of the selection, so the paste
                        ' inserts there instead of replacing. For example, start 5 with length 3
                        ' puts the caret at 8.
                        tempRTB.SelectionStart = tempRTB.SelectionStart + tempRTB.SelectionLength
                        tempRTB.SelectionLength = 0
                    End If
                End If

                tempRTB.Paste()
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

End Class
