''' <summary>
''' Declares this class with no members, fields or logic in this declaration.
''' </summary>
Public Class AbstractDlg印刷_サービス計画_提供サービス計画書

End Class
