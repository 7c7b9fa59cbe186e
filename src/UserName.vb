Option Compare Text

Public Class UserName

    ' UserName.frm - manages the records in the UserName table

    ' CONSTRUCTION ===============================================================

    ' LOCALS
    Private StartingOver As Boolean
    Private OrigLoginID As String

    ' EVENTS AND METHODS ========================================================

    Public Overrides Function AddRecord() As Object

        ' Define a new record.  Display the form.  When the form has completed,
        '   return the appropriate response.

        ReDim ActiveID(1)
        ' An ID of -1 marks a new record. PrepareFormFields, SaveFormData and ValidateFormData all
        ' branch on it.
        ActiveID(0) = -1
        PrepareFormFields()
        ' The dialog closes with OK only after ActOK_Click has both validated and saved. A failure
        ' in either leaves the form open.
        ShowDialog()
        If Me.DialogResult = DialogResult.OK Then
            ' This returns the ActiveID array, which holds the new record's ID after a successful
            ' save.
            Return ActiveID
        Else
            Return -1
        End If

    End Function
    ''' <summary>
    ''' Add, edit and delete are all governed by the same SecurityProfile entry.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean

        ' Allow them access to this feature.

        Return SecurityProfile(LibrarySecurity.ManageUsers)

    End Function
    Public Overrides Function CanUserEdit() As Boolean

        ' Allow them access to this feature.

        Return SecurityProfile(LibrarySecurity.ManageUsers)

    End Function
    Public Overrides Function CanUserDelete() As Boolean

        ' Allow them access to this feature.

        Return SecurityProfile(LibrarySecurity.ManageUsers)

    End Function
    Public Overrides Function CanUserViewConnectivity() As Boolean

        ' Only let them access the connectivity viewer if they can edit.

        Return SecurityProfile(LibrarySecurity.ManageUserConnectivity)

    End Function
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean

        On Error GoTo ErrorHandler

        Dim SQL As String

        ' don't let them delete their own record.
        If LoggedInUserID = recordID Then
            ' Users are blocked from deleting the account they are logged in with.
            MsgBox("You cannot delete the active user record.", vbOKOnly Or vbExclamation, "ElneTec")
            Return False
        End If

        ' let them know that they're doing something stupid
        If MsgBox("Do you really wish to delete the selected user record?", vbYesNo Or vbQuestion, "ElneTec") <> vbYes Then Return False

        ' delete it noting that the associations will be thrown away as well
        TransactionBegin()
        ' The delete runs inside a transaction, and the error handler rolls it back after
        ' reporting the error.
        SQL = "DELETE FROM UserName WHERE ID = " & recordID
        ExecuteSQL(SQL)
        TransactionCommit()
        DeleteRecord = True
        Exit Function

ErrorHandler:
        GeneralError("UserName.DeleteRecord", Err.GetException())
        TransactionRollback()
        DeleteRecord = False
    End Function
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer

        ' Show this form modally and return the modification to the
        '   calling form.

        ReDim ActiveID(1)
        ActiveID(0) = recordID
        PrepareFormFields()
        ShowDialog()
        If Me.DialogResult = DialogResult.OK Then
            Return ActiveID(0)
        Else
            Return -1
        End If

    End Function
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

        ' This query is used to populate the listbox portion of the form.

        Dim SQL As String, RstMain As SqlClient.SqlDataReader
        Dim S As String

        On Error GoTo ErrorHandler

        ' get all lines for the supplied plan id
        destList.Items.Clear()
        ' Every row is listed, so this flag is never set to True.
        exceededMatches = False
        SQL = "SELECT ID, FullName, Active FROM UserName ORDER BY FullName"
        RstMain = CreateReader(SQL)
        Do Until RstMain.Read() = False
            S = RstMain.Item("FullName")
            ' Inactive accounts get the same suffix here and in FormatRecordName, so the list and
            ' single-record names match.
            If Not CBool(RstMain.Item("Active")) Then
                S = S & " (Inactive)"
            End If
            destList.Items.Add(New ListItemData(S, CInt(RstMain.Item("ID"))))
        Loop
        RstMain.Close()
        RstMain = Nothing
        Exit Sub

ErrorHandler:
        GeneralError("UserName.FillListWithRecords", Err.GetException())
        On Error Resume Next
        ' Resume Next keeps a failure while closing the reader from reentering the handler.
        If RstMain IsNot Nothing Then
            RstMain.Close()
            RstMain = Nothing
        End If
    End Sub
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String

        ' Retreive the description of the supplied record.

        Dim SQL As String, RstMain As SqlClient.SqlDataReader, S As String

        On Error GoTo ErrorHandler

        ' An unknown ID gives an empty name, while a database error gives "Error".
        FormatRecordName = ""
        S = ""
        SQL = "SELECT FullName, Active FROM UserName WHERE ID = " & recordID
        RstMain = CreateReader(SQL)
        If RstMain.Read Then
            S = RstMain.Item("FullName")
            If Not CBool(RstMain.Item("Active")) Then
                S = S & " (Inactive)"
            End If
        End If
        RstMain.Close()
        RstMain = Nothing
        Return S

ErrorHandler:
        GeneralError("UserName.FormatRecordName", Err.GetException())
        On Error Resume Next
        If RstMain IsNot Nothing Then
            RstMain.Close()
            RstMain = Nothing
        End If
        Return "Error"
    End Function
    Public Overrides Function GetEditDescription() As String

        ' Describes this code table to the user.

        Return "Use these codes to identify the administrative uses who have access to the system."

    End Function
    Public Overrides Function GetEditTitle() As String

        ' Return the title of this code tables.

        Return "Administrative Users"

    End Function
    Private Sub PrepareFormFields()

        ' Prepare all the form fields for use.

        On Error GoTo ErrorHandler

        Dim SQL As String, RstMain As SqlClient.SqlDataReader

        ' if needed, prepare the group combos
        If RecordGroup.Items.Count = 0 Then
            RecordGroup.Items.Clear()
            ' The -1 entry stands for no group chosen.
            RecordGroup.Items.Add(New ListItemData("<Not Selected>", -1))
            SQL = "SELECT * FROM GroupName ORDER BY FullName"
            RstMain = CreateReader(SQL)
            Do Until RstMain.Read() = False
                RecordGroup.Items.Add(New ListItemData(RstMain.Item("FullName"), CInt(RstMain.Item("ID"))))
            Loop
            RstMain.Close()
            RstMain = Nothing
        End If

        ' prepare the fields for the new record
        StartingOver = True
        RecordFullName.Text = ""
        RecordLoginID.Text = ""
        RecordPassword.Text = ""
        RecordConfirm.Text = ""
        RecordGroup.SelectedIndex = RecordGroup.Items.IndexOf(-1)
        RecordActive.Checked = True
        ' The password boxes are never filled from the database. For an existing record a blank
        ' Password box means the stored password is kept unless the login ID changes.
        OrigLoginID = ""

        ' get the values if not a new record
        If ActiveID(0) = -1 Then Exit Sub
        SQL = "SELECT * FROM UserName WHERE ID = " & ActiveID(0)
        RstMain = CreateReader(SQL)
        If RstMain.Read() Then
            RecordFullName.Text = RstMain.Item("FullName")
            RecordLoginID.Text = RstMain.Item("LoginID")
            OrigLoginID = RstMain.Item("LoginID")
            RecordGroup.SelectedIndex = RecordGroup.Items.IndexOf(CInt(RstMain.Item("GroupID")))
            RecordActive.Checked = CBool(RstMain.Item("Active"))
        End If
        RstMain.Close()
        RstMain = Nothing
        Exit Sub

ErrorHandler:
        GeneralError("UserName.PrepareFormFields", Err.GetException())
        On Error Resume Next
        If RstMain IsNot Nothing Then
            RstMain.Close()
            RstMain = Nothing
        End If
    End Sub

    Private Function SaveFormData() As Boolean

        ' Save all the form data into the database.  Take care of either
        '   inserting a new record or updating the existing record.

        Dim SQL As String, CryptVal As String
        Dim ChangeLoginOrPassword As Boolean
        Dim NewID As Integer = -1
        On Error GoTo ErrorHandler

        ' The cursor is reset on both the success and the error path.
        Me.Cursor = Cursors.WaitCursor

        ' create the SQL statement based on whether this is an insert or edit
        If ActiveID(0) = -1 Then

            ' INSERT record
            CryptVal = EncryptPassword(Trim(RecordLoginID.Text), If(UCase(Trim(RecordPassword.Text)) = "NP", "", Trim(RecordPassword.Text)))
            SQL = "INSERT INTO UserName(FullName, LoginID, [Password], Active, GroupID, Staff_StudentID) VALUES (" &
                    DBText(RecordFullName.Text) & ", " &
                    DBText(RecordLoginID.Text) & ", " &
                    DBText(CryptVal) & ", " &
                    CInt(RecordActive.Checked) & ", " &
                    DBCombo(RecordGroup) & ", " & DBText(txtStaffID.Text) & ")"
            ExecuteSQLReturn(SQL)

            ' Setting HavePassword drops this staff member from the name list that UserName_Load
            ' builds from HavePassword='False'.
            SQL = "UPDATE Staff SET HavePassword = 'True' WHERE StaffID=" & DBNum(txtStaffID.Text)
            ExecuteSQL(SQL)

            SQL = "SELECT ID from UserName where [Password]=" & DBText(CryptVal)
            NewID = ExecuteSQLReturn(SQL)

            ActiveID(0) = NewID

        Else

            ' UPDATE record
            SQL = "UPDATE UserName SET " &
                    "FullName = " & DBText(RecordFullName.Text) & ", " &
                    "LoginID = " & DBText(RecordLoginID.Text) & ", " &
                    "Active = " & CInt(RecordActive.Checked) & ", " &
                    "GroupID = " & DBCombo(RecordGroup)

            ' append password info
            ChangeLoginOrPassword = False
            ' The stored password is rewritten only for a record that had no login ID, a changed
            ' login ID, or a non-blank Password box. EncryptPassword takes the login ID as well,
            ' so a new login ID always gets a new value.
            If OrigLoginID = "" Then ChangeLoginOrPassword = True
            ' Option Compare Text already makes this comparison ignore case, so "Smith" to "SMITH"
            ' does not count as a change, but trailing spaces on the new login ID do.
            If UCase(Trim(OrigLoginID)) <> UCase(RecordLoginID.Text) Then ChangeLoginOrPassword = True
            If Trim(RecordPassword.Text) <> "" Then ChangeLoginOrPassword = True
            If ChangeLoginOrPassword = True Then
                ' Typing NP in any case stores the encryption of an empty password instead of the
                ' literal text.
                If UCase(Trim(RecordPassword.Text)) = "NP" Then
                    CryptVal = EncryptPassword(RecordLoginID.Text, "")
                Else
                    CryptVal = EncryptPassword(RecordLoginID.Text, Trim(RecordPassword.Text))
                End If
                SQL = SQL & ", [Password] = " & DBText(CryptVal)
            End If

            ' finish the SQL tag
            SQL = SQL & " WHERE ID = " & ActiveID(0)

            ' make the change
            ExecuteSQL(SQL)

        End If

        ' if our own record got munged, then rebuild our result
        If LoggedInUserID = ActiveID(0) Then
            ReprocessSecuritySet()
        End If

        ' return success
        Me.Cursor = Cursors.Default
        Return True

        ' handle errors
ErrorHandler:
        Me.Cursor = Cursors.Default
        GeneralError("UserName.SaveFormData", Err.GetException())
        Return False

    End Function
    Private Function ValidateFormData() As Boolean

        ' Check the form to ensure the data is clean and validate.

        Dim SQL As String

        On Error GoTo ErrorHandler

        ' full name is required
        If RecordFullName.Text = "" Then
            MsgBox("Please supply the User Name.", vbOKOnly Or vbExclamation, "ElneTec")
            RecordFullName.Focus()
            Return False
        End If

        ' login ID is required
        If RecordLoginID.Text = "" Then
            MsgBox("Please supply the Login ID.", vbOKOnly Or vbExclamation, "ElneTec")
            RecordLoginID.Focus()
            Return False
        End If

        ' password must be supplied and match the confirm
        ' if changing the login ID

        ' NP = NO PASSWORD
        If RecordPassword.Text <> RecordConfirm.Text Then
            MsgBox("The Password and Confirm fields must match.", vbOKOnly Or vbExclamation, "ElneTec")
            RecordPassword.Focus()
            Return False
        End If
        ' This warning applies only when editing an existing login, since OrigLoginID is empty for
        ' new records. Answering Yes saves the new login ID with a blank password.
        If UCase(Trim(OrigLoginID)) <> UCase(Trim(RecordLoginID.Text)) And OrigLoginID <> "" And Trim(RecordPassword.Text) = "" Then
            If MsgBox("When changing the Login ID, the password must also be supplied. " &
                "If you leave the Password field blank, no password will be assigned to this user. " &
                " Do you wish to continue with a blank password?", vbYesNo Or vbQuestion, "ElneTec") <> vbYes Then
                Return False
            End If
        End If

        ' make sure this login ID is unique
        SQL = "SELECT COUNT(*) FROM UserName WHERE UPPER(LoginID) = " & DBText(UCase(Trim(RecordLoginID.Text)))
        ' When editing, the record's own row is excluded, so saving an unchanged login ID does not
        ' count as a duplicate. The match ignores case and surrounding spaces.
        If ActiveID(0) <> -1 Then SQL = SQL & " AND ID <> " & ActiveID(0)
        If CInt(ExecuteSQLReturn(SQL)) > 0 Then
            MsgBox("A record already exists with the Login ID '" & Trim(RecordLoginID.Text) & "'.", vbOKOnly Or vbExclamation, "ElneTec")
            RecordLoginID.Focus()
            Return ValidateFormData
        End If

        ' record is valid
        Return True

        ' handle errors
ErrorHandler:
        GeneralError("UserName.ValidateFormData", Err.GetException())
        Return False

    End Function

    ' CONTROL EVENTS ============================================================

    Private Sub ActOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ActOK.Click

        ' Close and return control to the caller.

        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        Me.DialogResult = DialogResult.OK

    End Sub
    Private Sub RecordConfirm_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RecordConfirm.Enter

        ' Select the contents for quick editing.

        RecordConfirm.SelectAll()

    End Sub
    Private Sub RecordFullName_Enter(ByVal sender As Object, ByVal e As EventArgs)

        ' Select the contents for quick editing.

        RecordFullName.SelectAll()

    End Sub
    Private Sub RecordLoginID_Enter(ByVal sender As Object, ByVal e As EventArgs)

        ' Select the contents for quick editing.

        RecordLoginID.SelectAll()

    End Sub
    Private Sub RecordPassword_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles RecordPassword.Enter

        ' Select the contents for quick editing.

        RecordPassword.SelectAll()

    End Sub
    Private Sub UserName_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Perform any last minute set up.

        If StartingOver = True Then RecordFullName.Focus()
        ' StartingOver is cleared so that later activations, such as returning from a message box,
        ' leave focus where the user had it.
        StartingOver = False

    End Sub
    Private Sub UserName_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

        ' If they want help, show it.

        If e.KeyCode = Keys.F1 Then OnlineHelp(Me, "UserName.htm")

    End Sub
    Private Sub UserName_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        On Error GoTo ErrorHandler
        Dim RstMain As SqlClient.SqlDataReader
        Dim SQL As String
        SQL = "SELECT firstname,middlename,lastname FROM STAFF WHERE Havepassword='False'"
        RstMain = CreateReader(SQL)
        Do Until RstMain.Read() = False
            ' Only staff who do not yet have a login are offered.
            Me.RecordFullName.Items.Add(RstMain.Item("firstname").ToString & " " & RstMain.Item("middlename").ToString & " " & RstMain.Item("lastname").ToString)
        Loop
        RstMain.Close()
        RstMain = Nothing
        Exit Sub
ErrorHandler:
        GeneralError("Get Subject Avaliable.EditStudentInfo", Err.GetException())
        On Error Resume Next
        If RstMain IsNot Nothing Then
            RstMain.Close()
            RstMain = Nothing
        End If
    End Sub

    Private Sub RecordFullName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RecordFullName.SelectedIndexChanged
        Dim SQL As String, RstMain As SqlClient.SqlDataReader

        ' Names are built in UserName_Load as first, middle and last joined by single spaces. An
        ' empty middle name still gives three parts, e.g. "Ann  Lee" splits into "Ann", "", "Lee".
        Dim StrArrays As String() = Split(Me.RecordFullName.Text, " ")

        Dim fn As String
        Dim mn As String
        Dim ln As String
        On Error GoTo ErrorHandler
        ' The error handler is active before indexing, so a name with fewer than three parts is
        ' reported rather than left unhandled.
        fn = StrArrays(0)
        mn = StrArrays(1)
        ln = StrArrays(2)

        ' Only the first and last names are matched. The middle part is read but never used in the
        ' query.
        SQL = "SELECT StaffID FROM STAFF WHERE FirstName=" & DBText(fn) & " and LastName=" & DBText(ln)
        RstMain = CreateReader(SQL)
        ' If several staff share the same first and last name, the StaffID from the last row read
        ' is kept.
        Do Until RstMain.Read() = False
            Me.txtStaffID.Text = RstMain.Item("StaffID").ToString
        Loop
        RstMain.Close()
        RstMain = Nothing
        Exit Sub
ErrorHandler:
        GeneralError("SelectedIndexChange().UserName", Err.GetException())
        On Error Resume Next
        If RstMain IsNot Nothing Then
            RstMain.Close()
            RstMain = Nothing
        End If
    End Sub

End Class
