''' <summary>
''' Message box kinds, where Error, Question, _OK and _Error alias the first three.
''' </summary>
Public Enum MsgboxType
    Critical
    Information
    Query
    [Error] = Critical
    Question = Query
    _OK = Information
    _Error = Critical
End Enum
