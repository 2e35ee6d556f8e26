''' <summary>
''' A form that places itself at Point and, once shown, opens ShowForm as a modal dialog, closing
''' itself when that dialog returns. Point moves the form immediately and is reapplied on Load;
''' ShowForm must be set before the form is shown.
''' </summary>
Public Class ajaxForm
    Private _point As Point
    Private _form As Form
    Public Property Point() As Point
        Get
            Return _point
        End Get
        Set(ByVal value As Point)
            Try
                Me.Location = value
                _point = value
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property ShowForm() As Form
        Get
            Return _form
        End Get
        Set(ByVal value As Form)
            _form = value
        End Set
    End Property

    Private Sub ajaxForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = _point
    End Sub

    Private Sub ajaxForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ShowForm.ShowDialog()
        Me.Close()
    End Sub
End Class
