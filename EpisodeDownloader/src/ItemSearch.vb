' A user control that shows one search result with a thumbnail, title, description, publication
' text and a status marker. Setting the image URL starts a background thread that downloads the
' picture and hands it back to the UI thread. Hovering over the control or any child highlights
' the whole item, and leaving restores the base colour. Clicking the picture, title or description
' passes the link, a trimmed title and the image to the main form's download panel. If that
' succeeds, the status marker is shown, an event is raised and the main form switches to its
' download tab.
Imports System
Imports System.Threading
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Public Class ItemSearch


    ''' <summary>
    ''' On hover the outer control takes the line shade and Panel_BG takes the background shade.
    ''' Both return to Color_MouseLeave when the pointer leaves and when the control loads.
    ''' </summary>
    Dim Color_MouseHover_BG As Color = Color.FromArgb(&H1F, &H1F, &H1F)
    Dim Color_MouseHover_Line As Color = Color.FromArgb(&H30, &H30, &H30)
    Dim Color_MouseLeave As Color = Color.FromArgb(24, 24, 24)

    Private _image As Image = Nothing
    Private _imageUrl As String = ""
    Private _title As String = "Zenvitor Episode Downloader"
    Private _desc As String = "Zenvitor Episode Downloader"
    Private _status As SearchStatus = SearchStatus.Normal 'Normal Download
    Private _link As String = ""
    Private _pubdate As String = ""
    Public Event AddToDownloadFromSearch As EventHandler

    <Category("Custom Properties"), Description("链接")> _
    Public Property sLink() As String
        Get
            Return _link
        End Get
        Set(ByVal Value As String)
            Try
                _link = Value
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' The publication text is shown in lblDuration, not in a separate date label.
    ''' </summary>
    Public Property sPubdate() As String
        Get
            Return _pubdate
        End Get
        Set(ByVal Value As String)
            _pubdate = Value
            lblDuration.Text = _pubdate
        End Set
    End Property

    <Category("Custom Properties"), Description("图片")> _
    Public Property sImage() As Image
        Get
            Return _image
        End Get
        Set(ByVal Value As Image)
            Try
                _image = Value
                Pic.Image = _image
            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the URL and starts a new thread running LoadPic on every assignment. That
    ''' thread reads _imageUrl when it runs, not when it was started. The getter only returns the
    ''' stored string.
    ''' </summary>
    <Category("Custom Properties"), Description("图片url")> _
    Public Property sImageUrl(Optional ByVal Thread As Boolean = False) As String
        Get
            Return _imageUrl
        End Get
        Set(ByVal Value As String)
            Try
                _imageUrl = Value
                Dim t As New System.Threading.Thread(New ThreadStart(AddressOf LoadPic))
                t.Start()
            Catch ex As Exception
                Tools.log(ex.ToString, True)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Runs on the worker thread: it downloads the bytes synchronously and decodes them into an
    ''' Image. If the handle exists, BeginInvoke posts SetLoadedPic so Pic is changed on the UI
    ''' thread. Otherwise sImage is set directly. Any download or decode failure is swallowed, which
    ''' leaves the previous image in place.
    ''' </summary>
    Sub LoadPic()
        Try
            Dim img As Image
            Using wc As New System.Net.WebClient()
                img = Image.FromStream(New System.IO.MemoryStream(wc.DownloadData(_imageUrl)))
            End Using
            If Me.IsHandleCreated Then
                Me.BeginInvoke(New Action(Of Image)(AddressOf SetLoadedPic), img)
            Else
                sImage = img
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Target of BeginInvoke, so it runs on the UI thread.
    ''' </summary>
    Private Sub SetLoadedPic(ByVal img As Image)
        sImage = img
    End Sub

    <Category("Custom Properties"), Description("标题")> _
    Public Property sTitle() As String
        Get
            Return _title
        End Get
        Set(ByVal Value As String)
            Try
                _title = Value
                lblTitle.Text = _title
            Catch ex As Exception
                Tools.log(ex.ToString, True)
            End Try
        End Set
    End Property

    <Category("Custom Properties"), Description("描述")> _
    Public Property sDesc() As String
        Get
            Return _desc
        End Get
        Set(ByVal Value As String)
            Try
                _desc = Value
                lblDesc.Text = _desc
            Catch ex As Exception

            End Try
        End Set
    End Property

    <Category("Custom Properties"), Description("状态")> _
    Public Property sStatus() As SearchStatus
        Get
            Return _status
        End Get
        Set(ByVal Value As SearchStatus)
            Try
                _status = Value
                ' Normal hides PicStatus and Download shows it. Any other value is stored but
                ' leaves visibility unchanged.
                Select Case _status
                    Case SearchStatus.Normal
                        PicStatus.Visible = False

                    Case SearchStatus.Download
                        PicStatus.Visible = True
                End Select
            Catch ex As Exception
                If App.Debug Then
                    Tools.MsgBox.Show(ex.ToString)
                End If
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Attached to the control and each child so that pointing at any label or picture highlights
    ''' the whole item. Moving between children fires a leave and then an enter, so the highlight
    ''' comes straight back.
    ''' </summary>
    Private Sub ItemSearch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel_BG.MouseEnter, Panel_Image_BG_Black.MouseEnter, Panel_Image_BG_Gray.MouseEnter, lblDesc.MouseEnter, lblTitle.MouseEnter, Pic.MouseEnter, PicStatus.MouseEnter, lblDuration.MouseEnter
        Try
            Me.BackColor = Color_MouseHover_Line
            Panel_BG.BackColor = Color_MouseHover_BG
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ItemSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, Panel_BG.MouseLeave, Panel_Image_BG_Black.MouseLeave, Panel_Image_BG_Gray.MouseLeave, lblDesc.MouseLeave, lblTitle.MouseLeave, Pic.MouseLeave, PicStatus.MouseLeave, lblDuration.MouseLeave
        Try
            Me.BackColor = Color_MouseLeave
            Panel_BG.BackColor = Color_MouseLeave
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic.Click, lblDesc.Click, lblTitle.Click
        Try
            Dim download As PanelDownload = frmMain.PanelDownload1

            Dim strTitle As String = ""
            ' Only the first 128 characters are kept. For example, a 200-character title is passed
            ' on as its first 128 characters.
            If _title.Length > 128 Then
                strTitle = _title.Substring(0, 128)
            Else
                strTitle = _title
            End If
            ' The status change, event and tab switch happen only when AddToDownload returns True.
            ' A False result leaves this item as it was.
            If download.AddToDownload(DownloadType.URL, _link, strTitle, _image) Then
                sStatus = SearchStatus.Download
                ' The event is raised with the clicked child (Pic, lblDesc or lblTitle) as sender,
                ' not this control.
                RaiseEvent AddToDownloadFromSearch(sender, e)
                frmMain.ChangeTab(CurrentTab.Download)
            End If
            download = Nothing
        Catch ex As Exception
            If App.Debug Then
                Tools.MsgBox.Show(ex.ToString)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the control loads and hides PicStatus even if sStatus was set to Download before
    ''' then. It also resets both colours to the unhighlighted shade.
    ''' </summary>
    Private Sub ItemSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PicStatus.Visible = False
            Me.BackColor = Color_MouseLeave
            Panel_BG.BackColor = Color_MouseLeave

        Catch ex As Exception
        End Try
    End Sub
End Class
