''' <summary>
''' Declares an empty class with no fields, properties or methods.
''' </summary>
Public Class cデータ_事業者_特養

End Class
