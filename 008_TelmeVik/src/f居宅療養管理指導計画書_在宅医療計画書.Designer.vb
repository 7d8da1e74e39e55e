Partial Class f居宅療養管理指導計画書_在宅医療計画書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label34 = New System.Windows.Forms.Label
        Me.btn保存 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.MyDate1 = New TelmeVik.MyDate
        Me.MyDate2 = New TelmeVik.MyDate
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.RadioButton88 = New System.Windows.Forms.RadioButton
        Me.RadioButton89 = New System.Windows.Forms.RadioButton
        Me.RadioButton90 = New System.Windows.Forms.RadioButton
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.RadioButton82 = New System.Windows.Forms.RadioButton
        Me.RadioButton83 = New System.Windows.Forms.RadioButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.RadioButton86 = New System.Windows.Forms.RadioButton
        Me.RadioButton87 = New System.Windows.Forms.RadioButton
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CheckBox85 = New System.Windows.Forms.CheckBox
        Me.CheckBox86 = New System.Windows.Forms.CheckBox
        Me.CheckBox87 = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.RadioButton81 = New System.Windows.Forms.RadioButton
        Me.RadioButton45 = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadioButton46 = New System.Windows.Forms.RadioButton
        Me.RadioButton47 = New System.Windows.Forms.RadioButton
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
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
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.CheckBox92 = New System.Windows.Forms.CheckBox
        Me.CheckBox91 = New System.Windows.Forms.CheckBox
        Me.CheckBox90 = New System.Windows.Forms.CheckBox
        Me.CheckBox89 = New System.Windows.Forms.CheckBox
        Me.CheckBox88 = New System.Windows.Forms.CheckBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.CheckBox67 = New System.Windows.Forms.CheckBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.CheckBox77 = New System.Windows.Forms.CheckBox
        Me.CheckBox74 = New System.Windows.Forms.CheckBox
        Me.CheckBox73 = New System.Windows.Forms.CheckBox
        Me.CheckBox72 = New System.Windows.Forms.CheckBox
        Me.CheckBox68 = New System.Windows.Forms.CheckBox
        Me.CheckBox69 = New System.Windows.Forms.CheckBox
        Me.CheckBox70 = New System.Windows.Forms.CheckBox
        Me.CheckBox71 = New System.Windows.Forms.CheckBox
        Me.gb10 = New System.Windows.Forms.GroupBox
        Me.gb10_5 = New System.Windows.Forms.GroupBox
        Me.tb10_5 = New TelmeVik.TransTextbox
        Me.gb10_4 = New System.Windows.Forms.GroupBox
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.tb10_4 = New TelmeVik.TransTextbox
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.gb10_3 = New System.Windows.Forms.GroupBox
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.tb10_3 = New TelmeVik.TransTextbox
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.gb10_2 = New System.Windows.Forms.GroupBox
        Me.RadioButton36 = New System.Windows.Forms.RadioButton
        Me.tb10_2 = New TelmeVik.TransTextbox
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.gb10_1 = New System.Windows.Forms.GroupBox
        Me.RadioButton35 = New System.Windows.Forms.RadioButton
        Me.tb10_1 = New TelmeVik.TransTextbox
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.gb5 = New System.Windows.Forms.GroupBox
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.gb14 = New System.Windows.Forms.GroupBox
        Me.tb14 = New TelmeVik.TransTextbox
        Me.gb13 = New System.Windows.Forms.GroupBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.gb12 = New System.Windows.Forms.GroupBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.gb11 = New System.Windows.Forms.GroupBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.gb8 = New System.Windows.Forms.GroupBox
        Me.tb8 = New TelmeVik.TransTextbox
        Me.gb9 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.gb7 = New System.Windows.Forms.GroupBox
        Me.tb7 = New TelmeVik.TransTextbox
        Me.gb6 = New System.Windows.Forms.GroupBox
        Me.Date有効TO = New TelmeVik.MyDate
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Date有効FROM = New TelmeVik.MyDate
        Me.Cmb要介護度 = New System.Windows.Forms.ComboBox
        Me.gb3 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.gb2 = New System.Windows.Forms.GroupBox
        Me.tb2 = New TelmeVik.TransTextbox
        Me.gb4 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.gb1 = New System.Windows.Forms.GroupBox
        Me.tb1 = New TelmeVik.TransTextbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.MyDate3 = New TelmeVik.MyDate
        Me.btn削除 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.My療養管理_医師向け_計画書PageButton1 = New TelmeVik.My療養管理_医師向け_計画書PageButton
        Me.cmb担当者 = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.btn切り替え = New TelmeVik.MyButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.gb10.SuspendLayout()
        Me.gb10_5.SuspendLayout()
        Me.gb10_4.SuspendLayout()
        Me.gb10_3.SuspendLayout()
        Me.gb10_2.SuspendLayout()
        Me.gb10_1.SuspendLayout()
        Me.gb5.SuspendLayout()
        Me.gb14.SuspendLayout()
        Me.gb13.SuspendLayout()
        Me.gb12.SuspendLayout()
        Me.gb11.SuspendLayout()
        Me.gb8.SuspendLayout()
        Me.gb9.SuspendLayout()
        Me.gb7.SuspendLayout()
        Me.gb6.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.gb4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb1.SuspendLayout()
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
        Me.btn保存.TabIndex = 0
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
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
        Me.cmb計画作成日.TabIndex = 2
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
        Me.btn印刷.TabIndex = 1
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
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
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.居宅サービス計画
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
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
        Me.My利用者パネル1.TabIndex = 15
        '
        'MyDate1
        '
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(249, 97)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 150
        Me.MyDate1.Tag = "認定有効期間終了,datetime"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.Location = New System.Drawing.Point(95, 97)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 148
        Me.MyDate2.Tag = "認定有効期間開始,datetime"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.GroupBox24)
        Me.Panel3.Controls.Add(Me.GroupBox16)
        Me.Panel3.Controls.Add(Me.GroupBox7)
        Me.Panel3.Controls.Add(Me.GroupBox21)
        Me.Panel3.Controls.Add(Me.GroupBox20)
        Me.Panel3.Controls.Add(Me.gb10)
        Me.Panel3.Controls.Add(Me.gb5)
        Me.Panel3.Controls.Add(Me.gb14)
        Me.Panel3.Controls.Add(Me.gb13)
        Me.Panel3.Controls.Add(Me.gb12)
        Me.Panel3.Controls.Add(Me.gb11)
        Me.Panel3.Controls.Add(Me.gb8)
        Me.Panel3.Controls.Add(Me.gb9)
        Me.Panel3.Controls.Add(Me.gb7)
        Me.Panel3.Controls.Add(Me.gb6)
        Me.Panel3.Controls.Add(Me.gb3)
        Me.Panel3.Controls.Add(Me.gb2)
        Me.Panel3.Controls.Add(Me.gb4)
        Me.Panel3.Controls.Add(Me.gb1)
        Me.Panel3.Location = New System.Drawing.Point(20, 184)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(964, 456)
        Me.Panel3.TabIndex = 6
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RadioButton88)
        Me.GroupBox24.Controls.Add(Me.RadioButton89)
        Me.GroupBox24.Controls.Add(Me.RadioButton90)
        Me.GroupBox24.Location = New System.Drawing.Point(471, 540)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(457, 41)
        Me.GroupBox24.TabIndex = 355
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "１２．サービス利用による生活機能の維持・改善の見通し"
        '
        'RadioButton88
        '
        Me.RadioButton88.AutoSize = True
        Me.RadioButton88.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton88.Location = New System.Drawing.Point(350, 18)
        Me.RadioButton88.Name = "RadioButton88"
        Me.RadioButton88.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton88.TabIndex = 34
        Me.RadioButton88.TabStop = True
        Me.RadioButton88.Tag = "改善の見通し,varchar,10,3"
        Me.RadioButton88.Text = "不明"
        Me.RadioButton88.UseVisualStyleBackColor = False
        '
        'RadioButton89
        '
        Me.RadioButton89.AutoSize = True
        Me.RadioButton89.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton89.Location = New System.Drawing.Point(184, 20)
        Me.RadioButton89.Name = "RadioButton89"
        Me.RadioButton89.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton89.TabIndex = 32
        Me.RadioButton89.TabStop = True
        Me.RadioButton89.Tag = "改善の見通し,varchar,10,2"
        Me.RadioButton89.Text = "期待できない"
        Me.RadioButton89.UseVisualStyleBackColor = False
        '
        'RadioButton90
        '
        Me.RadioButton90.AutoSize = True
        Me.RadioButton90.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton90.Location = New System.Drawing.Point(25, 18)
        Me.RadioButton90.Name = "RadioButton90"
        Me.RadioButton90.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton90.TabIndex = 33
        Me.RadioButton90.TabStop = True
        Me.RadioButton90.Tag = "改善の見通し,varchar,10,1"
        Me.RadioButton90.Text = "期待できる"
        Me.RadioButton90.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.GroupBox12)
        Me.GroupBox16.Controls.Add(Me.GroupBox11)
        Me.GroupBox16.Controls.Add(Me.TextBox21)
        Me.GroupBox16.Controls.Add(Me.Label78)
        Me.GroupBox16.Location = New System.Drawing.Point(472, 186)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(456, 163)
        Me.GroupBox16.TabIndex = 354
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "１０．栄養・食生活"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton82)
        Me.GroupBox12.Controls.Add(Me.RadioButton83)
        Me.GroupBox12.Location = New System.Drawing.Point(15, 67)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(366, 43)
        Me.GroupBox12.TabIndex = 355
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "現在の栄養状態"
        '
        'RadioButton82
        '
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton82.Location = New System.Drawing.Point(101, 21)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton82.TabIndex = 30
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Tag = "栄養_栄養状態,varchar,10,2"
        Me.RadioButton82.Text = "不良"
        Me.RadioButton82.UseVisualStyleBackColor = False
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton83.Location = New System.Drawing.Point(12, 21)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton83.TabIndex = 28
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "栄養_栄養状態,varchar,10,1"
        Me.RadioButton83.Text = "良好"
        Me.RadioButton83.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton86)
        Me.GroupBox11.Controls.Add(Me.RadioButton87)
        Me.GroupBox11.Location = New System.Drawing.Point(15, 19)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(366, 42)
        Me.GroupBox11.TabIndex = 354
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "食事行為"
        '
        'RadioButton86
        '
        Me.RadioButton86.AutoSize = True
        Me.RadioButton86.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton86.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton86.Name = "RadioButton86"
        Me.RadioButton86.Size = New System.Drawing.Size(215, 16)
        Me.RadioButton86.TabIndex = 0
        Me.RadioButton86.TabStop = True
        Me.RadioButton86.Tag = "栄養_食事行為,varchar,10,1"
        Me.RadioButton86.Text = "自立ないし何とか自分で食べられる"
        Me.RadioButton86.UseVisualStyleBackColor = False
        '
        'RadioButton87
        '
        Me.RadioButton87.AutoSize = True
        Me.RadioButton87.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton87.Location = New System.Drawing.Point(283, 18)
        Me.RadioButton87.Name = "RadioButton87"
        Me.RadioButton87.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton87.TabIndex = 27
        Me.RadioButton87.TabStop = True
        Me.RadioButton87.Tag = "栄養_食事行為,varchar,10,2"
        Me.RadioButton87.Text = "全面介助"
        Me.RadioButton87.UseVisualStyleBackColor = False
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox21.Location = New System.Drawing.Point(9, 132)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(428, 20)
        Me.TextBox21.TabIndex = 353
        Me.TextBox21.Tag = "栄養_留意点,varchar,80"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(13, 117)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(77, 12)
        Me.Label78.TabIndex = 351
        Me.Label78.Text = "→　対処方針"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Location = New System.Drawing.Point(472, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(456, 177)
        Me.GroupBox7.TabIndex = 353
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "９．移動"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox85)
        Me.GroupBox10.Controls.Add(Me.CheckBox86)
        Me.GroupBox10.Controls.Add(Me.CheckBox87)
        Me.GroupBox10.Location = New System.Drawing.Point(15, 120)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(428, 49)
        Me.GroupBox10.TabIndex = 353
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "歩行補助具・装具の使用（複数選択可）"
        '
        'CheckBox85
        '
        Me.CheckBox85.AutoSize = True
        Me.CheckBox85.Location = New System.Drawing.Point(12, 22)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox85.TabIndex = 33
        Me.CheckBox85.Tag = "移動_装具使用_ない"
        Me.CheckBox85.Text = "用いていない"
        Me.CheckBox85.UseVisualStyleBackColor = True
        '
        'CheckBox86
        '
        Me.CheckBox86.AutoSize = True
        Me.CheckBox86.Location = New System.Drawing.Point(112, 22)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox86.TabIndex = 34
        Me.CheckBox86.Tag = "移動_装具使用_屋外"
        Me.CheckBox86.Text = "屋外で使用"
        Me.CheckBox86.UseVisualStyleBackColor = True
        '
        'CheckBox87
        '
        Me.CheckBox87.AutoSize = True
        Me.CheckBox87.Location = New System.Drawing.Point(203, 22)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox87.TabIndex = 35
        Me.CheckBox87.Tag = "移動_装具使用_屋内"
        Me.CheckBox87.Text = "屋内で使用"
        Me.CheckBox87.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton44)
        Me.GroupBox9.Controls.Add(Me.RadioButton81)
        Me.GroupBox9.Controls.Add(Me.RadioButton45)
        Me.GroupBox9.Location = New System.Drawing.Point(15, 73)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(428, 41)
        Me.GroupBox9.TabIndex = 352
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "車いすの使用"
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton44.Location = New System.Drawing.Point(115, 18)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton44.TabIndex = 30
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "移動_車いすの使用,varchar,10,2"
        Me.RadioButton44.Text = "主に自分で操作している"
        Me.RadioButton44.UseVisualStyleBackColor = False
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton81.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton81.TabIndex = 28
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "移動_車いすの使用,varchar,10,1"
        Me.RadioButton81.Text = "用いていない"
        Me.RadioButton81.UseVisualStyleBackColor = False
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton45.Location = New System.Drawing.Point(271, 18)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton45.TabIndex = 31
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "移動_車いすの使用,varchar,10,3"
        Me.RadioButton45.Text = "主に他人が操作している"
        Me.RadioButton45.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton46)
        Me.GroupBox8.Controls.Add(Me.RadioButton47)
        Me.GroupBox8.Controls.Add(Me.RadioButton48)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(328, 46)
        Me.GroupBox8.TabIndex = 351
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "屋外歩行"
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton46.Location = New System.Drawing.Point(69, 18)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton46.TabIndex = 26
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "移動_屋外歩行,varchar,10,2"
        Me.RadioButton46.Text = "介助があればしている"
        Me.RadioButton46.UseVisualStyleBackColor = False
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton47.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton47.TabIndex = 0
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "移動_屋外歩行,varchar,10,1"
        Me.RadioButton47.Text = "自立"
        Me.RadioButton47.UseVisualStyleBackColor = False
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton48.Location = New System.Drawing.Point(218, 18)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton48.TabIndex = 27
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "移動_屋外歩行,varchar,10,3"
        Me.RadioButton48.Text = "していない"
        Me.RadioButton48.UseVisualStyleBackColor = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox59)
        Me.GroupBox21.Controls.Add(Me.CheckBox61)
        Me.GroupBox21.Controls.Add(Me.CheckBox62)
        Me.GroupBox21.Controls.Add(Me.CheckBox63)
        Me.GroupBox21.Controls.Add(Me.CheckBox64)
        Me.GroupBox21.Controls.Add(Me.TextBox15)
        Me.GroupBox21.Controls.Add(Me.Label58)
        Me.GroupBox21.Controls.Add(Me.CheckBox65)
        Me.GroupBox21.Controls.Add(Me.CheckBox66)
        Me.GroupBox21.Controls.Add(Me.CheckBox78)
        Me.GroupBox21.Controls.Add(Me.CheckBox79)
        Me.GroupBox21.Controls.Add(Me.CheckBox80)
        Me.GroupBox21.Location = New System.Drawing.Point(470, 589)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(458, 172)
        Me.GroupBox21.TabIndex = 352
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "１３．医学的管理の必要性"
        '
        'CheckBox59
        '
        Me.CheckBox59.AutoSize = True
        Me.CheckBox59.Location = New System.Drawing.Point(25, 125)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox59.TabIndex = 22
        Me.CheckBox59.Tag = "医学的管理_その他"
        Me.CheckBox59.Text = "その他の医療系サービス"
        Me.CheckBox59.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Location = New System.Drawing.Point(194, 47)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox61.TabIndex = 21
        Me.CheckBox61.Tag = "医学的管理_栄養食事指導"
        Me.CheckBox61.Text = "訪問栄養食事指導"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(194, 99)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox62.TabIndex = 20
        Me.CheckBox62.Tag = "医学的管理_通所リハ"
        Me.CheckBox62.Text = "通所リハビリテーション"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(25, 73)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(156, 16)
        Me.CheckBox63.TabIndex = 19
        Me.CheckBox63.Tag = "医学的管理_訪問リハビリ"
        Me.CheckBox63.Text = "訪問リハビリテーション"
        Me.CheckBox63.UseVisualStyleBackColor = True
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(194, 21)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox64.TabIndex = 18
        Me.CheckBox64.Tag = "医学的管理_訪問看護"
        Me.CheckBox64.Text = "訪問看護"
        Me.CheckBox64.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox15.Location = New System.Drawing.Point(51, 146)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(291, 20)
        Me.TextBox15.TabIndex = 15
        Me.TextBox15.Tag = "医学的管理_その他_内容,varchar,40"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(26, 150)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(341, 12)
        Me.Label58.TabIndex = 16
        Me.Label58.Text = "（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "　" & "）"
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(344, 21)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox65.TabIndex = 6
        Me.CheckBox65.Tag = "医学的管理_訪問歯科診療"
        Me.CheckBox65.Text = "訪問歯科診療"
        Me.CheckBox65.UseVisualStyleBackColor = True
        '
        'CheckBox66
        '
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Location = New System.Drawing.Point(194, 73)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox66.TabIndex = 5
        Me.CheckBox66.Tag = "医学的管理_短期入所療養介護"
        Me.CheckBox66.Text = "短期入所療養介護"
        Me.CheckBox66.UseVisualStyleBackColor = True
        '
        'CheckBox78
        '
        Me.CheckBox78.AutoSize = True
        Me.CheckBox78.Location = New System.Drawing.Point(25, 99)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox78.TabIndex = 4
        Me.CheckBox78.Tag = "医学的管理_訪問歯科衛生指導"
        Me.CheckBox78.Text = "訪問歯科衛生指導"
        Me.CheckBox78.UseVisualStyleBackColor = True
        '
        'CheckBox79
        '
        Me.CheckBox79.AutoSize = True
        Me.CheckBox79.Location = New System.Drawing.Point(25, 47)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox79.TabIndex = 3
        Me.CheckBox79.Tag = "医学的管理_訪問薬剤管理指導"
        Me.CheckBox79.Text = "訪問薬剤管理指導"
        Me.CheckBox79.UseVisualStyleBackColor = True
        '
        'CheckBox80
        '
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.Location = New System.Drawing.Point(25, 22)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox80.TabIndex = 2
        Me.CheckBox80.Tag = "医学的管理_訪問診療"
        Me.CheckBox80.Text = "訪問診療"
        Me.CheckBox80.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.TextBox8)
        Me.GroupBox20.Controls.Add(Me.CheckBox92)
        Me.GroupBox20.Controls.Add(Me.CheckBox91)
        Me.GroupBox20.Controls.Add(Me.CheckBox90)
        Me.GroupBox20.Controls.Add(Me.CheckBox89)
        Me.GroupBox20.Controls.Add(Me.CheckBox88)
        Me.GroupBox20.Controls.Add(Me.TextBox9)
        Me.GroupBox20.Controls.Add(Me.CheckBox67)
        Me.GroupBox20.Controls.Add(Me.Label50)
        Me.GroupBox20.Controls.Add(Me.Label49)
        Me.GroupBox20.Controls.Add(Me.CheckBox77)
        Me.GroupBox20.Controls.Add(Me.CheckBox74)
        Me.GroupBox20.Controls.Add(Me.CheckBox73)
        Me.GroupBox20.Controls.Add(Me.CheckBox72)
        Me.GroupBox20.Controls.Add(Me.CheckBox68)
        Me.GroupBox20.Controls.Add(Me.CheckBox69)
        Me.GroupBox20.Controls.Add(Me.CheckBox70)
        Me.GroupBox20.Controls.Add(Me.CheckBox71)
        Me.GroupBox20.Location = New System.Drawing.Point(472, 355)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(456, 179)
        Me.GroupBox20.TabIndex = 351
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "１１．現在あるかまたは今後発生の可能性が高い状態とその対処方針"
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox8.Location = New System.Drawing.Point(109, 111)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(149, 20)
        Me.TextBox8.TabIndex = 15
        Me.TextBox8.Tag = "対処方針_その他内容,varchar,20"
        '
        'CheckBox92
        '
        Me.CheckBox92.AutoSize = True
        Me.CheckBox92.Location = New System.Drawing.Point(109, 44)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox92.TabIndex = 31
        Me.CheckBox92.Tag = "対処方針_意欲低下"
        Me.CheckBox92.Text = "意欲低下"
        Me.CheckBox92.UseVisualStyleBackColor = True
        '
        'CheckBox91
        '
        Me.CheckBox91.AutoSize = True
        Me.CheckBox91.Location = New System.Drawing.Point(89, 67)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox91.TabIndex = 30
        Me.CheckBox91.Tag = "対処方針_摂食嚥下機能低下"
        Me.CheckBox91.Text = "摂食・嚥下機能低下"
        Me.CheckBox91.UseVisualStyleBackColor = True
        '
        'CheckBox90
        '
        Me.CheckBox90.AutoSize = True
        Me.CheckBox90.Location = New System.Drawing.Point(25, 67)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox90.TabIndex = 29
        Me.CheckBox90.Tag = "対処方針_低栄養"
        Me.CheckBox90.Text = "低栄養"
        Me.CheckBox90.UseVisualStyleBackColor = True
        '
        'CheckBox89
        '
        Me.CheckBox89.AutoSize = True
        Me.CheckBox89.Location = New System.Drawing.Point(25, 44)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox89.TabIndex = 28
        Me.CheckBox89.Tag = "対処方針_閉じこもり"
        Me.CheckBox89.Text = "閉じこもり"
        Me.CheckBox89.UseVisualStyleBackColor = True
        '
        'CheckBox88
        '
        Me.CheckBox88.AutoSize = True
        Me.CheckBox88.Location = New System.Drawing.Point(178, 22)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox88.TabIndex = 27
        Me.CheckBox88.Tag = "対処方針_移動能力低下"
        Me.CheckBox88.Text = "移動能力の低下"
        Me.CheckBox88.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox9.Location = New System.Drawing.Point(9, 153)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(440, 20)
        Me.TextBox9.TabIndex = 26
        Me.TextBox9.Tag = "対処方針_文章,varchar,98"
        '
        'CheckBox67
        '
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Location = New System.Drawing.Point(25, 114)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox67.TabIndex = 6
        Me.CheckBox67.Tag = "対処方針_その他"
        Me.CheckBox67.Text = "その他"
        Me.CheckBox67.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(85, 115)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(197, 12)
        Me.Label50.TabIndex = 16
        Me.Label50.Text = "（" & "　　　　　" & "　　　　　" & "　　　　" & "）"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(13, 135)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 12)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "→　対処方針"
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Location = New System.Drawing.Point(278, 66)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox77.TabIndex = 23
        Me.CheckBox77.Tag = "対処方針_易感染症"
        Me.CheckBox77.Text = "易感染症"
        Me.CheckBox77.UseVisualStyleBackColor = True
        '
        'CheckBox74
        '
        Me.CheckBox74.AutoSize = True
        Me.CheckBox74.Location = New System.Drawing.Point(292, 22)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox74.TabIndex = 20
        Me.CheckBox74.Tag = "対処方針_褥瘡"
        Me.CheckBox74.Text = "褥瘡"
        Me.CheckBox74.UseVisualStyleBackColor = True
        '
        'CheckBox73
        '
        Me.CheckBox73.AutoSize = True
        Me.CheckBox73.Location = New System.Drawing.Point(185, 44)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox73.TabIndex = 19
        Me.CheckBox73.Tag = "対処方針_徘徊"
        Me.CheckBox73.Text = "徘徊"
        Me.CheckBox73.UseVisualStyleBackColor = True
        '
        'CheckBox72
        '
        Me.CheckBox72.AutoSize = True
        Me.CheckBox72.Location = New System.Drawing.Point(88, 22)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox72.TabIndex = 18
        Me.CheckBox72.Tag = "対処方針_転倒骨折"
        Me.CheckBox72.Text = "転倒・骨折"
        Me.CheckBox72.UseVisualStyleBackColor = True
        '
        'CheckBox68
        '
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Location = New System.Drawing.Point(224, 66)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox68.TabIndex = 5
        Me.CheckBox68.Tag = "対処方針_脱水"
        Me.CheckBox68.Text = "脱水"
        Me.CheckBox68.UseVisualStyleBackColor = True
        '
        'CheckBox69
        '
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.Location = New System.Drawing.Point(25, 90)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox69.TabIndex = 4
        Me.CheckBox69.Tag = "対処方針_がん等による疼痛"
        Me.CheckBox69.Text = "がん等による疼痛"
        Me.CheckBox69.UseVisualStyleBackColor = True
        '
        'CheckBox70
        '
        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.Location = New System.Drawing.Point(345, 22)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox70.TabIndex = 3
        Me.CheckBox70.Tag = "対処方針_心肺機能低下"
        Me.CheckBox70.Text = "心肺機能の低下"
        Me.CheckBox70.UseVisualStyleBackColor = True
        '
        'CheckBox71
        '
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(25, 22)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox71.TabIndex = 2
        Me.CheckBox71.Tag = "対処方針_尿失禁"
        Me.CheckBox71.Text = "尿失禁"
        Me.CheckBox71.UseVisualStyleBackColor = True
        '
        'gb10
        '
        Me.gb10.Controls.Add(Me.gb10_5)
        Me.gb10.Controls.Add(Me.gb10_4)
        Me.gb10.Controls.Add(Me.gb10_3)
        Me.gb10.Controls.Add(Me.gb10_2)
        Me.gb10.Controls.Add(Me.gb10_1)
        Me.gb10.Location = New System.Drawing.Point(470, 844)
        Me.gb10.Name = "gb10"
        Me.gb10.Size = New System.Drawing.Size(458, 554)
        Me.gb10.TabIndex = 13
        Me.gb10.TabStop = False
        Me.gb10.Text = "１５．介護サービス（入浴サービス、訪問介護等）における医学的観点からの留意事項"
        '
        'gb10_5
        '
        Me.gb10_5.Controls.Add(Me.tb10_5)
        Me.gb10_5.Location = New System.Drawing.Point(9, 470)
        Me.gb10_5.Name = "gb10_5"
        Me.gb10_5.Size = New System.Drawing.Size(443, 75)
        Me.gb10_5.TabIndex = 9
        Me.gb10_5.TabStop = False
        Me.gb10_5.Text = "その他"
        '
        'tb10_5
        '
        Me.tb10_5._BackColor = System.Drawing.SystemColors.Window
        Me.tb10_5._MyText = ""
        Me.tb10_5._ReadOnly = False
        Me.tb10_5.Location = New System.Drawing.Point(6, 18)
        Me.tb10_5.MaxLength = 32767
        Me.tb10_5.Name = "tb10_5"
        Me.tb10_5.Size = New System.Drawing.Size(426, 48)
        Me.tb10_5.TabIndex = 0
        Me.tb10_5.Tag = "留意事項_その他,varchar,400"
        Me.tb10_5.入力行数 = 2
        Me.tb10_5.行数 = 3
        '
        'gb10_4
        '
        Me.gb10_4.Controls.Add(Me.RadioButton41)
        Me.gb10_4.Controls.Add(Me.tb10_4)
        Me.gb10_4.Controls.Add(Me.RadioButton42)
        Me.gb10_4.Location = New System.Drawing.Point(9, 361)
        Me.gb10_4.Name = "gb10_4"
        Me.gb10_4.Size = New System.Drawing.Size(443, 103)
        Me.gb10_4.TabIndex = 8
        Me.gb10_4.TabStop = False
        Me.gb10_4.Text = "移動について"
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(111, 19)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton41.TabIndex = 13
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "留意事項_移動_有無,varchar,10,あり"
        Me.RadioButton41.Text = "あり"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'tb10_4
        '
        Me.tb10_4._BackColor = System.Drawing.SystemColors.Window
        Me.tb10_4._MyText = ""
        Me.tb10_4._ReadOnly = False
        Me.tb10_4.Location = New System.Drawing.Point(8, 43)
        Me.tb10_4.MaxLength = 32767
        Me.tb10_4.Name = "tb10_4"
        Me.tb10_4.Size = New System.Drawing.Size(426, 48)
        Me.tb10_4.TabIndex = 0
        Me.tb10_4.Tag = "留意事項_移動,varchar,400"
        Me.tb10_4.入力行数 = 2
        Me.tb10_4.行数 = 3
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(21, 19)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton42.TabIndex = 11
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "留意事項_移動_有無,varchar,10,特になし"
        Me.RadioButton42.Text = "特になし"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'gb10_3
        '
        Me.gb10_3.Controls.Add(Me.RadioButton39)
        Me.gb10_3.Controls.Add(Me.tb10_3)
        Me.gb10_3.Controls.Add(Me.RadioButton40)
        Me.gb10_3.Location = New System.Drawing.Point(9, 252)
        Me.gb10_3.Name = "gb10_3"
        Me.gb10_3.Size = New System.Drawing.Size(443, 103)
        Me.gb10_3.TabIndex = 7
        Me.gb10_3.TabStop = False
        Me.gb10_3.Text = "摂食について"
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(111, 19)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton39.TabIndex = 13
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "留意事項_摂食_有無,varchar,10,あり"
        Me.RadioButton39.Text = "あり"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'tb10_3
        '
        Me.tb10_3._BackColor = System.Drawing.SystemColors.Window
        Me.tb10_3._MyText = ""
        Me.tb10_3._ReadOnly = False
        Me.tb10_3.Location = New System.Drawing.Point(8, 43)
        Me.tb10_3.MaxLength = 32767
        Me.tb10_3.Name = "tb10_3"
        Me.tb10_3.Size = New System.Drawing.Size(426, 48)
        Me.tb10_3.TabIndex = 0
        Me.tb10_3.Tag = "留意事項_摂食,varchar,400"
        Me.tb10_3.入力行数 = 2
        Me.tb10_3.行数 = 3
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(21, 19)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton40.TabIndex = 11
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "留意事項_摂食_有無,varchar,10,特になし"
        Me.RadioButton40.Text = "特になし"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'gb10_2
        '
        Me.gb10_2.Controls.Add(Me.RadioButton36)
        Me.gb10_2.Controls.Add(Me.tb10_2)
        Me.gb10_2.Controls.Add(Me.RadioButton38)
        Me.gb10_2.Location = New System.Drawing.Point(9, 143)
        Me.gb10_2.Name = "gb10_2"
        Me.gb10_2.Size = New System.Drawing.Size(443, 103)
        Me.gb10_2.TabIndex = 6
        Me.gb10_2.TabStop = False
        Me.gb10_2.Text = "嚥下について"
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(111, 19)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton36.TabIndex = 13
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "留意事項_嚥下_有無,varchar,10,あり"
        Me.RadioButton36.Text = "あり"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'tb10_2
        '
        Me.tb10_2._BackColor = System.Drawing.SystemColors.Window
        Me.tb10_2._MyText = ""
        Me.tb10_2._ReadOnly = False
        Me.tb10_2.Location = New System.Drawing.Point(8, 43)
        Me.tb10_2.MaxLength = 32767
        Me.tb10_2.Name = "tb10_2"
        Me.tb10_2.Size = New System.Drawing.Size(426, 48)
        Me.tb10_2.TabIndex = 0
        Me.tb10_2.Tag = "留意事項_嚥下,varchar,400"
        Me.tb10_2.入力行数 = 2
        Me.tb10_2.行数 = 3
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(21, 19)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton38.TabIndex = 11
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "留意事項_嚥下_有無,varchar,10,特になし"
        Me.RadioButton38.Text = "特になし"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'gb10_1
        '
        Me.gb10_1.Controls.Add(Me.RadioButton35)
        Me.gb10_1.Controls.Add(Me.tb10_1)
        Me.gb10_1.Controls.Add(Me.RadioButton37)
        Me.gb10_1.Location = New System.Drawing.Point(9, 34)
        Me.gb10_1.Name = "gb10_1"
        Me.gb10_1.Size = New System.Drawing.Size(443, 103)
        Me.gb10_1.TabIndex = 5
        Me.gb10_1.TabStop = False
        Me.gb10_1.Text = "血圧について"
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(111, 19)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton35.TabIndex = 13
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "留意事項_血圧_有無,varchar,10,あり"
        Me.RadioButton35.Text = "あり"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'tb10_1
        '
        Me.tb10_1._BackColor = System.Drawing.SystemColors.Window
        Me.tb10_1._MyText = ""
        Me.tb10_1._ReadOnly = False
        Me.tb10_1.Location = New System.Drawing.Point(8, 43)
        Me.tb10_1.MaxLength = 32767
        Me.tb10_1.Name = "tb10_1"
        Me.tb10_1.Size = New System.Drawing.Size(426, 48)
        Me.tb10_1.TabIndex = 0
        Me.tb10_1.Tag = "留意事項_血圧,varchar,400"
        Me.tb10_1.入力行数 = 2
        Me.tb10_1.行数 = 3
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(21, 19)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton37.TabIndex = 11
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "留意事項_血圧_有無,varchar,10,特になし"
        Me.RadioButton37.Text = "特になし"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'gb5
        '
        Me.gb5.Controls.Add(Me.RadioButton28)
        Me.gb5.Controls.Add(Me.RadioButton27)
        Me.gb5.Controls.Add(Me.RadioButton25)
        Me.gb5.Controls.Add(Me.RadioButton26)
        Me.gb5.Controls.Add(Me.RadioButton24)
        Me.gb5.Controls.Add(Me.RadioButton23)
        Me.gb5.Controls.Add(Me.RadioButton22)
        Me.gb5.Controls.Add(Me.RadioButton21)
        Me.gb5.Location = New System.Drawing.Point(8, 278)
        Me.gb5.Name = "gb5"
        Me.gb5.Size = New System.Drawing.Size(458, 53)
        Me.gb5.TabIndex = 4
        Me.gb5.TabStop = False
        Me.gb5.Text = "４.認知症老人の日常生活自立度"
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(374, 21)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton28.TabIndex = 32
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "日常生活自立度,varchar,10,M"
        Me.RadioButton28.Text = "Ｍ"
        Me.ToolTip1.SetToolTip(Me.RadioButton28, "著しい精神症状や問題行動或いは重篤な身体疾患（意思疎通が全く" & ChrW(13) & ChrW(10) & "できない寝たきり状態）が見られ、専門医療を必要とする")
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(332, 21)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton27.TabIndex = 31
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "日常生活自立度,varchar,10,Ⅳ"
        Me.RadioButton27.Text = "Ⅳ"
        Me.ToolTip1.SetToolTip(Me.RadioButton27, "日常生活に支障を来すような症状・行動や意思疎通の困難さが" & ChrW(13) & ChrW(10) & "頻繁に見られ、常に介護を必要とする")
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(278, 21)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 30
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "日常生活自立度,varchar,10,Ⅲb"
        Me.RadioButton25.Text = "Ⅲｂ"
        Me.ToolTip1.SetToolTip(Me.RadioButton25, "夜間を中心として、日常生活に支障を来すような症状・行動や" & ChrW(13) & ChrW(10) & "意思疎通の困難さが時々見られ、介護を必要とする")
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(224, 21)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton26.TabIndex = 29
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "日常生活自立度,varchar,10,Ⅲa"
        Me.RadioButton26.Text = "Ⅲａ"
        Me.ToolTip1.SetToolTip(Me.RadioButton26, "日中を中心として、日常生活に支障を来すような症状・行動や" & ChrW(13) & ChrW(10) & "意思疎通の困難さが時々見られ、介護を必要とする")
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(170, 21)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton24.TabIndex = 28
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "日常生活自立度,varchar,10,Ⅱb"
        Me.RadioButton24.Text = "Ⅱｂ"
        Me.ToolTip1.SetToolTip(Me.RadioButton24, "家庭内でも、日常生活に支障を来すような症状・行動や意思疎通の" & ChrW(13) & ChrW(10) & "困難さが多少見られても、誰かが注意していれば自立できる")
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(116, 21)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 27
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "日常生活自立度,varchar,10,Ⅱa"
        Me.RadioButton23.Text = "Ⅱａ"
        Me.ToolTip1.SetToolTip(Me.RadioButton23, "家庭外で、日常生活に支障を来すような症状・行動や意思疎通の" & ChrW(13) & ChrW(10) & "困難さが多少見られても、誰かが注意していれば自立できる")
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(74, 21)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton22.TabIndex = 26
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "日常生活自立度,varchar,10,Ⅰ"
        Me.RadioButton22.Text = "Ⅰ"
        Me.ToolTip1.SetToolTip(Me.RadioButton22, "何らかの痴呆を有するが、日常生活は家庭内および" & ChrW(13) & ChrW(10) & "社会的にほぼ自立している" & ChrW(13) & ChrW(10))
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(21, 21)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton21.TabIndex = 12
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "日常生活自立度,varchar,10,正常"
        Me.RadioButton21.Text = "正常"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'gb14
        '
        Me.gb14.Controls.Add(Me.tb14)
        Me.gb14.Location = New System.Drawing.Point(470, 1651)
        Me.gb14.Name = "gb14"
        Me.gb14.Size = New System.Drawing.Size(458, 100)
        Me.gb14.TabIndex = 12
        Me.gb14.TabStop = False
        Me.gb14.Text = "１９．その他"
        '
        'tb14
        '
        Me.tb14._BackColor = System.Drawing.SystemColors.Window
        Me.tb14._MyText = ""
        Me.tb14._ReadOnly = False
        Me.tb14.Location = New System.Drawing.Point(9, 18)
        Me.tb14.MaxLength = 32767
        Me.tb14.Name = "tb14"
        Me.tb14.Size = New System.Drawing.Size(440, 72)
        Me.tb14.TabIndex = 0
        Me.tb14.Tag = "その他,varchar,800"
        Me.tb14.入力行数 = 2
        Me.tb14.行数 = 5
        '
        'gb13
        '
        Me.gb13.Controls.Add(Me.TextBox5)
        Me.gb13.Location = New System.Drawing.Point(470, 1587)
        Me.gb13.Name = "gb13"
        Me.gb13.Size = New System.Drawing.Size(458, 58)
        Me.gb13.TabIndex = 11
        Me.gb13.TabStop = False
        Me.gb13.Text = "１８．不在時の対処法"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(11, 18)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(438, 32)
        Me.TextBox5.TabIndex = 22
        Me.TextBox5.Tag = "不在時対処法,varchar,144"
        '
        'gb12
        '
        Me.gb12.Controls.Add(Me.TextBox3)
        Me.gb12.Location = New System.Drawing.Point(470, 1520)
        Me.gb12.Name = "gb12"
        Me.gb12.Size = New System.Drawing.Size(458, 61)
        Me.gb12.TabIndex = 10
        Me.gb12.TabStop = False
        Me.gb12.Text = "１７．緊急時の連絡先"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(11, 18)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(438, 32)
        Me.TextBox3.TabIndex = 22
        Me.TextBox3.Tag = "緊急時連絡先,varchar,144"
        '
        'gb11
        '
        Me.gb11.Controls.Add(Me.TextBox6)
        Me.gb11.Controls.Add(Me.TextBox4)
        Me.gb11.Controls.Add(Me.Label20)
        Me.gb11.Controls.Add(Me.CheckBox22)
        Me.gb11.Controls.Add(Me.Label19)
        Me.gb11.Controls.Add(Me.CheckBox21)
        Me.gb11.Controls.Add(Me.CheckBox19)
        Me.gb11.Controls.Add(Me.CheckBox20)
        Me.gb11.Controls.Add(Me.CheckBox18)
        Me.gb11.Controls.Add(Me.CheckBox13)
        Me.gb11.Controls.Add(Me.CheckBox15)
        Me.gb11.Controls.Add(Me.CheckBox14)
        Me.gb11.Controls.Add(Me.Label18)
        Me.gb11.Controls.Add(Me.CheckBox16)
        Me.gb11.Controls.Add(Me.CheckBox17)
        Me.gb11.Location = New System.Drawing.Point(470, 1404)
        Me.gb11.Name = "gb11"
        Me.gb11.Size = New System.Drawing.Size(458, 110)
        Me.gb11.TabIndex = 9
        Me.gb11.TabStop = False
        Me.gb11.Text = "１６．看護必要度"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(84, 83)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(250, 19)
        Me.TextBox6.TabIndex = 26
        Me.TextBox6.Tag = "必要度_その他_内容,varchar,40"
        '
        'TextBox4
        '
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(127, 22)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(37, 19)
        Me.TextBox4.TabIndex = 25
        Me.TextBox4.Tag = "看護回数,varchar,2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(96, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(125, 12)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "（月" & "　　　　" & "回程度）"
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(54, 24)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox22.TabIndex = 24
        Me.CheckBox22.Tag = "看護有"
        Me.CheckBox22.Text = "有"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "看護"
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(18, 86)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox21.TabIndex = 21
        Me.CheckBox21.Tag = "必要度_その他"
        Me.CheckBox21.Text = "その他"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(333, 61)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox19.TabIndex = 20
        Me.CheckBox19.Tag = "介助_入浴"
        Me.CheckBox19.Text = "入浴"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(381, 61)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox20.TabIndex = 19
        Me.CheckBox20.Tag = "介助_歩行"
        Me.CheckBox20.Text = "歩行"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(237, 61)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox18.TabIndex = 18
        Me.CheckBox18.Tag = "介助_排泄"
        Me.CheckBox18.Text = "排泄"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(188, 61)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox13.TabIndex = 16
        Me.CheckBox13.Tag = "介助_食事"
        Me.CheckBox13.Text = "食事"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(125, 61)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox15.TabIndex = 14
        Me.CheckBox15.Tag = "必要度_介助"
        Me.CheckBox15.Text = "介助"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(286, 61)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox14.TabIndex = 15
        Me.CheckBox14.Tag = "介助_起居"
        Me.CheckBox14.Text = "起居"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(164, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(281, 12)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "（" & "　　　　　" & "　　　　　" & "　　　　　" & "　　　　　" & "　" & "）"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(69, 61)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox16.TabIndex = 13
        Me.CheckBox16.Tag = "必要度_見守り"
        Me.CheckBox16.Text = "見守り"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(18, 62)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox17.TabIndex = 12
        Me.CheckBox17.Tag = "必要度_自立"
        Me.CheckBox17.Text = "自立"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'gb8
        '
        Me.gb8.Controls.Add(Me.tb8)
        Me.gb8.Location = New System.Drawing.Point(8, 729)
        Me.gb8.Name = "gb8"
        Me.gb8.Size = New System.Drawing.Size(458, 100)
        Me.gb8.TabIndex = 7
        Me.gb8.TabStop = False
        Me.gb8.Text = "８．最近の寝たきり度、ＡＤＬ状況、認知症度の変化"
        '
        'tb8
        '
        Me.tb8._BackColor = System.Drawing.SystemColors.Window
        Me.tb8._MyText = ""
        Me.tb8._ReadOnly = False
        Me.tb8.Location = New System.Drawing.Point(9, 18)
        Me.tb8.MaxLength = 32767
        Me.tb8.Name = "tb8"
        Me.tb8.Size = New System.Drawing.Size(440, 72)
        Me.tb8.TabIndex = 0
        Me.tb8.Tag = "変化,varchar,800"
        Me.tb8.入力行数 = 2
        Me.tb8.行数 = 5
        '
        'gb9
        '
        Me.gb9.Controls.Add(Me.TextBox2)
        Me.gb9.Controls.Add(Me.CheckBox9)
        Me.gb9.Controls.Add(Me.CheckBox10)
        Me.gb9.Controls.Add(Me.CheckBox6)
        Me.gb9.Controls.Add(Me.CheckBox7)
        Me.gb9.Controls.Add(Me.CheckBox8)
        Me.gb9.Controls.Add(Me.CheckBox2)
        Me.gb9.Location = New System.Drawing.Point(470, 767)
        Me.gb9.Name = "gb9"
        Me.gb9.Size = New System.Drawing.Size(458, 71)
        Me.gb9.TabIndex = 8
        Me.gb9.TabStop = False
        Me.gb9.Text = "１４．必要な福祉、保険、介護サービスについて"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(91, 45)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(217, 19)
        Me.TextBox2.TabIndex = 12
        Me.TextBox2.Tag = "介護サービス_その他_内容,varchar,34"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(25, 47)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox10.TabIndex = 10
        Me.CheckBox10.Tag = "介護サービス_その他"
        Me.CheckBox10.Text = "その他"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(215, 23)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox6.TabIndex = 6
        Me.CheckBox6.Tag = "介護サービス_通所介護"
        Me.CheckBox6.Text = "通所介護"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(285, 23)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox7.TabIndex = 5
        Me.CheckBox7.Tag = "介護サービス_福祉用具貸与"
        Me.CheckBox7.Text = "福祉用具貸与"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(25, 23)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox8.TabIndex = 4
        Me.CheckBox8.Tag = "介護サービス_訪問介護"
        Me.CheckBox8.Text = "訪問介護"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(114, 24)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Tag = "介護サービス_訪問入浴介護"
        Me.CheckBox2.Text = "訪問入浴介護"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'gb7
        '
        Me.gb7.Controls.Add(Me.tb7)
        Me.gb7.Location = New System.Drawing.Point(8, 517)
        Me.gb7.Name = "gb7"
        Me.gb7.Size = New System.Drawing.Size(458, 100)
        Me.gb7.TabIndex = 6
        Me.gb7.TabStop = False
        Me.gb7.Text = "６．訪問診療計画"
        '
        'tb7
        '
        Me.tb7._BackColor = System.Drawing.SystemColors.Window
        Me.tb7._MyText = ""
        Me.tb7._ReadOnly = False
        Me.tb7.Location = New System.Drawing.Point(9, 18)
        Me.tb7.MaxLength = 32767
        Me.tb7.Name = "tb7"
        Me.tb7.Size = New System.Drawing.Size(440, 72)
        Me.tb7.TabIndex = 0
        Me.tb7.Tag = "訪問診療計画,varchar,1400"
        Me.tb7.入力行数 = 2
        Me.tb7.行数 = 5
        '
        'gb6
        '
        Me.gb6.Controls.Add(Me.Date有効TO)
        Me.gb6.Controls.Add(Me.Label35)
        Me.gb6.Controls.Add(Me.Label36)
        Me.gb6.Controls.Add(Me.Date有効FROM)
        Me.gb6.Controls.Add(Me.Cmb要介護度)
        Me.gb6.Location = New System.Drawing.Point(8, 3)
        Me.gb6.Name = "gb6"
        Me.gb6.Size = New System.Drawing.Size(458, 90)
        Me.gb6.TabIndex = 5
        Me.gb6.TabStop = False
        Me.gb6.Text = "１.要介護度"
        '
        'Date有効TO
        '
        Me.Date有効TO._MyIsボタン表示 = True
        Me.Date有効TO._My日付 = New Date(CType(0, Long))
        Me.Date有効TO.BackColor = System.Drawing.Color.White
        Me.Date有効TO.Location = New System.Drawing.Point(256, 54)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        Me.Date有効TO.TabIndex = 11
        Me.Date有効TO.Tag = "認定有効期間終了,datetime"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(19, 58)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 12)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "認定有効期間"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(233, 59)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "～"
        '
        'Date有効FROM
        '
        Me.Date有効FROM._MyIsボタン表示 = True
        Me.Date有効FROM._My日付 = New Date(CType(0, Long))
        Me.Date有効FROM.BackColor = System.Drawing.Color.White
        Me.Date有効FROM.Location = New System.Drawing.Point(102, 54)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.Date有効FROM.TabIndex = 10
        Me.Date有効FROM.Tag = "認定有効期間開始,datetime"
        '
        'Cmb要介護度
        '
        Me.Cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb要介護度.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb要介護度.FormattingEnabled = True
        Me.Cmb要介護度.Location = New System.Drawing.Point(27, 22)
        Me.Cmb要介護度.Name = "Cmb要介護度"
        Me.Cmb要介護度.Size = New System.Drawing.Size(122, 21)
        Me.Cmb要介護度.TabIndex = 3
        Me.Cmb要介護度.Tag = "要介護度,varchar,50"
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.RadioButton1)
        Me.gb3.Controls.Add(Me.RadioButton2)
        Me.gb3.Controls.Add(Me.RadioButton3)
        Me.gb3.Controls.Add(Me.RadioButton4)
        Me.gb3.Controls.Add(Me.RadioButton5)
        Me.gb3.Controls.Add(Me.RadioButton6)
        Me.gb3.Controls.Add(Me.RadioButton7)
        Me.gb3.Controls.Add(Me.RadioButton8)
        Me.gb3.Controls.Add(Me.RadioButton43)
        Me.gb3.Location = New System.Drawing.Point(8, 205)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(458, 67)
        Me.gb3.TabIndex = 2
        Me.gb3.TabStop = False
        Me.gb3.Text = "３．寝たきり度"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(69, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 15
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "寝たきり度,varchar,10,J2"
        Me.RadioButton1.Text = "Ｊ２"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "一部自立・・・なんらかの障害を有するが、日常生活はほぼ自立しており" & ChrW(13) & ChrW(10) & "　　　　　" & "　　" & "独力で外出する" & ChrW(13) & ChrW(10) & "隣近所" & _
                "へなら外出する")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(377, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 21
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "寝たきり度,varchar,10,C2"
        Me.RadioButton2.Text = "Ｃ２"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "寝たきり２・・・一日中ベッド上で過ごし、排泄・食事・着替えにおいて" & ChrW(13) & ChrW(10) & "　　　　　" & "　　　" & "介助を要する" & ChrW(13) & ChrW(10) & "自力で寝返り" & _
                "もうたない")
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3.TabIndex = 14
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "寝たきり度,varchar,10,J1"
        Me.RadioButton3.Text = "Ｊ１"
        Me.ToolTip1.SetToolTip(Me.RadioButton3, "一部自立・・・なんらかの障害を有するが、日常生活はほぼ自立しており" & ChrW(13) & ChrW(10) & "　　　　　" & "　　" & "独力で外出する" & ChrW(13) & ChrW(10) & "交通機関" & _
                "等を利用して外出する")
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(16, 18)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton4.TabIndex = 22
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "寝たきり度,varchar,10,正常"
        Me.RadioButton4.Text = "正常"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(122, 40)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 16
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "寝たきり度,varchar,10,A1"
        Me.RadioButton5.Text = "Ａ１"
        Me.ToolTip1.SetToolTip(Me.RadioButton5, "準寝たきり・・・屋内での生活は概ね自立しているが、" & ChrW(13) & ChrW(10) & "　　　　　" & "　　　" & "介助なしには外出しない" & ChrW(13) & ChrW(10) & "日中はほと" & _
                "んどベットから離れて生活する")
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(173, 40)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton6.TabIndex = 17
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "寝たきり度,varchar,10,A2"
        Me.RadioButton6.Text = "Ａ２"
        Me.ToolTip1.SetToolTip(Me.RadioButton6, "準寝たきり・・・屋内での生活は概ね自立しているが、" & ChrW(13) & ChrW(10) & "　　　　　" & "　　　" & "介助なしには外出しない" & ChrW(13) & ChrW(10) & "日中も寝たきり" & _
                "の生活をしている")
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(326, 40)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton7.TabIndex = 20
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "寝たきり度,varchar,10,C1"
        Me.RadioButton7.Text = "Ｃ１"
        Me.ToolTip1.SetToolTip(Me.RadioButton7, "寝たきり２・・・一日中ベッド上で過ごし、排泄・食事・着替えにおいて" & ChrW(13) & ChrW(10) & "　　　　　" & "　　　" & "介助を要する" & ChrW(13) & ChrW(10) & "自力で寝返り" & _
                "をうつ")
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(275, 40)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 19
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "寝たきり度,varchar,10,B2"
        Me.RadioButton8.Text = "Ｂ２"
        Me.ToolTip1.SetToolTip(Me.RadioButton8, "寝たきり１・・・屋内での生活は何らかの介助を要し、日中も" & ChrW(13) & ChrW(10) & "　　　　　" & "　　　" & "ベッド上での生活が主体であるが座位を保つ" & ChrW(13) & ChrW(10) & "介助により" & _
                "車椅子に移乗する")
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(224, 40)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton43.TabIndex = 18
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "寝たきり度,varchar,10,B1"
        Me.RadioButton43.Text = "Ｂ１"
        Me.ToolTip1.SetToolTip(Me.RadioButton43, "寝たきり１・・・屋内での生活は何らかの介助を要し、日中も" & ChrW(13) & ChrW(10) & "　　　　　" & "　　　" & "ベッド上での生活が主体であるが座位を保つ" & ChrW(13) & ChrW(10) & "介助なしで車" & _
                "椅子に移乗し、食事・排泄はベッドから離れて行う")
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.tb2)
        Me.gb2.Location = New System.Drawing.Point(8, 623)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(458, 100)
        Me.gb2.TabIndex = 1
        Me.gb2.TabStop = False
        Me.gb2.Text = "７．服薬にかかわる留意事項"
        '
        'tb2
        '
        Me.tb2._BackColor = System.Drawing.SystemColors.Window
        Me.tb2._MyText = ""
        Me.tb2._ReadOnly = False
        Me.tb2.Location = New System.Drawing.Point(9, 18)
        Me.tb2.MaxLength = 32767
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(440, 72)
        Me.tb2.TabIndex = 0
        Me.tb2.Tag = "服薬留意事項,varchar,800"
        Me.tb2.入力行数 = 2
        Me.tb2.行数 = 5
        '
        'gb4
        '
        Me.gb4.Controls.Add(Me.GroupBox4)
        Me.gb4.Controls.Add(Me.GroupBox5)
        Me.gb4.Controls.Add(Me.GroupBox6)
        Me.gb4.Controls.Add(Me.GroupBox2)
        Me.gb4.Controls.Add(Me.GroupBox3)
        Me.gb4.Controls.Add(Me.GroupBox1)
        Me.gb4.Location = New System.Drawing.Point(8, 342)
        Me.gb4.Name = "gb4"
        Me.gb4.Size = New System.Drawing.Size(458, 169)
        Me.gb4.TabIndex = 3
        Me.gb4.TabStop = False
        Me.gb4.Text = "５.日常生活活動（ＡＤＬ）の状況"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton18)
        Me.GroupBox4.Controls.Add(Me.RadioButton19)
        Me.GroupBox4.Controls.Add(Me.RadioButton20)
        Me.GroupBox4.Location = New System.Drawing.Point(231, 116)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(218, 43)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "整容"
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(140, 18)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton18.TabIndex = 13
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "ADL_整容,varchar,10,全面介助"
        Me.RadioButton18.Text = "全面介助"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(63, 18)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton19.TabIndex = 12
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "ADL_整容,varchar,10,一部介助"
        Me.RadioButton19.Text = "一部介助"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton20.TabIndex = 11
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "ADL_整容,varchar,10,自立"
        Me.RadioButton20.Text = "自立"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton29)
        Me.GroupBox5.Controls.Add(Me.RadioButton30)
        Me.GroupBox5.Controls.Add(Me.RadioButton31)
        Me.GroupBox5.Location = New System.Drawing.Point(231, 67)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(218, 43)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "入浴"
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(140, 18)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton29.TabIndex = 13
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "ADL_入浴,varchar,10,全面介助"
        Me.RadioButton29.Text = "全面介助"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(63, 18)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton30.TabIndex = 12
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "ADL_入浴,varchar,10,一部介助"
        Me.RadioButton30.Text = "一部介助"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton31.TabIndex = 11
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "ADL_入浴,varchar,10,自立"
        Me.RadioButton31.Text = "自立"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton32)
        Me.GroupBox6.Controls.Add(Me.RadioButton33)
        Me.GroupBox6.Controls.Add(Me.RadioButton34)
        Me.GroupBox6.Location = New System.Drawing.Point(231, 18)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(218, 43)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "食事"
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(140, 18)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton32.TabIndex = 13
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "ADL_食事,varchar,10,全面介助"
        Me.RadioButton32.Text = "全面介助"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(63, 18)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton33.TabIndex = 12
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "ADL_食事,varchar,10,一部介助"
        Me.RadioButton33.Text = "一部介助"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton34.TabIndex = 11
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "ADL_食事,varchar,10,自立"
        Me.RadioButton34.Text = "自立"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton12)
        Me.GroupBox2.Controls.Add(Me.RadioButton13)
        Me.GroupBox2.Controls.Add(Me.RadioButton14)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 116)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(218, 43)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "更衣"
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(140, 18)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton12.TabIndex = 13
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "ADL_更衣,varchar,10,全面介助"
        Me.RadioButton12.Text = "全面介助"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(63, 18)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton13.TabIndex = 12
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "ADL_更衣,varchar,10,一部介助"
        Me.RadioButton13.Text = "一部介助"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton14.TabIndex = 11
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "ADL_更衣,varchar,10,自立"
        Me.RadioButton14.Text = "自立"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton15)
        Me.GroupBox3.Controls.Add(Me.RadioButton16)
        Me.GroupBox3.Controls.Add(Me.RadioButton17)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 67)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(218, 43)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "排泄"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(140, 18)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton15.TabIndex = 13
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "ADL_排泄,varchar,10,全面介助"
        Me.RadioButton15.Text = "全面介助"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(63, 18)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton16.TabIndex = 12
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "ADL_排泄,varchar,10,一部介助"
        Me.RadioButton16.Text = "一部介助"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton17.TabIndex = 11
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "ADL_排泄,varchar,10,自立"
        Me.RadioButton17.Text = "自立"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton11)
        Me.GroupBox1.Controls.Add(Me.RadioButton10)
        Me.GroupBox1.Controls.Add(Me.RadioButton9)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(218, 43)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "移動"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(140, 18)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton11.TabIndex = 13
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "ADL_移動,varchar,10,全面介助"
        Me.RadioButton11.Text = "全面介助"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(63, 18)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton10.TabIndex = 12
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "ADL_移動,varchar,10,一部介助"
        Me.RadioButton10.Text = "一部介助"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton9.TabIndex = 11
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "ADL_移動,varchar,10,自立"
        Me.RadioButton9.Text = "自立"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.tb1)
        Me.gb1.Location = New System.Drawing.Point(8, 99)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(458, 100)
        Me.gb1.TabIndex = 0
        Me.gb1.TabStop = False
        Me.gb1.Text = "２.主たる病名"
        '
        'tb1
        '
        Me.tb1._BackColor = System.Drawing.SystemColors.Window
        Me.tb1._MyText = ""
        Me.tb1._ReadOnly = False
        Me.tb1.Location = New System.Drawing.Point(9, 18)
        Me.tb1.MaxLength = 32767
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(440, 72)
        Me.tb1.TabIndex = 0
        Me.tb1.Tag = "主たる病名,varchar,800"
        Me.tb1.入力行数 = 2
        Me.tb1.行数 = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(28, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 337
        Me.Label6.Text = "作成年月日"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.Location = New System.Drawing.Point(99, 154)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.MyDate3.TabIndex = 3
        Me.MyDate3.Tag = "作成年月日,datetime"
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 339
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 338
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'My療養管理_医師向け_計画書PageButton1
        '
        Me.My療養管理_医師向け_計画書PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My療養管理_医師向け_計画書PageButton1.Location = New System.Drawing.Point(18, 106)
        Me.My療養管理_医師向け_計画書PageButton1.Name = "My療養管理_医師向け_計画書PageButton1"
        Me.My療養管理_医師向け_計画書PageButton1.Size = New System.Drawing.Size(624, 42)
        Me.My療養管理_医師向け_計画書PageButton1.TabIndex = 340
        '
        'cmb担当者
        '
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(843, 154)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(121, 20)
        Me.cmb担当者.TabIndex = 341
        Me.cmb担当者.Tag = "医師名,varchar,24"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(772, 159)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 342
        Me.Label21.Text = "担当医師名"
        '
        'btn切り替え
        '
        Me.btn切り替え._MyIs選択状態 = False
        Me.btn切り替え._Myツールチップ = ""
        Me.btn切り替え._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切り替え._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切り替え._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn切り替え._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn切り替え._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn切り替え._My文字列 = "薬剤師用へ切り替え"
        Me.btn切り替え._My文字列フォント = Nothing
        Me.btn切り替え._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn切り替え._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切り替え._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切り替え._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn切り替え._My無効_表面色 = System.Drawing.Color.White
        Me.btn切り替え._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切り替え._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切り替え._My通常_文字色 = System.Drawing.Color.Black
        Me.btn切り替え._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn切り替え._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切り替え._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn切り替え._My選択中_文字色 = System.Drawing.Color.White
        Me.btn切り替え._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn切り替え.Location = New System.Drawing.Point(848, 113)
        Me.btn切り替え.Name = "btn切り替え"
        Me.btn切り替え.Size = New System.Drawing.Size(128, 21)
        Me.btn切り替え.TabIndex = 343
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(391, 23)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox9.TabIndex = 11
        Me.CheckBox9.Tag = "介護サービス_不要"
        Me.CheckBox9.Text = "不要"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'f居宅療養管理指導計画書_在宅医療計画書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn切り替え)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmb担当者)
        Me.Controls.Add(Me.My療養管理_医師向け_計画書PageButton1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.MyDate3)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f居宅療養管理指導計画書_在宅医療計画書"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.gb10.ResumeLayout(False)
        Me.gb10_5.ResumeLayout(False)
        Me.gb10_4.ResumeLayout(False)
        Me.gb10_4.PerformLayout()
        Me.gb10_3.ResumeLayout(False)
        Me.gb10_3.PerformLayout()
        Me.gb10_2.ResumeLayout(False)
        Me.gb10_2.PerformLayout()
        Me.gb10_1.ResumeLayout(False)
        Me.gb10_1.PerformLayout()
        Me.gb5.ResumeLayout(False)
        Me.gb5.PerformLayout()
        Me.gb14.ResumeLayout(False)
        Me.gb13.ResumeLayout(False)
        Me.gb13.PerformLayout()
        Me.gb12.ResumeLayout(False)
        Me.gb12.PerformLayout()
        Me.gb11.ResumeLayout(False)
        Me.gb11.PerformLayout()
        Me.gb8.ResumeLayout(False)
        Me.gb9.ResumeLayout(False)
        Me.gb9.PerformLayout()
        Me.gb7.ResumeLayout(False)
        Me.gb6.ResumeLayout(False)
        Me.gb6.PerformLayout()
        Me.gb3.ResumeLayout(False)
        Me.gb3.PerformLayout()
        Me.gb2.ResumeLayout(False)
        Me.gb4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
