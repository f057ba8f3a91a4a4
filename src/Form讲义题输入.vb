' A Windows Forms window split across partial files: the constructor builds its controls, then
' wires the Click of the TextBox inside each of three ToolStripTextBoxes to this class's handlers,
' once per window. Dispose frees the component container before the base form. Fields hold
' per-window state, from a modified flag to mouse, drag and exit points.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form讲义题输入
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' The size boxes answer the Click of the box they host (see Form讲义题输入_Load). Attached here,
        ' once: Load runs again at every ShowDialog of this window.
        AddHandler ToolStripTextBox1.TextBox.Click, AddressOf ToolStripTextBox1_Click
        AddHandler ToolStripTextBox2.TextBox.Click, AddressOf ToolStripTextBox2_Click
        AddHandler ToolStripTextBox像素.TextBox.Click, AddressOf ToolStripTextBox像素_Click
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is freed only on an explicit Dispose, when disposing is True, and only
            ' if it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 粘贴ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox串10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox串8 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 标题ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "全局变量"
    Dim Is修改过 As Boolean = False
    Private Myzz As Integer
    Private My之前鼠标p, My当前P As Point
    Private MyIs编辑状态 As Boolean
    ''' <summary>
    ''' Starts at -99, not the Integer default 0.
    ''' </summary>
    Private My棋子状态 As Integer = -99
    Private D开始P, D终点P As Point
    Private D进入方式 As Integer
    Private DPic As PictureBox
    ''' <summary>
    ''' Each new window starts these Points at (48, 25) and (122, 80).
    ''' </summary>
    Private My退出location As New Point(48, 25), My退出终点 As New Point(122, 80)

#End Region
End Class
