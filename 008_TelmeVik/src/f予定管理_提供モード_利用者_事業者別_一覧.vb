''' <summary>
''' Declares a public class with no members, so it holds no state and defines no behavior.
''' </summary>
Public Class f予定管理_提供モード_利用者_事業者別_一覧

End Class
