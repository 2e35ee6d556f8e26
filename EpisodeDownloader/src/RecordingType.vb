''' <summary>
''' Chooses between recording audio only or recording video.
''' </summary>
Public Enum RecordingType
    Audio
    Video
End Enum
