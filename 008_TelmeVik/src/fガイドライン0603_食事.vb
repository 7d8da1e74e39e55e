''' <summary>
''' Declares a public class that adds no members in this declaration.
''' </summary>
Public Class fガイドライン0603_食事

End Class
