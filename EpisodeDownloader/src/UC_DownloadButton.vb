''' <summary>
''' The plain button's styling, with a status picture added and a second inner panel. The Image
''' setter records the picture as the unaltered image, and IsEnabled shows either that image or what
''' GetGrayImage returns for it. Clicks and mouse events from the control, both panels, the label
''' and the picture all go to the same handlers. These raise MyClick and recolor the parts only
''' while IsEnabled is True. The press and hover shades go on Panel1 rather than on the label's
''' background.
''' </summary>
<System.ComponentModel.DefaultEvent("Click")> _
Public Class UC_DownloadButton

    Property Title() As String
        Get
            Return lblText.Text
        End Get
        Set(ByVal value As String)
            lblText.Text = value.Trim
        End Set
    End Property

    Property myFont() As Font
        Get
            Return lblText.Font
        End Get
        Set(ByVal value As Font)
            lblText.Font = value
        End Set
    End Property

    ''' <summary>
    ''' The picture to restore on enable; it stays Nothing until Image or IsEnabled fills it.
    ''' </summary>
    Private _isenable As Boolean = True
    Private _imageNormal As Image = Nothing

    Public Property Image() As Image
        Get
            Return picStatus.Image
        End Get
        Set(ByVal value As Image)
            ' Storing the value here as well makes it the image that a later enable brings back,
            ' not whatever picture was shown before.
            _imageNormal = value
            picStatus.Image = value
        End Set
    End Property

    Property IsEnabled() As Boolean

        Get
            Return _isenable
        End Get

        Set(ByVal value As Boolean)
            _isenable = value

            ' If Image was never set, take the designer icon shown now as the unaltered image.
            If _imageNormal Is Nothing Then _imageNormal = picStatus.Image
            If _isenable Then
                lblText.ForeColor = Color.FromArgb(144, 144, 144)
                picStatus.Image = _imageNormal
            Else
                lblText.ForeColor = Color.FromArgb(88, 88, 88)
                ' GetGrayImage is called anew on every disable, always from the stored image.
                picStatus.Image = GetGrayImage(_imageNormal)
            End If
        End Set
    End Property

    Public Event MyClick()

    ''' <summary>
    ''' All five parts are listed because clicks on child controls do not bubble up to the control
    ''' itself.
    ''' </summary>
    Private Sub UC_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, PanelBg.Click, lblText.Click, picStatus.Click, Panel1.Click
        If IsEnabled Then RaiseEvent MyClick()
    End Sub

    Private Sub UC_Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PanelBg.MouseDown, lblText.MouseDown, picStatus.MouseDown, Panel1.MouseDown
        If IsEnabled = False Then Exit Sub
        Me.BackColor = Color.Black
        PanelBg.BackColor = Color.FromArgb(50, 50, 50)
        lblText.ForeColor = Color.FromArgb(80, 79, 79)
        ' The pressed shade goes on Panel1, the panel behind the label and picture, while PanelBg
        ' takes the lighter 50 border tone.
        Panel1.BackColor = Color.FromArgb(30, 30, 30)
    End Sub

    Private Sub UC_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, PanelBg.MouseEnter, lblText.MouseEnter, picStatus.MouseEnter, Panel1.MouseEnter
        If IsEnabled = False Then Exit Sub
        Me.BackColor = Color.FromArgb(11, 11, 11)
        PanelBg.BackColor = Color.FromArgb(50, 50, 50)
        lblText.ForeColor = Color.FromArgb(153, 153, 153)
        ' Hover colors match UC_Button's exactly, with Panel1 taking the shade the plain button
        ' gives its label.
        Panel1.BackColor = Color.FromArgb(37, 37, 37)
    End Sub

    Private Sub UC_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, PanelBg.MouseLeave, lblText.MouseLeave, picStatus.MouseLeave, Panel1.MouseLeave
        If IsEnabled = False Then Exit Sub
        Me.BackColor = Color.Black
        PanelBg.BackColor = Color.FromArgb(31, 31, 31)
        lblText.ForeColor = Color.FromArgb(144, 144, 144)
        Panel1.BackColor = Color.FromArgb(17, 17, 17)
    End Sub

    ''' <summary>
    ''' Release restores the resting colors, the same ones MouseLeave sets, even if the pointer is
    ''' still over the control.
    ''' </summary>
    Private Sub UC_Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, PanelBg.MouseUp, lblText.MouseUp, picStatus.MouseUp, Panel1.MouseUp
        If IsEnabled = False Then Exit Sub
        Me.BackColor = Color.Black
        PanelBg.BackColor = Color.FromArgb(31, 31, 31)
        lblText.ForeColor = Color.FromArgb(144, 144, 144)
        Panel1.BackColor = Color.FromArgb(17, 17, 17)
    End Sub
End Class
