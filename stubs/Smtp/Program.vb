' Stands in for the SMTP server (mail.vendor.example:25) that General.SendEmail mails every caught error to.
' Usage: Smtp --port 25 --record mail.jsonl [--fail FILE]
' Speaks enough SMTP for System.Net.Mail.SmtpClient (EHLO/HELO, MAIL, RCPT, DATA, RSET, NOOP, QUIT; no AUTH
' is offered, so the client sends none). Each mail is appended to --record as one line of JSON (from, to,
' subject, body decoded); while FILE exists every connection is refused with 554.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.Json
Imports System.Text.RegularExpressions

Module Program
    ReadOnly Relaxed As New JsonSerializerOptions With {.Encoder = Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}

    Function Opt(args As String(), name As String, def As String) As String
        Dim i = Array.IndexOf(args, name)
        Return If(i >= 0 AndAlso i + 1 < args.Length, args(i + 1), def)
    End Function

    Sub Main(args As String())
        Dim port = CInt(Opt(args, "--port", "25")), record = Opt(args, "--record", "mail.jsonl"), failFile = Opt(args, "--fail", "")
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine($"listening on 127.0.0.1:{port}")
        Do
            ' Clients are served one at a time. A second connection waits until the current
            ' session ends, or until the 10-second read timeout ends it with an IOException, which
            ' is swallowed.
            Using client = listener.AcceptTcpClient()
                client.ReceiveTimeout = 10000
                Dim stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.UTF8)
                Dim writer As New StreamWriter(stream, New UTF8Encoding(False)) With {.AutoFlush = True, .NewLine = vbCrLf}
                Try
                    If failFile <> "" AndAlso File.Exists(failFile) Then
                        writer.WriteLine("554 5.3.2 Service refused")
                    Else
                        Session(reader, writer, record)
                    End If
                Catch ex As IOException
                End Try
            End Using
        Loop
    End Sub

    Sub Session(reader As StreamReader, writer As StreamWriter, record As String)
        writer.WriteLine("220 127.0.0.1 ESMTP")
        Dim from = "", rcpt As New List(Of String)
        Do
            Dim line = reader.ReadLine()
            If line Is Nothing Then Return
            Dim arg = If(line.Contains(":"c), line.Substring(line.IndexOf(":"c) + 1).Trim(" "c, "<"c, ">"c), "")
            ' Unlike an SMTP server, no command order is enforced: MAIL needs no EHLO first, and
            ' DATA is accepted with no MAIL or RCPT, so it records an empty sender or an empty
            ' recipient list.
            Select Case line.Split(" "c)(0).ToUpperInvariant()
                Case "EHLO", "HELO" : writer.WriteLine("250 127.0.0.1")
                Case "MAIL" : from = arg : rcpt.Clear() : writer.WriteLine("250 OK")
                Case "RCPT" : rcpt.Add(arg) : writer.WriteLine("250 OK")
                Case "RSET", "NOOP" : writer.WriteLine("250 OK")
                Case "QUIT" : writer.WriteLine("221 Bye") : Return
                Case "DATA"
                    writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                    Dim data As New StringBuilder
                    Do
                        line = reader.ReadLine()
                        If line Is Nothing Then Return
                        If line = "." Then Exit Do
                        data.Append(If(line.StartsWith("."), line.Substring(1), line)).Append(vbCrLf)
                    Loop
                    File.AppendAllText(record, Parse(from, rcpt, data.ToString()) & vbLf)
                    writer.WriteLine("250 OK queued")
                Case Else : writer.WriteLine("502 Command not implemented")
            End Select
        Loop
    End Sub

    ' Splits the message into headers and body and undoes the transfer encodings SmtpClient uses.
    Function Parse(from As String, rcpt As List(Of String), data As String) As String
        Dim split = data.IndexOf(vbCrLf & vbCrLf)
        Dim head = Regex.Replace(data.Substring(0, Math.Max(split, 0)), "\r\n[ \t]+", " ")
        Dim body = If(split < 0, "", data.Substring(split + 4))
        Dim header = Function(name As String) Regex.Match(head, "^" & name & ":\s*(.*)$", RegexOptions.Multiline Or RegexOptions.IgnoreCase).Groups(1).Value.TrimEnd()
        Dim charset = Regex.Match(header("Content-Type"), "charset=""?([^"";]+)").Groups(1).Value
        Dim enc = Encoding.GetEncoding(If(charset = "", "utf-8", charset))
        Select Case header("Content-Transfer-Encoding").ToLowerInvariant()
            Case "base64" : body = enc.GetString(Convert.FromBase64String(Regex.Replace(body, "\s", "")))
            Case "quoted-printable" : body = QuotedPrintable(body, enc)
        End Select
        If body.EndsWith(vbCrLf) Then body = body.Substring(0, body.Length - 2)
        Dim subject = Regex.Replace(header("Subject"), "=\?([^?]+)\?([BbQq])\?([^?]*)\?=",
            Function(m) If(m.Groups(2).Value.ToUpper() = "B",
                Encoding.GetEncoding(m.Groups(1).Value).GetString(Convert.FromBase64String(m.Groups(3).Value)),
                QuotedPrintable(m.Groups(3).Value.Replace("_", " "), Encoding.GetEncoding(m.Groups(1).Value))))
        Return JsonSerializer.Serialize(New With {.from = from, .[to] = rcpt, .subject = subject, .body = body}, Relaxed)
    End Function

    Function QuotedPrintable(text As String, enc As Encoding) As String
        text = text.Replace("=" & vbCrLf, "")
        Dim bytes As New List(Of Byte)
        Dim i = 0
        While i < text.Length
            If text(i) = "="c AndAlso i + 2 < text.Length AndAlso Uri.IsHexDigit(text(i + 1)) AndAlso Uri.IsHexDigit(text(i + 2)) Then
                bytes.Add(Convert.ToByte(text.Substring(i + 1, 2), 16)) : i += 3
            Else
                bytes.AddRange(enc.GetBytes(text(i))) : i += 1
            End If
        End While
        Return enc.GetString(bytes.ToArray())
    End Function
End Module
