''' <summary>
''' Names the last editing menu used: trim, crop, effect or subtitle.
''' </summary>
Public Enum LastMenu
    Trim
    Crop
    Effect
    Subtitle
End Enum
