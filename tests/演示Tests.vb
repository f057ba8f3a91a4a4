Imports System.Reflection
Imports 讲义输入.OBRONO

' A board clicked in the presenter, its toolbar button, and clicks in the window it opens;
' what that window shows is read back from its board (My备份G).
<Collection("程序")>
Public Class 演示Tests
    ' Free play keeps the board's size and shows its numbered move as a stone, the other side
    ' to play; the learner's moves and a take-back go on a copy, the lecture's board stays as it was.
    <Fact>
    Public Sub 摆变化()
        Dim B As New 一个棋盘类
        B.Size = 13 : B.结束P = New Point(13, 13)
        B.添加一子(3, 3, -99) : B.添加一子(12, 12, -100) : B.添加一子(4, 4, 10001)
        Dim 原 As String = B.MeToStr(), 记 As New List(Of Integer)
        Dim 后 As 一个棋盘类 = 演示(B, "摆变化", GetType(Form自由落子示范), Sub(F)
            Dim G(,) As Integer = 取(F, "My备份G")
            点(F, 6, 6) : 点(F, 7, 7) : 点(F, 1, 1, MouseButtons.Right)
            记.AddRange({G(3, 3), G(4, 4), G(12, 12), G(6, 6), G(7, 7), 取(F, "MyT").Size})
        End Sub)
        Assert.Equal({-99, -99, -100, 1001, 0, 13}, 记)
        Assert.Equal(原, 后.MeToStr())
    End Sub

    ' The variation steps forward by left clicks up to its last move, back by a right click,
    ' and the toolbar's first button goes back to the start.
    <Fact>
    Public Sub 变化图()
        Dim B As New 一个棋盘类, 记 As New List(Of Integer)
        B.添加一子(3, 3, -99)
        B.QP(1).添加(4, 4) : B.QP(1).添加(5, 4) : B.QP(1).添加(4, 5)
        演示(B, "变化图", GetType(Form变化图示范), Sub(F)
            Dim G(,) As Integer = 取(F, "My备份G")
            点(F, 1, 1) : 点(F, 1, 1)
            记.AddRange({G(4, 4), G(5, 4), G(4, 5)})
            点(F, 1, 1) : 点(F, 1, 1) : 点(F, 1, 1, MouseButtons.Right)
            记.Add(G(4, 5))
            程序环境.调用(F, "ToolStripButton16_Click", F, EventArgs.Empty)
            记.AddRange({G(4, 4), G(3, 3)})
        End Sub)
        Assert.Equal({1, 1002, 0, 0, 0, -99}, 记)
    End Sub

    ' The first move of the right line gets the computer's reply, the last one wins: smiling
    ' black, crying white, and the win animation runs to its end.
    <Fact>
    Public Sub 解死活题()
        Dim 记 As New List(Of Integer)
        演示(死活题(), "解死活题", GetType(Form死活题示范), Sub(F)
            Dim G(,) As Integer = 取(F, "My备份G")
            点(F, 5, 3) : 记.Add(G(5, 4))
            点(F, 6, 3)
            程序环境.等待(Function() 取(F, "MyMode") = 2)
            记.AddRange({取(F, "MyMode"), G(3, 3), G(3, 4), G(6, 3)})
        End Sub)
        Assert.Equal({1002, 2, -55, -60, 3}, 记)
    End Sub

    ' The rules: a move no solution starts with fails (faces reversed, fail animation), clicks
    ' during an animation do nothing, the next click starts again, and a stored line that ends on
    ' the computer's reply fails too.
    <Fact>
    Public Sub 死活规则()
        Dim 记 As New List(Of Integer)
        Using A As New 应答器(GetType(Form死活题示范), Sub(F)
            Dim G(,) As Integer = 取(F, "My备份G")
            点(F, 7, 7) : 点(F, 8, 8)
            记.AddRange({取(F, "MyMode"), G(7, 7), G(8, 8), G(3, 3)})
            程序环境.等待(Function() 取(F, "MyMode") = 3)
            点(F, 1, 1)
            记.AddRange({取(F, "MyMode"), G(7, 7), G(3, 3)})
            点(F, 2, 3)
            记.AddRange({G(2, 4), G(3, 3)})
            程序环境.等待(Function() 取(F, "MyMode") = 3)
            记.Add(取(F, "MyMode"))
        End Sub)
            Call New Form死活题示范().开始(死活题())
        End Using
        Assert.Equal({4, 1, 0, -59, 1, 0, -99, 1002, -59, 3}, 记)
    End Sub

    ' Black (3,3),(4,3) over white (3,4),(4,4); line 1 (5,3) (5,4) (6,3) is right, line 2 (2,3)
    ' (2,4) ends on the computer's reply.
    Private Function 死活题() As 一个棋盘类
        Dim B As New 一个棋盘类
        B.添加一子(3, 3, -99) : B.添加一子(4, 3, -99) : B.添加一子(3, 4, -100) : B.添加一子(4, 4, -100)
        With B.死活解答
            .解答(1).添加(5, 3) : .解答(1).添加(5, 4) : .解答(1).添加(6, 3)
            .解答(2).添加(2, 3) : .解答(2).添加(2, 4)
        End With
        Return B
    End Function

    ' Presents a one-page lecture whose only layer is B, clicks the board and, when the toolbar
    ' offers 按钮, presses it with 动作 run in the window it opens; gives back the presenter's board.
    Private Function 演示(ByVal B As 一个棋盘类, ByVal 按钮 As String, ByVal 窗 As Type, ByVal 动作 As Action(Of Form)) As 一个棋盘类
        Dim 题 As New SH.讲义题, 后 As 一个棋盘类 = Nothing
        题.棋(1) = B
        题.插入层(New Point(2, 1), 1)
        Amain.MyQj.当前库_ = New SH.讲义库
        Amain.MyQj.当前库_.添加(题.MeToStr())
        Using A As New 应答器(GetType(Form讲义演示), Sub(D)
            Dim T As SH.讲义题 = 取(D, "MyT"), R As Rectangle = T.层次区域(1)
            程序环境.调用(D, "PictureBox1_MouseDown", D, New MouseEventArgs(MouseButtons.Left, 1, R.X + R.Width \ 2, R.Y + R.Height \ 2, 0))
            Dim K As ToolStripItem = CType(D.Controls("ToolStrip3"), ToolStrip).Items("ToolStripButton" & 按钮)
            If Not K.Available Then Exit Sub
            Using 内 As New 应答器(窗, 动作)
                K.PerformClick()
            End Using
            后 = T.棋(1)
        End Sub)
            Call New Form讲义演示().开始(1)
        End Using
        Assert.NotNull(后)
        Return 后
    End Function

    ' A click with button K at board point (X, Y) of a demonstration window.
    Private Sub 点(ByVal F As Form, ByVal X As Integer, ByVal Y As Integer, Optional ByVal K As MouseButtons = MouseButtons.Left)
        Dim Q As F棋盘 = 取(F, "MyQP")
        程序环境.调用(F, "PictureBox1_MouseDown", F, New MouseEventArgs(K, 1, CInt((X - Q.LinePoint1.X) * Q.Ge + Q.Left), CInt((Y - Q.LinePoint1.Y) * Q.Ge + Q.Top), 0))
    End Sub

    Private Function 取(ByVal O As Object, ByVal 名 As String) As Object
        Return O.GetType().GetField(名, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(O)
    End Function
End Class
