<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f居宅療養管理指導計画書_基本
    Inherits System.Windows.Forms.Form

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
        Me.cmb支援事業所名 = New System.Windows.Forms.ComboBox
        Me.btn複写 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn主治医 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmb保険者 = New System.Windows.Forms.ComboBox
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Cmb要介護度 = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Date有効TO = New TelmeVik.MyDate
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Date有効FROM = New TelmeVik.MyDate
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.MyDate1 = New TelmeVik.MyDate
        Me.MyDate2 = New TelmeVik.MyDate
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btn歯科医 = New System.Windows.Forms.Button
        Me.cmb主治医_病院名 = New System.Windows.Forms.ComboBox
        Me.hist市区町村_主治医 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県_主治医 = New TelmeVik.MyHistoryCombo
        Me.zip主治医 = New TelmeVik.cMy郵便番号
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
        Me.zip本人 = New TelmeVik.cMy郵便番号
        Me.Label23 = New System.Windows.Forms.Label
        Me.txt本人_住所_その他2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.fax自社 = New TelmeVik.MyTel
        Me.Label21 = New System.Windows.Forms.Label
        Me.txt自社_住所_その他1 = New System.Windows.Forms.TextBox
        Me.hist市区町村_自社 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県_自社 = New TelmeVik.MyHistoryCombo
        Me.tel自社 = New TelmeVik.MyTel
        Me.zip自社 = New TelmeVik.cMy郵便番号
        Me.Label16 = New System.Windows.Forms.Label
        Me.txt自社_住所_その他2 = New System.Windows.Forms.TextBox
        Me.cmb事業所情報 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cmb担当者 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.My居宅療養管理指導_計画書PageButton1 = New TelmeVik.My居宅療養管理指導_計画書PageButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn切り替え = New TelmeVik.MyButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.住所.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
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
        'cmb支援事業所名
        '
        Me.cmb支援事業所名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業所名.FormattingEnabled = True
        Me.cmb支援事業所名.Location = New System.Drawing.Point(162, 105)
        Me.cmb支援事業所名.Name = "cmb支援事業所名"
        Me.cmb支援事業所名.Size = New System.Drawing.Size(304, 20)
        Me.cmb支援事業所名.TabIndex = 5
        Me.cmb支援事業所名.Tag = "支援事業者,varchar,50"
        '
        'btn複写
        '
        Me.btn複写.Location = New System.Drawing.Point(21, 16)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(125, 24)
        Me.btn複写.TabIndex = 0
        Me.btn複写.Text = "利用者情報から複写"
        Me.btn複写.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(19, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "居宅介護支援事業者名称"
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cmb支援事業所名)
        Me.GroupBox2.Controls.Add(Me.cmb保険者)
        Me.GroupBox2.Controls.Add(Me.txt被保険者番号)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Cmb要介護度)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Date有効TO)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Date有効FROM)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(476, 141)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "被保険者証情報"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(199, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "保険者番号"
        '
        'cmb保険者
        '
        Me.cmb保険者.BackColor = System.Drawing.Color.White
        Me.cmb保険者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb保険者.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb保険者.FormattingEnabled = True
        Me.cmb保険者.Location = New System.Drawing.Point(274, 17)
        Me.cmb保険者.Name = "cmb保険者"
        Me.cmb保険者.Size = New System.Drawing.Size(170, 20)
        Me.cmb保険者.TabIndex = 1
        Me.cmb保険者.Tag = "保険者番号,varchar,50"
        '
        'txt被保険者番号
        '
        Me.txt被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt被保険者番号.Location = New System.Drawing.Point(95, 17)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(75, 20)
        Me.txt被保険者番号.TabIndex = 0
        Me.txt被保険者番号.Tag = "被保険者番号,varchar,10"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(14, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "被保険者番号"
        '
        'Cmb要介護度
        '
        Me.Cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb要介護度.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb要介護度.FormattingEnabled = True
        Me.Cmb要介護度.Location = New System.Drawing.Point(96, 43)
        Me.Cmb要介護度.Name = "Cmb要介護度"
        Me.Cmb要介護度.Size = New System.Drawing.Size(84, 21)
        Me.Cmb要介護度.TabIndex = 2
        Me.Cmb要介護度.Tag = "要介護度,varchar,50"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(37, 48)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "要介護度"
        '
        'Date有効TO
        '
        Me.Date有効TO._MyIsReadOnly = False
        Me.Date有効TO._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効TO._MyIsボタン表示 = True
        Me.Date有効TO._My日付 = New Date(CType(0, Long))
        Me.Date有効TO.BackColor = System.Drawing.Color.White
        Me.Date有効TO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効TO.Location = New System.Drawing.Point(251, 73)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        Me.Date有効TO.TabIndex = 4
        Me.Date有効TO.Tag = "認定有効期間終了,datetime"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(14, 77)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 12)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "認定有効期間"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(228, 78)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "～"
        '
        'Date有効FROM
        '
        Me.Date有効FROM._MyIsReadOnly = False
        Me.Date有効FROM._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効FROM._MyIsボタン表示 = True
        Me.Date有効FROM._My日付 = New Date(CType(0, Long))
        Me.Date有効FROM.BackColor = System.Drawing.Color.White
        Me.Date有効FROM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効FROM.Location = New System.Drawing.Point(97, 73)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.Date有効FROM.TabIndex = 3
        Me.Date有効FROM.Tag = "認定有効期間開始,datetime"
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
        Me.My利用者パネル1.TabIndex = 15
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(249, 97)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 150
        Me.MyDate1.Tag = "認定有効期間終了,datetime"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(95, 97)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 148
        Me.MyDate2.Tag = "認定有効期間開始,datetime"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.btn歯科医)
        Me.GroupBox4.Controls.Add(Me.cmb主治医_病院名)
        Me.GroupBox4.Controls.Add(Me.hist市区町村_主治医)
        Me.GroupBox4.Controls.Add(Me.btn主治医)
        Me.GroupBox4.Controls.Add(Me.hist都道府県_主治医)
        Me.GroupBox4.Controls.Add(Me.zip主治医)
        Me.GroupBox4.Controls.Add(Me.fax主治医)
        Me.GroupBox4.Controls.Add(Me.tel主治医)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txt医師名)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txt住所１_主治医)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 143)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(900, 100)
        Me.GroupBox4.TabIndex = 7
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
        Me.cmb主治医_病院名.Location = New System.Drawing.Point(127, 21)
        Me.cmb主治医_病院名.Name = "cmb主治医_病院名"
        Me.cmb主治医_病院名.Size = New System.Drawing.Size(230, 20)
        Me.cmb主治医_病院名.TabIndex = 2
        Me.cmb主治医_病院名.Tag = "病院名,varchar,40"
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
        Me.hist市区町村_主治医.Tag = "病院住所_市区町村,varchar,25"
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
        Me.hist都道府県_主治医.Tag = "病院住所_都道府県,varchar,25"
        '
        'zip主治医
        '
        Me.zip主治医._My郵便番号 = ""
        Me.zip主治医._p入力_住所 = Me.txt住所１_主治医
        Me.zip主治医._p入力_市区町村 = Me.hist市区町村_主治医
        Me.zip主治医._p入力_都道府県 = Me.hist都道府県_主治医
        Me.zip主治医.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip主治医.is郵便番号住所取得可能 = False
        Me.zip主治医.Location = New System.Drawing.Point(426, 19)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(63, 21)
        Me.zip主治医.TabIndex = 4
        Me.zip主治医.Tag = "病院住所_郵便番号,varchar,8"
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
        Me.fax主治医.Tag = "病院FAX,varchar,18"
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
        Me.tel主治医.Tag = "病院TEL,varchar,18"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(84, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "病院名"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(84, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "医師名"
        '
        'txt医師名
        '
        Me.txt医師名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt医師名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt医師名.Location = New System.Drawing.Point(127, 45)
        Me.txt医師名.Name = "txt医師名"
        Me.txt医師名.Size = New System.Drawing.Size(112, 20)
        Me.txt医師名.TabIndex = 3
        Me.txt医師名.Tag = "主治医師名,varchar,25"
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
        Me.txt住所１_主治医.Tag = "病院住所_その他,varchar,100"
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
        Me.住所.Controls.Add(Me.txt本人_住所_その他1)
        Me.住所.Controls.Add(Me.hist市区町村_本人)
        Me.住所.Controls.Add(Me.hist都道府県_本人)
        Me.住所.Controls.Add(Me.tel本人)
        Me.住所.Controls.Add(Me.zip本人)
        Me.住所.Controls.Add(Me.Label23)
        Me.住所.Controls.Add(Me.txt本人_住所_その他2)
        Me.住所.Controls.Add(Me.Label24)
        Me.住所.Location = New System.Drawing.Point(9, 63)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(900, 74)
        Me.住所.TabIndex = 6
        Me.住所.TabStop = False
        Me.住所.Text = "本人連絡先"
        '
        'txt本人_住所_その他1
        '
        Me.txt本人_住所_その他1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人_住所_その他1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt本人_住所_その他1.Location = New System.Drawing.Point(339, 23)
        Me.txt本人_住所_その他1.Name = "txt本人_住所_その他1"
        Me.txt本人_住所_その他1.Size = New System.Drawing.Size(314, 20)
        Me.txt本人_住所_その他1.TabIndex = 3
        Me.txt本人_住所_その他1.Tag = "利用者住所_その他,varchar,100"
        '
        'hist市区町村_本人
        '
        Me.hist市区町村_本人._MyMax漢字文字数 = 0
        Me.hist市区町村_本人._Myかな漢字モード = True
        Me.hist市区町村_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_本人._Myツールチップ = Nothing
        Me.hist市区町村_本人._Myデータ取得または設定 = ""
        Me.hist市区町村_本人._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_本人.BackColor = System.Drawing.Color.White
        Me.hist市区町村_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_本人.Location = New System.Drawing.Point(196, 24)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_本人.TabIndex = 2
        Me.hist市区町村_本人.Tag = "利用者住所_市区町村,varchar,25"
        '
        'hist都道府県_本人
        '
        Me.hist都道府県_本人._MyMax漢字文字数 = 0
        Me.hist都道府県_本人._Myかな漢字モード = True
        Me.hist都道府県_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_本人._Myツールチップ = Nothing
        Me.hist都道府県_本人._Myデータ取得または設定 = ""
        Me.hist都道府県_本人._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_本人.BackColor = System.Drawing.Color.White
        Me.hist都道府県_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_本人.Location = New System.Drawing.Point(107, 23)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_本人.TabIndex = 1
        Me.hist都道府県_本人.Tag = "利用者住所_都道府県,varchar,25"
        '
        'tel本人
        '
        Me.tel本人._My電話番号 = ""
        Me.tel本人.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel本人.Location = New System.Drawing.Point(711, 24)
        Me.tel本人.Name = "tel本人"
        Me.tel本人.Size = New System.Drawing.Size(85, 23)
        Me.tel本人.TabIndex = 5
        Me.tel本人.Tag = "利用者TEL,varchar,18"
        '
        'zip本人
        '
        Me.zip本人._My郵便番号 = ""
        Me.zip本人._p入力_住所 = Me.txt本人_住所_その他1
        Me.zip本人._p入力_市区町村 = Me.hist市区町村_本人
        Me.zip本人._p入力_都道府県 = Me.hist都道府県_本人
        Me.zip本人.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip本人.is郵便番号住所取得可能 = False
        Me.zip本人.Location = New System.Drawing.Point(39, 24)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(63, 28)
        Me.zip本人.TabIndex = 0
        Me.zip本人.Tag = "利用者住所_郵便番号,varchar,8"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(684, 29)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 12)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "TEL"
        '
        'txt本人_住所_その他2
        '
        Me.txt本人_住所_その他2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt本人_住所_その他2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt本人_住所_その他2.Location = New System.Drawing.Point(339, 45)
        Me.txt本人_住所_その他2.Name = "txt本人_住所_その他2"
        Me.txt本人_住所_その他2.Size = New System.Drawing.Size(314, 20)
        Me.txt本人_住所_その他2.TabIndex = 4
        Me.txt本人_住所_その他2.Tag = "利用者住所_その他2,varchar,100"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(22, 30)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "〒"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btn複写)
        Me.Panel1.Controls.Add(Me.GroupBox21)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.住所)
        Me.Panel1.Location = New System.Drawing.Point(20, 149)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(964, 490)
        Me.Panel1.TabIndex = 6
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.fax自社)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.txt自社_住所_その他1)
        Me.GroupBox5.Controls.Add(Me.hist市区町村_自社)
        Me.GroupBox5.Controls.Add(Me.hist都道府県_自社)
        Me.GroupBox5.Controls.Add(Me.tel自社)
        Me.GroupBox5.Controls.Add(Me.zip自社)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.txt自社_住所_その他2)
        Me.GroupBox5.Controls.Add(Me.cmb事業所情報)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 396)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(900, 87)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "居宅療養管理指導事業者"
        '
        'fax自社
        '
        Me.fax自社._My電話番号 = ""
        Me.fax自社.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fax自社.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.fax自社.Location = New System.Drawing.Point(711, 63)
        Me.fax自社.Name = "fax自社"
        Me.fax自社.Size = New System.Drawing.Size(85, 23)
        Me.fax自社.TabIndex = 7
        Me.fax自社.Tag = "自社_FAX,varchar,18"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(684, 68)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 12)
        Me.Label21.TabIndex = 348
        Me.Label21.Text = "FAX"
        '
        'txt自社_住所_その他1
        '
        Me.txt自社_住所_その他1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自社_住所_その他1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt自社_住所_その他1.Location = New System.Drawing.Point(339, 41)
        Me.txt自社_住所_その他1.Name = "txt自社_住所_その他1"
        Me.txt自社_住所_その他1.Size = New System.Drawing.Size(314, 20)
        Me.txt自社_住所_その他1.TabIndex = 4
        Me.txt自社_住所_その他1.Tag = "自社住所_その他,varchar,100"
        '
        'hist市区町村_自社
        '
        Me.hist市区町村_自社._MyMax漢字文字数 = 0
        Me.hist市区町村_自社._Myかな漢字モード = True
        Me.hist市区町村_自社._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_自社._Myツールチップ = Nothing
        Me.hist市区町村_自社._Myデータ取得または設定 = ""
        Me.hist市区町村_自社._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_自社.BackColor = System.Drawing.Color.White
        Me.hist市区町村_自社.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_自社.Location = New System.Drawing.Point(196, 42)
        Me.hist市区町村_自社.Name = "hist市区町村_自社"
        Me.hist市区町村_自社.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_自社.TabIndex = 3
        Me.hist市区町村_自社.Tag = "自社住所_市区町村,varchar,25"
        '
        'hist都道府県_自社
        '
        Me.hist都道府県_自社._MyMax漢字文字数 = 0
        Me.hist都道府県_自社._Myかな漢字モード = True
        Me.hist都道府県_自社._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_自社._Myツールチップ = Nothing
        Me.hist都道府県_自社._Myデータ取得または設定 = ""
        Me.hist都道府県_自社._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_自社.BackColor = System.Drawing.Color.White
        Me.hist都道府県_自社.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_自社.Location = New System.Drawing.Point(107, 41)
        Me.hist都道府県_自社.Name = "hist都道府県_自社"
        Me.hist都道府県_自社.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_自社.TabIndex = 2
        Me.hist都道府県_自社.Tag = "自社住所_都道府県,varchar,25"
        '
        'tel自社
        '
        Me.tel自社._My電話番号 = ""
        Me.tel自社.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel自社.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel自社.Location = New System.Drawing.Point(711, 42)
        Me.tel自社.Name = "tel自社"
        Me.tel自社.Size = New System.Drawing.Size(85, 23)
        Me.tel自社.TabIndex = 6
        Me.tel自社.Tag = "自社_TEL,varchar,18"
        '
        'zip自社
        '
        Me.zip自社._My郵便番号 = ""
        Me.zip自社._p入力_住所 = Me.txt自社_住所_その他1
        Me.zip自社._p入力_市区町村 = Me.hist市区町村_自社
        Me.zip自社._p入力_都道府県 = Me.hist都道府県_自社
        Me.zip自社.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zip自社.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip自社.is郵便番号住所取得可能 = False
        Me.zip自社.Location = New System.Drawing.Point(39, 42)
        Me.zip自社.Name = "zip自社"
        Me.zip自社.Size = New System.Drawing.Size(63, 28)
        Me.zip自社.TabIndex = 1
        Me.zip自社.Tag = "自社住所_郵便番号,varchar,8"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(684, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 12)
        Me.Label16.TabIndex = 343
        Me.Label16.Text = "TEL"
        '
        'txt自社_住所_その他2
        '
        Me.txt自社_住所_その他2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt自社_住所_その他2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt自社_住所_その他2.Location = New System.Drawing.Point(339, 63)
        Me.txt自社_住所_その他2.Name = "txt自社_住所_その他2"
        Me.txt自社_住所_その他2.Size = New System.Drawing.Size(314, 20)
        Me.txt自社_住所_その他2.TabIndex = 5
        Me.txt自社_住所_その他2.Tag = "自社住所_その他2,varchar,100"
        '
        'cmb事業所情報
        '
        Me.cmb事業所情報.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb事業所情報.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所情報.ForeColor = System.Drawing.Color.Black
        Me.cmb事業所情報.FormattingEnabled = True
        Me.cmb事業所情報.Items.AddRange(New Object() {"(反映させる事業所自社の事業所を選択してください)"})
        Me.cmb事業所情報.Location = New System.Drawing.Point(39, 16)
        Me.cmb事業所情報.Name = "cmb事業所情報"
        Me.cmb事業所情報.Size = New System.Drawing.Size(342, 20)
        Me.cmb事業所情報.TabIndex = 0
        Me.cmb事業所情報.Tag = "自社_事業所番号,varchar,100"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(20, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "〒"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(837, 30)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Tag = "提供書到着"
        Me.CheckBox1.Text = "指示有"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "医師からの指示または診療情報提供書が" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "到着している場合はチェックしておきます")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmb担当者)
        Me.GroupBox6.Location = New System.Drawing.Point(626, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "担当者"
        '
        'cmb担当者
        '
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(19, 18)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(121, 20)
        Me.cmb担当者.TabIndex = 0
        Me.cmb担当者.Tag = "自社_担当者,varchar,24"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Location = New System.Drawing.Point(491, 326)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(418, 64)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "公費情報"
        '
        'TextBox7
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(135, 40)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(67, 19)
        Me.TextBox7.TabIndex = 2
        Me.TextBox7.Tag = "第2公費負担者番号,varchar,10"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(16, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 12)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "第２公費負担者番号"
        '
        'TextBox12
        '
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox12.Location = New System.Drawing.Point(331, 40)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(67, 19)
        Me.TextBox12.TabIndex = 3
        Me.TextBox12.Tag = "第2公費受給者番号,varchar,10"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(212, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 12)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "第２公費受給者番号"
        '
        'TextBox8
        '
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(135, 15)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(67, 19)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Tag = "第1公費負担者番号,varchar,10"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(16, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 12)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "第１公費負担者番号"
        '
        'TextBox9
        '
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox9.Location = New System.Drawing.Point(331, 16)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(67, 19)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.Tag = "第1公費受給者番号,varchar,10"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(212, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 12)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "第１公費受給者番号"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.TextBox6)
        Me.GroupBox21.Controls.Add(Me.Label7)
        Me.GroupBox21.Controls.Add(Me.TextBox40)
        Me.GroupBox21.Controls.Add(Me.Label77)
        Me.GroupBox21.Controls.Add(Me.TextBox10)
        Me.GroupBox21.Controls.Add(Me.TextBox11)
        Me.GroupBox21.Controls.Add(Me.Label52)
        Me.GroupBox21.Controls.Add(Me.Label39)
        Me.GroupBox21.Location = New System.Drawing.Point(491, 249)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(418, 71)
        Me.GroupBox21.TabIndex = 9
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "医療保険"
        '
        'TextBox6
        '
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(293, 43)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(67, 19)
        Me.TextBox6.TabIndex = 3
        Me.TextBox6.Tag = "受給者番号,varchar,10"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(213, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "受給者番号"
        '
        'TextBox40
        '
        Me.TextBox40.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox40.Location = New System.Drawing.Point(60, 18)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(128, 19)
        Me.TextBox40.TabIndex = 0
        Me.TextBox40.Tag = "医療保険番号,varchar,20"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(25, 21)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(29, 12)
        Me.Label77.TabIndex = 6
        Me.Label77.Text = "番号"
        '
        'TextBox10
        '
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(293, 18)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(67, 19)
        Me.TextBox10.TabIndex = 1
        Me.TextBox10.Tag = "老人負担者番号,varchar,10"
        '
        'TextBox11
        '
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox11.Location = New System.Drawing.Point(60, 43)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(128, 19)
        Me.TextBox11.TabIndex = 2
        Me.TextBox11.Tag = "医療保険記号,varchar,20"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(25, 47)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 10
        Me.Label52.Text = "記号"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(198, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(89, 12)
        Me.Label39.TabIndex = 14
        Me.Label39.Text = "老人負担者番号"
        '
        'My居宅療養管理指導_計画書PageButton1
        '
        Me.My居宅療養管理指導_計画書PageButton1._タブシート_番号 = TelmeVik.en.タブシート_番号.提供サービス計画書_訪問看護
        Me.My居宅療養管理指導_計画書PageButton1.Location = New System.Drawing.Point(20, 101)
        Me.My居宅療養管理指導_計画書PageButton1.Name = "My居宅療養管理指導_計画書PageButton1"
        Me.My居宅療養管理指導_計画書PageButton1.Size = New System.Drawing.Size(767, 42)
        Me.My居宅療養管理指導_計画書PageButton1.TabIndex = 330
        '
        'btn切り替え
        '
        Me.btn切り替え._MyIs選択中ダブルクリック不可 = False
        Me.btn切り替え._MyIs選択状態 = False
        Me.btn切り替え._Myツールチップ = ""
        Me.btn切り替え._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切り替え._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切り替え._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn切り替え._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn切り替え._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn切り替え._My文字列 = "医師用へ切り替え"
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
        Me.btn切り替え.TabIndex = 331
        '
        'f居宅療養管理指導計画書_基本
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn切り替え)
        Me.Controls.Add(Me.My居宅療養管理指導_計画書PageButton1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f居宅療養管理指導計画書_基本"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.住所.ResumeLayout(False)
        Me.住所.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents cmb支援事業所名 As System.Windows.Forms.ComboBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents btn複写 As System.Windows.Forms.Button
    Friend WithEvents btn主治医 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmb保険者 As System.Windows.Forms.ComboBox
    Friend WithEvents txt被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Date有効TO As TelmeVik.MyDate
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Date有効FROM As TelmeVik.MyDate
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb主治医_病院名 As System.Windows.Forms.ComboBox
    Friend WithEvents hist市区町村_主治医 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県_主治医 As TelmeVik.MyHistoryCombo
    Friend WithEvents fax主治医 As TelmeVik.MyTel
    Friend WithEvents tel主治医 As TelmeVik.MyTel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt医師名 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt住所１_主治医 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents 住所 As System.Windows.Forms.GroupBox
    Friend WithEvents hist市区町村_本人 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県_本人 As TelmeVik.MyHistoryCombo
    Friend WithEvents tel本人 As TelmeVik.MyTel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt本人_住所_その他2 As System.Windows.Forms.TextBox
    Friend WithEvents txt本人_住所_その他1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btn歯科医 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb事業所情報 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents My居宅療養管理指導_計画書PageButton1 As TelmeVik.My居宅療養管理指導_計画書PageButton
    Friend WithEvents fax自社 As TelmeVik.MyTel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt自社_住所_その他1 As System.Windows.Forms.TextBox
    Friend WithEvents hist市区町村_自社 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県_自社 As TelmeVik.MyHistoryCombo
    Friend WithEvents tel自社 As TelmeVik.MyTel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt自社_住所_その他2 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn切り替え As TelmeVik.MyButton
    Friend WithEvents zip主治医 As TelmeVik.cMy郵便番号
    Friend WithEvents zip本人 As TelmeVik.cMy郵便番号
    Friend WithEvents zip自社 As TelmeVik.cMy郵便番号
End Class
