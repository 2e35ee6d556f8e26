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
        HTTP_GET = 0
        ''' <summary>
        ''' POST请求
        ''' </summary>
        ''' <remarks></remarks>
        HTTP_POST = 1
    End Enum
    ''' <summary>
    ''' 发送HTTP请求
    ''' </summary>
    ''' <param name="URL">请求URL</param>
    ''' <param name="PostData">当请求方法为HTTP_POST时，此值用于POST到服务器的数据，格式必须为a=1&amp;b=2类型</param>
    ''' <param name="Method">请求方法</param>
    ''' <param name="ContentType">内容类型</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Send(ByVal URL As String, Optional ByVal PostData As String = "", Optional ByVal Method As HTTPMethod = HTTPMethod.HTTP_GET, Optional ByVal ContentType As String = "") As String
        Dim httpRequest As HttpWebRequest = WebRequest.Create(URL) '创建HttpWebRequest实例
        Dim httpResponse As HttpWebResponse = Nothing '创建HttpWebResponse实例
        Dim responseHTML As String = Nothing '声明字符串，保存获取的结果
        Dim responseReader As StreamReader = Nothing '声明StreamReader
        Dim webStream As Stream = Nothing '声明stream,用来POST数据
        Dim RetVal As String = Nothing
        Dim encoder As UTF8Encoding = New UTF8Encoding() '创建Encoding实例，用于字符串转字节
        Dim DataByte As Byte() = Nothing '声明byte,用来保存POSTDATA
        Dim myCookieContainer As New CookieContainer() '声明CookieContainer
        With httpRequest '设置开始
            ' The verb is the enum name minus its first five characters, e.g. "HTTP_POST" becomes
            ' "POST", so new members must keep the "HTTP_" prefix.
            .Method = CType(Method, HTTPMethod).ToString.Substring(5)
            .UserAgent = UserAgent
            ' A user agent set before the call is used for this one request, and then the shared
            ' value goes back to the default.
            UserAgent = "Mozilla/5.0 (Windows NT 6.1; rv:11.0) Gecko/20100101 Firefox/11.0"
        End With '设置结束
        ' A body is written only for POST with non-empty data and no content type given by the
        ' caller.
        If Method = HTTPMethod.HTTP_POST AndAlso PostData <> "" AndAlso ContentType = "" Then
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
                GoTo RetrunResult '( 新增goto )
            Finally
                If Not webStream Is Nothing Then webStream.Close() '传输完毕
            End Try
        End If
        ' Only WebException is turned into text here; any other error reaches the caller.
        Try
            httpResponse = httpRequest.GetResponse '获取响应
            '声明StreamReader用于获取响应流
            responseReader = New StreamReader(httpResponse.GetResponseStream, True)
            responseHTML = responseReader.ReadToEnd()
        Catch ex As WebException
            RetVal = "Exception:" & ex.Message
            GoTo RetrunResult
        Finally
            ' Closing the reader also closes the response stream.
            If Not responseReader Is Nothing Then responseReader.Close()
        End Try
        RetVal = responseHTML '获取结果
RetrunResult:
        Return RetVal
    End Function
    Public Shared Property UserAgent As String = "Mozilla/5.0 (Windows NT 6.1; rv:11.0) Gecko/20100101 Firefox/11.0"
End Class
