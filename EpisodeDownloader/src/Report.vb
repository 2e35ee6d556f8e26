' Accumulates download URLs and conversion counts over the object's life, then sends them with
' machine details in one HTTP POST. The constructor records the start time and encodes product and
' version, and callers add URLs and counts. StartReport then gathers the OS, cultures, installed
' .NET folders and a volume-serial-based ID from getUID, and base64-encodes every field. It joins
' the fields with '&', encodes the whole twice more and posts it. It returns True only when the
' server answers with exactly "ok".
Imports System.Text
Imports System.Net
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Public Class Report

    ''' <summary>
    ''' ANSI declaration whose serial is read into a 64-bit value; getUID uses it for the first of
    ''' its two serial readings.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" _
        (ByVal lpRootPathName As String, _
         ByVal lpVolumeNameBuffer As String, _
         ByVal nVolumeNameSize As Int32, _
         ByRef lpVolumeSerialNumber As Int64, _
         ByVal lpMaximumComponentLength As Int32, _
         ByVal lpFileSystemFlags As Int32, _
         ByVal lpFileSystemNameBuffer As String, _
         ByVal nFileSystemNameSize As Int32) As Int32

    ''' <summary>
    ''' These string fields hold the base64 form of each report field; StartReport fills them,
    ''' except product and version, which the constructor sets.
    ''' </summary>
    Private product As String
    Private version As String
    Private os As String
    Private dotnet As String
    Private language As String
    Private email As String
    Private hash As String
    Private arry_download_error_url As ArrayList
    Private arry_download_success_url As ArrayList
    Private convert_error_count As Integer = 0
    Private convert_success_count As Integer = 0
    Private download_error_urls As String
    Private download_success_urls As String
    Private convert_error_count_base64 As String
    Private convert_success_count_base64 As String
    Private start_time As DateTime
    Private end_time As DateTime
    Private elapse_seconds As Long = 0
    Public Sub DownloadErrorUrl_Add(ByVal url As String)
        arry_download_error_url.Add(url)
    End Sub
    Public Sub DownloadSuccessUrl_Add(ByVal url As String)
        arry_download_success_url.Add(url)
    End Sub
    Public Sub ConvertErrorCount_Add()
        convert_error_count = convert_error_count + 1
    End Sub
    Public Sub ConvertSuccessCount_Add()
        convert_success_count = convert_success_count + 1
    End Sub
    Public Sub New(ByVal productName As String, ByVal productVersion As String)
        product = base64_encoder(productName)
        version = base64_encoder(productVersion)
        arry_download_error_url = New ArrayList()
        arry_download_success_url = New ArrayList()
        ' Elapsed time in the report is measured from here to the StartReport call.
        start_time = Now
    End Sub
    Public Function StartReport(ByVal userEmail As String) As Boolean
        Dim url As String = "http://www.zenvitor.example/support/ProductInstall_V2.php"
        ' A missing email is sent as an empty field, since base64_encoder would fail when trimming
        ' Nothing.
        If userEmail Is Nothing = True Then
            userEmail = ""
        End If
        email = base64_encoder(userEmail)
        'os
        end_time = Now

        Dim elapseTimeInSeconds As TimeSpan = end_time - start_time
        ' Assigning the Double TotalSeconds to a Long rounds it to whole seconds.
        elapse_seconds = elapseTimeInSeconds.TotalSeconds
        os = base64_encoder(System.Environment.OSVersion.VersionString)
        language = base64_encoder(System.Threading.Thread.CurrentThread.CurrentCulture.Name & "#" & System.Globalization.CultureInfo.InstalledUICulture.Name)
        dotnet = base64_encoder(GetDotnet())
        hash = base64_encoder(getUID())
        download_error_urls = base64_encoder(get_error_urls())
        download_success_urls = base64_encoder(get_success_urls)
        convert_error_count_base64 = base64_encoder((convert_error_count))
        convert_success_count_base64 = base64_encoder(convert_success_count)
        Dim start_time_str As String = start_time.ToString("yyyy-MM-dd HH:mm:ss")
        Dim end_time_str As String = end_time.ToString("yyyy-MM-dd HH:mm:ss")
        ' Fields are joined with '&' in a fixed order: product, version, OS, .NET, cultures,
        ' email, ID, success URLs, error URLs, error count, success count, start, end, elapsed.
        ' Because each field is base64, the inner '&' separators in the URL lists cannot split the
        ' outer list.
        Dim string_to_send As String = product & "&" & version & "&" & os & "&" & dotnet & "&" & language & "&" & email & "&" & hash & "&" & download_success_urls & "&" & download_error_urls & "&" & convert_error_count_base64 & "&" & convert_success_count_base64 & "&" & base64_encoder(start_time_str) & "&" & base64_encoder(end_time_str) & "&" & base64_encoder(elapse_seconds)
        ' The joined text is base64-encoded twice more and sent as the single form field content.
        string_to_send = "content=" & base64_encoder(base64_encoder(string_to_send))
        Dim request As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
        ' Sends the body at once instead of waiting for a 100-Continue reply.
        request.ServicePoint.Expect100Continue = False
        Dim response As HttpWebResponse = Nothing
        Dim reader As StreamReader = Nothing
        Dim writer As Stream = Nothing
        Dim data As Byte() = Encoding.UTF8.GetBytes(string_to_send)
        With request
            .AllowAutoRedirect = False
            .Method = "POST"
            .UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; SV1; .NET CLR 1.1.4322)"
            .ContentType = "application/x-www-form-urlencoded"
            .ContentLength = data.Length
        End With
        ' Writing the body happens outside the Try, so a connection failure here throws to the
        ' caller rather than returning False.
        writer = request.GetRequestStream()
        writer.Write(data, 0, data.Length)
        writer.Close()
        Try
            response = DirectCast(request.GetResponse(), HttpWebResponse)

            reader = New StreamReader(response.GetResponseStream(), System.Text.Encoding.UTF8, True)
            Dim responseData As String = reader.ReadToEnd()
            ' A WebException from an error status or a failed read also gives False.
            If responseData = "ok" Then
                Return True
            Else
                Return False
            End If
        Catch ex As WebException

            Return False
        Finally
            If Not reader Is Nothing Then
                reader.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Trims the input, then encodes its UTF-8 bytes. Numeric arguments are converted to their
    ''' decimal text first.
    ''' </summary>
    Private Function base64_encoder(ByVal content As String) As String
        content = content.Trim()
        Return Trim(Convert.ToBase64String(Encoding.UTF8.GetBytes(content)))
    End Function
    ''' <summary>
    ''' Encodes each URL separately, joins them with '&amp;' and drops the trailing separator: two
    ''' URLs give "b64a&amp;b64b".
    ''' </summary>
    Private Function get_error_urls() As String
        Dim str As String = ""
        If arry_download_error_url Is Nothing = False Then

            For Each url As String In arry_download_error_url
                str &= base64_encoder(url) & "&"
            Next
            If str <> "" Then
                str = str.Substring(0, str.LastIndexOf("&")).Trim()
            End If
        End If
        Return str
    End Function

    Private Function get_success_urls() As String
        Dim str As String = ""
        If arry_download_success_url Is Nothing = False Then

            For Each url As String In arry_download_success_url
                str &= base64_encoder(url) & "&"
            Next
            If str <> "" Then
                str = str.Substring(0, str.LastIndexOf("&")).Trim()
            End If
        End If
        Return str
    End Function
    ''' <summary>
    ''' Lists subfolders of Microsoft.NET\Framework under the Windows folder whose names contain a
    ''' v&lt;digit&gt;.&lt;digit&gt; pattern, joined by '#', e.g. "v2.0.50727#v4.0.30319". The
    ''' result is empty if the folder is missing or listing fails.
    ''' </summary>
    Private Function GetDotnet() As String

        Dim dotnetVersions As String = ""
        Try
            Dim windows As String = Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.System)).FullName
            Dim directoriesNet As String = windows & "\Microsoft.NET\Framework"
            If Directory.Exists(directoriesNet) Then
                Dim listNet As String() = Directory.GetDirectories(directoriesNet)
                For Each itemNet As String In listNet
                    itemNet = itemNet.Substring(itemNet.LastIndexOf("\") + 1).Trim()
                    If Regex.IsMatch(itemNet, "[vV]\d\.\d\S*") Then
                        dotnetVersions += itemNet & " "
                    End If
                Next
                dotnetVersions = dotnetVersions.Trim().Replace(" ", "#")
            End If

        Catch ex As Exception
        End Try

        Return dotnetVersions
    End Function
    ''' <summary>
    ''' A second declaration of the same API, with StringBuilder buffers and a 32-bit serial, used
    ''' for getUID's second reading.
    ''' </summary>
    Private Class LIBWARP

        <DllImport("Kernel32.dll", EntryPoint:="GetVolumeInformation")> _
        Friend Shared Function GetVolumeInformation(ByVal strRoot As String, _
         ByVal strVolumeName As System.Text.StringBuilder, _
         ByVal nSizeName As Int32, _
         ByRef serial As Int32, _
         ByRef maxComponentLength As Int32, _
         ByRef nFSOptions As Int32, _
         ByVal strFileSystemName As System.Text.StringBuilder, _
         ByVal nFSNameSize As Int32) As Boolean
        End Function

    End Class
    ''' <summary>
    ''' MD5 of the ASCII bytes, with each byte written as lowercase hex without zero padding. For
    ''' example 0x0A gives "a", so the result is 16 to 32 characters long.
    ''' </summary>
    Public Function 我的新加密方式(ByVal strSource As String, Optional ByVal Code As Short = 32) As String
        Dim md5 As System.Security.Cryptography.HashAlgorithm = System.Security.Cryptography.CryptoConfig.CreateFromName("MD5")
        Dim fromData As Byte() = New System.Text.ASCIIEncoding().GetBytes(strSource)
        Dim targetData As Byte() = md5.ComputeHash(fromData)
        Dim byte2String As String = ""
        Dim i As Integer
        For i = 0 To 15
            byte2String += Hex(targetData(i)).ToLower '这个md5只取用第0到第15byte
        Next i
        Return byte2String
    End Function

    ''' <summary>
    ''' Builds a 20-digit machine ID from the system drive's volume serial; any exception gives the
    ''' fixed fallback of twenty 9s.
    ''' </summary>
    Private Function getUID() As String
        Dim UID As String

        Try
            Dim dwMaxComponentLength As Integer
            Dim dwFlags As Integer

            Dim TmpSrt1 As String

            Dim serialNumber As Long
            Dim TmpSrt2 As String
            Dim TmpSrt3 As String


            Dim lpVolumeNameBuffer As New String(ControlChars.NullChar, 255)
            Dim lpFileSystemNameBuffer As New String(ControlChars.NullChar, 255)

            ' Root of the drive holding the system folder, such as "C:\".
            TmpSrt1 = System.IO.Directory.GetDirectoryRoot( _
                        System.Environment.GetFolderPath(System.Environment.SpecialFolder.System))

            ' A failed call leaves serialNumber at 0, which still yields an ID.
            GetVolumeInformation(TmpSrt1, lpVolumeNameBuffer, 256, _
                                 serialNumber, dwMaxComponentLength, dwFlags, lpFileSystemNameBuffer, 256)

            TmpSrt2 = CStr(serialNumber)

            Dim volumeName As StringBuilder
            volumeName = New StringBuilder(1024)

            Dim vsnNumPtr As Integer
            Dim fileSysNameBuffer As StringBuilder
            fileSysNameBuffer = New StringBuilder(1024)
            Dim bufLength As Integer
            Dim vsn As Integer

            'Initialize the variables
            bufLength = volumeName.Capacity
            vsnNumPtr = 0
            vsn = 0
            LIBWARP.GetVolumeInformation(TmpSrt1, volumeName, bufLength, _
                                         vsn, vsnNumPtr, vsnNumPtr, fileSysNameBuffer, bufLength)

            ' The second serial is written in hex, then each hex character is replaced by its
            ' decimal character code: "1a" becomes "4997".
            TmpSrt3 = Convert.ToString(vsn, 16)
            Dim vsn2 As String = ""

            Dim z As Integer

            For z = 0 To TmpSrt3.Length - 1
                vsn2 = vsn2 & CStr(Asc(TmpSrt3.Substring(z, 1)))
            Next z

            Dim hashed As String = 我的新加密方式(TmpSrt2 & vsn2, 32)    '产生Serial码
            Dim hashDigits As String = ""

            Dim z9 As Integer

            ' Each hash character becomes its character code (48–57 for digits, 97–102 for a–f).
            ' At least 16 characters therefore give at least 32 digits, so taking the first 20
            ' always fits.
            For z9 = 0 To hashed.Length - 1
                hashDigits = hashDigits & Asc(hashed.Substring(z9, 1))
            Next z9

            Dim vlostr As String
            vlostr = hashDigits.Substring(0, 20) '产生最后的20位密码


            If vlostr = "" Then vlostr = "88888888888888888888"   '8888即Ascii码值的56
            UID = vlostr
        Catch ex As Exception  '防止出错
            UID = "99999999999999999999"
        End Try
        Return UID
    End Function
End Class
