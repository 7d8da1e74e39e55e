''' <summary>
''' Declares an empty public class with no members, fields or behavior.
''' </summary>
Public Class fガイドラインN0604_社会生活力

End Class
