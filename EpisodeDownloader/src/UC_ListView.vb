Public Class UC_ListView


    ''' <summary>
    ''' Both events carry the file's full path and its duration in seconds.
    ''' </summary>
    Public Event ListitemDoubleClick(ByVal FullName As String, ByVal Duration As Integer)
    Public Event SelectedChanged(ByVal FullName As String, ByVal Duration As Integer)

#Region "Properties"

    Public Property Header_Filename() As String
        Get
            Return Label1.Text
        End Get
        Set(value As String)
            ' Setting Nothing throws, because Trim is called on the value.
            Label1.Text = value.Trim
        End Set
    End Property


    Public Property Header_Size() As String
        Get
            Return Label2.Text
        End Get
        Set(value As String)
            Label2.Text = value.Trim
        End Set
    End Property


    Public Property Header_Duration() As String
        Get
            Return Label3.Text
        End Get
        Set(value As String)
            Label3.Text = value.Trim
        End Set
    End Property


    Dim _ShowScrollbar As Boolean = True
    Public Property ShowScrollbar() As Boolean
        Get
            Return _ShowScrollbar
        End Get
        Set(value As Boolean)
            Try
                _ShowScrollbar = value
                Dim item As UC_ListviewItem

                If _ShowScrollbar = True Then
                    ' Item width matches the scrollbar's Left, so items widen by 12 pixels when
                    ' the scrollbar is hidden.
                    UC_Scrollbar1.Left = 510
                    With FlowLayoutPanel1
                        .SuspendLayout()
                        ' Every control in the panel is cast to UC_ListviewItem. Any other control
                        ' type would throw here, and the Catch swallows it, leaving widths partly
                        ' updated.
                        For Each item In .Controls
                            item.Width = 510
                        Next
                        .ResumeLayout()
                    End With
                Else
                    UC_Scrollbar1.Left = 522
                    With FlowLayoutPanel1
                        .SuspendLayout()
                        For Each item In .Controls
                            item.Width = 522
                        Next
                        .ResumeLayout()
                    End With
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property


    ''' <summary>
    ''' This is the live panel collection. Adding or removing through it skips the event handlers,
    ''' the nav count and the conversion settings that Add and _remove maintain.
    ''' </summary>
    Public ReadOnly Property Items() As Control.ControlCollection
        Get
            Return FlowLayoutPanel1.Controls
        End Get
    End Property

#End Region

    ' Event UC_Scrollbar1_Scroll()
    ' ==> Sự kiện nhận giá trị cuộn của Thanh cuộn, chuyên dụng cho ListView
    ' =======================================================================
    Private Sub UC_Scrollbar1_Scroll() Handles UC_Scrollbar1.Scroll
        ' The custom scrollbar drives the panel's own vertical scroll position.
        FlowLayoutPanel1.VerticalScroll.Value = UC_Scrollbar1.Value
    End Sub

    ' Event ListviewItem_SelectedChanged()
    ' ==> Sự kiện kiểm tra sự thay đổi chọn mục của ListView
    ' ======================================================
    Private Sub ListviewItem_SelectedChanged(ByVal ListViewItem As UC_ListviewItem)
        Try
            With FlowLayoutPanel1
                .SuspendLayout()

                Dim item As UC_ListviewItem
                For Each item In .Controls
                    ' At most one item is ever selected, so only the previously selected item
                    ' needs clearing and the loop stops at the first one found.
                    If item.Selected = True And item.Equals(ListViewItem) = False Then
                        item.Selected = False
                        Exit For
                    End If
                Next

                .ResumeLayout()
            End With

            ' *** Sự kiện thay đổi chọn mục ***
            RaiseEvent SelectedChanged(ListViewItem.Filename_Full, CInt(ListViewItem.Duration))
            ' *** *** *** *** *** *** *** *****

        Catch ex As Exception
        End Try
    End Sub

    ' Event ListviewItem_DoubleClick()
    ' ==> Sự kiện bấm đúp chuột vào mục ListView
    ' ==========================================
    Private Sub ListviewItem_DoubleClick(ByVal ListViewItem As UC_ListviewItem)
        ' The video is loaded before the item is marked selected.
        frmMain.PlayVideo(ListViewItem.Filename_Full)
        ListViewItem.Selected = True
    End Sub

    ' Event FlowLayoutParent_Click()
    ' ==> Sự kiện nhấp chuột lên vùng trống, để loại bỏ vùng chọn trên mục Listview nào đó (nếu có)
    ' =============================================================================================
    Private Sub FlowLayoutPanel1_Click(sender As Object, e As EventArgs) Handles FlowLayoutPanel1.Click
        Try
            With FlowLayoutPanel1
                .SuspendLayout()

                Dim item As UC_ListviewItem
                For Each item In .Controls
                    ' Clicking empty space clears the single selection, if there is one.
                    If item.Selected = True Then
                        item.Selected = False
                        Exit For
                    End If
                Next

                .ResumeLayout()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ' Function GetCrossColor()
    ' ==> Hàm lấy màu cho mục theo dạng xen kẻ
    ' ========================================
    Private Function GetCrossColor() As Color
        With FlowLayoutPanel1.Controls
            ' The current count is the index the next item will take.
            If .Count Mod 2 = 0 Then
                Return Color.FromArgb(18, 18, 18)
            Else
                Return Color.FromArgb(18, 18, 18)
            End If
        End With
    End Function

    ' Sub CrossColor()
    ' ==> Hàm sắp xếp màu theo dạng xen kẻ
    ' ====================================
    Private Sub CrossColor()
        With FlowLayoutPanel1
            .SuspendLayout()
            Dim i As Integer
            Dim item As UC_ListviewItem
            For i = 0 To .Controls.Count - 1
                item = .Controls(i)

                If i Mod 2 = 0 Then
                    item.NormalColor = Color.FromArgb(18, 18, 18)
                Else
                    item.NormalColor = Color.FromArgb(18, 18, 18)
                End If
                ' Assigning Selected to itself runs its setter again after NormalColor has
                ' changed.
                item.Selected = item.Selected
            Next
            .ResumeLayout()
        End With
    End Sub

    '  =====> THÊM <=====
    ' Hàm thêm mục
    ' ==============
    Public Sub Add(ByVal Filename As String, ByVal VideoSize As Long, _
                   ByVal Duration As Integer, ByVal Width As Integer, ByVal Height As Integer)
        Try
            Dim item As New UC_ListviewItem

            ' *** Gán thông tin cho mục ***
            With item
                .Filename_Full = Filename
                .VideoSize = VideoSize
                ' The item keeps the duration as text. SelectedChanged turns it back into an
                ' Integer with CInt.
                .Duration = CStr(Duration)
                .ProgressValue = 0
                ' This ties the item to its slot in myConvertParm. Convert_ID only ever grows here
                ' and removal leaves the array as is, so existing IDs stay valid after removals.
                .ConvertParmID = Convert_ID
            End With

            AddHandler item.SelectedChanged, AddressOf ListviewItem_SelectedChanged
            AddHandler item.MyDoubleClick, AddressOf ListviewItem_DoubleClick

            ' *** Cấp phát mảng tùy chọn chuyển ***
            ReDim Preserve myConvertParm(Convert_ID)
            myConvertParm(Convert_ID) = New ConvertParm

            ' *** Gán tùy chọn chuyển ***
            With myConvertParm(Convert_ID)
                .Video_FullNameInput = Filename
                .Video_NameInput = IO.Path.GetFileName(Filename)

                ' Info Video
                .Video_PlayTime_Sec = Duration
                .Video_PlayTime_String = FormatTimeFromSecondsToHHMMSS(Duration)

                ' *** Cấp quyền sửa chữa video ***
                ' Thời gian
                .Video_TrimmedStartedTime = "00:00:00"
                ' By default the trim range covers the whole video.
                .Video_TrimmedEndTime = FormatTimeFromSecondsToHHMMSS(Duration)
                .Video_TrimmedLength = Duration

                ' Cắt xén
                .Video_CropTop = 0
                .Video_CropBottom = 0
                .Video_CropLeft = 0
                .Video_CropRight = 0

                ' Kích thước
                .Width = Width
                .Height = Height
            End With
            ' Increment only after the slot is filled, so the next Add gets a fresh index.
            Convert_ID += 1


            With FlowLayoutPanel1
                .SuspendLayout()
                .Controls.Add(item)
                .ResumeLayout()

                ' *** Cấp quyền Scrollbar ***
                If .Controls.Count >= 11 Then
                    ShowScrollbar = True
                    ' The count is checked after the new item is added, so the scrollbar is set
                    ' up when the eleventh item arrives. Maximum is the scrollable range: a panel
                    ' scroll maximum of 300 with a height of 214 gives 86.
                    UC_Scrollbar1.Maximum = .VerticalScroll.Maximum - .Height
                    .Refresh()
                End If

                ' Tính số lượng
                frmMain.NavConvert.Count = FlowLayoutPanel1.Controls.Count
            End With
        Catch ex As Exception

        End Try
    End Sub

    ' Sub Remove
    ' ==> Sự kiện thực hiện xóa các mục đang được chọn (hỏi xác nhận nếu được cấu hình)
    Public Sub Remove()
        Try
            With FlowLayoutPanel1
                If .Controls.Count > 0 Then
                    Dim item As UC_ListviewItem
                    For Each item In .Controls
                        If item.Selected Then
                            ' The confirmation is asked once for each selected item.
                            If Config.ConvertDeleteConfirm Then
                                If Tools.MsgBox.Show(Lang.commRemoveConfirm, MsgboxType.Query, True) = DialogResult.Yes Then
                                    Config.ConvertDeleteConfirm = Not Tools.MsgBox.isChecked
                                    _remove(item)
                                End If
                            Else
                                _remove(item)
                            End If
                        End If
                    Next
                End If
            End With  ' *** Kết thúc With ***
        Catch ex As Exception
        End Try
    End Sub

    ' Sub _remove()
    ' ==> Sự kiện thực hiện xóa
    ' ==========================================
    Private Sub _remove(ByVal item As UC_ListviewItem)
        Try
            With FlowLayoutPanel1
                Dim i As Integer = .Controls.IndexOf(item)
                If i < .Controls.Count - 1 Then
                    ' Selecting the following item before removal clears the removed item's
                    ' selection through ListviewItem_SelectedChanged and keeps a selection in the
                    ' list. The last item has no follower, so nothing gets selected.
                    Dim item2 As UC_ListviewItem = .Controls(i + 1)
                    item2.Selected = True
                End If
                .SuspendLayout()
                .Controls.Remove(item)
                .ResumeLayout()

                ' Tính số lượng
                frmMain.NavConvert.Count = FlowLayoutPanel1.Controls.Count

                ' Bật thanh cuộn
                ShowScrollbar = .VerticalScroll.Visible
            End With
            ' Removal shifts indices, so alternate colours are assigned again from the start.
            CrossColor()

        Catch ex As Exception
        End Try
    End Sub

    ' Sub UC_ListView_Load() Event
    ' ==> Sự kiện xảy ra khi Control này được tải
    ' ==========================================
    Private Sub UC_ListView_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

End Class
