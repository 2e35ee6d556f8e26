''' <summary>
''' Whether recording file names are generated automatically or asked from the user.
''' </summary>
Public Enum RecordingFileNameType
    Auto
    Ask
End Enum
