Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.GroupBox25.Controls.Add(Me.ComboBox85)
        Me.GroupBox25.Controls.Add(Me.ComboBox86)
        Me.GroupBox25.Controls.Add(Me.ComboBox87)
        Me.GroupBox25.Controls.Add(Me.ComboBox88)
        Me.GroupBox25.Controls.Add(Me.Label100)
        Me.GroupBox25.Controls.Add(Me.Label101)
        Me.GroupBox25.Controls.Add(Me.Label102)
        Me.GroupBox25.Controls.Add(Me.Label103)
        Me.GroupBox25.Controls.Add(Me.ComboBox89)
        Me.GroupBox25.Controls.Add(Me.ComboBox90)
        Me.GroupBox25.Controls.Add(Me.ComboBox91)
        Me.GroupBox25.Controls.Add(Me.ComboBox92)
        Me.GroupBox25.Controls.Add(Me.Label104)
        Me.GroupBox25.Controls.Add(Me.Label105)
        Me.GroupBox25.Controls.Add(Me.Label106)
        Me.GroupBox25.Controls.Add(Me.Label107)
        Me.GroupBox25.Controls.Add(Me.ComboBox93)
        Me.GroupBox25.Controls.Add(Me.ComboBox94)
        Me.GroupBox25.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox25.TabIndex = 616
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(14, 30)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(29, 12)
        Me.Label95.TabIndex = 593
        Me.Label95.Text = "分類"
        '
        'ComboBox83
        '
        Me.ComboBox83.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox83.FormattingEnabled = True
        Me.ComboBox83.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox83.Name = "ComboBox83"
        Me.ComboBox83.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox83.TabIndex = 604
        Me.ComboBox83.Tag = ""
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(282, 58)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(29, 12)
        Me.Label96.TabIndex = 603
        Me.Label96.Text = "名称"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(684, 56)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(29, 12)
        Me.Label98.TabIndex = 615
        Me.Label98.Text = "名称"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(416, 30)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(29, 12)
        Me.Label99.TabIndex = 605
        Me.Label99.Text = "分類"
        '
        'ComboBox84
        '
        Me.ComboBox84.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox84.FormattingEnabled = True
        Me.ComboBox84.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox84.Name = "ComboBox84"
        Me.ComboBox84.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox84.TabIndex = 592
        Me.ComboBox84.Tag = ""
        '
        'ComboBox85
        '
        Me.ComboBox85.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox85.FormattingEnabled = True
        Me.ComboBox85.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox85.Name = "ComboBox85"
        Me.ComboBox85.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox85.TabIndex = 602
        Me.ComboBox85.Tag = ""
        '
        'ComboBox86
        '
        Me.ComboBox86.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox86.FormattingEnabled = True
        Me.ComboBox86.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox86.Name = "ComboBox86"
        Me.ComboBox86.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox86.TabIndex = 614
        Me.ComboBox86.Tag = ""
        '
        'ComboBox87
        '
        Me.ComboBox87.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox87.FormattingEnabled = True
        Me.ComboBox87.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox87.Name = "ComboBox87"
        Me.ComboBox87.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox87.TabIndex = 606
        Me.ComboBox87.Tag = ""
        '
        'ComboBox88
        '
        Me.ComboBox88.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox88.FormattingEnabled = True
        Me.ComboBox88.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox88.Name = "ComboBox88"
        Me.ComboBox88.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox88.TabIndex = 594
        Me.ComboBox88.Tag = ""
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(282, 30)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(29, 12)
        Me.Label100.TabIndex = 601
        Me.Label100.Text = "分類"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(684, 28)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(29, 12)
        Me.Label101.TabIndex = 613
        Me.Label101.Text = "分類"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(416, 56)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(29, 12)
        Me.Label102.TabIndex = 607
        Me.Label102.Text = "名称"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(14, 56)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(29, 12)
        Me.Label103.TabIndex = 595
        Me.Label103.Text = "名称"
        '
        'ComboBox89
        '
        Me.ComboBox89.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox89.FormattingEnabled = True
        Me.ComboBox89.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox89.Name = "ComboBox89"
        Me.ComboBox89.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox89.TabIndex = 600
        Me.ComboBox89.Tag = ""
        '
        'ComboBox90
        '
        Me.ComboBox90.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox90.FormattingEnabled = True
        Me.ComboBox90.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox90.Name = "ComboBox90"
        Me.ComboBox90.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox90.TabIndex = 612
        Me.ComboBox90.Tag = ""
        '
        'ComboBox91
        '
        Me.ComboBox91.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox91.FormattingEnabled = True
        Me.ComboBox91.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox91.Name = "ComboBox91"
        Me.ComboBox91.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox91.TabIndex = 608
        Me.ComboBox91.Tag = ""
        '
        'ComboBox92
        '
        Me.ComboBox92.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox92.FormattingEnabled = True
        Me.ComboBox92.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox92.Name = "ComboBox92"
        Me.ComboBox92.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox92.TabIndex = 596
        Me.ComboBox92.Tag = ""
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(148, 58)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(29, 12)
        Me.Label104.TabIndex = 599
        Me.Label104.Text = "名称"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(550, 56)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(29, 12)
        Me.Label105.TabIndex = 611
        Me.Label105.Text = "名称"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(550, 28)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(29, 12)
        Me.Label106.TabIndex = 609
        Me.Label106.Text = "分類"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(148, 30)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(29, 12)
        Me.Label107.TabIndex = 597
        Me.Label107.Text = "分類"
        '
        'ComboBox93
        '
        Me.ComboBox93.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox93.FormattingEnabled = True
        Me.ComboBox93.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox93.Name = "ComboBox93"
        Me.ComboBox93.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox93.TabIndex = 598
        Me.ComboBox93.Tag = ""
        '
        'ComboBox94
        '
        Me.ComboBox94.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox94.FormattingEnabled = True
        Me.ComboBox94.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox94.Name = "ComboBox94"
        Me.ComboBox94.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox94.TabIndex = 610
        Me.ComboBox94.Tag = ""
        '
        '通所介護
        '
        Me.通所介護.Controls.Add(Me.TabControl6)
        Me.通所介護.Location = New System.Drawing.Point(4, 22)
        Me.通所介護.Name = "通所介護"
        Me.通所介護.Size = New System.Drawing.Size(928, 456)
        Me.通所介護.TabIndex = 6
        Me.通所介護.Text = "通所介護"
        '
        'TabControl6
        '
        Me.TabControl6.Controls.Add(Me.TabPage7)
        Me.TabControl6.Controls.Add(Me.TabPage8)
        Me.TabControl6.Controls.Add(Me.TabPage21)
        Me.TabControl6.Location = New System.Drawing.Point(8, 10)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(914, 405)
        Me.TabControl6.TabIndex = 594
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.GroupBox63)
        Me.TabPage7.Controls.Add(Me.GroupBox44)
        Me.TabPage7.Controls.Add(Me.GroupBox26)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(906, 379)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "介護給付"
        '
        'GroupBox63
        '
        Me.GroupBox63.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox63.Controls.Add(Me.Label353)
        Me.GroupBox63.Controls.Add(Me.Label354)
        Me.GroupBox63.Controls.Add(Me.RadioButton16)
        Me.GroupBox63.Controls.Add(Me.RadioButton17)
        Me.GroupBox63.Location = New System.Drawing.Point(15, 182)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(434, 71)
        Me.GroupBox63.TabIndex = 368
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "提供時間区切りの扱い"
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(48, 49)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(311, 12)
        Me.Label353.TabIndex = 360
        Me.Label353.Text = "サービス提供時間の指定の際、区切り時間の扱いを切替えます。"
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(191, 27)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(167, 12)
        Me.Label354.TabIndex = 359
        Me.Label354.Text = "例）　９：００ ～ １０：００ → ５９分"
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(97, 23)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton16.TabIndex = 2
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "時間区切り_15_未満_以上,varchar,16,2.以上"
        Me.RadioButton16.Text = "以上"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(26, 23)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton17.TabIndex = 1
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "時間区切り_15_未満_以上,varchar,16,1.未満"
        Me.RadioButton17.Text = "未満"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox44.Controls.Add(Me.Panel3)
        Me.GroupBox44.Controls.Add(Me.chk栄養マネジメント加算)
        Me.GroupBox44.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.GroupBox44.Controls.Add(Me.chk口腔機能向上加算)
        Me.GroupBox44.Controls.Add(Me.Label257)
        Me.GroupBox44.Controls.Add(Me.CheckBox10)
        Me.GroupBox44.Controls.Add(Me.Label258)
        Me.GroupBox44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox44.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox44.TabIndex = 237
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "サービス詳細の初期値"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton9)
        Me.Panel3.Controls.Add(Me.Label256)
        Me.Panel3.Controls.Add(Me.radio個別機能訓練加算_Ⅱ)
        Me.Panel3.Controls.Add(Me.radio個別機能訓練加算_Ⅰ)
        Me.Panel3.Controls.Add(Me.radio個別機能訓練加算_なし)
        Me.Panel3.Location = New System.Drawing.Point(24, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(360, 20)
        Me.Panel3.TabIndex = 631
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(277, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton9.TabIndex = 391
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "通所_15_機能訓練,varchar,10,5.ⅠとⅡ"
        Me.RadioButton9.Text = "加算ⅠとⅡ"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(2, 5)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(101, 12)
        Me.Label256.TabIndex = 390
        Me.Label256.Text = "個別機能訓練加算"
        '
        'radio個別機能訓練加算_Ⅱ
        '
        Me.radio個別機能訓練加算_Ⅱ.AutoSize = True
        Me.radio個別機能訓練加算_Ⅱ.Location = New System.Drawing.Point(212, 3)
        Me.radio個別機能訓練加算_Ⅱ.Name = "radio個別機能訓練加算_Ⅱ"
        Me.radio個別機能訓練加算_Ⅱ.Size = New System.Drawing.Size(59, 16)
        Me.radio個別機能訓練加算_Ⅱ.TabIndex = 2
        Me.radio個別機能訓練加算_Ⅱ.TabStop = True
        Me.radio個別機能訓練加算_Ⅱ.Tag = "通所_15_機能訓練,varchar,10,4.Ⅱ"
        Me.radio個別機能訓練加算_Ⅱ.Text = "加算Ⅱ"
        Me.radio個別機能訓練加算_Ⅱ.UseVisualStyleBackColor = True
        '
        'radio個別機能訓練加算_Ⅰ
        '
        Me.radio個別機能訓練加算_Ⅰ.AutoSize = True
        Me.radio個別機能訓練加算_Ⅰ.Location = New System.Drawing.Point(149, 3)
        Me.radio個別機能訓練加算_Ⅰ.Name = "radio個別機能訓練加算_Ⅰ"
        Me.radio個別機能訓練加算_Ⅰ.Size = New System.Drawing.Size(59, 16)
        Me.radio個別機能訓練加算_Ⅰ.TabIndex = 1
        Me.radio個別機能訓練加算_Ⅰ.TabStop = True
        Me.radio個別機能訓練加算_Ⅰ.Tag = "通所_15_機能訓練,varchar,10,3.Ⅰ"
        Me.radio個別機能訓練加算_Ⅰ.Text = "加算Ⅰ"
        Me.radio個別機能訓練加算_Ⅰ.UseVisualStyleBackColor = True
        '
        'radio個別機能訓練加算_なし
        '
        Me.radio個別機能訓練加算_なし.AutoSize = True
        Me.radio個別機能訓練加算_なし.Location = New System.Drawing.Point(106, 3)
        Me.radio個別機能訓練加算_なし.Name = "radio個別機能訓練加算_なし"
        Me.radio個別機能訓練加算_なし.Size = New System.Drawing.Size(42, 16)
        Me.radio個別機能訓練加算_なし.TabIndex = 0
        Me.radio個別機能訓練加算_なし.TabStop = True
        Me.radio個別機能訓練加算_なし.Tag = "通所_15_機能訓練,varchar,10,1.なし"
        Me.radio個別機能訓練加算_なし.Text = "なし"
        Me.radio個別機能訓練加算_なし.UseVisualStyleBackColor = True
        '
        'chk栄養マネジメント加算
        '
        Me.chk栄養マネジメント加算.AutoSize = True
        Me.chk栄養マネジメント加算.BackColor = System.Drawing.Color.Transparent
        Me.chk栄養マネジメント加算.Location = New System.Drawing.Point(474, 24)
        Me.chk栄養マネジメント加算.Name = "chk栄養マネジメント加算"
        Me.chk栄養マネジメント加算.Size = New System.Drawing.Size(96, 16)
        Me.chk栄養マネジメント加算.TabIndex = 627
        Me.chk栄養マネジメント加算.Tag = "通所_15_栄養改善,varchar,10,2.あり"
        Me.chk栄養マネジメント加算.Text = "栄養改善加算"
        Me.chk栄養マネジメント加算.UseVisualStyleBackColor = False
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.BackColor = System.Drawing.Color.Transparent
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(273, 24)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.Size = New System.Drawing.Size(180, 16)
        Me.chk若年性認知症ケア加算.TabIndex = 626
        Me.chk若年性認知症ケア加算.Tag = "通所_15_若年性認知症利用者受入加算,varchar,10,2.あり"
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        Me.chk若年性認知症ケア加算.UseVisualStyleBackColor = False
        '
        'chk口腔機能向上加算
        '
        Me.chk口腔機能向上加算.AutoSize = True
        Me.chk口腔機能向上加算.BackColor = System.Drawing.Color.Transparent
        Me.chk口腔機能向上加算.Location = New System.Drawing.Point(474, 44)
        Me.chk口腔機能向上加算.Name = "chk口腔機能向上加算"
        Me.chk口腔機能向上加算.Size = New System.Drawing.Size(120, 16)
        Me.chk口腔機能向上加算.TabIndex = 628
        Me.chk口腔機能向上加算.Tag = "通所_15_口腔機能向上,varchar,10,2.あり"
        Me.chk口腔機能向上加算.Text = "口腔機能向上加算"
        Me.chk口腔機能向上加算.UseVisualStyleBackColor = False
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.BackColor = System.Drawing.Color.Transparent
        Me.Label257.ForeColor = System.Drawing.Color.Green
        Me.Label257.Location = New System.Drawing.Point(595, 45)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(71, 12)
        Me.Label257.TabIndex = 630
        Me.Label257.Text = "（月2回限度）"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(24, 24)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox10.TabIndex = 0
        Me.CheckBox10.Tag = "通所_入浴,varchar,16,2.あり"
        Me.CheckBox10.Text = "入浴介助加算"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.BackColor = System.Drawing.Color.Transparent
        Me.Label258.ForeColor = System.Drawing.Color.Green
        Me.Label258.Location = New System.Drawing.Point(595, 25)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(71, 12)
        Me.Label258.TabIndex = 629
        Me.Label258.Text = "（月2回限度）"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label108)
        Me.GroupBox26.Controls.Add(Me.ComboBox95)
        Me.GroupBox26.Controls.Add(Me.Label109)
        Me.GroupBox26.Controls.Add(Me.Label110)
        Me.GroupBox26.Controls.Add(Me.ComboBox96)
        Me.GroupBox26.Controls.Add(Me.Label111)
        Me.GroupBox26.Controls.Add(Me.ComboBox97)
        Me.GroupBox26.Controls.Add(Me.ComboBox98)
        Me.GroupBox26.Controls.Add(Me.ComboBox99)
        Me.GroupBox26.Controls.Add(Me.ComboBox100)
        Me.GroupBox26.Controls.Add(Me.Label112)
        Me.GroupBox26.Controls.Add(Me.Label113)
        Me.GroupBox26.Controls.Add(Me.Label114)
        Me.GroupBox26.Controls.Add(Me.Label115)
        Me.GroupBox26.Controls.Add(Me.ComboBox101)
        Me.GroupBox26.Controls.Add(Me.ComboBox102)
        Me.GroupBox26.Controls.Add(Me.ComboBox103)
        Me.GroupBox26.Controls.Add(Me.ComboBox104)
        Me.GroupBox26.Controls.Add(Me.Label116)
        Me.GroupBox26.Controls.Add(Me.Label117)
        Me.GroupBox26.Controls.Add(Me.Label118)
        Me.GroupBox26.Controls.Add(Me.Label119)
        Me.GroupBox26.Controls.Add(Me.ComboBox105)
        Me.GroupBox26.Controls.Add(Me.ComboBox106)
        Me.GroupBox26.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox26.TabIndex = 235
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(14, 30)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(29, 12)
        Me.Label108.TabIndex = 593
        Me.Label108.Text = "分類"
        '
        'ComboBox95
        '
        Me.ComboBox95.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox95.FormattingEnabled = True
        Me.ComboBox95.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox95.Name = "ComboBox95"
        Me.ComboBox95.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox95.TabIndex = 604
        Me.ComboBox95.Tag = ""
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(684, 56)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(29, 12)
        Me.Label109.TabIndex = 615
        Me.Label109.Text = "名称"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(282, 58)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(29, 12)
        Me.Label110.TabIndex = 603
        Me.Label110.Text = "名称"
        '
        'ComboBox96
        '
        Me.ComboBox96.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox96.FormattingEnabled = True
        Me.ComboBox96.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox96.Name = "ComboBox96"
        Me.ComboBox96.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox96.TabIndex = 592
        Me.ComboBox96.Tag = ""
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(416, 30)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(29, 12)
        Me.Label111.TabIndex = 605
        Me.Label111.Text = "分類"
        '
        'ComboBox97
        '
        Me.ComboBox97.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox97.FormattingEnabled = True
        Me.ComboBox97.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox97.Name = "ComboBox97"
        Me.ComboBox97.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox97.TabIndex = 614
        Me.ComboBox97.Tag = ""
        '
        'ComboBox98
        '
        Me.ComboBox98.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox98.FormattingEnabled = True
        Me.ComboBox98.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox98.Name = "ComboBox98"
        Me.ComboBox98.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox98.TabIndex = 602
        Me.ComboBox98.Tag = ""
        '
        'ComboBox99
        '
        Me.ComboBox99.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox99.FormattingEnabled = True
        Me.ComboBox99.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox99.Name = "ComboBox99"
        Me.ComboBox99.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox99.TabIndex = 594
        Me.ComboBox99.Tag = ""
        '
        'ComboBox100
        '
        Me.ComboBox100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox100.FormattingEnabled = True
        Me.ComboBox100.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox100.Name = "ComboBox100"
        Me.ComboBox100.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox100.TabIndex = 606
        Me.ComboBox100.Tag = ""
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(684, 28)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(29, 12)
        Me.Label112.TabIndex = 613
        Me.Label112.Text = "分類"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(282, 30)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(29, 12)
        Me.Label113.TabIndex = 601
        Me.Label113.Text = "分類"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(14, 56)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(29, 12)
        Me.Label114.TabIndex = 595
        Me.Label114.Text = "名称"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(416, 56)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(29, 12)
        Me.Label115.TabIndex = 607
        Me.Label115.Text = "名称"
        '
        'ComboBox101
        '
        Me.ComboBox101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox101.FormattingEnabled = True
        Me.ComboBox101.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox101.Name = "ComboBox101"
        Me.ComboBox101.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox101.TabIndex = 612
        Me.ComboBox101.Tag = ""
        '
        'ComboBox102
        '
        Me.ComboBox102.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox102.FormattingEnabled = True
        Me.ComboBox102.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox102.Name = "ComboBox102"
        Me.ComboBox102.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox102.TabIndex = 600
        Me.ComboBox102.Tag = ""
        '
        'ComboBox103
        '
        Me.ComboBox103.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox103.FormattingEnabled = True
        Me.ComboBox103.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox103.Name = "ComboBox103"
        Me.ComboBox103.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox103.TabIndex = 596
        Me.ComboBox103.Tag = ""
        '
        'ComboBox104
        '
        Me.ComboBox104.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox104.FormattingEnabled = True
        Me.ComboBox104.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox104.Name = "ComboBox104"
        Me.ComboBox104.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox104.TabIndex = 608
        Me.ComboBox104.Tag = ""
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label116.Location = New System.Drawing.Point(550, 56)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(29, 12)
        Me.Label116.TabIndex = 611
        Me.Label116.Text = "名称"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(148, 58)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(29, 12)
        Me.Label117.TabIndex = 599
        Me.Label117.Text = "名称"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(148, 30)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(29, 12)
        Me.Label118.TabIndex = 597
        Me.Label118.Text = "分類"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(550, 28)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(29, 12)
        Me.Label119.TabIndex = 609
        Me.Label119.Text = "分類"
        '
        'ComboBox105
        '
        Me.ComboBox105.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox105.FormattingEnabled = True
        Me.ComboBox105.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox105.Name = "ComboBox105"
        Me.ComboBox105.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox105.TabIndex = 610
        Me.ComboBox105.Tag = ""
        '
        'ComboBox106
        '
        Me.ComboBox106.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox106.FormattingEnabled = True
        Me.ComboBox106.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox106.Name = "ComboBox106"
        Me.ComboBox106.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox106.TabIndex = 598
        Me.ComboBox106.Tag = ""
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage8.Controls.Add(Me.GroupBox45)
        Me.TabPage8.Controls.Add(Me.GroupBox27)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(906, 379)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "予防給付"
        '
        'GroupBox45
        '
        Me.GroupBox45.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox45.Controls.Add(Me.CheckBox7)
        Me.GroupBox45.Controls.Add(Me.CheckBox9)
        Me.GroupBox45.Controls.Add(Me.CheckBox18)
        Me.GroupBox45.Controls.Add(Me.CheckBox19)
        Me.GroupBox45.Controls.Add(Me.CheckBox17)
        Me.GroupBox45.Controls.Add(Me.CheckBox16)
        Me.GroupBox45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox45.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox45.TabIndex = 617
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "サービス詳細の初期値"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox7.Location = New System.Drawing.Point(552, 43)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox7.TabIndex = 624
        Me.CheckBox7.Tag = "通所_65_事業所評価,varchar,10,2.あり"
        Me.CheckBox7.Text = "事業所評価加算"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(350, 43)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox9.TabIndex = 4
        Me.CheckBox9.Tag = "通所_65_若年性認知症利用者受入加算,varchar,16,2.あり"
        Me.CheckBox9.Text = "若年性認知症利用者受入加算"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(191, 43)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(110, 16)
        Me.CheckBox18.TabIndex = 0
        Me.CheckBox18.Tag = "通所_65_グループ活動加算,varchar,16,2.該当"
        Me.CheckBox18.Text = "グループ活動加算"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(191, 24)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox19.TabIndex = 3
        Me.CheckBox19.Tag = "通所_65_口腔機能向上,varchar,16,2.該当"
        Me.CheckBox19.Text = "口腔機能向上加算"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(24, 24)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox17.TabIndex = 1
        Me.CheckBox17.Tag = "通所_65_運動器機能向上,varchar,16,2.該当"
        Me.CheckBox17.Text = "運動器機能向上加算"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(24, 43)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox16.TabIndex = 2
        Me.CheckBox16.Tag = "通所_65_栄養改善,varchar,16,2.該当"
        Me.CheckBox16.Text = "栄養改善加算"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label120)
        Me.GroupBox27.Controls.Add(Me.ComboBox107)
        Me.GroupBox27.Controls.Add(Me.Label121)
        Me.GroupBox27.Controls.Add(Me.Label122)
        Me.GroupBox27.Controls.Add(Me.Label123)
        Me.GroupBox27.Controls.Add(Me.ComboBox108)
        Me.GroupBox27.Controls.Add(Me.ComboBox109)
        Me.GroupBox27.Controls.Add(Me.ComboBox110)
        Me.GroupBox27.Controls.Add(Me.ComboBox111)
        Me.GroupBox27.Controls.Add(Me.ComboBox112)
        Me.GroupBox27.Controls.Add(Me.Label124)
        Me.GroupBox27.Controls.Add(Me.Label125)
        Me.GroupBox27.Controls.Add(Me.Label126)
        Me.GroupBox27.Controls.Add(Me.Label127)
        Me.GroupBox27.Controls.Add(Me.ComboBox113)
        Me.GroupBox27.Controls.Add(Me.ComboBox114)
        Me.GroupBox27.Controls.Add(Me.ComboBox115)
        Me.GroupBox27.Controls.Add(Me.ComboBox116)
        Me.GroupBox27.Controls.Add(Me.Label130)
        Me.GroupBox27.Controls.Add(Me.Label131)
        Me.GroupBox27.Controls.Add(Me.Label132)
        Me.GroupBox27.Controls.Add(Me.Label133)
        Me.GroupBox27.Controls.Add(Me.ComboBox117)
        Me.GroupBox27.Controls.Add(Me.ComboBox118)
        Me.GroupBox27.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox27.TabIndex = 616
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label120.Location = New System.Drawing.Point(14, 30)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(29, 12)
        Me.Label120.TabIndex = 593
        Me.Label120.Text = "分類"
        '
        'ComboBox107
        '
        Me.ComboBox107.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox107.FormattingEnabled = True
        Me.ComboBox107.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox107.Name = "ComboBox107"
        Me.ComboBox107.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox107.TabIndex = 604
        Me.ComboBox107.Tag = ""
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(282, 58)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(29, 12)
        Me.Label121.TabIndex = 603
        Me.Label121.Text = "名称"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label122.Location = New System.Drawing.Point(684, 56)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(29, 12)
        Me.Label122.TabIndex = 615
        Me.Label122.Text = "名称"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(416, 30)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(29, 12)
        Me.Label123.TabIndex = 605
        Me.Label123.Text = "分類"
        '
        'ComboBox108
        '
        Me.ComboBox108.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox108.FormattingEnabled = True
        Me.ComboBox108.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox108.Name = "ComboBox108"
        Me.ComboBox108.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox108.TabIndex = 592
        Me.ComboBox108.Tag = ""
        '
        'ComboBox109
        '
        Me.ComboBox109.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox109.FormattingEnabled = True
        Me.ComboBox109.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox109.Name = "ComboBox109"
        Me.ComboBox109.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox109.TabIndex = 602
        Me.ComboBox109.Tag = ""
        '
        'ComboBox110
        '
        Me.ComboBox110.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox110.FormattingEnabled = True
        Me.ComboBox110.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox110.Name = "ComboBox110"
        Me.ComboBox110.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox110.TabIndex = 614
        Me.ComboBox110.Tag = ""
        '
        'ComboBox111
        '
        Me.ComboBox111.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox111.FormattingEnabled = True
        Me.ComboBox111.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox111.Name = "ComboBox111"
        Me.ComboBox111.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox111.TabIndex = 606
        Me.ComboBox111.Tag = ""
        '
        'ComboBox112
        '
        Me.ComboBox112.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox112.FormattingEnabled = True
        Me.ComboBox112.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox112.Name = "ComboBox112"
        Me.ComboBox112.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox112.TabIndex = 594
        Me.ComboBox112.Tag = ""
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label124.Location = New System.Drawing.Point(282, 30)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(29, 12)
        Me.Label124.TabIndex = 601
        Me.Label124.Text = "分類"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(684, 28)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(29, 12)
        Me.Label125.TabIndex = 613
        Me.Label125.Text = "分類"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(416, 56)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(29, 12)
        Me.Label126.TabIndex = 607
        Me.Label126.Text = "名称"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(14, 56)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(29, 12)
        Me.Label127.TabIndex = 595
        Me.Label127.Text = "名称"
        '
        'ComboBox113
        '
        Me.ComboBox113.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox113.FormattingEnabled = True
        Me.ComboBox113.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox113.Name = "ComboBox113"
        Me.ComboBox113.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox113.TabIndex = 600
        Me.ComboBox113.Tag = ""
        '
        'ComboBox114
        '
        Me.ComboBox114.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox114.FormattingEnabled = True
        Me.ComboBox114.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox114.Name = "ComboBox114"
        Me.ComboBox114.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox114.TabIndex = 612
        Me.ComboBox114.Tag = ""
        '
        'ComboBox115
        '
        Me.ComboBox115.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox115.FormattingEnabled = True
        Me.ComboBox115.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox115.Name = "ComboBox115"
        Me.ComboBox115.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox115.TabIndex = 608
        Me.ComboBox115.Tag = ""
        '
        'ComboBox116
        '
        Me.ComboBox116.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox116.FormattingEnabled = True
        Me.ComboBox116.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox116.Name = "ComboBox116"
        Me.ComboBox116.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox116.TabIndex = 596
        Me.ComboBox116.Tag = ""
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(148, 58)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(29, 12)
        Me.Label130.TabIndex = 599
        Me.Label130.Text = "名称"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(550, 56)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(29, 12)
        Me.Label131.TabIndex = 611
        Me.Label131.Text = "名称"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(550, 28)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(29, 12)
        Me.Label132.TabIndex = 609
        Me.Label132.Text = "分類"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(148, 30)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(29, 12)
        Me.Label133.TabIndex = 597
        Me.Label133.Text = "分類"
        '
        'ComboBox117
        '
        Me.ComboBox117.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox117.FormattingEnabled = True
        Me.ComboBox117.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox117.Name = "ComboBox117"
        Me.ComboBox117.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox117.TabIndex = 598
        Me.ComboBox117.Tag = ""
        '
        'ComboBox118
        '
        Me.ComboBox118.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox118.FormattingEnabled = True
        Me.ComboBox118.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox118.Name = "ComboBox118"
        Me.ComboBox118.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox118.TabIndex = 610
        Me.ComboBox118.Tag = ""
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.TreeView1)
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(906, 379)
        Me.TabPage21.TabIndex = 2
        Me.TabPage21.Text = "通所日付別設定"
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(24, 25)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(418, 335)
        Me.TreeView1.TabIndex = 1
        '
        '通所リハビリ
        '
        Me.通所リハビリ.Controls.Add(Me.TabControl7)
        Me.通所リハビリ.Location = New System.Drawing.Point(4, 22)
        Me.通所リハビリ.Name = "通所リハビリ"
        Me.通所リハビリ.Size = New System.Drawing.Size(928, 456)
        Me.通所リハビリ.TabIndex = 7
        Me.通所リハビリ.Text = "通所リハビリ"
        '
        'TabControl7
        '
        Me.TabControl7.Controls.Add(Me.TabPage9)
        Me.TabControl7.Controls.Add(Me.TabPage10)
        Me.TabControl7.Location = New System.Drawing.Point(8, 10)
    End Sub

End Class
