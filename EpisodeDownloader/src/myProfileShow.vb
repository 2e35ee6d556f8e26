''' <summary>
''' Displays the currently chosen conversion profile as an icon and a title, and raises myClick when
''' any part of it is clicked. Setting Format swaps the icon to match the category, setting Title
''' updates the label and its tooltip, and Index is only stored for callers to read. The fields
''' start on an iPod profile, so something is shown before any choice is made. Entering or leaving
''' the label, the icon or the control itself switches between two background images.
''' </summary>
Public Class myProfileShow
    Private _title As String = "iPod Video MPEG-4 (*.mp4)"
    Private _index As Integer = 20
    Public Event myClick As EventHandler
    Private _format As FormatCat = FormatCat.iPod

    Public Property Format As FormatCat
        Get
            Return _format
        End Get
        Set(ByVal value As FormatCat)
            Try
                _format = value
                With pic
                    ' A category with no case here, such as Null, leaves the previous icon in
                    ' place.
                    Select Case _format
                        Case FormatCat.GeneralVideo
                            .Image = My.Resources.general_video_16
                        Case FormatCat.GeneralAudio
                            .Image = My.Resources.general_audio_16
                        Case FormatCat.iPod
                            .Image = My.Resources.ipod_16
                        Case FormatCat.iPhone
                            .Image = My.Resources.iphone_16
                        Case FormatCat.AppleTV
                            .Image = My.Resources.apple_tv_16
                        Case FormatCat.PSP_PS3
                            .Image = My.Resources.ps3_16
                        Case FormatCat.MobilePhone
                            .Image = My.Resources.mobile_phone_16
                        Case FormatCat.WindowsMobile
                            .Image = My.Resources.windows_mobile_16
                        Case FormatCat.PortableDevice
                            .Image = My.Resources.portable_media_16
                        Case FormatCat.HDVideo
                            .Image = My.Resources.HD_16
                        Case FormatCat.Animation
                            .Image = My.Resources.flash
                        Case FormatCat.AllProfiles
                            .Image = My.Resources.recent_161
                        Case FormatCat.WiiDS
                            .Image = My.Resources.wii_and_ds_16
                    End Select
                End With
            Catch ex As Exception

            End Try

        End Set
    End Property

    Public Property Title As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            Try
                _title = value
                lblTitle.Text = _title
                ' The tooltip repeats the title so the full text can still be read on hover.
                ToolTip1.SetToolTip(lblTitle, _title)
            Catch ex As Exception

            End Try

        End Set
    End Property

    Public Property Index As Integer
        Get
            Return _index
        End Get
        Set(ByVal value As Integer)
            Try
                _index = value
            Catch ex As Exception

            End Try

        End Set
    End Property

    ''' <summary>
    ''' One handler serves the label, the icon and the control, so subscribers see a click anywhere
    ''' on it as a single event.
    ''' </summary>
    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.Click, pic.Click, Me.Click
        ' Replacing sender with Me means listeners always receive this control, never the inner
        ' label or picture.
        sender = Me
        RaiseEvent myClick(sender, e)
    End Sub

    Private Sub myProfileShow_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, pic.MouseEnter, Me.MouseEnter
        ' Enter and leave are wired to the same three controls, so the background image follows
        ' the pointer over any part of the control.
        Me.BackgroundImage = My.Resources.convertProfile2
    End Sub

    Private Sub myProfileShow_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseLeave, pic.MouseLeave, Me.MouseLeave
        Me.BackgroundImage = My.Resources.convertProfile1
    End Sub
End Class
