Imports System.Net
Imports System.Windows.Forms
Imports EpisodeDownloader

''' <summary>
''' The sites of the Download tab: stubs/SiteServer serving a folder of its own, with break.com video
''' pages written once its port is known. The program fetches the pages through the proxy but the
''' media itself straight (Downloader sets Proxy = Nothing), so their links point at 127.0.0.1:PORT,
''' whose files ffmpeg makes here.
''' </summary>
Public Class DownloadSite
    Implements IDisposable

    Public ReadOnly Property Folder As String = Path.Combine(UserFolder.Home, "download-sites")
    ''' <summary>A long file (zeros after a real clip), so that a download can be stopped midway.</summary>
    Public Const BigSize As Long = 200 * 1024 * 1024
    Private ReadOnly proxy As IWebProxy = WebRequest.DefaultWebProxy
    Private ReadOnly site As SiteStandIn

    Public ReadOnly Property Port As Integer
        Get
            Return site.Port
        End Get
    End Property

    Public Sub New()
        Dim videos As String = Path.Combine(Folder, "127.0.0.1", "videos")
        Directory.CreateDirectory(videos)
        Directory.CreateDirectory(Path.Combine(Folder, "www.break.com", "index"))
        site = New SiteStandIn(Folder)

        For Each clip As String In {"one", "two", "big"}
            UI.Ffmpeg("-f lavfi -i testsrc=duration=2:size=160x120:rate=10 -f lavfi -i sine=duration=2 -shortest -c:v flv1 -c:a mp3 -ar 44100 """ & Path.Combine(videos, clip & ".flv") & """")
            UI.Ffmpeg("-f lavfi -i testsrc=size=96x72 -frames:v 1 """ & Path.Combine(videos, clip & ".jpg") & """")
            Page(clip, "Clip " & clip, clip)
        Next
        Using big As New FileStream(Path.Combine(videos, "big.flv"), FileMode.Open)
            big.SetLength(BigSize)
        End Using
        Page("broken", "Broken clip", "missing")
    End Sub

    Public Function PageUrl(ByVal name As String) As String
        Return "http://www.break.com/index/" & name & ".html"
    End Function

    Public Function Media(ByVal name As String) As String
        Return Path.Combine(Folder, "127.0.0.1", "videos", name)
    End Function

    Private Sub Page(ByVal name As String, ByVal title As String, ByVal clip As String)
        Dim host As String = "http://127.0.0.1:" & Port & "/videos/"
        File.WriteAllText(Path.Combine(Folder, "www.break.com", "index", name & ".html"), String.Join(vbLf,
            "<html><head><title>" & title & "</title>", "<link rel=""image_src"" href=""" & host & clip & ".jpg"">",
            "<script>var sGlobalFileName='" & host & clip & "'; var sGlobalToken='t';</script></head></html>"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        site.Dispose()
        WebRequest.DefaultWebProxy = proxy
        Directory.Delete(Folder, True)
    End Sub
End Class

<CollectionDefinition("downloads")>
Public Class DownloadCollection
    Implements ICollectionFixture(Of DownloadSite), ICollectionFixture(Of RtmpSource)
End Class

''' <summary>
''' The Download tab of the started main window, each job run as the user runs it: an address pasted
''' and Download clicked, a row pressed, the tab's buttons clicked, the dialogs answered.
''' </summary>
<Collection("downloads")>
Public Class DownloadTests
    Implements IDisposable

    Private ReadOnly site As DownloadSite, rtmp As RtmpSource
    Private ReadOnly main As frmMain = MainWindow.Started()
    Private ReadOnly panel As PanelDownload = main.PanelDownload1
    Private ReadOnly folder As String = Path.Combine(UserFolder.Home, "downloads")
    Private ReadOnly savedPath As String = Config.DownloadPath

    Public Sub New(ByVal site As DownloadSite, ByVal rtmp As RtmpSource)
        Me.site = site
        Me.rtmp = rtmp
        panel.Panel_Download.Controls.Clear()
        ' As the program leaves an emptied list: check-all cleared (a pressed single row ticks it).
        panel.cbCheckAll.Check(False) = False
        Config.DownloadPath = folder
        main.ChangeTab(CurrentTab.Download)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each row As ctl_download_item In Rows
            row.StopDownload()
        Next
        UI.Pump(300)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Config.DownloadPath = savedPath
    End Sub

    Private ReadOnly Property Rows As ctl_download_item()
        Get
            Return panel.Panel_Download.Controls.Cast(Of ctl_download_item).ToArray
        End Get
    End Property

    ''' <summary>Pastes the address into the box and clicks Download; gives the last row.</summary>
    Private Function Paste(ByVal url As String) As ctl_download_item
        panel.txtURL.Content = url
        Click("btnDownload")
        Return Rows.LastOrDefault
    End Function

    Private Sub Click(ByVal button As String)
        MainWindow.Click(panel.Controls.Find(button, True)(0))
    End Sub

    ''' <summary>A plain left click on the row, which selects it alone.</summary>
    Private Shared Sub Press(ByVal row As ctl_download_item)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(row, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Private Shared Function Reaches(ByVal status As DownloadStatus, ByVal ParamArray rows As ctl_download_item()) As Boolean
        Return UI.Pump(60000, Function() rows.All(Function(r) r.Status = status))
    End Function

    ''' <summary>Waits for the rows to end Complete, their files renamed from .temp.</summary>
    Private Shared Function Finished(ByVal ParamArray rows As ctl_download_item()) As Boolean
        Return UI.Pump(60000, Function() rows.All(Function(r) r.Status = DownloadStatus.Complete AndAlso File.Exists(r.FullName)))
    End Function

    <Fact>
    Public Sub PastedPages_DownloadIntoTheFolderUnderTheirTitles()
        Dim one As ctl_download_item = Paste(site.PageUrl("one")), two As ctl_download_item = Paste(site.PageUrl("two"))
        Assert.Equal(2, main.NavDownload.Count)
        Assert.True(Finished(one, two))
        For Each row In {one, two}
            Dim clip As String = row.URL.Substring(row.URL.LastIndexOf("/"c) + 1).Replace(".html", "")
            Assert.Equal("Clip " & clip, row.Title)
            Assert.Equal(Path.Combine(folder, "Clip " & clip & ".flv"), row.FullName)
            Assert.Equal(File.ReadAllBytes(site.Media(clip & ".flv")), File.ReadAllBytes(row.FullName))
            ' The page's picture, the size and a full bar.
            Assert.Equal(96, row.Image.Width)
            Dim size As String = Tools.FormatSizeFromByte(row.TotalBytes, 1)
            Assert.StartsWith(size & " / " & size, row.lblDownloadInfo.Text)
            Assert.Equal(row.MyProgressBar1.Max, row.MyProgressBar1.Value)
        Next
    End Sub

    <Fact>
    Public Sub BrokenOrUnsupportedAddresses_EndInErrorOrAreNotAdded()
        Dim broken As ctl_download_item = Paste(site.PageUrl("broken"))
        Assert.True(Reaches(DownloadStatus.Error, broken))
        ' The status picture opens the download log with the reason.
        Dim shown As String = ""
        MainWindow.Answer(Of frmShowDownloadLog)(Sub(f)
                                                     shown = f.rtbLogs.Text
                                                     MainWindow.Click(f.btnOk)
                                                 End Sub)
        MainWindow.Click(broken.PicStatus)
        Assert.Contains("(404) Not Found", shown)
        ' The library's own error text for a page it cannot read.
        Dim gone As ctl_download_item = Paste("http://www.break.com/index/gone.html")
        Assert.True(Reaches(DownloadStatus.Error, gone))
        Assert.Contains("Error:", gone.DownloadLog.ToString)
        ' An address of no supported site is offered to the recorder; No leaves the list as it
        ' was. An empty box does nothing.
        Dim asked As Boolean = False
        MainWindow.Answer(Of frmMsgbox)(Sub(f)
                                            asked = True
                                            MainWindow.Click(f.btnNo)
                                        End Sub)
        Paste("http://example.org/clip.html")
        Paste("  ")
        Assert.True(asked)
        Assert.Equal(2, Rows.Length)
    End Sub

    <Fact>
    Public Sub StopResumeAndRemove_AskFirstAndGoOnFromTheStoppedByte()
        Config.DownloadStopConfirm = True
        Config.DownloadDeleteConfirm = True
        Dim big As ctl_download_item = Paste(site.PageUrl("big"))
        Assert.True(UI.Pump(30000, Function() big.DownloadBytes > 0))
        Press(big)
        MainWindow.Answer(Of frmMsgbox)(Sub(f) MainWindow.Click(f.btnYes))
        Click("btnPause")
        Assert.True(Reaches(DownloadStatus.Paused, big))
        UI.Pump(300)
        Dim stoppedAt As Long = New FileInfo(big.TempName).Length
        Assert.InRange(stoppedAt, 1, DownloadSite.BigSize - 1)
        Click("btnStart")
        Assert.True(Finished(big))
        Assert.Equal(DownloadSite.BigSize, New FileInfo(big.FullName).Length)
        Assert.Contains("Content-Range: bytes " & stoppedAt & "-", big.DownloadLog.ToString)
        MainWindow.Answer(Of frmMsgbox)(Sub(f) MainWindow.Click(f.btnYes))
        Click("btnRemove")
        Assert.Empty(Rows)
        Assert.True(Config.DownloadStopConfirm And Config.DownloadDeleteConfirm)
    End Sub

    <Fact>
    Public Sub StartAllStopAll_KeepTheLimitAndLeaveFinishedRows()
        Config.DownloadMaxCount = 1
        Config.DownloadStopConfirm = False
        Try
            Dim one As ctl_download_item = Paste(site.PageUrl("one"))
            Assert.True(Finished(one))
            Dim big As ctl_download_item = Paste(site.PageUrl("big")), two As ctl_download_item = Paste(site.PageUrl("two"))
            Assert.Equal(DownloadStatus.Waitting, two.Status)
            Assert.True(UI.Pump(30000, Function() big.DownloadBytes > 0))
            MainWindow.Click(panel.cbCheckAll)
            Click("btnPause")
            Assert.True(Reaches(DownloadStatus.Paused, big, two))
            Assert.Equal(DownloadStatus.Complete, one.Status)
            Click("btnStart")
            ' One slot: the second waits and follows by itself; the finished row is not fetched again.
            Assert.Equal(DownloadStatus.Waitting, two.Status)
            Assert.True(Finished(big, two))
            Assert.False(File.Exists(one.TempName))
            ' Without auto start a new row waits, paused, for the Start button.
            Config.DownloadAutoStart = False
            Dim later As ctl_download_item = Paste(site.PageUrl("one"))
            UI.Pump(500)
            Assert.Equal(DownloadStatus.Paused, later.Status)
            Assert.Equal("", later.DownloadLog.ToString)
        Finally
            Config.DownloadMaxCount = 4
            Config.DownloadStopConfirm = True
            Config.DownloadAutoStart = True
        End Try
    End Sub

    <Fact>
    Public Sub List_IsSavedAtExitAndLoadedAtStart()
        Dim one As ctl_download_item = Paste(site.PageUrl("one"))
        Assert.True(Finished(one))
        Dim big As ctl_download_item = Paste(site.PageUrl("big"))
        Assert.True(UI.Pump(30000, Function() big.DownloadBytes > 0))
        ' A row that never started is saved before its size is known.
        Config.DownloadAutoStart = False
        Paste(site.PageUrl("two"))
        Config.DownloadAutoStart = True
        ' As frmMain's exit does; the running row is stopped on the way.
        panel.SaveDownloadTask()
        UI.Pump(500)
        Using started As New PanelDownload
            started.Init()
            Dim restored As ctl_download_item() = started.Panel_Download.Controls.Cast(Of ctl_download_item).ToArray
            Assert.Equal({"Clip one", "Clip big"}, restored.Take(2).Select(Function(r) r.Title))
            Assert.Equal({DownloadStatus.Complete, DownloadStatus.Paused, DownloadStatus.Paused}, restored.Select(Function(r) r.Status).ToArray)
            ' Started, it takes the size the download reports.
            restored(2).TotalBytes = 4096
            Assert.Equal(one.FullName, restored(0).FullName)
            Assert.Equal(96, restored(0).Image.Width)
            Assert.Equal(New FileInfo(big.TempName).Length, restored(1).DownloadBytes)
            Assert.Equal(CDbl(DownloadSite.BigSize), restored(1).TotalBytes)
        End Using
    End Sub

    <Fact>
    Public Sub FinishedRow_OpensItsFolderPlaysAndGoesToConvert()
        Dim one As ctl_download_item = Paste(site.PageUrl("one"))
        Assert.True(Finished(one))
        Press(one)
        MainWindow.OpenedPages()
        Click("btnOpen")
        Assert.Contains(folder, MainWindow.OpenedPages(folder))
        Click("btnPlay")
        Dim player As frmFullPlayer = Application.OpenForms.OfType(Of frmFullPlayer).Single
        Assert.Equal(one.FullName, player.FullName)
        Assert.Equal(PlayerStatus.Playing, player.Status)
        player.Close()
        UI.Pump(3000, Function() Not Application.OpenForms.OfType(Of frmFullPlayer).Any)
        Click("btnConvert")
        Assert.True(main.PanelConvert1.Visible)
        Assert.True(UI.Pump(10000, Function() main.PanelConvert1.Controls.Find("PanelConvertItems", True)(0).Controls.OfType(Of ctl_convert_item).Any(Function(c) c.InputFullName = one.FullName)))
    End Sub

    <Fact>
    Public Sub RtmpRows_DownloadThroughRtmpdump()
        panel.AddToDownload(DownloadType.RTMP, "-r " & rtmp.ClipUrl & " -o", "Rtmp clip")
        panel.AddToDownload(DownloadType.RTMP, "-r rtmp://127.0.0.1:" & rtmp.Port & "/vod/missing.flv -o", "Missing clip")
        Dim clip As ctl_download_item = Rows(0), missing As ctl_download_item = Rows(1)
        ' The clip ends in rtmpdump's "Download may be incomplete (downloaded about 99.7%)", which
        ' counts as complete; the stream the server lacks ends in Error.
        Assert.True(Finished(clip))
        Assert.True(Reaches(DownloadStatus.Error, missing))
        Assert.Equal(Path.Combine(folder, "Rtmp clip.flv"), clip.FullName)
        Assert.InRange(New FileInfo(clip.FullName).Length, New FileInfo(Path.Combine(rtmp.Folder, "videos", "clip.flv")).Length * 9 \ 10, Long.MaxValue)
        Assert.Contains("duration", clip.RTMPmetadataInfo.ToString)
        Assert.Contains("streamnotfound", missing.DownloadLog.ToString)
    End Sub

    <Fact>
    Public Sub Routing_EpisodeAndRecordRowsDownloadFromTheirAddress()
        ' An episode row is a video page; a recorded row is the media link itself, named after its
        ' row and the type the server gives.
        panel.AddToDownload(DownloadType.Episode, site.PageUrl("two"), "Episode row")
        panel.AddToDownload(DownloadType.Record, "http://127.0.0.1:" & site.Port & "/videos/one.flv", "Recorded row")
        Assert.True(Finished(Rows))
        Assert.Equal({"Clip two.flv", "Recorded row.flv"}, Rows.Select(Function(r) Path.GetFileName(r.FullName)))
        Assert.Equal(File.ReadAllBytes(site.Media("one.flv")), File.ReadAllBytes(Rows(1).FullName))
    End Sub
End Class

<Collection("sites")>
Public Class DownloadBadgeTests
    Public Sub New(ByVal sites As SiteStandIn)
    End Sub

    <Fact>
    Public Sub YouTubeRows_ShowTheHdBadge_UnderEitherAddress()
        Dim main As frmMain = MainWindow.Started()
        main.ChangeTab(CurrentTab.Download)
        Dim panel As PanelDownload = main.PanelDownload1
        panel.Panel_Download.Controls.Clear()
        panel.AddToDownload(DownloadType.URL, "http://www.youtube.com/watch?v=Ab3dEf9hIjK")
        panel.AddToDownload(DownloadType.URL, "http://youtu.be/Ab3dEf9hIjK")
        Dim rows As ctl_download_item() = panel.Panel_Download.Controls.Cast(Of ctl_download_item).ToArray
        ' The stand-in's media host is not reachable, so both end in Error after the lookup.
        Assert.True(UI.Pump(30000, Function() rows.All(Function(r) r.Status = DownloadStatus.Error)))
        Assert.All(rows, Sub(r) Assert.True(r.picHD.Visible))
        panel.Panel_Download.Controls.Clear()
    End Sub
End Class
