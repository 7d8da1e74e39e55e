''' <summary>
''' Declares a public class whose body here adds no members or behaviour.
''' </summary>
Public Class fV4_日常生活_排泄管理_一覧設定

End Class
