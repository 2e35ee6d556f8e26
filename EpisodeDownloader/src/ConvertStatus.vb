''' <summary>
''' Conversion job states, where ErrorConvert and StopConvert are aliases of Error and Pause.
''' </summary>
Public Enum ConvertStatus
    [Error]
    Waitting
    Converting
    Complete
    Pause
    None
    ErrorConvert = [Error]
    StopConvert = Pause
End Enum
