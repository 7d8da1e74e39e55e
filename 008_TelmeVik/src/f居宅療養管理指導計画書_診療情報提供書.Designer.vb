<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f居宅療養管理指導計画書_診療情報提供書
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
        Me.My居宅療養管理指導_計画書PageButton1 = New TelmeVik.My居宅療養管理指導_計画書PageButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.gb6 = New System.Windows.Forms.GroupBox
        Me.tb6 = New TelmeVik.TransTextbox
        Me.gb5 = New System.Windows.Forms.GroupBox
        Me.tb5 = New TelmeVik.TransTextbox
        Me.gb3 = New System.Windows.Forms.GroupBox
        Me.tb3 = New TelmeVik.TransTextbox
        Me.gb2 = New System.Windows.Forms.GroupBox
        Me.tb2 = New TelmeVik.TransTextbox
        Me.gb4 = New System.Windows.Forms.GroupBox
        Me.tb4 = New TelmeVik.TransTextbox
        Me.gb1 = New System.Windows.Forms.GroupBox
        Me.tb1 = New TelmeVik.TransTextbox
        Me.Date有効TO = New TelmeVik.MyDate
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Date有効FROM = New TelmeVik.MyDate
        Me.Label6 = New System.Windows.Forms.Label
        Me.MyDate3 = New TelmeVik.MyDate
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.gb6.SuspendLayout()
        Me.gb5.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.gb4.SuspendLayout()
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
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_2_計画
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
        Me.My利用者パネル1._My生年月日 = New Date(0)
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(0)
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(0)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 15
        '
        'MyDate1
        '
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(0)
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
        Me.MyDate2._My日付 = New Date(0)
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.Location = New System.Drawing.Point(95, 97)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 148
        Me.MyDate2.Tag = "認定有効期間開始,datetime"
        '
        'My居宅療養管理指導_計画書PageButton1
        '
        Me.My居宅療養管理指導_計画書PageButton1._タブシート_番号 = TelmeVik.en.タブシート_番号.提供サービス計画書_訪問看護
        Me.My居宅療養管理指導_計画書PageButton1.Location = New System.Drawing.Point(20, 101)
        Me.My居宅療養管理指導_計画書PageButton1.Name = "My居宅療養管理指導_計画書PageButton1"
        Me.My居宅療養管理指導_計画書PageButton1.Size = New System.Drawing.Size(767, 42)
        Me.My居宅療養管理指導_計画書PageButton1.TabIndex = 330
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.gb6)
        Me.Panel3.Controls.Add(Me.gb5)
        Me.Panel3.Controls.Add(Me.gb3)
        Me.Panel3.Controls.Add(Me.gb2)
        Me.Panel3.Controls.Add(Me.gb4)
        Me.Panel3.Controls.Add(Me.gb1)
        Me.Panel3.Location = New System.Drawing.Point(20, 184)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(964, 456)
        Me.Panel3.TabIndex = 6
        '
        'gb6
        '
        Me.gb6.Controls.Add(Me.tb6)
        Me.gb6.Location = New System.Drawing.Point(482, 220)
        Me.gb6.Name = "gb6"
        Me.gb6.Size = New System.Drawing.Size(458, 100)
        Me.gb6.TabIndex = 5
        Me.gb6.TabStop = False
        Me.gb6.Text = "６.その他の特記事項"
        '
        'tb6
        '
        Me.tb6._BackColor = System.Drawing.SystemColors.Window
        Me.tb6._MyText = ""
        Me.tb6._ReadOnly = False
        Me.tb6.Location = New System.Drawing.Point(9, 18)
        Me.tb6.MaxLength = 32767
        Me.tb6.Name = "tb6"
        Me.tb6.Size = New System.Drawing.Size(440, 72)
        Me.tb6.TabIndex = 0
        Me.tb6.Tag = "特記事項,varchar,1000"
        Me.tb6.入力行数 = 2
        Me.tb6.行数 = 5
        '
        'gb5
        '
        Me.gb5.Controls.Add(Me.tb5)
        Me.gb5.Location = New System.Drawing.Point(482, 114)
        Me.gb5.Name = "gb5"
        Me.gb5.Size = New System.Drawing.Size(458, 100)
        Me.gb5.TabIndex = 4
        Me.gb5.TabStop = False
        Me.gb5.Text = "５.現在の処方"
        '
        'tb5
        '
        Me.tb5._BackColor = System.Drawing.SystemColors.Window
        Me.tb5._MyText = ""
        Me.tb5._ReadOnly = False
        Me.tb5.Location = New System.Drawing.Point(9, 18)
        Me.tb5.MaxLength = 32767
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(440, 72)
        Me.tb5.TabIndex = 0
        Me.tb5.Tag = "処方,varchar,1000"
        Me.tb5.入力行数 = 2
        Me.tb5.行数 = 5
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.tb3)
        Me.gb3.Location = New System.Drawing.Point(8, 220)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(458, 100)
        Me.gb3.TabIndex = 2
        Me.gb3.TabStop = False
        Me.gb3.Text = "３．症状、診療内容及び治療経過等"
        '
        'tb3
        '
        Me.tb3._BackColor = System.Drawing.SystemColors.Window
        Me.tb3._MyText = ""
        Me.tb3._ReadOnly = False
        Me.tb3.Location = New System.Drawing.Point(9, 18)
        Me.tb3.MaxLength = 32767
        Me.tb3.Name = "tb3"
        Me.tb3.Size = New System.Drawing.Size(440, 72)
        Me.tb3.TabIndex = 0
        Me.tb3.Tag = "治療経過,varchar,800"
        Me.tb3.入力行数 = 2
        Me.tb3.行数 = 5
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.tb2)
        Me.gb2.Location = New System.Drawing.Point(8, 114)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(458, 100)
        Me.gb2.TabIndex = 1
        Me.gb2.TabStop = False
        Me.gb2.Text = "２．既往歴及び家族歴"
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
        Me.tb2.Tag = "既往歴及び家族歴,varchar,800"
        Me.tb2.入力行数 = 2
        Me.tb2.行数 = 5
        '
        'gb4
        '
        Me.gb4.Controls.Add(Me.tb4)
        Me.gb4.Location = New System.Drawing.Point(482, 8)
        Me.gb4.Name = "gb4"
        Me.gb4.Size = New System.Drawing.Size(458, 100)
        Me.gb4.TabIndex = 3
        Me.gb4.TabStop = False
        Me.gb4.Text = "４.直近の検査結果"
        '
        'tb4
        '
        Me.tb4._BackColor = System.Drawing.SystemColors.Window
        Me.tb4._MyText = ""
        Me.tb4._ReadOnly = False
        Me.tb4.Location = New System.Drawing.Point(9, 18)
        Me.tb4.MaxLength = 32767
        Me.tb4.Name = "tb4"
        Me.tb4.Size = New System.Drawing.Size(440, 72)
        Me.tb4.TabIndex = 0
        Me.tb4.Tag = "検査結果,varchar,800"
        Me.tb4.入力行数 = 2
        Me.tb4.行数 = 5
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.tb1)
        Me.gb1.Location = New System.Drawing.Point(8, 8)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(458, 100)
        Me.gb1.TabIndex = 0
        Me.gb1.TabStop = False
        Me.gb1.Text = "１.傷病名"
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
        Me.tb1.Tag = "傷病名,varchar,600"
        Me.tb1.入力行数 = 2
        Me.tb1.行数 = 5
        '
        'Date有効TO
        '
        Me.Date有効TO._MyIsボタン表示 = True
        Me.Date有効TO._My日付 = New Date(0)
        Me.Date有効TO.BackColor = System.Drawing.Color.White
        Me.Date有効TO.Location = New System.Drawing.Point(843, 154)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        Me.Date有効TO.TabIndex = 5
        Me.Date有効TO.Tag = "有効期間終了,datetime"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(630, 159)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 334
        Me.Label35.Text = "有効期間"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(820, 159)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 335
        Me.Label36.Text = "～"
        '
        'Date有効FROM
        '
        Me.Date有効FROM._MyIsボタン表示 = True
        Me.Date有効FROM._My日付 = New Date(0)
        Me.Date有効FROM.BackColor = System.Drawing.Color.White
        Me.Date有効FROM.Location = New System.Drawing.Point(689, 154)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.Date有効FROM.TabIndex = 4
        Me.Date有効FROM.Tag = "有効期間開始,datetime"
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
        Me.MyDate3._My日付 = New Date(0)
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.Location = New System.Drawing.Point(99, 154)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.MyDate3.TabIndex = 3
        Me.MyDate3.Tag = "作成年月日,datetime"
        '
        'f居宅療養管理指導計画書_診療情報提供書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.MyDate3)
        Me.Controls.Add(Me.Date有効TO)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Date有効FROM)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.My居宅療養管理指導_計画書PageButton1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f居宅療養管理指導計画書_診療情報提供書"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.gb6.ResumeLayout(False)
        Me.gb5.ResumeLayout(False)
        Me.gb3.ResumeLayout(False)
        Me.gb2.ResumeLayout(False)
        Me.gb4.ResumeLayout(False)
        Me.gb1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents My居宅療養管理指導_計画書PageButton1 As TelmeVik.My居宅療養管理指導_計画書PageButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents gb6 As System.Windows.Forms.GroupBox
    Friend WithEvents tb6 As TelmeVik.TransTextbox
    Friend WithEvents gb5 As System.Windows.Forms.GroupBox
    Friend WithEvents tb5 As TelmeVik.TransTextbox
    Friend WithEvents gb3 As System.Windows.Forms.GroupBox
    Friend WithEvents tb3 As TelmeVik.TransTextbox
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb2 As TelmeVik.TransTextbox
    Friend WithEvents gb4 As System.Windows.Forms.GroupBox
    Friend WithEvents tb4 As TelmeVik.TransTextbox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb1 As TelmeVik.TransTextbox
    Friend WithEvents Date有効TO As TelmeVik.MyDate
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Date有効FROM As TelmeVik.MyDate
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MyDate3 As TelmeVik.MyDate
End Class
