''' <summary>
''' A single clickable menu entry made of a title label and an image that highlights on hover, shows
''' a selected look and raises OptionsMenuClick with itself when any part is clicked. Clicking sets
''' Selected before the event fires, so handlers already see the entry as selected.
''' </summary>
Public Class ctl_options_menu

    Public Event OptionsMenuClick(ByVal sender As ctl_options_menu)
    Public Property MenuTitle() As String
        Get
            Return lblTitle.Text.Trim
        End Get
        Set(value As String)
            lblTitle.Text = value.Trim
        End Set
    End Property

    Public Property MenuImage() As Image
        Get
            Return picImage.BackgroundImage
        End Get
        Set(value As Image)
            picImage.BackgroundImage = value
        End Set
    End Property

    Private _selected As Boolean = False
    Private _title_font As Font = Nothing
    Public Property Selected() As Boolean
        Get
            Return _selected
        End Get
        Set(value As Boolean)
            ' Each change builds a new bold or regular title font from the control's own Font and
            ' disposes the font it created on the previous change.
            _selected = value
            If _selected Then
                Me.BackColor = color_selected
                lblTitle.Font = New Font(Font.FontFamily, Font.Size, Drawing.FontStyle.Bold)
                lblTitle.ForeColor = Color.White
            Else
                Me.BackColor = color_unselected
                lblTitle.Font = New Font(Font.FontFamily, Font.Size, Drawing.FontStyle.Regular)
                lblTitle.ForeColor = Color.Silver
            End If
            If _title_font IsNot Nothing AndAlso _title_font IsNot lblTitle.Font Then _title_font.Dispose()
            _title_font = lblTitle.Font
            Exit Property
        End Set
    End Property

    Private color_selected As Color = Color.FromArgb(82, 152, 4)
    Private color_unselected As Color = Color.Transparent
    Private color_mouse_enter As Color = Color.FromArgb(64, 64, 64)

    Private Sub lblTitle_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter, lblTitle.MouseEnter, picImage.MouseEnter
        ' Hover colouring is skipped while selected so the green background stays; the three
        ' Handles sources make the label and picture react like the control itself.
        If Not Selected Then
            Me.BackColor = color_mouse_enter
        End If
        Exit Sub
    End Sub

    Private Sub lblTitle_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave, lblTitle.MouseLeave, picImage.MouseLeave
        If Not Selected Then
            Me.BackColor = color_unselected
        End If
        Exit Sub
    End Sub

    Private Sub lblTitle_Click(sender As Object, e As EventArgs) Handles MyBase.Click, lblTitle.Click, picImage.Click
        ' Nothing here sets Selected back to False, so clicking an already selected entry just
        ' raises the event again.
        Selected = True
        RaiseEvent OptionsMenuClick(Me)
        Exit Sub
    End Sub

  
End Class
