<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_ResizeControl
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
        Me.PanelRightDown = New System.Windows.Forms.Panel
        Me.PanelLeftDonwn = New System.Windows.Forms.Panel
        Me.PanelDown = New System.Windows.Forms.Panel
        Me.PanelLeft = New System.Windows.Forms.Panel
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.PanelLeftTop = New System.Windows.Forms.Panel
        Me.PanelRightTop = New System.Windows.Forms.Panel
        Me.PanelRight = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'PanelRightDown
        '
        Me.PanelRightDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelRightDown.BackColor = System.Drawing.Color.Red
        Me.PanelRightDown.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.PanelRightDown.Location = New System.Drawing.Point(108, 71)
        Me.PanelRightDown.Name = "PanelRightDown"
        Me.PanelRightDown.Size = New System.Drawing.Size(10, 10)
        Me.PanelRightDown.TabIndex = 12
        '
        'PanelLeftDonwn
        '
        Me.PanelLeftDonwn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelLeftDonwn.BackColor = System.Drawing.Color.Red
        Me.PanelLeftDonwn.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.PanelLeftDonwn.Location = New System.Drawing.Point(39, 71)
        Me.PanelLeftDonwn.Name = "PanelLeftDonwn"
        Me.PanelLeftDonwn.Size = New System.Drawing.Size(10, 10)
        Me.PanelLeftDonwn.TabIndex = 14
        '
        'PanelDown
        '
        Me.PanelDown.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PanelDown.BackColor = System.Drawing.Color.Red
        Me.PanelDown.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.PanelDown.Location = New System.Drawing.Point(75, 73)
        Me.PanelDown.Name = "PanelDown"
        Me.PanelDown.Size = New System.Drawing.Size(10, 10)
        Me.PanelDown.TabIndex = 10
        '
        'PanelLeft
        '
        Me.PanelLeft.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PanelLeft.BackColor = System.Drawing.Color.Red
        Me.PanelLeft.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.PanelLeft.Location = New System.Drawing.Point(39, 42)
        Me.PanelLeft.Name = "PanelLeft"
        Me.PanelLeft.Size = New System.Drawing.Size(10, 10)
        Me.PanelLeft.TabIndex = 9
        '
        'PanelTop
        '
        Me.PanelTop.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelTop.BackColor = System.Drawing.Color.Red
        Me.PanelTop.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.PanelTop.Location = New System.Drawing.Point(75, 11)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(10, 10)
        Me.PanelTop.TabIndex = 8
        '
        'PanelLeftTop
        '
        Me.PanelLeftTop.BackColor = System.Drawing.Color.Red
        Me.PanelLeftTop.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.PanelLeftTop.Location = New System.Drawing.Point(39, 11)
        Me.PanelLeftTop.Name = "PanelLeftTop"
        Me.PanelLeftTop.Size = New System.Drawing.Size(10, 10)
        Me.PanelLeftTop.TabIndex = 11
        '
        'PanelRightTop
        '
        Me.PanelRightTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelRightTop.BackColor = System.Drawing.Color.Red
        Me.PanelRightTop.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.PanelRightTop.Location = New System.Drawing.Point(108, 11)
        Me.PanelRightTop.Name = "PanelRightTop"
        Me.PanelRightTop.Size = New System.Drawing.Size(10, 10)
        Me.PanelRightTop.TabIndex = 13
        '
        'PanelRight
        '
        Me.PanelRight.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PanelRight.BackColor = System.Drawing.Color.Red
        Me.PanelRight.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.PanelRight.Location = New System.Drawing.Point(110, 42)
        Me.PanelRight.Name = "PanelRight"
        Me.PanelRight.Size = New System.Drawing.Size(10, 10)
        Me.PanelRight.TabIndex = 7
        '
        'UC_ResizeControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PanelRightDown)
        Me.Controls.Add(Me.PanelLeftDonwn)
        Me.Controls.Add(Me.PanelDown)
        Me.Controls.Add(Me.PanelLeft)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.PanelLeftTop)
        Me.Controls.Add(Me.PanelRightTop)
        Me.Controls.Add(Me.PanelRight)
        Me.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UC_ResizeControl"
        Me.Size = New System.Drawing.Size(166, 95)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelRightDown As System.Windows.Forms.Panel
    Friend WithEvents PanelLeftDonwn As System.Windows.Forms.Panel
    Friend WithEvents PanelDown As System.Windows.Forms.Panel
    Friend WithEvents PanelLeft As System.Windows.Forms.Panel
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PanelLeftTop As System.Windows.Forms.Panel
    Friend WithEvents PanelRightTop As System.Windows.Forms.Panel
    Friend WithEvents PanelRight As System.Windows.Forms.Panel

End Class
