''' <summary>
''' Web sources for shows, explicitly numbered from 1 so zero matches neither.
''' </summary>
Public Enum ShowsFromWeb
    YouTube = 1
    Animefreak = 2
End Enum
