''' <summary>
''' Draws a dark, flat button out of a panel, a text label and a status picture, and raises MyClick
''' instead of relying on Click. Every mouse handler listens to the control and all its children, so
''' hover, press and click behave the same wherever the pointer lands. While IsEnabled is False,
''' those handlers do nothing, and the text and image are shown greyed.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")> _
Public Class ctl_download_button

    Private colorMouseEnter As System.Drawing.Color = Color.FromArgb(64, 64, 64)
    Private colorMouseDown As System.Drawing.Color = Color.FromArgb(39, 39, 39)
    Private colorDisabled As System.Drawing.Color = Color.FromArgb(50, 50, 50)
    Private colorNormal As System.Drawing.Color = Color.FromArgb(50, 50, 50)

    Private colorMouseEnter_Border As System.Drawing.Color = Color.FromArgb(64, 64, 64)
    Private colorMouseDown_Border As System.Drawing.Color = Color.FromArgb(64, 64, 64)
    Private colorDisabled_Border As System.Drawing.Color = Color.FromArgb(64, 64, 64)
    Private colorNormal_Border As System.Drawing.Color = Color.FromArgb(64, 64, 64)

    Private colorTextNormal As System.Drawing.Color = Color.White
    Private colorTextDisable As System.Drawing.Color = Color.FromArgb(64, 64, 64)

    Public Event MyClick(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Property Title() As String
        Get
            Return lblText.Text
        End Get
        Set(ByVal value As String)
            ' The trimmed text goes to both labels: lblAutoWidth is only used to measure the
            ' text's width, and lblText displays it.
            value = value.Trim

            lblAutoWidth.Text = value
            lblText.Text = value

            ' Adds 30 pixels of padding and enforces an 85-pixel minimum. For example, a 40-pixel
            ' measurement gives 70, which is raised to 85, while a 100-pixel measurement gives
            ' 130.
            Dim width As Integer = lblAutoWidth.Width + 30
            If width < 85 Then
                width = 85
            End If
            Me.Width = width
        End Set
    End Property

    Dim _isenable As Boolean = True
    ''' <summary>
    ''' Keeps the unaltered image so that IsEnabled can show a grey copy and later put the original
    ''' back.
    ''' </summary>
    Dim _imageNormal As Image = Nothing
    Public Property Image() As Image
        Get
            Return _imageNormal
        End Get
        Set(ByVal value As Image)
            _imageNormal = value
            Me.picStatus.Image = value
        End Set
    End Property
    Public Property IsEnabled() As Boolean
        Get
            Return _isenable
        End Get
        Set(ByVal value As Boolean)
            _isenable = value

            ' Enabling restores the text colour and the original image.
            If _isenable = True Then
                Me.lblText.ForeColor = colorTextNormal
                Me.picStatus.Image = _imageNormal
            Else
                ' Disabling repaints the border and background, then replaces the picture with a
                ' grey version built from the stored image.
                Me.BackColor = colorDisabled_Border
                Me.PanelBg.BackColor = colorDisabled
                Me.lblText.ForeColor = colorTextDisable
                Me.picStatus.Image = Tools.GetGrayImage(_imageNormal)
            End If
        End Set
    End Property


#Region "Control"
    Public Sub New()
        InitializeComponent()

        Me.BackColor = colorNormal_Border
        Me.PanelBg.BackColor = colorNormal
        Me.lblText.ForeColor = colorTextNormal
    End Sub

    Private Sub UC_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, PanelBg.Click, lblText.Click, picStatus.Click, Panel1.Click
        ' Clicks are ignored while disabled, so subscribers never receive MyClick in that state.
        If IsEnabled = True Then
            RaiseEvent MyClick(Me, Nothing)
        End If
    End Sub

    Private Sub UC_Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, PanelBg.MouseDown, lblText.MouseDown, picStatus.MouseDown, Panel1.MouseDown
        If IsEnabled = True Then
            Me.BackColor = colorMouseDown_Border
            Me.PanelBg.BackColor = colorMouseDown
        End If
    End Sub

    Private Sub UC_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, PanelBg.MouseEnter, lblText.MouseEnter, picStatus.MouseEnter, Panel1.MouseEnter
        If IsEnabled = True Then
            Me.BackColor = colorMouseEnter_Border
            Me.PanelBg.BackColor = colorMouseEnter
        End If
    End Sub

    Private Sub UC_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, PanelBg.MouseLeave, lblText.MouseLeave, picStatus.MouseLeave, Panel1.MouseLeave
        If IsEnabled = True Then
            Me.BackColor = colorNormal_Border
            Me.PanelBg.BackColor = colorNormal
        End If
    End Sub

    ''' <summary>
    ''' Releasing the button returns to the normal colours rather than the hover colours, even if
    ''' the pointer is still over the control.
    ''' </summary>
    Private Sub UC_Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp, PanelBg.MouseUp, lblText.MouseUp, picStatus.MouseUp, Panel1.MouseUp
        If IsEnabled = True Then
            Me.BackColor = colorNormal_Border
            Me.PanelBg.BackColor = colorNormal
        End If
    End Sub
#End Region

End Class
