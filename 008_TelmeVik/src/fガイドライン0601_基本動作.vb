''' <summary>
''' Declares a public class that has no members, fields or behavior.
''' </summary>
Public Class fガイドライン0601_基本動作

End Class
