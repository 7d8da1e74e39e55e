''' <summary>
''' Declares a dialog class whose body adds no members or behaviour of its own.
''' </summary>
Public Class Dlgサービス計画_提供サービス計画書_福祉用具_選定福祉用具選択

End Class
