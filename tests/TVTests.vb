Imports System.Windows.Forms
Imports EpisodeDownloader

''' <summary>
''' The Live TV tab with a channel list of its own, whose channels are a 12-second FLV on the local
''' RTMP source.
''' </summary>
<Collection("rtmp")>
Public Class TVTests
    Implements IDisposable
    Private ReadOnly main As frmMain = MainWindow.Started()
    Private ReadOnly shipped As String = Config.fileTVList, downloads As String = Config.DownloadPath, language As String = Config.TVLanguage

    Public Sub New(ByVal rtmp As RtmpSource)
        Dim flv As String = Path.Combine(rtmp.Folder, "videos", "tv.flv")
        If Not File.Exists(flv) Then
            UI.Ffmpeg("-f lavfi -i testsrc=duration=12:size=320x240:rate=25 -f lavfi -i sine=duration=12 -shortest -c:v flv1 -c:a mp3 -ar 44100 """ & flv & """")
        End If
        Dim list = <streams>
                       <%= From c In {"News One|English", "Comedy Channel|English", "Late Night|18+", "Music Hits|Music"} Let p = c.Split("|"c) Select
                           <stream><language><%= p(1) %></language><title><%= p(0) %></title><swfUrl>http://127.0.0.1/player.swf</swfUrl>
                               <link><%= "rtmp://127.0.0.1:" & rtmp.Port & "/vod" %></link><pageUrl>http://live.tv.example/</pageUrl>
                               <playpath>tv.flv</playpath><advanced></advanced><info resolution="320x240" bitrate="300"/></stream> %>
                   </streams>
        Config.fileTVList = Path.Combine(UserFolder.Home, "TVList.xml")
        list.Save(Config.fileTVList)
        Config.DownloadPath = Directory.CreateDirectory(Path.Combine(UserFolder.Home, "Videos")).FullName
        TV.Languages = Nothing
        main.PanelTV1.Init()
        main.ChangeTab(CurrentTab.TV)
    End Sub

    ''' <summary>The other tests find the shipped list again.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Config.fileTVList = shipped
        Config.DownloadPath = downloads
        Config.TVLanguage = language
        TV.Languages = Nothing
        main.PanelTV1.Init()
    End Sub

    Private Function Channel(ByVal language As String, ByVal title As String) As ctl_tv_item
        Dim combo As ctl_combox = main.PanelTV1.cbLanguage
        combo.SelectedIndex = combo.Items.Cast(Of String)().ToList().FindIndex(Function(s) s.StartsWith(language & " ("))
        Return main.PanelTV1.Panel_LiveTV.Controls.OfType(Of ctl_tv_item)().Single(Function(c) c.Visible AndAlso c.TVInfo.title = title)
    End Function

    Private Shared Function Player() As frmFullPlayer
        Return Application.OpenForms.OfType(Of frmFullPlayer)().SingleOrDefault()
    End Function

    <Fact>
    Public Sub ChannelList_ByLanguage()
        Assert.Equal({"18+ ( 1 )", "English ( 2 )", "Music ( 1 )"}, main.PanelTV1.cbLanguage.Items.Cast(Of String)())
        Assert.Equal(4, main.NavLiveTV.Count)
        Channel("Music", "Music Hits")
        Assert.Equal({"Music Hits"}, main.PanelTV1.Panel_LiveTV.Controls.OfType(Of ctl_tv_item)().Where(Function(c) c.Visible).Select(Function(c) c.TVInfo.title))
        Assert.Equal("Music", Config.TVLanguage)
        ' A saved language the list no longer has selects nothing and shows no channel.
        Config.TVLanguage = "Gone"
        main.PanelTV1.cbLanguage.Text = ""
        main.PanelTV1.Init()
        Assert.Equal(4, main.NavLiveTV.Count)
        Assert.DoesNotContain(main.PanelTV1.Panel_LiveTV.Controls.OfType(Of ctl_tv_item)(), Function(c) c.Visible)
    End Sub

    <Fact>
    Public Sub Preview_DumpsTheChannelIntoAFileThatThePlayerPlays()
        Click(Channel("English", "News One").btnPlay)
        Dim p As frmFullPlayer = Player()
        Assert.True(UI.Pump(30000, Function() p.Status = PlayerStatus.Playing))
        Assert.Equal(Path.Combine(Config.DownloadPath, Path.GetFileName(p.FullName)), p.FullName)
        Assert.StartsWith("News One-", Path.GetFileName(p.FullName))
        p.Close()
        Assert.True(UI.Pump(5000, Function() p.IsDisposed))
    End Sub

    <Fact>
    Public Sub Record_AddsTheChannelAsADownloadThatWritesItsFile()
        Answer(Of frmAdd2DownloadSuccess)(Sub(f) Click(f.btnIKnown))
        Click(Channel("English", "Comedy Channel").btnDownload)
        Assert.Contains(main.PanelDownload1.Panel_Download.Controls.OfType(Of ctl_download_item)(), Function(d) d.Title.StartsWith("Comedy Channel-"))
        Assert.True(UI.Pump(30000, Function() Directory.GetFiles(Config.DownloadPath, "Comedy Channel-*").Any(Function(f) New FileInfo(f).Length > 100000)))
    End Sub

    <Fact>
    Public Sub AdultChannel_PlaysOnlyAfterTheAgeIsConfirmed()
        Dim late As ctl_tv_item = Channel("18+", "Late Night")
        Answer(Of frmAdultSection)(Sub(f) Click(f.btnLeave))
        Click(late.btnPlay)
        Assert.Null(Player())
        Answer(Of frmAdultSection)(Sub(f) Click(f.btnOk))
        Click(late.btnPlay)
        Dim p As frmFullPlayer = Player()
        Assert.Equal(App.Name & " - Late Night", p.Text)
        p.Close()
        Assert.True(UI.Pump(5000, Function() p.IsDisposed))
    End Sub
End Class
