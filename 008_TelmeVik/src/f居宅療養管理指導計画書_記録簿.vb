''' <summary>
''' Declares a public class whose body defines no fields, properties or methods.
''' </summary>
Public Class f居宅療養管理指導計画書_記録簿

End Class
