' Fiddler: a stand-in for the FiddlerCore proxy library (Fiddler.dll), which can't be had here.
' Written from the program's calls (frmMain: EnableRecord, DisableRecord and the handlers of
' ResponseHeadersAvailable and BeforeReturningError); only those members are here.
' It is a small HTTP forward proxy on 127.0.0.1:port, with one thread per client and one request
' per connection (every answer carries "Connection: close"):
'   - An absolute-form request (GET http://host:port/path HTTP/1.1) is sent on to that host:port.
'     ResponseHeadersAvailable is raised with the answer's headers before the body is relayed.
'   - When the origin can't be reached or gives no answer (DNS, refused, timeout), a 502 Session
'     whose body is the error text is made and BeforeReturningError is raised. Then the body, as
'     the handler may have replaced it, goes to the client.
'   - CONNECT is a blind TCP tunnel and raises no events (there is no HTTPS decryption).
' registerAsSystemProxy has no Linux equivalent and decryptSSL is not offered, so both are ignored.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace Fiddler

    Public Delegate Sub SessionStateHandler(ByVal oSession As Session)

    Public NotInheritable Class FiddlerApplication
        Public Shared Event ResponseHeadersAvailable As SessionStateHandler
        Public Shared Event BeforeReturningError As SessionStateHandler

        Private Const ConnectTimeoutMs As Integer = 20000
        Private Const ReadTimeoutMs As Integer = 60000
        Private Shared ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)
        Private Shared ReadOnly StateLock As New Object
        Private Shared Listener As TcpListener
        Private Shared ReadOnly OpenClients As New List(Of TcpClient)

        Private Sub New()
        End Sub

        Public Shared Function IsStarted() As Boolean
            SyncLock StateLock
                Return Listener IsNot Nothing
            End SyncLock
        End Function

        ''' <summary>Listens on 127.0.0.1:port. A proxy already running is stopped first.</summary>
        Public Shared Sub Startup(ByVal port As Integer, ByVal registerAsSystemProxy As Boolean, ByVal decryptSSL As Boolean)
            Shutdown()
            Dim newListener As New TcpListener(IPAddress.Loopback, port)
            newListener.Start()
            SyncLock StateLock
                Listener = newListener
            End SyncLock
            Dim worker As New Thread(AddressOf AcceptLoop)
            worker.IsBackground = True
            worker.Start(newListener)
        End Sub

        ''' <summary>Stops listening and closes the open connections. Does nothing when not started.</summary>
        Public Shared Sub Shutdown()
            Dim oldListener As TcpListener
            Dim clients As TcpClient()
            SyncLock StateLock
                oldListener = Listener
                Listener = Nothing
                clients = OpenClients.ToArray()
                OpenClients.Clear()
            End SyncLock
            If oldListener IsNot Nothing Then oldListener.Stop()
            For Each client As TcpClient In clients
                client.Close()
            Next
        End Sub

        Private Shared Sub AcceptLoop(ByVal state As Object)
            Dim ownListener As TcpListener = DirectCast(state, TcpListener)
            Do
                Dim client As TcpClient
                Try
                    client = ownListener.AcceptTcpClient()
                Catch ex As Exception
                    Exit Do ' stopped by Shutdown
                End Try
                SyncLock StateLock
                    If Listener IsNot ownListener Then
                        client.Close()
                        Exit Do
                    End If
                    OpenClients.Add(client)
                End SyncLock
                Dim worker As New Thread(AddressOf Serve)
                worker.IsBackground = True
                worker.Start(client)
            Loop
        End Sub

        Private Shared Sub Serve(ByVal state As Object)
            Dim client As TcpClient = DirectCast(state, TcpClient)
            Dim upstream As TcpClient = Nothing
            Try
                client.ReceiveTimeout = ReadTimeoutMs
                Dim clientOut As NetworkStream = client.GetStream()
                Dim clientIn As New BufferedStream(clientOut)
                Dim requestLine As String = ReadLine(clientIn)
                If String.IsNullOrEmpty(requestLine) Then Exit Sub
                Dim parts As String() = requestLine.Split(" "c)
                If parts.Length < 3 Then Exit Sub
                Dim method As String = parts(0).ToUpperInvariant(), target As String = parts(1)
                Dim oSession As New Session(target)
                ReadHeaders(clientIn, oSession.oRequest.headers)

                If method = "CONNECT" Then
                    Tunnel(client, clientIn, target)
                    Exit Sub
                End If

                Dim url As Uri = Nothing
                If Not Uri.TryCreate(target, UriKind.Absolute, url) OrElse url.Scheme <> Uri.UriSchemeHttp Then
                    ReturnError(clientOut, oSession, "400 Bad Request", "The proxy takes only absolute http:// URLs, not """ & target & """.")
                    Exit Sub
                End If

                ' Everything up to the origin's response headers: a failure here is answered
                ' with an error page.
                Dim upstreamIn As Stream
                Dim statusLine As String
                Try
                    upstream = Connect(url.Host, url.Port)
                    Dim upstreamOut As NetworkStream = upstream.GetStream()
                    Dim head As New StringBuilder()
                    head.Append(method & " " & url.PathAndQuery & " HTTP/1.1" & vbCrLf)
                    If oSession.oRequest.headers("Host") = "" Then head.Append("Host: " & url.Authority & vbCrLf)
                    For Each header As KeyValuePair(Of String, String) In oSession.oRequest.headers.All()
                        If Not IsHopHeader(header.Key) AndAlso Not header.Key.Equals("Expect", StringComparison.OrdinalIgnoreCase) Then
                            head.Append(header.Key & ": " & header.Value & vbCrLf)
                        End If
                    Next
                    head.Append("Connection: close" & vbCrLf & vbCrLf)
                    WriteText(upstreamOut, head.ToString())

                    If oSession.oRequest.headers("Expect").ToLowerInvariant() = "100-continue" Then
                        WriteText(clientOut, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                    End If
                    If oSession.oRequest.headers("Transfer-Encoding").ToLowerInvariant().Contains("chunked") Then
                        CopyChunked(clientIn, upstreamOut)
                    ElseIf IsNumeric(oSession.oRequest.headers("Content-Length")) Then
                        CopyBytes(clientIn, upstreamOut, CLng(oSession.oRequest.headers("Content-Length")))
                    End If

                    upstreamIn = New BufferedStream(upstreamOut)
                    Do
                        statusLine = ReadLine(upstreamIn)
                        If String.IsNullOrEmpty(statusLine) Then Throw New IOException("The server " & url.Authority & " closed the connection without an answer.")
                        oSession.oResponse.headers.Clear()
                        ReadHeaders(upstreamIn, oSession.oResponse.headers)
                    Loop While StatusCode(statusLine) >= 100 AndAlso StatusCode(statusLine) < 200
                Catch ex As Exception
                    Dim reason As String = ex.Message
                    Dim socketFault As SocketException = TryCast(ex.InnerException, SocketException)
                    If socketFault IsNot Nothing AndAlso (socketFault.SocketErrorCode = SocketError.TimedOut OrElse socketFault.SocketErrorCode = SocketError.WouldBlock) Then
                        reason = "The server did not answer within " & ReadTimeoutMs \ 1000 & " seconds."
                    End If
                    ReturnError(clientOut, oSession, "502 Bad Gateway", "The proxy could not get " & target & " from " & url.Authority & "." & vbCrLf & reason)
                    Exit Sub
                End Try

                RaiseEvent ResponseHeadersAvailable(oSession)

                Dim answer As New StringBuilder()
                answer.Append(statusLine & vbCrLf)
                For Each header As KeyValuePair(Of String, String) In oSession.oResponse.headers.All()
                    If Not IsHopHeader(header.Key) Then answer.Append(header.Key & ": " & header.Value & vbCrLf)
                Next
                answer.Append("Connection: close" & vbCrLf & vbCrLf)
                WriteText(clientOut, answer.ToString())

                Dim code As Integer = StatusCode(statusLine)
                If method = "HEAD" OrElse code = 204 OrElse code = 304 Then
                    ' no body
                ElseIf oSession.oResponse.headers("Transfer-Encoding").ToLowerInvariant().Contains("chunked") Then
                    CopyChunked(upstreamIn, clientOut)
                ElseIf IsNumeric(oSession.oResponse.headers("Content-Length")) Then
                    CopyBytes(upstreamIn, clientOut, CLng(oSession.oResponse.headers("Content-Length")))
                Else
                    CopyBytes(upstreamIn, clientOut, -1)
                End If
            Catch ex As Exception
                ' The client or the origin went away, or the proxy was shut down: the connection
                ' is closed below.
            Finally
                If upstream IsNot Nothing Then upstream.Close()
                client.Close()
                SyncLock StateLock
                    OpenClients.Remove(client)
                End SyncLock
            End Try
        End Sub

        ''' <summary>Gives the session an error answer, lets BeforeReturningError change its body, and sends it.</summary>
        Private Shared Sub ReturnError(ByVal clientOut As Stream, ByVal oSession As Session, ByVal status As String, ByVal errorText As String)
            With oSession.oResponse.headers
                .Clear()
                .Item("Content-Type") = "text/html; charset=utf-8"
                .Item("Cache-Control") = "no-cache"
            End With
            oSession.utilSetResponseBody(errorText)
            RaiseEvent BeforeReturningError(oSession)

            Dim body As Byte() = oSession.ResponseBody
            Dim answer As New StringBuilder()
            answer.Append("HTTP/1.1 " & status & vbCrLf)
            For Each header As KeyValuePair(Of String, String) In oSession.oResponse.headers.All()
                answer.Append(header.Key & ": " & header.Value & vbCrLf)
            Next
            answer.Append("Connection: close" & vbCrLf & vbCrLf)
            WriteText(clientOut, answer.ToString())
            clientOut.Write(body, 0, body.Length)
        End Sub

        ''' <summary>CONNECT host:port: answers 200 and then copies bytes both ways until one side closes.</summary>
        Private Shared Sub Tunnel(ByVal client As TcpClient, ByVal clientIn As Stream, ByVal target As String)
            Dim colon As Integer = target.LastIndexOf(":"c)
            Dim host As String = target, port As Integer = 443
            If colon > 0 AndAlso Not target.EndsWith("]") Then
                host = target.Substring(0, colon)
                port = CInt(target.Substring(colon + 1))
            End If
            Dim upstream As TcpClient
            Try
                upstream = Connect(host.Trim("["c, "]"c), port)
            Catch ex As Exception
                WriteText(client.GetStream(), "HTTP/1.1 502 Bad Gateway" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                Exit Sub
            End Try
            Try
                client.ReceiveTimeout = 0
                upstream.ReceiveTimeout = 0
                Dim upstreamStream As NetworkStream = upstream.GetStream()
                Dim clientOut As NetworkStream = client.GetStream()
                WriteText(clientOut, "HTTP/1.1 200 Connection Established" & vbCrLf & vbCrLf)
                Dim back As New Thread(Sub()
                                           Try
                                               CopyBytes(upstreamStream, clientOut, -1)
                                           Catch ex As Exception
                                           End Try
                                           client.Close()
                                           upstream.Close()
                                       End Sub)
                back.IsBackground = True
                back.Start()
                CopyBytes(clientIn, upstreamStream, -1)
            Finally
                upstream.Close()
                client.Close()
            End Try
        End Sub

        ''' <summary>Connects to the first address of host that answers within the timeout.</summary>
        Private Shared Function Connect(ByVal host As String, ByVal port As Integer) As TcpClient
            Dim lastError As Exception = New SocketException(CInt(SocketError.HostNotFound))
            For Each address As IPAddress In Dns.GetHostAddresses(host)
                Dim upstream As New TcpClient(address.AddressFamily)
                Try
                    Dim pending As IAsyncResult = upstream.BeginConnect(address, port, Nothing, Nothing)
                    If Not pending.AsyncWaitHandle.WaitOne(ConnectTimeoutMs) Then
                        Throw New TimeoutException("Connecting to " & address.ToString() & ":" & port & " timed out.")
                    End If
                    upstream.EndConnect(pending)
                    upstream.ReceiveTimeout = ReadTimeoutMs
                    Return upstream
                Catch ex As Exception
                    upstream.Close()
                    lastError = ex
                End Try
            Next
            Throw lastError
        End Function

        Private Shared Function IsHopHeader(ByVal name As String) As Boolean
            Select Case name.ToLowerInvariant()
                Case "connection", "proxy-connection", "keep-alive", "proxy-authorization"
                    Return True
            End Select
            Return False
        End Function

        Private Shared Function StatusCode(ByVal statusLine As String) As Integer
            Dim parts As String() = statusLine.Split(" "c)
            If parts.Length > 1 AndAlso IsNumeric(parts(1)) Then Return CInt(parts(1))
            Return 0
        End Function

        ''' <summary>One line up to LF, without CR/LF; Nothing at the end of the stream.</summary>
        Private Shared Function ReadLine(ByVal input As Stream) As String
            Dim bytes As New MemoryStream()
            Do
                Dim b As Integer = input.ReadByte()
                If b = -1 Then
                    If bytes.Length = 0 Then Return Nothing
                    Exit Do
                End If
                If b = 10 Then Exit Do
                bytes.WriteByte(CByte(b))
            Loop
            Return Latin1.GetString(bytes.ToArray()).TrimEnd(ChrW(13))
        End Function

        Private Shared Sub ReadHeaders(ByVal input As Stream, ByVal headers As HTTPHeaders)
            Do
                Dim line As String = ReadLine(input)
                If line Is Nothing Then Throw New IOException("The connection closed in the middle of the headers.")
                If line = "" Then Exit Sub
                Dim colon As Integer = line.IndexOf(":"c)
                If colon > 0 Then headers.Add(line.Substring(0, colon).Trim(), line.Substring(colon + 1).Trim())
            Loop
        End Sub

        Private Shared Sub WriteText(ByVal output As Stream, ByVal text As String)
            Dim bytes As Byte() = Latin1.GetBytes(text)
            output.Write(bytes, 0, bytes.Length)
        End Sub

        ''' <summary>Copies count bytes, or everything up to the end of the stream when count is -1.</summary>
        Private Shared Sub CopyBytes(ByVal input As Stream, ByVal output As Stream, ByVal count As Long)
            Dim buffer(65535) As Byte
            Do While count <> 0
                Dim wanted As Integer = buffer.Length
                If count > 0 AndAlso count < wanted Then wanted = CInt(count)
                Dim read As Integer = input.Read(buffer, 0, wanted)
                If read <= 0 Then
                    If count > 0 Then Throw New IOException("The connection closed before the whole body came.")
                    Exit Do
                End If
                output.Write(buffer, 0, read)
                If count > 0 Then count -= read
            Loop
        End Sub

        ''' <summary>Relays a chunked body as it is, up to and including the last chunk and its trailers.</summary>
        Private Shared Sub CopyChunked(ByVal input As Stream, ByVal output As Stream)
            Do
                Dim sizeLine As String = ReadLine(input)
                If sizeLine Is Nothing Then Throw New IOException("The connection closed inside a chunked body.")
                WriteText(output, sizeLine & vbCrLf)
                Dim size As Long = Convert.ToInt64(sizeLine.Split(";"c)(0).Trim(), 16)
                If size = 0 Then
                    Do
                        Dim trailer As String = ReadLine(input)
                        WriteText(output, trailer & vbCrLf)
                        If String.IsNullOrEmpty(trailer) Then Exit Sub
                    Loop
                End If
                CopyBytes(input, output, size + 2) ' the data and its CRLF
            Loop
        End Sub
    End Class

    ''' <summary>One proxied request and its answer.</summary>
    Public Class Session
        Public ReadOnly oRequest As New HTTPMessage()
        Public ReadOnly oResponse As New HTTPMessage()
        Private ReadOnly _fullUrl As String
        Friend ResponseBody As Byte() = New Byte() {}

        Friend Sub New(ByVal fullUrl As String)
            _fullUrl = fullUrl
        End Sub

        Public ReadOnly Property fullUrl As String
            Get
                Return _fullUrl
            End Get
        End Property

        ''' <summary>The body the proxy holds for the client (an error page); decoded by the charset of Content-Type.</summary>
        Public Function GetResponseBodyAsString() As String
            Return BodyEncoding().GetString(ResponseBody)
        End Function

        Public Sub utilSetResponseBody(ByVal body As String)
            ResponseBody = BodyEncoding().GetBytes(body)
            oResponse.headers.Remove("Transfer-Encoding")
            oResponse.headers("Content-Length") = ResponseBody.Length.ToString()
        End Sub

        Private Function BodyEncoding() As Encoding
            Dim contentType As String = oResponse.headers("Content-Type")
            Dim at As Integer = contentType.IndexOf("charset=", StringComparison.OrdinalIgnoreCase)
            If at >= 0 Then
                Try
                    Return Encoding.GetEncoding(contentType.Substring(at + 8).Split(";"c)(0).Trim(" "c, """"c))
                Catch ex As ArgumentException
                End Try
            End If
            Return Encoding.UTF8
        End Function
    End Class

    ''' <summary>The request or the response side of a Session.</summary>
    Public Class HTTPMessage
        Public ReadOnly headers As New HTTPHeaders()
    End Class

    ''' <summary>HTTP headers in their order; names compare without case, and a name may repeat.</summary>
    Public Class HTTPHeaders
        Private ReadOnly Items As New List(Of KeyValuePair(Of String, String))

        ''' <summary>The first value of the header, or "" when it is absent. Setting replaces every header of that name.</summary>
        Default Public Property Item(ByVal name As String) As String
            Get
                For Each header As KeyValuePair(Of String, String) In Items
                    If String.Equals(header.Key, name, StringComparison.OrdinalIgnoreCase) Then Return header.Value
                Next
                Return ""
            End Get
            Friend Set(ByVal value As String)
                Remove(name)
                Items.Add(New KeyValuePair(Of String, String)(name, value))
            End Set
        End Property

        Friend Sub Add(ByVal name As String, ByVal value As String)
            Items.Add(New KeyValuePair(Of String, String)(name, value))
        End Sub

        Friend Sub Remove(ByVal name As String)
            Items.RemoveAll(Function(header) String.Equals(header.Key, name, StringComparison.OrdinalIgnoreCase))
        End Sub

        Friend Sub Clear()
            Items.Clear()
        End Sub

        Friend Function All() As List(Of KeyValuePair(Of String, String))
            Return New List(Of KeyValuePair(Of String, String))(Items)
        End Function
    End Class

End Namespace
