' Adds or edits one item type record. On load the category list is filled from visible categories,
' then the form's Tag picks add mode (empty text) or edit mode (row loaded by the id shown on
' frmItemType). The chosen mode is stored in the save button's caption, which SaveFormData reads
' to choose INSERT or UPDATE. Option Compare Text makes string comparisons here case-insensitive.
Option Compare Text

Public Class frmItemTypeForm
    Private Sub frmItemTypeForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GetCategory()
        ' Because comparison is case-insensitive, a Tag of "add" or "ADD" also selects add mode;
        ' any other Tag, including none, means edit.
        If Me.Tag = "Add" Then
            ClearControls()
            btnSave.Text = ("Save")
        Else
            GetDetails()
            btnSave.Text = ("Modify")
        End If
    End Sub
    Private Sub GetCategory()
        cboCategory.Items.Clear()

        On Error GoTo LocalError
        Dim SQL As String
        Dim rsLoad As SqlClient.SqlDataReader
        SQL = "SELECT * FROM tblItemCategory " _
   & "WHERE isshow='Yes' ORDER BY CategoryName"

        rsLoad = General.CreateReader(SQL)
        Do While rsLoad.Read
            ' Each entry keeps the row's id alongside the displayed CategoryName.
            cboCategory.Items.Add(New ListItemData(rsLoad.Item("CategoryName"), rsLoad.Item("id")))
        Loop
        rsLoad.Close()

        rsLoad = Nothing

        Exit Sub

LocalError:
        GeneralError("frmItemTypeForm.GetCategory", Err.GetException)
        On Error Resume Next

        ' On error the reader is closed if it was opened, so the combo may be only partly filled.
        If Not rsLoad Is Nothing Then
            rsLoad.Close()
            rsLoad = Nothing
        End If


    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

       
        ' Each step returns False on failure, so the form keeps the user's input and nothing
        ' further runs.
        If ValidateFormData() = False Then Exit Sub

        If SaveFormData() = False Then Exit Sub

        ClearControls()
    End Sub
    Private Sub GetDetails()

        ClearControls()
        Dim SQL As String
        Dim rsSave As SqlClient.SqlDataReader

        On Error GoTo LocalError

        ' The id comes from frmItemType.lblID, so that form must already show the selected row's
        ' id before this form opens in edit mode.
        SQL = "SELECT * FROM tblItemType " _
              & "WHERE id=" & General.DBNum(frmItemType.lblID.Text)

        rsSave = General.CreateReader(SQL)

        ' If no row matches, the loop never runs and the controls keep the values ClearControls
        ' left.
        Do While rsSave.Read
            rtbItemType.Text = rsSave.Item("ItemType").ToString
            cboCategory.SelectedIndex = cboCategory.Items.IndexOf(General.DBGetInteger(rsSave.Item("CategoryName")))
            cboActive.Text = rsSave.Item("isshow").ToString
        Loop

        rsSave.Close()
        rsSave = Nothing

        Exit Sub

LocalError:
        GeneralError("frmCategoryForm.GetDetails()", Err.GetException)
        On Error Resume Next
        If Not rsSave Is Nothing Then
            rsSave.Close()
            rsSave = Nothing
        End If

    End Sub
    '*************************** Save Form Data ***************************
    '* Purpose: To save the data from the form
    '*
    Private Function SaveFormData() As Boolean
        Dim SQL As String

        On Error GoTo LocalError

        ' The caption set at load decides the branch, so changing it elsewhere changes what saving
        ' does.
        If btnSave.Text = ("Modify") Then
            SQL = "UPDATE tblItemType SET " _
                  & "CategoryName=" & General.DBCombo(cboCategory) & ", " _
                                    & "IsShow=" & General.DBText(cboActive.Text) & ", " _
                                    & "ItemType=" & General.DBText(rtbItemType.Text) _
                                    & " WHERE id =" & General.DBNum(frmItemType.lblID.Text)
            General.ExecuteSQL(SQL)
            MsgBox("Item Type Information is updated", MsgBoxStyle.Information, "ElneTec")
            ' Reloads the row so the controls show what the database now holds.
            GetDetails()
        End If

        If btnSave.Text = ("Save") Then
            SQL = "INSERT INTO tblItemType (ItemType,CategoryName,IsShow) VALUES (" _
                                     & General.DBText(rtbItemType.Text) & "," _
                                     & General.DBCombo(cboCategory) & "," _
                                      & General.DBText(cboActive.Text) & ")"
            General.ExecuteSQLReturn(SQL)
            MsgBox("New Item Type added", MsgBoxStyle.Information, "ElneTec")
        End If

        Me.Cursor = Cursors.Default


        Return True


' Any failure lands here and returns False, so btnSave_Click skips ClearControls.
LocalError:

        Me.Cursor = Cursors.Default
        GeneralError("frmItemTypeForm.SaveFormData()", Err.GetException)

        Return False

    End Function
    '*********************** Clear Controls ***********************
    '* Purpose: To clear the data from the controls.
    '*

    Private Sub ClearControls()
        ' Only the item type text is cleared; the category and active selections keep their
        ' current values.
        rtbItemType.Text = ""
    End Sub
    '*********************** Validate Form Data ***********************
    '* Purpose: To check the validity of the form data before saving.
    '*
    Private Function ValidateFormData() As Boolean

        ' Trim makes text of only spaces count as empty.
        If Trim(rtbItemType.Text) = "" Then
            MsgBox("Please supply Body Type", MsgBoxStyle.Exclamation, "ElneTec")
            rtbItemType.Focus()
            Return False
        End If
        ' An index of -1 means no category has been chosen.
        If cboCategory.SelectedIndex = -1 Then
            MsgBox("Please supply item category", MsgBoxStyle.Exclamation, "ElneTec")
            cboCategory.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Me.Close()
    End Sub

End Class
