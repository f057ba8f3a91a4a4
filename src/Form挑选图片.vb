''' <summary>
''' Shows a modal picker with six thumbnails from the shared picture collection `Amain.MyQj.图片集P`,
''' starting at its index ZZ, and returns the index the user clicks. `Get题H` lays out the form,
''' fills the thumbnails through `列表` and blocks in `ShowDialog`. Each thumbnail handler stores its
''' index in `BackH` and closes the form. The paging buttons move ZZ in the shared collection, so
''' the position persists after the dialog closes. Another button imports an image file into the
''' collection after the user confirms.
''' </summary>
Public Class Form挑选图片

    Private Sub Form挑选图片_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    '=========================================================
    Private Sub 界面准备()
        Dim P1H As Integer = CInt(PictureBox1.Width * 0.3)
        Dim P1W As Integer = PictureBox1.Width

        Me.Location = Yu.YuClass.定位在屏幕中央(Me.Width, Me.Height) '设置窗体位置
        ' Centres the toolbar horizontally, shifted 5 pixels left, and places it 20 pixels above
        ' the vertical centre.
        ToolStrip1.Location = New Point((Me.Width - ToolStrip1.Width) \ 2 - 5, (Me.Height - ToolStrip1.Height) \ 2 - 20) '设置文字

    End Sub
    ''' <summary>
    ''' Holds the result of `Get题H`, which is a 1-based picture index, or -2 when no thumbnail was
    ''' picked.
    ''' </summary>
    Dim BackH As Integer = -2
    '=========================================================
    Public Function Get题H() As Integer
        界面准备()
        列表()
        ' Resets the result so a value left from an earlier call on this form is not returned when
        ' the dialog closes without a pick.
        BackH = -2


        Me.ShowDialog()
        Return BackH
    End Function


    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        BackH = -2
        Me.Close()
    End Sub
    Private Sub 列表()
        PictureBox1.Image = Amain.MyQj.图片集P.图片(Amain.MyQj.图片集P.ZZ)
        画图片(PictureBox1, Amain.MyQj.图片集P.ZZ)
        画图片(PictureBox2, Amain.MyQj.图片集P.ZZ + 1)
        画图片(PictureBox3, Amain.MyQj.图片集P.ZZ + 2)
        画图片(PictureBox4, Amain.MyQj.图片集P.ZZ + 3)
        画图片(PictureBox5, Amain.MyQj.图片集P.ZZ + 4)
        画图片(PictureBox6, Amain.MyQj.图片集P.ZZ + 5)
        ' With 图片Zs=20 and ZZ=7, the title reads "共20张图片  当前7-12页".
        Me.Text = "共" + Amain.MyQj.图片集P.图片Zs.ToString + "张图片  当前" + Amain.MyQj.图片集P.ZZ.ToString + "-" + (Amain.MyQj.图片集P.ZZ + 5).ToString + "页"

    End Sub
    ''' <summary>
    ''' Scales picture H to 200 pixels high, keeps its aspect ratio and sizes the box to match. A
    ''' 300x150 image gives a 400x200 box. The canvas is 400x400, so any part beyond 400 pixels wide
    ''' (wider than 2:1) is not drawn.
    ''' </summary>
    Public Sub 画图片(ByVal P As PictureBox, ByVal H As Integer)
        Dim GHH As Integer
        Dim 图片H As Integer
        Dim 图片W As Integer

        ' Only the upper bound is checked, so H equal to 图片Zs is still shown.
        If H > Amain.MyQj.图片集P.图片Zs Then
            P.Visible = False
            Exit Sub
        Else
            P.Visible = True
        End If
        GHH = 200

        P.Image = New Bitmap(400, 400)

        ' The picture is drawn from a copy, and only the copy is disposed, so the collection's own
        ' bitmap is left intact.
        Dim bmTemp As Bitmap = Amain.MyQj.图片集P.图片(H).Clone     '复制
        Dim g As Graphics = Graphics.FromImage(P.Image)
        P.Size = New Point(CInt(GHH * (bmTemp.Width / bmTemp.Height)), GHH)

        图片H = GHH
        图片W = CInt((GHH * bmTemp.Width) / bmTemp.Height)

        Dim Q1 As New Point(0, 0)
        g.DrawImage(bmTemp, New Rectangle(Q1.X, Q1.Y, 图片W, 图片H), New Rectangle(0, 0, bmTemp.Width, bmTemp.Height), GraphicsUnit.Pixel)
        g.Dispose() : bmTemp.Dispose()
        P.Refresh()
    End Sub

    '==================================================
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Advances only if the next page's first index exists. With Zs=10 and ZZ=7, 13 exceeds 10,
        ' so the page stays.
        If (Amain.MyQj.图片集P.ZZ + 6) <= Amain.MyQj.图片集P.图片Zs Then
            Amain.MyQj.图片集P.ZZ = Amain.MyQj.图片集P.ZZ + 6
            列表()
        End If
    End Sub

    Private Sub ToolStripButton26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton26.Click
        Amain.MyQj.图片集P.ZZ = Amain.MyQj.图片集P.ZZ - 6
        If Amain.MyQj.图片集P.ZZ < 1 Then Amain.MyQj.图片集P.ZZ = 1
        列表()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Makes the last page start six from the end. With Zs=3, the start becomes -2 and is
        ' clamped to 1.
        Amain.MyQj.图片集P.ZZ = Amain.MyQj.图片集P.图片Zs - 5
        If Amain.MyQj.图片集P.ZZ < 1 Then Amain.MyQj.图片集P.ZZ = 1
        列表()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Amain.MyQj.图片集P.ZZ = 1
        列表()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        BackH = Amain.MyQj.图片集P.ZZ + 4
        Me.Close()
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        BackH = Amain.MyQj.图片集P.ZZ + 5
        Me.Close()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        BackH = Amain.MyQj.图片集P.ZZ + 3
        Me.Close()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        BackH = Amain.MyQj.图片集P.ZZ + 2
        Me.Close()

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        BackH = Amain.MyQj.图片集P.ZZ + 1
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each thumbnail handler uses the same offset from ZZ that `列表` used to fill that box.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        BackH = Amain.MyQj.图片集P.ZZ
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Continues only if `GetMsg` in mode 1 returns True. The message warns that imported
        ' pictures cannot be deleted.
        If 讲义输入.Yu.YuClass.GetMsg("图片导入后不能删除，谨慎导入图片！", 1) Then
            Dim openFileDialog As New OpenFileDialog()
            Dim FileName As String
            openFileDialog.InitialDirectory = Amain.MyQj.MePath
            openFileDialog.Filter = "所有文件|*.*"

            If (openFileDialog.ShowDialog(Me) = DialogResult.OK) Then
                FileName = openFileDialog.FileName
                If Not 讲义输入.LorveVia.FClass.Is图形文件(FileName) Then
                    讲义输入.Yu.YuClass.GetMsg("必须选择图形文件！", 0)
                    Exit Sub
                Else
                    ' The new count `图片Zs` is then reported as the imported picture's number. The
                    ' thumbnails are not redrawn here.
                    Amain.MyQj.图片集P.添加图片(FileName)
                    讲义输入.Yu.YuClass.GetMsg("图片导入成功，编号" + Amain.MyQj.图片集P.图片Zs.ToString, 0)

                End If

            End If

        End If

    End Sub

End Class
