''' <summary>
''' Declares a public class with no members, fields or methods of its own.
''' </summary>
Public Class f実績管理_自社支援_折れ線グラフ

End Class
