''' <summary>
''' A tab button drawn from swappable background images, with a title label and a parenthesized
''' count label beside it. Pressing anywhere on it marks it checked, turns both labels orange and
''' raises MyClick, which DefaultEvent makes the event a designer wires by default. While unchecked,
''' hovering shows ImageEnter, and leaving or releasing the mouse restores ImageNormal; once it is
''' checked, these hover changes are skipped. Nothing in this class sets Checked back to False, so
''' deselecting is left to the owner.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")>
Public Class ctl_tab_button

#Region " Data Members "

    Private _image_normal As Image
    Private _image_enter As Image
    Private _image_down As Image

    ''' <summary>
    ''' Backs Count; changing it directly would not refresh the label text.
    ''' </summary>
    Private _count As Integer = 0
    Private _checked As Boolean = False

#End Region

#Region " Events "

    Public Event MyClick As EventHandler

    Public Property ImageNormal() As Image
        Get
            Return _image_normal
        End Get
        Set(value As Image)
            _image_normal = value
            ' The normal image is also shown at once, so the button has a background before any
            ' mouse event.
            Me.BackgroundImage = value
        End Set
    End Property

    Public Property ImageEnter() As Image
        Get
            Return _image_enter
        End Get
        Set(value As Image)
            ' Only stored here; it appears on the next enter while unchecked, and Nothing would
            ' clear the background on hover.
            _image_enter = value
        End Set
    End Property

    Public Property ImageDown() As Image
        Get
            Return _image_down
        End Get
        Set(value As Image)
            _image_down = value
        End Set
    End Property

    Public Property ShowCount() As Boolean
        Get
            Return lblCount.Visible
        End Get
        Set(value As Boolean)
            lblCount.Visible = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(value As String)
            ' Trim throws on Nothing. The count sits one pixel after the auto-sized title, e.g.
            ' Left 64 plus Width 105 gives 170.
            lblTitle.Text = value.Trim
            lblCount.Left = lblTitle.Left + lblTitle.Width + 1
        End Set
    End Property

    Public Property Count() As Integer
        Get
            Return _count
        End Get
        Set(value As Integer)
            _count = value
            ' For example, 5 shows "(5)" and -2 shows "(-2)".
            lblCount.Text = "(" & _count & ")"
        End Set
    End Property

    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            _checked = value

            ' Both branches show ImageNormal, so only the label color marks the checked state, and
            ' any set also drops a hover image.
            If _checked Then
                Me.BackgroundImage = ImageNormal
                lblCount.ForeColor = Color.FromArgb(242, 128, 64)
                lblTitle.ForeColor = Color.FromArgb(242, 128, 64)
            Else
                Me.BackgroundImage = ImageNormal
                lblCount.ForeColor = Color.FromArgb(197, 197, 197)
                lblTitle.ForeColor = Color.FromArgb(197, 197, 197)
            End If
        End Set
    End Property

#End Region

    Private Sub UC_TabNav_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Sets the count label to "(0)" in place of its designer text.
        Count = 0
    End Sub

#Region " Mouse Enter / Leave Events "

    Private Sub UC_TabNav_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown, lblTitle.MouseDown, lblCount.MouseDown
        ' Checked is set before MyClick is raised, so handlers already see the button as checked.
        Checked = True
        RaiseEvent MyClick(sender, e)
    End Sub

    Private Sub UC_TabNav_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter, lblTitle.MouseEnter, lblCount.MouseEnter
        If Not Checked Then
            Me.BackgroundImage = ImageEnter
        End If
    End Sub

    Private Sub UC_TabNav_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave, lblTitle.MouseLeave, lblCount.MouseLeave
        If Not Checked Then
            Me.BackgroundImage = ImageNormal
        End If
    End Sub

    Private Sub UC_TabNav_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp, lblTitle.MouseUp, lblCount.MouseUp
        ' Right after a press Checked is True, so this branch only runs if a MyClick handler set
        ' Checked back to False.
        If Not Checked Then
            Me.BackgroundImage = ImageNormal
        End If
    End Sub

#End Region

End Class
