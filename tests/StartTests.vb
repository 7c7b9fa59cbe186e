Imports elneTec
Imports elneTec.My

''' <summary>The start: the database dialog on a first run, the stand-in's login check, sign-in (J1).</summary>
Public Class StartTests

    Private Shared Sub FillDatabaseDialog(ByVal f As LocateDatabase, ByVal password As String)
        f.RecordServer.Text = "127.0.0.1," & Port
        f.RecordDatabase.Text = "elneTec"
        f.RecordAuthentication.SelectedIndex = 1
        f.RecordUser.Text = "sa"
        f.RecordPassword.Text = password
        f.ActOK.PerformClick()
    End Sub

    <Fact>
    Public Sub FirstRunAsksForTheDatabaseAndCancelStopsTheStart()
        Run(Sub()
                ' The stored connection string is kept aside and cleared, so RunStartup meets an
                ' empty setting as on a first run.
                Dim saved As String = MySettings.Default.DBConnection
                MySettings.Default.DBConnection = ""
                Dim shown As Boolean
                ' The Yes answer and the dialog handler are set up before RunStartup, which is the
                ' call that shows them.
                Answer(DialogResult.Yes)
                OnForm(Of LocateDatabase)(Sub(f)
                                              shown = True
                                              f.ActCancel.PerformClick()
                                          End Sub)
                ' Cancelling the dialog must end the start with InvalidOperationException and
                ' leave the setting empty.
                Assert.Throws(Of InvalidOperationException)(AddressOf RunStartup)
                Assert.True(shown)
                Assert.Contains(Messages, Function(m) m.Contains("has not been configured"))
                Assert.Equal("", MySettings.Default.DBConnection)
                MySettings.Default.DBConnection = saved
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongDatabasePasswordIsRefusedThenTheDialogComesBack()
        ' This case connects for real, as the Open state below shows, so the database is started
        ' first.
        StartDatabase()
        Run(Sub()
                MySettings.Default.DBConnection = ""
                Answer(DialogResult.Yes)
                ' The two handlers are used in order, so the dialog must come back after the wrong
                ' password before SqlPassword is tried.
                OnForm(Of LocateDatabase)(Sub(f) FillDatabaseDialog(f, "wrong"))
                OnForm(Of LocateDatabase)(Sub(f) FillDatabaseDialog(f, SqlPassword))
                RunStartup()
                Assert.Contains(Messages, Function(m) m.Contains("Login failed for user 'sa'"))
                Assert.Equal(ConnectionString, MySettings.Default.DBConnection)
                Assert.Equal(ConnectionState.Open, General.HyperplusDB.State)
            End Sub)
    End Sub

    <Fact>
    Public Sub J1_AdministratorSignsInAndAWrongPasswordIsRefused()
        Run(Sub()
                ' Both the refusal message and a signed-in state afterwards are required: group ID
                ' 1, the main form enabled and its menu strip visible.
                SignIn(AdminLogin, "not-the-password")
                Start()
                Assert.Contains("Invalid login ID or password.", Messages)
                Assert.Equal(1, General.LoggedInGroupID)
                Assert.True(MyProject.Forms.frmMainForm.Enabled)
                Assert.True(MyProject.Forms.frmMainForm.MainMenuStrip.Visible)
            End Sub)
    End Sub

End Class
