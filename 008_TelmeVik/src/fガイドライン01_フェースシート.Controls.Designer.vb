<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドライン01_フェースシート
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate2 As MyDate
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn現在情報取得 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt名_かな As System.Windows.Forms.TextBox
    Friend WithEvents txt姓_かな As System.Windows.Forms.TextBox
    Friend WithEvents txt名 As System.Windows.Forms.TextBox
    Friend WithEvents txt姓 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rb本人_男性 As System.Windows.Forms.RadioButton
    Friend WithEvents rb本人_女性 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MyDate本人 As MyDate
    Friend WithEvents lbl_本人年齢 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents MyTel_本人 As MyTel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt住所2_本人 As System.Windows.Forms.TextBox
    Friend WithEvents txt住所１_本人 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tel連絡先 As MyTel
    Friend WithEvents txt連絡先_氏名 As System.Windows.Forms.TextBox
    Friend WithEvents txt住所_連絡先 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rb連絡先_男性 As System.Windows.Forms.RadioButton
    Friend WithEvents rb連絡先_女性 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents rb相談者_男性 As System.Windows.Forms.RadioButton
    Friend WithEvents rb相談者_女性 As System.Windows.Forms.RadioButton
    Friend WithEvents tel相談者 As MyTel
    Friend WithEvents txt相談者_氏名 As System.Windows.Forms.TextBox
    Friend WithEvents txt住所_相談者 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate4 As MyDate
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents MyDate5 As MyDate
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents MyDate6 As MyDate
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate7 As MyDate
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate8 As MyDate
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents gb9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate10 As MyDate
    Friend WithEvents RadioButton187 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton188 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton189 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton190 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton191 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton192 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton193 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton194 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate9 As MyDate
    Friend WithEvents RadioButton195 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton196 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton197 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton198 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton199 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton200 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton201 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton202 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton203 As System.Windows.Forms.RadioButton
    Friend WithEvents Myガイドラインボタン1 As Myガイドラインボタン
    Friend WithEvents cmb認定調査実施日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate連絡先 As MyDate
    Friend WithEvents lbl_連絡先年齢 As System.Windows.Forms.Label
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate相談者 As MyDate
    Friend WithEvents lbl_相談者年齢 As System.Windows.Forms.Label
    Friend WithEvents cmb連絡先_続柄 As MyHistoryCombo
    Friend WithEvents cmb相談者_続柄 As MyHistoryCombo
    Friend WithEvents btn連絡先2_相談者 As System.Windows.Forms.Button
    Friend WithEvents btn連絡先1_相談者 As System.Windows.Forms.Button
    Friend WithEvents btn連絡先2_連絡先 As System.Windows.Forms.Button
    Friend WithEvents btn連絡先1_連絡先 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo2 As MyHistoryCombo
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo1 As MyHistoryCombo
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo3 As MyHistoryCombo
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents MyHistoryCombo4 As MyHistoryCombo
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb障害程度区分 As System.Windows.Forms.ComboBox
    Friend WithEvents NameKanaPanel As System.Windows.Forms.Label
    Friend WithEvents NamePanel As System.Windows.Forms.Label
    Friend WithEvents zip本人 As cMy郵便番号
    Friend WithEvents hist本人_市区町村 As MyHistoryCombo
    Friend WithEvents hist本人_都道府県 As MyHistoryCombo
    Friend WithEvents zip相談者 As cMy郵便番号
    Friend WithEvents hist相談者_市区町村 As MyHistoryCombo
    Friend WithEvents hist相談者_都道府県 As MyHistoryCombo
    Friend WithEvents zip連絡先 As cMy郵便番号
    Friend WithEvents hist連絡先_市区町村 As MyHistoryCombo
    Friend WithEvents hist連絡先_都道府県 As MyHistoryCombo
End Class
