''' <summary>
''' A small OK-only message box whose properties push their values straight into its controls. Title
''' goes to MyForm1's title, Prompt to the label, Type picks the status image, and ShowOrder toggles
''' an order button that calls Buy. CheckSingleInstance is only read in Load, so it must be set
''' before the form is shown.
''' </summary>
Public Class myMsgboxOkOnly
    Private _title As String
    Private _content As String
    ''' <summary>
    ''' PicStatus keeps whatever image it already has until Type is assigned, even though this
    ''' default is _OK.
    ''' </summary>
    Private _type As MsgBoxType = MsgBoxType._OK
    Private _CheckSingleInstance As Boolean = False
    Private _showorder As Boolean = False

    Public Property ShowOrder() As Boolean
        Get
            Return _showorder
        End Get
        Set(ByVal value As Boolean)
            _showorder = value
            ' Visibility is updated on every set, so the button follows the flag at once.
            btnOrder.Visible = _showorder
        End Set
    End Property

    Public Property CheckSingleInstance() As Boolean
        Get
            Return _CheckSingleInstance
        End Get
        Set(ByVal value As Boolean)
            Try
                _CheckSingleInstance = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            ' If updating MyForm1 throws, the error is ignored, but _title has already been
            ' stored.
            Try
                _title = value
                MyForm1.Title = _title
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Prompt() As String
        Get
            Return _content
        End Get
        Set(ByVal value As String)
            Try
                _content = value
                lblContent.Text = _content
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Type() As MsgBoxType
        Get
            Return _type
        End Get
        Set(ByVal value As MsgBoxType)
            Try
                _type = value

                With PicStatus
                    ' Values other than _OK and _Error leave the current image unchanged.
                    Select Case _type
                        Case MsgBoxType._OK
                            .Image = My.Resources.MsgOKImage
                        Case MsgBoxType._Error
                            .Image = My.Resources.MsgErrorImage
                    End Select
                End With
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private Sub btnOK_Click() Handles btnOK.MyClick
        Me.Close()
    End Sub

    Private Sub myMsgboxOkOnly_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _CheckSingleInstance Then
            ' Centres the box over frmLoad. For example, with frmLoad at Left 100 and Width 800
            ' and this box 400 wide, Left = 100 + (800 - 400) / 2 = 300. The / gives a Double, so
            ' CInt rounds the result.
            Me.Left = CInt(My.Forms.frmLoad.Left + (My.Forms.frmLoad.Width - Me.Width) / 2)
            Me.Top = CInt(My.Forms.frmLoad.Top + (My.Forms.frmLoad.Height - Me.Height) / 2)
        End If
        Beep()
    End Sub

    Private Sub btnOrder_Click() Handles btnOrder.MyClick
        Buy()
    End Sub
End Class
