''' <summary>
''' A user control that lists profiles in a left panel and the presets of the hovered profile in a
''' right panel. LoadProfile must run first: it stores the profile array and builds a
''' ctl_profile_left for each profile, and their hover and enter events drive everything else.
''' Hovering a profile refills the right panel, reusing existing ctl_profile_right controls where
''' possible. A preset click is passed on as PresetRightClick, while deleting or adding a preset
''' rewrites the profile's Preset array and calls Converter.Profile.SaveCustomPreset.
''' CurrentProfileInfo and CurrentProfileLeft keep the last hovered profile and its control, and
''' adding a preset relies on them.
''' </summary>
Public Class ctl_profile
    Event PresetRightClick(ByVal Profile As Converter.Profile.ProfileInfo, ByVal Preset As Converter.Profile.Preset)
    ''' <summary>
    ''' Stays Nothing until LoadProfile runs, and the hover handler does nothing while it is
    ''' Nothing.
    ''' </summary>
    Dim profiles() As Converter.Profile.ProfileInfo = Nothing
    ''' <summary>
    ''' LoadProfile only adds to this value: the height of each left control, plus 3 after the loop.
    ''' A second call keeps growing it.
    ''' </summary>
    Public Property ProfileLeftHeigh() As Integer = 0

    Public Property Showed() As Boolean = False
    Public Property CurrentProfileInfo() As Converter.Profile.ProfileInfo = Nothing
    Public Property CurrentProfileLeft() As ctl_profile_left = Nothing

    Public Sub LoadProfile(ByVal _profiles() As Converter.Profile.ProfileInfo)
        profiles = _profiles
        If profiles Is Nothing Then Exit Sub
        With Me.PanelLeft
            .SuspendLayout()
            ' The left controls are added in reverse array order, from the last profile to the
            ' first.
            For i As Integer = profiles.Length - 1 To 0 Step -1
                Dim pn As New ctl_profile_left(profiles(i))
                Me.ProfileLeftHeigh += pn.Height
                AddHandler pn.MouseHovered, AddressOf profileleft_MouseHovered
                AddHandler pn.MouseEntered, AddressOf profileleft_MouseEntered
                .Controls.Add(pn)
            Next
            Me.ProfileLeftHeigh += 3
            .ResumeLayout()
            .Refresh()
        End With
    End Sub

    Public Sub InitSelectedProfileAndPreset(ByVal profileFormat As String, ByVal presetName As String)
        ' In Visual Basic, Nothing compares equal to String.Empty, so a null argument skips the
        ' whole method like an empty one.
        If profileFormat <> String.Empty And presetName <> String.Empty Then
            With Me.PanelLeft
                For Each profileleft As ctl_profile_left In .Controls
                    ' The format match ignores case and surrounding spaces. The preset-name match
                    ' below only trims, so it is case-sensitive.
                    If profileleft.Profile.Format.Trim.ToLower = profileFormat.ToLower.Trim Then
                        profileleft.Selected = True
                        ' Calling the hover handler directly fills the right panel, so the preset
                        ' loop below has controls to search.
                        profileleft_MouseHovered(profileleft, profileleft.Profile)
                        Exit For
                    End If
                Next
            End With

            With Me.PanelRight
                For Each presetright As ctl_profile_right In .Controls
                    If presetright.Preset.PresetName.Trim = presetName.Trim Then
                        presetright.Selected = True
                        ' This raises PresetRightClick for the initial selection as well as for
                        ' user clicks.
                        PresetClick(presetright.Profile, presetright.Preset)
                        Exit For
                    End If
                Next
            End With
            Me.PanelRight.Refresh()
        End If
    End Sub

    Private Sub profileleft_MouseEntered(ByVal sender As ctl_profile_left, ByVal profile As Converter.Profile.ProfileInfo)
        With Me.PanelLeft
            .SuspendLayout()
            For Each ctl As ctl_profile_left In .Controls
                If sender IsNot ctl Then ctl.Selected = False
            Next
            .ResumeLayout()
        End With
    End Sub

    Private Sub profileleft_MouseHovered(ByVal sender As ctl_profile_left, ByVal profile As Converter.Profile.ProfileInfo)
        If profiles Is Nothing = False Then
            Me.CurrentProfileLeft = sender
            With Me.PanelRight
                .SuspendLayout()

                For Each prf As Converter.Profile.ProfileInfo In profiles
                    ' Only the first profile in the array whose Format equals the hovered one is
                    ' shown.
                    If prf.Format = profile.Format Then
                        ' New presets cannot be added to the "Audio" format.
                        If profile.Format = "Audio" Then
                            Me.llAddPreset.Enabled = False
                        Else
                            Me.llAddPreset.Enabled = True
                        End If
                        Me.CurrentProfileInfo = prf
                        Dim lngth As Integer = .Controls.Count, lngth2 As Integer = prf.Preset.Length, idx As Integer = 0
                        ' Surplus controls are removed so the count matches the preset count. For
                        ' example, 5 controls and 3 presets leave 3. If removal fails, the panel
                        ' is cleared.
                        If lngth > lngth2 Then
                            Try
                                For i = 0 To (lngth - lngth2) - 1
                                    Dim surplus As Control = .Controls(i)
                                    .Controls.Remove(surplus)
                                    surplus.Dispose()
                                Next
                            Catch ex As Exception
                                .Controls.Clear()
                            End Try
                        End If
                        Try
                            ' Presets are walked from last to first. The first lngth of them reuse
                            ' existing controls in index order, and the rest get new ones. For
                            ' example, with 2 controls and 4 presets, presets 3 and 2 reuse
                            ' controls 0 and 1, and presets 1 and 0 get new controls.
                            For i = prf.Preset.Length - 1 To 0 Step -1
                                If idx < lngth Then
                                    Dim ctl As ctl_profile_right = .Controls.Item(idx)
                                    ctl.Profile = prf
                                    ctl.Preset = prf.Preset(i)
                                    ctl.Selected = False
                                    idx += 1
                                Else
                                    Dim pn As New ctl_profile_right(prf, prf.Preset(i))
                                    AddHandler pn.PresetClick, AddressOf PresetClick
                                    AddHandler pn.PresetDelete, AddressOf PresetDelete
                                    AddHandler pn.MouseEntered, AddressOf MouseEntered
                                    Me.PanelRight.Controls.Add(pn)
                                End If
                            Next
                        Catch ex As Exception
                            .Controls.Clear()
                            For i = prf.Preset.Length - 1 To 0 Step -1
                                Dim pn As New ctl_profile_right(prf, prf.Preset(i))
                                AddHandler pn.PresetClick, AddressOf PresetClick
                                AddHandler pn.PresetDelete, AddressOf PresetDelete
                                AddHandler pn.MouseEntered, AddressOf MouseEntered
                                Me.PanelRight.Controls.Add(pn)
                            Next
                        End Try
                        Exit For
                    End If
                Next
                .ResumeLayout()
            End With
        End If
    End Sub

    Private Sub PresetClick(ByVal Profile As Converter.Profile.ProfileInfo, ByVal Preset As Converter.Profile.Preset)
        RaiseEvent PresetRightClick(Profile, Preset)
    End Sub

    ''' <summary>
    ''' Removes the control, then builds a new array that holds every preset except the deleted one
    ''' (compared by reference). That array replaces the profile's Preset array before saving.
    ''' Deleting the only preset leaves Preset as Nothing.
    ''' </summary>
    Private Sub PresetDelete(ByVal sender As ctl_profile_right)
        With Me.PanelRight
            .Controls.Remove(sender)
            .Refresh()
            Dim _profile As Converter.Profile.ProfileInfo = sender.Profile, _preset As Converter.Profile.Preset = sender.Preset, presets() As Converter.Profile.Preset = Nothing, idx As Integer = 0
            For Each preset As Converter.Profile.Preset In _profile.Preset
                If preset IsNot _preset Then
                    ReDim Preserve presets(idx)
                    presets(idx) = New Converter.Profile.Preset
                    presets(idx) = preset
                    idx += 1
                End If
            Next
            sender.Profile.Preset = presets
        End With
        Converter.Profile.SaveCustomPreset()
    End Sub

    ''' <summary>
    ''' Keeps only the entered preset control selected.
    ''' </summary>
    Private Sub MouseEntered(ByVal sender As ctl_profile_right)
        With Me.PanelRight
            .SuspendLayout()
            For Each ctl As ctl_profile_right In .Controls
                If ctl IsNot sender Then ctl.Selected = False
            Next
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Needs CurrentProfileInfo to be set, which means a profile must have been hovered. The new
    ''' preset starts with that profile's extension and is edited in frmPresetEdit.
    ''' </summary>
    Private Sub llAddPreset_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llAddPreset.LinkClicked
        Dim preset As New Converter.Profile.Preset
        preset.Extension = Me.CurrentProfileInfo.Extension
        Dim frmEdt As New EpisodeDownloader.frmPresetEdit(Me.CurrentProfileInfo, preset, True)
        With frmEdt
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim prs As Converter.Profile.Preset = .Preset
                Dim length As Integer = Me.CurrentProfileInfo.Preset.Length
                With Me.CurrentProfileInfo
                    ' Grows the array by one slot. For example, a length of 3 becomes indices 0 to
                    ' 3, and the new preset goes into index 3.
                    ReDim Preserve .Preset(length)
                End With
                Me.CurrentProfileInfo.Preset(length) = New Converter.Profile.Preset
                Me.CurrentProfileInfo.Preset(length) = prs
                ' Re-running the hover handler redraws the right panel. Because presets are listed
                ' in reverse, the added preset appears first.
                Me.profileleft_MouseHovered(Me.CurrentProfileLeft, Me.CurrentProfileInfo)
                Converter.Profile.SaveCustomPreset()
            End If
        End With
    End Sub
End Class
