<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form信息编辑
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox放弃 = New System.Windows.Forms.PictureBox()
        Me.PictureBox确定 = New System.Windows.Forms.PictureBox()
        Me.TextBox标题 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox说明 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox老师 = New System.Windows.Forms.TextBox()
        Me.Label类型 = New System.Windows.Forms.Label()
        Me.TextBox机构 = New System.Windows.Forms.TextBox()
        Me.Label机构 = New System.Windows.Forms.Label()
        Me.Label难度 = New System.Windows.Forms.Label()
        Me.Label老师 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox放弃, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox确定, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.PictureBox放弃)
        Me.Panel2.Controls.Add(Me.PictureBox确定)
        Me.Panel2.Controls.Add(Me.TextBox标题)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.TextBox说明)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.ComboBox3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.TextBox老师)
        Me.Panel2.Controls.Add(Me.Label类型)
        Me.Panel2.Controls.Add(Me.TextBox机构)
        Me.Panel2.Controls.Add(Me.Label机构)
        Me.Panel2.Controls.Add(Me.Label难度)
        Me.Panel2.Controls.Add(Me.Label老师)
        Me.Panel2.Location = New System.Drawing.Point(28, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(645, 512)
        Me.Panel2.TabIndex = 24
        '
        'PictureBox放弃
        '
        Me.PictureBox放弃.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox放弃.Image = My.Resources.Resources.tishianniu2
        Me.PictureBox放弃.Location = New System.Drawing.Point(467, 353)
        Me.PictureBox放弃.Name = "PictureBox放弃"
        Me.PictureBox放弃.Size = New System.Drawing.Size(142, 50)
        Me.PictureBox放弃.TabIndex = 77
        Me.PictureBox放弃.TabStop = False
        '
        'PictureBox确定
        '
        Me.PictureBox确定.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox确定.Image = My.Resources.Resources.tishianniu
        Me.PictureBox确定.Location = New System.Drawing.Point(467, 431)
        Me.PictureBox确定.Name = "PictureBox确定"
        Me.PictureBox确定.Size = New System.Drawing.Size(138, 50)
        Me.PictureBox确定.TabIndex = 76
        Me.PictureBox确定.TabStop = False
        '
        'TextBox标题
        '
        Me.TextBox标题.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox标题.Location = New System.Drawing.Point(110, 20)
        Me.TextBox标题.Name = "TextBox标题"
        Me.TextBox标题.Size = New System.Drawing.Size(511, 44)
        Me.TextBox标题.TabIndex = 75
        Me.TextBox标题.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(25, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 33)
        Me.Label3.TabIndex = 74
        Me.Label3.Text = "标题"
        '
        'TextBox说明
        '
        Me.TextBox说明.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox说明.Location = New System.Drawing.Point(110, 90)
        Me.TextBox说明.Name = "TextBox说明"
        Me.TextBox说明.Size = New System.Drawing.Size(511, 44)
        Me.TextBox说明.TabIndex = 73
        Me.TextBox说明.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(25, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 33)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "说明"
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(110, 440)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(306, 41)
        Me.ComboBox3.TabIndex = 71
        Me.ComboBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(25, 440)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 33)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "背景"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(110, 370)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(306, 41)
        Me.ComboBox2.TabIndex = 28
        Me.ComboBox2.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(110, 300)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(306, 41)
        Me.ComboBox1.TabIndex = 27
        Me.ComboBox1.TabStop = False
        '
        'TextBox老师
        '
        Me.TextBox老师.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox老师.Location = New System.Drawing.Point(110, 230)
        Me.TextBox老师.Name = "TextBox老师"
        Me.TextBox老师.Size = New System.Drawing.Size(306, 44)
        Me.TextBox老师.TabIndex = 26
        Me.TextBox老师.TabStop = False
        '
        'Label类型
        '
        Me.Label类型.AutoSize = True
        Me.Label类型.BackColor = System.Drawing.Color.Transparent
        Me.Label类型.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label类型.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label类型.Location = New System.Drawing.Point(25, 300)
        Me.Label类型.Name = "Label类型"
        Me.Label类型.Size = New System.Drawing.Size(79, 33)
        Me.Label类型.TabIndex = 25
        Me.Label类型.Text = "类型"
        '
        'TextBox机构
        '
        Me.TextBox机构.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox机构.Location = New System.Drawing.Point(110, 160)
        Me.TextBox机构.Name = "TextBox机构"
        Me.TextBox机构.Size = New System.Drawing.Size(306, 44)
        Me.TextBox机构.TabIndex = 24
        Me.TextBox机构.TabStop = False
        '
        'Label机构
        '
        Me.Label机构.AutoSize = True
        Me.Label机构.BackColor = System.Drawing.Color.Transparent
        Me.Label机构.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label机构.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label机构.Location = New System.Drawing.Point(25, 160)
        Me.Label机构.Name = "Label机构"
        Me.Label机构.Size = New System.Drawing.Size(79, 33)
        Me.Label机构.TabIndex = 20
        Me.Label机构.Text = "机构"
        '
        'Label难度
        '
        Me.Label难度.AutoSize = True
        Me.Label难度.BackColor = System.Drawing.Color.Transparent
        Me.Label难度.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label难度.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label难度.Location = New System.Drawing.Point(25, 370)
        Me.Label难度.Name = "Label难度"
        Me.Label难度.Size = New System.Drawing.Size(79, 33)
        Me.Label难度.TabIndex = 22
        Me.Label难度.Text = "难度"
        '
        'Label老师
        '
        Me.Label老师.AutoSize = True
        Me.Label老师.BackColor = System.Drawing.Color.Transparent
        Me.Label老师.Font = New System.Drawing.Font("楷体", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label老师.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label老师.Location = New System.Drawing.Point(25, 230)
        Me.Label老师.Name = "Label老师"
        Me.Label老师.Size = New System.Drawing.Size(79, 33)
        Me.Label老师.TabIndex = 21
        Me.Label老师.Text = "老师"
        '
        'Form信息编辑
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.ClientSize = New System.Drawing.Size(697, 577)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form信息编辑"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form信息编辑"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox放弃, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox确定, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label机构 As System.Windows.Forms.Label
    Friend WithEvents Label老师 As System.Windows.Forms.Label
    Friend WithEvents Label难度 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox老师 As System.Windows.Forms.TextBox
    Friend WithEvents Label类型 As System.Windows.Forms.Label
    Friend WithEvents TextBox机构 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox说明 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox标题 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox确定 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox放弃 As System.Windows.Forms.PictureBox
End Class
