''' <summary>
''' Declares the class with no members, so it holds no state and runs no code.
''' </summary>
Public Class fケア記録_検索条件指定

End Class
