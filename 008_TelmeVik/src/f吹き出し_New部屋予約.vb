''' <summary>
''' Declares the class, giving it no fields, methods or behavior here.
''' </summary>
Public Class f吹き出し_New部屋予約

End Class
