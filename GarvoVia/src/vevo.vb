Imports System.Xml, System.Collections, System.IO

Public Class vevo
  Public Shared Function getInfo(ByVal url As String) As VideoInfo
    Dim ResultInfo As New VideoInfo
    Dim data, api, html, session, from As String
    Dim xml As XmlDocument
    Dim xmlnodes As XmlNodeList
    Dim stream As Stream

    Try
      url = Tools.Base64.Encoder(url)

      ' The session is the MD5 of the Base64 address followed by "+" and the salt; the same
      ' encoded address goes in the url field.
      session = Tools.Md5FromString(String.Format("{0}+YOUR_SESSION_SALT", url))
      from = "www.vendor.example"

      data = String.Format("url={0}&session={1}&from={2}", url, session, from)
      api = "http://support.vendor.example/client/youtube-decrypt.php"

      html = EasyHttp.Send(api, data, EasyHttp.HTTPMethod.POST, "http://www.vendor.example/video-download-capture.html", Nothing, from)

      ' A response holding any of these words is logged instead of parsed.
      If html <> "" AndAlso Not html.Contains("Exception") _
        AndAlso Not html.Contains("Error") _
        AndAlso Not html.Contains("invalid request") _
        AndAlso Not html.Contains("invalid args") _
        AndAlso Not html.Contains("unauthorized access") Then

        stream = Tools.GetStreamFromString(html)

        xml = New XmlDocument
        xml.XmlResolver = Nothing
        xml.Load(stream)

        xmlnodes = xml.SelectNodes("/zenvitor/item")

        If Not xmlnodes Is Nothing Then
          ResultInfo.addLogs("  #[request to server] reponse OK! nodes count: " & xmlnodes.Count)

          Dim timeonly As Boolean = False
          Dim DecryptKey As New Hashtable

          ' Each item needs both encrypted and decrypted attributes; a missing one throws and ends
          ' in the Catch.
          For Each node As XmlNode In xmlnodes
            Dim encrypted_ As String = node.Attributes("encrypted").Value.Trim
            Dim decrypted_ As String = node.Attributes("decrypted").Value.Trim

            ' For a repeated encrypted value, the first decrypted value is kept.
            If Not DecryptKey.ContainsKey(encrypted_) Then
              DecryptKey.Add(encrypted_, decrypted_)
            End If
          Next
        Else
          ResultInfo.addLogs("  #[request to server] reponse OK! but nodes is nothing")
        End If


      Else
        ResultInfo.addLogs("  #[request to server] end... " + html)
      End If

    Catch ex As Exception
      ResultInfo.errInfo = "Excepion:" + ex.Message
      Return ResultInfo
    End Try


  End Function

End Class
