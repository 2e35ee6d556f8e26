''' <summary>
''' A row that shows one profile's format icon and "to &lt;format&gt;" title, docked to the top of
''' its container. When the pointer enters the row or any of its child controls, an unselected row
''' selects itself. Selecting it paints the dark highlight, shows the next arrow, and raises
''' MouseEntered and then MouseHovered. Setting Selected to False clears the highlight and the arrow
''' and raises nothing.
''' </summary>
Public Class ctl_profile_left
    Public Event MouseHovered(ByVal sender As ctl_profile_left, ByVal profile As Converter.Profile.ProfileInfo)
    Public Event MouseEntered(ByVal sender As ctl_profile_left, ByVal profile As Converter.Profile.ProfileInfo)
    Dim color_enter As Color = Color.FromArgb(64, 64, 64)
    Dim color_leave As Color = Color.Transparent
    Private _Selected As Boolean = False
    ''' <summary>
    ''' Every set to True raises MouseEntered, even when the row is already selected. This applies
    ''' both to outside callers and to the enter handler.
    ''' </summary>
    Public Property Selected() As Boolean
        Get
            Return _Selected
        End Get
        Set(ByVal value As Boolean)
            _Selected = value
            If _Selected Then
                Me.BackColor = color_enter
                Me.picNext.Image = My.Resources.profile_next1
                RaiseEvent MouseEntered(Me, Profile)
            Else
                Me.BackColor = color_leave
                Me.picNext.Image = Nothing
                _RaiseEvent = False
            End If
        End Set
    End Property
    Dim _RaiseEvent As Boolean = False


    Public Property Profile As Converter.Profile.ProfileInfo
    Public Sub New(ByVal _profile As Converter.Profile.ProfileInfo)
        InitializeComponent()
        Me.Profile = _profile
        Me.lblTitle.Text = "to " & _profile.Format
        Me.picImage.Image = Converter.Profile.GetProfileImage(_profile.Format)
        Me.Dock = DockStyle.Top
        ' The `/` operator yields a Double, which is rounded back to Integer. For example, a
        ' height of 40 and an image of 32 give 4.
        Me.picImage.Top = (Me.Height - Me.picImage.Height) / 2
        Me.lblTitle.Top = (Me.Height - Me.lblTitle.Height) / 2
    End Sub

    Private Sub ctl_profile_left_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, lblTitle.MouseEnter, picImage.MouseEnter, picNext.MouseEnter
        ' This guard stops moves between child controls of a selected row from firing the events
        ' again.
        If Not _Selected Then
            Selected = True
            RaiseEvent MouseHovered(Me, Me.Profile)
        End If
    End Sub
End Class
