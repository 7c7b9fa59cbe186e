' Lets the user enter one program name and insert it as a new row in the Programs table. Saving
' validates first and only attempts the insert when the name is non-blank. Insert errors go to a
' shared handler, and Undo closes the form without saving.
Option Compare Text
Public Class frmProgramForm

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        'check validity
        If Not ValidateFormData() Then Exit Sub

        If Not SaveFormData() Then Exit Sub


    End Sub

    Private Sub frmProgramForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = General.Theme
        ' The form always opens with an empty name box.
        ClearControls()
    End Sub
    Private Function SaveFormData() As Boolean
        On Error GoTo Err_

        Dim strsql As String

        strsql = "INSERT INTO Programs (Program_name) " & _
                 "VALUES (" & _
                 General.DBText(Me.txtProgram.Text) & ")"


        General.ExecuteSQLReturn(strsql)

        MsgBox("New Programme added", MsgBoxStyle.Information, "ElneTec")
        Me.Cursor = Cursors.Default
        Return True
' Any runtime error in the insert lands here, so False is returned and the save click stops.
Err_:
        Debug.Print(Erl() & " - " & Err.Description)
        Me.Cursor = Cursors.Default
        General.GeneralError("frmProgramForm.SaveFormData()", Err.GetException())
        Return False
    End Function

    Private Sub ClearControls()
        Me.txtProgram.Text = ""
    End Sub

    Private Function ValidateFormData() As Boolean
        ' Trim makes a name of only spaces count as empty.
        If Trim(Me.txtProgram.Text) = "" Then
            MsgBox("Please supply program Name", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtProgram.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Me.Close()
    End Sub

End Class
