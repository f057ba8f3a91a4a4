Partial Class Form讲义题输入
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 宋体ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 楷体ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 黑体ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 黑色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 红色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 黄色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 蓝色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 正常ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粗体ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 斜体ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 下划线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 中划线ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 仿宋ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 绿色ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox进入模式 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox图片5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片6 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripLabel起步层 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton删子 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全新页ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 粘贴页ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加图片层ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 清空棋盘ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 复制ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
