' A custom button control made of a background panel, a content panel, a picture box and a label.
' It shows hover and press by recoloring the control and its background panel, and it re-raises
' clicks as MyClick. Every one of the five surfaces is wired to the same mouse and click handlers,
' so the whole area acts as a single button. Hover and press colors change only while the control
' is enabled and an image has been set.
Imports System.ComponentModel

''' <summary>
''' Double-clicking the control in the designer creates a MyClick handler rather than Click.
''' </summary>
<DefaultEvent("MyClick")> _
Public Class ctl_convert_button

#Region "get set"

    Public Event MyClick(ByVal sender As Object, ByVal e As EventArgs)

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal v As String)
            ' A Nothing value throws here, because Trim is called on it.
            v = v.Trim()

            lblAuto.Text = v

            lblTitle.Text = v

            ' lblAuto is used only to measure the text width. For example, a 30-pixel label gives
            ' 75, which is raised to 95, while 80 gives 125.
            Dim _width As Integer = lblAuto.Width + 45

            If _width < 95 Then _width = 95
            Me.Width = _width

        End Set
    End Property

    Private image_normal As Image = Nothing
    Public Property Image() As Image
        Get
            Return image_normal
        End Get
        Set(ByVal _image As Image)
            ' Nothing is ignored, so once an image is set it cannot be cleared.
            If _image Is Nothing Then Return

            image_normal = _image
            picImage.Image = image_normal
        End Set
    End Property

    Private _isEnabled As Boolean = True
    Public Property IsEnabled() As Boolean
        Get
            Return _isEnabled
        End Get
        Set(ByVal v As Boolean)
            _isEnabled = v

            ' colorDisabled equals colorNormal and all border colors match, so disabling visibly
            ' changes only the text color.
            If _isEnabled = False Then
                picImage.Image = image_normal
                lblTitle.ForeColor = colorTextDisable
                Me.BackColor = colorDisabled_Border
                PanelBG.BackColor = colorDisabled
            Else
                lblTitle.ForeColor = colorTextNormal
                Me.BackColor = colorNormal_Border
                PanelBG.BackColor = colorNormal
            End If
        End Set
    End Property
#End Region

    Private colorMouseEnter As Color = Color.FromArgb(64, 64, 64)
    Private colorMouseDown As Color = Color.FromArgb(39, 39, 39)
    Private colorDisabled As Color = Color.FromArgb(50, 50, 50)
    Private colorNormal As Color = Color.FromArgb(50, 50, 50)

    ''' <summary>
    ''' All four border colors are equal, so Me.BackColor works as a fixed frame and only PanelBG's
    ''' shade changes.
    ''' </summary>
    Private colorMouseEnter_Border As Color = Color.FromArgb(64, 64, 64)
    Private colorMouseDown_Border As Color = Color.FromArgb(64, 64, 64)
    Private colorDisabled_Border As Color = Color.FromArgb(64, 64, 64)
    Private colorNormal_Border As Color = Color.FromArgb(64, 64, 64)

    Private colorTextNormal As Color = Color.White
    Private colorTextDisable As Color = Color.FromArgb(64, 64, 64)

    Private Sub ctl_convert_button_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = colorNormal_Border
        PanelBG.BackColor = colorNormal
    End Sub

    Private Sub UC_Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PanelBG.MouseDown, PanelContent.MouseDown, picImage.MouseDown, lblTitle.MouseDown
        If IsEnabled = False Then Return
        ' Without an image, hover and press feedback stays off, although clicks are still raised.
        If image_normal Is Nothing Then Return
        Me.BackColor = colorMouseDown_Border
        PanelBG.BackColor = colorMouseDown
    End Sub

    Private Sub UC_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, PanelBG.MouseEnter, PanelContent.MouseEnter, picImage.MouseEnter, lblTitle.MouseEnter
        If IsEnabled = False Then Return
        If image_normal Is Nothing Then Return
        Me.BackColor = colorMouseEnter_Border
        PanelBG.BackColor = colorMouseEnter
    End Sub

    Private Sub UC_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, PanelBG.MouseLeave, PanelContent.MouseLeave, picImage.MouseLeave, lblTitle.MouseLeave
        If IsEnabled = False Then Return
        If image_normal Is Nothing Then Return
        Me.BackColor = colorNormal_Border
        PanelBG.BackColor = colorNormal
    End Sub

    ''' <summary>
    ''' Releasing the button restores the normal color even if the pointer is still over the
    ''' control.
    ''' </summary>
    Private Sub UC_Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, PanelBG.MouseUp, PanelContent.MouseUp, picImage.MouseUp, lblTitle.MouseUp
        If IsEnabled = False Then Return
        If image_normal Is Nothing Then Return
        Me.BackColor = colorNormal_Border
        PanelBG.BackColor = colorNormal
    End Sub

    Private Sub UC_ConvertButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, PanelBG.Click, PanelContent.Click, picImage.Click, lblTitle.Click
        If IsEnabled = False Then Return
        ' The sender is whichever surface received the click, which may be a child control rather
        ' than this control.
        RaiseEvent MyClick(sender, e)
    End Sub
End Class
