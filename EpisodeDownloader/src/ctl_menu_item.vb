''' <summary>
''' Extends a menu item so it carries a file path plus chosen audio and subtitle identifiers, each
''' marked as built-in or plug-in. The path feeds two display names, one of them trimmed to fit a
''' menu, and setting EventType swaps the item's icon.
''' </summary>
Public Class ctl_menu_item
    Inherits ToolStripMenuItem

    ''' <summary>
    ''' This is the default event kind, and no image is assigned by this class when the item is
    ''' constructed.
    ''' </summary>
    Private _type As ToolStripMenuItemEventType = ToolStripMenuItemEventType.NoneEvent
    Public Enum BuildIn_PlugIn
        BuildIn
        PlugIn
    End Enum

    ''' <summary>
    ''' With these defaults, SafeName and ShortName return an empty string until a path is assigned.
    ''' </summary>
    Public Sub New()
        FullName = String.Empty
        AudioID = 0
        AudioType = ctl_menu_item.BuildIn_PlugIn.BuildIn
        SubtitleID = 0
        SubtitleType = ctl_menu_item.BuildIn_PlugIn.BuildIn
    End Sub
    Public Enum ToolStripMenuItemEventType
        No
        Additional
        NoneEvent
    End Enum
    Public Property EventType() As ToolStripMenuItemEventType
        Get
            Return _type
        End Get
        Set(ByVal value As ToolStripMenuItemEventType)
            _type = value
            ' Only Additional and No change Image, so assigning NoneEvent leaves whatever image
            ' the item already shows.
            Select Case _type
                Case ToolStripMenuItemEventType.Additional
                    Me.Image = My.Resources.menu_add_videos
                Case ToolStripMenuItemEventType.No
                    Me.Image = My.Resources.no_audio_subtitle
            End Select
        End Set
    End Property


    Property FullName As String


    ReadOnly Property SafeName As String
        Get
            If Me.FullName IsNot String.Empty Then
                Return IO.Path.GetFileName(Me.FullName)
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property ShortName As String
        Get
            If Me.FullName IsNot String.Empty Then
                Dim tmp_name As String = IO.Path.GetFileName(Me.FullName)
                Dim baseName As String = IO.Path.GetFileNameWithoutExtension(Me.FullName)
                ' Names whose base is longer than 27 characters are cut but keep their extension:
                ' a 30-character base with ".mkv" becomes its first 27 characters, then "...",
                ' then ".mkv", 34 characters in all.
                If baseName.Length > 27 Then
                    tmp_name = baseName.Substring(0, 27) & "..." & IO.Path.GetExtension(Me.FullName)
                End If
                Return tmp_name
            Else
                Return ""
            End If
        End Get
    End Property

    Property AudioID As Integer
    Property AudioType As BuildIn_PlugIn
    Property SubtitleID As Integer
    Property SubtitleType As BuildIn_PlugIn
End Class
