''' <summary>
''' Shows download log text in a window that fades in and out, with a link that copies the text to
''' the clipboard and an OK button. Setting Logs fills the text box and scrolls it to the end. Load
''' sets opacity to zero, and Shown then starts the timer that fades the window in. When the form
''' closes, the close is cancelled while opacity is above one step, the timer fades the window out,
''' and then it calls Close again, which now goes through. Opacity_Action tells the shared timer
''' which way to fade.
''' </summary>
Public Class frmShowDownloadLog

#Region "Declarations"

    ''' <summary>
    ''' Starts as Loading and is switched to Closing by FormClosing, so the same timer fades the
    ''' window out.
    ''' </summary>
    Private _logs As String = "", Opacity_Action As OpacityAction = OpacityAction.Loading

#End Region

#Region "Change Language Text"

    Public Sub ChangeLanguageText()
        Me.Text = Lang.downloadLog
        MyForm1.Title = Lang.downloadLog
        llCopy.Text = Lang.btnCopyToClipboard
        btnOk.Title = Lang.btnOK
        Lang.Layout.Align2RightWindow(MyForm1, btnOk, Nothing, Nothing, Nothing, Nothing)
    End Sub

#End Region

#Region "Properties"

    Public Property Logs As String
        Get
            Return Me._logs
        End Get
        Set(ByVal value As String)
            Me._logs = value
            Me.rtbLogs.Text = Me._logs
            Me.rtbLogs.Focus()
            ' Putting the caret at the end and scrolling to it keeps the newest log lines in view.
            Me.rtbLogs.Select(Me.rtbLogs.Text.Length, 0)
            Me.rtbLogs.ScrollToCaret()
        End Set
    End Property

#End Region

#Region "Control Events"

    Private Sub btnOK_Click() Handles btnOk.MyClick
        Me.Close()
    End Sub

    Private Sub frmShowDownloadLog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Opacity = 0
        ' The window is shifted 25 pixels right, and zero opacity keeps it hidden until Shown
        ' starts the fade-in.
        Me.Left = Me.Left + 25
        Me.ChangeLanguageText()
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
    End Sub

    Private Sub llCopy_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCopy.LinkClicked
        ' Any exception from the clipboard or the message box is caught and ignored, and then no
        ' confirmation appears.
        Try
            My.Computer.Clipboard.SetText(rtbLogs.Text)
            Tools.MsgBox.Show(Lang.commCopiedToClipboard, MsgboxType.Information, False, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        ' The first close is cancelled while the window is still visible. Once the timer brings
        ' opacity to one step or below, it calls Close again, and this check lets that call
        ' through.
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TimerOpacity_Tick(sender As Object, e As EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim new_value As Double = Me.Opacity + Func.OpacityStep
                ' The fade stops before the step that would reach OpacityMax and never sets it, so
                ' opacity can end up to one step below the maximum.
                If new_value >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = new_value
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep
                If Me.Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub

    Private Sub btnResize_MouseDown(sender As Object, e As MouseEventArgs) Handles btnResize.MouseDown
        ' The button gives up the mouse before the system command is sent to the window.
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, 61448, 0)
    End Sub

#End Region

#Region "DLLImport"

    Private Const WM_SYSCOMMAND As Int32 = 274

    Declare Function ReleaseCapture Lib "user32.dll" Alias "ReleaseCapture" () As Boolean
    Declare Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Boolean

#End Region

End Class
