''' <summary>
''' Declares an empty public class that adds no members or behavior.
''' </summary>
Public Class f実績管理_事業者_利用者別_一覧

End Class
