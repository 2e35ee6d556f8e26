Imports System.Net
Imports System.Windows.Forms
Imports EpisodeDownloader
Imports Fiddler

''' <summary>
''' The recorder: the Record link starts the proxy on port 8888, and the media a browser fetches
''' through it land on the Download tab. A WebClient stands in for the browser (Mono can't render
''' frmWebbrowser); the site stand-in serves the files, made here under sites/127.0.0.1/recorder.
''' </summary>
<Collection("sites")>
Public Class RecordTests
    Implements IDisposable

    Private ReadOnly main As frmMain = MainWindow.Started()
    Private ReadOnly site As SiteStandIn
    Private ReadOnly folder As String = Path.Combine(SiteStandIn.SitesFolder, "127.0.0.1", "recorder")
    Private ReadOnly downloadPath As String = Config.DownloadPath

    Public Sub New(ByVal site As SiteStandIn)
        Me.site = site
        Directory.CreateDirectory(folder)
        Config.DownloadPath = Path.Combine(UserFolder.Home, "recorded")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If main.isRecording Then ClickRecord()
        For Each item As ctl_download_item In main.PanelDownload1.Panel_Download.Controls.OfType(Of ctl_download_item).Where(Function(c) c.URL.Contains("/recorder/")).ToList()
            main.PanelDownload1.Panel_Download.Controls.Remove(item)
        Next
        Directory.Delete(folder, True)
        Config.DownloadPath = downloadPath
        Config.RecordSizeKB = 1024
        Config.RecordExcludeEnable = False
        Config.RecordExcludeFileType = "swf"
        Config.RecordShowMediaFoundNotice = True
    End Sub

    Private Sub ClickRecord()
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.llRecord, {New LinkLabelLinkClickedEventArgs(Nothing)})
    End Sub

    Private Function Url(ByVal name As String) As String
        Return "http://127.0.0.1:" & site.Port & "/recorder/" & name
    End Function

    ''' <summary>
    ''' Gets address through the proxy on another thread, as the browser does, while this thread
    ''' handles the window messages (the proxy's handler hands its work to it). Gives the body.
    ''' </summary>
    Private Function Browse(ByVal address As String) As Byte()
        Dim fetch = Threading.Tasks.Task.Run(Function()
                                                 Using client As New WebClient With {.Proxy = New RecorderProxy}
                                                     Try
                                                         Return client.DownloadData(address)
                                                     Catch ex As WebException When ex.Response IsNot Nothing
                                                         Using page As New MemoryStream
                                                             ex.Response.GetResponseStream().CopyTo(page)
                                                             Return page.ToArray()
                                                         End Using
                                                     End Try
                                                 End Using
                                             End Function)
        UI.Pump(30000, Function() fetch.IsCompleted)
        Return fetch.Result
    End Function

    ''' <summary>The browser's proxy setting (WebProxy would let addresses of this machine bypass it).</summary>
    Private Class RecorderProxy
        Implements IWebProxy
        Public Property Credentials As ICredentials Implements IWebProxy.Credentials
        Public Function GetProxy(ByVal destination As Uri) As Uri Implements IWebProxy.GetProxy
            Return New Uri("http://127.0.0.1:8888")
        End Function
        Public Function IsBypassed(ByVal host As Uri) As Boolean Implements IWebProxy.IsBypassed
            Return False
        End Function
    End Class

    Private Function Row(ByVal address As String) As ctl_download_item
        Return main.PanelDownload1.Panel_Download.Controls.OfType(Of ctl_download_item).FirstOrDefault(Function(c) c.URL = address)
    End Function

    <Fact>
    Public Sub RecordLink_CapturesAVideoFetchedThroughTheProxyAndItDownloads()
        Dim video As String = Path.Combine(folder, "big.mp4")
        UI.Ffmpeg("-f lavfi -i testsrc2=duration=4:size=640x480:rate=25 -f lavfi -i sine=duration=4 -shortest -c:v mpeg4 -q:v 1 """ & video & """")
        ClickRecord()
        Assert.True(FiddlerApplication.IsStarted())
        Assert.Equal(New FileInfo(video).Length, Browse(Url("big.mp4")).Length)
        Dim item As ctl_download_item = Row(Url("big.mp4"))
        Assert.Equal(DownloadType.Record, item.DownloadFrom)
        Assert.True(main.PanelDownload1.Visible)
        Assert.Contains(Application.OpenForms.OfType(Of frmFoundMediaNotice), Function(f) f.Visible)
        Assert.True(UI.Pump(30000, Function() item.Status = DownloadStatus.Complete))
        Assert.Equal(File.ReadAllBytes(video), File.ReadAllBytes(item.FullName))
        ' Fetched again, the address is already listed.
        Dim rows As Integer = main.PanelDownload1.Panel_Download.Controls.Count
        Browse(Url("big.mp4"))
        Assert.Equal(rows, main.PanelDownload1.Panel_Download.Controls.Count)
        ClickRecord()
        Assert.False(FiddlerApplication.IsStarted())
        Assert.ThrowsAny(Of Exception)(Function() Browse(Url("big.mp4")))
    End Sub

    <Fact>
    Public Sub DownloadOfAnAddressNoParserKnows_OpensTheRecorder()
        main.PanelDownload1.txtURL.Content = Url("page.html")
        Answer(Of frmMsgbox)(Sub(f) Click(f.btnYes))
        Click(main.PanelDownload1.Controls.Find("btnDownload", True)(0))
        Assert.True(FiddlerApplication.IsStarted())
        Assert.Contains(Application.OpenForms.OfType(Of frmWebbrowser), Function(f) f.Visible)
    End Sub

    <Fact>
    Public Sub FailedRequest_GetsThePageOfTheErrorTemplate()
        ClickRecord()
        Dim page As String = Text.Encoding.UTF8.GetString(Browse("http://127.0.0.1:1/clip.mp4"))
        Assert.Contains("<title>This webpage is not available</title>", page)
        Assert.Contains("Oops! could not connect to 127.0.0.1", page)
        Assert.Contains(App.Name, page)
    End Sub

    ''' <summary>Recorded only when the type is media and not excluded, and the size reaches RecordSizeKB.</summary>
    <Theory>
    <InlineData("clip.mp4", 20, True)>
    <InlineData("short.mp4", 5, False)>
    <InlineData("clip.flv", 20, False)>
    <InlineData("page.html", 20, False)>
    Public Sub Response_IsRecordedByTypeSizeAndExclusion(ByVal name As String, ByVal kb As Integer, ByVal recorded As Boolean)
        File.WriteAllBytes(Path.Combine(folder, name), New Byte(kb * 1024 - 1) {})
        Config.RecordSizeKB = 10
        Config.RecordExcludeEnable = True
        Config.RecordExcludeFileType = "swf, FLV"
        Config.RecordShowMediaFoundNotice = False
        ClickRecord()
        Browse(Url(name))
        Assert.Equal(recorded, Row(Url(name)) IsNot Nothing)
    End Sub
End Class
