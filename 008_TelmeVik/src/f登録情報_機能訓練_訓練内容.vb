''' <summary>
''' Declares a public class that holds no members, fields or behavior of its own.
''' </summary>
Public Class f登録情報_機能訓練_訓練内容

End Class
