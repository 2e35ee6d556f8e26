''' <summary>
''' A dark-styled clickable control made of a label on a background panel, which turns clicks on the
''' control, the panel or the label into one MyClick event, raised only while enabled. The four
''' mouse handlers recolor the control, panel and label for hover and press, and put back the
''' resting colors on leave or release. Every handler does nothing while disabled, and IsEnabled
''' itself only changes the text color.
''' </summary>
<System.ComponentModel.DefaultEvent("Click")> _
Public Class UC_Button

    Property Title() As String
        Get
            Return lblText.Text
        End Get
        Set(ByVal value As String)
            ' The text is stored trimmed, so setting "  Save " makes Title read back as "Save".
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

    Private _isEnabled As Boolean = True

    Property IsEnabled() As Boolean

        Get
            Return _isEnabled
        End Get

        Set(ByVal value As Boolean)
            _isEnabled = value

            ' Disabled text (88) is darker than the resting 144 used by MouseLeave and MouseUp,
            ' and enabling restores that resting color.
            If _isEnabled = False Then
                lblText.ForeColor = Color.FromArgb(88, 88, 88)
            Else
                lblText.ForeColor = Color.FromArgb(144, 144, 144)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Consumers should handle this argument-less event; the inherited Click still fires while
    ''' disabled.
    ''' </summary>
    Public Event MyClick()

    ''' <summary>
    ''' Clicks on the child panel or label do not reach the control's own Click, so all three
    ''' sources are handled here.
    ''' </summary>
    Private Sub UC_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, PanelBg.Click, lblText.Click
        If _isEnabled Then RaiseEvent MyClick()
    End Sub

    Private Sub UC_Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PanelBg.MouseDown, lblText.MouseDown
        If _isEnabled = False Then Exit Sub
        Me.BackColor = Color.Black
        PanelBg.BackColor = Color.FromArgb(50, 50, 50)
        lblText.ForeColor = Color.FromArgb(80, 79, 79)
        lblText.BackColor = Color.FromArgb(30, 30, 30)
    End Sub

    Private Sub UC_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, PanelBg.MouseEnter, lblText.MouseEnter
        If _isEnabled = False Then Exit Sub
        Me.BackColor = Color.FromArgb(11, 11, 11)
        PanelBg.BackColor = Color.FromArgb(50, 50, 50)
        lblText.ForeColor = Color.FromArgb(153, 153, 153)
        lblText.BackColor = Color.FromArgb(37, 37, 37)
    End Sub

    Private Sub UC_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, PanelBg.MouseLeave, lblText.MouseLeave
        If _isEnabled = False Then Exit Sub
        Me.BackColor = Color.Black
        PanelBg.BackColor = Color.FromArgb(31, 31, 31)
        lblText.ForeColor = Color.FromArgb(144, 144, 144)
        lblText.BackColor = Color.FromArgb(17, 17, 17)
    End Sub

    ''' <summary>
    ''' Release returns to resting colors even with the pointer still inside, so the hover shade
    ''' comes back only on the next MouseEnter.
    ''' </summary>
    Private Sub UC_Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, PanelBg.MouseUp, lblText.MouseUp
        If _isEnabled = False Then Exit Sub
        Me.BackColor = Color.Black
        PanelBg.BackColor = Color.FromArgb(31, 31, 31)
        lblText.ForeColor = Color.FromArgb(144, 144, 144)
        lblText.BackColor = Color.FromArgb(17, 17, 17)
    End Sub
End Class
