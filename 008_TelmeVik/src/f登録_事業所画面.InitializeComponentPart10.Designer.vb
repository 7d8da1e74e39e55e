Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        'GroupBox6
        '
        Me.Label181.Text = "適用条件"
        Me.GroupBox6.Controls.Add(Me.Panel211)
        Me.GroupBox6.Controls.Add(Me.Label341)
        Me.GroupBox6.Controls.Add(Me.Panel178)
        Me.GroupBox6.Controls.Add(Me.Label273)
        Me.GroupBox6.Controls.Add(Me.Panel177)
        Me.GroupBox6.Controls.Add(Me.Label272)
        Me.GroupBox6.Controls.Add(Me.Panel176)
        Me.GroupBox6.Controls.Add(Me.Label271)
        Me.GroupBox6.Controls.Add(Me.Panel175)
        Me.GroupBox6.Controls.Add(Me.Label270)
        Me.GroupBox6.Controls.Add(Me.Panel108)
        Me.GroupBox6.Controls.Add(Me.Label182)
        Me.GroupBox6.Controls.Add(Me.Panel109)
        Me.GroupBox6.Controls.Add(Me.Panel110)
        Me.GroupBox6.Controls.Add(Me.Label183)
        Me.GroupBox6.Controls.Add(Me.Label184)
        Me.GroupBox6.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(634, 189)
        Me.GroupBox6.TabIndex = 21
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "その他該当する体制等"
        '
        'Panel211
        '
        Me.Panel211.Controls.Add(Me.RadioButton502)
        Me.Panel211.Controls.Add(Me.RadioButton503)
        Me.Panel211.Controls.Add(Me.RadioButton504)
        Me.Panel211.Controls.Add(Me.RadioButton505)
        Me.Panel211.Location = New System.Drawing.Point(178, 158)
        Me.Panel211.Name = "Panel211"
        Me.Panel211.Size = New System.Drawing.Size(347, 20)
        Me.Panel211.TabIndex = 95
        '
        'RadioButton502
        '
        Me.RadioButton502.AutoSize = True
        Me.RadioButton502.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton502.Name = "RadioButton502"
        Me.RadioButton502.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton502.TabIndex = 8
        Me.RadioButton502.TabStop = True
        Me.RadioButton502.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton502.Text = "4.加算Ⅲ"
        Me.RadioButton502.UseVisualStyleBackColor = True
        '
        'RadioButton503
        '
        Me.RadioButton503.AutoSize = True
        Me.RadioButton503.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton503.Name = "RadioButton503"
        Me.RadioButton503.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton503.TabIndex = 7
        Me.RadioButton503.TabStop = True
        Me.RadioButton503.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton503.Text = "3.加算Ⅱ"
        Me.RadioButton503.UseVisualStyleBackColor = True
        '
        'RadioButton504
        '
        Me.RadioButton504.AutoSize = True
        Me.RadioButton504.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton504.Name = "RadioButton504"
        Me.RadioButton504.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton504.TabIndex = 6
        Me.RadioButton504.TabStop = True
        Me.RadioButton504.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton504.Text = "2.加算Ⅰ"
        Me.RadioButton504.UseVisualStyleBackColor = True
        '
        'RadioButton505
        '
        Me.RadioButton505.AutoSize = True
        Me.RadioButton505.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton505.Name = "RadioButton505"
        Me.RadioButton505.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton505.TabIndex = 5
        Me.RadioButton505.TabStop = True
        Me.RadioButton505.Tag = "詳細_短期痴呆共同_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton505.Text = "1.なし"
        Me.RadioButton505.UseVisualStyleBackColor = True
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(17, 161)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(125, 12)
        Me.Label341.TabIndex = 94
        Me.Label341.Text = "介護職員処遇改善加算"
        '
        'Panel178
        '
        Me.Panel178.Controls.Add(Me.RadioButton410)
        Me.Panel178.Controls.Add(Me.RadioButton411)
        Me.Panel178.Controls.Add(Me.RadioButton412)
        Me.Panel178.Controls.Add(Me.RadioButton413)
        Me.Panel178.Location = New System.Drawing.Point(178, 138)
        Me.Panel178.Name = "Panel178"
        Me.Panel178.Size = New System.Drawing.Size(385, 20)
        Me.Panel178.TabIndex = 93
        '
        'RadioButton410
        '
        Me.RadioButton410.AutoSize = True
        Me.RadioButton410.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton410.Name = "RadioButton410"
        Me.RadioButton410.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton410.TabIndex = 3
        Me.RadioButton410.TabStop = True
        Me.RadioButton410.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton410.Text = "4.加算Ⅲ"
        Me.RadioButton410.UseVisualStyleBackColor = True
        '
        'RadioButton411
        '
        Me.RadioButton411.AutoSize = True
        Me.RadioButton411.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton411.Name = "RadioButton411"
        Me.RadioButton411.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton411.TabIndex = 2
        Me.RadioButton411.TabStop = True
        Me.RadioButton411.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton411.Text = "3.加算Ⅱ"
        Me.RadioButton411.UseVisualStyleBackColor = True
        '
        'RadioButton412
        '
        Me.RadioButton412.AutoSize = True
        Me.RadioButton412.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton412.Name = "RadioButton412"
        Me.RadioButton412.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton412.TabIndex = 1
        Me.RadioButton412.TabStop = True
        Me.RadioButton412.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton412.Text = "2.加算Ⅰ"
        Me.RadioButton412.UseVisualStyleBackColor = True
        '
        'RadioButton413
        '
        Me.RadioButton413.AutoSize = True
        Me.RadioButton413.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton413.Name = "RadioButton413"
        Me.RadioButton413.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton413.TabIndex = 0
        Me.RadioButton413.TabStop = True
        Me.RadioButton413.Tag = "詳細_短期痴呆共同_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton413.Text = "1.なし"
        Me.RadioButton413.UseVisualStyleBackColor = True
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(17, 143)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(138, 12)
        Me.Label273.TabIndex = 92
        Me.Label273.Text = "サービス提供体制強化加算"
        '
        'Panel177
        '
        Me.Panel177.Controls.Add(Me.RadioButton409)
        Me.Panel177.Controls.Add(Me.RadioButton407)
        Me.Panel177.Controls.Add(Me.RadioButton408)
        Me.Panel177.Location = New System.Drawing.Point(178, 118)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(297, 20)
        Me.Panel177.TabIndex = 91
        '
        'RadioButton409
        '
        Me.RadioButton409.AutoSize = True
        Me.RadioButton409.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton409.Name = "RadioButton409"
        Me.RadioButton409.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton409.TabIndex = 2
        Me.RadioButton409.TabStop = True
        Me.RadioButton409.Tag = "詳細_短期痴呆共同_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton409.Text = "3.加算Ⅱ"
        Me.RadioButton409.UseVisualStyleBackColor = True
        '
        'RadioButton407
        '
        Me.RadioButton407.AutoSize = True
        Me.RadioButton407.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton407.Name = "RadioButton407"
        Me.RadioButton407.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton407.TabIndex = 1
        Me.RadioButton407.TabStop = True
        Me.RadioButton407.Tag = "詳細_短期痴呆共同_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton407.Text = "2.加算Ⅰ"
        Me.RadioButton407.UseVisualStyleBackColor = True
        '
        'RadioButton408
        '
        Me.RadioButton408.AutoSize = True
        Me.RadioButton408.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton408.Name = "RadioButton408"
        Me.RadioButton408.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton408.TabIndex = 0
        Me.RadioButton408.TabStop = True
        Me.RadioButton408.Tag = "詳細_短期痴呆共同_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton408.Text = "1.なし"
        Me.RadioButton408.UseVisualStyleBackColor = True
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(17, 123)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(107, 12)
        Me.Label272.TabIndex = 90
        Me.Label272.Text = "認知症専門ケア加算"
        '
        'Panel176
        '
        Me.Panel176.Controls.Add(Me.RadioButton405)
        Me.Panel176.Controls.Add(Me.RadioButton406)
        Me.Panel176.Location = New System.Drawing.Point(178, 58)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(297, 20)
        Me.Panel176.TabIndex = 89
        '
        'RadioButton405
        '
        Me.RadioButton405.AutoSize = True
        Me.RadioButton405.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton405.Name = "RadioButton405"
        Me.RadioButton405.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton405.TabIndex = 1
        Me.RadioButton405.TabStop = True
        Me.RadioButton405.Tag = "詳細_短期痴呆共同_夜間ケア加算,varchar,50,2.あり"
        Me.RadioButton405.Text = "2.あり"
        Me.RadioButton405.UseVisualStyleBackColor = True
        '
        'RadioButton406
        '
        Me.RadioButton406.AutoSize = True
        Me.RadioButton406.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton406.Name = "RadioButton406"
        Me.RadioButton406.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton406.TabIndex = 0
        Me.RadioButton406.TabStop = True
        Me.RadioButton406.Tag = "詳細_短期痴呆共同_夜間ケア加算,varchar,50,1.なし"
        Me.RadioButton406.Text = "1.なし"
        Me.RadioButton406.UseVisualStyleBackColor = True
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(17, 63)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(71, 12)
        Me.Label271.TabIndex = 88
        Me.Label271.Text = "夜間ケア加算"
        '
        'Panel175
        '
        Me.Panel175.Controls.Add(Me.RadioButton403)
        Me.Panel175.Controls.Add(Me.RadioButton404)
        Me.Panel175.Location = New System.Drawing.Point(178, 78)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(297, 20)
        Me.Panel175.TabIndex = 87
        '
        'RadioButton403
        '
        Me.RadioButton403.AutoSize = True
        Me.RadioButton403.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton403.Name = "RadioButton403"
        Me.RadioButton403.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton403.TabIndex = 1
        Me.RadioButton403.TabStop = True
        Me.RadioButton403.Tag = "詳細_短期痴呆共同_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton403.Text = "2.あり"
        Me.RadioButton403.UseVisualStyleBackColor = True
        '
        'RadioButton404
        '
        Me.RadioButton404.AutoSize = True
        Me.RadioButton404.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton404.Name = "RadioButton404"
        Me.RadioButton404.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton404.TabIndex = 0
        Me.RadioButton404.TabStop = True
        Me.RadioButton404.Tag = "詳細_短期痴呆共同_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton404.Text = "1.なし"
        Me.RadioButton404.UseVisualStyleBackColor = True
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(17, 83)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(161, 12)
        Me.Label270.TabIndex = 86
        Me.Label270.Text = "若年性認知症利用者受入加算"
        '
        'Panel108
        '
        Me.Panel108.Controls.Add(Me.RadioButton3)
        Me.Panel108.Controls.Add(Me.RadioButton4)
        Me.Panel108.Location = New System.Drawing.Point(178, 18)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(297, 20)
        Me.Panel108.TabIndex = 52
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "詳細_短期痴呆共同_職員欠員,varchar,50,2.介護従業者"
        Me.RadioButton3.Text = "2.介護従業者"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "詳細_短期痴呆共同_職員欠員,varchar,50,1.なし"
        Me.RadioButton4.Text = "1.なし"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(17, 23)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(148, 12)
        Me.Label182.TabIndex = 17
        Me.Label182.Text = "職員の欠員による減算の状況"
        '
        'Panel109
        '
        Me.Panel109.Controls.Add(Me.RadioButton5)
        Me.Panel109.Controls.Add(Me.RadioButton6)
        Me.Panel109.Location = New System.Drawing.Point(178, 38)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(297, 20)
        Me.Panel109.TabIndex = 16
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "詳細_短期痴呆共同_夜間勤務条件,varchar,50,2.減算型"
        Me.RadioButton5.Text = "2.減算型"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "詳細_短期痴呆共同_夜間勤務条件,varchar,50,1.基準型"
        Me.RadioButton6.Text = "1.基準型"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Panel110
        '
        Me.Panel110.Controls.Add(Me.RadioButton7)
        Me.Panel110.Controls.Add(Me.RadioButton8)
        Me.Panel110.Location = New System.Drawing.Point(178, 98)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(297, 20)
        Me.Panel110.TabIndex = 11
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "詳細_短期痴呆共同_医療連携体制,varchar,50,2.対応可"
        Me.RadioButton7.Text = "2.対応可"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "詳細_短期痴呆共同_医療連携体制,varchar,50,1.対応不可"
        Me.RadioButton8.Text = "1.対応不可"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(17, 43)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(101, 12)
        Me.Label183.TabIndex = 8
        Me.Label183.Text = "夜間勤務条件基準"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(17, 103)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(77, 12)
        Me.Label184.TabIndex = 3
        Me.Label184.Text = "医療連携体制"
        '
        'grp16_通所リハ
        '
        Me.grp16_通所リハ.Controls.Add(Me.GroupBox51)
        Me.grp16_通所リハ.Controls.Add(Me.GroupBox32)
        Me.grp16_通所リハ.Controls.Add(Me.MyTime3)
        Me.grp16_通所リハ.Controls.Add(Me.Label193)
        Me.grp16_通所リハ.Controls.Add(Me.MyTime4)
        Me.grp16_通所リハ.Controls.Add(Me.Label194)
        Me.grp16_通所リハ.Controls.Add(Me.GroupBox31)
        Me.grp16_通所リハ.Controls.Add(Me.CheckBox5)
        Me.grp16_通所リハ.Location = New System.Drawing.Point(3, 25)
        Me.grp16_通所リハ.Name = "grp16_通所リハ"
        Me.grp16_通所リハ.Size = New System.Drawing.Size(915, 246)
        Me.grp16_通所リハ.TabIndex = 121
        Me.grp16_通所リハ.TabStop = False
        Me.grp16_通所リハ.Text = "16.通所リハビリテーション"
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.Panel85)
        Me.GroupBox51.Location = New System.Drawing.Point(166, 13)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(167, 92)
        Me.GroupBox51.TabIndex = 140
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "提供時間"
        '
        'Panel85
        '
        Me.Panel85.Controls.Add(Me.Label298)
        Me.Panel85.Controls.Add(Me.MyTime17)
        Me.Panel85.Controls.Add(Me.MyTime13)
        Me.Panel85.Controls.Add(Me.Label299)
        Me.Panel85.Controls.Add(Me.Label300)
        Me.Panel85.Controls.Add(Me.MyTime18)
        Me.Panel85.Controls.Add(Me.MyTime14)
        Me.Panel85.Controls.Add(Me.Label301)
        Me.Panel85.Controls.Add(Me.Label302)
        Me.Panel85.Controls.Add(Me.MyTime15)
        Me.Panel85.Controls.Add(Me.MyTime16)
        Me.Panel85.Controls.Add(Me.Label303)
        Me.Panel85.Location = New System.Drawing.Point(5, 12)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(160, 72)
        Me.Panel85.TabIndex = 136
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(8, 6)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(35, 12)
        Me.Label298.TabIndex = 123
        Me.Label298.Text = "単位1"
        '
        'MyTime17
        '
        Me.MyTime17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime17.Location = New System.Drawing.Point(111, 48)
        Me.MyTime17.Name = "MyTime17"
        Me.MyTime17.Size = New System.Drawing.Size(38, 19)
        Me.MyTime17.TabIndex = 134
        Me.MyTime17.Tag = "詳細_通所リハ_単位3_終了時間,datetime"
        '
        'MyTime13
        '
        Me.MyTime13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime13.Location = New System.Drawing.Point(48, 3)
        Me.MyTime13.Name = "MyTime13"
        Me.MyTime13.Size = New System.Drawing.Size(38, 19)
        Me.MyTime13.TabIndex = 124
        Me.MyTime13.Tag = "詳細_通所リハ_単位1_開始時間,datetime"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(90, 52)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(17, 12)
        Me.Label299.TabIndex = 133
        Me.Label299.Text = "～"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(90, 7)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(17, 12)
        Me.Label300.TabIndex = 125
        Me.Label300.Text = "～"
        '
        'MyTime18
        '
        Me.MyTime18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime18.Location = New System.Drawing.Point(48, 48)
        Me.MyTime18.Name = "MyTime18"
        Me.MyTime18.Size = New System.Drawing.Size(38, 19)
        Me.MyTime18.TabIndex = 132
        Me.MyTime18.Tag = "詳細_通所リハ_単位3_開始時間,datetime"
        '
        'MyTime14
        '
        Me.MyTime14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime14.Location = New System.Drawing.Point(111, 3)
        Me.MyTime14.Name = "MyTime14"
        Me.MyTime14.Size = New System.Drawing.Size(38, 19)
        Me.MyTime14.TabIndex = 126
        Me.MyTime14.Tag = "詳細_通所リハ_単位1_終了時間,datetime"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(8, 51)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(35, 12)
        Me.Label301.TabIndex = 131
        Me.Label301.Text = "単位3"
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(8, 29)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(35, 12)
        Me.Label302.TabIndex = 127
        Me.Label302.Text = "単位2"
        '
        'MyTime15
        '
        Me.MyTime15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime15.Location = New System.Drawing.Point(111, 26)
        Me.MyTime15.Name = "MyTime15"
        Me.MyTime15.Size = New System.Drawing.Size(38, 19)
        Me.MyTime15.TabIndex = 130
        Me.MyTime15.Tag = "詳細_通所リハ_単位2_終了時間,datetime"
        '
        'MyTime16
        '
        Me.MyTime16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime16.Location = New System.Drawing.Point(48, 26)
        Me.MyTime16.Name = "MyTime16"
        Me.MyTime16.Size = New System.Drawing.Size(38, 19)
        Me.MyTime16.TabIndex = 128
        Me.MyTime16.Tag = "詳細_通所リハ_単位2_開始時間,datetime"
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(90, 30)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(17, 12)
        Me.Label303.TabIndex = 129
        Me.Label303.Text = "～"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.RadioButton89)
        Me.GroupBox32.Controls.Add(Me.RadioButton90)
        Me.GroupBox32.Controls.Add(Me.Panel149)
        Me.GroupBox32.Controls.Add(Me.Label245)
        Me.GroupBox32.Controls.Add(Me.Panel150)
        Me.GroupBox32.Controls.Add(Me.Label246)
        Me.GroupBox32.Controls.Add(Me.Panel151)
        Me.GroupBox32.Controls.Add(Me.Label247)
        Me.GroupBox32.ForeColor = System.Drawing.Color.Black
        Me.GroupBox32.Location = New System.Drawing.Point(14, 111)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(349, 124)
        Me.GroupBox32.TabIndex = 122
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "施設等の区分（年度別）"
        '
        'RadioButton89
        '
        Me.RadioButton89.AutoSize = True
        Me.RadioButton89.ForeColor = System.Drawing.Color.Black
        Me.RadioButton89.Location = New System.Drawing.Point(19, 35)
        Me.RadioButton89.Name = "RadioButton89"
        Me.RadioButton89.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton89.TabIndex = 8
        Me.RadioButton89.TabStop = True
        Me.RadioButton89.Tag = "詳細_通所リハ_施設区分_病院または老健,varchar,50,2.介護老人保健施設"
        Me.RadioButton89.Text = "2.介護老人保健施設"
        Me.RadioButton89.UseVisualStyleBackColor = True
        '
        'RadioButton90
        '
        Me.RadioButton90.AutoSize = True
        Me.RadioButton90.ForeColor = System.Drawing.Color.Black
        Me.RadioButton90.Location = New System.Drawing.Point(19, 17)
        Me.RadioButton90.Name = "RadioButton90"
        Me.RadioButton90.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton90.TabIndex = 7
        Me.RadioButton90.TabStop = True
        Me.RadioButton90.Tag = "詳細_通所リハ_施設区分_病院または老健,varchar,50,1.病院または診療所"
        Me.RadioButton90.Text = "1.病院または診療所"
        Me.RadioButton90.UseVisualStyleBackColor = True
        '
        'Panel149
        '
        Me.Panel149.Controls.Add(Me.RadioButton230)
        Me.Panel149.Controls.Add(Me.RadioButton236)
        Me.Panel149.Controls.Add(Me.RadioButton237)
        Me.Panel149.Location = New System.Drawing.Point(88, 98)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(251, 20)
        Me.Panel149.TabIndex = 6
        '
        'RadioButton230
        '
        Me.RadioButton230.AutoSize = True
        Me.RadioButton230.ForeColor = System.Drawing.Color.Black
        Me.RadioButton230.Location = New System.Drawing.Point(167, 3)
        Me.RadioButton230.Name = "RadioButton230"
        Me.RadioButton230.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton230.TabIndex = 4
        Me.RadioButton230.TabStop = True
        Me.RadioButton230.Tag = "詳細_通所リハ_平成26年度_施設区分,varchar,50,6.大規模の事業所（Ⅱ）"
        Me.RadioButton230.Text = "大規模(Ⅱ)"
        Me.RadioButton230.UseVisualStyleBackColor = True
        '
        'RadioButton236
        '
        Me.RadioButton236.AutoSize = True
        Me.RadioButton236.ForeColor = System.Drawing.Color.Black
        Me.RadioButton236.Location = New System.Drawing.Point(83, 3)
        Me.RadioButton236.Name = "RadioButton236"
        Me.RadioButton236.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton236.TabIndex = 2
        Me.RadioButton236.TabStop = True
        Me.RadioButton236.Tag = "詳細_通所リハ_平成26年度_施設区分,varchar,50,5.大規模の事業所（Ⅰ）"
        Me.RadioButton236.Text = "大規模(Ⅰ)"
        Me.RadioButton236.UseVisualStyleBackColor = True
        '
        'RadioButton237
        '
        Me.RadioButton237.AutoSize = True
        Me.RadioButton237.ForeColor = System.Drawing.Color.Black
        Me.RadioButton237.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton237.Name = "RadioButton237"
        Me.RadioButton237.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton237.TabIndex = 1
        Me.RadioButton237.TabStop = True
        Me.RadioButton237.Tag = "詳細_通所リハ_平成26年度_施設区分,varchar,50,4.通常規模の事業所"
        Me.RadioButton237.Text = "通常規模"
        Me.RadioButton237.UseVisualStyleBackColor = True
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.ForeColor = System.Drawing.Color.Black
        Me.Label245.Location = New System.Drawing.Point(16, 103)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(65, 12)
        Me.Label245.TabIndex = 5
        Me.Label245.Text = "平成26年度"
        '
        'Panel150
        '
        Me.Panel150.Controls.Add(Me.RadioButton335)
        Me.Panel150.Controls.Add(Me.RadioButton336)
        Me.Panel150.Controls.Add(Me.RadioButton337)
        Me.Panel150.Location = New System.Drawing.Point(88, 76)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(251, 20)
        Me.Panel150.TabIndex = 4
        '
        'RadioButton335
        '
        Me.RadioButton335.AutoSize = True
        Me.RadioButton335.ForeColor = System.Drawing.Color.Black
        Me.RadioButton335.Location = New System.Drawing.Point(167, 3)
        Me.RadioButton335.Name = "RadioButton335"
        Me.RadioButton335.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton335.TabIndex = 4
        Me.RadioButton335.TabStop = True
        Me.RadioButton335.Tag = "詳細_通所リハ_平成25年度_施設区分,varchar,50,6.大規模の事業所（Ⅱ）"
        Me.RadioButton335.Text = "大規模(Ⅱ)"
        Me.RadioButton335.UseVisualStyleBackColor = True
        '
        'RadioButton336
        '
        Me.RadioButton336.AutoSize = True
        Me.RadioButton336.ForeColor = System.Drawing.Color.Black
        Me.RadioButton336.Location = New System.Drawing.Point(83, 3)
        Me.RadioButton336.Name = "RadioButton336"
        Me.RadioButton336.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton336.TabIndex = 2
        Me.RadioButton336.TabStop = True
        Me.RadioButton336.Tag = "詳細_通所リハ_平成25年度_施設区分,varchar,50,5.大規模の事業所（Ⅰ）"
        Me.RadioButton336.Text = "大規模(Ⅰ)"
        Me.RadioButton336.UseVisualStyleBackColor = True
        '
        'RadioButton337
        '
        Me.RadioButton337.AutoSize = True
        Me.RadioButton337.ForeColor = System.Drawing.Color.Black
        Me.RadioButton337.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton337.Name = "RadioButton337"
        Me.RadioButton337.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton337.TabIndex = 1
        Me.RadioButton337.TabStop = True
        Me.RadioButton337.Tag = "詳細_通所リハ_平成25年度_施設区分,varchar,50,4.通常規模の事業所"
        Me.RadioButton337.Text = "通常規模"
        Me.RadioButton337.UseVisualStyleBackColor = True
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.ForeColor = System.Drawing.Color.Black
        Me.Label246.Location = New System.Drawing.Point(16, 81)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(65, 12)
        Me.Label246.TabIndex = 3
        Me.Label246.Text = "平成25年度"
        '
        'Panel151
        '
        Me.Panel151.Controls.Add(Me.RadioButton338)
        Me.Panel151.Controls.Add(Me.RadioButton339)
        Me.Panel151.Controls.Add(Me.RadioButton340)
        Me.Panel151.Location = New System.Drawing.Point(88, 54)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(251, 20)
        Me.Panel151.TabIndex = 1
        '
        'RadioButton338
        '
        Me.RadioButton338.AutoSize = True
        Me.RadioButton338.ForeColor = System.Drawing.Color.Black
        Me.RadioButton338.Location = New System.Drawing.Point(167, 3)
        Me.RadioButton338.Name = "RadioButton338"
        Me.RadioButton338.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton338.TabIndex = 3
        Me.RadioButton338.TabStop = True
        Me.RadioButton338.Tag = "詳細_通所リハ_平成24年度_施設区分,varchar,50,6.大規模の事業所（Ⅱ）"
        Me.RadioButton338.Text = "大規模(Ⅱ)"
        Me.RadioButton338.UseVisualStyleBackColor = True
        '
        'RadioButton339
        '
        Me.RadioButton339.AutoSize = True
        Me.RadioButton339.ForeColor = System.Drawing.Color.Black
        Me.RadioButton339.Location = New System.Drawing.Point(83, 3)
        Me.RadioButton339.Name = "RadioButton339"
        Me.RadioButton339.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton339.TabIndex = 2
        Me.RadioButton339.TabStop = True
        Me.RadioButton339.Tag = "詳細_通所リハ_平成24年度_施設区分,varchar,50,5.大規模の事業所（Ⅰ）"
        Me.RadioButton339.Text = "大規模(Ⅰ)"
        Me.RadioButton339.UseVisualStyleBackColor = True
        '
        'RadioButton340
        '
        Me.RadioButton340.AutoSize = True
        Me.RadioButton340.ForeColor = System.Drawing.Color.Black
        Me.RadioButton340.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton340.Name = "RadioButton340"
        Me.RadioButton340.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton340.TabIndex = 1
        Me.RadioButton340.TabStop = True
        Me.RadioButton340.Tag = "詳細_通所リハ_平成24年度_施設区分,varchar,50,4.通常規模の事業所"
        Me.RadioButton340.Text = "通常規模"
        Me.RadioButton340.UseVisualStyleBackColor = True
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.ForeColor = System.Drawing.Color.Black
        Me.Label247.Location = New System.Drawing.Point(16, 59)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(65, 12)
        Me.Label247.TabIndex = 0
        Me.Label247.Text = "平成24年度"
        '
        'MyTime3
        '
        Me.MyTime3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime3.Location = New System.Drawing.Point(106, 15)
        Me.MyTime3.Name = "MyTime3"
        Me.MyTime3.Size = New System.Drawing.Size(38, 19)
        Me.MyTime3.TabIndex = 26
        Me.MyTime3.Tag = "詳細_通所リハ_終了時間,datetime"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(85, 19)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(17, 12)
        Me.Label193.TabIndex = 25
        Me.Label193.Text = "～"
        '
        'MyTime4
        '
        Me.MyTime4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime4.Location = New System.Drawing.Point(43, 15)
        Me.MyTime4.Name = "MyTime4"
        Me.MyTime4.Size = New System.Drawing.Size(38, 19)
        Me.MyTime4.TabIndex = 24
        Me.MyTime4.Tag = "詳細_通所リハ_開始時間,datetime"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(12, 19)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(29, 12)
        Me.Label194.TabIndex = 23
        Me.Label194.Text = "営業"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Panel204)
        Me.GroupBox31.Controls.Add(Me.Label334)
        Me.GroupBox31.Controls.Add(Me.Panel153)
        Me.GroupBox31.Controls.Add(Me.Label248)
        Me.GroupBox31.Controls.Add(Me.Panel152)
        Me.GroupBox31.Controls.Add(Me.Label82)
        Me.GroupBox31.Controls.Add(Me.Panel58)
        Me.GroupBox31.Controls.Add(Me.Label81)
        Me.GroupBox31.Controls.Add(Me.Panel60)
        Me.GroupBox31.Controls.Add(Me.Panel61)
        Me.GroupBox31.Controls.Add(Me.Panel62)
        Me.GroupBox31.Controls.Add(Me.Panel63)
        Me.GroupBox31.Controls.Add(Me.Panel64)
        Me.GroupBox31.Controls.Add(Me.Label87)
        Me.GroupBox31.Controls.Add(Me.Label91)
        Me.GroupBox31.Controls.Add(Me.Label92)
        Me.GroupBox31.Controls.Add(Me.Label93)
        Me.GroupBox31.Controls.Add(Me.Label94)
        Me.GroupBox31.Location = New System.Drawing.Point(375, 20)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(533, 218)
        Me.GroupBox31.TabIndex = 21
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "その他該当する体制等"
        '
        'Panel204
        '
        Me.Panel204.Controls.Add(Me.RadioButton472)
        Me.Panel204.Controls.Add(Me.RadioButton473)
        Me.Panel204.Controls.Add(Me.RadioButton474)
        Me.Panel204.Controls.Add(Me.RadioButton475)
        Me.Panel204.Location = New System.Drawing.Point(178, 196)
        Me.Panel204.Name = "Panel204"
        Me.Panel204.Size = New System.Drawing.Size(347, 20)
        Me.Panel204.TabIndex = 59
        '
        'RadioButton472
        '
        Me.RadioButton472.AutoSize = True
        Me.RadioButton472.Location = New System.Drawing.Point(269, 3)
        Me.RadioButton472.Name = "RadioButton472"
        Me.RadioButton472.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton472.TabIndex = 8
        Me.RadioButton472.TabStop = True
        Me.RadioButton472.Tag = "詳細_通所リハ_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton472.Text = "4.加算Ⅲ"
        Me.RadioButton472.UseVisualStyleBackColor = True
        '
        'RadioButton473
        '
        Me.RadioButton473.AutoSize = True
        Me.RadioButton473.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton473.Name = "RadioButton473"
        Me.RadioButton473.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton473.TabIndex = 7
        Me.RadioButton473.TabStop = True
        Me.RadioButton473.Tag = "詳細_通所リハ_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton473.Text = "3.加算Ⅱ"
        Me.RadioButton473.UseVisualStyleBackColor = True
        '
        'RadioButton474
        '
        Me.RadioButton474.AutoSize = True
        Me.RadioButton474.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton474.Name = "RadioButton474"
        Me.RadioButton474.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton474.TabIndex = 6
        Me.RadioButton474.TabStop = True
        Me.RadioButton474.Tag = "詳細_通所リハ_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton474.Text = "2.加算Ⅰ"
        Me.RadioButton474.UseVisualStyleBackColor = True
        '
        'RadioButton475
        '
        Me.RadioButton475.AutoSize = True
        Me.RadioButton475.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton475.Name = "RadioButton475"
        Me.RadioButton475.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton475.TabIndex = 5
        Me.RadioButton475.TabStop = True
        Me.RadioButton475.Tag = "詳細_通所リハ_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton475.Text = "1.なし"
        Me.RadioButton475.UseVisualStyleBackColor = True
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(16, 200)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(125, 12)
        Me.Label334.TabIndex = 58
        Me.Label334.Text = "介護職員処遇改善加算"
        '
        'Panel153
        '
        Me.Panel153.Controls.Add(Me.RadioButton345)
        Me.Panel153.Controls.Add(Me.RadioButton343)
        Me.Panel153.Controls.Add(Me.RadioButton344)
        Me.Panel153.Location = New System.Drawing.Point(178, 176)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(297, 20)
        Me.Panel153.TabIndex = 57
        '
        'RadioButton345
        '
        Me.RadioButton345.AutoSize = True
        Me.RadioButton345.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton345.Name = "RadioButton345"
        Me.RadioButton345.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton345.TabIndex = 2
        Me.RadioButton345.TabStop = True
        Me.RadioButton345.Tag = "詳細_通所リハ_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton345.Text = "3.加算Ⅱ"
        Me.RadioButton345.UseVisualStyleBackColor = True
        '
        'RadioButton343
        '
        Me.RadioButton343.AutoSize = True
        Me.RadioButton343.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton343.Name = "RadioButton343"
        Me.RadioButton343.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton343.TabIndex = 1
        Me.RadioButton343.TabStop = True
        Me.RadioButton343.Tag = "詳細_通所リハ_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton343.Text = "2.加算Ⅰ"
        Me.RadioButton343.UseVisualStyleBackColor = True
        '
        'RadioButton344
        '
        Me.RadioButton344.AutoSize = True
        Me.RadioButton344.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton344.Name = "RadioButton344"
        Me.RadioButton344.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton344.TabIndex = 0
        Me.RadioButton344.TabStop = True
        Me.RadioButton344.Tag = "詳細_通所リハ_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton344.Text = "1.なし"
        Me.RadioButton344.UseVisualStyleBackColor = True
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(16, 181)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(138, 12)
        Me.Label248.TabIndex = 56
        Me.Label248.Text = "サービス提供体制強化加算"
        '
        'Panel152
        '
        Me.Panel152.Controls.Add(Me.RadioButton341)
        Me.Panel152.Controls.Add(Me.RadioButton342)
        Me.Panel152.Location = New System.Drawing.Point(178, 96)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(297, 20)
        Me.Panel152.TabIndex = 52
        '
        'RadioButton341
        '
        Me.RadioButton341.AutoSize = True
        Me.RadioButton341.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton341.Name = "RadioButton341"
        Me.RadioButton341.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton341.TabIndex = 1
        Me.RadioButton341.TabStop = True
        Me.RadioButton341.Tag = "詳細_通所リハ_認知症短期集中リハビリテーション加算,varchar,50,2.あり"
        Me.RadioButton341.Text = "2.あり"
        Me.RadioButton341.UseVisualStyleBackColor = True
        '
        'RadioButton342
        '
        Me.RadioButton342.AutoSize = True
        Me.RadioButton342.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton342.Name = "RadioButton342"
        Me.RadioButton342.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton342.TabIndex = 0
        Me.RadioButton342.TabStop = True
        Me.RadioButton342.Tag = "詳細_通所リハ_認知症短期集中リハビリテーション加算,varchar,50,1.なし"
        Me.RadioButton342.Text = "1.なし"
        Me.RadioButton342.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(16, 101)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(145, 12)
        Me.Label82.TabIndex = 51
        Me.Label82.Text = "認知症短期集中リハビリ加算"
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.RadioButton204)
        Me.Panel58.Controls.Add(Me.RadioButton205)
        Me.Panel58.Controls.Add(Me.RadioButton206)
        Me.Panel58.Controls.Add(Me.RadioButton207)
        Me.Panel58.Controls.Add(Me.RadioButton208)
        Me.Panel58.Controls.Add(Me.RadioButton209)
        Me.Panel58.Controls.Add(Me.RadioButton210)
        Me.Panel58.Location = New System.Drawing.Point(178, 16)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(353, 40)
        Me.Panel58.TabIndex = 50
        '
        'RadioButton204
        '
        Me.RadioButton204.AutoSize = True
        Me.RadioButton204.Location = New System.Drawing.Point(183, 20)
        Me.RadioButton204.Name = "RadioButton204"
        Me.RadioButton204.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton204.TabIndex = 8
        Me.RadioButton204.TabStop = True
        Me.RadioButton204.Tag = "詳細_H15_通所リハ_職員欠員,varchar,50,7.言語聴覚士"
        Me.RadioButton204.Text = "7.言語聴覚士"
        Me.RadioButton204.UseVisualStyleBackColor = True
        '
        'RadioButton205
        '
        Me.RadioButton205.AutoSize = True
        Me.RadioButton205.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton205.Name = "RadioButton205"
        Me.RadioButton205.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton205.TabIndex = 7
        Me.RadioButton205.TabStop = True
        Me.RadioButton205.Tag = "詳細_H15_通所リハ_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton205.Text = "6.作業療法士"
        Me.RadioButton205.UseVisualStyleBackColor = True
        '
        'RadioButton206
        '
        Me.RadioButton206.AutoSize = True
        Me.RadioButton206.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton206.Name = "RadioButton206"
        Me.RadioButton206.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton206.TabIndex = 6
        Me.RadioButton206.TabStop = True
        Me.RadioButton206.Tag = "詳細_H15_通所リハ_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton206.Text = "5.理学療法士"
        Me.RadioButton206.UseVisualStyleBackColor = True
        '
        'RadioButton207
        '
        Me.RadioButton207.AutoSize = True
        Me.RadioButton207.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton207.Name = "RadioButton207"
        Me.RadioButton207.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton207.TabIndex = 3
        Me.RadioButton207.TabStop = True
        Me.RadioButton207.Tag = "詳細_H15_通所リハ_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton207.Text = "4.介護職員"
        Me.RadioButton207.UseVisualStyleBackColor = True
        '
        'RadioButton208
        '
        Me.RadioButton208.AutoSize = True
        Me.RadioButton208.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton208.Name = "RadioButton208"
        Me.RadioButton208.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton208.TabIndex = 2
        Me.RadioButton208.TabStop = True
        Me.RadioButton208.Tag = "詳細_H15_通所リハ_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton208.Text = "3.看護職員"
        Me.RadioButton208.UseVisualStyleBackColor = True
        '
        'RadioButton209
        '
        Me.RadioButton209.AutoSize = True
        Me.RadioButton209.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton209.Name = "RadioButton209"
        Me.RadioButton209.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton209.TabIndex = 1
        Me.RadioButton209.TabStop = True
        Me.RadioButton209.Tag = "詳細_H15_通所リハ_職員欠員,varchar,50,2.医師"
        Me.RadioButton209.Text = "2.医師"
        Me.RadioButton209.UseVisualStyleBackColor = True
        '
        'RadioButton210
        '
        Me.RadioButton210.AutoSize = True
        Me.RadioButton210.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton210.Name = "RadioButton210"
        Me.RadioButton210.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton210.TabIndex = 0
        Me.RadioButton210.TabStop = True
        Me.RadioButton210.Tag = "詳細_H15_通所リハ_職員欠員,varchar,50,1.なし"
        Me.RadioButton210.Text = "1.なし"
        Me.RadioButton210.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(16, 23)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(148, 12)
        Me.Label81.TabIndex = 17
        Me.Label81.Text = "職員の欠員による減算の状況"
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.RadioButton213)
        Me.Panel60.Controls.Add(Me.RadioButton214)
        Me.Panel60.Location = New System.Drawing.Point(178, 136)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(297, 20)
        Me.Panel60.TabIndex = 15
        '
        'RadioButton213
        '
        Me.RadioButton213.AutoSize = True
        Me.RadioButton213.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton213.Name = "RadioButton213"
        Me.RadioButton213.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton213.TabIndex = 1
        Me.RadioButton213.TabStop = True
        Me.RadioButton213.Tag = "詳細_通所リハ_口腔機能,varchar,50,2.あり"
        Me.RadioButton213.Text = "2.あり"
        Me.RadioButton213.UseVisualStyleBackColor = True
        '
        'RadioButton214
        '
        Me.RadioButton214.AutoSize = True
        Me.RadioButton214.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton214.Name = "RadioButton214"
        Me.RadioButton214.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton214.TabIndex = 0
        Me.RadioButton214.TabStop = True
        Me.RadioButton214.Tag = "詳細_通所リハ_口腔機能,varchar,50,1.なし"
        Me.RadioButton214.Text = "1.なし"
        Me.RadioButton214.UseVisualStyleBackColor = True
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.RadioButton215)
        Me.Panel61.Controls.Add(Me.RadioButton216)
        Me.Panel61.Location = New System.Drawing.Point(178, 156)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(297, 20)
        Me.Panel61.TabIndex = 14
        '
        'RadioButton215
        '
        Me.RadioButton215.AutoSize = True
        Me.RadioButton215.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton215.Name = "RadioButton215"
        Me.RadioButton215.Size = New System.Drawing.Size(49, 16)
    End Sub

End Class
