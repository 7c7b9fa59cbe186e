' Runs a modal dialog that adds or edits one row of the SystemValue table, a name paired with a
' data text, and also lists and deletes those rows. AddRecord and EditRecord set ActiveID, with -1
' meaning a new row, then call PrepareFormFields and ShowDialog. The OK button runs
' ValidateFormData and then SaveFormData, and sets DialogResult to OK only when both succeed. The
' caller then gets the saved row's ID, or -1 if the dialog was left any other way. ActiveID and
' StartingOver are the state shared across these calls.
Option Compare Text

Public Class SystemValue
    Inherits BaseCodeForm

    ''' <summary>
    ''' Is -1 while adding a new row and the row's ID while editing; after an insert, SaveFormData
    ''' replaces it with the new key.
    ''' </summary>
    Private ActiveID As Integer
    ''' <summary>
    ''' Is set on each preparation so that the next Activated event focuses the name box once.
    ''' </summary>
    Private StartingOver As Boolean

    ''' <summary>
    ''' Returns the new row's ID after a successful save, otherwise -1.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ActiveID = -1
        PrepareFormFields()
        ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then
            Return ActiveID
        Else
            Return -1
        End If
    End Function

    Public Overrides Function DeleteRecord(recordID As Integer) As Boolean
        On Error GoTo ErrHandler
        Dim sSQL As String

        ' If the user declines, it returns False without touching the table.
        If MsgBox("Do you really wish to delete the system value?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then Return False

        sSQL = "DELETE FROM SystemValue WHERE ID = " & recordID
        ExecuteSQL(sSQL)

        Return True

ErrHandler:
        GeneralError("SystemValue.DeleteRecord", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Returns recordID unchanged on OK, or -1 if the dialog was cancelled.
    ''' </summary>
    Public Overrides Function EditRecord(recordID As Integer) As Integer
        ActiveID = recordID
        PrepareFormFields()
        ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then
            Return ActiveID
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Lists every row ordered by name, each row as a ListItemData of name and ID; exceededMatches
    ''' is always reset to False because no row limit is applied.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        On Error GoTo ErrHandler
        Dim reader As SqlClient.SqlDataReader
        Dim sSQL As String

        destList.Items.Clear()
        exceededMatches = False

        sSQL = "SELECT * FROM SystemValue ORDER BY ValueName"
        reader = CreateReader(sSQL)
        While reader.Read()
            destList.Items.Add(New ListItemData(reader("ValueName"), reader("ID")))
        End While
        reader.Close()
        reader = Nothing

        Exit Sub

ErrHandler:
        GeneralError("SystemValue.FillListWithRecords", Err.GetException)
        On Error Resume Next
        ' The reader may be Nothing if CreateReader itself failed.
        If Not reader Is Nothing Then reader.Close()
        reader = Nothing
    End Sub


    ''' <summary>
    ''' Returns the single ValueName for the ID from the scalar query, or "Error" if the query
    ''' fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(recordID As Integer) As String
        On Error GoTo ErrHandler
        Dim sSQL As String
        sSQL = "SELECT ValueName FROM SystemValue WHERE ID = " & recordID
        Return ExecuteSQLReturn(sSQL)

ErrHandler:
        GeneralError("SystemValue.FormatRecordName", Err.GetException)
        Return "Error"
    End Function


    Public Overrides Function GetEditDescription() As String
        Return "Use these codes to configure extended system features. These values are defined and managed by the system administrator."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "System Values"
    End Function


    Private Sub PrepareFormFields()
        On Error GoTo ErrHandler
        Dim sSQL As String
        Dim reader As SqlClient.SqlDataReader

        ' Both boxes are cleared first, so add mode starts blank.
        StartingOver = True

        RecordFullName.Text = ""
        RecordData.Text = ""

        If ActiveID = -1 Then Exit Sub

        sSQL = "SELECT * FROM SystemValue WHERE ID = " & ActiveID
        reader = CreateReader(sSQL)


        ' If no row matches the ID, the boxes simply stay empty.
        If reader.Read() Then
            RecordFullName.Text = reader("ValueName")
            RecordData.Text = DBGetText(reader("ValueData"))
        End If

        reader.Close()
        reader = Nothing
        Exit Sub


ErrHandler:
        GeneralError("SystemValue.PrepareFormFields", Err.GetException)
        On Error Resume Next
        If Not reader Is Nothing Then reader.Close()
        reader = Nothing
    End Sub

    ''' <summary>
    ''' Both fields are trimmed before writing. The insert's OUTPUT INSERTED.ID makes
    ''' ExecuteSQLReturn yield the new key, which AddRecord then returns.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        On Error GoTo ErrHandler
        Dim sSQL As String

        Me.Cursor = Cursors.WaitCursor

        If ActiveID = -1 Then
            'New record                   
            sSQL = "INSERT INTO SystemValue (ValueName, ValueData) OUTPUT INSERTED.ID VALUES (" & DBText(Trim(RecordFullName.Text)) & ", " & DBText(Trim(RecordData.Text)) & ")"
            ActiveID = ExecuteSQLReturn(sSQL)
        Else
            'Existing record
            sSQL = "UPDATE SystemValue SET ValueName = " & DBText(Trim(RecordFullName.Text)) & ", ValueData = " & DBText(Trim(RecordData.Text)) & " WHERE ID = " & ActiveID
            ExecuteSQL(sSQL)
        End If


        Me.Cursor = Cursors.Default
        Return True

ErrHandler:
        Me.Cursor = Cursors.Default
        GeneralError("SystemValue.SaveFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Requires a non-blank name that is unique without regard to case.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo ErrHandler
        Dim sSQL As String

        'Some basic error checking

        If Trim(RecordFullName.Text) = "" Then
            MsgBox("Please supply the system value name.", MsgBoxStyle.Exclamation, "ElneTec")
            RecordFullName.Focus()
            Return False
        End If

        ' Both sides are upper-cased, so " Foo " and "FOO" count as the same name.
        sSQL = "SELECT COUNT(*) FROM SystemValue WHERE UPPER(ValueName) = " & DBText(UCase(Trim(RecordFullName.Text)))
        ' When editing, the row's own record is excluded, so saving it with its name unchanged
        ' still passes.
        If ActiveID <> -1 Then sSQL = sSQL & " AND ID <> " & ActiveID
        If ExecuteSQLReturn(sSQL) > 0 Then
            MsgBox("A record already exists with the name '" & Trim(RecordFullName.Text) & "'.", MsgBoxStyle.Exclamation, "ElneTec")
            RecordFullName.Focus()
            Return False
        End If

        Return True

ErrHandler:
        GeneralError("SystemValue.ValidateFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Setting DialogResult closes the modal dialog; on a validation or save failure the dialog
    ''' stays open for correction.
    ''' </summary>
    Private Sub ActOK_Click(sender As Object, e As EventArgs) Handles ActOK.Click
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub SystemValue_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If StartingOver Then RecordFullName.Focus()
        StartingOver = False
    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry lets typing replace the old value.
    ''' </summary>
    Private Sub RecordFullName_Enter(sender As Object, e As EventArgs) Handles RecordFullName.Enter
        RecordFullName.SelectAll()
    End Sub

    Private Sub RecordData_Enter(sender As Object, e As EventArgs) Handles RecordData.Enter
        RecordData.SelectAll()
    End Sub

    Private Sub SystemValue_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub SystemValue_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


End Class
