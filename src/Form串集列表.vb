' Fills ListBox1 with every string of a 串集, each prefixed by its 1-based index padded to length 4
' by 返回定长Str后加空格, and then shows the form modally.
Imports System.Windows.Forms

Public Class Form串集列表

    Private Sub Form串集列表_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
    Public Sub 开始(ByVal C As Yu.串集)
        Dim i As Integer
        ListBox1.Items.Clear()
        For i = 1 To C.串zs
            ListBox1.Items.Add(Yu.Str.返回定长Str后加空格(i.ToString, 4) & C.GetStr(i))
        Next
        Me.ShowDialog()
    End Sub
End Class
