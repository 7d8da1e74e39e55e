''' <summary>
''' Declares a public class whose body here adds no members or behavior.
''' </summary>
Public Class f吹き出し_簡易メール_送信ボックス

End Class
