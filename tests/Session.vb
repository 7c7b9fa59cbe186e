Imports System.IO
Imports System.Net.Sockets
Imports System.Reflection
Imports elneTec.My

''' <summary>
''' Starts the SQL Server stand-in on a fresh database for the whole run, then the program as its
''' own start does: the application's Startup (database check and connection), the main form and
''' the sign-in it asks for.
''' </summary>
Public Module Session

    Public Const AdminLogin As String = "ADMIN"
    Public Const AdminPassword As String = "admin"
    Public Const SqlPassword As String = "elneTec-test"
    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(Session).Assembly.Location), "..", "..", "..", ".."))
    Public Port As Integer
    Private standIn As Process

    Public ReadOnly Property ConnectionString As String
        Get
            Return "Data Source=127.0.0.1," & Port & ";Initial Catalog=elneTec;User ID=sa;Password=" & SqlPassword
        End Get
    End Property

    ''' <summary>Starts the SQL Server stand-in once for the run, on a new database made from src/Database.</summary>
    Public Sub StartDatabase()
        If standIn IsNot Nothing Then Return
        ' Until a test starts the SMS and SMTP stand-ins, mail and texts go to a closed port here.
        MySettings.Default.SmtpHost = "127.0.0.1"
        MySettings.Default.SmtpPort = 9
        MySettings.Default.SMSGatewayHost = "127.0.0.1"
        MySettings.Default.SMSGatewayPort = "9"
        Dim listener As New TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Dim data As String = Path.Combine(Path.GetTempPath(), "elneTec-tests-" & Port)
        Directory.CreateDirectory(data)
        MySettings.Default.PrintFolder = data & "/"
        Dim info As New ProcessStartInfo("dotnet", String.Join(" ",
            Quote(Path.Combine(Root, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServer.dll")),
            "--port", Port, "--db", Quote(Path.Combine(data, "elneTec.sqlite")), "--user sa --password", SqlPassword,
            "--schema", Quote(Path.Combine(Root, "src", "Database")), "--log", Quote(Path.Combine(data, "sql.log")))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        standIn = Process.Start(info)
        standIn.BeginErrorReadLine()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If Not standIn.HasExited Then standIn.Kill()
        Do
            Dim line As String = standIn.StandardOutput.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException("The SQL Server stand-in did not start.")
            If line.StartsWith("listening") Then Exit Do
        Loop
    End Sub

    Private Function Quote(ByVal text As String) As String
        Return """" & text & """"
    End Function

    ''' <summary>The program's Startup event: database connection and version check.</summary>
    Public Sub RunStartup()
        Dim startup As MethodInfo = GetType(MyApplication).GetMethod("MyApplication_Startup", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim args As New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))
        startup.Invoke(New MyApplication(), New Object() {Nothing, args})
        If args.Cancel Then Throw New InvalidOperationException("The program's start was cancelled: " & String.Join(" | ", Messages))
    End Sub

    ''' <summary>Starts the program and signs in; with no login given, as the seeded administrator.</summary>
    Public Sub Start(Optional ByVal login As String = AdminLogin, Optional ByVal password As String = AdminPassword)
        ' A main form left from an earlier test is closed, so the new one signs in again.
        If MyProject.Forms.m_frmMainForm IsNot Nothing Then MyProject.Forms.frmMainForm.Close()
        StartDatabase()
        MySettings.Default.DBConnection = ConnectionString
        RunStartup()
        SignIn(login, password)
        ShowMainForm()
    End Sub

    ''' <summary>Shows the main form, whose Load asks for the sign-in; the administrator is then asked for a current term when there is none.</summary>
    Public Sub ShowMainForm()
        If Not General.GetAcademicYear() Then
            OnForm(Of elneTec.frmAcademicYear)(Sub(f)
                                                   f.dtpFrom.Value = Today.AddMonths(-1)
                                                   f.dtpTo.Value = Today.AddMonths(3)
                                                   f.cboTerm.SelectedIndex = 0
                                                   f.txtAcademicYear.Text = Today.Year & "/" & (Today.Year + 1)
                                                   f.tsbSave.PerformClick()
                                                   f.Close()
                                               End Sub)
        End If
        MyProject.Forms.frmMainForm.Show()
        Pump()
    End Sub

    ''' <summary>The program started and signed in as the administrator, once for the run.</summary>
    Public Sub SignedIn()
        If MyProject.Forms.frmMainForm.Visible AndAlso General.LoggedInGroupID = 1 Then Return
        Start()
    End Sub

    ''' <summary>Reads the database as the program left it, on a connection of the test's own.</summary>
    Public Function Query(ByVal sql As String, ParamArray values() As Object) As DataTable
        Using connection As New SqlClient.SqlConnection(ConnectionString), command As New SqlClient.SqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New DataTable
            connection.Open()
            table.Load(command.ExecuteReader())
            Return table
        End Using
    End Function

    ''' <summary>Answers the next sign-in dialog with this login.</summary>
    Public Sub SignIn(ByVal login As String, ByVal password As String)
        OnForm(Of elneTec.ChangeUser)(Sub(f)
                                          f.LoginID.Text = login
                                          f.Password.Text = password
                                          f.ActOK.PerformClick()
                                      End Sub)
    End Sub

End Module
