' Stand-in for Microsoft SQL Server: a TDS 7.4 server on 127.0.0.1 for elneTec's System.Data.SqlClient,
' keeping the data in a SQLite file (Microsoft.Data.Sqlite) and running the program's T-SQL on it.
' dotnet run --project stubs/SqlServer -- --port 14330 --db elnetec.sqlite --user sa --password <pw> [--schema <dir|file.sql>] [--log <file>]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Threading

Module Program
    Private LogFile As String

    Public Sub Log(msg As String)
        SyncLock Console.Error
            Console.Error.WriteLine(msg)
            If LogFile IsNot Nothing Then File.AppendAllText(LogFile, $"{Date.Now:yyyy-MM-dd HH:mm:ss} {msg}{vbLf}")
        End SyncLock
    End Sub

    Function Main(args As String()) As Integer
        Dim opt As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {{"port", "14330"}, {"user", "sa"}, {"password", ""}}
        For i = 0 To args.Length - 2 Step 2
            opt(args(i).TrimStart("-"c)) = args(i + 1)
        Next
        If Not opt.ContainsKey("db") Then
            Console.Error.WriteLine("usage: SqlServer --port 14330 --db <file.sqlite> --user sa --password <pw> [--schema <dir|file.sql>] [--log <file>]")
            Return 2
        End If
        opt.TryGetValue("log", LogFile)
        ' Only this one login is accepted, with its password taken from the command line, whereas
        ' SQL Server keeps any number of logins.
        Session.User = opt("user") : Session.Password = opt("password")
        Dim isNew = Not File.Exists(opt("db"))
        Engine.Open(opt("db"))
        Dim schema As String = Nothing
        If isNew AndAlso opt.TryGetValue("schema", schema) Then RunSchema(schema)
        Call New Exec(New Session(Nothing), New Dictionary(Of String, Param), New List(Of Result)).RunBatch("SELECT 1") ' warm up the parser

        ' The server listens only on the loopback address, while SQL Server accepts connections on
        ' whichever network interfaces it is set up for.
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(opt("port")))
        listener.Start()
        Dim stopping = Sub(c As PosixSignalContext)
                           c.Cancel = True
                           listener.Stop()
                       End Sub
        Using term = PosixSignalRegistration.Create(PosixSignal.SIGTERM, stopping), int = PosixSignalRegistration.Create(PosixSignal.SIGINT, stopping)
            Console.WriteLine("listening on 127.0.0.1:" & opt("port"))
            Console.Out.Flush()
            Try
                Do
                    Dim client = listener.AcceptTcpClient()
                    client.NoDelay = True
                    Dim s As New Session(client)
                    Dim t As New Thread(AddressOf s.Run) With {.IsBackground = True}
                    t.Start()
                Loop
            Catch ex As SocketException
            Catch ex As ObjectDisposedException
            End Try
        End Using
        SyncLock Engine.Lock
            Engine.Db.Close()
        End SyncLock
        Return 0
    End Function

    ''' <summary>Runs the schema script(s) on a new database: each *.sql of a folder by name, batches split at lines holding only GO.</summary>
    Private Sub RunSchema(path As String)
        Dim files = If(Directory.Exists(path), Directory.GetFiles(path, "*.sql").OrderBy(Function(f) f, StringComparer.Ordinal).ToArray(), {path})
        Dim s As New Session(Nothing), failed = 0
        For Each f In files
            For Each batch In Regex.Split(File.ReadAllText(f), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() = "" Then Continue For
                SyncLock Engine.Lock
                    Try
                        Call New Exec(s, New Dictionary(Of String, Param), New List(Of Result)).RunBatch(batch)
                    Catch ex As SqlError
                        failed += 1
                        Log($"schema {System.IO.Path.GetFileName(f)}: error {ex.Number}: {ex.Message}")
                    End Try
                End SyncLock
            Next
        Next
        Log($"schema: {files.Length} file(s) run, {failed} batch(es) failed")
    End Sub
End Module
