''' <summary>
''' Declares the public class; this declaration adds no members itself.
''' </summary>
Public Class f居宅療養管理指導計画書_診療情報提供書

End Class
