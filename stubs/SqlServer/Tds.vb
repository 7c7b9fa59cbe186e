' Stand-in for Microsoft SQL Server (part of stubs/SqlServer): the TDS 7.4 side that System.Data.SqlClient
' talks to: PRELOGIN without encryption, LOGIN7 with SQL logins, SQL batches, RPC sp_executesql,
' transaction-manager requests, attention and RESETCONNECTION, packets split at the negotiated size.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

Public Class Param
    Public Value As Object, Type As TypeInfo
End Class

''' <summary>One statement's outcome: a result set (Names/Types/Rows) and/or a row count for the DONE token.</summary>
Public Class Result
    Public Names As List(Of String), Types As List(Of TypeInfo), Rows As List(Of Object()), Count As Long = -1, CurCmd As Integer
End Class

Public Class Session
    Public Shared User As String, Password As String
    Private Shared NextId As Integer, NextTran As Long
    Public ReadOnly Id As Integer
    Public Tran As Long, LastIdentity As Object = DBNull.Value, FmtOnly As Boolean
    Private ReadOnly Sock As TcpClient, Net As NetworkStream
    Private PacketSize As Integer = 4096
    Private ReadOnly Out As New MemoryStream()
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New(sock As TcpClient)
        Me.Sock = sock : Net = sock?.GetStream()
        Id = Threading.Interlocked.Increment(NextId)
    End Sub

    Public Function TempName(name As String) As String
        Return "s" & Id & "_" & name
    End Function

    Public Sub Run()
        Try
            Do
                Dim type As Byte, status As Byte
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                ' A reset here only clears FMTONLY and drops this session's temp tables, and it
                ' rolls back the transaction only when bit 0x08 is set; SQL Server also restores
                ' SET options and other session state.
                If (status And &H18) <> 0 Then Reset((status And &H8) <> 0)
                Try
                    Select Case type
                        ' Every PRELOGIN gets the same fixed reply, and the client's options are
                        ' never read, while SQL Server negotiates encryption and other options
                        ' from them.
                        Case &H12 : Send(&H4, {0, 0, &H1A, 0, 6, 1, 0, &H20, 0, 1, 2, 0, &H21, 0, 1, 3, 0, &H22, 0, 0, 4, 0, &H22, 0, 1, &HFF,
                                               &HF, 0, &H7, &HD0, 0, 0, 2, 0, 0})
                        Case &H10 : If Not Login(msg) Then Exit Do
                        Case &H1 : Batch(msg)
                        Case &H3 : Rpc(msg)
                        Case &HE : TransactionRequest(msg)
                        Case &H6 : Done(&HFD, &H20, 0, 0) : Flush()
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException AndAlso Not TypeOf ex Is SocketException
                    Program.Log($"malformed request (type 0x{type:X2}): {ex.Message}")
                    Out.SetLength(0)
                    ErrorToken(If(TypeOf ex Is SqlError, CType(ex, SqlError).Number, 4014), 16, ex.Message)
                    Done(CByte(If(type = &H3, &HFE, &HFD)), 2, 0, 0) : Flush()
                    If type = &H10 Then Exit Do
                End Try
            Loop
        Catch ex As Exception
        Finally
            Try
                Reset(True)
            Catch ex As Exception ' the database is closed at shutdown
            End Try
            Sock.Close()
        End Try
    End Sub

    ''' <summary>Pooled reuse or disconnect: roll back an open transaction, drop #temp tables.</summary>
    Private Sub Reset(rollback As Boolean)
        SyncLock Engine.Lock
            If rollback AndAlso Tran <> 0 Then EndTran(False)
            FmtOnly = False
            Dim temps As New List(Of String)
            Using c = Engine.Cmd("SELECT name FROM temp.sqlite_schema WHERE type = 'table' AND name LIKE $0 ESCAPE '!'", "s" & Id & "!_%")
                Using r = c.ExecuteReader()
                    While r.Read() : temps.Add(r.GetString(0)) : End While
                End Using
            End Using
            For Each t In temps : Engine.Run("DROP TABLE temp." & Q(t)) : Next
            If temps.Count > 0 Then Engine.Invalidate()
        End SyncLock
    End Sub

    ' ---- packets ----
    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim k = Net.Read(b, got, n - got)
            If k = 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream(), first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim payload = ReadExact(h(2) * 256 + h(3) - 8)
            If payload Is Nothing Then Return Nothing
            body.Write(payload, 0, payload.Length)
            If (h(1) And 1) <> 0 Then Return body.ToArray()
        Loop
    End Function

    Private Sub Send(type As Byte, data As Byte())
        Dim pos = 0, id As Byte = 1
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos), last = pos + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = type : p(1) = If(last, 1, 0) : p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255) : p(6) = id
            Buffer.BlockCopy(data, pos, p, 8, n)
            Net.Write(p, 0, p.Length)
            pos += n : id = CByte((id + 1) And 255)
        Loop While pos < data.Length
    End Sub

    Private Sub Flush()
        Send(&H4, Out.ToArray())
        Out.SetLength(0)
    End Sub

    ' ---- token writing ----
    Private Sub B(ParamArray v As Byte())
        Out.Write(v, 0, v.Length)
    End Sub
    Private Sub U16(v As Integer)
        B(CByte(v And 255), CByte((v >> 8) And 255))
    End Sub
    Private Sub I32(v As Integer)
        B(BitConverter.GetBytes(v))
    End Sub
    Private Sub I64(v As Long)
        B(BitConverter.GetBytes(v))
    End Sub
    Private Sub BVarChar(s As String)
        B(CByte(s.Length)) : B(Encoding.Unicode.GetBytes(s))
    End Sub
    Private Sub UsVarChar(s As String)
        U16(s.Length) : B(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub EnvChange(type As Byte, newValue As Byte(), oldValue As Byte())
        B(&HE3) : U16(3 + newValue.Length + oldValue.Length) : B(type, CByte(newValue.Length)) : B(newValue) : B(CByte(oldValue.Length)) : B(oldValue)
    End Sub
    Private Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        B(&HE3) : U16(3 + 2 * (newValue.Length + oldValue.Length)) : B(type) : BVarChar(newValue) : BVarChar(oldValue)
    End Sub

    Private Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        B(token) : U16(status) : U16(curCmd) : I64(count)
    End Sub

    Private Sub ErrorToken(number As Integer, cls As Byte, msg As String)
        Dim m = Encoding.Unicode.GetBytes(msg), srv = "elneTecSQL"
        B(&HAA) : U16(4 + 1 + 1 + 2 + m.Length + 1 + 2 * srv.Length + 1 + 4) : I32(number) : B(1, cls) : UsVarChar(msg) : BVarChar(srv) : B(0) : I32(1)
    End Sub

    ' ---- login ----
    Private Function Login(msg As Byte()) As Boolean
        Dim str = Function(off As Integer) Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, off), 2 * BitConverter.ToUInt16(msg, off + 2))
        Dim pwd = CType(msg.Clone(), Byte()), po = BitConverter.ToUInt16(msg, 44)
        For i = po To po + 2 * BitConverter.ToUInt16(msg, 46) - 1
            Dim x = pwd(i) Xor &HA5
            pwd(i) = CByte(((x And 15) << 4) Or (x >> 4))
        Next
        Dim user = str(40), pass = Encoding.Unicode.GetString(pwd, po, 2 * BitConverter.ToUInt16(msg, 46)), db = str(68)
        If Not String.Equals(user, Session.User, StringComparison.OrdinalIgnoreCase) OrElse pass <> Session.Password Then
            ErrorToken(18456, 14, $"Login failed for user '{user}'.")
            Done(&HFD, 2, 0, 0) : Flush()
            Program.Log($"login failed for user '{user}'")
            Return False
        End If
        Dim size = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(msg, 8)))
        ' The database named at login is echoed back without any check, whereas SQL Server fails
        ' the login if that database does not exist.
        EnvChange(1, If(db = "", "master", db), "master")
        EnvChange(2, "us_english", "")
        EnvChange(7, Collation, New Byte() {})
        EnvChange(4, size.ToString(), "4096")
        Dim prog = "Microsoft SQL Server"
        B(&HAD) : U16(1 + 4 + 1 + 2 * prog.Length + 4) : B(1, &H74, 0, 0, 4) : BVarChar(prog) : B(&HF, 0, &H7, &HD0)
        Done(&HFD, 0, 0, 0)
        Flush()
        PacketSize = size
        Return True
    End Function

    ' ---- requests ----
    Private Shared Function SkipHeaders(msg As Byte()) As Integer
        ' Only the total length of ALL_HEADERS is used, and its transaction descriptor is skipped
        ' unread, while SQL Server uses that descriptor to tie the request to a transaction.
        Return BitConverter.ToInt32(msg, 0)
    End Function

    Private Sub Batch(msg As Byte())
        Dim p = SkipHeaders(msg)
        Execute(Encoding.Unicode.GetString(msg, p, msg.Length - p), New Dictionary(Of String, Param), False)
    End Sub

    Private Sub Rpc(msg As Byte())
        Dim r As New BinaryReader(New MemoryStream(msg), Encoding.Unicode)
        r.BaseStream.Position = SkipHeaders(msg)
        Dim nameLen = r.ReadUInt16(), proc As String
        If nameLen = &HFFFF Then
            ' Only procedure id 10 maps to sp_executesql, so other ids such as sp_prepare end in
            ' error 2812, where SQL Server would run them.
            proc = If(r.ReadUInt16() = 10, "sp_executesql", "#proc")
        Else
            proc = New String(r.ReadChars(nameLen))
        End If
        r.ReadUInt16()
        Dim values As New List(Of Param), names As New List(Of String)
        While r.BaseStream.Position < r.BaseStream.Length
            Dim nl = r.ReadByte()
            If nl = &HFF OrElse nl = &H80 Then Exit While
            names.Add(New String(r.ReadChars(nl)).ToLowerInvariant())
            ' Each parameter's status flags are skipped, so output parameters are never sent back,
            ' unlike SQL Server, which returns them in RETURNVALUE tokens.
            r.ReadByte()
            values.Add(ReadParam(r))
        End While
        If Not proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
            ErrorToken(2812, 16, $"Could not find stored procedure '{proc}'.") : Done(&HFE, 2, 0, 0) : Flush()
            Return
        End If
        Dim ps As New Dictionary(Of String, Param)
        ' The parameter definition string in the second value is ignored and nothing is
        ' type-checked, whereas SQL Server parses it and rejects undeclared or mismatched
        ' parameters.
        For i = 2 To values.Count - 1
            ps(names(i)) = values(i)
        Next
        Execute(CStr(values(0).Value), ps, True)
    End Sub

    Public Shared ReadOnly Ansi As Encoding = GetAnsi()
    Private Shared Function GetAnsi() As Encoding
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Return Encoding.GetEncoding(1252)
    End Function

    ''' <summary>Reads one RPC parameter: TYPE_INFO then the value.</summary>
    Private Shared Function ReadParam(r As BinaryReader) As Param
        Dim t = r.ReadByte(), p As New Param With {.Value = DBNull.Value}
        Dim Plp = Function() As Byte()
                      If r.ReadUInt64() = ULong.MaxValue Then Return Nothing
                      Dim ms As New MemoryStream()
                      Do
                          Dim n = r.ReadInt32()
                          If n = 0 Then Return ms.ToArray()
                          ms.Write(r.ReadBytes(n), 0, n)
                      Loop
                  End Function
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 ' INTN BITN FLTN MONEYN DATETIMN GUID
                r.ReadByte()
                Dim n = r.ReadByte()
                Select Case t
                    Case &H26
                        p.Type = New TypeInfo(If(n = 8, K.BigInt, K.Int))
                        If n > 0 Then p.Value = If(n = 1, CLng(r.ReadByte()), If(n = 2, CLng(r.ReadInt16()), If(n = 4, CLng(r.ReadInt32()), r.ReadInt64())))
                    Case &H68 : p.Type = New TypeInfo(K.Bit) : If n > 0 Then p.Value = r.ReadByte() <> 0
                    Case &H6D : p.Type = New TypeInfo(K.Float) : If n > 0 Then p.Value = If(n = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                    Case &H6E
                        p.Type = New TypeInfo(K.Money)
                        If n = 4 Then p.Value = r.ReadInt32() / 10000D
                        If n = 8 Then Dim hi = CLng(r.ReadInt32()), lo = CLng(r.ReadUInt32()) : p.Value = ((hi << 32) Or lo) / 10000D
                    Case &H6F
                        p.Type = New TypeInfo(K.DateTime)
                        If n = 4 Then p.Value = New Date(1900, 1, 1).AddDays(r.ReadUInt16()).AddMinutes(r.ReadUInt16())
                        If n = 8 Then p.Value = New Date(1900, 1, 1).AddDays(r.ReadInt32()).AddMilliseconds(Math.Round(r.ReadUInt32() / 0.3))
                    Case Else : p.Type = New TypeInfo(K.Str, 36) : If n > 0 Then p.Value = New Guid(r.ReadBytes(16)).ToString()
                End Select
            Case &H6A, &H6C, &H37, &H3F ' DECIMALN NUMERICN
                r.ReadByte()
                Dim prec = r.ReadByte(), scale = r.ReadByte(), n = r.ReadByte()
                p.Type = New TypeInfo(K.Dec, 0, prec, scale)
                If n > 0 Then
                    Dim sign = r.ReadByte(), mag = New BigInteger(r.ReadBytes(n - 1).Concat({CByte(0)}).ToArray())
                    Dim d = CDec(mag) / CDec(BigInteger.Pow(10, scale))
                    p.Value = If(sign = 1, d, -d)
                End If
            Case &H28 ' DATEN
                p.Type = New TypeInfo(K.DateTime)
                If r.ReadByte() = 3 Then Dim b3 = r.ReadBytes(3) : p.Value = New Date(1, 1, 1).AddDays(b3(0) Or (b3(1) << 8) Or (b3(2) << 16))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' NVARCHAR NCHAR BIGVARCHAR BIGCHAR BIGVARBINARY BIGBINARY
                Dim max = r.ReadUInt16(), isText = t <> &HA5 AndAlso t <> &HAD
                If isText Then r.ReadBytes(5)
                Dim data As Byte()
                If max = &HFFFF Then
                    data = Plp()
                Else
                    Dim n = r.ReadUInt16()
                    data = If(n = &HFFFF, Nothing, r.ReadBytes(n))
                End If
                Dim unicode = t = &HE7 OrElse t = &HEF
                p.Type = If(isText, New TypeInfo(K.Str, If(max = &HFFFF, -1, If(unicode, max \ 2, max))), New TypeInfo(K.Bin, -1))
                If data IsNot Nothing Then p.Value = If(Not isText, CObj(data), If(unicode, Encoding.Unicode.GetString(data), Ansi.GetString(data)))
            Case &H23, &H63, &H22 ' TEXT NTEXT IMAGE
                r.ReadInt32()
                If t <> &H22 Then r.ReadBytes(5)
                Dim n = r.ReadInt32()
                p.Type = If(t = &H22, New TypeInfo(K.Bin, -1), New TypeInfo(K.Str, -1))
                If n >= 0 Then
                    Dim data = r.ReadBytes(n)
                    p.Value = If(t = &H22, CObj(data), If(t = &H63, Encoding.Unicode.GetString(data), Ansi.GetString(data)))
                End If
            Case Else
                Throw New SqlError(8016, $"The incoming RPC parameter has a data type 0x{t:X2} the stand-in does not read.")
        End Select
        Return p
    End Function

    Private Sub TransactionRequest(msg As Byte())
        Dim p = SkipHeaders(msg), req = BitConverter.ToUInt16(msg, p)
        SyncLock Engine.Lock
            Try
                Select Case req
                    Case 5 ' begin
                        If Tran = 0 Then
                            ' A begin request only opens a savepoint on the shared database, while
                            ' SQL Server gives each session its own isolated transaction.
                            Engine.Run("SAVEPOINT t" & Id)
                            Tran = Threading.Interlocked.Increment(NextTran)
                        End If
                        EnvChange(8, BitConverter.GetBytes(Tran), New Byte() {})
                    Case 7, 8 ' commit, rollback
                        Dim old = Tran
                        If Tran <> 0 Then EndTran(req = 7)
                        EnvChange(CByte(If(req = 7, 9, 10)), New Byte() {}, If(old = 0, New Byte() {}, BitConverter.GetBytes(old)))
                End Select
                Done(&HFD, 0, 0, 0)
            Catch ex As Exception
                Program.Log("transaction request failed: " & ex.Message)
                ErrorToken(3902, 16, ex.Message) : Done(&HFD, 2, 0, 0)
            End Try
        End SyncLock
        Flush()
    End Sub

    Private Sub EndTran(commit As Boolean)
        Tran = 0
        Try
            If Not commit Then Engine.Run("ROLLBACK TO t" & Id)
            Engine.Run("RELEASE t" & Id)
        Catch ex As Microsoft.Data.Sqlite.SqliteException
            Program.Log("ending transaction: " & ex.Message) ' an outer session's commit already ended it
        End Try
        If Not commit Then Engine.Invalidate()
    End Sub

    ''' <summary>Runs a batch under the process-wide lock, then writes all its tokens.</summary>
    Private Sub Execute(sql As String, ps As Dictionary(Of String, Param), rpc As Boolean)
        Dim results As New List(Of Result), err As SqlError = Nothing
        ' One process-wide lock runs the batches of all sessions one at a time, while SQL Server
        ' runs sessions concurrently.
        SyncLock Engine.Lock
            Try
                Call New Exec(Me, ps, results).RunBatch(sql)
            Catch ex As SqlError
                err = ex
                If ex.Number = 102 Then Program.Log($"error {ex.Number}: {ex.Message}{vbLf}  in: {sql}")
            Catch ex As Exception
                err = New SqlError(50000, ex.Message)
                Program.Log(ex.ToString())
            End Try
        End SyncLock
        For i = 0 To results.Count - 1
            Dim res = results(i), last = i = results.Count - 1 AndAlso err Is Nothing AndAlso Not rpc
            If res.Names IsNot Nothing Then WriteResultSet(res)
            Dim status = If(last, 0, 1) Or If(res.Count >= 0, &H10, 0)
            Done(CByte(If(rpc, &HFF, &HFD)), status, res.CurCmd, Math.Max(res.Count, 0))
        Next
        If err IsNot Nothing Then
            ErrorToken(err.Number, err.Class, err.Message)
            If Not rpc Then Done(&HFD, 2, 0, 0)
        End If
        If rpc Then
            B(&H79) : I32(0)
            Done(&HFE, If(err Is Nothing, 0, 2), 0, 0)
        ElseIf results.Count = 0 AndAlso err Is Nothing Then
            Done(&HFD, 0, 0, 0)
        End If
        Flush()
    End Sub

    ' ---- result sets ----
    Private Sub WriteResultSet(res As Result)
        Dim n = res.Names.Count, types(n - 1) As TypeInfo
        For i = 0 To n - 1
            Dim t = res.Types(i).Copy()
            For Each row In res.Rows
                row(i) = Engine.ToType(row(i), t)
                If TypeOf row(i) Is DBNull Then Continue For
                Select Case t.Kind
                    ' A string column grows to its longest value when that exceeds the declared
                    ' length, while SQL Server always reports the declared length.
                    Case K.Str : If t.Len >= 0 AndAlso CStr(row(i)).Length > t.Len Then t.Len = CStr(row(i)).Length
                    Case K.Int, K.SmallInt, K.TinyInt : If CLng(row(i)) > Integer.MaxValue OrElse CLng(row(i)) < Integer.MinValue Then t.Kind = K.BigInt
                End Select
            Next
            If t.Kind = K.SmallInt OrElse t.Kind = K.TinyInt Then t.Kind = K.Int
            If t.Kind = K.Str AndAlso t.Len > 4000 Then t.Len = -1
            If t.Kind = K.Dec Then t.Prec = Math.Max(Math.Min(If(t.Prec = 0, 38, t.Prec), 38), Math.Max(t.Scale, 1))
            types(i) = t
        Next
        B(&H81) : U16(n)
        For i = 0 To n - 1
            Dim t = types(i)
            I32(0) : U16(&H9)
            Select Case t.Kind
                Case K.Int : B(&H26, 4)
                Case K.BigInt : B(&H26, 8)
                Case K.Bit : B(&H68, 1)
                Case K.Dec : B(&H6A, 17, CByte(t.Prec), CByte(t.Scale))
                Case K.Money : B(&H6E, 8)
                Case K.Float : B(&H6D, 8)
                Case K.DateTime : B(&H6F, 8)
                ' Every string column goes out as nvarchar, and smallint and tinyint columns go
                ' out as int, where SQL Server keeps each column's own type.
                Case K.Str : B(&HE7) : U16(If(t.Len < 0, &HFFFF, 2 * Math.Max(t.Len, 1))) : B(Collation)
                Case K.Bin : B(&HA5) : U16(&HFFFF)
            End Select
            BVarChar(res.Names(i))
        Next
        If FmtOnly Then Return
        For Each row In res.Rows
            B(&HD1)
            For i = 0 To n - 1
                WriteValue(types(i), row(i))
            Next
        Next
    End Sub

    Private Sub WriteValue(t As TypeInfo, v As Object)
        Dim isNull = TypeOf v Is DBNull
        Select Case t.Kind
            Case K.Int : If isNull Then B(0) Else B(4) : I32(CInt(v))
            Case K.BigInt : If isNull Then B(0) Else B(8) : I64(CLng(v))
            Case K.Bit : If isNull Then B(0) Else B(1, CByte(If(CBool(v), 1, 0)))
            Case K.Float : If isNull Then B(0) Else B(8) : B(BitConverter.GetBytes(CDbl(v)))
            Case K.Money
                If isNull Then B(0) : Return
                Dim x = CLng(Decimal.Round(CDec(v) * 10000D))
                B(8) : I32(CInt(x >> 32)) : B(BitConverter.GetBytes(CUInt(x And &HFFFFFFFFL)))
            Case K.Dec
                If isNull Then B(0) : Return
                Dim d = CDec(v), mag = New BigInteger(Decimal.Truncate(Math.Abs(d) * CDec(BigInteger.Pow(10, t.Scale))))
                Dim bytes = mag.ToByteArray()
                B(17, CByte(If(d < 0, 0, 1)))
                For i = 0 To 15 : B(If(i < bytes.Length, bytes(i), CByte(0))) : Next
            Case K.DateTime
                If isNull Then B(0) : Return
                Dim d = CDate(v), days = (d.Date - New Date(1900, 1, 1)).Days, ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then ticks = 25919999
                B(8) : I32(days) : I32(CInt(ticks))
            Case K.Str
                Dim data = If(isNull, Nothing, Encoding.Unicode.GetBytes(CStr(v)))
                If t.Len >= 0 Then
                    If isNull Then U16(&HFFFF) Else U16(data.Length) : B(data)
                Else
                    Plp(data)
                End If
            Case K.Bin : Plp(If(isNull, Nothing, CType(v, Byte())))
        End Select
    End Sub

    Private Sub Plp(data As Byte())
        If data Is Nothing Then I64(-1) : Return
        I64(data.Length)
        If data.Length > 0 Then I32(data.Length) : B(data)
        I32(0)
    End Sub
End Class
