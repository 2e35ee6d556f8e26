Namespace Zenvitor

    ''' <summary>
    ''' Crop of a convert item. The margins are in source pixels. Width and Height are the area left
    ''' inside them, so they follow OriginalWidth and OriginalHeight, which ctl_player sets.
    ''' </summary>
    Public Class CropInfo
        Public Property Enabled As Boolean
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property OriginalWidth As Integer
        Public Property OriginalHeight As Integer
        ''' <summary>
        ''' Source pixels per screen pixel of the preview.
        ''' </summary>
        Public Property OneWidth As Double
        Public Property OneHeight As Double
        Public Property TopLocation As Point
        Public Property RightLocation As Point
        Public Property BottomLocation As Point
        Public Property LeftLocation As Point
        Public Property PlayerLocation As Point
        Public Property TopSize As Size
        Public Property RightSize As Size
        Public Property BottomSize As Size
        Public Property LeftSize As Size
        Public Property PlayerSize As Size

        Public ReadOnly Property Width As Integer
            Get
                Return OriginalWidth - Left - Right
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return OriginalHeight - Top - Bottom
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Picture settings from -90 to 90, and the audio delay in seconds.
    ''' </summary>
    Public Class EffectInfo
        Public Property Enabled As Boolean
        Public Property Brightness As Integer
        Public Property Contrast As Integer
        Public Property Saturation As Integer
        Public Property AudioDelay As Double
    End Class

    ''' <summary>
    ''' Either an external SubtitleFile or, with UseSubtitleID, the built-in track SubtitleID.
    ''' Encoding is a code-page number such as "1252". Size and Pos start at the editor's defaults.
    ''' </summary>
    Public Class SubtitleInfo
        Public Property Enabled As Boolean
        Public Property Count As Integer
        Public Property Delay As Double
        Public Property Encoding As String = ""
        Public Property FontName As String = ""
        Public Property FontPath As String = ""
        Public Property Pos As Integer = 95
        Public Property Size As Integer = 3
        Public Property SubtitleFile As String = ""
        Public Property SubtitleID As Integer
        Public Property UseSubtitleID As Boolean
    End Class

    ''' <summary>
    ''' Enable False means no sound. With UseAudioID the track AudioID is used, otherwise the external
    ''' AudioFile.
    ''' </summary>
    Public Class AudioInfo
        Public Property Enable As Boolean = True
        Public Property AudioFile As String = ""
        Public Property AudioID As Integer
        Public Property Count As Integer
        Public Property MplayerAID As Integer
        Public Property UseAudioID As Boolean = True
    End Class

    ''' <summary>
    ''' Start and end in seconds. The DateTimePicker values are what the editor's pickers showed.
    ''' </summary>
    Public Class TrimInfo
        Public Property Enabled As Boolean
        Public Property StartTime As Integer
        Public Property EndTime As Integer
        Public Property StartTime_DateTimePicker As Date
        Public Property EndTime_DateTimePicker As Date
    End Class

    ''' <summary>
    ''' The converted files to join, in order, with their durations in seconds.
    ''' </summary>
    Public Class VideoMergeInfo
        Public Property Preset As Converter.Profile.Preset
        Public Property Profile As Converter.Profile.ProfileInfo
        Public Property FullName As New List(Of String)
        Public Property Duration As New List(Of Integer)
    End Class

    ''' <summary>
    ''' One live TV channel from the TV list, with what rtmpdump needs to record it.
    ''' </summary>
    Public Class LiveTVInfo
        Public Property title As String
        Public Property swfUrl As String
        Public Property link As String
        Public Property pageUrl As String
        Public Property playPath As String
        Public Property language As String
        Public Property advanced As String
        Public Property resolution As String
        Public Property bitrate As String
        Public Property image As Image
    End Class

End Namespace
