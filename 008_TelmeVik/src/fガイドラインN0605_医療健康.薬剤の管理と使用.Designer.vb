Partial Class fガイドラインN0605_医療健康
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents RadioButton71 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton69 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton70 As System.Windows.Forms.RadioButton
    Friend WithEvents Label71 As System.Windows.Forms.Label
End Class
