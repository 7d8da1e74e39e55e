''' <summary>
''' Print dialog that the rehabilitation implementation plan printer creates and returns as its
''' dialog.
''' </summary>
Public Class Dlg印刷_サービス計画_リハビリ実施

End Class
