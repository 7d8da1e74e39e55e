Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'GroupBox45
        '
        Me.GroupBox45.Text = "その他該当する体制等"
        '
        'Panel201
        '
        Me.Panel201.Controls.Add(Me.RadioButton464)
        Me.Panel201.Controls.Add(Me.RadioButton465)
        Me.Panel201.Location = New System.Drawing.Point(193, 15)
        Me.Panel201.Name = "Panel201"
        Me.Panel201.Size = New System.Drawing.Size(297, 20)
        Me.Panel201.TabIndex = 38
        '
        'RadioButton464
        '
        Me.RadioButton464.AutoSize = True
        Me.RadioButton464.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton464.Name = "RadioButton464"
        Me.RadioButton464.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton464.TabIndex = 1
        Me.RadioButton464.TabStop = True
        Me.RadioButton464.Tag = "詳細_訪問看護_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton464.Text = "2.あり"
        Me.RadioButton464.UseVisualStyleBackColor = True
        '
        'RadioButton465
        '
        Me.RadioButton465.AutoSize = True
        Me.RadioButton465.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton465.Name = "RadioButton465"
        Me.RadioButton465.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton465.TabIndex = 0
        Me.RadioButton465.TabStop = True
        Me.RadioButton465.Tag = "詳細_訪問看護_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton465.Text = "1.なし"
        Me.RadioButton465.UseVisualStyleBackColor = True
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(16, 21)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(175, 12)
        Me.Label331.TabIndex = 37
        Me.Label331.Text = "同一建物に居住する利用者の減算"
        '
        'Panel139
        '
        Me.Panel139.Controls.Add(Me.RadioButton105)
        Me.Panel139.Controls.Add(Me.RadioButton108)
        Me.Panel139.Location = New System.Drawing.Point(193, 73)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(297, 20)
        Me.Panel139.TabIndex = 28
        '
        'RadioButton105
        '
        Me.RadioButton105.AutoSize = True
        Me.RadioButton105.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton105.Name = "RadioButton105"
        Me.RadioButton105.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton105.TabIndex = 1
        Me.RadioButton105.TabStop = True
        Me.RadioButton105.Tag = "詳細_訪問看護_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton105.Text = "2.該当"
        Me.RadioButton105.UseVisualStyleBackColor = True
        '
        'RadioButton108
        '
        Me.RadioButton108.AutoSize = True
        Me.RadioButton108.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton108.Name = "RadioButton108"
        Me.RadioButton108.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton108.TabIndex = 0
        Me.RadioButton108.TabStop = True
        Me.RadioButton108.Tag = "詳細_訪問看護_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton108.Text = "1.非該当"
        Me.RadioButton108.UseVisualStyleBackColor = True
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(16, 78)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(121, 12)
        Me.Label235.TabIndex = 27
        Me.Label235.Text = "中山間地域加算(規模)"
        '
        'Panel140
        '
        Me.Panel140.Controls.Add(Me.RadioButton113)
        Me.Panel140.Controls.Add(Me.RadioButton114)
        Me.Panel140.Location = New System.Drawing.Point(193, 53)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(297, 20)
        Me.Panel140.TabIndex = 26
        '
        'RadioButton113
        '
        Me.RadioButton113.AutoSize = True
        Me.RadioButton113.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton113.Name = "RadioButton113"
        Me.RadioButton113.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton113.TabIndex = 1
        Me.RadioButton113.TabStop = True
        Me.RadioButton113.Tag = "詳細_訪問看護_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton113.Text = "2.該当"
        Me.RadioButton113.UseVisualStyleBackColor = True
        '
        'RadioButton114
        '
        Me.RadioButton114.AutoSize = True
        Me.RadioButton114.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton114.Name = "RadioButton114"
        Me.RadioButton114.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton114.TabIndex = 0
        Me.RadioButton114.TabStop = True
        Me.RadioButton114.Tag = "詳細_訪問看護_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton114.Text = "1.非該当"
        Me.RadioButton114.UseVisualStyleBackColor = True
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(16, 58)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(121, 12)
        Me.Label236.TabIndex = 25
        Me.Label236.Text = "中山間地域加算(地域)"
        '
        'Panel137
        '
        Me.Panel137.Controls.Add(Me.RadioButton103)
        Me.Panel137.Controls.Add(Me.RadioButton104)
        Me.Panel137.Location = New System.Drawing.Point(193, 153)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(297, 20)
        Me.Panel137.TabIndex = 24
        '
        'RadioButton103
        '
        Me.RadioButton103.AutoSize = True
        Me.RadioButton103.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton103.Name = "RadioButton103"
        Me.RadioButton103.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton103.TabIndex = 1
        Me.RadioButton103.TabStop = True
        Me.RadioButton103.Tag = "詳細_訪問看護_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton103.Text = "2.あり"
        Me.RadioButton103.UseVisualStyleBackColor = True
        '
        'RadioButton104
        '
        Me.RadioButton104.AutoSize = True
        Me.RadioButton104.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton104.Name = "RadioButton104"
        Me.RadioButton104.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton104.TabIndex = 0
        Me.RadioButton104.TabStop = True
        Me.RadioButton104.Tag = "詳細_訪問看護_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton104.Text = "1.なし"
        Me.RadioButton104.UseVisualStyleBackColor = True
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(16, 158)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(138, 12)
        Me.Label233.TabIndex = 23
        Me.Label233.Text = "サービス提供体制強化加算"
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.RadioButton255)
        Me.Panel76.Controls.Add(Me.RadioButton256)
        Me.Panel76.Location = New System.Drawing.Point(193, 33)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(297, 20)
        Me.Panel76.TabIndex = 16
        '
        'RadioButton255
        '
        Me.RadioButton255.AutoSize = True
        Me.RadioButton255.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton255.Name = "RadioButton255"
        Me.RadioButton255.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton255.TabIndex = 3
        Me.RadioButton255.TabStop = True
        Me.RadioButton255.Tag = "詳細_訪問看護_特別地域,varchar,50,2.あり"
        Me.RadioButton255.Text = "2.あり"
        Me.RadioButton255.UseVisualStyleBackColor = True
        '
        'RadioButton256
        '
        Me.RadioButton256.AutoSize = True
        Me.RadioButton256.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton256.Name = "RadioButton256"
        Me.RadioButton256.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton256.TabIndex = 2
        Me.RadioButton256.TabStop = True
        Me.RadioButton256.Tag = "詳細_訪問看護_特別地域,varchar,50,1.なし"
        Me.RadioButton256.Text = "1.なし"
        Me.RadioButton256.UseVisualStyleBackColor = True
        '
        'Panel78
        '
        Me.Panel78.Controls.Add(Me.RadioButton257)
        Me.Panel78.Controls.Add(Me.RadioButton258)
        Me.Panel78.Location = New System.Drawing.Point(193, 133)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(297, 20)
        Me.Panel78.TabIndex = 13
        '
        'RadioButton257
        '
        Me.RadioButton257.AutoSize = True
        Me.RadioButton257.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton257.Name = "RadioButton257"
        Me.RadioButton257.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton257.TabIndex = 9
        Me.RadioButton257.TabStop = True
        Me.RadioButton257.Tag = "詳細_訪問看護_ターミナルケア体制,varchar,50,2.あり"
        Me.RadioButton257.Text = "2.あり"
        Me.RadioButton257.UseVisualStyleBackColor = True
        '
        'RadioButton258
        '
        Me.RadioButton258.AutoSize = True
        Me.RadioButton258.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton258.Name = "RadioButton258"
        Me.RadioButton258.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton258.TabIndex = 8
        Me.RadioButton258.TabStop = True
        Me.RadioButton258.Tag = "詳細_訪問看護_ターミナルケア体制,varchar,50,1.なし"
        Me.RadioButton258.Text = "1.なし"
        Me.RadioButton258.UseVisualStyleBackColor = True
        '
        'Panel79
        '
        Me.Panel79.Controls.Add(Me.RadioButton259)
        Me.Panel79.Controls.Add(Me.RadioButton260)
        Me.Panel79.Location = New System.Drawing.Point(193, 113)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(297, 20)
        Me.Panel79.TabIndex = 12
        '
        'RadioButton259
        '
        Me.RadioButton259.AutoSize = True
        Me.RadioButton259.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton259.Name = "RadioButton259"
        Me.RadioButton259.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton259.TabIndex = 7
        Me.RadioButton259.TabStop = True
        Me.RadioButton259.Tag = "詳細_訪問看護_特別管理体制,varchar,50,2.対応可"
        Me.RadioButton259.Text = "2.対応可"
        Me.RadioButton259.UseVisualStyleBackColor = True
        '
        'RadioButton260
        '
        Me.RadioButton260.AutoSize = True
        Me.RadioButton260.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton260.Name = "RadioButton260"
        Me.RadioButton260.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton260.TabIndex = 6
        Me.RadioButton260.TabStop = True
        Me.RadioButton260.Tag = "詳細_訪問看護_特別管理体制,varchar,50,1.対応不可"
        Me.RadioButton260.Text = "1.対応不可"
        Me.RadioButton260.UseVisualStyleBackColor = True
        '
        'Panel83
        '
        Me.Panel83.Controls.Add(Me.RadioButton263)
        Me.Panel83.Controls.Add(Me.RadioButton264)
        Me.Panel83.Location = New System.Drawing.Point(193, 93)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(297, 20)
        Me.Panel83.TabIndex = 11
        '
        'RadioButton263
        '
        Me.RadioButton263.AutoSize = True
        Me.RadioButton263.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton263.Name = "RadioButton263"
        Me.RadioButton263.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton263.TabIndex = 5
        Me.RadioButton263.TabStop = True
        Me.RadioButton263.Tag = "詳細_訪問看護_緊急時訪問看護加算,varchar,50,2.あり"
        Me.RadioButton263.Text = "2.あり"
        Me.RadioButton263.UseVisualStyleBackColor = True
        '
        'RadioButton264
        '
        Me.RadioButton264.AutoSize = True
        Me.RadioButton264.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton264.Name = "RadioButton264"
        Me.RadioButton264.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton264.TabIndex = 4
        Me.RadioButton264.TabStop = True
        Me.RadioButton264.Tag = "詳細_訪問看護_緊急時訪問看護加算,varchar,50,1.なし"
        Me.RadioButton264.Text = "1.なし"
        Me.RadioButton264.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(16, 38)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(77, 12)
        Me.Label83.TabIndex = 8
        Me.Label83.Text = "特別地域加算"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(16, 138)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(92, 12)
        Me.Label85.TabIndex = 5
        Me.Label85.Text = "ターミナルケア体制"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(16, 118)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(77, 12)
        Me.Label86.TabIndex = 4
        Me.Label86.Text = "特別管理体制"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(16, 98)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(113, 12)
        Me.Label90.TabIndex = 3
        Me.Label90.Text = "緊急時訪問看護加算"
        '
        'grp77_複合型サービス
        '
        Me.grp77_複合型サービス.Controls.Add(Me.MyDate3)
        Me.grp77_複合型サービス.Controls.Add(Me.Label370)
        Me.grp77_複合型サービス.Controls.Add(Me.GroupBox82)
        Me.grp77_複合型サービス.Controls.Add(Me.GroupBox83)
        Me.grp77_複合型サービス.Controls.Add(Me.GroupBox84)
        Me.grp77_複合型サービス.Location = New System.Drawing.Point(7, 43)
        Me.grp77_複合型サービス.Name = "grp77_複合型サービス"
        Me.grp77_複合型サービス.Size = New System.Drawing.Size(915, 230)
        Me.grp77_複合型サービス.TabIndex = 128
        Me.grp77_複合型サービス.TabStop = False
        Me.grp77_複合型サービス.Text = "77.複合型サービス"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(0L)
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(89, 23)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(126, 19)
        Me.MyDate3.TabIndex = 90
        Me.MyDate3.Tag = "詳細_複合型サービス_事業開始日,datetime"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(18, 27)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(65, 12)
        Me.Label370.TabIndex = 89
        Me.Label370.Text = "事業開始日"
        '
        'GroupBox82
        '
        Me.GroupBox82.Controls.Add(Me.Label371)
        Me.GroupBox82.Controls.Add(Me.ComboBox19)
        Me.GroupBox82.Location = New System.Drawing.Point(275, 180)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Size = New System.Drawing.Size(636, 38)
        Me.GroupBox82.TabIndex = 26
        Me.GroupBox82.TabStop = False
        Me.GroupBox82.Text = "独自報酬基準"
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(16, 17)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(89, 12)
        Me.Label371.TabIndex = 89
        Me.Label371.Text = "市町村独自加算"
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(111, 13)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox19.TabIndex = 56
        Me.ComboBox19.Tag = "詳細_複合型サービス_市町村独自加算,varchar,50"
        '
        'GroupBox83
        '
        Me.GroupBox83.Controls.Add(Me.Label372)
        Me.GroupBox83.Controls.Add(Me.Label373)
        Me.GroupBox83.Controls.Add(Me.TextBox29)
        Me.GroupBox83.Controls.Add(Me.Label374)
        Me.GroupBox83.Controls.Add(Me.ComboBox20)
        Me.GroupBox83.Controls.Add(Me.Label375)
        Me.GroupBox83.Location = New System.Drawing.Point(11, 53)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox83.TabIndex = 25
        Me.GroupBox83.TabStop = False
        Me.GroupBox83.Text = "割引率・適用条件"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(20, 55)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(50, 12)
        Me.Label372.TabIndex = 17
        Me.Label372.Text = "（コメント）"
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(111, 20)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(11, 12)
        Me.Label373.TabIndex = 16
        Me.Label373.Text = "%"
        '
        'TextBox29
        '
        Me.TextBox29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox29.Location = New System.Drawing.Point(75, 15)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(33, 19)
        Me.TextBox29.TabIndex = 15
        Me.TextBox29.Tag = "種類77_割引_複合型サービス,varchar,10"
        Me.TextBox29.Text = "12.34"
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(16, 20)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(41, 12)
        Me.Label374.TabIndex = 13
        Me.Label374.Text = "割引率"
        '
        'ComboBox20
        '
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox20.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox20.TabIndex = 12
        Me.ComboBox20.Tag = "種類77_コメント_複合型サービス,varchar,100"
        Me.ComboBox20.Text = "1.なし"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(16, 40)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(53, 12)
        Me.Label375.TabIndex = 11
        Me.Label375.Text = "適用条件"
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me.Panel232)
        Me.GroupBox84.Controls.Add(Me.Panel231)
        Me.GroupBox84.Controls.Add(Me.Label376)
        Me.GroupBox84.Controls.Add(Me.Panel236)
        Me.GroupBox84.Controls.Add(Me.Panel233)
        Me.GroupBox84.Controls.Add(Me.Label378)
        Me.GroupBox84.Controls.Add(Me.Panel238)
        Me.GroupBox84.Controls.Add(Me.Label377)
        Me.GroupBox84.Controls.Add(Me.Panel237)
        Me.GroupBox84.Controls.Add(Me.Label380)
        Me.GroupBox84.Controls.Add(Me.Label379)
        Me.GroupBox84.Controls.Add(Me.Label381)
        Me.GroupBox84.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Size = New System.Drawing.Size(634, 150)
        Me.GroupBox84.TabIndex = 21
        Me.GroupBox84.TabStop = False
        Me.GroupBox84.Text = "その他該当する体制等"
        '
        'Panel232
        '
        Me.Panel232.Controls.Add(Me.RadioButton598)
        Me.Panel232.Controls.Add(Me.RadioButton599)
        Me.Panel232.Location = New System.Drawing.Point(192, 76)
        Me.Panel232.Name = "Panel232"
        Me.Panel232.Size = New System.Drawing.Size(297, 20)
        Me.Panel232.TabIndex = 99
        '
        'RadioButton598
        '
        Me.RadioButton598.AutoSize = True
        Me.RadioButton598.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton598.Name = "RadioButton598"
        Me.RadioButton598.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton598.TabIndex = 9
        Me.RadioButton598.TabStop = True
        Me.RadioButton598.Tag = "詳細_複合型サービス_ターミナルケア体制,varchar,50,2.あり"
        Me.RadioButton598.Text = "2.あり"
        Me.RadioButton598.UseVisualStyleBackColor = True
        '
        'RadioButton599
        '
        Me.RadioButton599.AutoSize = True
        Me.RadioButton599.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton599.Name = "RadioButton599"
        Me.RadioButton599.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton599.TabIndex = 8
        Me.RadioButton599.TabStop = True
        Me.RadioButton599.Tag = "詳細_複合型サービス_ターミナルケア体制,varchar,50,1.なし"
        Me.RadioButton599.Text = "1.なし"
        Me.RadioButton599.UseVisualStyleBackColor = True
        '
        'Panel231
        '
        Me.Panel231.Controls.Add(Me.RadioButton594)
        Me.Panel231.Controls.Add(Me.RadioButton595)
        Me.Panel231.Controls.Add(Me.RadioButton596)
        Me.Panel231.Controls.Add(Me.RadioButton597)
        Me.Panel231.Location = New System.Drawing.Point(192, 116)
        Me.Panel231.Name = "Panel231"
        Me.Panel231.Size = New System.Drawing.Size(430, 20)
        Me.Panel231.TabIndex = 93
        '
        'RadioButton594
        '
        Me.RadioButton594.AutoSize = True
        Me.RadioButton594.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton594.Name = "RadioButton594"
        Me.RadioButton594.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton594.TabIndex = 8
        Me.RadioButton594.TabStop = True
        Me.RadioButton594.Tag = "詳細_複合型サービス_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton594.Text = "4.加算Ⅲ"
        Me.RadioButton594.UseVisualStyleBackColor = True
        '
        'RadioButton595
        '
        Me.RadioButton595.AutoSize = True
        Me.RadioButton595.Location = New System.Drawing.Point(175, 3)
        Me.RadioButton595.Name = "RadioButton595"
        Me.RadioButton595.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton595.TabIndex = 7
        Me.RadioButton595.TabStop = True
        Me.RadioButton595.Tag = "詳細_複合型サービス_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton595.Text = "3.加算Ⅱ"
        Me.RadioButton595.UseVisualStyleBackColor = True
        '
        'RadioButton596
        '
        Me.RadioButton596.AutoSize = True
        Me.RadioButton596.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton596.Name = "RadioButton596"
        Me.RadioButton596.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton596.TabIndex = 6
        Me.RadioButton596.TabStop = True
        Me.RadioButton596.Tag = "詳細_複合型サービス_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton596.Text = "2.加算Ⅰ"
        Me.RadioButton596.UseVisualStyleBackColor = True
        '
        'RadioButton597
        '
        Me.RadioButton597.AutoSize = True
        Me.RadioButton597.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton597.Name = "RadioButton597"
        Me.RadioButton597.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton597.TabIndex = 5
        Me.RadioButton597.TabStop = True
        Me.RadioButton597.Tag = "詳細_複合型サービス_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton597.Text = "1.なし"
        Me.RadioButton597.UseVisualStyleBackColor = True
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(15, 121)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(125, 12)
        Me.Label376.TabIndex = 92
        Me.Label376.Text = "介護職員処遇改善加算"
        '
        'Panel236
        '
        Me.Panel236.Controls.Add(Me.RadioButton604)
        Me.Panel236.Controls.Add(Me.RadioButton605)
        Me.Panel236.Location = New System.Drawing.Point(192, 56)
        Me.Panel236.Name = "Panel236"
        Me.Panel236.Size = New System.Drawing.Size(297, 20)
        Me.Panel236.TabIndex = 98
        '
        'RadioButton604
        '
        Me.RadioButton604.AutoSize = True
        Me.RadioButton604.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton604.Name = "RadioButton604"
        Me.RadioButton604.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton604.TabIndex = 7
        Me.RadioButton604.TabStop = True
        Me.RadioButton604.Tag = "詳細_複合型サービス_特別管理体制,varchar,50,2.対応可"
        Me.RadioButton604.Text = "2.対応可"
        Me.RadioButton604.UseVisualStyleBackColor = True
        '
        'RadioButton605
        '
        Me.RadioButton605.AutoSize = True
        Me.RadioButton605.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton605.Name = "RadioButton605"
        Me.RadioButton605.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton605.TabIndex = 6
        Me.RadioButton605.TabStop = True
        Me.RadioButton605.Tag = "詳細_複合型サービス_特別管理体制,varchar,50,1.対応不可"
        Me.RadioButton605.Text = "1.対応不可"
        Me.RadioButton605.UseVisualStyleBackColor = True
        '
        'Panel233
        '
        Me.Panel233.Controls.Add(Me.RadioButton600)
        Me.Panel233.Controls.Add(Me.RadioButton601)
        Me.Panel233.Controls.Add(Me.RadioButton602)
        Me.Panel233.Controls.Add(Me.RadioButton603)
        Me.Panel233.Location = New System.Drawing.Point(192, 96)
        Me.Panel233.Name = "Panel233"
        Me.Panel233.Size = New System.Drawing.Size(385, 20)
        Me.Panel233.TabIndex = 89
        '
        'RadioButton600
        '
        Me.RadioButton600.AutoSize = True
        Me.RadioButton600.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton600.Name = "RadioButton600"
        Me.RadioButton600.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton600.TabIndex = 3
        Me.RadioButton600.TabStop = True
        Me.RadioButton600.Tag = "詳細_複合型サービス_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton600.Text = "4.加算Ⅲ"
        Me.RadioButton600.UseVisualStyleBackColor = True
        '
        'RadioButton601
        '
        Me.RadioButton601.AutoSize = True
        Me.RadioButton601.Location = New System.Drawing.Point(175, 3)
        Me.RadioButton601.Name = "RadioButton601"
        Me.RadioButton601.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton601.TabIndex = 2
        Me.RadioButton601.TabStop = True
        Me.RadioButton601.Tag = "詳細_複合型サービス_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton601.Text = "3.加算Ⅱ"
        Me.RadioButton601.UseVisualStyleBackColor = True
        '
        'RadioButton602
        '
        Me.RadioButton602.AutoSize = True
        Me.RadioButton602.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton602.Name = "RadioButton602"
        Me.RadioButton602.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton602.TabIndex = 1
        Me.RadioButton602.TabStop = True
        Me.RadioButton602.Tag = "詳細_複合型サービス_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton602.Text = "2.加算Ⅰ"
        Me.RadioButton602.UseVisualStyleBackColor = True
        '
        'RadioButton603
        '
        Me.RadioButton603.AutoSize = True
        Me.RadioButton603.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton603.Name = "RadioButton603"
        Me.RadioButton603.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton603.TabIndex = 0
        Me.RadioButton603.TabStop = True
        Me.RadioButton603.Tag = "詳細_複合型サービス_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton603.Text = "1.なし"
        Me.RadioButton603.UseVisualStyleBackColor = True
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(15, 101)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(138, 12)
        Me.Label378.TabIndex = 88
        Me.Label378.Text = "サービス提供体制強化加算"
        '
        'Panel238
        '
        Me.Panel238.Controls.Add(Me.RadioButton606)
        Me.Panel238.Controls.Add(Me.RadioButton610)
        Me.Panel238.Location = New System.Drawing.Point(192, 36)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(297, 20)
        Me.Panel238.TabIndex = 97
        '
        'RadioButton606
        '
        Me.RadioButton606.AutoSize = True
        Me.RadioButton606.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton606.Name = "RadioButton606"
        Me.RadioButton606.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton606.TabIndex = 5
        Me.RadioButton606.TabStop = True
        Me.RadioButton606.Tag = "詳細_複合型サービス_緊急時訪問看護加算,varchar,50,2.あり"
        Me.RadioButton606.Text = "2.あり"
        Me.RadioButton606.UseVisualStyleBackColor = True
        '
        'RadioButton610
        '
        Me.RadioButton610.AutoSize = True
        Me.RadioButton610.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton610.Name = "RadioButton610"
        Me.RadioButton610.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton610.TabIndex = 4
        Me.RadioButton610.TabStop = True
        Me.RadioButton610.Tag = "詳細_複合型サービス_緊急時訪問看護加算,varchar,50,1.なし"
        Me.RadioButton610.Text = "1.なし"
        Me.RadioButton610.UseVisualStyleBackColor = True
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(15, 81)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(92, 12)
        Me.Label377.TabIndex = 96
        Me.Label377.Text = "ターミナルケア体制"
        '
        'Panel237
        '
        Me.Panel237.Controls.Add(Me.RadioButton607)
        Me.Panel237.Controls.Add(Me.RadioButton608)
        Me.Panel237.Controls.Add(Me.RadioButton609)
        Me.Panel237.Location = New System.Drawing.Point(192, 16)
        Me.Panel237.Name = "Panel237"
        Me.Panel237.Size = New System.Drawing.Size(297, 20)
        Me.Panel237.TabIndex = 53
        '
        'RadioButton607
        '
        Me.RadioButton607.AutoSize = True
        Me.RadioButton607.Location = New System.Drawing.Point(175, 3)
        Me.RadioButton607.Name = "RadioButton607"
        Me.RadioButton607.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton607.TabIndex = 2
        Me.RadioButton607.TabStop = True
        Me.RadioButton607.Tag = "詳細_複合型サービス_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton607.Text = "3.介護職員"
        Me.RadioButton607.UseVisualStyleBackColor = True
        '
        'RadioButton608
        '
        Me.RadioButton608.AutoSize = True
        Me.RadioButton608.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton608.Name = "RadioButton608"
        Me.RadioButton608.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton608.TabIndex = 1
        Me.RadioButton608.TabStop = True
        Me.RadioButton608.Tag = "詳細_複合型サービス_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton608.Text = "2.看護職員"
        Me.RadioButton608.UseVisualStyleBackColor = True
        '
        'RadioButton609
        '
        Me.RadioButton609.AutoSize = True
        Me.RadioButton609.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton609.Name = "RadioButton609"
        Me.RadioButton609.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton609.TabIndex = 0
        Me.RadioButton609.TabStop = True
        Me.RadioButton609.Tag = "詳細_複合型サービス_職員欠員,varchar,50,1.なし"
        Me.RadioButton609.Text = "1.なし"
        Me.RadioButton609.UseVisualStyleBackColor = True
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Location = New System.Drawing.Point(15, 21)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(148, 12)
        Me.Label380.TabIndex = 8
        Me.Label380.Text = "職員の欠員による減算の状況"
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(15, 61)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(77, 12)
        Me.Label379.TabIndex = 95
        Me.Label379.Text = "特別管理体制"
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(15, 41)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(113, 12)
        Me.Label381.TabIndex = 94
        Me.Label381.Text = "緊急時訪問看護加算"
        '
        'grp28_短期地域特定施設
        '
        Me.grp28_短期地域特定施設.Controls.Add(Me.GroupBox79)
        Me.grp28_短期地域特定施設.Controls.Add(Me.GroupBox80)
        Me.grp28_短期地域特定施設.Controls.Add(Me.GroupBox81)
        Me.grp28_短期地域特定施設.Location = New System.Drawing.Point(15, 49)
        Me.grp28_短期地域特定施設.Name = "grp28_短期地域特定施設"
        Me.grp28_短期地域特定施設.Size = New System.Drawing.Size(915, 219)
        Me.grp28_短期地域特定施設.TabIndex = 127
        Me.grp28_短期地域特定施設.TabStop = False
        Me.grp28_短期地域特定施設.Text = "28.地域密着型特定施設（短期利用型）"
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.RadioButton574)
        Me.GroupBox79.Controls.Add(Me.RadioButton575)
        Me.GroupBox79.Controls.Add(Me.RadioButton576)
        Me.GroupBox79.Controls.Add(Me.RadioButton577)
        Me.GroupBox79.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Size = New System.Drawing.Size(224, 101)
        Me.GroupBox79.TabIndex = 41
        Me.GroupBox79.TabStop = False
        Me.GroupBox79.Text = "施設等の区分"
        '
        'RadioButton574
        '
        Me.RadioButton574.AutoSize = True
        Me.RadioButton574.Location = New System.Drawing.Point(15, 77)
        Me.RadioButton574.Name = "RadioButton574"
        Me.RadioButton574.Size = New System.Drawing.Size(165, 16)
        Me.RadioButton574.TabIndex = 6
        Me.RadioButton574.TabStop = True
        Me.RadioButton574.Tag = "詳細_短期地域密着型特定施設_施設区分,varchar,50,6.サテライト型軽費老人ホーム"
        Me.RadioButton574.Text = "6.サテライト型軽費老人ホーム"
        Me.RadioButton574.UseVisualStyleBackColor = True
        '
        'RadioButton575
        '
        Me.RadioButton575.AutoSize = True
        Me.RadioButton575.Location = New System.Drawing.Point(15, 57)
        Me.RadioButton575.Name = "RadioButton575"
        Me.RadioButton575.Size = New System.Drawing.Size(165, 16)
        Me.RadioButton575.TabIndex = 5
        Me.RadioButton575.TabStop = True
        Me.RadioButton575.Tag = "詳細_短期地域密着型特定施設_施設区分,varchar,50,5.サテライト型有料老人ホーム"
        Me.RadioButton575.Text = "5.サテライト型有料老人ホーム"
        Me.RadioButton575.UseVisualStyleBackColor = True
        '
        'RadioButton576
        '
        Me.RadioButton576.AutoSize = True
        Me.RadioButton576.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton576.Name = "RadioButton576"
        Me.RadioButton576.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton576.TabIndex = 4
        Me.RadioButton576.TabStop = True
        Me.RadioButton576.Tag = "詳細_短期地域密着型特定施設_施設区分,varchar,50,1.有料老人ホーム"
        Me.RadioButton576.Text = "1.有料老人ホーム"
        Me.RadioButton576.UseVisualStyleBackColor = True
        '
        'RadioButton577
        '
        Me.RadioButton577.AutoSize = True
        Me.RadioButton577.Location = New System.Drawing.Point(15, 37)
        Me.RadioButton577.Name = "RadioButton577"
        Me.RadioButton577.Size = New System.Drawing.Size(109, 16)
        Me.RadioButton577.TabIndex = 0
        Me.RadioButton577.TabStop = True
        Me.RadioButton577.Tag = "詳細_短期地域密着型特定施設_施設区分,varchar,50,2.軽費老人ホーム"
        Me.RadioButton577.Text = "2.軽費老人ホーム"
        Me.RadioButton577.UseVisualStyleBackColor = True
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.Label25)
        Me.GroupBox80.Controls.Add(Me.Label49)
        Me.GroupBox80.Controls.Add(Me.TextBox28)
        Me.GroupBox80.Controls.Add(Me.Label325)
        Me.GroupBox80.Controls.Add(Me.ComboBox18)
        Me.GroupBox80.Controls.Add(Me.Label364)
        Me.GroupBox80.Location = New System.Drawing.Point(5, 130)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Size = New System.Drawing.Size(253, 79)
        Me.GroupBox80.TabIndex = 24
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "割引率・適用条件"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 12)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "（コメント）"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(111, 20)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(11, 12)
        Me.Label49.TabIndex = 16
        Me.Label49.Text = "%"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(75, 15)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(33, 19)
        Me.TextBox28.TabIndex = 15
        Me.TextBox28.Tag = "種類28_割引_短期地域密着型特定施設,varchar,10"
        Me.TextBox28.Text = "12.34"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(16, 20)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(41, 12)
        Me.Label325.TabIndex = 13
        Me.Label325.Text = "割引率"
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox18.TabIndex = 12
        Me.ComboBox18.Tag = "種類28_コメント_短期地域密着型特定施設,varchar,100"
        Me.ComboBox18.Text = "1.なし"
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(16, 40)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(53, 12)
        Me.Label364.TabIndex = 11
        Me.Label364.Text = "適用条件"
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.Panel20)
        Me.GroupBox81.Controls.Add(Me.Label365)
        Me.GroupBox81.Controls.Add(Me.Panel27)
        Me.GroupBox81.Controls.Add(Me.Label366)
        Me.GroupBox81.Controls.Add(Me.Panel230)
        Me.GroupBox81.Controls.Add(Me.Label367)
        Me.GroupBox81.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(634, 87)
        Me.GroupBox81.TabIndex = 21
        Me.GroupBox81.TabStop = False
        Me.GroupBox81.Text = "その他該当する体制等"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.RadioButton578)
        Me.Panel20.Controls.Add(Me.RadioButton579)
        Me.Panel20.Controls.Add(Me.RadioButton580)
        Me.Panel20.Controls.Add(Me.RadioButton581)
        Me.Panel20.Location = New System.Drawing.Point(178, 58)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(347, 20)
        Me.Panel20.TabIndex = 95
        '
        'RadioButton578
        '
        Me.RadioButton578.AutoSize = True
        Me.RadioButton578.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton578.Name = "RadioButton578"
        Me.RadioButton578.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton578.TabIndex = 8
        Me.RadioButton578.TabStop = True
        Me.RadioButton578.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton578.Text = "4.加算Ⅲ"
        Me.RadioButton578.UseVisualStyleBackColor = True
        '
        'RadioButton579
        '
        Me.RadioButton579.AutoSize = True
        Me.RadioButton579.Location = New System.Drawing.Point(184, 3)
        Me.RadioButton579.Name = "RadioButton579"
        Me.RadioButton579.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton579.TabIndex = 7
        Me.RadioButton579.TabStop = True
        Me.RadioButton579.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton579.Text = "3.加算Ⅱ"
        Me.RadioButton579.UseVisualStyleBackColor = True
        '
        'RadioButton580
        '
        Me.RadioButton580.AutoSize = True
        Me.RadioButton580.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton580.Name = "RadioButton580"
        Me.RadioButton580.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton580.TabIndex = 6
        Me.RadioButton580.TabStop = True
        Me.RadioButton580.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton580.Text = "2.加算Ⅰ"
        Me.RadioButton580.UseVisualStyleBackColor = True
        '
        'RadioButton581
        '
        Me.RadioButton581.AutoSize = True
        Me.RadioButton581.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton581.Name = "RadioButton581"
        Me.RadioButton581.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton581.TabIndex = 5
        Me.RadioButton581.TabStop = True
        Me.RadioButton581.Tag = "詳細_短期地域密着型特定施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton581.Text = "1.なし"
        Me.RadioButton581.UseVisualStyleBackColor = True
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(18, 61)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(125, 12)
        Me.Label365.TabIndex = 94
        Me.Label365.Text = "介護職員処遇改善加算"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.RadioButton582)
        Me.Panel27.Controls.Add(Me.RadioButton587)
        Me.Panel27.Controls.Add(Me.RadioButton588)
        Me.Panel27.Location = New System.Drawing.Point(178, 18)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(297, 20)
        Me.Panel27.TabIndex = 52
        '
        'RadioButton582
        '
        Me.RadioButton582.AutoSize = True
        Me.RadioButton582.Location = New System.Drawing.Point(182, 3)
        Me.RadioButton582.Name = "RadioButton582"
        Me.RadioButton582.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton582.TabIndex = 2
        Me.RadioButton582.TabStop = True
        Me.RadioButton582.Tag = "詳細_短期地域密着型特定施設_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton582.Text = "3.介護職員"
        Me.RadioButton582.UseVisualStyleBackColor = True
        '
        'RadioButton587
        '
        Me.RadioButton587.AutoSize = True
        Me.RadioButton587.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton587.Name = "RadioButton587"
        Me.RadioButton587.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton587.TabIndex = 1
        Me.RadioButton587.TabStop = True
        Me.RadioButton587.Tag = "詳細_短期地域密着型特定施設_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton587.Text = "2.看護職員"
        Me.RadioButton587.UseVisualStyleBackColor = True
        '
        'RadioButton588
        '
        Me.RadioButton588.AutoSize = True
        Me.RadioButton588.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton588.Name = "RadioButton588"
        Me.RadioButton588.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton588.TabIndex = 0
        Me.RadioButton588.Tag = "詳細_短期地域密着型特定施設_職員欠員,varchar,50,1.なし"
        Me.RadioButton588.Text = "1.なし"
        Me.RadioButton588.UseVisualStyleBackColor = True
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(18, 23)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(148, 12)
        Me.Label366.TabIndex = 17
        Me.Label366.Text = "職員の欠員による減算の状況"
        '
        'Panel230
        '
        Me.Panel230.Controls.Add(Me.RadioButton592)
        Me.Panel230.Controls.Add(Me.RadioButton593)
        Me.Panel230.Location = New System.Drawing.Point(178, 38)
        Me.Panel230.Name = "Panel230"
        Me.Panel230.Size = New System.Drawing.Size(297, 20)
        Me.Panel230.TabIndex = 16
        '
        'RadioButton592
        '
        Me.RadioButton592.AutoSize = True
        Me.RadioButton592.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton592.Name = "RadioButton592"
        Me.RadioButton592.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton592.TabIndex = 1
        Me.RadioButton592.TabStop = True
        Me.RadioButton592.Tag = "詳細_短期地域密着型特定施設_夜間看護体制,varchar,50,2.対応可"
        Me.RadioButton592.Text = "2.対応可"
        Me.RadioButton592.UseVisualStyleBackColor = True
        '
        'RadioButton593
        '
        Me.RadioButton593.AutoSize = True
        Me.RadioButton593.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton593.Name = "RadioButton593"
        Me.RadioButton593.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton593.TabIndex = 0
        Me.RadioButton593.TabStop = True
        Me.RadioButton593.Tag = "詳細_短期地域密着型特定施設_夜間看護体制,varchar,50,1.対応不可"
        Me.RadioButton593.Text = "1.対応不可"
        Me.RadioButton593.UseVisualStyleBackColor = True
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(18, 43)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(77, 12)
        Me.Label367.TabIndex = 8
        Me.Label367.Text = "夜間看護体制"
        '
        'grp76_定期巡回随時訪問介護看護
        '
        Me.grp76_定期巡回随時訪問介護看護.Controls.Add(Me.GroupBox89)
        Me.grp76_定期巡回随時訪問介護看護.Controls.Add(Me.GroupBox86)
        Me.grp76_定期巡回随時訪問介護看護.Controls.Add(Me.GroupBox87)
        Me.grp76_定期巡回随時訪問介護看護.Controls.Add(Me.GroupBox88)
        Me.grp76_定期巡回随時訪問介護看護.Location = New System.Drawing.Point(7, 35)
        Me.grp76_定期巡回随時訪問介護看護.Name = "grp76_定期巡回随時訪問介護看護"
        Me.grp76_定期巡回随時訪問介護看護.Size = New System.Drawing.Size(915, 258)
        Me.grp76_定期巡回随時訪問介護看護.TabIndex = 129
        Me.grp76_定期巡回随時訪問介護看護.TabStop = False
        Me.grp76_定期巡回随時訪問介護看護.Text = "76.定期巡回・随時対応型訪問介護看護"
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me.Label384)
        Me.GroupBox89.Controls.Add(Me.Label385)
        Me.GroupBox89.Controls.Add(Me.TextBox30)
        Me.GroupBox89.Controls.Add(Me.Label386)
        Me.GroupBox89.Controls.Add(Me.ComboBox22)
        Me.GroupBox89.Controls.Add(Me.Label387)
        Me.GroupBox89.Location = New System.Drawing.Point(6, 175)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox89.TabIndex = 28
        Me.GroupBox89.TabStop = False
        Me.GroupBox89.Text = "割引率・適用条件"
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(20, 55)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(50, 12)
        Me.Label384.TabIndex = 17
        Me.Label384.Text = "（コメント）"
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(111, 20)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(11, 12)
        Me.Label385.TabIndex = 16
        Me.Label385.Text = "%"
        '
        'TextBox30
        '
        Me.TextBox30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox30.Location = New System.Drawing.Point(75, 15)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(33, 19)
        Me.TextBox30.TabIndex = 15
        Me.TextBox30.Tag = "種類76_割引_定期巡回随時訪問介護看護,varchar,10"
        Me.TextBox30.Text = "12.34"
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(16, 20)
        Me.Label386.Name = "Label386"
    End Sub
End Class
