Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        '
        'RadioButton302
        '
        Me.RadioButton302.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton302.TabIndex = 1
        Me.RadioButton302.TabStop = True
        Me.RadioButton302.Tag = "詳細_介護予防地域密着通所介護_入浴介助,varchar,50,2.あり"
        Me.RadioButton302.Text = "2.あり"
        Me.RadioButton302.UseVisualStyleBackColor = True
        '
        'RadioButton303
        '
        Me.RadioButton303.AutoSize = True
        Me.RadioButton303.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton303.Name = "RadioButton303"
        Me.RadioButton303.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton303.TabIndex = 0
        Me.RadioButton303.TabStop = True
        Me.RadioButton303.Tag = "詳細_介護予防地域密着通所介護_入浴介助,varchar,50,1.なし"
        Me.RadioButton303.Text = "1.なし"
        Me.RadioButton303.UseVisualStyleBackColor = True
        '
        'Panel95
        '
        Me.Panel95.Controls.Add(Me.RadioButton304)
        Me.Panel95.Controls.Add(Me.RadioButton305)
        Me.Panel95.Location = New System.Drawing.Point(178, 38)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(297, 20)
        Me.Panel95.TabIndex = 11
        '
        'RadioButton304
        '
        Me.RadioButton304.AutoSize = True
        Me.RadioButton304.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton304.Name = "RadioButton304"
        Me.RadioButton304.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton304.TabIndex = 1
        Me.RadioButton304.TabStop = True
        Me.RadioButton304.Tag = "詳細_介護予防地域密着通所介護_時間延長,varchar,50,2.対応可"
        Me.RadioButton304.Text = "2.対応可"
        Me.RadioButton304.UseVisualStyleBackColor = True
        '
        'RadioButton305
        '
        Me.RadioButton305.AutoSize = True
        Me.RadioButton305.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton305.Name = "RadioButton305"
        Me.RadioButton305.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton305.TabIndex = 0
        Me.RadioButton305.TabStop = True
        Me.RadioButton305.Tag = "詳細_介護予防地域密着通所介護_時間延長,varchar,50,1.対応不可"
        Me.RadioButton305.Text = "1.対応不可"
        Me.RadioButton305.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(16, 143)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(101, 12)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "口腔機能向上体制"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(16, 123)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(77, 12)
        Me.Label131.TabIndex = 6
        Me.Label131.Text = "栄養改善体制"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(16, 83)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(77, 12)
        Me.Label133.TabIndex = 4
        Me.Label133.Text = "入浴介助体制"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(16, 43)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(114, 12)
        Me.Label134.TabIndex = 3
        Me.Label134.Text = "時間延長サービス体制"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(156, 251)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(221, 16)
        Me.CheckBox10.TabIndex = 29
        Me.CheckBox10.Text = "終了時間からの次フォーカスのためのダミー"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'grp72_認知通所
        '
        Me.grp72_認知通所.Controls.Add(Me.MyTime7)
        Me.grp72_認知通所.Controls.Add(Me.Label197)
        Me.grp72_認知通所.Controls.Add(Me.MyTime8)
        Me.grp72_認知通所.Controls.Add(Me.Label198)
        Me.grp72_認知通所.Controls.Add(Me.GroupBox69)
        Me.grp72_認知通所.Controls.Add(Me.GroupBox70)
        Me.grp72_認知通所.Controls.Add(Me.GroupBox71)
        Me.grp72_認知通所.Controls.Add(Me.CheckBox9)
        Me.grp72_認知通所.Location = New System.Drawing.Point(3, 25)
        Me.grp72_認知通所.Name = "grp72_認知通所"
        Me.grp72_認知通所.Size = New System.Drawing.Size(915, 235)
        Me.grp72_認知通所.TabIndex = 108
        Me.grp72_認知通所.TabStop = False
        Me.grp72_認知通所.Text = "72.認知症対応型通所介護"
        '
        'MyTime7
        '
        Me.MyTime7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime7.Location = New System.Drawing.Point(105, 19)
        Me.MyTime7.Name = "MyTime7"
        Me.MyTime7.Size = New System.Drawing.Size(38, 19)
        Me.MyTime7.TabIndex = 28
        Me.MyTime7.Tag = "詳細_地域密着通所介護_終了時間,datetime"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(84, 23)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(17, 12)
        Me.Label197.TabIndex = 27
        Me.Label197.Text = "～"
        '
        'MyTime8
        '
        Me.MyTime8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime8.Location = New System.Drawing.Point(42, 19)
        Me.MyTime8.Name = "MyTime8"
        Me.MyTime8.Size = New System.Drawing.Size(38, 19)
        Me.MyTime8.TabIndex = 26
        Me.MyTime8.Tag = "詳細_地域密着通所介護_開始時間,datetime"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(11, 23)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(29, 12)
        Me.Label198.TabIndex = 25
        Me.Label198.Text = "営業"
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Label129)
        Me.GroupBox69.Controls.Add(Me.Label132)
        Me.GroupBox69.Controls.Add(Me.TextBox11)
        Me.GroupBox69.Controls.Add(Me.Label135)
        Me.GroupBox69.Controls.Add(Me.ComboBox11)
        Me.GroupBox69.Controls.Add(Me.Label136)
        Me.GroupBox69.Location = New System.Drawing.Point(5, 151)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox69.TabIndex = 24
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "割引率・適用条件"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(20, 55)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(50, 12)
        Me.Label129.TabIndex = 17
        Me.Label129.Text = "（コメント）"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(111, 20)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(11, 12)
        Me.Label132.TabIndex = 16
        Me.Label132.Text = "%"
        '
        'TextBox11
        '
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(75, 15)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(33, 19)
        Me.TextBox11.TabIndex = 15
        Me.TextBox11.Tag = "種類72_割引_地域密着通所介護,varchar,10"
        Me.TextBox11.Text = "12.34"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(16, 20)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(41, 12)
        Me.Label135.TabIndex = 13
        Me.Label135.Text = "割引率"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox11.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox11.TabIndex = 12
        Me.ComboBox11.Tag = "種類72_コメント_地域密着通所介護,varchar,100"
        Me.ComboBox11.Text = "1.なし"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(16, 40)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(53, 12)
        Me.Label136.TabIndex = 11
        Me.Label136.Text = "適用条件"
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.RadioButton294)
        Me.GroupBox70.Controls.Add(Me.RadioButton295)
        Me.GroupBox70.Controls.Add(Me.RadioButton300)
        Me.GroupBox70.Location = New System.Drawing.Point(5, 44)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(175, 85)
        Me.GroupBox70.TabIndex = 22
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "施設等の区分"
        '
        'RadioButton294
        '
        Me.RadioButton294.AutoSize = True
        Me.RadioButton294.Location = New System.Drawing.Point(16, 60)
        Me.RadioButton294.Name = "RadioButton294"
        Me.RadioButton294.Size = New System.Drawing.Size(147, 16)
        Me.RadioButton294.TabIndex = 2
        Me.RadioButton294.TabStop = True
        Me.RadioButton294.Tag = "詳細_地域密着通所介護_施設区分,varchar,50,3.グループホーム等活用型"
        Me.RadioButton294.Text = "3.グループホーム等活用型"
        Me.RadioButton294.UseVisualStyleBackColor = True
        '
        'RadioButton295
        '
        Me.RadioButton295.AutoSize = True
        Me.RadioButton295.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton295.Name = "RadioButton295"
        Me.RadioButton295.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton295.TabIndex = 1
        Me.RadioButton295.TabStop = True
        Me.RadioButton295.Tag = "詳細_地域密着通所介護_施設区分,varchar,50,2.併設型"
        Me.RadioButton295.Text = "2.併設型"
        Me.RadioButton295.UseVisualStyleBackColor = True
        '
        'RadioButton300
        '
        Me.RadioButton300.AutoSize = True
        Me.RadioButton300.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton300.Name = "RadioButton300"
        Me.RadioButton300.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton300.TabIndex = 0
        Me.RadioButton300.TabStop = True
        Me.RadioButton300.Tag = "詳細_地域密着通所介護_施設区分,varchar,50,1.単独型"
        Me.RadioButton300.Text = "1.単独型"
        Me.RadioButton300.UseVisualStyleBackColor = True
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.Panel223)
        Me.GroupBox71.Controls.Add(Me.Label353)
        Me.GroupBox71.Controls.Add(Me.Panel188)
        Me.GroupBox71.Controls.Add(Me.Label283)
        Me.GroupBox71.Controls.Add(Me.Panel185)
        Me.GroupBox71.Controls.Add(Me.Label280)
        Me.GroupBox71.Controls.Add(Me.Panel90)
        Me.GroupBox71.Controls.Add(Me.Panel93)
        Me.GroupBox71.Controls.Add(Me.Label137)
        Me.GroupBox71.Controls.Add(Me.Label138)
        Me.GroupBox71.Controls.Add(Me.Panel96)
        Me.GroupBox71.Controls.Add(Me.Panel97)
        Me.GroupBox71.Controls.Add(Me.Panel98)
        Me.GroupBox71.Controls.Add(Me.Panel99)
        Me.GroupBox71.Controls.Add(Me.Label139)
        Me.GroupBox71.Controls.Add(Me.Label140)
        Me.GroupBox71.Controls.Add(Me.Label141)
        Me.GroupBox71.Controls.Add(Me.Label142)
        Me.GroupBox71.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(634, 207)
        Me.GroupBox71.TabIndex = 21
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "その他該当する体制等"
        '
        'Panel223
        '
        Me.Panel223.Controls.Add(Me.RadioButton546)
        Me.Panel223.Controls.Add(Me.RadioButton547)
        Me.Panel223.Controls.Add(Me.RadioButton548)
        Me.Panel223.Controls.Add(Me.RadioButton549)
        Me.Panel223.Location = New System.Drawing.Point(178, 178)
        Me.Panel223.Name = "Panel223"
        Me.Panel223.Size = New System.Drawing.Size(430, 20)
        Me.Panel223.TabIndex = 93
        '
        'RadioButton546
        '
        Me.RadioButton546.AutoSize = True
        Me.RadioButton546.Location = New System.Drawing.Point(278, 3)
        Me.RadioButton546.Name = "RadioButton546"
        Me.RadioButton546.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton546.TabIndex = 8
        Me.RadioButton546.TabStop = True
        Me.RadioButton546.Tag = "詳細_地域密着通所介護_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton546.Text = "4.加算Ⅲ"
        Me.RadioButton546.UseVisualStyleBackColor = True
        '
        'RadioButton547
        '
        Me.RadioButton547.AutoSize = True
        Me.RadioButton547.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton547.Name = "RadioButton547"
        Me.RadioButton547.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton547.TabIndex = 7
        Me.RadioButton547.TabStop = True
        Me.RadioButton547.Tag = "詳細_地域密着通所介護_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton547.Text = "3.加算Ⅱ"
        Me.RadioButton547.UseVisualStyleBackColor = True
        '
        'RadioButton548
        '
        Me.RadioButton548.AutoSize = True
        Me.RadioButton548.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton548.Name = "RadioButton548"
        Me.RadioButton548.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton548.TabIndex = 6
        Me.RadioButton548.TabStop = True
        Me.RadioButton548.Tag = "詳細_地域密着通所介護_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton548.Text = "2.加算Ⅰ"
        Me.RadioButton548.UseVisualStyleBackColor = True
        '
        'RadioButton549
        '
        Me.RadioButton549.AutoSize = True
        Me.RadioButton549.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton549.Name = "RadioButton549"
        Me.RadioButton549.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton549.TabIndex = 5
        Me.RadioButton549.TabStop = True
        Me.RadioButton549.Tag = "詳細_地域密着通所介護_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton549.Text = "1.なし"
        Me.RadioButton549.UseVisualStyleBackColor = True
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(14, 183)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(125, 12)
        Me.Label353.TabIndex = 92
        Me.Label353.Text = "介護職員処遇改善加算"
        '
        'Panel188
        '
        Me.Panel188.Controls.Add(Me.RadioButton430)
        Me.Panel188.Controls.Add(Me.RadioButton439)
        Me.Panel188.Location = New System.Drawing.Point(178, 98)
        Me.Panel188.Name = "Panel188"
        Me.Panel188.Size = New System.Drawing.Size(297, 20)
        Me.Panel188.TabIndex = 91
        '
        'RadioButton430
        '
        Me.RadioButton430.AutoSize = True
        Me.RadioButton430.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton430.Name = "RadioButton430"
        Me.RadioButton430.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton430.TabIndex = 1
        Me.RadioButton430.TabStop = True
        Me.RadioButton430.Tag = "詳細_地域密着通所介護_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton430.Text = "2.あり"
        Me.RadioButton430.UseVisualStyleBackColor = True
        '
        'RadioButton439
        '
        Me.RadioButton439.AutoSize = True
        Me.RadioButton439.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton439.Name = "RadioButton439"
        Me.RadioButton439.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton439.TabIndex = 0
        Me.RadioButton439.TabStop = True
        Me.RadioButton439.Tag = "詳細_地域密着通所介護_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton439.Text = "1.なし"
        Me.RadioButton439.UseVisualStyleBackColor = True
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(14, 103)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(161, 12)
        Me.Label283.TabIndex = 90
        Me.Label283.Text = "若年性認知症利用者受入加算"
        '
        'Panel185
        '
        Me.Panel185.Controls.Add(Me.RadioButton431)
        Me.Panel185.Controls.Add(Me.RadioButton435)
        Me.Panel185.Controls.Add(Me.RadioButton438)
        Me.Panel185.Location = New System.Drawing.Point(178, 158)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(297, 20)
        Me.Panel185.TabIndex = 89
        '
        'RadioButton431
        '
        Me.RadioButton431.AutoSize = True
        Me.RadioButton431.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton431.Name = "RadioButton431"
        Me.RadioButton431.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton431.TabIndex = 2
        Me.RadioButton431.TabStop = True
        Me.RadioButton431.Tag = "詳細_地域密着通所介護_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton431.Text = "3.加算Ⅱ"
        Me.RadioButton431.UseVisualStyleBackColor = True
        '
        'RadioButton435
        '
        Me.RadioButton435.AutoSize = True
        Me.RadioButton435.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton435.Name = "RadioButton435"
        Me.RadioButton435.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton435.TabIndex = 1
        Me.RadioButton435.TabStop = True
        Me.RadioButton435.Tag = "詳細_地域密着通所介護_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton435.Text = "2.加算Ⅰ"
        Me.RadioButton435.UseVisualStyleBackColor = True
        '
        'RadioButton438
        '
        Me.RadioButton438.AutoSize = True
        Me.RadioButton438.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton438.Name = "RadioButton438"
        Me.RadioButton438.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton438.TabIndex = 0
        Me.RadioButton438.TabStop = True
        Me.RadioButton438.Tag = "詳細_地域密着通所介護_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton438.Text = "1.なし"
        Me.RadioButton438.UseVisualStyleBackColor = True
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(14, 163)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(138, 12)
        Me.Label280.TabIndex = 88
        Me.Label280.Text = "サービス提供体制強化加算"
        '
        'Panel90
        '
        Me.Panel90.Controls.Add(Me.RadioButton301)
        Me.Panel90.Controls.Add(Me.RadioButton306)
        Me.Panel90.Location = New System.Drawing.Point(178, 78)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(297, 20)
        Me.Panel90.TabIndex = 54
        '
        'RadioButton301
        '
        Me.RadioButton301.AutoSize = True
        Me.RadioButton301.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton301.Name = "RadioButton301"
        Me.RadioButton301.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton301.TabIndex = 1
        Me.RadioButton301.TabStop = True
        Me.RadioButton301.Tag = "詳細_地域密着通所介護_機能訓練体制,varchar,50,2.あり"
        Me.RadioButton301.Text = "2.あり"
        Me.RadioButton301.UseVisualStyleBackColor = True
        '
        'RadioButton306
        '
        Me.RadioButton306.AutoSize = True
        Me.RadioButton306.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton306.Name = "RadioButton306"
        Me.RadioButton306.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton306.TabIndex = 0
        Me.RadioButton306.TabStop = True
        Me.RadioButton306.Tag = "詳細_地域密着通所介護_機能訓練体制,varchar,50,1.なし"
        Me.RadioButton306.Text = "1.なし"
        Me.RadioButton306.UseVisualStyleBackColor = True
        '
        'Panel93
        '
        Me.Panel93.Controls.Add(Me.RadioButton307)
        Me.Panel93.Controls.Add(Me.RadioButton308)
        Me.Panel93.Controls.Add(Me.RadioButton309)
        Me.Panel93.Location = New System.Drawing.Point(178, 18)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(297, 20)
        Me.Panel93.TabIndex = 52
        '
        'RadioButton307
        '
        Me.RadioButton307.AutoSize = True
        Me.RadioButton307.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton307.Name = "RadioButton307"
        Me.RadioButton307.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton307.TabIndex = 2
        Me.RadioButton307.TabStop = True
        Me.RadioButton307.Tag = "詳細_地域密着通所介護_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton307.Text = "3.介護職員"
        Me.RadioButton307.UseVisualStyleBackColor = True
        '
        'RadioButton308
        '
        Me.RadioButton308.AutoSize = True
        Me.RadioButton308.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton308.Name = "RadioButton308"
        Me.RadioButton308.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton308.TabIndex = 1
        Me.RadioButton308.TabStop = True
        Me.RadioButton308.Tag = "詳細_地域密着通所介護_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton308.Text = "2.看護職員"
        Me.RadioButton308.UseVisualStyleBackColor = True
        '
        'RadioButton309
        '
        Me.RadioButton309.AutoSize = True
        Me.RadioButton309.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton309.Name = "RadioButton309"
        Me.RadioButton309.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton309.TabIndex = 0
        Me.RadioButton309.TabStop = True
        Me.RadioButton309.Tag = "詳細_地域密着通所介護_職員欠員,varchar,50,1.なし"
        Me.RadioButton309.Text = "1.なし"
        Me.RadioButton309.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(14, 83)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(101, 12)
        Me.Label137.TabIndex = 53
        Me.Label137.Text = "個別機能訓練体制"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(14, 23)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(148, 12)
        Me.Label138.TabIndex = 17
        Me.Label138.Text = "職員の欠員による減算の状況"
        '
        'Panel96
        '
        Me.Panel96.Controls.Add(Me.RadioButton310)
        Me.Panel96.Controls.Add(Me.RadioButton311)
        Me.Panel96.Location = New System.Drawing.Point(178, 138)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(297, 20)
        Me.Panel96.TabIndex = 15
        '
        'RadioButton310
        '
        Me.RadioButton310.AutoSize = True
        Me.RadioButton310.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton310.Name = "RadioButton310"
        Me.RadioButton310.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton310.TabIndex = 1
        Me.RadioButton310.TabStop = True
        Me.RadioButton310.Tag = "詳細_地域密着通所介護_口腔機能,varchar,50,2.あり"
        Me.RadioButton310.Text = "2.あり"
        Me.RadioButton310.UseVisualStyleBackColor = True
        '
        'RadioButton311
        '
        Me.RadioButton311.AutoSize = True
        Me.RadioButton311.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton311.Name = "RadioButton311"
        Me.RadioButton311.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton311.TabIndex = 0
        Me.RadioButton311.TabStop = True
        Me.RadioButton311.Tag = "詳細_地域密着通所介護_口腔機能,varchar,50,1.なし"
        Me.RadioButton311.Text = "1.なし"
        Me.RadioButton311.UseVisualStyleBackColor = True
        '
        'Panel97
        '
        Me.Panel97.Controls.Add(Me.RadioButton312)
        Me.Panel97.Controls.Add(Me.RadioButton313)
        Me.Panel97.Location = New System.Drawing.Point(178, 118)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(297, 20)
        Me.Panel97.TabIndex = 14
        '
        'RadioButton312
        '
        Me.RadioButton312.AutoSize = True
        Me.RadioButton312.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton312.Name = "RadioButton312"
        Me.RadioButton312.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton312.TabIndex = 1
        Me.RadioButton312.TabStop = True
        Me.RadioButton312.Tag = "詳細_地域密着通所介護_栄養改善体制,varchar,50,2.あり"
        Me.RadioButton312.Text = "2.あり"
        Me.RadioButton312.UseVisualStyleBackColor = True
        '
        'RadioButton313
        '
        Me.RadioButton313.AutoSize = True
        Me.RadioButton313.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton313.Name = "RadioButton313"
        Me.RadioButton313.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton313.TabIndex = 0
        Me.RadioButton313.TabStop = True
        Me.RadioButton313.Tag = "詳細_地域密着通所介護_栄養改善体制,varchar,50,1.なし"
        Me.RadioButton313.Text = "1.なし"
        Me.RadioButton313.UseVisualStyleBackColor = True
        '
        'Panel98
        '
        Me.Panel98.Controls.Add(Me.RadioButton314)
        Me.Panel98.Controls.Add(Me.RadioButton315)
        Me.Panel98.Location = New System.Drawing.Point(178, 58)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(297, 20)
        Me.Panel98.TabIndex = 12
        '
        'RadioButton314
        '
        Me.RadioButton314.AutoSize = True
        Me.RadioButton314.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton314.Name = "RadioButton314"
        Me.RadioButton314.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton314.TabIndex = 1
        Me.RadioButton314.TabStop = True
        Me.RadioButton314.Tag = "詳細_地域密着通所介護_入浴介助,varchar,50,2.あり"
        Me.RadioButton314.Text = "2.あり"
        Me.RadioButton314.UseVisualStyleBackColor = True
        '
        'RadioButton315
        '
        Me.RadioButton315.AutoSize = True
        Me.RadioButton315.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton315.Name = "RadioButton315"
        Me.RadioButton315.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton315.TabIndex = 0
        Me.RadioButton315.TabStop = True
        Me.RadioButton315.Tag = "詳細_地域密着通所介護_入浴介助,varchar,50,1.なし"
        Me.RadioButton315.Text = "1.なし"
        Me.RadioButton315.UseVisualStyleBackColor = True
        '
        'Panel99
        '
        Me.Panel99.Controls.Add(Me.RadioButton316)
        Me.Panel99.Controls.Add(Me.RadioButton317)
        Me.Panel99.Location = New System.Drawing.Point(178, 38)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(297, 20)
        Me.Panel99.TabIndex = 11
        '
        'RadioButton316
        '
        Me.RadioButton316.AutoSize = True
        Me.RadioButton316.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton316.Name = "RadioButton316"
        Me.RadioButton316.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton316.TabIndex = 1
        Me.RadioButton316.TabStop = True
        Me.RadioButton316.Tag = "詳細_地域密着通所介護_時間延長,varchar,50,2.対応可"
        Me.RadioButton316.Text = "2.対応可"
        Me.RadioButton316.UseVisualStyleBackColor = True
        '
        'RadioButton317
        '
        Me.RadioButton317.AutoSize = True
        Me.RadioButton317.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton317.Name = "RadioButton317"
        Me.RadioButton317.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton317.TabIndex = 0
        Me.RadioButton317.TabStop = True
        Me.RadioButton317.Tag = "詳細_地域密着通所介護_時間延長,varchar,50,1.対応不可"
        Me.RadioButton317.Text = "1.対応不可"
        Me.RadioButton317.UseVisualStyleBackColor = True
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(14, 143)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(101, 12)
        Me.Label139.TabIndex = 7
        Me.Label139.Text = "口腔機能向上体制"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(14, 123)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(77, 12)
        Me.Label140.TabIndex = 6
        Me.Label140.Text = "栄養改善体制"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(14, 63)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(77, 12)
        Me.Label141.TabIndex = 4
        Me.Label141.Text = "入浴介助体制"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(14, 43)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(114, 12)
        Me.Label142.TabIndex = 3
        Me.Label142.Text = "時間延長サービス体制"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(148, 248)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(221, 16)
        Me.CheckBox9.TabIndex = 29
        Me.CheckBox9.Text = "終了時間からの次フォーカスのためのダミー"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'grp71_夜間訪問
        '
        Me.grp71_夜間訪問.Controls.Add(Me.GroupBox37)
        Me.grp71_夜間訪問.Controls.Add(Me.GroupBox34)
        Me.grp71_夜間訪問.Controls.Add(Me.GroupBox62)
        Me.grp71_夜間訪問.Controls.Add(Me.GroupBox63)
        Me.grp71_夜間訪問.Location = New System.Drawing.Point(3, 25)
        Me.grp71_夜間訪問.Name = "grp71_夜間訪問"
        Me.grp71_夜間訪問.Size = New System.Drawing.Size(915, 178)
        Me.grp71_夜間訪問.TabIndex = 109
        Me.grp71_夜間訪問.TabStop = False
        Me.grp71_夜間訪問.Text = "71.夜間対応型訪問介護"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label289)
        Me.GroupBox37.Controls.Add(Me.ComboBox16)
        Me.GroupBox37.Location = New System.Drawing.Point(275, 132)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(636, 38)
        Me.GroupBox37.TabIndex = 28
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "独自報酬基準"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(16, 17)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(89, 12)
        Me.Label289.TabIndex = 89
        Me.Label289.Text = "市町村独自加算"
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(111, 13)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox16.TabIndex = 56
        Me.ComboBox16.Tag = "詳細_夜間対応型訪問介護_市町村独自加算,varchar,50"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Panel184)
        Me.GroupBox34.Controls.Add(Me.Label279)
        Me.GroupBox34.Controls.Add(Me.Panel222)
        Me.GroupBox34.Controls.Add(Me.Label352)
        Me.GroupBox34.Controls.Add(Me.Panel186)
        Me.GroupBox34.Controls.Add(Me.Label281)
        Me.GroupBox34.Controls.Add(Me.Panel187)
        Me.GroupBox34.Controls.Add(Me.Label282)
        Me.GroupBox34.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(634, 104)
        Me.GroupBox34.TabIndex = 27
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "その他該当する体制等"
        '
        'Panel184
        '
        Me.Panel184.Controls.Add(Me.RadioButton428)
        Me.Panel184.Controls.Add(Me.RadioButton429)
        Me.Panel184.Controls.Add(Me.RadioButton540)
        Me.Panel184.Controls.Add(Me.RadioButton542)
        Me.Panel184.Location = New System.Drawing.Point(189, 78)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(430, 20)
        Me.Panel184.TabIndex = 36
        '
        'RadioButton428
        '
        Me.RadioButton428.AutoSize = True
        Me.RadioButton428.Location = New System.Drawing.Point(278, 3)
        Me.RadioButton428.Name = "RadioButton428"
        Me.RadioButton428.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton428.TabIndex = 8
        Me.RadioButton428.TabStop = True
        Me.RadioButton428.Tag = "詳細_夜間対応型訪問介護_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton428.Text = "4.加算Ⅲ"
        Me.RadioButton428.UseVisualStyleBackColor = True
        '
        'RadioButton429
        '
        Me.RadioButton429.AutoSize = True
        Me.RadioButton429.Location = New System.Drawing.Point(188, 3)
        Me.RadioButton429.Name = "RadioButton429"
        Me.RadioButton429.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton429.TabIndex = 7
        Me.RadioButton429.TabStop = True
        Me.RadioButton429.Tag = "詳細_夜間対応型訪問介護_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton429.Text = "3.加算Ⅱ"
        Me.RadioButton429.UseVisualStyleBackColor = True
        '
        'RadioButton540
        '
        Me.RadioButton540.AutoSize = True
        Me.RadioButton540.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton540.Name = "RadioButton540"
        Me.RadioButton540.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton540.TabIndex = 6
        Me.RadioButton540.TabStop = True
        Me.RadioButton540.Tag = "詳細_夜間対応型訪問介護_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton540.Text = "2.加算Ⅰ"
        Me.RadioButton540.UseVisualStyleBackColor = True
        '
        'RadioButton542
        '
        Me.RadioButton542.AutoSize = True
        Me.RadioButton542.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton542.Name = "RadioButton542"
        Me.RadioButton542.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton542.TabIndex = 5
        Me.RadioButton542.TabStop = True
        Me.RadioButton542.Tag = "詳細_夜間対応型訪問介護_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton542.Text = "1.なし"
        Me.RadioButton542.UseVisualStyleBackColor = True
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(13, 83)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(125, 12)
        Me.Label279.TabIndex = 35
        Me.Label279.Text = "介護職員処遇改善加算"
        '
        'Panel222
        '
        Me.Panel222.Controls.Add(Me.RadioButton544)
        Me.Panel222.Controls.Add(Me.RadioButton545)
        Me.Panel222.Location = New System.Drawing.Point(189, 18)
        Me.Panel222.Name = "Panel222"
        Me.Panel222.Size = New System.Drawing.Size(297, 20)
        Me.Panel222.TabIndex = 34
        '
        'RadioButton544
        '
        Me.RadioButton544.AutoSize = True
        Me.RadioButton544.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton544.Name = "RadioButton544"
        Me.RadioButton544.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton544.TabIndex = 4
        Me.RadioButton544.TabStop = True
        Me.RadioButton544.Tag = "詳細_夜間対応型訪問介護_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton544.Text = "2.あり"
        Me.RadioButton544.UseVisualStyleBackColor = True
        '
        'RadioButton545
        '
        Me.RadioButton545.AutoSize = True
        Me.RadioButton545.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton545.Name = "RadioButton545"
        Me.RadioButton545.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton545.TabIndex = 3
        Me.RadioButton545.TabStop = True
        Me.RadioButton545.Tag = "詳細_夜間対応型訪問介護_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton545.Text = "1.なし"
        Me.RadioButton545.UseVisualStyleBackColor = True
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(13, 23)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(175, 12)
        Me.Label352.TabIndex = 33
        Me.Label352.Text = "同一建物に居住する利用者の減算"
        '
        'Panel186
        '
        Me.Panel186.Controls.Add(Me.RadioButton434)
        Me.Panel186.Controls.Add(Me.RadioButton432)
        Me.Panel186.Controls.Add(Me.RadioButton433)
        Me.Panel186.Location = New System.Drawing.Point(189, 58)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(297, 20)
        Me.Panel186.TabIndex = 22
        '
        'RadioButton434
        '
        Me.RadioButton434.AutoSize = True
        Me.RadioButton434.Location = New System.Drawing.Point(188, 3)
        Me.RadioButton434.Name = "RadioButton434"
        Me.RadioButton434.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton434.TabIndex = 2
        Me.RadioButton434.TabStop = True
        Me.RadioButton434.Tag = "詳細_夜間対応型訪問介護_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton434.Text = "3.加算Ⅱ"
        Me.RadioButton434.UseVisualStyleBackColor = True
        '
        'RadioButton432
        '
        Me.RadioButton432.AutoSize = True
        Me.RadioButton432.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton432.Name = "RadioButton432"
        Me.RadioButton432.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton432.TabIndex = 1
        Me.RadioButton432.TabStop = True
        Me.RadioButton432.Tag = "詳細_夜間対応型訪問介護_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton432.Text = "2.加算Ⅰ"
        Me.RadioButton432.UseVisualStyleBackColor = True
        '
        'RadioButton433
        '
        Me.RadioButton433.AutoSize = True
        Me.RadioButton433.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton433.Name = "RadioButton433"
        Me.RadioButton433.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton433.TabIndex = 0
        Me.RadioButton433.TabStop = True
        Me.RadioButton433.Tag = "詳細_夜間対応型訪問介護_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton433.Text = "1.なし"
        Me.RadioButton433.UseVisualStyleBackColor = True
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(13, 63)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(138, 12)
        Me.Label281.TabIndex = 21
        Me.Label281.Text = "サービス提供体制強化加算"
        '
        'Panel187
        '
        Me.Panel187.Controls.Add(Me.RadioButton436)
        Me.Panel187.Controls.Add(Me.RadioButton437)
        Me.Panel187.Location = New System.Drawing.Point(189, 38)
        Me.Panel187.Name = "Panel187"
        Me.Panel187.Size = New System.Drawing.Size(298, 20)
        Me.Panel187.TabIndex = 18
        '
        'RadioButton436
        '
        Me.RadioButton436.AutoSize = True
        Me.RadioButton436.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton436.Name = "RadioButton436"
        Me.RadioButton436.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton436.TabIndex = 6
        Me.RadioButton436.TabStop = True
        Me.RadioButton436.Tag = "詳細_夜間対応型訪問介護_２４時間通報対応加算,varchar,10,2.対応可"
        Me.RadioButton436.Text = "2.対応可"
        Me.RadioButton436.UseVisualStyleBackColor = True
        '
        'RadioButton437
        '
        Me.RadioButton437.AutoSize = True
        Me.RadioButton437.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton437.Name = "RadioButton437"
        Me.RadioButton437.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton437.TabIndex = 5
        Me.RadioButton437.TabStop = True
        Me.RadioButton437.Tag = "詳細_夜間対応型訪問介護_２４時間通報対応加算,varchar,10,1.対応不可"
        Me.RadioButton437.Text = "1.対応不可"
        Me.RadioButton437.UseVisualStyleBackColor = True
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(13, 43)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(117, 12)
        Me.Label282.TabIndex = 17
        Me.Label282.Text = "２４時間通報対応加算"
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.RadioButton276)
        Me.GroupBox62.Controls.Add(Me.RadioButton277)
        Me.GroupBox62.Location = New System.Drawing.Point(4, 20)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(175, 65)
        Me.GroupBox62.TabIndex = 26
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "施設等の区分"
        '
        'RadioButton276
        '
        Me.RadioButton276.AutoSize = True
        Me.RadioButton276.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton276.Name = "RadioButton276"
        Me.RadioButton276.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton276.TabIndex = 1
        Me.RadioButton276.TabStop = True
        Me.RadioButton276.Tag = "詳細_夜間対応型訪問介護_施設区分,varchar,50,2.Ⅱ型"
        Me.RadioButton276.Text = "2.Ⅱ型"
        Me.RadioButton276.UseVisualStyleBackColor = True
        '
        'RadioButton277
        '
        Me.RadioButton277.AutoSize = True
        Me.RadioButton277.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton277.Name = "RadioButton277"
        Me.RadioButton277.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton277.TabIndex = 0
        Me.RadioButton277.TabStop = True
        Me.RadioButton277.Tag = "詳細_夜間対応型訪問介護_施設区分,varchar,50,1.Ⅰ型"
        Me.RadioButton277.Text = "1.Ⅰ型"
        Me.RadioButton277.UseVisualStyleBackColor = True
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.Label113)
        Me.GroupBox63.Controls.Add(Me.Label120)
        Me.GroupBox63.Controls.Add(Me.TextBox14)
        Me.GroupBox63.Controls.Add(Me.Label121)
        Me.GroupBox63.Controls.Add(Me.ComboBox9)
        Me.GroupBox63.Controls.Add(Me.Label122)
        Me.GroupBox63.Location = New System.Drawing.Point(6, 97)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox63.TabIndex = 25
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "割引率・適用条件"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(20, 55)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(50, 12)
        Me.Label113.TabIndex = 17
        Me.Label113.Text = "（コメント）"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(111, 20)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(11, 12)
        Me.Label120.TabIndex = 16
        Me.Label120.Text = "%"
        '
        'TextBox14
        '
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox14.Location = New System.Drawing.Point(75, 15)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(33, 19)
        Me.TextBox14.TabIndex = 15
        Me.TextBox14.Tag = "種類71_割引_夜間対応型訪問介護,varchar,10"
        Me.TextBox14.Text = "12.34"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(16, 20)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(41, 12)
        Me.Label121.TabIndex = 13
        Me.Label121.Text = "割引率"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox9.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox9.TabIndex = 12
        Me.ComboBox9.Tag = "種類71_コメント_夜間対応型訪問介護,varchar,100"
        Me.ComboBox9.Text = "1.なし"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(16, 40)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(53, 12)
        Me.Label122.TabIndex = 11
        Me.Label122.Text = "適用条件"
        '
        'grp65_予防通所介護
        '
        Me.grp65_予防通所介護.Controls.Add(Me.GroupBox43)
        Me.grp65_予防通所介護.Controls.Add(Me.MyTime5)
        Me.grp65_予防通所介護.Controls.Add(Me.Label195)
        Me.grp65_予防通所介護.Controls.Add(Me.MyTime6)
        Me.grp65_予防通所介護.Controls.Add(Me.Label196)
        Me.grp65_予防通所介護.Controls.Add(Me.GroupBox47)
        Me.grp65_予防通所介護.Controls.Add(Me.GroupBox35)
        Me.grp65_予防通所介護.Controls.Add(Me.CheckBox7)
        Me.grp65_予防通所介護.Location = New System.Drawing.Point(3, 25)
        Me.grp65_予防通所介護.Name = "grp65_予防通所介護"
        Me.grp65_予防通所介護.Size = New System.Drawing.Size(915, 231)
        Me.grp65_予防通所介護.TabIndex = 118
        Me.grp65_予防通所介護.TabStop = False
        Me.grp65_予防通所介護.Text = "65.介護予防通所介護"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.Panel113)
        Me.GroupBox43.Location = New System.Drawing.Point(174, 15)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(167, 92)
        Me.GroupBox43.TabIndex = 140
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "提供時間"
        '
        'Panel113
        '
        Me.Panel113.Controls.Add(Me.Label304)
        Me.Panel113.Controls.Add(Me.MyTime31)
        Me.Panel113.Controls.Add(Me.MyTime32)
        Me.Panel113.Controls.Add(Me.Label305)
        Me.Panel113.Controls.Add(Me.Label306)
        Me.Panel113.Controls.Add(Me.MyTime33)
        Me.Panel113.Controls.Add(Me.MyTime34)
        Me.Panel113.Controls.Add(Me.Label307)
        Me.Panel113.Controls.Add(Me.Label308)
        Me.Panel113.Controls.Add(Me.MyTime35)
        Me.Panel113.Controls.Add(Me.MyTime36)
        Me.Panel113.Controls.Add(Me.Label309)
        Me.Panel113.Location = New System.Drawing.Point(4, 13)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(160, 72)
        Me.Panel113.TabIndex = 139
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(8, 6)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(35, 12)
        Me.Label304.TabIndex = 123
        Me.Label304.Text = "単位1"
        '
        'MyTime31
        '
        Me.MyTime31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime31.Location = New System.Drawing.Point(111, 48)
        Me.MyTime31.Name = "MyTime31"
        Me.MyTime31.Size = New System.Drawing.Size(38, 19)
        Me.MyTime31.TabIndex = 134
        Me.MyTime31.Tag = "詳細_介護予防通所介護_単位3_終了時間,datetime"
        '
        'MyTime32
        '
        Me.MyTime32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime32.Location = New System.Drawing.Point(48, 3)
        Me.MyTime32.Name = "MyTime32"
        Me.MyTime32.Size = New System.Drawing.Size(38, 19)
        Me.MyTime32.TabIndex = 124
        Me.MyTime32.Tag = "詳細_介護予防通所介護_単位1_開始時間,datetime"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(90, 52)
        Me.Label305.Name = "Label305"
    End Sub
End Class
