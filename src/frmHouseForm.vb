' Shows a small form that adds rows to the House table. Loading sets the form's icon and theme
' colour and clears the name box. Save checks that the trimmed name is not blank and then inserts
' it as a new House row. After a successful save the form stays open with the entered name still
' shown. Undo closes the form.
Option Compare Text

Public Class frmHouseForm

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        'Validate Data fields before writing to DB.
        If ValidateFormData() = False Then
            Exit Sub
        End If

        'Save the entries into the DB

        If SaveFormData() = False Then
            Exit Sub
        End If

    End Sub
    Private Sub frmHouseForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elneTec

        Me.BackColor = General.Theme
        'Reset Values
        ClearControls()
    End Sub

    Private Function SaveFormData() As Boolean
        On Error GoTo ErrHandler

        Dim sSQL As String
        Dim HouseId As Integer
        Me.Cursor = Cursors.WaitCursor


        ' The name is written as typed, without trimming, although validation checks the trimmed
        ' text.
        sSQL = "INSERT INTO House (HouseName)" & " VALUES (" & General.DBText(txtHouse.Text) & ")"

        HouseId = General.ExecuteSQLReturn(sSQL)

        MsgBox("New House added", MsgBoxStyle.Information, "ElneTec")

        Me.Cursor = Cursors.Default

        Return True

' Restores the cursor and reports the error; returning False stops btnSave_Click.
ErrHandler:
        Me.Cursor = Cursors.Default
        General.GeneralError("frmHouseForm.SaveFormData()", Err.GetException())
        Return False
    End Function
    Private Sub ClearControls()
        txtHouse.Text = ""
    End Sub

    Private Function ValidateFormData() As Boolean

        If Trim(txtHouse.Text) = "" Then
            MsgBox("Please supply House Name", MsgBoxStyle.Exclamation, "ElneTec")
            txtHouse.Focus()
            Return False
        End If

        Return True
    End Function


    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Close()
    End Sub
End Class
