Public Enum YoukuVideoFromat
    videoHD
    videoSD
    videoLD
End Enum

Public Enum YouTubeVideoFormat
    [videoHD]
    [videoMP4]
    [videoWEBM]
    [videoFLV]
    [video3GP]
    [video3D]
    [video4K]
End Enum

Public Enum VimeoVideoFormat
    videoHD
    videoSD
    videoLD
End Enum

Public Enum SearchVideoQualityType
    [AnyQuality]
    [HighQuality]
    ''' <summary>
    ''' None is -1, outside the zero-based run, so it matches no other member.
    ''' </summary>
    None = -1
    ''' <summary>
    ''' Alias of AnyQuality, with the same value 0.
    ''' </summary>
    Any_video_quality = [AnyQuality]
End Enum

Public Enum SearchVideoDuration
    [Any]
    [Short]
    [Medium]
    [Long]
    Any_duration = [Any]
End Enum

Public Enum SearchVideoLastUpdate
    [Any]
    [Past24Hours]
    [PastWeek]
    [PastMonth]
    [PastYear]
    ''' <summary>
    ''' Takes value 5, so numeric order does not follow the length of the time span.
    ''' </summary>
    [PastHour]
    ''' <summary>
    ''' Both aliases equal Any, which is 0.
    ''' </summary>
    Anytime = [Any]
    Any_time = [Any]
End Enum
