''' <summary>
''' Download job states, where ErrorDownload and Pause alias Error and Paused.
''' </summary>
Public Enum DownloadStatus
    Requesting
    Downloading
    Complete
    Paused
    [Error]
    Waitting
    ErrorDownload = [Error]
    Pause = Paused
End Enum
