''' <summary>
''' Dark checkbox drawn from images: checkbox1 unchecked, checkbox4 checked, 2 and 5 their hover
''' looks, 3 pressed, checkbox_disable while Enabled is False. CheckedChanged is raised with the
''' checkbox itself as sender, on a click or through Check(True); setting Checked or isChecked
''' raises nothing.
''' </summary>
<System.ComponentModel.DefaultEvent("CheckedChanged")> _
Public Class ctl_checkbox

    Public Event CheckedChanged(ByVal sender As ctl_checkbox, ByVal e As EventArgs)
    Public Event MyMouseEnter(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MyMouseLeave(ByVal sender As Object, ByVal e As EventArgs)

    Private _checked As Boolean = False

    ''' <summary>
    ''' The width follows the title: an empty title leaves only the box.
    ''' </summary>
    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
            If lblTitle.Text = "" Then
                Me.Width = picChk.Right + 2
            Else
                Me.Width = lblTitle.Left + lblTitle.PreferredWidth + 2
            End If
        End Set
    End Property

    ''' <summary>
    ''' Some callers set the title through Text.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return Title
        End Get
        Set(ByVal value As String)
            Title = value
        End Set
    End Property

    Public Property Style() As StyleType = StyleType.CheckBox

    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            _checked = value
            ShowState(False)
        End Set
    End Property

    Public Property isChecked() As Boolean
        Get
            Return Checked
        End Get
        Set(ByVal value As Boolean)
            Checked = value
        End Set
    End Property

    ''' <summary>
    ''' The checked state. A set with RaiseChanged True raises CheckedChanged when the state really
    ''' changes; with False it only shows the new state (PanelDownload syncs its check-all box that
    ''' way without re-selecting every item).
    ''' </summary>
    Default Public Property Check(ByVal RaiseChanged As Boolean) As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            If value = _checked Then Exit Property
            Checked = value
            If RaiseChanged Then RaiseEvent CheckedChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Private Sub ShowState(ByVal hover As Boolean)
        If Not Me.Enabled Then
            picChk.Image = My.Resources.checkbox_disable
        ElseIf _checked Then
            picChk.Image = If(hover, My.Resources.checkbox5, My.Resources.checkbox4)
        Else
            picChk.Image = If(hover, My.Resources.checkbox2, My.Resources.checkbox1)
        End If
    End Sub

#Region "Control"
    Private Sub ctl_checkbox_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        ShowState(False)
        lblTitle.ForeColor = If(Me.Enabled, Color.FromArgb(153, 153, 153), Color.FromArgb(88, 88, 88))
    End Sub

    ''' <summary>
    ''' A radio button only checks; the callers clear its partners.
    ''' </summary>
    Private Sub ctl_checkbox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Click, picChk.Click, lblTitle.Click
        If Style = StyleType.RadioButton And _checked Then
            ShowState(True)
            Exit Sub
        End If
        _checked = Not _checked
        ShowState(True)
        RaiseEvent CheckedChanged(Me, EventArgs.Empty)
    End Sub

    Private Sub ctl_checkbox_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown, picChk.MouseDown, lblTitle.MouseDown
        picChk.Image = My.Resources.checkbox3
    End Sub

    Private Sub ctl_checkbox_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseEnter, picChk.MouseEnter, lblTitle.MouseEnter
        ShowState(True)
        RaiseEvent MyMouseEnter(Me, e)
    End Sub

    Private Sub ctl_checkbox_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.MouseLeave, picChk.MouseLeave, lblTitle.MouseLeave
        ShowState(False)
        RaiseEvent MyMouseLeave(Me, e)
    End Sub
#End Region

End Class
