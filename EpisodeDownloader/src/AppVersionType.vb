''' <summary>
''' Registration levels of the application, from unregistered up to lifetime.
''' </summary>
Public Enum AppVersionType
    Unregister
    Lite
    Std
    Deluxe
    LifeTime
End Enum
