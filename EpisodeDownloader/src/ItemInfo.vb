' Turns one link fragment of HTML into a title, a link and a thumbnail address, all inside the
' Contet setter. The read-only properties only return what that setter last parsed. If any step of
' the parse throws, the exception is swallowed and the fields keep whatever was set before the
' failure.
Imports System.Text.RegularExpressions
Public Class ItemInfo
#Region "private"
    Private _title As String = ""
    Private _url As String = ""
    Private _pic As String = ""
    Private _content As String = ""
#End Region
#Region "public property"
    Public Property Contet As String
        Get
            Return _content
        End Get
        Set(ByVal value As String)
            Try
                _content = value
                ' Every match overwrites _url, so the last http link in the fragment wins.
                Dim pattern = "http://([\w-]+\.)+[\w-]+(/[\w- ./?%&=]*)?"
                Dim ms = Regex.Matches(_content, pattern)
                For Each mc As Match In ms
                    _url = mc.Value.Trim
                Next
                Dim strs = _content.Split(">")
                ' The title is the text between the first and second '>' with the closing tag's
                ' "</A" removed, e.g. "<a href=...>Clip</A>" gives "Clip".
                _title = strs(1).ToString.Replace("</A", "")

                Dim pic_code As String = _url.Substring(_url.LastIndexOf("/") + 1)
                Dim temp_code As String = pic_code
                ' Left-pads the last path segment of the link to seven characters. The loop runs 7
                ' - Length times, so "12345" becomes "0012345"; a code of seven or more characters
                ' is left as is.
                For i As Integer = 0 To 6 - pic_code.Length
                    pic_code = "0" & pic_code
                Next
                ' The folder part uses the first two characters of the unpadded code, so "12345"
                ' gives "12".
                Dim sub_code As String = temp_code.Substring(0, 2)
                _pic = " http://thumbs.redtube.com/_thumbs/00000" & sub_code & "/" & pic_code & "/" & pic_code & "_011.jpg"
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public ReadOnly Property Title As String
        Get
            Return _title
        End Get
    End Property
    Public ReadOnly Property URL As String
        Get
            Return _url
        End Get
    End Property
    Public ReadOnly Property PIC As String
        Get
            Return _pic
        End Get
    End Property
#End Region

End Class
