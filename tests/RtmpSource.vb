''' <summary>
''' An RTMP source on this machine: Debian's nginx with libnginx-mod-rtmp, serving a short FLV made
''' by ffmpeg as rtmp://127.0.0.1:PORT/vod/clip.flv.
''' </summary>
Public Class RtmpSource
    Implements IDisposable

    Public ReadOnly Property Folder As String = Path.Combine(UserFolder.Home, "rtmp")
    Public ReadOnly Property Port As Integer
    Private ReadOnly server As Process

    Public ReadOnly Property ClipUrl As String
        Get
            Return "rtmp://127.0.0.1:" & Port & "/vod/clip.flv"
        End Get
    End Property

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "videos"))
        UI.Ffmpeg("-f lavfi -i testsrc=duration=6:size=320x240:rate=25 -f lavfi -i sine=duration=6 -shortest -c:v flv1 -c:a mp3 -ar 44100 """ & Path.Combine(Folder, "videos", "clip.flv") & """")
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        File.WriteAllText(Path.Combine(Folder, "nginx.conf"), String.Join(vbLf,
            "load_module /usr/lib/nginx/modules/ngx_rtmp_module.so;", "daemon off;", "master_process off;",
            "pid " & Path.Combine(Folder, "nginx.pid") & ";", "error_log " & Path.Combine(Folder, "error.log") & ";",
            "events { }", "rtmp { server { listen 127.0.0.1:" & Port & ";",
            "application vod { play " & Path.Combine(Folder, "videos") & "; } } }"))
        server = Process.Start(New ProcessStartInfo("nginx", "-c """ & Path.Combine(Folder, "nginx.conf") & """ -p """ & Folder & """") With {.UseShellExecute = False})
        Dim watch = Stopwatch.StartNew()
        Do Until watch.ElapsedMilliseconds > 5000 OrElse CanConnect()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Private Function CanConnect() As Boolean
        Try
            Using c As New Net.Sockets.TcpClient("127.0.0.1", Port)
                Return True
            End Using
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not server.HasExited Then server.Kill()
    End Sub
End Class

<CollectionDefinition("rtmp")>
Public Class RtmpCollection
    Implements ICollectionFixture(Of RtmpSource)
End Class
