Imports GarvoVia

<Collection("sites")>
Public Class LibraryTests
    Private ReadOnly av As New GarvoVia.GarvoVia

    Public Sub New(sites As SiteStandIn)
    End Sub

    <Fact>
    Public Sub GetInfo_ResolvesAVideoPageToItsLinkAndTitle()
        Dim info As VideoInfo = av.GetInfo("http://www.youtube.com/watch?v=Ab3dEf9hIjK")
        Assert.Equal("", info.errInfo)
        Assert.Equal("My Test Video", info.Title)
        Assert.StartsWith("http://r4---sn-test.googlevideo.com/videoplayback?id=Ab3dEf9hIjK&itag=22", info.urlVideo)
        Assert.Equal("http://www.youtube.com/watch?v=Ab3dEf9hIjK", info.urlSource)
        ' A ciphered signature with no dot in it keeps its stream.
        Dim noDot As VideoInfo = av.GetInfo("http://www.youtube.com/watch?v=NoDotSig001")
        Assert.StartsWith("http://r4---sn-test.googlevideo.com/videoplayback?id=NoDotSig001&itag=22", noDot.urlVideo)
    End Sub

    <Fact>
    Public Sub GetInfo_DispatchRules()
        ' An address of no supported site, and a media file on a supported one, pass straight through.
        Assert.Equal(0, GarvoVia.GarvoVia.CheckVideoType("http://notbreak.com/clip"))
        Assert.Equal("http://example.org/page", av.GetInfo("http://example.org/page").urlVideo)
        Dim direct As VideoInfo = av.GetInfo("http://www.youtube.com/media/clip.mp4")
        Assert.Equal("http://www.youtube.com/media/clip.mp4", direct.urlVideo)
        Assert.Equal("", direct.errInfo)
        ' youtu.be/ID is read as the watch page of ID.
        Assert.Equal("My Test Video", av.GetInfo("youtu.be/Ab3dEf9hIjK").Title)
        ' A page the site does not have ends in an error text, never in Nothing.
        Dim missing As VideoInfo = av.GetInfo("http://www.youtube.com/watch?v=NoSuchVid01")
        Assert.Equal("", missing.urlVideo)
        Assert.NotEqual("", missing.errInfo)
    End Sub

    <Fact>
    Public Sub Parsers_ReadThePageOrBuildFromTheId()
        ' Dailymotion reads its embed page and takes the best stream.
        Dim dm As VideoInfo = av.GetInfo("http://www.dailymotion.com/video/x1abcd_test-clip_music")
        Assert.Equal("http://www.dailymotion.com/cdn/H264-1280x720/video/x1abcd.mp4?auth=d", dm.urlVideo)
        Assert.Equal("Test clip", dm.Title)
        ' aBum builds the link from the numeric id without a request, and refuses an address with none.
        Assert.Equal("http://media.abum.com/video/src/4711.flv", av.GetInfo("http://www.abum.com/4711/my-clip.html").urlVideo)
        Assert.Equal("Video ID Error", av.GetInfo("http://www.abum.com/my-clip.html").errInfo)
        ' TeacherTube takes the title that follows the "?".
        Assert.Equal("Toothpaste", av.GetInfo("http://www.teachertube.com/viewVideo.php?title=Toothpaste&video_id=195254").Title)
        ' Spike asks its media XML for the videoId its page names, and takes the last source.
        Assert.Equal("http://media.spike.example/3312345_1200.flv", av.GetInfo("http://www.spike.com/video/harbor-rescue/3312345").urlVideo)
    End Sub

    <Fact>
    Public Sub Vimeo_FilesTheTallestLinkOfEachClassAndTakesHD()
        GarvoVia.GarvoVia.ShowImage = True
        Dim info As VideoInfo = av.GetInfo("http://vimeo.com/76543210")
        Assert.Equal("", info.errInfo)
        Assert.Equal("Harbour at Dawn " & ChrW(&H2013) & " Timelapse", info.Title)
        Assert.Equal("http://vod-progressive.vimeocdn.com/76543210/1080p.mp4", info.urlVideo)
        Assert.Equal(info.urlVideo, info.VimeoVideoUrls.urlHD)
        Assert.Equal("http://vod-progressive.vimeocdn.com/76543210/540p.mp4", info.VimeoVideoUrls.urlSD)
        Assert.Equal("http://vod-progressive.vimeocdn.com/76543210/240p.mp4", info.VimeoVideoUrls.urlLD)
        Assert.NotNull(info.Image)
        Assert.Equal("Video ID Error", av.GetInfo("http://vimeo.com/channels/staffpicks").errInfo)
    End Sub
End Class
