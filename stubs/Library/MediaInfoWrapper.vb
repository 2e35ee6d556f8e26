' MediaInfoWrapper: stand-in for the MediaInfo wrapper that the program reads media files with. It
' calls Debian's libmediainfo (libmediainfo.so.0, package libmediainfo0v5) through the char entry
' points MediaInfoA_*; the wide ones take a 4-byte wchar_t on Linux. Stubs.dll.config maps
' "MediaInfo.dll" to that library under Mono. Everything is read in the constructor, then the
' native handle is released.
Imports System.Runtime.InteropServices
Imports System.Text

Namespace MediaInfoWrapper

    Public Class MediaInfo

        Public Class GeneralStream
            ''' <summary>Duration in milliseconds, "" when unknown.</summary>
            Public Property PlayTime As String
            Public Property CompleteName As String
            ''' <summary>Size in bytes.</summary>
            Public Property FileSize As String
            Public Property Inform As String
        End Class

        Public Class VideoStream
            Public Property Width As Integer
            Public Property Height As Integer
            ''' <summary>Bits per second, "" when the container does not say.</summary>
            Public Property BitRate As String
            Public Property FrameRate As String
            Public Property Inform As String
        End Class

        Public Class AudioStream
            Public Property Inform As String
        End Class

        Public Class TextStream
            Public Property Title As String
            Public Property Codec As String
            Public Property StreamKindID As String
            Public Property LanguageString As String
            Public Property Inform As String
        End Class

        Public ReadOnly Property General As New List(Of GeneralStream)
        Public ReadOnly Property Video As New List(Of VideoStream)
        Public ReadOnly Property Audio As New List(Of AudioStream)
        Public ReadOnly Property Text As New List(Of TextStream)

        Public ReadOnly Property GeneralCount As Integer
            Get
                Return General.Count
            End Get
        End Property

        Public ReadOnly Property VideoCount As Integer
            Get
                Return Video.Count
            End Get
        End Property

        Public ReadOnly Property AudioCount As Integer
            Get
                Return Audio.Count
            End Get
        End Property

        Public ReadOnly Property TextCount As Integer
            Get
                Return Text.Count
            End Get
        End Property

        ''' <summary>
        ''' A file that cannot be opened leaves every list empty.
        ''' </summary>
        Public Sub New(ByVal path As String)
            Dim handle As IntPtr = MediaInfoA_New()
            Try
                MediaInfoA_Option(handle, Utf8("CharSet"), Utf8("UTF-8"))
                If MediaInfoA_Open(handle, Utf8(path)) = IntPtr.Zero Then Return

                For i As Integer = 0 To Count(handle, StreamKind.General) - 1
                    Dim g As New GeneralStream
                    g.PlayTime = GetValue(handle, StreamKind.General, i, "PlayTime")
                    g.CompleteName = GetValue(handle, StreamKind.General, i, "CompleteName")
                    g.FileSize = GetValue(handle, StreamKind.General, i, "FileSize")
                    g.Inform = GetValue(handle, StreamKind.General, i, "Inform")
                    General.Add(g)
                Next

                For i As Integer = 0 To Count(handle, StreamKind.Video) - 1
                    Dim v As New VideoStream
                    v.Width = Val(GetValue(handle, StreamKind.Video, i, "Width"))
                    v.Height = Val(GetValue(handle, StreamKind.Video, i, "Height"))
                    v.BitRate = GetValue(handle, StreamKind.Video, i, "BitRate")
                    v.FrameRate = GetValue(handle, StreamKind.Video, i, "FrameRate")
                    v.Inform = GetValue(handle, StreamKind.Video, i, "Inform")
                    Video.Add(v)
                Next

                For i As Integer = 0 To Count(handle, StreamKind.Audio) - 1
                    Dim a As New AudioStream
                    a.Inform = GetValue(handle, StreamKind.Audio, i, "Inform")
                    Audio.Add(a)
                Next

                For i As Integer = 0 To Count(handle, StreamKind.Text) - 1
                    Dim t As New TextStream
                    t.Title = GetValue(handle, StreamKind.Text, i, "Title")
                    ' "Codec" is an old field name that newer libraries leave empty for many formats
                    ' (SRT among them), so the format name stands in for it.
                    t.Codec = GetValue(handle, StreamKind.Text, i, "Codec")
                    If t.Codec = "" Then t.Codec = GetValue(handle, StreamKind.Text, i, "Format")
                    t.StreamKindID = GetValue(handle, StreamKind.Text, i, "StreamKindID")
                    t.LanguageString = GetValue(handle, StreamKind.Text, i, "Language/String")
                    t.Inform = GetValue(handle, StreamKind.Text, i, "Inform")
                    Text.Add(t)
                Next

                MediaInfoA_Close(handle)
            Finally
                MediaInfoA_Delete(handle)
            End Try
        End Sub

        Private Enum StreamKind
            General = 0
            Video = 1
            Audio = 2
            Text = 3
        End Enum

        Private Shared Function Count(ByVal handle As IntPtr, ByVal kind As StreamKind) As Integer
            ' Stream number -1 asks for the number of streams of that kind.
            Return MediaInfoA_Count_Get(handle, kind, New IntPtr(-1)).ToInt32
        End Function

        Private Shared Function GetValue(ByVal handle As IntPtr, ByVal kind As StreamKind, ByVal number As Integer, ByVal parameter As String) As String
            ' 1 asks for the text of the value, 0 looks the parameter up by its name.
            Dim p As IntPtr = MediaInfoA_Get(handle, kind, New IntPtr(number), Utf8(parameter), 1, 0)
            If p = IntPtr.Zero Then Return ""
            Dim length As Integer = 0
            While Marshal.ReadByte(p, length) <> 0
                length += 1
            End While
            Dim bytes(length - 1) As Byte
            Marshal.Copy(p, bytes, 0, length)
            Return Encoding.UTF8.GetString(bytes)
        End Function

        ''' <summary>
        ''' The library is set to UTF-8, so strings go in as zero-terminated UTF-8 bytes.
        ''' </summary>
        Private Shared Function Utf8(ByVal s As String) As Byte()
            Return Encoding.UTF8.GetBytes(s & ChrW(0))
        End Function

        <DllImport("MediaInfo.dll")>
        Private Shared Function MediaInfoA_New() As IntPtr
        End Function

        <DllImport("MediaInfo.dll")>
        Private Shared Sub MediaInfoA_Delete(ByVal handle As IntPtr)
        End Sub

        <DllImport("MediaInfo.dll")>
        Private Shared Function MediaInfoA_Option(ByVal handle As IntPtr, ByVal optionName As Byte(), ByVal value As Byte()) As IntPtr
        End Function

        <DllImport("MediaInfo.dll")>
        Private Shared Function MediaInfoA_Open(ByVal handle As IntPtr, ByVal fileName As Byte()) As IntPtr
        End Function

        <DllImport("MediaInfo.dll")>
        Private Shared Sub MediaInfoA_Close(ByVal handle As IntPtr)
        End Sub

        <DllImport("MediaInfo.dll")>
        Private Shared Function MediaInfoA_Count_Get(ByVal handle As IntPtr, ByVal kind As StreamKind, ByVal number As IntPtr) As IntPtr
        End Function

        <DllImport("MediaInfo.dll")>
        Private Shared Function MediaInfoA_Get(ByVal handle As IntPtr, ByVal kind As StreamKind, ByVal number As IntPtr, ByVal parameter As Byte(), ByVal kindOfInfo As Integer, ByVal kindOfSearch As Integer) As IntPtr
        End Function

    End Class

End Namespace
