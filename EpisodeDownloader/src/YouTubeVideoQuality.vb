''' <summary>
''' YouTube download quality choice, high definition or standard definition.
''' </summary>
Public Enum YouTubeVideoQuality
    HD
    SD
End Enum
