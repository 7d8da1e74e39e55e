''' <summary>
''' Controls come from the designer partial.
''' </summary>
Public Class fV4_登録_祝祭日画面

End Class
