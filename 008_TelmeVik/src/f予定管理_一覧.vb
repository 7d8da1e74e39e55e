''' <summary>
''' Declares a public class; this declaration adds no members or behavior.
''' </summary>
Public Class f予定管理_一覧


End Class
