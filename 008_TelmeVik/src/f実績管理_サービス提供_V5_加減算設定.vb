''' <summary>
''' Declares the class but gives it no fields, methods or behavior here.
''' </summary>
Public Class f実績管理_サービス提供_V5_加減算設定

End Class
