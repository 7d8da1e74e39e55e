Partial Public Class f吹き出し_03_医療訪問看護

End Class
