Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        '
        'Panel164
        '
        Me.Panel164.Size = New System.Drawing.Size(297, 20)
        Me.Panel164.TabIndex = 68
        '
        'RadioButton372
        '
        Me.RadioButton372.AutoSize = True
        Me.RadioButton372.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton372.Name = "RadioButton372"
        Me.RadioButton372.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton372.TabIndex = 1
        Me.RadioButton372.TabStop = True
        Me.RadioButton372.Tag = "詳細_介護予防短期生活_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton372.Text = "2.あり"
        Me.RadioButton372.UseVisualStyleBackColor = True
        '
        'RadioButton373
        '
        Me.RadioButton373.AutoSize = True
        Me.RadioButton373.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton373.Name = "RadioButton373"
        Me.RadioButton373.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton373.TabIndex = 0
        Me.RadioButton373.TabStop = True
        Me.RadioButton373.Tag = "詳細_介護予防短期生活_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton373.Text = "1.なし"
        Me.RadioButton373.UseVisualStyleBackColor = True
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(16, 100)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(161, 12)
        Me.Label259.TabIndex = 67
        Me.Label259.Text = "若年性認知症利用者受入加算"
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.RadioButton170)
        Me.Panel47.Controls.Add(Me.RadioButton171)
        Me.Panel47.Controls.Add(Me.RadioButton172)
        Me.Panel47.Controls.Add(Me.RadioButton180)
        Me.Panel47.Location = New System.Drawing.Point(178, 155)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(385, 20)
        Me.Panel47.TabIndex = 66
        '
        'RadioButton170
        '
        Me.RadioButton170.AutoSize = True
        Me.RadioButton170.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton170.Name = "RadioButton170"
        Me.RadioButton170.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton170.TabIndex = 3
        Me.RadioButton170.TabStop = True
        Me.RadioButton170.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton170.Text = "4.加算Ⅲ"
        Me.RadioButton170.UseVisualStyleBackColor = True
        '
        'RadioButton171
        '
        Me.RadioButton171.AutoSize = True
        Me.RadioButton171.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton171.Name = "RadioButton171"
        Me.RadioButton171.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton171.TabIndex = 2
        Me.RadioButton171.TabStop = True
        Me.RadioButton171.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton171.Text = "3.加算Ⅱ"
        Me.RadioButton171.UseVisualStyleBackColor = True
        '
        'RadioButton172
        '
        Me.RadioButton172.AutoSize = True
        Me.RadioButton172.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton172.Name = "RadioButton172"
        Me.RadioButton172.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton172.TabIndex = 1
        Me.RadioButton172.TabStop = True
        Me.RadioButton172.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton172.Text = "2.加算Ⅰ"
        Me.RadioButton172.UseVisualStyleBackColor = True
        '
        'RadioButton180
        '
        Me.RadioButton180.AutoSize = True
        Me.RadioButton180.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton180.Name = "RadioButton180"
        Me.RadioButton180.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton180.TabIndex = 0
        Me.RadioButton180.TabStop = True
        Me.RadioButton180.Tag = "詳細_介護予防短期生活_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton180.Text = "1.なし"
        Me.RadioButton180.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(16, 160)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(138, 12)
        Me.Label64.TabIndex = 65
        Me.Label64.Text = "サービス提供体制強化加算"
        '
        'Panel163
        '
        Me.Panel163.Controls.Add(Me.RadioButton370)
        Me.Panel163.Controls.Add(Me.RadioButton371)
        Me.Panel163.Location = New System.Drawing.Point(178, 135)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(297, 20)
        Me.Panel163.TabIndex = 64
        '
        'RadioButton370
        '
        Me.RadioButton370.AutoSize = True
        Me.RadioButton370.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton370.Name = "RadioButton370"
        Me.RadioButton370.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton370.TabIndex = 1
        Me.RadioButton370.TabStop = True
        Me.RadioButton370.Tag = "詳細_介護予防短期生活_療養食加算,varchar,50,2.あり"
        Me.RadioButton370.Text = "2.あり"
        Me.RadioButton370.UseVisualStyleBackColor = True
        '
        'RadioButton371
        '
        Me.RadioButton371.AutoSize = True
        Me.RadioButton371.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton371.Name = "RadioButton371"
        Me.RadioButton371.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton371.TabIndex = 0
        Me.RadioButton371.TabStop = True
        Me.RadioButton371.Tag = "詳細_介護予防短期生活_療養食加算,varchar,50,1.なし"
        Me.RadioButton371.Text = "1.なし"
        Me.RadioButton371.UseVisualStyleBackColor = True
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(16, 140)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(65, 12)
        Me.Label258.TabIndex = 63
        Me.Label258.Text = "療養食加算"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.RadioButton161)
        Me.Panel43.Controls.Add(Me.RadioButton162)
        Me.Panel43.Controls.Add(Me.RadioButton163)
        Me.Panel43.Location = New System.Drawing.Point(178, 35)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(297, 20)
        Me.Panel43.TabIndex = 50
        '
        'RadioButton161
        '
        Me.RadioButton161.AutoSize = True
        Me.RadioButton161.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton161.Name = "RadioButton161"
        Me.RadioButton161.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton161.TabIndex = 2
        Me.RadioButton161.TabStop = True
        Me.RadioButton161.Tag = "詳細_介護予防短期生活_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton161.Text = "3.介護職員"
        Me.RadioButton161.UseVisualStyleBackColor = True
        '
        'RadioButton162
        '
        Me.RadioButton162.AutoSize = True
        Me.RadioButton162.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton162.Name = "RadioButton162"
        Me.RadioButton162.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton162.TabIndex = 1
        Me.RadioButton162.TabStop = True
        Me.RadioButton162.Tag = "詳細_介護予防短期生活_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton162.Text = "2.看護職員"
        Me.RadioButton162.UseVisualStyleBackColor = True
        '
        'RadioButton163
        '
        Me.RadioButton163.AutoSize = True
        Me.RadioButton163.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton163.Name = "RadioButton163"
        Me.RadioButton163.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton163.TabIndex = 0
        Me.RadioButton163.TabStop = True
        Me.RadioButton163.Tag = "詳細_介護予防短期生活_職員欠員,varchar,50,1.なし"
        Me.RadioButton163.Text = "1.なし"
        Me.RadioButton163.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(16, 38)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(148, 12)
        Me.Label62.TabIndex = 17
        Me.Label62.Text = "職員の欠員による減算の状況"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.radio介護予防短期生活_ユニットケア体制_2)
        Me.Panel44.Controls.Add(Me.radio介護予防短期生活_ユニットケア体制_1)
        Me.Panel44.Location = New System.Drawing.Point(178, 55)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(297, 20)
        Me.Panel44.TabIndex = 16
        '
        'radio介護予防短期生活_ユニットケア体制_2
        '
        Me.radio介護予防短期生活_ユニットケア体制_2.AutoSize = True
        Me.radio介護予防短期生活_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio介護予防短期生活_ユニットケア体制_2.Name = "radio介護予防短期生活_ユニットケア体制_2"
        Me.radio介護予防短期生活_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio介護予防短期生活_ユニットケア体制_2.TabIndex = 1
        Me.radio介護予防短期生活_ユニットケア体制_2.TabStop = True
        Me.radio介護予防短期生活_ユニットケア体制_2.Tag = "詳細_介護予防短期生活_ユニットケア体制,varchar,50,2.対応可"
        Me.radio介護予防短期生活_ユニットケア体制_2.Text = "2.対応可"
        Me.radio介護予防短期生活_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期生活_ユニットケア体制_1
        '
        Me.radio介護予防短期生活_ユニットケア体制_1.AutoSize = True
        Me.radio介護予防短期生活_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio介護予防短期生活_ユニットケア体制_1.Name = "radio介護予防短期生活_ユニットケア体制_1"
        Me.radio介護予防短期生活_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio介護予防短期生活_ユニットケア体制_1.TabIndex = 0
        Me.radio介護予防短期生活_ユニットケア体制_1.TabStop = True
        Me.radio介護予防短期生活_ユニットケア体制_1.Tag = "詳細_介護予防短期生活_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio介護予防短期生活_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio介護予防短期生活_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.RadioButton173)
        Me.Panel48.Controls.Add(Me.RadioButton174)
        Me.Panel48.Location = New System.Drawing.Point(178, 115)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(297, 20)
        Me.Panel48.TabIndex = 12
        '
        'RadioButton173
        '
        Me.RadioButton173.AutoSize = True
        Me.RadioButton173.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton173.Name = "RadioButton173"
        Me.RadioButton173.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton173.TabIndex = 1
        Me.RadioButton173.TabStop = True
        Me.RadioButton173.Tag = "詳細_介護予防短期生活_送迎体制,varchar,50,2.対応可"
        Me.RadioButton173.Text = "2.対応可"
        Me.RadioButton173.UseVisualStyleBackColor = True
        '
        'RadioButton174
        '
        Me.RadioButton174.AutoSize = True
        Me.RadioButton174.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton174.Name = "RadioButton174"
        Me.RadioButton174.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton174.TabIndex = 0
        Me.RadioButton174.TabStop = True
        Me.RadioButton174.Tag = "詳細_介護予防短期生活_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton174.Text = "1.対応不可"
        Me.RadioButton174.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.RadioButton175)
        Me.Panel49.Controls.Add(Me.RadioButton176)
        Me.Panel49.Location = New System.Drawing.Point(178, 75)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(297, 20)
        Me.Panel49.TabIndex = 11
        '
        'RadioButton175
        '
        Me.RadioButton175.AutoSize = True
        Me.RadioButton175.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton175.Name = "RadioButton175"
        Me.RadioButton175.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton175.TabIndex = 1
        Me.RadioButton175.TabStop = True
        Me.RadioButton175.Tag = "詳細_介護予防短期生活_機能訓練体制,varchar,50,2.あり"
        Me.RadioButton175.Text = "2.あり"
        Me.RadioButton175.UseVisualStyleBackColor = True
        '
        'RadioButton176
        '
        Me.RadioButton176.AutoSize = True
        Me.RadioButton176.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton176.Name = "RadioButton176"
        Me.RadioButton176.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton176.TabIndex = 0
        Me.RadioButton176.TabStop = True
        Me.RadioButton176.Tag = "詳細_介護予防短期生活_機能訓練体制,varchar,50,1.なし"
        Me.RadioButton176.Text = "1.なし"
        Me.RadioButton176.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.RadioButton177)
        Me.Panel50.Controls.Add(Me.RadioButton178)
        Me.Panel50.Location = New System.Drawing.Point(178, 16)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(297, 20)
        Me.Panel50.TabIndex = 9
        '
        'RadioButton177
        '
        Me.RadioButton177.AutoSize = True
        Me.RadioButton177.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton177.Name = "RadioButton177"
        Me.RadioButton177.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton177.TabIndex = 1
        Me.RadioButton177.TabStop = True
        Me.RadioButton177.Tag = "詳細_介護予防短期生活_夜間勤務条件,varchar,50,2.減算型"
        Me.RadioButton177.Text = "2.減算型"
        Me.RadioButton177.UseVisualStyleBackColor = True
        '
        'RadioButton178
        '
        Me.RadioButton178.AutoSize = True
        Me.RadioButton178.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton178.Name = "RadioButton178"
        Me.RadioButton178.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton178.TabIndex = 0
        Me.RadioButton178.TabStop = True
        Me.RadioButton178.Tag = "詳細_介護予防短期生活_夜間勤務条件,varchar,50,1.基準型"
        Me.RadioButton178.Text = "1.基準型"
        Me.RadioButton178.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(16, 60)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(81, 12)
        Me.Label63.TabIndex = 8
        Me.Label63.Text = "ユニットケア体制"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(16, 120)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(53, 12)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "送迎体制"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(16, 80)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(101, 12)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "機能訓練指導体制"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(16, 20)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(101, 12)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "夜間勤務条件基準"
        '
        'grp17_福祉用具
        '
        Me.grp17_福祉用具.Controls.Add(Me.GroupBox25)
        Me.grp17_福祉用具.Location = New System.Drawing.Point(3, 25)
        Me.grp17_福祉用具.Name = "grp17_福祉用具"
        Me.grp17_福祉用具.Size = New System.Drawing.Size(915, 105)
        Me.grp17_福祉用具.TabIndex = 98
        Me.grp17_福祉用具.TabStop = False
        Me.grp17_福祉用具.Text = "17.福祉用具貸与"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Panel156)
        Me.GroupBox25.Controls.Add(Me.Label251)
        Me.GroupBox25.Controls.Add(Me.Panel157)
        Me.GroupBox25.Controls.Add(Me.Label252)
        Me.GroupBox25.Controls.Add(Me.Panel56)
        Me.GroupBox25.Controls.Add(Me.Label67)
        Me.GroupBox25.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(634, 81)
        Me.GroupBox25.TabIndex = 21
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "その他該当する体制等"
        '
        'Panel156
        '
        Me.Panel156.Controls.Add(Me.RadioButton354)
        Me.Panel156.Controls.Add(Me.RadioButton355)
        Me.Panel156.Location = New System.Drawing.Point(167, 56)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(297, 20)
        Me.Panel156.TabIndex = 24
        '
        'RadioButton354
        '
        Me.RadioButton354.AutoSize = True
        Me.RadioButton354.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton354.Name = "RadioButton354"
        Me.RadioButton354.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton354.TabIndex = 1
        Me.RadioButton354.TabStop = True
        Me.RadioButton354.Tag = "詳細_福祉用具_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton354.Text = "2.該当"
        Me.RadioButton354.UseVisualStyleBackColor = True
        '
        'RadioButton355
        '
        Me.RadioButton355.AutoSize = True
        Me.RadioButton355.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton355.Name = "RadioButton355"
        Me.RadioButton355.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton355.TabIndex = 0
        Me.RadioButton355.TabStop = True
        Me.RadioButton355.Tag = "詳細_福祉用具_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton355.Text = "1.非該当"
        Me.RadioButton355.UseVisualStyleBackColor = True
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(16, 61)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(121, 12)
        Me.Label251.TabIndex = 23
        Me.Label251.Text = "中山間地域加算(規模)"
        '
        'Panel157
        '
        Me.Panel157.Controls.Add(Me.RadioButton356)
        Me.Panel157.Controls.Add(Me.RadioButton357)
        Me.Panel157.Location = New System.Drawing.Point(167, 36)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(297, 20)
        Me.Panel157.TabIndex = 22
        '
        'RadioButton356
        '
        Me.RadioButton356.AutoSize = True
        Me.RadioButton356.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton356.Name = "RadioButton356"
        Me.RadioButton356.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton356.TabIndex = 1
        Me.RadioButton356.TabStop = True
        Me.RadioButton356.Tag = "詳細_福祉用具_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton356.Text = "2.該当"
        Me.RadioButton356.UseVisualStyleBackColor = True
        '
        'RadioButton357
        '
        Me.RadioButton357.AutoSize = True
        Me.RadioButton357.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton357.Name = "RadioButton357"
        Me.RadioButton357.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton357.TabIndex = 0
        Me.RadioButton357.TabStop = True
        Me.RadioButton357.Tag = "詳細_福祉用具_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton357.Text = "1.非該当"
        Me.RadioButton357.UseVisualStyleBackColor = True
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(16, 41)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(121, 12)
        Me.Label252.TabIndex = 21
        Me.Label252.Text = "中山間地域加算(地域)"
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.RadioButton195)
        Me.Panel56.Controls.Add(Me.RadioButton196)
        Me.Panel56.Location = New System.Drawing.Point(167, 16)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(297, 20)
        Me.Panel56.TabIndex = 9
        '
        'RadioButton195
        '
        Me.RadioButton195.AutoSize = True
        Me.RadioButton195.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton195.Name = "RadioButton195"
        Me.RadioButton195.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton195.TabIndex = 1
        Me.RadioButton195.TabStop = True
        Me.RadioButton195.Tag = "詳細_福祉用具_特別地域,varchar,10,2.あり"
        Me.RadioButton195.Text = "2.あり"
        Me.RadioButton195.UseVisualStyleBackColor = True
        '
        'RadioButton196
        '
        Me.RadioButton196.AutoSize = True
        Me.RadioButton196.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton196.Name = "RadioButton196"
        Me.RadioButton196.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton196.TabIndex = 0
        Me.RadioButton196.TabStop = True
        Me.RadioButton196.Tag = "詳細_福祉用具_特別地域,varchar,10,1.なし"
        Me.RadioButton196.Text = "1.なし"
        Me.RadioButton196.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(16, 20)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(77, 12)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "特別地域加算"
        '
        'grp12_訪問入浴
        '
        Me.grp12_訪問入浴.Controls.Add(Me.GroupBox52)
        Me.grp12_訪問入浴.Controls.Add(Me.GroupBox53)
        Me.grp12_訪問入浴.Location = New System.Drawing.Point(3, 25)
        Me.grp12_訪問入浴.Name = "grp12_訪問入浴"
        Me.grp12_訪問入浴.Size = New System.Drawing.Size(915, 170)
        Me.grp12_訪問入浴.TabIndex = 115
        Me.grp12_訪問入浴.TabStop = False
        Me.grp12_訪問入浴.Text = "12.訪問入浴介護"
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.Label99)
        Me.GroupBox52.Controls.Add(Me.Label100)
        Me.GroupBox52.Controls.Add(Me.TextBox17)
        Me.GroupBox52.Controls.Add(Me.Label105)
        Me.GroupBox52.Controls.Add(Me.ComboBox6)
        Me.GroupBox52.Controls.Add(Me.Label106)
        Me.GroupBox52.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox52.TabIndex = 25
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "割引率・適用条件"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(20, 55)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(50, 12)
        Me.Label99.TabIndex = 17
        Me.Label99.Text = "（コメント）"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(111, 20)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(11, 12)
        Me.Label100.TabIndex = 16
        Me.Label100.Text = "%"
        '
        'TextBox17
        '
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox17.Location = New System.Drawing.Point(75, 15)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(33, 19)
        Me.TextBox17.TabIndex = 2
        Me.TextBox17.Tag = "種類12_割引_訪問入浴,varchar,10"
        Me.TextBox17.Text = "12.34"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(16, 20)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(41, 12)
        Me.Label105.TabIndex = 13
        Me.Label105.Text = "割引率"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox6.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox6.TabIndex = 3
        Me.ComboBox6.Tag = "種類12_コメント_訪問入浴,varchar,100"
        Me.ComboBox6.Text = "1.なし"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(16, 40)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(53, 12)
        Me.Label106.TabIndex = 11
        Me.Label106.Text = "適用条件"
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.Panel200)
        Me.GroupBox53.Controls.Add(Me.Label330)
        Me.GroupBox53.Controls.Add(Me.Panel199)
        Me.GroupBox53.Controls.Add(Me.Label329)
        Me.GroupBox53.Controls.Add(Me.Panel127)
        Me.GroupBox53.Controls.Add(Me.Label223)
        Me.GroupBox53.Controls.Add(Me.Panel126)
        Me.GroupBox53.Controls.Add(Me.Label222)
        Me.GroupBox53.Controls.Add(Me.Panel125)
        Me.GroupBox53.Controls.Add(Me.Label221)
        Me.GroupBox53.Controls.Add(Me.Panel84)
        Me.GroupBox53.Controls.Add(Me.Label107)
        Me.GroupBox53.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(634, 139)
        Me.GroupBox53.TabIndex = 21
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "その他該当する体制等"
        '
        'Panel200
        '
        Me.Panel200.Controls.Add(Me.RadioButton462)
        Me.Panel200.Controls.Add(Me.RadioButton463)
        Me.Panel200.Location = New System.Drawing.Point(189, 11)
        Me.Panel200.Name = "Panel200"
        Me.Panel200.Size = New System.Drawing.Size(297, 20)
        Me.Panel200.TabIndex = 36
        '
        'RadioButton462
        '
        Me.RadioButton462.AutoSize = True
        Me.RadioButton462.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton462.Name = "RadioButton462"
        Me.RadioButton462.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton462.TabIndex = 1
        Me.RadioButton462.TabStop = True
        Me.RadioButton462.Tag = "詳細_訪問入浴_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton462.Text = "2.あり"
        Me.RadioButton462.UseVisualStyleBackColor = True
        '
        'RadioButton463
        '
        Me.RadioButton463.AutoSize = True
        Me.RadioButton463.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton463.Name = "RadioButton463"
        Me.RadioButton463.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton463.TabIndex = 0
        Me.RadioButton463.TabStop = True
        Me.RadioButton463.Tag = "詳細_訪問入浴_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton463.Text = "1.なし"
        Me.RadioButton463.UseVisualStyleBackColor = True
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(14, 17)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(175, 12)
        Me.Label330.TabIndex = 35
        Me.Label330.Text = "同一建物に居住する利用者の減算"
        '
        'Panel199
        '
        Me.Panel199.Controls.Add(Me.RadioButton458)
        Me.Panel199.Controls.Add(Me.RadioButton459)
        Me.Panel199.Controls.Add(Me.RadioButton460)
        Me.Panel199.Controls.Add(Me.RadioButton461)
        Me.Panel199.Location = New System.Drawing.Point(189, 110)
        Me.Panel199.Name = "Panel199"
        Me.Panel199.Size = New System.Drawing.Size(430, 20)
        Me.Panel199.TabIndex = 34
        '
        'RadioButton458
        '
        Me.RadioButton458.AutoSize = True
        Me.RadioButton458.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton458.Name = "RadioButton458"
        Me.RadioButton458.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton458.TabIndex = 8
        Me.RadioButton458.TabStop = True
        Me.RadioButton458.Tag = "詳細_訪問入浴_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton458.Text = "4.加算Ⅲ"
        Me.RadioButton458.UseVisualStyleBackColor = True
        '
        'RadioButton459
        '
        Me.RadioButton459.AutoSize = True
        Me.RadioButton459.Location = New System.Drawing.Point(182, 3)
        Me.RadioButton459.Name = "RadioButton459"
        Me.RadioButton459.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton459.TabIndex = 7
        Me.RadioButton459.TabStop = True
        Me.RadioButton459.Tag = "詳細_訪問入浴_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton459.Text = "3.加算Ⅱ"
        Me.RadioButton459.UseVisualStyleBackColor = True
        '
        'RadioButton460
        '
        Me.RadioButton460.AutoSize = True
        Me.RadioButton460.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton460.Name = "RadioButton460"
        Me.RadioButton460.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton460.TabIndex = 6
        Me.RadioButton460.TabStop = True
        Me.RadioButton460.Tag = "詳細_訪問入浴_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton460.Text = "2.加算Ⅰ"
        Me.RadioButton460.UseVisualStyleBackColor = True
        '
        'RadioButton461
        '
        Me.RadioButton461.AutoSize = True
        Me.RadioButton461.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton461.Name = "RadioButton461"
        Me.RadioButton461.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton461.TabIndex = 5
        Me.RadioButton461.TabStop = True
        Me.RadioButton461.Tag = "詳細_訪問入浴_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton461.Text = "1.なし"
        Me.RadioButton461.UseVisualStyleBackColor = True
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(14, 115)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(125, 12)
        Me.Label329.TabIndex = 33
        Me.Label329.Text = "介護職員処遇改善加算"
        '
        'Panel127
        '
        Me.Panel127.Controls.Add(Me.RadioButton67)
        Me.Panel127.Controls.Add(Me.RadioButton68)
        Me.Panel127.Location = New System.Drawing.Point(189, 91)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(297, 20)
        Me.Panel127.TabIndex = 22
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton67.TabIndex = 1
        Me.RadioButton67.TabStop = True
        Me.RadioButton67.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton67.Text = "2.あり"
        Me.RadioButton67.UseVisualStyleBackColor = True
        '
        'RadioButton68
        '
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton68.TabIndex = 0
        Me.RadioButton68.TabStop = True
        Me.RadioButton68.Tag = "詳細_訪問入浴_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton68.Text = "1.なし"
        Me.RadioButton68.UseVisualStyleBackColor = True
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(14, 96)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(138, 12)
        Me.Label223.TabIndex = 21
        Me.Label223.Text = "サービス提供体制強化加算"
        '
        'Panel126
        '
        Me.Panel126.Controls.Add(Me.RadioButton48)
        Me.Panel126.Controls.Add(Me.RadioButton49)
        Me.Panel126.Location = New System.Drawing.Point(189, 71)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(297, 20)
        Me.Panel126.TabIndex = 20
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton48.TabIndex = 1
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "詳細_訪問入浴_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton48.Text = "2.該当"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton49.TabIndex = 0
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "詳細_訪問入浴_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton49.Text = "1.非該当"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(14, 76)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(121, 12)
        Me.Label222.TabIndex = 19
        Me.Label222.Text = "中山間地域加算(規模)"
        '
        'Panel125
        '
        Me.Panel125.Controls.Add(Me.RadioButton46)
        Me.Panel125.Controls.Add(Me.RadioButton47)
        Me.Panel125.Location = New System.Drawing.Point(189, 51)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(297, 20)
        Me.Panel125.TabIndex = 18
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton46.TabIndex = 1
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "詳細_訪問入浴_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton46.Text = "2.該当"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton47.TabIndex = 0
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "詳細_訪問入浴_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton47.Text = "1.非該当"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(14, 56)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(121, 12)
        Me.Label221.TabIndex = 17
        Me.Label221.Text = "中山間地域加算(地域)"
        '
        'Panel84
        '
        Me.Panel84.Controls.Add(Me.RadioButton265)
        Me.Panel84.Controls.Add(Me.RadioButton266)
        Me.Panel84.Location = New System.Drawing.Point(189, 31)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(297, 20)
        Me.Panel84.TabIndex = 16
        '
        'RadioButton265
        '
        Me.RadioButton265.AutoSize = True
        Me.RadioButton265.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton265.Name = "RadioButton265"
        Me.RadioButton265.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton265.TabIndex = 1
        Me.RadioButton265.TabStop = True
        Me.RadioButton265.Tag = "詳細_訪問入浴_特別地域,varchar,10,2.あり"
        Me.RadioButton265.Text = "2.あり"
        Me.RadioButton265.UseVisualStyleBackColor = True
        '
        'RadioButton266
        '
        Me.RadioButton266.AutoSize = True
        Me.RadioButton266.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton266.Name = "RadioButton266"
        Me.RadioButton266.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton266.TabIndex = 0
        Me.RadioButton266.TabStop = True
        Me.RadioButton266.Tag = "詳細_訪問入浴_特別地域,varchar,10,1.なし"
        Me.RadioButton266.Text = "1.なし"
        Me.RadioButton266.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(14, 36)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(77, 12)
        Me.Label107.TabIndex = 8
        Me.Label107.Text = "特別地域加算"
        '
        'grp11_訪問介護
        '
        Me.grp11_訪問介護.Controls.Add(Me.GroupBox59)
        Me.grp11_訪問介護.Controls.Add(Me.GroupBox60)
        Me.grp11_訪問介護.Controls.Add(Me.GroupBox61)
        Me.grp11_訪問介護.Location = New System.Drawing.Point(3, 25)
        Me.grp11_訪問介護.Name = "grp11_訪問介護"
        Me.grp11_訪問介護.Size = New System.Drawing.Size(915, 223)
        Me.grp11_訪問介護.TabIndex = 110
        Me.grp11_訪問介護.TabStop = False
        Me.grp11_訪問介護.Text = "11.訪問介護"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.CheckBox3)
        Me.GroupBox59.Controls.Add(Me.CheckBox2)
        Me.GroupBox59.Controls.Add(Me.CheckBox4)
        Me.GroupBox59.Location = New System.Drawing.Point(4, 20)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(175, 81)
        Me.GroupBox59.TabIndex = 26
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "施設等の区分"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(16, 59)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(104, 16)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Tag = "詳細_H15_訪問介護_通院等乗降介助,varchar,1"
        Me.CheckBox3.Text = "3.通院乗降介助"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(16, 38)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(80, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Tag = "詳細_H15_訪問介護_生活援助,varchar,1"
        Me.CheckBox2.Text = "2.生活援助"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(16, 18)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(80, 16)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Tag = "詳細_H15_訪問介護_身体介護,varchar,1"
        Me.CheckBox4.Text = "1.身体介護"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Label114)
        Me.GroupBox60.Controls.Add(Me.Label115)
        Me.GroupBox60.Controls.Add(Me.TextBox15)
        Me.GroupBox60.Controls.Add(Me.Label116)
        Me.GroupBox60.Controls.Add(Me.ComboBox8)
        Me.GroupBox60.Controls.Add(Me.Label117)
        Me.GroupBox60.Location = New System.Drawing.Point(4, 109)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox60.TabIndex = 25
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "割引率・適用条件"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(20, 55)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(50, 12)
        Me.Label114.TabIndex = 17
        Me.Label114.Text = "（コメント）"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(111, 20)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(11, 12)
        Me.Label115.TabIndex = 16
        Me.Label115.Text = "%"
        '
        'TextBox15
        '
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox15.Location = New System.Drawing.Point(75, 15)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(33, 19)
        Me.TextBox15.TabIndex = 9
        Me.TextBox15.Tag = "種類11_割引_訪問介護,varchar,10"
        Me.TextBox15.Text = "12.34"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(16, 20)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(41, 12)
        Me.Label116.TabIndex = 13
        Me.Label116.Text = "割引率"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox8.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox8.TabIndex = 10
        Me.ComboBox8.Tag = "種類11_コメント_訪問介護,varchar,100"
        Me.ComboBox8.Text = "1.なし"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(16, 40)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(53, 12)
        Me.Label117.TabIndex = 11
        Me.Label117.Text = "適用条件"
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.Panel198)
        Me.GroupBox61.Controls.Add(Me.Label328)
        Me.GroupBox61.Controls.Add(Me.Panel197)
        Me.GroupBox61.Controls.Add(Me.Label327)
        Me.GroupBox61.Controls.Add(Me.Panel196)
        Me.GroupBox61.Controls.Add(Me.Label326)
        Me.GroupBox61.Controls.Add(Me.Panel133)
        Me.GroupBox61.Controls.Add(Me.Label229)
        Me.GroupBox61.Controls.Add(Me.Panel131)
        Me.GroupBox61.Controls.Add(Me.Label227)
        Me.GroupBox61.Controls.Add(Me.Panel132)
        Me.GroupBox61.Controls.Add(Me.Label228)
        Me.GroupBox61.Controls.Add(Me.Panel87)
        Me.GroupBox61.Controls.Add(Me.Label118)
        Me.GroupBox61.Controls.Add(Me.Panel88)
        Me.GroupBox61.Controls.Add(Me.Label119)
        Me.GroupBox61.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(634, 192)
        Me.GroupBox61.TabIndex = 21
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "その他該当する体制等"
        '
        'Panel198
        '
        Me.Panel198.Controls.Add(Me.RadioButton33)
        Me.Panel198.Controls.Add(Me.RadioButton241)
        Me.Panel198.Controls.Add(Me.RadioButton254)
        Me.Panel198.Controls.Add(Me.RadioButton457)
        Me.Panel198.Location = New System.Drawing.Point(190, 157)
        Me.Panel198.Name = "Panel198"
        Me.Panel198.Size = New System.Drawing.Size(430, 20)
        Me.Panel198.TabIndex = 32
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton33.TabIndex = 8
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "詳細_訪問介護_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton33.Text = "4.加算Ⅲ"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton241
        '
        Me.RadioButton241.AutoSize = True
        Me.RadioButton241.Location = New System.Drawing.Point(182, 3)
        Me.RadioButton241.Name = "RadioButton241"
        Me.RadioButton241.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton241.TabIndex = 7
        Me.RadioButton241.TabStop = True
        Me.RadioButton241.Tag = "詳細_訪問介護_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton241.Text = "3.加算Ⅱ"
        Me.RadioButton241.UseVisualStyleBackColor = True
        '
        'RadioButton254
        '
        Me.RadioButton254.AutoSize = True
        Me.RadioButton254.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton254.Name = "RadioButton254"
        Me.RadioButton254.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton254.TabIndex = 6
        Me.RadioButton254.TabStop = True
        Me.RadioButton254.Tag = "詳細_訪問介護_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton254.Text = "2.加算Ⅰ"
        Me.RadioButton254.UseVisualStyleBackColor = True
        '
        'RadioButton457
        '
        Me.RadioButton457.AutoSize = True
        Me.RadioButton457.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton457.Name = "RadioButton457"
        Me.RadioButton457.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton457.TabIndex = 5
        Me.RadioButton457.TabStop = True
        Me.RadioButton457.Tag = "詳細_訪問介護_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton457.Text = "1.なし"
        Me.RadioButton457.UseVisualStyleBackColor = True
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(14, 162)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(125, 12)
        Me.Label328.TabIndex = 31
        Me.Label328.Text = "介護職員処遇改善加算"
        '
        'Panel197
        '
        Me.Panel197.Controls.Add(Me.RadioButton31)
        Me.Panel197.Controls.Add(Me.RadioButton32)
        Me.Panel197.Location = New System.Drawing.Point(190, 77)
        Me.Panel197.Name = "Panel197"
        Me.Panel197.Size = New System.Drawing.Size(297, 20)
        Me.Panel197.TabIndex = 30
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton31.TabIndex = 4
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "詳細_訪問介護_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton31.Text = "2.あり"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton32.TabIndex = 3
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "詳細_訪問介護_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton32.Text = "1.なし"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(14, 82)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(175, 12)
        Me.Label327.TabIndex = 29
        Me.Label327.Text = "同一建物に居住する利用者の減算"
        '
        'Panel196
        '
        Me.Panel196.Controls.Add(Me.RadioButton29)
        Me.Panel196.Controls.Add(Me.RadioButton30)
        Me.Panel196.Location = New System.Drawing.Point(190, 57)
        Me.Panel196.Name = "Panel196"
        Me.Panel196.Size = New System.Drawing.Size(297, 20)
        Me.Panel196.TabIndex = 28
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(73, 16)
        Me.RadioButton29.TabIndex = 4
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "詳細_訪問介護_サービス提供責任者体制,varchar,10,2.減算あり"
        Me.RadioButton29.Text = "2.減算あり"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(74, 16)
    End Sub

End Class
