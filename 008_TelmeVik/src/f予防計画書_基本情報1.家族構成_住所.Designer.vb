Partial Class f予防計画書_基本情報1
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn現在情報複写 As System.Windows.Forms.Button
    Friend WithEvents My予防_計画書PageButton1 As TelmeVik.My予防_計画書PageButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents My家族図_画面用1 As TelmeVik.My家族図_画面用
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Date生年月日 As TelmeVik.MyDate
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents rb男性 As System.Windows.Forms.RadioButton
    Friend WithEvents rb女性 As System.Windows.Forms.RadioButton
    Friend WithEvents zip本人 As TelmeVik.cMy郵便番号
    Friend WithEvents hist本人_市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist本人_都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip緊急連絡先4 As TelmeVik.cMy郵便番号
    Friend WithEvents hist緊急連絡先4_市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist緊急連絡先4_都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip緊急連絡先3 As TelmeVik.cMy郵便番号
    Friend WithEvents hist緊急連絡先3_市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist緊急連絡先3_都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip緊急連絡先2 As TelmeVik.cMy郵便番号
    Friend WithEvents hist緊急連絡先2_市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist緊急連絡先2_都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip緊急連絡先1 As TelmeVik.cMy郵便番号
    Friend WithEvents hist緊急連絡先1_市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist緊急連絡先1_都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip来所者 As TelmeVik.cMy郵便番号
    Friend WithEvents hist来所者_市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist来所者_都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist難病 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist障害_その他 As TelmeVik.MyHistoryCombo
End Class
