''' <summary>
''' Classifies media content as audio and video, video only, audio only, DVD or unknown.
''' </summary>
Public Enum MediaType
    video_audio
    video_only
    audio_only
    dvd
    unknown
End Enum
