' A WinForms control that shows one download as a row with title, thumbnail, size, speed, progress
' bar and status icon, and hands the transfer itself to a VideoDownload object that runs on its
' own thread. Each property setter stores its value and refreshes the matching child control, so
' any code holding this item can update the row just by assigning properties. Selection goes
' through Checked, which recolors the row and raises Selected; shared mouse handlers on every
' child control keep the hover and selection colors consistent. Context-menu items mirror the
' owning PanelDownload's menu and forward clicks to it, so Pannel_Download must be set before the
' menu is used.
Imports System.ComponentModel
Imports GarvoVia
Imports EpisodeDownloader.Zenvitor
''' <summary>
''' 下载视图
''' </summary>
Partial Public Class ItemDownload

    ''' <summary>
    ''' 下载状态改变事件
    ''' </summary>
    Public Event DownloadStatusChanged(ByVal sender As ItemDownload)

#Region "这部分都是关于创建项目的"
    ''' <summary>
    ''' Selection flag; while it is True, the hover and leave handlers below leave the colors alone.
    ''' </summary>
    Private _checked As Boolean = False
    Private Color_MouseHover_BG As Color = Color.FromArgb(31, 31, 31)
    Private Color_MouseHover_Line As Color = Color.FromArgb(48, 48, 48)
    ''' <summary>
    ''' Idle background color, used both when leaving a row and when deselecting it.
    ''' </summary>
    Private Color_MouseLeave As Color = Color.FromArgb(24, 24, 24)
    Private Color_Selected As Color = Color.FromArgb(68, 68, 68)

    Public Event Selected(ByVal sender As ItemDownload)

    Private _image As Image = Nothing
    Private _title As String = "Title"
    Private _imageUrl As String = ""
    Private _link As String = ""
    ''' <summary>
    ''' Only the field is initialized here, so the setter does not run and no icon is set until
    ''' dStatus is assigned.
    ''' </summary>
    Private _status As DownloadStatus = DownloadStatus.Downloading

    ''' <summary>
    ''' Held as Long but narrowed to Integer for the progress bar in the dPercent setter.
    ''' </summary>
    Private _percent As Long
    ''' <summary>
    ''' Placeholder text; the size and speed labels show nothing from these defaults until the
    ''' setters are called.
    ''' </summary>
    Private _size As String = "10M"
    Private _speed As String = "160kb/s"

    Private _videodownload As VideoDownload = Nothing
    Private _from As FromType = FromType.Download
    Private _fullname As String = ""

    Private _panl As FlowLayoutPanel = Nothing
    Private _range As Boolean = False
    Private _realurl As String = ""
    Private _cookie As String = ""
    Private _contenttype As String
    ''' <summary>
    ''' Owning panel whose menu items the context menu reads and forwards to; the Opening and click
    ''' handlers need it to be non-Nothing.
    ''' </summary>
    Private _panneldownload As PanelDownload

    Public Property Pannel_Download() As PanelDownload
        Get
            Return _panneldownload
        End Get
        Set(ByVal value As PanelDownload)
            _panneldownload = value
        End Set
    End Property


    Public Property ContentType() As String
        Get
            Return _contenttype
        End Get
        Set(ByVal value As String)
            ' Trim is called on the value, so assigning Nothing throws; Cookie and RealURL behave
            ' the same way.
            _contenttype = value.Trim
        End Set
    End Property


    Public Property Cookie() As String
        Get
            Return _cookie
        End Get
        Set(ByVal value As String)
            _cookie = value.Trim
        End Set
    End Property


    Public Property RealURL() As String
        Get
            Return _realurl
        End Get
        Set(ByVal value As String)
            _realurl = value.Trim
        End Set
    End Property


    Public Property Range() As Boolean
        Get
            Return _range
        End Get
        Set(ByVal value As Boolean)
            _range = value
        End Set
    End Property

    Public Property dFlowLayoutPanel() As FlowLayoutPanel
        Get
            Return _panl
        End Get
        Set(ByVal value As FlowLayoutPanel)
            _panl = value
        End Set
    End Property

    ''' <summary>
    ''' 完整文件名
    ''' </summary>
    Public Property dFullName() As String
        Get
            Return _fullname
        End Get
        Set(ByVal value As String)
            _fullname = value
        End Set
    End Property


    ''' <summary>
    ''' 视频下载速度
    ''' </summary>
    <CategoryAttribute("Custom Properties"), DescriptionAttribute("下载速度")> _
    Public Property dSpeed() As String
        Get
            Return _speed
        End Get
        Set(ByVal value As String)
            _speed = value
            ' The label gets a localized prefix, so the value "160kb/s" shows as Lang.commSpeed
            ' followed by "160kb/s".
            lblSpeed.Text = Lang.commSpeed & _speed
        End Set
    End Property

    <CategoryAttribute("Custom Properties"), DescriptionAttribute("文件大小")> _
    Public Property dSize() As String
        Get
            Return _size
        End Get
        Set(ByVal value As String)
            _size = value
            lblSize.Text = Lang.commSize & _size
        End Set
    End Property

    ''' <summary>
    ''' 下载进度信息
    ''' </summary>
    <CategoryAttribute("Custom Properties"), DescriptionAttribute("下载进度")> _
    Public Property dPercent() As Long
        Get
            Return _percent
        End Get
        Set(ByVal value As Long)
            _percent = value
            ' CInt throws OverflowException for values outside the Integer range, after _percent
            ' has already been stored.
            MyProgressBar1.Progress_Value = CInt(_percent)
        End Set
    End Property

    ''' <summary>
    ''' 下载状态
    ''' </summary>
    <CategoryAttribute("Custom Properties"), DescriptionAttribute("下载状态图标")> _
    Public Property dStatus() As DownloadStatus
        Get
            Return _status
        End Get

        Set(value As DownloadStatus)
            ' _status is assigned first, so it keeps the new value even if a later step throws;
            ' the exception is swallowed and DownloadStatusChanged below is then not raised.
            Try
                _status = value
                With PicStatus
                    Select Case _status
                        Case DownloadStatus.Requesting
                            .Image = My.Resources.downloadrequesting
                        Case DownloadStatus.Downloading
                            .Image = My.Resources.downloading
                        Case DownloadStatus.Complete
                            .Image = My.Resources.downloadcomplete
                        Case DownloadStatus.ErrorDownload
                            .Image = My.Resources.errordownload
                        Case DownloadStatus.Waitting
                            .Image = My.Resources.downloadwaitting
                            ' Waitting also assigns a timestamped "Waiting" entry to the
                            ' downloader's Logs, so dVideoDownload must already be set for the
                            ' event below to fire.
                            dVideoDownload.Logs = Now & " Waiting"
                        Case DownloadStatus.Pause
                            .Image = My.Resources.pausedownload
                    End Select
                    ' Raised on every assignment, including repeats of the same value and values
                    ' with no case above, which keep the current icon.
                    RaiseEvent DownloadStatusChanged(Me)
                End With
            Catch ex As Exception

            End Try
        End Set

    End Property

    ''' <summary>    
    ''' 图片
    ''' </summary>    
    <CategoryAttribute("Custom Properties"), DescriptionAttribute("图片")> _
    Public Property dImage() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            Try
                ' Nothing shows the placeholder picture but leaves _image as it was, so the getter
                ' still returns the previous image.
                If value Is Nothing Then
                    Pic.Image = My.Resources.noPic
                    Exit Property
                End If

                _image = value
                Pic.Image = _image
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>    
    ''' 图片url    
    ''' </summary>    
    <CategoryAttribute("Custom Properties"), DescriptionAttribute("图片url")> _
    Public Property dImageUrl() As String
        Get
            Return _imageUrl
        End Get
        Set(ByVal value As String)
            Try
                _imageUrl = value
                If _imageUrl <> "" Then
                    ' The URL is loaded only while no image is stored, so an image assigned
                    ' through dImage first takes precedence. Pic.Load runs on the calling thread.
                    If _image Is Nothing Then
                        Pic.Load(_imageUrl)
                        _image = Pic.Image
                    End If
                End If

            Catch ex As Exception
                ' On a failed load the placeholder is shown and _image stays Nothing, so a later
                ' URL assignment tries again.
                Pic.Image = My.Resources.noPic
            End Try
        End Set
    End Property

    ''' <summary>    
    ''' 标题    
    ''' </summary>    
    <CategoryAttribute("Custom Properties"), DescriptionAttribute("标题")> _
    Public Property dTitle() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            Try
                _title = value
                lblTitle.Text = _title
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>    
    ''' 点击后打开的链接    
    ''' </summary>    
    <CategoryAttribute("Custom Properties"), DescriptionAttribute("url链接")> _
    Public Property dLink() As String
        Get
            Return _link
        End Get
        Set(ByVal value As String)
            Try
                ' Only stored here; StartDownload later copies it to the downloader and uses it to
                ' detect the video type.
                _link = value
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public Property dFrom() As FromType
        Get
            Return _from
        End Get
        Set(ByVal value As FromType)
            _from = value
        End Set
    End Property

    ''' <summary>    
    ''' 是否为选定状态    
    ''' </summary>    
    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            _checked = value
            ' Setting True raises Selected each time, even if the row was already selected;
            ' setting False raises nothing.
            If _checked Then
                Me.BackColor = Color_Selected
                Panel_BG.BackColor = Color.FromArgb(40, 40, 40)
                RaiseEvent Selected(Me)
            Else
                Me.BackColor = Color_MouseLeave
                Panel_BG.BackColor = Color_MouseLeave
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' 文件下载的类
    ''' </summary>
    Public Property dVideoDownload() As VideoDownload
        Get
            Return _videodownload
        End Get
        Set(ByVal value As VideoDownload)
            _videodownload = value
        End Set
    End Property

    ''' <summary>
    ''' 开始下载
    ''' </summary>
    Public Sub StartDownload()
        ' Copies the row's link, origin, title and detected type into the downloader, resets size
        ' and speed to "--" and percent to 0, and passes Me as DownloadItem. dVideoDownload must
        ' be assigned before this call.
        With dVideoDownload
            .Link = dLink
            .FromSearchOrDownload = dFrom
            .VideoType = GarvoVia.GarvoVia.CheckVideoType(dLink)
            .Title = dTitle
            .TotalSize = "--"
            .Speed = "--"
            .Percent = 0
            .FromSearchOrDownload = dFrom
            .Status = DownloadStatus.Downloading
            .DownloadItem = Me

            ' Each call starts a new thread on the StartDownload method of the VideoDownload
            ' captured here. The thread is a foreground thread by default, so this method returns
            ' immediately.
            Dim thread As New Threading.Thread(AddressOf .StartDownload)
            thread.Start()
        End With
    End Sub

    ''' <summary>
    ''' 结束下载
    ''' </summary>
    Public Sub StopDownload()
        ' Only sets the downloader's stop flag; the download ends whenever the downloader next
        ' checks it.
        dVideoDownload.StopDownload = True
    End Sub

    Private Sub ItemSearch_Dbclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Image_BG_Gray.DoubleClick, lblTitle.DoubleClick, Me.DoubleClick, MyBase.DoubleClick, MyProgressBar1.DoubleClick, Pic.DoubleClick, Panel_BG.DoubleClick, Panel_Image_BG_Black.DoubleClick, _
        lblSize.DoubleClick, lblSpeed.DoubleClick, PicStatus.DoubleClick
        ' Marks the row selected before forwarding Play to the owning panel, and sets it again
        ' once the forwarded click returns.
        Checked = True
        PlayToolStripMenuItem_Click(sender, e)
        Checked = True

    End Sub

    Private Sub ItemDownload_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Image_BG_Gray.MouseDown, lblTitle.MouseDown, Me.MouseDown, MyProgressBar1.MyMouseDown, Pic.MouseDown, Panel_BG.MouseDown, Panel_Image_BG_Black.MouseDown, _
        lblSize.MouseDown, lblSpeed.MouseDown, PicStatus.MouseDown
        ' Any button selects the row, so a right-click selects it before the context menu opens.
        Checked = True
    End Sub

    Private Sub ItemSearch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Image_BG_Gray.MouseEnter, lblTitle.MouseEnter, MyProgressBar1.MyMouseEnter, Pic.MouseEnter, Panel_BG.MouseEnter, Panel_Image_BG_Black.MouseEnter, lblSize.MouseEnter, lblSpeed.MouseEnter, PicStatus.MouseEnter, MyBase.MouseEnter, Me.MouseEnter
        ' The hover colors apply only to unselected rows, so a selected row keeps its selection
        ' colors.
        If Not Checked Then
            Me.BackColor = Color_MouseHover_Line
            Panel_BG.BackColor = Color_MouseHover_BG
        End If
        ' Logs the name of the hovered control, so sender must be a Control.
        Log(CType(sender, Control).Name, True)
    End Sub

    Private Sub ItemSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSpeed.MouseLeave, Panel_Image_BG_Gray.MouseLeave, lblTitle.MouseLeave, MyProgressBar1.MyMouseLeave, Pic.MouseLeave, Panel_BG.MouseLeave, Panel_Image_BG_Black.MouseLeave, lblSize.MouseLeave, PicStatus.MouseLeave, MyBase.MouseLeave
        If Not Checked Then
            Me.BackColor = Color_MouseLeave
            Panel_BG.BackColor = Color_MouseLeave
        End If

    End Sub

    Private Sub ItemDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Resets selection and hides DownloadControl1 when the control loads.
        Checked = False
        DownloadControl1.Visible = False

        ' Only direct children get the menu; controls nested inside panels keep their own
        ' ContextMenuStrip.
        For Each ctrl2 As Control In Me.Controls
            ctrl2.ContextMenuStrip = ContextMenuStrip1
        Next
    End Sub

#Region "右键菜单"
    ''' <summary>
    ''' 查看下载日志
    ''' </summary>
    Private Sub PicStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicStatus.Click
        ' Clicking the status icon shows the downloader's log in a modal dialog and reads
        ' _videodownload directly, so that field must be set.
        frmShowDownloadLog.Logs = _videodownload.Logs
        frmShowDownloadLog.ShowDialog()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

        ' Opening the menu selects this row first, then copies each item's Enabled state from the
        ' panel's matching item so both menus agree.
        Checked = True
        With _panneldownload
            StartDownloadToolStripMenuItem.Enabled = .StartDownloadToolStripMenuItem.Enabled
            StopDownloadToolStripMenuItem.Enabled = .StopDownloadToolStripMenuItem.Enabled
            RemoveToolStripMenuItem.Enabled = .RemoveToolStripMenuItem.Enabled
            ConvertToolStripMenuItem.Enabled = .ConvertToolStripMenuItem.Enabled
            PlayToolStripMenuItem.Enabled = .PlayToolStripMenuItem.Enabled
            ' Texts are refreshed from Lang on every opening, so a language switch shows the next
            ' time the menu opens.
            StartDownloadToolStripMenuItem.Text = Lang.btnStart
            StopDownloadToolStripMenuItem.Text = Lang.btnPause
            RemoveToolStripMenuItem.Text = Lang.btnRemove
            ConvertToolStripMenuItem.Text = Lang.btnConvert
            PlayToolStripMenuItem.Text = Lang.btnPlay
            Dim title As String = Lang.btnOpenFolder
            ' When the language setting is "English", the open-folder text is set here instead of
            ' coming from Lang.
            If Config.Language = "English" Then title = "Open folder"
            OpenFolderToolStripMenuItem.Text = title
        End With

    End Sub

    Private Sub StartDownloadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StartDownloadToolStripMenuItem.Click

        ' Each item below only forwards a click to the panel's matching item, and the panel's
        ' handler does the work.
        _panneldownload.StartDownloadToolStripMenuItem.PerformClick()

    End Sub

    Private Sub StopDownloadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StopDownloadToolStripMenuItem.Click
        ' Pause is forwarded the same way; this item's text comes from Lang.btnPause.
        _panneldownload.StopDownloadToolStripMenuItem.PerformClick()

    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        ' Removal is handled by the panel's item, not by this row.
        _panneldownload.RemoveToolStripMenuItem.PerformClick()

    End Sub

    Private Sub ConvertToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConvertToolStripMenuItem.Click
        ' Conversion is forwarded to the panel in the same way.
        _panneldownload.ConvertToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PlayToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        ' Also reached from the double-click handler, so double-clicking any part of the row
        ' forwards Play.
        _panneldownload.PlayToolStripMenuItem.PerformClick()
    End Sub

    Private Sub OpenFolderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenFolderToolStripMenuItem.Click


        ' Opening the folder is left to the panel's item as well.
        _panneldownload.OpenFolderToolStripMenuItem.PerformClick()



    End Sub


#End Region


End Class
