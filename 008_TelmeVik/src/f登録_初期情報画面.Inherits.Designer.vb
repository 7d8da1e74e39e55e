Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

End Class
