''' <summary>
''' Dark flat text button. Me.BackColor shows as the 1 px border around PanelBg; the caption takes
''' Me.ForeColor. MyClick is gated by isEnabled, unlike Click.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")> _
Public Class ctl_button

    Private colorNormal As Color = Color.FromArgb(50, 50, 50)
    Private colorMouseEnter As Color = Color.FromArgb(64, 64, 64)
    Private colorMouseDown As Color = Color.FromArgb(39, 39, 39)
    Private colorTextDisable As Color = Color.FromArgb(88, 88, 88)

    Public Event MyClick(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Property Title() As String
        Get
            Return lblText.Text
        End Get
        Set(ByVal value As String)
            lblText.Text = (value & "").Trim
            AutoWidth()
        End Set
    End Property

    ''' <summary>
    ''' Some callers set the caption through Text.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return Title
        End Get
        Set(ByVal value As String)
            Title = value
        End Set
    End Property

    Public Property TextFont() As Font
        Get
            Return lblText.Font
        End Get
        Set(ByVal value As Font)
            lblText.Font = value
            AutoWidth()
        End Set
    End Property

    Public Property TextAlign() As ContentAlignment
        Get
            Return lblText.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            lblText.TextAlign = value
        End Set
    End Property

    Private _isAutoSize As Boolean = False
    Public Property IsAutoSize() As Boolean
        Get
            Return _isAutoSize
        End Get
        Set(ByVal value As Boolean)
            _isAutoSize = value
            AutoWidth()
        End Set
    End Property

    Private _isEnabled As Boolean = True
    Public Property isEnabled() As Boolean
        Get
            Return _isEnabled
        End Get
        Set(ByVal value As Boolean)
            _isEnabled = value
            PanelBg.BackColor = colorNormal
            If _isEnabled Then
                lblText.ForeColor = Me.ForeColor
            Else
                lblText.ForeColor = colorTextDisable
            End If
        End Set
    End Property

    ''' <summary>
    ''' The caption width plus 12 px on each side, with 75 as the floor: "OK" gives 75, "Download
    ''' All Videos" about 140.
    ''' </summary>
    Private Sub AutoWidth()
        If Not _isAutoSize Then Exit Sub
        Dim width As Integer = TextRenderer.MeasureText(lblText.Text, lblText.Font).Width + 24
        If width < 75 Then width = 75
        Me.Width = width
    End Sub

#Region "Control"
    Private Sub ctl_button_ForeColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ForeColorChanged
        If _isEnabled Then lblText.ForeColor = Me.ForeColor
    End Sub

    ''' <summary>
    ''' Wired to the children too, since they cover the surface and take the clicks themselves.
    ''' </summary>
    Private Sub ctl_button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, PanelBg.Click, lblText.Click
        If _isEnabled Then RaiseEvent MyClick(Me, EventArgs.Empty)
    End Sub

    Private Sub ctl_button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, PanelBg.MouseDown, lblText.MouseDown
        If _isEnabled Then PanelBg.BackColor = colorMouseDown
    End Sub

    Private Sub ctl_button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, PanelBg.MouseEnter, lblText.MouseEnter
        If _isEnabled Then PanelBg.BackColor = colorMouseEnter
    End Sub

    Private Sub ctl_button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, PanelBg.MouseLeave, lblText.MouseLeave, MyBase.MouseUp, PanelBg.MouseUp, lblText.MouseUp
        PanelBg.BackColor = colorNormal
    End Sub
#End Region

End Class
