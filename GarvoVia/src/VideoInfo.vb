''' <summary>
''' What a site parser found for one page: the media link, title and picture, any error text, and
''' per-quality links for the sites that offer several. Text members start as "" so that callers can
''' compare and chain string calls on them.
''' </summary>
Public Class VideoInfo
    Public errInfo As String = ""
    Public urlVideo As String = ""
    Public urlImage As String = ""
    Public urlSource As String = ""
    Public Title As String = ""
    Public ExtName As String = ""
    Public Image As System.Drawing.Image = Nothing

    Public YouTubeVideoUrls As New YouTube
    Public DailymotionVideoUrls As New Dailymotion
    Public VimeoVideoUrls As New Vimeo

    Private logs As New System.Text.StringBuilder

    Public Sub addLogs(ByVal text As String)
        SyncLock logs
            logs.AppendLine(text)
        End SyncLock
    End Sub

    Public Function getLogs() As String
        SyncLock logs
            Return logs.ToString.TrimEnd()
        End SyncLock
    End Function

    ''' <summary>
    ''' One link per YouTube itag; itags holds every link found, in the order found.
    ''' </summary>
    Public Class YouTube
        Public itags As New ArrayList
        Public itag38_HD_3072p As String = ""
        Public itag37_HD_1080P As String = ""
        Public itag22_HD_720P As String = ""
        Public itag18_MP4 As String = ""
        Public itag46_WEBM_1080P As String = ""
        Public itag45_WEBM_720P As String = ""
        Public itag44_WEBM_480P As String = ""
        Public itag43_WEBM_360p As String = ""
        Public itag35_FLV_480P As String = ""
        Public itag34_FLV_360P As String = ""
        Public itag6_FLV_270P As String = ""
        Public itag5_FLV_240P As String = ""
        Public itag36_3GP_240P As String = ""
        Public itag17_3GP_144P As String = ""
        Public itag84_3D_720P As String = ""
        Public itag85_3D_520P As String = ""
        Public itag82_3D_360P As String = ""
        Public itag83_3D_240p As String = ""
    End Class

    Public Class Dailymotion
        Public ldURL As String = ""
        Public sdURL As String = ""
        Public hqURL As String = ""
        Public hd720URL As String = ""
        Public hd1080URL As String = ""
    End Class

    ''' <summary>
    ''' The links by VimeoVideoFormat: HD, SD and LD.
    ''' </summary>
    Public Class Vimeo
        Public urlHD As String = ""
        Public urlSD As String = ""
        Public urlLD As String = ""
    End Class
End Class
