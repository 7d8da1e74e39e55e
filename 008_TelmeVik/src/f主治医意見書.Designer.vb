Partial Class f主治医意見書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label34 = New System.Windows.Forms.Label
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.btn複写 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn主治医 = New System.Windows.Forms.Button
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btn歯科医 = New System.Windows.Forms.Button
        Me.cmb主治医_病院名 = New System.Windows.Forms.ComboBox
        Me.hist市区町村_主治医 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県_主治医 = New TelmeVik.MyHistoryCombo
        Me.fax主治医 = New TelmeVik.MyTel
        Me.tel主治医 = New TelmeVik.MyTel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt医師名 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt住所１_主治医 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.住所 = New System.Windows.Forms.GroupBox
        Me.txt本人_住所_その他1 = New System.Windows.Forms.TextBox
        Me.hist市区町村_本人 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県_本人 = New TelmeVik.MyHistoryCombo
        Me.tel本人 = New TelmeVik.MyTel
        Me.Label23 = New System.Windows.Forms.Label
        Me.txt本人_住所_その他2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Pnl_基本情報 = New System.Windows.Forms.Panel
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.MyDate4 = New TelmeVik.MyDate
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.rb服薬_良好 = New System.Windows.Forms.RadioButton
        Me.rb服薬_不安 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MyDate3 = New TelmeVik.MyDate
        Me.Pnl1 = New System.Windows.Forms.Panel
        Me.gb治療内容 = New System.Windows.Forms.GroupBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.gb切り替えボタン = New System.Windows.Forms.GroupBox
        Me.btn5 = New TelmeVik.MyButton
        Me.btn4 = New TelmeVik.MyButton
        Me.btn3 = New TelmeVik.MyButton
        Me.btn1 = New TelmeVik.MyButton
        Me.btn2 = New TelmeVik.MyButton
        Me.btn基本情報 = New TelmeVik.MyButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.pnl_rbその他の皮膚疾患 = New System.Windows.Forms.Panel
        Me.RadioButton55 = New System.Windows.Forms.RadioButton
        Me.RadioButton57 = New System.Windows.Forms.RadioButton
        Me.RadioButton56 = New System.Windows.Forms.RadioButton
        Me.pnl_rb褥瘡 = New System.Windows.Forms.Panel
        Me.RadioButton58 = New System.Windows.Forms.RadioButton
        Me.RadioButton60 = New System.Windows.Forms.RadioButton
        Me.RadioButton59 = New System.Windows.Forms.RadioButton
        Me.pnl_rb関節の痛み = New System.Windows.Forms.Panel
        Me.RadioButton97 = New System.Windows.Forms.RadioButton
        Me.RadioButton98 = New System.Windows.Forms.RadioButton
        Me.RadioButton99 = New System.Windows.Forms.RadioButton
        Me.pnl_rb関節拘縮 = New System.Windows.Forms.Panel
        Me.RadioButton94 = New System.Windows.Forms.RadioButton
        Me.RadioButton95 = New System.Windows.Forms.RadioButton
        Me.RadioButton96 = New System.Windows.Forms.RadioButton
        Me.chk関節痛 = New System.Windows.Forms.CheckBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.MyHistoryCombo10 = New TelmeVik.MyHistoryCombo
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.MyHistoryCombo9 = New TelmeVik.MyHistoryCombo
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.RadioButton93 = New System.Windows.Forms.RadioButton
        Me.RadioButton91 = New System.Windows.Forms.RadioButton
        Me.RadioButton92 = New System.Windows.Forms.RadioButton
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.pnl_rb麻痺その他 = New System.Windows.Forms.Panel
        Me.RadioButton72 = New System.Windows.Forms.RadioButton
        Me.RadioButton73 = New System.Windows.Forms.RadioButton
        Me.RadioButton74 = New System.Windows.Forms.RadioButton
        Me.MyHistoryCombo5 = New TelmeVik.MyHistoryCombo
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.pnl_rb左下肢 = New System.Windows.Forms.Panel
        Me.RadioButton78 = New System.Windows.Forms.RadioButton
        Me.RadioButton79 = New System.Windows.Forms.RadioButton
        Me.RadioButton80 = New System.Windows.Forms.RadioButton
        Me.Label67 = New System.Windows.Forms.Label
        Me.chk左下肢 = New System.Windows.Forms.CheckBox
        Me.pnl_rb左上肢 = New System.Windows.Forms.Panel
        Me.RadioButton75 = New System.Windows.Forms.RadioButton
        Me.RadioButton76 = New System.Windows.Forms.RadioButton
        Me.RadioButton77 = New System.Windows.Forms.RadioButton
        Me.Label35 = New System.Windows.Forms.Label
        Me.chk左上肢 = New System.Windows.Forms.CheckBox
        Me.pnl_rb右下肢 = New System.Windows.Forms.Panel
        Me.RadioButton46 = New System.Windows.Forms.RadioButton
        Me.RadioButton47 = New System.Windows.Forms.RadioButton
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.chk麻痺_その他 = New System.Windows.Forms.CheckBox
        Me.chk右下肢 = New System.Windows.Forms.CheckBox
        Me.chk右上肢 = New System.Windows.Forms.CheckBox
        Me.CheckBox52 = New System.Windows.Forms.CheckBox
        Me.CheckBox53 = New System.Windows.Forms.CheckBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.CheckBox54 = New System.Windows.Forms.CheckBox
        Me.CheckBox55 = New System.Windows.Forms.CheckBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.CheckBox56 = New System.Windows.Forms.CheckBox
        Me.CheckBox57 = New System.Windows.Forms.CheckBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.CheckBox58 = New System.Windows.Forms.CheckBox
        Me.chk関節拘縮 = New System.Windows.Forms.CheckBox
        Me.pnl_rb筋力低下 = New System.Windows.Forms.Panel
        Me.RadioButton52 = New System.Windows.Forms.RadioButton
        Me.RadioButton54 = New System.Windows.Forms.RadioButton
        Me.RadioButton53 = New System.Windows.Forms.RadioButton
        Me.pnl_rb右上肢 = New System.Windows.Forms.Panel
        Me.RadioButton49 = New System.Windows.Forms.RadioButton
        Me.RadioButton51 = New System.Windows.Forms.RadioButton
        Me.RadioButton50 = New System.Windows.Forms.RadioButton
        Me.MyHistoryCombo7 = New TelmeVik.MyHistoryCombo
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.chkその他の皮膚疾患 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo8 = New TelmeVik.MyHistoryCombo
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.chk褥瘡 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo6 = New TelmeVik.MyHistoryCombo
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.chk筋力低下 = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo
        Me.Label31 = New System.Windows.Forms.Label
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.txt体重 = New System.Windows.Forms.TextBox
        Me.txt身長 = New System.Windows.Forms.TextBox
        Me.mtb身長 = New System.Windows.Forms.MaskedTextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.mtb体重 = New System.Windows.Forms.MaskedTextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.RadioButton45 = New System.Windows.Forms.RadioButton
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.CheckBox38 = New System.Windows.Forms.CheckBox
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.gb5 = New System.Windows.Forms.GroupBox
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.gb3 = New System.Windows.Forms.GroupBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.RadioButton35 = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.CheckBox45 = New System.Windows.Forms.CheckBox
        Me.CheckBox59 = New System.Windows.Forms.CheckBox
        Me.CheckBox61 = New System.Windows.Forms.CheckBox
        Me.CheckBox62 = New System.Windows.Forms.CheckBox
        Me.CheckBox63 = New System.Windows.Forms.CheckBox
        Me.CheckBox64 = New System.Windows.Forms.CheckBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.CheckBox65 = New System.Windows.Forms.CheckBox
        Me.CheckBox66 = New System.Windows.Forms.CheckBox
        Me.CheckBox78 = New System.Windows.Forms.CheckBox
        Me.CheckBox79 = New System.Windows.Forms.CheckBox
        Me.CheckBox80 = New System.Windows.Forms.CheckBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.RadioButton88 = New System.Windows.Forms.RadioButton
        Me.RadioButton89 = New System.Windows.Forms.RadioButton
        Me.RadioButton90 = New System.Windows.Forms.RadioButton
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.RadioButton82 = New System.Windows.Forms.RadioButton
        Me.RadioButton83 = New System.Windows.Forms.RadioButton
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.RadioButton86 = New System.Windows.Forms.RadioButton
        Me.RadioButton87 = New System.Windows.Forms.RadioButton
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.RadioButton81 = New System.Windows.Forms.RadioButton
        Me.RadioButton36 = New System.Windows.Forms.RadioButton
        Me.CheckBox87 = New System.Windows.Forms.CheckBox
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.CheckBox86 = New System.Windows.Forms.CheckBox
        Me.CheckBox85 = New System.Windows.Forms.CheckBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.RadioButton84 = New System.Windows.Forms.RadioButton
        Me.RadioButton85 = New System.Windows.Forms.RadioButton
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.RadioButton67 = New System.Windows.Forms.RadioButton
        Me.RadioButton68 = New System.Windows.Forms.RadioButton
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.RadioButton65 = New System.Windows.Forms.RadioButton
        Me.RadioButton66 = New System.Windows.Forms.RadioButton
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.RadioButton61 = New System.Windows.Forms.RadioButton
        Me.RadioButton64 = New System.Windows.Forms.RadioButton
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.RadioButton62 = New System.Windows.Forms.RadioButton
        Me.RadioButton63 = New System.Windows.Forms.RadioButton
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.RadioButton71 = New System.Windows.Forms.RadioButton
        Me.RadioButton69 = New System.Windows.Forms.RadioButton
        Me.RadioButton70 = New System.Windows.Forms.RadioButton
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.CheckBox92 = New System.Windows.Forms.CheckBox
        Me.CheckBox91 = New System.Windows.Forms.CheckBox
        Me.CheckBox90 = New System.Windows.Forms.CheckBox
        Me.CheckBox89 = New System.Windows.Forms.CheckBox
        Me.CheckBox88 = New System.Windows.Forms.CheckBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.CheckBox67 = New System.Windows.Forms.CheckBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.CheckBox77 = New System.Windows.Forms.CheckBox
        Me.CheckBox74 = New System.Windows.Forms.CheckBox
        Me.CheckBox73 = New System.Windows.Forms.CheckBox
        Me.CheckBox72 = New System.Windows.Forms.CheckBox
        Me.CheckBox68 = New System.Windows.Forms.CheckBox
        Me.CheckBox69 = New System.Windows.Forms.CheckBox
        Me.CheckBox70 = New System.Windows.Forms.CheckBox
        Me.CheckBox71 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TransTextbox1 = New TelmeVik.TransTextbox
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.MyDate1 = New TelmeVik.MyDate
        Me.MyDate2 = New TelmeVik.MyDate
        Me.My療養管理_医師向け_計画書PageButton1 = New TelmeVik.My療養管理_医師向け_計画書PageButton
        Me.zip本人 = New TelmeVik.cMy郵便番号
        Me.zip主治医 = New TelmeVik.cMy郵便番号
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.住所.SuspendLayout()
        Me.Pnl_基本情報.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Pnl1.SuspendLayout()
        Me.gb治療内容.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gb切り替えボタン.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.pnl_rbその他の皮膚疾患.SuspendLayout()
        Me.pnl_rb褥瘡.SuspendLayout()
        Me.pnl_rb関節の痛み.SuspendLayout()
        Me.pnl_rb関節拘縮.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.pnl_rb麻痺その他.SuspendLayout()
        Me.pnl_rb左下肢.SuspendLayout()
        Me.pnl_rb左上肢.SuspendLayout()
        Me.pnl_rb右下肢.SuspendLayout()
        Me.pnl_rb筋力低下.SuspendLayout()
        Me.pnl_rb右上肢.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.gb5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(735, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "作成状況"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(794, 78)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(182, 20)
        Me.cmb計画作成日.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(226, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 141
        Me.Label5.Text = "～"
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn複写
        '
        Me.btn複写.Location = New System.Drawing.Point(12, 17)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(125, 24)
        Me.btn複写.TabIndex = 0
        Me.btn複写.Text = "利用者情報から複写"
        Me.btn複写.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(14, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 163
        Me.Label2.Text = "被保険者番号"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "保険者番号"
        '
        'btn主治医
        '
        Me.btn主治医.Location = New System.Drawing.Point(12, 19)
        Me.btn主治医.Name = "btn主治医"
        Me.btn主治医.Size = New System.Drawing.Size(60, 24)
        Me.btn主治医.TabIndex = 0
        Me.btn主治医.Text = "主治医"
        Me.btn主治医.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(95, 42)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(170, 20)
        Me.ComboBox2.TabIndex = 165
        Me.ComboBox2.Tag = "保険者番号,varchar,50"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(95, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(75, 20)
        Me.TextBox1.TabIndex = 164
        Me.TextBox1.Tag = "被保険者番号,varchar,10"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(95, 68)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox3.TabIndex = 143
        Me.ComboBox3.Tag = "要介護度,varchar,50"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(36, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 142
        Me.Label3.Text = "要介護度"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "認定有効期間"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.zip主治医)
        Me.GroupBox4.Controls.Add(Me.btn歯科医)
        Me.GroupBox4.Controls.Add(Me.cmb主治医_病院名)
        Me.GroupBox4.Controls.Add(Me.hist市区町村_主治医)
        Me.GroupBox4.Controls.Add(Me.btn主治医)
        Me.GroupBox4.Controls.Add(Me.hist都道府県_主治医)
        Me.GroupBox4.Controls.Add(Me.fax主治医)
        Me.GroupBox4.Controls.Add(Me.tel主治医)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txt医師名)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txt住所１_主治医)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 132)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(925, 100)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "主治医連絡先"
        '
        'btn歯科医
        '
        Me.btn歯科医.Location = New System.Drawing.Point(12, 51)
        Me.btn歯科医.Name = "btn歯科医"
        Me.btn歯科医.Size = New System.Drawing.Size(60, 24)
        Me.btn歯科医.TabIndex = 1
        Me.btn歯科医.Text = "歯科医"
        Me.btn歯科医.UseVisualStyleBackColor = True
        '
        'cmb主治医_病院名
        '
        Me.cmb主治医_病院名.FormattingEnabled = True
        Me.cmb主治医_病院名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb主治医_病院名.Location = New System.Drawing.Point(160, 44)
        Me.cmb主治医_病院名.Name = "cmb主治医_病院名"
        Me.cmb主治医_病院名.Size = New System.Drawing.Size(230, 20)
        Me.cmb主治医_病院名.TabIndex = 3
        Me.cmb主治医_病院名.Tag = "医療機関名,varchar,100"
        Me.ToolTip1.SetToolTip(Me.cmb主治医_病院名, "業所情報に「31.居宅療養管理指導」として登録した")
        '
        'hist市区町村_主治医
        '
        Me.hist市区町村_主治医._MyMax漢字文字数 = 0
        Me.hist市区町村_主治医._Myかな漢字モード = True
        Me.hist市区町村_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_主治医._Myツールチップ = Nothing
        Me.hist市区町村_主治医._Myデータ取得または設定 = ""
        Me.hist市区町村_主治医._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_主治医.BackColor = System.Drawing.Color.White
        Me.hist市区町村_主治医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_主治医.Location = New System.Drawing.Point(581, 19)
        Me.hist市区町村_主治医.Name = "hist市区町村_主治医"
        Me.hist市区町村_主治医.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_主治医.TabIndex = 6
        Me.hist市区町村_主治医.Tag = "医療機関住所_市区町村,varchar,25"
        '
        'hist都道府県_主治医
        '
        Me.hist都道府県_主治医._MyMax漢字文字数 = 0
        Me.hist都道府県_主治医._Myかな漢字モード = True
        Me.hist都道府県_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_主治医._Myツールチップ = Nothing
        Me.hist都道府県_主治医._Myデータ取得または設定 = ""
        Me.hist都道府県_主治医._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_主治医.BackColor = System.Drawing.Color.White
        Me.hist都道府県_主治医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_主治医.Location = New System.Drawing.Point(492, 19)
        Me.hist都道府県_主治医.Name = "hist都道府県_主治医"
        Me.hist都道府県_主治医.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_主治医.TabIndex = 5
        Me.hist都道府県_主治医.Tag = "医療機関住所_都道府県,varchar,25"
        '
        'fax主治医
        '
        Me.fax主治医._My電話番号 = ""
        Me.fax主治医.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fax主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.fax主治医.Location = New System.Drawing.Point(599, 70)
        Me.fax主治医.Name = "fax主治医"
        Me.fax主治医.Size = New System.Drawing.Size(85, 22)
        Me.fax主治医.TabIndex = 9
        Me.fax主治医.Tag = "医療機関FAX,varchar,18"
        '
        'tel主治医
        '
        Me.tel主治医._My電話番号 = ""
        Me.tel主治医.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel主治医.Location = New System.Drawing.Point(474, 70)
        Me.tel主治医.Name = "tel主治医"
        Me.tel主治医.Size = New System.Drawing.Size(85, 22)
        Me.tel主治医.TabIndex = 8
        Me.tel主治医.Tag = "医療機関TEL,varchar,18"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(84, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "医療機関名"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(84, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "医師氏名"
        '
        'txt医師名
        '
        Me.txt医師名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt医師名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt医師名.Location = New System.Drawing.Point(160, 19)
        Me.txt医師名.Name = "txt医師名"
        Me.txt医師名.Size = New System.Drawing.Size(112, 20)
        Me.txt医師名.TabIndex = 2
        Me.txt医師名.Tag = "医師氏名,varchar,25"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(566, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "FAX"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(443, 73)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 12)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "TEL"
        '
        'txt住所１_主治医
        '
        Me.txt住所１_主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_主治医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_主治医.Location = New System.Drawing.Point(426, 44)
        Me.txt住所１_主治医.Name = "txt住所１_主治医"
        Me.txt住所１_主治医.Size = New System.Drawing.Size(451, 20)
        Me.txt住所１_主治医.TabIndex = 7
        Me.txt住所１_主治医.Tag = "医療機関住所_その他,varchar,100"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(409, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "〒"
        '
        '住所
        '
        Me.住所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.住所.Controls.Add(Me.zip本人)
        Me.住所.Controls.Add(Me.txt本人_住所_その他1)
        Me.住所.Controls.Add(Me.hist市区町村_本人)
        Me.住所.Controls.Add(Me.hist都道府県_本人)
        Me.住所.Controls.Add(Me.btn複写)
        Me.住所.Controls.Add(Me.tel本人)
        Me.住所.Controls.Add(Me.Label23)
        Me.住所.Controls.Add(Me.txt本人_住所_その他2)
        Me.住所.Controls.Add(Me.Label24)
        Me.住所.Location = New System.Drawing.Point(7, 54)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(925, 74)
        Me.住所.TabIndex = 1
        Me.住所.TabStop = False
        Me.住所.Text = "申請者連絡先"
        '
        'txt本人_住所_その他1
        '
        Me.txt本人_住所_その他1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人_住所_その他1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt本人_住所_その他1.Location = New System.Drawing.Point(460, 17)
        Me.txt本人_住所_その他1.Name = "txt本人_住所_その他1"
        Me.txt本人_住所_その他1.Size = New System.Drawing.Size(314, 20)
        Me.txt本人_住所_その他1.TabIndex = 4
        Me.txt本人_住所_その他1.Tag = "申請者住所_その他,varchar,100"
        '
        'hist市区町村_本人
        '
        Me.hist市区町村_本人._MyMax漢字文字数 = 25
        Me.hist市区町村_本人._Myかな漢字モード = True
        Me.hist市区町村_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_本人._Myツールチップ = Nothing
        Me.hist市区町村_本人._Myデータ取得または設定 = ""
        Me.hist市区町村_本人._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_本人.BackColor = System.Drawing.Color.White
        Me.hist市区町村_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_本人.Location = New System.Drawing.Point(317, 17)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_本人.TabIndex = 3
        Me.hist市区町村_本人.Tag = "申請者住所_市区町村,varchar,25"
        '
        'hist都道府県_本人
        '
        Me.hist都道府県_本人._MyMax漢字文字数 = 25
        Me.hist都道府県_本人._Myかな漢字モード = True
        Me.hist都道府県_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_本人._Myツールチップ = Nothing
        Me.hist都道府県_本人._Myデータ取得または設定 = ""
        Me.hist都道府県_本人._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_本人.BackColor = System.Drawing.Color.White
        Me.hist都道府県_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_本人.Location = New System.Drawing.Point(228, 17)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_本人.TabIndex = 2
        Me.hist都道府県_本人.Tag = "申請者住所_都道府県,varchar,25"
        '
        'tel本人
        '
        Me.tel本人._My電話番号 = ""
        Me.tel本人.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel本人.Location = New System.Drawing.Point(832, 18)
        Me.tel本人.Name = "tel本人"
        Me.tel本人.Size = New System.Drawing.Size(85, 23)
        Me.tel本人.TabIndex = 6
        Me.tel本人.Tag = "申請者TEL,varchar,18"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(805, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 12)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "TEL"
        '
        'txt本人_住所_その他2
        '
        Me.txt本人_住所_その他2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人_住所_その他2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt本人_住所_その他2.Location = New System.Drawing.Point(460, 39)
        Me.txt本人_住所_その他2.Name = "txt本人_住所_その他2"
        Me.txt本人_住所_その他2.Size = New System.Drawing.Size(314, 20)
        Me.txt本人_住所_その他2.TabIndex = 5
        Me.txt本人_住所_その他2.Tag = "申請者住所_その他2,varchar,100"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(143, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "〒"
        '
        'Pnl_基本情報
        '
        Me.Pnl_基本情報.AutoScroll = True
        Me.Pnl_基本情報.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl_基本情報.Controls.Add(Me.GroupBox25)
        Me.Pnl_基本情報.Controls.Add(Me.GroupBox2)
        Me.Pnl_基本情報.Controls.Add(Me.GroupBox12)
        Me.Pnl_基本情報.Controls.Add(Me.GroupBox1)
        Me.Pnl_基本情報.Controls.Add(Me.GroupBox4)
        Me.Pnl_基本情報.Controls.Add(Me.住所)
        Me.Pnl_基本情報.Location = New System.Drawing.Point(21, 73)
        Me.Pnl_基本情報.Name = "Pnl_基本情報"
        Me.Pnl_基本情報.Size = New System.Drawing.Size(964, 438)
        Me.Pnl_基本情報.TabIndex = 0
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.MyDate4)
        Me.GroupBox25.Location = New System.Drawing.Point(746, 6)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(183, 47)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "記入年月日"
        '
        'MyDate4
        '
        Me.MyDate4._MyIsReadOnly = False
        Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate4._MyIsボタン表示 = True
        Me.MyDate4._My日付 = New Date(CType(0, Long))
        Me.MyDate4.BackColor = System.Drawing.Color.White
        Me.MyDate4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate4.Location = New System.Drawing.Point(32, 19)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(125, 19)
        Me.MyDate4.TabIndex = 0
        Me.MyDate4.Tag = "記入年月日,datetime"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 332)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(900, 98)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "（３）他科受診の有無"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "（有の場合）→"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(609, 69)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(149, 20)
        Me.TextBox2.TabIndex = 15
        Me.TextBox2.Tag = "他科受診_その他_内容,varchar,20"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(585, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "（　　　　　　　　　　　　　　）"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(528, 71)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox8.TabIndex = 14
        Me.CheckBox8.Tag = "他科受診_その他"
        Me.CheckBox8.Text = "その他"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(476, 71)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox9.TabIndex = 13
        Me.CheckBox9.Tag = "他科受診_歯科"
        Me.CheckBox9.Text = "歯科"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(326, 71)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(144, 16)
        Me.CheckBox10.TabIndex = 12
        Me.CheckBox10.Tag = "他科受診_リハビリテーション科"
        Me.CheckBox10.Text = "リハビリテーション科"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(236, 71)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox11.TabIndex = 11
        Me.CheckBox11.Tag = "他科受診_耳鼻咽喉科"
        Me.CheckBox11.Text = "耳鼻咽喉科"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(182, 71)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox12.TabIndex = 10
        Me.CheckBox12.Tag = "他科受診_眼科"
        Me.CheckBox12.Text = "眼科"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(117, 71)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox13.TabIndex = 9
        Me.CheckBox13.Tag = "他科受診_婦人科"
        Me.CheckBox13.Text = "婦人科"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(516, 49)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox5.TabIndex = 8
        Me.CheckBox5.Tag = "他科受診_泌尿器科"
        Me.CheckBox5.Text = "泌尿器科"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(455, 49)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox6.TabIndex = 7
        Me.CheckBox6.Tag = "他科受診_皮膚科"
        Me.CheckBox6.Text = "皮膚科"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(367, 49)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.Tag = "他科受診_脳神経外科"
        Me.CheckBox7.Text = "脳神経外科"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(289, 49)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox3.TabIndex = 5
        Me.CheckBox3.Tag = "他科受診_整形外科"
        Me.CheckBox3.Text = "整形外科"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(236, 49)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Tag = "他科受診_外科"
        Me.CheckBox4.Text = "外科"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(170, 49)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox2.TabIndex = 3
        Me.CheckBox2.Tag = "他科受診_精神科"
        Me.CheckBox2.Text = "精神科"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(117, 49)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Tag = "他科受診_内科"
        Me.CheckBox1.Text = "内科"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton1.Location = New System.Drawing.Point(75, 24)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "他科受診_有無,varchar,10,有"
        Me.RadioButton1.Text = "有"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
