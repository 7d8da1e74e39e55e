''' <summary>
''' Declares a public class that defines no members or behavior here.
''' </summary>
Public Class f居宅療養管理指導計画書_薬学的管理計画書

End Class
