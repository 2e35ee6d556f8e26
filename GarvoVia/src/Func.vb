''' <summary>
''' State shared by the site parsers during one GetInfo call.
''' </summary>
Friend Module Func
    ''' <summary>
    ''' Who asked for the lookup; set by GarvoVia.GetInfo. Parsers fill title and picture only for
    ''' FromType.Download.
    ''' </summary>
    Public from As FromType = FromType.Download

    ''' <summary>
    ''' The text a parser reports when the page holds no usable video link.
    ''' </summary>
    Public Function ErrorMsg() As String
        Return "We are sorry, the video was not found or is not available."
    End Function
End Module
