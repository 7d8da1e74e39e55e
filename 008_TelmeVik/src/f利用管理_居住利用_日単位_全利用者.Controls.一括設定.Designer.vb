Partial Class f利用管理_居住利用_日単位_全利用者
    Inherits System.Windows.Forms.Form
#Region " Windows フォーム デザイナで必要です。 "

    Friend WithEvents MyBtn予防 As MyButton
    Friend WithEvents MyBtn居宅 As MyButton
    Friend WithEvents lbl開始時間 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名_月日 As System.Windows.Forms.Label
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl年月_タイトル_年号 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_月 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_月 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_年 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_曜日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_年 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents cmb介護保険サービス名称1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称6 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定6 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定5 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定4 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定3 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定2 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents zBase一括設定 As System.Windows.Forms.Panel
    Friend WithEvents btn月別表示_利用者毎 As MyButton
    Friend WithEvents btn利用者別設定_基準年月 As MyButton
    Friend WithEvents btn夜間訪問71 As MyButton
    Friend WithEvents btn療養管理31 As MyButton
    Friend WithEvents btn認知通所72 As MyButton
    Friend WithEvents btn福祉用具17 As MyButton
    Friend WithEvents btn通所リハ16 As MyButton
    Friend WithEvents btn通所介護15 As MyButton
    Friend WithEvents btn訪問リハ14 As MyButton
    Friend WithEvents btn訪問看護13 As MyButton
    Friend WithEvents btn訪問入浴12 As MyButton
    Friend WithEvents btn訪問介護11 As MyButton
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents My一覧SelectList_日常業務_付帯1 As TelmeVik.My一覧SelectList_日常業務_付帯
    Friend WithEvents lbl対象日 As System.Windows.Forms.Label
    Friend WithEvents zBase表示パネル As System.Windows.Forms.Panel
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmb付帯サービス一覧 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmb分類 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents radio一括設定 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括解除 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents btn種類_99 As TelmeVik.MyButton
    Friend WithEvents lblサービス種類数 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MyButton1 As TelmeVik.MyButton
    Friend WithEvents MyButton2 As TelmeVik.MyButton
    Friend WithEvents MyButton3 As TelmeVik.MyButton
    Friend WithEvents Label19 As System.Windows.Forms.Label

#End Region

End Class
