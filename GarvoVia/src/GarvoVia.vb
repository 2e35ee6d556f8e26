''' <summary>
''' Entry point of the library: tells which site an address belongs to and hands it to that site's
''' parser, and judges media types for downloads and recording.
''' </summary>
Public Class GarvoVia

    ''' <summary>
    ''' Whether parsers also download the picture. It is one value for the whole process.
    ''' </summary>
    Public Shared Property ShowImage As Boolean = True

    Public Shared Property UserAgent As String = "Mozilla/5.0 (Windows NT 6.1; rv:11.0) Gecko/20100101 Firefox/11.0"

    ''' <summary>
    ''' Entry 0 is the label for an address no parser knows; the rest are host names, matched at the
    ''' end of an address's host.
    ''' </summary>
    Public Shared ReadOnly AllSupportedWebsites As String() = {"Unsupported website",
        "youtube.com", "youtu.be", "dailymotion.com", "vimeo.com", "blip.tv", "facebook.com",
        "abum.com", "allocine.fr", "aniboom.com", "bild.de", "break.com", "bundesliga.de", "buzznet.com",
        "clipfish.de", "current.com", "dancejam.com", "dotsub.com", "ebaumsworld.com", "ehow.com",
        "escapistmagazine.com", "espn.go.com", "euronews.net", "myvideo.de", "narutoget.com", "netzwelt.de",
        "photobucket.com", "rutube.ru", "sapo.pt", "spiegel.de", "spike.com", "sueddeutsche.de",
        "tagtele.com", "teachertube.com", "tf1.fr", "wat.tv", "tooshocking.com", "toppeo.com",
        "toutes-les-pubs.com", "tv2.hu", "v.ifeng.com", "veoh.com", "vevo.com"}

    ''' <summary>
    ''' The supported sites that show adult content; none of them does.
    ''' </summary>
    Public Shared ReadOnly AllAdultWebsites As String() = {}

    Public Shared ReadOnly extNameAllMediaFile As String() = {".flv", ".mp4", ".m4v", ".f4v", ".webm", ".3gp", ".3g2",
        ".mov", ".avi", ".wmv", ".asf", ".mpg", ".mpeg", ".mkv", ".ogv", ".rm", ".rmvb", ".vob", ".ts", ".dat",
        ".mp3", ".m4a", ".aac", ".wav", ".wma", ".ogg", ".ac3", ".mp2", ".flac"}

    ''' <summary>
    ''' Content-Type parts and the extension each one gives, checked in this order (so "3gpp2" before
    ''' "3gp", "mp3" before "mpeg").
    ''' </summary>
    Private Shared ReadOnly videoTypes As String(,) = {{"flv", "flv"}, {"mp4", "mp4"}, {"3gpp2", "3g2"}, {"3gp", "3gp"},
        {"webm", "webm"}, {"matroska", "mkv"}, {"mpeg", "mpeg"}, {"ogg", "ogv"}, {"quicktime", "mov"}, {"mov", "mov"},
        {"msvideo", "avi"}, {"avi", "avi"}, {"asf", "asf"}, {"wmv", "wmv"}, {"f4v", "f4v"}, {"m4v", "m4v"}}
    Private Shared ReadOnly audioTypes As String(,) = {{"mp3", "mp3"}, {"mpeg", "mp3"}, {"mp4", "m4a"}, {"aac", "aac"},
        {"ogg", "ogg"}, {"wav", "wav"}, {"wma", "wma"}, {"aiff", "aiff"}, {"midi", "midi"}, {"realaudio", "ram"}, {"mp2", "mp2"}}

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Looks the address up on its site. An address of no supported site, or a link straight to a
    ''' media file, comes back as its own urlVideo. Never Nothing: a failure is told in errInfo.
    ''' </summary>
    Public Function GetInfo(ByVal url As String, Optional ByVal from As FromType = FromType.Download) As VideoInfo
        Dim info As VideoInfo = Nothing
        url = If(url, "").Trim
        Try
            Func.from = from
            If url <> "" AndAlso Not url.Contains("://") Then url = "http://" & url
            Dim i As Integer = CheckVideoType(url)
            If i = 0 OrElse IsMediaFileUrl(url) Then
                info = New VideoInfo
                If Uri.IsWellFormedUriString(url, UriKind.Absolute) Then info.urlVideo = url
            Else
                Select Case AllSupportedWebsites(i)
                    Case "youtube.com", "youtu.be" : info = YouTube.GetInfo(ToYouTubeWatchUrl(url))
                    Case "dailymotion.com" : info = Dailymotion.getInfo(url)
                    Case "vimeo.com" : info = Vimeo.getInfo(url)
                    Case "blip.tv" : info = Blip.getInfo(url)
                    Case "facebook.com" : info = FaceBook.GetInfo(url, from)
                    Case "abum.com" : info = aBum.GetInfo(url)
                    Case "allocine.fr" : info = allocine_fr.getInfo(url)
                    Case "aniboom.com" : info = aniBoom.getInfo(url)
                    Case "bild.de" : info = bild_de.getInfo(url)
                    Case "break.com" : info = Break.getInfo(url)
                    Case "bundesliga.de" : info = bundesliga_de.getInfo(url)
                    Case "buzznet.com" : info = Buzznet.getInfo(url)
                    Case "clipfish.de" : info = clipfish_de.getInfo(url)
                    Case "current.com" : info = CurrentTV.getInfo(url)
                    Case "dancejam.com" : info = DanceJam.GetInfo(url)
                    Case "dotsub.com" : info = DotSub.GetInfo(url)
                    Case "ebaumsworld.com" : info = ebaumsworld_com.getInfo(url)
                    Case "ehow.com" : info = ehow.GetInfo(url)
                    Case "escapistmagazine.com" : info = Escapistmagazine.GetInfo(url)
                    Case "espn.go.com" : info = ESPNVideo.GetInfo(url)
                    Case "euronews.net" : info = euronews_net.getInfo(url)
                    Case "myvideo.de" : info = Myvideo.getInfo(url)
                    Case "narutoget.com" : info = Narutoget.GetInfo(url)
                    Case "netzwelt.de" : info = netzwelt_de.getInfo(url)
                    Case "photobucket.com" : info = photobucket.getInfo(url)
                    Case "rutube.ru" : info = Rutube.getInfo(url)
                    Case "sapo.pt" : info = Sapopt.GetInfo(url)
                    Case "spiegel.de" : info = spiegel_de.getInfo(url)
                    Case "spike.com" : info = Spike.getInfo(url)
                    Case "sueddeutsche.de" : info = sueddeutsche_de.getInfo(url)
                    Case "tagtele.com" : info = Tagtele.GetInfo(url)
                    Case "teachertube.com" : info = TeacherTube.GetInfo(url)
                    Case "tf1.fr", "wat.tv" : info = TF1.GetInfo(url)
                    Case "tooshocking.com" : info = TooShocking.getInfo(url)
                    Case "toppeo.com" : info = Toppeo.GetInfo(url)
                    Case "toutes-les-pubs.com" : info = Toutes_les_pubs.GetInfo(url)
                    Case "tv2.hu" : info = tv2_hu.GetInfo(url)
                    Case "v.ifeng.com" : info = v_ifeng_com.getInfo(url)
                    Case "veoh.com" : info = Veoh.getInfo(url)
                    Case "vevo.com" : info = vevo.getInfo(url)
                End Select
            End If
        Catch ex As Exception
            info = New VideoInfo
            info.errInfo = "Exception:" & ex.Message
        End Try
        If info Is Nothing Then info = New VideoInfo
        If info.urlSource = "" Then info.urlSource = url
        If info.urlVideo = "" AndAlso info.errInfo = "" Then info.errInfo = Func.ErrorMsg
        Return info
    End Function

    ''' <summary>
    ''' The index in AllSupportedWebsites of the site whose name the address's host is or ends with;
    ''' 0 when there is none. The address may lack "http://".
    ''' </summary>
    Public Shared Function CheckVideoType(ByVal url As String) As Integer
        Dim u As Uri = Nothing
        url = If(url, "").Trim
        If Not url.Contains("://") Then url = "http://" & url
        If Not Uri.TryCreate(url, UriKind.Absolute, u) Then Return 0
        Dim host As String = u.Host.ToLower
        For i As Integer = 1 To AllSupportedWebsites.Length - 1
            If host = AllSupportedWebsites(i) OrElse host.EndsWith("." & AllSupportedWebsites(i)) Then Return i
        Next
        Return 0
    End Function

    Public Shared Function isYouTubeGetVideoInfoUrl(ByVal url As String) As Boolean
        Dim i As Integer = CheckVideoType(url)
        Return AllSupportedWebsites(i) = "youtube.com" AndAlso url.ToLower.Contains("/get_video_info")
    End Function

    ''' <summary>
    ''' The file extension, without the dot, that a Content-Type stands for; failing that, the media
    ''' extension of the address's path or its mime= parameter. "" when neither tells.
    ''' </summary>
    Public Shared Function GetExtname(ByVal contentType As String, ByVal url As String) As String
        Dim type As String = If(contentType, "").ToLower
        Dim table As String(,) = Nothing
        If type.StartsWith("video") OrElse type.Contains("flv") Then table = videoTypes
        If type.StartsWith("audio") Then table = audioTypes
        If table IsNot Nothing Then
            For i As Integer = 0 To table.GetLength(0) - 1
                If type.Contains(table(i, 0)) Then Return table(i, 1)
            Next
        End If
        Dim u As Uri = Nothing
        If Not Uri.TryCreate(If(url, ""), UriKind.Absolute, u) Then Return ""
        Dim ext As String = IO.Path.GetExtension(u.AbsolutePath).ToLower
        If extNameAllMediaFile.Contains(ext) Then Return ext.Substring(1)
        Dim mime As String = System.Web.HttpUtility.ParseQueryString(u.Query).Item("mime")
        If mime IsNot Nothing AndAlso (mime.StartsWith("video") OrElse mime.StartsWith("audio")) Then Return GetExtname(mime, "")
        Return ""
    End Function

    ''' <summary>
    ''' Whether an intercepted response is media worth recording: a video, audio or flv type, or a
    ''' generic type such as octet-stream on an address with a media extension; Content-Length at
    ''' least minSizeKB; and, with excludeEnable, a file type (as GetExtname gives it) that is not in
    ''' the comma list excludeFileTypes.
    ''' </summary>
    Public Shared Function CheckCanRecordContentType(ByVal url As String, ByVal contentType As String, ByVal size As String, ByVal minSizeKB As Double, ByVal excludeEnable As Boolean, ByVal excludeFileTypes As String) As Boolean
        Dim type As String = If(contentType, "").ToLower
        Dim media As Boolean = type.StartsWith("video/") OrElse type.StartsWith("audio/") OrElse type.Contains("flv")
        If Not media AndAlso (type = "" OrElse type.Contains("octet-stream")) Then media = IsMediaFileUrl(url)
        If media Then media = IsNumeric(size) AndAlso CDbl(size) >= minSizeKB * 1024
        If media AndAlso excludeEnable Then
            Dim ext As String = GetExtname(type, url)
            media = Not If(excludeFileTypes, "").ToLower.Split(","c).Any(Function(x) ext <> "" AndAlso x.Trim.TrimStart("."c) = ext)
        End If
        Return media
    End Function

    ''' <summary>
    ''' True for a link straight to a media file: a path ending in a media extension, or a video
    ''' server's /videoplayback.
    ''' </summary>
    Private Shared Function IsMediaFileUrl(ByVal url As String) As Boolean
        Dim u As Uri = Nothing
        If Not Uri.TryCreate(If(url, ""), UriKind.Absolute, u) Then Return False
        Return extNameAllMediaFile.Contains(IO.Path.GetExtension(u.AbsolutePath).ToLower) OrElse u.AbsolutePath.ToLower.EndsWith("/videoplayback")
    End Function

    ''' <summary>
    ''' youtu.be/ID, youtube.com/embed/ID and youtube.com/v/ID become youtube.com/watch?v=ID, the form
    ''' the YouTube parser reads; other addresses stay as they are.
    ''' </summary>
    Private Shared Function ToYouTubeWatchUrl(ByVal url As String) As String
        Dim u As New Uri(url)
        Dim id As String = Tools.regGet(u.AbsolutePath, "^/(embed/|v/)?[\w\-]{6,}$")
        If u.Host.ToLower.EndsWith("youtu.be") OrElse id.StartsWith("/embed/") OrElse id.StartsWith("/v/") Then
            id = Tools.regGet(id, "[\w\-]+$")
            If id <> "" Then Return "http://www.youtube.com/watch?v=" & id
        End If
        Return url
    End Function
End Class
