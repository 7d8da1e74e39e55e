''' <summary>
''' Declares a public class with no members, so instances carry only what Object provides.
''' </summary>
Public Class d実績一覧印刷

End Class
