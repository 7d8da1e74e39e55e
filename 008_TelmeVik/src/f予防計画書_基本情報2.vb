''' <summary>
''' Declares a public class with no members, so it defines no state or behavior.
''' </summary>
Public Class f予防計画書_基本情報2

End Class
