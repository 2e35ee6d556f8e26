''' <summary>
''' Marks whether an opacity fade runs while a window loads or closes.
''' </summary>
Public Enum OpacityAction
    Loading
    Closing
End Enum
