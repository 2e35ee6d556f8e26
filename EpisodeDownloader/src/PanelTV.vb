' Builds one ctl_tv_item per loaded TV stream, shows only those whose language matches the combo
' box choice, and keeps a separate scrollbar in step with the panel's own scroll position. Init
' must run first: it loads TV data, fills cbLanguage with "key ( value )" entries, adds the items
' hidden, then runs the language filter and scrollbar sizing. Item events keep at most one item
' checked, move the play and download buttons to the hovered item, and queue a download.
' ResizeBegin, ResizeEnd and Mouse_Wheel are meant to be called by the hosting form.
Imports EpisodeDownloader.Zenvitor

Public Class PanelTV
    ''' <summary>
    ''' Wraps Do_Something in the delegate type declared at the end of the class.
    ''' </summary>
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)

    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Select Case ActionType
            Case "init_live_tv_items_and_add_to_panel"

        End Select
    End Sub

    Public Sub ChangeLanguageText()
        lblCat.Text = Lang.episodeCategory & MaoHao
        Lang.Layout.PlaceInRow(lblCat, cbLanguage, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Sub Init()
        log(Now().ToString, True)

        ' TV.Load has to run before TV.Languages and TV.Streams are read below.
        TV.Load()

        ''Load languages
        With cbLanguage
            .BeginUpdate()
            .Items.Clear()

            Dim i As Integer = 0

            For Each language As DictionaryEntry In TV.Languages
                Dim key As String = language.Key.ToString.Trim
                Dim value As String = language.Value

                .Items.Add(String.Format("{0} ( {1} )", key, value))

                ' i follows the index of the entry just added, so the saved language is selected;
                ' the match ignores case and surrounding spaces.
                If Config.TVLanguage.ToLower.Trim = key.ToLower Then .SelectedIndex = i
                i += 1

            Next

            .EndUpdate()
        End With

        ' Starts as an empty array and grows one slot per stream, so its length always equals the
        ' stream count.
        Dim Items(-1) As ctl_tv_item

        ''Create controls and show them to the panel.
        For i As Integer = 0 To TV.Streams.Length - 1
            Dim Item As New ctl_tv_item(TV.Streams(i))
            ' Items start hidden; only cbLanguage_SelectedIndexChanged decides which become
            ' visible.
            Item.Visible = False
            AddHandler Item.SelectedChanged, AddressOf Item_SelectedChanged
            AddHandler Item.Mouse_Enter, AddressOf Item_MouseEnter
            AddHandler Item.AddToDownload, AddressOf Item_AddToDownload

            ReDim Preserve Items(i)
            Items(i) = Item
        Next

        ''Set line count for NavDownload
        frmMain.NavLiveTV.Count = Items.Length

        With Panel_LiveTV
            .SuspendLayout()
            .Controls.Clear()
            .Controls.AddRange(Items)
            .ResumeLayout()
        End With

        ' Called directly once the items are in the panel, because a selection made in the loop
        ' above fired the handler while the panel still held its earlier controls.
        cbLanguage_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cbLanguage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLanguage.SelectedIndexChanged
        Dim lng As String = cbLanguage.Text
        ' Init fills the list as "key ( value )", so the text before the first "(" is the key. For
        ' example, "xx ( Name )" gives "xx". Text without "(" leaves the saved language as it is.
        Dim p As Integer = lng.IndexOf("(")
        If p >= 0 Then
            lng = lng.Substring(0, p).Trim
            Config.TVLanguage = lng
        End If

        With Panel_LiveTV
            .SuspendLayout()
            ' AutoScroll stays off while visibility changes; ShowOrHideVerticalScroll turns it
            ' back on only when the visible rows overflow.
            .AutoScroll = False

            For Each Item As ctl_tv_item In Panel_LiveTV.Controls
                If Item.TVInfo.language.ToLower = lng.ToLower Then
                    Item.Visible = True
                Else
                    Item.Visible = False
                End If
            Next

            .ResumeLayout()
            .Refresh()
        End With

        ShowOrHideVerticalScroll()
    End Sub

    ''' <summary>
    ''' The hovered item shows its buttons and every other unchecked item hides them, so a checked
    ''' item keeps its buttons.
    ''' </summary>
    Private Sub Item_MouseEnter(ByVal sender As ctl_tv_item)
        With Panel_LiveTV
            .SuspendLayout()
            For Each Item As ctl_tv_item In .Controls
                If Item IsNot sender Then
                    If Not Item.Checked Then Item.HidePlayDownloadButtons()
                End If
            Next
            sender.ShowPlayDownloadButtons()
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Unchecks every item except the sender, so at most one stays checked.
    ''' </summary>
    Private Sub Item_SelectedChanged(ByVal selected As Boolean, ByVal sender As ctl_tv_item)
        With Panel_LiveTV
            .SuspendLayout()
            For Each Item As ctl_tv_item In .Controls
                If Item IsNot sender Then Item.Checked = False
            Next
            .ResumeLayout()
        End With

    End Sub

    Private Sub Item_AddToDownload(ByVal sender As ctl_tv_item)
        Dim Info As LiveTVInfo = sender.TVInfo

        Dim playPath As String = Info.playPath
        ' The -y option is added only for a non-empty path; "abc" becomes " -y abc".
        If playPath <> "" Then playPath = " -y " & playPath
        Dim dUrl As String = String.Format("-r {0} -W {1} {2} -p {3} {4} -o ", Info.link, Info.swfUrl, Info.advanced, Info.pageUrl, playPath)

        ' The whole argument string acts as the key for the duplicate check, so two streams with
        ' identical fields count as the same download.
        If Not frmMain.PanelDownload1.IsExistURL(dUrl) Then
            frmMain.PanelDownload1.AddToDownload(DownloadType.LiveTV, dUrl, Info.title & "-" & GetAutoNameFromTime(False), Nothing, "", "", "", "")
            sender.AddedToDownloadSuccessfully = True
        Else
            sender.AddedToDownloadSuccessfully = False
            MsgBox.Show(Lang.commDuplicateDownload.Replace("[#Title#]", Info.title), MsgboxType.Critical, False, False)
        End If
    End Sub

    Private Sub UC_Scrollbar1_Scroll() Handles UC_Scrollbar1.Scroll
        Try
            Panel_LiveTV.VerticalScroll.Value = UC_Scrollbar1.Value

        Catch ex As Exception

        End Try

    End Sub

    Public Sub ShowOrHideVerticalScroll()
        With Panel_LiveTV
            If .Controls.Count > 0 Then
                Dim count As Integer = 0
                For Each ctl As Control In .Controls
                    If ctl.Visible Then count += 1
                Next

                Dim ctl_first As Control = .Controls(0)
                ' Assumes every item has the first control's size. Example: width 700 and item 200
                ' plus margins 3 and 3 give 3 per row; 7 visible items give 3 rows.
                Dim itemsPerRow As Integer = Math.Truncate(.Width / (ctl_first.Width + ctl_first.Margin.Left + ctl_first.Margin.Right))
                Dim rowCount As Integer = Math.Ceiling(count / itemsPerRow)

                Dim height As Integer = (ctl_first.Height + ctl_first.Margin.Top + ctl_first.Margin.Bottom) * rowCount

                ' With rows 106 high, 3 rows give 318; a 300-high panel then shows the scrollbar
                ' with Maximum 18, the overflow in pixels.
                If height >= .Height Then
                    UC_Scrollbar1.Visible = True
                    UC_Scrollbar1.Maximum = height - .Height
                    .AutoScroll = True
                Else
                    UC_Scrollbar1.Visible = False
                End If
            Else
                UC_Scrollbar1.Visible = False
            End If
        End With
    End Sub

    'Beginning of a resize of the form.
    Public Sub ResizeBegin()
        With Panel_LiveTV
            If .Controls.Count > 3 Then
                .VerticalScroll.Visible = False
                .AutoScroll = False
                ' While dragging, the panel is narrowed to ctl_line_top's width plus 5.
                .Width = ctl_line_top.Width + 5
            End If
        End With
    End Sub


    'Form size changed.
    Public Sub ResizeEnd()
        With Panel_LiveTV
            If .Controls.Count > 3 Then
                Dim ctlFirst As Control = .Controls(0)

                ' Example: width 650 and a column of 206 give 3 columns and 638; that is less than
                ' 650, so the width stays. The panel can only grow here.
                Dim iColCount As Integer = Math.Truncate(.Width / (ctlFirst.Width + ctlFirst.Margin.Left + ctlFirst.Margin.Right))
                Dim width As Integer = ((ctlFirst.Width + ctlFirst.Margin.Left + ctlFirst.Margin.Right) * iColCount) + 20
                If width >= .Width Then .Width += (width - .Width)

                ShowOrHideVerticalScroll()
                .Refresh()
            End If
        End With
    End Sub


    Public Sub Mouse_Wheel(ByVal Point As Point, ByVal Delta As Integer)
        With Panel_LiveTV
            If UC_Scrollbar1.Visible Then
                Dim rect As New Rectangle(.Location.X, .Location.Y, .Width, .Height)
                ' Point is compared in screen coordinates, so the panel's rectangle is converted
                ' first.
                Dim rectLocation As Rectangle = RectangleToScreen(rect)

                If rectLocation.Contains(Point) Then
                    ' A wheel delta of 120 moves 12 pixels; a positive delta scrolls up. The
                    ' custom scrollbar is then copied from the panel.
                    .AutoScrollPosition = New Point(0, .VerticalScroll.Value - Delta / 10)

                    If UC_Scrollbar1.Visible Then
                        UC_Scrollbar1.Value = .VerticalScroll.Value
                    End If
                End If
            End If
        End With
    End Sub


    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
End Class
