Option Compare Text

''' <summary>
''' Edit dialog shared by the Admission Year, Attitude, Conduct, Interest and Remark lists. The list's
''' title (ListEditRecords.Text, from GetEditTitle) picks the table; the selected item gives the text
''' (ItemText) and the ID (ItemData).
''' </summary>
Public Class frmModifyAdmissionYr

    Private Sub frmModifyAdmissionYr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        Label1.Text = ListEditRecords.Text
        Me.Text = "Edit " & ListEditRecords.Text
        ' Loading needs an item selected in RecordsList, and it must be a ListItemData. Its ID is
        ' kept in txtID so the save can match the row.
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)
            txtName.Text = .ItemText
            txtID.Text = CStr(.ItemData)
        End With
    End Sub

    Private Function ValidateFormData() As Boolean
        ' Trim makes a name of only spaces count as empty, so SaveFormData never sees a blank
        ' name.
        If Trim(txtName.Text) = "" Then
            MsgBox("Please supply " & ListEditRecords.Text & ".", MsgBoxStyle.Exclamation, "ElneTec")
            txtName.Focus()
            Return False
        End If
        Return True
    End Function

    Private Function SaveFormData() As Boolean
        Dim sql As String
        ' Option Compare Text makes these matches ignore letter case. Any other title returns
        ' False before the cursor or database is touched.
        Select Case ListEditRecords.Text
            Case "Admission Year" : sql = "UPDATE tblAcademicYear SET AcademicYear = @Name WHERE ID = @ID"
            Case "Attitude" : sql = "UPDATE tblAttitudeValues SET Attitude_Data = @Name WHERE ID = @ID"
            Case "Conduct" : sql = "UPDATE tblConductValues SET Conduct_Data = @Name WHERE ID = @ID"
            Case "Interest" : sql = "UPDATE tblInterestValues SET Interest_Data = @Name WHERE ID = @ID"
            Case "Remark" : sql = "UPDATE tblRemarkValues SET Remark_Data = @Name WHERE ID = @ID"
            Case Else : Return False
        End Select
        ' From here on, any error jumps to ErrHandler, which resets the cursor, reports through
        ' GeneralError and returns False. The command joins HoldTransaction, and nothing here
        ' commits it or rolls it back.
        On Error GoTo ErrHandler
        Me.Cursor = Cursors.WaitCursor
        Dim cmd As New SqlClient.SqlCommand(sql, HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@Name", Trim(txtName.Text))
        cmd.Parameters.AddWithValue("@ID", CInt(txtID.Text))
        cmd.ExecuteNonQuery()
        Me.Cursor = Cursors.Default
        ' Returning here keeps a successful save from falling through into ErrHandler.
        Return True
ErrHandler:
        Me.Cursor = Cursors.Default
        GeneralError("frmModifyAdmissionYr.SaveFormData", Err.GetException)
        Return False
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not ValidateFormData() Then Exit Sub
        ' DialogResult is set only after both steps succeed, so a failed check or save leaves the
        ' dialog open for another try.
        If Not SaveFormData() Then Exit Sub
        ' The list reads the saved name back through FormatRecordName.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
