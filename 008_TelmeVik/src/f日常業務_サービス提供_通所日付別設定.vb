''' <summary>
''' Declares a public class whose body adds no fields, properties or methods.
''' </summary>
Public Class f日常業務_サービス提供_通所日付別設定

End Class
