Partial Class f利用者_基本画面
    Inherits System.Windows.Forms.Form

    Friend WithEvents zip薬局 As cMy郵便番号
    Friend WithEvents zip主治医 As cMy郵便番号
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents MyButton1 As TelmeVik.MyButton
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk定期巡回の利用者 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
End Class
