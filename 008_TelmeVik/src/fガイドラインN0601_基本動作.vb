Partial Class fガイドラインN0601_基本動作
    Inherits System.Windows.Forms.Form

End Class
