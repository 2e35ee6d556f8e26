''' <summary>
''' Holds one search result: title, description, link, image URL, loaded image, and a status that
''' starts as SearchStatus.Normal. Each property stores and returns its own field, and each setter
''' wraps the assignment in a Try that discards exceptions.
''' </summary>
Public Class mySearchResult
    Private _title As String
    Private _desc As String
    Private _link As String
    Private _imageUrl As String
    Private _image As Image
    Private _status As SearchStatus = SearchStatus.Normal
    Public Property Status As SearchStatus
        Get
            Return _status
        End Get
        Set(ByVal value As SearchStatus)
            Try
                _status = value
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            Try
                _title = value
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _desc
        End Get
        Set(ByVal value As String)
            Try
                _desc = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Link() As String
        Get
            Return _link
        End Get
        Set(ByVal value As String)
            Try
                _link = value
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' ImageUrl and Image are independent: setting the URL does not load or change Image.
    ''' </summary>
    Public Property ImageUrl() As String
        Get
            Return _imageUrl
        End Get
        Set(ByVal value As String)
            Try
                _imageUrl = value
            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Stores the reference passed in; the caller keeps ownership of the image.
    ''' </summary>
    Public Property Image() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            Try
                _image = value
            Catch ex As Exception
            End Try
        End Set
    End Property
End Class
