''' <summary>
''' Adds no members or logic; the class body here is empty.
''' </summary>
Public Class Dlg印刷_アセスメント_全社協ガイドライン

End Class
