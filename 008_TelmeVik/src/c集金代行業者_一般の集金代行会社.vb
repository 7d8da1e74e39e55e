''' <summary>
''' Uses the inherited shared rules unchanged, adding no overrides of its own.
''' </summary>
Public Class c集金代行業者_一般の集金代行会社
    Inherits c集金代行業者_1基本_リコーリース準拠
End Class
