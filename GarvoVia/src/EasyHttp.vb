Imports System.Net
Imports System.Text
Imports System.IO

Public Class EasyHttp
    ''' <summary>
    ''' HTTP请求方法
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum HTTPMethod As Short
        ''' <summary>
        ''' GET请求
        ''' </summary>
        ''' <remarks></remarks>
        [GET] = 0
        ''' <summary>
        ''' POST请求
        ''' </summary>
        ''' <remarks></remarks>
        POST = 1
    End Enum
    ''' <summary>
    ''' 发送HTTP请求
    ''' </summary>
    ''' <param name="URL">请求URL</param>
    ''' <param name="PostData">当请求方法为POST时，此值用于POST到服务器的数据，格式必须为a=1&amp;b=2类型</param>
    ''' <param name="Method">请求方法</param>
    ''' <param name="Referer">Referer header; "" sends none</param>
    ''' <param name="Cookies">cookies to send and keep; Nothing uses a fresh container</param>
    ''' <param name="Origin">host named in an Origin header; "" sends none</param>
    ''' <returns>The response body, or text starting with "Exception:" when the request fails.</returns>
    ''' <remarks></remarks>
    Public Shared Function Send(ByVal URL As String, Optional ByVal PostData As String = "", Optional ByVal Method As HTTPMethod = HTTPMethod.[GET], Optional ByVal Referer As String = "", Optional ByVal Cookies As CookieContainer = Nothing, Optional ByVal Origin As String = "") As String
        Dim httpRequest As HttpWebRequest = Nothing '创建HttpWebRequest实例
        Dim httpResponse As HttpWebResponse = Nothing '创建HttpWebResponse实例
        Dim responseHTML As String = Nothing '声明字符串，保存获取的结果
        Dim responseReader As StreamReader = Nothing '声明StreamReader
        Dim webStream As Stream = Nothing '声明stream,用来POST数据
        Dim RetVal As String = Nothing
        Dim encoder As UTF8Encoding = New UTF8Encoding() '创建Encoding实例，用于字符串转字节
        Dim DataByte As Byte() = Nothing '声明byte,用来保存POSTDATA
        Dim myCookieContainer As New CookieContainer() '声明CookieContainer
        Dim ContentType As String = ""
        Try
            httpRequest = WebRequest.Create(URL)
        Catch ex As Exception
            Return "Exception:" & ex.Message
        End Try
        With httpRequest '设置开始
            ' The verb is the enum name itself, e.g. "POST".
            .Method = Method.ToString
            .CookieContainer = If(Cookies, myCookieContainer)
            If Referer <> "" Then .Referer = Referer
            If Origin <> "" Then .Headers.Item("Origin") = If(Origin.Contains("://"), Origin, "http://" & Origin)
            .UserAgent = UserAgent
            ' A user agent set before the call is used for this one request, and then the shared
            ' value goes back to the default.
            UserAgent = "Mozilla/5.0 (Windows NT 6.1; rv:11.0) Gecko/20100101 Firefox/11.0"
        End With '设置结束
        ' A body is written only for POST with non-empty data.
        If Method = HTTPMethod.POST AndAlso PostData <> "" Then
            ContentType = "application/x-www-form-urlencoded" '提交的数据类型
            ' ContentLength must be the UTF-8 byte count, not the character count; "a=é" is 3
            ' characters but 4 bytes.
            DataByte = encoder.GetBytes(PostData) '根据PostData得出字节数组
            With httpRequest '设置开始
                .ContentType = ContentType
                .ContentLength = DataByte.Length
            End With '设置结束
            Try
                webStream = httpRequest.GetRequestStream() '开始传输
                webStream.Write(DataByte, 0, DataByte.Length)
                webStream.Close()
            Catch ex As Exception
                ' Failures come back as text starting with "Exception:" instead of being thrown,
                ' so callers must check for that prefix.
                RetVal = "Exception:" & ex.Message
                ' When the body could not be sent, no response is read.
                GoTo RetrunResult
            Finally
                If Not webStream Is Nothing Then webStream.Close() '传输完毕
            End Try
        End If
        ' Every failure is turned into text here, so the caller never gets an exception.
        Try
            httpResponse = httpRequest.GetResponse '获取响应
            '声明StreamReader用于获取响应流
            responseReader = New StreamReader(httpResponse.GetResponseStream, GetEncoding(httpResponse.ContentType), True)
            responseHTML = responseReader.ReadToEnd()
        Catch ex As Exception
            RetVal = "Exception:" & ex.Message
            GoTo RetrunResult
        Finally
            ' Closing the reader also closes the response stream.
            If Not responseReader Is Nothing Then responseReader.Close()
            If Not httpResponse Is Nothing Then httpResponse.Close()
        End Try
        RetVal = responseHTML '获取结果
RetrunResult:
        Return RetVal
    End Function
    Public Shared Property UserAgent As String = "Mozilla/5.0 (Windows NT 6.1; rv:11.0) Gecko/20100101 Firefox/11.0"

    ''' <summary>
    ''' The encoding a Content-Type header names in its charset part, or UTF-8.
    ''' </summary>
    Private Shared Function GetEncoding(ByVal contentType As String) As Encoding
        Dim charset As String = Text.RegularExpressions.Regex.Match(If(contentType, ""), "charset=[""']?([\w\-\.:]+)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
        Try
            If charset <> "" Then Return Encoding.GetEncoding(charset)
        Catch ex As ArgumentException
        End Try
        Return New UTF8Encoding(False)
    End Function

    ''' <summary>
    ''' Asks for the first byte of url and tells whether the answer is playable media: status 200 or
    ''' 206 with a video, audio or flv Content-Type, or one containing contentTypeHint (such as
    ''' "octet-stream"). result gets the status and type, or the error text.
    ''' </summary>
    Public Shared Function isValideVideoUrl(ByVal url As String, ByVal contentTypeHint As String, ByRef result As String) As Boolean
        Dim resp As HttpWebResponse = Nothing
        Try
            Dim req As HttpWebRequest = WebRequest.Create(url)
            req.UserAgent = UserAgent
            req.AddRange(0, 0)
            req.Timeout = 30000
            resp = req.GetResponse
            Dim type As String = If(resp.ContentType, "").ToLower
            result = CInt(resp.StatusCode) & " " & type
            If resp.StatusCode <> HttpStatusCode.OK AndAlso resp.StatusCode <> HttpStatusCode.PartialContent Then Return False
            If type.StartsWith("video/") OrElse type.StartsWith("audio/") OrElse type.Contains("flv") Then Return True
            Return contentTypeHint <> "" AndAlso type.Contains(contentTypeHint.ToLower)
        Catch ex As Exception
            result = "Exception:" & ex.Message
            Return False
        Finally
            If resp IsNot Nothing Then resp.Close()
        End Try
    End Function
End Class
