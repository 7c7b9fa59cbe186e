' A sign-in dialog that either lets the user continue as a patron or checks an administrative
' login ID and password against the UserName table. ActOK_Click does the main work. On success it
' fills the shared LoggedInUserID, LoggedInUserName and LoggedInGroupID values and runs
' ReprocessSecuritySet, then unlocks the main form and checks for a valid academic year. Any
' exception is written to the error log and emailed, not rethrown. Option Compare Text makes every
' = and <> string comparison here ignore case, the password comparison included.
Option Compare Text

Imports System.Data.SqlClient

Public Class ChangeUser

    ''' <summary>
    ''' Read from settings once, when the form is created; every query in the form uses it.
    ''' </summary>
    Dim connectionString As String = My.Settings.DBConnection

    Dim el As ErrorLogger = New ErrorLogger()

    Public AcademicYearValid As Boolean

    ''' <summary>
    ''' Runs the given text as a non-query on a new connection. Failures are logged and emailed but
    ''' not rethrown, so the caller gets no signal that the command failed.
    ''' </summary>
    Private Sub UpdateDatabasePolicyStatus(ByVal strSqlPolicy As String)
        Dim cn As SqlClient.SqlConnection = New SqlClient.SqlConnection
        Dim comm As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Dim adp As SqlDataAdapter = New SqlDataAdapter
        Dim ds As DataSet = New DataSet
        Dim intRowsAffected As Integer


        Try
            cn = New SqlConnection(connectionString)
            cn.Open()
            comm.CommandText = strSqlPolicy
            comm.Connection = cn

            ' ExecuteNonQuery returns the count of affected records. 
            intRowsAffected = comm.ExecuteNonQuery()

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMessage)
        Finally
            ' cn is built before the Try, so it is never Nothing here, even when the constructor
            ' inside the Try throws.
            cn.Dispose()
        End Try


    End Sub

    Private Sub AdjustOption()
        ' Both options follow the login ID box: they are checked when it is blank and unchecked
        ' otherwise. Typing "ab" unchecks both, and clearing the box checks them again.
        OptionPatron.Checked = (Trim(LoginID.Text) = "")
        OptionAdmin.Checked = OptionPatron.Checked
    End Sub

    Private Sub LoginID_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginID.Enter
        ' Selecting the whole text means anything typed replaces the old entry.
        LoginID.SelectAll()
    End Sub

    Private Sub Password_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Password.Enter
        Password.SelectAll()
    End Sub

    Private Sub LoginID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginID.TextChanged
        AdjustOption()
    End Sub

    Private Sub Password_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Password.TextChanged
        ' The password text does not affect AdjustOption's result, so this call only re-applies
        ' the login ID rule.
        AdjustOption()
    End Sub

    ' validate the password and log the user in
    Private Sub ActOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActOK.Click
        Dim Password As String
        Dim MyReader As SqlClient.SqlDataReader = Nothing
        Dim sql As String


        ' Called before any branch, so school details load even on the patron path.
        GetSchoolDetails()


        Try

            If OptionPatron.Checked = True Then
                ' Patron mode is shown by -1 IDs and a blank name, and security is rebuilt from
                ' those values.
                LoggedInUserID = -1
                LoggedInUserName = ""
                LoggedInGroupID = -1
                ReprocessSecuritySet()
                DialogResult = DialogResult.OK
                Return
            End If


            ' Validate that there is a LoginID entered. If one is not entered into the entry box, then they are trying to connect as a patron
            If Trim(LoginID.Text) = "" Then
                MsgBox("To connect as an administrative user, you must provide a valid login ID.", MsgBoxStyle.Exclamation, "ElneTec")
                Return
            End If



            ' Read in the password for the specified user
            sql = "SELECT * FROM UserName WHERE UPPER(LoginID) = @LoginID"
            Dim loginConnection As SqlConnection = New SqlConnection(connectionString)
            Dim loginCommand As SqlCommand = New SqlCommand(sql, loginConnection)
            ' The ID is trimmed and upper-cased to match UPPER(LoginID), so " jsmith " finds
            ' "JSMITH".
            loginCommand.Parameters.AddWithValue("@LoginID", UCase(Trim(LoginID.Text)))
            loginConnection.Open()
            ' CloseConnection ties the connection to the reader, so each MyReader.Close below also
            ' closes the connection.
            MyReader = loginCommand.ExecuteReader(System.Data.CommandBehavior.CloseConnection)

            ' check that a record was found
            If MyReader.Read = False Then
                MsgBox("Invalid login ID or password.", MsgBoxStyle.Exclamation, "ElneTec")
                MyReader.Close()
                MyReader = Nothing
                Return
            End If

            ' Validate that the account is active
            If CBool(MyReader("Active")) = False Then
                MsgBox("The administrator has disabled your account.", MsgBoxStyle.Exclamation, "ElneTec")
                MyReader.Close()
                MyReader = Nothing
                Return
            End If

            ' Get the password
            If IsDBNull(MyReader("Password")) Then
                ' An account with a NULL stored password cannot log in.
                MsgBox("Invalid login ID or password.", MsgBoxStyle.Exclamation, "ElneTec")
                MyReader.Close()
                MyReader = Nothing
                Return
            Else
                Password = MyReader("Password")
            End If

            ' Validate the password entered
            If EncryptPassword(Trim(LoginID.Text), Trim(Me.Password.Text)) <> Password Then
                MsgBox("Invalid login ID or password.", MsgBoxStyle.Exclamation, "ElneTec")
                MyReader.Close()
                MyReader = Nothing
                Return
            End If

            ' Record the fact that a staff member has logged on
            LoggedInUserID = MyReader("ID")
            LoggedInUserName = MyReader("FullName")
            LoggedInGroupID = MyReader("GroupID")
            CurrentStaffID = CStr(MyReader("Staff_StudentID"))
            frmMainForm.MainMenuStrip.Visible = False

            ' Clean up
            MyReader.Close()
            MyReader = Nothing

            ReprocessSecuritySet()



            DialogResult = Windows.Forms.DialogResult.OK

            frmMainForm.Enabled = True
            frmMainForm.MainMenuStrip.Visible = True
            ' Space(100) pads the title so the user name sits well to the right of the product
            ' name.
            frmMainForm.Text = "ElneTec " & Space(100) & LoggedInUserName
            AcademicYearValid = GetAcademicYear()

            ' An administrator gets one chance to enter an academic year, and if it is still
            ' invalid the main form closes. Other users have the toolbar and menu disabled and
            ' leave before the tray form and theme are set.
            If AcademicYearValid = False Then
                If LoggedInGroupID = enGroupID.Group_Administrator Then
                    frmAcademicYear.Tag = "No Valid Academic Year"
                    frmAcademicYear.ShowDialog()
                    If GetAcademicYear() = False Then
                        MsgBox("You did not enter a valid Term/Academic. This application will close.")
                        frmMainForm.Close()
                        Exit Sub
                    End If
                Else
                    MsgBox("No Valid Term/Academic Year. Please contact System Administrator", , "ElneTec")
                    frmMainForm.ToolStrip1.Enabled = False
                    frmMainForm.MainMenuStrip.Enabled = False
                    Exit Sub
                End If
            End If

            frmSystemTray.Show()
            Theme = My.Settings.ColorSetting
        Catch ex As Exception


            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMessage)

            ' Closing the reader here also closes its connection, because of CloseConnection.
            If Not MyReader Is Nothing Then
                MyReader.Close()
                MyReader = Nothing

            End If
        End Try


    End Sub

    Private Sub CreateSuccessfulLog()

        ' Appends a timestamp and the user name using file number 1, which must not already be
        ' open elsewhere.
        FileOpen(1, "\\server\iBrokerDocs\ProgramLog.txt", OpenMode.Append)
        PrintLine(1, "Correct password entered: " & Now)
        PrintLine(1, "Logged in user: " & LoggedInUserName)
        FileClose(1)

    End Sub

    Private Sub CreateUnSuccessfulLog()

        ' Logs the login ID text as typed, not a looked-up name.
        FileOpen(1, "\\server\iBrokerDocs9\ProgramLog.txt", OpenMode.Append)
        PrintLine(1, "Incorrect password entered: " & Now)
        PrintLine(1, "Logged in user: " & LoginID.Text)
        FileClose(1)

    End Sub

    Private Sub ActCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActCancel.Click

        ' Cancelling closes the main form as well as this dialog.
        Me.Close()
        frmMainForm.Close()

    End Sub



    Private Sub ChangeUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies the same colour setting that a successful login later assigns to Theme.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting

    End Sub
End Class
