''' <summary>
''' Selects whether a toggle control behaves as a check box or radio button.
''' </summary>
Public Enum StyleType
    CheckBox
    RadioButton
End Enum
