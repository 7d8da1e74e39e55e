''' <summary>
''' Declares a public class with no members, adding nothing beyond what Object provides.
''' </summary>
Public Class f提供サービス計画書_機能訓練計画書

End Class
