''' <summary>
''' Shows a modal message dialog whose icon, sound and buttons depend on the message type, with an
''' optional "don't show again" box and an optional buy button. The constructor chooses Yes/No for
''' questions and OK otherwise, Load hides the form and applies language text, and Shown starts a
''' timer that fades it in. Each answer stores a result and sets DialogResult; FormClosing then
''' cancels the close and fades out, and the timer closes the form again once it is nearly
''' transparent, reapplying the stored result.
''' </summary>
Public Class frmMsgbox
#Region "PUBLIC"
    Public Sub ChangeLanguageText()
        Text = Lang.commConfirmation

        MyForm1.Title = Lang.commConfirmation

        ask.Title = Lang.commDontShowAgain

        btnYes.Title = Lang.btnYes
        btnNo.Title = Lang.btnNo
        btnOK.Title = Lang.btnOK
        btnOrderNow.Title = Lang.btnBuyNow

        ' Yes/No and OK/Buy are aligned as two separate pairs, matching the two button sets the
        ' constructor switches between.
        Lang.Layout.Align2RightWindow(MyForm1, btnNo, btnYes, Nothing, Nothing, Nothing)
        Lang.Layout.Align2RightWindow(MyForm1, btnOK, btnOrderNow, Nothing, Nothing, Nothing)
    End Sub
    Public ReadOnly Property CheckedStatus() As Boolean
        Get
            Return ask(True)
        End Get
    End Property
    Public Property ShowBuyButton() As Boolean
        Get
            Return _ShowBuyButton
        End Get
        Set(ByVal value As Boolean)
            _ShowBuyButton = value

            ' The setter drives the button's visibility directly, so changing the property after
            ' construction shows or hides the buy button at once.
            btnOrderNow.Visible = _ShowBuyButton
        End Set
    End Property
#End Region
#Region "PRIVATE"
    '''''''''''''''''' 1.1 Event override:Keyboard ''''''''''''''''''
    Dim result As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.Cancel
    ''' <summary>
    ''' Kept from the constructor so the Enter key can choose the default answer for the dialog
    ''' kind.
    ''' </summary>
    Private _type As MsgboxType
    Private _ShowBuyButton As Boolean = False
    ''' <summary>
    ''' Enter answers without a click: error and information dialogs return OK, while a question
    ''' returns No, so Enter never confirms a question. After a logged exception the function ends
    ''' without a Return and yields False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Try
            Select Case keyData
                Case Keys.Enter
                    Select Case _type
                        Case MsgboxType.Error
                            bHandled = True
                            result = Windows.Forms.DialogResult.OK
                            DialogResult = Windows.Forms.DialogResult.OK
                        Case MsgboxType.Information
                            bHandled = True
                            result = Windows.Forms.DialogResult.OK
                            DialogResult = Windows.Forms.DialogResult.OK
                        Case MsgboxType.Question
                            bHandled = True
                            result = Windows.Forms.DialogResult.No
                            DialogResult = Windows.Forms.DialogResult.No
                    End Select
            End Select
            Return bHandled
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Function
    Dim bHandled As Boolean = False
    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        bHandled = False
    End Sub
    '''''''''''''''''' 1.2 Event:Loading ''''''''''''''''''
    Public Sub New(ByVal Prompt As String, Optional ByVal Type As MsgboxType = MsgboxType.Information, Optional ByVal ShowCheckedBox As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ask.Visible = ShowCheckedBox
        ' Every dialog starts in the OK-only layout; only the Question case below swaps in Yes and
        ' No.
        btnYes.Visible = False
        btnNo.Visible = False
        btnOK.Visible = True

        _type = Type
        Select Case Type
            Case MsgboxType.Error
                PicStatus.Image = My.Resources.MsgErrorImage
                PlaySound.Critical()
            Case MsgboxType.Information
                PicStatus.Image = My.Resources.MsgOKImage
                Beep()
            Case MsgboxType.Question
                PicStatus.Image = My.Resources.MsgQuestion
                btnYes.Visible = True
                btnNo.Visible = True
                btnOK.Visible = False

                PlaySound.Question()
        End Select

        ' Trimming keeps leading or trailing spaces and blank lines from padding the label.
        lblContent.Text = Prompt.Trim
    End Sub
    Private Sub frmMsgbox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting fully transparent keeps the form hidden until the fade-in begins in Me_Shown.
        Me.Opacity = 0
        Me.Icon = My.Resources.logo

        ''''''language
        ChangeLanguageText()
    End Sub
    ''' <summary>
    ''' The fade starts here rather than in Load, so the timer runs only once the form has been
    ''' displayed.
    ''' </summary>
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ''''''''''Effect:change opacity to 100% ''''
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub
    '''''''''''''''''' 2.1 Event:Closing ''''''''''''''''''
    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    ''' <summary>
    ''' Every close attempt lands here, including the one triggered by setting DialogResult in the
    ''' button handlers. While opacity is above one step the close is cancelled and the fade-out
    ''' runs. The timer's later Close arrives at or below one step, so it goes through, and the
    ''' saved result is copied back because the cancelled attempt may have cleared DialogResult.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '''''''''Effect:change opacity to 0% ''''''''
        Me.Opacity_Action = OpacityAction.Closing
        Me.TimerOpacity.Enabled = True
        'Set Default Value
        If Me.Opacity > OpacityStep Then e.Cancel = True Else e.Cancel = False : Me.DialogResult = result
    End Sub
    '''''''''''''''''' 2.2 Event:Timer.Tick ''''''''''''''''''
    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Me.Opacity_Action
            Case OpacityAction.Loading
                Dim newOpacity As Double = Me.Opacity + OpacityStep
                If newOpacity >= OpacityMax Then
                    Me.TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newOpacity
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - OpacityStep
                ' Ending at one step or below matches the test in Me_Closing, so this Close is not
                ' cancelled again.
                If Me.Opacity <= OpacityStep Then
                    Me.TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub
    '''''''''''''''''' 3.x Event:Button.Click ''''''''''''''''''
    Private Sub btnOK_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        result = Windows.Forms.DialogResult.OK
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub btnNo_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNo.MyClick
        result = Windows.Forms.DialogResult.No
        DialogResult = Windows.Forms.DialogResult.No
    End Sub
    Private Sub btnYes_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYes.MyClick
        result = Windows.Forms.DialogResult.Yes
        DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Private Sub btnOrderNow_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrderNow.MyClick
        ' This button sets no result and no DialogResult; it only runs the buy action.
        Buy()
    End Sub
#End Region
End Class
