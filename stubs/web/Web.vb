' Stand-in for two web hosts the program talks to, for running this program under Mono. Listens on 127.0.0.1 only.
'   update <version> [prefix...]  the update server: GET /ftdx101cat/ver.htm answers "V<version>"
'                                 (VerificaAggiornamenti, src/FrmCAT.32.vb). Default prefix http://127.0.0.1:8080/
'   switch [prefix...]            the WiFi antenna switch (AutoAntennaWiFi, src/FrmCAT.28.vb; LeggiAntennaWiFiReale,
'                                 src/FrmCAT.32.vb): it connects one antenna at a time. GET /socket<k>On (k = 0..7)
'                                 connects antenna k+1, GET /socket<k>Off disconnects; PUT (or GET) /xml answers
'                                 <response>k+1</response> or <response>Off</response>. Default prefix http://127.0.0.1:8081/
' A prefix's host may be a name (e.g. http://downloads.example:80/, with the name mapped to 127.0.0.1 in /etc/hosts) so
' that requests carrying that Host header are matched; it must resolve to loopback addresses only.
' Each request is printed on the console as "<METHOD> <path> -> <status> <body>".
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Module Web
    Private _version As String
    Private _socket As Integer = -1   ' socket switched on, -1 = off

    Function Main(args As String()) As Integer
        Dim part As String = If(args.Length > 0, args(0).ToLowerInvariant(), "")
        Dim first As Integer
        Select Case part
            Case "update"
                If args.Length < 2 Then Return Usage()
                _version = args(1).TrimStart("V"c, "v"c)
                first = 2
            Case "switch"
                first = 1
            Case Else
                Return Usage()
        End Select
        Dim prefixes As New List(Of String)()
        For i As Integer = first To args.Length - 1
            prefixes.Add(If(args(i).EndsWith("/"), args(i), args(i) & "/"))
        Next
        If prefixes.Count = 0 Then prefixes.Add(If(part = "update", "http://127.0.0.1:8080/", "http://127.0.0.1:8081/"))

        Dim listener As New HttpListener()
        For Each p As String In prefixes
            Dim host As String = Regex.Match(p, "^https?://\[?([^/\]]+?)\]?(:\d+)?/").Groups(1).Value
            Dim addrs As IPAddress() = {}
            Try
                addrs = Dns.GetHostAddresses(host)
            Catch ex As Exception
            End Try
            If addrs.Length = 0 OrElse Not addrs.All(Function(a) IPAddress.IsLoopback(a)) Then
                Console.Error.WriteLine($"web: {p}: host must resolve to 127.0.0.1 only")
                Return 2
            End If
            listener.Prefixes.Add(p)
        Next
        listener.Start()
        Console.WriteLine($"web: {part} listening on {String.Join(" ", prefixes)}")
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Handle(part, ctx)
            Catch ex As Exception
                Console.Error.WriteLine("web: " & ex.Message)
            End Try
        Loop
    End Function

    Private Function Usage() As Integer
        Console.Error.WriteLine("usage: web.exe update <version> [prefix...] | web.exe switch [prefix...]")
        Return 1
    End Function

    Private Sub Handle(part As String, ctx As HttpListenerContext)
        Dim path As String = ctx.Request.Url.AbsolutePath
        Dim method As String = ctx.Request.HttpMethod
        Dim status As Integer = 404
        Dim body As String = "Not Found"
        If part = "update" Then
            If path.Equals("/ftdx101cat/ver.htm", StringComparison.OrdinalIgnoreCase) AndAlso method = "GET" Then
                status = 200 : body = "V" & _version
            End If
        Else
            Dim m As Match = Regex.Match(path, "^/socket([0-7])(On|Off)$", RegexOptions.IgnoreCase)
            If m.Success AndAlso method = "GET" Then
                _socket = If(m.Groups(2).Value.Equals("On", StringComparison.OrdinalIgnoreCase), CInt(m.Groups(1).Value), -1)
                status = 200 : body = "OK"
            ElseIf path.Equals("/xml", StringComparison.OrdinalIgnoreCase) AndAlso (method = "PUT" OrElse method = "GET") Then
                status = 200
                body = "<?xml version=""1.0""?><status><response>" &
                       If(_socket < 0, "Off", (_socket + 1).ToString()) & "</response></status>"
            End If
        End If
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(body)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = If(body.StartsWith("<?xml"), "text/xml", "text/html")
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
        Console.WriteLine($"{method} {path} -> {status} {body}")
    End Sub
End Module
