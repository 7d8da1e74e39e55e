Partial Class f実績管理_TOP画面
    Inherits System.Windows.Forms.Form

    Friend WithEvents My円グラフ_実績状態設定状況 As TelmeVik.My円グラフ
    Friend WithEvents lbl全利用者数 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents grp事業所状況 As GroupBox
    Friend WithEvents zBase事業所状況_割合 As Panel
    Friend WithEvents lbl件数_報告完了 As Label
    Friend WithEvents lbl件数_一部報告 As Label
    Friend WithEvents lbl件数_未報告 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents lbl割合_報告完了 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents lbl割合_一部報告 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents lbl割合_未報告 As Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents panel色_未報告 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents panel色_一部報告 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents panel色_報告完了 As System.Windows.Forms.Panel
    Friend WithEvents My円グラフ_提供事業所実績報告確認状況 As TelmeVik.My円グラフ
    Friend WithEvents Label25 As Label
    Friend WithEvents lbl全事業所数 As System.Windows.Forms.Label
    Friend WithEvents Label94 As Label
    Friend WithEvents lbl提供事業所実績報告確認状況 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl無効利用者コメント_統計情報 As Label
    Friend WithEvents lbl無効利用者コメント_設定現況 As Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Myサービス種類ボタン1 As TelmeVik.Myサービス種類ボタン
End Class
'''<summary>
'''実績管理_スケジュール画面。予定管理_スケジュール画面のクローンです。
'''</summary>
Public Class c実績管理_スケジュール画面
    Inherits c予定管理_スケジュール画面
    ' 予定管理のものをそのまま流用する
End Class
