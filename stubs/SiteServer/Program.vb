' SiteServer: stand-in for the video sites and vendor web services that the program and its
' library fetch pages from. It serves files only; the pages are the input.
'   A request for http://HOST/PATH?QUERY (proxy form, or origin form with a Host header) is answered
'   from <folder>/HOST/PATH?QUERY when a file of that name exists, else from <folder>/HOST/PATH.
'   A path that ends in "/" means index.html in that folder. Nothing found gives 404.
'   A file X may have a sidecar X.headers with "Name: value" lines, sent as extra or overriding
'   response headers ("Status: 302 Found" sets the status line); a sidecar is never served itself.
'   GET, HEAD and POST (body read and thrown away); Range bytes=N-, N-M and -N give 206.
'   CONNECT is refused with 405 (no TLS). One line per request goes to stdout.
' Usage: mono SiteServer.exe <folder> <port>     (port 0 picks a free one; it prints "listening on PORT")
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

Module Program
    Private Root As String
    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
    Private ReadOnly LogLock As New Object

    Private ReadOnly ContentTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {".html", "text/html"}, {".htm", "text/html"}, {".xml", "text/xml"}, {".txt", "text/plain"},
        {".json", "application/json"}, {".js", "application/javascript"}, {".css", "text/css"},
        {".jpg", "image/jpeg"}, {".jpeg", "image/jpeg"}, {".png", "image/png"}, {".gif", "image/gif"},
        {".ico", "image/x-icon"}, {".swf", "application/x-shockwave-flash"},
        {".flv", "video/x-flv"}, {".mp4", "video/mp4"}, {".m4v", "video/mp4"}, {".webm", "video/webm"},
        {".3gp", "video/3gpp"}, {".avi", "video/x-msvideo"}, {".wmv", "video/x-ms-wmv"},
        {".mov", "video/quicktime"}, {".mkv", "video/x-matroska"},
        {".mp3", "audio/mpeg"}, {".m4a", "audio/mp4"}, {".aac", "audio/aac"}, {".wav", "audio/wav"},
        {".ogg", "audio/ogg"}, {".zip", "application/zip"}, {".exe", "application/octet-stream"}}

    Sub Main(ByVal args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SiteServer.exe <folder> <port>")
            Environment.Exit(2)
        End If
        Root = Path.GetFullPath(args(0))
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(1)))
        listener.Start()
        Log("listening on " & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(AddressOf Serve)
            worker.IsBackground = True
            worker.Start(client)
        Loop
    End Sub

    ''' <summary>Answers the requests of one connection until either side closes it.</summary>
    Private Sub Serve(ByVal state As Object)
        Dim client As TcpClient = DirectCast(state, TcpClient)
        Try
            Dim output As NetworkStream = client.GetStream()
            Dim input As New BufferedStream(output)
            Do While ServeOne(input, output)
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Finally
            client.Close()
        End Try
    End Sub

    ''' <summary>Reads one request and answers it. Returns False when the connection is to be closed.</summary>
    Private Function ServeOne(ByVal input As Stream, ByVal output As Stream) As Boolean
        Dim line As String
        Do
            line = ReadLine(input)
            If line Is Nothing Then Return False
        Loop While line = ""
        Dim parts As String() = line.Split(" "c)
        If parts.Length <> 3 Then
            WriteSimple(output, "400 Bad Request", "Bad request line" & vbLf, False, False)
            Return False
        End If
        Dim method As String = parts(0).ToUpperInvariant(), target As String = parts(1)
        Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Do
            line = ReadLine(input)
            If line Is Nothing Then Return False
            If line = "" Then Exit Do
            Dim colon As Integer = line.IndexOf(":"c)
            If colon > 0 Then headers(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
        Loop

        ' HTTP/1.1 keeps the connection unless told to close; HTTP/1.0 closes unless told to keep it.
        Dim conn As String = (Header(headers, "Connection") & "," & Header(headers, "Proxy-Connection")).ToLowerInvariant()
        Dim keepAlive As Boolean = If(parts(2).ToUpperInvariant() = "HTTP/1.0", conn.Contains("keep-alive"), Not conn.Contains("close"))

        If method = "CONNECT" Then
            Log(method & " " & target & " -> 405")
            WriteSimple(output, "405 Method Not Allowed", "CONNECT is not supported (no TLS)" & vbLf, False, False)
            Return False
        End If
        If Header(headers, "Transfer-Encoding") <> "" Then
            Log(method & " " & target & " -> 411")
            WriteSimple(output, "411 Length Required", "Send the body with a Content-Length" & vbLf, False, False)
            Return False
        End If

        ' The body is read and thrown away, so that the next request on the connection starts clean.
        Dim bodyLength As Long = 0
        If Header(headers, "Content-Length") <> "" Then bodyLength = Long.Parse(Header(headers, "Content-Length"))
        If bodyLength > 0 AndAlso Header(headers, "Expect").ToLowerInvariant() = "100-continue" Then
            WriteText(output, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
        End If
        Discard(input, bodyLength)

        ' Proxy form "http://host[:port]/path?query", or origin form "/path?query" with a Host header.
        Dim host As String = Header(headers, "Host"), pathQuery As String = target
        If target.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then
            Dim rest As String = target.Substring(7)
            Dim cut As Integer = rest.IndexOfAny("/?".ToCharArray())
            If cut < 0 Then cut = rest.Length
            host = rest.Substring(0, cut)
            pathQuery = rest.Substring(cut)
        End If
        If Not pathQuery.StartsWith("/") Then pathQuery = "/" & pathQuery
        host = HostName(host)
        Dim url As String = "http://" & host & pathQuery

        Dim status As String
        If method <> "GET" AndAlso method <> "HEAD" AndAlso method <> "POST" Then
            status = "405 Method Not Allowed"
            WriteSimple(output, status, "Method not supported" & vbLf, keepAlive, False)
        Else
            Dim file As String = FindFile(host, pathQuery)
            If file Is Nothing Then
                status = "404 Not Found"
                WriteSimple(output, status, "Not found: " & url & vbLf, keepAlive, method = "HEAD")
            Else
                status = SendFile(output, file, headers, method = "HEAD", keepAlive)
            End If
        End If
        Log(method & " " & url & If(method = "POST", " (" & bodyLength & " bytes)", "") & " -> " & status.Substring(0, 3))
        Return keepAlive
    End Function

    ''' <summary>The file that answers HOST and PATH?QUERY, or Nothing.</summary>
    Private Function FindFile(ByVal host As String, ByVal pathQuery As String) As String
        If host = "" OrElse host = "." OrElse host = ".." Then Return Nothing
        Dim q As Integer = pathQuery.IndexOf("?"c)
        Dim query As String = If(q >= 0, pathQuery.Substring(q), "")
        Dim pathOnly As String = If(q >= 0, pathQuery.Substring(0, q), pathQuery)
        Dim local As String = Path.Combine(Root, host)
        For Each segment As String In Uri.UnescapeDataString(pathOnly).Split("/"c)
            If segment <> "" AndAlso segment <> "." AndAlso segment <> ".." Then local = Path.Combine(local, segment)
        Next
        If pathOnly.EndsWith("/") Then local = Path.Combine(local, "index.html")
        For Each candidate As String In {local & query, local}
            If File.Exists(candidate) AndAlso Not candidate.EndsWith(".headers", StringComparison.OrdinalIgnoreCase) Then Return candidate
        Next
        Return Nothing
    End Function

    ''' <summary>Sends the file, whole or the asked range of it. Returns the status line.</summary>
    Private Function SendFile(ByVal output As Stream, ByVal file As String, ByVal request As Dictionary(Of String, String), ByVal headOnly As Boolean, ByVal keepAlive As Boolean) As String
        Dim length As Long = New FileInfo(file).Length
        Dim first As Long = 0, last As Long = length - 1
        Dim status As String = "200 OK"
        Dim response As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim name As String = Path.GetFileName(file)
        If name.Contains("?") Then name = name.Substring(0, name.IndexOf("?"c))
        Dim contentType As String = Nothing
        If Not ContentTypes.TryGetValue(Path.GetExtension(name), contentType) Then contentType = "application/octet-stream"
        response("Content-Type") = contentType
        response("Accept-Ranges") = "bytes"

        Dim m As Match = Regex.Match(Header(request, "Range"), "^bytes=(\d*)-(\d*)$")
        If m.Success AndAlso m.Groups(1).Value & m.Groups(2).Value <> "" Then
            If m.Groups(1).Value = "" Then
                first = Math.Max(0, length - Long.Parse(m.Groups(2).Value))
            Else
                first = Long.Parse(m.Groups(1).Value)
                If m.Groups(2).Value <> "" Then last = Math.Min(last, Long.Parse(m.Groups(2).Value))
            End If
            If first >= length OrElse first > last Then
                status = "416 Range Not Satisfiable"
                WriteSimple(output, status, "", keepAlive, headOnly, "Content-Range: bytes */" & length & vbCrLf)
                Return status
            End If
            status = "206 Partial Content"
            response("Content-Range") = "bytes " & first & "-" & last & "/" & length
        End If

        If IO.File.Exists(file & ".headers") Then
            For Each headerLine As String In IO.File.ReadAllLines(file & ".headers")
                Dim colon As Integer = headerLine.IndexOf(":"c)
                If colon <= 0 Then Continue For
                Dim key As String = headerLine.Substring(0, colon).Trim(), value As String = headerLine.Substring(colon + 1).Trim()
                If key.Equals("Status", StringComparison.OrdinalIgnoreCase) Then status = value Else response(key) = value
            Next
        End If

        Dim head As New StringBuilder("HTTP/1.1 " & status & vbCrLf)
        For Each pair As KeyValuePair(Of String, String) In response
            head.Append(pair.Key & ": " & pair.Value & vbCrLf)
        Next
        head.Append("Content-Length: " & (last - first + 1) & vbCrLf)
        head.Append("Connection: " & If(keepAlive, "keep-alive", "close") & vbCrLf & vbCrLf)
        WriteText(output, head.ToString())
        If Not headOnly Then
            Using source As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                source.Seek(first, SeekOrigin.Begin)
                Dim buffer(65535) As Byte, left As Long = last - first + 1
                Do While left > 0
                    Dim got As Integer = source.Read(buffer, 0, CInt(Math.Min(buffer.Length, left)))
                    If got <= 0 Then Exit Do
                    output.Write(buffer, 0, got)
                    left -= got
                Loop
            End Using
        End If
        output.Flush()
        Return status
    End Function

    ''' <summary>Sends a short text/plain answer (no body for HEAD).</summary>
    Private Sub WriteSimple(ByVal output As Stream, ByVal status As String, ByVal body As String, ByVal keepAlive As Boolean, ByVal headOnly As Boolean, Optional ByVal extra As String = "")
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
        WriteText(output, "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf & extra &
                  "Content-Length: " & bytes.Length & vbCrLf & "Connection: " & If(keepAlive, "keep-alive", "close") & vbCrLf & vbCrLf)
        If Not headOnly Then output.Write(bytes, 0, bytes.Length)
        output.Flush()
    End Sub

    Private Sub WriteText(ByVal output As Stream, ByVal text As String)
        Dim bytes As Byte() = Latin1.GetBytes(text)
        output.Write(bytes, 0, bytes.Length)
        output.Flush()
    End Sub

    ''' <summary>One line up to LF, without CR/LF; Nothing at the end of the stream.</summary>
    Private Function ReadLine(ByVal input As Stream) As String
        Dim bytes As New List(Of Byte)
        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then
                If bytes.Count = 0 Then Return Nothing
                Exit Do
            End If
            If b = 10 Then Exit Do
            bytes.Add(CByte(b))
        Loop
        If bytes.Count > 0 AndAlso bytes(bytes.Count - 1) = 13 Then bytes.RemoveAt(bytes.Count - 1)
        Return Latin1.GetString(bytes.ToArray())
    End Function

    Private Sub Discard(ByVal input As Stream, ByVal count As Long)
        Dim buffer(8191) As Byte
        Do While count > 0
            Dim got As Integer = input.Read(buffer, 0, CInt(Math.Min(buffer.Length, count)))
            If got <= 0 Then Throw New IOException("connection closed inside the request body")
            count -= got
        Loop
    End Sub

    Private Function Header(ByVal headers As Dictionary(Of String, String), ByVal name As String) As String
        Dim value As String = Nothing
        Return If(headers.TryGetValue(name, value), value, "")
    End Function

    ''' <summary>Host without port, lower-case.</summary>
    Private Function HostName(ByVal host As String) As String
        If host.StartsWith("[") AndAlso host.Contains("]") Then
            host = host.Substring(0, host.IndexOf("]"c) + 1)
        ElseIf host.Contains(":") Then
            host = host.Substring(0, host.IndexOf(":"c))
        End If
        Return host.ToLowerInvariant()
    End Function

    Private Sub Log(ByVal text As String)
        SyncLock LogLock
            Console.WriteLine(text)
            Console.Out.Flush()
        End SyncLock
    End Sub
End Module
