Partial Class f予定管理_スケジュール_画面
    Inherits System.Windows.Forms.Form

End Class
