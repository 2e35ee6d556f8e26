Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.EpisodeDownloader.My.MySettings
            Get
                Return Global.EpisodeDownloader.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
