<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form讲义演示
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form讲义演示))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton摆变化 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton变化图 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton解死活题 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton解选择题 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(319, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(901, 738)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.DarkKhaki
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton摆变化, Me.ToolStripButton变化图, Me.ToolStripButton解死活题, Me.ToolStripButton解选择题, Me.ToolStripButton20})
        Me.ToolStrip3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip3.Location = New System.Drawing.Point(433, 375)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip3.Size = New System.Drawing.Size(519, 31)
        Me.ToolStrip3.TabIndex = 44
        Me.ToolStrip3.Text = "ToolStrip3"
        Me.ToolStrip3.Visible = False
        '
        'ToolStripButton摆变化
        '
        Me.ToolStripButton摆变化.Image = CType(resources.GetObject("ToolStripButton摆变化.Image"), System.Drawing.Image)
        Me.ToolStripButton摆变化.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton摆变化.Name = "ToolStripButton摆变化"
        Me.ToolStripButton摆变化.Size = New System.Drawing.Size(97, 28)
        Me.ToolStripButton摆变化.Text = "摆变化"
        Me.ToolStripButton摆变化.ToolTipText = "黑子"
        '
        'ToolStripButton变化图
        '
        Me.ToolStripButton变化图.Image = CType(resources.GetObject("ToolStripButton变化图.Image"), System.Drawing.Image)
        Me.ToolStripButton变化图.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton变化图.Name = "ToolStripButton变化图"
        Me.ToolStripButton变化图.Size = New System.Drawing.Size(97, 28)
        Me.ToolStripButton变化图.Text = "变化图"
        '
        'ToolStripButton解死活题
        '
        Me.ToolStripButton解死活题.Image = CType(resources.GetObject("ToolStripButton解死活题.Image"), System.Drawing.Image)
        Me.ToolStripButton解死活题.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton解死活题.Name = "ToolStripButton解死活题"
        Me.ToolStripButton解死活题.Size = New System.Drawing.Size(117, 28)
        Me.ToolStripButton解死活题.Text = "解死活题"
        Me.ToolStripButton解死活题.ToolTipText = "黑子"
        '
        'ToolStripButton解选择题
        '
        Me.ToolStripButton解选择题.Image = CType(resources.GetObject("ToolStripButton解选择题.Image"), System.Drawing.Image)
        Me.ToolStripButton解选择题.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton解选择题.Name = "ToolStripButton解选择题"
        Me.ToolStripButton解选择题.Size = New System.Drawing.Size(117, 28)
        Me.ToolStripButton解选择题.Text = "解选择题"
        Me.ToolStripButton解选择题.ToolTipText = "黑子"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton20.Text = "返回"
        '
        'Form讲义演示
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.演示背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1385, 780)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Form讲义演示"
        Me.Text = "Form讲义演示_"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton摆变化 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton变化图 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton解死活题 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton解选择题 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
End Class
