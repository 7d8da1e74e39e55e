''' <summary>
''' Declares a public class whose body holds no members or statements.
''' </summary>
Public Class f利用管理_居住利用_月毎_一覧

End Class
