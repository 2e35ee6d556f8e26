''' <summary>
''' A dropdown menu control. Each of its five items hides the menu, then switches the main form's
''' tab, starts an update check, or opens the support or home web page. Mouse-enter events from the
''' control, its panels, the line and every item are forwarded as one myMouseEnter event, so a host
''' sees a single hover signal. Mouse-leave events from the same sources reach a handler that raises
''' nothing. Item titles come from the Lang strings and are reapplied by ChangeLanguageText.
''' </summary>
Public Class ctl_context_menu

    Public Event myMouseLeave As EventHandler
    Public Event myMouseEnter As EventHandler

    Private _autosize As Boolean = True
    Public Property isAutoSize() As Boolean
        Get
            Return _autosize
        End Get
        Set(ByVal Value As Boolean)
            _autosize = Value
            ' Setting true sizes the control to the summed heights of the items in p plus 4
            ' pixels: five 22-pixel items give 114. Setting false keeps the current height.
            If _autosize = True Then
                Dim total As Integer = 0
                For Each c As Control In p.Controls
                    total += c.Height
                Next
                Me.Height = total + 4
            End If
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reassigns every item title from Lang. Call it after the language changes so the menu shows
    ''' the new text.
    ''' </summary>
    Public Sub ChangeLanguageText()
        mRegister.Title = Lang.btnRegister
        mHomePage.Title = Lang.menuHomePage
        mHelp.Title = Lang.menuHelp
        mUpdate.Title = Lang.menuCheckUpdates
        mAbout.Title = Lang.menuAbout
    End Sub

    Private Sub myContextMenu_Help_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel_BG1.MouseEnter, Panel_BG2.MouseEnter, p.MouseEnter, pLine.MouseEnter, mRegister.myMouseEnter, mUpdate.myMouseEnter, mHomePage.myMouseEnter, mHelp.myMouseEnter, mAbout.myMouseEnter
        RaiseEvent myMouseEnter(sender, e)
    End Sub

    Private Sub myContextMenu_Help_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, Panel_BG1.MouseLeave, Panel_BG2.MouseLeave, p.MouseLeave, pLine.MouseLeave, mRegister.myMouseLeave, mUpdate.myMouseLeave, mHomePage.myMouseLeave, mHelp.myMouseLeave, mAbout.myMouseLeave
    End Sub

    Private Sub mRegister_myClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mRegister.myClick
        ' Each item handler hides the menu first, so it is already closed when the tab switch,
        ' update check or web page follows.
        Me.Visible = False
        frmMain.ChangeTab(CurrentTab.Reg)
    End Sub

    Private Sub mUpdate_myClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mUpdate.myClick
        Me.Visible = False
        frmMain.MyUpdate1.CheckForUpdates(True)
    End Sub

    Private Sub mHelp_myClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mHelp.myClick
        Me.Visible = False
        Tools.OpenWebsite(App.WebSupport)
    End Sub

    Private Sub mHomePage_myClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mHomePage.myClick
        Me.Visible = False
        Tools.OpenWebsite(App.Website)
    End Sub

    Private Sub mAbout_myClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mAbout.myClick
        Me.Visible = False
        frmMain.ChangeTab(CurrentTab.About)
    End Sub

End Class
