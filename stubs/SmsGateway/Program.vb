' Stands in for the HTTP SMS gateway (rslr.connectbind.com:8080) that the receipt, arrears and student
' report forms call: GET /bulksms/bulksms?username=&password=&type=&dlr=&destination=&source=&message=
' Usage: SmsGateway --port 8080 --record sms.jsonl [--fail FILE]
' Each message is appended to --record as one line of JSON (destination, message decoded, username,
' password, source, type, dlr) and answered 200 "1701|<destination>|<id>"; while FILE exists it answers 500.
' GET /CreditCheck/checkcredits?username=&password= (frmOnlineSMS's credit status) answers the credit left:
' --credit N (default 1000) less the messages taken so far.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.Json

Module Program
    ReadOnly Relaxed As New JsonSerializerOptions With {.Encoder = Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}

    Function Opt(args As String(), name As String, def As String) As String
        Dim i = Array.IndexOf(args, name)
        Return If(i >= 0 AndAlso i + 1 < args.Length, args(i + 1), def)
    End Function

    Sub Main(args As String())
        Dim port = Opt(args, "--port", "8080"), record = Opt(args, "--record", "sms.jsonl"), failFile = Opt(args, "--fail", ""), credit = CInt(Opt(args, "--credit", "1000"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Start()
        Console.WriteLine($"listening on http://127.0.0.1:{port}/")
        Dim id = 0
        Do
            Dim ctx = listener.GetContext()
            Dim q = Web.HttpUtility.ParseQueryString(ctx.Request.Url.Query)
            Dim body As String
            If failFile <> "" AndAlso File.Exists(failFile) Then
                ctx.Response.StatusCode = 500 : body = "1025|service unavailable"
            ElseIf ctx.Request.Url.AbsolutePath = "/CreditCheck/checkcredits" Then
                body = CStr(credit - id)
            ElseIf ctx.Request.Url.AbsolutePath <> "/bulksms/bulksms" Then
                ctx.Response.StatusCode = 404 : body = "not found"
            Else
                id += 1
                File.AppendAllText(record, JsonSerializer.Serialize(New With {
                    .destination = q("destination"), .message = q("message"), .username = q("username"),
                    .password = q("password"), .source = q("source"), .type = q("type"), .dlr = q("dlr")}, Relaxed) & vbLf)
                body = $"1701|{q("destination")}|{id}"
            End If
            Dim bytes = Encoding.ASCII.GetBytes(body)
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub
End Module
