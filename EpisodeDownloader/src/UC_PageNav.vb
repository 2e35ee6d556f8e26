''' <summary>
''' A strip of ten numbered page links for paging search results at 100 results per page. Load
''' builds the links and then sets ResultCount to 0, which disables them all. The owner later sets
''' ResultCount to enable as many links as there are pages, up to ten. Clicking an enabled link
''' bolds it, stores it in Page and raises PageClick with that number. Setting Page from code only
''' moves the bold marking and raises no event.
''' </summary>
<System.ComponentModel.DefaultEvent("PageClick")> _
Public Class UC_PageNav
    Event PageClick(ByVal PageCount As Integer)
    Event PagePrev()
    Event PageNext()
    Public Property ResultCount() As Integer
        Get
            Return _resultcount
        End Get
        Set(ByVal value As Integer)
            Try
                _resultcount = value
                With FlowLayoutPanel1
                    ' A count of 100 or less, including 0, fits on one page, so every link is
                    ' disabled and unbolded. In that case _resultcount keeps the value exactly as
                    ' given.
                    If value <= SearchCountPerPage Then
                        For Each pn As LinkLabel In .Controls
                            pn.Font = regularFont
                            pn.Enabled = False
                        Next
                        Exit Property
                    End If
                    ' Counts above 1000 are clamped so that only ten pages are ever addressed;
                    ' 1500 becomes 1000 and all ten links are enabled.
                    If _resultcount > SearchCountPerPage * 10 Then _resultcount = SearchCountPerPage * 10

                    Dim p As Int16
                    ' Enables ceiling(count / 100) links, e.g. 250 enables links 1 to 3. Links
                    ' past that are disabled.
                    For p = 0 To .Controls.Count - 1
                        DirectCast(.Controls(p), LinkLabel).Enabled = (p < Math.Ceiling(_resultcount / SearchCountPerPage))
                    Next
                End With
            Catch ex As Exception
            End Try
        End Set
    End Property
    Private _resultcount As Integer = 0
    Public Property Page() As Integer
        Get
            Return _page
        End Get
        Set(ByVal value As Integer)
            Try
                _page = value
                For Each pn As LinkLabel In FlowLayoutPanel1.Controls
                    ' The link text is compared with the integer page, so Page = 3 bolds link "3"
                    ' and unbolds the rest. A page with no matching link, such as 0 or 11, changes
                    ' no fonts.
                    If pn.Text = _page Then
                        pn.Font = boldFont
                        With FlowLayoutPanel1
                            For Each p As Control In .Controls
                                If Not p.Equals(pn) Then
                                    CType(p, LinkLabel).Font = regularFont
                                End If
                            Next
                        End With
                    End If
                Next
            Catch ex As Exception
            End Try
        End Set
    End Property
    Private _page As Integer = 1
    Private SearchCountPerPage As Integer = 100
    Private boldFont As Font = New Font("Tahoma", 10, FontStyle.Bold)
    Private regularFont As Font = New Font("Tahoma", 8, FontStyle.Regular)

    Private Sub UC_PageNav_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadPage()
        ' The links must exist before ResultCount runs, since its setter works over the panel's
        ' controls. A count of 0 starts every link disabled.
        ResultCount = 0
        ' This turns off the cross-thread check for all Windows Forms controls, not only this one.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
    End Sub
    Private Sub LoadPage()
        Try
            With FlowLayoutPanel1
                .SuspendLayout()
                ' Any earlier links are removed first, so calling LoadPage again rebuilds exactly
                ' ten links numbered 1 to 10.
                .Controls.Clear()
                For i As Int32 = 1 To 10
                    Dim ll As New LinkLabel
                    With ll
                        .LinkColor = Color.White
                        .ActiveLinkColor = Color.White
                        .Margin = New Padding(0)
                        .Padding = New Padding(0)
                        .Text = i
                        .Width = 26
                        .Height = 22
                        .TextAlign = ContentAlignment.MiddleCenter
                        .Cursor = Cursors.Hand
                        AddHandler .Click, AddressOf myPageClick
                    End With
                    .Controls.Add(ll)
                Next
                .ResumeLayout()
            End With
        Catch ex As Exception
        End Try
    End Sub
    Private Sub myPageClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim ll As LinkLabel = sender
            ll.Font = boldFont
            With FlowLayoutPanel1
                For Each pn As Control In .Controls
                    If Not pn.Equals(ll) Then
                        CType(pn, LinkLabel).Font = regularFont
                    End If
                Next
            End With
            ' Setting Page repeats the bolding done above and keeps _page in step with the click
            ' before PageClick is raised with the same number.
            Page = Integer.Parse(ll.Text)
            RaiseEvent PageClick(Integer.Parse(ll.Text))
        Catch ex As Exception

        End Try
    End Sub
End Class
