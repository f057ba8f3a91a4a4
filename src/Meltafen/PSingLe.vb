Namespace Meltafen
''' <summary>
''' The type of Form讲义演示_'s D开始P and D终点P, which nothing reads.
''' </summary>
Public Class PSingLe
End Class
End Namespace
