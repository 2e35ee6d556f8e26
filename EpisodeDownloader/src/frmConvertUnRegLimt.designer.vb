<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvertUnRegLimt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvertUnRegLimt))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblNum = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTrailLite = New System.Windows.Forms.Label()
        Me.btnOrder = New EpisodeDownloader.UC_Button()
        Me.btnEvaluate = New EpisodeDownloader.UC_Button()
        Me.MyForm1 = New EpisodeDownloader.myForm()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lblNum
        '
        Me.lblNum.AutoSize = True
        Me.lblNum.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblNum.Location = New System.Drawing.Point(201, 336)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(24, 16)
        Me.lblNum.TabIndex = 120
        Me.lblNum.Text = "10"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(36, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(400, 118)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(21, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 15)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = "Purchase Benefits:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(36, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 50)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "You can only convert 30% of your video. For example, the original video length is " & _
            "3 minutes, you can just get 1 minutes of the video after converting. " & vbCrLf
        '
        'lblTrailLite
        '
        Me.lblTrailLite.AutoSize = True
        Me.lblTrailLite.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTrailLite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTrailLite.Location = New System.Drawing.Point(21, 56)
        Me.lblTrailLite.Name = "lblTrailLite"
        Me.lblTrailLite.Size = New System.Drawing.Size(127, 15)
        Me.lblTrailLite.TabIndex = 125
        Me.lblTrailLite.Text = "Limited of trial version"
        '
        'btnOrder
        '
        Me.btnOrder.BackColor = System.Drawing.Color.Black
        Me.btnOrder.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.Location = New System.Drawing.Point(268, 331)
        Me.btnOrder.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(85, 24)
        Me.btnOrder.TabIndex = 130
        Me.btnOrder.Title = "Order Now"
        '
        'btnEvaluate
        '
        Me.btnEvaluate.BackColor = System.Drawing.Color.Black
        Me.btnEvaluate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEvaluate.Location = New System.Drawing.Point(359, 331)
        Me.btnEvaluate.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnEvaluate.Name = "btnEvaluate"
        Me.btnEvaluate.Size = New System.Drawing.Size(85, 24)
        Me.btnEvaluate.TabIndex = 129
        Me.btnEvaluate.Title = "Evaluate"
        '
        'MyForm1
        '
        Me.MyForm1.BackColor = System.Drawing.Color.Black
        Me.MyForm1.CanClose = False
        Me.MyForm1.Disposed = False
        Me.MyForm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyForm1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyForm1.Location = New System.Drawing.Point(0, 0)
        Me.MyForm1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyForm1.MoveForm = Me
        Me.MyForm1.Name = "MyForm1"
        Me.MyForm1.Size = New System.Drawing.Size(459, 367)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Convert Notice"
        '
        'frmConvertUnRegLimt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(459, 367)
        Me.Controls.Add(Me.btnOrder)
        Me.Controls.Add(Me.btnEvaluate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTrailLite)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConvertUnRegLimt"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Convert Notice"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyForm1 As EpisodeDownloader.myForm
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTrailLite As System.Windows.Forms.Label
    Friend WithEvents btnEvaluate As EpisodeDownloader.UC_Button
    Friend WithEvents btnOrder As EpisodeDownloader.UC_Button
End Class
