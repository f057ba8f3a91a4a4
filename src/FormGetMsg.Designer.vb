<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGetMsg
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox确定 = New System.Windows.Forms.PictureBox()
        Me.PictureBox放弃 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox确定, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox放弃, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(84, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(179, 50)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'PictureBox确定
        '
        Me.PictureBox确定.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox确定.Image = My.Resources.Resources.tishianniu
        Me.PictureBox确定.Location = New System.Drawing.Point(117, 201)
        Me.PictureBox确定.Name = "PictureBox确定"
        Me.PictureBox确定.Size = New System.Drawing.Size(135, 50)
        Me.PictureBox确定.TabIndex = 25
        Me.PictureBox确定.TabStop = False
        '
        'PictureBox放弃
        '
        Me.PictureBox放弃.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox放弃.Image = My.Resources.Resources.tishianniu2
        Me.PictureBox放弃.Location = New System.Drawing.Point(305, 201)
        Me.PictureBox放弃.Name = "PictureBox放弃"
        Me.PictureBox放弃.Size = New System.Drawing.Size(142, 50)
        Me.PictureBox放弃.TabIndex = 26
        Me.PictureBox放弃.TabStop = False
        '
        'FormGetMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.tishikuang1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(526, 284)
        Me.Controls.Add(Me.PictureBox放弃)
        Me.Controls.Add(Me.PictureBox确定)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormGetMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "0"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox确定, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox放弃, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox确定 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox放弃 As System.Windows.Forms.PictureBox
End Class
