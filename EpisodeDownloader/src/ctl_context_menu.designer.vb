<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_context_menu
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_BG1 = New System.Windows.Forms.Panel
        Me.Panel_BG2 = New System.Windows.Forms.Panel
        Me.p = New System.Windows.Forms.Panel
        Me.mAbout = New EpisodeDownloader.ctl_context_menu_item
        Me.mUpdate = New EpisodeDownloader.ctl_context_menu_item
        Me.mHomePage = New EpisodeDownloader.ctl_context_menu_item
        Me.mHelp = New EpisodeDownloader.ctl_context_menu_item
        Me.pLine = New System.Windows.Forms.PictureBox
        Me.mRegister = New EpisodeDownloader.ctl_context_menu_item
        Me.Panel_BG1.SuspendLayout()
        Me.Panel_BG2.SuspendLayout()
        Me.p.SuspendLayout()
        CType(Me.pLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_BG1
        '
        Me.Panel_BG1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel_BG1.Controls.Add(Me.Panel_BG2)
        Me.Panel_BG1.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG1.Name = "Panel_BG1"
        Me.Panel_BG1.Size = New System.Drawing.Size(111, 126)
        Me.Panel_BG1.TabIndex = 0
        '
        'Panel_BG2
        '
        Me.Panel_BG2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BG2.BackColor = System.Drawing.Color.Black
        Me.Panel_BG2.Controls.Add(Me.p)
        Me.Panel_BG2.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG2.Name = "Panel_BG2"
        Me.Panel_BG2.Size = New System.Drawing.Size(109, 124)
        Me.Panel_BG2.TabIndex = 1
        '
        'p
        '
        Me.p.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.p.Controls.Add(Me.mAbout)
        Me.p.Controls.Add(Me.mUpdate)
        Me.p.Controls.Add(Me.mHomePage)
        Me.p.Controls.Add(Me.mHelp)
        Me.p.Controls.Add(Me.pLine)
        Me.p.Controls.Add(Me.mRegister)
        Me.p.Location = New System.Drawing.Point(1, 1)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(107, 122)
        Me.p.TabIndex = 2
        '
        'mAbout
        '
        Me.mAbout.BackColor = System.Drawing.Color.Transparent
        Me.mAbout.Dock = System.Windows.Forms.DockStyle.Top
        Me.mAbout.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mAbout.Location = New System.Drawing.Point(0, 95)
        Me.mAbout.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.mAbout.Name = "mAbout"
        Me.mAbout.Size = New System.Drawing.Size(107, 23)
        Me.mAbout.TabIndex = 6
        Me.mAbout.Title = "About"
        '
        'mUpdate
        '
        Me.mUpdate.BackColor = System.Drawing.Color.Transparent
        Me.mUpdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.mUpdate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mUpdate.Location = New System.Drawing.Point(0, 72)
        Me.mUpdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.mUpdate.Name = "mUpdate"
        Me.mUpdate.Size = New System.Drawing.Size(107, 23)
        Me.mUpdate.TabIndex = 4
        Me.mUpdate.Title = "Update..."
        '
        'mHomePage
        '
        Me.mHomePage.BackColor = System.Drawing.Color.Transparent
        Me.mHomePage.Dock = System.Windows.Forms.DockStyle.Top
        Me.mHomePage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mHomePage.Location = New System.Drawing.Point(0, 49)
        Me.mHomePage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.mHomePage.Name = "mHomePage"
        Me.mHomePage.Size = New System.Drawing.Size(107, 23)
        Me.mHomePage.TabIndex = 3
        Me.mHomePage.Title = "Home page"
        '
        'mHelp
        '
        Me.mHelp.BackColor = System.Drawing.Color.Transparent
        Me.mHelp.Dock = System.Windows.Forms.DockStyle.Top
        Me.mHelp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mHelp.Location = New System.Drawing.Point(0, 26)
        Me.mHelp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.mHelp.Name = "mHelp"
        Me.mHelp.Size = New System.Drawing.Size(107, 23)
        Me.mHelp.TabIndex = 2
        Me.mHelp.Title = "Help"
        '
        'pLine
        '
        Me.pLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.pLine.Image = My.Resources.Resources.menuline
        Me.pLine.Location = New System.Drawing.Point(0, 23)
        Me.pLine.Name = "pLine"
        Me.pLine.Size = New System.Drawing.Size(107, 3)
        Me.pLine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pLine.TabIndex = 1
        Me.pLine.TabStop = False
        '
        'mRegister
        '
        Me.mRegister.BackColor = System.Drawing.Color.Transparent
        Me.mRegister.Dock = System.Windows.Forms.DockStyle.Top
        Me.mRegister.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mRegister.ForeColor = System.Drawing.Color.Gainsboro
        Me.mRegister.Location = New System.Drawing.Point(0, 0)
        Me.mRegister.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.mRegister.Name = "mRegister"
        Me.mRegister.Size = New System.Drawing.Size(107, 23)
        Me.mRegister.TabIndex = 0
        Me.mRegister.Title = "Register..."
        '
        'ctl_context_menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.Panel_BG1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ctl_context_menu"
        Me.Size = New System.Drawing.Size(113, 127)
        Me.Panel_BG1.ResumeLayout(False)
        Me.Panel_BG2.ResumeLayout(False)
        Me.p.ResumeLayout(False)
        CType(Me.pLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_BG1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_BG2 As System.Windows.Forms.Panel
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents mRegister As EpisodeDownloader.ctl_context_menu_item
    Friend WithEvents pLine As System.Windows.Forms.PictureBox
    Friend WithEvents mUpdate As EpisodeDownloader.ctl_context_menu_item
    Friend WithEvents mHomePage As EpisodeDownloader.ctl_context_menu_item
    Friend WithEvents mHelp As EpisodeDownloader.ctl_context_menu_item
    Friend WithEvents mAbout As EpisodeDownloader.ctl_context_menu_item

End Class
