Partial Class f予防計画書_基本情報1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.Chk継続 = New System.Windows.Forms.CheckBox()
        Me.Chk初回 = New System.Windows.Forms.CheckBox()
        Me.Chk紹介 = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.gb01 = New System.Windows.Forms.GroupBox()
        Me.zip本人 = New TelmeVik.cMy郵便番号()
        Me.txt利用者住所 = New System.Windows.Forms.TextBox()
        Me.hist本人_市区町村 = New TelmeVik.MyHistoryCombo()
        Me.hist本人_都道府県 = New TelmeVik.MyHistoryCombo()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.rb男性 = New System.Windows.Forms.RadioButton()
        Me.rb女性 = New System.Windows.Forms.RadioButton()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Date生年月日 = New TelmeVik.MyDate()
        Me.btn現在情報複写 = New System.Windows.Forms.Button()
        Me.txt年齢 = New System.Windows.Forms.TextBox()
        Me.txt利用者FAX = New TelmeVik.MyTel()
        Me.txt利用者TEL = New TelmeVik.MyTel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.date認定年月日 = New TelmeVik.MyDate()
        Me.cmb地域包括 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmb計画作成事業所 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb前回介護度 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cmb申請区分 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Date有効FROM = New TelmeVik.MyDate()
        Me.Date有効TO = New TelmeVik.MyDate()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmb作成担当者 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MyDate2 = New TelmeVik.MyDate()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Date計画基準日 = New TelmeVik.MyDate()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.cmb身障_等級 = New System.Windows.Forms.ComboBox()
        Me.cmb身障_種 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.My家族図_画面用1 = New TelmeVik.My家族図_画面用()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.zip緊急連絡先1 = New TelmeVik.cMy郵便番号()
        Me.txt連絡先1_住所 = New System.Windows.Forms.TextBox()
        Me.hist緊急連絡先1_市区町村 = New TelmeVik.MyHistoryCombo()
        Me.hist緊急連絡先1_都道府県 = New TelmeVik.MyHistoryCombo()
        Me.zip緊急連絡先2 = New TelmeVik.cMy郵便番号()
        Me.txt連絡先2_住所 = New System.Windows.Forms.TextBox()
        Me.hist緊急連絡先2_市区町村 = New TelmeVik.MyHistoryCombo()
        Me.hist緊急連絡先2_都道府県 = New TelmeVik.MyHistoryCombo()
        Me.zip緊急連絡先3 = New TelmeVik.cMy郵便番号()
        Me.txt緊急連絡先3_住所 = New System.Windows.Forms.TextBox()
        Me.hist緊急連絡先3_市区町村 = New TelmeVik.MyHistoryCombo()
        Me.hist緊急連絡先3_都道府県 = New TelmeVik.MyHistoryCombo()
        Me.zip緊急連絡先4 = New TelmeVik.cMy郵便番号()
        Me.txt緊急連絡先4_住所 = New System.Windows.Forms.TextBox()
        Me.hist緊急連絡先4_市区町村 = New TelmeVik.MyHistoryCombo()
        Me.hist緊急連絡先4_都道府県 = New TelmeVik.MyHistoryCombo()
        Me.btn連絡先1から複写_2 = New System.Windows.Forms.Button()
        Me.MyTel7 = New TelmeVik.MyTel()
        Me.MyTel6 = New TelmeVik.MyTel()
        Me.txt連絡先2_TEL = New TelmeVik.MyTel()
        Me.txt連絡先1_TEL = New TelmeVik.MyTel()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btn連絡先2から複写 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt連絡先2_続柄 = New System.Windows.Forms.TextBox()
        Me.txt連絡先2_氏名 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt連絡先1_続柄 = New System.Windows.Forms.TextBox()
        Me.txt連絡先1_氏名 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.zip来所者 = New TelmeVik.cMy郵便番号()
        Me.txt来所者住所 = New System.Windows.Forms.TextBox()
        Me.hist来所者_市区町村 = New TelmeVik.MyHistoryCombo()
        Me.hist来所者_都道府県 = New TelmeVik.MyHistoryCombo()
        Me.txt来所者TEL = New TelmeVik.MyTel()
        Me.txt来所者続柄 = New System.Windows.Forms.TextBox()
        Me.txt来所者氏名 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btn連絡先1から複写_1 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.MyDate5 = New TelmeVik.MyDate()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MyDate4 = New TelmeVik.MyDate()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.My予防_計画書PageButton1 = New TelmeVik.My予防_計画書PageButton()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.hist難病 = New TelmeVik.MyHistoryCombo()
        Me.hist障害_その他 = New TelmeVik.MyHistoryCombo()
        Me.GroupBox8.SuspendLayout()
        Me.gb01.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(736, 90)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 12)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "計画作成（変更）日"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(837, 85)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmb計画作成日.TabIndex = 5
        '
        'Chk継続
        '
        Me.Chk継続.AutoSize = True
        Me.Chk継続.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Chk継続.ForeColor = System.Drawing.Color.Black
        Me.Chk継続.Location = New System.Drawing.Point(113, 10)
        Me.Chk継続.Name = "Chk継続"
        Me.Chk継続.Size = New System.Drawing.Size(48, 16)
        Me.Chk継続.TabIndex = 2
        Me.Chk継続.Tag = "継続,varchar,10"
        Me.Chk継続.Text = "継続"
        Me.Chk継続.UseVisualStyleBackColor = False
        '
        'Chk初回
        '
        Me.Chk初回.AutoSize = True
        Me.Chk初回.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Chk初回.ForeColor = System.Drawing.Color.Black
        Me.Chk初回.Location = New System.Drawing.Point(14, 10)
        Me.Chk初回.Name = "Chk初回"
        Me.Chk初回.Size = New System.Drawing.Size(48, 16)
        Me.Chk初回.TabIndex = 0
        Me.Chk初回.Tag = "初回,varchar,10"
        Me.Chk初回.Text = "初回"
        Me.Chk初回.UseVisualStyleBackColor = False
        '
        'Chk紹介
        '
        Me.Chk紹介.AutoSize = True
        Me.Chk紹介.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Chk紹介.ForeColor = System.Drawing.Color.Black
        Me.Chk紹介.Location = New System.Drawing.Point(64, 10)
        Me.Chk紹介.Name = "Chk紹介"
        Me.Chk紹介.Size = New System.Drawing.Size(48, 16)
        Me.Chk紹介.TabIndex = 1
        Me.Chk紹介.Tag = "紹介,varchar,10"
        Me.Chk紹介.Text = "紹介"
        Me.Chk紹介.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.Chk継続)
        Me.GroupBox8.Controls.Add(Me.Chk初回)
        Me.GroupBox8.Controls.Add(Me.Chk紹介)
        Me.GroupBox8.Location = New System.Drawing.Point(32, 11)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(175, 31)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        '
        'cmb要介護度
        '
        Me.cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb要介護度.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb要介護度.FormattingEnabled = True
        Me.cmb要介護度.Location = New System.Drawing.Point(242, 19)
        Me.cmb要介護度.Name = "cmb要介護度"
        Me.cmb要介護度.Size = New System.Drawing.Size(84, 21)
        Me.cmb要介護度.TabIndex = 3
        Me.cmb要介護度.Tag = "要介護度,varchar,20"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(183, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "要介護度"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(534, 51)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "～"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(333, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "認定年月日"
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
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
        Me.btn削除.Location = New System.Drawing.Point(925, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'gb01
        '
        Me.gb01.Controls.Add(Me.zip本人)
        Me.gb01.Controls.Add(Me.hist本人_市区町村)
        Me.gb01.Controls.Add(Me.hist本人_都道府県)
        Me.gb01.Controls.Add(Me.GroupBox22)
        Me.gb01.Controls.Add(Me.Label48)
        Me.gb01.Controls.Add(Me.Date生年月日)
        Me.gb01.Controls.Add(Me.btn現在情報複写)
        Me.gb01.Controls.Add(Me.txt利用者住所)
        Me.gb01.Controls.Add(Me.txt年齢)
        Me.gb01.Controls.Add(Me.txt利用者FAX)
        Me.gb01.Controls.Add(Me.txt利用者TEL)
        Me.gb01.Controls.Add(Me.Label8)
        Me.gb01.Controls.Add(Me.Label7)
        Me.gb01.Controls.Add(Me.GroupBox1)
        Me.gb01.Controls.Add(Me.Label9)
        Me.gb01.Controls.Add(Me.Label10)
        Me.gb01.ForeColor = System.Drawing.Color.Black
        Me.gb01.Location = New System.Drawing.Point(3, 3)
        Me.gb01.Name = "gb01"
        Me.gb01.Size = New System.Drawing.Size(928, 192)
        Me.gb01.TabIndex = 0
        Me.gb01.TabStop = False
        Me.gb01.Text = "利用者情報"
        '
        'zip本人
        '
        Me.zip本人._My郵便番号 = ""
        Me.zip本人._p入力_住所 = Me.txt利用者住所
        Me.zip本人._p入力_市区町村 = Me.hist本人_市区町村
        Me.zip本人._p入力_都道府県 = Me.hist本人_都道府県
        Me.zip本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip本人.is郵便番号住所取得可能 = False
        Me.zip本人.Location = New System.Drawing.Point(69, 52)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(63, 28)
        Me.zip本人.TabIndex = 21
        Me.zip本人.Tag = "本人住所_郵便番号,varchar,8"
        '
        'txt利用者住所
        '
        Me.txt利用者住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者住所.Location = New System.Drawing.Point(369, 53)
        Me.txt利用者住所.Name = "txt利用者住所"
        Me.txt利用者住所.Size = New System.Drawing.Size(312, 19)
        Me.txt利用者住所.TabIndex = 7
        Me.txt利用者住所.Tag = "利用者住所,varchar,108"
        '
        'hist本人_市区町村
        '
        Me.hist本人_市区町村._MyMax漢字文字数 = 14
        Me.hist本人_市区町村._Myかな漢字モード = True
        Me.hist本人_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist本人_市区町村._Myツールチップ = Nothing
        Me.hist本人_市区町村._Myデータ取得または設定 = ""
        Me.hist本人_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist本人_市区町村.BackColor = System.Drawing.Color.White
        Me.hist本人_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist本人_市区町村.Location = New System.Drawing.Point(226, 53)
        Me.hist本人_市区町村.Name = "hist本人_市区町村"
        Me.hist本人_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist本人_市区町村.TabIndex = 20
        Me.hist本人_市区町村.Tag = "本人住所_市区町村,varchar,28"
        '
        'hist本人_都道府県
        '
        Me.hist本人_都道府県._MyMax漢字文字数 = 10
        Me.hist本人_都道府県._Myかな漢字モード = True
        Me.hist本人_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist本人_都道府県._Myツールチップ = Nothing
        Me.hist本人_都道府県._Myデータ取得または設定 = ""
        Me.hist本人_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist本人_都道府県.BackColor = System.Drawing.Color.White
        Me.hist本人_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist本人_都道府県.Location = New System.Drawing.Point(136, 53)
        Me.hist本人_都道府県.Name = "hist本人_都道府県"
        Me.hist本人_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist本人_都道府県.TabIndex = 19
        Me.hist本人_都道府県.Tag = "本人住所_都道府県,varchar,20"
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox22.Controls.Add(Me.rb男性)
        Me.GroupBox22.Controls.Add(Me.rb女性)
        Me.GroupBox22.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox22.Location = New System.Drawing.Point(315, 11)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(135, 31)
        Me.GroupBox22.TabIndex = 5
        Me.GroupBox22.TabStop = False
        '
        'rb男性
        '
        Me.rb男性.AutoSize = True
        Me.rb男性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb男性.ForeColor = System.Drawing.Color.Black
        Me.rb男性.Location = New System.Drawing.Point(10, 11)
        Me.rb男性.Name = "rb男性"
        Me.rb男性.Size = New System.Drawing.Size(47, 16)
        Me.rb男性.TabIndex = 0
        Me.rb男性.TabStop = True
        Me.rb男性.Tag = "利用者性別,varchar,10,男性"
        Me.rb男性.Text = "男性"
        Me.rb男性.UseVisualStyleBackColor = False
        '
        'rb女性
        '
        Me.rb女性.AutoSize = True
        Me.rb女性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb女性.ForeColor = System.Drawing.Color.Black
        Me.rb女性.Location = New System.Drawing.Point(76, 11)
        Me.rb女性.Name = "rb女性"
        Me.rb女性.Size = New System.Drawing.Size(47, 16)
        Me.rb女性.TabIndex = 1
        Me.rb女性.TabStop = True
        Me.rb女性.Tag = "利用者性別,varchar,10,女性"
        Me.rb女性.Text = "女性"
        Me.rb女性.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(28, 25)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(53, 12)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "生年月日"
        '
        'Date生年月日
        '
        Me.Date生年月日._MyIsReadOnly = False
        Me.Date生年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date生年月日._MyIsボタン表示 = True
        Me.Date生年月日._My日付 = New Date(CType(0, Long))
        Me.Date生年月日.BackColor = System.Drawing.Color.White
        Me.Date生年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date生年月日.Location = New System.Drawing.Point(87, 22)
        Me.Date生年月日.Name = "Date生年月日"
        Me.Date生年月日.Size = New System.Drawing.Size(126, 19)
        Me.Date生年月日.TabIndex = 2
        Me.Date生年月日.Tag = "利用者生年月日,datetime"
        '
        'btn現在情報複写
        '
        Me.btn現在情報複写.ForeColor = System.Drawing.Color.Black
        Me.btn現在情報複写.Location = New System.Drawing.Point(782, 20)
        Me.btn現在情報複写.Name = "btn現在情報複写"
        Me.btn現在情報複写.Size = New System.Drawing.Size(129, 22)
        Me.btn現在情報複写.TabIndex = 0
        Me.btn現在情報複写.Text = "利用者情報から複写"
        Me.btn現在情報複写.UseVisualStyleBackColor = True
        '
        'txt年齢
        '
        Me.txt年齢.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年齢.Location = New System.Drawing.Point(263, 22)
        Me.txt年齢.Name = "txt年齢"
        Me.txt年齢.Size = New System.Drawing.Size(34, 19)
        Me.txt年齢.TabIndex = 4
        Me.txt年齢.Tag = "利用者年齢,varchar,10"
        '
        'txt利用者FAX
        '
        Me.txt利用者FAX._My電話番号 = ""
        Me.txt利用者FAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者FAX.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt利用者FAX.Location = New System.Drawing.Point(826, 52)
        Me.txt利用者FAX.Name = "txt利用者FAX"
        Me.txt利用者FAX.Size = New System.Drawing.Size(85, 23)
        Me.txt利用者FAX.TabIndex = 11
        Me.txt利用者FAX.Tag = "利用者FAX,varchar,50"
        '
        'txt利用者TEL
        '
        Me.txt利用者TEL._My電話番号 = ""
        Me.txt利用者TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt利用者TEL.Location = New System.Drawing.Point(713, 52)
        Me.txt利用者TEL.Name = "txt利用者TEL"
        Me.txt利用者TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt利用者TEL.TabIndex = 9
        Me.txt利用者TEL.Tag = "利用者TEL,varchar,50"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(801, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "FAX"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(687, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "TEL"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.date認定年月日)
        Me.GroupBox1.Controls.Add(Me.cmb地域包括)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cmb計画作成事業所)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cmb前回介護度)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.cmb申請区分)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmb要介護度)
        Me.GroupBox1.Controls.Add(Me.Date有効FROM)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Date有効TO)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 81)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(899, 101)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "被保険者証情報"
        '
        'date認定年月日
        '
        Me.date認定年月日._MyIsReadOnly = False
        Me.date認定年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date認定年月日._MyIsボタン表示 = True
        Me.date認定年月日._My日付 = New Date(CType(0, Long))
        Me.date認定年月日.BackColor = System.Drawing.Color.White
        Me.date認定年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date認定年月日.Location = New System.Drawing.Point(404, 19)
        Me.date認定年月日.Name = "date認定年月日"
        Me.date認定年月日.Size = New System.Drawing.Size(125, 19)
        Me.date認定年月日.TabIndex = 5
        Me.date認定年月日.Tag = "認定日,datetime"
        '
        'cmb地域包括
        '
        Me.cmb地域包括.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb地域包括.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb地域包括.FormattingEnabled = True
        Me.cmb地域包括.Location = New System.Drawing.Point(573, 73)
        Me.cmb地域包括.Name = "cmb地域包括"
        Me.cmb地域包括.Size = New System.Drawing.Size(316, 20)
        Me.cmb地域包括.TabIndex = 16
        Me.cmb地域包括.Tag = "包括_名称,varchar,100"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(444, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(125, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "地域包括支援センター" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmb計画作成事業所
        '
        Me.cmb計画作成事業所.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成事業所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb計画作成事業所.FormattingEnabled = True
        Me.cmb計画作成事業所.Location = New System.Drawing.Point(105, 73)
        Me.cmb計画作成事業所.Name = "cmb計画作成事業所"
        Me.cmb計画作成事業所.Size = New System.Drawing.Size(333, 20)
        Me.cmb計画作成事業所.TabIndex = 14
        Me.cmb計画作成事業所.Tag = "支援事業所_番号,varchar,100"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(16, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 12)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "計画作成事業所"
        '
        'cmb前回介護度
        '
        Me.cmb前回介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb前回介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb前回介護度.FormattingEnabled = True
        Me.cmb前回介護度.Location = New System.Drawing.Point(242, 47)
        Me.cmb前回介護度.Name = "cmb前回介護度"
        Me.cmb前回介護度.Size = New System.Drawing.Size(84, 21)
        Me.cmb前回介護度.TabIndex = 8
        Me.cmb前回介護度.Tag = "前回介護度,varchar,20"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(345, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "有効期間"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(161, 51)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 12)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "前回の介護度"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(695, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1.TabIndex = 6
        Me.CheckBox1.Tag = "地域支援事業"
        Me.CheckBox1.Text = "地域支援事業"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'cmb申請区分
        '
        Me.cmb申請区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb申請区分.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb申請区分.FormattingEnabled = True
        Me.cmb申請区分.Location = New System.Drawing.Point(73, 19)
        Me.cmb申請区分.Name = "cmb申請区分"
        Me.cmb申請区分.Size = New System.Drawing.Size(84, 21)
        Me.cmb申請区分.TabIndex = 1
        Me.cmb申請区分.Tag = "申請区分,varchar,50"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(14, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "申請区分"
        '
        'Date有効FROM
        '
        Me.Date有効FROM._MyIsReadOnly = False
        Me.Date有効FROM._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効FROM._MyIsボタン表示 = True
        Me.Date有効FROM._My日付 = New Date(CType(0, Long))
        Me.Date有効FROM.BackColor = System.Drawing.Color.White
        Me.Date有効FROM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効FROM.Location = New System.Drawing.Point(403, 47)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.Date有効FROM.TabIndex = 10
        Me.Date有効FROM.Tag = "有効FROM,datetime"
        '
        'Date有効TO
        '
        Me.Date有効TO._MyIsReadOnly = False
        Me.Date有効TO._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効TO._MyIsボタン表示 = True
        Me.Date有効TO._My日付 = New Date(CType(0, Long))
        Me.Date有効TO.BackColor = System.Drawing.Color.White
        Me.Date有効TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効TO.Location = New System.Drawing.Point(555, 47)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        Me.Date有効TO.TabIndex = 12
        Me.Date有効TO.Tag = "有効TO,datetime"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(28, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 12)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "住 所"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(227, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "年 齢"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmb作成担当者)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.MyDate2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Date計画基準日)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(3, 201)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(928, 51)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "計画書情報"
        '
        'cmb作成担当者
        '
        Me.cmb作成担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb作成担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb作成担当者.FormattingEnabled = True
        Me.cmb作成担当者.Location = New System.Drawing.Point(745, 22)
        Me.cmb作成担当者.Name = "cmb作成担当者"
        Me.cmb作成担当者.Size = New System.Drawing.Size(127, 20)
        Me.cmb作成担当者.TabIndex = 6
        Me.cmb作成担当者.Tag = "計画作成者コード,varchar,50"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(674, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "作成担当者"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(543, 21)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 4
        Me.MyDate2.Tag = "初回作成日,datetime"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(472, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "初回作成日"
        '
        'Date計画基準日
        '
        Me.Date計画基準日._MyIsReadOnly = False
        Me.Date計画基準日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date計画基準日._MyIsボタン表示 = True
        Me.Date計画基準日._My日付 = New Date(CType(0, Long))
        Me.Date計画基準日.BackColor = System.Drawing.Color.White
        Me.Date計画基準日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date計画基準日.Location = New System.Drawing.Point(328, 22)
        Me.Date計画基準日.Name = "Date計画基準日"
        Me.Date計画基準日.Size = New System.Drawing.Size(125, 19)
        Me.Date計画基準日.TabIndex = 2
        Me.Date計画基準日.Tag = "計画基準日,datetime"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(225, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 12)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "計画作成(変更)日"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox20)
        Me.GroupBox3.Controls.Add(Me.GroupBox19)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(3, 359)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(615, 88)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "日常生活自立度"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RadioButton28)
        Me.GroupBox20.Controls.Add(Me.Label39)
        Me.GroupBox20.Controls.Add(Me.RadioButton3)
        Me.GroupBox20.Controls.Add(Me.RadioButton8)
        Me.GroupBox20.Controls.Add(Me.RadioButton1)
        Me.GroupBox20.Controls.Add(Me.RadioButton6)
        Me.GroupBox20.Controls.Add(Me.RadioButton2)
        Me.GroupBox20.Controls.Add(Me.RadioButton7)
        Me.GroupBox20.Controls.Add(Me.RadioButton5)
        Me.GroupBox20.Controls.Add(Me.RadioButton4)
        Me.GroupBox20.Location = New System.Drawing.Point(9, 13)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(595, 36)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.TabStop = False
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.ForeColor = System.Drawing.Color.Black
        Me.RadioButton28.Location = New System.Drawing.Point(545, 13)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton28.TabIndex = 9
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "障害_自立度,varchar,10,Ｃ２"
        Me.RadioButton28.Text = "C２"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(4, 15)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(161, 12)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "障害高齢者の日常生活自立度"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(190, 13)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "障害_自立度,varchar,10,自立"
        Me.RadioButton3.Text = "自立"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton8.Location = New System.Drawing.Point(507, 13)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton8.TabIndex = 8
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "障害_自立度,varchar,10,Ｃ１"
        Me.RadioButton8.Text = "C１"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(247, 13)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "障害_自立度,varchar,10,Ｊ１"
        Me.RadioButton1.Text = "J１"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton6.Location = New System.Drawing.Point(468, 13)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton6.TabIndex = 7
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "障害_自立度,varchar,10,Ｂ２"
        Me.RadioButton6.Text = "B２"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(291, 13)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "障害_自立度,varchar,10,Ｊ２"
        Me.RadioButton2.Text = "J２"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton7.Location = New System.Drawing.Point(424, 13)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton7.TabIndex = 6
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "障害_自立度,varchar,10,Ｂ１"
        Me.RadioButton7.Text = "B１"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Location = New System.Drawing.Point(335, 13)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "障害_自立度,varchar,10,Ａ１"
        Me.RadioButton5.Text = "A１"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(379, 13)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton4.TabIndex = 5
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "障害_自立度,varchar,10,Ａ２"
        Me.RadioButton4.Text = "A２"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label2)
        Me.GroupBox19.Controls.Add(Me.RadioButton9)
        Me.GroupBox19.Controls.Add(Me.RadioButton16)
        Me.GroupBox19.Controls.Add(Me.RadioButton10)
        Me.GroupBox19.Controls.Add(Me.RadioButton15)
        Me.GroupBox19.Controls.Add(Me.RadioButton11)
        Me.GroupBox19.Controls.Add(Me.RadioButton14)
        Me.GroupBox19.Controls.Add(Me.RadioButton12)
        Me.GroupBox19.Controls.Add(Me.RadioButton13)
        Me.GroupBox19.Location = New System.Drawing.Point(9, 48)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(595, 34)
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "認知症高齢者の日常生活自立度"
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(508, 12)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton9.TabIndex = 8
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "認知_自立度,varchar,10,Ｍ"
        Me.RadioButton9.Text = "Ｍ"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.ForeColor = System.Drawing.Color.Black
        Me.RadioButton16.Location = New System.Drawing.Point(191, 12)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton16.TabIndex = 1
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "認知_自立度,varchar,10,自立"
        Me.RadioButton16.Text = "自立"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton10.Location = New System.Drawing.Point(469, 12)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton10.TabIndex = 7
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "認知_自立度,varchar,10,Ⅳ"
        Me.RadioButton10.Text = "Ⅳ"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton15.Location = New System.Drawing.Point(248, 12)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton15.TabIndex = 2
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "認知_自立度,varchar,10,Ⅰ"
        Me.RadioButton15.Text = "Ⅰ"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton11.Location = New System.Drawing.Point(425, 12)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton11.TabIndex = 6
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "認知_自立度,varchar,10,Ⅲb"
        Me.RadioButton11.Text = "Ⅲb"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton14.Location = New System.Drawing.Point(292, 12)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton14.TabIndex = 3
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "認知_自立度,varchar,10,Ⅱa"
        Me.RadioButton14.Text = "Ⅱa"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.ForeColor = System.Drawing.Color.Black
        Me.RadioButton12.Location = New System.Drawing.Point(380, 12)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton12.TabIndex = 5
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "認知_自立度,varchar,10,Ⅲa"
        Me.RadioButton12.Text = "Ⅲa"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.ForeColor = System.Drawing.Color.Black
        Me.RadioButton13.Location = New System.Drawing.Point(336, 12)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton13.TabIndex = 4
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "認知_自立度,varchar,10,Ⅱb"
        Me.RadioButton13.Text = "Ⅱb"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.hist難病)
        Me.GroupBox4.Controls.Add(Me.hist障害_その他)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.ComboBox22)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.ComboBox21)
        Me.GroupBox4.Controls.Add(Me.cmb身障_等級)
        Me.GroupBox4.Controls.Add(Me.cmb身障_種)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.Label46)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(3, 455)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(615, 41)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "障害等認定"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(497, 16)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(41, 12)
        Me.Label53.TabIndex = 9
        Me.Label53.Text = "その他"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(393, 16)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 7
        Me.Label52.Text = "難病"
        '
        'ComboBox22
        '
        Me.ComboBox22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Location = New System.Drawing.Point(322, 13)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(61, 20)
        Me.ComboBox22.TabIndex = 6
        Me.ComboBox22.Tag = "精神,varchar,8"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(294, 16)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 12)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "精神"
        '
        'ComboBox21
        '
        Me.ComboBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(224, 13)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(61, 20)
        Me.ComboBox21.TabIndex = 4
        Me.ComboBox21.Tag = "療育,varchar,8"
        '
        'cmb身障_等級
        '
        Me.cmb身障_等級.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb身障_等級.FormattingEnabled = True
        Me.cmb身障_等級.Location = New System.Drawing.Point(128, 13)
        Me.cmb身障_等級.Name = "cmb身障_等級"
        Me.cmb身障_等級.Size = New System.Drawing.Size(57, 20)
        Me.cmb身障_等級.TabIndex = 2
        Me.cmb身障_等級.Tag = "身障_等級,varchar,8"
        '
        'cmb身障_種
        '
        Me.cmb身障_種.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb身障_種.FormattingEnabled = True
        Me.cmb身障_種.Location = New System.Drawing.Point(65, 13)
        Me.cmb身障_種.Name = "cmb身障_種"
        Me.cmb身障_種.Size = New System.Drawing.Size(61, 20)
        Me.cmb身障_種.TabIndex = 1
        Me.cmb身障_種.Tag = "身障_種,varchar,8"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(36, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 12)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "身障"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(196, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "療育"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox11)
        Me.GroupBox5.Controls.Add(Me.GroupBox10)
        Me.GroupBox5.Controls.Add(Me.GroupBox9)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(3, 504)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(615, 50)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "本人の住居環境"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox8)
        Me.GroupBox11.Location = New System.Drawing.Point(473, 12)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(121, 32)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.TabStop = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.Location = New System.Drawing.Point(10, 11)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox8.TabIndex = 0
        Me.CheckBox8.Tag = "住宅改修の有無"
        Me.CheckBox8.Text = "住宅改修の有無"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox1)
        Me.GroupBox10.Controls.Add(Me.CheckBox5)
        Me.GroupBox10.Controls.Add(Me.Label4)
        Me.GroupBox10.Location = New System.Drawing.Point(291, 12)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(179, 32)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(99, 10)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(45, 19)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Tag = "階数,varchar,6"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(17, 11)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox5.TabIndex = 0
        Me.CheckBox5.Tag = "自室の有無"
        Me.CheckBox5.Text = "自室の有無"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(147, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "階"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton19)
        Me.GroupBox9.Controls.Add(Me.RadioButton20)
        Me.GroupBox9.Location = New System.Drawing.Point(123, 12)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(164, 32)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.ForeColor = System.Drawing.Color.Black
        Me.RadioButton19.Location = New System.Drawing.Point(83, 10)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton19.TabIndex = 1
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "住居状況,varchar,10,集合住宅"
        Me.RadioButton19.Text = "集合住宅"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.ForeColor = System.Drawing.Color.Black
        Me.RadioButton20.Location = New System.Drawing.Point(11, 10)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton20.TabIndex = 0
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "住居状況,varchar,10,一戸建て"
        Me.RadioButton20.Text = "一戸建て"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton17)
        Me.GroupBox7.Controls.Add(Me.RadioButton18)
        Me.GroupBox7.Location = New System.Drawing.Point(7, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(110, 32)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.ForeColor = System.Drawing.Color.Black
        Me.RadioButton17.Location = New System.Drawing.Point(59, 10)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton17.TabIndex = 1
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "住居環境,varchar,10,借家"
        Me.RadioButton17.Text = "借家"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.ForeColor = System.Drawing.Color.Black
        Me.RadioButton18.Location = New System.Drawing.Point(10, 10)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton18.TabIndex = 0
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "住居環境,varchar,10,自宅"
        Me.RadioButton18.Text = "自宅"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox2)
        Me.GroupBox6.Controls.Add(Me.CheckBox10)
        Me.GroupBox6.Controls.Add(Me.CheckBox9)
        Me.GroupBox6.Controls.Add(Me.CheckBox6)
        Me.GroupBox6.Controls.Add(Me.CheckBox7)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(3, 562)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(529, 40)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "経済状況"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(411, 15)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(109, 19)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Tag = "経済状況_その他,varchar,30"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.ForeColor = System.Drawing.Color.Black
        Me.CheckBox10.Location = New System.Drawing.Point(278, 18)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox10.TabIndex = 3
        Me.CheckBox10.Tag = "生活保護"
        Me.CheckBox10.Text = "生活保護"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.ForeColor = System.Drawing.Color.Black
        Me.CheckBox9.Location = New System.Drawing.Point(194, 18)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox9.TabIndex = 2
        Me.CheckBox9.Tag = "障害年金"
        Me.CheckBox9.Text = "障害年金"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(33, 18)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Tag = "国民年金"
        Me.CheckBox6.Text = "国民年金"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(112, 18)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox7.TabIndex = 1
        Me.CheckBox7.Tag = "厚生年金"
        Me.CheckBox7.Text = "厚生年金"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(369, 19)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(41, 12)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "その他"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox21)
        Me.Panel1.Controls.Add(Me.GroupBox18)
        Me.Panel1.Controls.Add(Me.GroupBox17)
        Me.Panel1.Controls.Add(Me.GroupBox16)
        Me.Panel1.Controls.Add(Me.GroupBox15)
        Me.Panel1.Controls.Add(Me.GroupBox12)
        Me.Panel1.Controls.Add(Me.gb01)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(18, 151)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(964, 490)
        Me.Panel1.TabIndex = 6
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.My家族図_画面用1)
        Me.GroupBox21.Location = New System.Drawing.Point(629, 501)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(297, 247)
        Me.GroupBox21.TabIndex = 10
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "家族構成"
        '
        'My家族図_画面用1
        '
        Me.My家族図_画面用1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My家族図_画面用1.Location = New System.Drawing.Point(16, 18)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(266, 224)
        Me.My家族図_画面用1.TabIndex = 0
        Me.My家族図_画面用1.TabStop = False
        Me.My家族図_画面用1.Tag = "家族図"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.TextBox27)
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(629, 751)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(299, 152)
        Me.GroupBox18.TabIndex = 11
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "家族関係などの状況"
        '
        'TextBox27
        '
        Me.TextBox27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox27.Location = New System.Drawing.Point(29, 18)
        Me.TextBox27.Multiline = True
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(228, 126)
        Me.TextBox27.TabIndex = 0
        Me.TextBox27.Tag = "家族関係,varchar,300"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.zip緊急連絡先1)
        Me.GroupBox17.Controls.Add(Me.hist緊急連絡先1_市区町村)
        Me.GroupBox17.Controls.Add(Me.txt連絡先1_住所)
        Me.GroupBox17.Controls.Add(Me.zip緊急連絡先2)
        Me.GroupBox17.Controls.Add(Me.hist緊急連絡先2_都道府県)
        Me.GroupBox17.Controls.Add(Me.hist緊急連絡先2_市区町村)
        Me.GroupBox17.Controls.Add(Me.txt連絡先2_住所)
        Me.GroupBox17.Controls.Add(Me.zip緊急連絡先3)
        Me.GroupBox17.Controls.Add(Me.hist緊急連絡先3_都道府県)
        Me.GroupBox17.Controls.Add(Me.hist緊急連絡先3_市区町村)
        Me.GroupBox17.Controls.Add(Me.txt緊急連絡先3_住所)
        Me.GroupBox17.Controls.Add(Me.zip緊急連絡先4)
        Me.GroupBox17.Controls.Add(Me.hist緊急連絡先4_都道府県)
        Me.GroupBox17.Controls.Add(Me.hist緊急連絡先4_市区町村)
        Me.GroupBox17.Controls.Add(Me.txt緊急連絡先4_住所)
        Me.GroupBox17.Controls.Add(Me.hist緊急連絡先1_都道府県)
        Me.GroupBox17.Controls.Add(Me.btn連絡先1から複写_2)
        Me.GroupBox17.Controls.Add(Me.MyTel7)
        Me.GroupBox17.Controls.Add(Me.MyTel6)
        Me.GroupBox17.Controls.Add(Me.txt連絡先2_TEL)
        Me.GroupBox17.Controls.Add(Me.txt連絡先1_TEL)
        Me.GroupBox17.Controls.Add(Me.TextBox19)
        Me.GroupBox17.Controls.Add(Me.TextBox20)
        Me.GroupBox17.Controls.Add(Me.Label28)
        Me.GroupBox17.Controls.Add(Me.Label29)
        Me.GroupBox17.Controls.Add(Me.Label30)
        Me.GroupBox17.Controls.Add(Me.btn連絡先2から複写)
        Me.GroupBox17.Controls.Add(Me.Label31)
        Me.GroupBox17.Controls.Add(Me.TextBox23)
        Me.GroupBox17.Controls.Add(Me.TextBox24)
        Me.GroupBox17.Controls.Add(Me.Label32)
        Me.GroupBox17.Controls.Add(Me.Label33)
        Me.GroupBox17.Controls.Add(Me.Label41)
        Me.GroupBox17.Controls.Add(Me.Label47)
        Me.GroupBox17.Controls.Add(Me.txt連絡先2_続柄)
        Me.GroupBox17.Controls.Add(Me.txt連絡先2_氏名)
        Me.GroupBox17.Controls.Add(Me.Label24)
        Me.GroupBox17.Controls.Add(Me.Label25)
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.Label27)
        Me.GroupBox17.Controls.Add(Me.txt連絡先1_続柄)
        Me.GroupBox17.Controls.Add(Me.txt連絡先1_氏名)
        Me.GroupBox17.Controls.Add(Me.Label16)
        Me.GroupBox17.Controls.Add(Me.Label17)
        Me.GroupBox17.Controls.Add(Me.Label20)
        Me.GroupBox17.Controls.Add(Me.Label22)
        Me.GroupBox17.Controls.Add(Me.Label23)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(3, 687)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(615, 216)
        Me.GroupBox17.TabIndex = 9
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "緊急連絡先"
        '
        'zip緊急連絡先1
        '
        Me.zip緊急連絡先1._My郵便番号 = ""
        Me.zip緊急連絡先1._p入力_住所 = Me.txt連絡先1_住所
        Me.zip緊急連絡先1._p入力_市区町村 = Me.hist緊急連絡先1_市区町村
        Me.zip緊急連絡先1._p入力_都道府県 = Me.hist緊急連絡先1_都道府県
        Me.zip緊急連絡先1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip緊急連絡先1.is郵便番号住所取得可能 = False
        Me.zip緊急連絡先1.Location = New System.Drawing.Point(318, 20)
        Me.zip緊急連絡先1.Name = "zip緊急連絡先1"
        Me.zip緊急連絡先1.Size = New System.Drawing.Size(63, 20)
        Me.zip緊急連絡先1.TabIndex = 203
        Me.zip緊急連絡先1.Tag = "緊急1住所_郵便番号,varchar,8"
        '
        'txt連絡先1_住所
        '
        Me.txt連絡先1_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先1_住所.Location = New System.Drawing.Point(318, 42)
        Me.txt連絡先1_住所.Name = "txt連絡先1_住所"
        Me.txt連絡先1_住所.Size = New System.Drawing.Size(293, 19)
        Me.txt連絡先1_住所.TabIndex = 5
        Me.txt連絡先1_住所.Tag = "緊急1_住所,varchar,40"
        '
        'hist緊急連絡先1_市区町村
        '
        Me.hist緊急連絡先1_市区町村._MyMax漢字文字数 = 14
        Me.hist緊急連絡先1_市区町村._Myかな漢字モード = True
        Me.hist緊急連絡先1_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist緊急連絡先1_市区町村._Myツールチップ = Nothing
        Me.hist緊急連絡先1_市区町村._Myデータ取得または設定 = ""
        Me.hist緊急連絡先1_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist緊急連絡先1_市区町村.BackColor = System.Drawing.Color.White
        Me.hist緊急連絡先1_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist緊急連絡先1_市区町村.Location = New System.Drawing.Point(473, 20)
        Me.hist緊急連絡先1_市区町村.Name = "hist緊急連絡先1_市区町村"
        Me.hist緊急連絡先1_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist緊急連絡先1_市区町村.TabIndex = 202
        Me.hist緊急連絡先1_市区町村.Tag = "緊急1住所_市区町村,varchar,28"
        '
        'hist緊急連絡先1_都道府県
        '
        Me.hist緊急連絡先1_都道府県._MyMax漢字文字数 = 10
        Me.hist緊急連絡先1_都道府県._Myかな漢字モード = True
        Me.hist緊急連絡先1_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist緊急連絡先1_都道府県._Myツールチップ = Nothing
        Me.hist緊急連絡先1_都道府県._Myデータ取得または設定 = ""
        Me.hist緊急連絡先1_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist緊急連絡先1_都道府県.BackColor = System.Drawing.Color.White
        Me.hist緊急連絡先1_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist緊急連絡先1_都道府県.Location = New System.Drawing.Point(383, 20)
        Me.hist緊急連絡先1_都道府県.Name = "hist緊急連絡先1_都道府県"
        Me.hist緊急連絡先1_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist緊急連絡先1_都道府県.TabIndex = 201
        Me.hist緊急連絡先1_都道府県.Tag = "緊急1住所_都道府県,varchar,20"
        '
        'zip緊急連絡先2
        '
        Me.zip緊急連絡先2._My郵便番号 = ""
        Me.zip緊急連絡先2._p入力_住所 = Me.txt連絡先2_住所
        Me.zip緊急連絡先2._p入力_市区町村 = Me.hist緊急連絡先2_市区町村
        Me.zip緊急連絡先2._p入力_都道府県 = Me.hist緊急連絡先2_都道府県
        Me.zip緊急連絡先2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip緊急連絡先2.is郵便番号住所取得可能 = False
        Me.zip緊急連絡先2.Location = New System.Drawing.Point(318, 67)
        Me.zip緊急連絡先2.Name = "zip緊急連絡先2"
        Me.zip緊急連絡先2.Size = New System.Drawing.Size(63, 20)
        Me.zip緊急連絡先2.TabIndex = 206
        Me.zip緊急連絡先2.Tag = "緊急2住所_郵便番号,varchar,8"
        '
        'txt連絡先2_住所
        '
        Me.txt連絡先2_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先2_住所.Location = New System.Drawing.Point(318, 89)
        Me.txt連絡先2_住所.Name = "txt連絡先2_住所"
        Me.txt連絡先2_住所.Size = New System.Drawing.Size(293, 19)
        Me.txt連絡先2_住所.TabIndex = 13
        Me.txt連絡先2_住所.Tag = "緊急2_住所,varchar,40"
        '
        'hist緊急連絡先2_市区町村
        '
        Me.hist緊急連絡先2_市区町村._MyMax漢字文字数 = 14
        Me.hist緊急連絡先2_市区町村._Myかな漢字モード = True
        Me.hist緊急連絡先2_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist緊急連絡先2_市区町村._Myツールチップ = Nothing
        Me.hist緊急連絡先2_市区町村._Myデータ取得または設定 = ""
        Me.hist緊急連絡先2_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist緊急連絡先2_市区町村.BackColor = System.Drawing.Color.White
        Me.hist緊急連絡先2_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist緊急連絡先2_市区町村.Location = New System.Drawing.Point(473, 67)
        Me.hist緊急連絡先2_市区町村.Name = "hist緊急連絡先2_市区町村"
        Me.hist緊急連絡先2_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist緊急連絡先2_市区町村.TabIndex = 205
        Me.hist緊急連絡先2_市区町村.Tag = "緊急2住所_市区町村,varchar,28"
        '
        'hist緊急連絡先2_都道府県
        '
        Me.hist緊急連絡先2_都道府県._MyMax漢字文字数 = 10
        Me.hist緊急連絡先2_都道府県._Myかな漢字モード = True
        Me.hist緊急連絡先2_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist緊急連絡先2_都道府県._Myツールチップ = Nothing
        Me.hist緊急連絡先2_都道府県._Myデータ取得または設定 = ""
        Me.hist緊急連絡先2_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist緊急連絡先2_都道府県.BackColor = System.Drawing.Color.White
        Me.hist緊急連絡先2_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist緊急連絡先2_都道府県.Location = New System.Drawing.Point(383, 67)
        Me.hist緊急連絡先2_都道府県.Name = "hist緊急連絡先2_都道府県"
        Me.hist緊急連絡先2_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist緊急連絡先2_都道府県.TabIndex = 204
        Me.hist緊急連絡先2_都道府県.Tag = "緊急2住所_都道府県,varchar,20"
        '
        'zip緊急連絡先3
        '
        Me.zip緊急連絡先3._My郵便番号 = ""
        Me.zip緊急連絡先3._p入力_住所 = Me.txt緊急連絡先3_住所
        Me.zip緊急連絡先3._p入力_市区町村 = Me.hist緊急連絡先3_市区町村
        Me.zip緊急連絡先3._p入力_都道府県 = Me.hist緊急連絡先3_都道府県
        Me.zip緊急連絡先3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip緊急連絡先3.is郵便番号住所取得可能 = False
        Me.zip緊急連絡先3.Location = New System.Drawing.Point(318, 114)
        Me.zip緊急連絡先3.Name = "zip緊急連絡先3"
        Me.zip緊急連絡先3.Size = New System.Drawing.Size(63, 20)
        Me.zip緊急連絡先3.TabIndex = 209
        Me.zip緊急連絡先3.Tag = "緊急3住所_郵便番号,varchar,8"
        '
        'txt緊急連絡先3_住所
        '
        Me.txt緊急連絡先3_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急連絡先3_住所.Location = New System.Drawing.Point(317, 136)
        Me.txt緊急連絡先3_住所.Name = "txt緊急連絡先3_住所"
        Me.txt緊急連絡先3_住所.Size = New System.Drawing.Size(293, 19)
        Me.txt緊急連絡先3_住所.TabIndex = 21
        Me.txt緊急連絡先3_住所.Tag = "緊急3_住所,varchar,40"
        '
        'hist緊急連絡先3_市区町村
        '
        Me.hist緊急連絡先3_市区町村._MyMax漢字文字数 = 14
        Me.hist緊急連絡先3_市区町村._Myかな漢字モード = True
        Me.hist緊急連絡先3_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist緊急連絡先3_市区町村._Myツールチップ = Nothing
        Me.hist緊急連絡先3_市区町村._Myデータ取得または設定 = ""
        Me.hist緊急連絡先3_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist緊急連絡先3_市区町村.BackColor = System.Drawing.Color.White
        Me.hist緊急連絡先3_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist緊急連絡先3_市区町村.Location = New System.Drawing.Point(473, 114)
        Me.hist緊急連絡先3_市区町村.Name = "hist緊急連絡先3_市区町村"
        Me.hist緊急連絡先3_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist緊急連絡先3_市区町村.TabIndex = 208
        Me.hist緊急連絡先3_市区町村.Tag = "緊急3住所_市区町村,varchar,28"
        '
        'hist緊急連絡先3_都道府県
        '
        Me.hist緊急連絡先3_都道府県._MyMax漢字文字数 = 10
        Me.hist緊急連絡先3_都道府県._Myかな漢字モード = True
        Me.hist緊急連絡先3_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist緊急連絡先3_都道府県._Myツールチップ = Nothing
        Me.hist緊急連絡先3_都道府県._Myデータ取得または設定 = ""
        Me.hist緊急連絡先3_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist緊急連絡先3_都道府県.BackColor = System.Drawing.Color.White
        Me.hist緊急連絡先3_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist緊急連絡先3_都道府県.Location = New System.Drawing.Point(383, 114)
        Me.hist緊急連絡先3_都道府県.Name = "hist緊急連絡先3_都道府県"
        Me.hist緊急連絡先3_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist緊急連絡先3_都道府県.TabIndex = 207
        Me.hist緊急連絡先3_都道府県.Tag = "緊急3住所_都道府県,varchar,20"
        '
        'zip緊急連絡先4
        '
        Me.zip緊急連絡先4._My郵便番号 = ""
        Me.zip緊急連絡先4._p入力_住所 = Me.txt緊急連絡先4_住所
        Me.zip緊急連絡先4._p入力_市区町村 = Me.hist緊急連絡先4_市区町村
        Me.zip緊急連絡先4._p入力_都道府県 = Me.hist緊急連絡先4_都道府県
        Me.zip緊急連絡先4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip緊急連絡先4.is郵便番号住所取得可能 = False
        Me.zip緊急連絡先4.Location = New System.Drawing.Point(318, 164)
        Me.zip緊急連絡先4.Name = "zip緊急連絡先4"
        Me.zip緊急連絡先4.Size = New System.Drawing.Size(63, 20)
        Me.zip緊急連絡先4.TabIndex = 212
        Me.zip緊急連絡先4.Tag = "緊急4住所_郵便番号,varchar,8"
        '
        'txt緊急連絡先4_住所
        '
        Me.txt緊急連絡先4_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急連絡先4_住所.Location = New System.Drawing.Point(318, 186)
        Me.txt緊急連絡先4_住所.Name = "txt緊急連絡先4_住所"
        Me.txt緊急連絡先4_住所.Size = New System.Drawing.Size(293, 19)
        Me.txt緊急連絡先4_住所.TabIndex = 29
        Me.txt緊急連絡先4_住所.Tag = "緊急4_住所,varchar,40"
        '
        'hist緊急連絡先4_市区町村
        '
        Me.hist緊急連絡先4_市区町村._MyMax漢字文字数 = 14
        Me.hist緊急連絡先4_市区町村._Myかな漢字モード = True
        Me.hist緊急連絡先4_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist緊急連絡先4_市区町村._Myツールチップ = Nothing
        Me.hist緊急連絡先4_市区町村._Myデータ取得または設定 = ""
        Me.hist緊急連絡先4_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist緊急連絡先4_市区町村.BackColor = System.Drawing.Color.White
        Me.hist緊急連絡先4_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist緊急連絡先4_市区町村.Location = New System.Drawing.Point(473, 164)
        Me.hist緊急連絡先4_市区町村.Name = "hist緊急連絡先4_市区町村"
        Me.hist緊急連絡先4_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist緊急連絡先4_市区町村.TabIndex = 211
        Me.hist緊急連絡先4_市区町村.Tag = "緊急4住所_市区町村,varchar,28"
        '
        'hist緊急連絡先4_都道府県
        '
        Me.hist緊急連絡先4_都道府県._MyMax漢字文字数 = 10
        Me.hist緊急連絡先4_都道府県._Myかな漢字モード = True
        Me.hist緊急連絡先4_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist緊急連絡先4_都道府県._Myツールチップ = Nothing
        Me.hist緊急連絡先4_都道府県._Myデータ取得または設定 = ""
        Me.hist緊急連絡先4_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist緊急連絡先4_都道府県.BackColor = System.Drawing.Color.White
        Me.hist緊急連絡先4_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist緊急連絡先4_都道府県.Location = New System.Drawing.Point(383, 164)
        Me.hist緊急連絡先4_都道府県.Name = "hist緊急連絡先4_都道府県"
        Me.hist緊急連絡先4_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist緊急連絡先4_都道府県.TabIndex = 210
        Me.hist緊急連絡先4_都道府県.Tag = "緊急4住所_都道府県,varchar,20"
        '
        'btn連絡先1から複写_2
        '
        Me.btn連絡先1から複写_2.ForeColor = System.Drawing.Color.Black
        Me.btn連絡先1から複写_2.Location = New System.Drawing.Point(8, 26)
        Me.btn連絡先1から複写_2.Name = "btn連絡先1から複写_2"
        Me.btn連絡先1から複写_2.Size = New System.Drawing.Size(79, 22)
        Me.btn連絡先1から複写_2.TabIndex = 0
        Me.btn連絡先1から複写_2.Tag = ""
        Me.btn連絡先1から複写_2.Text = "連絡先１"
        Me.btn連絡先1から複写_2.UseVisualStyleBackColor = True
        '
        'MyTel7
        '
        Me.MyTel7._My電話番号 = ""
        Me.MyTel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel7.Location = New System.Drawing.Point(219, 187)
        Me.MyTel7.Name = "MyTel7"
        Me.MyTel7.Size = New System.Drawing.Size(85, 23)
        Me.MyTel7.TabIndex = 33
        Me.MyTel7.Tag = "緊急4_TEL,varchar,30"
        '
        'MyTel6
        '
        Me.MyTel6._My電話番号 = ""
        Me.MyTel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel6.Location = New System.Drawing.Point(219, 136)
        Me.MyTel6.Name = "MyTel6"
        Me.MyTel6.Size = New System.Drawing.Size(85, 23)
        Me.MyTel6.TabIndex = 25
        Me.MyTel6.Tag = "緊急3_TEL,varchar,30"
        '
        'txt連絡先2_TEL
        '
        Me.txt連絡先2_TEL._My電話番号 = ""
        Me.txt連絡先2_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先2_TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt連絡先2_TEL.Location = New System.Drawing.Point(219, 89)
        Me.txt連絡先2_TEL.Name = "txt連絡先2_TEL"
        Me.txt連絡先2_TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt連絡先2_TEL.TabIndex = 17
        Me.txt連絡先2_TEL.Tag = "緊急2_TEL,varchar,30"
        '
        'txt連絡先1_TEL
        '
        Me.txt連絡先1_TEL._My電話番号 = ""
        Me.txt連絡先1_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先1_TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt連絡先1_TEL.Location = New System.Drawing.Point(220, 42)
        Me.txt連絡先1_TEL.Name = "txt連絡先1_TEL"
        Me.txt連絡先1_TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt連絡先1_TEL.TabIndex = 9
        Me.txt連絡先1_TEL.Tag = "緊急1_TEL,varchar,30"
        '
        'TextBox19
        '
        Me.TextBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(124, 187)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(67, 19)
        Me.TextBox19.TabIndex = 31
        Me.TextBox19.Tag = "緊急4_続柄,varchar,20"
        '
        'TextBox20
        '
        Me.TextBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(124, 165)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(148, 19)
        Me.TextBox20.TabIndex = 27
        Me.TextBox20.Tag = "緊急4_氏名,varchar,30"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(95, 168)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "氏名"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(193, 190)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 12)
        Me.Label29.TabIndex = 32
        Me.Label29.Text = "TEL"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(285, 169)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "住所"
        '
        'btn連絡先2から複写
        '
        Me.btn連絡先2から複写.ForeColor = System.Drawing.Color.Black
        Me.btn連絡先2から複写.Location = New System.Drawing.Point(10, 75)
        Me.btn連絡先2から複写.Name = "btn連絡先2から複写"
        Me.btn連絡先2から複写.Size = New System.Drawing.Size(78, 22)
        Me.btn連絡先2から複写.TabIndex = 1
        Me.btn連絡先2から複写.Tag = ""
        Me.btn連絡先2から複写.Text = "連絡先２"
        Me.btn連絡先2から複写.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(95, 190)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "続柄"
        '
        'TextBox23
        '
        Me.TextBox23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox23.Location = New System.Drawing.Point(124, 137)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(67, 19)
        Me.TextBox23.TabIndex = 23
        Me.TextBox23.Tag = "緊急3_続柄,varchar,20"
        '
        'TextBox24
        '
        Me.TextBox24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(124, 115)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(148, 19)
        Me.TextBox24.TabIndex = 19
        Me.TextBox24.Tag = "緊急3_氏名,varchar,30"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(95, 118)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 12)
        Me.Label32.TabIndex = 18
        Me.Label32.Text = "氏名"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(193, 140)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 12)
        Me.Label33.TabIndex = 24
        Me.Label33.Text = "TEL"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(285, 118)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 12)
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "住所"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(95, 140)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 22
        Me.Label47.Text = "続柄"
        '
        'txt連絡先2_続柄
        '
        Me.txt連絡先2_続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先2_続柄.Location = New System.Drawing.Point(124, 89)
        Me.txt連絡先2_続柄.Name = "txt連絡先2_続柄"
        Me.txt連絡先2_続柄.Size = New System.Drawing.Size(67, 19)
        Me.txt連絡先2_続柄.TabIndex = 15
        Me.txt連絡先2_続柄.Tag = "緊急2_続柄,varchar,20"
        '
        'txt連絡先2_氏名
        '
        Me.txt連絡先2_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先2_氏名.Location = New System.Drawing.Point(124, 68)
        Me.txt連絡先2_氏名.Name = "txt連絡先2_氏名"
        Me.txt連絡先2_氏名.Size = New System.Drawing.Size(148, 19)
        Me.txt連絡先2_氏名.TabIndex = 11
        Me.txt連絡先2_氏名.Tag = "緊急2_氏名,varchar,30"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(95, 71)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "氏名"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(193, 92)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 12)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "TEL"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(285, 71)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "住所"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(95, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 12)
        Me.Label27.TabIndex = 14
        Me.Label27.Text = "続柄"
        '
        'txt連絡先1_続柄
        '
        Me.txt連絡先1_続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先1_続柄.Location = New System.Drawing.Point(124, 42)
        Me.txt連絡先1_続柄.Name = "txt連絡先1_続柄"
        Me.txt連絡先1_続柄.Size = New System.Drawing.Size(67, 19)
        Me.txt連絡先1_続柄.TabIndex = 7
        Me.txt連絡先1_続柄.Tag = "緊急1_続柄,varchar,20"
        '
        'txt連絡先1_氏名
        '
        Me.txt連絡先1_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先1_氏名.Location = New System.Drawing.Point(124, 21)
        Me.txt連絡先1_氏名.Name = "txt連絡先1_氏名"
        Me.txt連絡先1_氏名.Size = New System.Drawing.Size(148, 19)
        Me.txt連絡先1_氏名.TabIndex = 3
        Me.txt連絡先1_氏名.Tag = "緊急1_氏名,varchar,30"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(95, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "氏名"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(193, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "TEL"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(284, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "住所"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(95, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "続柄"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(-129, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 197
        Me.Label23.Text = "氏名"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.zip来所者)
        Me.GroupBox16.Controls.Add(Me.hist来所者_市区町村)
        Me.GroupBox16.Controls.Add(Me.txt来所者住所)
        Me.GroupBox16.Controls.Add(Me.hist来所者_都道府県)
        Me.GroupBox16.Controls.Add(Me.txt来所者TEL)
        Me.GroupBox16.Controls.Add(Me.txt来所者続柄)
        Me.GroupBox16.Controls.Add(Me.txt来所者氏名)
        Me.GroupBox16.Controls.Add(Me.Label15)
        Me.GroupBox16.Controls.Add(Me.btn連絡先1から複写_1)
        Me.GroupBox16.Controls.Add(Me.Label49)
        Me.GroupBox16.Controls.Add(Me.Label45)
        Me.GroupBox16.Controls.Add(Me.Label43)
        Me.GroupBox16.Controls.Add(Me.Label42)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(3, 611)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(615, 70)
        Me.GroupBox16.TabIndex = 8
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "来所者（相談者）"
        '
        'zip来所者
        '
        Me.zip来所者._My郵便番号 = ""
        Me.zip来所者._p入力_住所 = Me.txt来所者住所
        Me.zip来所者._p入力_市区町村 = Me.hist来所者_市区町村
        Me.zip来所者._p入力_都道府県 = Me.hist来所者_都道府県
        Me.zip来所者.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip来所者.is郵便番号住所取得可能 = False
        Me.zip来所者.Location = New System.Drawing.Point(318, 20)
        Me.zip来所者.Name = "zip来所者"
        Me.zip来所者.Size = New System.Drawing.Size(63, 20)
        Me.zip来所者.TabIndex = 200
        Me.zip来所者.Tag = "来所者住所_郵便番号,varchar,8"
        '
        'txt来所者住所
        '
        Me.txt来所者住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt来所者住所.Location = New System.Drawing.Point(318, 42)
        Me.txt来所者住所.Name = "txt来所者住所"
        Me.txt来所者住所.Size = New System.Drawing.Size(293, 19)
        Me.txt来所者住所.TabIndex = 4
        Me.txt来所者住所.Tag = "来所者_住所,varchar,60"
        '
        'hist来所者_市区町村
        '
        Me.hist来所者_市区町村._MyMax漢字文字数 = 14
        Me.hist来所者_市区町村._Myかな漢字モード = True
        Me.hist来所者_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist来所者_市区町村._Myツールチップ = Nothing
        Me.hist来所者_市区町村._Myデータ取得または設定 = ""
        Me.hist来所者_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist来所者_市区町村.BackColor = System.Drawing.Color.White
        Me.hist来所者_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist来所者_市区町村.Location = New System.Drawing.Point(474, 20)
        Me.hist来所者_市区町村.Name = "hist来所者_市区町村"
        Me.hist来所者_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist来所者_市区町村.TabIndex = 199
        Me.hist来所者_市区町村.Tag = "来所者住所_市区町村,varchar,28"
        '
        'hist来所者_都道府県
        '
        Me.hist来所者_都道府県._MyMax漢字文字数 = 10
        Me.hist来所者_都道府県._Myかな漢字モード = True
        Me.hist来所者_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist来所者_都道府県._Myツールチップ = Nothing
        Me.hist来所者_都道府県._Myデータ取得または設定 = ""
        Me.hist来所者_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist来所者_都道府県.BackColor = System.Drawing.Color.White
        Me.hist来所者_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist来所者_都道府県.Location = New System.Drawing.Point(384, 20)
        Me.hist来所者_都道府県.Name = "hist来所者_都道府県"
        Me.hist来所者_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist来所者_都道府県.TabIndex = 198
        Me.hist来所者_都道府県.Tag = "来所者住所_都道府県,varchar,20"
        '
        'txt来所者TEL
        '
        Me.txt来所者TEL._My電話番号 = ""
        Me.txt来所者TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt来所者TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt来所者TEL.Location = New System.Drawing.Point(220, 42)
        Me.txt来所者TEL.Name = "txt来所者TEL"
        Me.txt来所者TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt来所者TEL.TabIndex = 8
        Me.txt来所者TEL.Tag = "来所者_TEL,varchar,30"
        '
        'txt来所者続柄
        '
        Me.txt来所者続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt来所者続柄.Location = New System.Drawing.Point(124, 42)
        Me.txt来所者続柄.Name = "txt来所者続柄"
        Me.txt来所者続柄.Size = New System.Drawing.Size(67, 19)
        Me.txt来所者続柄.TabIndex = 6
        Me.txt来所者続柄.Tag = "来所者_続柄,varchar,20"
        '
        'txt来所者氏名
        '
        Me.txt来所者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt来所者氏名.Location = New System.Drawing.Point(124, 21)
        Me.txt来所者氏名.Name = "txt来所者氏名"
        Me.txt来所者氏名.Size = New System.Drawing.Size(148, 19)
        Me.txt来所者氏名.TabIndex = 2
        Me.txt来所者氏名.Tag = "来所者_氏名,varchar,30"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(95, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "氏名"
        '
        'btn連絡先1から複写_1
        '
        Me.btn連絡先1から複写_1.ForeColor = System.Drawing.Color.Black
        Me.btn連絡先1から複写_1.Location = New System.Drawing.Point(10, 26)
        Me.btn連絡先1から複写_1.Name = "btn連絡先1から複写_1"
        Me.btn連絡先1から複写_1.Size = New System.Drawing.Size(80, 22)
        Me.btn連絡先1から複写_1.TabIndex = 0
        Me.btn連絡先1から複写_1.Tag = ""
        Me.btn連絡先1から複写_1.Text = "連絡先１"
        Me.btn連絡先1から複写_1.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(193, 45)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(23, 12)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = "TEL"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(285, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(29, 12)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "住所"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(95, 45)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(29, 12)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "続柄"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(-129, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 12)
        Me.Label42.TabIndex = 197
        Me.Label42.Text = "氏名"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TextBox4)
        Me.GroupBox15.Controls.Add(Me.RadioButton24)
        Me.GroupBox15.Controls.Add(Me.RadioButton27)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(3, 314)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(493, 38)
        Me.GroupBox15.TabIndex = 3
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "本人の現況"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(199, 13)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(281, 19)
        Me.TextBox4.TabIndex = 2
        Me.TextBox4.Tag = "本人の現況_その他,varchar,48"
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.ForeColor = System.Drawing.Color.Black
        Me.RadioButton24.Location = New System.Drawing.Point(93, 16)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton24.TabIndex = 1
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "本人の現況,varchar,30,入院又は入所中"
        Me.RadioButton24.Text = "入院又は入所中"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton27.Location = New System.Drawing.Point(32, 16)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "本人の現況,varchar,30,在宅"
        Me.RadioButton27.Text = "在宅" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Controls.Add(Me.MyDate4)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Location = New System.Drawing.Point(3, 258)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(928, 49)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.MyDate5)
        Me.GroupBox14.Controls.Add(Me.Label21)
        Me.GroupBox14.Controls.Add(Me.Label38)
        Me.GroupBox14.Controls.Add(Me.RadioButton25)
        Me.GroupBox14.Controls.Add(Me.RadioButton26)
        Me.GroupBox14.Location = New System.Drawing.Point(503, 9)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(362, 33)
        Me.GroupBox14.TabIndex = 3
        Me.GroupBox14.TabStop = False
        '
        'MyDate5
        '
        Me.MyDate5._MyIsReadOnly = False
        Me.MyDate5._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate5._MyIsボタン表示 = True
        Me.MyDate5._My日付 = New Date(CType(0, Long))
        Me.MyDate5.BackColor = System.Drawing.Color.White
        Me.MyDate5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate5.Location = New System.Drawing.Point(224, 11)
        Me.MyDate5.Name = "MyDate5"
        Me.MyDate5.Size = New System.Drawing.Size(125, 19)
        Me.MyDate5.TabIndex = 4
        Me.MyDate5.Tag = "前回受付日,datetime"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(153, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "前回受付日"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(9, 15)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "受付"
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(100, 13)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 2
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "受付,varchar,10,再来"
        Me.RadioButton25.Text = "再来"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(44, 13)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton26.TabIndex = 1
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "受付,varchar,10,初回"
        Me.RadioButton26.Text = "初回"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.TextBox3)
        Me.GroupBox13.Controls.Add(Me.RadioButton23)
        Me.GroupBox13.Controls.Add(Me.RadioButton21)
        Me.GroupBox13.Controls.Add(Me.RadioButton22)
        Me.GroupBox13.Controls.Add(Me.Label5)
        Me.GroupBox13.Location = New System.Drawing.Point(198, 9)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(295, 33)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(213, 11)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(58, 19)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Tag = "契機_その他,varchar,20"
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(153, 13)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton23.TabIndex = 3
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "契機,varchar,10,その他"
        Me.RadioButton23.Text = "その他"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(100, 13)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton21.TabIndex = 2
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "契機,varchar,10,電話"
        Me.RadioButton21.Text = "電話"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(44, 13)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "契機,varchar,10,来所"
        Me.RadioButton22.Text = "来所"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "契機"
        '
        'MyDate4
        '
        Me.MyDate4._MyIsReadOnly = False
        Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate4._MyIsボタン表示 = True
        Me.MyDate4._My日付 = New Date(CType(0, Long))
        Me.MyDate4.BackColor = System.Drawing.Color.White
        Me.MyDate4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate4.Location = New System.Drawing.Point(61, 19)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(125, 19)
        Me.MyDate4.TabIndex = 1
        Me.MyDate4.Tag = "相談日,datetime"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(14, 23)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 12)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "相談日"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'My予防_計画書PageButton1
        '
        Me.My予防_計画書PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My予防_計画書PageButton1.Location = New System.Drawing.Point(18, 103)
        Me.My予防_計画書PageButton1.Name = "My予防_計画書PageButton1"
        Me.My予防_計画書PageButton1.Size = New System.Drawing.Size(620, 42)
        Me.My予防_計画書PageButton1.TabIndex = 7
        '
        'My利用者パネル1
        '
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
        Me.My利用者パネル1.TabIndex = 8
        '
        'hist難病
        '
        Me.hist難病._MyMax漢字文字数 = 0
        Me.hist難病._Myかな漢字モード = False
        Me.hist難病._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist難病._Myツールチップ = Nothing
        Me.hist難病._Myデータ取得または設定 = ""
        Me.hist難病._Myヒストリ項目名 = "予防計画書（障害等認定_難病）"
        Me.hist難病.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.hist難病.Location = New System.Drawing.Point(421, 13)
        Me.hist難病.Name = "hist難病"
        Me.hist難病.Size = New System.Drawing.Size(61, 20)
        Me.hist難病.TabIndex = 12
        Me.hist難病.Tag = "難病,varchar,8"
        '
        'hist障害_その他
        '
        Me.hist障害_その他._MyMax漢字文字数 = 0
        Me.hist障害_その他._Myかな漢字モード = False
        Me.hist障害_その他._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist障害_その他._Myツールチップ = Nothing
        Me.hist障害_その他._Myデータ取得または設定 = ""
        Me.hist障害_その他._Myヒストリ項目名 = "予防計画書（障害等認定_その他）"
        Me.hist障害_その他.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.hist障害_その他.Location = New System.Drawing.Point(537, 13)
        Me.hist障害_その他.Name = "hist障害_その他"
        Me.hist障害_その他.Size = New System.Drawing.Size(61, 20)
        Me.hist障害_その他.TabIndex = 13
        Me.hist障害_その他.Tag = "障害_その他,varchar,6"
        '
        'f予防計画書_基本情報1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My予防_計画書PageButton1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f予防計画書_基本情報1"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.gb01.ResumeLayout(False)
        Me.gb01.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
