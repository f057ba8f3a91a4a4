Imports System.Reflection

' Choice answers entered in Form选择解答输入 and played in Form选择题示范, driven through the forms'
' own mouse handlers while their modal windows are open.
<Collection("程序")>
Public Class ChoiceTests
    ' Right points on a stone and on an empty point, a wrong one, and one marked then
    ' unmarked, are kept by the page; opening and closing without a click changes nothing.
    <Fact>
    Public Sub 选择解答输入()
        Dim T As New SH.讲义题
        Dim Q As OBRONO.一个棋盘类 = T.棋(1)
        Q.添加一子(3, 3, -99)
        Dim 改了 As Boolean
        Using A As New 应答器(GetType(Form选择解答输入), Sub(E)
                                                      点(E, 3, 3) : 点(E, 5, 5)
                                                      取(E, "RadioButton2").Checked = True
                                                      点(E, 7, 7) : 点(E, 8, 8) : 点(E, 8, 8)
                                                  End Sub)
            改了 = New Form选择解答输入().输入解答(Q)
        End Using
        Assert.True(改了)

        Dim R As SH.选择解答类 = New SH.讲义题(T.MeToStr).棋(1).选择解答
        Assert.Equal(2, R.正解.Zs)
        Assert.True(R.正解.IsHave(3, 3) And R.正解.IsHave(5, 5))
        Assert.Equal(1, R.误解提示.Zs)
        Assert.True(R.误解提示.IsHave(7, 7))

        Using A As New 应答器(GetType(Form选择解答输入))
            改了 = New Form选择解答输入().输入解答(Q)
        End Using
        Assert.False(改了)
    End Sub

    ' A wrong point fails, the next click starts again, one right point of two goes on and
    ' both win; each ending plays its animation to the end.
    <Fact>
    Public Sub 选择题示范()
        Dim Q As New OBRONO.一个棋盘类
        Q.添加一子(3, 3, -99)
        Q.选择解答.正解.添加(3, 3)
        Q.选择解答.正解.添加(5, 5)
        Q.选择解答.误解提示.添加(7, 7)
        Dim 记 As New List(Of Integer)
        Using A As New 应答器(GetType(Form选择题示范), Sub(E)
                                                    Dim 态 As Func(Of Integer) = Function() CInt(取(E, "MyMode"))
                                                    点(E, 7, 7) : 记.Add(态())
                                                    程序环境.等待(Function() 态() = 3) : 记.Add(态())
                                                    点(E, 1, 1) : 记.Add(态())
                                                    点(E, 5, 5) : 记.Add(态())
                                                    点(E, 5, 5) : 记.Add(态())
                                                    点(E, 3, 3) : 记.Add(态())
                                                    程序环境.等待(Function() 态() = 2) : 记.Add(态())
                                                End Sub)
            Call New Form选择题示范().开始(Q)
        End Using
        Assert.Equal({4, 3, 1, 1, 1, 4, 2}, 记)
    End Sub

    ' Clicks the middle of board point (X, Y) through the form's PictureBox1_MouseDown.
    Private Sub 点(ByVal F As Form, ByVal X As Integer, ByVal Y As Integer)
        Dim P As OBRONO.F棋盘 = 取(F, "MyQP")
        Dim 像素 As Point = P.全像素Point切割像素Point(New Point(CInt((X - 1) * P.Ge + P.Left), CInt((Y - 1) * P.Ge + P.Top)))
        程序环境.调用(F, "PictureBox1_MouseDown", F, New MouseEventArgs(MouseButtons.Left, 1, 像素.X, 像素.Y, 0))
    End Sub

    Private Function 取(ByVal O As Object, ByVal 名 As String) As Object
        Dim B As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim 属性 As PropertyInfo = O.GetType().GetProperty(名, B)
        If 属性 IsNot Nothing Then Return 属性.GetValue(O)
        Return O.GetType().GetField(名, B).GetValue(O)
    End Function
End Class
