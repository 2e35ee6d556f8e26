''' <summary>
''' Holds properties of one media item: type, duration, frame size, audio flag and an FLV flag
''' derived from the type. Only the fields behind the public properties can be read or written from
''' outside. Setting MediaType is the one place IsFlv can change.
''' </summary>
Public Class MetaData
#Region "Private varibles"
    Private _general_size As String
    Private _general_duration As Integer

    Private _general_type As String
    ''' <summary>
    ''' A new instance counts as having audio until IsAduio is set to False.
    ''' </summary>
    Private _general_isaduio As Boolean = True
    ''' <summary>
    ''' Set only by the MediaType setter; there is no other writer.
    ''' </summary>
    Private _general_isflv As Boolean = False
    'Video
    Private _video_width As Integer = 0
    Private _video_height As Integer = 0
    Private _video_bitrate As String
    Private _video_codec As String
    'audio
    Private _audio_samplerate As String
    Private _audio_codec As String
    Private _audio_channel As Integer
    Private _audio_bitrate As String
#End Region

#Region "Public properties"

    Public ReadOnly Property IsFlv As Boolean
        Get
            Return _general_isflv
        End Get
    End Property
    Public Property IsAduio As Boolean
        Get
            Return _general_isaduio
        End Get
        Set(ByVal value As Boolean)
            _general_isaduio = value
        End Set
    End Property
    Public Property MediaType As String
        Get
            Return _general_type
        End Get
        Set(ByVal value As String)
            _general_type = value
            ' The match is case-insensitive, so "video/x-FLV" sets IsFlv. The flag only ever turns
            ' on: a later MediaType without "flv" leaves it True.
            If _general_type.ToLower.Contains("flv") Then _general_isflv = True
        End Set
    End Property
    Public Property Duration As Integer
        Get
            Return _general_duration
        End Get
        Set(ByVal value As Integer)
            _general_duration = value
        End Set
    End Property
    Public Property Width As Integer
        Get
            Return _video_width
        End Get
        Set(ByVal value As Integer)
            _video_width = value
        End Set
    End Property
    Public Property Height As Integer
        Get
            Return _video_height
        End Get
        Set(ByVal value As Integer)
            _video_height = value
        End Set
    End Property



#End Region

End Class
