''' <summary>
''' Abstract factory that makes each new row control the manager uses.
''' </summary>
Public MustInherit Class MultiRowCreater
    Public MustOverride Function CreateInstance() As Control
End Class
