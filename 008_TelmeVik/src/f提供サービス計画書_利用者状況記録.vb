''' <summary>
''' Declares a public class whose body here defines no members or behaviour.
''' </summary>
Public Class f提供サービス計画書_利用者状況記録

End Class
