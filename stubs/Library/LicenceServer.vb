' LicenceServer: stand-in for the vendor's licence server, which GarvoVia.ZenvitorReg.VerifyFromServer
' asks (POST http://support.vendor.example/client/verify-license.php) whether an address holds a
' licence. It always refuses: every request, whatever its host, path or body, is answered "invalid".
' Start listens on a free port of this machine and returns it; the request reaches it when that port
' is its proxy (http_proxy, or WebRequest.DefaultWebProxy).
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class LicenceServer

    Public Shared Function Start() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Dim worker As New Thread(Sub()
                                     Do
                                         Dim context As HttpListenerContext = listener.GetContext()
                                         Dim answer As Byte() = Encoding.ASCII.GetBytes("invalid")
                                         context.Response.ContentType = "text/plain"
                                         context.Response.ContentLength64 = answer.Length
                                         context.Response.OutputStream.Write(answer, 0, answer.Length)
                                         context.Response.Close()
                                     Loop
                                 End Sub)
        worker.IsBackground = True
        worker.Start()
        Return port
    End Function

End Class
