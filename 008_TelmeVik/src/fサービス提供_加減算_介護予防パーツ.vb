''' <summary>
''' Declares a public class; this declaration itself adds no members or behavior.
''' </summary>
Public Class fサービス提供_加減算_介護予防パーツ

End Class
