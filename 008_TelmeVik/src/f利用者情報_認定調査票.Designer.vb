<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.btn削除 = New System.Windows.Forms.Button
        Me.cmb認定調査作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gb概況_特記事項_外 = New System.Windows.Forms.GroupBox
        Me.gb概況_特記事項_内 = New System.Windows.Forms.GroupBox
        Me.txt概況_特記事項 = New TransTextbox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.My施設郵便 = New cMy郵便番号
        Me.txt施設_住所 = New System.Windows.Forms.TextBox
        Me.hist施設_市区町村 = New MyHistoryCombo
        Me.hist施設_都道府県 = New MyHistoryCombo
        Me.MyHistoryCombo10 = New MyHistoryCombo
        Me.Label51 = New System.Windows.Forms.Label
        Me.MyTel2 = New MyTel
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label187 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label180 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.RadioButton204 = New System.Windows.Forms.RadioButton
        Me.RadioButton205 = New System.Windows.Forms.RadioButton
        Me.MyHistoryCombo9 = New MyHistoryCombo
        Me.MyHistoryCombo8 = New MyHistoryCombo
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.ComboBox32 = New System.Windows.Forms.ComboBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.ComboBox33 = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.ComboBox34 = New System.Windows.Forms.ComboBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.ComboBox35 = New System.Windows.Forms.ComboBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.ComboBox36 = New System.Windows.Forms.ComboBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.ComboBox37 = New System.Windows.Forms.ComboBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.ComboBox38 = New System.Windows.Forms.ComboBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.ComboBox39 = New System.Windows.Forms.ComboBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.ComboBox40 = New System.Windows.Forms.ComboBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.ComboBox41 = New System.Windows.Forms.ComboBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.ComboBox42 = New System.Windows.Forms.ComboBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.ComboBox43 = New System.Windows.Forms.ComboBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.ComboBox45 = New System.Windows.Forms.ComboBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.ComboBox46 = New System.Windows.Forms.ComboBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.ComboBox47 = New System.Windows.Forms.ComboBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.ComboBox48 = New System.Windows.Forms.ComboBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.ComboBox49 = New System.Windows.Forms.ComboBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.ComboBox50 = New System.Windows.Forms.ComboBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo3 = New MyHistoryCombo
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.MyHistoryCombo7 = New MyHistoryCombo
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.MyDate1 = New MyDate
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.NameKanaPanel = New System.Windows.Forms.Label
        Me.NamePanel = New System.Windows.Forms.Label
        Me.txt対象者_フリガナ = New System.Windows.Forms.TextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.rb女 = New System.Windows.Forms.RadioButton
        Me.rb男 = New System.Windows.Forms.RadioButton
        Me.MyDate3 = New MyDate
        Me.Date生年月日 = New MyDate
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txt対象者_郵便 = New cMy郵便番号
        Me.txt対象者_住所 = New System.Windows.Forms.TextBox
        Me.hist対象者_市区町村 = New MyHistoryCombo
        Me.hist対象者_都道府県 = New MyHistoryCombo
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txt対象者_TEL = New MyTel
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.txt連絡先_郵便 = New cMy郵便番号
        Me.txt連絡先_住所 = New System.Windows.Forms.TextBox
        Me.hist連絡先_市区町村 = New MyHistoryCombo
        Me.hist連絡先_都道府県 = New MyHistoryCombo
        Me.txt連絡先_続柄 = New MyHistoryCombo
        Me.Label47 = New System.Windows.Forms.Label
        Me.txt連絡先_氏名 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txt連絡先_TEL = New MyTel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.txt対象者氏名 = New System.Windows.Forms.TextBox
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox
        Me.txt保険者番号 = New System.Windows.Forms.TextBox
        Me.ComboBox26 = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.btn調査対象者設定 = New System.Windows.Forms.Button
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.gb1_11 = New System.Windows.Forms.GroupBox
        Me.txt特記1_11 = New TransTextbox
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.Label67 = New System.Windows.Forms.Label
        Me.gb1_10 = New System.Windows.Forms.GroupBox
        Me.txt特記1_10 = New TransTextbox
        Me.RadioButton50 = New System.Windows.Forms.RadioButton
        Me.RadioButton51 = New System.Windows.Forms.RadioButton
        Me.RadioButton52 = New System.Windows.Forms.RadioButton
        Me.RadioButton53 = New System.Windows.Forms.RadioButton
        Me.Label63 = New System.Windows.Forms.Label
        Me.gb1_9 = New System.Windows.Forms.GroupBox
        Me.txt特記1_9 = New TransTextbox
        Me.RadioButton54 = New System.Windows.Forms.RadioButton
        Me.RadioButton55 = New System.Windows.Forms.RadioButton
        Me.RadioButton56 = New System.Windows.Forms.RadioButton
        Me.Label64 = New System.Windows.Forms.Label
        Me.gb1_8 = New System.Windows.Forms.GroupBox
        Me.txt特記1_8 = New TransTextbox
        Me.RadioButton57 = New System.Windows.Forms.RadioButton
        Me.RadioButton58 = New System.Windows.Forms.RadioButton
        Me.RadioButton59 = New System.Windows.Forms.RadioButton
        Me.Label65 = New System.Windows.Forms.Label
        Me.gb1_13 = New System.Windows.Forms.GroupBox
        Me.txt特記1_13 = New TransTextbox
        Me.RadioButton109 = New System.Windows.Forms.RadioButton
        Me.RadioButton110 = New System.Windows.Forms.RadioButton
        Me.RadioButton111 = New System.Windows.Forms.RadioButton
        Me.RadioButton112 = New System.Windows.Forms.RadioButton
        Me.RadioButton113 = New System.Windows.Forms.RadioButton
        Me.Label66 = New System.Windows.Forms.Label
        Me.gb1_12 = New System.Windows.Forms.GroupBox
        Me.txt特記1_12 = New TransTextbox
        Me.RadioButton117 = New System.Windows.Forms.RadioButton
        Me.RadioButton118 = New System.Windows.Forms.RadioButton
        Me.RadioButton119 = New System.Windows.Forms.RadioButton
        Me.RadioButton120 = New System.Windows.Forms.RadioButton
        Me.RadioButton121 = New System.Windows.Forms.RadioButton
        Me.Label68 = New System.Windows.Forms.Label
        Me.gb1_7 = New System.Windows.Forms.GroupBox
        Me.txt特記1_7 = New TransTextbox
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.Label58 = New System.Windows.Forms.Label
        Me.gb1_6 = New System.Windows.Forms.GroupBox
        Me.txt特記1_6 = New TransTextbox
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.Label59 = New System.Windows.Forms.Label
        Me.gb1_5 = New System.Windows.Forms.GroupBox
        Me.txt特記1_5 = New TransTextbox
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.Label60 = New System.Windows.Forms.Label
        Me.gb1_4 = New System.Windows.Forms.GroupBox
        Me.txt特記1_4 = New TransTextbox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label61 = New System.Windows.Forms.Label
        Me.gb1_3 = New System.Windows.Forms.GroupBox
        Me.txt特記1_3 = New TransTextbox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.Label62 = New System.Windows.Forms.Label
        Me.gb1_2 = New System.Windows.Forms.GroupBox
        Me.txt特記1_2 = New TransTextbox
        Me.chk1_2_5 = New System.Windows.Forms.CheckBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.chk1_2_4 = New System.Windows.Forms.CheckBox
        Me.chk1_2_3 = New System.Windows.Forms.CheckBox
        Me.chk1_2_2 = New System.Windows.Forms.CheckBox
        Me.chk1_2_なし = New System.Windows.Forms.CheckBox
        Me.gb1_1 = New System.Windows.Forms.GroupBox
        Me.txt特記1_1 = New TransTextbox
        Me.Label57 = New System.Windows.Forms.Label
        Me.chk1_1_6 = New System.Windows.Forms.CheckBox
        Me.chk1_1_5 = New System.Windows.Forms.CheckBox
        Me.chk1_1_4 = New System.Windows.Forms.CheckBox
        Me.chk1_1_3 = New System.Windows.Forms.CheckBox
        Me.chk1_1_2 = New System.Windows.Forms.CheckBox
        Me.chk1_1_なし = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.gb2_12 = New System.Windows.Forms.GroupBox
        Me.txt特記2_12 = New TransTextbox
        Me.Label148 = New System.Windows.Forms.Label
        Me.RadioButton181 = New System.Windows.Forms.RadioButton
        Me.RadioButton182 = New System.Windows.Forms.RadioButton
        Me.RadioButton183 = New System.Windows.Forms.RadioButton
        Me.gb2_11 = New System.Windows.Forms.GroupBox
        Me.RadioButton211 = New System.Windows.Forms.RadioButton
        Me.txt特記2_11 = New TransTextbox
        Me.RadioButton67 = New System.Windows.Forms.RadioButton
        Me.RadioButton68 = New System.Windows.Forms.RadioButton
        Me.RadioButton69 = New System.Windows.Forms.RadioButton
        Me.Label82 = New System.Windows.Forms.Label
        Me.gb2_10 = New System.Windows.Forms.GroupBox
        Me.RadioButton212 = New System.Windows.Forms.RadioButton
        Me.txt特記2_10 = New TransTextbox
        Me.RadioButton64 = New System.Windows.Forms.RadioButton
        Me.RadioButton65 = New System.Windows.Forms.RadioButton
        Me.RadioButton66 = New System.Windows.Forms.RadioButton
        Me.Label80 = New System.Windows.Forms.Label
        Me.gb2_7 = New System.Windows.Forms.GroupBox
        Me.txt特記2_7 = New TransTextbox
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.RadioButton46 = New System.Windows.Forms.RadioButton
        Me.RadioButton47 = New System.Windows.Forms.RadioButton
        Me.Label76 = New System.Windows.Forms.Label
        Me.gb2_6 = New System.Windows.Forms.GroupBox
        Me.txt特記2_6 = New TransTextbox
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.Label72 = New System.Windows.Forms.Label
        Me.gb2_9 = New System.Windows.Forms.GroupBox
        Me.txt特記2_9 = New TransTextbox
        Me.RadioButton61 = New System.Windows.Forms.RadioButton
        Me.RadioButton62 = New System.Windows.Forms.RadioButton
        Me.RadioButton63 = New System.Windows.Forms.RadioButton
        Me.Label79 = New System.Windows.Forms.Label
        Me.gb2_5 = New System.Windows.Forms.GroupBox
        Me.txt特記2_5 = New TransTextbox
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.RadioButton35 = New System.Windows.Forms.RadioButton
        Me.RadioButton36 = New System.Windows.Forms.RadioButton
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.Label73 = New System.Windows.Forms.Label
        Me.gb2_4 = New System.Windows.Forms.GroupBox
        Me.txt特記2_4 = New TransTextbox
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.Label74 = New System.Windows.Forms.Label
        Me.gb2_8 = New System.Windows.Forms.GroupBox
        Me.txt特記2_8 = New TransTextbox
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.RadioButton49 = New System.Windows.Forms.RadioButton
        Me.RadioButton60 = New System.Windows.Forms.RadioButton
        Me.Label77 = New System.Windows.Forms.Label
        Me.gb2_3 = New System.Windows.Forms.GroupBox
        Me.txt特記2_3 = New TransTextbox
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.RadioButton45 = New System.Windows.Forms.RadioButton
        Me.Label75 = New System.Windows.Forms.Label
        Me.gb2_2 = New System.Windows.Forms.GroupBox
        Me.txt特記2_2 = New TransTextbox
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.Label69 = New System.Windows.Forms.Label
        Me.gb2_1 = New System.Windows.Forms.GroupBox
        Me.txt特記2_1 = New TransTextbox
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.Label71 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.gb3_9 = New System.Windows.Forms.GroupBox
        Me.RadioButton78 = New System.Windows.Forms.RadioButton
        Me.RadioButton79 = New System.Windows.Forms.RadioButton
        Me.RadioButton164 = New System.Windows.Forms.RadioButton
        Me.txt特記3_9 = New TransTextbox
        Me.Label141 = New System.Windows.Forms.Label
        Me.gb3_8 = New System.Windows.Forms.GroupBox
        Me.RadioButton80 = New System.Windows.Forms.RadioButton
        Me.RadioButton81 = New System.Windows.Forms.RadioButton
        Me.RadioButton163 = New System.Windows.Forms.RadioButton
        Me.txt特記3_8 = New TransTextbox
        Me.Label142 = New System.Windows.Forms.Label
        Me.gb3_7 = New System.Windows.Forms.GroupBox
        Me.txt特記3_7 = New TransTextbox
        Me.Label143 = New System.Windows.Forms.Label
        Me.RadioButton82 = New System.Windows.Forms.RadioButton
        Me.RadioButton83 = New System.Windows.Forms.RadioButton
        Me.gb3_6 = New System.Windows.Forms.GroupBox
        Me.txt特記3_6 = New TransTextbox
        Me.Label144 = New System.Windows.Forms.Label
        Me.RadioButton84 = New System.Windows.Forms.RadioButton
        Me.RadioButton85 = New System.Windows.Forms.RadioButton
        Me.gb3_5 = New System.Windows.Forms.GroupBox
        Me.txt特記3_5 = New TransTextbox
        Me.Label140 = New System.Windows.Forms.Label
        Me.RadioButton76 = New System.Windows.Forms.RadioButton
        Me.RadioButton77 = New System.Windows.Forms.RadioButton
        Me.gb3_4 = New System.Windows.Forms.GroupBox
        Me.txt特記3_4 = New TransTextbox
        Me.Label139 = New System.Windows.Forms.Label
        Me.RadioButton74 = New System.Windows.Forms.RadioButton
        Me.RadioButton75 = New System.Windows.Forms.RadioButton
        Me.gb3_3 = New System.Windows.Forms.GroupBox
        Me.txt特記3_3 = New TransTextbox
        Me.Label138 = New System.Windows.Forms.Label
        Me.RadioButton70 = New System.Windows.Forms.RadioButton
        Me.RadioButton71 = New System.Windows.Forms.RadioButton
        Me.gb3_2 = New System.Windows.Forms.GroupBox
        Me.txt特記3_2 = New TransTextbox
        Me.Label137 = New System.Windows.Forms.Label
        Me.RadioButton72 = New System.Windows.Forms.RadioButton
        Me.RadioButton73 = New System.Windows.Forms.RadioButton
        Me.gb3_1 = New System.Windows.Forms.GroupBox
        Me.txt特記3_1 = New TransTextbox
        Me.Label120 = New System.Windows.Forms.Label
        Me.RadioButton105 = New System.Windows.Forms.RadioButton
        Me.RadioButton106 = New System.Windows.Forms.RadioButton
        Me.RadioButton107 = New System.Windows.Forms.RadioButton
        Me.RadioButton108 = New System.Windows.Forms.RadioButton
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.gb4_15 = New System.Windows.Forms.GroupBox
        Me.RadioButton133 = New System.Windows.Forms.RadioButton
        Me.RadioButton134 = New System.Windows.Forms.RadioButton
        Me.RadioButton135 = New System.Windows.Forms.RadioButton
        Me.txt特記4_15 = New TransTextbox
        Me.Label158 = New System.Windows.Forms.Label
        Me.gb4_13 = New System.Windows.Forms.GroupBox
        Me.RadioButton136 = New System.Windows.Forms.RadioButton
        Me.RadioButton137 = New System.Windows.Forms.RadioButton
        Me.RadioButton138 = New System.Windows.Forms.RadioButton
        Me.txt特記4_13 = New TransTextbox
        Me.Label159 = New System.Windows.Forms.Label
        Me.gb4_14 = New System.Windows.Forms.GroupBox
        Me.RadioButton139 = New System.Windows.Forms.RadioButton
        Me.RadioButton140 = New System.Windows.Forms.RadioButton
        Me.RadioButton141 = New System.Windows.Forms.RadioButton
        Me.txt特記4_14 = New TransTextbox
        Me.Label160 = New System.Windows.Forms.Label
        Me.gb4_12 = New System.Windows.Forms.GroupBox
        Me.RadioButton127 = New System.Windows.Forms.RadioButton
        Me.RadioButton128 = New System.Windows.Forms.RadioButton
        Me.RadioButton129 = New System.Windows.Forms.RadioButton
        Me.txt特記4_12 = New TransTextbox
        Me.Label156 = New System.Windows.Forms.Label
        Me.gb4_10 = New System.Windows.Forms.GroupBox
        Me.RadioButton124 = New System.Windows.Forms.RadioButton
        Me.RadioButton125 = New System.Windows.Forms.RadioButton
        Me.RadioButton126 = New System.Windows.Forms.RadioButton
        Me.txt特記4_10 = New TransTextbox
        Me.Label155 = New System.Windows.Forms.Label
        Me.gb4_9 = New System.Windows.Forms.GroupBox
        Me.RadioButton116 = New System.Windows.Forms.RadioButton
        Me.RadioButton122 = New System.Windows.Forms.RadioButton
        Me.RadioButton123 = New System.Windows.Forms.RadioButton
        Me.txt特記4_9 = New TransTextbox
        Me.Label154 = New System.Windows.Forms.Label
        Me.gb4_11 = New System.Windows.Forms.GroupBox
        Me.RadioButton130 = New System.Windows.Forms.RadioButton
        Me.RadioButton131 = New System.Windows.Forms.RadioButton
        Me.RadioButton132 = New System.Windows.Forms.RadioButton
        Me.txt特記4_11 = New TransTextbox
        Me.Label157 = New System.Windows.Forms.Label
        Me.gb4_8 = New System.Windows.Forms.GroupBox
        Me.RadioButton104 = New System.Windows.Forms.RadioButton
        Me.RadioButton114 = New System.Windows.Forms.RadioButton
        Me.RadioButton115 = New System.Windows.Forms.RadioButton
        Me.txt特記4_8 = New TransTextbox
        Me.Label153 = New System.Windows.Forms.Label
        Me.gb4_7 = New System.Windows.Forms.GroupBox
        Me.RadioButton101 = New System.Windows.Forms.RadioButton
        Me.RadioButton102 = New System.Windows.Forms.RadioButton
        Me.RadioButton103 = New System.Windows.Forms.RadioButton
        Me.txt特記4_7 = New TransTextbox
        Me.Label152 = New System.Windows.Forms.Label
        Me.gb4_6 = New System.Windows.Forms.GroupBox
        Me.RadioButton98 = New System.Windows.Forms.RadioButton
        Me.RadioButton99 = New System.Windows.Forms.RadioButton
        Me.RadioButton100 = New System.Windows.Forms.RadioButton
        Me.txt特記4_6 = New TransTextbox
        Me.Label151 = New System.Windows.Forms.Label
        Me.gb4_5 = New System.Windows.Forms.GroupBox
        Me.RadioButton95 = New System.Windows.Forms.RadioButton
        Me.RadioButton96 = New System.Windows.Forms.RadioButton
        Me.RadioButton97 = New System.Windows.Forms.RadioButton
        Me.txt特記4_5 = New TransTextbox
        Me.Label150 = New System.Windows.Forms.Label
        Me.gb4_4 = New System.Windows.Forms.GroupBox
        Me.RadioButton92 = New System.Windows.Forms.RadioButton
        Me.RadioButton93 = New System.Windows.Forms.RadioButton
        Me.RadioButton94 = New System.Windows.Forms.RadioButton
        Me.txt特記4_4 = New TransTextbox
        Me.Label149 = New System.Windows.Forms.Label
        Me.gb4_3 = New System.Windows.Forms.GroupBox
        Me.RadioButton89 = New System.Windows.Forms.RadioButton
        Me.RadioButton90 = New System.Windows.Forms.RadioButton
        Me.RadioButton91 = New System.Windows.Forms.RadioButton
        Me.txt特記4_3 = New TransTextbox
        Me.Label147 = New System.Windows.Forms.Label
        Me.gb4_2 = New System.Windows.Forms.GroupBox
        Me.RadioButton86 = New System.Windows.Forms.RadioButton
        Me.RadioButton87 = New System.Windows.Forms.RadioButton
        Me.RadioButton88 = New System.Windows.Forms.RadioButton
        Me.txt特記4_2 = New TransTextbox
        Me.Label146 = New System.Windows.Forms.Label
        Me.gb4_1 = New System.Windows.Forms.GroupBox
        Me.RadioButton176 = New System.Windows.Forms.RadioButton
        Me.RadioButton177 = New System.Windows.Forms.RadioButton
        Me.RadioButton178 = New System.Windows.Forms.RadioButton
        Me.txt特記4_1 = New TransTextbox
        Me.Label145 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.gb5_6 = New System.Windows.Forms.GroupBox
        Me.txt特記5_6 = New TransTextbox
        Me.RadioButton159 = New System.Windows.Forms.RadioButton
        Me.RadioButton160 = New System.Windows.Forms.RadioButton
        Me.RadioButton161 = New System.Windows.Forms.RadioButton
        Me.RadioButton162 = New System.Windows.Forms.RadioButton
        Me.Label166 = New System.Windows.Forms.Label
        Me.gb5_5 = New System.Windows.Forms.GroupBox
        Me.txt特記5_5 = New TransTextbox
        Me.RadioButton155 = New System.Windows.Forms.RadioButton
        Me.RadioButton156 = New System.Windows.Forms.RadioButton
        Me.RadioButton157 = New System.Windows.Forms.RadioButton
        Me.RadioButton158 = New System.Windows.Forms.RadioButton
        Me.Label165 = New System.Windows.Forms.Label
        Me.gb5_4 = New System.Windows.Forms.GroupBox
        Me.RadioButton152 = New System.Windows.Forms.RadioButton
        Me.RadioButton153 = New System.Windows.Forms.RadioButton
        Me.RadioButton154 = New System.Windows.Forms.RadioButton
        Me.txt特記5_4 = New TransTextbox
        Me.Label164 = New System.Windows.Forms.Label
        Me.gb5_3 = New System.Windows.Forms.GroupBox
        Me.txt特記5_3 = New TransTextbox
        Me.RadioButton148 = New System.Windows.Forms.RadioButton
        Me.RadioButton149 = New System.Windows.Forms.RadioButton
        Me.RadioButton150 = New System.Windows.Forms.RadioButton
        Me.RadioButton151 = New System.Windows.Forms.RadioButton
        Me.Label163 = New System.Windows.Forms.Label
        Me.gb5_2 = New System.Windows.Forms.GroupBox
        Me.txt特記5_2 = New TransTextbox
        Me.RadioButton142 = New System.Windows.Forms.RadioButton
        Me.RadioButton143 = New System.Windows.Forms.RadioButton
        Me.RadioButton144 = New System.Windows.Forms.RadioButton
        Me.Label161 = New System.Windows.Forms.Label
        Me.gb5_1 = New System.Windows.Forms.GroupBox
        Me.txt特記5_1 = New TransTextbox
        Me.RadioButton145 = New System.Windows.Forms.RadioButton
        Me.RadioButton146 = New System.Windows.Forms.RadioButton
        Me.RadioButton147 = New System.Windows.Forms.RadioButton
        Me.Label162 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.gb6_11 = New System.Windows.Forms.GroupBox
        Me.chkP20_8_11 = New System.Windows.Forms.CheckBox
        Me.txt特記6_11 = New TransTextbox
        Me.gb6_12 = New System.Windows.Forms.GroupBox
        Me.txt特記6_12 = New TransTextbox
        Me.chkP20_8_12 = New System.Windows.Forms.CheckBox
        Me.chkP20_8_13 = New System.Windows.Forms.CheckBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.gb6_1 = New System.Windows.Forms.GroupBox
        Me.txt特記6_1 = New TransTextbox
        Me.chkP20_8_1 = New System.Windows.Forms.CheckBox
        Me.gb6_10 = New System.Windows.Forms.GroupBox
        Me.txt特記6_10 = New TransTextbox
        Me.chkP20_8_10 = New System.Windows.Forms.CheckBox
        Me.gb6_2 = New System.Windows.Forms.GroupBox
        Me.txt特記6_2 = New TransTextbox
        Me.chkP20_8_2 = New System.Windows.Forms.CheckBox
        Me.gb6_9 = New System.Windows.Forms.GroupBox
        Me.txt特記6_9 = New TransTextbox
        Me.chkP20_8_9 = New System.Windows.Forms.CheckBox
        Me.gb6_3 = New System.Windows.Forms.GroupBox
        Me.txt特記6_3 = New TransTextbox
        Me.chkP20_8_3 = New System.Windows.Forms.CheckBox
        Me.gb6_8 = New System.Windows.Forms.GroupBox
        Me.txt特記6_8 = New TransTextbox
        Me.chkP20_8_8 = New System.Windows.Forms.CheckBox
        Me.gb6_4 = New System.Windows.Forms.GroupBox
        Me.txt特記6_4 = New TransTextbox
        Me.chkP20_8_4 = New System.Windows.Forms.CheckBox
        Me.gb6_7 = New System.Windows.Forms.GroupBox
        Me.txt特記6_7 = New TransTextbox
        Me.chkP20_8_7 = New System.Windows.Forms.CheckBox
        Me.gb6_5 = New System.Windows.Forms.GroupBox
        Me.txt特記6_5 = New TransTextbox
        Me.chkP20_8_5 = New System.Windows.Forms.CheckBox
        Me.gb6_6 = New System.Windows.Forms.GroupBox
        Me.txt特記6_6 = New TransTextbox
        Me.chkP20_8_6 = New System.Windows.Forms.CheckBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.gb7_2 = New System.Windows.Forms.GroupBox
        Me.txt特記7_2 = New TransTextbox
        Me.RadioButton187 = New System.Windows.Forms.RadioButton
        Me.RadioButton188 = New System.Windows.Forms.RadioButton
        Me.RadioButton189 = New System.Windows.Forms.RadioButton
        Me.RadioButton190 = New System.Windows.Forms.RadioButton
        Me.RadioButton191 = New System.Windows.Forms.RadioButton
        Me.RadioButton192 = New System.Windows.Forms.RadioButton
        Me.RadioButton193 = New System.Windows.Forms.RadioButton
        Me.RadioButton194 = New System.Windows.Forms.RadioButton
        Me.gb7_1 = New System.Windows.Forms.GroupBox
        Me.txt特記7_1 = New TransTextbox
        Me.RadioButton195 = New System.Windows.Forms.RadioButton
        Me.RadioButton196 = New System.Windows.Forms.RadioButton
        Me.RadioButton197 = New System.Windows.Forms.RadioButton
        Me.RadioButton198 = New System.Windows.Forms.RadioButton
        Me.RadioButton199 = New System.Windows.Forms.RadioButton
        Me.RadioButton200 = New System.Windows.Forms.RadioButton
        Me.RadioButton201 = New System.Windows.Forms.RadioButton
        Me.RadioButton202 = New System.Windows.Forms.RadioButton
        Me.RadioButton203 = New System.Windows.Forms.RadioButton
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.RadioButton210 = New System.Windows.Forms.RadioButton
        Me.RadioButton175 = New System.Windows.Forms.RadioButton
        Me.RadioButton179 = New System.Windows.Forms.RadioButton
        Me.RadioButton185 = New System.Windows.Forms.RadioButton
        Me.RadioButton186 = New System.Windows.Forms.RadioButton
        Me.RadioButton206 = New System.Windows.Forms.RadioButton
        Me.RadioButton207 = New System.Windows.Forms.RadioButton
        Me.RadioButton208 = New System.Windows.Forms.RadioButton
        Me.RadioButton209 = New System.Windows.Forms.RadioButton
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.RadioButton180 = New System.Windows.Forms.RadioButton
        Me.RadioButton184 = New System.Windows.Forms.RadioButton
        Me.gb3 = New System.Windows.Forms.GroupBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.RadioButton165 = New System.Windows.Forms.RadioButton
        Me.RadioButton166 = New System.Windows.Forms.RadioButton
        Me.RadioButton167 = New System.Windows.Forms.RadioButton
        Me.RadioButton168 = New System.Windows.Forms.RadioButton
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.RadioButton169 = New System.Windows.Forms.RadioButton
        Me.RadioButton170 = New System.Windows.Forms.RadioButton
        Me.RadioButton171 = New System.Windows.Forms.RadioButton
        Me.RadioButton172 = New System.Windows.Forms.RadioButton
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.RadioButton173 = New System.Windows.Forms.RadioButton
        Me.RadioButton174 = New System.Windows.Forms.RadioButton
        Me.Pnl_Check_1 = New System.Windows.Forms.Panel
        Me.Pnl_Check_2 = New System.Windows.Forms.Panel
        Me.Pnl_Check_3 = New System.Windows.Forms.Panel
        Me.Pnl_Check_4 = New System.Windows.Forms.Panel
        Me.Pnl_Check_5 = New System.Windows.Forms.Panel
        Me.Pnl_Check_6 = New System.Windows.Forms.Panel
        Me.Pnl_Check_7 = New System.Windows.Forms.Panel
        Me.lblエラーコード = New System.Windows.Forms.Label
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbl得点_6_特別な医療 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbl認知症加算 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl基準時間_医療 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lbl基準時間_機能訓練 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lbl基準時間_BPSD = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lbl基準時間_間接生活介助 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbl基準時間_清潔保持 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lbl基準時間_移動 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lbl基準時間_排泄 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lbl基準時間_食事 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl得点_5_社会生活への適応 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl得点_4_精神行動障害 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl得点_3_認知機能 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl得点_2_生活機能 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl得点_1_身体起居 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.lbl_2段階加算_20_2 = New System.Windows.Forms.Label
        Me.lbl_2段階加算_20 = New System.Windows.Forms.Label
        Me.lbl_2段階加算_19 = New System.Windows.Forms.Label
        Me.lbl_2段階加算_125 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.lbl適用項目数_5 = New System.Windows.Forms.Label
        Me.lbl適用項目数_4 = New System.Windows.Forms.Label
        Me.lbl適用項目数_2以上 = New System.Windows.Forms.Label
        Me.lbl適用項目数_1以上 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lbl_1段階加算_20 = New System.Windows.Forms.Label
        Me.lbl_1段階加算_19 = New System.Windows.Forms.Label
        Me.lbl_1段階加算_125 = New System.Windows.Forms.Label
        Me.lbl_1段階加算_7 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblスコア表2 = New System.Windows.Forms.Label
        Me.lblスコア表1 = New System.Windows.Forms.Label
        Me.lbl_加算前状態_要介護2 = New System.Windows.Forms.Label
        Me.lbl_加算前状態_要支援2 = New System.Windows.Forms.Label
        Me.lbl_加算前状態_要支援1 = New System.Windows.Forms.Label
        Me.lbl_加算前状態_非該当 = New System.Windows.Forms.Label
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl_給付区分_なし_Ⅱ = New System.Windows.Forms.Label
        Me.lbl_給付区分_なし_自 = New System.Windows.Forms.Label
        Me.lbl給付区分_Ⅱ_Ⅱ = New System.Windows.Forms.Label
        Me.lbl給付区分_自_自 = New System.Windows.Forms.Label
        Me.lbl給付区分_Ⅱ_自 = New System.Windows.Forms.Label
        Me.lbl給付区分_自_Ⅱ = New System.Windows.Forms.Label
        Me.lbl安定性_給付区分 = New System.Windows.Forms.Label
        Me.lbl蓋然性_給付区分 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.lbl蓋然性_値 = New System.Windows.Forms.Label
        Me.lbl安定性_値 = New System.Windows.Forms.Label
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.lbl_認_Ⅱ以上 = New System.Windows.Forms.Label
        Me.lbl_認_自立 = New System.Windows.Forms.Label
        Me.lbl_医_記載なし = New System.Windows.Forms.Label
        Me.lbl_医_Ⅱ以上 = New System.Windows.Forms.Label
        Me.lbl_医_自立 = New System.Windows.Forms.Label
        Me.gbDebug中間評価 = New System.Windows.Forms.GroupBox
        Me.cmbDebug麻痺 = New System.Windows.Forms.ComboBox
        Me.Label175 = New System.Windows.Forms.Label
        Me.mtbDebug5社会生活 = New System.Windows.Forms.MaskedTextBox
        Me.Label178 = New System.Windows.Forms.Label
        Me.mtbDebug4精神行動 = New System.Windows.Forms.MaskedTextBox
        Me.Label174 = New System.Windows.Forms.Label
        Me.mtbDebug3認知機能 = New System.Windows.Forms.MaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.mtbDebug2生活機能 = New System.Windows.Forms.MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.mtbDebug1身体起居 = New System.Windows.Forms.MaskedTextBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.Pnl_Check_8 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.lbl一次判定結果_認知あり = New System.Windows.Forms.Label
        Me.lbl基準時間_合計_認知あり = New System.Windows.Forms.Label
        Me.lbl結果_日常生活自立度_認知 = New System.Windows.Forms.Label
        Me.lbl結果_日常生活自立度_障害 = New System.Windows.Forms.Label
        Me.lbl結果_自立度_認定 = New System.Windows.Forms.Label
        Me.lbl結果_自立度_主治医 = New System.Windows.Forms.Label
        Me.lbl結果_蓋然性 = New System.Windows.Forms.Label
        Me.lbl安定性 = New System.Windows.Forms.Label
        Me.lbl給付区分 = New System.Windows.Forms.Label
        Me.lbl基準時間_合計_認知なし = New System.Windows.Forms.Label
        Me.lbl一次判定結果_認知なし = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.My利用者パネル1 = New My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gb概況_特記事項_外.SuspendLayout()
        Me.gb概況_特記事項_内.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gb1_11.SuspendLayout()
        Me.gb1_10.SuspendLayout()
        Me.gb1_9.SuspendLayout()
        Me.gb1_8.SuspendLayout()
        Me.gb1_13.SuspendLayout()
        Me.gb1_12.SuspendLayout()
        Me.gb1_7.SuspendLayout()
        Me.gb1_6.SuspendLayout()
        Me.gb1_5.SuspendLayout()
        Me.gb1_4.SuspendLayout()
        Me.gb1_3.SuspendLayout()
        Me.gb1_2.SuspendLayout()
        Me.gb1_1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.gb2_12.SuspendLayout()
        Me.gb2_11.SuspendLayout()
        Me.gb2_10.SuspendLayout()
        Me.gb2_7.SuspendLayout()
        Me.gb2_6.SuspendLayout()
        Me.gb2_9.SuspendLayout()
        Me.gb2_5.SuspendLayout()
        Me.gb2_4.SuspendLayout()
        Me.gb2_8.SuspendLayout()
        Me.gb2_3.SuspendLayout()
        Me.gb2_2.SuspendLayout()
        Me.gb2_1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.gb3_9.SuspendLayout()
        Me.gb3_8.SuspendLayout()
        Me.gb3_7.SuspendLayout()
        Me.gb3_6.SuspendLayout()
        Me.gb3_5.SuspendLayout()
        Me.gb3_4.SuspendLayout()
        Me.gb3_3.SuspendLayout()
        Me.gb3_2.SuspendLayout()
        Me.gb3_1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.gb4_15.SuspendLayout()
        Me.gb4_13.SuspendLayout()
        Me.gb4_14.SuspendLayout()
        Me.gb4_12.SuspendLayout()
        Me.gb4_10.SuspendLayout()
        Me.gb4_9.SuspendLayout()
        Me.gb4_11.SuspendLayout()
        Me.gb4_8.SuspendLayout()
        Me.gb4_7.SuspendLayout()
        Me.gb4_6.SuspendLayout()
        Me.gb4_5.SuspendLayout()
        Me.gb4_4.SuspendLayout()
        Me.gb4_3.SuspendLayout()
        Me.gb4_2.SuspendLayout()
        Me.gb4_1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.gb5_6.SuspendLayout()
        Me.gb5_5.SuspendLayout()
        Me.gb5_4.SuspendLayout()
        Me.gb5_3.SuspendLayout()
        Me.gb5_2.SuspendLayout()
        Me.gb5_1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.gb6_11.SuspendLayout()
        Me.gb6_12.SuspendLayout()
        Me.gb6_1.SuspendLayout()
        Me.gb6_10.SuspendLayout()
        Me.gb6_2.SuspendLayout()
        Me.gb6_9.SuspendLayout()
        Me.gb6_3.SuspendLayout()
        Me.gb6_8.SuspendLayout()
        Me.gb6_4.SuspendLayout()
        Me.gb6_7.SuspendLayout()
        Me.gb6_5.SuspendLayout()
        Me.gb6_6.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.gb7_2.SuspendLayout()
        Me.gb7_1.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.gbDebug中間評価.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_1_利用者
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(731, 84)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(101, 12)
        Me.Label92.TabIndex = 140
        Me.Label92.Text = "認定調査票作成日"
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 139
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'cmb認定調査作成日
        '
        Me.cmb認定調査作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認定調査作成日.FormattingEnabled = True
        Me.cmb認定調査作成日.Location = New System.Drawing.Point(837, 78)
        Me.cmb認定調査作成日.Name = "cmb認定調査作成日"
        Me.cmb認定調査作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmb認定調査作成日.TabIndex = 141
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 138
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 137
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 136
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(21, 264)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(956, 353)
        Me.TabControl1.TabIndex = 142
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.gb概況_特記事項_外)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(948, 327)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "概況調査"
        '
        'gb概況_特記事項_外
        '
        Me.gb概況_特記事項_外.Controls.Add(Me.gb概況_特記事項_内)
        Me.gb概況_特記事項_外.ForeColor = System.Drawing.Color.Blue
        Me.gb概況_特記事項_外.Location = New System.Drawing.Point(7, 1038)
        Me.gb概況_特記事項_外.Name = "gb概況_特記事項_外"
        Me.gb概況_特記事項_外.Size = New System.Drawing.Size(914, 195)
        Me.gb概況_特記事項_外.TabIndex = 5
        Me.gb概況_特記事項_外.TabStop = False
        Me.gb概況_特記事項_外.Text = "Ⅳ.調査対象者の家族状況、調査対象者の居住環境、日常的に使用する機器・機械の有無など"
        '
        'gb概況_特記事項_内
        '
        Me.gb概況_特記事項_内.Controls.Add(Me.txt概況_特記事項)
        Me.gb概況_特記事項_内.Location = New System.Drawing.Point(17, 20)
        Me.gb概況_特記事項_内.Name = "gb概況_特記事項_内"
        Me.gb概況_特記事項_内.Size = New System.Drawing.Size(873, 159)
        Me.gb概況_特記事項_内.TabIndex = 0
        Me.gb概況_特記事項_内.TabStop = False
        Me.gb概況_特記事項_内.Text = "特記すべき事項"
        '
        'txt概況_特記事項
        '
        Me.txt概況_特記事項._BackColor = System.Drawing.SystemColors.Window
        Me.txt概況_特記事項._hasMaxHeight = False
        Me.txt概況_特記事項._MyText = ""
        Me.txt概況_特記事項._ReadOnly = False
        Me.txt概況_特記事項.Location = New System.Drawing.Point(95, 18)
        Me.txt概況_特記事項.MaxLength = 32767
        Me.txt概況_特記事項.Name = "txt概況_特記事項"
        Me.txt概況_特記事項.Size = New System.Drawing.Size(608, 132)
        Me.txt概況_特記事項.TabIndex = 0
        Me.txt概況_特記事項.Tag = "P12_特記,varchar,1000"
        Me.txt概況_特記事項.入力行数 = 2
        Me.txt概況_特記事項.行数 = 10
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.GroupBox13)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(7, 409)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(914, 616)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Ⅲ.現在受けているサービスの状況（頻度）"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GroupBox12)
        Me.GroupBox8.Controls.Add(Me.CheckBox1)
        Me.GroupBox8.Controls.Add(Me.CheckBox5)
        Me.GroupBox8.Controls.Add(Me.CheckBox8)
        Me.GroupBox8.Controls.Add(Me.CheckBox4)
        Me.GroupBox8.Controls.Add(Me.CheckBox7)
        Me.GroupBox8.Controls.Add(Me.CheckBox3)
        Me.GroupBox8.Controls.Add(Me.CheckBox6)
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 404)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(895, 196)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "【施設利用】"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.My施設郵便)
        Me.GroupBox12.Controls.Add(Me.MyHistoryCombo10)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Controls.Add(Me.MyTel2)
        Me.GroupBox12.Controls.Add(Me.Label52)
        Me.GroupBox12.Controls.Add(Me.hist施設_都道府県)
        Me.GroupBox12.Controls.Add(Me.txt施設_住所)
        Me.GroupBox12.Controls.Add(Me.hist施設_市区町村)
        Me.GroupBox12.Controls.Add(Me.Label53)
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Location = New System.Drawing.Point(412, 42)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(467, 124)
        Me.GroupBox12.TabIndex = 8
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "施設連絡先"
        '
        'My施設郵便
        '
        Me.My施設郵便._My郵便番号 = ""
        Me.My施設郵便._p入力_住所 = Me.txt施設_住所
        Me.My施設郵便._p入力_市区町村 = Me.hist施設_市区町村
        Me.My施設郵便._p入力_都道府県 = Me.hist施設_都道府県
        Me.My施設郵便.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.My施設郵便.is郵便番号住所取得可能 = False
        Me.My施設郵便.Location = New System.Drawing.Point(139, 46)
        Me.My施設郵便.Name = "My施設郵便"
        Me.My施設郵便.Size = New System.Drawing.Size(63, 20)
        Me.My施設郵便.TabIndex = 19
        Me.My施設郵便.Tag = "P12_施設連絡先_郵便,varchar,8"
        '
        'txt施設_住所
        '
        Me.txt施設_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt施設_住所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt施設_住所.Location = New System.Drawing.Point(139, 72)
        Me.txt施設_住所.Name = "txt施設_住所"
        Me.txt施設_住所.Size = New System.Drawing.Size(314, 20)
        Me.txt施設_住所.TabIndex = 16
        Me.txt施設_住所.Tag = "P12_施設連絡先_住所,varchar,46"
        '
        'hist施設_市区町村
        '
        Me.hist施設_市区町村._MyMax漢字文字数 = 0
        Me.hist施設_市区町村._Myかな漢字モード = True
        Me.hist施設_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist施設_市区町村._Myツールチップ = Nothing
        Me.hist施設_市区町村._Myデータ取得または設定 = ""
        Me.hist施設_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist施設_市区町村.BackColor = System.Drawing.Color.White
        Me.hist施設_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist施設_市区町村.Location = New System.Drawing.Point(296, 46)
        Me.hist施設_市区町村.Name = "hist施設_市区町村"
        Me.hist施設_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist施設_市区町村.TabIndex = 15
        Me.hist施設_市区町村.Tag = "P12_施設連絡先_市区町村,varchar,50"
        '
        'hist施設_都道府県
        '
        Me.hist施設_都道府県._MyMax漢字文字数 = 0
        Me.hist施設_都道府県._Myかな漢字モード = True
        Me.hist施設_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist施設_都道府県._Myツールチップ = Nothing
        Me.hist施設_都道府県._Myデータ取得または設定 = ""
        Me.hist施設_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist施設_都道府県.BackColor = System.Drawing.Color.White
        Me.hist施設_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist施設_都道府県.Location = New System.Drawing.Point(207, 46)
        Me.hist施設_都道府県.Name = "hist施設_都道府県"
        Me.hist施設_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist施設_都道府県.TabIndex = 14
        Me.hist施設_都道府県.Tag = "P12_施設連絡先_都道府県,varchar,50"
        '
        'MyHistoryCombo10
        '
        Me.MyHistoryCombo10._MyMax漢字文字数 = 0
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "施設名"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(145, 20)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(276, 20)
        Me.MyHistoryCombo10.TabIndex = 10
        Me.MyHistoryCombo10.Tag = "P12_施設連絡先_施設名,varchar,40"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(113, 99)
        InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
        Call InitializeComponentPart6()
        Call InitializeComponentPart7()
        Call InitializeComponentPart8()
        Call InitializeComponentPart9()
    End Sub
End Class
