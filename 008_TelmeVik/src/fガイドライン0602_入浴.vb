''' <summary>
''' Declares a public class with no fields, methods or other members.
''' </summary>
Public Class fガイドライン0602_入浴

End Class
