''' <summary>
''' Declares a public class that has no members, fields or methods.
''' </summary>
Public Class f実績管理_自社提供_折れ線グラフ

End Class
