''' <summary>
''' The bar the guideline assessment screens place above their pages; the screens set only its
''' place and size and enable it once an assessment is chosen.
''' </summary>
Public Class Myガイドラインボタン
    Inherits UserControl
End Class
