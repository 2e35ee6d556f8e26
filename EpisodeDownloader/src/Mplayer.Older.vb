Namespace Zenvitor

    ''' <summary>
    ''' The members the older player control (UC_VideoPlayer) asks of the player besides those of
    ''' Mplayer.vb.
    ''' </summary>
    Partial Public Class Mplayer

        ''' <summary>
        ''' The options of the last CreatMplayerArguments, as the next Play passes them.
        ''' </summary>
        Public ReadOnly Property Arguments As String
            Get
                Return _arguments
            End Get
        End Property

        ''' <summary>
        ''' Plays audio track id (mplayer's -aid number).
        ''' </summary>
        Public Sub SetAudioID(ByVal id As Integer)
            SendCommand("switch_audio " & id)
        End Sub

        ''' <summary>
        ''' Adds a subtitle file to the playing file's subtitles.
        ''' </summary>
        Public Sub LoadSubtitle(ByVal fileName As String)
            SendCommand("sub_load """ & fileName & """")
        End Sub

    End Class

End Namespace
