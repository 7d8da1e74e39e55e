<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f簡易アセスメント

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.Panelアセスメントシート3 = New System.Windows.Forms.Panel()
        Me.Panel181 = New System.Windows.Forms.Panel()
        Me.gb解決すべき課題 = New System.Windows.Forms.GroupBox()
        Me.gb_a3_14 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_14 = New TelmeVik.TransTextbox()
        Me.gb_a3_7 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_7 = New TelmeVik.TransTextbox()
        Me.gb_a3_13 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_13 = New TelmeVik.TransTextbox()
        Me.gb_a3_12 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_12 = New TelmeVik.TransTextbox()
        Me.gb_a3_6 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_6 = New TelmeVik.TransTextbox()
        Me.gb_a3_5 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_5 = New TelmeVik.TransTextbox()
        Me.gb_a3_11 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_11 = New TelmeVik.TransTextbox()
        Me.gb_a3_4 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_4 = New TelmeVik.TransTextbox()
        Me.gb_a3_10 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_10 = New TelmeVik.TransTextbox()
        Me.gb_a3_9 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_9 = New TelmeVik.TransTextbox()
        Me.gb_a3_3 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_3 = New TelmeVik.TransTextbox()
        Me.gb_a3_2 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_2 = New TelmeVik.TransTextbox()
        Me.gb_a3_8 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_8 = New TelmeVik.TransTextbox()
        Me.gb_a3_1 = New System.Windows.Forms.GroupBox()
        Me.ttb_a3_1 = New TelmeVik.TransTextbox()
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo()
        Me.緊急_続柄 = New TelmeVik.MyHistoryCombo()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.RadioButton184 = New System.Windows.Forms.RadioButton()
        Me.RadioButton185 = New System.Windows.Forms.RadioButton()
        Me.RadioButton186 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.My家族図_画面用1 = New TelmeVik.My家族図_画面用()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.Date作成年月日 = New TelmeVik.MyDate()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.緊急_住所_郵便 = New TelmeVik.cMy郵便番号()
        Me.zip主治医 = New TelmeVik.cMy郵便番号()
        Me.hist主治医_市区町村 = New TelmeVik.MyHistoryCombo()
        Me.hist主治医_都道府県 = New TelmeVik.MyHistoryCombo()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.btn所得_介護保険 = New System.Windows.Forms.Button()
        Me.支給限度額 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.要介護認定期間2_から = New TelmeVik.MyDate()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.要介護認定期間2_まで = New TelmeVik.MyDate()
        Me.要介護認定期間1_から = New TelmeVik.MyDate()
        Me.要介護認定期間1_まで = New TelmeVik.MyDate()
        Me.要介護度2 = New System.Windows.Forms.ComboBox()
        Me.要介護度1 = New System.Windows.Forms.ComboBox()
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.MyDate3 = New TelmeVik.MyDate()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.MyDate1 = New TelmeVik.MyDate()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.RadioButton52 = New System.Windows.Forms.RadioButton()
        Me.RadioButton53 = New System.Windows.Forms.RadioButton()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.MyDate4 = New TelmeVik.MyDate()
        Me.MyDate5 = New TelmeVik.MyDate()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton54 = New System.Windows.Forms.RadioButton()
        Me.RadioButton55 = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton56 = New System.Windows.Forms.RadioButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.RadioButton57 = New System.Windows.Forms.RadioButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.RadioButton58 = New System.Windows.Forms.RadioButton()
        Me.RadioButton59 = New System.Windows.Forms.RadioButton()
        Me.RadioButton60 = New System.Windows.Forms.RadioButton()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Panelアセスメントシート1 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Panel130 = New System.Windows.Forms.Panel()
        Me.RadioButton90 = New System.Windows.Forms.RadioButton()
        Me.RadioButton91 = New System.Windows.Forms.RadioButton()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel134 = New System.Windows.Forms.Panel()
        Me.RadioButton92 = New System.Windows.Forms.RadioButton()
        Me.RadioButton93 = New System.Windows.Forms.RadioButton()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Panel138 = New System.Windows.Forms.Panel()
        Me.RadioButton94 = New System.Windows.Forms.RadioButton()
        Me.RadioButton95 = New System.Windows.Forms.RadioButton()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel142 = New System.Windows.Forms.Panel()
        Me.RadioButton96 = New System.Windows.Forms.RadioButton()
        Me.RadioButton97 = New System.Windows.Forms.RadioButton()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.RadioButton61 = New System.Windows.Forms.RadioButton()
        Me.RadioButton62 = New System.Windows.Forms.RadioButton()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.RadioButton63 = New System.Windows.Forms.RadioButton()
        Me.RadioButton64 = New System.Windows.Forms.RadioButton()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Panel118 = New System.Windows.Forms.Panel()
        Me.RadioButton84 = New System.Windows.Forms.RadioButton()
        Me.RadioButton85 = New System.Windows.Forms.RadioButton()
        Me.Panel119 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel122 = New System.Windows.Forms.Panel()
        Me.RadioButton86 = New System.Windows.Forms.RadioButton()
        Me.RadioButton87 = New System.Windows.Forms.RadioButton()
        Me.Panel123 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Panel126 = New System.Windows.Forms.Panel()
        Me.RadioButton88 = New System.Windows.Forms.RadioButton()
        Me.RadioButton89 = New System.Windows.Forms.RadioButton()
        Me.Panel127 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.RadioButton65 = New System.Windows.Forms.RadioButton()
        Me.RadioButton66 = New System.Windows.Forms.RadioButton()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.RadioButton67 = New System.Windows.Forms.RadioButton()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.RadioButton68 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.RadioButton69 = New System.Windows.Forms.RadioButton()
        Me.RadioButton70 = New System.Windows.Forms.RadioButton()
        Me.RadioButton71 = New System.Windows.Forms.RadioButton()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.RadioButton72 = New System.Windows.Forms.RadioButton()
        Me.RadioButton73 = New System.Windows.Forms.RadioButton()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.RadioButton81 = New System.Windows.Forms.RadioButton()
        Me.RadioButton82 = New System.Windows.Forms.RadioButton()
        Me.RadioButton83 = New System.Windows.Forms.RadioButton()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.RadioButton74 = New System.Windows.Forms.RadioButton()
        Me.RadioButton75 = New System.Windows.Forms.RadioButton()
        Me.RadioButton76 = New System.Windows.Forms.RadioButton()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Panel108 = New System.Windows.Forms.Panel()
        Me.RadioButton78 = New System.Windows.Forms.RadioButton()
        Me.RadioButton79 = New System.Windows.Forms.RadioButton()
        Me.RadioButton80 = New System.Windows.Forms.RadioButton()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Panel105 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.RadioButton77 = New System.Windows.Forms.RadioButton()
        Me.RadioButton98 = New System.Windows.Forms.RadioButton()
        Me.RadioButton99 = New System.Windows.Forms.RadioButton()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.RadioButton100 = New System.Windows.Forms.RadioButton()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.RadioButton35 = New System.Windows.Forms.RadioButton()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.RadioButton34 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Date有効FROM = New MyDate()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.txtお客様氏名 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmb受付対応者 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.主治医TEL = New MyTel()
        Me.主治医住所 = New System.Windows.Forms.TextBox()
        Me.主治医名 = New MyHistoryCombo()
        Me.主治医施設 = New MyHistoryCombo()
        Me.主治医FAX = New MyTel()
        Me.btn取得_主治医 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.緊急_住所_市区町村 = New MyHistoryCombo()
        Me.緊急_住所_都道府県 = New MyHistoryCombo()
        Me.緊急_TEL = New MyTel()
        Me.緊急_住所 = New System.Windows.Forms.TextBox()
        Me.btn連絡先2 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btn連絡先1 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.緊急_氏名 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panelフェイスシート2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gb生活実態その他 = New System.Windows.Forms.GroupBox()
        Me.ttb生活実態その他 = New TelmeVik.TransTextbox()
        Me.gb間取り = New System.Windows.Forms.GroupBox()
        Me.ttb住居の間取り = New TelmeVik.TransTextbox()
        Me.gb主訴 = New System.Windows.Forms.GroupBox()
        Me.ttb主訴 = New TelmeVik.TransTextbox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.RadioButton47 = New System.Windows.Forms.RadioButton()
        Me.RadioButton48 = New System.Windows.Forms.RadioButton()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.gb切り替えボタン = New System.Windows.Forms.GroupBox()
        Me.btnフェースシート2 = New TelmeVik.MyButton()
        Me.btnアセスメントシート1 = New TelmeVik.MyButton()
        Me.btnフェースシート1 = New TelmeVik.MyButton()
        Me.btnアセスメントシート3 = New TelmeVik.MyButton()
        Me.btnアセスメントシート2 = New TelmeVik.MyButton()
        Me.Panelフェイスシート1 = New System.Windows.Forms.Panel()
        Me.cmb作成者 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.RadioButton33 = New System.Windows.Forms.RadioButton()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton142 = New System.Windows.Forms.RadioButton()
        Me.RadioButton143 = New System.Windows.Forms.RadioButton()
        Me.RadioButton144 = New System.Windows.Forms.RadioButton()
        Me.RadioButton145 = New System.Windows.Forms.RadioButton()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.RadioButton146 = New System.Windows.Forms.RadioButton()
        Me.RadioButton147 = New System.Windows.Forms.RadioButton()
        Me.RadioButton148 = New System.Windows.Forms.RadioButton()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Panel146 = New System.Windows.Forms.Panel()
        Me.RadioButton149 = New System.Windows.Forms.RadioButton()
        Me.RadioButton150 = New System.Windows.Forms.RadioButton()
        Me.RadioButton151 = New System.Windows.Forms.RadioButton()
        Me.Panel147 = New System.Windows.Forms.Panel()
        Me.RadioButton152 = New System.Windows.Forms.RadioButton()
        Me.RadioButton153 = New System.Windows.Forms.RadioButton()
        Me.RadioButton154 = New System.Windows.Forms.RadioButton()
        Me.Panel148 = New System.Windows.Forms.Panel()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Panel151 = New System.Windows.Forms.Panel()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Panel154 = New System.Windows.Forms.Panel()
        Me.RadioButton155 = New System.Windows.Forms.RadioButton()
        Me.RadioButton156 = New System.Windows.Forms.RadioButton()
        Me.RadioButton157 = New System.Windows.Forms.RadioButton()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Panelアセスメントシート2 = New System.Windows.Forms.Panel()
        Me.Panel155 = New System.Windows.Forms.Panel()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Panel156 = New System.Windows.Forms.Panel()
        Me.RadioButton158 = New System.Windows.Forms.RadioButton()
        Me.RadioButton159 = New System.Windows.Forms.RadioButton()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Panel157 = New System.Windows.Forms.Panel()
        Me.RadioButton160 = New System.Windows.Forms.RadioButton()
        Me.RadioButton161 = New System.Windows.Forms.RadioButton()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.Panel158 = New System.Windows.Forms.Panel()
        Me.RadioButton162 = New System.Windows.Forms.RadioButton()
        Me.RadioButton163 = New System.Windows.Forms.RadioButton()
        Me.Panel159 = New System.Windows.Forms.Panel()
        Me.RadioButton164 = New System.Windows.Forms.RadioButton()
        Me.RadioButton165 = New System.Windows.Forms.RadioButton()
        Me.Panel160 = New System.Windows.Forms.Panel()
        Me.RadioButton166 = New System.Windows.Forms.RadioButton()
        Me.RadioButton167 = New System.Windows.Forms.RadioButton()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Panel161 = New System.Windows.Forms.Panel()
        Me.RadioButton168 = New System.Windows.Forms.RadioButton()
        Me.RadioButton169 = New System.Windows.Forms.RadioButton()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.Panel162 = New System.Windows.Forms.Panel()
        Me.RadioButton170 = New System.Windows.Forms.RadioButton()
        Me.RadioButton171 = New System.Windows.Forms.RadioButton()
        Me.Panel163 = New System.Windows.Forms.Panel()
        Me.RadioButton172 = New System.Windows.Forms.RadioButton()
        Me.RadioButton173 = New System.Windows.Forms.RadioButton()
        Me.Panel164 = New System.Windows.Forms.Panel()
        Me.RadioButton174 = New System.Windows.Forms.RadioButton()
        Me.RadioButton175 = New System.Windows.Forms.RadioButton()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.Panel165 = New System.Windows.Forms.Panel()
        Me.RadioButton176 = New System.Windows.Forms.RadioButton()
        Me.RadioButton177 = New System.Windows.Forms.RadioButton()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Panel169 = New System.Windows.Forms.Panel()
        Me.RadioButton178 = New System.Windows.Forms.RadioButton()
        Me.RadioButton179 = New System.Windows.Forms.RadioButton()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Panel173 = New System.Windows.Forms.Panel()
        Me.RadioButton180 = New System.Windows.Forms.RadioButton()
        Me.RadioButton181 = New System.Windows.Forms.RadioButton()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Panel177 = New System.Windows.Forms.Panel()
        Me.RadioButton182 = New System.Windows.Forms.RadioButton()
        Me.RadioButton183 = New System.Windows.Forms.RadioButton()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.RadioButton101 = New System.Windows.Forms.RadioButton()
        Me.RadioButton102 = New System.Windows.Forms.RadioButton()
        Me.Panel100 = New System.Windows.Forms.Panel()
        Me.RadioButton103 = New System.Windows.Forms.RadioButton()
        Me.RadioButton104 = New System.Windows.Forms.RadioButton()
        Me.RadioButton105 = New System.Windows.Forms.RadioButton()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.RadioButton106 = New System.Windows.Forms.RadioButton()
        Me.RadioButton107 = New System.Windows.Forms.RadioButton()
        Me.RadioButton108 = New System.Windows.Forms.RadioButton()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.RadioButton109 = New System.Windows.Forms.RadioButton()
        Me.RadioButton110 = New System.Windows.Forms.RadioButton()
        Me.RadioButton111 = New System.Windows.Forms.RadioButton()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.RadioButton112 = New System.Windows.Forms.RadioButton()
        Me.RadioButton113 = New System.Windows.Forms.RadioButton()
        Me.RadioButton114 = New System.Windows.Forms.RadioButton()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.RadioButton115 = New System.Windows.Forms.RadioButton()
        Me.RadioButton116 = New System.Windows.Forms.RadioButton()
        Me.RadioButton117 = New System.Windows.Forms.RadioButton()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.RadioButton118 = New System.Windows.Forms.RadioButton()
        Me.RadioButton119 = New System.Windows.Forms.RadioButton()
        Me.RadioButton120 = New System.Windows.Forms.RadioButton()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.RadioButton121 = New System.Windows.Forms.RadioButton()
        Me.RadioButton122 = New System.Windows.Forms.RadioButton()
        Me.RadioButton123 = New System.Windows.Forms.RadioButton()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.RadioButton124 = New System.Windows.Forms.RadioButton()
        Me.RadioButton125 = New System.Windows.Forms.RadioButton()
        Me.RadioButton126 = New System.Windows.Forms.RadioButton()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.RadioButton127 = New System.Windows.Forms.RadioButton()
        Me.RadioButton128 = New System.Windows.Forms.RadioButton()
        Me.RadioButton129 = New System.Windows.Forms.RadioButton()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.RadioButton130 = New System.Windows.Forms.RadioButton()
        Me.RadioButton131 = New System.Windows.Forms.RadioButton()
        Me.RadioButton132 = New System.Windows.Forms.RadioButton()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.RadioButton133 = New System.Windows.Forms.RadioButton()
        Me.RadioButton134 = New System.Windows.Forms.RadioButton()
        Me.RadioButton135 = New System.Windows.Forms.RadioButton()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.RadioButton136 = New System.Windows.Forms.RadioButton()
        Me.RadioButton137 = New System.Windows.Forms.RadioButton()
        Me.RadioButton138 = New System.Windows.Forms.RadioButton()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.RadioButton139 = New System.Windows.Forms.RadioButton()
        Me.RadioButton140 = New System.Windows.Forms.RadioButton()
        Me.RadioButton141 = New System.Windows.Forms.RadioButton()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Panelアセスメントシート3.SuspendLayout()
        Me.Panel181.SuspendLayout()
        Me.gb解決すべき課題.SuspendLayout()
        Me.gb_a3_14.SuspendLayout()
        Me.gb_a3_7.SuspendLayout()
        Me.gb_a3_13.SuspendLayout()
        Me.gb_a3_12.SuspendLayout()
        Me.gb_a3_6.SuspendLayout()
        Me.gb_a3_5.SuspendLayout()
        Me.gb_a3_11.SuspendLayout()
        Me.gb_a3_4.SuspendLayout()
        Me.gb_a3_10.SuspendLayout()
        Me.gb_a3_9.SuspendLayout()
        Me.gb_a3_3.SuspendLayout()
        Me.gb_a3_2.SuspendLayout()
        Me.gb_a3_8.SuspendLayout()
        Me.gb_a3_1.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panelアセスメントシート1.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Panel134.SuspendLayout()
        Me.Panel138.SuspendLayout()
        Me.Panel142.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel126.SuspendLayout()
        Me.Panel127.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panelフェイスシート2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gb生活実態その他.SuspendLayout()
        Me.gb間取り.SuspendLayout()
        Me.gb主訴.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.gb切り替えボタン.SuspendLayout()
        Me.Panelフェイスシート1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel146.SuspendLayout()
        Me.Panel147.SuspendLayout()
        Me.Panel148.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.Panel154.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.Panelアセスメントシート2.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.Panel162.SuspendLayout()
        Me.Panel163.SuspendLayout()
        Me.Panel164.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.Panel165.SuspendLayout()
        Me.Panel169.SuspendLayout()
        Me.Panel173.SuspendLayout()
        Me.Panel177.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        '
        'btn新規
        '
        Me.btn新規.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規.Location = New System.Drawing.Point(738, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        '
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        '
        'btn印刷
        '
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Text = "印刷"
        '
        'btn削除
        '
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(921, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(59, 22)
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(725, 88)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(113, 12)
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Text = "作成日"
        '
        'gb切り替えボタン
        '
        Me.gb切り替えボタン.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb切り替えボタン.Location = New System.Drawing.Point(420, 100)
        Me.gb切り替えボタン.Name = "gb切り替えボタン"
        Me.gb切り替えボタン.Size = New System.Drawing.Size(560, 44)
        Me.gb切り替えボタン.Text = ""
        '
        'Panelフェイスシート1
        '
        Me.Panelフェイスシート1.AutoScroll = True
        Me.Panelフェイスシート1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panelフェイスシート1.Location = New System.Drawing.Point(16, 150)
        Me.Panelフェイスシート1.Name = "Panelフェイスシート1"
        Me.Panelフェイスシート1.Size = New System.Drawing.Size(985, 490)
        '
        'GroupBox1
        '
        Me.Panelフェイスシート1.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 244)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(914, 392)
        Me.GroupBox1.Text = "生活状況"
        '
        'My家族図_画面用1
        '
        Me.GroupBox13.Controls.Add(Me.My家族図_画面用1)
        '
        'Date作成年月日
        '
        Me.GroupBox3.Controls.Add(Me.Date作成年月日)
        '
        'Label81
        '
        Me.GroupBox3.Controls.Add(Me.Label81)
        Me.Label81.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(426, 49)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(120, 12)
        Me.Label81.Text = "作成年月日"
        '
        'GroupBox6
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        '
        'GroupBox7
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        '
        'GroupBox3
        '
        Me.Panelフェイスシート1.Controls.Add(Me.GroupBox3)
        '
        'btnフェースシート2
        '
        Me.gb切り替えボタン.Controls.Add(Me.btnフェースシート2)
        '
        'btnアセスメントシート1
        '
        Me.gb切り替えボタン.Controls.Add(Me.btnアセスメントシート1)
        '
        'btnフェースシート1
        '
        Me.gb切り替えボタン.Controls.Add(Me.btnフェースシート1)
        '
        'btnアセスメントシート3
        '
        Me.gb切り替えボタン.Controls.Add(Me.btnアセスメントシート3)
        '
        'btnアセスメントシート2
        '
        Me.gb切り替えボタン.Controls.Add(Me.btnアセスメントシート2)
        '
        'cmb作成者
        '
        Me.Panelフェイスシート1.Controls.Add(Me.cmb作成者)
        Me.cmb作成者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb作成者.Location = New System.Drawing.Point(590, 10)
        Me.cmb作成者.Name = "cmb作成者"
        Me.cmb作成者.Size = New System.Drawing.Size(150, 20)
        '
        'Label4
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Label4)
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(750, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 12)
        Me.Label4.Text = "Label4"
        '
        'Panel2
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Panel2)
        Me.Panel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.Location = New System.Drawing.Point(10, 76)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(440, 60)
        '
        'GroupBox5
        '
        Me.Panelフェイスシート1.Controls.Add(Me.GroupBox5)
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(460, 76)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(440, 120)
        Me.GroupBox5.Text = "GroupBox5"
        '
        'GroupBox13
        '
        Me.Panelフェイスシート1.Controls.Add(Me.GroupBox13)
        Me.GroupBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(5, 642)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(914, 248)
        Me.GroupBox13.Text = "家族構成"
        '
        'Panel15
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Panel15)
        Me.Panel15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel15.Location = New System.Drawing.Point(460, 202)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(440, 60)
        '
        'TextBox2
        '
        Me.Panelフェイスシート1.Controls.Add(Me.TextBox2)
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(10, 268)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(300, 19)
        '
        'Label19
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Label19)
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(320, 268)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 12)
        Me.Label19.Text = "Label19"
        '
        'RadioButton2
        '
        Me.Panelフェイスシート1.Controls.Add(Me.RadioButton2)
        Me.RadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(450, 268)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton2.Text = "RadioButton2"
        '
        'RadioButton1
        '
        Me.Panelフェイスシート1.Controls.Add(Me.RadioButton1)
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(580, 268)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton1.Text = "RadioButton1"
        '
        'Label1
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Label1)
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(710, 268)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 12)
        Me.Label1.Text = "Label1"
        '
        'Panel14
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Panel14)
        Me.Panel14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel14.Location = New System.Drawing.Point(10, 334)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(440, 60)
        '
        'RadioButton6
        '
        Me.Panelフェイスシート1.Controls.Add(Me.RadioButton6)
        Me.RadioButton6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(460, 334)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton6.Text = "RadioButton6"
        '
        'RadioButton5
        '
        Me.Panelフェイスシート1.Controls.Add(Me.RadioButton5)
        Me.RadioButton5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(590, 334)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton5.Text = "RadioButton5"
        '
        'RadioButton4
        '
        Me.Panelフェイスシート1.Controls.Add(Me.RadioButton4)
        Me.RadioButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(720, 334)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton4.Text = "RadioButton4"
        '
        'RadioButton3
        '
        Me.Panelフェイスシート1.Controls.Add(Me.RadioButton3)
        Me.RadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(10, 362)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton3.Text = "RadioButton3"
        '
        'TextBox4
        '
        Me.Panelフェイスシート1.Controls.Add(Me.TextBox4)
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(140, 362)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(300, 19)
        '
        'Label9
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Label9)
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(450, 362)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 12)
        Me.Label9.Text = "Label9"
        '
        'Label16
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Label16)
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(580, 362)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 12)
        Me.Label16.Text = "Label16"
        '
        'Label2
        '
        Me.Panelフェイスシート1.Controls.Add(Me.Label2)
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(710, 362)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 12)
        Me.Label2.Text = "Label2"
        '
        'GroupBox12
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox12)
        Me.GroupBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(460, 172)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(447, 66)
        Me.GroupBox12.Text = ""
        '
        'TextBox1
        '
        Me.Panelフェイスシート1.Controls.Add(Me.TextBox1)
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(460, 488)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 19)
        '
        'Label23
        '
        Me.GroupBox12.Controls.Add(Me.Label23)
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(30, 23)
        '
        'RadioButton8
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton8)
        '
        'RadioButton12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton12)
        '
        'RadioButton11
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton11)
        '
        'RadioButton9
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton9)
        '
        'GroupBox9
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        '
        'GroupBox8
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        '
        'GroupBox10
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox10)
        '
        'GroupBox11
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox11)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.Date作成年月日.Location = New System.Drawing.Point(494, 45)
        Me.cmb作成者.Visible = False
        Me.Label4.Visible = False
        Me.Panel2.Visible = False
        Me.GroupBox5.Visible = False
        Me.Panel15.Visible = False
        Me.TextBox2.Visible = False
        Me.Label19.Visible = False
        Me.RadioButton2.Visible = False
        Me.RadioButton1.Visible = False
        Me.Label1.Visible = False
        Me.Panel14.Visible = False
        Me.RadioButton6.Visible = False
        Me.RadioButton5.Visible = False
        Me.RadioButton4.Visible = False
        Me.RadioButton3.Visible = False
        Me.TextBox4.Visible = False
        Me.Label9.Visible = False
        Me.Label16.Visible = False
        Me.Label2.Visible = False
        Me.TextBox1.Visible = False

    End Sub

End Class
