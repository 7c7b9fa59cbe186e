Option Compare Text

''' <summary>
''' Edits the Expense Type selected in ListEditRecords.RecordsList: ItemText is the text to edit and
''' ItemData the record ID. frmEditBillNote is this dialog for the bill notes.
''' </summary>
Public Class frmEditExpense
    ''' <summary>The message when the box is empty, and the UPDATE that saves the text.</summary>
    Private Missing As String = "Please supply Expense Type.", UpdateSql As String = "UPDATE ExpenseType SET CategoryName = @Name WHERE ID = @ID"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The dialog for another list, with a box three lines high.</summary>
    Protected Sub New(ByVal what As String, ByVal missing As String, ByVal updateSql As String)
        Me.New()
        Me.Missing = missing
        Me.UpdateSql = updateSql
        Label1.Text = what
        Text = "Edit " & what
        txtName.Multiline = True
        txtName.Height = 60
        btnSave.Top += 40
        btnCancel.Top += 40
        Height += 40
    End Sub

    Private Sub frmEditExpense_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        With CType(ListEditRecords.RecordsList.SelectedItem, ListItemData)
            txtName.Text = .ItemText
            txtID.Text = CStr(.ItemData)
        End With
    End Sub

    Private Function SaveFormData() As Boolean
        Try
            Cursor = Cursors.WaitCursor
            Using cmd As New SqlClient.SqlCommand(UpdateSql, HyperplusDB)
                cmd.Transaction = HoldTransaction
                cmd.Parameters.AddWithValue("@Name", Trim(txtName.Text))
                cmd.Parameters.AddWithValue("@ID", CInt(txtID.Text))
                cmd.ExecuteNonQuery()
            End Using
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            GeneralError(Me.GetType().Name & ".SaveFormData", ex)
            Return False
        End Try
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Trim(txtName.Text) = "" Then
            MsgBox(Missing, MsgBoxStyle.Exclamation, "ElneTec")
            txtName.Focus()
            Exit Sub
        End If
        If SaveFormData() = False Then Exit Sub
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
