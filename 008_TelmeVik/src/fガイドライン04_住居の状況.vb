''' <summary>
''' Declares a class that defines no fields, methods or behaviour here.
''' </summary>
Public Class fガイドライン04_住居の状況

End Class
