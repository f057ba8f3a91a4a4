' Bitmap helpers built on Graphics.DrawImage, each returning a new Bitmap and disposing the
' Graphics it drew with. 切割 copies a sub-rectangle; the other two stretch an image along one axis
' by keeping its first and last 10% strips and repeating the strip just inside the first edge to
' fill the middle.
Namespace Tu
Module 图片处理
    ''' <summary>
    ''' p is the top-left corner in the source and pp is the size, not the far corner: p=(10,20),
    ''' pp=(50,30) gives a 50 by 30 bitmap of source columns 10 to 59, rows 20 to 49.
    ''' </summary>
    Function 切割(ByVal Inb As Bitmap, ByVal p As Point, ByVal pp As Point) As Bitmap
        Dim OutB As New Bitmap(pp.X, pp.Y)
        Dim g As Graphics = Graphics.FromImage(OutB)
        g.DrawImage(Inb, New Rectangle(0, 0, pp.X, pp.Y), New Rectangle(p.X, p.Y, pp.X, pp.Y), GraphicsUnit.Pixel)
        g.Dispose()
        Return OutB
    End Function
    Function 放大方形体宽(ByVal InB As Bitmap, ByVal NewK As Integer) As Bitmap
        ' Edge width C is 10% of the source width, rounded to Integer. Width 100 and NewK=235:
        ' C=10, the left strip fills 0-9, the loop tiles source columns 10-19 from 10 up to 219
        ' and stops at I=220, a 5-pixel partial tile fills 220-224, and the right strip fills
        ' 225-234.
        Dim C As Integer = InB.Width * 10 / 100
        Dim PP As Point = New Point(InB.Width, InB.Height)
        Dim OutB As Bitmap = New Bitmap(NewK, PP.Y)
        Dim Gr As Graphics = Graphics.FromImage(OutB)
        Dim InG As Image = InB
        Dim I As Integer
        Gr.DrawImage(InG, New Rectangle(0, 0, C, PP.Y), New Rectangle(0, 0, C, PP.Y), GraphicsUnit.Pixel)
        I = C
        Do
            If I + C + C > NewK Then Exit Do
            Gr.DrawImage(InG, New Rectangle(I, 0, C, PP.Y), New Rectangle(C, 0, C, PP.Y), GraphicsUnit.Pixel)
            I = I + C
        Loop
        Gr.DrawImage(InG, New Rectangle(I, 0, NewK - I - C, PP.Y), New Rectangle(C, 0, NewK - I - C, PP.Y), GraphicsUnit.Pixel)
        Gr.DrawImage(InG, New Rectangle(NewK - C, 0, C, PP.Y), New Rectangle(PP.X - C, 0, C, PP.Y), GraphicsUnit.Pixel)
        Gr.Dispose()
        Return OutB
    End Function
    ''' <summary>
    ''' Vertical counterpart of 放大方形体宽, with C taken from the height and the same tiling along Y.
    ''' </summary>
    Function 放大方形体高(ByVal InB As Bitmap, ByVal NewG As Integer) As Bitmap
        Dim C As Integer = InB.Height * 10 / 100
        Dim PP As Point = New Point(InB.Width, InB.Height)
        Dim OutB As Bitmap = New Bitmap(PP.X, NewG)
        Dim Gr As Graphics = Graphics.FromImage(OutB)
        Dim InG As Image = InB
        Dim I As Integer
        Gr.DrawImage(InG, New Rectangle(0, 0, PP.X, C), New Rectangle(0, 0, PP.X, C), GraphicsUnit.Pixel)
        I = C
        Do
            If I + C + C > NewG Then Exit Do
            Gr.DrawImage(InG, New Rectangle(0, I, PP.X, C), New Rectangle(0, C, PP.X, C), GraphicsUnit.Pixel)
            I = I + C
        Loop
        Gr.DrawImage(InG, New Rectangle(0, I, PP.X, NewG - I - C), New Rectangle(0, C, PP.X, NewG - I - C), GraphicsUnit.Pixel)
        Gr.DrawImage(InG, New Rectangle(0, NewG - C, PP.X, C), New Rectangle(0, PP.Y - C, PP.X, C), GraphicsUnit.Pixel)
        Gr.Dispose()
        Return OutB
    End Function
End Module
End Namespace
