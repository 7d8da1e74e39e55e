<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f提供サービス計画書_利用者状況記録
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
        Me.lbl選択リスト = New System.Windows.Forms.Label
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.Date作成日 = New TelmeVik.MyDate
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.gb3 = New System.Windows.Forms.GroupBox
        Me.tb3 = New TelmeVik.TransTextbox
        Me.gb2 = New System.Windows.Forms.GroupBox
        Me.tb2 = New TelmeVik.TransTextbox
        Me.gb1 = New System.Windows.Forms.GroupBox
        Me.tb1 = New TelmeVik.TransTextbox
        Me.gb4_7 = New System.Windows.Forms.GroupBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.rbその他1 = New System.Windows.Forms.RadioButton
        Me.rbその他3 = New System.Windows.Forms.RadioButton
        Me.rbその他2 = New System.Windows.Forms.RadioButton
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.rb援助_無_その他 = New System.Windows.Forms.RadioButton
        Me.tb4_7 = New TelmeVik.TransTextbox
        Me.gb4_6 = New System.Windows.Forms.GroupBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.rb意思疎通1 = New System.Windows.Forms.RadioButton
        Me.rb意思疎通3 = New System.Windows.Forms.RadioButton
        Me.rb意思疎通2 = New System.Windows.Forms.RadioButton
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.rb援助_無_意思疎通 = New System.Windows.Forms.RadioButton
        Me.tb4_6 = New TelmeVik.TransTextbox
        Me.gb4_5 = New System.Windows.Forms.GroupBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.rb整容1 = New System.Windows.Forms.RadioButton
        Me.rb整容3 = New System.Windows.Forms.RadioButton
        Me.rb整容2 = New System.Windows.Forms.RadioButton
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.rb援助_無_整容 = New System.Windows.Forms.RadioButton
        Me.tb4_5 = New TelmeVik.TransTextbox
        Me.gb4_4 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.rb入浴1 = New System.Windows.Forms.RadioButton
        Me.rb入浴3 = New System.Windows.Forms.RadioButton
        Me.rb入浴2 = New System.Windows.Forms.RadioButton
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.rb援助_無_入浴 = New System.Windows.Forms.RadioButton
        Me.tb4_4 = New TelmeVik.TransTextbox
        Me.gb4_3 = New System.Windows.Forms.GroupBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.rb排泄1 = New System.Windows.Forms.RadioButton
        Me.rb排泄3 = New System.Windows.Forms.RadioButton
        Me.rb排泄2 = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.rb援助_無_排泄 = New System.Windows.Forms.RadioButton
        Me.tb4_3 = New TelmeVik.TransTextbox
        Me.gb4_2 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.rb食事1 = New System.Windows.Forms.RadioButton
        Me.rb食事3 = New System.Windows.Forms.RadioButton
        Me.rb食事2 = New System.Windows.Forms.RadioButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.rb援助_無_食事 = New System.Windows.Forms.RadioButton
        Me.tb4_2 = New TelmeVik.TransTextbox
        Me.gb4_1 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rb歩行1 = New System.Windows.Forms.RadioButton
        Me.rb歩行3 = New System.Windows.Forms.RadioButton
        Me.rb歩行2 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.rb援助_無_歩行 = New System.Windows.Forms.RadioButton
        Me.tb4_1 = New TelmeVik.TransTextbox
        Me.Panel3 = New TelmeVik.MyPanel
        Me.gb7 = New System.Windows.Forms.GroupBox
        Me.tb7 = New TelmeVik.TransTextbox
        Me.gb6 = New System.Windows.Forms.GroupBox
        Me.gb6_1 = New System.Windows.Forms.GroupBox
        Me.tb6_1 = New TelmeVik.TransTextbox
        Me.gb6_2 = New System.Windows.Forms.GroupBox
        Me.tb6_2 = New TelmeVik.TransTextbox
        Me.gb5 = New System.Windows.Forms.GroupBox
        Me.tb5 = New TelmeVik.TransTextbox
        Me.gb4 = New System.Windows.Forms.GroupBox
        Me.My提供_計画書PageButton1 = New TelmeVik.My提供_計画書PageButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.gb1.SuspendLayout()
        Me.gb4_7.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.gb4_6.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.gb4_5.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.gb4_4.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.gb4_3.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.gb4_2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.gb4_1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.gb7.SuspendLayout()
        Me.gb6.SuspendLayout()
        Me.gb6_1.SuspendLayout()
        Me.gb6_2.SuspendLayout()
        Me.gb5.SuspendLayout()
        Me.gb4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl選択リスト
        '
        Me.lbl選択リスト.AutoSize = True
        Me.lbl選択リスト.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl選択リスト.Location = New System.Drawing.Point(764, 81)
        Me.lbl選択リスト.Name = "lbl選択リスト"
        Me.lbl選択リスト.Size = New System.Drawing.Size(65, 12)
        Me.lbl選択リスト.TabIndex = 8
        Me.lbl選択リスト.Text = "計画作成日"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 4
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 3
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        Me.btn新規.Visible = False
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
        Me.cmb計画作成日.Location = New System.Drawing.Point(837, 76)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmb計画作成日.TabIndex = 7
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 5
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
        Me.btn削除.TabIndex = 6
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.btn削除.Visible = False
        '
        'Date作成日
        '
        Me.Date作成日._MyIsReadOnly = False
        Me.Date作成日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date作成日._MyIsボタン表示 = True
        Me.Date作成日._My日付 = New Date(CType(0, Long))
        Me.Date作成日.BackColor = System.Drawing.Color.White
        Me.Date作成日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date作成日.Location = New System.Drawing.Point(19, 19)
        Me.Date作成日.Name = "Date作成日"
        Me.Date作成日.Size = New System.Drawing.Size(125, 19)
        Me.Date作成日.TabIndex = 0
        Me.Date作成日.Tag = "作成日,datetime"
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
        Me.My利用者パネル1.TabIndex = 10
        Me.My利用者パネル1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Date作成日)
        Me.GroupBox3.Location = New System.Drawing.Point(28, 167)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "作成日"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(190, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "作成者"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(19, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.Tag = "作成者,varchar,25"
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.tb3)
        Me.gb3.Location = New System.Drawing.Point(8, 220)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(458, 100)
        Me.gb3.TabIndex = 2
        Me.gb3.TabStop = False
        Me.gb3.Text = "３.ご家族の習慣的・個別的な介護方法"
        '
        'tb3
        '
        Me.tb3._BackColor = System.Drawing.SystemColors.Window
        Me.tb3._hasMaxHeight = False
        Me.tb3._MyText = ""
        Me.tb3._ReadOnly = False
        Me.tb3.Location = New System.Drawing.Point(9, 18)
        Me.tb3.MaxLength = 32767
        Me.tb3.Name = "tb3"
        Me.tb3.Size = New System.Drawing.Size(440, 72)
        Me.tb3.TabIndex = 0
        Me.tb3.Tag = ""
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
        Me.gb2.Text = "２.通院状況"
        '
        'tb2
        '
        Me.tb2._BackColor = System.Drawing.SystemColors.Window
        Me.tb2._hasMaxHeight = False
        Me.tb2._MyText = ""
        Me.tb2._ReadOnly = False
        Me.tb2.Location = New System.Drawing.Point(9, 18)
        Me.tb2.MaxLength = 32767
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(440, 72)
        Me.tb2.TabIndex = 0
        Me.tb2.Tag = ""
        Me.tb2.入力行数 = 2
        Me.tb2.行数 = 5
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.tb1)
        Me.gb1.Location = New System.Drawing.Point(8, 8)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(458, 100)
        Me.gb1.TabIndex = 0
        Me.gb1.TabStop = False
        Me.gb1.Text = "１.健康状態"
        '
        'tb1
        '
        Me.tb1._BackColor = System.Drawing.SystemColors.Window
        Me.tb1._hasMaxHeight = False
        Me.tb1._MyText = ""
        Me.tb1._ReadOnly = False
        Me.tb1.Location = New System.Drawing.Point(9, 18)
        Me.tb1.MaxLength = 32767
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(440, 72)
        Me.tb1.TabIndex = 0
        Me.tb1.Tag = ""
        Me.tb1.入力行数 = 2
        Me.tb1.行数 = 5
        '
        'gb4_7
        '
        Me.gb4_7.Controls.Add(Me.GroupBox25)
        Me.gb4_7.Controls.Add(Me.GroupBox26)
        Me.gb4_7.Controls.Add(Me.tb4_7)
        Me.gb4_7.Location = New System.Drawing.Point(11, 624)
        Me.gb4_7.Name = "gb4_7"
        Me.gb4_7.Size = New System.Drawing.Size(427, 95)
        Me.gb4_7.TabIndex = 6
        Me.gb4_7.TabStop = False
        Me.gb4_7.Text = "その他"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.rbその他1)
        Me.GroupBox25.Controls.Add(Me.rbその他3)
        Me.GroupBox25.Controls.Add(Me.rbその他2)
        Me.GroupBox25.Location = New System.Drawing.Point(194, 47)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(224, 37)
        Me.GroupBox25.TabIndex = 2
        Me.GroupBox25.TabStop = False
        '
        'rbその他1
        '
        Me.rbその他1.AutoSize = True
        Me.rbその他1.ForeColor = System.Drawing.Color.Black
        Me.rbその他1.Location = New System.Drawing.Point(10, 14)
        Me.rbその他1.Name = "rbその他1"
        Me.rbその他1.Size = New System.Drawing.Size(59, 16)
        Me.rbその他1.TabIndex = 0
        Me.rbその他1.TabStop = True
        Me.rbその他1.Tag = "生活状態_その他_介助,varchar,10,見守り"
        Me.rbその他1.Text = "見守り"
        Me.rbその他1.UseVisualStyleBackColor = True
        '
        'rbその他3
        '
        Me.rbその他3.AutoSize = True
        Me.rbその他3.ForeColor = System.Drawing.Color.Black
        Me.rbその他3.Location = New System.Drawing.Point(151, 15)
        Me.rbその他3.Name = "rbその他3"
        Me.rbその他3.Size = New System.Drawing.Size(59, 16)
        Me.rbその他3.TabIndex = 2
        Me.rbその他3.TabStop = True
        Me.rbその他3.Tag = "生活状態_その他_介助,varchar,10,全介助"
        Me.rbその他3.Text = "全介助"
        Me.rbその他3.UseVisualStyleBackColor = True
        '
        'rbその他2
        '
        Me.rbその他2.AutoSize = True
        Me.rbその他2.ForeColor = System.Drawing.Color.Black
        Me.rbその他2.Location = New System.Drawing.Point(74, 14)
        Me.rbその他2.Name = "rbその他2"
        Me.rbその他2.Size = New System.Drawing.Size(71, 16)
        Me.rbその他2.TabIndex = 1
        Me.rbその他2.TabStop = True
        Me.rbその他2.Tag = "生活状態_その他_介助,varchar,10,一部介助"
        Me.rbその他2.Text = "一部介助"
        Me.rbその他2.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label7)
        Me.GroupBox26.Controls.Add(Me.RadioButton31)
        Me.GroupBox26.Controls.Add(Me.rb援助_無_その他)
        Me.GroupBox26.Location = New System.Drawing.Point(194, 10)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(224, 35)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(6, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "援助の必要性："
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.ForeColor = System.Drawing.Color.Black
        Me.RadioButton31.Location = New System.Drawing.Point(104, 13)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton31.TabIndex = 1
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "生活状態_その他_必要性,varchar,10,有"
        Me.RadioButton31.Text = "有"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'rb援助_無_その他
        '
        Me.rb援助_無_その他.AutoSize = True
        Me.rb援助_無_その他.ForeColor = System.Drawing.Color.Black
        Me.rb援助_無_その他.Location = New System.Drawing.Point(151, 13)
        Me.rb援助_無_その他.Name = "rb援助_無_その他"
        Me.rb援助_無_その他.Size = New System.Drawing.Size(35, 16)
        Me.rb援助_無_その他.TabIndex = 2
        Me.rb援助_無_その他.TabStop = True
        Me.rb援助_無_その他.Tag = "生活状態_その他_必要性,varchar,10,無"
        Me.rb援助_無_その他.Text = "無"
        Me.rb援助_無_その他.UseVisualStyleBackColor = True
        '
        'tb4_7
        '
        Me.tb4_7._BackColor = System.Drawing.SystemColors.Window
        Me.tb4_7._hasMaxHeight = False
        Me.tb4_7._MyText = ""
        Me.tb4_7._ReadOnly = False
        Me.tb4_7.Location = New System.Drawing.Point(10, 18)
        Me.tb4_7.MaxLength = 32767
        Me.tb4_7.Name = "tb4_7"
        Me.tb4_7.Size = New System.Drawing.Size(178, 72)
        Me.tb4_7.TabIndex = 0
        Me.tb4_7.Tag = "生活状態_その他,varchar,1000"
        Me.tb4_7.入力行数 = 2
        Me.tb4_7.行数 = 5
        '
        'gb4_6
        '
        Me.gb4_6.Controls.Add(Me.GroupBox22)
        Me.gb4_6.Controls.Add(Me.GroupBox23)
        Me.gb4_6.Controls.Add(Me.tb4_6)
        Me.gb4_6.Location = New System.Drawing.Point(11, 523)
        Me.gb4_6.Name = "gb4_6"
        Me.gb4_6.Size = New System.Drawing.Size(427, 95)
        Me.gb4_6.TabIndex = 5
        Me.gb4_6.TabStop = False
        Me.gb4_6.Text = "意思疎通"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.rb意思疎通1)
        Me.GroupBox22.Controls.Add(Me.rb意思疎通3)
        Me.GroupBox22.Controls.Add(Me.rb意思疎通2)
        Me.GroupBox22.Location = New System.Drawing.Point(194, 47)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(224, 37)
        Me.GroupBox22.TabIndex = 2
        Me.GroupBox22.TabStop = False
        '
        'rb意思疎通1
        '
        Me.rb意思疎通1.AutoSize = True
        Me.rb意思疎通1.ForeColor = System.Drawing.Color.Black
        Me.rb意思疎通1.Location = New System.Drawing.Point(10, 14)
        Me.rb意思疎通1.Name = "rb意思疎通1"
        Me.rb意思疎通1.Size = New System.Drawing.Size(59, 16)
        Me.rb意思疎通1.TabIndex = 0
        Me.rb意思疎通1.TabStop = True
        Me.rb意思疎通1.Tag = "生活状態_意思疎通_介助,varchar,10,見守り"
        Me.rb意思疎通1.Text = "見守り"
        Me.rb意思疎通1.UseVisualStyleBackColor = True
        '
        'rb意思疎通3
        '
        Me.rb意思疎通3.AutoSize = True
        Me.rb意思疎通3.ForeColor = System.Drawing.Color.Black
        Me.rb意思疎通3.Location = New System.Drawing.Point(151, 15)
        Me.rb意思疎通3.Name = "rb意思疎通3"
        Me.rb意思疎通3.Size = New System.Drawing.Size(59, 16)
        Me.rb意思疎通3.TabIndex = 2
        Me.rb意思疎通3.TabStop = True
        Me.rb意思疎通3.Tag = "生活状態_意思疎通_介助,varchar,10,全介助"
        Me.rb意思疎通3.Text = "全介助"
        Me.rb意思疎通3.UseVisualStyleBackColor = True
        '
        'rb意思疎通2
        '
        Me.rb意思疎通2.AutoSize = True
        Me.rb意思疎通2.ForeColor = System.Drawing.Color.Black
        Me.rb意思疎通2.Location = New System.Drawing.Point(74, 14)
        Me.rb意思疎通2.Name = "rb意思疎通2"
        Me.rb意思疎通2.Size = New System.Drawing.Size(71, 16)
        Me.rb意思疎通2.TabIndex = 1
        Me.rb意思疎通2.TabStop = True
        Me.rb意思疎通2.Tag = "生活状態_意思疎通_介助,varchar,10,一部介助"
        Me.rb意思疎通2.Text = "一部介助"
        Me.rb意思疎通2.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label6)
        Me.GroupBox23.Controls.Add(Me.RadioButton25)
        Me.GroupBox23.Controls.Add(Me.rb援助_無_意思疎通)
        Me.GroupBox23.Location = New System.Drawing.Point(194, 10)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(224, 35)
        Me.GroupBox23.TabIndex = 1
        Me.GroupBox23.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(6, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "援助の必要性："
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.ForeColor = System.Drawing.Color.Black
        Me.RadioButton25.Location = New System.Drawing.Point(104, 13)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton25.TabIndex = 1
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "生活状態_意思疎通_必要性,varchar,10,有"
        Me.RadioButton25.Text = "有"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'rb援助_無_意思疎通
        '
        Me.rb援助_無_意思疎通.AutoSize = True
        Me.rb援助_無_意思疎通.ForeColor = System.Drawing.Color.Black
        Me.rb援助_無_意思疎通.Location = New System.Drawing.Point(151, 13)
        Me.rb援助_無_意思疎通.Name = "rb援助_無_意思疎通"
        Me.rb援助_無_意思疎通.Size = New System.Drawing.Size(35, 16)
        Me.rb援助_無_意思疎通.TabIndex = 2
        Me.rb援助_無_意思疎通.TabStop = True
        Me.rb援助_無_意思疎通.Tag = "生活状態_意思疎通_必要性,varchar,10,無"
        Me.rb援助_無_意思疎通.Text = "無"
        Me.rb援助_無_意思疎通.UseVisualStyleBackColor = True
        '
        'tb4_6
        '
        Me.tb4_6._BackColor = System.Drawing.SystemColors.Window
        Me.tb4_6._hasMaxHeight = False
        Me.tb4_6._MyText = ""
        Me.tb4_6._ReadOnly = False
        Me.tb4_6.Location = New System.Drawing.Point(10, 18)
        Me.tb4_6.MaxLength = 32767
        Me.tb4_6.Name = "tb4_6"
        Me.tb4_6.Size = New System.Drawing.Size(178, 72)
        Me.tb4_6.TabIndex = 0
        Me.tb4_6.Tag = "生活状態_意思疎通,varchar,1000"
        Me.tb4_6.入力行数 = 2
        Me.tb4_6.行数 = 5
        '
        'gb4_5
        '
        Me.gb4_5.Controls.Add(Me.GroupBox19)
        Me.gb4_5.Controls.Add(Me.GroupBox20)
        Me.gb4_5.Controls.Add(Me.tb4_5)
        Me.gb4_5.Location = New System.Drawing.Point(11, 422)
        Me.gb4_5.Name = "gb4_5"
        Me.gb4_5.Size = New System.Drawing.Size(427, 95)
        Me.gb4_5.TabIndex = 4
        Me.gb4_5.TabStop = False
        Me.gb4_5.Text = "整容"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.rb整容1)
        Me.GroupBox19.Controls.Add(Me.rb整容3)
        Me.GroupBox19.Controls.Add(Me.rb整容2)
        Me.GroupBox19.Location = New System.Drawing.Point(194, 47)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(224, 37)
        Me.GroupBox19.TabIndex = 2
        Me.GroupBox19.TabStop = False
        '
        'rb整容1
        '
        Me.rb整容1.AutoSize = True
        Me.rb整容1.ForeColor = System.Drawing.Color.Black
        Me.rb整容1.Location = New System.Drawing.Point(10, 14)
        Me.rb整容1.Name = "rb整容1"
        Me.rb整容1.Size = New System.Drawing.Size(59, 16)
        Me.rb整容1.TabIndex = 0
        Me.rb整容1.TabStop = True
        Me.rb整容1.Tag = "生活状態_整容_介助,varchar,10,見守り"
        Me.rb整容1.Text = "見守り"
        Me.rb整容1.UseVisualStyleBackColor = True
        '
        'rb整容3
        '
        Me.rb整容3.AutoSize = True
        Me.rb整容3.ForeColor = System.Drawing.Color.Black
        Me.rb整容3.Location = New System.Drawing.Point(151, 15)
        Me.rb整容3.Name = "rb整容3"
        Me.rb整容3.Size = New System.Drawing.Size(59, 16)
        Me.rb整容3.TabIndex = 2
        Me.rb整容3.TabStop = True
        Me.rb整容3.Tag = "生活状態_整容_介助,varchar,10,全介助"
        Me.rb整容3.Text = "全介助"
        Me.rb整容3.UseVisualStyleBackColor = True
        '
        'rb整容2
        '
        Me.rb整容2.AutoSize = True
        Me.rb整容2.ForeColor = System.Drawing.Color.Black
        Me.rb整容2.Location = New System.Drawing.Point(74, 14)
        Me.rb整容2.Name = "rb整容2"
        Me.rb整容2.Size = New System.Drawing.Size(71, 16)
        Me.rb整容2.TabIndex = 1
        Me.rb整容2.TabStop = True
        Me.rb整容2.Tag = "生活状態_整容_介助,varchar,10,一部介助"
        Me.rb整容2.Text = "一部介助"
        Me.rb整容2.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label5)
        Me.GroupBox20.Controls.Add(Me.RadioButton19)
        Me.GroupBox20.Controls.Add(Me.rb援助_無_整容)
        Me.GroupBox20.Location = New System.Drawing.Point(194, 10)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(224, 35)
        Me.GroupBox20.TabIndex = 1
        Me.GroupBox20.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "援助の必要性："
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.ForeColor = System.Drawing.Color.Black
        Me.RadioButton19.Location = New System.Drawing.Point(104, 14)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton19.TabIndex = 1
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "生活状態_整容_必要性,varchar,10,有"
        Me.RadioButton19.Text = "有"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'rb援助_無_整容
        '
        Me.rb援助_無_整容.AutoSize = True
        Me.rb援助_無_整容.ForeColor = System.Drawing.Color.Black
        Me.rb援助_無_整容.Location = New System.Drawing.Point(151, 14)
        Me.rb援助_無_整容.Name = "rb援助_無_整容"
        Me.rb援助_無_整容.Size = New System.Drawing.Size(35, 16)
        Me.rb援助_無_整容.TabIndex = 2
        Me.rb援助_無_整容.TabStop = True
        Me.rb援助_無_整容.Tag = "生活状態_整容_必要性,varchar,10,無"
        Me.rb援助_無_整容.Text = "無"
        Me.rb援助_無_整容.UseVisualStyleBackColor = True
        '
        'tb4_5
        '
        Me.tb4_5._BackColor = System.Drawing.SystemColors.Window
        Me.tb4_5._hasMaxHeight = False
        Me.tb4_5._MyText = ""
        Me.tb4_5._ReadOnly = False
        Me.tb4_5.Location = New System.Drawing.Point(10, 18)
        Me.tb4_5.MaxLength = 32767
        Me.tb4_5.Name = "tb4_5"
        Me.tb4_5.Size = New System.Drawing.Size(178, 72)
        Me.tb4_5.TabIndex = 0
        Me.tb4_5.Tag = "生活状態_整容,varchar,1000"
        Me.tb4_5.入力行数 = 2
        Me.tb4_5.行数 = 5
        '
        'gb4_4
        '
        Me.gb4_4.Controls.Add(Me.GroupBox16)
        Me.gb4_4.Controls.Add(Me.GroupBox17)
        Me.gb4_4.Controls.Add(Me.tb4_4)
        Me.gb4_4.Location = New System.Drawing.Point(11, 321)
        Me.gb4_4.Name = "gb4_4"
        Me.gb4_4.Size = New System.Drawing.Size(427, 95)
        Me.gb4_4.TabIndex = 3
        Me.gb4_4.TabStop = False
        Me.gb4_4.Text = "入浴"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.rb入浴1)
        Me.GroupBox16.Controls.Add(Me.rb入浴3)
        Me.GroupBox16.Controls.Add(Me.rb入浴2)
        Me.GroupBox16.Location = New System.Drawing.Point(194, 47)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(224, 37)
        Me.GroupBox16.TabIndex = 2
        Me.GroupBox16.TabStop = False
        '
        'rb入浴1
        '
        Me.rb入浴1.AutoSize = True
        Me.rb入浴1.ForeColor = System.Drawing.Color.Black
        Me.rb入浴1.Location = New System.Drawing.Point(10, 14)
        Me.rb入浴1.Name = "rb入浴1"
        Me.rb入浴1.Size = New System.Drawing.Size(59, 16)
        Me.rb入浴1.TabIndex = 0
        Me.rb入浴1.TabStop = True
        Me.rb入浴1.Tag = "生活状態_入浴_介助,varchar,10,見守り"
        Me.rb入浴1.Text = "見守り"
        Me.rb入浴1.UseVisualStyleBackColor = True
        '
        'rb入浴3
        '
        Me.rb入浴3.AutoSize = True
        Me.rb入浴3.ForeColor = System.Drawing.Color.Black
        Me.rb入浴3.Location = New System.Drawing.Point(151, 15)
        Me.rb入浴3.Name = "rb入浴3"
        Me.rb入浴3.Size = New System.Drawing.Size(59, 16)
        Me.rb入浴3.TabIndex = 2
        Me.rb入浴3.TabStop = True
        Me.rb入浴3.Tag = "生活状態_入浴_介助,varchar,10,全介助"
        Me.rb入浴3.Text = "全介助"
        Me.rb入浴3.UseVisualStyleBackColor = True
        '
        'rb入浴2
        '
        Me.rb入浴2.AutoSize = True
        Me.rb入浴2.ForeColor = System.Drawing.Color.Black
        Me.rb入浴2.Location = New System.Drawing.Point(74, 14)
        Me.rb入浴2.Name = "rb入浴2"
        Me.rb入浴2.Size = New System.Drawing.Size(71, 16)
        Me.rb入浴2.TabIndex = 1
        Me.rb入浴2.TabStop = True
        Me.rb入浴2.Tag = "生活状態_入浴_介助,varchar,10,一部介助"
        Me.rb入浴2.Text = "一部介助"
        Me.rb入浴2.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label4)
        Me.GroupBox17.Controls.Add(Me.RadioButton14)
        Me.GroupBox17.Controls.Add(Me.rb援助_無_入浴)
        Me.GroupBox17.Location = New System.Drawing.Point(194, 10)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(224, 35)
        Me.GroupBox17.TabIndex = 1
        Me.GroupBox17.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "援助の必要性："
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton14.Location = New System.Drawing.Point(104, 13)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "生活状態_入浴_必要性,varchar,10,有"
        Me.RadioButton14.Text = "有"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'rb援助_無_入浴
        '
        Me.rb援助_無_入浴.AutoSize = True
        Me.rb援助_無_入浴.ForeColor = System.Drawing.Color.Black
        Me.rb援助_無_入浴.Location = New System.Drawing.Point(151, 13)
        Me.rb援助_無_入浴.Name = "rb援助_無_入浴"
        Me.rb援助_無_入浴.Size = New System.Drawing.Size(35, 16)
        Me.rb援助_無_入浴.TabIndex = 2
        Me.rb援助_無_入浴.TabStop = True
        Me.rb援助_無_入浴.Tag = "生活状態_入浴_必要性,varchar,10,無"
        Me.rb援助_無_入浴.Text = "無"
        Me.rb援助_無_入浴.UseVisualStyleBackColor = True
        '
        'tb4_4
        '
        Me.tb4_4._BackColor = System.Drawing.SystemColors.Window
        Me.tb4_4._hasMaxHeight = False
        Me.tb4_4._MyText = ""
        Me.tb4_4._ReadOnly = False
        Me.tb4_4.Location = New System.Drawing.Point(10, 18)
        Me.tb4_4.MaxLength = 32767
        Me.tb4_4.Name = "tb4_4"
        Me.tb4_4.Size = New System.Drawing.Size(178, 72)
        Me.tb4_4.TabIndex = 0
        Me.tb4_4.Tag = "生活状態_入浴,varchar,1000"
        Me.tb4_4.入力行数 = 2
        Me.tb4_4.行数 = 5
        '
        'gb4_3
        '
        Me.gb4_3.Controls.Add(Me.GroupBox13)
        Me.gb4_3.Controls.Add(Me.GroupBox14)
        Me.gb4_3.Controls.Add(Me.tb4_3)
        Me.gb4_3.Location = New System.Drawing.Point(11, 220)
        Me.gb4_3.Name = "gb4_3"
        Me.gb4_3.Size = New System.Drawing.Size(427, 95)
        Me.gb4_3.TabIndex = 2
        Me.gb4_3.TabStop = False
        Me.gb4_3.Text = "排泄"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.rb排泄1)
        Me.GroupBox13.Controls.Add(Me.rb排泄3)
        Me.GroupBox13.Controls.Add(Me.rb排泄2)
        Me.GroupBox13.Location = New System.Drawing.Point(194, 47)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(224, 37)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        '
        'rb排泄1
        '
        Me.rb排泄1.AutoSize = True
        Me.rb排泄1.ForeColor = System.Drawing.Color.Black
        Me.rb排泄1.Location = New System.Drawing.Point(10, 14)
        Me.rb排泄1.Name = "rb排泄1"
        Me.rb排泄1.Size = New System.Drawing.Size(59, 16)
        Me.rb排泄1.TabIndex = 0
        Me.rb排泄1.TabStop = True
        Me.rb排泄1.Tag = "生活状態_排泄_介助,varchar,10,見守り"
        Me.rb排泄1.Text = "見守り"
        Me.rb排泄1.UseVisualStyleBackColor = True
        '
        'rb排泄3
        '
        Me.rb排泄3.AutoSize = True
        Me.rb排泄3.ForeColor = System.Drawing.Color.Black
        Me.rb排泄3.Location = New System.Drawing.Point(151, 14)
        Me.rb排泄3.Name = "rb排泄3"
        Me.rb排泄3.Size = New System.Drawing.Size(59, 16)
        Me.rb排泄3.TabIndex = 2
        Me.rb排泄3.TabStop = True
        Me.rb排泄3.Tag = "生活状態_排泄_介助,varchar,10,全介助"
        Me.rb排泄3.Text = "全介助"
        Me.rb排泄3.UseVisualStyleBackColor = True
        '
        'rb排泄2
        '
        Me.rb排泄2.AutoSize = True
        Me.rb排泄2.ForeColor = System.Drawing.Color.Black
        Me.rb排泄2.Location = New System.Drawing.Point(74, 13)
        Me.rb排泄2.Name = "rb排泄2"
        Me.rb排泄2.Size = New System.Drawing.Size(71, 16)
        Me.rb排泄2.TabIndex = 1
        Me.rb排泄2.TabStop = True
        Me.rb排泄2.Tag = "生活状態_排泄_介助,varchar,10,一部介助"
        Me.rb排泄2.Text = "一部介助"
        Me.rb排泄2.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label3)
        Me.GroupBox14.Controls.Add(Me.RadioButton9)
        Me.GroupBox14.Controls.Add(Me.rb援助_無_排泄)
        Me.GroupBox14.Location = New System.Drawing.Point(194, 10)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(224, 35)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "援助の必要性："
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(104, 13)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton9.TabIndex = 1
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "生活状態_排泄_必要性,varchar,10,有"
        Me.RadioButton9.Text = "有"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'rb援助_無_排泄
        '
        Me.rb援助_無_排泄.AutoSize = True
        Me.rb援助_無_排泄.ForeColor = System.Drawing.Color.Black
        Me.rb援助_無_排泄.Location = New System.Drawing.Point(151, 13)
        Me.rb援助_無_排泄.Name = "rb援助_無_排泄"
        Me.rb援助_無_排泄.Size = New System.Drawing.Size(35, 16)
        Me.rb援助_無_排泄.TabIndex = 2
        Me.rb援助_無_排泄.TabStop = True
        Me.rb援助_無_排泄.Tag = "生活状態_排泄_必要性,varchar,10,無"
        Me.rb援助_無_排泄.Text = "無"
        Me.rb援助_無_排泄.UseVisualStyleBackColor = True
        '
        'tb4_3
        '
        Me.tb4_3._BackColor = System.Drawing.SystemColors.Window
        Me.tb4_3._hasMaxHeight = False
        Me.tb4_3._MyText = ""
        Me.tb4_3._ReadOnly = False
        Me.tb4_3.Location = New System.Drawing.Point(10, 18)
        Me.tb4_3.MaxLength = 32767
        Me.tb4_3.Name = "tb4_3"
        Me.tb4_3.Size = New System.Drawing.Size(178, 72)
        Me.tb4_3.TabIndex = 0
        Me.tb4_3.Tag = "生活状態_排泄,varchar,1000"
        Me.tb4_3.入力行数 = 2
        Me.tb4_3.行数 = 5
        '
        'gb4_2
        '
        Me.gb4_2.Controls.Add(Me.GroupBox10)
        Me.gb4_2.Controls.Add(Me.GroupBox11)
        Me.gb4_2.Controls.Add(Me.tb4_2)
        Me.gb4_2.Location = New System.Drawing.Point(11, 119)
        Me.gb4_2.Name = "gb4_2"
        Me.gb4_2.Size = New System.Drawing.Size(427, 95)
        Me.gb4_2.TabIndex = 1
        Me.gb4_2.TabStop = False
        Me.gb4_2.Text = "食事"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rb食事1)
        Me.GroupBox10.Controls.Add(Me.rb食事3)
        Me.GroupBox10.Controls.Add(Me.rb食事2)
        Me.GroupBox10.Location = New System.Drawing.Point(194, 47)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(224, 37)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        '
        'rb食事1
        '
        Me.rb食事1.AutoSize = True
        Me.rb食事1.ForeColor = System.Drawing.Color.Black
        Me.rb食事1.Location = New System.Drawing.Point(10, 14)
        Me.rb食事1.Name = "rb食事1"
        Me.rb食事1.Size = New System.Drawing.Size(59, 16)
        Me.rb食事1.TabIndex = 0
        Me.rb食事1.TabStop = True
        Me.rb食事1.Tag = "生活状態_食事_介助,varchar,10,見守り"
        Me.rb食事1.Text = "見守り"
        Me.rb食事1.UseVisualStyleBackColor = True
        '
        'rb食事3
        '
        Me.rb食事3.AutoSize = True
        Me.rb食事3.ForeColor = System.Drawing.Color.Black
        Me.rb食事3.Location = New System.Drawing.Point(151, 15)
        Me.rb食事3.Name = "rb食事3"
        Me.rb食事3.Size = New System.Drawing.Size(59, 16)
        Me.rb食事3.TabIndex = 2
        Me.rb食事3.TabStop = True
        Me.rb食事3.Tag = "生活状態_食事_介助,varchar,10,全介助"
        Me.rb食事3.Text = "全介助"
        Me.rb食事3.UseVisualStyleBackColor = True
        '
        'rb食事2
        '
        Me.rb食事2.AutoSize = True
        Me.rb食事2.ForeColor = System.Drawing.Color.Black
        Me.rb食事2.Location = New System.Drawing.Point(74, 14)
        Me.rb食事2.Name = "rb食事2"
        Me.rb食事2.Size = New System.Drawing.Size(71, 16)
        Me.rb食事2.TabIndex = 1
        Me.rb食事2.TabStop = True
        Me.rb食事2.Tag = "生活状態_食事_介助,varchar,10,一部介助"
        Me.rb食事2.Text = "一部介助"
        Me.rb食事2.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label2)
        Me.GroupBox11.Controls.Add(Me.RadioButton4)
        Me.GroupBox11.Controls.Add(Me.rb援助_無_食事)
        Me.GroupBox11.Location = New System.Drawing.Point(194, 10)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(224, 35)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "援助の必要性："
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(104, 13)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "生活状態_食事_必要性,varchar,10,有"
        Me.RadioButton4.Text = "有"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'rb援助_無_食事
        '
        Me.rb援助_無_食事.AutoSize = True
        Me.rb援助_無_食事.ForeColor = System.Drawing.Color.Black
        Me.rb援助_無_食事.Location = New System.Drawing.Point(151, 14)
        Me.rb援助_無_食事.Name = "rb援助_無_食事"
        Me.rb援助_無_食事.Size = New System.Drawing.Size(35, 16)
        Me.rb援助_無_食事.TabIndex = 2
        Me.rb援助_無_食事.TabStop = True
        Me.rb援助_無_食事.Tag = "生活状態_食事_必要性,varchar,10,無"
        Me.rb援助_無_食事.Text = "無"
        Me.rb援助_無_食事.UseVisualStyleBackColor = True
        '
        'tb4_2
        '
        Me.tb4_2._BackColor = System.Drawing.SystemColors.Window
        Me.tb4_2._hasMaxHeight = False
        Me.tb4_2._MyText = ""
        Me.tb4_2._ReadOnly = False
        Me.tb4_2.Location = New System.Drawing.Point(10, 18)
        Me.tb4_2.MaxLength = 32767
        Me.tb4_2.Name = "tb4_2"
        Me.tb4_2.Size = New System.Drawing.Size(178, 72)
        Me.tb4_2.TabIndex = 0
        Me.tb4_2.Tag = "生活状態_食事,varchar,1000"
        Me.tb4_2.入力行数 = 2
        Me.tb4_2.行数 = 5
        '
        'gb4_1
        '
        Me.gb4_1.Controls.Add(Me.GroupBox7)
        Me.gb4_1.Controls.Add(Me.GroupBox6)
        Me.gb4_1.Controls.Add(Me.tb4_1)
        Me.gb4_1.Location = New System.Drawing.Point(11, 18)
        Me.gb4_1.Name = "gb4_1"
        Me.gb4_1.Size = New System.Drawing.Size(427, 95)
        Me.gb4_1.TabIndex = 0
        Me.gb4_1.TabStop = False
        Me.gb4_1.Text = "歩行"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rb歩行1)
        Me.GroupBox7.Controls.Add(Me.rb歩行3)
        Me.GroupBox7.Controls.Add(Me.rb歩行2)
        Me.GroupBox7.Location = New System.Drawing.Point(194, 47)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(224, 37)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        '
        'rb歩行1
        '
        Me.rb歩行1.AutoSize = True
        Me.rb歩行1.ForeColor = System.Drawing.Color.Black
        Me.rb歩行1.Location = New System.Drawing.Point(10, 14)
        Me.rb歩行1.Name = "rb歩行1"
        Me.rb歩行1.Size = New System.Drawing.Size(59, 16)
        Me.rb歩行1.TabIndex = 0
        Me.rb歩行1.TabStop = True
        Me.rb歩行1.Tag = "生活状態_歩行_介助,varchar,10,見守り"
        Me.rb歩行1.Text = "見守り"
        Me.rb歩行1.UseVisualStyleBackColor = True
        '
        'rb歩行3
        '
        Me.rb歩行3.AutoSize = True
        Me.rb歩行3.ForeColor = System.Drawing.Color.Black
        Me.rb歩行3.Location = New System.Drawing.Point(151, 15)
        Me.rb歩行3.Name = "rb歩行3"
        Me.rb歩行3.Size = New System.Drawing.Size(59, 16)
        Me.rb歩行3.TabIndex = 2
        Me.rb歩行3.TabStop = True
        Me.rb歩行3.Tag = "生活状態_歩行_介助,varchar,10,全介助"
        Me.rb歩行3.Text = "全介助"
        Me.rb歩行3.UseVisualStyleBackColor = True
        '
        'rb歩行2
        '
        Me.rb歩行2.AutoSize = True
        Me.rb歩行2.ForeColor = System.Drawing.Color.Black
        Me.rb歩行2.Location = New System.Drawing.Point(74, 14)
        Me.rb歩行2.Name = "rb歩行2"
        Me.rb歩行2.Size = New System.Drawing.Size(71, 16)
        Me.rb歩行2.TabIndex = 1
        Me.rb歩行2.TabStop = True
        Me.rb歩行2.Tag = "生活状態_歩行_介助,varchar,10,一部介助"
        Me.rb歩行2.Text = "一部介助"
        Me.rb歩行2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.RadioButton24)
        Me.GroupBox6.Controls.Add(Me.rb援助_無_歩行)
        Me.GroupBox6.Location = New System.Drawing.Point(194, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(224, 35)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "援助の必要性："
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.ForeColor = System.Drawing.Color.Black
        Me.RadioButton24.Location = New System.Drawing.Point(104, 13)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton24.TabIndex = 1
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "生活状態_歩行_必要性,varchar,10,有"
        Me.RadioButton24.Text = "有"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'rb援助_無_歩行
        '
        Me.rb援助_無_歩行.AutoSize = True
        Me.rb援助_無_歩行.ForeColor = System.Drawing.Color.Black
        Me.rb援助_無_歩行.Location = New System.Drawing.Point(151, 13)
        Me.rb援助_無_歩行.Name = "rb援助_無_歩行"
        Me.rb援助_無_歩行.Size = New System.Drawing.Size(35, 16)
        Me.rb援助_無_歩行.TabIndex = 2
        Me.rb援助_無_歩行.TabStop = True
        Me.rb援助_無_歩行.Tag = "生活状態_歩行_必要性,varchar,10,無"
        Me.rb援助_無_歩行.Text = "無"
        Me.rb援助_無_歩行.UseVisualStyleBackColor = True
        '
        'tb4_1
        '
        Me.tb4_1._BackColor = System.Drawing.SystemColors.Window
        Me.tb4_1._hasMaxHeight = False
        Me.tb4_1._MyText = ""
        Me.tb4_1._ReadOnly = False
        Me.tb4_1.Location = New System.Drawing.Point(10, 18)
        Me.tb4_1.MaxLength = 32767
        Me.tb4_1.Name = "tb4_1"
        Me.tb4_1.Size = New System.Drawing.Size(178, 72)
        Me.tb4_1.TabIndex = 0
        Me.tb4_1.Tag = "生活状態_歩行,varchar,1000"
        Me.tb4_1.入力行数 = 2
        Me.tb4_1.行数 = 5
        '
        'Panel3
        '
        Me.Panel3._IsマウスクリックによるAutoScroll不可 = True
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.gb7)
        Me.Panel3.Controls.Add(Me.gb6)
        Me.Panel3.Controls.Add(Me.gb5)
        Me.Panel3.Controls.Add(Me.gb4)
        Me.Panel3.Controls.Add(Me.gb3)
        Me.Panel3.Controls.Add(Me.gb2)
        Me.Panel3.Controls.Add(Me.gb1)
        Me.Panel3.Location = New System.Drawing.Point(18, 220)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(964, 422)
        Me.Panel3.TabIndex = 2
        '
        'gb7
        '
        Me.gb7.Controls.Add(Me.tb7)
        Me.gb7.Location = New System.Drawing.Point(477, 246)
        Me.gb7.Name = "gb7"
        Me.gb7.Size = New System.Drawing.Size(463, 100)
        Me.gb7.TabIndex = 6
        Me.gb7.TabStop = False
        Me.gb7.Text = "７.サービス提供上の留意点"
        '
        'tb7
        '
        Me.tb7._BackColor = System.Drawing.SystemColors.Window
        Me.tb7._hasMaxHeight = False
        Me.tb7._MyText = ""
        Me.tb7._ReadOnly = False
        Me.tb7.Location = New System.Drawing.Point(11, 18)
        Me.tb7.MaxLength = 32767
        Me.tb7.Name = "tb7"
        Me.tb7.Size = New System.Drawing.Size(440, 72)
        Me.tb7.TabIndex = 0
        Me.tb7.Tag = ""
        Me.tb7.入力行数 = 2
        Me.tb7.行数 = 5
        '
        'gb6
        '
        Me.gb6.Controls.Add(Me.gb6_1)
        Me.gb6.Controls.Add(Me.gb6_2)
        Me.gb6.Location = New System.Drawing.Point(477, 114)
        Me.gb6.Name = "gb6"
        Me.gb6.Size = New System.Drawing.Size(463, 126)
        Me.gb6.TabIndex = 5
        Me.gb6.TabStop = False
        Me.gb6.Text = "６."
        '
        'gb6_1
        '
        Me.gb6_1.Controls.Add(Me.tb6_1)
        Me.gb6_1.Location = New System.Drawing.Point(6, 18)
        Me.gb6_1.Name = "gb6_1"
        Me.gb6_1.Size = New System.Drawing.Size(148, 100)
        Me.gb6_1.TabIndex = 0
        Me.gb6_1.TabStop = False
        Me.gb6_1.Text = "曜日・時間"
        '
        'tb6_1
        '
        Me.tb6_1._BackColor = System.Drawing.SystemColors.Window
        Me.tb6_1._hasMaxHeight = False
        Me.tb6_1._MyText = ""
        Me.tb6_1._ReadOnly = False
        Me.tb6_1.Location = New System.Drawing.Point(9, 18)
        Me.tb6_1.MaxLength = 32767
        Me.tb6_1.Name = "tb6_1"
        Me.tb6_1.Size = New System.Drawing.Size(131, 72)
        Me.tb6_1.TabIndex = 0
        Me.tb6_1.Tag = ""
        Me.tb6_1.入力行数 = 2
        Me.tb6_1.行数 = 5
        '
        'gb6_2
        '
        Me.gb6_2.Controls.Add(Me.tb6_2)
        Me.gb6_2.Location = New System.Drawing.Point(159, 18)
        Me.gb6_2.Name = "gb6_2"
        Me.gb6_2.Size = New System.Drawing.Size(298, 100)
        Me.gb6_2.TabIndex = 1
        Me.gb6_2.TabStop = False
        Me.gb6_2.Text = "希望するサービス内容"
        '
        'tb6_2
        '
        Me.tb6_2._BackColor = System.Drawing.SystemColors.Window
        Me.tb6_2._hasMaxHeight = False
        Me.tb6_2._MyText = ""
        Me.tb6_2._ReadOnly = False
        Me.tb6_2.Location = New System.Drawing.Point(5, 18)
        Me.tb6_2.MaxLength = 32767
        Me.tb6_2.Name = "tb6_2"
        Me.tb6_2.Size = New System.Drawing.Size(287, 72)
        Me.tb6_2.TabIndex = 0
        Me.tb6_2.Tag = ""
        Me.tb6_2.入力行数 = 2
        Me.tb6_2.行数 = 5
        '
        'gb5
        '
        Me.gb5.Controls.Add(Me.tb5)
        Me.gb5.Location = New System.Drawing.Point(477, 8)
        Me.gb5.Name = "gb5"
        Me.gb5.Size = New System.Drawing.Size(463, 100)
        Me.gb5.TabIndex = 4
        Me.gb5.TabStop = False
        Me.gb5.Text = "５.ケアプランの概要"
        '
        'tb5
        '
        Me.tb5._BackColor = System.Drawing.SystemColors.Window
        Me.tb5._hasMaxHeight = False
        Me.tb5._MyText = ""
        Me.tb5._ReadOnly = False
        Me.tb5.Location = New System.Drawing.Point(11, 18)
        Me.tb5.MaxLength = 32767
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(440, 72)
        Me.tb5.TabIndex = 0
        Me.tb5.Tag = ""
        Me.tb5.入力行数 = 2
        Me.tb5.行数 = 5
        '
        'gb4
        '
        Me.gb4.Controls.Add(Me.gb4_7)
        Me.gb4.Controls.Add(Me.gb4_1)
        Me.gb4.Controls.Add(Me.gb4_6)
        Me.gb4.Controls.Add(Me.gb4_2)
        Me.gb4.Controls.Add(Me.gb4_5)
        Me.gb4.Controls.Add(Me.gb4_3)
        Me.gb4.Controls.Add(Me.gb4_4)
        Me.gb4.Location = New System.Drawing.Point(8, 332)
        Me.gb4.Name = "gb4"
        Me.gb4.Size = New System.Drawing.Size(458, 730)
        Me.gb4.TabIndex = 3
        Me.gb4.TabStop = False
        Me.gb4.Text = "４.生活状態"
        '
        'My提供_計画書PageButton1
        '
        Me.My提供_計画書PageButton1._タブシート_番号 = TelmeVik.en.タブシート_番号.TOP
        Me.My提供_計画書PageButton1.Location = New System.Drawing.Point(28, 119)
        Me.My提供_計画書PageButton1.Name = "My提供_計画書PageButton1"
        Me.My提供_計画書PageButton1.Size = New System.Drawing.Size(946, 42)
        Me.My提供_計画書PageButton1.TabIndex = 8
        '
        'f提供サービス計画書_利用者状況記録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My提供_計画書PageButton1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl選択リスト)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f提供サービス計画書_利用者状況記録"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gb3.ResumeLayout(False)
        Me.gb2.ResumeLayout(False)
        Me.gb1.ResumeLayout(False)
        Me.gb4_7.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.gb4_6.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.gb4_5.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.gb4_4.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.gb4_3.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.gb4_2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.gb4_1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.gb7.ResumeLayout(False)
        Me.gb6.ResumeLayout(False)
        Me.gb6_1.ResumeLayout(False)
        Me.gb6_2.ResumeLayout(False)
        Me.gb5.ResumeLayout(False)
        Me.gb4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl選択リスト As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents Date作成日 As TelmeVik.MyDate
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents gb3 As System.Windows.Forms.GroupBox
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents gb4_1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents tb4_1 As TelmeVik.TransTextbox
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents rb援助_無_歩行 As System.Windows.Forms.RadioButton
    Friend WithEvents gb4_7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents rbその他1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbその他3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbその他2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents rb援助_無_その他 As System.Windows.Forms.RadioButton
    Friend WithEvents tb4_7 As TelmeVik.TransTextbox
    Friend WithEvents gb4_6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents rb意思疎通1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb意思疎通3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb意思疎通2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents rb援助_無_意思疎通 As System.Windows.Forms.RadioButton
    Friend WithEvents tb4_6 As TelmeVik.TransTextbox
    Friend WithEvents gb4_5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents rb整容1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb整容3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb整容2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents rb援助_無_整容 As System.Windows.Forms.RadioButton
    Friend WithEvents tb4_5 As TelmeVik.TransTextbox
    Friend WithEvents gb4_4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents rb入浴1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入浴3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入浴2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents rb援助_無_入浴 As System.Windows.Forms.RadioButton
    Friend WithEvents tb4_4 As TelmeVik.TransTextbox
    Friend WithEvents gb4_3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents rb排泄1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb排泄3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb排泄2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents rb援助_無_排泄 As System.Windows.Forms.RadioButton
    Friend WithEvents tb4_3 As TelmeVik.TransTextbox
    Friend WithEvents gb4_2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents rb食事1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb食事3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb食事2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb援助_無_食事 As System.Windows.Forms.RadioButton
    Friend WithEvents tb4_2 As TelmeVik.TransTextbox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rb歩行1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb歩行3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb歩行2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As TelmeVik.MyPanel
    Friend WithEvents gb4 As System.Windows.Forms.GroupBox
    Friend WithEvents gb6 As System.Windows.Forms.GroupBox
    Friend WithEvents gb6_1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb6_1 As TelmeVik.TransTextbox
    Friend WithEvents gb6_2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb6_2 As TelmeVik.TransTextbox
    Friend WithEvents gb5 As System.Windows.Forms.GroupBox
    Friend WithEvents tb5 As TelmeVik.TransTextbox
    Friend WithEvents gb7 As System.Windows.Forms.GroupBox
    Friend WithEvents tb7 As TelmeVik.TransTextbox
    Friend WithEvents tb3 As TelmeVik.TransTextbox
    Friend WithEvents tb2 As TelmeVik.TransTextbox
    Friend WithEvents tb1 As TelmeVik.TransTextbox
    Friend WithEvents My提供_計画書PageButton1 As TelmeVik.My提供_計画書PageButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
