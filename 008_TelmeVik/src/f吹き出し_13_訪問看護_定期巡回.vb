''' <summary>
''' Declares a public class whose body here adds no members or behaviour.
''' </summary>
Public Class f吹き出し_13_訪問看護_定期巡回

End Class
