''' <summary>
''' A strip of share icons, each opening a social site's share page for the application, with a
''' close button that only hides the strip. The hover handlers enlarge and restore icons using the
''' sizes captured by Init. Init must therefore run after the designer layout and before any hover.
''' Otherwise the fields keep their defaults, and hovering would shrink an icon to zero size at the
''' top.
''' </summary>
Public Class ctl_share
  Inherits System.Windows.Forms.UserControl

  ''' <summary>
  ''' One pair of enter and leave values serves all five icons, so restoring is exact only while
  ''' every icon shares the designer size and top of picGooglePlus.
  ''' </summary>
  Dim top_mouse_enter As Integer
  Dim top_mouse_leave As Integer
  Dim size_mouse_enter As Drawing.Size
  Dim size_mouse_leave As Drawing.Size

  Sub ChangeLanguageText()
  End Sub

  Sub Init()
    ' An icon rests at the designer's size and top; under the mouse it fills the strip's height.
    size_mouse_leave = picGooglePlus.Size
    top_mouse_leave = picGooglePlus.Top
    ' For example, a strip 32 pixels high gives a hovered icon of 32x32 at Top 0.
    size_mouse_enter = New Drawing.Size(Me.Height, Me.Height)
    top_mouse_enter = 0
  End Sub

  Private Sub ShareIcon_Click(sender As Object, e As EventArgs) Handles picGooglePlus.Click, picTwitter.Click, picFacebook.Click, picLinkedIn.Click, picMySpace.Click
    Dim selected As PictureBox = DirectCast(sender, PictureBox)

    Dim website As String = Tools.UrlEncode(App.Website)
    ' The placeholder is replaced before encoding, so the app name is encoded too. Of the five
    ' links, only Twitter's uses this text.
    Dim text As String = Tools.UrlEncode(Lang.commShareTextSoftware.Replace("[#AppName#]", App.Name))

    ' Icons are matched by reference. Since only these five raise the event, exactly one branch
    ' sets the url.
    Dim url As String = ""
    If selected Is picGooglePlus Then url = String.Format("https://plusone.google.com/_/+1/confirm?hl=en-US&url={0}", website)
    If selected Is picLinkedIn Then url = "http://www.linkedin.com/shareArticle?mini=true&url=http%3A%2F%2Fwww.showgrabber.example%2F%23.T5JpJnAtUQg.linkedin&title=Episode+Downloader+%E2%80%93+Download+tons+of+free+Episodes%2C+TV+Show+and+Anime&ro=false&summary=&source="
    If selected Is picMySpace Then url = String.Format("http://www.myspace.com/Modules/PostTo/Pages/?u={0}", website)
    If selected Is picFacebook Then url = String.Format("http://www.facebook.com/sharer/sharer.php?u={0}", website)
    If selected Is picTwitter Then url = String.Format("https://twitter.com/intent/tweet?url={0}&text={1}", website, text)

    Tools.OpenWebsite(url)

  End Sub

  Private Sub ShareIcon_MouseEnter(sender As Object, e As EventArgs) Handles picGooglePlus.MouseEnter, picTwitter.MouseEnter, picFacebook.MouseEnter, picLinkedIn.MouseEnter, picMySpace.MouseEnter
    ' Suspending layout applies the size and position change in one layout pass.
    Me.SuspendLayout()
    Dim selected As PictureBox = DirectCast(sender, PictureBox)
    selected.Size = size_mouse_enter
    selected.Top = top_mouse_enter

    ' The site name shown comes from the control name, so picFacebook shows as "Facebook".
    ' Renaming a control changes its tooltip.
    Dim name As String = selected.Name.Replace("pic", "")
    ToolTip1.SetToolTip(selected, Lang.commShareTo & " " & name)
    Me.ResumeLayout()
  End Sub

  Private Sub ShareIcon_MouseLeave(sender As Object, e As EventArgs) Handles picGooglePlus.MouseLeave, picTwitter.MouseLeave, picFacebook.MouseLeave, picLinkedIn.MouseLeave, picMySpace.MouseLeave
    Me.SuspendLayout()
    Dim selected As PictureBox = DirectCast(sender, PictureBox)
    selected.Size = size_mouse_leave
    selected.Top = top_mouse_leave
    Me.ResumeLayout()
  End Sub

  Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
    Me.Visible = False
  End Sub

  Private Sub btnClose_MouseEnter(sender As Object, e As EventArgs) Handles btnClose.MouseEnter
    ToolTip1.SetToolTip(btnClose, Lang.btnClose)
    btnClose.Image = My.Resources.share_delete_hover
  End Sub

  Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
    btnClose.Image = My.Resources.share_delete_normal
  End Sub

End Class
