Partial Class fガイドライン01_フェースシート
    Inherits System.Windows.Forms.Form

End Class
