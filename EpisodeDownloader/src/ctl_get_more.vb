''' <summary>
''' A clickable "get more" row that shows a localized title and raises MyClick when any part of it
''' is clicked. It holds paging and search-type values for whoever handles the event, and it
''' recolors itself on mouse enter and leave.
''' </summary>
Public Class ctl_get_more
    Public Event MyClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Property CurrentPage As Integer = 0
    Public Property NextPage As Integer = 0
    Public Property SearchType As SearchType = SearchType.Video
    Private Color_MouseHover_BG As Color = Color.FromArgb(50, 50, 50)
    Private Color_MouseHover_Line As Color = Color.FromArgb(24, 24, 24)
    Private Color_MouseLeave As Color = Color.FromArgb(39, 39, 39)
    Private Color_Selected As Color = Color.FromArgb(68, 68, 68)
    Private Color_Selected_BG As Color = Color.FromArgb(50, 50, 50)

    Sub New()
        InitializeComponent()
        Me.Title = Lang.commGetMore
    End Sub

    Public Property Title As String
        Get
            Return Me.lblTitle.Text
        End Get
        Set(ByVal value As String)
            Me.lblTitle.Text = value
        End Set
    End Property

    ''' <summary>
    ''' On hover, the control and its inner panel get different colors. On leave and on load, both
    ''' return to the same single color.
    ''' </summary>
    Private Sub ItemSearch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, Panel_BG.MouseEnter
        Me.BackColor = Color_MouseHover_Line
        Panel_BG.BackColor = Color_MouseHover_BG
    End Sub

    Private Sub ctl_get_more_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color_MouseLeave
        Panel_BG.BackColor = Color_MouseLeave
    End Sub

    Private Sub ItemSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lblTitle.MouseLeave, Panel_BG.MouseLeave
        Me.BackColor = Color_MouseLeave
        Panel_BG.BackColor = Color_MouseLeave
    End Sub

    ''' <summary>
    ''' Clicks on the label, the panel or the control itself all raise MyClick with Me as sender.
    ''' Listeners therefore always receive this control, not the inner part that was clicked.
    ''' </summary>
    Private Sub lblTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.Click, Panel_BG.Click, Me.Click
        RaiseEvent MyClick(Me, e)
    End Sub
End Class
