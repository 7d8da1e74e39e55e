''' <summary>
''' Declares a public class with no members, state or behavior.
''' </summary>
Public Class f介護支援経過

End Class
