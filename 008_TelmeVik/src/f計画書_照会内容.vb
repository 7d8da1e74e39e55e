''' <summary>
''' Declares a public class that has no members, fields or behavior of its own.
''' </summary>
Public Class f計画書_照会内容

End Class
