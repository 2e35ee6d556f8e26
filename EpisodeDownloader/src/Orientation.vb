''' <summary>
''' Vertical placement choice with only two values, top or bottom.
''' </summary>
Public Enum Orientation
    Top
    Bottom
End Enum
