' Boards saved and read back, variations and answers, through 一个棋盘类 as the editor drives it;
' then the board rules under them.
<Collection("程序")>
Public Class 棋盘Tests
    ' Stones, a letter and numbered moves put on with 添加一子, and a life-and-death answer
    ' of 50 moves, come back the same through the string of a 讲义题.
    <Fact>
    Public Sub 存盘往返()
        Dim T As New SH.讲义题
        Dim Q As OBRONO.一个棋盘类 = T.棋(1)
        Q.Size = 19
        Q.添加一子(3, 3, -99)
        Q.添加一子(16, 4, -100)
        Q.添加一子(4, 16, 10002)
        Q.添加一子(10, 10, 10001)
        Q.添加一子(11, 10, 10001)
        For I As Integer = 0 To 49
            Q.死活解答.解答(1).添加(I Mod 19 + 1, I \ 19 + 1)
        Next
        Dim S As String = T.MeToStr

        Dim R As OBRONO.一个棋盘类 = New SH.讲义题(S).棋(1)
        Dim K(,) As Integer = 盘(R)
        Assert.Equal(-99, K(3, 3))
        Assert.Equal(-100, K(16, 4))
        Assert.Equal(-1, K(4, 16))
        Assert.Equal(1, K(10, 10))
        Assert.Equal(1002, K(11, 10))
        Assert.True(R.死活解答.解答(1).isSame(Q.死活解答.解答(1)))
        Assert.Equal(0, R.死活解答.解答(2).Zs)
        Assert.Equal(S, New SH.讲义题(S).MeToStr)

        ' In the editor, a mark chosen through 特殊 while numbering redraws the board.
        Amain.MyQj.当前库_ = New SH.讲义库
        Dim 选 As Action(Of Form) = Sub(B)
            Dim P As OBRONO.F棋盘 = B.GetType().GetField("MyQP", 输入应答.私有).GetValue(B)
            Dim 点 As Point = P.棋盘PointTo像素Point(New Point(1, 1)) + New Size(P.Ge / 2, P.Ge / 2)
            程序环境.调用(B, "PictureBox1_MouseDown", B, New MouseEventArgs(MouseButtons.Left, 1, 点.X, 点.Y, 0))
        End Sub
        Using E As New Form讲义题输入, A As New 应答器(GetType(Form按钮选择), 选)
            E.Show()
            程序环境.调用(E, "ToolStripMenuItem29_Click", E, EventArgs.Empty) ' 添加棋盘层
            程序环境.调用(E, "ToolStripButton落子_Click_1", E, EventArgs.Empty)
            Dim 图 As Image = E.PictureBox棋1.Image
            程序环境.调用(E, "ToolStripButton特殊_Click", E, EventArgs.Empty)
            Assert.NotSame(图, E.PictureBox棋1.Image)
        End Using
    End Sub

    ' Moves entered as 落子输入 does (a take-back is Zs -= 1) replay with the captured pair
    ' gone, and a life-and-death answer matches only the moves it holds.
    <Fact>
    Public Sub 变化与死活()
        Dim Q As New OBRONO.一个棋盘类
        Q.添加一子(1, 1, -100)
        Q.添加一子(2, 1, -100)
        Q.添加一子(3, 1, -99)
        Q.QP(1).添加(5, 5)
        Q.QP(1).Zs -= 1
        Q.QP(1).添加(1, 2)
        Q.QP(1).添加(4, 4)
        Q.QP(1).添加(2, 2)
        Dim K(19, 19) As Integer
        Q.带回棋盘Kgg_含落子(K, 2)
        Assert.Equal(-100, K(1, 1))
        Assert.Equal(0, K(5, 5))
        K = New Integer(19, 19) {}
        Q.带回棋盘Kgg_含落子(K, 3)
        Assert.Equal(0, K(1, 1))
        Assert.Equal(0, K(2, 1))
        Assert.Equal(-99, K(3, 1))
        Assert.Equal(1002, K(4, 4))
        Assert.Equal(3, K(2, 2))

        Dim A As SH.死活解答类 = Q.死活解答
        A.解答(1).添加(3, 3) : A.解答(1).添加(4, 4) : A.解答(1).添加(5, 5)
        A.解答(2).添加(3, 4) : A.解答(2).添加(4, 3)
        Assert.Equal(1, A.匹配解答(串(3, 3, 4, 4)))
        Assert.Equal(2, A.匹配解答(串(3, 4)))
        Assert.Equal(0, A.匹配解答(串(4, 4)))
        Assert.Equal(0, A.匹配解答(串(3, 4, 4, 3, 5, 5)))
        A.解答(1).Zs -= 1
        Assert.Equal(0, A.匹配解答(串(3, 3, 4, 4, 5, 5)))

        ' In 落子输入 a take-back alone is a change too.
        Using W As New 应答器(GetType(Form落子输入), Sub(F) 程序环境.调用(F, "ToolStripButton3_Click", F, EventArgs.Empty))
            Assert.True(New Form落子输入().输入落子(Q))
        End Using
        Assert.Equal(2, Q.QP(1).Zs)
    End Sub

    ' A group left without liberties is taken off, the edge of a 5-line board is no liberty, a
    ' stone keeping one stays, and the board played on is not changed.
    <Fact>
    Public Sub 规则_提子()
        Dim G(19, 19) As Integer
        G(1, 1) = -1 : G(2, 1) = -1 : G(3, 1) = 1 : G(1, 2) = 1
        G(5, 4) = -1 : G(4, 4) = 1
        Dim B As New OBRONO.棋盘GG_N路(G, 5)
        Dim A As OBRONO.棋盘GG_N路 = B.返回下一子后的GG(2, 2, 1, 5)
        Assert.Equal(0, A.g(1, 1))
        Assert.Equal(0, A.g(2, 1))
        Assert.Equal(1, A.g(2, 2))
        Assert.Equal(-1, B.g(1, 1))
        A = A.返回下一子后的GG(5, 3, 1, 5)
        Assert.Equal(-1, A.g(5, 4))
        A = A.返回下一子后的GG(5, 5, 1, 5)
        Assert.Equal(0, A.g(5, 4))
    End Sub

    ' 90度旋转 turns clockwise, 镜像旋转 mirrors left to right, and a stone shifted off the board is
    ' dropped.
    <Fact>
    Public Sub 规则_旋转镜像移动()
        Dim Q As New OBRONO.一个棋盘类
        Q.添加一子(1, 2, -99)
        Q.添加一子(9, 9, -100)
        Q.旋转8个方向(3)
        Assert.Equal(-99, 盘(Q)(8, 1))
        Assert.Equal(-100, 盘(Q)(1, 9))
        Q.旋转8个方向(2)
        Assert.Equal(-99, 盘(Q)(2, 1))
        Assert.Equal(-100, 盘(Q)(9, 9))
        Q.上移()
        Q.左移()
        Assert.Equal(0, Q.QP(3).Zs)
        Assert.Equal(-100, 盘(Q)(8, 8))
    End Sub

    Private Function 盘(ByVal Q As OBRONO.一个棋盘类) As Integer(,)
        Dim K(19, 19) As Integer
        Q.带回棋盘Kgg(K)
        Return K
    End Function

    Private Function 串(ParamArray P() As Integer) As OBRONO.纯棋串
        串 = New OBRONO.纯棋串
        For I As Integer = 0 To UBound(P) Step 2
            串.添加(P(I), P(I + 1))
        Next
    End Function
End Class
