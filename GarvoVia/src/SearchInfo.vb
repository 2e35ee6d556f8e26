''' <summary>
''' One page of video search results.
''' </summary>
Public Class SearchInfo
    Public Enum SearchFrom
        Youtube
    End Enum

    Public Property Entrys As VideoEntry() = {}

    ''' <summary>
    ''' How many videos match the search in all, over every page.
    ''' </summary>
    Public Property TotalResults As Integer = 0

    Public Sub New()
    End Sub

    Public Class VideoEntry
        ''' <summary>
        ''' The watch page address, the one handed to the downloader.
        ''' </summary>
        Public Property Link As String = ""
        Public Property Title As String = ""
        Public Property ImageURL As String = ""
        Public Property Pubdate As String = ""
        Public Property Duration As String = ""
        Public Property VideoID As String = ""
        ''' <summary>
        ''' The feed of videos related to this one (same format as the search feed).
        ''' </summary>
        Public Property RelatedURL As String = ""
        Public Property Description As String = ""
        Public Property Category As String = ""
        Public Property Image As System.Drawing.Image = Nothing
        ''' <summary>
        ''' Counts from the feed; Nothing for an entry made by hand.
        ''' </summary>
        Public Property Statistics As VideoStatistics = Nothing

        Public Sub New()
        End Sub
    End Class

    Public Class VideoStatistics
        Public Property viewCount As String = ""
        Public Property favoriteCount As String = ""
        Public Property numLikes As String = ""
        Public Property numDislikes As String = ""
        Public Property rating_numRaters As String = ""
        Public Property rating_average As String = ""
    End Class
End Class
