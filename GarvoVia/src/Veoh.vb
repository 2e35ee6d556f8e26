Imports System.Xml

''' <summary>
''' http://www.veoh.com/browse/v/511n5j64zXTBue3
''' </summary>
Module Veoh
    Public Function getInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim urlApi, html, xmlText, tmpUrl, permlinkId, Title, urlImage As String
        Dim NodeVideoList As XmlNode

        Try

            html = EasyHttp.Send(url)

            Title = Tools.getTitle(html)

            urlImage = Tools.getUrl(Tools.regGet(html, "meta[\s]+name=.*og:image.*content=.*http.*"))

            tmpUrl = Tools.getUrl(Tools.regGet(html, "meta[\s]+name=.*og:video.*content=.*http.*"))
            ' The ID is the permalinkId= value in the og:video address; without it, an empty
            ' result with no error text is returned.
            permlinkId = Tools.regGet(tmpUrl, "permalinkId=\w+").Replace("permalinkId=", "").Trim

            If permlinkId = "" Then Return ResultInfo
            urlApi = String.Format("http://www.veoh.com/api/findByPermalink?permalink={0}", permlinkId)

            xmlText = EasyHttp.Send(urlApi)
            If xmlText = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If
            If xmlText.StartsWith("Exception") Then
                ResultInfo.errInfo = xmlText
                Return ResultInfo
            End If

            Dim newxml As New XmlDocument
            ' With XmlResolver set to Nothing, the parser resolves no external DTDs or entities
            ' named in the response.
            newxml.XmlResolver = Nothing
            newxml.Load(Tools.GetStream(xmlText))

            NodeVideoList = newxml.SelectSingleNode("/rsp/videoList")

            tmpUrl = ""

            If Title <> "" Then ResultInfo.Title = Title
            If ShowImage Then
                If urlImage <> "" Then
                    ResultInfo.urlImage = urlImage
                    ResultInfo.Image = Tools.GetImage(urlImage)
                End If
            End If
            ' Only the first video element under /rsp/videoList is read, and its previewUrl is
            ' used as the download address.
            tmpUrl = NodeVideoList.Item("video").Attributes("previewUrl").Value.Trim

            If tmpUrl = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            Else
                ResultInfo.urlVideo = tmpUrl
                Return ResultInfo
            End If

        Catch ex As Exception
            ' This handler reports the bare exception message, without the prefix the others add.
            ResultInfo.errInfo = ex.Message
            Return ResultInfo
        End Try
    End Function
End Module
