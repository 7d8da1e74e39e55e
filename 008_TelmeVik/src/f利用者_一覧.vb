''' <summary>
''' Declares a public class whose body adds no members or behaviour.
''' </summary>
Public Class f利用者_一覧

End Class
