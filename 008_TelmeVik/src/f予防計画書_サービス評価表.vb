''' <summary>
''' Declares a public class that has no members, fields or behavior.
''' </summary>
Public Class f予防計画書_サービス評価表

End Class
