''' <summary>
''' Declares a public class whose body defines no fields, methods or behavior.
''' </summary>
Public Class f提供サービス計画書_通所リハビリ計画書

End Class
