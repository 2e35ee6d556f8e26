''' <summary>
''' A help popup menu whose items route to a main-form tab, a website or the update check, and which
''' hides the popup on each click. Captions come from outside through SetTitle. Pointer entry on the
''' menu, its panels and its first item is forwarded as myMouseEnter.
''' </summary>
Public Class myContextMenu_Help
    Public Event myMouseLeave As EventHandler
    Public Event myMouseEnter As EventHandler
    ''' <summary>
    ''' Parameters map to items by name, not by position: Community goes to Item2 and HomePage to
    ''' Item3.
    ''' </summary>
    Public Sub SetTitle(Register As String, HomePage As String, Community As String, Update As String, About As String)
        MyContextMenu_Item1.Title = Register
        MyContextMenu_Item3.Title = HomePage
        MyContextMenu_Item2.Title = Community
        MyContextMenu_Item4.Title = Update
        MyContextMenu_Item6.Title = About
    End Sub
    Private Sub myContextMenu_Help_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter, Panel1.MouseEnter, Panel_BG1.MouseEnter, Panel_BG2.MouseEnter, MyContextMenu_Item1.MouseEnter
        RaiseEvent myMouseEnter(sender, e)
    End Sub

    Private Sub MyContextMenu_Item1_myClick(sender As Object, e As EventArgs) Handles MyContextMenu_Item1.myClick
        Me.Visible = False
        frmMain.ChangeTab(CurrentTab.Reg)
    End Sub
    Public Sub ShowUpdateInfo()
        Try
            ' The update control is only asked to check, with True, once a newer version has
            ' already been found; otherwise a message says this is the latest version. Any
            ' exception is swallowed, so a failure shows nothing.
            If Updates.FoundNewVersion Then
                frmMain.MyUpdate1.CheckForUpdates(True)
                Return
            Else
                Tools.MsgBox.Show(Lang.upLatestVersion, MsgBoxType._OK)
            End If
        Catch : End Try
    End Sub
    Private Sub MyContextMenu_Item4_myClick(sender As Object, e As EventArgs) Handles MyContextMenu_Item4.myClick
        ' The update action runs before the popup is hidden, the reverse of the order used by the
        ' other items.
        ShowUpdateInfo()
        Me.Visible = False
    End Sub

    Private Sub MyContextMenu_Item2_myClick(sender As Object, e As EventArgs) Handles MyContextMenu_Item2.myClick
        Me.Visible = False
        ' The Community item opens App.WebSupport, while Item3 opens App.Website.
        OpenWebsite(App.WebSupport)
    End Sub

    Private Sub MyContextMenu_Item3_myClick(sender As Object, e As EventArgs) Handles MyContextMenu_Item3.myClick
        Me.Visible = False
        OpenWebsite(App.Website)
    End Sub

    Private Sub MyContextMenu_Item6_myClick(sender As Object, e As EventArgs) Handles MyContextMenu_Item6.myClick
        Me.Visible = False
        frmMain.ChangeTab(CurrentTab.About)
    End Sub
End Class
