''' <summary>
''' Playback states of a media player: playing, paused or stopped.
''' </summary>
Public Enum PlayerStatus
    Playing
    Paused
    Stopped
End Enum
