''' <summary>
''' Declares a public class whose body defines no fields, methods or state.
''' </summary>
Public Class rep印刷_利用者一覧

End Class
