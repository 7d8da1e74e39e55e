''' <summary>
''' Declares a public class whose body here defines no members or behavior.
''' </summary>
Public Class fガイドライン0606_コミュニケーション

End Class
