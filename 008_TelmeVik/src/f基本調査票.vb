' Declares the form's controls as Friend WithEvents fields, so any part of this partial class can
' attach handlers to them with Handles clauses. Only one event is handled here, and that handler
' is empty.
Partial Class f基本調査票
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents My家族図_画面用1 As TelmeVik.My家族図_画面用
    Friend WithEvents txtフリガナ As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Despite their names, NameKanaPanel and NamePanel are Label controls rather than panels, so
    ''' their content is set through Text.
    ''' </summary>
    Friend WithEvents NameKanaPanel As System.Windows.Forms.Label
    Friend WithEvents NamePanel As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents MyDate3 As TelmeVik.MyDate
    ''' <summary>
    ''' Three address groups use the same pattern, a cMy郵便番号 paired with prefecture and city
    ''' MyHistoryCombo fields, suffixed _緊急, _利用者住所 and _主治医; keep the suffixes matched when adding
    ''' another group.
    ''' </summary>
    Friend WithEvents Zip緊急連絡先 As TelmeVik.cMy郵便番号
    Friend WithEvents hist市区町村_緊急 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県_緊急 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_利用者住所 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県_利用者住所 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip利用者住所 As TelmeVik.cMy郵便番号
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents hist市区町村_主治医 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県_主治医 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip主治医 As TelmeVik.cMy郵便番号

    ''' <summary>
    ''' The Handles clause binds this to the Load event of My家族図_画面用1 and needs the WithEvents field
    ''' above; code added here runs when that control loads.
    ''' </summary>
    Private Sub My家族図_画面用1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles My家族図_画面用1.Load

    End Sub
End Class
