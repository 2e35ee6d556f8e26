''' <summary>
''' Two search view states, normal or download.
''' </summary>
Public Enum SearchStatus
    Normal
    Download
End Enum
