Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'Label376
        '
        Me.Label376.Location = New System.Drawing.Point(150, 21)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(29, 12)
        Me.Label376.TabIndex = 597
        Me.Label376.Text = "分類"
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label377.Location = New System.Drawing.Point(150, 47)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(29, 12)
        Me.Label377.TabIndex = 599
        Me.Label377.Text = "名称"
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label378.Location = New System.Drawing.Point(418, 21)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(29, 12)
        Me.Label378.TabIndex = 605
        Me.Label378.Text = "分類"
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label379.Location = New System.Drawing.Point(552, 47)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(29, 12)
        Me.Label379.TabIndex = 611
        Me.Label379.Text = "名称"
        '
        'ComboBox305
        '
        Me.ComboBox305.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox305.FormattingEnabled = True
        Me.ComboBox305.Location = New System.Drawing.Point(715, 43)
        Me.ComboBox305.Name = "ComboBox305"
        Me.ComboBox305.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox305.TabIndex = 614
        Me.ComboBox305.Tag = ""
        '
        'ComboBox306
        '
        Me.ComboBox306.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox306.FormattingEnabled = True
        Me.ComboBox306.Location = New System.Drawing.Point(581, 17)
        Me.ComboBox306.Name = "ComboBox306"
        Me.ComboBox306.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox306.TabIndex = 608
        Me.ComboBox306.Tag = ""
        '
        'ComboBox307
        '
        Me.ComboBox307.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox307.FormattingEnabled = True
        Me.ComboBox307.Location = New System.Drawing.Point(313, 43)
        Me.ComboBox307.Name = "ComboBox307"
        Me.ComboBox307.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox307.TabIndex = 602
        Me.ComboBox307.Tag = ""
        '
        'ComboBox308
        '
        Me.ComboBox308.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox308.FormattingEnabled = True
        Me.ComboBox308.Location = New System.Drawing.Point(179, 17)
        Me.ComboBox308.Name = "ComboBox308"
        Me.ComboBox308.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox308.TabIndex = 596
        Me.ComboBox308.Tag = ""
        '
        'ComboBox309
        '
        Me.ComboBox309.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox309.FormattingEnabled = True
        Me.ComboBox309.Location = New System.Drawing.Point(45, 43)
        Me.ComboBox309.Name = "ComboBox309"
        Me.ComboBox309.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox309.TabIndex = 594
        Me.ComboBox309.Tag = ""
        '
        'ComboBox310
        '
        Me.ComboBox310.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox310.FormattingEnabled = True
        Me.ComboBox310.Location = New System.Drawing.Point(313, 17)
        Me.ComboBox310.Name = "ComboBox310"
        Me.ComboBox310.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox310.TabIndex = 600
        Me.ComboBox310.Tag = ""
        '
        'ComboBox311
        '
        Me.ComboBox311.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox311.FormattingEnabled = True
        Me.ComboBox311.Location = New System.Drawing.Point(447, 43)
        Me.ComboBox311.Name = "ComboBox311"
        Me.ComboBox311.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox311.TabIndex = 606
        Me.ComboBox311.Tag = ""
        '
        'ComboBox312
        '
        Me.ComboBox312.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox312.FormattingEnabled = True
        Me.ComboBox312.Location = New System.Drawing.Point(715, 17)
        Me.ComboBox312.Name = "ComboBox312"
        Me.ComboBox312.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox312.TabIndex = 612
        Me.ComboBox312.Tag = ""
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label380.Location = New System.Drawing.Point(686, 21)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(29, 12)
        Me.Label380.TabIndex = 613
        Me.Label380.Text = "分類"
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label381.Location = New System.Drawing.Point(418, 47)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(29, 12)
        Me.Label381.TabIndex = 607
        Me.Label381.Text = "名称"
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label382.Location = New System.Drawing.Point(284, 21)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(29, 12)
        Me.Label382.TabIndex = 601
        Me.Label382.Text = "分類"
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label383.Location = New System.Drawing.Point(16, 47)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(29, 12)
        Me.Label383.TabIndex = 595
        Me.Label383.Text = "名称"
        '
        'GroupBox48
        '
        Me.GroupBox48.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox48.Controls.Add(Me.ComboBox265)
        Me.GroupBox48.Controls.Add(Me.Label306)
        Me.GroupBox48.Controls.Add(Me.ComboBox266)
        Me.GroupBox48.Controls.Add(Me.ComboBox267)
        Me.GroupBox48.Controls.Add(Me.ComboBox268)
        Me.GroupBox48.Controls.Add(Me.Label307)
        Me.GroupBox48.Controls.Add(Me.Label308)
        Me.GroupBox48.Controls.Add(Me.Label309)
        Me.GroupBox48.Controls.Add(Me.Label310)
        Me.GroupBox48.Controls.Add(Me.Label311)
        Me.GroupBox48.Controls.Add(Me.Label312)
        Me.GroupBox48.Controls.Add(Me.Label313)
        Me.GroupBox48.Controls.Add(Me.ComboBox269)
        Me.GroupBox48.Controls.Add(Me.ComboBox270)
        Me.GroupBox48.Controls.Add(Me.ComboBox271)
        Me.GroupBox48.Controls.Add(Me.ComboBox272)
        Me.GroupBox48.Controls.Add(Me.ComboBox273)
        Me.GroupBox48.Controls.Add(Me.ComboBox274)
        Me.GroupBox48.Controls.Add(Me.ComboBox275)
        Me.GroupBox48.Controls.Add(Me.ComboBox276)
        Me.GroupBox48.Controls.Add(Me.Label314)
        Me.GroupBox48.Controls.Add(Me.Label315)
        Me.GroupBox48.Controls.Add(Me.Label316)
        Me.GroupBox48.Controls.Add(Me.Label317)
        Me.GroupBox48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox48.Location = New System.Drawing.Point(16, 169)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(829, 70)
        Me.GroupBox48.TabIndex = 618
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "訪問サービス"
        '
        'ComboBox265
        '
        Me.ComboBox265.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox265.FormattingEnabled = True
        Me.ComboBox265.Location = New System.Drawing.Point(45, 17)
        Me.ComboBox265.Name = "ComboBox265"
        Me.ComboBox265.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox265.TabIndex = 592
        Me.ComboBox265.Tag = ""
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label306.Location = New System.Drawing.Point(16, 21)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(29, 12)
        Me.Label306.TabIndex = 593
        Me.Label306.Text = "分類"
        '
        'ComboBox266
        '
        Me.ComboBox266.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox266.FormattingEnabled = True
        Me.ComboBox266.Location = New System.Drawing.Point(179, 43)
        Me.ComboBox266.Name = "ComboBox266"
        Me.ComboBox266.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox266.TabIndex = 598
        Me.ComboBox266.Tag = ""
        '
        'ComboBox267
        '
        Me.ComboBox267.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox267.FormattingEnabled = True
        Me.ComboBox267.Location = New System.Drawing.Point(447, 17)
        Me.ComboBox267.Name = "ComboBox267"
        Me.ComboBox267.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox267.TabIndex = 604
        Me.ComboBox267.Tag = ""
        '
        'ComboBox268
        '
        Me.ComboBox268.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox268.FormattingEnabled = True
        Me.ComboBox268.Location = New System.Drawing.Point(581, 43)
        Me.ComboBox268.Name = "ComboBox268"
        Me.ComboBox268.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox268.TabIndex = 610
        Me.ComboBox268.Tag = ""
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label307.Location = New System.Drawing.Point(686, 47)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(29, 12)
        Me.Label307.TabIndex = 615
        Me.Label307.Text = "名称"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label308.Location = New System.Drawing.Point(552, 21)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(29, 12)
        Me.Label308.TabIndex = 609
        Me.Label308.Text = "分類"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label309.Location = New System.Drawing.Point(284, 47)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(29, 12)
        Me.Label309.TabIndex = 603
        Me.Label309.Text = "名称"
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label310.Location = New System.Drawing.Point(150, 21)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(29, 12)
        Me.Label310.TabIndex = 597
        Me.Label310.Text = "分類"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label311.Location = New System.Drawing.Point(150, 47)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(29, 12)
        Me.Label311.TabIndex = 599
        Me.Label311.Text = "名称"
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label312.Location = New System.Drawing.Point(418, 21)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(29, 12)
        Me.Label312.TabIndex = 605
        Me.Label312.Text = "分類"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label313.Location = New System.Drawing.Point(552, 47)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(29, 12)
        Me.Label313.TabIndex = 611
        Me.Label313.Text = "名称"
        '
        'ComboBox269
        '
        Me.ComboBox269.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox269.FormattingEnabled = True
        Me.ComboBox269.Location = New System.Drawing.Point(715, 43)
        Me.ComboBox269.Name = "ComboBox269"
        Me.ComboBox269.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox269.TabIndex = 614
        Me.ComboBox269.Tag = ""
        '
        'ComboBox270
        '
        Me.ComboBox270.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox270.FormattingEnabled = True
        Me.ComboBox270.Location = New System.Drawing.Point(581, 17)
        Me.ComboBox270.Name = "ComboBox270"
        Me.ComboBox270.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox270.TabIndex = 608
        Me.ComboBox270.Tag = ""
        '
        'ComboBox271
        '
        Me.ComboBox271.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox271.FormattingEnabled = True
        Me.ComboBox271.Location = New System.Drawing.Point(313, 43)
        Me.ComboBox271.Name = "ComboBox271"
        Me.ComboBox271.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox271.TabIndex = 602
        Me.ComboBox271.Tag = ""
        '
        'ComboBox272
        '
        Me.ComboBox272.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox272.FormattingEnabled = True
        Me.ComboBox272.Location = New System.Drawing.Point(179, 17)
        Me.ComboBox272.Name = "ComboBox272"
        Me.ComboBox272.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox272.TabIndex = 596
        Me.ComboBox272.Tag = ""
        '
        'ComboBox273
        '
        Me.ComboBox273.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox273.FormattingEnabled = True
        Me.ComboBox273.Location = New System.Drawing.Point(45, 43)
        Me.ComboBox273.Name = "ComboBox273"
        Me.ComboBox273.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox273.TabIndex = 594
        Me.ComboBox273.Tag = ""
        '
        'ComboBox274
        '
        Me.ComboBox274.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox274.FormattingEnabled = True
        Me.ComboBox274.Location = New System.Drawing.Point(313, 17)
        Me.ComboBox274.Name = "ComboBox274"
        Me.ComboBox274.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox274.TabIndex = 600
        Me.ComboBox274.Tag = ""
        '
        'ComboBox275
        '
        Me.ComboBox275.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox275.FormattingEnabled = True
        Me.ComboBox275.Location = New System.Drawing.Point(447, 43)
        Me.ComboBox275.Name = "ComboBox275"
        Me.ComboBox275.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox275.TabIndex = 606
        Me.ComboBox275.Tag = ""
        '
        'ComboBox276
        '
        Me.ComboBox276.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox276.FormattingEnabled = True
        Me.ComboBox276.Location = New System.Drawing.Point(715, 17)
        Me.ComboBox276.Name = "ComboBox276"
        Me.ComboBox276.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox276.TabIndex = 612
        Me.ComboBox276.Tag = ""
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label314.Location = New System.Drawing.Point(686, 21)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(29, 12)
        Me.Label314.TabIndex = 613
        Me.Label314.Text = "分類"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label315.Location = New System.Drawing.Point(418, 47)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(29, 12)
        Me.Label315.TabIndex = 607
        Me.Label315.Text = "名称"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label316.Location = New System.Drawing.Point(284, 21)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(29, 12)
        Me.Label316.TabIndex = 601
        Me.Label316.Text = "分類"
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label317.Location = New System.Drawing.Point(16, 47)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(29, 12)
        Me.Label317.TabIndex = 595
        Me.Label317.Text = "名称"
        '
        'GroupBox43
        '
        Me.GroupBox43.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox43.Controls.Add(Me.ComboBox253)
        Me.GroupBox43.Controls.Add(Me.Label294)
        Me.GroupBox43.Controls.Add(Me.ComboBox254)
        Me.GroupBox43.Controls.Add(Me.ComboBox255)
        Me.GroupBox43.Controls.Add(Me.ComboBox256)
        Me.GroupBox43.Controls.Add(Me.Label295)
        Me.GroupBox43.Controls.Add(Me.Label296)
        Me.GroupBox43.Controls.Add(Me.Label297)
        Me.GroupBox43.Controls.Add(Me.Label298)
        Me.GroupBox43.Controls.Add(Me.Label299)
        Me.GroupBox43.Controls.Add(Me.Label300)
        Me.GroupBox43.Controls.Add(Me.Label301)
        Me.GroupBox43.Controls.Add(Me.ComboBox257)
        Me.GroupBox43.Controls.Add(Me.ComboBox258)
        Me.GroupBox43.Controls.Add(Me.ComboBox259)
        Me.GroupBox43.Controls.Add(Me.ComboBox260)
        Me.GroupBox43.Controls.Add(Me.ComboBox261)
        Me.GroupBox43.Controls.Add(Me.ComboBox262)
        Me.GroupBox43.Controls.Add(Me.ComboBox263)
        Me.GroupBox43.Controls.Add(Me.ComboBox264)
        Me.GroupBox43.Controls.Add(Me.Label302)
        Me.GroupBox43.Controls.Add(Me.Label303)
        Me.GroupBox43.Controls.Add(Me.Label304)
        Me.GroupBox43.Controls.Add(Me.Label305)
        Me.GroupBox43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox43.Location = New System.Drawing.Point(16, 93)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(829, 70)
        Me.GroupBox43.TabIndex = 617
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "通いサービス"
        '
        'ComboBox253
        '
        Me.ComboBox253.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox253.FormattingEnabled = True
        Me.ComboBox253.Location = New System.Drawing.Point(45, 17)
        Me.ComboBox253.Name = "ComboBox253"
        Me.ComboBox253.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox253.TabIndex = 592
        Me.ComboBox253.Tag = ""
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label294.Location = New System.Drawing.Point(16, 21)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(29, 12)
        Me.Label294.TabIndex = 593
        Me.Label294.Text = "分類"
        '
        'ComboBox254
        '
        Me.ComboBox254.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox254.FormattingEnabled = True
        Me.ComboBox254.Location = New System.Drawing.Point(179, 43)
        Me.ComboBox254.Name = "ComboBox254"
        Me.ComboBox254.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox254.TabIndex = 598
        Me.ComboBox254.Tag = ""
        '
        'ComboBox255
        '
        Me.ComboBox255.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox255.FormattingEnabled = True
        Me.ComboBox255.Location = New System.Drawing.Point(447, 17)
        Me.ComboBox255.Name = "ComboBox255"
        Me.ComboBox255.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox255.TabIndex = 604
        Me.ComboBox255.Tag = ""
        '
        'ComboBox256
        '
        Me.ComboBox256.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox256.FormattingEnabled = True
        Me.ComboBox256.Location = New System.Drawing.Point(581, 43)
        Me.ComboBox256.Name = "ComboBox256"
        Me.ComboBox256.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox256.TabIndex = 610
        Me.ComboBox256.Tag = ""
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label295.Location = New System.Drawing.Point(686, 47)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(29, 12)
        Me.Label295.TabIndex = 615
        Me.Label295.Text = "名称"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label296.Location = New System.Drawing.Point(552, 21)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(29, 12)
        Me.Label296.TabIndex = 609
        Me.Label296.Text = "分類"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label297.Location = New System.Drawing.Point(284, 47)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(29, 12)
        Me.Label297.TabIndex = 603
        Me.Label297.Text = "名称"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label298.Location = New System.Drawing.Point(150, 21)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(29, 12)
        Me.Label298.TabIndex = 597
        Me.Label298.Text = "分類"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label299.Location = New System.Drawing.Point(150, 47)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(29, 12)
        Me.Label299.TabIndex = 599
        Me.Label299.Text = "名称"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label300.Location = New System.Drawing.Point(418, 21)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(29, 12)
        Me.Label300.TabIndex = 605
        Me.Label300.Text = "分類"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label301.Location = New System.Drawing.Point(552, 47)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(29, 12)
        Me.Label301.TabIndex = 611
        Me.Label301.Text = "名称"
        '
        'ComboBox257
        '
        Me.ComboBox257.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox257.FormattingEnabled = True
        Me.ComboBox257.Location = New System.Drawing.Point(715, 43)
        Me.ComboBox257.Name = "ComboBox257"
        Me.ComboBox257.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox257.TabIndex = 614
        Me.ComboBox257.Tag = ""
        '
        'ComboBox258
        '
        Me.ComboBox258.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox258.FormattingEnabled = True
        Me.ComboBox258.Location = New System.Drawing.Point(581, 17)
        Me.ComboBox258.Name = "ComboBox258"
        Me.ComboBox258.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox258.TabIndex = 608
        Me.ComboBox258.Tag = ""
        '
        'ComboBox259
        '
        Me.ComboBox259.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox259.FormattingEnabled = True
        Me.ComboBox259.Location = New System.Drawing.Point(313, 43)
        Me.ComboBox259.Name = "ComboBox259"
        Me.ComboBox259.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox259.TabIndex = 602
        Me.ComboBox259.Tag = ""
        '
        'ComboBox260
        '
        Me.ComboBox260.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox260.FormattingEnabled = True
        Me.ComboBox260.Location = New System.Drawing.Point(179, 17)
        Me.ComboBox260.Name = "ComboBox260"
        Me.ComboBox260.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox260.TabIndex = 596
        Me.ComboBox260.Tag = ""
        '
        'ComboBox261
        '
        Me.ComboBox261.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox261.FormattingEnabled = True
        Me.ComboBox261.Location = New System.Drawing.Point(45, 43)
        Me.ComboBox261.Name = "ComboBox261"
        Me.ComboBox261.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox261.TabIndex = 594
        Me.ComboBox261.Tag = ""
        '
        'ComboBox262
        '
        Me.ComboBox262.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox262.FormattingEnabled = True
        Me.ComboBox262.Location = New System.Drawing.Point(313, 17)
        Me.ComboBox262.Name = "ComboBox262"
        Me.ComboBox262.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox262.TabIndex = 600
        Me.ComboBox262.Tag = ""
        '
        'ComboBox263
        '
        Me.ComboBox263.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox263.FormattingEnabled = True
        Me.ComboBox263.Location = New System.Drawing.Point(447, 43)
        Me.ComboBox263.Name = "ComboBox263"
        Me.ComboBox263.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox263.TabIndex = 606
        Me.ComboBox263.Tag = ""
        '
        'ComboBox264
        '
        Me.ComboBox264.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox264.FormattingEnabled = True
        Me.ComboBox264.Location = New System.Drawing.Point(715, 17)
        Me.ComboBox264.Name = "ComboBox264"
        Me.ComboBox264.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox264.TabIndex = 612
        Me.ComboBox264.Tag = ""
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label302.Location = New System.Drawing.Point(686, 21)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(29, 12)
        Me.Label302.TabIndex = 613
        Me.Label302.Text = "分類"
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label303.Location = New System.Drawing.Point(418, 47)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(29, 12)
        Me.Label303.TabIndex = 607
        Me.Label303.Text = "名称"
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label304.Location = New System.Drawing.Point(284, 21)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(29, 12)
        Me.Label304.TabIndex = 601
        Me.Label304.Text = "分類"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label305.Location = New System.Drawing.Point(16, 47)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(29, 12)
        Me.Label305.TabIndex = 595
        Me.Label305.Text = "名称"
        '
        'GroupBox42
        '
        Me.GroupBox42.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox42.Controls.Add(Me.ComboBox180)
        Me.GroupBox42.Controls.Add(Me.Label200)
        Me.GroupBox42.Controls.Add(Me.ComboBox190)
        Me.GroupBox42.Controls.Add(Me.ComboBox179)
        Me.GroupBox42.Controls.Add(Me.ComboBox189)
        Me.GroupBox42.Controls.Add(Me.Label201)
        Me.GroupBox42.Controls.Add(Me.Label247)
        Me.GroupBox42.Controls.Add(Me.Label202)
        Me.GroupBox42.Controls.Add(Me.Label246)
        Me.GroupBox42.Controls.Add(Me.Label245)
        Me.GroupBox42.Controls.Add(Me.Label203)
        Me.GroupBox42.Controls.Add(Me.Label244)
        Me.GroupBox42.Controls.Add(Me.ComboBox181)
        Me.GroupBox42.Controls.Add(Me.ComboBox188)
        Me.GroupBox42.Controls.Add(Me.ComboBox182)
        Me.GroupBox42.Controls.Add(Me.ComboBox187)
        Me.GroupBox42.Controls.Add(Me.ComboBox183)
        Me.GroupBox42.Controls.Add(Me.ComboBox186)
        Me.GroupBox42.Controls.Add(Me.ComboBox184)
        Me.GroupBox42.Controls.Add(Me.ComboBox185)
        Me.GroupBox42.Controls.Add(Me.Label204)
        Me.GroupBox42.Controls.Add(Me.Label243)
        Me.GroupBox42.Controls.Add(Me.Label205)
        Me.GroupBox42.Controls.Add(Me.Label242)
        Me.GroupBox42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox42.Location = New System.Drawing.Point(16, 18)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(829, 70)
        Me.GroupBox42.TabIndex = 616
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "宿泊サービス"
        '
        'ComboBox180
        '
        Me.ComboBox180.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox180.FormattingEnabled = True
        Me.ComboBox180.Location = New System.Drawing.Point(45, 17)
        Me.ComboBox180.Name = "ComboBox180"
        Me.ComboBox180.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox180.TabIndex = 592
        Me.ComboBox180.Tag = ""
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label200.Location = New System.Drawing.Point(16, 21)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(29, 12)
        Me.Label200.TabIndex = 593
        Me.Label200.Text = "分類"
        '
        'ComboBox190
        '
        Me.ComboBox190.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox190.FormattingEnabled = True
        Me.ComboBox190.Location = New System.Drawing.Point(179, 43)
        Me.ComboBox190.Name = "ComboBox190"
        Me.ComboBox190.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox190.TabIndex = 598
        Me.ComboBox190.Tag = ""
        '
        'ComboBox179
        '
        Me.ComboBox179.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox179.FormattingEnabled = True
        Me.ComboBox179.Location = New System.Drawing.Point(447, 17)
        Me.ComboBox179.Name = "ComboBox179"
        Me.ComboBox179.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox179.TabIndex = 604
        Me.ComboBox179.Tag = ""
        '
        'ComboBox189
        '
        Me.ComboBox189.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox189.FormattingEnabled = True
        Me.ComboBox189.Location = New System.Drawing.Point(581, 43)
        Me.ComboBox189.Name = "ComboBox189"
        Me.ComboBox189.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox189.TabIndex = 610
        Me.ComboBox189.Tag = ""
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label201.Location = New System.Drawing.Point(686, 47)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(29, 12)
        Me.Label201.TabIndex = 615
        Me.Label201.Text = "名称"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label247.Location = New System.Drawing.Point(552, 21)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(29, 12)
        Me.Label247.TabIndex = 609
        Me.Label247.Text = "分類"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label202.Location = New System.Drawing.Point(284, 47)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(29, 12)
        Me.Label202.TabIndex = 603
        Me.Label202.Text = "名称"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label246.Location = New System.Drawing.Point(150, 21)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(29, 12)
        Me.Label246.TabIndex = 597
        Me.Label246.Text = "分類"
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label245.Location = New System.Drawing.Point(150, 47)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(29, 12)
        Me.Label245.TabIndex = 599
        Me.Label245.Text = "名称"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label203.Location = New System.Drawing.Point(418, 21)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(29, 12)
        Me.Label203.TabIndex = 605
        Me.Label203.Text = "分類"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label244.Location = New System.Drawing.Point(552, 47)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(29, 12)
        Me.Label244.TabIndex = 611
        Me.Label244.Text = "名称"
        '
        'ComboBox181
        '
        Me.ComboBox181.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox181.FormattingEnabled = True
        Me.ComboBox181.Location = New System.Drawing.Point(715, 43)
        Me.ComboBox181.Name = "ComboBox181"
        Me.ComboBox181.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox181.TabIndex = 614
        Me.ComboBox181.Tag = ""
        '
        'ComboBox188
        '
        Me.ComboBox188.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox188.FormattingEnabled = True
        Me.ComboBox188.Location = New System.Drawing.Point(581, 17)
        Me.ComboBox188.Name = "ComboBox188"
        Me.ComboBox188.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox188.TabIndex = 608
        Me.ComboBox188.Tag = ""
        '
        'ComboBox182
        '
        Me.ComboBox182.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox182.FormattingEnabled = True
        Me.ComboBox182.Location = New System.Drawing.Point(313, 43)
        Me.ComboBox182.Name = "ComboBox182"
        Me.ComboBox182.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox182.TabIndex = 602
        Me.ComboBox182.Tag = ""
        '
        'ComboBox187
        '
        Me.ComboBox187.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox187.FormattingEnabled = True
        Me.ComboBox187.Location = New System.Drawing.Point(179, 17)
        Me.ComboBox187.Name = "ComboBox187"
        Me.ComboBox187.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox187.TabIndex = 596
        Me.ComboBox187.Tag = ""
        '
        'ComboBox183
        '
        Me.ComboBox183.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox183.FormattingEnabled = True
        Me.ComboBox183.Location = New System.Drawing.Point(45, 43)
        Me.ComboBox183.Name = "ComboBox183"
        Me.ComboBox183.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox183.TabIndex = 594
        Me.ComboBox183.Tag = ""
        '
        'ComboBox186
        '
        Me.ComboBox186.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox186.FormattingEnabled = True
        Me.ComboBox186.Location = New System.Drawing.Point(313, 17)
        Me.ComboBox186.Name = "ComboBox186"
        Me.ComboBox186.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox186.TabIndex = 600
        Me.ComboBox186.Tag = ""
        '
        'ComboBox184
        '
        Me.ComboBox184.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox184.FormattingEnabled = True
        Me.ComboBox184.Location = New System.Drawing.Point(447, 43)
        Me.ComboBox184.Name = "ComboBox184"
        Me.ComboBox184.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox184.TabIndex = 606
        Me.ComboBox184.Tag = ""
        '
        'ComboBox185
        '
        Me.ComboBox185.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox185.FormattingEnabled = True
        Me.ComboBox185.Location = New System.Drawing.Point(715, 17)
        Me.ComboBox185.Name = "ComboBox185"
        Me.ComboBox185.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox185.TabIndex = 612
        Me.ComboBox185.Tag = ""
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label204.Location = New System.Drawing.Point(686, 21)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(29, 12)
        Me.Label204.TabIndex = 613
        Me.Label204.Text = "分類"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label243.Location = New System.Drawing.Point(418, 47)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(29, 12)
        Me.Label243.TabIndex = 607
        Me.Label243.Text = "名称"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label205.Location = New System.Drawing.Point(284, 21)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(29, 12)
        Me.Label205.TabIndex = 601
        Me.Label205.Text = "分類"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label242.Location = New System.Drawing.Point(16, 47)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(29, 12)
        Me.Label242.TabIndex = 595
        Me.Label242.Text = "名称"
        '
        'TabPage18
        '
        Me.TabPage18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage18.Controls.Add(Me.GroupBox10)
        Me.TabPage18.Controls.Add(Me.GroupBox11)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(906, 417)
        Me.TabPage18.TabIndex = 1
        Me.TabPage18.Text = "予防給付"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.grb小規模_予防)
        Me.GroupBox10.Controls.Add(Me.GroupBox37)
        Me.GroupBox10.Controls.Add(Me.CheckBox36)
        Me.GroupBox10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox10.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox10.TabIndex = 617
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "サービス詳細の初期値"
        '
        'grb小規模_予防
        '
        Me.grb小規模_予防.BackColor = System.Drawing.Color.Transparent
        Me.grb小規模_予防.Controls.Add(Me.cmb小規模_予防_訪問)
        Me.grb小規模_予防.Controls.Add(Me.Label予防訪問)
        Me.grb小規模_予防.Controls.Add(Me.cmb小規模_予防_通い)
        Me.grb小規模_予防.Controls.Add(Me.Label予防通い)
        Me.grb小規模_予防.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grb小規模_予防.Location = New System.Drawing.Point(344, 15)
        Me.grb小規模_予防.Name = "grb小規模_予防"
        Me.grb小規模_予防.Size = New System.Drawing.Size(200, 47)
        Me.grb小規模_予防.TabIndex = 621
        Me.grb小規模_予防.TabStop = False
        Me.grb小規模_予防.Text = "基準時間の設定"
        '
        'cmb小規模_予防_訪問
        '
        Me.cmb小規模_予防_訪問.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb小規模_予防_訪問.FormattingEnabled = True
        Me.cmb小規模_予防_訪問.Location = New System.Drawing.Point(133, 18)
        Me.cmb小規模_予防_訪問.Name = "cmb小規模_予防_訪問"
        Me.cmb小規模_予防_訪問.Size = New System.Drawing.Size(54, 20)
        Me.cmb小規模_予防_訪問.TabIndex = 623
        Me.cmb小規模_予防_訪問.Tag = "小規模_75_訪問_デフォルト時間,int"
        '
        'Label予防訪問
        '
        Me.Label予防訪問.AutoSize = True
        Me.Label予防訪問.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label予防訪問.Location = New System.Drawing.Point(99, 22)
        Me.Label予防訪問.Name = "Label予防訪問"
        Me.Label予防訪問.Size = New System.Drawing.Size(29, 12)
        Me.Label予防訪問.TabIndex = 596
        Me.Label予防訪問.Text = "訪問"
        '
        'cmb小規模_予防_通い
        '
        Me.cmb小規模_予防_通い.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb小規模_予防_通い.FormattingEnabled = True
        Me.cmb小規模_予防_通い.Location = New System.Drawing.Point(39, 18)
        Me.cmb小規模_予防_通い.Name = "cmb小規模_予防_通い"
        Me.cmb小規模_予防_通い.Size = New System.Drawing.Size(54, 20)
        Me.cmb小規模_予防_通い.TabIndex = 622
        Me.cmb小規模_予防_通い.Tag = "小規模_75_通所_デフォルト時間,int"
        '
        'Label予防通い
        '
        Me.Label予防通い.AutoSize = True
        Me.Label予防通い.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label予防通い.Location = New System.Drawing.Point(6, 22)
        Me.Label予防通い.Name = "Label予防通い"
        Me.Label予防通い.Size = New System.Drawing.Size(27, 12)
        Me.Label予防通い.TabIndex = 594
        Me.Label予防通い.Text = "通い"
        '
        'GroupBox37
        '
        Me.GroupBox37.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox37.Controls.Add(Me.RadioButton11)
        Me.GroupBox37.Controls.Add(Me.RadioButton12)
        Me.GroupBox37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox37.Location = New System.Drawing.Point(179, 15)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(150, 47)
        Me.GroupBox37.TabIndex = 620
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "事業開始時支援加算"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(90, 23)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton11.TabIndex = 395
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "小規模_75_事業開始時支援加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton11.Text = "あり"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(30, 23)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton12.TabIndex = 394
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "小規模_75_事業開始時支援加算,varchar,10,1.なし"
        Me.RadioButton12.Text = "なし"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(24, 22)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(149, 16)
        Me.CheckBox36.TabIndex = 618
        Me.CheckBox36.Tag = "小規模_75_過少サービス減算,varchar,10,2.該当"
        Me.CheckBox36.Text = "過少サービスに対する減算"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.GroupBox51)
        Me.GroupBox11.Controls.Add(Me.GroupBox50)
        Me.GroupBox11.Controls.Add(Me.GroupBox49)
        Me.GroupBox11.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(860, 317)
        Me.GroupBox11.TabIndex = 616
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'GroupBox51
        '
        Me.GroupBox51.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox51.Controls.Add(Me.ComboBox289)
        Me.GroupBox51.Controls.Add(Me.Label331)
        Me.GroupBox51.Controls.Add(Me.ComboBox290)
        Me.GroupBox51.Controls.Add(Me.ComboBox291)
        Me.GroupBox51.Controls.Add(Me.ComboBox292)
        Me.GroupBox51.Controls.Add(Me.Label332)
        Me.GroupBox51.Controls.Add(Me.Label333)
        Me.GroupBox51.Controls.Add(Me.Label334)
        Me.GroupBox51.Controls.Add(Me.Label335)
        Me.GroupBox51.Controls.Add(Me.Label336)
        Me.GroupBox51.Controls.Add(Me.Label337)
        Me.GroupBox51.Controls.Add(Me.Label338)
        Me.GroupBox51.Controls.Add(Me.ComboBox293)
        Me.GroupBox51.Controls.Add(Me.ComboBox294)
        Me.GroupBox51.Controls.Add(Me.ComboBox295)
        Me.GroupBox51.Controls.Add(Me.ComboBox296)
        Me.GroupBox51.Controls.Add(Me.ComboBox297)
        Me.GroupBox51.Controls.Add(Me.ComboBox298)
        Me.GroupBox51.Controls.Add(Me.ComboBox299)
        Me.GroupBox51.Controls.Add(Me.ComboBox300)
        Me.GroupBox51.Controls.Add(Me.Label339)
        Me.GroupBox51.Controls.Add(Me.Label340)
        Me.GroupBox51.Controls.Add(Me.Label341)
        Me.GroupBox51.Controls.Add(Me.Label342)
        Me.GroupBox51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox51.Location = New System.Drawing.Point(16, 169)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(829, 70)
        Me.GroupBox51.TabIndex = 623
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "訪問サービス"
        '
        'ComboBox289
        '
        Me.ComboBox289.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox289.FormattingEnabled = True
        Me.ComboBox289.Location = New System.Drawing.Point(45, 17)
        Me.ComboBox289.Name = "ComboBox289"
        Me.ComboBox289.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox289.TabIndex = 592
        Me.ComboBox289.Tag = ""
        '
        'Label331
        '
        Me.Label331.AutoSize = True
    End Sub

End Class
