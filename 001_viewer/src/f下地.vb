''' <summary>
''' Declares the f下地 class; its body adds no fields or methods.
''' </summary>
Public Class f下地

End Class
