''' <summary>
''' Declares an empty public class with no fields, methods or behavior.
''' </summary>
Public Class f吹き出し_67_予防福祉用具

End Class
