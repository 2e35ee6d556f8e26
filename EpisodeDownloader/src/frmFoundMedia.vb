' Shows a notice for one found media item, lets the user edit its title and queues it as a Record
' download. The constructor stores the item's details and fills the text boxes. Load sets
' localized captions and centers the form over the given parent. On OK, unregistered users first
' pass a limit dialog, and then the item goes to the main form's download panel.
Imports GarvoVia
Public Class frmFoundMedia
    Private _title As String
    Private _type As String
    Private _size As String
    Private _url As String
    Private _cookie As String
    Private _referer As String
    Private _parent As Form
    ''' <summary>
    ''' Set while the limit dialog is open, so a repeated OK click returns at once; it is cleared
    ''' only when that dialog is not cancelled.
    ''' </summary>
    Private UnregNoteIsShow As Boolean = False
    Public Sub New(ByVal Title As String, ByVal Type As String, ByVal Size As String, ByVal URL As String, ByVal Cookie As String, ByVal Referer As String, ByVal Parent As Form)
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        _title = Title
        _type = Type
        _size = Size
        _url = URL
        _cookie = Cookie
        _referer = Referer
        _parent = Parent
        txtTitle.Text = _title
        txtType.Text = _type
        txtUrl.Text = _url
        txtSize.Text = _size
    End Sub
    Private Sub frmFoundMedia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Me
                .Text = Lang.commAttention
                .MyForm1.Title = Lang.commAttention
                .Label5.Text = Lang.downloadFoundMediaFile
                .Label6.Text = Lang.downloadChangeTitle
                .Label1.Text = Lang.commTitle '视频标题
                .Label3.Text = Lang.commSize & ":" '视频大小
                .Label4.Text = Lang.commType '视频格式
                .MyCheckbox_AutoDownload.Title = Lang.commDontShowAgain
                .btnOK.Title = Lang.btnAddToDownload
                .btnCancel.Title = Lang.btnCancel
            End With

            '载入窗体设置
            WindowState = System.Windows.Forms.FormWindowState.Normal
            Icon = My.Resources.logo
            ' Centers over the parent: a parent at Left 100 that is 800 wide and a form 400 wide
            ' give Left = 100 + (800 - 400) / 2 = 300.
            Left = CInt(_parent.Left + (_parent.Width - Width) / 2)
            Top = CInt(_parent.Top + (_parent.Height - Height) / 2)
            WindowState = System.Windows.Forms.FormWindowState.Normal
            Focus()
            Activate()
            Beep()
        Catch ex As Exception
            Log(ex.ToString, True)
        End Try
    End Sub
    Private Sub btnCancel_Click() Handles btnCancel.MyClick
        Close()
    End Sub
    Private Sub btnOK_Click() Handles btnOK.MyClick
        Try
            ' The checkbox means "don't show again", so checking it stores False.
            Config.RecordShowMediaFoundNotice = Not MyCheckbox_AutoDownload.Checked
            If Reg.Registered = False Then
                If UnregNoteIsShow Then
                    Exit Sub
                End If
                UnregNoteIsShow = True
                Dim dresult As System.Windows.Forms.DialogResult
                dresult = frmDownloadUnRegLimt.ShowDialog() '限制提示
                If dresult = Windows.Forms.DialogResult.Cancel Then
                    Me.Close()
                    Exit Sub
                End If
                UnregNoteIsShow = False
            End If
            Dim Title As String = RemoveInvalidChars(txtTitle.Text)
            ' If the cleaned title comes out empty, the title passed to the constructor is used.
            If Title = "" Then
                Title = _title
            End If
            Close()
            frmMain.PanelDownload1.AddToDownload(DownloadType.Record, _url, Title, Nothing, _cookie)
        Catch ex As Exception
            Log(ex.ToString, True)
        End Try
    End Sub


End Class
