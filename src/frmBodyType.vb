Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Maintains the vehicle body types (tblbodytype) offered on the fleet entry forms: add a name,
''' or delete the one selected in the list.
''' </summary>
Public Class frmBodyType
    Dim el As New ErrorLogger

    Private Sub frmBodyType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' The list is filled on load and refilled after every add or delete, so it shows the
        ' table's contents in name order.
        GetBodyType()
    End Sub

    Private Sub GetBodyType()
        ' Clearing first keeps repeated calls from stacking duplicate entries.
        lstBodyType.Items.Clear()
        Dim dr As SqlDataReader = CreateReader("SELECT id,bodytype FROM tblbodytype ORDER BY bodytype asc")
        While dr.Read
            ' Each entry pairs the display name with the row id. btnDelete_Click reads that id
            ' back through ItemData, so the list must hold ListItemData objects.
            lstBodyType.Items.Add(New ListItemData(DBGetText(dr("bodytype")), dr("id")))
        End While
        dr.Close()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Text made only of spaces counts as empty. Names already in the table are not checked for
        ' here.
        If Trim(txtBodyType.Text) = "" Then
            MsgBox("Please supply the body type", MsgBoxStyle.Exclamation, "ElneTec")
            txtBodyType.Focus()
            Exit Sub
        End If
        Try
            ' The name is trimmed before it is stored, so " Van " is saved as "Van".
            Dim cmd As New SqlCommand("INSERT INTO tblbodytype (bodytype) VALUES (@BodyType)", HyperplusDB, HoldTransaction)
            cmd.Parameters.AddWithValue("@BodyType", Trim(txtBodyType.Text))
            cmd.ExecuteNonQuery()
            ' The box is cleared only after the insert succeeds. On failure the text stays for
            ' another try.
            txtBodyType.Text = ""
            GetBodyType()
        Catch ex As Exception
            ' On failure the error is logged and shown, and the list is not reloaded.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' With no selection the method returns before any prompt.
        If lstBodyType.SelectedIndex = -1 Then Exit Sub
        If MsgBox("Do you want to delete the body type selected", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then Exit Sub
        Try
            Dim cmd As New SqlCommand("DELETE FROM tblbodytype WHERE id=@ID", HyperplusDB, HoldTransaction)
            ' The row is deleted by id, not by name, so two rows with the same name are told
            ' apart.
            cmd.Parameters.AddWithValue("@ID", CType(lstBodyType.SelectedItem, ListItemData).ItemData)
            cmd.ExecuteNonQuery()
            GetBodyType()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
        End Try
    End Sub
End Class
