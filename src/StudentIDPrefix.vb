Option Compare Text
Imports System.Data.SqlClient

Public Class StudentIDPrefix

    Private Sub GetStudentIDPrefix()
        Dim rsData As SqlDataReader
        Dim strSQL As String
        Dim strPrefix As String
        On Error GoTo LocalError

        'Clear list
        lsbIDPrefix.Items.Clear()
        txtIDPrefix.Text = ""

        'General sql statement with now criteria
        strSQL = "SELECT * FROM studentIDPrefix"

        'Create reader
        rsData = CreateReader(strSQL)

        ' Each row overwrites the previous one, so with several rows the last one read is shown.
        ' With no rows the text box stays empty and lblID keeps its old text.
        While rsData.Read
            'Get rsData data
            strPrefix = rsData.Item("prefix").ToString

            txtIDPrefix.Text = strPrefix
            ' lblID keeps the prefix as read from the database. SaveFormEditedData matches on it
            ' in its WHERE clause, so it must not follow edits made in the text box.
            lblID.Text = strPrefix
        End While

        'Close data reader
        rsData.Close()
        rsData = Nothing
        ' Leave here so the error handler runs only on failure.
        Exit Sub

LocalError:
        GeneralError("Get Student Id Prefix", Err.GetException)

        ' Errors while closing are ignored so the handler cannot fail again.
        On Error Resume Next
        'Close data reader
        If rsData IsNot Nothing Then
            rsData.Close()
            rsData = Nothing
        End If
    End Sub

    Private Function SaveFormData() As Boolean
        'Save student id prefix
        Dim strSQL As String
        On Error GoTo LocalError

        'Set wait cursor
        Cursor = Cursors.WaitCursor

        'Prepare sql
        strSQL = "INSERT INTO studentIDPrefix" &
                 " (prefix)" &
                 " VALUES (" & DBText(txtIDPrefix.Text) & ")"

        'Execute sql to create new record
        ExecuteSQLReturn(strSQL)

        'Clear form field
        txtIDPrefix.Text = ""

        'Update list
        GetStudentIDPrefix()

        'Restore cursor
        Cursor = Cursors.Default

        ' Return here so the error handler runs only on failure.
        Return True

LocalError:
        'Restore cursor
        Cursor = Cursors.Default

        GeneralError("StudentIDPrefix.SaveFormData", Err.GetException)

        Return False
    End Function

    Private Function ValidateFormData() As Boolean
        'ID Prefix required
        If (txtIDPrefix.Text = "") Then
            MsgBox("Please enter ID Prefix", , "ElneTec")
            txtIDPrefix.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub StudentIDPrefix_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec

        Me.BackColor = Theme

        GetStudentIDPrefix()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        'Validate data
        If (ValidateFormData() = False) Then Exit Sub

        'Save data
        If (SaveFormData() = False) Then Exit Sub

        MsgBox("ID Prefix has been added", , "ElneTec")
    End Sub

    Private Sub lsbIDPrefix_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbIDPrefix.SelectedIndexChanged
        ' display ID prefix selected
        txtIDPrefix.Text = lsbIDPrefix.SelectedItem.ToString
        lblID.Text = lsbIDPrefix.SelectedItem.ToString
    End Sub

    ''' <summary>
    ''' Updates every row whose prefix equals lblID. If none matches, no row changes.
    ''' </summary>
    Private Function SaveFormEditedData() As Boolean
        'Save student id prefix
        Dim strSQL As String
        On Error GoTo LocalError

        'Set wait cursor
        Cursor = Cursors.WaitCursor

        'Prepare sql
        strSQL = "UPDATE studentIDPrefix" &
                 " SET" &
                 " prefix = " & DBText(txtIDPrefix.Text) &
                 " WHERE prefix =" & DBText(lblID.Text)

        'Execute sql to update record
        ExecuteSQL(strSQL)

        'Update list
        GetStudentIDPrefix()

        stbSave.Visible = True

        'Restore cursor
        Cursor = Cursors.Default

        Return True

LocalError:
        'Restore cursor
        Cursor = Cursors.Default

        GeneralError("StudentIDPrefix.SaveFormEditedData", Err.GetException)

        Return False
    End Function

    Private Sub txtClear_Click(sender As Object, e As EventArgs)
        ' clear textbox
        txtIDPrefix.Text = ""
    End Sub

    ''' <summary>
    ''' The toolbar Save edits the loaded prefix rather than adding a new row.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        'Validate data
        If (ValidateFormData() = False) Then Exit Sub

        'Save data
        If (SaveFormEditedData() = False) Then Exit Sub

        MsgBox("ID Prefix has been updated", , "ElneTec")
    End Sub
End Class
