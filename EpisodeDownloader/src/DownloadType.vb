''' <summary>
''' Kinds of download source: plain URL, RTMP stream, live TV, recording or episode.
''' </summary>
Public Enum DownloadType
    URL
    RTMP
    LiveTV
    Record
    Episode
End Enum
