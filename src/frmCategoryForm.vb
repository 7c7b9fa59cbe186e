' Adds or edits one item category and writes the same change to both tblItemCategory and
' tblTempItemCategory. The form's Tag picks the mode when it loads: "Add" starts with a blank name
' and a Save caption, and any other value loads the row whose id is in lblID and shows a Modify
' caption. A save click runs the blank-name check, then the duplicate-name lookup, then the write.
' The write reads the button caption set at load to choose between INSERT and UPDATE. Errors go to
' General.GeneralError, and each check returns a value that stops the save.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmCategoryForm

    Private Sub frmCategoryForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Option Compare Text makes this test case-insensitive, so "add" also selects add mode; an
        ' empty Tag compares as "" and selects edit mode.
        If Me.Tag = "Add" Then
            ClearControls()
            ' SaveFormData reads this caption to choose INSERT.
            Me.btnSave.Text = "Save"
        Else
            GetDetails()
            ' SaveFormData reads this caption to choose UPDATE.
            Me.btnSave.Text = "Modify"
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click


        If ValidateFormData() = False Then
            Exit Sub
        End If

        ' The duplicate check runs in both modes; in modify mode the row being edited is not counted.
        ' True means the name exists or the lookup failed, and either stops the save.
        If ValidateCategory() = True Then
            Exit Sub
        End If


        If SaveFormData() = False Then
            Exit Sub
        End If

        ' Only the name is cleared, so clicking again without typing a new name fails the blank
        ' check.
        ClearControls()
    End Sub
    Private Function ValidateCategory() As Boolean
        Dim strSQL As String, rsTemp As SqlDataReader
        Dim blnFound As Boolean

        On Error GoTo PROC_ERR

        strSQL = "SELECT CategoryName FROM tblItemCategory WHERE CategoryName=" & DBText(Me.rtbCategory.Text.ToUpper)
        If Me.Tag <> "Add" Then
            ' The check runs on General.HoldTransaction, and a non-numeric lblID makes CInt throw
            ' into PROC_ERR.
            Dim cmd As New SqlCommand(strSQL & " AND id<>@id", General.HyperplusDB, General.HoldTransaction)
            cmd.Parameters.AddWithValue("@id", CInt(Me.lblID.Text))
            rsTemp = cmd.ExecuteReader()
        Else
            rsTemp = General.CreateReader(strSQL)
        End If

        ' HasRows only tests whether a match exists; no row is read.
        blnFound = rsTemp.HasRows

        rsTemp.Close()
        rsTemp = Nothing

        If blnFound = True Then
            MsgBox("Category already exist. Please add another Category")
        End If

        ValidateCategory = blnFound

        Exit Function

PROC_ERR:
        General.GeneralError("frmProduct.ValidateCategory", Err.GetException)
        On Error Resume Next
        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If
        ValidateCategory = True

    End Function
    Private Sub GetDetails()

        Dim strSQL As String
        Dim rsTemp As SqlDataReader

        ' Clearing first leaves the name blank if no row has this id.
        ClearControls()
        On Error GoTo PROC_ERR
        strSQL = "SELECT * FROM tblItemCategory WHERE id=" & DBNum(lblID.Text)
        rsTemp = General.CreateReader(strSQL)
        ' If several rows matched, the last one read would set the controls.
        While rsTemp.Read()
            Me.rtbCategory.Text = rsTemp.Item("CategoryName").ToString
            Me.cboActive.Text = rsTemp.Item("isshow").ToString

        End While
        rsTemp.Close()
        rsTemp = Nothing

        Exit Sub

PROC_ERR:
        General.GeneralError("frmCategoryForm.GetDetails()", Err.GetException)
        On Error Resume Next
        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If
    End Sub
    Private Function SaveFormData() As Boolean
        Dim strSQL As String

        On Error GoTo PROC_ERR

        'Modify Record
        If Me.btnSave.Text = "Modify" Then
            strSQL = "UPDATE tblItemCategory SET CategoryName =" & DBText(Me.rtbCategory.Text) & "," &
                     "IsShow =" & DBText(Me.cboActive.Text) &
                     " WHERE id =" & DBNum(Me.lblID.Text)

            General.ExecuteSQL(strSQL)

            MsgBox("Category Information is updated", MsgBoxStyle.Exclamation, "ElneTec")

            'Copy Category Records to Temp
            strSQL = "UPDATE tblTempItemCategory SET CategoryName =" & DBText(Me.rtbCategory.Text) & "," &
                     "IsShow =" & DBText(Me.cboActive.Text) &
                     " WHERE id =" & DBNum(Me.lblID.Text)

            General.ExecuteSQL(strSQL)

            MsgBox("Category Information is updated", MsgBoxStyle.Exclamation, "ElneTec")

        End If

        'Save Record
        If Me.btnSave.Text = "Save" Then
            strSQL = "INSERT INTO tblItemCategory (CategoryName,IsShow) VALUES (" &
                     DBText(Me.rtbCategory.Text) & "," &
                     DBText(Me.cboActive.Text) & ")"

            ' The value returned by ExecuteSQLReturn is not used.
            General.ExecuteSQLReturn(strSQL)

            'Copy Category Records to Temp
            strSQL = "INSERT INTO tblTempItemCategory (CategoryName,IsShow) VALUES (" &
                     DBText(Me.rtbCategory.Text) & "," &
                     DBText(Me.cboActive.Text) & ")"

            General.ExecuteSQLReturn(strSQL)

            MsgBox("New Category added", MsgBoxStyle.Information, "ElneTec")

        End If


        Me.Cursor = Cursors.Default
        SaveFormData = True

        Exit Function


PROC_ERR:
        ' Returning False makes btnSave_Click keep the entered data instead of clearing it.
        Me.Cursor = Cursors.Default
        General.GeneralError("frmCategoryForm.SaveFormData()", Err.GetException)
        SaveFormData = False
    End Function
    ''' <summary>
    ''' The active combo and lblID keep their values.
    ''' </summary>
    Private Sub ClearControls()
        rtbCategory.Text = ""

    End Sub
    Private Function ValidateFormData() As Boolean


        ' Trim makes a name of only spaces count as blank.
        If Trim(rtbCategory.Text) = "" Then
            MsgBox("Please supply Body Type", MsgBoxStyle.Exclamation, "ElneTec")
            rtbCategory.Focus()
            ValidateFormData = False
        Else
            ValidateFormData = True
        End If

    End Function

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Me.Close()
    End Sub
End Class
