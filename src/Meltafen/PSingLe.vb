Namespace Meltafen
''' <summary>
''' The type of Form讲义演示's D开始P and D终点P, which nothing reads.
''' </summary>
Public Class PSingLe
End Class
End Namespace
