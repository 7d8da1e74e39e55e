''' <summary>
''' Declares a public class with no members, fields or behavior.
''' </summary>
Public Class rep印刷テスト_確認用フォーム

End Class
