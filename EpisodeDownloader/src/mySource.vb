' A user control that shows which supported website a URL belongs to and offers a drop-down list
' of the supported websites, each of which opens in a browser when clicked. Init must run first:
' it builds the panel of links that ChangeLanguageText, the hover handler and the drop-down all
' use. CheckVideoType then sets the title text and the colour and image for a match or a miss.
Imports System.Windows.Forms
Imports System.Drawing

Public Class mySource
    Inherits UserControl
    Dim okColor As Color = Color.FromArgb(13, 50, 1)
    Dim errorColor As Color = Color.FromArgb(45, 13, 2)
    Dim unknowColor As Color = Color.FromArgb(39, 39, 39)
    Dim okList As Image = My.Resources.b
    Dim errorList As Image = My.Resources.a
    Dim unkonwList As Image = My.Resources.c
    Dim _url As String

    ''' <summary>
    ''' Returns the site index, with 0 meaning no match (red colour and image). If AV is Nothing,
    ''' the Try body returns nothing, so the Integer default 0 comes back and the label is left
    ''' unchanged. Any exception, such as an index outside AllSupportedWebsites, also yields 0.
    ''' </summary>
    Public Function CheckVideoType(ByVal url As String) As Integer
        Try
            If Not AV Is Nothing Then
                With Me.lblTitle
                    Dim i As Integer = AV.CheckVideoType(url)
                    .Text = AV.AllSupportedWebsites(i)
                    If i <> 0 Then
                        .BackColor = okColor
                        Me.btnList.Image = okList
                    Else
                        .BackColor = errorColor
                        Me.btnList.Image = errorList
                    End If
                    Return i
                End With
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' 改变语言
    ''' </summary>
    Public Sub ChangeLanguageText()
        '改变语言
        For Each lnklb As LinkLabel In p.Controls
            If lnklb.Name = "llSuggestNewVideoSite" Then
                lnklb.Text = lang.menuNewWebsite
                Exit For
            End If
        Next
    End Sub

    Dim p As Panel = Nothing
    Dim adultColor As Color = Color.FromArgb(255, 253, 197)
    Dim enterColor As Color = Color.FromArgb(215, 231, 239)
    Public Sub Init()
        Me.BackColor = unknowColor
        btnList.Image = unkonwList

        p = New Panel
        With p
            .SuspendLayout()
            .AutoScroll = True
            ' Index 0 is skipped, the same index CheckVideoType treats as no match. Controls
            ' docked to Top stack so that the last one added sits highest. Adding them in reverse
            ' keeps the list order: for sites x, A, B, C the panel reads A, B, C from the top.
            For i As Integer = AV.AllSupportedWebsites.Length - 1 To 1 Step -1
                Dim ll As New LinkLabel
                With ll
                    Dim adultWebsite As Boolean = False
                    Dim website As String = AV.AllSupportedWebsites(i)
                    For Each site As String In AV.AllAdultWebsites
                        If site = website Then
                            adultWebsite = True
                            Exit For
                        End If
                    Next
                    ' Adult sites are left out entirely when the config disables them, and shaded
                    ' when they are shown.
                    If Config.DownloadDisableAdultWebsites AndAlso adultWebsite Then
                        Continue For
                    End If
                    If adultWebsite Then
                        .BackColor = adultColor
                    End If
                    ' The adult flag is kept in Tag so the hover handler can restore the right
                    ' background colour.
                    .Tag = adultWebsite
                    .AutoSize = False
                    .AutoEllipsis = True
                    .Dock = DockStyle.Top
                    .Text = website
                    .TextAlign = ContentAlignment.MiddleLeft
                    .LinkBehavior = LinkBehavior.HoverUnderline
                    AddHandler .MouseEnter, AddressOf LinkLabelMouseEnter
                    AddHandler .LinkClicked, AddressOf LinkLabelLinkClicked
                End With
                .Controls.Add(ll)
            Next
            ' Added last, so it docks above every site link. The "#" in its text is what the click
            ' handler tests for.
            Dim llNew As New LinkLabel
            With llNew
                .Name = "llSuggestNewVideoSite"
                .Text = "# SuggestNewVideoSite #"
                .AutoSize = False
                .AutoEllipsis = True
                .Dock = DockStyle.Top
                .TextAlign = ContentAlignment.MiddleLeft
                .LinkBehavior = LinkBehavior.HoverUnderline
                .Tag = False
                .LinkColor = Color.Red
                AddHandler .MouseEnter, AddressOf LinkLabelMouseEnter
                AddHandler .LinkClicked, AddressOf LinkLabelLinkClicked
            End With
            .Controls.Add(llNew)
            .ResumeLayout()
            ' The width is set once here and is not updated when the control is resized later.
            .Width = customComboBox1.Width
            .Height = 400
        End With
        Me.customComboBox1.DropDownControl = p
    End Sub

    Private Sub LinkLabelMouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim ll As LinkLabel = sender
        If p IsNot Nothing Then
            p.SuspendLayout()
            For Each l As LinkLabel In p.Controls
                If l Is ll Then
                    l.BackColor = enterColor
                Else
                    ' Tag holds a Boolean on every link in p, so this restores the adult shading
                    ' or plain white. A link left without a colour becomes white after its first
                    ' hover.
                    If l.Tag = True Then
                        l.BackColor = adultColor
                    Else
                        l.BackColor = Color.White
                    End If
                End If
            Next
            p.ResumeLayout()
        End If
    End Sub

    Private Sub LinkLabelLinkClicked(ByVal sender As Object, ByVal e As EventArgs)
        Dim ll As LinkLabel = sender
        Dim website As String = ll.Text
        ' Site links carry a bare host name, so the scheme is added in front of it.
        If Not website.Contains("#") Then 'normal linkLabel
            OpenWebsite("http://" & website)
        Else 'SuggestNewVideoSite
            OpenWebsite("http://support.zenvitor.com/applysite/")
        End If
    End Sub


    Private Sub mySource_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With customComboBox1
            ' The 400 height matches the panel height set in Init.
            .DropSize = New Size(.Width - 3, 400)
        End With
    End Sub

    Public Sub Expand()
        customComboBox1.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Clicking either the button or the title opens the list.
    ''' </summary>
    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click, lblTitle.Click
        Me.Expand()
    End Sub

End Class
