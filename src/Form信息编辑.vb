' Edits the header of the current library object `MyQj.当前库_`: four text fields and three numbered
' choices (分类, 难度, 背景). 修改信息 loads the controls, shows the form modally and returns `is修改过`, which
' only the two picture-box handlers set. Confirm writes back edited values and, if any changed,
' rewrites the default institution/teacher file. Two labels fill the title or description from the
' first item, and pressing C saves the library to a temporary file.
Imports 讲义输入.Amain
Public Class Form信息编辑
#Region "成员表"

    Public is修改过 As Boolean = False
#End Region
#Region "窗体部分"

    Private Sub Form信息编辑_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = "c" Or e.KeyChar = "C" Then
            ' Either case of c writes the whole current library to aa.jyk inside `MyQjF.文件目录`,
            ' then shows a completion message.
            Dim Str文件名 = MyQjF.文件目录 & "aa.jyk"
            MyQj.当前库_.写入文件(Str文件名)
            Yu.YuClass.GetMsg("完成当前讲义存入临时文件", 0)
        End If
    End Sub
    Private Sub Form信息编辑_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Panel2.Location = New Point(10, 10)
        ' The form is sized to the panel plus 20 pixels each way: a 500x300 panel gives a 520x320
        ' form.
        Me.Size = New Point(Me.Panel2.Width + 20, Me.Panel2.Height + 20)
    End Sub

#End Region
#Region "功能函数"
    Public Sub 重写题信息()
        Me.TextBox标题.Text = MyQj.当前库_.标题
        Me.TextBox说明.Text = MyQj.当前库_.说明
        Me.TextBox机构.Text = MyQj.当前库_.机构
        Me.TextBox老师.Text = MyQj.当前库_.老师

        Me.ComboBox1.Items.Clear()
        ' Items are added for codes 1 to 分类zs, so list index 0 holds code 1; the current code is
        ' then shown by setting Text to its string.
        For i = 1 To MyQj.当前库_.分类zs
            Me.ComboBox1.Items.Add(MyQj.当前库_.换算类型Str(i))
        Next
        Me.ComboBox1.Text = MyQj.当前库_.换算类型Str(MyQj.当前库_.分类)

        Me.ComboBox2.Items.Clear()
        For i = 1 To MyQj.当前库_.难度zs
            Me.ComboBox2.Items.Add(MyQj.当前库_.换算难度Str(i))
        Next
        Me.ComboBox2.Text = MyQj.当前库_.换算难度Str(MyQj.当前库_.难度)

        Me.ComboBox3.Items.Clear()
        For i = 1 To MyQj.当前库_.背景zs
            Me.ComboBox3.Items.Add(MyQj.当前库_.换算背景Str(i))
        Next
        Me.ComboBox3.Text = MyQj.当前库_.换算背景Str(MyQj.当前库_.背景)


    End Sub
    Public Function Is小字体() As Boolean
        ' Widths up to 550 count as small: 550 gives True, 551 gives False.
        If Me.Width > 550 Then
            Is小字体 = False
        Else
            Is小字体 = True
        End If
    End Function

    Public Function 修改信息() As Boolean
        重写题信息()
        ShowDialog()
        Return is修改过
    End Function

#End Region
#Region "控件触发部分"
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub TextBox标题_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox标题.TextChanged

    End Sub


    Private Sub PictureBox确定_Click(sender As Object, e As System.EventArgs) Handles PictureBox确定.Click
        Dim Is有改变 As Boolean = False
        Dim Str As String
        Str = Yu.Str.返回删除乱字符后的串(Me.TextBox标题.Text)
        ' A field is replaced only when its cleaned text is non-empty and differs from the stored
        ' value, so blanking a box never clears a field.
        If MyQj.当前库_.标题 <> Str And Str <> "" Then
            MyQj.当前库_.标题 = Str
            Is有改变 = True
        End If

        Str = Yu.Str.返回删除乱字符后的串(Me.TextBox说明.Text)
        If MyQj.当前库_.说明 <> Str And Str <> "" Then
            MyQj.当前库_.说明 = Str
            Is有改变 = True
        End If

        Str = Yu.Str.返回删除乱字符后的串(Me.TextBox机构.Text)
        If MyQj.当前库_.机构 <> Str And Str <> "" Then
            MyQj.当前库_.机构 = Str
            Is有改变 = True
        End If

        Str = Yu.Str.返回删除乱字符后的串(Me.TextBox老师.Text)
        If MyQj.当前库_.老师 <> Str And Str <> "" Then
            MyQj.当前库_.老师 = Str
            Is有改变 = True
        End If

        Dim Z As Integer
        Z = MyQj.当前库_.由串Get类型H(Me.ComboBox1.Text)
        ' A lookup result of 0 means the combo text matched no known string, and the stored code
        ' is left unchanged.
        If Z <> 0 And Z <> MyQj.当前库_.分类 Then
            MyQj.当前库_.分类 = Z
            Is有改变 = True
        End If

        Z = MyQj.当前库_.由串Get难度H(Me.ComboBox2.Text)
        If Z <> 0 And Z <> MyQj.当前库_.难度 Then
            MyQj.当前库_.难度 = Z
            Is有改变 = True
        End If

        Z = MyQj.当前库_.由串Get背景H(Me.ComboBox3.Text)
        If Z <> 0 And Z <> MyQj.当前库_.背景 Then
            MyQj.当前库_.背景 = Z
            Is有改变 = True
        End If


        If Is有改变 Then
            ' Any change, even just the title, rewrites this file with two lines: institution,
            ' then teacher.
            FileOpen(1, MyQjF.默认机构老师文件名, OpenMode.Output)
            PrintLine(1, MyQj.当前库_.机构)
            PrintLine(1, MyQj.当前库_.老师)
            FileClose(1)
        End If
        is修改过 = Is有改变


        Me.Close()
    End Sub

    Private Sub PictureBox放弃_Click(sender As Object, e As System.EventArgs) Handles PictureBox放弃.Click
        is修改过 = False

        Me.Close()
    End Sub

    Private Sub Label3_Click(sender As Object, e As System.EventArgs) Handles Label3.Click
        ' Without items there is no first item to copy from, so the click does nothing.
        If MyQj.当前库_.Z总数 = 0 Then Exit Sub

        Dim T讲义题 As New SH.讲义题(MyQj.当前库_.题J(1))
        Me.TextBox标题.Text = T讲义题.串(1).串

    End Sub

    Private Sub TextBox说明_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox说明.TextChanged

    End Sub

    Private Sub Label2_Click(sender As Object, e As System.EventArgs) Handles Label2.Click
        If MyQj.当前库_.Z总数 = 0 Then Exit Sub

        Dim T讲义题 As New SH.讲义题(MyQj.当前库_.题J(1))

        Dim Str As String = ""
        For i = 1 To T讲义题.层次zs
            Dim PT As New Point(T讲义题.层次(i).X, T讲义题.层次(i).Y)
            ' Only entries at level X=1 beyond the first string are joined. For pairs
            ' (1,1),(1,2),(2,3),(1,4) the result is 串(2)&串(4).
            If PT.X = 1 AndAlso PT.Y > 1 Then
                Str = Str & T讲义题.串(PT.Y).串
            End If

        Next
        Me.TextBox说明.Text = Str

    End Sub


#End Region

End Class
