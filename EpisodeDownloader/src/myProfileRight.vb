''' <summary>
''' Shows the profile settings for one category and sends the chosen one back to the main form.
''' ItemsAdd discards the previous ItemDetail rows, counts the matching entries in mySetting, then
''' adds one row for each match, with AllProfiles matching every entry. That count sets the row and
''' panel widths and decides whether the custom scrollbar is shown, and scrolling the bar moves the
''' panel. Clicking a row copies its title, index and category into
''' frmMain.PanelConvert1.MyProfileShow1 and hides both lists.
''' </summary>
Public Class myProfileRight
    Public Property Format As FormatCat
        Get
            Return _format
        End Get
        Set(ByVal value As FormatCat)
            Try
                _format = value
            Catch ex As Exception

            End Try

        End Set
    End Property

    Private _format As FormatCat

    Public Sub ItemsAdd(ByVal sender As ItemProfile)
        Try

            With Panel_Right_Main
                .SuspendLayout()
                ' The controls are copied out before Clear so the ItemDetail rows can still be
                ' disposed afterwards; controls of other types are only removed.
                Dim oldItems(.Controls.Count - 1) As Control
                .Controls.CopyTo(oldItems, 0)
                .Controls.Clear()
                For Each oldItem As Control In oldItems
                    If TypeOf oldItem Is ItemDetail Then oldItem.Dispose()
                Next
                .Refresh()
                Dim ItemContDetail As Integer = 0
                ' This first pass only counts matches, so the width decision is known before any
                ' row is created.
                For count = 0 To mySetting.Length - 1
                    Dim setting = mySetting(count)
                    If Not sender.FormatCat = FormatCat.AllProfiles Then
                        If setting.Setting_Category = sender.FormatCat Then
                            ItemContDetail += 1
                        End If
                    Else
                        ItemContDetail += 1
                    End If

                Next
                UC_Scrollbar1.Visible = True
                ' With more than 6 matches the panel widens to 330 to make room for the scrollbar;
                ' exactly 6 leaves the width alone here but still shows the bar below.
                If ItemContDetail > 6 Then
                    .Width = 330
                End If
                For index = 0 To mySetting.Length - 1

                    If Not sender.FormatCat = FormatCat.AllProfiles Then
                        Dim setting = mySetting(index)
                        If setting.Setting_Category = sender.FormatCat Then
                            _format = sender.FormatCat
                            Dim itemDetail As New ItemDetail
                            With itemDetail
                                ' Rows are narrowed only when they fit without scrolling, so 4
                                ' matches give 313-wide rows; the AllProfiles branch below never
                                ' narrows them.
                                If ItemContDetail < 6 Then .Width = 313
                                .Title = mySetting(index).Setting_Name
                                .Description = mySetting(index).Setting_Description
                                .FormatCat = sender.FormatCat
                                .Dock = DockStyle.Top
                                ' Index is the position in mySetting, not in the panel, so the
                                ' click handler can look the setting up again.
                                .Index = index
                                AddHandler .myItemDetailMouseEnter, AddressOf ItemDetail1_myItemDetailMouseEnter
                                AddHandler .myClick, AddressOf ItemDetail1_myItemClick
                            End With
                            Panel_Right_Main.Controls.Add(itemDetail)
                        End If
                    Else
                        Dim setting = mySetting(index)
                        _format = sender.FormatCat
                        Dim itemDetail As New ItemDetail
                        With itemDetail
                            .Title = mySetting(index).Setting_Name
                            .Description = mySetting(index).Setting_Description
                            .FormatCat = sender.FormatCat
                            .Dock = DockStyle.Top
                            .Index = index
                            AddHandler .myItemDetailMouseEnter, AddressOf ItemDetail1_myItemDetailMouseEnter
                            AddHandler .myClick, AddressOf ItemDetail1_myItemClick
                        End With
                        Panel_Right_Main.Controls.Add(itemDetail)
                    End If

                Next
                .ResumeLayout()
                .Refresh()
                ' For example, 4 matches hide the bar and set the width to 313, while 8 matches
                ' keep 330 and set the bar's range to the scrollable height minus the visible
                ' height.
                If ItemContDetail < 6 Then
                    UC_Scrollbar1.Visible = False
                    .Width = 313
                Else
                    UC_Scrollbar1.Maximum = .VerticalScroll.Maximum - .Height
                End If
            End With
            Me.Visible = True
        Catch ex As Exception
            If Debug Then MsgBox(ex.ToString)
        End Try

    End Sub
    Private Sub ItemDetail1_myItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            With frmMain.PanelConvert1.MyProfileShow1
                Dim item As ItemDetail = CType(sender, ItemDetail)
                .Title = item.Title
                .Index = item.Index
                ' The category comes from mySetting, not from the row's FormatCat, so a pick made
                ' under AllProfiles still gets that setting's own category and icon.
                .Format = mySetting(item.Index).Setting_Category
            End With
            frmMain.MyProfile1.Visible = False
            Me.Visible = False
        Catch ex As Exception
            If Debug Then MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub ItemDetail1_myItemDetailMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub myProfileRight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Null marks that no category has been listed yet; ItemsAdd replaces it as soon as it adds
        ' a row.
        _format = FormatCat.Null
    End Sub

    Private Sub UC_Scrollbar1_Scroll() Handles UC_Scrollbar1.Scroll
        Panel_Right_Main.VerticalScroll.Value = UC_Scrollbar1.Value
    End Sub
End Class
