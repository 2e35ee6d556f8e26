Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web

''' <summary>
''' Text, address and download helpers for the site parsers. Every text function gives "" rather
''' than Nothing when it finds nothing, so results can be chained.
''' </summary>
Public Class Tools

    ''' <summary>
    ''' The first match of pattern in input, or "". The dot does not cross line ends.
    ''' </summary>
    Public Shared Function regGet(ByVal input As String, ByVal pattern As String) As String
        If String.IsNullOrEmpty(input) Then Return ""
        Dim m As Match = Regex.Match(input, pattern)
        If m.Success Then Return m.Value
        Return ""
    End Function

    ''' <summary>
    ''' Every match of pattern in input, as strings; an empty list when there is none.
    ''' </summary>
    Public Shared Function regGetAll(ByVal input As String, ByVal pattern As String) As ArrayList
        Dim list As New ArrayList
        If String.IsNullOrEmpty(input) Then Return list
        For Each m As Match In Regex.Matches(input, pattern)
            list.Add(m.Value)
        Next
        Return list
    End Function

    Public Shared Function regReplace(ByVal input As String, ByVal pattern As String, ByVal replacement As String) As String
        If String.IsNullOrEmpty(input) Then Return ""
        Return Regex.Replace(input, pattern, replacement)
    End Function

    ''' <summary>
    ''' The text after the first startText up to the next endText, without either; "" when one of
    ''' them is missing.
    ''' </summary>
    Public Shared Function copyBetween(ByVal source As String, ByVal startText As String, ByVal endText As String) As String
        If String.IsNullOrEmpty(source) Then Return ""
        Dim i As Integer = source.IndexOf(startText, StringComparison.Ordinal)
        If i < 0 Then Return ""
        i += startText.Length
        Dim j As Integer = source.IndexOf(endText, i, StringComparison.Ordinal)
        If j < 0 Then Return ""
        Return source.Substring(i, j - i)
    End Function

    ''' <summary>
    ''' The page title, made fit for a file name; "" when the page has none.
    ''' </summary>
    Public Shared Function getTitle(ByVal html As String) As String
        Dim m As Match = Regex.Match(If(html, ""), "<title[^>]*>([\s\S]*?)</title>", RegexOptions.IgnoreCase)
        If Not m.Success Then Return ""
        Return RemoveInvalidChars(m.Groups(1).Value).Trim
    End Function

    ''' <summary>
    ''' The first absolute http(s) address in the text, port included. It ends at a quote, a space,
    ''' or an angle bracket.
    ''' </summary>
    Public Shared Function getUrl(ByVal text As String) As String
        Return regGet(text, "https?://[^\s""'<>]+")
    End Function

    Public Shared Function UrlDecode(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return HttpUtility.UrlDecode(s)
    End Function

    ''' <summary>
    ''' Drops the characters a file name cannot hold (and "&amp;"), plus line breaks and other control
    ''' characters.
    ''' </summary>
    Public Shared Function RemoveInvalidChars(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Dim sb As New StringBuilder
        For Each c As Char In s
            If Char.IsControl(c) Then Continue For
            If "\/:*?""<>|&".IndexOf(c) >= 0 Then Continue For
            sb.Append(c)
        Next
        Return sb.ToString.Trim
    End Function

    Public Shared Function RemoveHtmlTags(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return Regex.Replace(s, "<[^>]*>", "")
    End Function

    Public Shared Function parseQueryString(ByVal u As Uri) As Specialized.NameValueCollection
        Return HttpUtility.ParseQueryString(u.Query)
    End Function

    ''' <summary>
    ''' Downloads a picture. Any failure gives Nothing.
    ''' </summary>
    Public Shared Function GetImage(ByVal url As String) As System.Drawing.Image
        Try
            If String.IsNullOrEmpty(url) Then Return Nothing
            Dim req As HttpWebRequest = WebRequest.Create(url)
            req.UserAgent = GarvoVia.UserAgent
            req.Timeout = 30000
            Using resp As WebResponse = req.GetResponse, ms As New MemoryStream
                resp.GetResponseStream.CopyTo(ms)
                ms.Position = 0
                Using img As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                    Return New System.Drawing.Bitmap(img)
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lower-case hex MD5 of the UTF-8 bytes of s.
    ''' </summary>
    Public Shared Function Md5FromString(ByVal s As String) As String
        Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create
            Dim hash As Byte() = md5.ComputeHash(Encoding.UTF8.GetBytes(If(s, "")))
            Dim sb As New StringBuilder
            For Each b As Byte In hash
                sb.Append(b.ToString("x2"))
            Next
            Return sb.ToString
        End Using
    End Function

    ''' <summary>
    ''' The text as a stream, in the encoding its XML declaration names (UTF-8 when none), so that
    ''' XmlDocument.Load reads it back unchanged.
    ''' </summary>
    Public Shared Function GetStream(ByVal s As String) As Stream
        s = If(s, "")
        Dim enc As Encoding = Encoding.UTF8
        Dim name As String = Regex.Match(s, "^\s*<\?xml[^>]*encoding=[""']([\w\-\.:]+)").Groups(1).Value
        If name <> "" Then
            Try
                enc = Encoding.GetEncoding(name)
            Catch ex As Exception
            End Try
        End If
        Return New MemoryStream(enc.GetBytes(s))
    End Function

    Public Shared Function GetStreamFromString(ByVal s As String) As Stream
        Return GetStream(s)
    End Function

    ''' <summary>
    ''' A name made from the current time. withDate gives a readable date and time
    ''' (2013-05-01 14.03.59); otherwise the digits run together down to milliseconds
    ''' (20130501140359123).
    ''' </summary>
    Public Shared Function GetAutoNameFromTime(ByVal withDate As Boolean) As String
        If withDate Then Return DateTime.Now.ToString("yyyy-MM-dd HH.mm.ss")
        Return DateTime.Now.ToString("yyyyMMddHHmmssfff")
    End Function

    ''' <summary>
    ''' A slice of chars like Python's: from &lt; to gives chars from .. to-1; from &gt; to gives the
    ''' reversed run from, from-1 .. to+1.
    ''' </summary>
    Public Shared Function get_sequence(ByVal chars As Char(), ByVal fromIdx As Integer, ByVal toIdx As Integer) As String
        Dim sb As New StringBuilder
        If fromIdx <= toIdx Then
            For i As Integer = Math.Max(fromIdx, 0) To Math.Min(toIdx, chars.Length) - 1
                sb.Append(chars(i))
            Next
        Else
            For i As Integer = Math.Min(fromIdx, chars.Length - 1) To Math.Max(toIdx, -1) + 1 Step -1
                sb.Append(chars(i))
            Next
        End If
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Base64 of the UTF-8 bytes, in the alphabet safe for addresses and file names ("-" and "_"
    ''' in place of "+" and "/").
    ''' </summary>
    Public Class Base64
        Public Shared Function Encoder(ByVal s As String) As String
            Return Convert.ToBase64String(Encoding.UTF8.GetBytes(If(s, ""))).Replace("+"c, "-"c).Replace("/"c, "_"c)
        End Function

        ''' <summary>
        ''' Reverses Encoder; also reads the standard alphabet. Text that is no Base64 gives "".
        ''' </summary>
        Public Shared Function Decoder(ByVal s As String) As String
            Try
                Return Encoding.UTF8.GetString(Convert.FromBase64String(If(s, "").Replace("-"c, "+"c).Replace("_"c, "/"c)))
            Catch ex As FormatException
                Return ""
            End Try
        End Function
    End Class
End Class
