' Loads live TV stream entries from the XML file at Config.fileTVList into the shared Streams
' array. Only entries with a non-empty title and a language in a fixed set of categories are kept,
' and Languages counts how many were kept per language. Each stream gets an icon chosen from
' keywords in its title. After loading, a background thread checks how old the list file is and
' returns early if it was written less than a day ago.
Imports System.Xml
Imports System.IO

Public Class TV

    ''' <summary>
    ''' Load fills this with one element per accepted stream, in document order; it stays Nothing if
    ''' no stream passes the filters.
    ''' </summary>
    Public Shared Property Streams As Zenvitor.LiveTVInfo() = Nothing
    ''' <summary>
    ''' Maps each accepted language name to the number of loaded streams in it; SortedList keeps the
    ''' keys in sorted order.
    ''' </summary>
    Public Shared Property Languages As SortedList = Nothing
    ''' <summary>
    ''' Returns at once; the file age check runs on its own thread.
    ''' </summary>
    Public Shared Sub FetchNewstListFromZenvitorNet()
        Dim td As New System.Threading.Thread(AddressOf fetch_tv_list)
        td.Start()
    End Sub
    ''' <summary>
    ''' Any exception, such as an unreadable file, is caught and ignored.
    ''' </summary>
    Private Shared Sub fetch_tv_list()
        Try
            Dim info_file As New IO.FileInfo(Config.fileTVList)
            Dim last_time As Date, new_time As Date, diff As Integer
            last_time = info_file.LastWriteTime
            new_time = Now
            diff = DateDiff(DateInterval.Day, last_time, new_time)

            ' Example: a file written three hours ago gives diff 0, so the method returns here.
            If diff < 1 Then ' not need update for less than 1 day
                Return
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Scans the keys one by one. A new language is added with count 1, and a repeat adds 1, so
    ''' "English", "English", "Music" gives English=2 and Music=1.
    ''' </summary>
    Private Shared Sub addLang(ByVal lang As String)
        If Languages Is Nothing Then Languages = New SortedList

        For Each de As DictionaryEntry In Languages
            Dim k As String = de.Key

            If k = lang Then
                ' The value is held as an Object, so += adds through late binding.
                Languages.Item(k) += 1
                Return
            End If
        Next
        Languages.Add(lang, 1)
    End Sub
    ''' <summary>
    ''' There is no Try here, so a missing or malformed file, or a stream without one of the read
    ''' child elements, throws to the caller.
    ''' </summary>
    Public Shared Sub Load()
        Dim i As Integer = 0
        Dim doc As New XmlDocument
        doc.Load(Config.fileTVList)
        Dim nodes = doc.SelectNodes("/streams/stream")
        For Each node As XmlNode In nodes
            With node
                Dim lang As String = .Item("language").InnerText.Trim
                ' The match is case-sensitive after trimming, so "english" is skipped.
                If lang = "18+" Or lang = "Music" Or lang = "English" Or _
                   lang = "French" Or lang = "German" Or lang = "Spanish" Or _
                   lang = "Sports" Or lang = "Italian" Then

                    Dim title As String = .Item("title").InnerText.Trim
                    If title <> "" Then
                        Dim stream As New Zenvitor.LiveTVInfo
                        stream.title = .Item("title").InnerText.Trim
                        stream.swfUrl = .Item("swfUrl").InnerText.Trim
                        stream.link = .Item("link").InnerText.Trim
                        stream.pageUrl = .Item("pageUrl").InnerText.Trim
                        stream.playPath = .Item("playpath").InnerText.Trim
                        stream.language = lang
                        stream.advanced = .Item("advanced").InnerText.Trim
                        ' Resolution and bitrate come from attributes on the info element, not
                        ' from its text.
                        stream.resolution = .Item("info").Attributes("resolution").Value.Trim
                        stream.bitrate = .Item("info").Attributes("bitrate").Value.Trim
                        stream.image = getImage(stream.title)

                        ' Grows the array by one for each accepted stream, so i counts only kept
                        ' entries.
                        ReDim Preserve Streams(i)
                        Streams(i) = stream
                        i += 1
                        addLang(lang)
                    End If
                End If
            End With
        Next
        FetchNewstListFromZenvitorNet()
    End Sub

    ''' <summary>
    ''' Returns the icon for the first keyword found in the lower-cased title, so order matters:
    ''' "disney xd" is tested before "disney", and a "Disney XD" title gets its own icon.
    ''' </summary>
    Private Shared Function getImage(ByVal title As String) As Image
        title = title.ToLower.Trim
        If title.Contains("abc") Then Return My.Resources.tv_abc
        If title.Contains("bbc") Then Return My.Resources.tv_bbc
        If title.Contains("animal") Then Return My.Resources.tv_animal
        If title.Contains("hbo") Then Return My.Resources.tv_hbo
        If title.Contains("nbc") Then Return My.Resources.tv_nbc
        If title.Contains("mtv") Then Return My.Resources.tv_mtv
        If title.Contains("spike") Then Return My.Resources.tv_spike
        If title.Contains("cartoon") Then Return My.Resources.tv_cartoon
        If title.Contains("cbs") Then Return My.Resources.tv_cbs
        If title.Contains("cinemax") Then Return My.Resources.tv_cinemax
        If title.Contains("cnn") Then Return My.Resources.tv_cnn
        If title.Contains("comedy") Then Return My.Resources.tv_comedy
        If title.Contains("disney xd") Then Return My.Resources.tv_disxd
        If title.Contains("disney") Then Return My.Resources.tv_disney
        If title.Contains("discovery") Then Return My.Resources.tv_abc
        If title.Contains("espn") Then Return My.Resources.tv_espn
        If title.Contains("fox") Then Return My.Resources.tv_fox
        If title.Contains("fx") Then Return My.Resources.tv_fx
        If title.Contains("history") Then Return My.Resources.tv_history
        If title.Contains("national geo") Then Return My.Resources.tv_ngc
        If title.Contains("starz") Then Return My.Resources.tv_starz
        If title.Contains("syfy") Then Return My.Resources.tv_syfy
        If title.Contains("tbs") Then Return My.Resources.tv_tbs
        If title.Contains("tnt") Then Return My.Resources.tv_tnt
        If title.Contains("travel") Then Return My.Resources.tv_travel
        If title.Contains("universal") Then Return My.Resources.tv_uni
        If title.Contains("usa hd") Then Return My.Resources.tv_usa
        If title.Contains("tnt") Then Return My.Resources.tv_tnt
        If title.Contains("tnt") Then Return My.Resources.tv_tnt
        If title.Contains("tnt") Then Return My.Resources.tv_tnt
        ' When no keyword matches, the stream's image is Nothing.
        Return Nothing
    End Function

End Class
