Partial Public Class f施設利用管理_問い合わせ

End Class
