''' <summary>
''' Declares a public class with no fields, properties or methods of its own.
''' </summary>
Public Class f居宅療養管理指導計画書_訪問記録簿

End Class
