Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Label386
        '
        Me.Label386.Size = New System.Drawing.Size(41, 12)
        Me.Label386.TabIndex = 13
        Me.Label386.Text = "割引率"
        '
        'ComboBox22
        '
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox22.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox22.TabIndex = 12
        Me.ComboBox22.Tag = "種類76_コメント_定期巡回随時訪問介護看護,varchar,100"
        Me.ComboBox22.Text = "1.なし"
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(16, 40)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(53, 12)
        Me.Label387.TabIndex = 11
        Me.Label387.Text = "適用条件"
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me.Label382)
        Me.GroupBox86.Controls.Add(Me.ComboBox21)
        Me.GroupBox86.Location = New System.Drawing.Point(278, 209)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Size = New System.Drawing.Size(636, 38)
        Me.GroupBox86.TabIndex = 27
        Me.GroupBox86.TabStop = False
        Me.GroupBox86.Text = "独自報酬基準"
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Location = New System.Drawing.Point(16, 17)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(89, 12)
        Me.Label382.TabIndex = 89
        Me.Label382.Text = "市町村独自加算"
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(111, 13)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(138, 20)
        Me.ComboBox21.TabIndex = 56
        Me.ComboBox21.Tag = "詳細_定期巡回随時訪問介護看護_市町村独自加算,varchar,50"
        '
        'GroupBox87
        '
        Me.GroupBox87.Controls.Add(Me.RadioButton619)
        Me.GroupBox87.Controls.Add(Me.RadioButton620)
        Me.GroupBox87.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Size = New System.Drawing.Size(111, 69)
        Me.GroupBox87.TabIndex = 22
        Me.GroupBox87.TabStop = False
        Me.GroupBox87.Text = "施設等の区分"
        '
        'RadioButton619
        '
        Me.RadioButton619.AutoSize = True
        Me.RadioButton619.Location = New System.Drawing.Point(14, 21)
        Me.RadioButton619.Name = "RadioButton619"
        Me.RadioButton619.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton619.TabIndex = 2
        Me.RadioButton619.TabStop = True
        Me.RadioButton619.Tag = "詳細_定期巡回随時訪問介護看護_施設区分,varchar,50,1.一体型"
        Me.RadioButton619.Text = "1.一体型"
        Me.RadioButton619.UseVisualStyleBackColor = True
        '
        'RadioButton620
        '
        Me.RadioButton620.AutoSize = True
        Me.RadioButton620.Location = New System.Drawing.Point(14, 42)
        Me.RadioButton620.Name = "RadioButton620"
        Me.RadioButton620.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton620.TabIndex = 1
        Me.RadioButton620.TabStop = True
        Me.RadioButton620.Tag = "詳細_定期巡回随時訪問介護看護_施設区分,varchar,50,2.連携型"
        Me.RadioButton620.Text = "2.連携型"
        Me.RadioButton620.UseVisualStyleBackColor = True
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.Panel240)
        Me.GroupBox88.Controls.Add(Me.Panel239)
        Me.GroupBox88.Controls.Add(Me.Label383)
        Me.GroupBox88.Controls.Add(Me.Panel244)
        Me.GroupBox88.Controls.Add(Me.Label391)
        Me.GroupBox88.Controls.Add(Me.Panel245)
        Me.GroupBox88.Controls.Add(Me.Label392)
        Me.GroupBox88.Controls.Add(Me.Label393)
        Me.GroupBox88.Controls.Add(Me.Panel247)
        Me.GroupBox88.Controls.Add(Me.Panel248)
        Me.GroupBox88.Controls.Add(Me.Panel249)
        Me.GroupBox88.Controls.Add(Me.Panel250)
        Me.GroupBox88.Controls.Add(Me.Label394)
        Me.GroupBox88.Controls.Add(Me.Label395)
        Me.GroupBox88.Controls.Add(Me.Label396)
        Me.GroupBox88.Controls.Add(Me.Label397)
        Me.GroupBox88.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(634, 182)
        Me.GroupBox88.TabIndex = 21
        Me.GroupBox88.TabStop = False
        Me.GroupBox88.Text = "その他該当する体制等"
        '
        'Panel240
        '
        Me.Panel240.Controls.Add(Me.RadioButton615)
        Me.Panel240.Controls.Add(Me.RadioButton616)
        Me.Panel240.Controls.Add(Me.RadioButton617)
        Me.Panel240.Controls.Add(Me.RadioButton618)
        Me.Panel240.Location = New System.Drawing.Point(193, 137)
        Me.Panel240.Name = "Panel240"
        Me.Panel240.Size = New System.Drawing.Size(286, 20)
        Me.Panel240.TabIndex = 60
        '
        'RadioButton615
        '
        Me.RadioButton615.AutoSize = True
        Me.RadioButton615.Location = New System.Drawing.Point(203, 3)
        Me.RadioButton615.Name = "RadioButton615"
        Me.RadioButton615.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton615.TabIndex = 3
        Me.RadioButton615.TabStop = True
        Me.RadioButton615.Tag = "詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton615.Text = "4.加算Ⅲ"
        Me.RadioButton615.UseVisualStyleBackColor = True
        '
        'RadioButton616
        '
        Me.RadioButton616.AutoSize = True
        Me.RadioButton616.Location = New System.Drawing.Point(134, 3)
        Me.RadioButton616.Name = "RadioButton616"
        Me.RadioButton616.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton616.TabIndex = 2
        Me.RadioButton616.TabStop = True
        Me.RadioButton616.Tag = "詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton616.Text = "3.加算Ⅱ"
        Me.RadioButton616.UseVisualStyleBackColor = True
        '
        'RadioButton617
        '
        Me.RadioButton617.AutoSize = True
        Me.RadioButton617.Location = New System.Drawing.Point(66, 3)
        Me.RadioButton617.Name = "RadioButton617"
        Me.RadioButton617.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton617.TabIndex = 1
        Me.RadioButton617.TabStop = True
        Me.RadioButton617.Tag = "詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton617.Text = "2.加算Ⅰ"
        Me.RadioButton617.UseVisualStyleBackColor = True
        '
        'RadioButton618
        '
        Me.RadioButton618.AutoSize = True
        Me.RadioButton618.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton618.Name = "RadioButton618"
        Me.RadioButton618.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton618.TabIndex = 0
        Me.RadioButton618.TabStop = True
        Me.RadioButton618.Tag = "詳細_定期巡回随時訪問介護看護_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton618.Text = "1.なし"
        Me.RadioButton618.UseVisualStyleBackColor = True
        '
        'Panel239
        '
        Me.Panel239.Controls.Add(Me.RadioButton611)
        Me.Panel239.Controls.Add(Me.RadioButton612)
        Me.Panel239.Controls.Add(Me.RadioButton613)
        Me.Panel239.Controls.Add(Me.RadioButton614)
        Me.Panel239.Location = New System.Drawing.Point(193, 157)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(287, 20)
        Me.Panel239.TabIndex = 59
        '
        'RadioButton611
        '
        Me.RadioButton611.AutoSize = True
        Me.RadioButton611.Location = New System.Drawing.Point(203, 3)
        Me.RadioButton611.Name = "RadioButton611"
        Me.RadioButton611.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton611.TabIndex = 8
        Me.RadioButton611.TabStop = True
        Me.RadioButton611.Tag = "詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton611.Text = "4.加算Ⅲ"
        Me.RadioButton611.UseVisualStyleBackColor = True
        '
        'RadioButton612
        '
        Me.RadioButton612.AutoSize = True
        Me.RadioButton612.Location = New System.Drawing.Point(134, 3)
        Me.RadioButton612.Name = "RadioButton612"
        Me.RadioButton612.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton612.TabIndex = 7
        Me.RadioButton612.TabStop = True
        Me.RadioButton612.Tag = "詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton612.Text = "3.加算Ⅱ"
        Me.RadioButton612.UseVisualStyleBackColor = True
        '
        'RadioButton613
        '
        Me.RadioButton613.AutoSize = True
        Me.RadioButton613.Location = New System.Drawing.Point(66, 3)
        Me.RadioButton613.Name = "RadioButton613"
        Me.RadioButton613.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton613.TabIndex = 6
        Me.RadioButton613.TabStop = True
        Me.RadioButton613.Tag = "詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton613.Text = "2.加算Ⅰ"
        Me.RadioButton613.UseVisualStyleBackColor = True
        '
        'RadioButton614
        '
        Me.RadioButton614.AutoSize = True
        Me.RadioButton614.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton614.Name = "RadioButton614"
        Me.RadioButton614.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton614.TabIndex = 5
        Me.RadioButton614.TabStop = True
        Me.RadioButton614.Tag = "詳細_定期巡回随時訪問介護看護_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton614.Text = "1.なし"
        Me.RadioButton614.UseVisualStyleBackColor = True
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Location = New System.Drawing.Point(16, 161)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(125, 12)
        Me.Label383.TabIndex = 58
        Me.Label383.Text = "介護職員処遇改善加算"
        '
        'Panel244
        '
        Me.Panel244.Controls.Add(Me.RadioButton624)
        Me.Panel244.Controls.Add(Me.RadioButton625)
        Me.Panel244.Location = New System.Drawing.Point(193, 57)
        Me.Panel244.Name = "Panel244"
        Me.Panel244.Size = New System.Drawing.Size(297, 20)
        Me.Panel244.TabIndex = 28
        '
        'RadioButton624
        '
        Me.RadioButton624.AutoSize = True
        Me.RadioButton624.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton624.Name = "RadioButton624"
        Me.RadioButton624.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton624.TabIndex = 1
        Me.RadioButton624.TabStop = True
        Me.RadioButton624.Tag = "詳細_定期巡回随時訪問介護看護_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton624.Text = "2.該当"
        Me.RadioButton624.UseVisualStyleBackColor = True
        '
        'RadioButton625
        '
        Me.RadioButton625.AutoSize = True
        Me.RadioButton625.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton625.Name = "RadioButton625"
        Me.RadioButton625.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton625.TabIndex = 0
        Me.RadioButton625.TabStop = True
        Me.RadioButton625.Tag = "詳細_定期巡回随時訪問介護看護_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton625.Text = "1.非該当"
        Me.RadioButton625.UseVisualStyleBackColor = True
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.Location = New System.Drawing.Point(16, 62)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(121, 12)
        Me.Label391.TabIndex = 27
        Me.Label391.Text = "中山間地域加算(規模)"
        '
        'Panel245
        '
        Me.Panel245.Controls.Add(Me.RadioButton626)
        Me.Panel245.Controls.Add(Me.RadioButton627)
        Me.Panel245.Location = New System.Drawing.Point(193, 37)
        Me.Panel245.Name = "Panel245"
        Me.Panel245.Size = New System.Drawing.Size(297, 20)
        Me.Panel245.TabIndex = 26
        '
        'RadioButton626
        '
        Me.RadioButton626.AutoSize = True
        Me.RadioButton626.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton626.Name = "RadioButton626"
        Me.RadioButton626.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton626.TabIndex = 1
        Me.RadioButton626.TabStop = True
        Me.RadioButton626.Tag = "詳細_定期巡回随時訪問介護看護_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton626.Text = "2.該当"
        Me.RadioButton626.UseVisualStyleBackColor = True
        '
        'RadioButton627
        '
        Me.RadioButton627.AutoSize = True
        Me.RadioButton627.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton627.Name = "RadioButton627"
        Me.RadioButton627.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton627.TabIndex = 0
        Me.RadioButton627.TabStop = True
        Me.RadioButton627.Tag = "詳細_定期巡回随時訪問介護看護_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton627.Text = "1.非該当"
        Me.RadioButton627.UseVisualStyleBackColor = True
        '
        'Label392
        '
        Me.Label392.AutoSize = True
        Me.Label392.Location = New System.Drawing.Point(16, 42)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(121, 12)
        Me.Label392.TabIndex = 25
        Me.Label392.Text = "中山間地域加算(地域)"
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(16, 143)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(138, 12)
        Me.Label393.TabIndex = 23
        Me.Label393.Text = "サービス提供体制強化加算"
        '
        'Panel247
        '
        Me.Panel247.Controls.Add(Me.RadioButton630)
        Me.Panel247.Controls.Add(Me.RadioButton631)
        Me.Panel247.Location = New System.Drawing.Point(193, 17)
        Me.Panel247.Name = "Panel247"
        Me.Panel247.Size = New System.Drawing.Size(297, 20)
        Me.Panel247.TabIndex = 16
        '
        'RadioButton630
        '
        Me.RadioButton630.AutoSize = True
        Me.RadioButton630.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton630.Name = "RadioButton630"
        Me.RadioButton630.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton630.TabIndex = 3
        Me.RadioButton630.TabStop = True
        Me.RadioButton630.Tag = "詳細_定期巡回随時訪問介護看護_特別地域,varchar,50,2.あり"
        Me.RadioButton630.Text = "2.あり"
        Me.RadioButton630.UseVisualStyleBackColor = True
        '
        'RadioButton631
        '
        Me.RadioButton631.AutoSize = True
        Me.RadioButton631.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton631.Name = "RadioButton631"
        Me.RadioButton631.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton631.TabIndex = 2
        Me.RadioButton631.TabStop = True
        Me.RadioButton631.Tag = "詳細_定期巡回随時訪問介護看護_特別地域,varchar,50,1.なし"
        Me.RadioButton631.Text = "1.なし"
        Me.RadioButton631.UseVisualStyleBackColor = True
        '
        'Panel248
        '
        Me.Panel248.Controls.Add(Me.RadioButton632)
        Me.Panel248.Controls.Add(Me.RadioButton633)
        Me.Panel248.Location = New System.Drawing.Point(193, 117)
        Me.Panel248.Name = "Panel248"
        Me.Panel248.Size = New System.Drawing.Size(297, 20)
        Me.Panel248.TabIndex = 13
        '
        'RadioButton632
        '
        Me.RadioButton632.AutoSize = True
        Me.RadioButton632.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton632.Name = "RadioButton632"
        Me.RadioButton632.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton632.TabIndex = 9
        Me.RadioButton632.TabStop = True
        Me.RadioButton632.Tag = "詳細_定期巡回随時訪問介護看護_ターミナルケア体制,varchar,50,2.あり"
        Me.RadioButton632.Text = "2.あり"
        Me.RadioButton632.UseVisualStyleBackColor = True
        '
        'RadioButton633
        '
        Me.RadioButton633.AutoSize = True
        Me.RadioButton633.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton633.Name = "RadioButton633"
        Me.RadioButton633.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton633.TabIndex = 8
        Me.RadioButton633.TabStop = True
        Me.RadioButton633.Tag = "詳細_定期巡回随時訪問介護看護_ターミナルケア体制,varchar,50,1.なし"
        Me.RadioButton633.Text = "1.なし"
        Me.RadioButton633.UseVisualStyleBackColor = True
        '
        'Panel249
        '
        Me.Panel249.Controls.Add(Me.RadioButton634)
        Me.Panel249.Controls.Add(Me.RadioButton635)
        Me.Panel249.Location = New System.Drawing.Point(193, 97)
        Me.Panel249.Name = "Panel249"
        Me.Panel249.Size = New System.Drawing.Size(297, 20)
        Me.Panel249.TabIndex = 12
        '
        'RadioButton634
        '
        Me.RadioButton634.AutoSize = True
        Me.RadioButton634.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton634.Name = "RadioButton634"
        Me.RadioButton634.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton634.TabIndex = 7
        Me.RadioButton634.TabStop = True
        Me.RadioButton634.Tag = "詳細_定期巡回随時訪問介護看護_特別管理体制,varchar,50,2.対応可"
        Me.RadioButton634.Text = "2.対応可"
        Me.RadioButton634.UseVisualStyleBackColor = True
        '
        'RadioButton635
        '
        Me.RadioButton635.AutoSize = True
        Me.RadioButton635.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton635.Name = "RadioButton635"
        Me.RadioButton635.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton635.TabIndex = 6
        Me.RadioButton635.TabStop = True
        Me.RadioButton635.Tag = "詳細_定期巡回随時訪問介護看護_特別管理体制,varchar,50,1.対応不可"
        Me.RadioButton635.Text = "1.対応不可"
        Me.RadioButton635.UseVisualStyleBackColor = True
        '
        'Panel250
        '
        Me.Panel250.Controls.Add(Me.RadioButton636)
        Me.Panel250.Controls.Add(Me.RadioButton637)
        Me.Panel250.Location = New System.Drawing.Point(193, 77)
        Me.Panel250.Name = "Panel250"
        Me.Panel250.Size = New System.Drawing.Size(297, 20)
        Me.Panel250.TabIndex = 11
        '
        'RadioButton636
        '
        Me.RadioButton636.AutoSize = True
        Me.RadioButton636.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton636.Name = "RadioButton636"
        Me.RadioButton636.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton636.TabIndex = 5
        Me.RadioButton636.TabStop = True
        Me.RadioButton636.Tag = "詳細_定期巡回随時訪問介護看護_緊急時訪問看護加算,varchar,50,2.あり"
        Me.RadioButton636.Text = "2.あり"
        Me.RadioButton636.UseVisualStyleBackColor = True
        '
        'RadioButton637
        '
        Me.RadioButton637.AutoSize = True
        Me.RadioButton637.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton637.Name = "RadioButton637"
        Me.RadioButton637.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton637.TabIndex = 4
        Me.RadioButton637.TabStop = True
        Me.RadioButton637.Tag = "詳細_定期巡回随時訪問介護看護_緊急時訪問看護加算,varchar,50,1.なし"
        Me.RadioButton637.Text = "1.なし"
        Me.RadioButton637.UseVisualStyleBackColor = True
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(16, 22)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(77, 12)
        Me.Label394.TabIndex = 8
        Me.Label394.Text = "特別地域加算"
        '
        'Label395
        '
        Me.Label395.AutoSize = True
        Me.Label395.Location = New System.Drawing.Point(16, 122)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(92, 12)
        Me.Label395.TabIndex = 5
        Me.Label395.Text = "ターミナルケア体制"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(16, 102)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(77, 12)
        Me.Label396.TabIndex = 4
        Me.Label396.Text = "特別管理体制"
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(16, 82)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(113, 12)
        Me.Label397.TabIndex = 3
        Me.Label397.Text = "緊急時訪問看護加算"
        '
        'grp73_小規模多機能
        '
        Me.grp73_小規模多機能.Controls.Add(Me.MyDate1)
        Me.grp73_小規模多機能.Controls.Add(Me.Label290)
        Me.grp73_小規模多機能.Controls.Add(Me.GroupBox36)
        Me.grp73_小規模多機能.Controls.Add(Me.GroupBox76)
        Me.grp73_小規模多機能.Controls.Add(Me.GroupBox77)
        Me.grp73_小規模多機能.Location = New System.Drawing.Point(3, 25)
        Me.grp73_小規模多機能.Name = "grp73_小規模多機能"
        Me.grp73_小規模多機能.Size = New System.Drawing.Size(915, 198)
        Me.grp73_小規模多機能.TabIndex = 106
        Me.grp73_小規模多機能.TabStop = False
        Me.grp73_小規模多機能.Text = "73.小規模多機能型居宅介護"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(89, 23)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 90
        Me.MyDate1.Tag = "詳細_小規模多機能_事業開始日,datetime"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(18, 27)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(65, 12)
        Me.Label290.TabIndex = 89
        Me.Label290.Text = "事業開始日"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label288)
        Me.GroupBox36.Controls.Add(Me.cmb市町村独自加算)
        Me.GroupBox36.Location = New System.Drawing.Point(275, 153)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(636, 38)
        Me.GroupBox36.TabIndex = 26
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "独自報酬基準"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(16, 17)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(89, 12)
        Me.Label288.TabIndex = 89
        Me.Label288.Text = "市町村独自加算"
        '
        'cmb市町村独自加算
        '
        Me.cmb市町村独自加算.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb市町村独自加算.FormattingEnabled = True
        Me.cmb市町村独自加算.Location = New System.Drawing.Point(111, 13)
        Me.cmb市町村独自加算.Name = "cmb市町村独自加算"
        Me.cmb市町村独自加算.Size = New System.Drawing.Size(138, 20)
        Me.cmb市町村独自加算.TabIndex = 56
        Me.cmb市町村独自加算.Tag = "詳細_小規模多機能_市町村独自加算,varchar,50"
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.Label148)
        Me.GroupBox76.Controls.Add(Me.Label149)
        Me.GroupBox76.Controls.Add(Me.TextBox13)
        Me.GroupBox76.Controls.Add(Me.Label150)
        Me.GroupBox76.Controls.Add(Me.ComboBox13)
        Me.GroupBox76.Controls.Add(Me.Label151)
        Me.GroupBox76.Location = New System.Drawing.Point(11, 53)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox76.TabIndex = 25
        Me.GroupBox76.TabStop = False
        Me.GroupBox76.Text = "割引率・適用条件"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(20, 55)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(50, 12)
        Me.Label148.TabIndex = 17
        Me.Label148.Text = "（コメント）"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(111, 20)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(11, 12)
        Me.Label149.TabIndex = 16
        Me.Label149.Text = "%"
        '
        'TextBox13
        '
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox13.Location = New System.Drawing.Point(75, 15)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(33, 19)
        Me.TextBox13.TabIndex = 15
        Me.TextBox13.Tag = "種類73_割引_小規模多機能,varchar,10"
        Me.TextBox13.Text = "12.34"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(16, 20)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(41, 12)
        Me.Label150.TabIndex = 13
        Me.Label150.Text = "割引率"
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox13.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox13.TabIndex = 12
        Me.ComboBox13.Tag = "種類73_コメント_小規模多機能,varchar,100"
        Me.ComboBox13.Text = "1.なし"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(16, 40)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(53, 12)
        Me.Label151.TabIndex = 11
        Me.Label151.Text = "適用条件"
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me.Panel225)
        Me.GroupBox77.Controls.Add(Me.Label355)
        Me.GroupBox77.Controls.Add(Me.Panel226)
        Me.GroupBox77.Controls.Add(Me.Label356)
        Me.GroupBox77.Controls.Add(Me.Panel190)
        Me.GroupBox77.Controls.Add(Me.Label285)
        Me.GroupBox77.Controls.Add(Me.Panel189)
        Me.GroupBox77.Controls.Add(Me.Label284)
        Me.GroupBox77.Controls.Add(Me.Panel101)
        Me.GroupBox77.Controls.Add(Me.Label152)
        Me.GroupBox77.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Size = New System.Drawing.Size(634, 123)
        Me.GroupBox77.TabIndex = 21
        Me.GroupBox77.TabStop = False
        Me.GroupBox77.Text = "その他該当する体制等"
        '
        'Panel225
        '
        Me.Panel225.Controls.Add(Me.RadioButton554)
        Me.Panel225.Controls.Add(Me.RadioButton555)
        Me.Panel225.Controls.Add(Me.RadioButton556)
        Me.Panel225.Controls.Add(Me.RadioButton557)
        Me.Panel225.Location = New System.Drawing.Point(192, 96)
        Me.Panel225.Name = "Panel225"
        Me.Panel225.Size = New System.Drawing.Size(430, 20)
        Me.Panel225.TabIndex = 93
        '
        'RadioButton554
        '
        Me.RadioButton554.AutoSize = True
        Me.RadioButton554.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton554.Name = "RadioButton554"
        Me.RadioButton554.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton554.TabIndex = 8
        Me.RadioButton554.TabStop = True
        Me.RadioButton554.Tag = "詳細_小規模多機能_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton554.Text = "4.加算Ⅲ"
        Me.RadioButton554.UseVisualStyleBackColor = True
        '
        'RadioButton555
        '
        Me.RadioButton555.AutoSize = True
        Me.RadioButton555.Location = New System.Drawing.Point(175, 3)
        Me.RadioButton555.Name = "RadioButton555"
        Me.RadioButton555.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton555.TabIndex = 7
        Me.RadioButton555.TabStop = True
        Me.RadioButton555.Tag = "詳細_小規模多機能_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton555.Text = "3.加算Ⅱ"
        Me.RadioButton555.UseVisualStyleBackColor = True
        '
        'RadioButton556
        '
        Me.RadioButton556.AutoSize = True
        Me.RadioButton556.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton556.Name = "RadioButton556"
        Me.RadioButton556.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton556.TabIndex = 6
        Me.RadioButton556.TabStop = True
        Me.RadioButton556.Tag = "詳細_小規模多機能_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton556.Text = "2.加算Ⅰ"
        Me.RadioButton556.UseVisualStyleBackColor = True
        '
        'RadioButton557
        '
        Me.RadioButton557.AutoSize = True
        Me.RadioButton557.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton557.Name = "RadioButton557"
        Me.RadioButton557.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton557.TabIndex = 5
        Me.RadioButton557.TabStop = True
        Me.RadioButton557.Tag = "詳細_小規模多機能_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton557.Text = "1.なし"
        Me.RadioButton557.UseVisualStyleBackColor = True
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(15, 101)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(125, 12)
        Me.Label355.TabIndex = 92
        Me.Label355.Text = "介護職員処遇改善加算"
        '
        'Panel226
        '
        Me.Panel226.Controls.Add(Me.RadioButton558)
        Me.Panel226.Controls.Add(Me.RadioButton559)
        Me.Panel226.Location = New System.Drawing.Point(192, 16)
        Me.Panel226.Name = "Panel226"
        Me.Panel226.Size = New System.Drawing.Size(297, 20)
        Me.Panel226.TabIndex = 91
        '
        'RadioButton558
        '
        Me.RadioButton558.AutoSize = True
        Me.RadioButton558.Location = New System.Drawing.Point(72, 3)
        Me.RadioButton558.Name = "RadioButton558"
        Me.RadioButton558.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton558.TabIndex = 4
        Me.RadioButton558.TabStop = True
        Me.RadioButton558.Tag = "詳細_小規模多機能_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton558.Text = "2.あり"
        Me.RadioButton558.UseVisualStyleBackColor = True
        '
        'RadioButton559
        '
        Me.RadioButton559.AutoSize = True
        Me.RadioButton559.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton559.Name = "RadioButton559"
        Me.RadioButton559.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton559.TabIndex = 3
        Me.RadioButton559.TabStop = True
        Me.RadioButton559.Tag = "詳細_小規模多機能_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton559.Text = "1.なし"
        Me.RadioButton559.UseVisualStyleBackColor = True
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(15, 21)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(175, 12)
        Me.Label356.TabIndex = 90
        Me.Label356.Text = "同一建物に居住する利用者の減算"
        '
        'Panel190
        '
        Me.Panel190.Controls.Add(Me.RadioButton443)
        Me.Panel190.Controls.Add(Me.RadioButton444)
        Me.Panel190.Controls.Add(Me.RadioButton445)
        Me.Panel190.Controls.Add(Me.RadioButton446)
        Me.Panel190.Location = New System.Drawing.Point(192, 76)
        Me.Panel190.Name = "Panel190"
        Me.Panel190.Size = New System.Drawing.Size(385, 20)
        Me.Panel190.TabIndex = 89
        '
        'RadioButton443
        '
        Me.RadioButton443.AutoSize = True
        Me.RadioButton443.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton443.Name = "RadioButton443"
        Me.RadioButton443.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton443.TabIndex = 3
        Me.RadioButton443.TabStop = True
        Me.RadioButton443.Tag = "詳細_小規模多機能_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton443.Text = "4.加算Ⅲ"
        Me.RadioButton443.UseVisualStyleBackColor = True
        '
        'RadioButton444
        '
        Me.RadioButton444.AutoSize = True
        Me.RadioButton444.Location = New System.Drawing.Point(175, 3)
        Me.RadioButton444.Name = "RadioButton444"
        Me.RadioButton444.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton444.TabIndex = 2
        Me.RadioButton444.TabStop = True
        Me.RadioButton444.Tag = "詳細_小規模多機能_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton444.Text = "3.加算Ⅱ"
        Me.RadioButton444.UseVisualStyleBackColor = True
        '
        'RadioButton445
        '
        Me.RadioButton445.AutoSize = True
        Me.RadioButton445.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton445.Name = "RadioButton445"
        Me.RadioButton445.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton445.TabIndex = 1
        Me.RadioButton445.TabStop = True
        Me.RadioButton445.Tag = "詳細_小規模多機能_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton445.Text = "2.加算Ⅰ"
        Me.RadioButton445.UseVisualStyleBackColor = True
        '
        'RadioButton446
        '
        Me.RadioButton446.AutoSize = True
        Me.RadioButton446.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton446.Name = "RadioButton446"
        Me.RadioButton446.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton446.TabIndex = 0
        Me.RadioButton446.TabStop = True
        Me.RadioButton446.Tag = "詳細_小規模多機能_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton446.Text = "1.なし"
        Me.RadioButton446.UseVisualStyleBackColor = True
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(15, 81)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(138, 12)
        Me.Label285.TabIndex = 88
        Me.Label285.Text = "サービス提供体制強化加算"
        '
        'Panel189
        '
        Me.Panel189.Controls.Add(Me.RadioButton440)
        Me.Panel189.Controls.Add(Me.RadioButton441)
        Me.Panel189.Controls.Add(Me.RadioButton442)
        Me.Panel189.Location = New System.Drawing.Point(192, 56)
        Me.Panel189.Name = "Panel189"
        Me.Panel189.Size = New System.Drawing.Size(297, 20)
        Me.Panel189.TabIndex = 55
        '
        'RadioButton440
        '
        Me.RadioButton440.AutoSize = True
        Me.RadioButton440.Location = New System.Drawing.Point(175, 3)
        Me.RadioButton440.Name = "RadioButton440"
        Me.RadioButton440.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton440.TabIndex = 2
        Me.RadioButton440.TabStop = True
        Me.RadioButton440.Tag = "詳細_小規模多機能_看護職員配置加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton440.Text = "3.加算Ⅱ"
        Me.RadioButton440.UseVisualStyleBackColor = True
        '
        'RadioButton441
        '
        Me.RadioButton441.AutoSize = True
        Me.RadioButton441.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton441.Name = "RadioButton441"
        Me.RadioButton441.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton441.TabIndex = 1
        Me.RadioButton441.TabStop = True
        Me.RadioButton441.Tag = "詳細_小規模多機能_看護職員配置加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton441.Text = "2.加算Ⅰ"
        Me.RadioButton441.UseVisualStyleBackColor = True
        '
        'RadioButton442
        '
        Me.RadioButton442.AutoSize = True
        Me.RadioButton442.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton442.Name = "RadioButton442"
        Me.RadioButton442.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton442.TabIndex = 0
        Me.RadioButton442.TabStop = True
        Me.RadioButton442.Tag = "詳細_小規模多機能_看護職員配置加算,varchar,50,1.なし"
        Me.RadioButton442.Text = "1.なし"
        Me.RadioButton442.UseVisualStyleBackColor = True
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(15, 61)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(101, 12)
        Me.Label284.TabIndex = 54
        Me.Label284.Text = "看護職員配置加算"
        '
        'Panel101
        '
        Me.Panel101.Controls.Add(Me.RadioButton321)
        Me.Panel101.Controls.Add(Me.RadioButton322)
        Me.Panel101.Controls.Add(Me.RadioButton323)
        Me.Panel101.Location = New System.Drawing.Point(192, 36)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(297, 20)
        Me.Panel101.TabIndex = 53
        '
        'RadioButton321
        '
        Me.RadioButton321.AutoSize = True
        Me.RadioButton321.Location = New System.Drawing.Point(175, 3)
        Me.RadioButton321.Name = "RadioButton321"
        Me.RadioButton321.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton321.TabIndex = 2
        Me.RadioButton321.TabStop = True
        Me.RadioButton321.Tag = "詳細_小規模多機能_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton321.Text = "3.介護職員"
        Me.RadioButton321.UseVisualStyleBackColor = True
        '
        'RadioButton322
        '
        Me.RadioButton322.AutoSize = True
        Me.RadioButton322.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton322.Name = "RadioButton322"
        Me.RadioButton322.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton322.TabIndex = 1
        Me.RadioButton322.TabStop = True
        Me.RadioButton322.Tag = "詳細_小規模多機能_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton322.Text = "2.看護職員"
        Me.RadioButton322.UseVisualStyleBackColor = True
        '
        'RadioButton323
        '
        Me.RadioButton323.AutoSize = True
        Me.RadioButton323.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton323.Name = "RadioButton323"
        Me.RadioButton323.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton323.TabIndex = 0
        Me.RadioButton323.TabStop = True
        Me.RadioButton323.Tag = "詳細_小規模多機能_職員欠員,varchar,50,1.なし"
        Me.RadioButton323.Text = "1.なし"
        Me.RadioButton323.UseVisualStyleBackColor = True
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(15, 41)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(148, 12)
        Me.Label152.TabIndex = 8
        Me.Label152.Text = "職員の欠員による減算の状況"
        '
        'grp27_短期特定施設
        '
        Me.grp27_短期特定施設.Controls.Add(Me.GroupBox64)
        Me.grp27_短期特定施設.Controls.Add(Me.GroupBox68)
        Me.grp27_短期特定施設.Controls.Add(Me.GroupBox72)
        Me.grp27_短期特定施設.Location = New System.Drawing.Point(7, 41)
        Me.grp27_短期特定施設.Name = "grp27_短期特定施設"
        Me.grp27_短期特定施設.Size = New System.Drawing.Size(915, 219)
        Me.grp27_短期特定施設.TabIndex = 125
        Me.grp27_短期特定施設.TabStop = False
        Me.grp27_短期特定施設.Text = "27.特定施設（短期利用型）"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.RadioButton590)
        Me.GroupBox64.Controls.Add(Me.RadioButton589)
        Me.GroupBox64.Controls.Add(Me.RadioButton566)
        Me.GroupBox64.Controls.Add(Me.RadioButton567)
        Me.GroupBox64.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(224, 101)
        Me.GroupBox64.TabIndex = 41
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "施設等の区分"
        '
        'RadioButton590
        '
        Me.RadioButton590.AutoSize = True
        Me.RadioButton590.Location = New System.Drawing.Point(15, 77)
        Me.RadioButton590.Name = "RadioButton590"
        Me.RadioButton590.Size = New System.Drawing.Size(157, 16)
        Me.RadioButton590.TabIndex = 6
        Me.RadioButton590.TabStop = True
        Me.RadioButton590.Tag = "詳細_短期特定施設_施設区分,varchar,50,6.軽費老人ホーム（混合型）"
        Me.RadioButton590.Text = "6.軽費老人ホーム（混合型）"
        Me.RadioButton590.UseVisualStyleBackColor = True
        '
        'RadioButton589
        '
        Me.RadioButton589.AutoSize = True
        Me.RadioButton589.Location = New System.Drawing.Point(15, 57)
        Me.RadioButton589.Name = "RadioButton589"
        Me.RadioButton589.Size = New System.Drawing.Size(157, 16)
        Me.RadioButton589.TabIndex = 5
        Me.RadioButton589.TabStop = True
        Me.RadioButton589.Tag = "詳細_短期特定施設_施設区分,varchar,50,5.有料老人ホーム（混合型）"
        Me.RadioButton589.Text = "5.有料老人ホーム（混合型）"
        Me.RadioButton589.UseVisualStyleBackColor = True
        '
        'RadioButton566
        '
        Me.RadioButton566.AutoSize = True
        Me.RadioButton566.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton566.Name = "RadioButton566"
        Me.RadioButton566.Size = New System.Drawing.Size(181, 16)
        Me.RadioButton566.TabIndex = 4
        Me.RadioButton566.TabStop = True
        Me.RadioButton566.Tag = "詳細_短期特定施設_施設区分,varchar,50,1.有料老人ホーム（介護専用型）"
        Me.RadioButton566.Text = "1.有料老人ホーム（介護専用型）"
        Me.RadioButton566.UseVisualStyleBackColor = True
        '
        'RadioButton567
        '
        Me.RadioButton567.AutoSize = True
        Me.RadioButton567.Location = New System.Drawing.Point(15, 37)
        Me.RadioButton567.Name = "RadioButton567"
        Me.RadioButton567.Size = New System.Drawing.Size(181, 16)
        Me.RadioButton567.TabIndex = 0
        Me.RadioButton567.TabStop = True
        Me.RadioButton567.Tag = "詳細_短期特定施設_施設区分,varchar,50,2.軽費老人ホーム（介護専用型）"
        Me.RadioButton567.Text = "2.軽費老人ホーム（介護専用型）"
        Me.RadioButton567.UseVisualStyleBackColor = True
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.Label359)
        Me.GroupBox68.Controls.Add(Me.Label360)
        Me.GroupBox68.Controls.Add(Me.TextBox27)
        Me.GroupBox68.Controls.Add(Me.Label361)
        Me.GroupBox68.Controls.Add(Me.ComboBox17)
        Me.GroupBox68.Controls.Add(Me.Label362)
        Me.GroupBox68.Location = New System.Drawing.Point(5, 130)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(253, 79)
        Me.GroupBox68.TabIndex = 24
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "割引率・適用条件"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(20, 55)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(50, 12)
        Me.Label359.TabIndex = 17
        Me.Label359.Text = "（コメント）"
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(111, 20)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(11, 12)
        Me.Label360.TabIndex = 16
        Me.Label360.Text = "%"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(75, 15)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(33, 19)
        Me.TextBox27.TabIndex = 15
        Me.TextBox27.Tag = "種類27_割引_短期特定施設,varchar,10"
        Me.TextBox27.Text = "12.34"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(16, 20)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(41, 12)
        Me.Label361.TabIndex = 13
        Me.Label361.Text = "割引率"
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox17.TabIndex = 12
        Me.ComboBox17.Tag = "種類27_コメント_短期特定施設,varchar,100"
        Me.ComboBox17.Text = "1.なし"
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(16, 40)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(53, 12)
        Me.Label362.TabIndex = 11
        Me.Label362.Text = "適用条件"
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.Panel229)
        Me.GroupBox72.Controls.Add(Me.Label363)
        Me.GroupBox72.Controls.Add(Me.Panel234)
        Me.GroupBox72.Controls.Add(Me.Label368)
        Me.GroupBox72.Controls.Add(Me.Panel235)
        Me.GroupBox72.Controls.Add(Me.Label369)
        Me.GroupBox72.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(634, 87)
        Me.GroupBox72.TabIndex = 21
        Me.GroupBox72.TabStop = False
        Me.GroupBox72.Text = "その他該当する体制等"
        '
        'Panel229
        '
        Me.Panel229.Controls.Add(Me.RadioButton568)
        Me.Panel229.Controls.Add(Me.RadioButton569)
        Me.Panel229.Controls.Add(Me.RadioButton570)
        Me.Panel229.Controls.Add(Me.RadioButton571)
        Me.Panel229.Location = New System.Drawing.Point(178, 58)
        Me.Panel229.Name = "Panel229"
        Me.Panel229.Size = New System.Drawing.Size(347, 20)
        Me.Panel229.TabIndex = 95
        '
        'RadioButton568
        '
        Me.RadioButton568.AutoSize = True
        Me.RadioButton568.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton568.Name = "RadioButton568"
        Me.RadioButton568.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton568.TabIndex = 8
        Me.RadioButton568.TabStop = True
        Me.RadioButton568.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton568.Text = "4.加算Ⅲ"
        Me.RadioButton568.UseVisualStyleBackColor = True
        '
        'RadioButton569
        '
        Me.RadioButton569.AutoSize = True
        Me.RadioButton569.Location = New System.Drawing.Point(184, 3)
        Me.RadioButton569.Name = "RadioButton569"
        Me.RadioButton569.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton569.TabIndex = 7
        Me.RadioButton569.TabStop = True
        Me.RadioButton569.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton569.Text = "3.加算Ⅱ"
        Me.RadioButton569.UseVisualStyleBackColor = True
        '
        'RadioButton570
        '
        Me.RadioButton570.AutoSize = True
        Me.RadioButton570.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton570.Name = "RadioButton570"
        Me.RadioButton570.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton570.TabIndex = 6
        Me.RadioButton570.TabStop = True
        Me.RadioButton570.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton570.Text = "2.加算Ⅰ"
        Me.RadioButton570.UseVisualStyleBackColor = True
        '
        'RadioButton571
        '
        Me.RadioButton571.AutoSize = True
        Me.RadioButton571.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton571.Name = "RadioButton571"
        Me.RadioButton571.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton571.TabIndex = 5
        Me.RadioButton571.TabStop = True
        Me.RadioButton571.Tag = "詳細_短期特定施設_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton571.Text = "1.なし"
        Me.RadioButton571.UseVisualStyleBackColor = True
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(18, 61)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(125, 12)
        Me.Label363.TabIndex = 94
        Me.Label363.Text = "介護職員処遇改善加算"
        '
        'Panel234
        '
        Me.Panel234.Controls.Add(Me.RadioButton591)
        Me.Panel234.Controls.Add(Me.RadioButton583)
        Me.Panel234.Controls.Add(Me.RadioButton584)
        Me.Panel234.Location = New System.Drawing.Point(178, 18)
        Me.Panel234.Name = "Panel234"
        Me.Panel234.Size = New System.Drawing.Size(297, 20)
        Me.Panel234.TabIndex = 52
    End Sub

End Class
