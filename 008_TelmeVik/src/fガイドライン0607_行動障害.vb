''' <summary>
''' Declares a public class whose body here defines no members.
''' </summary>
Public Class fガイドライン0607_行動障害

End Class
