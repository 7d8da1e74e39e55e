''' <summary>
''' Declares a public class with no members, fields or methods of its own.
''' </summary>
Public Class f提供サービス計画書_通所介護計画書

End Class
