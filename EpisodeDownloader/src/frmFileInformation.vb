' Shows media details for one file in a dialog. The constructor reads the file through
' MediaInfoWrapper and collects the Inform text of every general, video, audio and text stream
' under section headers into RichTextBox1. WndProc turns bands along the client edges into resize
' hit-test zones, and btnResize starts a sizing drag through a system command. One timer fades the
' form in after Shown and out on closing, with Opacity_Action choosing the direction. Closing is
' cancelled until the fade has nearly finished, and then the timer closes the form again.
Imports System.Runtime.InteropServices

Public Class frmFileInformation

    <DllImportAttribute("user32.dll")> _
    Public Shared Function ReleaseCapture() As Boolean
    End Function
    <DllImportAttribute("user32.dll")> _
    Public Shared Function SendMessage(ByVal hwnd As IntPtr, _
        ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function
    Const WM_NCHITTEST As Integer = &H84
    Const WM_SYSCOMMAND As Integer = &H112
    ''' <summary>
    ''' Hit-test codes returned in m.Result tell Windows which edge or corner the cursor is on, so
    ''' it shows the matching sizing cursor and resizes the window on drag.
    ''' </summary>
    Const HTLEFT As Integer = &HA
    Const HTRIGHT As Integer = &HB
    Const HTTOP As Integer = &HC
    Const HTTOPLEFT As Integer = &HD
    Const HTTOPRIGHT As Integer = &HE
    Const HTBOTTOM As Integer = &HF
    Const HTBOTTOMLEFT As Integer = &H10
    Const HTBOTTOMRIGHT As Integer = &H11


#Region "Resize Window"

    ''' <summary>
    ''' Width in pixels of the resize band along each client edge.
    ''' </summary>
    Dim space As Integer = 10
    ''' <summary>
    ''' Set True only when the last WM_NCHITTEST landed in a resize band, and reset to False at the
    ''' start of every message.
    ''' </summary>
    Dim canChange As Boolean = False

    Private Sub btnResize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseDown
        ' Dropping the capture the button took on MouseDown lets the sizing loop started by the
        ' WM_SYSCOMMAND below take over the mouse.
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, &HF008&, 0&)
    End Sub


    Protected Overrides Sub WndProc(ByRef m As Message)

        ' The base handler runs first so m.Result already holds the default hit-test; it is
        ' overwritten only inside an edge band.
        MyBase.WndProc(m)
        canChange = False

        Select Case (m.Msg)
            Case WM_NCHITTEST
                Dim valid As Boolean = True

                If valid Then

                    ' For WM_NCHITTEST, LParam packs the screen X in the low 16 bits and Y in the
                    ' high 16 bits, both signed.
                    Dim pos As New Point(m.LParam.ToInt32 << 16 >> 16, m.LParam.ToInt32 >> 16)
                    ' With a 400x300 client area, client point (5,150) gives HTLEFT and (395,295)
                    ' gives HTBOTTOMRIGHT.
                    pos = PointToClient(pos)

                    ' A maximized form keeps the default hit-test, so its edges cannot be dragged.
                    If WindowState <> FormWindowState.Maximized Then

                        ' Side bands are tested before top and bottom, so corners resolve inside
                        ' them, and each Return skips the later tests.
                        If pos.X <= space Then

                            If pos.Y <= space Then
                                m.Result = CType(HTTOPLEFT, IntPtr)
                                canChange = True
                            ElseIf pos.Y >= ClientSize.Height - space Then
                                m.Result = CType(HTBOTTOMLEFT, IntPtr)
                                canChange = True
                            Else
                                m.Result = CType(HTLEFT, IntPtr)
                                canChange = True
                            End If

                            Return

                        End If

                        If pos.X >= ClientSize.Width - space Then

                            If pos.Y <= space Then
                                m.Result = CType(HTTOPRIGHT, IntPtr)
                                canChange = True
                            ElseIf pos.Y >= ClientSize.Height - space Then
                                m.Result = CType(HTBOTTOMRIGHT, IntPtr)
                                canChange = True
                            Else
                                m.Result = CType(HTRIGHT, IntPtr)
                                canChange = True
                            End If

                            Return

                        End If

                        ' Reached only when X lies outside both side bands.
                        If pos.Y <= space Then
                            m.Result = CType(HTTOP, IntPtr)
                            canChange = True
                            Return
                        End If

                        If pos.Y >= ClientSize.Height - space Then
                            m.Result = CType(HTBOTTOM, IntPtr)
                            canChange = True
                            Return
                        End If

                    End If

                Else
                    Return
                End If

        End Select
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Tells the shared fade timer whether to raise or lower Opacity.
    ''' </summary>
    Dim Opacity_Action As OpacityAction = OpacityAction.Loading

    Sub New(ByVal fullName As String)

        ' Must run first because RichTextBox1 is created here.
        Me.InitializeComponent()

        Dim MI As New MediaInfoWrapper.MediaInfo(fullName)

        With MI

            Dim list As New ArrayList

            ' Each header is added even when its stream count is zero, so an empty section shows
            ' only its header.
            list.Add("#### General ####")

            For i As Integer = 0 To .GeneralCount - 1

                With .General(i)
                    list.Add(.Inform)
                End With

            Next

            list.Add("#### Video ####")
            For v As Integer = 0 To .VideoCount - 1

                With .Video(v)
                    list.Add(.Inform)
                End With

            Next

            list.Add("#### Audio ####")
            For a As Integer = 0 To .AudioCount - 1

                With .Audio(a)
                    list.Add(.Inform)
                End With

            Next

            list.Add("#### Text ####")
            For a As Integer = 0 To .TextCount - 1

                With .Text(a)
                    list.Add(.Inform)
                End With

            Next

            Dim _tmp As String = ""

            For Each s As String In list
                ' Every entry, the last one included, is followed by CRLF.
                _tmp &= s & vbCrLf
            Next

            Me.RichTextBox1.Text = _tmp

        End With

    End Sub

    Private Sub frmFileInformation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.RichTextBox1.ScrollBars = RichTextBoxScrollBars.None
        ' The form starts fully transparent and appears only through the timer fade started in
        ' Me_Shown.
        Me.Opacity = 0

        Me.Icon = My.Resources.logo

        Me.Text = Lang.menuFileInformation
        MyForm1.Title = Me.Text
        btnClose.Title = Lang.btnClose
        llCopy.Text = Lang.btnCopyToClipboard

        Lang.Layout.Align2RightWindow(MyForm1, btnClose, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub llCopy_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCopy.LinkClicked

        ' Clipboard failures are swallowed, and then the confirmation message is not shown.
        Try
            My.Computer.Clipboard.SetText(Me.RichTextBox1.Text)
            Tools.MsgBox.Show(Lang.commCopiedToClipboard, MsgboxType.Information, False, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MyClick
        Me.Close()
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub


    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True

        ' Close is refused while Opacity is above one step; the timer keeps fading and calls Close
        ' again. If the step were 0.1 and Opacity 0.95, about nine ticks bring Opacity down to
        ' about 0.05, and that second Close is allowed.
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If


    End Sub


    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick

        Dim newOpacity As Double

        Select Case Opacity_Action
            Case OpacityAction.Loading
                newOpacity = Me.Opacity + Func.OpacityStep

                ' A step that would reach or pass OpacityMax is not applied, so the form settles
                ' at its last value below the maximum.
                If newOpacity >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newOpacity
                End If

            Case OpacityAction.Closing

                Me.Opacity = Me.Opacity - Func.OpacityStep

                ' Once Opacity is within one step of zero, Close is called again and is no longer
                ' cancelled in Me_Closing.
                If Me.Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If

        End Select

    End Sub

#End Region

End Class
