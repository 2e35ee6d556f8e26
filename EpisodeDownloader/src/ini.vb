''' <summary>
''' Reads and writes INI file values through the ANSI Windows profile functions.
''' </summary>
Public Class ini
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Public Shared Function GetINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As String
        Dim RV As String
        ' LSet pads RV to 256 spaces, giving the API a buffer to fill in place.
        RV = LSet(RV, 256)
        GetPrivateProfileString(Section, AppName, lpDefault, RV, Len(RV), FileName)
        ' Keeps the text before the first null the API wrote, so results are capped by the
        ' 256-character buffer.
        GetINI = Left(RV, InStr(RV, Chr(0)) - 1)
    End Function

    Public Shared Function WriteINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As Long
        ' Returns the API result, which is nonzero on success; lpDefault is the value written, not
        ' a fallback.
        WriteINI = WritePrivateProfileString(Section, AppName, lpDefault, FileName)
    End Function
End Class
