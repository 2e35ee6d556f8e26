''' <summary>
''' Declares a public class that holds no fields, methods or event handlers.
''' </summary>
Public Class frmSettings

End Class
