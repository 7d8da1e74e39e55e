''' <summary>
''' Declares a public class whose body here defines no members or behavior.
''' </summary>
Public Class fV4_日常生活_食事摂取_一覧設定

End Class
