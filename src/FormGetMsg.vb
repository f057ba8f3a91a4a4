' Shows a message as a drawn dialog with one or two picture buttons and reports which one was
' pressed. 初始化 sizes the form from the text length, places the buttons by Mode and then calls 写字,
' which renders the text into PictureBox1 and centres it. Clicking 确定 sets Back to True and 放弃
' sets it to False before closing, so the caller reads Back after the form has closed.
Imports System.Drawing.Drawing2D
Public Class FormGetMsg
    Public Back As Boolean
    Public 佳弈字体文件名 As String
    Private Function 决定大小(ByVal str As String) As Point
        ' Width grows by 14 per unit of 返回字符串纯长度 plus 40 and never falls below 516. A length of 20
        ' gives 320, which is raised to 516, while 40 gives 600; the height is always 300.
        Dim L As Integer = 讲义输入.Yu.Str.返回字符串纯长度(str) * 14 + 40
        If L < 516 Then L = 516
        决定大小 = New Point(L, 300)
    End Function
    Public Sub 初始化(ByVal Str As String, ByVal Mode As Integer) '0单放确定 1放确定放弃
        Dim t As Point = 决定大小(Str)
        Me.Size = t
        Dim w As Integer = Me.Width - 30
        Dim h As Integer = Me.Height - 30
        Dim w图 As Integer = Me.PictureBox1.Height
        Me.PictureBox确定.Top = 200
        Me.PictureBox放弃.Top = 200
        Me.PictureBox确定.Size = New Point(137, 53)
        Me.PictureBox放弃.Size = New Point(137, 53)

        ' Mode 0 centres 确定 alone, and any other Mode shows both buttons. For example, at width
        ' 516 确定 lands at 87 and 放弃 at 292 after rounding.
        Select Case Mode
            Case Is = 0
                Me.PictureBox确定.Left = (Me.Width - Me.PictureBox确定.Width) / 2
                Me.PictureBox确定.Visible = True
                Me.PictureBox放弃.Visible = False
            Case Else
                Me.PictureBox确定.Left = (Me.Width - Me.PictureBox确定.Width * 2.5) / 2
                Me.PictureBox放弃.Left = Me.Width \ 2 + Me.PictureBox确定.Width * 0.25
                Me.PictureBox确定.Visible = True
                Me.PictureBox放弃.Visible = True
        End Select

        写字(Str)
    End Sub

    Private Sub FormGetMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
    Public Sub 写字(ByVal S As String)
        PictureBox1.Image = New Bitmap(1500, 100)
        Dim pic As PictureBox = PictureBox1
        Dim g As Graphics = Graphics.FromImage(pic.Image)
        g.Clear(pic.BackColor)

        Dim Size_ As Single
        Dim L As Integer = 讲义输入.Yu.Str.返回字符串纯长度(S)
        ' Shorter text gets larger type: below 14 it is 28, below 20 it is 26, below 26 it is 22,
        ' and otherwise 20. When Is小字体 is False the size is cut to 80%, so 26 becomes 20.8.
        If L < 14 Then
            Size_ = 28
        ElseIf L < 20 Then
            Size_ = 26
        ElseIf L < 26 Then
            Size_ = 22
        Else
            Size_ = 20
        End If

        If MyQjF.Is小字体 = False Then
            Size_ = Size_ * 0.8
        End If

        Dim F As Font
        Dim Str佳弈字体文件名 As String = Amain.MyQj.MePath & "Media\fonts\cy.ttf"
        ' Uses the bundled cy.ttf in bold when that file exists, and otherwise falls back to 黑体 at
        ' the same size.
        If LorveVia.FClass.IsFileOk(Str佳弈字体文件名) = False Then
            F = New Font("黑体", Size_)
        Else
            Dim fonts_ As New System.Drawing.Text.PrivateFontCollection
            fonts_.AddFontFile(Str佳弈字体文件名)
            F = New Font(fonts_.Families(0), Size_, FontStyle.Bold, GraphicsUnit.Point)
        End If

        Dim olds As Point
        Dim mysize As SizeF = g.MeasureString(S, F)
        ' Because the box is resized to the measured text, the centring offset below comes out
        ' near zero.
        pic.Width = mysize.Width
        pic.Height = mysize.Height
        olds = New Point((pic.Width - mysize.Width) / 2, (pic.Height - mysize.Height) / 2)
        Dim rec As New RectangleF(olds.X, olds.Y, mysize.Width, mysize.Height)
        Dim mybrush As New SolidBrush(Color.White)
        g.DrawString(S, F, mybrush, rec)
        g.Dispose() : F.Dispose() : mybrush.Dispose()

        ' Centres the text box horizontally and places it 20 pixels above the vertical centre.
        pic.Location = New Point((Me.Width - Me.PictureBox1.Width) / 2, (Me.Height - Me.PictureBox1.Height) \ 2 - 20)
        pic.Refresh()
    End Sub
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub FormGetMsg_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox确定.Click
        Back = True
        Me.Close()
    End Sub

    Private Sub PictureBox放弃_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox放弃.Click
        Back = False
        Me.Close()
    End Sub
End Class
