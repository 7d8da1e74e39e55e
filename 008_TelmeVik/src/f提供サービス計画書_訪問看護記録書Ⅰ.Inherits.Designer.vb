Partial Class f提供サービス計画書_訪問看護記録書Ⅰ
    Inherits System.Windows.Forms.Form

End Class
