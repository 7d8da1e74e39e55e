''' <summary>
''' Declares a public class that adds no members or behaviour of its own.
''' </summary>
Public Class f吹き出し_日常業務

End Class
