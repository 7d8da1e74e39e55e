''' <summary>
''' Declares the public class with no members, so it adds no behavior.
''' </summary>
Public Class Dlg印刷_経過記録_居宅介護支援

End Class
