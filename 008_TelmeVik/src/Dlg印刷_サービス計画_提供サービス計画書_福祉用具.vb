''' <summary>福祉用具計画</summary>
Public Class Dlg印刷_サービス計画_提供サービス計画書_福祉用具

End Class
