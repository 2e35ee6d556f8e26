''' <summary>
''' Builds a button out of three background images: one for normal, one for hover and one for
''' pressed. The title label's colour changes along with the image. Setting ImageNormal also resizes
''' the control to that image, so it should be set before layout depends on the size. When IsEnabled
''' is False, the pointer handlers change nothing and MyClick is not raised. The control and its
''' label share every handler, so the label behaves like part of the button. The DefaultEvent
''' attribute makes MyClick the event the Windows Forms designer opens by default.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")> _
Public Class UC_ConvertButton
    Public Event MyClick()

    Public Property Title() As String
        Set(ByVal value As String)
            ' Whitespace is trimmed, so the getter can return a shorter string than the one that
            ' was set.
            lblTitle.Text = value.Trim
        End Set
        Get
            Return lblTitle.Text
        End Get
    End Property

    Dim image_normal As Image = Nothing
    Dim image_mouse_enter As Image = Nothing
    Dim image_mouse_down As Image = Nothing

    Public Property ImageNormal() As Image
        Set(ByVal value As Image)
            ' Nothing is ignored, which keeps the previous image and size.
            If Not value Is Nothing Then
                image_normal = value
                Me.BackgroundImage = image_normal
                Me.Size = image_normal.Size
            End If
        End Set
        Get
            Return image_normal
        End Get
    End Property

    Public Property ImageMouseEnter() As Image
        Set(ByVal value As Image)
            ' This may be Nothing, in which case hovering leaves the background and text colour
            ' unchanged.
            image_mouse_enter = value
        End Set
        Get
            Return image_mouse_enter
        End Get
    End Property

    Public Property ImageMouseDown() As Image
        Set(ByVal value As Image)
            image_mouse_down = value
        End Set
        Get
            Return image_mouse_down
        End Get
    End Property

    Dim _isEnabled As Boolean = True
    Public Property [IsEnabled]() As Boolean
        Set(ByVal value As Boolean)
            _isEnabled = value
            ' Only the text colour marks the state. The disabled colour is 88,88,88 and the
            ' enabled colour is 144,144,144, which matches what the leave and release handlers
            ' restore. The background image is not changed.
            If Not _isEnabled Then
                lblTitle.ForeColor = Color.FromArgb(88, 88, 88)
            Else
                lblTitle.ForeColor = Color.FromArgb(144, 144, 144)
            End If

        End Set
        Get
            Return _isEnabled
        End Get
    End Property


    Private Sub UC_Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, lblTitle.MouseDown
        If IsEnabled Then
            ' Without a pressed image, a press changes neither the image nor the text colour,
            ' although the click still fires.
            If Not image_mouse_down Is Nothing Then
                Me.BackgroundImage = image_mouse_down
                lblTitle.ForeColor = Color.FromArgb(80, 79, 79)
            End If
        End If
    End Sub

    Private Sub UC_Button_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lblTitle.MouseEnter
        If IsEnabled Then
            If Not image_mouse_enter Is Nothing Then
                Me.BackgroundImage = image_mouse_enter
                lblTitle.ForeColor = Color.FromArgb(153, 153, 153)
            End If
        End If
    End Sub

    Private Sub UC_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lblTitle.MouseLeave
        If IsEnabled Then
            ' Leave and release both restore the normal look. If ImageNormal was never set, the
            ' hover or pressed look stays.
            If Not image_normal Is Nothing Then
                Me.BackgroundImage = image_normal
                lblTitle.ForeColor = Color.FromArgb(144, 144, 144)
            End If
        End If
    End Sub

    Private Sub UC_Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, lblTitle.MouseUp
        If IsEnabled Then
            If Not image_normal Is Nothing Then
                Me.BackgroundImage = image_normal
                lblTitle.ForeColor = Color.FromArgb(144, 144, 144)
            End If
        End If
    End Sub

    Private Sub UC_ConvertButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, lblTitle.Click
        ' Pointer and keyboard clicks alike are blocked while disabled.
        If IsEnabled Then
            RaiseEvent MyClick()
        End If
    End Sub
End Class
