Imports System.IO
Imports Newtonsoft.Json.Linq

''' <summary>
''' Reader for myvideo.de pages. Any exception in a step is caught and returned as error text on the
''' VideoInfo instead of being thrown.
''' </summary>
Class Myvideo
    Public Shared Function getInfo(url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        ' The id is the first run of digits between slashes. For example, ".../watch/12345/name"
        ' gives "12345".
        Dim id As String = Tools.regGet(Tools.regGet(url, "/\d+/"), "\d+")
        Dim videoSource As String
        Dim sourcehtml As String = File.ReadAllText("g:\myvideo.de")
        Dim title As String = Tools.getTitle(sourcehtml)
        Dim flashvars As String
        Dim strArr() As String
        Dim player_url As String
        Dim s As String
        Dim temp As String
        Dim encxml As String = ""
        Dim connectionurl As String
        Dim Hash As New Hashtable
        Try
            ' When the page has a source tag, the flashvars path below is skipped.
            videoSource = Tools.regGet(sourcehtml, "source src='(.+?)[.]([^.]+)'")
            If videoSource <> "" Then
            Else
                Hash = New Hashtable()
                encxml = ""
                ' Keeps only the text inside the first braces of the flashvars object, with braces
                ' and single quotes removed, so that it splits into key:value pairs.
                flashvars = Tools.regGet(Tools.regGet(sourcehtml, "var flashvars={(.+?)}"), "{.*?}").Replace("{", "").Replace("}", "").Replace("'", "").Trim()
                strArr = flashvars.Split(","c)
                For Each s In strArr
                    If s.Contains(":") Then
                        ' arr(1) is the text between the first and second colon. Anything after a
                        ' second colon is dropped.
                        Dim arr() As String = s.Split(":"c)
                        Dim key As String = arr(0)
                        Dim value As String = arr(1)
                        If key = "_encxml" Then
                            encxml = Tools.UrlDecode(value)
                        Else
                            ' Hashtable.Add throws on a repeated key, so a duplicate flashvars key
                            ' ends in the Catch below.
                            Hash.Add(key, value)
                        End If
                    End If
                Next
                ' Falls back to the main site domain when the flashvars carry none.
                If Not Hash.Contains("domain") Then
                    Hash.Add("domain", "www.myvideo.de")
                End If
                Dim sb As New System.Text.StringBuilder
                ' Hashtable order is unspecified, so the query parameters come out in no fixed
                ' order.
                For Each de As DictionaryEntry In Hash
                    sb.Append(String.Format("&{0}={1}", de.Key, de.Value))
                Next
                player_url = String.Format("{0}?{1}", encxml, sb.ToString().Trim("&"c))
                ' The MTV player type is swapped for a direct request for the D player XML by
                ' video id.
                If player_url.Contains("flash_playertype=MTV") Then
                    vInfo.addLogs("avoiding MTV player")
                    player_url = String.Format("http://www.myvideo.de/dynamic/get_player_video_xml.php?flash_playertype=D&ID={0}&_countlimit=4&autorun=yes", id)
                End If
                Dim GK As String = "YOUR_GK_KEY_HERE"
                Dim crypted_data As String = File.ReadAllText("g:\enc_data.txt")
                ' Each pair of hex digits becomes one char. For example, "4a0f" gives chars 0x4A
                ' and 0x0F.
                Dim data As String = Hex2Binary(crypted_data)
                Dim idMd5 As String = Tools.Md5FromString(id)
                ' The RC4 key is md5(GK & md5(id)), so it differs for every video id.
                Dim rc4Key As String = Tools.Md5FromString(GK & idMd5)

                Dim body As String = __rc4crypt(data, rc4Key)
                temp = ""
                connectionurl = Tools.regGet(body, "connectionurl='(.*?)'")
                If connectionurl <> "" Then
                End If
            End If
        Catch ex As Exception
            vInfo.errInfo = "Excepion:" + ex.Message
            Return vInfo
        End Try
    End Function

    ''' <summary>
    ''' RC4 over chars: a 256-entry key schedule, then each input char is XORed with the next
    ''' keystream value. The same call encrypts and decrypts. An empty key throws
    ''' DivideByZeroException at the Mod.
    ''' </summary>
    Private Shared Function __rc4crypt(ByVal data As String, ByVal key As String) As String
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim z As Integer = 0
        Dim box() As String = Nothing
        Dim temp_swap As String
        Dim k() As Char
        Dim keylength As Integer
        Dim cipher As String = ""
        ' Fills box with 0..255 stored as strings, so the sums below rely on implicit numeric
        ' conversion.
        Do
            ReDim Preserve box(z)
            box(z) = z
            z += 1
        Loop While (z <= 255)
        keylength = key.Length
        k = key.ToCharArray
        For i As Integer = 0 To box.Length - 1
            x = (x + box(i) + compat_ord(k(i Mod keylength))) Mod 256
            temp_swap = box(i)
            box(i) = box(x)
            box(x) = temp_swap
        Next
        x = 0
        y = 0
        For Each c As Char In data
            x = (x + 1) Mod 256
            y = (y + box(x)) Mod 256
            Dim c1 As Char = box(x)
            Dim c2 As Char = box(y)
            box(x) = c2
            box(y) = c1
            ' Each output char is the input code XOR the keystream value. Chr accepts only 0..255.
            cipher = cipher & Chr(compat_ord(c) Xor box((box(x) + box(y)) Mod 256))
        Next
        Return cipher
    End Function

    ''' <summary>
    ''' Expects an even-length string of hex digits. With an odd length, the last Substring throws.
    ''' </summary>
    Private Shared Function Hex2Binary(ByVal hexvalue As String) As String
        Dim arr As New ArrayList
        Dim a As Integer
        Dim b As String
        Dim c As String
        Dim code As Integer
        Dim u As Char
        Dim sb As New System.Text.StringBuilder
        For a = 0 To hexvalue.Length - 1 Step 2
            arr.Add(hexvalue.Substring(a, 2))
        Next
        For Each b In arr
            code = System.Convert.ToInt32(b, 16)
            c = Char.ConvertFromUtf32(code)
            u = ChrW(code)
            sb.Append(u)
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Odd-length input is left-padded with one "0". For example, "abc" becomes "0abc", which gives
    ''' bytes 0x0A and 0xBC.
    ''' </summary>
    Private Shared Function Hex2Base64(ByVal hexvalue As String) As String
        If (hexvalue.Length Mod 2) <> 0 Then
            hexvalue = "0" & hexvalue
        End If
        Dim byteCount As Integer = hexvalue.Length \ 2
        Dim byteValue(byteCount - 1) As Byte
        Dim i As Integer
        Dim strTemp As String
        For i = 0 To byteCount - 1
            strTemp = hexvalue.Substring(2 * i, 2)
            byteValue(i) = System.Convert.ToByte(strTemp, 16)
        Next
        Return System.Convert.ToBase64String(byteValue)
    End Function

    ''' <summary>
    ''' Numeric text gives its number, and anything else gives the code of its first char. For
    ''' example, "7" gives 7 and "a" gives 97.
    ''' </summary>
    Private Shared Function compat_ord(ByVal content As String) As Integer
        If (IsNumeric(content)) Then
            Return CInt(content)
        Else
            Return Asc(content)
        End If
    End Function


End Class
