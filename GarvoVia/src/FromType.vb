Public Enum FromType
    Search
    Download
    Record
    RTMP
    MMS
    RTSP
End Enum
