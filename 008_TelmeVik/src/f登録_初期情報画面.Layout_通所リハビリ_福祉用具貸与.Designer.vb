Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedIndex = 0
        Me.TabControl7.Size = New System.Drawing.Size(914, 405)
        Me.TabControl7.TabIndex = 594
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage9.Controls.Add(Me.GroupBox64)
        Me.TabPage9.Controls.Add(Me.GroupBox46)
        Me.TabPage9.Controls.Add(Me.GroupBox28)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(906, 379)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "介護給付"
        '
        'GroupBox64
        '
        Me.GroupBox64.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox64.Controls.Add(Me.Label355)
        Me.GroupBox64.Controls.Add(Me.Label356)
        Me.GroupBox64.Controls.Add(Me.RadioButton18)
        Me.GroupBox64.Controls.Add(Me.RadioButton19)
        Me.GroupBox64.Location = New System.Drawing.Point(15, 182)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(434, 71)
        Me.GroupBox64.TabIndex = 368
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "提供時間区切りの扱い"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(48, 49)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(311, 12)
        Me.Label355.TabIndex = 360
        Me.Label355.Text = "サービス提供時間の指定の際、区切り時間の扱いを切替えます。"
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(191, 27)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(167, 12)
        Me.Label356.TabIndex = 359
        Me.Label356.Text = "例）　９：００ ～ １０：００ → ５９分"
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(97, 23)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton18.TabIndex = 2
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "時間区切り_16_未満_以上,varchar,16,2.以上"
        Me.RadioButton18.Text = "以上"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(26, 23)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton19.TabIndex = 1
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "時間区切り_16_未満_以上,varchar,16,1.未満"
        Me.RadioButton19.Text = "未満"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'GroupBox46
        '
        Me.GroupBox46.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox46.Controls.Add(Me.Label259)
        Me.GroupBox46.Controls.Add(Me.chk個別リハビリ実施加算)
        Me.GroupBox46.Controls.Add(Me.Label260)
        Me.GroupBox46.Controls.Add(Me.CheckBox20)
        Me.GroupBox46.Controls.Add(Me.CheckBox24)
        Me.GroupBox46.Controls.Add(Me.CheckBox25)
        Me.GroupBox46.Controls.Add(Me.chk認知症短期集中リハビリ加算)
        Me.GroupBox46.Controls.Add(Me.CheckBox14)
        Me.GroupBox46.Controls.Add(Me.CheckBox13)
        Me.GroupBox46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox46.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox46.TabIndex = 237
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "サービス詳細の初期値"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.BackColor = System.Drawing.Color.Transparent
        Me.Label259.ForeColor = System.Drawing.Color.Green
        Me.Label259.Location = New System.Drawing.Point(708, 45)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(71, 12)
        Me.Label259.TabIndex = 413
        Me.Label259.Text = "（月2回限度）"
        '
        'chk個別リハビリ実施加算
        '
        Me.chk個別リハビリ実施加算.AutoSize = True
        Me.chk個別リハビリ実施加算.BackColor = System.Drawing.Color.Transparent
        Me.chk個別リハビリ実施加算.Location = New System.Drawing.Point(427, 24)
        Me.chk個別リハビリ実施加算.Name = "chk個別リハビリ実施加算"
        Me.chk個別リハビリ実施加算.Size = New System.Drawing.Size(128, 16)
        Me.chk個別リハビリ実施加算.TabIndex = 415
        Me.chk個別リハビリ実施加算.Tag = "通所_16_個別リハビリ実施加算,varchar,10,2.あり"
        Me.chk個別リハビリ実施加算.Text = "個別リハビリ実施加算"
        Me.chk個別リハビリ実施加算.UseVisualStyleBackColor = False
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.BackColor = System.Drawing.Color.Transparent
        Me.Label260.ForeColor = System.Drawing.Color.Green
        Me.Label260.Location = New System.Drawing.Point(708, 25)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(71, 12)
        Me.Label260.TabIndex = 412
        Me.Label260.Text = "（月2回限度）"
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(223, 24)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox20.TabIndex = 3
        Me.CheckBox20.Tag = "通所_16_若年性認知症利用者受入加算,varchar,16,2.あり"
        Me.CheckBox20.Text = "若年性認知症利用者受入加算"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox24.Location = New System.Drawing.Point(587, 44)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox24.TabIndex = 411
        Me.CheckBox24.Tag = "通所_16_口腔機能向上,varchar,10,2.あり"
        Me.CheckBox24.Text = "口腔機能向上加算"
        Me.CheckBox24.UseVisualStyleBackColor = False
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox25.Location = New System.Drawing.Point(587, 24)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox25.TabIndex = 410
        Me.CheckBox25.Tag = "通所_16_栄養改善,varchar,10,2.あり"
        Me.CheckBox25.Text = "栄養改善加算"
        Me.CheckBox25.UseVisualStyleBackColor = False
        '
        'chk認知症短期集中リハビリ加算
        '
        Me.chk認知症短期集中リハビリ加算.AutoSize = True
        Me.chk認知症短期集中リハビリ加算.BackColor = System.Drawing.Color.Transparent
        Me.chk認知症短期集中リハビリ加算.Location = New System.Drawing.Point(223, 43)
        Me.chk認知症短期集中リハビリ加算.Name = "chk認知症短期集中リハビリ加算"
        Me.chk認知症短期集中リハビリ加算.Size = New System.Drawing.Size(164, 16)
        Me.chk認知症短期集中リハビリ加算.TabIndex = 414
        Me.chk認知症短期集中リハビリ加算.Tag = "通所_16_認知症短期集中リハビリ加算,varchar,10,2.あり"
        Me.chk認知症短期集中リハビリ加算.Text = "認知症短期集中リハビリ加算"
        Me.chk認知症短期集中リハビリ加算.UseVisualStyleBackColor = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(24, 24)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox14.TabIndex = 0
        Me.CheckBox14.Tag = "通所_16_入浴,varchar,16,2.あり"
        Me.CheckBox14.Text = "入浴介助加算"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(24, 43)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(178, 16)
        Me.CheckBox13.TabIndex = 1
        Me.CheckBox13.Tag = "通所_16_リハビリ管理,varchar,16,2.該当"
        Me.CheckBox13.Text = "リハビリテーションマネジメント加算"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label134)
        Me.GroupBox28.Controls.Add(Me.ComboBox119)
        Me.GroupBox28.Controls.Add(Me.Label135)
        Me.GroupBox28.Controls.Add(Me.Label136)
        Me.GroupBox28.Controls.Add(Me.ComboBox120)
        Me.GroupBox28.Controls.Add(Me.Label137)
        Me.GroupBox28.Controls.Add(Me.ComboBox121)
        Me.GroupBox28.Controls.Add(Me.ComboBox122)
        Me.GroupBox28.Controls.Add(Me.ComboBox123)
        Me.GroupBox28.Controls.Add(Me.ComboBox124)
        Me.GroupBox28.Controls.Add(Me.Label138)
        Me.GroupBox28.Controls.Add(Me.Label139)
        Me.GroupBox28.Controls.Add(Me.Label140)
        Me.GroupBox28.Controls.Add(Me.Label141)
        Me.GroupBox28.Controls.Add(Me.ComboBox125)
        Me.GroupBox28.Controls.Add(Me.ComboBox126)
        Me.GroupBox28.Controls.Add(Me.ComboBox127)
        Me.GroupBox28.Controls.Add(Me.ComboBox128)
        Me.GroupBox28.Controls.Add(Me.Label142)
        Me.GroupBox28.Controls.Add(Me.Label143)
        Me.GroupBox28.Controls.Add(Me.Label144)
        Me.GroupBox28.Controls.Add(Me.Label145)
        Me.GroupBox28.Controls.Add(Me.ComboBox129)
        Me.GroupBox28.Controls.Add(Me.ComboBox130)
        Me.GroupBox28.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox28.TabIndex = 235
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(14, 30)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(29, 12)
        Me.Label134.TabIndex = 593
        Me.Label134.Text = "分類"
        '
        'ComboBox119
        '
        Me.ComboBox119.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox119.FormattingEnabled = True
        Me.ComboBox119.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox119.Name = "ComboBox119"
        Me.ComboBox119.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox119.TabIndex = 604
        Me.ComboBox119.Tag = ""
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label135.Location = New System.Drawing.Point(684, 56)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(29, 12)
        Me.Label135.TabIndex = 615
        Me.Label135.Text = "名称"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(282, 58)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(29, 12)
        Me.Label136.TabIndex = 603
        Me.Label136.Text = "名称"
        '
        'ComboBox120
        '
        Me.ComboBox120.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox120.FormattingEnabled = True
        Me.ComboBox120.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox120.Name = "ComboBox120"
        Me.ComboBox120.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox120.TabIndex = 592
        Me.ComboBox120.Tag = ""
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label137.Location = New System.Drawing.Point(416, 30)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(29, 12)
        Me.Label137.TabIndex = 605
        Me.Label137.Text = "分類"
        '
        'ComboBox121
        '
        Me.ComboBox121.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox121.FormattingEnabled = True
        Me.ComboBox121.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox121.Name = "ComboBox121"
        Me.ComboBox121.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox121.TabIndex = 614
        Me.ComboBox121.Tag = ""
        '
        'ComboBox122
        '
        Me.ComboBox122.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox122.FormattingEnabled = True
        Me.ComboBox122.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox122.Name = "ComboBox122"
        Me.ComboBox122.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox122.TabIndex = 602
        Me.ComboBox122.Tag = ""
        '
        'ComboBox123
        '
        Me.ComboBox123.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox123.FormattingEnabled = True
        Me.ComboBox123.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox123.Name = "ComboBox123"
        Me.ComboBox123.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox123.TabIndex = 594
        Me.ComboBox123.Tag = ""
        '
        'ComboBox124
        '
        Me.ComboBox124.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox124.FormattingEnabled = True
        Me.ComboBox124.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox124.Name = "ComboBox124"
        Me.ComboBox124.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox124.TabIndex = 606
        Me.ComboBox124.Tag = ""
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label138.Location = New System.Drawing.Point(684, 28)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(29, 12)
        Me.Label138.TabIndex = 613
        Me.Label138.Text = "分類"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label139.Location = New System.Drawing.Point(282, 30)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(29, 12)
        Me.Label139.TabIndex = 601
        Me.Label139.Text = "分類"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label140.Location = New System.Drawing.Point(14, 56)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(29, 12)
        Me.Label140.TabIndex = 595
        Me.Label140.Text = "名称"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(416, 56)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(29, 12)
        Me.Label141.TabIndex = 607
        Me.Label141.Text = "名称"
        '
        'ComboBox125
        '
        Me.ComboBox125.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox125.FormattingEnabled = True
        Me.ComboBox125.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox125.Name = "ComboBox125"
        Me.ComboBox125.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox125.TabIndex = 612
        Me.ComboBox125.Tag = ""
        '
        'ComboBox126
        '
        Me.ComboBox126.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox126.FormattingEnabled = True
        Me.ComboBox126.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox126.Name = "ComboBox126"
        Me.ComboBox126.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox126.TabIndex = 600
        Me.ComboBox126.Tag = ""
        '
        'ComboBox127
        '
        Me.ComboBox127.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox127.FormattingEnabled = True
        Me.ComboBox127.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox127.Name = "ComboBox127"
        Me.ComboBox127.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox127.TabIndex = 596
        Me.ComboBox127.Tag = ""
        '
        'ComboBox128
        '
        Me.ComboBox128.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox128.FormattingEnabled = True
        Me.ComboBox128.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox128.Name = "ComboBox128"
        Me.ComboBox128.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox128.TabIndex = 608
        Me.ComboBox128.Tag = ""
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label142.Location = New System.Drawing.Point(550, 56)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(29, 12)
        Me.Label142.TabIndex = 611
        Me.Label142.Text = "名称"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label143.Location = New System.Drawing.Point(148, 58)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(29, 12)
        Me.Label143.TabIndex = 599
        Me.Label143.Text = "名称"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label144.Location = New System.Drawing.Point(148, 30)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(29, 12)
        Me.Label144.TabIndex = 597
        Me.Label144.Text = "分類"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label145.Location = New System.Drawing.Point(550, 28)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(29, 12)
        Me.Label145.TabIndex = 609
        Me.Label145.Text = "分類"
        '
        'ComboBox129
        '
        Me.ComboBox129.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox129.FormattingEnabled = True
        Me.ComboBox129.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox129.Name = "ComboBox129"
        Me.ComboBox129.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox129.TabIndex = 610
        Me.ComboBox129.Tag = ""
        '
        'ComboBox130
        '
        Me.ComboBox130.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox130.FormattingEnabled = True
        Me.ComboBox130.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox130.Name = "ComboBox130"
        Me.ComboBox130.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox130.TabIndex = 598
        Me.ComboBox130.Tag = ""
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage10.Controls.Add(Me.GroupBox47)
        Me.TabPage10.Controls.Add(Me.GroupBox29)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(906, 379)
        Me.TabPage10.TabIndex = 1
        Me.TabPage10.Text = "予防給付"
        '
        'GroupBox47
        '
        Me.GroupBox47.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox47.Controls.Add(Me.CheckBox5)
        Me.GroupBox47.Controls.Add(Me.CheckBox26)
        Me.GroupBox47.Controls.Add(Me.CheckBox21)
        Me.GroupBox47.Controls.Add(Me.CheckBox23)
        Me.GroupBox47.Controls.Add(Me.CheckBox22)
        Me.GroupBox47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox47.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox47.TabIndex = 617
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "サービス詳細の初期値"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.Location = New System.Drawing.Point(191, 46)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox5.TabIndex = 623
        Me.CheckBox5.Tag = "通所_66_事業所評価,varchar,10,2.あり"
        Me.CheckBox5.Text = "事業所評価加算"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox26.Location = New System.Drawing.Point(399, 24)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox26.TabIndex = 622
        Me.CheckBox26.Tag = "通所_66_若年性認知症利用者受入加算,varchar,10,2.あり"
        Me.CheckBox26.Text = "若年性認知症利用者受入加算"
        Me.CheckBox26.UseVisualStyleBackColor = False
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(191, 24)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox21.TabIndex = 3
        Me.CheckBox21.Tag = "通所_66_口腔機能向上,varchar,16,Y.該当"
        Me.CheckBox21.Text = "口腔機能向上加算"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(24, 24)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox23.TabIndex = 1
        Me.CheckBox23.Tag = "通所_66_運動器機能向上,varchar,16,Y.該当"
        Me.CheckBox23.Text = "運動器機能向上加算"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(24, 46)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox22.TabIndex = 2
        Me.CheckBox22.Tag = "通所_66_栄養改善,varchar,16,Y.該当"
        Me.CheckBox22.Text = "栄養改善加算"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label146)
        Me.GroupBox29.Controls.Add(Me.ComboBox131)
        Me.GroupBox29.Controls.Add(Me.Label147)
        Me.GroupBox29.Controls.Add(Me.Label148)
        Me.GroupBox29.Controls.Add(Me.Label149)
        Me.GroupBox29.Controls.Add(Me.ComboBox132)
        Me.GroupBox29.Controls.Add(Me.ComboBox133)
        Me.GroupBox29.Controls.Add(Me.ComboBox134)
        Me.GroupBox29.Controls.Add(Me.ComboBox135)
        Me.GroupBox29.Controls.Add(Me.ComboBox136)
        Me.GroupBox29.Controls.Add(Me.Label150)
        Me.GroupBox29.Controls.Add(Me.Label151)
        Me.GroupBox29.Controls.Add(Me.Label152)
        Me.GroupBox29.Controls.Add(Me.Label153)
        Me.GroupBox29.Controls.Add(Me.ComboBox137)
        Me.GroupBox29.Controls.Add(Me.ComboBox138)
        Me.GroupBox29.Controls.Add(Me.ComboBox139)
        Me.GroupBox29.Controls.Add(Me.ComboBox140)
        Me.GroupBox29.Controls.Add(Me.Label154)
        Me.GroupBox29.Controls.Add(Me.Label155)
        Me.GroupBox29.Controls.Add(Me.Label156)
        Me.GroupBox29.Controls.Add(Me.Label157)
        Me.GroupBox29.Controls.Add(Me.ComboBox141)
        Me.GroupBox29.Controls.Add(Me.ComboBox142)
        Me.GroupBox29.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox29.TabIndex = 616
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label146.Location = New System.Drawing.Point(14, 30)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(29, 12)
        Me.Label146.TabIndex = 593
        Me.Label146.Text = "分類"
        '
        'ComboBox131
        '
        Me.ComboBox131.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox131.FormattingEnabled = True
        Me.ComboBox131.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox131.Name = "ComboBox131"
        Me.ComboBox131.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox131.TabIndex = 604
        Me.ComboBox131.Tag = ""
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(282, 58)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(29, 12)
        Me.Label147.TabIndex = 603
        Me.Label147.Text = "名称"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label148.Location = New System.Drawing.Point(684, 56)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(29, 12)
        Me.Label148.TabIndex = 615
        Me.Label148.Text = "名称"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label149.Location = New System.Drawing.Point(416, 30)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(29, 12)
        Me.Label149.TabIndex = 605
        Me.Label149.Text = "分類"
        '
        'ComboBox132
        '
        Me.ComboBox132.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox132.FormattingEnabled = True
        Me.ComboBox132.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox132.Name = "ComboBox132"
        Me.ComboBox132.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox132.TabIndex = 592
        Me.ComboBox132.Tag = ""
        '
        'ComboBox133
        '
        Me.ComboBox133.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox133.FormattingEnabled = True
        Me.ComboBox133.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox133.Name = "ComboBox133"
        Me.ComboBox133.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox133.TabIndex = 602
        Me.ComboBox133.Tag = ""
        '
        'ComboBox134
        '
        Me.ComboBox134.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox134.FormattingEnabled = True
        Me.ComboBox134.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox134.Name = "ComboBox134"
        Me.ComboBox134.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox134.TabIndex = 614
        Me.ComboBox134.Tag = ""
        '
        'ComboBox135
        '
        Me.ComboBox135.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox135.FormattingEnabled = True
        Me.ComboBox135.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox135.Name = "ComboBox135"
        Me.ComboBox135.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox135.TabIndex = 606
        Me.ComboBox135.Tag = ""
        '
        'ComboBox136
        '
        Me.ComboBox136.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox136.FormattingEnabled = True
        Me.ComboBox136.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox136.Name = "ComboBox136"
        Me.ComboBox136.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox136.TabIndex = 594
        Me.ComboBox136.Tag = ""
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label150.Location = New System.Drawing.Point(282, 30)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(29, 12)
        Me.Label150.TabIndex = 601
        Me.Label150.Text = "分類"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label151.Location = New System.Drawing.Point(684, 28)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(29, 12)
        Me.Label151.TabIndex = 613
        Me.Label151.Text = "分類"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label152.Location = New System.Drawing.Point(416, 56)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(29, 12)
        Me.Label152.TabIndex = 607
        Me.Label152.Text = "名称"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label153.Location = New System.Drawing.Point(14, 56)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(29, 12)
        Me.Label153.TabIndex = 595
        Me.Label153.Text = "名称"
        '
        'ComboBox137
        '
        Me.ComboBox137.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox137.FormattingEnabled = True
        Me.ComboBox137.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox137.Name = "ComboBox137"
        Me.ComboBox137.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox137.TabIndex = 600
        Me.ComboBox137.Tag = ""
        '
        'ComboBox138
        '
        Me.ComboBox138.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox138.FormattingEnabled = True
        Me.ComboBox138.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox138.Name = "ComboBox138"
        Me.ComboBox138.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox138.TabIndex = 612
        Me.ComboBox138.Tag = ""
        '
        'ComboBox139
        '
        Me.ComboBox139.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox139.FormattingEnabled = True
        Me.ComboBox139.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox139.Name = "ComboBox139"
        Me.ComboBox139.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox139.TabIndex = 608
        Me.ComboBox139.Tag = ""
        '
        'ComboBox140
        '
        Me.ComboBox140.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox140.FormattingEnabled = True
        Me.ComboBox140.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox140.Name = "ComboBox140"
        Me.ComboBox140.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox140.TabIndex = 596
        Me.ComboBox140.Tag = ""
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label154.Location = New System.Drawing.Point(148, 58)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(29, 12)
        Me.Label154.TabIndex = 599
        Me.Label154.Text = "名称"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label155.Location = New System.Drawing.Point(550, 56)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(29, 12)
        Me.Label155.TabIndex = 611
        Me.Label155.Text = "名称"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label156.Location = New System.Drawing.Point(550, 28)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(29, 12)
        Me.Label156.TabIndex = 609
        Me.Label156.Text = "分類"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label157.Location = New System.Drawing.Point(148, 30)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(29, 12)
        Me.Label157.TabIndex = 597
        Me.Label157.Text = "分類"
        '
        'ComboBox141
        '
        Me.ComboBox141.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox141.FormattingEnabled = True
        Me.ComboBox141.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox141.Name = "ComboBox141"
        Me.ComboBox141.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox141.TabIndex = 598
        Me.ComboBox141.Tag = ""
        '
        'ComboBox142
        '
        Me.ComboBox142.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox142.FormattingEnabled = True
        Me.ComboBox142.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox142.Name = "ComboBox142"
        Me.ComboBox142.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox142.TabIndex = 610
        Me.ComboBox142.Tag = ""
        '
        '福祉用具貸与
        '
        Me.福祉用具貸与.Controls.Add(Me.TabControl8)
        Me.福祉用具貸与.Location = New System.Drawing.Point(4, 22)
        Me.福祉用具貸与.Name = "福祉用具貸与"
        Me.福祉用具貸与.Size = New System.Drawing.Size(928, 456)
        Me.福祉用具貸与.TabIndex = 8
        Me.福祉用具貸与.Text = "福祉用具貸与"
        '
        'TabControl8
        '
        Me.TabControl8.Controls.Add(Me.TabPage11)
        Me.TabControl8.Controls.Add(Me.TabPage12)
        Me.TabControl8.Location = New System.Drawing.Point(8, 10)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(914, 405)
        Me.TabControl8.TabIndex = 594
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage11.Controls.Add(Me.GroupBox30)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(906, 379)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "介護給付"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label158)
        Me.GroupBox30.Controls.Add(Me.ComboBox143)
        Me.GroupBox30.Controls.Add(Me.Label159)
        Me.GroupBox30.Controls.Add(Me.Label160)
        Me.GroupBox30.Controls.Add(Me.ComboBox144)
        Me.GroupBox30.Controls.Add(Me.Label161)
        Me.GroupBox30.Controls.Add(Me.ComboBox145)
        Me.GroupBox30.Controls.Add(Me.ComboBox146)
        Me.GroupBox30.Controls.Add(Me.ComboBox147)
        Me.GroupBox30.Controls.Add(Me.ComboBox148)
        Me.GroupBox30.Controls.Add(Me.Label162)
        Me.GroupBox30.Controls.Add(Me.Label163)
        Me.GroupBox30.Controls.Add(Me.Label164)
        Me.GroupBox30.Controls.Add(Me.Label165)
        Me.GroupBox30.Controls.Add(Me.ComboBox149)
        Me.GroupBox30.Controls.Add(Me.ComboBox150)
        Me.GroupBox30.Controls.Add(Me.ComboBox151)
        Me.GroupBox30.Controls.Add(Me.ComboBox152)
        Me.GroupBox30.Controls.Add(Me.Label166)
        Me.GroupBox30.Controls.Add(Me.Label167)
        Me.GroupBox30.Controls.Add(Me.Label168)
        Me.GroupBox30.Controls.Add(Me.Label169)
        Me.GroupBox30.Controls.Add(Me.ComboBox153)
        Me.GroupBox30.Controls.Add(Me.ComboBox154)
        Me.GroupBox30.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox30.TabIndex = 235
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label158.Location = New System.Drawing.Point(14, 30)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(29, 12)
        Me.Label158.TabIndex = 593
        Me.Label158.Text = "分類"
        '
        'ComboBox143
        '
        Me.ComboBox143.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox143.FormattingEnabled = True
        Me.ComboBox143.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox143.Name = "ComboBox143"
        Me.ComboBox143.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox143.TabIndex = 604
        Me.ComboBox143.Tag = ""
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label159.Location = New System.Drawing.Point(684, 56)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(29, 12)
        Me.Label159.TabIndex = 615
        Me.Label159.Text = "名称"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label160.Location = New System.Drawing.Point(282, 58)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(29, 12)
        Me.Label160.TabIndex = 603
        Me.Label160.Text = "名称"
        '
        'ComboBox144
        '
        Me.ComboBox144.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox144.FormattingEnabled = True
        Me.ComboBox144.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox144.Name = "ComboBox144"
        Me.ComboBox144.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox144.TabIndex = 592
        Me.ComboBox144.Tag = ""
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label161.Location = New System.Drawing.Point(416, 30)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(29, 12)
        Me.Label161.TabIndex = 605
        Me.Label161.Text = "分類"
        '
        'ComboBox145
        '
        Me.ComboBox145.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox145.FormattingEnabled = True
        Me.ComboBox145.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox145.Name = "ComboBox145"
        Me.ComboBox145.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox145.TabIndex = 614
        Me.ComboBox145.Tag = ""
        '
        'ComboBox146
        '
        Me.ComboBox146.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox146.FormattingEnabled = True
        Me.ComboBox146.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox146.Name = "ComboBox146"
        Me.ComboBox146.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox146.TabIndex = 602
        Me.ComboBox146.Tag = ""
        '
        'ComboBox147
        '
        Me.ComboBox147.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox147.FormattingEnabled = True
        Me.ComboBox147.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox147.Name = "ComboBox147"
        Me.ComboBox147.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox147.TabIndex = 594
        Me.ComboBox147.Tag = ""
        '
        'ComboBox148
        '
        Me.ComboBox148.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox148.FormattingEnabled = True
        Me.ComboBox148.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox148.Name = "ComboBox148"
        Me.ComboBox148.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox148.TabIndex = 606
        Me.ComboBox148.Tag = ""
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label162.Location = New System.Drawing.Point(684, 28)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(29, 12)
        Me.Label162.TabIndex = 613
        Me.Label162.Text = "分類"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label163.Location = New System.Drawing.Point(282, 30)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(29, 12)
        Me.Label163.TabIndex = 601
        Me.Label163.Text = "分類"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label164.Location = New System.Drawing.Point(14, 56)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(29, 12)
        Me.Label164.TabIndex = 595
        Me.Label164.Text = "名称"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label165.Location = New System.Drawing.Point(416, 56)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(29, 12)
        Me.Label165.TabIndex = 607
        Me.Label165.Text = "名称"
        '
        'ComboBox149
        '
        Me.ComboBox149.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox149.FormattingEnabled = True
        Me.ComboBox149.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox149.Name = "ComboBox149"
        Me.ComboBox149.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox149.TabIndex = 612
        Me.ComboBox149.Tag = ""
        '
        'ComboBox150
        '
        Me.ComboBox150.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox150.FormattingEnabled = True
        Me.ComboBox150.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox150.Name = "ComboBox150"
        Me.ComboBox150.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox150.TabIndex = 600
        Me.ComboBox150.Tag = ""
        '
        'ComboBox151
        '
        Me.ComboBox151.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox151.FormattingEnabled = True
        Me.ComboBox151.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox151.Name = "ComboBox151"
        Me.ComboBox151.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox151.TabIndex = 596
        Me.ComboBox151.Tag = ""
        '
        'ComboBox152
        '
        Me.ComboBox152.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox152.FormattingEnabled = True
        Me.ComboBox152.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox152.Name = "ComboBox152"
        Me.ComboBox152.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox152.TabIndex = 608
        Me.ComboBox152.Tag = ""
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label166.Location = New System.Drawing.Point(550, 56)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(29, 12)
        Me.Label166.TabIndex = 611
        Me.Label166.Text = "名称"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label167.Location = New System.Drawing.Point(148, 58)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(29, 12)
        Me.Label167.TabIndex = 599
        Me.Label167.Text = "名称"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label168.Location = New System.Drawing.Point(148, 30)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(29, 12)
        Me.Label168.TabIndex = 597
        Me.Label168.Text = "分類"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label169.Location = New System.Drawing.Point(550, 28)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(29, 12)
        Me.Label169.TabIndex = 609
        Me.Label169.Text = "分類"
        '
        'ComboBox153
        '
        Me.ComboBox153.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox153.FormattingEnabled = True
        Me.ComboBox153.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox153.Name = "ComboBox153"
        Me.ComboBox153.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox153.TabIndex = 610
        Me.ComboBox153.Tag = ""
        '
        'ComboBox154
        '
        Me.ComboBox154.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox154.FormattingEnabled = True
        Me.ComboBox154.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox154.Name = "ComboBox154"
        Me.ComboBox154.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox154.TabIndex = 598
        Me.ComboBox154.Tag = ""
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage12.Controls.Add(Me.GroupBox31)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(906, 379)
        Me.TabPage12.TabIndex = 1
        Me.TabPage12.Text = "予防給付"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label170)
        Me.GroupBox31.Controls.Add(Me.ComboBox155)
        Me.GroupBox31.Controls.Add(Me.Label171)
        Me.GroupBox31.Controls.Add(Me.Label172)
        Me.GroupBox31.Controls.Add(Me.Label173)
        Me.GroupBox31.Controls.Add(Me.ComboBox156)
        Me.GroupBox31.Controls.Add(Me.ComboBox157)
        Me.GroupBox31.Controls.Add(Me.ComboBox158)
        Me.GroupBox31.Controls.Add(Me.ComboBox159)
        Me.GroupBox31.Controls.Add(Me.ComboBox160)
        Me.GroupBox31.Controls.Add(Me.Label174)
        Me.GroupBox31.Controls.Add(Me.Label175)
        Me.GroupBox31.Controls.Add(Me.Label176)
        Me.GroupBox31.Controls.Add(Me.Label177)
        Me.GroupBox31.Controls.Add(Me.ComboBox161)
        Me.GroupBox31.Controls.Add(Me.ComboBox162)
        Me.GroupBox31.Controls.Add(Me.ComboBox163)
        Me.GroupBox31.Controls.Add(Me.ComboBox164)
        Me.GroupBox31.Controls.Add(Me.Label178)
        Me.GroupBox31.Controls.Add(Me.Label179)
    End Sub

End Class
