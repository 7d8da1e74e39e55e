''' <summary>
''' Declares a public class that has no members, fields or behavior.
''' </summary>
Public Class d送信者_内容表示

End Class
