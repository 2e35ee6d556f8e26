''' <summary>
''' A drop-down control for choosing a search language, filled from the keys of
''' Config.search_languages. That table is loaded through Config.InitSearchLang only if it is not
''' set yet. The chosen item's trimmed text is kept as SelectedLanguageName, which callers read,
''' because no selection event is raised. Clicking the label or the button toggles the list. Mouse
''' enter and leave and the list closing switch the background color and icon, and _leaved holds the
''' highlight while the list is open.
''' </summary>
Public Class ctl_search_language

#Region "VARIABLES"

    ' colors
    Private okColor As Color = Color.FromArgb(13, 50, 1)
    Private errorColor As Color = Color.FromArgb(45, 13, 2)
    Private unknowColor As Color = Color.FromArgb(39, 39, 39)
    ' icon
    Private okList As Image = My.Resources.b
    Private errorList As Image = My.Resources.a
    Private unkonwList As Image = My.Resources.c

    ' selectedLanguage
    Private _SelectedLanguageName As String = ""

    ' mouse leave
    Private _leaved As Boolean = True

#End Region

#Region "CHANGE LANGUAGE"
    ''' <summary>
    ''' Only the first item is translated; the other items keep their table keys.
    ''' </summary>
    Public Sub ChangeLanguageText()
        With cmbSource
            .Items(0) = Lang.searchLanguageAny
            If .SelectedIndex = 0 Then
                lblTitle.Text = Lang.searchLanguageAny
            End If
        End With
    End Sub
#End Region

#Region "TEXT ALIGN"
    Public Property TextAlign As System.Drawing.ContentAlignment
        Get
            Return lblTitle.TextAlign
        End Get
        Set(value As System.Drawing.ContentAlignment)
            lblTitle.TextAlign = value
            If value = ContentAlignment.MiddleLeft Then
                lblTitle.Padding = New Padding(3, 0, 0, 0)
            Else
                lblTitle.Padding = New Padding(0)
            End If
        End Set
    End Property
#End Region

#Region "CONSTRUCTOR"
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' The list is loaded only when missing, so later instances reuse the same table.
        If Config.search_languages Is Nothing Then
            ' 获取当前支持的搜索语种列表
            Config.InitSearchLang()
        End If

        With cmbSource
            ' 设置高为20
            .AutoSize = False
            .ItemHeight = 20
            ' 清空
            .Items.Clear()
            ' 加入资料
            If Not Config.search_languages Is Nothing Then
                ' Each entry's key becomes an item, in the table's enumeration order.
                For Each sl As DictionaryEntry In Config.search_languages
                    .Items.Add(sl.Key)
                Next
            End If
        End With

        ' 初始为
        Me.BackColor = unknowColor
        btnList.Image = unkonwList
    End Sub
#End Region

#Region "SELECTED LANGUAGE NAME"
    ''' <summary>
    ''' The setter stores the value whether or not an item matches. Setting "xyz" with no such item
    ''' leaves the combo as it was while the getter returns "xyz", until the next selection
    ''' overwrites the field.
    ''' </summary>
    Public Property SelectedLanguageName As String
        Get
            Return _SelectedLanguageName
        End Get
        Set(value As String)
            ' 设置内部
            _SelectedLanguageName = value
            ' 获取选取
            For i As Integer = 0 To cmbSource.Items.Count - 1
                Dim sl As String = cmbSource.Items(i)
                ' An empty string selects index 0. The check sits inside the loop, so with no
                ' items nothing is selected.
                If value = "" Then
                    cmbSource.SelectedIndex = 0
                    Exit For
                ElseIf sl = value Then
                    cmbSource.SelectedIndex = i
                    Exit For
                End If
            Next
        End Set
    End Property
#End Region

#Region "ITEMS"
    Public ReadOnly Property Items As System.Windows.Forms.ComboBox.ObjectCollection
        Get
            Return cmbSource.Items
        End Get
    End Property
#End Region

#Region "SELECT INDEX CHANGE"
    ''' <summary>
    ''' The name is taken from the trimmed label text, not from the item object.
    ''' </summary>
    Private Sub cmbSource_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSource.SelectedIndexChanged
        ' set text
        lblTitle.Text = cmbSource.Text.Trim
        ' selectedLanguage
        _SelectedLanguageName = lblTitle.Text
    End Sub
#End Region

#Region "EXPAND"
    ''' <summary>
    ''' While the list is open, _leaved stays False so leaving the label or button keeps the
    ''' highlight.
    ''' </summary>
    Private Sub Expand()
        With cmbSource
            If Not .DroppedDown Then
                .DroppedDown = True
                _leaved = False
            Else
                .DroppedDown = False
                _leaved = True
            End If
        End With
    End Sub
#End Region

#Region "EVENTS"
    Private Sub btnList_Click(sender As Object, e As System.EventArgs) Handles btnList.Click, lblTitle.Click
        Expand()
    End Sub

    ''' <summary>
    ''' Every close of the list returns the control to its neutral color and icon.
    ''' </summary>
    Private Sub cmbSource_DropDownClosed(sender As Object, e As System.EventArgs) Handles cmbSource.DropDownClosed
        _leaved = True
        btnList.Image = unkonwList
        Me.BackColor = unknowColor
    End Sub

    Private Sub lblTitle_MouseEnter(sender As Object, e As System.EventArgs) Handles lblTitle.MouseEnter, btnList.MouseEnter
        btnList.Image = okList
        Me.BackColor = okColor
    End Sub

    Private Sub btnList_MouseLeave(sender As Object, e As System.EventArgs) Handles lblTitle.MouseLeave, btnList.MouseLeave
        ' The reset only happens once the list has closed.
        If _leaved Then
            btnList.Image = unkonwList
            Me.BackColor = unknowColor
        End If
    End Sub
#End Region

End Class
