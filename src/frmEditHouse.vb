Option Compare Text

''' <summary>
''' Edit dialog for the house selected in ListEditRecords: ItemText is the name and ItemData the ID.
''' frmEditNationality, frmEditResidentialArea, frmEditVehicleMake and frmEditProgressReport are this
''' dialog for their own list.
''' </summary>
Public Class frmEditHouse
    ''' <summary>What the list holds (the label, the title and the message) and the UPDATE that saves it.</summary>
    Private What As String = "House", UpdateSql As String = "UPDATE HOUSE SET housename = @Name WHERE ID = @ID"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The dialog for another list; a multiline one has a box three lines high.</summary>
    Protected Sub New(ByVal what As String, ByVal updateSql As String, Optional ByVal multiline As Boolean = False)
        Me.New()
        Me.What = what
        Me.UpdateSql = updateSql
        Label1.Text = what
        Text = "Edit " & what
        If multiline Then
            txtName.Multiline = True
            txtName.Height = 60
            txtID.Top += 40
            btnSave.Top += 40
            Height += 40
        End If
    End Sub

    Private Sub frmEditHouse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)
            txtName.Text = .ItemText
            txtID.Text = CStr(.ItemData)
        End With
    End Sub

    Private Function ValidateFormData() As Boolean
        If Trim(txtName.Text) = "" Then
            MsgBox("Please supply " & What & ".", MsgBoxStyle.Exclamation, "ElneTec")
            txtName.Focus()
            Return False
        End If
        Return True
    End Function

    Private Function SaveFormData() As Boolean
        On Error GoTo ErrHandler
        Me.Cursor = Cursors.WaitCursor
        Dim cmd As New SqlClient.SqlCommand(UpdateSql, HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@Name", Trim(txtName.Text))
        cmd.Parameters.AddWithValue("@ID", CInt(txtID.Text))
        cmd.ExecuteNonQuery()
        Me.Cursor = Cursors.Default
        Return True
ErrHandler:
        Me.Cursor = Cursors.Default
        GeneralError(Me.GetType().Name & ".SaveFormData", Err.GetException)
        Return False
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        ' The list reads the saved name back through FormatRecordName.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
