''' <summary>
''' Declares a public class that defines no members or behavior here.
''' </summary>
Public Class f提供サービス計画書_訪問看護情報提供書

End Class
