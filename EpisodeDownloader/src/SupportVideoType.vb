''' <summary>
''' A site as GarvoVia.GarvoVia.CheckVideoType tells it: the site's index in AllSupportedWebsites.
''' </summary>
Public Enum SupportVideoType
    YouTube = 1
End Enum
