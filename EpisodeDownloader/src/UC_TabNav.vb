''' <summary>
''' A clickable tab button whose background image and label colours show its hover and checked
''' state. Pressing the mouse on the control or on either label marks the tab checked and raises
''' MyClick, which is the default event in the designer. Hover and release swap between the enter
''' and normal images only while the tab is unchecked. Setting the title also places the count label
''' right after it.
''' </summary>
<System.ComponentModel.DefaultEvent("MyClick")> _
Public Class UC_TabNav

    Public Event MyClick()

    Private _image_normal As Image
    Private _image_enter As Image
    Private _image_down As Image
    Private _count As Integer = 0
    Private _checked As Boolean = False


    Public Property ImageNormal() As Image
        Get
            Return _image_normal
        End Get
        Set(ByVal Value As Image)
            _image_normal = Value
            ' The normal image is shown at once, while the enter image appears only on hover.
            Me.BackgroundImage = Value
        End Set
    End Property

    Public Property ImageEnter() As Image
        Get
            Return _image_enter
        End Get
        Set(ByVal Value As Image)
            _image_enter = Value
        End Set
    End Property

    Public Property ImageDown() As Image
        Get
            Return _image_down
        End Get
        Set(ByVal Value As Image)
            _image_down = Value
        End Set
    End Property

    Public Property ShowCount() As Boolean
        Get
            Return Me.lblCount.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.lblCount.Visible = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return Me.lblTitle.Text
        End Get
        Set(ByVal value As String)
            Me.lblTitle.Text = value.Trim
            ' The count is repositioned only here, one pixel right of the title; a title at left
            ' 10 with width 50 puts it at 61.
            Me.lblCount.Left = Me.lblTitle.Left + Me.lblTitle.Width + 1
        End Set
    End Property

    Public Property Count() As Integer
        Get
            Return _count
        End Get
        Set(ByVal Value As Integer)
            _count = Value
            ' Shows the number in parentheses, so 5 becomes "(5)".
            Me.lblCount.Text = "(" & _count & ")"
        End Set
    End Property


    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal Value As Boolean)
            _checked = Value
            ' Checked uses orange text and unchecked uses grey; both branches reset the background
            ' to the normal image, which drops any hover image.
            If _checked Then
                Me.BackgroundImage = ImageNormal
                Me.lblCount.ForeColor = Color.FromArgb(242, 128, 64)
                Me.lblTitle.ForeColor = Color.FromArgb(242, 128, 64)
            Else
                Me.BackgroundImage = ImageNormal
                Me.lblCount.ForeColor = Color.FromArgb(197, 197, 197)
                Me.lblTitle.ForeColor = Color.FromArgb(197, 197, 197)
            End If
        End Set
    End Property

    Private Sub UC_TabNav_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The count label starts reading "(0)", whatever text the designer gave it.
        Me.Count = 0

    End Sub

    ''' <summary>
    ''' A press on either label acts like a press on the control; Checked is set before MyClick, so
    ''' handlers see the new state.
    ''' </summary>
    Private Sub UC_TabNav_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, lblCount.MouseDown, lblTitle.MouseDown
        Checked = True
        RaiseEvent MyClick()
    End Sub

    Private Sub UC_TabNav_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, lblCount.MouseEnter, lblTitle.MouseEnter
        ' A checked tab keeps its look until a caller sets Checked to False.
        If Checked Then Return
        Me.BackgroundImage = ImageEnter

    End Sub

    Private Sub UC_TabNav_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, lblCount.MouseLeave, lblTitle.MouseLeave
        If Checked Then Return
        Me.BackgroundImage = ImageNormal
    End Sub

    Private Sub UC_TabNav_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp, lblCount.MouseUp, lblTitle.MouseUp
        If Checked Then Return
        Me.BackgroundImage = ImageNormal
    End Sub
End Class
