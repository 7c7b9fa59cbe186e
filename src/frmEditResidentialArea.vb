Option Compare Text

''' <summary>
''' Edit dialog for the residential area selected in ListEditRecords: ItemText is the name and ItemData the ID.
''' </summary>
Public Class frmEditResidentialArea

    Private Sub frmEditResidentialArea_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)
            txtName.Text = .ItemText
            txtID.Text = CStr(.ItemData)
        End With
    End Sub

    Private Function ValidateFormData() As Boolean
        If Trim(txtName.Text) = "" Then
            MsgBox("Please supply Residential Area.", MsgBoxStyle.Exclamation, "ElneTec")
            txtName.Focus()
            Return False
        End If
        Return True
    End Function

    Private Function SaveFormData() As Boolean
        On Error GoTo ErrHandler
        Me.Cursor = Cursors.WaitCursor
        Dim cmd As New SqlClient.SqlCommand("UPDATE tblResidentialArea SET AreaName = @Name WHERE ID = @ID", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@Name", Trim(txtName.Text))
        cmd.Parameters.AddWithValue("@ID", CInt(txtID.Text))
        cmd.ExecuteNonQuery()
        Me.Cursor = Cursors.Default
        Return True
ErrHandler:
        Me.Cursor = Cursors.Default
        GeneralError("frmEditResidentialArea.SaveFormData", Err.GetException)
        Return False
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        ' The list reads the saved name back through FormatRecordName.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
