''' <summary>
''' Wraps the inner txtContent text box in a styled control and passes its font, multiline,
''' read-only, max length and text through to the outer control. Its KeyDown and TextChanged events
''' are raised again on the outer control, and a resize keeps the box vertically centred.
''' </summary>
<System.ComponentModel.DefaultEvent("TextChanged")> Public Class ctl_textbox
    Public Event TextChanged As System.EventHandler
    Public Delegate Sub KeyDownEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Event KeyDown As KeyDownEventHandler

    Public Property TextFont() As Font
        Get
            Return Me.txtContent.Font
        End Get
        Set(ByVal value As Font)
            Me.txtContent.Font = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to True, but the dark back colour is only applied once the setter runs.
    ''' </summary>
    Dim _ShowBorder As Boolean = True
    Public Property ShowBorder() As Boolean
        Get
            Return _ShowBorder
        End Get
        Set(ByVal value As Boolean)
            _ShowBorder = value
            ' The border is the control's own back colour showing around the inner box, so a
            ' transparent colour hides it.
            If _ShowBorder Then
                Me.BackColor = Color.FromArgb(24, 24, 24)
            Else
                Me.BackColor = Color.Transparent
            End If

        End Set
    End Property

    Public Property Multiline() As Boolean
        Get
            Return Me.txtContent.Multiline
        End Get
        Set(ByVal value As Boolean)
            Me.txtContent.Multiline = value
        End Set
    End Property

    Public Property isReadOnly() As Boolean
        Get
            Return Me.txtContent.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            Me.txtContent.ReadOnly = value
        End Set
    End Property

    Public Property Content() As String
        Get
            Return Me.txtContent.Text
        End Get
        Set(ByVal value As String)
            ' Content is stored trimmed. If the trimmed value is already the text, the inner box
            ' would not raise its own change event, so TextChanged is raised here by hand.
            If Me.txtContent.Text = value.Trim Then
                RaiseEvent TextChanged(Me, Nothing)
            Else
                Me.txtContent.Text = value.Trim
            End If
        End Set
    End Property

    Public Property MaxLength() As Integer
        Get
            Return Me.txtContent.MaxLength
        End Get
        Set(ByVal value As Integer)
            Me.txtContent.MaxLength = value
        End Set
    End Property

    Public ReadOnly Property TextLength() As Integer
        Get
            Return Me.txtContent.TextLength
        End Get
    End Property

    Private Sub ctl_textbox_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With txtContent
            ' Centres the box within p's height. For example, with p.Height 30 and .Height 20, Top
            ' is 5.
            .Top = (p.Height - .Height) / 2
        End With
    End Sub

    Private Sub txtContent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContent.KeyDown
        ' The sender passed on is the inner text box, not this control.
        RaiseEvent KeyDown(sender, e)
    End Sub

    Private Sub txtContent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContent.TextChanged
        ' Re-raised with this control as sender and no event arguments.
        RaiseEvent TextChanged(Me, Nothing)
    End Sub
End Class
