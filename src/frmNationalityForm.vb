Option Compare Text

''' <summary>
''' Quick-add dialog opened from AddStudent's "&lt; Add New ... &gt;" nationality item, like
''' frmHouseForm for houses. AddStudent reloads its list when this closes.
''' </summary>
Public Class frmNationalityForm

    ''' <summary>
    ''' Resets the box each time the dialog loads, so the check in btnSave_Click fails until a
    ''' nationality is typed.
    ''' </summary>
    Private Sub frmNationalityForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        txtNationality.Text = ""
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Trim makes a box holding only spaces count as empty, so no blank nationality reaches
        ' SaveFormData.
        If Trim(txtNationality.Text) = "" Then
            MsgBox("Please supply Nationality", MsgBoxStyle.Exclamation, "ElneTec")
            txtNationality.Focus()
            Exit Sub
        End If
        ' The dialog closes only when the insert succeeds; on failure it stays open with the typed
        ' text, so the user can try again.
        If SaveFormData() Then Me.Close()
    End Sub

    Private Function SaveFormData() As Boolean
        ' Any failure on the lines below jumps to ErrHandler, which restores the cursor and
        ' returns False; Return True exits before ErrHandler on success.
        On Error GoTo ErrHandler
        Me.Cursor = Cursors.WaitCursor
        Dim cmd As New SqlClient.SqlCommand("INSERT INTO tblNationality (Nationality) VALUES (@Nationality)", HyperplusDB, HoldTransaction)
        ' The value is trimmed the same way as in btnSave_Click, so the stored name is the one
        ' that passed the check.
        cmd.Parameters.AddWithValue("@Nationality", Trim(txtNationality.Text))
        cmd.ExecuteNonQuery()
        Me.Cursor = Cursors.Default
        MsgBox("New Nationality added", MsgBoxStyle.Information, "ElneTec")
        Return True
ErrHandler:
        Me.Cursor = Cursors.Default
        General.GeneralError("frmNationalityForm.SaveFormData()", Err.GetException())
        Return False
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
