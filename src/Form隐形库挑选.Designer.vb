<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form隐形库挑选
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form隐形库挑选))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox图片6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox图片16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串11 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox图片26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox棋21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串21 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox图片6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox图片16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox图片26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox棋21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox图片6)
        Me.Panel1.Controls.Add(Me.PictureBox图片5)
        Me.Panel1.Controls.Add(Me.PictureBox图片4)
        Me.Panel1.Controls.Add(Me.PictureBox图片3)
        Me.Panel1.Controls.Add(Me.PictureBox图片2)
        Me.Panel1.Controls.Add(Me.PictureBox图片1)
        Me.Panel1.Controls.Add(Me.PictureBox棋6)
        Me.Panel1.Controls.Add(Me.PictureBox棋5)
        Me.Panel1.Controls.Add(Me.PictureBox棋4)
        Me.Panel1.Controls.Add(Me.PictureBox棋3)
        Me.Panel1.Controls.Add(Me.PictureBox棋2)
        Me.Panel1.Controls.Add(Me.PictureBox棋1)
        Me.Panel1.Controls.Add(Me.PictureBox串6)
        Me.Panel1.Controls.Add(Me.PictureBox串5)
        Me.Panel1.Controls.Add(Me.PictureBox串4)
        Me.Panel1.Controls.Add(Me.PictureBox串3)
        Me.Panel1.Controls.Add(Me.PictureBox串2)
        Me.Panel1.Controls.Add(Me.PictureBox串1)
        Me.Panel1.Location = New System.Drawing.Point(12, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(421, 465)
        Me.Panel1.TabIndex = 31
        '
        'PictureBox图片6
        '
        Me.PictureBox图片6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片6.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片6.Location = New System.Drawing.Point(304, 105)
        Me.PictureBox图片6.Name = "PictureBox图片6"
        Me.PictureBox图片6.Size = New System.Drawing.Size(43, 79)
        Me.PictureBox图片6.TabIndex = 52
        Me.PictureBox图片6.TabStop = False
        Me.PictureBox图片6.Visible = False
        '
        'PictureBox图片5
        '
        Me.PictureBox图片5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片5.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片5.Location = New System.Drawing.Point(253, 105)
        Me.PictureBox图片5.Name = "PictureBox图片5"
        Me.PictureBox图片5.Size = New System.Drawing.Size(36, 79)
        Me.PictureBox图片5.TabIndex = 51
        Me.PictureBox图片5.TabStop = False
        Me.PictureBox图片5.Visible = False
        '
        'PictureBox图片4
        '
        Me.PictureBox图片4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片4.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片4.Location = New System.Drawing.Point(203, 105)
        Me.PictureBox图片4.Name = "PictureBox图片4"
        Me.PictureBox图片4.Size = New System.Drawing.Size(32, 79)
        Me.PictureBox图片4.TabIndex = 50
        Me.PictureBox图片4.TabStop = False
        Me.PictureBox图片4.Visible = False
        '
        'PictureBox图片3
        '
        Me.PictureBox图片3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片3.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片3.Location = New System.Drawing.Point(143, 98)
        Me.PictureBox图片3.Name = "PictureBox图片3"
        Me.PictureBox图片3.Size = New System.Drawing.Size(41, 79)
        Me.PictureBox图片3.TabIndex = 49
        Me.PictureBox图片3.TabStop = False
        Me.PictureBox图片3.Visible = False
        '
        'PictureBox图片2
        '
        Me.PictureBox图片2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片2.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片2.Location = New System.Drawing.Point(91, 101)
        Me.PictureBox图片2.Name = "PictureBox图片2"
        Me.PictureBox图片2.Size = New System.Drawing.Size(38, 79)
        Me.PictureBox图片2.TabIndex = 48
        Me.PictureBox图片2.TabStop = False
        Me.PictureBox图片2.Visible = False
        '
        'PictureBox图片1
        '
        Me.PictureBox图片1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片1.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片1.Location = New System.Drawing.Point(41, 102)
        Me.PictureBox图片1.Name = "PictureBox图片1"
        Me.PictureBox图片1.Size = New System.Drawing.Size(29, 79)
        Me.PictureBox图片1.TabIndex = 47
        Me.PictureBox图片1.TabStop = False
        Me.PictureBox图片1.Visible = False
        '
        'PictureBox棋6
        '
        Me.PictureBox棋6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋6.Location = New System.Drawing.Point(304, 239)
        Me.PictureBox棋6.Name = "PictureBox棋6"
        Me.PictureBox棋6.Size = New System.Drawing.Size(31, 91)
        Me.PictureBox棋6.TabIndex = 42
        Me.PictureBox棋6.TabStop = False
        Me.PictureBox棋6.Visible = False
        '
        'PictureBox棋5
        '
        Me.PictureBox棋5.Location = New System.Drawing.Point(244, 239)
        Me.PictureBox棋5.Name = "PictureBox棋5"
        Me.PictureBox棋5.Size = New System.Drawing.Size(45, 91)
        Me.PictureBox棋5.TabIndex = 41
        Me.PictureBox棋5.TabStop = False
        Me.PictureBox棋5.Visible = False
        '
        'PictureBox棋4
        '
        Me.PictureBox棋4.Location = New System.Drawing.Point(34, 251)
        Me.PictureBox棋4.Name = "PictureBox棋4"
        Me.PictureBox棋4.Size = New System.Drawing.Size(47, 91)
        Me.PictureBox棋4.TabIndex = 40
        Me.PictureBox棋4.TabStop = False
        Me.PictureBox棋4.Visible = False
        '
        'PictureBox棋3
        '
        Me.PictureBox棋3.Location = New System.Drawing.Point(189, 239)
        Me.PictureBox棋3.Name = "PictureBox棋3"
        Me.PictureBox棋3.Size = New System.Drawing.Size(36, 91)
        Me.PictureBox棋3.TabIndex = 39
        Me.PictureBox棋3.TabStop = False
        Me.PictureBox棋3.Visible = False
        '
        'PictureBox棋2
        '
        Me.PictureBox棋2.Location = New System.Drawing.Point(143, 262)
        Me.PictureBox棋2.Name = "PictureBox棋2"
        Me.PictureBox棋2.Size = New System.Drawing.Size(24, 91)
        Me.PictureBox棋2.TabIndex = 38
        Me.PictureBox棋2.TabStop = False
        Me.PictureBox棋2.Visible = False
        '
        'PictureBox棋1
        '
        Me.PictureBox棋1.Location = New System.Drawing.Point(91, 265)
        Me.PictureBox棋1.Name = "PictureBox棋1"
        Me.PictureBox棋1.Size = New System.Drawing.Size(38, 77)
        Me.PictureBox棋1.TabIndex = 37
        Me.PictureBox棋1.TabStop = False
        Me.PictureBox棋1.Visible = False
        '
        'PictureBox串6
        '
        Me.PictureBox串6.BackColor = System.Drawing.Color.White
        Me.PictureBox串6.Location = New System.Drawing.Point(230, 32)
        Me.PictureBox串6.Name = "PictureBox串6"
        Me.PictureBox串6.Size = New System.Drawing.Size(20, 60)
        Me.PictureBox串6.TabIndex = 34
        Me.PictureBox串6.TabStop = False
        Me.PictureBox串6.Visible = False
        '
        'PictureBox串5
        '
        Me.PictureBox串5.BackColor = System.Drawing.Color.White
        Me.PictureBox串5.Location = New System.Drawing.Point(189, 32)
        Me.PictureBox串5.Name = "PictureBox串5"
        Me.PictureBox串5.Size = New System.Drawing.Size(25, 60)
        Me.PictureBox串5.TabIndex = 33
        Me.PictureBox串5.TabStop = False
        Me.PictureBox串5.Visible = False
        '
        'PictureBox串4
        '
        Me.PictureBox串4.BackColor = System.Drawing.Color.White
        Me.PictureBox串4.Location = New System.Drawing.Point(101, 32)
        Me.PictureBox串4.Name = "PictureBox串4"
        Me.PictureBox串4.Size = New System.Drawing.Size(28, 60)
        Me.PictureBox串4.TabIndex = 32
        Me.PictureBox串4.TabStop = False
        Me.PictureBox串4.Visible = False
        '
        'PictureBox串3
        '
        Me.PictureBox串3.BackColor = System.Drawing.Color.White
        Me.PictureBox串3.Location = New System.Drawing.Point(66, 32)
        Me.PictureBox串3.Name = "PictureBox串3"
        Me.PictureBox串3.Size = New System.Drawing.Size(29, 60)
        Me.PictureBox串3.TabIndex = 31
        Me.PictureBox串3.TabStop = False
        Me.PictureBox串3.Visible = False
        '
        'PictureBox串2
        '
        Me.PictureBox串2.BackColor = System.Drawing.Color.White
        Me.PictureBox串2.Location = New System.Drawing.Point(138, 32)
        Me.PictureBox串2.Name = "PictureBox串2"
        Me.PictureBox串2.Size = New System.Drawing.Size(29, 60)
        Me.PictureBox串2.TabIndex = 30
        Me.PictureBox串2.TabStop = False
        Me.PictureBox串2.Visible = False
        '
        'PictureBox串1
        '
        Me.PictureBox串1.BackColor = System.Drawing.Color.White
        Me.PictureBox串1.Location = New System.Drawing.Point(41, 32)
        Me.PictureBox串1.Name = "PictureBox串1"
        Me.PictureBox串1.Size = New System.Drawing.Size(13, 60)
        Me.PictureBox串1.TabIndex = 29
        Me.PictureBox串1.TabStop = False
        Me.PictureBox串1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.PictureBox图片16)
        Me.Panel2.Controls.Add(Me.PictureBox图片15)
        Me.Panel2.Controls.Add(Me.PictureBox图片13)
        Me.Panel2.Controls.Add(Me.PictureBox图片12)
        Me.Panel2.Controls.Add(Me.PictureBox图片14)
        Me.Panel2.Controls.Add(Me.PictureBox图片11)
        Me.Panel2.Controls.Add(Me.PictureBox棋12)
        Me.Panel2.Controls.Add(Me.PictureBox棋11)
        Me.Panel2.Controls.Add(Me.PictureBox棋16)
        Me.Panel2.Controls.Add(Me.PictureBox棋15)
        Me.Panel2.Controls.Add(Me.PictureBox棋13)
        Me.Panel2.Controls.Add(Me.PictureBox棋14)
        Me.Panel2.Controls.Add(Me.PictureBox串16)
        Me.Panel2.Controls.Add(Me.PictureBox串15)
        Me.Panel2.Controls.Add(Me.PictureBox串14)
        Me.Panel2.Controls.Add(Me.PictureBox串13)
        Me.Panel2.Controls.Add(Me.PictureBox串12)
        Me.Panel2.Controls.Add(Me.PictureBox串11)
        Me.Panel2.Location = New System.Drawing.Point(429, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 400)
        Me.Panel2.TabIndex = 32
        '
        'PictureBox图片16
        '
        Me.PictureBox图片16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片16.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片16.Location = New System.Drawing.Point(219, 44)
        Me.PictureBox图片16.Name = "PictureBox图片16"
        Me.PictureBox图片16.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片16.TabIndex = 52
        Me.PictureBox图片16.TabStop = False
        Me.PictureBox图片16.Visible = False
        '
        'PictureBox图片15
        '
        Me.PictureBox图片15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片15.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片15.Location = New System.Drawing.Point(164, 259)
        Me.PictureBox图片15.Name = "PictureBox图片15"
        Me.PictureBox图片15.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片15.TabIndex = 51
        Me.PictureBox图片15.TabStop = False
        Me.PictureBox图片15.Visible = False
        '
        'PictureBox图片13
        '
        Me.PictureBox图片13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片13.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片13.Location = New System.Drawing.Point(41, 248)
        Me.PictureBox图片13.Name = "PictureBox图片13"
        Me.PictureBox图片13.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片13.TabIndex = 50
        Me.PictureBox图片13.TabStop = False
        Me.PictureBox图片13.Visible = False
        '
        'PictureBox图片12
        '
        Me.PictureBox图片12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片12.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片12.Location = New System.Drawing.Point(78, 44)
        Me.PictureBox图片12.Name = "PictureBox图片12"
        Me.PictureBox图片12.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片12.TabIndex = 49
        Me.PictureBox图片12.TabStop = False
        Me.PictureBox图片12.Visible = False
        '
        'PictureBox图片14
        '
        Me.PictureBox图片14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片14.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片14.Location = New System.Drawing.Point(164, 165)
        Me.PictureBox图片14.Name = "PictureBox图片14"
        Me.PictureBox图片14.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片14.TabIndex = 48
        Me.PictureBox图片14.TabStop = False
        Me.PictureBox图片14.Visible = False
        '
        'PictureBox图片11
        '
        Me.PictureBox图片11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片11.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片11.Location = New System.Drawing.Point(41, 152)
        Me.PictureBox图片11.Name = "PictureBox图片11"
        Me.PictureBox图片11.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片11.TabIndex = 47
        Me.PictureBox图片11.TabStop = False
        Me.PictureBox图片11.Visible = False
        '
        'PictureBox棋12
        '
        Me.PictureBox棋12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋12.Location = New System.Drawing.Point(295, 248)
        Me.PictureBox棋12.Name = "PictureBox棋12"
        Me.PictureBox棋12.Size = New System.Drawing.Size(68, 91)
        Me.PictureBox棋12.TabIndex = 42
        Me.PictureBox棋12.TabStop = False
        Me.PictureBox棋12.Visible = False
        '
        'PictureBox棋11
        '
        Me.PictureBox棋11.Location = New System.Drawing.Point(289, 332)
        Me.PictureBox棋11.Name = "PictureBox棋11"
        Me.PictureBox棋11.Size = New System.Drawing.Size(69, 91)
        Me.PictureBox棋11.TabIndex = 41
        Me.PictureBox棋11.TabStop = False
        Me.PictureBox棋11.Visible = False
        '
        'PictureBox棋16
        '
        Me.PictureBox棋16.Location = New System.Drawing.Point(324, 272)
        Me.PictureBox棋16.Name = "PictureBox棋16"
        Me.PictureBox棋16.Size = New System.Drawing.Size(61, 91)
        Me.PictureBox棋16.TabIndex = 40
        Me.PictureBox棋16.TabStop = False
        Me.PictureBox棋16.Visible = False
        '
        'PictureBox棋15
        '
        Me.PictureBox棋15.Location = New System.Drawing.Point(295, 152)
        Me.PictureBox棋15.Name = "PictureBox棋15"
        Me.PictureBox棋15.Size = New System.Drawing.Size(36, 91)
        Me.PictureBox棋15.TabIndex = 39
        Me.PictureBox棋15.TabStop = False
        Me.PictureBox棋15.Visible = False
        '
        'PictureBox棋13
        '
        Me.PictureBox棋13.Location = New System.Drawing.Point(219, 332)
        Me.PictureBox棋13.Name = "PictureBox棋13"
        Me.PictureBox棋13.Size = New System.Drawing.Size(61, 91)
        Me.PictureBox棋13.TabIndex = 38
        Me.PictureBox棋13.TabStop = False
        Me.PictureBox棋13.Visible = False
        '
        'PictureBox棋14
        '
        Me.PictureBox棋14.Location = New System.Drawing.Point(72, 332)
        Me.PictureBox棋14.Name = "PictureBox棋14"
        Me.PictureBox棋14.Size = New System.Drawing.Size(73, 77)
        Me.PictureBox棋14.TabIndex = 37
        Me.PictureBox棋14.TabStop = False
        Me.PictureBox棋14.Visible = False
        '
        'PictureBox串16
        '
        Me.PictureBox串16.BackColor = System.Drawing.Color.White
        Me.PictureBox串16.Location = New System.Drawing.Point(189, 193)
        Me.PictureBox串16.Name = "PictureBox串16"
        Me.PictureBox串16.Size = New System.Drawing.Size(129, 60)
        Me.PictureBox串16.TabIndex = 34
        Me.PictureBox串16.TabStop = False
        Me.PictureBox串16.Visible = False
        '
        'PictureBox串15
        '
        Me.PictureBox串15.BackColor = System.Drawing.Color.White
        Me.PictureBox串15.Location = New System.Drawing.Point(336, 121)
        Me.PictureBox串15.Name = "PictureBox串15"
        Me.PictureBox串15.Size = New System.Drawing.Size(75, 60)
        Me.PictureBox串15.TabIndex = 33
        Me.PictureBox串15.TabStop = False
        Me.PictureBox串15.Visible = False
        '
        'PictureBox串14
        '
        Me.PictureBox串14.BackColor = System.Drawing.Color.White
        Me.PictureBox串14.Location = New System.Drawing.Point(88, 165)
        Me.PictureBox串14.Name = "PictureBox串14"
        Me.PictureBox串14.Size = New System.Drawing.Size(82, 60)
        Me.PictureBox串14.TabIndex = 32
        Me.PictureBox串14.TabStop = False
        Me.PictureBox串14.Visible = False
        '
        'PictureBox串13
        '
        Me.PictureBox串13.BackColor = System.Drawing.Color.White
        Me.PictureBox串13.Location = New System.Drawing.Point(41, 98)
        Me.PictureBox串13.Name = "PictureBox串13"
        Me.PictureBox串13.Size = New System.Drawing.Size(104, 60)
        Me.PictureBox串13.TabIndex = 31
        Me.PictureBox串13.TabStop = False
        Me.PictureBox串13.Visible = False
        '
        'PictureBox串12
        '
        Me.PictureBox串12.BackColor = System.Drawing.Color.White
        Me.PictureBox串12.Location = New System.Drawing.Point(199, 117)
        Me.PictureBox串12.Name = "PictureBox串12"
        Me.PictureBox串12.Size = New System.Drawing.Size(97, 60)
        Me.PictureBox串12.TabIndex = 30
        Me.PictureBox串12.TabStop = False
        Me.PictureBox串12.Visible = False
        '
        'PictureBox串11
        '
        Me.PictureBox串11.BackColor = System.Drawing.Color.White
        Me.PictureBox串11.Location = New System.Drawing.Point(24, 32)
        Me.PictureBox串11.Name = "PictureBox串11"
        Me.PictureBox串11.Size = New System.Drawing.Size(431, 60)
        Me.PictureBox串11.TabIndex = 29
        Me.PictureBox串11.TabStop = False
        Me.PictureBox串11.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.PictureBox图片26)
        Me.Panel3.Controls.Add(Me.PictureBox图片25)
        Me.Panel3.Controls.Add(Me.PictureBox图片23)
        Me.Panel3.Controls.Add(Me.PictureBox图片21)
        Me.Panel3.Controls.Add(Me.PictureBox图片24)
        Me.Panel3.Controls.Add(Me.PictureBox图片22)
        Me.Panel3.Controls.Add(Me.PictureBox棋24)
        Me.Panel3.Controls.Add(Me.PictureBox棋23)
        Me.Panel3.Controls.Add(Me.PictureBox棋26)
        Me.Panel3.Controls.Add(Me.PictureBox棋22)
        Me.Panel3.Controls.Add(Me.PictureBox棋25)
        Me.Panel3.Controls.Add(Me.PictureBox棋21)
        Me.Panel3.Controls.Add(Me.PictureBox串26)
        Me.Panel3.Controls.Add(Me.PictureBox串25)
        Me.Panel3.Controls.Add(Me.PictureBox串24)
        Me.Panel3.Controls.Add(Me.PictureBox串23)
        Me.Panel3.Controls.Add(Me.PictureBox串22)
        Me.Panel3.Controls.Add(Me.PictureBox串21)
        Me.Panel3.Location = New System.Drawing.Point(879, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(400, 400)
        Me.Panel3.TabIndex = 33
        '
        'PictureBox图片26
        '
        Me.PictureBox图片26.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片26.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片26.Location = New System.Drawing.Point(266, 44)
        Me.PictureBox图片26.Name = "PictureBox图片26"
        Me.PictureBox图片26.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片26.TabIndex = 52
        Me.PictureBox图片26.TabStop = False
        Me.PictureBox图片26.Visible = False
        '
        'PictureBox图片25
        '
        Me.PictureBox图片25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片25.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片25.Location = New System.Drawing.Point(139, 152)
        Me.PictureBox图片25.Name = "PictureBox图片25"
        Me.PictureBox图片25.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片25.TabIndex = 51
        Me.PictureBox图片25.TabStop = False
        Me.PictureBox图片25.Visible = False
        '
        'PictureBox图片23
        '
        Me.PictureBox图片23.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片23.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片23.Location = New System.Drawing.Point(41, 233)
        Me.PictureBox图片23.Name = "PictureBox图片23"
        Me.PictureBox图片23.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片23.TabIndex = 50
        Me.PictureBox图片23.TabStop = False
        Me.PictureBox图片23.Visible = False
        '
        'PictureBox图片21
        '
        Me.PictureBox图片21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片21.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片21.Location = New System.Drawing.Point(26, 44)
        Me.PictureBox图片21.Name = "PictureBox图片21"
        Me.PictureBox图片21.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片21.TabIndex = 49
        Me.PictureBox图片21.TabStop = False
        Me.PictureBox图片21.Visible = False
        '
        'PictureBox图片24
        '
        Me.PictureBox图片24.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片24.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片24.Location = New System.Drawing.Point(151, 44)
        Me.PictureBox图片24.Name = "PictureBox图片24"
        Me.PictureBox图片24.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片24.TabIndex = 48
        Me.PictureBox图片24.TabStop = False
        Me.PictureBox图片24.Visible = False
        '
        'PictureBox图片22
        '
        Me.PictureBox图片22.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片22.Image = My.Resources.Resources.佳宝
        Me.PictureBox图片22.Location = New System.Drawing.Point(15, 146)
        Me.PictureBox图片22.Name = "PictureBox图片22"
        Me.PictureBox图片22.Size = New System.Drawing.Size(92, 79)
        Me.PictureBox图片22.TabIndex = 47
        Me.PictureBox图片22.TabStop = False
        Me.PictureBox图片22.Visible = False
        '
        'PictureBox棋24
        '
        Me.PictureBox棋24.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋24.Location = New System.Drawing.Point(305, 281)
        Me.PictureBox棋24.Name = "PictureBox棋24"
        Me.PictureBox棋24.Size = New System.Drawing.Size(68, 91)
        Me.PictureBox棋24.TabIndex = 42
        Me.PictureBox棋24.TabStop = False
        Me.PictureBox棋24.Visible = False
        '
        'PictureBox棋23
        '
        Me.PictureBox棋23.Location = New System.Drawing.Point(218, 281)
        Me.PictureBox棋23.Name = "PictureBox棋23"
        Me.PictureBox棋23.Size = New System.Drawing.Size(69, 91)
        Me.PictureBox棋23.TabIndex = 41
        Me.PictureBox棋23.TabStop = False
        Me.PictureBox棋23.Visible = False
        '
        'PictureBox棋26
        '
        Me.PictureBox棋26.Location = New System.Drawing.Point(312, 187)
        Me.PictureBox棋26.Name = "PictureBox棋26"
        Me.PictureBox棋26.Size = New System.Drawing.Size(61, 91)
        Me.PictureBox棋26.TabIndex = 40
        Me.PictureBox棋26.TabStop = False
        Me.PictureBox棋26.Visible = False
        '
        'PictureBox棋22
        '
        Me.PictureBox棋22.Location = New System.Drawing.Point(134, 343)
        Me.PictureBox棋22.Name = "PictureBox棋22"
        Me.PictureBox棋22.Size = New System.Drawing.Size(36, 91)
        Me.PictureBox棋22.TabIndex = 39
        Me.PictureBox棋22.TabStop = False
        Me.PictureBox棋22.Visible = False
        '
        'PictureBox棋25
        '
        Me.PictureBox棋25.Location = New System.Drawing.Point(151, 293)
        Me.PictureBox棋25.Name = "PictureBox棋25"
        Me.PictureBox棋25.Size = New System.Drawing.Size(61, 91)
        Me.PictureBox棋25.TabIndex = 38
        Me.PictureBox棋25.TabStop = False
        Me.PictureBox棋25.Visible = False
        '
        'PictureBox棋21
        '
        Me.PictureBox棋21.Location = New System.Drawing.Point(45, 332)
        Me.PictureBox棋21.Name = "PictureBox棋21"
        Me.PictureBox棋21.Size = New System.Drawing.Size(73, 77)
        Me.PictureBox棋21.TabIndex = 37
        Me.PictureBox棋21.TabStop = False
        Me.PictureBox棋21.Visible = False
        '
        'PictureBox串26
        '
        Me.PictureBox串26.BackColor = System.Drawing.Color.White
        Me.PictureBox串26.Location = New System.Drawing.Point(189, 193)
        Me.PictureBox串26.Name = "PictureBox串26"
        Me.PictureBox串26.Size = New System.Drawing.Size(129, 60)
        Me.PictureBox串26.TabIndex = 34
        Me.PictureBox串26.TabStop = False
        Me.PictureBox串26.Visible = False
        '
        'PictureBox串25
        '
        Me.PictureBox串25.BackColor = System.Drawing.Color.White
        Me.PictureBox串25.Location = New System.Drawing.Point(336, 121)
        Me.PictureBox串25.Name = "PictureBox串25"
        Me.PictureBox串25.Size = New System.Drawing.Size(75, 60)
        Me.PictureBox串25.TabIndex = 33
        Me.PictureBox串25.TabStop = False
        Me.PictureBox串25.Visible = False
        '
        'PictureBox串24
        '
        Me.PictureBox串24.BackColor = System.Drawing.Color.White
        Me.PictureBox串24.Location = New System.Drawing.Point(88, 165)
        Me.PictureBox串24.Name = "PictureBox串24"
        Me.PictureBox串24.Size = New System.Drawing.Size(82, 60)
        Me.PictureBox串24.TabIndex = 32
        Me.PictureBox串24.TabStop = False
        Me.PictureBox串24.Visible = False
        '
        'PictureBox串23
        '
        Me.PictureBox串23.BackColor = System.Drawing.Color.White
        Me.PictureBox串23.Location = New System.Drawing.Point(41, 98)
        Me.PictureBox串23.Name = "PictureBox串23"
        Me.PictureBox串23.Size = New System.Drawing.Size(104, 60)
        Me.PictureBox串23.TabIndex = 31
        Me.PictureBox串23.TabStop = False
        Me.PictureBox串23.Visible = False
        '
        'PictureBox串22
        '
        Me.PictureBox串22.BackColor = System.Drawing.Color.White
        Me.PictureBox串22.Location = New System.Drawing.Point(199, 117)
        Me.PictureBox串22.Name = "PictureBox串22"
        Me.PictureBox串22.Size = New System.Drawing.Size(97, 60)
        Me.PictureBox串22.TabIndex = 30
        Me.PictureBox串22.TabStop = False
        Me.PictureBox串22.Visible = False
        '
        'PictureBox串21
        '
        Me.PictureBox串21.BackColor = System.Drawing.Color.White
        Me.PictureBox串21.Location = New System.Drawing.Point(41, 32)
        Me.PictureBox串21.Name = "PictureBox串21"
        Me.PictureBox串21.Size = New System.Drawing.Size(431, 60)
        Me.PictureBox串21.TabIndex = 29
        Me.PictureBox串21.TabStop = False
        Me.PictureBox串21.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.LightSalmon
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("黑体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton26, Me.ToolStripButton5, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton6})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(436, 461)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(471, 27)
        Me.ToolStrip1.TabIndex = 77
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(72, 24)
        Me.ToolStripButton3.Text = "页++"
        Me.ToolStripButton3.ToolTipText = "退子"
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(72, 24)
        Me.ToolStripButton26.Text = "页--"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(71, 24)
        Me.ToolStripButton5.Text = "开头"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(71, 24)
        Me.ToolStripButton1.Text = "最后"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(71, 24)
        Me.ToolStripButton2.Text = "清空"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(71, 24)
        Me.ToolStripButton6.Text = "返回"
        '
        'Form隐形库挑选
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(1313, 593)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form隐形库挑选"
        Me.Text = "Form隐形库挑选"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox图片6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox图片16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox图片26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox棋21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox图片6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox图片16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串11 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox图片26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox棋21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串21 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
End Class
