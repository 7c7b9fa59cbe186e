Option Compare Text

''' <summary>
''' Edits the Expense Type selected in ListEditRecords.RecordsList: ItemText is the text to edit and
''' ItemData the record ID.
''' </summary>
Public Class frmEditExpense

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
            Using cmd As New SqlClient.SqlCommand("UPDATE ExpenseType SET CategoryName = @Name WHERE ID = @ID", HyperplusDB)
                cmd.Transaction = HoldTransaction
                cmd.Parameters.AddWithValue("@Name", Trim(txtName.Text))
                cmd.Parameters.AddWithValue("@ID", CInt(txtID.Text))
                cmd.ExecuteNonQuery()
            End Using
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            GeneralError("frmEditExpense.SaveFormData", ex)
            Return False
        End Try
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Trim(txtName.Text) = "" Then
            MsgBox("Please supply Expense Type.", MsgBoxStyle.Exclamation, "ElneTec")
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
