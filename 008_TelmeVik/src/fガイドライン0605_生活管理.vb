''' <summary>
''' Declares a public class with no members, so its instances carry no state or behavior of their
''' own.
''' </summary>
Public Class fガイドライン0605_生活管理

End Class
