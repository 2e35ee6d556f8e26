Imports System.Net
Imports System.Web.HttpUtility

''' <summary>
''' Tf1/Wat
''' </summary>
Module TF1
    Public Function GetInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim html, Title, urlSwf, finalUrl, ID, playerUrl, urlDown, urlImage As String
        Dim wr As HttpWebRequest
        Dim wResp As HttpWebResponse
        Try
            html = EasyHttp.Send(url)
            If html = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If
            If html.StartsWith("Exception") Then
                ResultInfo.errInfo = html
                Return ResultInfo
            End If

            Title = Tools.getTitle(html)

            If Func.from = FromType.Download Then
                If ShowImage Then
                    ' The thumbnail is a fixed image, not one taken from the page.
                    urlImage = "http://s.tf1.fr/mmdia/i/70/7/2763707tvyhu.png?v=2"

                    If urlImage <> "" Then
                        ResultInfo.urlImage = urlImage
                        ResultInfo.Image = Tools.GetImage(urlImage)
                    End If
                End If

                If Title <> "" Then
                    ResultInfo.Title = Title
                End If
            End If

            ' Quotes are stripped first; the player address then runs up to the first comma, which
            ' separates it from the width argument.
            urlSwf = Tools.regGet(html, "http://www.wat.tv/swfpu/.*,width").Replace("""", "")

            playerUrl = ""
            If urlSwf <> "" Then
                playerUrl = urlSwf.Substring(0, urlSwf.IndexOf(",")).Trim

            Else
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If


            finalUrl = ""

            ' Only the final address after redirects is used, because its query string carries
            ' videoId; the response body is not read.
            wr = System.Net.WebRequest.Create(playerUrl)
            With wr
                .Method = "GET"
                .UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; SV1; .NET CLR 1.1.4322)"
                .AllowAutoRedirect = True
            End With
            wResp = wr.GetResponse
            finalUrl = wResp.ResponseUri.ToString
            wResp.Close()

            If finalUrl = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If


            ID = "" : urlDown = ""

            ' videoId= must be its own ?- or &-separated item; if it is absent, ID stays empty and the
            ' content request goes to the bare interface path.
            For Each item As String In finalUrl.Split(New Char() {"?"c, "&"c})
                If item.StartsWith("videoId=") Then
                    ID = item.Substring(item.IndexOf("=") + 1).Trim
                    Exit For
                End If
            Next

            html = EasyHttp.Send("http://www.wat.tv/interface/contentv2/" + ID)

            urlDown = Tools.getUrl(Tools.regGet(html, "files.*id.*flv").Replace("\", ""))

            If urlDown <> "" Then
                ResultInfo.urlVideo = urlDown
                Return ResultInfo
            Else
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If


        Catch ex As Exception
            ResultInfo.errInfo = "Excepion:" + ex.Message
            Return ResultInfo
        End Try
    End Function


End Module
