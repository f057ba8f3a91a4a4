<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form讲义列表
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form讲义列表))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.演示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.编辑ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label机构 = New System.Windows.Forms.Label()
        Me.Label幼儿 = New System.Windows.Forms.Label()
        Me.Label少儿 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("楷体", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 30
        Me.ListBox1.Location = New System.Drawing.Point(219, 162)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(1148, 484)
        Me.ListBox1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("楷体", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.演示ToolStripMenuItem, Me.编辑ToolStripMenuItem, Me.删除ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(155, 106)
        '
        '演示ToolStripMenuItem
        '
        Me.演示ToolStripMenuItem.Image = CType(resources.GetObject("演示ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.演示ToolStripMenuItem.Name = "演示ToolStripMenuItem"
        Me.演示ToolStripMenuItem.Size = New System.Drawing.Size(154, 34)
        Me.演示ToolStripMenuItem.Text = "演示"
        '
        '编辑ToolStripMenuItem
        '
        Me.编辑ToolStripMenuItem.Image = CType(resources.GetObject("编辑ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.编辑ToolStripMenuItem.Name = "编辑ToolStripMenuItem"
        Me.编辑ToolStripMenuItem.Size = New System.Drawing.Size(154, 34)
        Me.编辑ToolStripMenuItem.Text = "编辑"
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Image = CType(resources.GetObject("删除ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        Me.删除ToolStripMenuItem.Size = New System.Drawing.Size(154, 34)
        Me.删除ToolStripMenuItem.Text = "删除"
        '
        'Label机构
        '
        Me.Label机构.AutoSize = True
        Me.Label机构.BackColor = System.Drawing.Color.Transparent
        Me.Label机构.Font = New System.Drawing.Font("微软雅黑", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label机构.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label机构.Location = New System.Drawing.Point(1051, 29)
        Me.Label机构.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label机构.Name = "Label机构"
        Me.Label机构.Size = New System.Drawing.Size(273, 78)
        Me.Label机构.TabIndex = 86
        Me.Label机构.Text = "我的讲义"
        '
        'Label幼儿
        '
        Me.Label幼儿.AutoSize = True
        Me.Label幼儿.BackColor = System.Drawing.Color.Transparent
        Me.Label幼儿.Font = New System.Drawing.Font("微软雅黑", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label幼儿.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label幼儿.Location = New System.Drawing.Point(268, 29)
        Me.Label幼儿.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label幼儿.Name = "Label幼儿"
        Me.Label幼儿.Size = New System.Drawing.Size(309, 78)
        Me.Label幼儿.TabIndex = 87
        Me.Label幼儿.Text = "4-6岁启蒙"
        '
        'Label少儿
        '
        Me.Label少儿.AutoSize = True
        Me.Label少儿.BackColor = System.Drawing.Color.Transparent
        Me.Label少儿.Font = New System.Drawing.Font("微软雅黑", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label少儿.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label少儿.Location = New System.Drawing.Point(657, 29)
        Me.Label少儿.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label少儿.Name = "Label少儿"
        Me.Label少儿.Size = New System.Drawing.Size(309, 78)
        Me.Label少儿.TabIndex = 88
        Me.Label少儿.Text = "6-9岁启蒙"
        '
        'Form讲义列表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSalmon
        Me.BackgroundImage = Global.讲义输入.My.Resources.Resources.ee29499b063deb1df303dae888898fc
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1600, 875)
        Me.Controls.Add(Me.Label少儿)
        Me.Controls.Add(Me.Label幼儿)
        Me.Controls.Add(Me.Label机构)
        Me.Controls.Add(Me.ListBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form讲义列表"
        Me.Text = "Form讲义列表"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents 删除ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 演示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 编辑ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label机构 As Label
    Friend WithEvents Label幼儿 As Label
    Friend WithEvents Label少儿 As Label
End Class
