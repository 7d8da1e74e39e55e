''' <summary>
''' Declares a public class with no members, fields or logic here.
''' </summary>
Public Class f吹き出し_17_福祉用具

End Class
