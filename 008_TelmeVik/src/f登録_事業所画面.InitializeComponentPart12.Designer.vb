Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        '
        'grp64_予防訪問リハ
        '
        Me.grp64_予防訪問リハ.Size = New System.Drawing.Size(915, 102)
        Me.grp64_予防訪問リハ.TabIndex = 116
        Me.grp64_予防訪問リハ.TabStop = False
        Me.grp64_予防訪問リハ.Text = "64.介護予防訪問リハビリテーション"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Panel218)
        Me.GroupBox28.Controls.Add(Me.Label348)
        Me.GroupBox28.Controls.Add(Me.Panel144)
        Me.GroupBox28.Controls.Add(Me.Label240)
        Me.GroupBox28.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(634, 72)
        Me.GroupBox28.TabIndex = 28
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "その他該当する体制等"
        '
        'Panel218
        '
        Me.Panel218.Controls.Add(Me.RadioButton528)
        Me.Panel218.Controls.Add(Me.RadioButton529)
        Me.Panel218.Location = New System.Drawing.Point(192, 21)
        Me.Panel218.Name = "Panel218"
        Me.Panel218.Size = New System.Drawing.Size(297, 20)
        Me.Panel218.TabIndex = 44
        '
        'RadioButton528
        '
        Me.RadioButton528.AutoSize = True
        Me.RadioButton528.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton528.Name = "RadioButton528"
        Me.RadioButton528.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton528.TabIndex = 4
        Me.RadioButton528.TabStop = True
        Me.RadioButton528.Tag = "詳細_介護予防訪問リハ_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton528.Text = "2.あり"
        Me.RadioButton528.UseVisualStyleBackColor = True
        '
        'RadioButton529
        '
        Me.RadioButton529.AutoSize = True
        Me.RadioButton529.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton529.Name = "RadioButton529"
        Me.RadioButton529.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton529.TabIndex = 3
        Me.RadioButton529.TabStop = True
        Me.RadioButton529.Tag = "詳細_介護予防訪問リハ_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton529.Text = "1.なし"
        Me.RadioButton529.UseVisualStyleBackColor = True
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(15, 26)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(175, 12)
        Me.Label348.TabIndex = 43
        Me.Label348.Text = "同一建物に居住する利用者の減算"
        '
        'Panel144
        '
        Me.Panel144.Controls.Add(Me.RadioButton149)
        Me.Panel144.Controls.Add(Me.RadioButton150)
        Me.Panel144.Location = New System.Drawing.Point(192, 41)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(297, 20)
        Me.Panel144.TabIndex = 22
        '
        'RadioButton149
        '
        Me.RadioButton149.AutoSize = True
        Me.RadioButton149.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton149.Name = "RadioButton149"
        Me.RadioButton149.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton149.TabIndex = 1
        Me.RadioButton149.TabStop = True
        Me.RadioButton149.Tag = "詳細_介護予防訪問リハ_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton149.Text = "2.あり"
        Me.RadioButton149.UseVisualStyleBackColor = True
        '
        'RadioButton150
        '
        Me.RadioButton150.AutoSize = True
        Me.RadioButton150.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton150.Name = "RadioButton150"
        Me.RadioButton150.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton150.TabIndex = 0
        Me.RadioButton150.TabStop = True
        Me.RadioButton150.Tag = "詳細_介護予防訪問リハ_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton150.Text = "1.なし"
        Me.RadioButton150.UseVisualStyleBackColor = True
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(15, 46)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(138, 12)
        Me.Label240.TabIndex = 21
        Me.Label240.Text = "サービス提供体制強化加算"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.RadioButton242)
        Me.GroupBox38.Controls.Add(Me.RadioButton243)
        Me.GroupBox38.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(175, 68)
        Me.GroupBox38.TabIndex = 23
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "施設等の区分"
        '
        'RadioButton242
        '
        Me.RadioButton242.AutoSize = True
        Me.RadioButton242.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton242.Name = "RadioButton242"
        Me.RadioButton242.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton242.TabIndex = 1
        Me.RadioButton242.TabStop = True
        Me.RadioButton242.Tag = "詳細_介護予防訪問リハ_施設区分,varchar,50,2.介護老人保健施設"
        Me.RadioButton242.Text = "2.介護老人保健施設"
        Me.RadioButton242.UseVisualStyleBackColor = True
        '
        'RadioButton243
        '
        Me.RadioButton243.AutoSize = True
        Me.RadioButton243.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton243.Name = "RadioButton243"
        Me.RadioButton243.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton243.TabIndex = 0
        Me.RadioButton243.TabStop = True
        Me.RadioButton243.Tag = "詳細_介護予防訪問リハ_施設区分,varchar,50,1.病院又は診療所"
        Me.RadioButton243.Text = "1.病院又は診療所"
        Me.RadioButton243.UseVisualStyleBackColor = True
        '
        'grp14_訪問リハ
        '
        Me.grp14_訪問リハ.Controls.Add(Me.GroupBox27)
        Me.grp14_訪問リハ.Controls.Add(Me.GroupBox39)
        Me.grp14_訪問リハ.Location = New System.Drawing.Point(3, 25)
        Me.grp14_訪問リハ.Name = "grp14_訪問リハ"
        Me.grp14_訪問リハ.Size = New System.Drawing.Size(915, 95)
        Me.grp14_訪問リハ.TabIndex = 117
        Me.grp14_訪問リハ.TabStop = False
        Me.grp14_訪問リハ.Text = "14.訪問リハビリテーション"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Panel202)
        Me.GroupBox27.Controls.Add(Me.Label332)
        Me.GroupBox27.Controls.Add(Me.Panel145)
        Me.GroupBox27.Controls.Add(Me.Label241)
        Me.GroupBox27.Location = New System.Drawing.Point(275, 18)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(634, 65)
        Me.GroupBox27.TabIndex = 27
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "その他該当する体制等"
        '
        'Panel202
        '
        Me.Panel202.Controls.Add(Me.RadioButton466)
        Me.Panel202.Controls.Add(Me.RadioButton467)
        Me.Panel202.Location = New System.Drawing.Point(195, 13)
        Me.Panel202.Name = "Panel202"
        Me.Panel202.Size = New System.Drawing.Size(297, 20)
        Me.Panel202.TabIndex = 40
        '
        'RadioButton466
        '
        Me.RadioButton466.AutoSize = True
        Me.RadioButton466.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton466.Name = "RadioButton466"
        Me.RadioButton466.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton466.TabIndex = 1
        Me.RadioButton466.TabStop = True
        Me.RadioButton466.Tag = "詳細_訪問リハ_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton466.Text = "2.あり"
        Me.RadioButton466.UseVisualStyleBackColor = True
        '
        'RadioButton467
        '
        Me.RadioButton467.AutoSize = True
        Me.RadioButton467.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton467.Name = "RadioButton467"
        Me.RadioButton467.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton467.TabIndex = 0
        Me.RadioButton467.TabStop = True
        Me.RadioButton467.Tag = "詳細_訪問リハ_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton467.Text = "1.なし"
        Me.RadioButton467.UseVisualStyleBackColor = True
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(16, 19)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(175, 12)
        Me.Label332.TabIndex = 39
        Me.Label332.Text = "同一建物に居住する利用者の減算"
        '
        'Panel145
        '
        Me.Panel145.Controls.Add(Me.RadioButton154)
        Me.Panel145.Controls.Add(Me.RadioButton155)
        Me.Panel145.Location = New System.Drawing.Point(195, 33)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(297, 20)
        Me.Panel145.TabIndex = 22
        '
        'RadioButton154
        '
        Me.RadioButton154.AutoSize = True
        Me.RadioButton154.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton154.Name = "RadioButton154"
        Me.RadioButton154.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton154.TabIndex = 1
        Me.RadioButton154.TabStop = True
        Me.RadioButton154.Tag = "詳細_訪問リハ_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton154.Text = "2.あり"
        Me.RadioButton154.UseVisualStyleBackColor = True
        '
        'RadioButton155
        '
        Me.RadioButton155.AutoSize = True
        Me.RadioButton155.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton155.Name = "RadioButton155"
        Me.RadioButton155.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton155.TabIndex = 0
        Me.RadioButton155.TabStop = True
        Me.RadioButton155.Tag = "詳細_訪問リハ_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton155.Text = "1.なし"
        Me.RadioButton155.UseVisualStyleBackColor = True
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(16, 38)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(138, 12)
        Me.Label241.TabIndex = 21
        Me.Label241.Text = "サービス提供体制強化加算"
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.RadioButton224)
        Me.GroupBox39.Controls.Add(Me.RadioButton225)
        Me.GroupBox39.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(175, 68)
        Me.GroupBox39.TabIndex = 23
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "施設等の区分"
        '
        'RadioButton224
        '
        Me.RadioButton224.AutoSize = True
        Me.RadioButton224.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton224.Name = "RadioButton224"
        Me.RadioButton224.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton224.TabIndex = 1
        Me.RadioButton224.TabStop = True
        Me.RadioButton224.Tag = "詳細_H15_訪問リハ_施設区分,varchar,50,2.介護老人保健施設"
        Me.RadioButton224.Text = "2.介護老人保健施設"
        Me.RadioButton224.UseVisualStyleBackColor = True
        '
        'RadioButton225
        '
        Me.RadioButton225.AutoSize = True
        Me.RadioButton225.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton225.Name = "RadioButton225"
        Me.RadioButton225.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton225.TabIndex = 0
        Me.RadioButton225.TabStop = True
        Me.RadioButton225.Tag = "詳細_H15_訪問リハ_施設区分,varchar,50,1.病院又は診療所"
        Me.RadioButton225.Text = "1.病院又は診療所"
        Me.RadioButton225.UseVisualStyleBackColor = True
        '
        'grp75_予防小規模多機能
        '
        Me.grp75_予防小規模多機能.Controls.Add(Me.MyDate2)
        Me.grp75_予防小規模多機能.Controls.Add(Me.Label291)
        Me.grp75_予防小規模多機能.Controls.Add(Me.GroupBox73)
        Me.grp75_予防小規模多機能.Controls.Add(Me.GroupBox74)
        Me.grp75_予防小規模多機能.Location = New System.Drawing.Point(3, 25)
        Me.grp75_予防小規模多機能.Name = "grp75_予防小規模多機能"
        Me.grp75_予防小規模多機能.Size = New System.Drawing.Size(915, 148)
        Me.grp75_予防小規模多機能.TabIndex = 105
        Me.grp75_予防小規模多機能.TabStop = False
        Me.grp75_予防小規模多機能.Text = "75.介護予防小規模多機能型居宅介護"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(86, 23)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(126, 19)
        Me.MyDate2.TabIndex = 92
        Me.MyDate2.Tag = "詳細_介護予防小規模多機能_事業開始日,datetime"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(15, 27)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(65, 12)
        Me.Label291.TabIndex = 91
        Me.Label291.Text = "事業開始日"
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.Label143)
        Me.GroupBox73.Controls.Add(Me.Label144)
        Me.GroupBox73.Controls.Add(Me.TextBox12)
        Me.GroupBox73.Controls.Add(Me.Label145)
        Me.GroupBox73.Controls.Add(Me.ComboBox12)
        Me.GroupBox73.Controls.Add(Me.Label146)
        Me.GroupBox73.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox73.TabIndex = 25
        Me.GroupBox73.TabStop = False
        Me.GroupBox73.Text = "割引率・適用条件"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(20, 55)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(50, 12)
        Me.Label143.TabIndex = 17
        Me.Label143.Text = "（コメント）"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(111, 20)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(11, 12)
        Me.Label144.TabIndex = 16
        Me.Label144.Text = "%"
        '
        'TextBox12
        '
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox12.Location = New System.Drawing.Point(75, 15)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(33, 19)
        Me.TextBox12.TabIndex = 15
        Me.TextBox12.Tag = "種類75_割引_介護予防小規模多機能,varchar,10"
        Me.TextBox12.Text = "12.34"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(16, 20)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(41, 12)
        Me.Label145.TabIndex = 13
        Me.Label145.Text = "割引率"
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox12.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox12.TabIndex = 12
        Me.ComboBox12.Tag = "種類75_コメント_介護予防小規模多機能,varchar,100"
        Me.ComboBox12.Text = "1.なし"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(16, 40)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(53, 12)
        Me.Label146.TabIndex = 11
        Me.Label146.Text = "適用条件"
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.Panel227)
        Me.GroupBox74.Controls.Add(Me.Label357)
        Me.GroupBox74.Controls.Add(Me.Panel228)
        Me.GroupBox74.Controls.Add(Me.Label358)
        Me.GroupBox74.Controls.Add(Me.Panel193)
        Me.GroupBox74.Controls.Add(Me.Label287)
        Me.GroupBox74.Controls.Add(Me.Panel100)
        Me.GroupBox74.Controls.Add(Me.Label147)
        Me.GroupBox74.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Size = New System.Drawing.Size(634, 116)
        Me.GroupBox74.TabIndex = 21
        Me.GroupBox74.TabStop = False
        Me.GroupBox74.Text = "その他該当する体制等"
        '
        'Panel227
        '
        Me.Panel227.Controls.Add(Me.RadioButton560)
        Me.Panel227.Controls.Add(Me.RadioButton561)
        Me.Panel227.Controls.Add(Me.RadioButton562)
        Me.Panel227.Controls.Add(Me.RadioButton563)
        Me.Panel227.Location = New System.Drawing.Point(194, 78)
        Me.Panel227.Name = "Panel227"
        Me.Panel227.Size = New System.Drawing.Size(430, 20)
        Me.Panel227.TabIndex = 97
        '
        'RadioButton560
        '
        Me.RadioButton560.AutoSize = True
        Me.RadioButton560.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton560.Name = "RadioButton560"
        Me.RadioButton560.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton560.TabIndex = 8
        Me.RadioButton560.TabStop = True
        Me.RadioButton560.Tag = "詳細_介護予防小規模多機能_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton560.Text = "4.加算Ⅲ"
        Me.RadioButton560.UseVisualStyleBackColor = True
        '
        'RadioButton561
        '
        Me.RadioButton561.AutoSize = True
        Me.RadioButton561.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton561.Name = "RadioButton561"
        Me.RadioButton561.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton561.TabIndex = 7
        Me.RadioButton561.TabStop = True
        Me.RadioButton561.Tag = "詳細_介護予防小規模多機能_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton561.Text = "3.加算Ⅱ"
        Me.RadioButton561.UseVisualStyleBackColor = True
        '
        'RadioButton562
        '
        Me.RadioButton562.AutoSize = True
        Me.RadioButton562.Location = New System.Drawing.Point(73, 3)
        Me.RadioButton562.Name = "RadioButton562"
        Me.RadioButton562.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton562.TabIndex = 6
        Me.RadioButton562.TabStop = True
        Me.RadioButton562.Tag = "詳細_介護予防小規模多機能_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton562.Text = "2.加算Ⅰ"
        Me.RadioButton562.UseVisualStyleBackColor = True
        '
        'RadioButton563
        '
        Me.RadioButton563.AutoSize = True
        Me.RadioButton563.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton563.Name = "RadioButton563"
        Me.RadioButton563.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton563.TabIndex = 5
        Me.RadioButton563.TabStop = True
        Me.RadioButton563.Tag = "詳細_介護予防小規模多機能_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton563.Text = "1.なし"
        Me.RadioButton563.UseVisualStyleBackColor = True
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(16, 83)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(125, 12)
        Me.Label357.TabIndex = 96
        Me.Label357.Text = "介護職員処遇改善加算"
        '
        'Panel228
        '
        Me.Panel228.Controls.Add(Me.RadioButton564)
        Me.Panel228.Controls.Add(Me.RadioButton565)
        Me.Panel228.Location = New System.Drawing.Point(194, 18)
        Me.Panel228.Name = "Panel228"
        Me.Panel228.Size = New System.Drawing.Size(297, 20)
        Me.Panel228.TabIndex = 95
        '
        'RadioButton564
        '
        Me.RadioButton564.AutoSize = True
        Me.RadioButton564.Location = New System.Drawing.Point(72, 3)
        Me.RadioButton564.Name = "RadioButton564"
        Me.RadioButton564.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton564.TabIndex = 4
        Me.RadioButton564.TabStop = True
        Me.RadioButton564.Tag = "詳細_介護予防小規模多機能_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton564.Text = "2.あり"
        Me.RadioButton564.UseVisualStyleBackColor = True
        '
        'RadioButton565
        '
        Me.RadioButton565.AutoSize = True
        Me.RadioButton565.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton565.Name = "RadioButton565"
        Me.RadioButton565.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton565.TabIndex = 3
        Me.RadioButton565.TabStop = True
        Me.RadioButton565.Tag = "詳細_介護予防小規模多機能_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton565.Text = "1.なし"
        Me.RadioButton565.UseVisualStyleBackColor = True
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(16, 23)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(175, 12)
        Me.Label358.TabIndex = 94
        Me.Label358.Text = "同一建物に居住する利用者の減算"
        '
        'Panel193
        '
        Me.Panel193.Controls.Add(Me.RadioButton455)
        Me.Panel193.Controls.Add(Me.RadioButton449)
        Me.Panel193.Controls.Add(Me.RadioButton453)
        Me.Panel193.Controls.Add(Me.RadioButton454)
        Me.Panel193.Location = New System.Drawing.Point(194, 58)
        Me.Panel193.Name = "Panel193"
        Me.Panel193.Size = New System.Drawing.Size(369, 20)
        Me.Panel193.TabIndex = 93
        '
        'RadioButton455
        '
        Me.RadioButton455.AutoSize = True
        Me.RadioButton455.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton455.Name = "RadioButton455"
        Me.RadioButton455.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton455.TabIndex = 4
        Me.RadioButton455.TabStop = True
        Me.RadioButton455.Tag = "詳細_介護予防小規模多機能_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton455.Text = "4.加算Ⅲ"
        Me.RadioButton455.UseVisualStyleBackColor = True
        '
        'RadioButton449
        '
        Me.RadioButton449.AutoSize = True
        Me.RadioButton449.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton449.Name = "RadioButton449"
        Me.RadioButton449.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton449.TabIndex = 2
        Me.RadioButton449.TabStop = True
        Me.RadioButton449.Tag = "詳細_介護予防小規模多機能_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton449.Text = "3.加算Ⅱ"
        Me.RadioButton449.UseVisualStyleBackColor = True
        '
        'RadioButton453
        '
        Me.RadioButton453.AutoSize = True
        Me.RadioButton453.Location = New System.Drawing.Point(72, 3)
        Me.RadioButton453.Name = "RadioButton453"
        Me.RadioButton453.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton453.TabIndex = 1
        Me.RadioButton453.TabStop = True
        Me.RadioButton453.Tag = "詳細_介護予防小規模多機能_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton453.Text = "2.加算Ⅰ"
        Me.RadioButton453.UseVisualStyleBackColor = True
        '
        'RadioButton454
        '
        Me.RadioButton454.AutoSize = True
        Me.RadioButton454.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton454.Name = "RadioButton454"
        Me.RadioButton454.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton454.TabIndex = 0
        Me.RadioButton454.TabStop = True
        Me.RadioButton454.Tag = "詳細_介護予防小規模多機能_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton454.Text = "1.なし"
        Me.RadioButton454.UseVisualStyleBackColor = True
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(16, 63)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(138, 12)
        Me.Label287.TabIndex = 92
        Me.Label287.Text = "サービス提供体制強化加算"
        '
        'Panel100
        '
        Me.Panel100.Controls.Add(Me.RadioButton318)
        Me.Panel100.Controls.Add(Me.RadioButton319)
        Me.Panel100.Controls.Add(Me.RadioButton320)
        Me.Panel100.Location = New System.Drawing.Point(194, 38)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(297, 20)
        Me.Panel100.TabIndex = 53
        '
        'RadioButton318
        '
        Me.RadioButton318.AutoSize = True
        Me.RadioButton318.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton318.Name = "RadioButton318"
        Me.RadioButton318.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton318.TabIndex = 2
        Me.RadioButton318.TabStop = True
        Me.RadioButton318.Tag = "詳細_介護予防小規模多機能_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton318.Text = "3.介護職員"
        Me.RadioButton318.UseVisualStyleBackColor = True
        '
        'RadioButton319
        '
        Me.RadioButton319.AutoSize = True
        Me.RadioButton319.Location = New System.Drawing.Point(72, 3)
        Me.RadioButton319.Name = "RadioButton319"
        Me.RadioButton319.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton319.TabIndex = 1
        Me.RadioButton319.TabStop = True
        Me.RadioButton319.Tag = "詳細_介護予防小規模多機能_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton319.Text = "2.看護職員"
        Me.RadioButton319.UseVisualStyleBackColor = True
        '
        'RadioButton320
        '
        Me.RadioButton320.AutoSize = True
        Me.RadioButton320.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton320.Name = "RadioButton320"
        Me.RadioButton320.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton320.TabIndex = 0
        Me.RadioButton320.TabStop = True
        Me.RadioButton320.Tag = "詳細_介護予防小規模多機能_職員欠員,varchar,50,1.なし"
        Me.RadioButton320.Text = "1.なし"
        Me.RadioButton320.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(16, 43)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(148, 12)
        Me.Label147.TabIndex = 8
        Me.Label147.Text = "職員の欠員による減算の状況"
        '
        'grp74_予防認知通所
        '
        Me.grp74_予防認知通所.Controls.Add(Me.MyTime9)
        Me.grp74_予防認知通所.Controls.Add(Me.Label199)
        Me.grp74_予防認知通所.Controls.Add(Me.MyTime10)
        Me.grp74_予防認知通所.Controls.Add(Me.Label200)
        Me.grp74_予防認知通所.Controls.Add(Me.GroupBox65)
        Me.grp74_予防認知通所.Controls.Add(Me.GroupBox66)
        Me.grp74_予防認知通所.Controls.Add(Me.GroupBox67)
        Me.grp74_予防認知通所.Controls.Add(Me.CheckBox10)
        Me.grp74_予防認知通所.Location = New System.Drawing.Point(3, 25)
        Me.grp74_予防認知通所.Name = "grp74_予防認知通所"
        Me.grp74_予防認知通所.Size = New System.Drawing.Size(915, 237)
        Me.grp74_予防認知通所.TabIndex = 107
        Me.grp74_予防認知通所.TabStop = False
        Me.grp74_予防認知通所.Text = "74.介護予防認知症対応型通所介護"
        '
        'MyTime9
        '
        Me.MyTime9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime9.Location = New System.Drawing.Point(105, 16)
        Me.MyTime9.Name = "MyTime9"
        Me.MyTime9.Size = New System.Drawing.Size(38, 19)
        Me.MyTime9.TabIndex = 28
        Me.MyTime9.Tag = "詳細_介護予防地域密着通所介護_終了時間,datetime"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(84, 20)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(17, 12)
        Me.Label199.TabIndex = 27
        Me.Label199.Text = "～"
        '
        'MyTime10
        '
        Me.MyTime10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime10.Location = New System.Drawing.Point(42, 16)
        Me.MyTime10.Name = "MyTime10"
        Me.MyTime10.Size = New System.Drawing.Size(38, 19)
        Me.MyTime10.TabIndex = 26
        Me.MyTime10.Tag = "詳細_介護予防地域密着通所介護_開始時間,datetime"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(11, 20)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(29, 12)
        Me.Label200.TabIndex = 25
        Me.Label200.Text = "営業"
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.Label123)
        Me.GroupBox65.Controls.Add(Me.Label124)
        Me.GroupBox65.Controls.Add(Me.TextBox10)
        Me.GroupBox65.Controls.Add(Me.Label125)
        Me.GroupBox65.Controls.Add(Me.ComboBox10)
        Me.GroupBox65.Controls.Add(Me.Label126)
        Me.GroupBox65.Location = New System.Drawing.Point(6, 150)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox65.TabIndex = 24
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "割引率・適用条件"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(20, 55)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(50, 12)
        Me.Label123.TabIndex = 17
        Me.Label123.Text = "（コメント）"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(111, 20)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(11, 12)
        Me.Label124.TabIndex = 16
        Me.Label124.Text = "%"
        '
        'TextBox10
        '
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(75, 15)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(33, 19)
        Me.TextBox10.TabIndex = 15
        Me.TextBox10.Tag = "種類74_割引_介護予防地域密着通所介護,varchar,10"
        Me.TextBox10.Text = "12.34"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(16, 20)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(41, 12)
        Me.Label125.TabIndex = 13
        Me.Label125.Text = "割引率"
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox10.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox10.TabIndex = 12
        Me.ComboBox10.Tag = "種類74_コメント_介護予防地域密着通所介護,varchar,100"
        Me.ComboBox10.Text = "1.なし"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(16, 40)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(53, 12)
        Me.Label126.TabIndex = 11
        Me.Label126.Text = "適用条件"
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.RadioButton275)
        Me.GroupBox66.Controls.Add(Me.RadioButton278)
        Me.GroupBox66.Controls.Add(Me.RadioButton279)
        Me.GroupBox66.Location = New System.Drawing.Point(6, 45)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(175, 85)
        Me.GroupBox66.TabIndex = 22
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "施設等の区分"
        '
        'RadioButton275
        '
        Me.RadioButton275.AutoSize = True
        Me.RadioButton275.Location = New System.Drawing.Point(16, 60)
        Me.RadioButton275.Name = "RadioButton275"
        Me.RadioButton275.Size = New System.Drawing.Size(147, 16)
        Me.RadioButton275.TabIndex = 2
        Me.RadioButton275.TabStop = True
        Me.RadioButton275.Tag = "詳細_介護予防地域密着通所介護_施設区分,varchar,50,3.グループホーム等活用型"
        Me.RadioButton275.Text = "3.グループホーム等活用型"
        Me.RadioButton275.UseVisualStyleBackColor = True
        '
        'RadioButton278
        '
        Me.RadioButton278.AutoSize = True
        Me.RadioButton278.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton278.Name = "RadioButton278"
        Me.RadioButton278.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton278.TabIndex = 1
        Me.RadioButton278.TabStop = True
        Me.RadioButton278.Tag = "詳細_介護予防地域密着通所介護_施設区分,varchar,50,2.併設型"
        Me.RadioButton278.Text = "2.併設型"
        Me.RadioButton278.UseVisualStyleBackColor = True
        '
        'RadioButton279
        '
        Me.RadioButton279.AutoSize = True
        Me.RadioButton279.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton279.Name = "RadioButton279"
        Me.RadioButton279.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton279.TabIndex = 0
        Me.RadioButton279.TabStop = True
        Me.RadioButton279.Tag = "詳細_介護予防地域密着通所介護_施設区分,varchar,50,1.単独型"
        Me.RadioButton279.Text = "1.単独型"
        Me.RadioButton279.UseVisualStyleBackColor = True
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.Panel224)
        Me.GroupBox67.Controls.Add(Me.Label354)
        Me.GroupBox67.Controls.Add(Me.Panel192)
        Me.GroupBox67.Controls.Add(Me.Label286)
        Me.GroupBox67.Controls.Add(Me.Panel191)
        Me.GroupBox67.Controls.Add(Me.Label219)
        Me.GroupBox67.Controls.Add(Me.Panel86)
        Me.GroupBox67.Controls.Add(Me.Label127)
        Me.GroupBox67.Controls.Add(Me.Panel89)
        Me.GroupBox67.Controls.Add(Me.Label128)
        Me.GroupBox67.Controls.Add(Me.Panel91)
        Me.GroupBox67.Controls.Add(Me.Panel92)
        Me.GroupBox67.Controls.Add(Me.Panel94)
        Me.GroupBox67.Controls.Add(Me.Panel95)
        Me.GroupBox67.Controls.Add(Me.Label130)
        Me.GroupBox67.Controls.Add(Me.Label131)
        Me.GroupBox67.Controls.Add(Me.Label133)
        Me.GroupBox67.Controls.Add(Me.Label134)
        Me.GroupBox67.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(634, 205)
        Me.GroupBox67.TabIndex = 21
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "その他該当する体制等"
        '
        'Panel224
        '
        Me.Panel224.Controls.Add(Me.RadioButton550)
        Me.Panel224.Controls.Add(Me.RadioButton551)
        Me.Panel224.Controls.Add(Me.RadioButton552)
        Me.Panel224.Controls.Add(Me.RadioButton553)
        Me.Panel224.Location = New System.Drawing.Point(178, 178)
        Me.Panel224.Name = "Panel224"
        Me.Panel224.Size = New System.Drawing.Size(430, 20)
        Me.Panel224.TabIndex = 95
        '
        'RadioButton550
        '
        Me.RadioButton550.AutoSize = True
        Me.RadioButton550.Location = New System.Drawing.Point(278, 3)
        Me.RadioButton550.Name = "RadioButton550"
        Me.RadioButton550.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton550.TabIndex = 8
        Me.RadioButton550.TabStop = True
        Me.RadioButton550.Tag = "詳細_介護予防地域密着通所介護_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton550.Text = "4.加算Ⅲ"
        Me.RadioButton550.UseVisualStyleBackColor = True
        '
        'RadioButton551
        '
        Me.RadioButton551.AutoSize = True
        Me.RadioButton551.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton551.Name = "RadioButton551"
        Me.RadioButton551.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton551.TabIndex = 7
        Me.RadioButton551.TabStop = True
        Me.RadioButton551.Tag = "詳細_介護予防地域密着通所介護_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton551.Text = "3.加算Ⅱ"
        Me.RadioButton551.UseVisualStyleBackColor = True
        '
        'RadioButton552
        '
        Me.RadioButton552.AutoSize = True
        Me.RadioButton552.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton552.Name = "RadioButton552"
        Me.RadioButton552.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton552.TabIndex = 6
        Me.RadioButton552.TabStop = True
        Me.RadioButton552.Tag = "詳細_介護予防地域密着通所介護_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton552.Text = "2.加算Ⅰ"
        Me.RadioButton552.UseVisualStyleBackColor = True
        '
        'RadioButton553
        '
        Me.RadioButton553.AutoSize = True
        Me.RadioButton553.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton553.Name = "RadioButton553"
        Me.RadioButton553.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton553.TabIndex = 5
        Me.RadioButton553.TabStop = True
        Me.RadioButton553.Tag = "詳細_介護予防地域密着通所介護_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton553.Text = "1.なし"
        Me.RadioButton553.UseVisualStyleBackColor = True
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(16, 183)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(125, 12)
        Me.Label354.TabIndex = 94
        Me.Label354.Text = "介護職員処遇改善加算"
        '
        'Panel192
        '
        Me.Panel192.Controls.Add(Me.RadioButton450)
        Me.Panel192.Controls.Add(Me.RadioButton451)
        Me.Panel192.Controls.Add(Me.RadioButton452)
        Me.Panel192.Location = New System.Drawing.Point(178, 158)
        Me.Panel192.Name = "Panel192"
        Me.Panel192.Size = New System.Drawing.Size(297, 20)
        Me.Panel192.TabIndex = 91
        '
        'RadioButton450
        '
        Me.RadioButton450.AutoSize = True
        Me.RadioButton450.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton450.Name = "RadioButton450"
        Me.RadioButton450.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton450.TabIndex = 2
        Me.RadioButton450.TabStop = True
        Me.RadioButton450.Tag = "詳細_介護予防地域密着通所介護_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton450.Text = "3.加算Ⅱ"
        Me.RadioButton450.UseVisualStyleBackColor = True
        '
        'RadioButton451
        '
        Me.RadioButton451.AutoSize = True
        Me.RadioButton451.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton451.Name = "RadioButton451"
        Me.RadioButton451.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton451.TabIndex = 1
        Me.RadioButton451.TabStop = True
        Me.RadioButton451.Tag = "詳細_介護予防地域密着通所介護_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton451.Text = "2.加算Ⅰ"
        Me.RadioButton451.UseVisualStyleBackColor = True
        '
        'RadioButton452
        '
        Me.RadioButton452.AutoSize = True
        Me.RadioButton452.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton452.Name = "RadioButton452"
        Me.RadioButton452.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton452.TabIndex = 0
        Me.RadioButton452.TabStop = True
        Me.RadioButton452.Tag = "詳細_介護予防地域密着通所介護_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton452.Text = "1.なし"
        Me.RadioButton452.UseVisualStyleBackColor = True
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(16, 163)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(138, 12)
        Me.Label286.TabIndex = 90
        Me.Label286.Text = "サービス提供体制強化加算"
        '
        'Panel191
        '
        Me.Panel191.Controls.Add(Me.RadioButton447)
        Me.Panel191.Controls.Add(Me.RadioButton448)
        Me.Panel191.Location = New System.Drawing.Point(178, 98)
        Me.Panel191.Name = "Panel191"
        Me.Panel191.Size = New System.Drawing.Size(297, 20)
        Me.Panel191.TabIndex = 87
        '
        'RadioButton447
        '
        Me.RadioButton447.AutoSize = True
        Me.RadioButton447.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton447.Name = "RadioButton447"
        Me.RadioButton447.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton447.TabIndex = 1
        Me.RadioButton447.TabStop = True
        Me.RadioButton447.Tag = "詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton447.Text = "2.あり"
        Me.RadioButton447.UseVisualStyleBackColor = True
        '
        'RadioButton448
        '
        Me.RadioButton448.AutoSize = True
        Me.RadioButton448.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton448.Name = "RadioButton448"
        Me.RadioButton448.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton448.TabIndex = 0
        Me.RadioButton448.TabStop = True
        Me.RadioButton448.Tag = "詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton448.Text = "1.なし"
        Me.RadioButton448.UseVisualStyleBackColor = True
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(15, 103)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(161, 12)
        Me.Label219.TabIndex = 86
        Me.Label219.Text = "若年性認知症利用者受入加算"
        '
        'Panel86
        '
        Me.Panel86.Controls.Add(Me.RadioButton280)
        Me.Panel86.Controls.Add(Me.RadioButton281)
        Me.Panel86.Location = New System.Drawing.Point(178, 58)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(297, 20)
        Me.Panel86.TabIndex = 54
        '
        'RadioButton280
        '
        Me.RadioButton280.AutoSize = True
        Me.RadioButton280.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton280.Name = "RadioButton280"
        Me.RadioButton280.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton280.TabIndex = 1
        Me.RadioButton280.TabStop = True
        Me.RadioButton280.Tag = "詳細_介護予防地域密着通所介護_機能訓練体制,varchar,50,2.あり"
        Me.RadioButton280.Text = "2.あり"
        Me.RadioButton280.UseVisualStyleBackColor = True
        '
        'RadioButton281
        '
        Me.RadioButton281.AutoSize = True
        Me.RadioButton281.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton281.Name = "RadioButton281"
        Me.RadioButton281.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton281.TabIndex = 0
        Me.RadioButton281.TabStop = True
        Me.RadioButton281.Tag = "詳細_介護予防地域密着通所介護_機能訓練体制,varchar,50,1.なし"
        Me.RadioButton281.Text = "1.なし"
        Me.RadioButton281.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(16, 63)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(101, 12)
        Me.Label127.TabIndex = 53
        Me.Label127.Text = "個別機能訓練体制"
        '
        'Panel89
        '
        Me.Panel89.Controls.Add(Me.RadioButton291)
        Me.Panel89.Controls.Add(Me.RadioButton292)
        Me.Panel89.Controls.Add(Me.RadioButton293)
        Me.Panel89.Location = New System.Drawing.Point(178, 18)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(297, 20)
        Me.Panel89.TabIndex = 52
        '
        'RadioButton291
        '
        Me.RadioButton291.AutoSize = True
        Me.RadioButton291.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton291.Name = "RadioButton291"
        Me.RadioButton291.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton291.TabIndex = 2
        Me.RadioButton291.TabStop = True
        Me.RadioButton291.Tag = "詳細_介護予防地域密着通所介護_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton291.Text = "3.介護職員"
        Me.RadioButton291.UseVisualStyleBackColor = True
        '
        'RadioButton292
        '
        Me.RadioButton292.AutoSize = True
        Me.RadioButton292.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton292.Name = "RadioButton292"
        Me.RadioButton292.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton292.TabIndex = 1
        Me.RadioButton292.TabStop = True
        Me.RadioButton292.Tag = "詳細_介護予防地域密着通所介護_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton292.Text = "2.看護職員"
        Me.RadioButton292.UseVisualStyleBackColor = True
        '
        'RadioButton293
        '
        Me.RadioButton293.AutoSize = True
        Me.RadioButton293.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton293.Name = "RadioButton293"
        Me.RadioButton293.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton293.TabIndex = 0
        Me.RadioButton293.TabStop = True
        Me.RadioButton293.Tag = "詳細_介護予防地域密着通所介護_職員欠員,varchar,50,1.なし"
        Me.RadioButton293.Text = "1.なし"
        Me.RadioButton293.UseVisualStyleBackColor = True
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(16, 23)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(148, 12)
        Me.Label128.TabIndex = 17
        Me.Label128.Text = "職員の欠員による減算の状況"
        '
        'Panel91
        '
        Me.Panel91.Controls.Add(Me.RadioButton296)
        Me.Panel91.Controls.Add(Me.RadioButton297)
        Me.Panel91.Location = New System.Drawing.Point(178, 138)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(297, 20)
        Me.Panel91.TabIndex = 15
        '
        'RadioButton296
        '
        Me.RadioButton296.AutoSize = True
        Me.RadioButton296.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton296.Name = "RadioButton296"
        Me.RadioButton296.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton296.TabIndex = 1
        Me.RadioButton296.TabStop = True
        Me.RadioButton296.Tag = "詳細_介護予防地域密着通所介護_口腔機能,varchar,50,2.あり"
        Me.RadioButton296.Text = "2.あり"
        Me.RadioButton296.UseVisualStyleBackColor = True
        '
        'RadioButton297
        '
        Me.RadioButton297.AutoSize = True
        Me.RadioButton297.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton297.Name = "RadioButton297"
        Me.RadioButton297.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton297.TabIndex = 0
        Me.RadioButton297.TabStop = True
        Me.RadioButton297.Tag = "詳細_介護予防地域密着通所介護_口腔機能,varchar,50,1.なし"
        Me.RadioButton297.Text = "1.なし"
        Me.RadioButton297.UseVisualStyleBackColor = True
        '
        'Panel92
        '
        Me.Panel92.Controls.Add(Me.RadioButton298)
        Me.Panel92.Controls.Add(Me.RadioButton299)
        Me.Panel92.Location = New System.Drawing.Point(178, 118)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(297, 20)
        Me.Panel92.TabIndex = 14
        '
        'RadioButton298
        '
        Me.RadioButton298.AutoSize = True
        Me.RadioButton298.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton298.Name = "RadioButton298"
        Me.RadioButton298.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton298.TabIndex = 1
        Me.RadioButton298.TabStop = True
        Me.RadioButton298.Tag = "詳細_介護予防地域密着通所介護_栄養改善体制,varchar,50,2.あり"
        Me.RadioButton298.Text = "2.あり"
        Me.RadioButton298.UseVisualStyleBackColor = True
        '
        'RadioButton299
        '
        Me.RadioButton299.AutoSize = True
        Me.RadioButton299.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton299.Name = "RadioButton299"
        Me.RadioButton299.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton299.TabIndex = 0
        Me.RadioButton299.TabStop = True
        Me.RadioButton299.Tag = "詳細_介護予防地域密着通所介護_栄養改善体制,varchar,50,1.なし"
        Me.RadioButton299.Text = "1.なし"
        Me.RadioButton299.UseVisualStyleBackColor = True
        '
        'Panel94
        '
        Me.Panel94.Controls.Add(Me.RadioButton302)
        Me.Panel94.Controls.Add(Me.RadioButton303)
        Me.Panel94.Location = New System.Drawing.Point(178, 78)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(297, 20)
        Me.Panel94.TabIndex = 12
        '
        'RadioButton302
        '
        Me.RadioButton302.AutoSize = True
        Me.RadioButton302.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton302.Name = "RadioButton302"
    End Sub

End Class
