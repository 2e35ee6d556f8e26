''' <summary>
''' Plain enumerations for yes/no prompt kinds, registration panels, format categories, and search
''' outcomes and actions.
''' </summary>
Public Enum MsgBoxYesNoType
    DownloadRemove = 1
    ConvertStop = 2
    ConvertRemove = 3
    UpdateRestart = 4
End Enum
Public Enum RegPanel
    已注册
    未注册
End Enum
Public Enum FormatCat
    Null = -3
    ''' <summary>
    ''' Later members count up implicitly, so GeneralAudio is 2 and AllProfiles is 13.
    ''' </summary>
    GeneralVideo = 1
    GeneralAudio
    iPod
    iPhone
    AppleTV
    PSP_PS3
    MobilePhone
    WindowsMobile
    PortableDevice
    HDVideo
    Animation
    WiiDS
    AllProfiles
End Enum
Public Enum SearchErrorType
    NoResult
    Exception
End Enum
Public Enum SearchAction As Short
    StartSearch = 1
    EndSearch
End Enum
