Partial Class Form讲义题输入
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form讲义题输入))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.添加图片层ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.全新页ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴页ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel编号 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.标题ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel起步层 = New System.Windows.Forms.ToolStripLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox串10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox串8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片5 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton()
        Me.PictureBox图片4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox图片1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripMenuItem棋子 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton无事 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton黑子 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton白子 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton落子 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton字母 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton特殊 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton删子 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem黑先 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.清空棋盘ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.复制ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.粘贴ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox像素 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.PictureBox棋6 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.宋体ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.楷体ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.仿宋ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.黑体ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.黑色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.红色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.黄色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.绿色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.蓝色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.正常ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.粗体ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.斜体ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.下划线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中划线ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox进入模式 = New System.Windows.Forms.ComboBox()
        Me.Label层数 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox串10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox串8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip4.SuspendLayout()
        CType(Me.PictureBox图片4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox图片1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        CType(Me.PictureBox棋6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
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
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem27, Me.ToolStripSeparator2, Me.ToolStripMenuItem6, Me.ToolStripButton6, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripButton14, Me.ToolStripButton12, Me.ToolStripLabel编号, Me.ToolStripSeparator3, Me.标题ToolStripMenuItem, Me.ToolStripButton4, Me.ToolStripLabel起步层})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(40, 110)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(114, 331)
        Me.ToolStrip1.TabIndex = 27
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem28, Me.ToolStripMenuItem29, Me.添加图片层ToolStripMenuItem})
        Me.ToolStripMenuItem27.Image = CType(resources.GetObject("ToolStripMenuItem27.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(110, 29)
        Me.ToolStripMenuItem27.Text = "+新层"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Image = CType(resources.GetObject("ToolStripMenuItem28.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(217, 30)
        Me.ToolStripMenuItem28.Text = "添加文字层"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Image = CType(resources.GetObject("ToolStripMenuItem29.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(217, 30)
        Me.ToolStripMenuItem29.Text = "添加棋盘层"
        '
        '添加图片层ToolStripMenuItem
        '
        Me.添加图片层ToolStripMenuItem.Image = CType(resources.GetObject("添加图片层ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.添加图片层ToolStripMenuItem.Name = "添加图片层ToolStripMenuItem"
        Me.添加图片层ToolStripMenuItem.Size = New System.Drawing.Size(217, 30)
        Me.添加图片层ToolStripMenuItem.Text = "添加图片层"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(110, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.全新页ToolStripMenuItem, Me.粘贴页ToolStripMenuItem})
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(110, 29)
        Me.ToolStripMenuItem6.Text = "+新页"
        '
        '全新页ToolStripMenuItem
        '
        Me.全新页ToolStripMenuItem.Image = CType(resources.GetObject("全新页ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.全新页ToolStripMenuItem.Name = "全新页ToolStripMenuItem"
        Me.全新页ToolStripMenuItem.Size = New System.Drawing.Size(167, 30)
        Me.全新页ToolStripMenuItem.Text = "全新页"
        '
        '粘贴页ToolStripMenuItem
        '
        Me.粘贴页ToolStripMenuItem.Image = CType(resources.GetObject("粘贴页ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.粘贴页ToolStripMenuItem.Name = "粘贴页ToolStripMenuItem"
        Me.粘贴页ToolStripMenuItem.Size = New System.Drawing.Size(167, 30)
        Me.粘贴页ToolStripMenuItem.Text = "粘贴页"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripButton6.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(110, 28)
        Me.ToolStripButton6.Text = "删页"
        Me.ToolStripButton6.ToolTipText = "换黑白"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(110, 29)
        Me.ToolStripButton2.Text = "复制"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(110, 6)
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(110, 29)
        Me.ToolStripButton14.Text = "页++"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(110, 29)
        Me.ToolStripButton12.Text = "页--"
        '
        'ToolStripLabel编号
        '
        Me.ToolStripLabel编号.BackColor = System.Drawing.Color.Peru
        Me.ToolStripLabel编号.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripLabel编号.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.ToolStripLabel编号.Name = "ToolStripLabel编号"
        Me.ToolStripLabel编号.Size = New System.Drawing.Size(110, 25)
        Me.ToolStripLabel编号.Text = "???"
        Me.ToolStripLabel编号.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(110, 6)
        '
        '标题ToolStripMenuItem
        '
        Me.标题ToolStripMenuItem.Image = CType(resources.GetObject("标题ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.标题ToolStripMenuItem.Name = "标题ToolStripMenuItem"
        Me.标题ToolStripMenuItem.Size = New System.Drawing.Size(110, 29)
        Me.标题ToolStripMenuItem.Text = "标题"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(110, 29)
        Me.ToolStripButton4.Text = "演示"
        '
        'ToolStripLabel起步层
        '
        Me.ToolStripLabel起步层.BackColor = System.Drawing.Color.Peru
        Me.ToolStripLabel起步层.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripLabel起步层.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.ToolStripLabel起步层.Name = "ToolStripLabel起步层"
        Me.ToolStripLabel起步层.Size = New System.Drawing.Size(110, 25)
        Me.ToolStripLabel起步层.Text = "???"
        Me.ToolStripLabel起步层.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox串10)
        Me.Panel1.Controls.Add(Me.PictureBox串9)
        Me.Panel1.Controls.Add(Me.PictureBox串7)
        Me.Panel1.Controls.Add(Me.PictureBox串8)
        Me.Panel1.Controls.Add(Me.PictureBox图片6)
        Me.Panel1.Controls.Add(Me.PictureBox图片5)
        Me.Panel1.Controls.Add(Me.ToolStrip4)
        Me.Panel1.Controls.Add(Me.PictureBox图片4)
        Me.Panel1.Controls.Add(Me.PictureBox图片3)
        Me.Panel1.Controls.Add(Me.PictureBox图片2)
        Me.Panel1.Controls.Add(Me.PictureBox图片1)
        Me.Panel1.Controls.Add(Me.ToolStrip3)
        Me.Panel1.Controls.Add(Me.PictureBox棋6)
        Me.Panel1.Controls.Add(Me.ToolStrip2)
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
        Me.Panel1.Location = New System.Drawing.Point(229, 42)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1011, 638)
        Me.Panel1.TabIndex = 29
        '
        'PictureBox串10
        '
        Me.PictureBox串10.BackColor = System.Drawing.Color.White
        Me.PictureBox串10.Location = New System.Drawing.Point(820, 102)
        Me.PictureBox串10.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串10.Name = "PictureBox串10"
        Me.PictureBox串10.Size = New System.Drawing.Size(103, 28)
        Me.PictureBox串10.TabIndex = 52
        Me.PictureBox串10.TabStop = False
        Me.PictureBox串10.Visible = False
        '
        'PictureBox串9
        '
        Me.PictureBox串9.BackColor = System.Drawing.Color.White
        Me.PictureBox串9.Location = New System.Drawing.Point(781, 40)
        Me.PictureBox串9.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串9.Name = "PictureBox串9"
        Me.PictureBox串9.Size = New System.Drawing.Size(123, 28)
        Me.PictureBox串9.TabIndex = 51
        Me.PictureBox串9.TabStop = False
        Me.PictureBox串9.Visible = False
        '
        'PictureBox串7
        '
        Me.PictureBox串7.BackColor = System.Drawing.Color.White
        Me.PictureBox串7.Location = New System.Drawing.Point(637, 40)
        Me.PictureBox串7.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串7.Name = "PictureBox串7"
        Me.PictureBox串7.Size = New System.Drawing.Size(116, 28)
        Me.PictureBox串7.TabIndex = 50
        Me.PictureBox串7.TabStop = False
        Me.PictureBox串7.Visible = False
        '
        'PictureBox串8
        '
        Me.PictureBox串8.BackColor = System.Drawing.Color.White
        Me.PictureBox串8.Location = New System.Drawing.Point(616, 102)
        Me.PictureBox串8.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串8.Name = "PictureBox串8"
        Me.PictureBox串8.Size = New System.Drawing.Size(118, 28)
        Me.PictureBox串8.TabIndex = 49
        Me.PictureBox串8.TabStop = False
        Me.PictureBox串8.Visible = False
        '
        'PictureBox图片6
        '
        Me.PictureBox图片6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片6.Image = CType(resources.GetObject("PictureBox图片6.Image"), System.Drawing.Image)
        Me.PictureBox图片6.Location = New System.Drawing.Point(781, 482)
        Me.PictureBox图片6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox图片6.Name = "PictureBox图片6"
        Me.PictureBox图片6.Size = New System.Drawing.Size(123, 98)
        Me.PictureBox图片6.TabIndex = 48
        Me.PictureBox图片6.TabStop = False
        Me.PictureBox图片6.Visible = False
        '
        'PictureBox图片5
        '
        Me.PictureBox图片5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片5.Image = CType(resources.GetObject("PictureBox图片5.Image"), System.Drawing.Image)
        Me.PictureBox图片5.Location = New System.Drawing.Point(781, 345)
        Me.PictureBox图片5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox图片5.Name = "PictureBox图片5"
        Me.PictureBox图片5.Size = New System.Drawing.Size(123, 98)
        Me.PictureBox图片5.TabIndex = 47
        Me.PictureBox图片5.TabStop = False
        Me.PictureBox图片5.Visible = False
        '
        'ToolStrip4
        '
        Me.ToolStrip4.BackColor = System.Drawing.Color.BurlyWood
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton22, Me.ToolStripTextBox2, Me.ToolStripButton23, Me.ToolStripButton24})
        Me.ToolStrip4.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip4.Location = New System.Drawing.Point(413, 295)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip4.Size = New System.Drawing.Size(259, 31)
        Me.ToolStrip4.TabIndex = 45
        Me.ToolStrip4.Text = "ToolStrip4"
        Me.ToolStrip4.Visible = False
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(57, 28)
        Me.ToolStripButton22.Text = "++"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(52, 31)
        Me.ToolStripTextBox2.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(57, 28)
        Me.ToolStripButton23.Text = "--"
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton24.Text = "返回"
        '
        'PictureBox图片4
        '
        Me.PictureBox图片4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片4.Image = CType(resources.GetObject("PictureBox图片4.Image"), System.Drawing.Image)
        Me.PictureBox图片4.Location = New System.Drawing.Point(599, 343)
        Me.PictureBox图片4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox图片4.Name = "PictureBox图片4"
        Me.PictureBox图片4.Size = New System.Drawing.Size(123, 98)
        Me.PictureBox图片4.TabIndex = 46
        Me.PictureBox图片4.TabStop = False
        Me.PictureBox图片4.Visible = False
        '
        'PictureBox图片3
        '
        Me.PictureBox图片3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片3.Image = CType(resources.GetObject("PictureBox图片3.Image"), System.Drawing.Image)
        Me.PictureBox图片3.Location = New System.Drawing.Point(413, 345)
        Me.PictureBox图片3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox图片3.Name = "PictureBox图片3"
        Me.PictureBox图片3.Size = New System.Drawing.Size(123, 98)
        Me.PictureBox图片3.TabIndex = 45
        Me.PictureBox图片3.TabStop = False
        Me.PictureBox图片3.Visible = False
        '
        'PictureBox图片2
        '
        Me.PictureBox图片2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片2.Image = CType(resources.GetObject("PictureBox图片2.Image"), System.Drawing.Image)
        Me.PictureBox图片2.Location = New System.Drawing.Point(227, 348)
        Me.PictureBox图片2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox图片2.Name = "PictureBox图片2"
        Me.PictureBox图片2.Size = New System.Drawing.Size(123, 98)
        Me.PictureBox图片2.TabIndex = 44
        Me.PictureBox图片2.TabStop = False
        Me.PictureBox图片2.Visible = False
        '
        'PictureBox图片1
        '
        Me.PictureBox图片1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox图片1.Image = CType(resources.GetObject("PictureBox图片1.Image"), System.Drawing.Image)
        Me.PictureBox图片1.Location = New System.Drawing.Point(55, 345)
        Me.PictureBox图片1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox图片1.Name = "PictureBox图片1"
        Me.PictureBox图片1.Size = New System.Drawing.Size(123, 98)
        Me.PictureBox图片1.TabIndex = 43
        Me.PictureBox图片1.TabStop = False
        Me.PictureBox图片1.Visible = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.BackColor = System.Drawing.Color.DarkKhaki
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem棋子, Me.ToolStripMenuItem3, Me.ToolStripMenuItem9, Me.ToolStripMenuItem20, Me.ToolStripButton7, Me.ToolStripTextBox像素, Me.ToolStripButton11, Me.ToolStripButton20})
        Me.ToolStrip3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip3.Location = New System.Drawing.Point(313, 217)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip3.Size = New System.Drawing.Size(575, 31)
        Me.ToolStrip3.TabIndex = 31
        Me.ToolStrip3.Text = "ToolStrip3"
        Me.ToolStrip3.Visible = False
        '
        'ToolStripMenuItem棋子
        '
        Me.ToolStripMenuItem棋子.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton无事, Me.ToolStripButton黑子, Me.ToolStripButton白子, Me.ToolStripButton落子, Me.ToolStripButton字母, Me.ToolStripButton特殊, Me.ToolStripButton删子})
        Me.ToolStripMenuItem棋子.Name = "ToolStripMenuItem棋子"
        Me.ToolStripMenuItem棋子.Size = New System.Drawing.Size(61, 31)
        Me.ToolStripMenuItem棋子.Text = "棋子"
        '
        'ToolStripButton无事
        '
        Me.ToolStripButton无事.Image = CType(resources.GetObject("ToolStripButton无事.Image"), System.Drawing.Image)
        Me.ToolStripButton无事.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton无事.Name = "ToolStripButton无事"
        Me.ToolStripButton无事.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton无事.Text = "无事"
        Me.ToolStripButton无事.ToolTipText = "无事"
        '
        'ToolStripButton黑子
        '
        Me.ToolStripButton黑子.Image = CType(resources.GetObject("ToolStripButton黑子.Image"), System.Drawing.Image)
        Me.ToolStripButton黑子.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton黑子.Name = "ToolStripButton黑子"
        Me.ToolStripButton黑子.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton黑子.Text = "黑子"
        Me.ToolStripButton黑子.ToolTipText = "黑子"
        '
        'ToolStripButton白子
        '
        Me.ToolStripButton白子.Image = CType(resources.GetObject("ToolStripButton白子.Image"), System.Drawing.Image)
        Me.ToolStripButton白子.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton白子.Name = "ToolStripButton白子"
        Me.ToolStripButton白子.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton白子.Text = "白子"
        Me.ToolStripButton白子.ToolTipText = "白子"
        '
        'ToolStripButton落子
        '
        Me.ToolStripButton落子.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripButton落子.Image = CType(resources.GetObject("ToolStripButton落子.Image"), System.Drawing.Image)
        Me.ToolStripButton落子.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton落子.Name = "ToolStripButton落子"
        Me.ToolStripButton落子.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton落子.Text = "落子"
        Me.ToolStripButton落子.ToolTipText = "解答"
        '
        'ToolStripButton字母
        '
        Me.ToolStripButton字母.Image = CType(resources.GetObject("ToolStripButton字母.Image"), System.Drawing.Image)
        Me.ToolStripButton字母.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton字母.Name = "ToolStripButton字母"
        Me.ToolStripButton字母.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton字母.Text = "字母"
        Me.ToolStripButton字母.ToolTipText = "提示点"
        '
        'ToolStripButton特殊
        '
        Me.ToolStripButton特殊.Image = CType(resources.GetObject("ToolStripButton特殊.Image"), System.Drawing.Image)
        Me.ToolStripButton特殊.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton特殊.Name = "ToolStripButton特殊"
        Me.ToolStripButton特殊.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton特殊.Text = "符号"
        Me.ToolStripButton特殊.ToolTipText = "提示点"
        '
        'ToolStripButton删子
        '
        Me.ToolStripButton删子.Image = CType(resources.GetObject("ToolStripButton删子.Image"), System.Drawing.Image)
        Me.ToolStripButton删子.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton删子.Name = "ToolStripButton删子"
        Me.ToolStripButton删子.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton删子.Text = "删子"
        Me.ToolStripButton删子.ToolTipText = "提示点"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem黑先})
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(85, 31)
        Me.ToolStripMenuItem3.Text = "棋盘"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(166, 30)
        Me.ToolStripMenuItem4.Text = "棋盘路数"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(166, 30)
        Me.ToolStripMenuItem5.Text = "棋盘切割"
        '
        'ToolStripMenuItem黑先
        '
        Me.ToolStripMenuItem黑先.Image = CType(resources.GetObject("ToolStripMenuItem黑先.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem黑先.Name = "ToolStripMenuItem黑先"
        Me.ToolStripMenuItem黑先.Size = New System.Drawing.Size(166, 30)
        Me.ToolStripMenuItem黑先.Text = "黑先"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.清空棋盘ToolStripMenuItem, Me.ToolStripMenuItem25, Me.ToolStripMenuItem18, Me.ToolStripMenuItem10, Me.ToolStripMenuItem13, Me.ToolStripMenuItem19, Me.复制ToolStripMenuItem, Me.粘贴ToolStripMenuItem})
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(85, 31)
        Me.ToolStripMenuItem9.Text = "整体"
        '
        '清空棋盘ToolStripMenuItem
        '
        Me.清空棋盘ToolStripMenuItem.Name = "清空棋盘ToolStripMenuItem"
        Me.清空棋盘ToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.清空棋盘ToolStripMenuItem.Text = "清空棋盘"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(178, 24)
        Me.ToolStripMenuItem25.Text = "黑白转换"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(178, 24)
        Me.ToolStripMenuItem18.Text = "笑脸转换"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripMenuItem12})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(178, 24)
        Me.ToolStripMenuItem10.Text = "方向旋转"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(158, 24)
        Me.ToolStripMenuItem11.Text = "90度旋转"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(158, 24)
        Me.ToolStripMenuItem12.Text = "镜像旋转"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17})
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(178, 24)
        Me.ToolStripMenuItem13.Text = "整体位移"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(118, 24)
        Me.ToolStripMenuItem14.Text = "左移"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(118, 24)
        Me.ToolStripMenuItem15.Text = "右移"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(118, 24)
        Me.ToolStripMenuItem16.Text = "上移"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(118, 24)
        Me.ToolStripMenuItem17.Text = "下移"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(178, 24)
        Me.ToolStripMenuItem19.Text = "落子转棋子"
        '
        '复制ToolStripMenuItem
        '
        Me.复制ToolStripMenuItem.Name = "复制ToolStripMenuItem"
        Me.复制ToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.复制ToolStripMenuItem.Text = "复制棋子"
        '
        '粘贴ToolStripMenuItem
        '
        Me.粘贴ToolStripMenuItem.Name = "粘贴ToolStripMenuItem"
        Me.粘贴ToolStripMenuItem.Size = New System.Drawing.Size(178, 24)
        Me.粘贴ToolStripMenuItem.Text = "粘贴棋子"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem23, Me.ToolStripMenuItem21, Me.ToolStripMenuItem22})
        Me.ToolStripMenuItem20.Image = CType(resources.GetObject("ToolStripMenuItem20.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(85, 31)
        Me.ToolStripMenuItem20.Text = "变化"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(178, 24)
        Me.ToolStripMenuItem23.Text = "变化图"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(178, 24)
        Me.ToolStripMenuItem21.Text = "选择题解答"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(178, 24)
        Me.ToolStripMenuItem22.Text = "死活题解答"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(57, 28)
        Me.ToolStripButton7.Text = "++"
        '
        'ToolStripTextBox像素
        '
        Me.ToolStripTextBox像素.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripTextBox像素.Name = "ToolStripTextBox像素"
        Me.ToolStripTextBox像素.Size = New System.Drawing.Size(52, 31)
        Me.ToolStripTextBox像素.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(57, 28)
        Me.ToolStripButton11.Text = "--"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton20.Text = "返回"
        '
        'PictureBox棋6
        '
        Me.PictureBox棋6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋6.Location = New System.Drawing.Point(708, 187)
        Me.PictureBox棋6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox棋6.Name = "PictureBox棋6"
        Me.PictureBox棋6.Size = New System.Drawing.Size(76, 85)
        Me.PictureBox棋6.TabIndex = 42
        Me.PictureBox棋6.TabStop = False
        Me.PictureBox棋6.Visible = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.DarkSalmon
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripButton13, Me.ToolStripTextBox1, Me.ToolStripButton15, Me.ToolStripButton17})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(227, 312)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip2.Size = New System.Drawing.Size(344, 31)
        Me.ToolStrip2.TabIndex = 28
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.ToolStrip2.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem26, Me.ToolStripMenuItem1})
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(85, 31)
        Me.ToolStripMenuItem2.Text = "字体"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.宋体ToolStripMenuItem, Me.楷体ToolStripMenuItem, Me.仿宋ToolStripMenuItem, Me.黑体ToolStripMenuItem})
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(126, 30)
        Me.ToolStripMenuItem7.Text = "字体"
        '
        '宋体ToolStripMenuItem
        '
        Me.宋体ToolStripMenuItem.Name = "宋体ToolStripMenuItem"
        Me.宋体ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.宋体ToolStripMenuItem.Text = "宋体"
        '
        '楷体ToolStripMenuItem
        '
        Me.楷体ToolStripMenuItem.Name = "楷体ToolStripMenuItem"
        Me.楷体ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.楷体ToolStripMenuItem.Text = "楷体"
        '
        '仿宋ToolStripMenuItem
        '
        Me.仿宋ToolStripMenuItem.Name = "仿宋ToolStripMenuItem"
        Me.仿宋ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.仿宋ToolStripMenuItem.Text = "仿宋"
        '
        '黑体ToolStripMenuItem
        '
        Me.黑体ToolStripMenuItem.Name = "黑体ToolStripMenuItem"
        Me.黑体ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.黑体ToolStripMenuItem.Text = "黑体"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.黑色ToolStripMenuItem, Me.红色ToolStripMenuItem, Me.黄色ToolStripMenuItem, Me.绿色ToolStripMenuItem, Me.蓝色ToolStripMenuItem})
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(126, 30)
        Me.ToolStripMenuItem8.Text = "颜色"
        '
        '黑色ToolStripMenuItem
        '
        Me.黑色ToolStripMenuItem.Name = "黑色ToolStripMenuItem"
        Me.黑色ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.黑色ToolStripMenuItem.Text = "黑色"
        '
        '红色ToolStripMenuItem
        '
        Me.红色ToolStripMenuItem.Name = "红色ToolStripMenuItem"
        Me.红色ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.红色ToolStripMenuItem.Text = "红色"
        '
        '黄色ToolStripMenuItem
        '
        Me.黄色ToolStripMenuItem.Name = "黄色ToolStripMenuItem"
        Me.黄色ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.黄色ToolStripMenuItem.Text = "黄色"
        '
        '绿色ToolStripMenuItem
        '
        Me.绿色ToolStripMenuItem.Name = "绿色ToolStripMenuItem"
        Me.绿色ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.绿色ToolStripMenuItem.Text = "绿色"
        '
        '蓝色ToolStripMenuItem
        '
        Me.蓝色ToolStripMenuItem.Name = "蓝色ToolStripMenuItem"
        Me.蓝色ToolStripMenuItem.Size = New System.Drawing.Size(118, 24)
        Me.蓝色ToolStripMenuItem.Text = "蓝色"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.正常ToolStripMenuItem, Me.粗体ToolStripMenuItem, Me.斜体ToolStripMenuItem, Me.下划线ToolStripMenuItem, Me.中划线ToolStripMenuItem})
        Me.ToolStripMenuItem26.Image = CType(resources.GetObject("ToolStripMenuItem26.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(126, 30)
        Me.ToolStripMenuItem26.Text = "粗体"
        '
        '正常ToolStripMenuItem
        '
        Me.正常ToolStripMenuItem.Name = "正常ToolStripMenuItem"
        Me.正常ToolStripMenuItem.Size = New System.Drawing.Size(138, 24)
        Me.正常ToolStripMenuItem.Text = "正常"
        '
        '粗体ToolStripMenuItem
        '
        Me.粗体ToolStripMenuItem.Name = "粗体ToolStripMenuItem"
        Me.粗体ToolStripMenuItem.Size = New System.Drawing.Size(138, 24)
        Me.粗体ToolStripMenuItem.Text = "粗体"
        '
        '斜体ToolStripMenuItem
        '
        Me.斜体ToolStripMenuItem.Name = "斜体ToolStripMenuItem"
        Me.斜体ToolStripMenuItem.Size = New System.Drawing.Size(138, 24)
        Me.斜体ToolStripMenuItem.Text = "斜体"
        '
        '下划线ToolStripMenuItem
        '
        Me.下划线ToolStripMenuItem.Name = "下划线ToolStripMenuItem"
        Me.下划线ToolStripMenuItem.Size = New System.Drawing.Size(138, 24)
        Me.下划线ToolStripMenuItem.Text = "下划线"
        '
        '中划线ToolStripMenuItem
        '
        Me.中划线ToolStripMenuItem.Name = "中划线ToolStripMenuItem"
        Me.中划线ToolStripMenuItem.Size = New System.Drawing.Size(138, 24)
        Me.中划线ToolStripMenuItem.Text = "中划线"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24, Me.ToolStripMenuItem30, Me.ToolStripMenuItem31})
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 30)
        Me.ToolStripMenuItem1.Text = "行数"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(108, 24)
        Me.ToolStripMenuItem24.Text = "1行"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(108, 24)
        Me.ToolStripMenuItem30.Text = "2行"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(108, 24)
        Me.ToolStripMenuItem31.Text = "3行"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(57, 28)
        Me.ToolStripButton13.Text = "++"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(52, 31)
        Me.ToolStripTextBox1.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(57, 28)
        Me.ToolStripButton15.Text = "--"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(77, 28)
        Me.ToolStripButton17.Text = "返回"
        '
        'PictureBox棋5
        '
        Me.PictureBox棋5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋5.Location = New System.Drawing.Point(599, 173)
        Me.PictureBox棋5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox棋5.Name = "PictureBox棋5"
        Me.PictureBox棋5.Size = New System.Drawing.Size(84, 98)
        Me.PictureBox棋5.TabIndex = 41
        Me.PictureBox棋5.TabStop = False
        Me.PictureBox棋5.Visible = False
        '
        'PictureBox棋4
        '
        Me.PictureBox棋4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋4.Location = New System.Drawing.Point(485, 173)
        Me.PictureBox棋4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox棋4.Name = "PictureBox棋4"
        Me.PictureBox棋4.Size = New System.Drawing.Size(76, 87)
        Me.PictureBox棋4.TabIndex = 40
        Me.PictureBox棋4.TabStop = False
        Me.PictureBox棋4.Visible = False
        '
        'PictureBox棋3
        '
        Me.PictureBox棋3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋3.Location = New System.Drawing.Point(365, 173)
        Me.PictureBox棋3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox棋3.Name = "PictureBox棋3"
        Me.PictureBox棋3.Size = New System.Drawing.Size(83, 87)
        Me.PictureBox棋3.TabIndex = 39
        Me.PictureBox棋3.TabStop = False
        Me.PictureBox棋3.Visible = False
        '
        'PictureBox棋2
        '
        Me.PictureBox棋2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋2.Location = New System.Drawing.Point(227, 173)
        Me.PictureBox棋2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox棋2.Name = "PictureBox棋2"
        Me.PictureBox棋2.Size = New System.Drawing.Size(107, 87)
        Me.PictureBox棋2.TabIndex = 38
        Me.PictureBox棋2.TabStop = False
        Me.PictureBox棋2.Visible = False
        '
        'PictureBox棋1
        '
        Me.PictureBox棋1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox棋1.Image = My.Resources.Resources.bb0
        Me.PictureBox棋1.Location = New System.Drawing.Point(55, 173)
        Me.PictureBox棋1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox棋1.Name = "PictureBox棋1"
        Me.PictureBox棋1.Size = New System.Drawing.Size(141, 98)
        Me.PictureBox棋1.TabIndex = 37
        Me.PictureBox棋1.TabStop = False
        Me.PictureBox棋1.Visible = False
        '
        'PictureBox串6
        '
        Me.PictureBox串6.BackColor = System.Drawing.Color.White
        Me.PictureBox串6.Location = New System.Drawing.Point(413, 102)
        Me.PictureBox串6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串6.Name = "PictureBox串6"
        Me.PictureBox串6.Size = New System.Drawing.Size(168, 28)
        Me.PictureBox串6.TabIndex = 34
        Me.PictureBox串6.TabStop = False
        Me.PictureBox串6.Visible = False
        '
        'PictureBox串5
        '
        Me.PictureBox串5.BackColor = System.Drawing.Color.White
        Me.PictureBox串5.Location = New System.Drawing.Point(194, 102)
        Me.PictureBox串5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串5.Name = "PictureBox串5"
        Me.PictureBox串5.Size = New System.Drawing.Size(140, 38)
        Me.PictureBox串5.TabIndex = 33
        Me.PictureBox串5.TabStop = False
        Me.PictureBox串5.Visible = False
        '
        'PictureBox串4
        '
        Me.PictureBox串4.BackColor = System.Drawing.Color.White
        Me.PictureBox串4.Location = New System.Drawing.Point(55, 102)
        Me.PictureBox串4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串4.Name = "PictureBox串4"
        Me.PictureBox串4.Size = New System.Drawing.Size(103, 27)
        Me.PictureBox串4.TabIndex = 32
        Me.PictureBox串4.TabStop = False
        Me.PictureBox串4.Visible = False
        '
        'PictureBox串3
        '
        Me.PictureBox串3.BackColor = System.Drawing.Color.White
        Me.PictureBox串3.Location = New System.Drawing.Point(434, 40)
        Me.PictureBox串3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串3.Name = "PictureBox串3"
        Me.PictureBox串3.Size = New System.Drawing.Size(164, 38)
        Me.PictureBox串3.TabIndex = 31
        Me.PictureBox串3.TabStop = False
        Me.PictureBox串3.Visible = False
        '
        'PictureBox串2
        '
        Me.PictureBox串2.BackColor = System.Drawing.Color.White
        Me.PictureBox串2.Location = New System.Drawing.Point(281, 40)
        Me.PictureBox串2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串2.Name = "PictureBox串2"
        Me.PictureBox串2.Size = New System.Drawing.Size(112, 37)
        Me.PictureBox串2.TabIndex = 30
        Me.PictureBox串2.TabStop = False
        Me.PictureBox串2.Visible = False
        '
        'PictureBox串1
        '
        Me.PictureBox串1.BackColor = System.Drawing.Color.White
        Me.PictureBox串1.Location = New System.Drawing.Point(55, 40)
        Me.PictureBox串1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox串1.Name = "PictureBox串1"
        Me.PictureBox串1.Size = New System.Drawing.Size(188, 37)
        Me.PictureBox串1.TabIndex = 29
        Me.PictureBox串1.TabStop = False
        Me.PictureBox串1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Moccasin
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.ComboBox进入模式)
        Me.Panel2.Controls.Add(Me.Label层数)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(1283, 103)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(245, 370)
        Me.Panel2.TabIndex = 43
        Me.Panel2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 325)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 25)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "动画"
        '
        'ComboBox进入模式
        '
        Me.ComboBox进入模式.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox进入模式.FormattingEnabled = True
        Me.ComboBox进入模式.Location = New System.Drawing.Point(94, 322)
        Me.ComboBox进入模式.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ComboBox进入模式.Name = "ComboBox进入模式"
        Me.ComboBox进入模式.Size = New System.Drawing.Size(134, 32)
        Me.ComboBox进入模式.TabIndex = 45
        '
        'Label层数
        '
        Me.Label层数.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label层数.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label层数.Location = New System.Drawing.Point(89, 255)
        Me.Label层数.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label层数.Name = "Label层数"
        Me.Label层数.Size = New System.Drawing.Size(51, 40)
        Me.Label层数.TabIndex = 92
        Me.Label层数.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 262)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 25)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "层数"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.BurlyWood
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.Button12)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Button7)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Controls.Add(Me.Button15)
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Controls.Add(Me.Button6)
        Me.Panel3.Location = New System.Drawing.Point(7, 10)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(231, 226)
        Me.Panel3.TabIndex = 91
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(89, 22)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(53, 50)
        Me.Button3.TabIndex = 80
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.Location = New System.Drawing.Point(151, 87)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(53, 50)
        Me.Button1.TabIndex = 79
        Me.Button1.Text = ">>"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button12.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(89, 87)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(53, 50)
        Me.Button12.TabIndex = 82
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(28, 87)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(53, 50)
        Me.Button2.TabIndex = 78
        Me.Button2.Text = "<<"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button7.Location = New System.Drawing.Point(151, 143)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(53, 50)
        Me.Button7.TabIndex = 89
        Me.Button7.Text = "下"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button4.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(89, 143)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(53, 52)
        Me.Button4.TabIndex = 81
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button15.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button15.Location = New System.Drawing.Point(28, 145)
        Me.Button15.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(53, 50)
        Me.Button15.TabIndex = 86
        Me.Button15.Text = "右"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Location = New System.Drawing.Point(151, 22)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(53, 50)
        Me.Button5.TabIndex = 88
        Me.Button5.Text = "上"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button6.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Location = New System.Drawing.Point(28, 22)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(53, 50)
        Me.Button6.TabIndex = 87
        Me.Button6.Text = "左"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'Form讲义题输入
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateGray
        Me.BackgroundImage = My.Resources.Resources.aa1b4caadcf9dd1f4366ced26498c99
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1621, 875)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Form讲义题输入"
        Me.Text = "Form讲义题输入"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox串10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox串8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        CType(Me.PictureBox图片4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox图片1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        CType(Me.PictureBox棋6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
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
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
