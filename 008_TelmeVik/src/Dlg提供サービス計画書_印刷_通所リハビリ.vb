''' <summary>
''' Declares an empty class body with no fields, methods or state.
''' </summary>
Public Class Dlg提供サービス計画書_印刷_通所リハビリ

End Class
