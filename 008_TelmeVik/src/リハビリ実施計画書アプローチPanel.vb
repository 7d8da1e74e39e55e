''' <summary>
''' Declares the public class, adding no members in its own body.
''' </summary>
Public Class リハビリ実施計画書アプローチPanel

End Class
