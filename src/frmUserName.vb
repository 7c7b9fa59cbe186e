' Maintains login records in the UserName table: it searches users by ID or name, loads one user
' into the edit fields, and writes changes back. On load, the security-group combo is filled from
' GroupName. A search runs GetClients and fills lsbStaff. Selecting or clicking a row, or using
' the navigation buttons, runs Populateform and then GetStaffByID, which fills the text boxes and
' records ClientCode and OrigLoginID. The Add and Modify buttons run ValidateFormData and then
' UpdateFormData, which issues an UPDATE keyed on the staff ID text box. Option Compare Text makes
' every = and <> string comparison in the class case-insensitive.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmUserName
    Inherits System.Windows.Forms.Form

    Dim connectionString As String = My.Settings.DBConnection
    Dim sortColumn As Integer = -1
    Dim ValInserted As Boolean = False

    ''' <summary>
    ''' Initial value is Nothing; no code shown assigns it.
    ''' </summary>
    Private newID As Integer
    ''' <summary>
    ''' Staff ID of the record most recently passed to GetStaffByID. GetStaff and btnDelete_Click
    ''' read it, and the delete does nothing while it is empty.
    ''' </summary>
    Dim ClientCode As String
    ''' <summary>
    ''' Login ID as loaded from the database. UpdateFormData compares the edited login against it to
    ''' decide whether the password must be rewritten.
    ''' </summary>
    Dim OrigLoginID As String
    ''' <summary>
    ''' Resets the edit fields so the next opening of the form starts blank.
    ''' </summary>
    Private Sub frmUserName_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Call ClearControls()

    End Sub
    ''' <summary>
    ''' Clears first, then hides Modify until GetStaffByID finds an existing login, then loads the
    ''' groups so SecurityGroup has items before any record is shown.
    ''' </summary>
    Private Sub frmUserName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        Call ClearControls()
        btnModifyUser.Visible = False
        Call GetSecurityLevel()

    End Sub
    ''' <summary>
    ''' Refills SecurityGroup with one item per GroupName row, sorted by FullName, each pairing the
    ''' display name with the numeric id.
    ''' </summary>
    Private Sub GetSecurityLevel()

        Dim strSQL As String
        Dim adoRSLevel As SqlDataReader

        SecurityGroup.Items.Clear()

        ' On any failure the handler reports the error and closes the reader if it was opened, so
        ' no reader is left open on the connection.
        On Error GoTo LocalError

        strSQL = "SELECT * FROM GroupName ORDER BY FullName"

        adoRSLevel = CreateReader(strSQL)

        Do While adoRSLevel.Read()
            SecurityGroup.Items.Add(New ListItemData(adoRSLevel("FullName"), CInt(adoRSLevel("id"))))
        Loop

        adoRSLevel.Close()
        adoRSLevel = Nothing
        Exit Sub
LocalError:
        Call GeneralError("frmUserName.GetSecurityLevel()", Err.GetException)
        On Error Resume Next
        If adoRSLevel IsNot Nothing Then
            adoRSLevel.Close()
            adoRSLevel = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Lists only the UserName rows whose Staff_StudentID equals ClientCode, showing the ID and
    ''' then "LastName FirstName".
    ''' </summary>
    Private Sub GetStaff()

        Dim strSQL As String
        Dim Server_Connection As String
        Dim ConnectionToServer As SqlConnection
        Dim GetList As SqlDataAdapter
        Dim UsersList As SqlDataReader
        Dim ListItem As ListViewItem

        lsbStaff.Items.Clear()

        On Error GoTo LocalError

        strSQL = "SELECT Staff_StudentID As StaffID,FirstName,LastName FROM UserName WHERE Staff_StudentID=" & General.DBText(ClientCode) & "ORDER BY LastName ASC"

        UsersList = CreateReader(strSQL)

        Do While UsersList.Read()

            ListItem = lsbStaff.Items.Add(UsersList("StaffID").ToString())
            ListItem.SubItems.Add(UsersList("LastName").ToString() & " " & UsersList("FirstName").ToString())

        Loop

        UsersList.Close()
        UsersList = Nothing

        Exit Sub
LocalError:
        Call GeneralError("frmUserName.GetStaff()", Err.GetException)
        On Error Resume Next
        If UsersList IsNot Nothing Then
            UsersList.Close()
            UsersList = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Writes the edited fields back to the row whose Staff_StudentID is in rtbStaffID. It returns
    ''' True after the UPDATE runs, and the default False when it stops early or hits an error.
    ''' </summary>
    Private Function UpdateFormData() As Boolean

        On Error GoTo LocalError
        Dim strSql As String
        Dim ePWD As String
        Dim PWDchanged As Boolean

        ' Computed here but overwritten below whenever the password is rewritten; it is only used
        ' in that branch.
        ePWD = General.EncryptPassword(Trim(rtbLoginID.Text), Trim(rtbPassword.Text))

        Dim MyActive As Integer

        If RecordActive.Checked = True Then
            MyActive = 1
        Else
            MyActive = 0
        End If

        strSql = "UPDATE UserName SET FullName =" & General.DBText(rtbStaffName.Text) & ",LoginID =" & General.DBText(rtbLoginID.Text) & ",Active =" & General.DBNum(MyActive) & ",GroupID =" & DBCombo(SecurityGroup)

        ' The password is rewritten when any of these holds: no original login, the login ID has
        ' changed, or the password box is not blank.
        PWDchanged = False

        If OrigLoginID = "" Then
            PWDchanged = True
        End If

        If UCase(Trim(OrigLoginID)) <> UCase(rtbLoginID.Text) Then
            PWDchanged = True
        End If

        If Trim(rtbPassword.Text) <> "" Then
            PWDchanged = True
        End If

        If PWDchanged = True Then
            ' Typing NP (any case) stores the encryption of the login with an empty password.
            If UCase(Trim(rtbPassword.Text)) = "NP" Then  'no pwd required
                ePWD = General.EncryptPassword(rtbLoginID.Text, "")
            Else
                ePWD = General.EncryptPassword(rtbLoginID.Text, Trim(rtbPassword.Text))
            End If
            ' The Password column is only set when the confirm box has text. Example: loaded
            ' "jsmith" renamed to "jdoe" with confirm empty: the user is asked to re-enter the
            ' password, focus moves, and False is returned before any SQL runs.
            If rtbConfirm.Text <> "" Then 'avoid if it is blank
                strSql = strSql & ", [Password] = " & General.DBText(ePWD)
            ElseIf OrigLoginID <> "" And UCase(Trim(OrigLoginID)) <> UCase(Trim(rtbLoginID.Text)) Then
                MsgBox("Please re-enter the password for the new Login ID", MsgBoxStyle.Exclamation, "ElneTec")
                rtbPassword.Focus()
                Return False
            End If
        End If

        ' The WHERE clause is added last, after the optional password assignment, so the SET list
        ' stays contiguous.
        strSql = strSql & " WHERE Staff_StudentID = " & General.DBText(rtbStaffID.Text)

        Call General.ExecuteSQL(strSql)

        MsgBox("User Information added", MsgBoxStyle.Information, "ElneTec")

        UpdateFormData = True
        Exit Function

LocalError:
        Me.Cursor = Cursors.Default
        Call GeneralError("frmUserName.SaveFormData()", Err.GetException)

    End Function
    ''' <summary>
    ''' Builds an INSERT for a new login with the encrypted password, active flag and group, and
    ''' runs it through General.ExecuteSQLReturn.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        'adds a new User
        Dim strSql As String
        Dim PwdAdd As String
        Dim SecLevel As Integer
        Dim MyActive As Integer

        SecLevel = DirectCast(SecurityGroup.SelectedItem, ValueDescriptionPair).Value

        If RecordActive.Checked = True Then
            MyActive = 1
        Else
            MyActive = 0
        End If

        On Error GoTo LocalError
        ' The password is encrypted together with the trimmed login ID, the same pairing
        ' UpdateFormData uses.
        PwdAdd = General.EncryptPassword(Trim(rtbLoginID.Text), Trim(rtbPassword.Text))

        strSql = "INSERT INTO UserName (LoginID,Password,Active,GroupID) VALUES (" & General.DBText(rtbLoginID.Text) & "," & General.DBText(PwdAdd) & "," & General.DBNum(MyActive) & "," & General.DBNum(SecurityGroup.SelectedIndex) & ")"

        General.ExecuteSQLReturn(strSql)

        Exit Function

LocalError:
        Me.Cursor = Cursors.Default
        Call GeneralError("frmUserName.SaveFormData()", Err.GetException)

        Return False

    End Function
    ''' <summary>
    ''' Also resets the combo with SelectedIndex -1. Setting the password text raises
    ''' rtbPassword_TextChanged, which enables the confirm box.
    ''' </summary>
    Private Sub ClearControls()
        'clear form controls
        rtbStaffID.Text = ""
        rtbStaffName.Text = ""
        SecurityGroup.SelectedIndex = -1
        rtbLoginID.Text = ""
        rtbConfirm.Text = ""
        rtbPassword.Text = ""
        RecordActive.Checked = False

    End Sub
    ''' <summary>
    ''' Checks the fields in order and stops at the first failure, showing a message and focusing
    ''' that control. Confirm is checked only when rtbConfirm is enabled, which is after the
    ''' password text has changed since the last record load.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        'Check for required data
        If Trim(rtbLoginID.Text) = "" Then
            MsgBox("Please supply Login ID", MsgBoxStyle.Exclamation, "ElneTec")
            rtbLoginID.Focus()
            Return False

        End If
        If Trim(rtbPassword.Text) = "" Then
            MsgBox("Please supply password", MsgBoxStyle.Exclamation, "ElneTec")
            rtbPassword.Focus()
            Return False

        End If

        If rtbConfirm.Enabled = True Then
            If Trim(rtbConfirm.Text) = "" Then
                MsgBox("Please confirm password", MsgBoxStyle.Exclamation, "ElneTec")
                rtbConfirm.Focus()
                Return False
            End If

            ' With Option Compare Text this match ignores letter case.
            If Trim(rtbConfirm.Text) <> Trim(rtbPassword.Text) Then
                MsgBox("The two password don't match, Re-enter password", MsgBoxStyle.Exclamation, "ElneTec")
                rtbConfirm.Focus()
                Return False
            End If
        End If
        If Trim(SecurityGroup.Text) = "" Then
            MsgBox("Please select security group", MsgBoxStyle.Exclamation, "ElneTec")
            SecurityGroup.Focus()
            Return False
        End If

        Return True
    End Function
    Private Sub lsbClients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Populateform()
    End Sub
    ''' <summary>
    ''' Setting Selected from the navigation buttons also raises this event, so every move reloads
    ''' the form.
    ''' </summary>
    Private Sub lsbStaff_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbStaff.SelectedIndexChanged
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        Populateform()
    End Sub
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click

        If lsbStaff.Items.Count = 0 Then
            Exit Sub
        End If
        lsbStaff.Items(0).Selected = True

    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        Dim intIndex As Integer
        'Set the index to last
        intIndex = lsbStaff.Items.Count - 1
        If intIndex < 0 Then
            Exit Sub
        End If
        lsbStaff.Items(intIndex).Selected = True

    End Sub
    ''' <summary>
    ''' Moves the selection one row up or down. Nothing happens at the ends: with 5 rows and the
    ''' current index at 4, "next" leaves the selection unchanged, and at index 0 "previous" does
    ''' nothing.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If lsbStaff.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' The selected index is turned into text and converted back to Integer by the assignment.
        Dim intCurrent As Integer = lsbStaff.SelectedIndices(0).ToString

        Dim intPrevious As Integer
        Dim intNext As Integer

        If intCurrent = -1 Then
            Exit Sub
        End If
        If Not intCurrent = 0 Then

            If move = "previous" Then
                'Set the index to previous
                intPrevious = intCurrent - 1
                lsbStaff.Items(intPrevious).Selected = True
            End If
        End If
        If Not intCurrent = lsbStaff.Items.Count - 1 Then
            If move = "next" Then
                'Set the index to next
                intNext = intCurrent + 1
                lsbStaff.Items(intNext).Selected = True
            End If
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Call MoveNext("next")
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Call MoveNext("previous")
    End Sub
    ''' <summary>
    ''' Loads each selected row in turn, so when several rows are selected the last one's data stays
    ''' in the fields.
    ''' </summary>
    Private Sub Populateform()

        Dim lvItem As ListViewItem
        Dim nSelectedItems As ListView.SelectedListViewItemCollection
        nSelectedItems = lsbStaff.SelectedItems
        If nSelectedItems.Count > 0 Then
            For Each lvItem In nSelectedItems
                GetStaffByID(lvItem.Text)
                rtbStaffID.Text = lvItem.Text
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns True when a row already uses the typed login ID, after warning the user. Callers
    ''' treat True as "stop".
    ''' </summary>
    Public Function ValidatePwd() As Boolean

        Dim strSql As String
        Dim PwdRSLookup As SqlDataReader
        Dim PwdExists As Boolean

        strSql = "SELECT Staff_StudentID FROM UserName WHERE LoginID=" & General.DBText(rtbLoginID.Text)
        PwdRSLookup = General.CreateReader(strSql)

        ' HasRows is read before Close because the reader cannot be queried afterwards.
        PwdExists = PwdRSLookup.HasRows

        PwdRSLookup.Close()
        PwdRSLookup = Nothing

        If PwdExists = True Then
            MsgBox("User Name/Password already taken. Please try a different one", MsgBoxStyle.Critical, "ElneTec")
        End If

        Return PwdExists

    End Function
    ''' <summary>
    ''' Runs validation, then the duplicate-login check, then the update. It clears the fields only
    ''' when all three pass.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAddUser.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If
        If ValidatePwd() = True Then
            Exit Sub
        End If
        If Not UpdateFormData() Then
            Exit Sub
        End If

        Call ClearControls()

    End Sub
    ''' <summary>
    ''' Fills the edit fields from the UserName row for StaffID and switches between Add and Modify
    ''' depending on whether that row has a login.
    ''' </summary>
    Private Sub GetStaffByID(ByVal StaffID As String)
        ' ouuput the appropriate client record into the correct textbox to the ID that was sent across.

        Dim strSQL As String

        Dim UsersList As SqlDataReader
        Dim ListItem As ListViewItem

        ' Clearing first means that if no row matches, the old record's values are not left
        ' showing and the Add button is offered.
        ClearControls()

        On Error GoTo LocalError
        ClientCode = StaffID

        strSQL = "SELECT * FROM UserName WHERE Staff_StudentID=" & General.DBText(StaffID)

        UsersList = CreateReader(strSQL)

        Do While UsersList.Read()

            rtbStaffName.Text = UsersList("FullName").ToString()
            rtbLoginID.Text = UsersList("LoginID").ToString()
            OrigLoginID = UsersList("LoginID").ToString()
            rtbPassword.Text = UsersList("password").ToString()
            ' The column's text form is converted by Visual Basic to a Boolean when it is assigned
            ' to Checked.
            RecordActive.Checked = UsersList("Active").ToString()
            SecurityGroup.SelectedIndex = SecurityGroup.Items.IndexOf(CInt(UsersList("GroupID")))
            rtbStaffID.Text = UsersList("Staff_StudentID").ToString()
        Loop
        UsersList.Close()
        UsersList = Nothing

        ' Runs after the loop on purpose. Filling rtbPassword above raises TextChanged, which
        ' enables confirm, and this disables it again so a loaded record can be saved without
        ' re-confirming.
        If rtbLoginID.Text <> "" Then
            rtbConfirm.Enabled = False
            btnAddUser.Visible = False
            btnModifyUser.Visible = True
        Else
            btnAddUser.Visible = True
            btnModifyUser.Visible = False
        End If

        Exit Sub


LocalError:
        Call GeneralError("frmAddStaff.GetStaffByID()", Err.GetException)
        On Error Resume Next
        If UsersList IsNot Nothing Then
            UsersList.Close()
            UsersList = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button. On Yes it deletes the Staff row for
    ''' ClientCode, clears the fields and reruns the name search.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If String.IsNullOrEmpty(ClientCode) Then
            Exit Sub

        End If

        Dim Remove As Integer

        Remove = MsgBox("You have selected to delete " & rtbStaffName.Text & " . Note: You cannot undo this action. To continue Click Yes, otherwise click No", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "ElneTec")

        'Remove Record
        If Remove = MsgBoxResult.Yes Then
            EmptyPolicy("DELETE FROM Staff Where Staff_StudentID=" & General.DBText(ClientCode))
            Call ClearControls()
            Call GetClients("StaffName")
        End If
    End Sub
    ''' <summary>
    ''' Runs one non-query statement on its own connection built from connectionString. The Finally
    ''' block disposes the command and connection even when execution throws, and the exception
    ''' still reaches the caller.
    ''' </summary>
    Private Sub EmptyPolicy(ByVal sqlTextInfo As String)

        'database connection

        Dim AddCMD As SqlCommand
        Dim AddConn As SqlConnection = New SqlConnection()
        Dim daStaffList As New SqlDataAdapter()
        Dim DatasetSubContractor As New DataSet

        AddCMD = New SqlCommand

        ' Connect to the database

        AddConn = New SqlConnection(connectionString)
        Try
            AddConn.Open()

            AddCMD.CommandText = sqlTextInfo
            AddCMD.Connection = AddConn
            AddCMD.ExecuteNonQuery()
        Finally
            AddCMD.Dispose()
            AddConn.Dispose()
        End Try

    End Sub

    Private Sub rtbIndexNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetClients("StaffID")
        End If
    End Sub

    Private Sub rtbSearchLastName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Call GetClients("StaffName")
        End If
    End Sub
    ''' <summary>
    ''' Refills lsbStaff either by exact Staff_StudentID (clientType "StaffID") or by a LIKE match
    ''' on FullName using rtbSearchFirstName's text. Any other clientType takes the name branch.
    ''' </summary>
    Private Sub GetClients(ByVal clientType As String)

        Dim strSQL As String

        Dim StaffList As SqlDataReader
        Dim ListItem As ListViewItem
        Dim Password As String

        lsbStaff.Items.Clear()

        On Error GoTo LocalError

        If clientType = "StaffID" Then
            strSQL = "SELECT Staff_StudentID,FullName,Password FROM UserName WHERE Staff_StudentID =" & General.DBText(rtbIndexNo.Text) & " ORDER BY FullName"
        Else

            strSQL = "SELECT Staff_StudentID,FullName,Password FROM UserName WHERE FullName like " & General.DBText(rtbSearchFirstName.Text) & "ORDER BY FullName"
        End If

        StaffList = CreateReader(strSQL)

        Do While StaffList.Read()

            ListItem = lsbStaff.Items.Add(StaffList("Staff_StudentID").ToString())
            ListItem.SubItems.Add(StaffList("FullName").ToString())
            ' A NULL password becomes an empty string through ToString, so rows with NULL or empty
            ' passwords both show "No".
            If StaffList("Password").ToString() <> String.Empty Then
                Password = "Yes"
            Else
                Password = "No"
            End If
            ListItem.SubItems.Add(Password)
        Loop

        StaffList.Close()
        StaffList = Nothing
        Exit Sub
LocalError:
        Call GeneralError("frmUserName.GetClients()", Err.GetException)
        On Error Resume Next
        If StaffList IsNot Nothing Then
            StaffList.Close()
            StaffList = Nothing
        End If
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        ' An empty name box starts no search, matching the Enter-key handler below.
        If rtbSearchFirstName.Text <> String.Empty Then
            Call GetClients("StaffName")
        End If
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        Call GetClients("StaffID")

    End Sub

    ''' <summary>
    ''' A click reloads the form even when the selection does not change, such as a second click on
    ''' the same row.
    ''' </summary>
    Private Sub lsbstaff_Click1(sender As Object, e As EventArgs) Handles lsbStaff.Click
        Call Populateform()
    End Sub

    Private Sub lsbClients_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles lsbStaff.SelectedIndexChanged
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        Call Populateform()
    End Sub

    Private Sub rtbPassword_TextChanged(sender As Object, e As EventArgs) Handles rtbPassword.TextChanged
        rtbConfirm.Enabled = True
    End Sub

    ''' <summary>
    ''' Lets through only digits, backspace (8) and a single period (46). A second period is blocked
    ''' by checking whether the box already contains one.
    ''' </summary>
    Private Sub rtbIndexNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles rtbIndexNo.KeyPress
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then

                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub rtbSearchFirstName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbSearchFirstName.KeyDown
        If rtbSearchFirstName.Text <> String.Empty Then
            If e.KeyCode = Keys.Enter Then
                Call GetClients("StaffName")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same path as Add but without the duplicate-login check, because the record already exists.
    ''' </summary>
    Private Sub btnModifyUser_Click(sender As Object, e As EventArgs) Handles btnModifyUser.Click

        If Not ValidateFormData() Then
            Exit Sub
        End If
        If Not UpdateFormData() Then
            Exit Sub
        End If

        Call ClearControls()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Holds a value and its display text. ToString returns the description, so a list control that
    ''' shows an item's text displays the description.
    ''' </summary>
    Public Class ValueDescriptionPair
        Public Value As Object
        Public Description As String

        Public Sub New(ByVal NewValue As Object, ByVal NewDescription As String)
            Value = NewValue
            Description = NewDescription
        End Sub

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
  End Class
