Partial Class Form讲义题输入
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem黑先 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem棋子 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton无事 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton黑子 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton落子 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton白子 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton字母 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton特殊 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label层数 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox像素 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel编号 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox图片4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox图片1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
End Class
