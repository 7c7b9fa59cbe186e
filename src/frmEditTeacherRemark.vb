' Edits one teacher remark and writes it back to the database. On load, the item selected in
' ListEditRecords.RecordsList fills rtbRemark with its text and txtWeekID with its data, which
' later serves as the row ID. Saving runs validation first, then an UPDATE on tblTeacherRemark,
' and closes the form only when both succeed. The toolbar handlers cast the active control to
' RichTextBox and act on it, and their error labels absorb failures. Option Compare Text makes
' string comparisons in this file case-insensitive.
Option Compare Text

Public Class frmEditTeacherRemark

    Private Sub frmEditTeacherRemark_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim item As ListItemData

        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme

        'Retrieve selected item.
        item = CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)

        rtbRemark.Text = item.ItemText
        txtWeekID.Text = CType(item.ItemData, String)

    End Sub

    Private Function ValidateFormData() As Boolean

        'Validates data input by user

        On Error GoTo Err_Handler

        ' Trim$ makes a whitespace-only remark count as empty. The function then exits still
        ' holding its default False, so the save is skipped.
        If Trim$(rtbRemark.Text) = "" Then
            MsgBox("Please remark.", vbExclamation + vbOKOnly, "ElneTec")
            Exit Function
        End If


        ValidateFormData = True

        Exit Function

Err_Handler:
        General.GeneralError("Remark.ValidateFormData", Err.GetException)

        Exit Function

    End Function
    Private Function SaveFormData() As Boolean

        'Remarks saved when clicking tsbSave.    
        Dim sql As String
        Dim stdID As Integer
        stdID = -1

        On Error GoTo Err_Handler
        Cursor = Cursors.WaitCursor

        ' CLng raises an error if txtWeekID is not numeric, which sends control to Err_Handler and
        ' returns False. For ID "42", the clause ends "WHERE ID = 42".
        sql = "UPDATE tblTeacherRemark SET " & _
            "Remark_Data = " & General.DBText(Trim$(rtbRemark.Text)) & _
            " WHERE ID = " & CLng(txtWeekID.Text)
        General.ExecuteSQL(sql)

        Cursor = Cursors.Default

        Return True

Err_Handler:
        ' The cursor is restored on the failure path as well, so it never stays as a wait cursor.
        Cursor = Cursors.Default
        General.GeneralError("Edit Teacher Remark.SaveFormData", Err.GetException)
        Return False

    End Function

    Private Sub tsbUndo_Click(sender As Object, e As EventArgs) Handles tsbUndo.Click

        'Invoked when clicking on "Undo" command button or Ctrl + Z on    
        'keyboard.    

        Dim aForm As Form

        aForm = Me.ActiveMdiChild


        On Error GoTo Proc_Err
        ' If the focused control is not a RichTextBox, this implicit cast fails and Proc_Err
        ' quietly ends the handler.
        Dim ctrlInFocus As RichTextBox = Me.ActiveControl

        If Not ctrlInFocus Is Nothing Then
            If ctrlInFocus.CanUndo Then ctrlInFocus.Undo()
        End If
Proc_Exit:
        Exit Sub
Proc_Err:
        Resume Proc_Exit
    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        ' A failed validation or save leaves the form open with the user's edits intact.
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        Me.Close()
        Exit Sub
    End Sub

    Private Sub tsbRedo_Click(sender As Object, e As EventArgs) Handles tsbRedo.Click

        Dim aForm As Form

        aForm = Me.ActiveMdiChild

        On Error GoTo Proc_Err

        Dim ctrlInFocus As RichTextBox = Me.ActiveControl
        If Not ctrlInFocus Is Nothing Then
            If ctrlInFocus.CanRedo Then ctrlInFocus.Redo()
        End If
Proc_Exit:
        Exit Sub
Proc_Err:
        Resume Proc_Exit

    End Sub

    Private Sub tsbCut_Click(sender As Object, e As EventArgs) Handles tsbCut.Click

        Dim aForm As Form

        aForm = Me.ActiveMdiChild

        On Error GoTo Proc_Err

        Dim ctrlInFocus As RichTextBox = Me.ActiveControl

        If Not ctrlInFocus Is Nothing Then
            ' Cut runs only when there is a selection.
            If Not ctrlInFocus.SelectedText = "" Then
                ctrlInFocus.Cut()
            End If
        End If

Proc_Exit:
        Exit Sub

Proc_Err:
        Resume Proc_Exit

    End Sub

    Private Sub tsbCopy_Click(sender As Object, e As EventArgs) Handles tsbCopy.Click

        Dim aForm As Form

        aForm = Me.ActiveMdiChild
        On Error GoTo Proc_Err
        Dim ctrlInFocus As RichTextBox = Me.ActiveControl
        If Not ctrlInFocus Is Nothing Then
            If ctrlInFocus.SelectionLength > 0 Then
                ' Only the plain selected text is placed on the clipboard, without rich
                ' formatting.
                Clipboard.SetDataObject(ctrlInFocus.SelectedText)
            End If
        End If

Proc_Exit:
        Exit Sub

Proc_Err:
        ' This runs when the active control is not a RichTextBox.
        MessageBox.Show("You need to select a Text Box.")
        Resume Proc_Exit
    End Sub

    Private Sub tsbPaste_Click(sender As Object, e As EventArgs) Handles tsbPaste.Click

        On Error GoTo Proc_Err
        Dim ctrlInFocus As RichTextBox = Me.ActiveControl
        Dim iData As IDataObject = Clipboard.GetDataObject()
        If iData.GetDataPresent(DataFormats.Text) Then
            If ctrlInFocus.SelectionLength > 0 Then
                If MessageBox.Show("Do you want to paste over current selection?",
                 "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                    ' Answering No moves the caret to the end of the selection and clears it, so
                    ' Paste inserts there instead of replacing. For example, a selection starting
                    ' at 5 with length 3 puts the caret at 8.
                    ctrlInFocus.SelectionStart = ctrlInFocus.SelectionStart + ctrlInFocus.SelectionLength
                    ctrlInFocus.SelectionLength = 0
                End If
            End If
            ctrlInFocus.Paste()
        End If

Proc_Exit:
        Exit Sub

Proc_Err:

        MessageBox.Show("You need to select a Text Box.")
        Resume Proc_Exit
    End Sub
End Class
