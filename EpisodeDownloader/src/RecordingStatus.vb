''' <summary>
''' Recording states, including a Mute state alongside paused and stopped.
''' </summary>
Public Enum RecordingStatus
    Recording
    Completed
    Paused
    Stopped
    Mute
End Enum
