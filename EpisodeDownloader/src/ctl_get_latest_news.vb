' Fetches a news feed in the background and shows each entry as a clickable link docked at the top
' of the control. Init hides everything and starts GetNews on a worker thread. GetNews parses the
' XML and passes each finished LinkLabel to Do_Something through Invoke, so the control is added
' on the UI thread. A final "enable" call shows the panel and close button only if links were
' added.
Imports System.Threading
Imports System.Xml

Public Class ctl_get_latest_news

    Sub Init()
        btnClose.Visible = False
        Me.Visible = False
        ' The download runs off the UI thread so a slow or unreachable feed does not freeze the
        ' form.
        Dim newsThread As New Thread(AddressOf GetNews)
        newsThread.Start()
    End Sub

    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)

    Private Sub GetNews()
        Try
            Dim doc As New XmlDocument
            ' Clearing the resolver stops the parser from fetching external resources that the
            ' feed refers to.
            doc.XmlResolver = Nothing
            doc.Load(App.WebLatestNews)
            Dim xnl As XmlNodeList = doc.SelectNodes("/Zenvitor/item")
            For Each xns As XmlNode In xnl
                'get items
                Dim title As String = xns.Attributes("title").Value.Trim.Replace("[#NewLine#]", vbCrLf)
                Dim url As String = xns.Attributes("link").Value.Trim
                'set new linklabel
                Dim ll As New LinkLabel
                ll.AutoSize = True
                ll.Padding = New Padding(0, 3, 0, 3)
                ll.LinkColor = Color.Silver
                ll.ActiveLinkColor = Color.FromArgb(242, 128, 64)
                ll.Dock = DockStyle.Top
                ll.Tag = url
                ll.Visible = True
                ll.Text = title
                ll.AutoEllipsis = True
                AddHandler ll.LinkClicked, AddressOf llLink_LinkClicked
                Me.Invoke(DoSomething, New Object() {"add", ll})
            Next
            Me.Invoke(DoSomething, New Object() {"enable", Nothing})
        Catch ex As Exception
            Me.Visible = False
        End Try
    End Sub

    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Select Case ActionType
            Case "add"
                Me.Controls.Add(CType(Args, LinkLabel))
            Case "enable"
                ' Showing the panel only when children exist means an empty feed leaves the
                ' control hidden.
                If Me.Controls.Count > 0 Then
                    Me.Visible = True
                    btnClose.Visible = True
                End If
        End Select

    End Sub

    Private Sub llLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Tag holds the item's link. An empty link does nothing when clicked.
        If sender.Tag <> "" Then
            Tools.OpenWebsite(sender.Tag)
        End If
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        Me.Visible = False
    End Sub

    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.close2
    End Sub
    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.close1
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.close1
    End Sub
End Class
