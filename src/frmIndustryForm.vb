' Adds a new industry row to tblIndustry or edits the row identified by lblID. On load, the form's
' Tag picks the mode: "Add" clears the inputs, and any other value loads the row into the
' controls. The mode is then held in btnSave.Text, which SaveFormData reads to choose INSERT or
' UPDATE. Saving validates first and clears the name box only after a successful write.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmIndustryForm
    Private Sub frmIndustryForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' Option Compare Text makes this test case-insensitive, so a Tag of "add" also opens add
        ' mode.
        If Me.Tag = "Add" Then
            ClearControls()
            btnSave.Text = "Save"
        Else
            GetDetails()
            btnSave.Text = "Modify"
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        ClearControls()
    End Sub

    Private Sub GetDetails()
        Dim Rv As SqlDataReader
        Dim g As String
        ClearControls()
        On Error GoTo L0
        g = "SELECT * FROM tblIndustry WHERE id=" & General.DBNum(lblID.Text)
        Rv = General.CreateReader(g)

        ' Each row read overwrites the controls, so the last row wins; if nothing matches, the
        ' name stays blank from ClearControls.
        While Rv.Read
            rtbCategory.Text = Rv("IndustryName").ToString
            cboActive.Text = Rv("isshow").ToString
        End While

        Rv.Close()
        Rv = Nothing

        Exit Sub
L0:
        General.GeneralError("frmIndustryForm.GetDetails()", Err.GetException)
        ' Resume Next stops a failure while closing the reader from re-entering this handler.
        On Error Resume Next
        If Not Rv Is Nothing Then
            Rv.Close()
            Rv = Nothing
        End If
    End Sub

    Private Function SaveFormData() As Boolean
        Dim g As String
        On Error GoTo L0

        ' The caption set at load is the mode flag; any caption other than Save or Modify writes
        ' nothing but still returns True.
        If btnSave.Text = "Modify" Then
            g = "UPDATE tblIndustry SET " &
                "IndustryName ='" & Replace(rtbCategory.Text, "'", "''") & "'," &
                "IsShow ='" & Replace(cboActive.Text, "'", "''") & "' WHERE id =" & General.DBNum(lblID.Text)
            General.ExecuteSQL(g)

            MsgBox("Industry Information is updated", vbInformation, "ElneTec")
        End If

        If btnSave.Text = "Save" Then
            g = "INSERT INTO tblIndustry (IndustryName,IsShow) VALUES (" &
                General.DBText(rtbCategory.Text) & "," &
                General.DBText(cboActive.Text) & ")"
            General.ExecuteSQLReturn(g)

            MsgBox("New Industry added", vbInformation, "ElneTec")
        End If

        Cursor = Cursors.Default
        Return True
        Exit Function
L0:
        Cursor = Cursors.Default
        General.GeneralError("frmIndustryForm.SaveFormData()", Err.GetException)
        ' Returning False makes btnSave_Click skip ClearControls, so the input stays for a retry.
        Return False
    End Function

    Private Sub ClearControls()
        rtbCategory.Text = ""
    End Sub

    Private Function ValidateFormData() As Boolean

        ' Trim makes a name of only spaces fail validation.
        If Trim(rtbCategory.Text) = "" Then
            MsgBox("Please supply Industry", vbExclamation, "ElneTec")
            rtbCategory.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Me.Close()
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
