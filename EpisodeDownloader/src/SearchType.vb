''' <summary>
''' Search categories the application distinguishes between when running searches.
''' </summary>
Public Enum SearchType
    Episode
    Video
    Music
    Porn
End Enum
