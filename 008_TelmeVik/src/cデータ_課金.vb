''' <summary>
''' Declares an empty class with no fields, methods or base type.
''' </summary>
Public Class cデータ_課金
End Class
