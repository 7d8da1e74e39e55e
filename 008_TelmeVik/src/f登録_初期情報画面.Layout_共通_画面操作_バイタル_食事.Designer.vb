Partial Public Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.gb食事時間.SuspendLayout()
        Me.tabPageバイタル.SuspendLayout()
        Me.GroupBox81.SuspendLayout()
        Me.TabPage排泄関係.SuspendLayout()
        CType(Me.排泄記録_排泄アイコンリスト, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排泄用具, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排便形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排便量, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排尿形態, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv排泄記録_排尿量, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage入浴関係.SuspendLayout()
        CType(Me.dgv入浴記録_入浴方法, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.居宅介護支援.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel149.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.訪問介護.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.介護給付.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.予防給付.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.訪問入浴介護.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.訪問看護.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.tpg医療保険.SuspendLayout()
        Me.grp医療訪問看護.SuspendLayout()
        Me.grpオプション_第三.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.grp訪問開始年月日_医療_様式四.SuspendLayout()
        Me.grp記号出力設定_医療_様式四.SuspendLayout()
        Me.grpオプション_第二.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.訪問リハビリ.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.通所介護.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.通所リハビリ.SuspendLayout()
        Me.TabControl7.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.福祉用具貸与.SuspendLayout()
        Me.TabControl8.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.夜間訪問介護.SuspendLayout()
        Me.TabControl9.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.認知通所介護.SuspendLayout()
        Me.TabControl10.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.居宅療養管理.SuspendLayout()
        Me.TabControl11.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.小規模多機能.SuspendLayout()
        Me.TabControl12.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.grp小規模_介護.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.grb小規模_予防.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.tp定期巡回.SuspendLayout()
        Me.grp定期巡回_サービス詳細の初期値.SuspendLayout()
        Me.grp基準時間の設定.SuspendLayout()
        Me.grp定期巡回_訪問介護看護費区分.SuspendLayout()
        Me.grp定期巡回_付帯サービス.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Button2.Location = New System.Drawing.Point(904, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 107
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.共通)
        Me.TabControl1.Controls.Add(Me.居宅介護支援)
        Me.TabControl1.Controls.Add(Me.訪問介護)
        Me.TabControl1.Controls.Add(Me.訪問入浴介護)
        Me.TabControl1.Controls.Add(Me.訪問看護)
        Me.TabControl1.Controls.Add(Me.訪問リハビリ)
        Me.TabControl1.Controls.Add(Me.通所介護)
        Me.TabControl1.Controls.Add(Me.通所リハビリ)
        Me.TabControl1.Controls.Add(Me.福祉用具貸与)
        Me.TabControl1.Controls.Add(Me.夜間訪問介護)
        Me.TabControl1.Controls.Add(Me.認知通所介護)
        Me.TabControl1.Controls.Add(Me.居宅療養管理)
        Me.TabControl1.Controls.Add(Me.小規模多機能)
        Me.TabControl1.Controls.Add(Me.tp定期巡回)
        Me.TabControl1.Location = New System.Drawing.Point(32, 113)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(936, 482)
        Me.TabControl1.TabIndex = 235
        '
        '共通
        '
        Me.共通.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.共通.Controls.Add(Me.zTab_共通)
        Me.共通.Location = New System.Drawing.Point(4, 22)
        Me.共通.Name = "共通"
        Me.共通.Size = New System.Drawing.Size(928, 456)
        Me.共通.TabIndex = 2
        Me.共通.Text = "　　共　　通　　"
        '
        'zTab_共通
        '
        Me.zTab_共通.Controls.Add(Me.TabPage20)
        Me.zTab_共通.Controls.Add(Me.TabPage経過記録)
        Me.zTab_共通.Controls.Add(Me.tabPage食事関係)
        Me.zTab_共通.Controls.Add(Me.tabPageバイタル)
        Me.zTab_共通.Controls.Add(Me.TabPage排泄関係)
        Me.zTab_共通.Controls.Add(Me.TabPage入浴関係)
        Me.zTab_共通.Location = New System.Drawing.Point(6, 12)
        Me.zTab_共通.Name = "zTab_共通"
        Me.zTab_共通.SelectedIndex = 0
        Me.zTab_共通.Size = New System.Drawing.Size(911, 429)
        Me.zTab_共通.TabIndex = 240
        '
        'TabPage20
        '
        Me.TabPage20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage20.Controls.Add(Me.GroupBox67)
        Me.TabPage20.Controls.Add(Me.GroupBox55)
        Me.TabPage20.Controls.Add(Me.zBase高齢者住宅版_経過記録への反映オプション)
        Me.TabPage20.Controls.Add(Me.GroupBox1)
        Me.TabPage20.Controls.Add(Me.grp印刷位置調整)
        Me.TabPage20.Controls.Add(Me.GroupBox4)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage20.Size = New System.Drawing.Size(903, 403)
        Me.TabPage20.TabIndex = 0
        Me.TabPage20.Text = "画面操作"
        '
        'GroupBox67
        '
        Me.GroupBox67.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox67.Controls.Add(Me.CheckBox15)
        Me.GroupBox67.Location = New System.Drawing.Point(475, 261)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(423, 44)
        Me.GroupBox67.TabIndex = 367
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "各種登録情報"
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(15, 21)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(134, 16)
        Me.CheckBox15.TabIndex = 0
        Me.CheckBox15.Tag = "各種登録情報_部屋情報の家賃を使う,varchar,1"
        Me.CheckBox15.Text = "部屋情報の家賃を使う"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'GroupBox55
        '
        Me.GroupBox55.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox55.Controls.Add(Me.CheckBox11)
        Me.GroupBox55.Location = New System.Drawing.Point(475, 6)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(423, 50)
        Me.GroupBox55.TabIndex = 366
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "予定管理"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(25, 22)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(284, 16)
        Me.CheckBox11.TabIndex = 0
        Me.CheckBox11.Tag = "予定_初期値_確定ロック,varchar,16"
        Me.CheckBox11.Text = "実績の上書き防止のために最初は「確定のロック」とする"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'zBase高齢者住宅版_経過記録への反映オプション
        '
        Me.zBase高齢者住宅版_経過記録への反映オプション.Controls.Add(Me.CheckBox57)
        Me.zBase高齢者住宅版_経過記録への反映オプション.Controls.Add(Me.CheckBox56)
        Me.zBase高齢者住宅版_経過記録への反映オプション.Controls.Add(Me.CheckBox54)
        Me.zBase高齢者住宅版_経過記録への反映オプション.Location = New System.Drawing.Point(475, 135)
        Me.zBase高齢者住宅版_経過記録への反映オプション.Name = "zBase高齢者住宅版_経過記録への反映オプション"
        Me.zBase高齢者住宅版_経過記録への反映オプション.Size = New System.Drawing.Size(423, 121)
        Me.zBase高齢者住宅版_経過記録への反映オプション.TabIndex = 365
        Me.zBase高齢者住宅版_経過記録への反映オプション.TabStop = False
        Me.zBase高齢者住宅版_経過記録への反映オプション.Text = "経過記録への反映オプション"
        '
        'CheckBox57
        '
        Me.CheckBox57.AutoSize = True
        Me.CheckBox57.Location = New System.Drawing.Point(15, 82)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(228, 16)
        Me.CheckBox57.TabIndex = 243
        Me.CheckBox57.Text = "排泄画面のデータを経過記録にも反映する"
        Me.CheckBox57.UseVisualStyleBackColor = True
        '
        'CheckBox56
        '
        Me.CheckBox56.AutoSize = True
        Me.CheckBox56.Location = New System.Drawing.Point(15, 27)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(252, 16)
        Me.CheckBox56.TabIndex = 242
        Me.CheckBox56.Text = "外出外泊画面のデータを経過記録にも反映する"
        Me.CheckBox56.UseVisualStyleBackColor = True
        '
        'CheckBox54
        '
        Me.CheckBox54.AutoSize = True
        Me.CheckBox54.Location = New System.Drawing.Point(15, 55)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(241, 16)
        Me.CheckBox54.TabIndex = 241
        Me.CheckBox54.Text = "バイタル画面のデータを経過記録にも反映する"
        Me.CheckBox54.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.GroupBox19)
        Me.GroupBox1.Controls.Add(Me.Label279)
        Me.GroupBox1.Controls.Add(Me.Label278)
        Me.GroupBox1.Controls.Add(Me.num介護経過読込み件数)
        Me.GroupBox1.Controls.Add(Me.chk機能ボタンクリック時に一覧表示画面を表示)
        Me.GroupBox1.Controls.Add(Me.chk保存確認)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(458, 249)
        Me.GroupBox1.TabIndex = 238
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "システム内共通"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label281)
        Me.GroupBox19.Controls.Add(Me.Label282)
        Me.GroupBox19.Controls.Add(Me.Label280)
        Me.GroupBox19.Controls.Add(Me.btnロゴ設定)
        Me.GroupBox19.Location = New System.Drawing.Point(18, 73)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(434, 50)
        Me.GroupBox19.TabIndex = 358
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "FAX連絡票"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(318, 25)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(107, 12)
        Me.Label281.TabIndex = 361
        Me.Label281.Text = "size:120 × 120（px）"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(167, 25)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(41, 12)
        Me.Label282.TabIndex = 360
        Me.Label282.Text = "未設定"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(20, 25)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(143, 12)
        Me.Label280.TabIndex = 358
        Me.Label280.Text = "自社ロゴの設定　設定状況："
        '
        'btnロゴ設定
        '
        Me.btnロゴ設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnロゴ設定.Location = New System.Drawing.Point(217, 21)
        Me.btnロゴ設定.Name = "btnロゴ設定"
        Me.btnロゴ設定.Size = New System.Drawing.Size(91, 22)
        Me.btnロゴ設定.TabIndex = 357
        Me.btnロゴ設定.Tag = ""
        Me.btnロゴ設定.Text = "ロゴ設定"
        Me.btnロゴ設定.UseVisualStyleBackColor = True
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(199, 217)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(17, 12)
        Me.Label279.TabIndex = 242
        Me.Label279.Text = "件"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(16, 216)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(142, 12)
        Me.Label278.TabIndex = 241
        Me.Label278.Text = "介護経過記録読込み件数："
        '
        'num介護経過読込み件数
        '
        Me.num介護経過読込み件数._MyToolTip = ""
        Me.num介護経過読込み件数.BackColor = System.Drawing.Color.White
        Me.num介護経過読込み件数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num介護経過読込み件数.Isピリオドを許可する = True
        Me.num介護経過読込み件数.Isマイナスを許可する = True
        Me.num介護経過読込み件数.Location = New System.Drawing.Point(161, 213)
        Me.num介護経過読込み件数.Name = "num介護経過読込み件数"
        Me.num介護経過読込み件数.Size = New System.Drawing.Size(29, 19)
        Me.num介護経過読込み件数.TabIndex = 240
        '
        'chk機能ボタンクリック時に一覧表示画面を表示
        '
        Me.chk機能ボタンクリック時に一覧表示画面を表示.AutoSize = True
        Me.chk機能ボタンクリック時に一覧表示画面を表示.Location = New System.Drawing.Point(18, 48)
        Me.chk機能ボタンクリック時に一覧表示画面を表示.Name = "chk機能ボタンクリック時に一覧表示画面を表示"
        Me.chk機能ボタンクリック時に一覧表示画面を表示.Size = New System.Drawing.Size(262, 16)
        Me.chk機能ボタンクリック時に一覧表示画面を表示.TabIndex = 239
        Me.chk機能ボタンクリック時に一覧表示画面を表示.Text = "機能ボタンクリック時に「一覧表示画面」を表示する"
        Me.chk機能ボタンクリック時に一覧表示画面を表示.UseVisualStyleBackColor = True
        '
        'chk保存確認
        '
        Me.chk保存確認.AutoSize = True
        Me.chk保存確認.Location = New System.Drawing.Point(18, 26)
        Me.chk保存確認.Name = "chk保存確認"
        Me.chk保存確認.Size = New System.Drawing.Size(226, 16)
        Me.chk保存確認.TabIndex = 28
        Me.chk保存確認.Text = "保存ボタンクリック時に保存確認を省略する"
        Me.chk保存確認.UseVisualStyleBackColor = True
        '
        'grp印刷位置調整
        '
        Me.grp印刷位置調整.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp印刷位置調整.Controls.Add(Me.Label291)
        Me.grp印刷位置調整.Controls.Add(Me.GroupBox33)
        Me.grp印刷位置調整.Controls.Add(Me.GroupBox21)
        Me.grp印刷位置調整.Location = New System.Drawing.Point(11, 261)
        Me.grp印刷位置調整.Name = "grp印刷位置調整"
        Me.grp印刷位置調整.Size = New System.Drawing.Size(458, 104)
        Me.grp印刷位置調整.TabIndex = 239
        Me.grp印刷位置調整.TabStop = False
        Me.grp印刷位置調整.Text = "印刷位置調整"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(123, 11)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(99, 12)
        Me.Label291.TabIndex = 251
        Me.Label291.Text = "※ １単位は約3mm"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Label283)
        Me.GroupBox33.Controls.Add(Me.Label284)
        Me.GroupBox33.Controls.Add(Me.numA4たて_上位置)
        Me.GroupBox33.Controls.Add(Me.Label285)
        Me.GroupBox33.Controls.Add(Me.Label286)
        Me.GroupBox33.Controls.Add(Me.numA4たて_左位置)
        Me.GroupBox33.Location = New System.Drawing.Point(239, 19)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(213, 80)
        Me.GroupBox33.TabIndex = 250
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "A4たて印刷"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(104, 53)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(103, 12)
        Me.Label283.TabIndex = 248
        Me.Label283.Text = "単位 (最大 2 単位)"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(16, 53)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(55, 12)
        Me.Label284.TabIndex = 247
        Me.Label284.Text = "下へずらす"
        '
        'numA4たて_上位置
        '
        Me.numA4たて_上位置._MyToolTip = ""
        Me.numA4たて_上位置.BackColor = System.Drawing.Color.White
        Me.numA4たて_上位置.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.numA4たて_上位置.Isピリオドを許可する = True
        Me.numA4たて_上位置.Isマイナスを許可する = True
        Me.numA4たて_上位置.Location = New System.Drawing.Point(77, 49)
        Me.numA4たて_上位置.Name = "numA4たて_上位置"
        Me.numA4たて_上位置.Size = New System.Drawing.Size(26, 19)
        Me.numA4たて_上位置.TabIndex = 246
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(104, 28)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(103, 12)
        Me.Label285.TabIndex = 245
        Me.Label285.Text = "単位 (最大 5 単位)"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(16, 28)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(55, 12)
        Me.Label286.TabIndex = 244
        Me.Label286.Text = "右へずらす"
        '
        'numA4たて_左位置
        '
        Me.numA4たて_左位置._MyToolTip = ""
        Me.numA4たて_左位置.BackColor = System.Drawing.Color.White
        Me.numA4たて_左位置.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.numA4たて_左位置.Isピリオドを許可する = True
        Me.numA4たて_左位置.Isマイナスを許可する = True
        Me.numA4たて_左位置.Location = New System.Drawing.Point(77, 24)
        Me.numA4たて_左位置.Name = "numA4たて_左位置"
        Me.numA4たて_左位置.Size = New System.Drawing.Size(26, 19)
        Me.numA4たて_左位置.TabIndex = 243
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label287)
        Me.GroupBox21.Controls.Add(Me.Label288)
        Me.GroupBox21.Controls.Add(Me.numA4よこ_上位置)
        Me.GroupBox21.Controls.Add(Me.Label289)
        Me.GroupBox21.Controls.Add(Me.Label290)
        Me.GroupBox21.Controls.Add(Me.numA4よこ_左位置)
        Me.GroupBox21.Location = New System.Drawing.Point(18, 19)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(215, 80)
        Me.GroupBox21.TabIndex = 249
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "A4よこ印刷"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(104, 53)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(103, 12)
        Me.Label287.TabIndex = 248
        Me.Label287.Text = "単位 (最大 7 単位)"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(16, 53)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(55, 12)
        Me.Label288.TabIndex = 247
        Me.Label288.Text = "下へずらす"
        '
        'numA4よこ_上位置
        '
        Me.numA4よこ_上位置._MyToolTip = ""
        Me.numA4よこ_上位置.BackColor = System.Drawing.Color.White
        Me.numA4よこ_上位置.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.numA4よこ_上位置.Isピリオドを許可する = True
        Me.numA4よこ_上位置.Isマイナスを許可する = True
        Me.numA4よこ_上位置.Location = New System.Drawing.Point(77, 49)
        Me.numA4よこ_上位置.Name = "numA4よこ_上位置"
        Me.numA4よこ_上位置.Size = New System.Drawing.Size(26, 19)
        Me.numA4よこ_上位置.TabIndex = 246
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(104, 28)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(103, 12)
        Me.Label289.TabIndex = 245
        Me.Label289.Text = "単位 (最大 5 単位)"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(16, 28)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(55, 12)
        Me.Label290.TabIndex = 244
        Me.Label290.Text = "右へずらす"
        '
        'numA4よこ_左位置
        '
        Me.numA4よこ_左位置._MyToolTip = ""
        Me.numA4よこ_左位置.BackColor = System.Drawing.Color.White
        Me.numA4よこ_左位置.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.numA4よこ_左位置.Isピリオドを許可する = True
        Me.numA4よこ_左位置.Isマイナスを許可する = True
        Me.numA4よこ_左位置.Location = New System.Drawing.Point(77, 24)
        Me.numA4よこ_左位置.Name = "numA4よこ_左位置"
        Me.numA4よこ_左位置.Size = New System.Drawing.Size(26, 19)
        Me.numA4よこ_左位置.TabIndex = 243
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Location = New System.Drawing.Point(475, 66)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(423, 50)
        Me.GroupBox4.TabIndex = 234
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "居宅サービス提供版共通"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(25, 22)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(254, 16)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Tag = "実績_初期値_請求対象外,varchar,16"
        Me.CheckBox3.Text = "実績データ作成時に最初は「請求対象外」とする"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TabPage経過記録
        '
        Me.TabPage経過記録.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage経過記録.Controls.Add(Me.GroupBox70)
        Me.TabPage経過記録.Controls.Add(Me.btn支援経過_文例)
        Me.TabPage経過記録.Controls.Add(Me.btn支援経過_場所)
        Me.TabPage経過記録.Controls.Add(Me.btn支援経過_分類)
        Me.TabPage経過記録.Controls.Add(Me.dgv経過記録_場所)
        Me.TabPage経過記録.Controls.Add(Me.Label385)
        Me.TabPage経過記録.Controls.Add(Me.dgv経過記録_文例)
        Me.TabPage経過記録.Controls.Add(Me.dgv経過記録_分類)
        Me.TabPage経過記録.Controls.Add(Me.Label386)
        Me.TabPage経過記録.Controls.Add(Me.Label387)
        Me.TabPage経過記録.Location = New System.Drawing.Point(4, 22)
        Me.TabPage経過記録.Name = "TabPage経過記録"
        Me.TabPage経過記録.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage経過記録.Size = New System.Drawing.Size(903, 403)
        Me.TabPage経過記録.TabIndex = 3
        Me.TabPage経過記録.Text = "経過記録"
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.chk履歴有無)
        Me.GroupBox70.Controls.Add(Me.CheckBox12)
        Me.GroupBox70.Location = New System.Drawing.Point(56, 18)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(339, 74)
        Me.GroupBox70.TabIndex = 380
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "入力設定"
        '
        'chk履歴有無
        '
        Me.chk履歴有無.AutoSize = True
        Me.chk履歴有無.Location = New System.Drawing.Point(23, 52)
        Me.chk履歴有無.Name = "chk履歴有無"
        Me.chk履歴有無.Size = New System.Drawing.Size(222, 16)
        Me.chk履歴有無.TabIndex = 0
        Me.chk履歴有無.Tag = "経過記録_履歴保存,varchar,1,,"
        Me.chk履歴有無.Text = "分類・場所入力時、入力履歴を保存する"
        Me.chk履歴有無.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(23, 24)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(280, 16)
        Me.CheckBox12.TabIndex = 0
        Me.CheckBox12.Tag = "経過記録_内容_FCP入力方法,varchar,1,,"
        Me.CheckBox12.Text = "ファーストケアポータブルではテンプレート入力方式とする"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'btn支援経過_文例
        '
        Me.btn支援経過_文例.Location = New System.Drawing.Point(481, 369)
        Me.btn支援経過_文例.Name = "btn支援経過_文例"
        Me.btn支援経過_文例.Size = New System.Drawing.Size(75, 23)
        Me.btn支援経過_文例.TabIndex = 379
        Me.btn支援経過_文例.Text = "内容設定"
        Me.btn支援経過_文例.UseVisualStyleBackColor = True
        '
        'btn支援経過_場所
        '
        Me.btn支援経過_場所.Location = New System.Drawing.Point(266, 369)
        Me.btn支援経過_場所.Name = "btn支援経過_場所"
        Me.btn支援経過_場所.Size = New System.Drawing.Size(75, 23)
        Me.btn支援経過_場所.TabIndex = 378
        Me.btn支援経過_場所.Text = "場所設定"
        Me.btn支援経過_場所.UseVisualStyleBackColor = True
        '
        'btn支援経過_分類
        '
        Me.btn支援経過_分類.Location = New System.Drawing.Point(56, 369)
        Me.btn支援経過_分類.Name = "btn支援経過_分類"
        Me.btn支援経過_分類.Size = New System.Drawing.Size(75, 23)
        Me.btn支援経過_分類.TabIndex = 377
        Me.btn支援経過_分類.Text = "分類設定"
        Me.btn支援経過_分類.UseVisualStyleBackColor = True
        '
        'dgv経過記録_場所
        '
        Me.dgv経過記録_場所.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv経過記録_場所.Location = New System.Drawing.Point(266, 128)
        Me.dgv経過記録_場所.Name = "dgv経過記録_場所"
        Me.dgv経過記録_場所.RowTemplate.Height = 21
        Me.dgv経過記録_場所.Size = New System.Drawing.Size(171, 234)
        Me.dgv経過記録_場所.TabIndex = 376
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(264, 107)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(29, 12)
        Me.Label385.TabIndex = 375
        Me.Label385.Text = "場所"
        '
        'dgv経過記録_文例
        '
        Me.dgv経過記録_文例.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv経過記録_文例.Location = New System.Drawing.Point(481, 128)
        Me.dgv経過記録_文例.Name = "dgv経過記録_文例"
        Me.dgv経過記録_文例.RowTemplate.Height = 21
        Me.dgv経過記録_文例.Size = New System.Drawing.Size(365, 234)
        Me.dgv経過記録_文例.TabIndex = 374
        '
        'dgv経過記録_分類
        '
        Me.dgv経過記録_分類.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv経過記録_分類.Location = New System.Drawing.Point(56, 128)
        Me.dgv経過記録_分類.Name = "dgv経過記録_分類"
        Me.dgv経過記録_分類.RowTemplate.Height = 21
        Me.dgv経過記録_分類.Size = New System.Drawing.Size(171, 234)
        Me.dgv経過記録_分類.TabIndex = 373
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(479, 107)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(77, 12)
        Me.Label386.TabIndex = 372
        Me.Label386.Text = "経過記録内容"
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(54, 107)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(29, 12)
        Me.Label387.TabIndex = 371
        Me.Label387.Text = "分類"
        '
        'tabPage食事関係
        '
        Me.tabPage食事関係.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPage食事関係.Controls.Add(Me.btnその他水分摂取_内容)
        Me.tabPage食事関係.Controls.Add(Me.dgvその他水分摂取_内容)
        Me.tabPage食事関係.Controls.Add(Me.Label388)
        Me.tabPage食事関係.Controls.Add(Me.GroupBox68)
        Me.tabPage食事関係.Controls.Add(Me.gb食事時間)
        Me.tabPage食事関係.Location = New System.Drawing.Point(4, 22)
        Me.tabPage食事関係.Name = "tabPage食事関係"
        Me.tabPage食事関係.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage食事関係.Size = New System.Drawing.Size(903, 403)
        Me.tabPage食事関係.TabIndex = 2
        Me.tabPage食事関係.Text = "食事関係"
        '
        'btnその他水分摂取_内容
        '
        Me.btnその他水分摂取_内容.Location = New System.Drawing.Point(365, 187)
        Me.btnその他水分摂取_内容.Name = "btnその他水分摂取_内容"
        Me.btnその他水分摂取_内容.Size = New System.Drawing.Size(148, 23)
        Me.btnその他水分摂取_内容.TabIndex = 378
        Me.btnその他水分摂取_内容.Text = "その他水分摂取 内容設定"
        Me.btnその他水分摂取_内容.UseVisualStyleBackColor = True
        '
        'dgvその他水分摂取_内容
        '
        Me.dgvその他水分摂取_内容.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvその他水分摂取_内容.Location = New System.Drawing.Point(365, 32)
        Me.dgvその他水分摂取_内容.Name = "dgvその他水分摂取_内容"
        Me.dgvその他水分摂取_内容.RowTemplate.Height = 21
        Me.dgvその他水分摂取_内容.Size = New System.Drawing.Size(171, 150)
        Me.dgvその他水分摂取_内容.TabIndex = 377
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(363, 8)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(112, 12)
        Me.Label388.TabIndex = 376
        Me.Label388.Text = "その他水分摂取 内容"
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.rdbおやつ_午前と午後)
        Me.GroupBox68.Controls.Add(Me.rdbおやつ_午後のみ)
        Me.GroupBox68.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(233, 41)
        Me.GroupBox68.TabIndex = 214
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "おやつ"
        '
        'rdbおやつ_午前と午後
        '
        Me.rdbおやつ_午前と午後.AutoSize = True
        Me.rdbおやつ_午前と午後.Location = New System.Drawing.Point(125, 19)
        Me.rdbおやつ_午前と午後.Name = "rdbおやつ_午前と午後"
        Me.rdbおやつ_午前と午後.Size = New System.Drawing.Size(79, 16)
        Me.rdbおやつ_午前と午後.TabIndex = 1
        Me.rdbおやつ_午前と午後.TabStop = True
        Me.rdbおやつ_午前と午後.Tag = "食事_おやつ,varchar,50,午前と午後"
        Me.rdbおやつ_午前と午後.Text = "午前と午後"
        Me.rdbおやつ_午前と午後.UseVisualStyleBackColor = True
        '
        'rdbおやつ_午後のみ
        '
        Me.rdbおやつ_午後のみ.AutoSize = True
        Me.rdbおやつ_午後のみ.Location = New System.Drawing.Point(33, 18)
        Me.rdbおやつ_午後のみ.Name = "rdbおやつ_午後のみ"
        Me.rdbおやつ_午後のみ.Size = New System.Drawing.Size(68, 16)
        Me.rdbおやつ_午後のみ.TabIndex = 0
        Me.rdbおやつ_午後のみ.TabStop = True
        Me.rdbおやつ_午後のみ.Tag = "食事_おやつ,varchar,50,午後のみ"
        Me.rdbおやつ_午後のみ.Text = "午後のみ"
        Me.rdbおやつ_午後のみ.UseVisualStyleBackColor = True
        '
        'gb食事時間
        '
        Me.gb食事時間.Controls.Add(Me.MyTime5)
        Me.gb食事時間.Controls.Add(Me.MyTime3)
        Me.gb食事時間.Controls.Add(Me.MyTime4)
        Me.gb食事時間.Controls.Add(Me.MyTime食事時間_amおやつ)
        Me.gb食事時間.Controls.Add(Me.Label363)
        Me.gb食事時間.Controls.Add(Me.Label362)
        Me.gb食事時間.Controls.Add(Me.Label361)
        Me.gb食事時間.Controls.Add(Me.lbl食事時間_amおやつ)
        Me.gb食事時間.Controls.Add(Me.Label359)
        Me.gb食事時間.Controls.Add(Me.MyTime1)
        Me.gb食事時間.Location = New System.Drawing.Point(6, 53)
        Me.gb食事時間.Name = "gb食事時間"
        Me.gb食事時間.Size = New System.Drawing.Size(161, 170)
        Me.gb食事時間.TabIndex = 0
        Me.gb食事時間.TabStop = False
        Me.gb食事時間.Text = "食事時間"
        '
        'MyTime5
        '
        Me.MyTime5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime5.Location = New System.Drawing.Point(98, 136)
        Me.MyTime5.Name = "MyTime5"
        Me.MyTime5.Size = New System.Drawing.Size(38, 19)
        Me.MyTime5.TabIndex = 9
        Me.MyTime5.Tag = "食事時間_夕食,datetime"
        '
        'MyTime3
        '
        Me.MyTime3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime3.Location = New System.Drawing.Point(98, 108)
        Me.MyTime3.Name = "MyTime3"
        Me.MyTime3.Size = New System.Drawing.Size(38, 19)
        Me.MyTime3.TabIndex = 8
        Me.MyTime3.Tag = "食事時間_pmおやつ,datetime"
        '
        'MyTime4
        '
        Me.MyTime4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime4.Location = New System.Drawing.Point(98, 80)
        Me.MyTime4.Name = "MyTime4"
        Me.MyTime4.Size = New System.Drawing.Size(38, 19)
        Me.MyTime4.TabIndex = 7
        Me.MyTime4.Tag = "食事時間_昼食,datetime"
        '
        'MyTime食事時間_amおやつ
        '
        Me.MyTime食事時間_amおやつ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime食事時間_amおやつ.Location = New System.Drawing.Point(98, 52)
        Me.MyTime食事時間_amおやつ.Name = "MyTime食事時間_amおやつ"
        Me.MyTime食事時間_amおやつ.Size = New System.Drawing.Size(38, 19)
        Me.MyTime食事時間_amおやつ.TabIndex = 6
        Me.MyTime食事時間_amおやつ.Tag = "食事時間_amおやつ,datetime"
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label363.Location = New System.Drawing.Point(16, 137)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(29, 12)
        Me.Label363.TabIndex = 5
        Me.Label363.Text = "夕食"
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label362.Location = New System.Drawing.Point(16, 110)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(53, 12)
        Me.Label362.TabIndex = 4
        Me.Label362.Text = "pmおやつ"
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label361.Location = New System.Drawing.Point(16, 83)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(29, 12)
        Me.Label361.TabIndex = 3
        Me.Label361.Text = "昼食"
        '
        'lbl食事時間_amおやつ
        '
        Me.lbl食事時間_amおやつ.AutoSize = True
        Me.lbl食事時間_amおやつ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl食事時間_amおやつ.Location = New System.Drawing.Point(16, 56)
        Me.lbl食事時間_amおやつ.Name = "lbl食事時間_amおやつ"
        Me.lbl食事時間_amおやつ.Size = New System.Drawing.Size(53, 12)
        Me.lbl食事時間_amおやつ.TabIndex = 2
        Me.lbl食事時間_amおやつ.Text = "amおやつ"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label359.Location = New System.Drawing.Point(16, 29)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(29, 12)
        Me.Label359.TabIndex = 1
        Me.Label359.Text = "朝食"
        '
        'MyTime1
        '
        Me.MyTime1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime1.Location = New System.Drawing.Point(98, 24)
        Me.MyTime1.Name = "MyTime1"
        Me.MyTime1.Size = New System.Drawing.Size(38, 19)
        Me.MyTime1.TabIndex = 0
        Me.MyTime1.Tag = "食事時間_朝食,datetime"
        '
        'tabPageバイタル
        '
        Me.tabPageバイタル.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tabPageバイタル.Controls.Add(Me.GroupBox81)
        Me.tabPageバイタル.Location = New System.Drawing.Point(4, 22)
        Me.tabPageバイタル.Name = "tabPageバイタル"
        Me.tabPageバイタル.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageバイタル.Size = New System.Drawing.Size(903, 403)
        Me.tabPageバイタル.TabIndex = 1
        Me.tabPageバイタル.Text = "バイタル関係"
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.Label397)
        Me.GroupBox81.Controls.Add(Me.MyNumeric12)
        Me.GroupBox81.Controls.Add(Me.Label396)
        Me.GroupBox81.Controls.Add(Me.MyNumeric11)
        Me.GroupBox81.Controls.Add(Me.Label293)
        Me.GroupBox81.Controls.Add(Me.Label292)
        Me.GroupBox81.Controls.Add(Me.MyNumeric9)
        Me.GroupBox81.Controls.Add(Me.Label373)
        Me.GroupBox81.Controls.Add(Me.MyNumeric10)
        Me.GroupBox81.Controls.Add(Me.MyNumeric7)
        Me.GroupBox81.Controls.Add(Me.Label372)
        Me.GroupBox81.Controls.Add(Me.MyNumeric8)
        Me.GroupBox81.Controls.Add(Me.MyNumeric5)
        Me.GroupBox81.Controls.Add(Me.Label371)
        Me.GroupBox81.Controls.Add(Me.MyNumeric6)
        Me.GroupBox81.Controls.Add(Me.MyNumeric3)
        Me.GroupBox81.Controls.Add(Me.Label370)
        Me.GroupBox81.Controls.Add(Me.MyNumeric4)
        Me.GroupBox81.Controls.Add(Me.MyNumeric2)
        Me.GroupBox81.Controls.Add(Me.Label324)
        Me.GroupBox81.Controls.Add(Me.MyNumeric1)
        Me.GroupBox81.Controls.Add(Me.Label365)
        Me.GroupBox81.Controls.Add(Me.Label366)
        Me.GroupBox81.Controls.Add(Me.Label367)
        Me.GroupBox81.Controls.Add(Me.Label368)
        Me.GroupBox81.Controls.Add(Me.Label369)
        Me.GroupBox81.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(198, 184)
        Me.GroupBox81.TabIndex = 211
        Me.GroupBox81.TabStop = False
        Me.GroupBox81.Text = "正常値範囲"
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(27, 102)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(55, 12)
        Me.Label397.TabIndex = 237
        Me.Label397.Text = "血圧　低："
        '
        'MyNumeric12
        '
        Me.MyNumeric12._MyToolTip = ""
        Me.MyNumeric12.BackColor = System.Drawing.Color.White
        Me.MyNumeric12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric12.Isピリオドを許可する = True
        Me.MyNumeric12.Isマイナスを許可する = True
        Me.MyNumeric12.Location = New System.Drawing.Point(144, 98)
        Me.MyNumeric12.Name = "MyNumeric12"
        Me.MyNumeric12.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric12.TabIndex = 228
        Me.MyNumeric12.Tag = "バイタル_初期値_血圧低_適正上限値,varchar,3"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(121, 102)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(17, 12)
        Me.Label396.TabIndex = 235
        Me.Label396.Text = "～"
        '
        'MyNumeric11
        '
        Me.MyNumeric11._MyToolTip = ""
        Me.MyNumeric11.BackColor = System.Drawing.Color.White
        Me.MyNumeric11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric11.Isピリオドを許可する = True
        Me.MyNumeric11.Isマイナスを許可する = True
        Me.MyNumeric11.Location = New System.Drawing.Point(86, 98)
        Me.MyNumeric11.Name = "MyNumeric11"
        Me.MyNumeric11.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric11.TabIndex = 226
        Me.MyNumeric11.Tag = "バイタル_初期値_血圧低_適正下限値,varchar,3"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(138, 16)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(41, 12)
        Me.Label293.TabIndex = 233
        Me.Label293.Text = "上限値"
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(81, 16)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(41, 12)
        Me.Label292.TabIndex = 232
        Me.Label292.Text = "下限値"
        '
        'MyNumeric9
        '
        Me.MyNumeric9._MyToolTip = ""
        Me.MyNumeric9.BackColor = System.Drawing.Color.White
        Me.MyNumeric9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric9.Isピリオドを許可する = False
        Me.MyNumeric9.Isマイナスを許可する = False
        Me.MyNumeric9.Location = New System.Drawing.Point(144, 142)
        Me.MyNumeric9.Name = "MyNumeric9"
        Me.MyNumeric9.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric9.TabIndex = 236
        Me.MyNumeric9.Tag = "バイタル_初期値_酸素_適正上限値,varchar,3"
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(121, 146)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(17, 12)
        Me.Label373.TabIndex = 230
        Me.Label373.Text = "～"
        '
        'MyNumeric10
        '
        Me.MyNumeric10._MyToolTip = ""
        Me.MyNumeric10.BackColor = System.Drawing.Color.White
        Me.MyNumeric10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric10.Isピリオドを許可する = False
        Me.MyNumeric10.Isマイナスを許可する = False
        Me.MyNumeric10.Location = New System.Drawing.Point(86, 142)
        Me.MyNumeric10.Name = "MyNumeric10"
        Me.MyNumeric10.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric10.TabIndex = 234
        Me.MyNumeric10.Tag = "バイタル_初期値_酸素_適正下限値,varchar,3"
        '
        'MyNumeric7
        '
        Me.MyNumeric7._MyToolTip = ""
        Me.MyNumeric7.BackColor = System.Drawing.Color.White
        Me.MyNumeric7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric7.Isピリオドを許可する = True
        Me.MyNumeric7.Isマイナスを許可する = False
        Me.MyNumeric7.Location = New System.Drawing.Point(144, 120)
        Me.MyNumeric7.Name = "MyNumeric7"
        Me.MyNumeric7.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric7.TabIndex = 231
        Me.MyNumeric7.Tag = "バイタル_初期値_体温_適正上限値,varchar,4"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(121, 123)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(17, 12)
        Me.Label372.TabIndex = 227
        Me.Label372.Text = "～"
        '
        'MyNumeric8
        '
        Me.MyNumeric8._MyToolTip = ""
        Me.MyNumeric8.BackColor = System.Drawing.Color.White
        Me.MyNumeric8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric8.Isピリオドを許可する = True
        Me.MyNumeric8.Isマイナスを許可する = False
        Me.MyNumeric8.Location = New System.Drawing.Point(86, 120)
        Me.MyNumeric8.Name = "MyNumeric8"
        Me.MyNumeric8.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric8.TabIndex = 229
        Me.MyNumeric8.Tag = "バイタル_初期値_体温_適正下限値,varchar,4"
        '
        'MyNumeric5
        '
        Me.MyNumeric5._MyToolTip = ""
        Me.MyNumeric5.BackColor = System.Drawing.Color.White
        Me.MyNumeric5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric5.Isピリオドを許可する = False
        Me.MyNumeric5.Isマイナスを許可する = False
        Me.MyNumeric5.Location = New System.Drawing.Point(144, 76)
        Me.MyNumeric5.Name = "MyNumeric5"
        Me.MyNumeric5.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric5.TabIndex = 225
        Me.MyNumeric5.Tag = "バイタル_初期値_血圧_適正上限値,varchar,3"
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(121, 80)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(17, 12)
        Me.Label371.TabIndex = 224
        Me.Label371.Text = "～"
        '
        'MyNumeric6
        '
        Me.MyNumeric6._MyToolTip = ""
        Me.MyNumeric6.BackColor = System.Drawing.Color.White
        Me.MyNumeric6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric6.Isピリオドを許可する = False
        Me.MyNumeric6.Isマイナスを許可する = False
        Me.MyNumeric6.Location = New System.Drawing.Point(86, 76)
        Me.MyNumeric6.Name = "MyNumeric6"
        Me.MyNumeric6.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric6.TabIndex = 223
        Me.MyNumeric6.Tag = "バイタル_初期値_血圧_適正下限値,varchar,3"
        '
        'MyNumeric3
        '
        Me.MyNumeric3._MyToolTip = ""
        Me.MyNumeric3.BackColor = System.Drawing.Color.White
        Me.MyNumeric3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric3.Isピリオドを許可する = False
        Me.MyNumeric3.Isマイナスを許可する = False
        Me.MyNumeric3.Location = New System.Drawing.Point(144, 54)
        Me.MyNumeric3.Name = "MyNumeric3"
        Me.MyNumeric3.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric3.TabIndex = 222
        Me.MyNumeric3.Tag = "バイタル_初期値_呼吸_適正上限値,varchar,3"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(121, 58)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(17, 12)
        Me.Label370.TabIndex = 221
        Me.Label370.Text = "～"
        '
        'MyNumeric4
        '
        Me.MyNumeric4._MyToolTip = ""
        Me.MyNumeric4.BackColor = System.Drawing.Color.White
        Me.MyNumeric4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric4.Isピリオドを許可する = False
        Me.MyNumeric4.Isマイナスを許可する = False
        Me.MyNumeric4.Location = New System.Drawing.Point(86, 54)
        Me.MyNumeric4.Name = "MyNumeric4"
        Me.MyNumeric4.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric4.TabIndex = 220
        Me.MyNumeric4.Tag = "バイタル_初期値_呼吸_適正下限値,varchar,3"
        '
        'MyNumeric2
        '
        Me.MyNumeric2._MyToolTip = ""
        Me.MyNumeric2.BackColor = System.Drawing.Color.White
        Me.MyNumeric2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric2.Isピリオドを許可する = False
        Me.MyNumeric2.Isマイナスを許可する = False
        Me.MyNumeric2.Location = New System.Drawing.Point(86, 33)
        Me.MyNumeric2.Name = "MyNumeric2"
        Me.MyNumeric2.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric2.TabIndex = 217
        Me.MyNumeric2.Tag = "バイタル_初期値_脈拍_適正下限値,varchar,3"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(121, 37)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(17, 12)
        Me.Label324.TabIndex = 218
        Me.Label324.Text = "～"
        '
        'MyNumeric1
        '
        Me.MyNumeric1._MyToolTip = ""
        Me.MyNumeric1.BackColor = System.Drawing.Color.White
        Me.MyNumeric1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNumeric1.Isピリオドを許可する = False
        Me.MyNumeric1.Isマイナスを許可する = False
        Me.MyNumeric1.Location = New System.Drawing.Point(144, 33)
        Me.MyNumeric1.Name = "MyNumeric1"
        Me.MyNumeric1.Size = New System.Drawing.Size(29, 19)
        Me.MyNumeric1.TabIndex = 219
        Me.MyNumeric1.Tag = "バイタル_初期値_脈拍_適正上限値,varchar,3"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(11, 145)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(71, 12)
        Me.Label365.TabIndex = 8
        Me.Label365.Text = "酸素飽和度："
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(47, 124)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(35, 12)
        Me.Label366.TabIndex = 6
        Me.Label366.Text = "体温："
        '
        'Label367
        '
        Me.Label367.AutoSize = True
    End Sub

End Class
