''' <summary>
''' Declares a public class whose body here defines no members.
''' </summary>
Public Class fガイドライン0604_排泄

End Class
