''' <summary>
''' Asks a yes/no question. The caller sets Type, Title, Prompt and ShowCheckBox, shows the form,
''' and reads Status once it closes. Yes writes the inverse of the checkbox into the Config
''' confirmation flag that matches Type, calls Config.Save and sets Status to True. No sets Status
''' to False and leaves Config untouched. Opening the form beeps.
''' </summary>
Public Class frmmyMsgboxYesNo

    Private _title As String
    Private _content As String
    Private _showCheckBox As Boolean = True
    ''' <summary>
    ''' Starts as False, so only the Yes handler sets it to True, unless a caller assigns Status
    ''' directly.
    ''' </summary>
    Private _Status As Boolean = False
    Private _myType As MsgBoxYesNoType

    Public Property Type() As MsgBoxYesNoType
        Get
            Return _myType
        End Get
        Set(ByVal value As MsgBoxYesNoType)
            _myType = value
        End Set
    End Property

    Public Property Status() As Boolean
        Get
            Return _Status
        End Get
        Set(ByVal value As Boolean)
            _Status = value
        End Set
    End Property

    Public Property ShowCheckBox() As Boolean
        Get
            Return _showCheckBox
        End Get
        Set(ByVal value As Boolean)
            Try
                _showCheckBox = value
                ' Hiding the checkbox does not stop Yes from reading its Checked value.
                If value Then
                    MyCheckbox1.Visible = True
                Else
                    MyCheckbox1.Visible = False
                End If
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

    Private Sub btnYes_Click() Handles btnYes.MyClick
        Select Case _myType
            Case MsgBoxYesNoType.DownloadRemove
                ' A ticked box means do not ask again. For example, ticked with DownloadRemove
                ' sets DownloadDeleteConfirm to False.
                Config.DownloadDeleteConfirm = Not MyCheckbox1.Checked
            Case MsgBoxYesNoType.ConvertStop
                Config.ConvertStopConfirm = Not MyCheckbox1.Checked
            Case MsgBoxYesNoType.ConvertRemove
                Config.ConvertDeleteConfirm = Not MyCheckbox1.Checked
        End Select
        ' Runs for every Type, including ones the Select Case does not list, where no flag
        ' changes.
        Config.Save()
        _Status = True
        Me.Close()
    End Sub


    Private Sub btnNo_Click() Handles btnNo.MyClick
        _Status = False
        Me.Close()
    End Sub

    Private Sub frmmyMsgboxYesNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Beep()
    End Sub


End Class
