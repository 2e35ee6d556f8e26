''' <summary>
''' A list row that shows one format category as an icon and caption, highlights itself when the
''' pointer enters any of its parts, and reports enter and hover to its container with itself as the
''' sender. The FormatCat setter picks the icon and caption, Title sets the caption directly, and
''' both Seleted and the enter handler apply the same highlight colour and arrow image. A field
''' shared by all instances makes the enter event fire only when the pointer moves onto a different
''' item.
''' </summary>
Public Class ItemProfile
    Private _title As String = ""
    Private _image As Image = Nothing
    ''' <summary>
    ''' Highlight colour, applied both on mouse enter and when Seleted is set to True.
    ''' </summary>
    Private _colorMouseOver As Color = Color.FromArgb(8, 65, 2)
    ''' <summary>
    ''' Starts as Color.Empty; the ColorOrg setter stores a colour here and applies it as the
    ''' background in the same step.
    ''' </summary>
    Private _colorOrg As New Color
    Private _format As FormatCat
    Private _selected As Boolean = False
    ''' <summary>
    ''' The item the mouse last entered, one for all items.
    ''' </summary>
    Private Shared ItemProfileMouseEnter As ItemProfile = Nothing

    ''' <summary>
    ''' Both events are raised with the item itself as sender, whichever of its child controls
    ''' received the pointer.
    ''' </summary>
    Public Event myItemProfileMouseEnter As EventHandler
    Public Event myItemProfileMouseHover As EventHandler

    Public Property ColorOrg() As Color
        Get
            Return _colorOrg
        End Get
        Set(ByVal value As Color)
            Try
                _colorOrg = value
                Me.BackColor = _colorOrg
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Setting True applies the highlight; setting False only clears the flag and leaves the
    ''' background and arrow image as they are.
    ''' </summary>
    Public Property Seleted() As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            _selected = value
            If _selected Then
                Me.BackColor = _colorMouseOver
                Me.picNext.Image = My.Resources.profile_next2
            End If
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            Try
                _title = value
                Me.lblTitle.Text = _title
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public Property FormatCat() As FormatCat
        Get
            Return _format
        End Get
        Set(ByVal value As FormatCat)
            Try
                _format = value
                With Me.Pic
                    ' Each case sets both the icon and the caption, so the caption shown comes
                    ' from whichever of Title or FormatCat was set last, while the Title getter
                    ' still returns the value last given to Title. A value with no matching case
                    ' leaves the icon and caption unchanged.
                    Select Case _format
                        Case FormatCat.GeneralVideo
                            .Image = My.Resources.general_video_16
                            Me.lblTitle.Text = "General Video"
                        Case FormatCat.GeneralAudio
                            .Image = My.Resources.general_audio_16
                            Me.lblTitle.Text = "General Audio"
                        Case FormatCat.iPod
                            .Image = My.Resources.ipod_16
                            Me.lblTitle.Text = "iPod"
                        Case FormatCat.iPhone
                            .Image = My.Resources.iphone_16
                            Me.lblTitle.Text = "iPhone"
                        Case FormatCat.AppleTV
                            .Image = My.Resources.apple_tv_16
                            Me.lblTitle.Text = "Apple TV"
                        Case FormatCat.PSP_PS3
                            .Image = My.Resources.psp_16
                            Me.lblTitle.Text = "PSP/PS3"
                        Case FormatCat.MobilePhone
                            .Image = My.Resources.mobile_phone_16
                            Me.lblTitle.Text = "Mobile Phone"
                        Case FormatCat.WindowsMobile
                            .Image = My.Resources.xbox_16
                            Me.lblTitle.Text = "Xbox/Zune"
                        Case FormatCat.PortableDevice
                            .Image = My.Resources.portable_media_16
                            Me.lblTitle.Text = "PMP"
                        Case FormatCat.HDVideo
                            .Image = My.Resources.HD_16
                            Me.lblTitle.Text = "HD Video"
                        Case FormatCat.Animation
                            .Image = My.Resources.flash
                            Me.lblTitle.Text = "Flash"
                        Case FormatCat.WiiDS
                            .Image = My.Resources.wii_and_ds_16
                            Me.lblTitle.Text = "Wii and DS"
                        Case FormatCat.AllProfiles
                            .Image = My.Resources.recent_161
                            Me.lblTitle.Text = "All Profiles"
                    End Select
                End With


            Catch ex As Exception

            End Try

        End Set

    End Property

    ''' <summary>
    ''' Runs for the item and for each child, so moving between the icon, caption and arrow of one
    ''' item repeats the highlight but not the event.
    ''' </summary>
    Private Sub lblTitle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, picNext.MouseEnter, Pic.MouseEnter, Me.MouseEnter
        Me.BackColor = _colorMouseOver
        Me.picNext.Image = My.Resources.profile_next2
        sender = Me
        ' The shared field is never cleared here, so leaving an item and re-entering it without
        ' touching another item raises no second event.
        If ItemProfileMouseEnter IsNot Me Then
            RaiseEvent myItemProfileMouseEnter(sender, e)
            ItemProfileMouseEnter = Me
        End If
    End Sub

    ''' <summary>
    ''' Unlike enter, hover is raised every time, with no check on the shared field.
    ''' </summary>
    Private Sub ItemProfile_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNext.MouseHover, _
    lblTitle.MouseHover, Pic.MouseHover, Me.MouseHover
        sender = Me
        RaiseEvent myItemProfileMouseHover(sender, e)
    End Sub


End Class
