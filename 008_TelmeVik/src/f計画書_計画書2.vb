''' <summary>
''' Screen form that c計画書_計画書2 creates and whose controls it fills and reads.
''' </summary>
Public Class f計画書_計画書2

End Class
