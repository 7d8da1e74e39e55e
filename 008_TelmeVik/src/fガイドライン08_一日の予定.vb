''' <summary>
''' Declares a public class that defines no members, fields or behavior here.
''' </summary>
Public Class fガイドライン08_一日の予定

End Class
