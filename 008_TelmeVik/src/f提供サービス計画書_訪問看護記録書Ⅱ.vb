''' <summary>
''' Declares a public class that adds no members, fields or behavior of its own.
''' </summary>
Public Class f提供サービス計画書_訪問看護記録書Ⅱ

End Class
