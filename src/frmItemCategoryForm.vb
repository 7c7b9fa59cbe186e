' Adds a new item category or edits an existing one, writing the same name and visibility value to
' both tblItemCategory and tblTempItemCategory. Load reads the form's Tag and sets the save button
' caption, and that caption is the only record of the mode: SaveFormData later checks it to choose
' INSERT or UPDATE. The save click runs ValidateFormData first and calls SaveFormData only if
' validation passes.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmItemCategoryForm

    Private Sub frmItemCategoryForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Option Compare Text makes this comparison case-insensitive, so a Tag of "add" also opens
        ' in add mode; any other Tag, including none, loads an existing row.
        If Me.Tag = "Add" Then
            ClearControls()
            btnSave.Text = "Save"
        Else
            GetDetails()
            btnSave.Text = "Modify"
        End If

    End Sub
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If

        ' SaveFormData reports its own errors through GeneralError, so a False result needs no
        ' handling here and the form stays open.
        If Not SaveFormData() Then
        End If

    End Sub
    Private Sub GetDetails()
        ClearControls()
        On Error GoTo L0
        Dim strSQL As String
        ' The id comes from the label on the frmItemCategory form, while the update statements use
        ' this form's own lblID.
        strSQL = "SELECT * FROM tblItemCategory WHERE id=" & DBNum(frmItemCategory.lblID.Text)
        Dim reader As SqlDataReader
        reader = CreateReader(strSQL)
        ' If several rows match, the last one read fills the controls; if none match, they stay
        ' cleared.
        While reader.Read()

            rtbCategory.Text = reader!CategoryName.ToString
            cboActive.Text = reader!isshow.ToString

        End While
        reader.Close()
        reader = Nothing
        Exit Sub
L0:
        GeneralError("frmItemCategoryForm.GetDetails()", Err.GetException)
        ' The reader is closed under Resume Next so a failed Close cannot raise a second error
        ' inside the handler.
        On Error Resume Next
        If Not reader Is Nothing Then
            reader.Close()
            reader = Nothing
        End If
    End Sub
    Private Function SaveFormData() As Boolean

        On Error GoTo L0
        Dim strSQL As String

        ' The caption set during Load selects this branch; both tables receive identical values so
        ' they stay in step.
        If btnSave.Text = "Modify" Then
            strSQL = "UPDATE tblItemCategory SET " & _
                 "CategoryName =" & General.DBText(rtbCategory.Text) & "," &
                 "IsShow =" & General.DBText(cboActive.Text) &
                   " WHERE id =" & DBNum(lblID.Text)
            Call General.ExecuteSQL(strSQL)

            strSQL = "UPDATE tblTempItemCategory SET " & _
              "CategoryName =" & General.DBText(rtbCategory.Text) & "," &
              "IsShow =" & General.DBText(cboActive.Text) &
              " WHERE id =" & DBNum(lblID.Text)
            Call General.ExecuteSQL(strSQL)

            MsgBox("Category Information is updated", vbInformation + MsgBoxStyle.OkOnly, "ElneTec")

        End If

        If btnSave.Text = "Save" Then
            strSQL = "INSERT INTO tblItemCategory " & _
                        "(CategoryName,IsShow) " & _
                        "VALUES (" & _
                        General.DBText(rtbCategory.Text) & "," &
                        General.DBText(cboActive.Text) & ")"

            Call General.ExecuteSQLReturn(strSQL)


            strSQL = "INSERT INTO tblTempItemCategory " & _
                        "(CategoryName,IsShow) " & _
                        "VALUES (" & _
                        General.DBText(rtbCategory.Text) & "," &
                        General.DBText(cboActive.Text) & ")"

            Call General.ExecuteSQLReturn(strSQL)

            MsgBox("New  Make added", vbInformation + MsgBoxStyle.OkOnly, "ElneTec")


        End If
        Me.Cursor = Cursors.Default
        Return True

' Reached only when a statement fails; statements already executed are not undone, so one table
' may have changed without the other.
L0:
        Me.Cursor = Cursors.Default
        GeneralError("frmItemCategoryForm.SaveFormData()", Err.GetException)
        Return False
    End Function
    Private Sub ClearControls()

        rtbCategory.Text = ""

    End Sub
    Private Function ValidateFormData() As Boolean

        ' Trim means an entry of only spaces is rejected too.
        If Trim(rtbCategory.Text) = "" Then
            MsgBox("Please supply Vehicle Make", vbOKOnly + vbExclamation, "ElneTec")
            rtbCategory.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub btnUndo_Click(sender As System.Object, e As System.EventArgs) Handles btnUndo.Click
        Me.Close()

    End Sub
End Class
