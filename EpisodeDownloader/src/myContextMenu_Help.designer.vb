<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myContextMenu_Help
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
        Me.Panel_BG1 = New System.Windows.Forms.Panel()
        Me.Panel_BG2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MyContextMenu_Item6 = New EpisodeDownloader.myContextMenu_Item()
        Me.MyContextMenu_Item4 = New EpisodeDownloader.myContextMenu_Item()
        Me.MyContextMenu_Item3 = New EpisodeDownloader.myContextMenu_Item()
        Me.MyContextMenu_Item2 = New EpisodeDownloader.myContextMenu_Item()
        Me.MyContextMenu_Item1 = New EpisodeDownloader.myContextMenu_Item()
        Me.Panel_BG1.SuspendLayout()
        Me.Panel_BG2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel_BG1.Size = New System.Drawing.Size(106, 132)
        Me.Panel_BG1.TabIndex = 0
        '
        'Panel_BG2
        '
        Me.Panel_BG2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BG2.BackColor = System.Drawing.Color.Black
        Me.Panel_BG2.Controls.Add(Me.Panel1)
        Me.Panel_BG2.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG2.Name = "Panel_BG2"
        Me.Panel_BG2.Size = New System.Drawing.Size(104, 130)
        Me.Panel_BG2.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.Panel1.Controls.Add(Me.MyContextMenu_Item6)
        Me.Panel1.Controls.Add(Me.MyContextMenu_Item4)
        Me.Panel1.Controls.Add(Me.MyContextMenu_Item3)
        Me.Panel1.Controls.Add(Me.MyContextMenu_Item2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.MyContextMenu_Item1)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(102, 128)
        Me.Panel1.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = Global.EpisodeDownloader.My.Resources.Resources.menuline
        Me.PictureBox1.Location = New System.Drawing.Point(0, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(102, 3)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'MyContextMenu_Item6
        '
        Me.MyContextMenu_Item6.BackColor = System.Drawing.Color.Transparent
        Me.MyContextMenu_Item6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyContextMenu_Item6.Location = New System.Drawing.Point(0, 105)
        Me.MyContextMenu_Item6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyContextMenu_Item6.Name = "MyContextMenu_Item6"
        Me.MyContextMenu_Item6.Size = New System.Drawing.Size(102, 25)
        Me.MyContextMenu_Item6.TabIndex = 6
        Me.MyContextMenu_Item6.Title = "About"
        '
        'MyContextMenu_Item4
        '
        Me.MyContextMenu_Item4.BackColor = System.Drawing.Color.Transparent
        Me.MyContextMenu_Item4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyContextMenu_Item4.Location = New System.Drawing.Point(0, 80)
        Me.MyContextMenu_Item4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyContextMenu_Item4.Name = "MyContextMenu_Item4"
        Me.MyContextMenu_Item4.Size = New System.Drawing.Size(102, 25)
        Me.MyContextMenu_Item4.TabIndex = 4
        Me.MyContextMenu_Item4.Title = "Update..."
        '
        'MyContextMenu_Item3
        '
        Me.MyContextMenu_Item3.BackColor = System.Drawing.Color.Transparent
        Me.MyContextMenu_Item3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyContextMenu_Item3.Location = New System.Drawing.Point(0, 30)
        Me.MyContextMenu_Item3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyContextMenu_Item3.Name = "MyContextMenu_Item3"
        Me.MyContextMenu_Item3.Size = New System.Drawing.Size(102, 25)
        Me.MyContextMenu_Item3.TabIndex = 3
        Me.MyContextMenu_Item3.Title = "Home page"
        '
        'MyContextMenu_Item2
        '
        Me.MyContextMenu_Item2.BackColor = System.Drawing.Color.Transparent
        Me.MyContextMenu_Item2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyContextMenu_Item2.Location = New System.Drawing.Point(1, 55)
        Me.MyContextMenu_Item2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyContextMenu_Item2.Name = "MyContextMenu_Item2"
        Me.MyContextMenu_Item2.Size = New System.Drawing.Size(102, 25)
        Me.MyContextMenu_Item2.TabIndex = 2
        Me.MyContextMenu_Item2.Title = "Help"
        '
        'MyContextMenu_Item1
        '
        Me.MyContextMenu_Item1.BackColor = System.Drawing.Color.Transparent
        Me.MyContextMenu_Item1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MyContextMenu_Item1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyContextMenu_Item1.Location = New System.Drawing.Point(0, 0)
        Me.MyContextMenu_Item1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyContextMenu_Item1.Name = "MyContextMenu_Item1"
        Me.MyContextMenu_Item1.Size = New System.Drawing.Size(102, 25)
        Me.MyContextMenu_Item1.TabIndex = 0
        Me.MyContextMenu_Item1.Title = "Register..."
        '
        'myContextMenu_Help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.Panel_BG1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "myContextMenu_Help"
        Me.Size = New System.Drawing.Size(108, 134)
        Me.Panel_BG1.ResumeLayout(False)
        Me.Panel_BG2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_BG1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_BG2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MyContextMenu_Item1 As EpisodeDownloader.myContextMenu_Item
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MyContextMenu_Item4 As EpisodeDownloader.myContextMenu_Item
    Friend WithEvents MyContextMenu_Item3 As EpisodeDownloader.myContextMenu_Item
    Friend WithEvents MyContextMenu_Item2 As EpisodeDownloader.myContextMenu_Item
    Friend WithEvents MyContextMenu_Item6 As EpisodeDownloader.myContextMenu_Item

End Class
