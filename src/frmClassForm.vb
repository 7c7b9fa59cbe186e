' Provides a dialog that adds one class name to the Class table. Save first checks that the text
' box is not blank, then inserts its text and confirms. Undo closes the form without saving.
Option Compare Text
Public Class frmClassForm

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If ValidateFormData() = False Then Exit Sub

        If SaveFormData() = False Then Exit Sub

    End Sub

    Private Sub frmClassForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme


        ClearControls()

    End Sub

    Private Function SaveFormData() As Boolean
        ' Any failure jumps to ErrorHandler, skipping the confirmation, reporting through
        ' General.GeneralError and returning False.
        On Error GoTo ErrorHandler

        Dim strsql As String

        ' The box text goes through General.DBText before being joined into the SQL.
        strsql = "INSERT INTO Class (ClassName) VALUES (" & General.DBText(txtClass.Text) & ")"

        General.ExecuteSQLReturn(strsql)

        MsgBox("New Class added", vbInformation, "ElneTec")

        Me.Cursor = Cursors.Default
        Return True

ErrorHandler:
        Me.Cursor = Cursors.Default
        General.GeneralError("frmClassForm.SaveFormData()", Err.GetException)
        Return False
    End Function

    Private Sub ClearControls()
        txtClass.Text = ""
    End Sub

    Private Function ValidateFormData() As Boolean

        ' Trim makes whitespace-only input such as "   " count as empty.
        If Trim(txtClass.Text) = "" Then
            MsgBox("Please supply program Name", vbExclamation + vbOKOnly, "ElneTec")
            txtClass.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Me.Close()
    End Sub
End Class
