''' <summary>
''' Runs the app's registration panel, switching between an entry view (email, license code, Buy and
''' Register buttons) and a registered view showing the licensed email and app type. Init must run
''' first: it clears both inputs, disables Register, stacks the two panels at one spot, picks a view
''' from Reg.Registered, then applies the localized text. Any edit to either box re-checks whether
''' Register may be enabled. A click validates the email, then lets Reg.Verify choose the view, and
''' a success also refreshes and unlocks the main form.
''' </summary>
Public Class PanelReg
    Public Sub Init()
        Try
            '显示未注册的text
            txtEmail.Content = ""
            txtLicense.Content = ""

            llsupportEmail.Text = App.SupportEmail
            btnReg.isEnabled = False
            ' Both panels share one location, so toggling Visible swaps them in place rather than
            ' moving anything.
            PanelRegistered.Location = PanelUnreg.Location

            If Reg.Registered = True Then
                ShowRegisteredInfo()
            Else
                ShowUnRegInfo()
            End If
            '文字跟着语言变化
            ChangeLanguageText()
        Catch ex As Exception
            Tools.log(ex.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' Change language text
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ChangeLanguageText()
        Try
            lblRegDesc.Text = Lang.regTips
            lblTechnicalSupport.Text = Lang.commTechnicalSupport + Func.MaoHao
            llChangeLicenseCode.Text = Lang.btnChangeLicense
            lblNote.Text = Lang.regNote
            lblEmal.Text = Lang.regEmailAddress & Func.MaoHao
            lblCode.Text = Lang.regLicenseCode & Func.MaoHao
            lblThankYou.Text = Lang.regThankYou
            btnOrder.Title = Lang.btnBuyNow
            btnReg.Title = Lang.btnRegister
            ' Alignment runs after the text is assigned, since the control widths depend on the
            ' translated strings.
            Lang.Layout.Align2Right(Me.lblRegDesc, Me.llChangeLicenseCode, Nothing, Nothing, Nothing, Nothing)
            Lang.Layout.AlignNextTo(Me.lblTechnicalSupport, Me.llsupportEmail, Nothing, Nothing, Nothing, Nothing, Nothing)
            Lang.Layout.Align2Right(Me.PanelUnreg, Me.btnOrder, Me.btnReg, Nothing, Nothing, Nothing)
        Catch ex As Exception
            Tools.log(ex.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' 显示未注册的控件
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowUnRegInfo()
        PanelRegistered.Visible = False
        PanelUnreg.Visible = True
        btnReg.Visible = True
        btnOrder.Visible = True
    End Sub

    ''' <summary>
    ''' 显示注册信息
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowRegisteredInfo()
        Try
            PanelRegistered.Visible = True
            PanelUnreg.Visible = False
            btnReg.Visible = False
            btnOrder.Visible = False
            ' The localized string carries a placeholder token that is replaced with the
            ' registered email, and the app type is added on a second line.
            lblEmail.Text = Lang.regRegistredFor.Replace("[#email@email.com#]", Reg.UserEmail) + vbCrLf + Reg.getAppType()
            ' Centers the label in ctl_panel_registered; the halved Double is rounded back to an
            ' Integer, e.g. (100 - 23) / 2 = 38.5 becomes 38.
            lblEmail.Top = (ctl_panel_registered.Height - lblEmail.Height) / 2
            lblEmail.Left = (ctl_panel_registered.Width - lblEmail.Width) / 2
            ' The main form is refreshed and unlocked here, so every successful path into this
            ' view also unlocks it.
            My.Forms.frmMain.MyUpdate1.ChangeLanguageText()
            My.Forms.frmMain.Unlock()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Sub btnOrder_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrder.MyClick
        '跳转到购买
        Tools.OpenWebsite(App.WebBuy)
    End Sub

    Private Sub btnReg_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.MyClick
        Try
            Dim name As String = txtEmail.Content.Trim
            Dim sn As String = txtLicense.Content.Trim

            ' An empty or malformed email (checked with a 255-character limit) is rejected before
            ' the license is ever passed to Reg.Verify.
            If name = "" Or Tools.IsValidEmail(name, 255) = False Then
                Tools.MsgBox.Show(Lang.regInvalidEmail.Replace("[#NewLine#]", vbCrLf),
                                  MsgboxType.Critical,
                                  False,
                                  False)
            ElseIf Reg.Verify(name, sn) = True Then
                '注册成功
                ShowRegisteredInfo()
            Else
                '提示注册失败
                Tools.MsgBox.Show(Lang.regInvalidLicense,
                                  MsgboxType.Critical,
                                  False,
                                  False)
                ' A failed check always falls back to the entry view, including after the
                ' change-license link was used.
                ShowUnRegInfo()
            End If
        Catch ex As Exception
            Tools.log(ex.ToString(), True)
        End Try
    End Sub

    Private Sub EnableRegButton()
        Try
            Dim name As String = txtEmail.Content.Trim
            Dim sn As String = txtLicense.Content.Trim

            ' The trimmed code must be longer than 10 characters: an 11-character code enables
            ' Register, a 10-character one does not.
            If name <> "" And Tools.IsValidEmail(name, 255) = True And sn <> "" And sn.Length > 10 Then
                btnReg.isEnabled = True
            Else
                btnReg.isEnabled = False
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' A single handler serves both text boxes, so either edit re-evaluates the button.
    ''' </summary>
    Private Sub txtEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged, txtLicense.TextChanged
        '判断按钮是否可用
        EnableRegButton()
    End Sub

    ''' <summary>
    ''' Only switches views; no registration state is changed here.
    ''' </summary>
    Private Sub llChangecode_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llChangeLicenseCode.LinkClicked
        '更改注册信息
        ShowUnRegInfo()
    End Sub

    Private Sub PanelReg_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps p centered horizontally and 30 pixels above the vertical center whenever the panel
        ' resizes.
        p.Left = (Me.Width - p.Width) / 2
        p.Top = (Me.Height - p.Height) / 2 - 30
    End Sub
End Class
