''' <summary>
''' Shows one selectable row with a title and a description. Hovering over the row or either label
''' turns the background green and the text white, and raises myItemDetailMouseEnter. Leaving
''' restores the dark background and grey text. A click anywhere raises myClick with the row itself
''' as sender. Index and FormatCat are only stored here, so the owner can tell rows apart through
''' the sender.
''' </summary>
Public Class ItemDetail
    Private _colorMouseOver As Color = Color.FromArgb(8, 65, 2)
    Private _colorNormal As Color = Color.FromArgb(22, 22, 22)
    Private _format As FormatCat
    Private _title As String
    Private _desc As String
    Public Event myItemDetailMouseEnter As EventHandler
    Public Event myClick As EventHandler

    Private _index As Integer = 0
    Public Property Index() As Integer
        Get
            Return _index
        End Get
        Set(ByVal value As Integer)
            Try
                _index = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property FormatCat() As FormatCat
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

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            Try
                _title = value
                ' The label is updated immediately, so a title set after the row is shown appears
                ' straight away.
                lblTitle.Text = _title

            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _desc
        End Get
        Set(ByVal value As String)
            Try
                _desc = value
                lblDesc.Text = _desc

            Catch ex As Exception

            End Try
        End Set
    End Property
    ''' <summary>
    ''' Also handles the labels' MouseEnter. In WinForms, moving from the row onto a label raises
    ''' the row's MouseLeave first, so this puts the highlight back.
    ''' </summary>
    Private Sub ItemDetail_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lblTitle.MouseEnter, lblDesc.MouseEnter
        Me.BackColor = _colorMouseOver
        lblTitle.ForeColor = Color.White
        lblDesc.ForeColor = Color.White
        RaiseEvent myItemDetailMouseEnter(Me, e)

    End Sub
    Private Sub ItemDetail_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lblTitle.MouseLeave, lblDesc.MouseLeave
        lblDesc.ForeColor = Color.FromArgb(98, 98, 98)
        lblTitle.ForeColor = Color.FromArgb(136, 136, 136)
        Me.BackColor = _colorNormal
    End Sub
    Private Sub lblTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, lblDesc.Click, lblTitle.Click
        ' Passes Me rather than the clicked label, so listeners always get the ItemDetail,
        ' whichever part was clicked.
        RaiseEvent myClick(Me, e)
    End Sub

    Private Sub ItemDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
