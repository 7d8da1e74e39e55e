Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'radio介護予防短期老健_施設区分_5
        '
        Me.radio介護予防短期老健_施設区分_5.Location = New System.Drawing.Point(16, 54)
        Me.radio介護予防短期老健_施設区分_5.Name = "radio介護予防短期老健_施設区分_5"
        Me.radio介護予防短期老健_施設区分_5.Size = New System.Drawing.Size(151, 16)
        Me.radio介護予防短期老健_施設区分_5.TabIndex = 9
        Me.radio介護予防短期老健_施設区分_5.TabStop = True
        Me.radio介護予防短期老健_施設区分_5.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,5.介護老人保健施設（Ⅱ）"
        Me.radio介護予防短期老健_施設区分_5.Text = "5.介護老人保健施設（Ⅱ）"
        Me.radio介護予防短期老健_施設区分_5.UseVisualStyleBackColor = True
        '
        'radio介護予防短期老健_施設区分_2
        '
        Me.radio介護予防短期老健_施設区分_2.AutoSize = True
        Me.radio介護予防短期老健_施設区分_2.Location = New System.Drawing.Point(16, 37)
        Me.radio介護予防短期老健_施設区分_2.Name = "radio介護予防短期老健_施設区分_2"
        Me.radio介護予防短期老健_施設区分_2.Size = New System.Drawing.Size(197, 16)
        Me.radio介護予防短期老健_施設区分_2.TabIndex = 4
        Me.radio介護予防短期老健_施設区分_2.TabStop = True
        Me.radio介護予防短期老健_施設区分_2.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,2.ユニット型介護老人保健施設"
        Me.radio介護予防短期老健_施設区分_2.Text = "2.ユニット型介護老人保健施設（Ⅰ）"
        Me.radio介護予防短期老健_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期老健_施設区分_1
        '
        Me.radio介護予防短期老健_施設区分_1.AutoSize = True
        Me.radio介護予防短期老健_施設区分_1.Location = New System.Drawing.Point(16, 20)
        Me.radio介護予防短期老健_施設区分_1.Name = "radio介護予防短期老健_施設区分_1"
        Me.radio介護予防短期老健_施設区分_1.Size = New System.Drawing.Size(151, 16)
        Me.radio介護予防短期老健_施設区分_1.TabIndex = 0
        Me.radio介護予防短期老健_施設区分_1.TabStop = True
        Me.radio介護予防短期老健_施設区分_1.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,1.介護老人保健施設"
        Me.radio介護予防短期老健_施設区分_1.Text = "1.介護老人保健施設（Ⅰ）"
        Me.radio介護予防短期老健_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel170)
        Me.GroupBox13.Controls.Add(Me.Panel209)
        Me.GroupBox13.Controls.Add(Me.Label265)
        Me.GroupBox13.Controls.Add(Me.Label339)
        Me.GroupBox13.Controls.Add(Me.Panel169)
        Me.GroupBox13.Controls.Add(Me.Label264)
        Me.GroupBox13.Controls.Add(Me.Panel168)
        Me.GroupBox13.Controls.Add(Me.Label263)
        Me.GroupBox13.Controls.Add(Me.Label45)
        Me.GroupBox13.Controls.Add(Me.Panel120)
        Me.GroupBox13.Controls.Add(Me.Panel33)
        Me.GroupBox13.Controls.Add(Me.Label216)
        Me.GroupBox13.Controls.Add(Me.Panel121)
        Me.GroupBox13.Controls.Add(Me.Label217)
        Me.GroupBox13.Controls.Add(Me.Panel122)
        Me.GroupBox13.Controls.Add(Me.Label218)
        Me.GroupBox13.Controls.Add(Me.Panel29)
        Me.GroupBox13.Controls.Add(Me.Panel31)
        Me.GroupBox13.Controls.Add(Me.Panel34)
        Me.GroupBox13.Controls.Add(Me.Label43)
        Me.GroupBox13.Controls.Add(Me.Label44)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.Panel35)
        Me.GroupBox13.Controls.Add(Me.Panel36)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(634, 305)
        Me.GroupBox13.TabIndex = 39
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "その他該当する体制等"
        '
        'Panel170
        '
        Me.Panel170.Controls.Add(Me.RadioButton388)
        Me.Panel170.Controls.Add(Me.RadioButton389)
        Me.Panel170.Location = New System.Drawing.Point(178, 135)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(297, 20)
        Me.Panel170.TabIndex = 83
        '
        'RadioButton388
        '
        Me.RadioButton388.AutoSize = True
        Me.RadioButton388.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton388.Name = "RadioButton388"
        Me.RadioButton388.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton388.TabIndex = 1
        Me.RadioButton388.TabStop = True
        Me.RadioButton388.Tag = "詳細_介護予防短期老健_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton388.Text = "2.あり"
        Me.RadioButton388.UseVisualStyleBackColor = True
        '
        'RadioButton389
        '
        Me.RadioButton389.AutoSize = True
        Me.RadioButton389.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton389.Name = "RadioButton389"
        Me.RadioButton389.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton389.TabIndex = 0
        Me.RadioButton389.TabStop = True
        Me.RadioButton389.Tag = "詳細_介護予防短期老健_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton389.Text = "1.なし"
        Me.RadioButton389.UseVisualStyleBackColor = True
        '
        'Panel209
        '
        Me.Panel209.Controls.Add(Me.RadioButton494)
        Me.Panel209.Controls.Add(Me.RadioButton495)
        Me.Panel209.Controls.Add(Me.RadioButton496)
        Me.Panel209.Controls.Add(Me.RadioButton497)
        Me.Panel209.Location = New System.Drawing.Point(178, 275)
        Me.Panel209.Name = "Panel209"
        Me.Panel209.Size = New System.Drawing.Size(347, 20)
        Me.Panel209.TabIndex = 82
        '
        'RadioButton494
        '
        Me.RadioButton494.AutoSize = True
        Me.RadioButton494.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton494.Name = "RadioButton494"
        Me.RadioButton494.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton494.TabIndex = 8
        Me.RadioButton494.TabStop = True
        Me.RadioButton494.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton494.Text = "4.加算Ⅲ"
        Me.RadioButton494.UseVisualStyleBackColor = True
        '
        'RadioButton495
        '
        Me.RadioButton495.AutoSize = True
        Me.RadioButton495.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton495.Name = "RadioButton495"
        Me.RadioButton495.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton495.TabIndex = 7
        Me.RadioButton495.TabStop = True
        Me.RadioButton495.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton495.Text = "3.加算Ⅱ"
        Me.RadioButton495.UseVisualStyleBackColor = True
        '
        'RadioButton496
        '
        Me.RadioButton496.AutoSize = True
        Me.RadioButton496.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton496.Name = "RadioButton496"
        Me.RadioButton496.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton496.TabIndex = 6
        Me.RadioButton496.TabStop = True
        Me.RadioButton496.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton496.Text = "2.加算Ⅰ"
        Me.RadioButton496.UseVisualStyleBackColor = True
        '
        'RadioButton497
        '
        Me.RadioButton497.AutoSize = True
        Me.RadioButton497.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton497.Name = "RadioButton497"
        Me.RadioButton497.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton497.TabIndex = 5
        Me.RadioButton497.TabStop = True
        Me.RadioButton497.Tag = "詳細_介護予防短期老健_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton497.Text = "1.なし"
        Me.RadioButton497.UseVisualStyleBackColor = True
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(16, 140)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(161, 12)
        Me.Label265.TabIndex = 82
        Me.Label265.Text = "若年性認知症利用者受入加算"
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(15, 280)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(125, 12)
        Me.Label339.TabIndex = 81
        Me.Label339.Text = "介護職員処遇改善加算"
        '
        'Panel169
        '
        Me.Panel169.Controls.Add(Me.RadioButton124)
        Me.Panel169.Controls.Add(Me.RadioButton387)
        Me.Panel169.Location = New System.Drawing.Point(178, 95)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(297, 20)
        Me.Panel169.TabIndex = 81
        '
        'RadioButton124
        '
        Me.RadioButton124.AutoSize = True
        Me.RadioButton124.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton124.Name = "RadioButton124"
        Me.RadioButton124.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton124.TabIndex = 1
        Me.RadioButton124.TabStop = True
        Me.RadioButton124.Tag = "詳細_介護予防短期老健_夜勤職員配置加算,varchar,50,2.あり"
        Me.RadioButton124.Text = "2.あり"
        Me.RadioButton124.UseVisualStyleBackColor = True
        '
        'RadioButton387
        '
        Me.RadioButton387.AutoSize = True
        Me.RadioButton387.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton387.Name = "RadioButton387"
        Me.RadioButton387.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton387.TabIndex = 0
        Me.RadioButton387.TabStop = True
        Me.RadioButton387.Tag = "詳細_介護予防短期老健_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton387.Text = "1.なし"
        Me.RadioButton387.UseVisualStyleBackColor = True
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(16, 100)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(101, 12)
        Me.Label264.TabIndex = 80
        Me.Label264.Text = "夜勤職員配置加算"
        '
        'Panel168
        '
        Me.Panel168.Controls.Add(Me.RadioButton383)
        Me.Panel168.Controls.Add(Me.RadioButton384)
        Me.Panel168.Controls.Add(Me.RadioButton385)
        Me.Panel168.Controls.Add(Me.RadioButton386)
        Me.Panel168.Location = New System.Drawing.Point(178, 235)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(385, 20)
        Me.Panel168.TabIndex = 79
        '
        'RadioButton383
        '
        Me.RadioButton383.AutoSize = True
        Me.RadioButton383.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton383.Name = "RadioButton383"
        Me.RadioButton383.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton383.TabIndex = 3
        Me.RadioButton383.TabStop = True
        Me.RadioButton383.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton383.Text = "4.加算Ⅲ"
        Me.RadioButton383.UseVisualStyleBackColor = True
        '
        'RadioButton384
        '
        Me.RadioButton384.AutoSize = True
        Me.RadioButton384.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton384.Name = "RadioButton384"
        Me.RadioButton384.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton384.TabIndex = 2
        Me.RadioButton384.TabStop = True
        Me.RadioButton384.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton384.Text = "3.加算Ⅱ"
        Me.RadioButton384.UseVisualStyleBackColor = True
        '
        'RadioButton385
        '
        Me.RadioButton385.AutoSize = True
        Me.RadioButton385.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton385.Name = "RadioButton385"
        Me.RadioButton385.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton385.TabIndex = 1
        Me.RadioButton385.TabStop = True
        Me.RadioButton385.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton385.Text = "2.加算Ⅰ"
        Me.RadioButton385.UseVisualStyleBackColor = True
        '
        'RadioButton386
        '
        Me.RadioButton386.AutoSize = True
        Me.RadioButton386.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton386.Name = "RadioButton386"
        Me.RadioButton386.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton386.TabIndex = 0
        Me.RadioButton386.TabStop = True
        Me.RadioButton386.Tag = "詳細_介護予防短期老健_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton386.Text = "1.なし"
        Me.RadioButton386.UseVisualStyleBackColor = True
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(16, 240)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(138, 12)
        Me.Label263.TabIndex = 78
        Me.Label263.Text = "サービス提供体制強化加算"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(16, 220)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 12)
        Me.Label45.TabIndex = 51
        Me.Label45.Text = "療養食加算"
        '
        'Panel120
        '
        Me.Panel120.Controls.Add(Me.RadioButton50)
        Me.Panel120.Controls.Add(Me.RadioButton51)
        Me.Panel120.Location = New System.Drawing.Point(178, 195)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(297, 20)
        Me.Panel120.TabIndex = 73
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton50.TabIndex = 1
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "詳細_介護予防短期老健_療養体制維持特別加算,varchar,50,2.あり"
        Me.RadioButton50.Text = "2.あり"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton51.TabIndex = 0
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "詳細_介護予防短期老健_療養体制維持特別加算,varchar,50,1.なし"
        Me.RadioButton51.Text = "1.なし"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.RadioButton125)
        Me.Panel33.Controls.Add(Me.RadioButton126)
        Me.Panel33.Location = New System.Drawing.Point(178, 215)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(297, 20)
        Me.Panel33.TabIndex = 56
        '
        'RadioButton125
        '
        Me.RadioButton125.AutoSize = True
        Me.RadioButton125.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton125.Name = "RadioButton125"
        Me.RadioButton125.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton125.TabIndex = 1
        Me.RadioButton125.TabStop = True
        Me.RadioButton125.Tag = "詳細_介護予防短期老健_療養食加算,varchar,50,2.あり"
        Me.RadioButton125.Text = "2.あり"
        Me.RadioButton125.UseVisualStyleBackColor = True
        '
        'RadioButton126
        '
        Me.RadioButton126.AutoSize = True
        Me.RadioButton126.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton126.Name = "RadioButton126"
        Me.RadioButton126.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton126.TabIndex = 0
        Me.RadioButton126.TabStop = True
        Me.RadioButton126.Tag = "詳細_介護予防短期老健_療養食加算,varchar,50,1.なし"
        Me.RadioButton126.Text = "1.なし"
        Me.RadioButton126.UseVisualStyleBackColor = True
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(16, 200)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(125, 12)
        Me.Label216.TabIndex = 72
        Me.Label216.Text = "療養体制維持特別加算"
        '
        'Panel121
        '
        Me.Panel121.Controls.Add(Me.RadioButton202)
        Me.Panel121.Controls.Add(Me.RadioButton52)
        Me.Panel121.Controls.Add(Me.RadioButton53)
        Me.Panel121.Controls.Add(Me.RadioButton54)
        Me.Panel121.Location = New System.Drawing.Point(178, 255)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(439, 20)
        Me.Panel121.TabIndex = 71
        '
        'RadioButton202
        '
        Me.RadioButton202.AutoSize = True
        Me.RadioButton202.Location = New System.Drawing.Point(370, 2)
        Me.RadioButton202.Name = "RadioButton202"
        Me.RadioButton202.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton202.TabIndex = 3
        Me.RadioButton202.TabStop = True
        Me.RadioButton202.Tag = "詳細_介護予防短期老健_リハビリ提供体制,varchar,50,4.なし"
        Me.RadioButton202.Text = "4.なし"
        Me.RadioButton202.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton52.TabIndex = 2
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "詳細_介護予防短期老健_リハビリ提供体制,varchar,50,3.その他"
        Me.RadioButton52.Text = "3.その他"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(133, 3)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton53.TabIndex = 1
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "詳細_介護予防短期老健_リハビリ提供体制,varchar,50,2.精神科作業療法"
        Me.RadioButton53.Text = "2.精神科作業療法"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton54.TabIndex = 0
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Tag = "詳細_介護予防短期老健_リハビリ提供体制,varchar,50,1.言語聴覚療法"
        Me.RadioButton54.Text = "1.言語聴覚療法"
        Me.RadioButton54.UseVisualStyleBackColor = True
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(16, 260)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(85, 12)
        Me.Label217.TabIndex = 70
        Me.Label217.Text = "リハビリ提供体制"
        '
        'Panel122
        '
        Me.Panel122.Controls.Add(Me.RadioButton102)
        Me.Panel122.Controls.Add(Me.RadioButton57)
        Me.Panel122.Controls.Add(Me.RadioButton58)
        Me.Panel122.Location = New System.Drawing.Point(178, 175)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(405, 20)
        Me.Panel122.TabIndex = 69
        '
        'RadioButton102
        '
        Me.RadioButton102.AutoSize = True
        Me.RadioButton102.Location = New System.Drawing.Point(326, 3)
        Me.RadioButton102.Name = "RadioButton102"
        Me.RadioButton102.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton102.TabIndex = 2
        Me.RadioButton102.TabStop = True
        Me.RadioButton102.Tag = "詳細_介護予防短期老健_特別療養費加算項目,varchar,50,3.なし"
        Me.RadioButton102.Text = "3.なし"
        Me.RadioButton102.UseVisualStyleBackColor = True
        '
        'RadioButton57
        '
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton57.TabIndex = 1
        Me.RadioButton57.TabStop = True
        Me.RadioButton57.Tag = "詳細_介護予防短期老健_特別療養費加算項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton57.Text = "2.薬剤管理指導"
        Me.RadioButton57.UseVisualStyleBackColor = True
        '
        'RadioButton58
        '
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton58.TabIndex = 0
        Me.RadioButton58.TabStop = True
        Me.RadioButton58.Tag = "詳細_介護予防短期老健_特別療養費加算項目,varchar,50,1.重症皮膚潰瘍指導管理"
        Me.RadioButton58.Text = "1.重度皮膚潰瘍指導管理"
        Me.RadioButton58.UseVisualStyleBackColor = True
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(16, 180)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(113, 12)
        Me.Label218.TabIndex = 68
        Me.Label218.Text = "特別療養費加算項目"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.radio介護予防短期老健_ユニットケア体制_2)
        Me.Panel29.Controls.Add(Me.radio介護予防短期老健_ユニットケア体制_1)
        Me.Panel29.Location = New System.Drawing.Point(178, 75)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(297, 20)
        Me.Panel29.TabIndex = 59
        '
        'radio介護予防短期老健_ユニットケア体制_2
        '
        Me.radio介護予防短期老健_ユニットケア体制_2.AutoSize = True
        Me.radio介護予防短期老健_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio介護予防短期老健_ユニットケア体制_2.Name = "radio介護予防短期老健_ユニットケア体制_2"
        Me.radio介護予防短期老健_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期老健_ユニットケア体制_2.TabIndex = 1
        Me.radio介護予防短期老健_ユニットケア体制_2.TabStop = True
        Me.radio介護予防短期老健_ユニットケア体制_2.Tag = "詳細_介護予防短期老健_ユニットケア体制,varchar,50,2.対応可"
        Me.radio介護予防短期老健_ユニットケア体制_2.Text = "2.対応可"
        Me.radio介護予防短期老健_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期老健_ユニットケア体制_1
        '
        Me.radio介護予防短期老健_ユニットケア体制_1.AutoSize = True
        Me.radio介護予防短期老健_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期老健_ユニットケア体制_1.Name = "radio介護予防短期老健_ユニットケア体制_1"
        Me.radio介護予防短期老健_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio介護予防短期老健_ユニットケア体制_1.TabIndex = 0
        Me.radio介護予防短期老健_ユニットケア体制_1.TabStop = True
        Me.radio介護予防短期老健_ユニットケア体制_1.Tag = "詳細_介護予防短期老健_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio介護予防短期老健_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio介護予防短期老健_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.RadioButton120)
        Me.Panel31.Controls.Add(Me.RadioButton121)
        Me.Panel31.Location = New System.Drawing.Point(178, 115)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(297, 20)
        Me.Panel31.TabIndex = 58
        '
        'RadioButton120
        '
        Me.RadioButton120.AutoSize = True
        Me.RadioButton120.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton120.Name = "RadioButton120"
        Me.RadioButton120.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton120.TabIndex = 1
        Me.RadioButton120.TabStop = True
        Me.RadioButton120.Tag = "詳細_介護予防短期老健_リハビリ強化,varchar,50,2.あり"
        Me.RadioButton120.Text = "2.あり"
        Me.RadioButton120.UseVisualStyleBackColor = True
        '
        'RadioButton121
        '
        Me.RadioButton121.AutoSize = True
        Me.RadioButton121.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton121.Name = "RadioButton121"
        Me.RadioButton121.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton121.TabIndex = 0
        Me.RadioButton121.TabStop = True
        Me.RadioButton121.Tag = "詳細_介護予防短期老健_リハビリ強化,varchar,50,1.なし"
        Me.RadioButton121.Text = "1.なし"
        Me.RadioButton121.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.RadioButton127)
        Me.Panel34.Controls.Add(Me.RadioButton128)
        Me.Panel34.Location = New System.Drawing.Point(178, 155)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(297, 20)
        Me.Panel34.TabIndex = 55
        '
        'RadioButton127
        '
        Me.RadioButton127.AutoSize = True
        Me.RadioButton127.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton127.Name = "RadioButton127"
        Me.RadioButton127.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton127.TabIndex = 1
        Me.RadioButton127.TabStop = True
        Me.RadioButton127.Tag = "詳細_介護予防短期老健_送迎体制,varchar,50,2.対応可"
        Me.RadioButton127.Text = "2.対応可"
        Me.RadioButton127.UseVisualStyleBackColor = True
        '
        'RadioButton128
        '
        Me.RadioButton128.AutoSize = True
        Me.RadioButton128.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton128.Name = "RadioButton128"
        Me.RadioButton128.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton128.TabIndex = 0
        Me.RadioButton128.TabStop = True
        Me.RadioButton128.Tag = "詳細_介護予防短期老健_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton128.Text = "1.対応不可"
        Me.RadioButton128.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 80)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 12)
        Me.Label43.TabIndex = 54
        Me.Label43.Text = "ユニットケア体制"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(16, 120)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(85, 12)
        Me.Label44.TabIndex = 53
        Me.Label44.Text = "リハビリ機能強化"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(16, 160)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 12)
        Me.Label46.TabIndex = 50
        Me.Label46.Text = "送迎体制"
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.RadioButton382)
        Me.Panel35.Controls.Add(Me.RadioButton129)
        Me.Panel35.Controls.Add(Me.RadioButton130)
        Me.Panel35.Controls.Add(Me.RadioButton131)
        Me.Panel35.Controls.Add(Me.RadioButton132)
        Me.Panel35.Controls.Add(Me.RadioButton133)
        Me.Panel35.Controls.Add(Me.RadioButton134)
        Me.Panel35.Location = New System.Drawing.Point(178, 35)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(408, 40)
        Me.Panel35.TabIndex = 49
        '
        'RadioButton382
        '
        Me.RadioButton382.AutoSize = True
        Me.RadioButton382.Location = New System.Drawing.Point(183, 22)
        Me.RadioButton382.Name = "RadioButton382"
        Me.RadioButton382.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton382.TabIndex = 8
        Me.RadioButton382.TabStop = True
        Me.RadioButton382.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,7.言語聴覚士"
        Me.RadioButton382.Text = "7.言語聴覚士"
        Me.RadioButton382.UseVisualStyleBackColor = True
        '
        'RadioButton129
        '
        Me.RadioButton129.AutoSize = True
        Me.RadioButton129.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton129.Name = "RadioButton129"
        Me.RadioButton129.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton129.TabIndex = 7
        Me.RadioButton129.TabStop = True
        Me.RadioButton129.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton129.Text = "6.作業療法士"
        Me.RadioButton129.UseVisualStyleBackColor = True
        '
        'RadioButton130
        '
        Me.RadioButton130.AutoSize = True
        Me.RadioButton130.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton130.Name = "RadioButton130"
        Me.RadioButton130.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton130.TabIndex = 6
        Me.RadioButton130.TabStop = True
        Me.RadioButton130.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton130.Text = "5.理学療法士"
        Me.RadioButton130.UseVisualStyleBackColor = True
        '
        'RadioButton131
        '
        Me.RadioButton131.AutoSize = True
        Me.RadioButton131.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton131.Name = "RadioButton131"
        Me.RadioButton131.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton131.TabIndex = 3
        Me.RadioButton131.TabStop = True
        Me.RadioButton131.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton131.Text = "4.介護職員"
        Me.RadioButton131.UseVisualStyleBackColor = True
        '
        'RadioButton132
        '
        Me.RadioButton132.AutoSize = True
        Me.RadioButton132.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton132.Name = "RadioButton132"
        Me.RadioButton132.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton132.TabIndex = 2
        Me.RadioButton132.TabStop = True
        Me.RadioButton132.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton132.Text = "3.看護職員"
        Me.RadioButton132.UseVisualStyleBackColor = True
        '
        'RadioButton133
        '
        Me.RadioButton133.AutoSize = True
        Me.RadioButton133.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton133.Name = "RadioButton133"
        Me.RadioButton133.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton133.TabIndex = 1
        Me.RadioButton133.TabStop = True
        Me.RadioButton133.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,2.医師"
        Me.RadioButton133.Text = "2.医師"
        Me.RadioButton133.UseVisualStyleBackColor = True
        '
        'RadioButton134
        '
        Me.RadioButton134.AutoSize = True
        Me.RadioButton134.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton134.Name = "RadioButton134"
        Me.RadioButton134.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton134.TabIndex = 0
        Me.RadioButton134.TabStop = True
        Me.RadioButton134.Tag = "詳細_介護予防短期老健_職員欠員,varchar,50,1.なし"
        Me.RadioButton134.Text = "1.なし"
        Me.RadioButton134.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.RadioButton135)
        Me.Panel36.Controls.Add(Me.RadioButton136)
        Me.Panel36.Location = New System.Drawing.Point(178, 15)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(408, 20)
        Me.Panel36.TabIndex = 9
        '
        'RadioButton135
        '
        Me.RadioButton135.AutoSize = True
        Me.RadioButton135.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton135.Name = "RadioButton135"
        Me.RadioButton135.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton135.TabIndex = 1
        Me.RadioButton135.Tag = "詳細_介護予防短期老健_夜間勤務条件,varchar,25,2.減算型"
        Me.RadioButton135.Text = "2.減算型"
        Me.RadioButton135.UseVisualStyleBackColor = True
        '
        'RadioButton136
        '
        Me.RadioButton136.AutoSize = True
        Me.RadioButton136.Checked = True
        Me.RadioButton136.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton136.Name = "RadioButton136"
        Me.RadioButton136.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton136.TabIndex = 0
        Me.RadioButton136.TabStop = True
        Me.RadioButton136.Tag = "詳細_介護予防短期老健_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton136.Text = "1.基準型"
        Me.RadioButton136.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(16, 40)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(148, 12)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "職員の欠員による減算の状況"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(16, 20)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(101, 12)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "夜間勤務条件基準"
        '
        'grp21_短期入所
        '
        Me.grp21_短期入所.Controls.Add(Me.GroupBox15)
        Me.grp21_短期入所.Controls.Add(Me.GroupBox16)
        Me.grp21_短期入所.Controls.Add(Me.GroupBox17)
        Me.grp21_短期入所.Location = New System.Drawing.Point(3, 25)
        Me.grp21_短期入所.Name = "grp21_短期入所"
        Me.grp21_短期入所.Size = New System.Drawing.Size(915, 294)
        Me.grp21_短期入所.TabIndex = 104
        Me.grp21_短期入所.TabStop = False
        Me.grp21_短期入所.Text = "21.短期入所生活"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label69)
        Me.GroupBox15.Controls.Add(Me.Label70)
        Me.GroupBox15.Controls.Add(Me.TextBox8)
        Me.GroupBox15.Controls.Add(Me.Label71)
        Me.GroupBox15.Controls.Add(Me.ComboBox3)
        Me.GroupBox15.Controls.Add(Me.Label72)
        Me.GroupBox15.Location = New System.Drawing.Point(5, 128)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox15.TabIndex = 23
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "割引率・適用条件"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(20, 55)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(50, 12)
        Me.Label69.TabIndex = 17
        Me.Label69.Text = "（コメント）"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(111, 20)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(11, 12)
        Me.Label70.TabIndex = 16
        Me.Label70.Text = "%"
        '
        'TextBox8
        '
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(75, 15)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(33, 19)
        Me.TextBox8.TabIndex = 15
        Me.TextBox8.Tag = "種類21_割引_短期生活,varchar,10"
        Me.TextBox8.Text = "12.34"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(16, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 12)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "割引率"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox3.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox3.TabIndex = 12
        Me.ComboBox3.Tag = "種類21_コメント_短期生活,varchar,100"
        Me.ComboBox3.Text = "1.なし"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(16, 40)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(53, 12)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "適用条件"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.radio短期生活_施設区分_4)
        Me.GroupBox16.Controls.Add(Me.radio短期生活_施設区分_3)
        Me.GroupBox16.Controls.Add(Me.radio短期生活_施設区分_2)
        Me.GroupBox16.Controls.Add(Me.radio短期生活_施設区分_1)
        Me.GroupBox16.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(175, 101)
        Me.GroupBox16.TabIndex = 22
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "施設等の区分"
        '
        'radio短期生活_施設区分_4
        '
        Me.radio短期生活_施設区分_4.AutoSize = True
        Me.radio短期生活_施設区分_4.Location = New System.Drawing.Point(16, 80)
        Me.radio短期生活_施設区分_4.Name = "radio短期生活_施設区分_4"
        Me.radio短期生活_施設区分_4.Size = New System.Drawing.Size(155, 16)
        Me.radio短期生活_施設区分_4.TabIndex = 3
        Me.radio短期生活_施設区分_4.TabStop = True
        Me.radio短期生活_施設区分_4.Tag = "詳細_短期生活_施設区分,varchar,50,4.併設型ユニット型"
        Me.radio短期生活_施設区分_4.Text = "4.併設型・空床型ユニット型"
        Me.radio短期生活_施設区分_4.UseVisualStyleBackColor = True
        '
        'radio短期生活_施設区分_3
        '
        Me.radio短期生活_施設区分_3.AutoSize = True
        Me.radio短期生活_施設区分_3.Location = New System.Drawing.Point(16, 60)
        Me.radio短期生活_施設区分_3.Name = "radio短期生活_施設区分_3"
        Me.radio短期生活_施設区分_3.Size = New System.Drawing.Size(113, 16)
        Me.radio短期生活_施設区分_3.TabIndex = 2
        Me.radio短期生活_施設区分_3.TabStop = True
        Me.radio短期生活_施設区分_3.Tag = "詳細_短期生活_施設区分,varchar,50,3.単独型ユニット型"
        Me.radio短期生活_施設区分_3.Text = "3.単独型ユニット型"
        Me.radio短期生活_施設区分_3.UseVisualStyleBackColor = True
        '
        'radio短期生活_施設区分_2
        '
        Me.radio短期生活_施設区分_2.AutoSize = True
        Me.radio短期生活_施設区分_2.Location = New System.Drawing.Point(16, 40)
        Me.radio短期生活_施設区分_2.Name = "radio短期生活_施設区分_2"
        Me.radio短期生活_施設区分_2.Size = New System.Drawing.Size(109, 16)
        Me.radio短期生活_施設区分_2.TabIndex = 1
        Me.radio短期生活_施設区分_2.TabStop = True
        Me.radio短期生活_施設区分_2.Tag = "詳細_短期生活_施設区分,varchar,50,2.併設型"
        Me.radio短期生活_施設区分_2.Text = "2.併設型・空床型"
        Me.radio短期生活_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio短期生活_施設区分_1
        '
        Me.radio短期生活_施設区分_1.AutoSize = True
        Me.radio短期生活_施設区分_1.Location = New System.Drawing.Point(16, 20)
        Me.radio短期生活_施設区分_1.Name = "radio短期生活_施設区分_1"
        Me.radio短期生活_施設区分_1.Size = New System.Drawing.Size(67, 16)
        Me.radio短期生活_施設区分_1.TabIndex = 0
        Me.radio短期生活_施設区分_1.TabStop = True
        Me.radio短期生活_施設区分_1.Tag = "詳細_短期生活_施設区分,varchar,50,1.単独型"
        Me.radio短期生活_施設区分_1.Text = "1.単独型"
        Me.radio短期生活_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Panel205)
        Me.GroupBox17.Controls.Add(Me.Label335)
        Me.GroupBox17.Controls.Add(Me.Panel46)
        Me.GroupBox17.Controls.Add(Me.Label77)
        Me.GroupBox17.Controls.Add(Me.Panel162)
        Me.GroupBox17.Controls.Add(Me.Label257)
        Me.GroupBox17.Controls.Add(Me.Panel40)
        Me.GroupBox17.Controls.Add(Me.Label75)
        Me.GroupBox17.Controls.Add(Me.Panel161)
        Me.GroupBox17.Controls.Add(Me.Label256)
        Me.GroupBox17.Controls.Add(Me.Panel160)
        Me.GroupBox17.Controls.Add(Me.Label255)
        Me.GroupBox17.Controls.Add(Me.Panel42)
        Me.GroupBox17.Controls.Add(Me.Label73)
        Me.GroupBox17.Controls.Add(Me.Panel39)
        Me.GroupBox17.Controls.Add(Me.Panel41)
        Me.GroupBox17.Controls.Add(Me.Panel51)
        Me.GroupBox17.Controls.Add(Me.Panel52)
        Me.GroupBox17.Controls.Add(Me.Panel53)
        Me.GroupBox17.Controls.Add(Me.Label74)
        Me.GroupBox17.Controls.Add(Me.Label76)
        Me.GroupBox17.Controls.Add(Me.Label78)
        Me.GroupBox17.Controls.Add(Me.Label79)
        Me.GroupBox17.Controls.Add(Me.Label80)
        Me.GroupBox17.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(634, 266)
        Me.GroupBox17.TabIndex = 21
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "その他該当する体制等"
        '
        'Panel205
        '
        Me.Panel205.Controls.Add(Me.RadioButton476)
        Me.Panel205.Controls.Add(Me.RadioButton477)
        Me.Panel205.Controls.Add(Me.RadioButton478)
        Me.Panel205.Controls.Add(Me.RadioButton479)
        Me.Panel205.Location = New System.Drawing.Point(178, 235)
        Me.Panel205.Name = "Panel205"
        Me.Panel205.Size = New System.Drawing.Size(347, 20)
        Me.Panel205.TabIndex = 66
        '
        'RadioButton476
        '
        Me.RadioButton476.AutoSize = True
        Me.RadioButton476.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton476.Name = "RadioButton476"
        Me.RadioButton476.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton476.TabIndex = 8
        Me.RadioButton476.TabStop = True
        Me.RadioButton476.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton476.Text = "4.加算Ⅲ"
        Me.RadioButton476.UseVisualStyleBackColor = True
        '
        'RadioButton477
        '
        Me.RadioButton477.AutoSize = True
        Me.RadioButton477.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton477.Name = "RadioButton477"
        Me.RadioButton477.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton477.TabIndex = 7
        Me.RadioButton477.TabStop = True
        Me.RadioButton477.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton477.Text = "3.加算Ⅱ"
        Me.RadioButton477.UseVisualStyleBackColor = True
        '
        'RadioButton478
        '
        Me.RadioButton478.AutoSize = True
        Me.RadioButton478.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton478.Name = "RadioButton478"
        Me.RadioButton478.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton478.TabIndex = 6
        Me.RadioButton478.TabStop = True
        Me.RadioButton478.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton478.Text = "2.加算Ⅰ"
        Me.RadioButton478.UseVisualStyleBackColor = True
        '
        'RadioButton479
        '
        Me.RadioButton479.AutoSize = True
        Me.RadioButton479.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton479.Name = "RadioButton479"
        Me.RadioButton479.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton479.TabIndex = 5
        Me.RadioButton479.TabStop = True
        Me.RadioButton479.Tag = "詳細_短期生活_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton479.Text = "1.なし"
        Me.RadioButton479.UseVisualStyleBackColor = True
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(16, 239)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(125, 12)
        Me.Label335.TabIndex = 65
        Me.Label335.Text = "介護職員処遇改善加算"
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.RadioButton169)
        Me.Panel46.Controls.Add(Me.RadioButton179)
        Me.Panel46.Location = New System.Drawing.Point(178, 175)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(297, 20)
        Me.Panel46.TabIndex = 64
        '
        'RadioButton169
        '
        Me.RadioButton169.AutoSize = True
        Me.RadioButton169.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton169.Name = "RadioButton169"
        Me.RadioButton169.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton169.TabIndex = 1
        Me.RadioButton169.TabStop = True
        Me.RadioButton169.Tag = "詳細_短期生活_療養食加算,varchar,50,2.あり"
        Me.RadioButton169.Text = "2.あり"
        Me.RadioButton169.UseVisualStyleBackColor = True
        '
        'RadioButton179
        '
        Me.RadioButton179.AutoSize = True
        Me.RadioButton179.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton179.Name = "RadioButton179"
        Me.RadioButton179.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton179.TabIndex = 0
        Me.RadioButton179.TabStop = True
        Me.RadioButton179.Tag = "詳細_短期生活_療養食加算,varchar,50,1.なし"
        Me.RadioButton179.Text = "1.なし"
        Me.RadioButton179.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(16, 180)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(65, 12)
        Me.Label77.TabIndex = 63
        Me.Label77.Text = "療養食加算"
        '
        'Panel162
        '
        Me.Panel162.Controls.Add(Me.RadioButton368)
        Me.Panel162.Controls.Add(Me.RadioButton369)
        Me.Panel162.Location = New System.Drawing.Point(178, 135)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(297, 20)
        Me.Panel162.TabIndex = 61
        '
        'RadioButton368
        '
        Me.RadioButton368.AutoSize = True
        Me.RadioButton368.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton368.Name = "RadioButton368"
        Me.RadioButton368.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton368.TabIndex = 1
        Me.RadioButton368.TabStop = True
        Me.RadioButton368.Tag = "詳細_短期生活_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton368.Text = "2.あり"
        Me.RadioButton368.UseVisualStyleBackColor = True
        '
        'RadioButton369
        '
        Me.RadioButton369.AutoSize = True
        Me.RadioButton369.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton369.Name = "RadioButton369"
        Me.RadioButton369.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton369.TabIndex = 0
        Me.RadioButton369.TabStop = True
        Me.RadioButton369.Tag = "詳細_短期生活_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton369.Text = "1.なし"
        Me.RadioButton369.UseVisualStyleBackColor = True
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(16, 140)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(161, 12)
        Me.Label257.TabIndex = 60
        Me.Label257.Text = "若年性認知症利用者受入加算"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.RadioButton367)
        Me.Panel40.Controls.Add(Me.RadioButton151)
        Me.Panel40.Controls.Add(Me.RadioButton152)
        Me.Panel40.Controls.Add(Me.RadioButton366)
        Me.Panel40.Location = New System.Drawing.Point(178, 215)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(385, 20)
        Me.Panel40.TabIndex = 59
        '
        'RadioButton367
        '
        Me.RadioButton367.AutoSize = True
        Me.RadioButton367.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton367.Name = "RadioButton367"
        Me.RadioButton367.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton367.TabIndex = 3
        Me.RadioButton367.TabStop = True
        Me.RadioButton367.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton367.Text = "4.加算Ⅲ"
        Me.RadioButton367.UseVisualStyleBackColor = True
        '
        'RadioButton151
        '
        Me.RadioButton151.AutoSize = True
        Me.RadioButton151.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton151.Name = "RadioButton151"
        Me.RadioButton151.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton151.TabIndex = 2
        Me.RadioButton151.TabStop = True
        Me.RadioButton151.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton151.Text = "3.加算Ⅱ"
        Me.RadioButton151.UseVisualStyleBackColor = True
        '
        'RadioButton152
        '
        Me.RadioButton152.AutoSize = True
        Me.RadioButton152.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton152.Name = "RadioButton152"
        Me.RadioButton152.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton152.TabIndex = 1
        Me.RadioButton152.TabStop = True
        Me.RadioButton152.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton152.Text = "2.加算Ⅰ"
        Me.RadioButton152.UseVisualStyleBackColor = True
        '
        'RadioButton366
        '
        Me.RadioButton366.AutoSize = True
        Me.RadioButton366.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton366.Name = "RadioButton366"
        Me.RadioButton366.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton366.TabIndex = 0
        Me.RadioButton366.TabStop = True
        Me.RadioButton366.Tag = "詳細_短期生活_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton366.Text = "1.なし"
        Me.RadioButton366.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(16, 220)
    End Sub

End Class
