Imports System.Net

''' <summary>
''' Starts stubs/SiteServer on a free port, serving the pages under tests/sites (or a folder of a
''' test's own), and points this process's web requests at it, as http_proxy does for the program.
''' </summary>
Public Class SiteStandIn
    Implements IDisposable

    Public Shared ReadOnly Property SitesFolder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "sites"))
    Public ReadOnly Property Port As Integer
    Private ReadOnly server As Process

    Public Sub New()
        Me.New(SitesFolder)
    End Sub

    Friend Sub New(ByVal folder As String)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SiteServer.exe")
        server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & folder & """ 0") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Dim line As String = server.StandardOutput.ReadLine()
        Port = CInt(line.Substring(line.LastIndexOf(" "c) + 1))
        ' Keep reading, so the server never blocks on a full output pipe.
        Dim drain As New Threading.Thread(Sub()
                                              Do While server.StandardOutput.ReadLine() IsNot Nothing
                                              Loop
                                          End Sub)
        drain.IsBackground = True
        drain.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", Port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not server.HasExited Then server.Kill()
    End Sub
End Class

<CollectionDefinition("sites")>
Public Class SitesCollection
    Implements ICollectionFixture(Of SiteStandIn)
End Class
