''' <summary>
''' Declares a public class whose body here adds no members or behavior.
''' </summary>
Public Class f吹き出し_03_医療訪問看護_H26

End Class
