''' <summary>
''' Identifies which tab of the interface is currently shown, or none.
''' </summary>
Public Enum CurrentTab
    Null
    Search
    Download
    Converter
    Setting
    Reg
    About
    TV
End Enum
