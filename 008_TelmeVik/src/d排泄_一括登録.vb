''' <summary>
''' Declares an empty class with no members or behavior.
''' </summary>
Public Class d排泄_一括登録

End Class
