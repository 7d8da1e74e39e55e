Partial Class f基本調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.cmb調査票作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.hist市区町村_利用者住所 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県_利用者住所 = New TelmeVik.MyHistoryCombo
        Me.zip利用者住所 = New cMy郵便番号
        Me.txt利用者_住所 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.MyDate3 = New TelmeVik.MyDate
        Me.NameKanaPanel = New System.Windows.Forms.Label
        Me.NamePanel = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo
        Me.txtフリガナ = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.My家族図_画面用1 = New TelmeVik.My家族図_画面用
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox
        Me.date生年月日 = New TelmeVik.MyDate
        Me.cmb作成担当者 = New System.Windows.Forms.ComboBox
        Me.MyDate2 = New TelmeVik.MyDate
        Me.MyDate1 = New TelmeVik.MyDate
        Me.cmb介護区分 = New System.Windows.Forms.ComboBox
        Me.Date有効FROM = New TelmeVik.MyDate
        Me.Date有効TO = New TelmeVik.MyDate
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.MyHistoryCombo19 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo20 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo21 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo22 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo23 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo24 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo25 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo26 = New TelmeVik.MyHistoryCombo
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.RadioButton64 = New System.Windows.Forms.RadioButton
        Me.RadioButton65 = New System.Windows.Forms.RadioButton
        Me.RadioButton66 = New System.Windows.Forms.RadioButton
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.RadioButton61 = New System.Windows.Forms.RadioButton
        Me.RadioButton62 = New System.Windows.Forms.RadioButton
        Me.RadioButton63 = New System.Windows.Forms.RadioButton
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.RadioButton58 = New System.Windows.Forms.RadioButton
        Me.RadioButton59 = New System.Windows.Forms.RadioButton
        Me.RadioButton60 = New System.Windows.Forms.RadioButton
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.RadioButton55 = New System.Windows.Forms.RadioButton
        Me.RadioButton56 = New System.Windows.Forms.RadioButton
        Me.RadioButton57 = New System.Windows.Forms.RadioButton
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.RadioButton53 = New System.Windows.Forms.RadioButton
        Me.RadioButton54 = New System.Windows.Forms.RadioButton
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.RadioButton51 = New System.Windows.Forms.RadioButton
        Me.RadioButton52 = New System.Windows.Forms.RadioButton
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.RadioButton49 = New System.Windows.Forms.RadioButton
        Me.RadioButton50 = New System.Windows.Forms.RadioButton
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.RadioButton47 = New System.Windows.Forms.RadioButton
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.RadioButton45 = New System.Windows.Forms.RadioButton
        Me.RadioButton46 = New System.Windows.Forms.RadioButton
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Label31 = New System.Windows.Forms.Label
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.btn複写 = New System.Windows.Forms.Button
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.MyHistoryCombo15 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo14 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo13 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo12 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo11 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo9 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo10 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo8 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo7 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo6 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo5 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.RadioButton35 = New System.Windows.Forms.RadioButton
        Me.RadioButton36 = New System.Windows.Forms.RadioButton
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.txt利用者氏名 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.hist市区町村_主治医 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県_主治医 = New TelmeVik.MyHistoryCombo
        Me.zip主治医 = New cMy郵便番号
        Me.txt主治医住所 = New System.Windows.Forms.TextBox
        Me.txt主治医TEL = New TelmeVik.MyTel
        Me.cmb主治医名 = New TelmeVik.MyHistoryCombo
        Me.cmb主治医施設 = New TelmeVik.MyHistoryCombo
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.生年月日 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo31 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo32 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo33 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo34 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo35 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo36 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo37 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo30 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo27 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo28 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo29 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo18 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo17 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo16 = New TelmeVik.MyHistoryCombo
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rb男性 = New System.Windows.Forms.RadioButton
        Me.rb女性 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.hist市区町村_緊急 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県_緊急 = New TelmeVik.MyHistoryCombo
        Me.Zip緊急連絡先 = New cMy郵便番号
        Me.txt緊急住所 = New System.Windows.Forms.TextBox
        Me.txt緊急TEL = New TelmeVik.MyTel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txt緊急氏名 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmb支援事業所名 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txt利用者TEL = New TelmeVik.MyTel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'btn保存
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        'btn新規
        Me.btn新規.Location = New System.Drawing.Point(736, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        'cmb調査票作成日
        Me.cmb調査票作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb調査票作成日.FormattingEnabled = True
        Me.cmb調査票作成日.Location = New System.Drawing.Point(837, 85)
        Me.cmb調査票作成日.Name = "cmb調査票作成日"
        Me.cmb調査票作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmb調査票作成日.TabIndex = 4
        'btn印刷
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        'btn削除
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        'Panel1
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(18, 115)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(964, 525)
        Me.Panel1.TabIndex = 5
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.hist市区町村_利用者住所)
        Me.Panel2.Controls.Add(Me.hist都道府県_利用者住所)
        Me.Panel2.Controls.Add(Me.zip利用者住所)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.MyDate3)
        Me.Panel2.Controls.Add(Me.NameKanaPanel)
        Me.Panel2.Controls.Add(Me.NamePanel)
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.GroupBox12)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.txtフリガナ)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Controls.Add(Me.txt被保険者番号)
        Me.Panel2.Controls.Add(Me.date生年月日)
        Me.Panel2.Controls.Add(Me.cmb作成担当者)
        Me.Panel2.Controls.Add(Me.MyDate2)
        Me.Panel2.Controls.Add(Me.MyDate1)
        Me.Panel2.Controls.Add(Me.cmb介護区分)
        Me.Panel2.Controls.Add(Me.Date有効FROM)
        Me.Panel2.Controls.Add(Me.Date有効TO)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Panel28)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.btn複写)
        Me.Panel2.Controls.Add(Me.Panel17)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.txt利用者氏名)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.生年月日)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.txt利用者_住所)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.cmb支援事業所名)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.txt利用者TEL)
        Me.Panel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(943, 1083)
        Me.Panel2.TabIndex = 0
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(67, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "〒"
        'hist市区町村_利用者住所
        Me.hist市区町村_利用者住所._MyMax漢字文字数 = 25
        Me.hist市区町村_利用者住所._Myかな漢字モード = True
        Me.hist市区町村_利用者住所._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_利用者住所._Myツールチップ = Nothing
        Me.hist市区町村_利用者住所._Myデータ取得または設定 = ""
        Me.hist市区町村_利用者住所._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_利用者住所.BackColor = System.Drawing.Color.White
        Me.hist市区町村_利用者住所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_利用者住所.Location = New System.Drawing.Point(248, 86)
        Me.hist市区町村_利用者住所.Name = "hist市区町村_利用者住所"
        Me.hist市区町村_利用者住所.Size = New System.Drawing.Size(127, 20)
        Me.hist市区町村_利用者住所.TabIndex = 270
        Me.hist市区町村_利用者住所.Tag = "利用者住所_市区町村,varchar,50"
        'hist都道府県_利用者住所
        Me.hist都道府県_利用者住所._MyMax漢字文字数 = 25
        Me.hist都道府県_利用者住所._Myかな漢字モード = True
        Me.hist都道府県_利用者住所._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_利用者住所._Myツールチップ = Nothing
        Me.hist都道府県_利用者住所._Myデータ取得または設定 = ""
        Me.hist都道府県_利用者住所._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_利用者住所.BackColor = System.Drawing.Color.White
        Me.hist都道府県_利用者住所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_利用者住所.Location = New System.Drawing.Point(159, 86)
        Me.hist都道府県_利用者住所.Name = "hist都道府県_利用者住所"
        Me.hist都道府県_利用者住所.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_利用者住所.TabIndex = 269
        Me.hist都道府県_利用者住所.Tag = "利用者住所_都道府県,varchar,50"
        'zip利用者住所
        Me.zip利用者住所._My郵便番号 = ""
        Me.zip利用者住所._p入力_住所 = Me.txt利用者_住所
        Me.zip利用者住所._p入力_市区町村 = Me.hist市区町村_利用者住所
        Me.zip利用者住所._p入力_都道府県 = Me.hist都道府県_利用者住所
        Me.zip利用者住所.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip利用者住所.is郵便番号住所取得可能 = False
        Me.zip利用者住所.Location = New System.Drawing.Point(88, 86)
        Me.zip利用者住所.Name = "zip利用者住所"
        Me.zip利用者住所.Size = New System.Drawing.Size(63, 20)
        Me.zip利用者住所.TabIndex = 268
        Me.zip利用者住所.Tag = "利用者_郵便番号,varchar,8"
        'txt利用者_住所
        Me.txt利用者_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者_住所.Location = New System.Drawing.Point(64, 112)
        Me.txt利用者_住所.Name = "txt利用者_住所"
        Me.txt利用者_住所.Size = New System.Drawing.Size(311, 19)
        Me.txt利用者_住所.TabIndex = 6
        Me.txt利用者_住所.Tag = "利用者_住所,varchar,100"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(685, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(113, 12)
        Me.Label25.TabIndex = 267
        Me.Label25.Text = "調査票作成・変更日"
        'MyDate3
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(804, 13)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.MyDate3.TabIndex = 266
        Me.MyDate3.Tag = "基本調査票_作成日,datetime"
        'NameKanaPanel
        Me.NameKanaPanel.BackColor = System.Drawing.Color.White
        Me.NameKanaPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NameKanaPanel.Location = New System.Drawing.Point(64, 33)
        Me.NameKanaPanel.Name = "NameKanaPanel"
        Me.NameKanaPanel.Size = New System.Drawing.Size(113, 20)
        Me.NameKanaPanel.TabIndex = 265
        Me.NameKanaPanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'NamePanel
        Me.NamePanel.BackColor = System.Drawing.Color.White
        Me.NamePanel.Location = New System.Drawing.Point(64, 58)
        Me.NamePanel.Name = "NamePanel"
        Me.NamePanel.Size = New System.Drawing.Size(113, 20)
        Me.NamePanel.TabIndex = 264
        Me.NamePanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'GroupBox14
        Me.GroupBox14.Controls.Add(Me.ComboBox2)
        Me.GroupBox14.Controls.Add(Me.ComboBox1)
        Me.GroupBox14.Controls.Add(Me.Label24)
        Me.GroupBox14.Controls.Add(Me.Label16)
        Me.GroupBox14.Location = New System.Drawing.Point(499, 920)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(318, 43)
        Me.GroupBox14.TabIndex = 42
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "日常生活自立度判定基準"
        'ComboBox2
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(236, 16)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox2.TabIndex = 5
        Me.ComboBox2.Tag = "認知症度,varchar,50"
        'ComboBox1
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(92, 17)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(73, 20)
        Me.ComboBox1.TabIndex = 4
        Me.ComboBox1.Tag = "寝たきり度,varchar,50"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(178, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "認知症度"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(16, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "寝たきり度"
        'GroupBox13
        Me.GroupBox13.Controls.Add(Me.RadioButton1)
        Me.GroupBox13.Controls.Add(Me.RadioButton3)
        Me.GroupBox13.Location = New System.Drawing.Point(378, 918)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(107, 44)
        Me.GroupBox13.TabIndex = 41
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "生活保護"
        'RadioButton1
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(17, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "生活保護,varchar,10,有"
        Me.RadioButton1.Text = "有"
        Me.RadioButton1.UseVisualStyleBackColor = True
        'RadioButton3
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(64, 19)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "生活保護,varchar,10,無"
        Me.RadioButton3.Text = "無"
        Me.RadioButton3.UseVisualStyleBackColor = True
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.TextBox14)
        Me.GroupBox12.Controls.Add(Me.TextBox15)
        Me.GroupBox12.Controls.Add(Me.Label54)
        Me.GroupBox12.Controls.Add(Me.Label55)
        Me.GroupBox12.Location = New System.Drawing.Point(247, 917)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(119, 44)
        Me.GroupBox12.TabIndex = 40
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "身体障害者手帳"
        'TextBox14
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox14.Location = New System.Drawing.Point(69, 16)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(23, 20)
        Me.TextBox14.TabIndex = 17
        Me.TextBox14.Tag = "身体障害者手帳_級,varchar,6"
        'TextBox15
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox15.Location = New System.Drawing.Point(17, 16)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(23, 20)
        Me.TextBox15.TabIndex = 15
        Me.TextBox15.Tag = "身体障害者手帳_種,varchar,6"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(96, 20)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(17, 12)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "級"
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(46, 20)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(17, 12)
        Me.Label55.TabIndex = 16
        Me.Label55.Text = "種"
        'GroupBox11
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox11.Location = New System.Drawing.Point(10, 916)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(227, 44)
        Me.GroupBox11.TabIndex = 39
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "医療保険：種別"
        'MyHistoryCombo1
        Me.MyHistoryCombo1._MyMax漢字文字数 = 30
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "医療保険"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(14, 17)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(202, 20)
        Me.MyHistoryCombo1.TabIndex = 2
        Me.MyHistoryCombo1.Tag = "医療保険,varchar,30"
        'txtフリガナ
        Me.txtフリガナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtフリガナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtフリガナ.Location = New System.Drawing.Point(65, 35)
        Me.txtフリガナ.Name = "txtフリガナ"
        Me.txtフリガナ.Size = New System.Drawing.Size(112, 20)
        Me.txtフリガナ.TabIndex = 2
        Me.txtフリガナ.Tag = "フリガナ,varchar,28"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "フリガナ"
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.My家族図_画面用1)
        Me.GroupBox5.Location = New System.Drawing.Point(14, 205)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(290, 245)
        Me.GroupBox5.TabIndex = 16
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "家族構成図"
        'My家族図_画面用1
        Me.My家族図_画面用1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My家族図_画面用1.Location = New System.Drawing.Point(10, 17)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(266, 224)
        Me.My家族図_画面用1.TabIndex = 0
        Me.My家族図_画面用1.TabStop = False
        Me.My家族図_画面用1.Tag = "家族図,varchar,700"
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.TextBox7)
        Me.GroupBox10.Location = New System.Drawing.Point(10, 848)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(522, 58)
        Me.GroupBox10.TabIndex = 24
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "その他（職歴・趣味）"
        'TextBox7
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(15, 18)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(490, 33)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Tag = "その他,varchar,160"
        'txt被保険者番号
        Me.txt被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保険者番号.Location = New System.Drawing.Point(94, 148)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(79, 20)
        Me.txt被保険者番号.TabIndex = 8
        Me.txt被保険者番号.Tag = "被保険者番号,varchar,20"
        'date生年月日
        Me.date生年月日._MyIsReadOnly = False
        Me.date生年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date生年月日._MyIsボタン表示 = True
        Me.date生年月日._My日付 = New Date(CType(0, Long))
        Me.date生年月日.BackColor = System.Drawing.Color.White
        Me.date生年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date生年月日.Location = New System.Drawing.Point(382, 60)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Size = New System.Drawing.Size(125, 19)
        Me.date生年月日.TabIndex = 5
        Me.date生年月日.Tag = "利用者_生年月日,datetime"
        'cmb作成担当者
        Me.cmb作成担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb作成担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb作成担当者.FormattingEnabled = True
        Me.cmb作成担当者.Location = New System.Drawing.Point(490, 176)
        Me.cmb作成担当者.Name = "cmb作成担当者"
        Me.cmb作成担当者.Size = New System.Drawing.Size(127, 20)
        Me.cmb作成担当者.TabIndex = 13
        Me.cmb作成担当者.Tag = "計画作成者コード,varchar,50"
        'MyDate2
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(804, 148)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 14
        Me.MyDate2.Tag = "初回計画作成日,datetime"
        'MyDate1
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(804, 177)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 15
        Me.MyDate1.Tag = "S計画変更日,datetime"
        'cmb介護区分
        Me.cmb介護区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護区分.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb介護区分.FormattingEnabled = True
        Me.cmb介護区分.Location = New System.Drawing.Point(250, 148)
        Me.cmb介護区分.Name = "cmb介護区分"
        Me.cmb介護区分.Size = New System.Drawing.Size(84, 21)
        Me.cmb介護区分.TabIndex = 9
        Me.cmb介護区分.Tag = "介護区分,varchar,16"
        'Date有効FROM
        Me.Date有効FROM._MyIsReadOnly = False
        Me.Date有効FROM._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効FROM._MyIsボタン表示 = True
        Me.Date有効FROM._My日付 = New Date(CType(0, Long))
        Me.Date有効FROM.BackColor = System.Drawing.Color.White
        Me.Date有効FROM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効FROM.Location = New System.Drawing.Point(422, 148)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.Date有効FROM.TabIndex = 10
        Me.Date有効FROM.Tag = "有効FROM,datetime"
        'Date有効TO
        Me.Date有効TO._MyIsReadOnly = False
        Me.Date有効TO._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効TO._MyIsボタン表示 = True
        Me.Date有効TO._My日付 = New Date(CType(0, Long))
        Me.Date有効TO.BackColor = System.Drawing.Color.White
        Me.Date有効TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効TO.Location = New System.Drawing.Point(574, 148)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        Me.Date有効TO.TabIndex = 11
        Me.Date有効TO.Tag = "有効TO,datetime"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(316, 410)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 58)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "必要サービス"
        'TextBox4
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(13, 18)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(346, 33)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "希望サービス,varchar,112"
        'Panel28
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.MyHistoryCombo19)
        Me.Panel28.Controls.Add(Me.MyHistoryCombo20)
        Me.Panel28.Controls.Add(Me.MyHistoryCombo21)
        Me.Panel28.Controls.Add(Me.MyHistoryCombo22)
        Me.Panel28.Controls.Add(Me.MyHistoryCombo23)
        Me.Panel28.Controls.Add(Me.MyHistoryCombo24)
        Me.Panel28.Controls.Add(Me.MyHistoryCombo25)
        Me.Panel28.Controls.Add(Me.MyHistoryCombo26)
        Me.Panel28.Controls.Add(Me.Panel42)
        Me.Panel28.Controls.Add(Me.Panel41)
        Me.Panel28.Controls.Add(Me.Panel40)
        Me.Panel28.Controls.Add(Me.Panel39)
        Me.Panel28.Controls.Add(Me.Panel38)
        Me.Panel28.Controls.Add(Me.Panel37)
        Me.Panel28.Controls.Add(Me.Panel35)
        Me.Panel28.Controls.Add(Me.Panel30)
        Me.Panel28.Controls.Add(Me.Label21)
        Me.Panel28.Controls.Add(Me.Label26)
        Me.Panel28.Controls.Add(Me.Label96)
        Me.Panel28.Controls.Add(Me.Label95)
        Me.Panel28.Controls.Add(Me.Panel32)
        Me.Panel28.Controls.Add(Me.Panel43)
        Me.Panel28.Controls.Add(Me.Panel44)
        Me.Panel28.Controls.Add(Me.Panel45)
        Me.Panel28.Controls.Add(Me.Panel46)
        Me.Panel28.Controls.Add(Me.Label31)
        Me.Panel28.Controls.Add(Me.Panel47)
        Me.Panel28.Controls.Add(Me.Label64)
        Me.Panel28.Controls.Add(Me.Label32)
        Me.Panel28.Controls.Add(Me.Label66)
        Me.Panel28.Controls.Add(Me.Label70)
        Me.Panel28.Controls.Add(Me.Label36)
        Me.Panel28.Controls.Add(Me.Label80)
        Me.Panel28.Controls.Add(Me.Label74)
        Me.Panel28.Controls.Add(Me.Label37)
        Me.Panel28.Controls.Add(Me.Label75)
        Me.Panel28.Controls.Add(Me.Label38)
        Me.Panel28.Controls.Add(Me.Label76)
        Me.Panel28.Controls.Add(Me.Label41)
        Me.Panel28.Controls.Add(Me.Label44)
        Me.Panel28.Controls.Add(Me.Label78)
        Me.Panel28.Location = New System.Drawing.Point(462, 474)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(476, 368)
        Me.Panel28.TabIndex = 23
        'MyHistoryCombo19
        Me.MyHistoryCombo19._MyMax漢字文字数 = 15
        Me.MyHistoryCombo19._Myかな漢字モード = True
        Me.MyHistoryCombo19._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo19._Myツールチップ = Nothing
        Me.MyHistoryCombo19._Myデータ取得または設定 = ""
        Me.MyHistoryCombo19._Myヒストリ項目名 = "基本調査(備考_掃除と洗濯)"
        Me.MyHistoryCombo19.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo19.Location = New System.Drawing.Point(326, 327)
        Me.MyHistoryCombo19.Name = "MyHistoryCombo19"
        Me.MyHistoryCombo19.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo19.TabIndex = 21
        Me.MyHistoryCombo19.Tag = "備考_掃除と洗濯,varchar,20"
        'MyHistoryCombo20
        Me.MyHistoryCombo20._MyMax漢字文字数 = 15
        Me.MyHistoryCombo20._Myかな漢字モード = True
        Me.MyHistoryCombo20._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo20._Myツールチップ = Nothing
        Me.MyHistoryCombo20._Myデータ取得または設定 = ""
        Me.MyHistoryCombo20._Myヒストリ項目名 = "基本調査(備考_買物と調理)"
        Me.MyHistoryCombo20.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo20.Location = New System.Drawing.Point(326, 277)
        Me.MyHistoryCombo20.Name = "MyHistoryCombo20"
        Me.MyHistoryCombo20.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo20.TabIndex = 18
        Me.MyHistoryCombo20.Tag = "備考_買物と調理,varchar,20"
        'MyHistoryCombo21
        Me.MyHistoryCombo21._MyMax漢字文字数 = 15
        Me.MyHistoryCombo21._Myかな漢字モード = True
        Me.MyHistoryCombo21._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo21._Myツールチップ = Nothing
        Me.MyHistoryCombo21._Myデータ取得または設定 = ""
        Me.MyHistoryCombo21._Myヒストリ項目名 = "基本調査(備考_認知症)"
        Me.MyHistoryCombo21.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo21.Location = New System.Drawing.Point(327, 237)
        Me.MyHistoryCombo21.Name = "MyHistoryCombo21"
        Me.MyHistoryCombo21.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo21.TabIndex = 15
        Me.MyHistoryCombo21.Tag = "備考_認知症と問題行動,varchar,20"
        'MyHistoryCombo22
        Me.MyHistoryCombo22._MyMax漢字文字数 = 15
        Me.MyHistoryCombo22._Myかな漢字モード = True
        Me.MyHistoryCombo22._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo22._Myツールチップ = Nothing
        Me.MyHistoryCombo22._Myデータ取得または設定 = ""
        Me.MyHistoryCombo22._Myヒストリ項目名 = "基本調査(備考_嗜好)"
        Me.MyHistoryCombo22.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo22.Location = New System.Drawing.Point(326, 206)
        Me.MyHistoryCombo22.Name = "MyHistoryCombo22"
        Me.MyHistoryCombo22.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo22.TabIndex = 12
        Me.MyHistoryCombo22.Tag = "備考_嗜好,varchar,20"
        'MyHistoryCombo23
        Me.MyHistoryCombo23._MyMax漢字文字数 = 15
        Me.MyHistoryCombo23._Myかな漢字モード = True
        Me.MyHistoryCombo23._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo23._Myツールチップ = Nothing
        Me.MyHistoryCombo23._Myデータ取得または設定 = ""
        Me.MyHistoryCombo23._Myヒストリ項目名 = "基本調査(備考_言語)"
        Me.MyHistoryCombo23.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo23.Location = New System.Drawing.Point(326, 164)
        Me.MyHistoryCombo23.Name = "MyHistoryCombo23"
        Me.MyHistoryCombo23.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo23.TabIndex = 9
        Me.MyHistoryCombo23.Tag = "備考_言語,varchar,20"
        'MyHistoryCombo24
        Me.MyHistoryCombo24._MyMax漢字文字数 = 15
        Me.MyHistoryCombo24._Myかな漢字モード = True
        Me.MyHistoryCombo24._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo24._Myツールチップ = Nothing
        Me.MyHistoryCombo24._Myデータ取得または設定 = ""
        Me.MyHistoryCombo24._Myヒストリ項目名 = "基本調査(備考_視力と聴力)"
        Me.MyHistoryCombo24.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo24.Location = New System.Drawing.Point(326, 133)
        Me.MyHistoryCombo24.Name = "MyHistoryCombo24"
        Me.MyHistoryCombo24.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo24.TabIndex = 7
        Me.MyHistoryCombo24.Tag = "備考_視力と聴力,varchar,20"
        'MyHistoryCombo25
        Me.MyHistoryCombo25._MyMax漢字文字数 = 15
        Me.MyHistoryCombo25._Myかな漢字モード = True
        Me.MyHistoryCombo25._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo25._Myツールチップ = Nothing
        Me.MyHistoryCombo25._Myデータ取得または設定 = ""
        Me.MyHistoryCombo25._Myヒストリ項目名 = "基本調査(備考_睡眠と更衣)"
        Me.MyHistoryCombo25.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo25.Location = New System.Drawing.Point(326, 79)
        Me.MyHistoryCombo25.Name = "MyHistoryCombo25"
        Me.MyHistoryCombo25.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo25.TabIndex = 4
        Me.MyHistoryCombo25.Tag = "備考_睡眠と更衣,varchar,20"
        'MyHistoryCombo26
        Me.MyHistoryCombo26._MyMax漢字文字数 = 15
        Me.MyHistoryCombo26._Myかな漢字モード = True
        Me.MyHistoryCombo26._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo26._Myツールチップ = Nothing
        Me.MyHistoryCombo26._Myデータ取得または設定 = ""
        Me.MyHistoryCombo26._Myヒストリ項目名 = "基本調査(備考_器具)"
        Me.MyHistoryCombo26.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo26.Location = New System.Drawing.Point(326, 21)
        Me.MyHistoryCombo26.Name = "MyHistoryCombo26"
        Me.MyHistoryCombo26.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo26.TabIndex = 1
        Me.MyHistoryCombo26.Tag = "備考_器具,varchar,20"
        'Panel42
        Me.Panel42.BackColor = System.Drawing.Color.LightGray
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel42.Controls.Add(Me.RadioButton64)
        Me.Panel42.Controls.Add(Me.RadioButton65)
        Me.Panel42.Controls.Add(Me.RadioButton66)
        Me.Panel42.Location = New System.Drawing.Point(42, 337)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(282, 23)
        Me.Panel42.TabIndex = 20
        'RadioButton64
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(148, 2)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton64.TabIndex = 2
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Tag = "洗濯,varchar,20,全介助"
        Me.RadioButton64.Text = "全介助"
        Me.RadioButton64.UseVisualStyleBackColor = True
        'RadioButton65
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton65.TabIndex = 0
        Me.RadioButton65.TabStop = True
        Me.RadioButton65.Tag = "洗濯,varchar,20,自立"
        Me.RadioButton65.Text = "自立"
        Me.RadioButton65.UseVisualStyleBackColor = True
        'RadioButton66
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton66.TabIndex = 1
        Me.RadioButton66.TabStop = True
        Me.RadioButton66.Tag = "洗濯,varchar,20,一部介助"
        Me.RadioButton66.Text = "一部介助"
        Me.RadioButton66.UseVisualStyleBackColor = True
        'Panel41
        Me.Panel41.BackColor = System.Drawing.Color.LightGray
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel41.Controls.Add(Me.RadioButton61)
        Me.Panel41.Controls.Add(Me.RadioButton62)
        Me.Panel41.Controls.Add(Me.RadioButton63)
        Me.Panel41.Location = New System.Drawing.Point(42, 312)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(282, 23)
        Me.Panel41.TabIndex = 19
        'RadioButton61
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(148, 2)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton61.TabIndex = 2
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Tag = "掃除,varchar,20,全介助"
        Me.RadioButton61.Text = "全介助"
        Me.RadioButton61.UseVisualStyleBackColor = True
        'RadioButton62
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton62.TabIndex = 0
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Tag = "掃除,varchar,20,自立"
        Me.RadioButton62.Text = "自立"
        Me.RadioButton62.UseVisualStyleBackColor = True
        'RadioButton63
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton63.TabIndex = 1
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Tag = "掃除,varchar,20,一部介助"
        Me.RadioButton63.Text = "一部介助"
        Me.RadioButton63.UseVisualStyleBackColor = True
        'Panel40
        Me.Panel40.BackColor = System.Drawing.Color.LightGray
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel40.Controls.Add(Me.RadioButton58)
        Me.Panel40.Controls.Add(Me.RadioButton59)
        Me.Panel40.Controls.Add(Me.RadioButton60)
        Me.Panel40.Location = New System.Drawing.Point(42, 287)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(282, 23)
        Me.Panel40.TabIndex = 17
        'RadioButton58
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.Location = New System.Drawing.Point(148, 2)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton58.TabIndex = 2
        Me.RadioButton58.TabStop = True
        Me.RadioButton58.Tag = "調理,varchar,20,全介助"
        Me.RadioButton58.Text = "全介助"
        Me.RadioButton58.UseVisualStyleBackColor = True
        'RadioButton59
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton59.TabIndex = 0
        Me.RadioButton59.TabStop = True
        Me.RadioButton59.Tag = "調理,varchar,20,自立"
        Me.RadioButton59.Text = "自立"
        Me.RadioButton59.UseVisualStyleBackColor = True
        'RadioButton60
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton60.TabIndex = 1
        Me.RadioButton60.TabStop = True
        Me.RadioButton60.Tag = "調理,varchar,20,一部介助"
        Me.RadioButton60.Text = "一部介助"
        Me.RadioButton60.UseVisualStyleBackColor = True
        'Panel39
        Me.Panel39.BackColor = System.Drawing.Color.LightGray
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel39.Controls.Add(Me.RadioButton55)
        Me.Panel39.Controls.Add(Me.RadioButton56)
        Me.Panel39.Controls.Add(Me.RadioButton57)
        Me.Panel39.Location = New System.Drawing.Point(42, 262)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(282, 23)
        Me.Panel39.TabIndex = 16
        'RadioButton55
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(148, 2)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton55.TabIndex = 2
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Tag = "買物,varchar,20,全介助"
        Me.RadioButton55.Text = "全介助"
        Me.RadioButton55.UseVisualStyleBackColor = True
        'RadioButton56
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton56.TabIndex = 0
        Me.RadioButton56.TabStop = True
        Me.RadioButton56.Tag = "買物,varchar,20,自立"
        Me.RadioButton56.Text = "自立"
        Me.RadioButton56.UseVisualStyleBackColor = True
        'RadioButton57
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton57.TabIndex = 1
        Me.RadioButton57.TabStop = True
        Me.RadioButton57.Tag = "買物,varchar,20,一部介助"
        Me.RadioButton57.Text = "一部介助"
        Me.RadioButton57.UseVisualStyleBackColor = True
        'Panel38
        Me.Panel38.BackColor = System.Drawing.Color.LightGray
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel38.Controls.Add(Me.RadioButton53)
        Me.Panel38.Controls.Add(Me.RadioButton54)
        Me.Panel38.Location = New System.Drawing.Point(219, 237)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(102, 23)
        Me.Panel38.TabIndex = 14
        'RadioButton53
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton53.TabIndex = 0
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "問題行動,varchar,20,無し"
        Me.RadioButton53.Text = "無し"
        Me.RadioButton53.UseVisualStyleBackColor = True
        'RadioButton54
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(53, 1)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton54.TabIndex = 1
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Tag = "問題行動,varchar,20,有り"
        Me.RadioButton54.Text = "有り"
        Me.RadioButton54.UseVisualStyleBackColor = True
        'Panel37
        Me.Panel37.BackColor = System.Drawing.Color.LightGray
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel37.Controls.Add(Me.RadioButton51)
        Me.Panel37.Controls.Add(Me.RadioButton52)
        Me.Panel37.Location = New System.Drawing.Point(53, 237)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(102, 23)
        Me.Panel37.TabIndex = 13
        'RadioButton51
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton51.TabIndex = 0
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "認知症,varchar,20,無し"
        Me.RadioButton51.Text = "無し"
        Me.RadioButton51.UseVisualStyleBackColor = True
        'RadioButton52
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(52, 1)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton52.TabIndex = 1
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "認知症,varchar,20,有り"
        Me.RadioButton52.Text = "有り"
        Me.RadioButton52.UseVisualStyleBackColor = True
        'Panel35
        Me.Panel35.BackColor = System.Drawing.Color.LightGray
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel35.Controls.Add(Me.TextBox9)
        Me.Panel35.Controls.Add(Me.RadioButton49)
        Me.Panel35.Controls.Add(Me.RadioButton50)
        Me.Panel35.Controls.Add(Me.Label93)
        Me.Panel35.Controls.Add(Me.Label94)
        Me.Panel35.Location = New System.Drawing.Point(78, 211)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(246, 23)
        Me.Panel35.TabIndex = 11
        'TextBox9
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(147, 0)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(59, 19)
        Me.TextBox9.TabIndex = 2
        Me.TextBox9.Tag = "飲酒量,varchar,10"
        'RadioButton49
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton49.TabIndex = 0
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "飲酒,varchar,20,無し"
        Me.RadioButton49.Text = "無し"
        Me.RadioButton49.UseVisualStyleBackColor = True
        'RadioButton50
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(70, 2)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton50.TabIndex = 1
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "飲酒,varchar,20,有り"
        Me.RadioButton50.Text = "有り"
        Me.RadioButton50.UseVisualStyleBackColor = True
        'Label93
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(119, 4)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "１日"
        'Label94
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(208, 4)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(17, 12)
        Me.Label94.TabIndex = 4
        Me.Label94.Text = "位"
        'Panel30
        Me.Panel30.BackColor = System.Drawing.Color.LightGray
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel30.Controls.Add(Me.TextBox8)
        Me.Panel30.Controls.Add(Me.RadioButton47)
        Me.Panel30.Controls.Add(Me.RadioButton48)
        Me.Panel30.Controls.Add(Me.Label60)
        Me.Panel30.Controls.Add(Me.Label61)
        Me.Panel30.Location = New System.Drawing.Point(78, 188)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(246, 23)
        Me.Panel30.TabIndex = 10
        'TextBox8
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(147, 1)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(59, 19)
        Me.TextBox8.TabIndex = 2
        Me.TextBox8.Tag = "喫煙量,varchar,10"
        'RadioButton47
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton47.TabIndex = 0
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "喫煙,varchar,20,無し"
        Me.RadioButton47.Text = "無し"
        Me.RadioButton47.UseVisualStyleBackColor = True
        'RadioButton48
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(70, 2)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton48.TabIndex = 1
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "喫煙,varchar,20,有り"
        Me.RadioButton48.Text = "有り"
        Me.RadioButton48.UseVisualStyleBackColor = True
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(119, 4)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 12)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "１日"
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(208, 4)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(17, 12)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "位"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(50, 218)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "飲酒"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(50, 195)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "喫煙"
        'Label96
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(37, 207)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(17, 12)
        Me.Label96.TabIndex = 106
        Me.Label96.Text = "｜"
        'Label95
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(37, 195)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(17, 12)
        Me.Label95.TabIndex = 105
        Me.Label95.Text = "｜"
        'Panel32
        Me.Panel32.BackColor = System.Drawing.Color.LightGray
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel32.Controls.Add(Me.RadioButton45)
        Me.Panel32.Controls.Add(Me.RadioButton46)
        Me.Panel32.Location = New System.Drawing.Point(42, 164)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(282, 23)
        Me.Panel32.TabIndex = 8
        'RadioButton45
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton45.TabIndex = 0
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "言語,varchar,20,支障なし"
        Me.RadioButton45.Text = "支障なし"
        Me.RadioButton45.UseVisualStyleBackColor = True
        'RadioButton46
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton46.TabIndex = 1
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "言語,varchar,20,支障あり"
        Me.RadioButton46.Text = "支障あり"
        Me.RadioButton46.UseVisualStyleBackColor = True
        'Panel43
        Me.Panel43.BackColor = System.Drawing.Color.LightGray
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel43.Controls.Add(Me.RadioButton41)
        Me.Panel43.Controls.Add(Me.RadioButton44)
        Me.Panel43.Location = New System.Drawing.Point(42, 139)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(282, 23)
        Me.Panel43.TabIndex = 6
        'RadioButton41
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton41.TabIndex = 0
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "聴力,varchar,20,支障なし"
        Me.RadioButton41.Text = "支障なし"
        Me.RadioButton41.UseVisualStyleBackColor = True
        'RadioButton44
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "聴力,varchar,20,支障あり"
        Me.RadioButton44.Text = "支障あり"
        Me.RadioButton44.UseVisualStyleBackColor = True
        'Panel44
        Me.Panel44.BackColor = System.Drawing.Color.LightGray
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel44.Controls.Add(Me.RadioButton42)
        Me.Panel44.Controls.Add(Me.RadioButton43)
        Me.Panel44.Location = New System.Drawing.Point(42, 114)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(282, 23)
        Me.Panel44.TabIndex = 5
        'RadioButton42
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton42.TabIndex = 0
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "視力,varchar,20,支障なし"
        Me.RadioButton42.Text = "支障なし"
        Me.RadioButton42.UseVisualStyleBackColor = True
        'RadioButton43
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton43.TabIndex = 1
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "視力,varchar,20,支障あり"
        Me.RadioButton43.Text = "支障あり"
        Me.RadioButton43.UseVisualStyleBackColor = True
        'Panel45
        Me.Panel45.BackColor = System.Drawing.Color.LightGray
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel45.Controls.Add(Me.RadioButton6)
        Me.Panel45.Controls.Add(Me.RadioButton7)
        Me.Panel45.Controls.Add(Me.RadioButton40)
        Me.Panel45.Location = New System.Drawing.Point(42, 88)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(282, 23)
        Me.Panel45.TabIndex = 3
        'RadioButton6
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(148, 1)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "更衣,varchar,20,全介助"
        Me.RadioButton6.Text = "全介助"
        Me.RadioButton6.UseVisualStyleBackColor = True
        'RadioButton7
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "更衣,varchar,20,自立"
        Me.RadioButton7.Text = "自立"
        Me.RadioButton7.UseVisualStyleBackColor = True
        'RadioButton40
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton40.TabIndex = 1
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "更衣,varchar,20,一部介助"
        Me.RadioButton40.Text = "一部介助"
        Me.RadioButton40.UseVisualStyleBackColor = True
        'Panel46
        Me.Panel46.BackColor = System.Drawing.Color.LightGray
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel46.Controls.Add(Me.RadioButton2)
        Me.Panel46.Controls.Add(Me.RadioButton5)
        Me.Panel46.Location = New System.Drawing.Point(42, 62)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(282, 23)
        Me.Panel46.TabIndex = 2
        'RadioButton2
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "睡眠,varchar,20,普通"
        Me.RadioButton2.Text = "普通"
        Me.RadioButton2.UseVisualStyleBackColor = True
        'RadioButton5
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "睡眠,varchar,20,不眠"
        Me.RadioButton5.Text = "不眠"
        Me.RadioButton5.UseVisualStyleBackColor = True
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(380, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "備考"
        'Panel47
        Me.Panel47.BackColor = System.Drawing.Color.LightGray
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel47.Controls.Add(Me.RadioButton4)
        Me.Panel47.Controls.Add(Me.CheckBox10)
        Me.Panel47.Controls.Add(Me.CheckBox6)
        Me.Panel47.Controls.Add(Me.CheckBox8)
        Me.Panel47.Controls.Add(Me.CheckBox7)
        Me.Panel47.Controls.Add(Me.CheckBox9)
        Me.Panel47.Controls.Add(Me.RadioButton8)
        Me.Panel47.Location = New System.Drawing.Point(42, 15)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(282, 44)
        Me.Panel47.TabIndex = 0
        'RadioButton4
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(76, 21)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton4.TabIndex = 5
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "車椅子,varchar,20,自走"
        Me.RadioButton4.Text = "自走"
        Me.RadioButton4.UseVisualStyleBackColor = True
        'CheckBox10
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(11, 22)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox10.TabIndex = 4
        Me.CheckBox10.Tag = "器具_車椅子"
        Me.CheckBox10.Text = "車椅子："
        Me.CheckBox10.UseVisualStyleBackColor = True
        'CheckBox6
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(182, 3)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox6.TabIndex = 3
        Me.CheckBox6.Tag = "器具_移動リフト"
        Me.CheckBox6.Text = "移動リフト"
        Me.CheckBox6.UseVisualStyleBackColor = True
        'CheckBox8
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(57, 3)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Tag = "器具_歩行器"
        Me.CheckBox8.Text = "歩行器"
        Me.CheckBox8.UseVisualStyleBackColor = True
        'CheckBox7
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(126, 3)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox7.TabIndex = 2
        Me.CheckBox7.Tag = "器具_装具"
        Me.CheckBox7.Text = "装具"
        Me.CheckBox7.UseVisualStyleBackColor = True
        'CheckBox9
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(11, 3)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox9.TabIndex = 0
        Me.CheckBox9.Tag = "器具_杖"
        Me.CheckBox9.Text = "杖"
        Me.CheckBox9.UseVisualStyleBackColor = True
        'RadioButton8
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(126, 21)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 6
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "車椅子,varchar,20,介助"
        Me.RadioButton8.Text = "介助"
        Me.RadioButton8.UseVisualStyleBackColor = True
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(161, 242)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(53, 12)
        Me.Label64.TabIndex = 19
        Me.Label64.Text = "問題行動"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(37, 218)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 12)
        Me.Label32.TabIndex = 18
        Me.Label32.Text = "｜"
        'Label66
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(7, 93)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 12)
        Me.Label66.TabIndex = 25
        Me.Label66.Text = "更衣"
        'Label70
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(7, 21)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(29, 12)
        Me.Label70.TabIndex = 23
        Me.Label70.Text = "器具"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 318)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 12)
        Me.Label36.TabIndex = 33
        Me.Label36.Text = "掃除"
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(6, 242)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 12)
        Me.Label80.TabIndex = 30
        Me.Label80.Text = "認知症"
        'Label74
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(8, 293)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(29, 12)
        Me.Label74.TabIndex = 32
        Me.Label74.Text = "調理"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(7, 145)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 27
        Me.Label37.Text = "聴力"
        'Label75
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(7, 120)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(29, 12)
        Me.Label75.TabIndex = 26
        Me.Label75.Text = "視力"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(7, 170)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 28
        Me.Label38.Text = "言語"
        'Label76
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(7, 343)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 12)
        Me.Label76.TabIndex = 34
        Me.Label76.Text = "洗濯"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 206)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 12)
        Me.Label41.TabIndex = 29
        Me.Label41.Text = "嗜好"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(7, 68)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 12)
        Me.Label44.TabIndex = 24
        Me.Label44.Text = "睡眠"
        'Label78
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(8, 268)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(29, 12)
        Me.Label78.TabIndex = 31
        Me.Label78.Text = "買物"
        'GroupBox9
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.TextBox5)
        Me.GroupBox9.Location = New System.Drawing.Point(702, 410)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(172, 58)
        Me.GroupBox9.TabIndex = 21
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "介護保険外"
        'TextBox5
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(9, 18)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(152, 33)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.Tag = "介護保険外,varchar,48"
        'btn複写
        Me.btn複写.Location = New System.Drawing.Point(393, 31)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(125, 24)
        Me.btn複写.TabIndex = 0
        Me.btn複写.Text = "利用者情報から複写"
        Me.btn複写.UseVisualStyleBackColor = True
        'Panel17
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.MyHistoryCombo15)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo14)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo13)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo12)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo11)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo9)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo10)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo8)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo7)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo6)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo5)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo4)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo3)
        Me.Panel17.Controls.Add(Me.MyHistoryCombo2)
        Me.Panel17.Controls.Add(Me.Label49)
        Me.Panel17.Controls.Add(Me.Panel3)
        Me.Panel17.Controls.Add(Me.Panel4)
        Me.Panel17.Controls.Add(Me.Panel25)
        Me.Panel17.Controls.Add(Me.Panel7)
        Me.Panel17.Controls.Add(Me.Panel8)
        Me.Panel17.Controls.Add(Me.Panel9)
        Me.Panel17.Controls.Add(Me.Panel10)
        Me.Panel17.Controls.Add(Me.Panel11)
        Me.Panel17.Controls.Add(Me.Panel12)
        Me.Panel17.Controls.Add(Me.Label69)
        Me.Panel17.Controls.Add(Me.Panel16)
        Me.Panel17.Controls.Add(Me.Label7)
        Me.Panel17.Controls.Add(Me.Label73)
        Me.Panel17.Controls.Add(Me.Label77)
        Me.Panel17.Controls.Add(Me.Label79)
        Me.Panel17.Controls.Add(Me.Label10)
        Me.Panel17.Controls.Add(Me.Label81)
        Me.Panel17.Controls.Add(Me.Label11)
        Me.Panel17.Controls.Add(Me.Label12)
        Me.Panel17.Controls.Add(Me.Label13)
        Me.Panel17.Controls.Add(Me.Label14)
        Me.Panel17.Controls.Add(Me.Label20)
        Me.Panel17.Location = New System.Drawing.Point(3, 474)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(463, 368)
        Me.Panel17.TabIndex = 22
        'MyHistoryCombo15
        Me.MyHistoryCombo15._MyMax漢字文字数 = 15
        Me.MyHistoryCombo15._Myかな漢字モード = True
        Me.MyHistoryCombo15._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo15._Myツールチップ = Nothing
        Me.MyHistoryCombo15._Myデータ取得または設定 = ""
        Me.MyHistoryCombo15._Myヒストリ項目名 = "基本調査(備考_起立)"
        Me.MyHistoryCombo15.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo15.Location = New System.Drawing.Point(310, 337)
        Me.MyHistoryCombo15.Name = "MyHistoryCombo15"
        Me.MyHistoryCombo15.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo15.TabIndex = 23
        Me.MyHistoryCombo15.Tag = "備考_起立,varchar,20"
        'MyHistoryCombo14
        Me.MyHistoryCombo14._MyMax漢字文字数 = 15
        Me.MyHistoryCombo14._Myかな漢字モード = True
        Me.MyHistoryCombo14._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo14._Myツールチップ = Nothing
        Me.MyHistoryCombo14._Myデータ取得または設定 = ""
        Me.MyHistoryCombo14._Myヒストリ項目名 = "基本調査(備考_歩行)"
        Me.MyHistoryCombo14.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo14.Location = New System.Drawing.Point(310, 312)
        Me.MyHistoryCombo14.Name = "MyHistoryCombo14"
        Me.MyHistoryCombo14.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo14.TabIndex = 21
        Me.MyHistoryCombo14.Tag = "備考_歩行,varchar,20"
        'MyHistoryCombo13
        Me.MyHistoryCombo13._MyMax漢字文字数 = 15
        Me.MyHistoryCombo13._Myかな漢字モード = True
        Me.MyHistoryCombo13._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo13._Myツールチップ = Nothing
        Me.MyHistoryCombo13._Myデータ取得または設定 = ""
        Me.MyHistoryCombo13._Myヒストリ項目名 = "基本調査(備考_入浴)"
        Me.MyHistoryCombo13.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo13.Location = New System.Drawing.Point(310, 287)
        Me.MyHistoryCombo13.Name = "MyHistoryCombo13"
        Me.MyHistoryCombo13.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo13.TabIndex = 19
        Me.MyHistoryCombo13.Tag = "備考_入浴,varchar,20"
        'MyHistoryCombo12
        Me.MyHistoryCombo12._MyMax漢字文字数 = 15
        Me.MyHistoryCombo12._Myかな漢字モード = True
        Me.MyHistoryCombo12._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo12._Myツールチップ = Nothing
        Me.MyHistoryCombo12._Myデータ取得または設定 = ""
        Me.MyHistoryCombo12._Myヒストリ項目名 = "基本調査(備考_種類)"
        Me.MyHistoryCombo12.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo12.Location = New System.Drawing.Point(310, 252)
        Me.MyHistoryCombo12.Name = "MyHistoryCombo12"
        Me.MyHistoryCombo12.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo12.TabIndex = 17
        Me.MyHistoryCombo12.Tag = "備考_種類,varchar,20"
        'MyHistoryCombo11
        Me.MyHistoryCombo11._MyMax漢字文字数 = 15
        Me.MyHistoryCombo11._Myかな漢字モード = True
        Me.MyHistoryCombo11._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo11._Myツールチップ = Nothing
        Me.MyHistoryCombo11._Myデータ取得または設定 = ""
        Me.MyHistoryCombo11._Myヒストリ項目名 = "基本調査(備考_便意)"
        Me.MyHistoryCombo11.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo11.Location = New System.Drawing.Point(310, 213)
        Me.MyHistoryCombo11.Name = "MyHistoryCombo11"
        Me.MyHistoryCombo11.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo11.TabIndex = 15
        Me.MyHistoryCombo11.Tag = "備考_便意,varchar,20"
        'MyHistoryCombo9
        Me.MyHistoryCombo9._MyMax漢字文字数 = 15
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "基本調査(備考_尿意)"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(310, 189)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo9.TabIndex = 13
        Me.MyHistoryCombo9.Tag = "備考_尿意,varchar,20"
        'MyHistoryCombo10
        Me.MyHistoryCombo10._MyMax漢字文字数 = 15
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "基本調査(備考_排泄)"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(310, 165)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo10.TabIndex = 11
        Me.MyHistoryCombo10.Tag = "備考_排泄,varchar,20"
        'MyHistoryCombo8
        Me.MyHistoryCombo8._MyMax漢字文字数 = 15
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "基本調査(備考_副食)"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(310, 139)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo8.TabIndex = 9
        Me.MyHistoryCombo8.Tag = "備考_副食,varchar,20"
        'MyHistoryCombo7
        Me.MyHistoryCombo7._MyMax漢字文字数 = 15
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "基本調査(備考_主食)"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(310, 115)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo7.TabIndex = 7
        Me.MyHistoryCombo7.Tag = "備考_主食,varchar,20"
        'MyHistoryCombo6
        Me.MyHistoryCombo6._MyMax漢字文字数 = 10
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "基本調査(治療食)"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(42, 87)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(120, 20)
        Me.MyHistoryCombo6.TabIndex = 4
        Me.MyHistoryCombo6.Tag = "治療食,varchar,20"
        'MyHistoryCombo5
        Me.MyHistoryCombo5._MyMax漢字文字数 = 10
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "基本調査(義歯)"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(198, 66)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(110, 20)
        Me.MyHistoryCombo5.TabIndex = 3
        Me.MyHistoryCombo5.Tag = "義歯,varchar,20"
        'MyHistoryCombo4
        Me.MyHistoryCombo4._MyMax漢字文字数 = 10
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "基本調査(嚥下)"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(42, 66)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(120, 20)
        Me.MyHistoryCombo4.TabIndex = 2
        Me.MyHistoryCombo4.Tag = "嚥下,varchar,20"
        'MyHistoryCombo3
        Me.MyHistoryCombo3._MyMax漢字文字数 = 15
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "基本調査(備考_嚥下など)"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(310, 68)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo3.TabIndex = 5
        Me.MyHistoryCombo3.Tag = "備考_嚥下など,varchar,20"
        'MyHistoryCombo2
        Me.MyHistoryCombo2._MyMax漢字文字数 = 15
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "基本調査(備考_食事)"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(310, 20)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo2.TabIndex = 1
        Me.MyHistoryCombo2.Tag = "備考_食事,varchar,20"
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(369, 6)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "備考"
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.RadioButton37)
        Me.Panel3.Controls.Add(Me.RadioButton38)
        Me.Panel3.Controls.Add(Me.RadioButton39)
        Me.Panel3.Location = New System.Drawing.Point(43, 336)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(266, 23)
        Me.Panel3.TabIndex = 22
        'RadioButton37
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(131, 2)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton37.TabIndex = 2
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "起立,varchar,20,不可"
        Me.RadioButton37.Text = "不可"
        Me.RadioButton37.UseVisualStyleBackColor = True
        'RadioButton38
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "起立,varchar,20,安定"
        Me.RadioButton38.Text = "安定"
        Me.RadioButton38.UseVisualStyleBackColor = True
        'RadioButton39
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton39.TabIndex = 1
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "起立,varchar,20,不安定"
        Me.RadioButton39.Text = "不安定"
        Me.RadioButton39.UseVisualStyleBackColor = True
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.RadioButton34)
        Me.Panel4.Controls.Add(Me.RadioButton35)
        Me.Panel4.Controls.Add(Me.RadioButton36)
        Me.Panel4.Location = New System.Drawing.Point(43, 311)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(266, 23)
        Me.Panel4.TabIndex = 20
        'RadioButton34
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(148, 1)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton34.TabIndex = 2
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "歩行,varchar,20,全介助"
        Me.RadioButton34.Text = "全介助"
        Me.RadioButton34.UseVisualStyleBackColor = True
        'RadioButton35
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton35.TabIndex = 0
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "歩行,varchar,20,自立"
        Me.RadioButton35.Text = "自立"
        Me.RadioButton35.UseVisualStyleBackColor = True
        'RadioButton36
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton36.TabIndex = 1
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "歩行,varchar,20,一部介助"
        Me.RadioButton36.Text = "一部介助"
        Me.RadioButton36.UseVisualStyleBackColor = True
        'Panel25
        Me.Panel25.BackColor = System.Drawing.Color.LightGray
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.RadioButton31)
        Me.Panel25.Controls.Add(Me.RadioButton32)
        Me.Panel25.Controls.Add(Me.RadioButton33)
        Me.Panel25.Location = New System.Drawing.Point(43, 286)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(266, 23)
        Me.Panel25.TabIndex = 18
        'RadioButton31
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(148, 1)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton31.TabIndex = 2
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "入浴,varchar,20,全介助"
        Me.RadioButton31.Text = "全介助"
        Me.RadioButton31.UseVisualStyleBackColor = True
        'RadioButton32
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton32.TabIndex = 0
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "入浴,varchar,20,自立"
        Me.RadioButton32.Text = "自立"
        Me.RadioButton32.UseVisualStyleBackColor = True
        'RadioButton33
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton33.TabIndex = 1
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "入浴,varchar,20,一部介助"
        Me.RadioButton33.Text = "一部介助"
        Me.RadioButton33.UseVisualStyleBackColor = True
        'Panel7
        Me.Panel7.BackColor = System.Drawing.Color.LightGray
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.CheckBox4)
        Me.Panel7.Controls.Add(Me.CheckBox5)
        Me.Panel7.Controls.Add(Me.CheckBox3)
        Me.Panel7.Controls.Add(Me.CheckBox2)
        Me.Panel7.Controls.Add(Me.CheckBox1)
        Me.Panel7.Location = New System.Drawing.Point(43, 239)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(266, 44)
        Me.Panel7.TabIndex = 16
        'CheckBox4
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(129, 21)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Tag = "種類_尿器"
        Me.CheckBox4.Text = "尿器"
        Me.CheckBox4.UseVisualStyleBackColor = True
        'CheckBox5
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox5.TabIndex = 0
        Me.CheckBox5.Tag = "種類_トイレ"
        Me.CheckBox5.Text = "トイレ"
        Me.CheckBox5.UseVisualStyleBackColor = True
        'CheckBox3
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(4, 21)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Tag = "種類_ポータブルトイレ"
        Me.CheckBox3.Text = "ポータブルトイレ"
        Me.CheckBox3.UseVisualStyleBackColor = True
        'CheckBox2
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(148, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Tag = "種類_パット"
        Me.CheckBox2.Text = "パット"
        Me.CheckBox2.UseVisualStyleBackColor = True
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(67, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Tag = "種類_紙おむつ"
        Me.CheckBox1.Text = "紙おむつ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        'Panel8
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.RadioButton28)
        Me.Panel8.Controls.Add(Me.RadioButton29)
        Me.Panel8.Controls.Add(Me.RadioButton30)
        Me.Panel8.Location = New System.Drawing.Point(43, 213)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(266, 23)
        Me.Panel8.TabIndex = 14
        'RadioButton28
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(140, 2)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton28.TabIndex = 2
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "便意,varchar,20,ない"
        Me.RadioButton28.Text = "ない"
        Me.RadioButton28.UseVisualStyleBackColor = True
        'RadioButton29
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "便意,varchar,20,ある"
        Me.RadioButton29.Text = "ある"
        Me.RadioButton29.UseVisualStyleBackColor = True
        'RadioButton30
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton30.TabIndex = 1
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "便意,varchar,20,時々ある"
        Me.RadioButton30.Text = "時々ある"
        Me.RadioButton30.UseVisualStyleBackColor = True
        'Panel9
        Me.Panel9.BackColor = System.Drawing.Color.LightGray
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.RadioButton25)
        Me.Panel9.Controls.Add(Me.RadioButton26)
        Me.Panel9.Controls.Add(Me.RadioButton27)
        Me.Panel9.Location = New System.Drawing.Point(43, 187)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(266, 23)
        Me.Panel9.TabIndex = 12
        'RadioButton25
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(140, 2)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 2
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "尿意,varchar,20,ない"
        Me.RadioButton25.Text = "ない"
        Me.RadioButton25.UseVisualStyleBackColor = True
        'RadioButton26
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "尿意,varchar,20,ある"
        Me.RadioButton26.Text = "ある"
        Me.RadioButton26.UseVisualStyleBackColor = True
        'RadioButton27
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton27.TabIndex = 1
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "尿意,varchar,20,時々ある"
        Me.RadioButton27.Text = "時々ある"
        Me.RadioButton27.UseVisualStyleBackColor = True
        'Panel10
        Me.Panel10.BackColor = System.Drawing.Color.LightGray
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.RadioButton22)
        Me.Panel10.Controls.Add(Me.RadioButton23)
        Me.Panel10.Controls.Add(Me.RadioButton24)
        Me.Panel10.Location = New System.Drawing.Point(43, 161)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(266, 23)
        Me.Panel10.TabIndex = 10
        'RadioButton22
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(165, 2)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton22.TabIndex = 2
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "排泄,varchar,20,全介助"
        Me.RadioButton22.Text = "全介助"
        Me.RadioButton22.UseVisualStyleBackColor = True
        'RadioButton23
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "排泄,varchar,20,自立"
        Me.RadioButton23.Text = "自立"
        Me.RadioButton23.UseVisualStyleBackColor = True
        'RadioButton24
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(59, 2)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton24.TabIndex = 1
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "排泄,varchar,20,誘導・一部介助"
        Me.RadioButton24.Text = "誘導・一部介助"
        Me.RadioButton24.UseVisualStyleBackColor = True
        'Panel11
        Me.Panel11.BackColor = System.Drawing.Color.LightGray
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.RadioButton16)
        Me.Panel11.Controls.Add(Me.RadioButton20)
        Me.Panel11.Controls.Add(Me.RadioButton21)
        Me.Panel11.Controls.Add(Me.Label1)
        Me.Panel11.Location = New System.Drawing.Point(43, 135)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(266, 23)
        Me.Panel11.TabIndex = 8
        'RadioButton16
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(156, 2)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton16.TabIndex = 2
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "副食,varchar,20,ミキサー"
        Me.RadioButton16.Text = "ミキサー"
        Me.RadioButton16.UseVisualStyleBackColor = True
        'RadioButton20
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(43, 2)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton20.TabIndex = 0
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "副食,varchar,20,常菜"
        Me.RadioButton20.Text = "常菜"
        Me.RadioButton20.UseVisualStyleBackColor = True
        'RadioButton21
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(98, 2)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton21.TabIndex = 1
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "副食,varchar,20,きざみ"
        Me.RadioButton21.Text = "きざみ"
        Me.RadioButton21.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "副食："
        'Panel12
        Me.Panel12.BackColor = System.Drawing.Color.LightGray
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.RadioButton17)
        Me.Panel12.Controls.Add(Me.RadioButton18)
        Me.Panel12.Controls.Add(Me.RadioButton19)
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Location = New System.Drawing.Point(43, 112)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(266, 23)
        Me.Panel12.TabIndex = 6
        'RadioButton17
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(156, 2)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton17.TabIndex = 2
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "主食,varchar,20,ミキサー"
        Me.RadioButton17.Text = "ミキサー"
        Me.RadioButton17.UseVisualStyleBackColor = True
        'RadioButton18
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(43, 2)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton18.TabIndex = 0
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "主食,varchar,20,常食"
        Me.RadioButton18.Text = "常食"
        Me.RadioButton18.UseVisualStyleBackColor = True
        'RadioButton19
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(98, 2)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton19.TabIndex = 1
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "主食,varchar,20,粥食"
        Me.RadioButton19.Text = "粥食"
        Me.RadioButton19.UseVisualStyleBackColor = True
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(2, 4)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 12)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "主食："
        'Label69
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(7, 21)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 25
        Me.Label69.Text = "食事"
        'Panel16
        Me.Panel16.BackColor = System.Drawing.Color.LightGray
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.RadioButton10)
        Me.Panel16.Controls.Add(Me.RadioButton11)
        Me.Panel16.Controls.Add(Me.RadioButton12)
        Me.Panel16.Controls.Add(Me.RadioButton13)
        Me.Panel16.Controls.Add(Me.RadioButton14)
        Me.Panel16.Location = New System.Drawing.Point(42, 15)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(266, 44)
        Me.Panel16.TabIndex = 0
        'RadioButton10
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(107, 21)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton10.TabIndex = 4
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "食事,varchar,20,経管栄養"
        Me.RadioButton10.Text = "経管栄養"
        Me.RadioButton10.UseVisualStyleBackColor = True
        'RadioButton11
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(7, 21)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton11.TabIndex = 3
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "食事,varchar,20,胃瘻"
        Me.RadioButton11.Text = "胃瘻(いろう)"
        Me.RadioButton11.UseVisualStyleBackColor = True
        'RadioButton12
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(161, 2)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton12.TabIndex = 2
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "食事,varchar,20,全介助"
        Me.RadioButton12.Text = "全介助"
        Me.RadioButton12.UseVisualStyleBackColor = True
        'RadioButton13
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "食事,varchar,20,自立"
        Me.RadioButton13.Text = "自立"
        Me.RadioButton13.UseVisualStyleBackColor = True
        'RadioButton14
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(70, 2)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "食事,varchar,20,一部介助"
        Me.RadioButton14.Text = "一部介助"
        Me.RadioButton14.UseVisualStyleBackColor = True
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 193)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "尿意"
        'Label73
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(8, 68)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 12)
        Me.Label73.TabIndex = 26
        Me.Label73.Text = "嚥下"
        'Label77
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(8, 127)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(29, 12)
        Me.Label77.TabIndex = 28
        Me.Label77.Text = "形態"
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(7, 219)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(29, 12)
        Me.Label79.TabIndex = 31
        Me.Label79.Text = "便意"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(168, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "義歯"
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(7, 167)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(29, 12)
        Me.Label81.TabIndex = 29
        Me.Label81.Text = "排泄"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 252)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "種類"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 341)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "起立"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 316)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "歩行"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 292)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "入浴"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "治療食"
        'GroupBox8
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.TextBox3)
        Me.GroupBox8.Location = New System.Drawing.Point(604, 296)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(270, 113)
        Me.GroupBox8.TabIndex = 19
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "服用薬"
        'TextBox3
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(14, 18)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(214, 83)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Tag = "服用薬,varchar,204"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "利用者名"
        'GroupBox7
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.TextBox2)
        Me.GroupBox7.Location = New System.Drawing.Point(315, 296)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(272, 113)
        Me.GroupBox7.TabIndex = 18
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "既往症"
        'TextBox2
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(19, 18)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(222, 83)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Tag = "既往症,varchar,216"
        'txt利用者氏名
        Me.txt利用者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者氏名.Location = New System.Drawing.Point(64, 33)
        Me.txt利用者氏名.Name = "txt利用者氏名"
        Me.txt利用者氏名.Size = New System.Drawing.Size(112, 20)
        Me.txt利用者氏名.TabIndex = 1
        Me.txt利用者氏名.Tag = "利用者_氏名,varchar,20"
        'GroupBox6
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.hist市区町村_主治医)
        Me.GroupBox6.Controls.Add(Me.hist都道府県_主治医)
        Me.GroupBox6.Controls.Add(Me.zip主治医)
        Me.GroupBox6.Controls.Add(Me.txt主治医TEL)
        Me.GroupBox6.Controls.Add(Me.cmb主治医名)
        Me.GroupBox6.Controls.Add(Me.cmb主治医施設)
        Me.GroupBox6.Controls.Add(Me.txt主治医住所)
        Me.GroupBox6.Controls.Add(Me.Label63)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label51)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Location = New System.Drawing.Point(315, 205)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(559, 87)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "主治医施設"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(59, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "〒"
        'hist市区町村_主治医
        Me.hist市区町村_主治医._MyMax漢字文字数 = 25
        Me.hist市区町村_主治医._Myかな漢字モード = True
        Me.hist市区町村_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_主治医._Myツールチップ = Nothing
        Me.hist市区町村_主治医._Myデータ取得または設定 = ""
        Me.hist市区町村_主治医._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_主治医.BackColor = System.Drawing.Color.White
        Me.hist市区町村_主治医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_主治医.Location = New System.Drawing.Point(250, 39)
        Me.hist市区町村_主治医.Name = "hist市区町村_主治医"
        Me.hist市区町村_主治医.Size = New System.Drawing.Size(127, 20)
        Me.hist市区町村_主治医.TabIndex = 15
        Me.hist市区町村_主治医.Tag = "主治医_市区町村,varchar,50"
        'hist都道府県_主治医
        Me.hist都道府県_主治医._MyMax漢字文字数 = 25
        Me.hist都道府県_主治医._Myかな漢字モード = True
        Me.hist都道府県_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_主治医._Myツールチップ = Nothing
        Me.hist都道府県_主治医._Myデータ取得または設定 = ""
        Me.hist都道府県_主治医._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_主治医.BackColor = System.Drawing.Color.White
        Me.hist都道府県_主治医.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_主治医.Location = New System.Drawing.Point(156, 39)
        Me.hist都道府県_主治医.Name = "hist都道府県_主治医"
        Me.hist都道府県_主治医.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_主治医.TabIndex = 14
        Me.hist都道府県_主治医.Tag = "主治医_都道府県,varchar,50"
        'zip主治医
        Me.zip主治医._My郵便番号 = ""
        Me.zip主治医._p入力_住所 = Me.txt主治医住所
        Me.zip主治医._p入力_市区町村 = Me.hist市区町村_主治医
        Me.zip主治医._p入力_都道府県 = Me.hist都道府県_主治医
        Me.zip主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip主治医.is郵便番号住所取得可能 = False
        Me.zip主治医.Location = New System.Drawing.Point(79, 39)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(63, 20)
        Me.zip主治医.TabIndex = 13
        Me.zip主治医.Tag = "主治医_郵便番号,varchar,8"
        'txt主治医住所
        Me.txt主治医住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt主治医住所.Location = New System.Drawing.Point(61, 63)
        Me.txt主治医住所.Name = "txt主治医住所"
        Me.txt主治医住所.Size = New System.Drawing.Size(316, 19)
        Me.txt主治医住所.TabIndex = 2
        Me.txt主治医住所.Tag = "主治医住所,varchar,100"
        'txt主治医TEL
        Me.txt主治医TEL._My電話番号 = ""
        Me.txt主治医TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt主治医TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt主治医TEL.Location = New System.Drawing.Point(466, 37)
        Me.txt主治医TEL.Name = "txt主治医TEL"
        Me.txt主治医TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt主治医TEL.TabIndex = 3
        Me.txt主治医TEL.Tag = "主治医TEL,varchar,18"
        'cmb主治医名
        Me.cmb主治医名._MyMax漢字文字数 = 20
        Me.cmb主治医名._Myかな漢字モード = True
        Me.cmb主治医名._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb主治医名._Myツールチップ = Nothing
        Me.cmb主治医名._Myデータ取得または設定 = ""
        Me.cmb主治医名._Myヒストリ項目名 = "主治医師名"
        Me.cmb主治医名.BackColor = System.Drawing.Color.White
        Me.cmb主治医名.Location = New System.Drawing.Point(405, 11)
        Me.cmb主治医名.Name = "cmb主治医名"
        Me.cmb主治医名.Size = New System.Drawing.Size(146, 20)
        Me.cmb主治医名.TabIndex = 1
        Me.cmb主治医名.Tag = "主治医名,varchar,40"
        'cmb主治医施設
        Me.cmb主治医施設._MyMax漢字文字数 = 25
        Me.cmb主治医施設._Myかな漢字モード = True
        Me.cmb主治医施設._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb主治医施設._Myツールチップ = Nothing
        Me.cmb主治医施設._Myデータ取得または設定 = ""
        Me.cmb主治医施設._Myヒストリ項目名 = "主治医施設"
        Me.cmb主治医施設.BackColor = System.Drawing.Color.White
        Me.cmb主治医施設.Location = New System.Drawing.Point(60, 13)
        Me.cmb主治医施設.Name = "cmb主治医施設"
        Me.cmb主治医施設.Size = New System.Drawing.Size(253, 20)
        Me.cmb主治医施設.TabIndex = 0
        Me.cmb主治医施設.Tag = "主治医施設,varchar,50"
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(405, 41)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 12)
        Me.Label63.TabIndex = 7
        Me.Label63.Text = "電話番号"
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(13, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 12)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "施設名"
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(329, 15)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(77, 12)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "主治医名(科)"
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(25, 41)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "住所"
        '生年月日
        Me.生年月日.AutoSize = True
        Me.生年月日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.生年月日.Location = New System.Drawing.Point(325, 64)
        Me.生年月日.Name = "生年月日"
        Me.生年月日.Size = New System.Drawing.Size(53, 12)
        Me.生年月日.TabIndex = 29
        Me.生年月日.Text = "生年月日"
        'GroupBox4
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo31)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo32)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo33)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo34)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo35)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo36)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo37)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo30)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo27)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo28)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo29)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo18)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo17)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo16)
        Me.GroupBox4.Controls.Add(Me.TextBox6)
        Me.GroupBox4.Controls.Add(Me.Label91)
        Me.GroupBox4.Controls.Add(Me.Label82)
        Me.GroupBox4.Controls.Add(Me.Label90)
        Me.GroupBox4.Controls.Add(Me.Label71)
        Me.GroupBox4.Controls.Add(Me.Label89)
        Me.GroupBox4.Controls.Add(Me.Label88)
        Me.GroupBox4.Controls.Add(Me.Label87)
        Me.GroupBox4.Controls.Add(Me.Label86)
        Me.GroupBox4.Controls.Add(Me.Label85)
        Me.GroupBox4.Controls.Add(Me.Label83)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 969)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(926, 110)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "週間予定表"
        'MyHistoryCombo31
        Me.MyHistoryCombo31._MyMax漢字文字数 = 10
        Me.MyHistoryCombo31._Myかな漢字モード = True
        Me.MyHistoryCombo31._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo31._Myツールチップ = Nothing
        Me.MyHistoryCombo31._Myデータ取得または設定 = ""
        Me.MyHistoryCombo31._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo31.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo31.Location = New System.Drawing.Point(630, 61)
        Me.MyHistoryCombo31.Name = "MyHistoryCombo31"
        Me.MyHistoryCombo31.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo31.TabIndex = 13
        Me.MyHistoryCombo31.Tag = "午後7,varchar,30"
        'MyHistoryCombo32
        Me.MyHistoryCombo32._MyMax漢字文字数 = 10
        Me.MyHistoryCombo32._Myかな漢字モード = True
        Me.MyHistoryCombo32._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo32._Myツールチップ = Nothing
        Me.MyHistoryCombo32._Myデータ取得または設定 = ""
        Me.MyHistoryCombo32._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo32.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo32.Location = New System.Drawing.Point(533, 61)
        Me.MyHistoryCombo32.Name = "MyHistoryCombo32"
        Me.MyHistoryCombo32.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo32.TabIndex = 12
        Me.MyHistoryCombo32.Tag = "午後6,varchar,30"
        'MyHistoryCombo33
        Me.MyHistoryCombo33._MyMax漢字文字数 = 10
        Me.MyHistoryCombo33._Myかな漢字モード = True
        Me.MyHistoryCombo33._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo33._Myツールチップ = Nothing
        Me.MyHistoryCombo33._Myデータ取得または設定 = ""
        Me.MyHistoryCombo33._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo33.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo33.Location = New System.Drawing.Point(436, 61)
        Me.MyHistoryCombo33.Name = "MyHistoryCombo33"
        Me.MyHistoryCombo33.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo33.TabIndex = 11
        Me.MyHistoryCombo33.Tag = "午後5,varchar,30"
        'MyHistoryCombo34
        Me.MyHistoryCombo34._MyMax漢字文字数 = 10
        Me.MyHistoryCombo34._Myかな漢字モード = True
        Me.MyHistoryCombo34._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo34._Myツールチップ = Nothing
        Me.MyHistoryCombo34._Myデータ取得または設定 = ""
        Me.MyHistoryCombo34._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo34.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo34.Location = New System.Drawing.Point(340, 61)
        Me.MyHistoryCombo34.Name = "MyHistoryCombo34"
        Me.MyHistoryCombo34.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo34.TabIndex = 10
        Me.MyHistoryCombo34.Tag = "午後4,varchar,30"
        'MyHistoryCombo35
        Me.MyHistoryCombo35._MyMax漢字文字数 = 10
        Me.MyHistoryCombo35._Myかな漢字モード = True
        Me.MyHistoryCombo35._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo35._Myツールチップ = Nothing
        Me.MyHistoryCombo35._Myデータ取得または設定 = ""
        Me.MyHistoryCombo35._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo35.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo35.Location = New System.Drawing.Point(244, 61)
        Me.MyHistoryCombo35.Name = "MyHistoryCombo35"
        Me.MyHistoryCombo35.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo35.TabIndex = 9
        Me.MyHistoryCombo35.Tag = "午後3,varchar,30"
        'MyHistoryCombo36
        Me.MyHistoryCombo36._MyMax漢字文字数 = 10
        Me.MyHistoryCombo36._Myかな漢字モード = True
        Me.MyHistoryCombo36._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo36._Myツールチップ = Nothing
        Me.MyHistoryCombo36._Myデータ取得または設定 = ""
        Me.MyHistoryCombo36._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo36.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo36.Location = New System.Drawing.Point(149, 61)
        Me.MyHistoryCombo36.Name = "MyHistoryCombo36"
        Me.MyHistoryCombo36.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo36.TabIndex = 8
        Me.MyHistoryCombo36.Tag = "午後2,varchar,30"
        'MyHistoryCombo37
        Me.MyHistoryCombo37._MyMax漢字文字数 = 10
        Me.MyHistoryCombo37._Myかな漢字モード = True
        Me.MyHistoryCombo37._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo37._Myツールチップ = Nothing
        Me.MyHistoryCombo37._Myデータ取得または設定 = ""
        Me.MyHistoryCombo37._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo37.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo37.Location = New System.Drawing.Point(54, 61)
        Me.MyHistoryCombo37.Name = "MyHistoryCombo37"
        Me.MyHistoryCombo37.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo37.TabIndex = 7
        Me.MyHistoryCombo37.Tag = "午後1,varchar,30"
        'MyHistoryCombo30
        Me.MyHistoryCombo30._MyMax漢字文字数 = 10
        Me.MyHistoryCombo30._Myかな漢字モード = True
        Me.MyHistoryCombo30._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo30._Myツールチップ = Nothing
        Me.MyHistoryCombo30._Myデータ取得または設定 = ""
        Me.MyHistoryCombo30._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo30.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo30.Location = New System.Drawing.Point(630, 35)
        Me.MyHistoryCombo30.Name = "MyHistoryCombo30"
        Me.MyHistoryCombo30.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo30.TabIndex = 6
        Me.MyHistoryCombo30.Tag = "午前7,varchar,30"
        'MyHistoryCombo27
        Me.MyHistoryCombo27._MyMax漢字文字数 = 10
        Me.MyHistoryCombo27._Myかな漢字モード = True
        Me.MyHistoryCombo27._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo27._Myツールチップ = Nothing
        Me.MyHistoryCombo27._Myデータ取得または設定 = ""
        Me.MyHistoryCombo27._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo27.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo27.Location = New System.Drawing.Point(533, 35)
        Me.MyHistoryCombo27.Name = "MyHistoryCombo27"
        Me.MyHistoryCombo27.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo27.TabIndex = 5
        Me.MyHistoryCombo27.Tag = "午前6,varchar,30"
        'MyHistoryCombo28
        Me.MyHistoryCombo28._MyMax漢字文字数 = 10
        Me.MyHistoryCombo28._Myかな漢字モード = True
        Me.MyHistoryCombo28._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo28._Myツールチップ = Nothing
        Me.MyHistoryCombo28._Myデータ取得または設定 = ""
        Me.MyHistoryCombo28._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo28.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo28.Location = New System.Drawing.Point(436, 35)
        Me.MyHistoryCombo28.Name = "MyHistoryCombo28"
        Me.MyHistoryCombo28.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo28.TabIndex = 4
        Me.MyHistoryCombo28.Tag = "午前5,varchar,30"
        'MyHistoryCombo29
        Me.MyHistoryCombo29._MyMax漢字文字数 = 10
        Me.MyHistoryCombo29._Myかな漢字モード = True
        Me.MyHistoryCombo29._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo29._Myツールチップ = Nothing
        Me.MyHistoryCombo29._Myデータ取得または設定 = ""
        Me.MyHistoryCombo29._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo29.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo29.Location = New System.Drawing.Point(340, 35)
        Me.MyHistoryCombo29.Name = "MyHistoryCombo29"
        Me.MyHistoryCombo29.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo29.TabIndex = 3
        Me.MyHistoryCombo29.Tag = "午前4,varchar,30"
        'MyHistoryCombo18
        Me.MyHistoryCombo18._MyMax漢字文字数 = 10
        Me.MyHistoryCombo18._Myかな漢字モード = True
        Me.MyHistoryCombo18._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo18._Myツールチップ = Nothing
        Me.MyHistoryCombo18._Myデータ取得または設定 = ""
        Me.MyHistoryCombo18._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo18.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo18.Location = New System.Drawing.Point(244, 35)
        Me.MyHistoryCombo18.Name = "MyHistoryCombo18"
        Me.MyHistoryCombo18.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo18.TabIndex = 2
        Me.MyHistoryCombo18.Tag = "午前3,varchar,30"
        'MyHistoryCombo17
        Me.MyHistoryCombo17._MyMax漢字文字数 = 10
        Me.MyHistoryCombo17._Myかな漢字モード = True
        Me.MyHistoryCombo17._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo17._Myツールチップ = Nothing
        Me.MyHistoryCombo17._Myデータ取得または設定 = ""
        Me.MyHistoryCombo17._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo17.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo17.Location = New System.Drawing.Point(149, 35)
        Me.MyHistoryCombo17.Name = "MyHistoryCombo17"
        Me.MyHistoryCombo17.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo17.TabIndex = 1
        Me.MyHistoryCombo17.Tag = "午前2,varchar,30"
        'MyHistoryCombo16
        Me.MyHistoryCombo16._MyMax漢字文字数 = 10
        Me.MyHistoryCombo16._Myかな漢字モード = True
        Me.MyHistoryCombo16._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo16._Myツールチップ = Nothing
        Me.MyHistoryCombo16._Myデータ取得または設定 = ""
        Me.MyHistoryCombo16._Myヒストリ項目名 = "サービス計画書（サービス種別）"
        Me.MyHistoryCombo16.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo16.Location = New System.Drawing.Point(54, 35)
        Me.MyHistoryCombo16.Name = "MyHistoryCombo16"
        Me.MyHistoryCombo16.Size = New System.Drawing.Size(93, 20)
        Me.MyHistoryCombo16.TabIndex = 0
        Me.MyHistoryCombo16.Tag = "午前1,varchar,30"
        'TextBox6
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(729, 35)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(190, 67)
        Me.TextBox6.TabIndex = 14
        Me.TextBox6.Tag = "補足,varchar,150"
        'Label91
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.Blue
        Me.Label91.Location = New System.Drawing.Point(666, 20)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(17, 12)
        Me.Label91.TabIndex = 21
        Me.Label91.Text = "土"
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(22, 39)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(29, 12)
        Me.Label82.TabIndex = 22
        Me.Label82.Text = "午前"
        'Label90
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(565, 20)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(17, 12)
        Me.Label90.TabIndex = 20
        Me.Label90.Text = "金"
        'Label71
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(733, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(29, 12)
        Me.Label71.TabIndex = 24
        Me.Label71.Text = "補足"
        'Label89
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(470, 20)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(17, 12)
        Me.Label89.TabIndex = 19
        Me.Label89.Text = "木"
        'Label88
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(373, 20)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(17, 12)
        Me.Label88.TabIndex = 18
        Me.Label88.Text = "水"
        'Label87
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(280, 20)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(17, 12)
        Me.Label87.TabIndex = 17
        Me.Label87.Text = "火"
        'Label86
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(180, 20)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(17, 12)
        Me.Label86.TabIndex = 16
        Me.Label86.Text = "月"
        'Label85
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.Red
        Me.Label85.Location = New System.Drawing.Point(87, 20)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(17, 12)
        Me.Label85.TabIndex = 15
        Me.Label85.Text = "日"
        'Label83
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(22, 66)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(29, 12)
        Me.Label83.TabIndex = 23
        Me.Label83.Text = "午後"
        'GroupBox3
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.rb男性)
        Me.GroupBox3.Controls.Add(Me.rb女性)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(218, 26)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(135, 31)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        'rb男性
        Me.rb男性.AutoSize = True
        Me.rb男性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb男性.ForeColor = System.Drawing.Color.Black
        Me.rb男性.Location = New System.Drawing.Point(10, 11)
        Me.rb男性.Name = "rb男性"
        Me.rb男性.Size = New System.Drawing.Size(47, 16)
        Me.rb男性.TabIndex = 0
        Me.rb男性.TabStop = True
        Me.rb男性.Tag = "利用者_性別,varchar,10,男性"
        Me.rb男性.Text = "男性"
        Me.rb男性.UseVisualStyleBackColor = False
        'rb女性
        Me.rb女性.AutoSize = True
        Me.rb女性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb女性.ForeColor = System.Drawing.Color.Black
        Me.rb女性.Location = New System.Drawing.Point(76, 11)
        Me.rb女性.Name = "rb女性"
        Me.rb女性.Size = New System.Drawing.Size(47, 16)
        Me.rb女性.TabIndex = 1
        Me.rb女性.TabStop = True
        Me.rb女性.Tag = "利用者_性別,varchar,10,女性"
        Me.rb女性.Text = "女性"
        Me.rb女性.UseVisualStyleBackColor = False
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(709, 153)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "初回計画作成日"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(697, 177)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 12)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "計画作成(変更)日"
        'GroupBox2
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.hist市区町村_緊急)
        Me.GroupBox2.Controls.Add(Me.hist都道府県_緊急)
        Me.GroupBox2.Controls.Add(Me.Zip緊急連絡先)
        Me.GroupBox2.Controls.Add(Me.txt緊急TEL)
        Me.GroupBox2.Controls.Add(Me.txt緊急住所)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txt緊急氏名)
        Me.GroupBox2.Location = New System.Drawing.Point(532, 35)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(405, 98)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "緊急連絡先"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(52, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "〒"
        'hist市区町村_緊急
        Me.hist市区町村_緊急._MyMax漢字文字数 = 25
        Me.hist市区町村_緊急._Myかな漢字モード = True
        Me.hist市区町村_緊急._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_緊急._Myツールチップ = Nothing
        Me.hist市区町村_緊急._Myデータ取得または設定 = ""
        Me.hist市区町村_緊急._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_緊急.BackColor = System.Drawing.Color.White
        Me.hist市区町村_緊急.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_緊急.Location = New System.Drawing.Point(243, 40)
        Me.hist市区町村_緊急.Name = "hist市区町村_緊急"
        Me.hist市区町村_緊急.Size = New System.Drawing.Size(127, 20)
        Me.hist市区町村_緊急.TabIndex = 8
        Me.hist市区町村_緊急.Tag = "緊急連絡先_市区町村,varchar,50"
        'hist都道府県_緊急
        Me.hist都道府県_緊急._MyMax漢字文字数 = 25
        Me.hist都道府県_緊急._Myかな漢字モード = True
        Me.hist都道府県_緊急._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_緊急._Myツールチップ = Nothing
        Me.hist都道府県_緊急._Myデータ取得または設定 = ""
        Me.hist都道府県_緊急._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_緊急.BackColor = System.Drawing.Color.White
        Me.hist都道府県_緊急.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_緊急.Location = New System.Drawing.Point(149, 40)
        Me.hist都道府県_緊急.Name = "hist都道府県_緊急"
        Me.hist都道府県_緊急.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_緊急.TabIndex = 7
        Me.hist都道府県_緊急.Tag = "緊急連絡先_都道府県,varchar,50"
        'Zip緊急連絡先
        Me.Zip緊急連絡先._My郵便番号 = ""
        Me.Zip緊急連絡先._p入力_住所 = Me.txt緊急住所
        Me.Zip緊急連絡先._p入力_市区町村 = Me.hist市区町村_緊急
        Me.Zip緊急連絡先._p入力_都道府県 = Me.hist都道府県_緊急
        Me.Zip緊急連絡先.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Zip緊急連絡先.is郵便番号住所取得可能 = False
        Me.Zip緊急連絡先.Location = New System.Drawing.Point(72, 40)
        Me.Zip緊急連絡先.Name = "Zip緊急連絡先"
        Me.Zip緊急連絡先.Size = New System.Drawing.Size(63, 20)
        Me.Zip緊急連絡先.TabIndex = 6
        Me.Zip緊急連絡先.Tag = "緊急連絡先_郵便番号,varchar,8"
        'txt緊急住所
        Me.txt緊急住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急住所.Location = New System.Drawing.Point(54, 67)
        Me.txt緊急住所.Name = "txt緊急住所"
        Me.txt緊急住所.Size = New System.Drawing.Size(316, 19)
        Me.txt緊急住所.TabIndex = 2
        Me.txt緊急住所.Tag = "緊急住所,varchar,84"
        'txt緊急TEL
        Me.txt緊急TEL._My電話番号 = ""
        Me.txt緊急TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt緊急TEL.Location = New System.Drawing.Point(285, 15)
        Me.txt緊急TEL.Name = "txt緊急TEL"
        Me.txt緊急TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt緊急TEL.TabIndex = 1
        Me.txt緊急TEL.Tag = "緊急TEL,varchar,18"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "氏名"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(232, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "電話番号"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(19, 43)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "住所"
        'txt緊急氏名
        Me.txt緊急氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急氏名.Location = New System.Drawing.Point(54, 15)
        Me.txt緊急氏名.Name = "txt緊急氏名"
        Me.txt緊急氏名.Size = New System.Drawing.Size(148, 19)
        Me.txt緊急氏名.TabIndex = 0
        Me.txt緊急氏名.Tag = "緊急氏名,varchar,30"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 152)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "被保険者番号"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(345, 152)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 12)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "認定有効期間"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(418, 179)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "計画作成者"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(179, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "要介護区分"
        'cmb支援事業所名
        Me.cmb支援事業所名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業所名.FormattingEnabled = True
        Me.cmb支援事業所名.Location = New System.Drawing.Point(94, 176)
        Me.cmb支援事業所名.Name = "cmb支援事業所名"
        Me.cmb支援事業所名.Size = New System.Drawing.Size(304, 20)
        Me.cmb支援事業所名.TabIndex = 12
        Me.cmb支援事業所名.Tag = "支援事業所_番号,varchar,50"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(552, 151)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "～"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 179)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 12)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "支援事業所名"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(32, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "住所"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(180, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "電話番号"
        'txt利用者TEL
        Me.txt利用者TEL._My電話番号 = ""
        Me.txt利用者TEL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt利用者TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt利用者TEL.Location = New System.Drawing.Point(236, 60)
        Me.txt利用者TEL.Name = "txt利用者TEL"
        Me.txt利用者TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt利用者TEL.TabIndex = 4
        Me.txt利用者TEL.Tag = "利用者TEL,varchar,18"
        'PictureBox1
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        'Label92
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(724, 90)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(113, 12)
        Me.Label92.TabIndex = 7
        Me.Label92.Text = "調査票作成・変更日"
        'My利用者パネル1
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My利用者連絡先ツールチップ情報 = ""
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 6
        'f基本調査票
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmb調査票作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f基本調査票"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
