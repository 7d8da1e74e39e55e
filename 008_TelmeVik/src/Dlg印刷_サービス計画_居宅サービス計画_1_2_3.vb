''' <summary>
''' Print dialog type for plan sheets 1–3; declares no members here.
''' </summary>
Public Class Dlg印刷_サービス計画_居宅サービス計画_1_2_3

End Class
