Partial Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'Label75
        '
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(138, 12)
        Me.Label75.TabIndex = 58
        Me.Label75.Text = "サービス提供体制強化加算"
        '
        'Panel161
        '
        Me.Panel161.Controls.Add(Me.RadioButton364)
        Me.Panel161.Controls.Add(Me.RadioButton365)
        Me.Panel161.Location = New System.Drawing.Point(178, 115)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(297, 20)
        Me.Panel161.TabIndex = 54
        '
        'RadioButton364
        '
        Me.RadioButton364.AutoSize = True
        Me.RadioButton364.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton364.Name = "RadioButton364"
        Me.RadioButton364.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton364.TabIndex = 1
        Me.RadioButton364.TabStop = True
        Me.RadioButton364.Tag = "詳細_短期生活_夜勤職員配置加算,varchar,50,2.あり"
        Me.RadioButton364.Text = "2.あり"
        Me.RadioButton364.UseVisualStyleBackColor = True
        '
        'RadioButton365
        '
        Me.RadioButton365.AutoSize = True
        Me.RadioButton365.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton365.Name = "RadioButton365"
        Me.RadioButton365.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton365.TabIndex = 0
        Me.RadioButton365.TabStop = True
        Me.RadioButton365.Tag = "詳細_短期生活_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton365.Text = "1.なし"
        Me.RadioButton365.UseVisualStyleBackColor = True
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(16, 120)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(101, 12)
        Me.Label256.TabIndex = 53
        Me.Label256.Text = "夜勤職員配置加算"
        '
        'Panel160
        '
        Me.Panel160.Controls.Add(Me.CheckBox12)
        Me.Panel160.Controls.Add(Me.CheckBox11)
        Me.Panel160.Controls.Add(Me.Label206)
        Me.Panel160.Controls.Add(Me.RadioButton362)
        Me.Panel160.Controls.Add(Me.RadioButton363)
        Me.Panel160.Location = New System.Drawing.Point(178, 95)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(345, 20)
        Me.Panel160.TabIndex = 52
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(231, 3)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox12.TabIndex = 210
        Me.CheckBox12.Tag = "詳細_短期生活_看護体制加算_デフォルト値_加算2,varchar,1"
        Me.CheckBox12.Text = "加算Ⅱ"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(160, 3)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox11.TabIndex = 209
        Me.CheckBox11.Tag = "詳細_短期生活_看護体制加算_デフォルト値_加算1,varchar,1"
        Me.CheckBox11.Text = "加算Ⅰ"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(143, 5)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(161, 12)
        Me.Label206.TabIndex = 52
        Me.Label206.Text = "（　　　　　　　　　　　　　　　　　　）"
        '
        'RadioButton362
        '
        Me.RadioButton362.AutoSize = True
        Me.RadioButton362.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton362.Name = "RadioButton362"
        Me.RadioButton362.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton362.TabIndex = 1
        Me.RadioButton362.TabStop = True
        Me.RadioButton362.Tag = "詳細_短期生活_看護体制加算,varchar,50,2.あり"
        Me.RadioButton362.Text = "2.あり"
        Me.RadioButton362.UseVisualStyleBackColor = True
        '
        'RadioButton363
        '
        Me.RadioButton363.AutoSize = True
        Me.RadioButton363.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton363.Name = "RadioButton363"
        Me.RadioButton363.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton363.TabIndex = 0
        Me.RadioButton363.TabStop = True
        Me.RadioButton363.Tag = "詳細_短期生活_看護体制加算,varchar,50,1.なし"
        Me.RadioButton363.Text = "1.なし"
        Me.RadioButton363.UseVisualStyleBackColor = True
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(16, 100)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(77, 12)
        Me.Label255.TabIndex = 51
        Me.Label255.Text = "看護体制加算"
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.RadioButton157)
        Me.Panel42.Controls.Add(Me.RadioButton158)
        Me.Panel42.Controls.Add(Me.RadioButton159)
        Me.Panel42.Location = New System.Drawing.Point(178, 35)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(297, 20)
        Me.Panel42.TabIndex = 50
        '
        'RadioButton157
        '
        Me.RadioButton157.AutoSize = True
        Me.RadioButton157.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton157.Name = "RadioButton157"
        Me.RadioButton157.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton157.TabIndex = 2
        Me.RadioButton157.TabStop = True
        Me.RadioButton157.Tag = "詳細_H15_短期生活_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton157.Text = "3.介護職員"
        Me.RadioButton157.UseVisualStyleBackColor = True
        '
        'RadioButton158
        '
        Me.RadioButton158.AutoSize = True
        Me.RadioButton158.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton158.Name = "RadioButton158"
        Me.RadioButton158.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton158.TabIndex = 1
        Me.RadioButton158.TabStop = True
        Me.RadioButton158.Tag = "詳細_H15_短期生活_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton158.Text = "2.看護職員"
        Me.RadioButton158.UseVisualStyleBackColor = True
        '
        'RadioButton159
        '
        Me.RadioButton159.AutoSize = True
        Me.RadioButton159.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton159.Name = "RadioButton159"
        Me.RadioButton159.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton159.TabIndex = 0
        Me.RadioButton159.TabStop = True
        Me.RadioButton159.Tag = "詳細_H15_短期生活_職員欠員,varchar,50,1.なし"
        Me.RadioButton159.Text = "1.なし"
        Me.RadioButton159.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(16, 38)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(148, 12)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "職員の欠員による減算の状況"
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.radio短期生活_ユニットケア体制_2)
        Me.Panel39.Controls.Add(Me.radio短期生活_ユニットケア体制_1)
        Me.Panel39.Location = New System.Drawing.Point(178, 55)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(297, 20)
        Me.Panel39.TabIndex = 16
        '
        'radio短期生活_ユニットケア体制_2
        '
        Me.radio短期生活_ユニットケア体制_2.AutoSize = True
        Me.radio短期生活_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio短期生活_ユニットケア体制_2.Name = "radio短期生活_ユニットケア体制_2"
        Me.radio短期生活_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio短期生活_ユニットケア体制_2.TabIndex = 1
        Me.radio短期生活_ユニットケア体制_2.TabStop = True
        Me.radio短期生活_ユニットケア体制_2.Tag = "詳細_短期生活_ユニットケア体制,varchar,50,2.対応可"
        Me.radio短期生活_ユニットケア体制_2.Text = "2.対応可"
        Me.radio短期生活_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio短期生活_ユニットケア体制_1
        '
        Me.radio短期生活_ユニットケア体制_1.AutoSize = True
        Me.radio短期生活_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio短期生活_ユニットケア体制_1.Name = "radio短期生活_ユニットケア体制_1"
        Me.radio短期生活_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio短期生活_ユニットケア体制_1.TabIndex = 0
        Me.radio短期生活_ユニットケア体制_1.TabStop = True
        Me.radio短期生活_ユニットケア体制_1.Tag = "詳細_短期生活_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio短期生活_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio短期生活_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.RadioButton153)
        Me.Panel41.Controls.Add(Me.RadioButton168)
        Me.Panel41.Location = New System.Drawing.Point(178, 195)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(297, 20)
        Me.Panel41.TabIndex = 14
        '
        'RadioButton153
        '
        Me.RadioButton153.AutoSize = True
        Me.RadioButton153.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton153.Name = "RadioButton153"
        Me.RadioButton153.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton153.TabIndex = 1
        Me.RadioButton153.TabStop = True
        Me.RadioButton153.Tag = "詳細_短期生活_緊急短期入所体制確保加算,varchar,50,2.あり"
        Me.RadioButton153.Text = "2.あり"
        Me.RadioButton153.UseVisualStyleBackColor = True
        '
        'RadioButton168
        '
        Me.RadioButton168.AutoSize = True
        Me.RadioButton168.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton168.Name = "RadioButton168"
        Me.RadioButton168.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton168.TabIndex = 0
        Me.RadioButton168.TabStop = True
        Me.RadioButton168.Tag = "詳細_短期生活_緊急短期入所体制確保加算,varchar,50,1.なし"
        Me.RadioButton168.Text = "1.なし"
        Me.RadioButton168.UseVisualStyleBackColor = True
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.RadioButton181)
        Me.Panel51.Controls.Add(Me.RadioButton182)
        Me.Panel51.Location = New System.Drawing.Point(178, 155)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(297, 20)
        Me.Panel51.TabIndex = 12
        '
        'RadioButton181
        '
        Me.RadioButton181.AutoSize = True
        Me.RadioButton181.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton181.Name = "RadioButton181"
        Me.RadioButton181.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton181.TabIndex = 1
        Me.RadioButton181.TabStop = True
        Me.RadioButton181.Tag = "詳細_短期生活_送迎体制,varchar,50,2.対応可"
        Me.RadioButton181.Text = "2.対応可"
        Me.RadioButton181.UseVisualStyleBackColor = True
        '
        'RadioButton182
        '
        Me.RadioButton182.AutoSize = True
        Me.RadioButton182.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton182.Name = "RadioButton182"
        Me.RadioButton182.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton182.TabIndex = 0
        Me.RadioButton182.TabStop = True
        Me.RadioButton182.Tag = "詳細_短期生活_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton182.Text = "1.対応不可"
        Me.RadioButton182.UseVisualStyleBackColor = True
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.RadioButton183)
        Me.Panel52.Controls.Add(Me.RadioButton184)
        Me.Panel52.Location = New System.Drawing.Point(178, 75)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(297, 20)
        Me.Panel52.TabIndex = 11
        '
        'RadioButton183
        '
        Me.RadioButton183.AutoSize = True
        Me.RadioButton183.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton183.Name = "RadioButton183"
        Me.RadioButton183.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton183.TabIndex = 1
        Me.RadioButton183.TabStop = True
        Me.RadioButton183.Tag = "詳細_短期生活_機能訓練体制,varchar,50,2.あり"
        Me.RadioButton183.Text = "2.あり"
        Me.RadioButton183.UseVisualStyleBackColor = True
        '
        'RadioButton184
        '
        Me.RadioButton184.AutoSize = True
        Me.RadioButton184.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton184.Name = "RadioButton184"
        Me.RadioButton184.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton184.TabIndex = 0
        Me.RadioButton184.TabStop = True
        Me.RadioButton184.Tag = "詳細_短期生活_機能訓練体制,varchar,50,1.なし"
        Me.RadioButton184.Text = "1.なし"
        Me.RadioButton184.UseVisualStyleBackColor = True
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.RadioButton185)
        Me.Panel53.Controls.Add(Me.RadioButton186)
        Me.Panel53.Location = New System.Drawing.Point(178, 16)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(297, 20)
        Me.Panel53.TabIndex = 9
        '
        'RadioButton185
        '
        Me.RadioButton185.AutoSize = True
        Me.RadioButton185.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton185.Name = "RadioButton185"
        Me.RadioButton185.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton185.TabIndex = 1
        Me.RadioButton185.TabStop = True
        Me.RadioButton185.Tag = "詳細_短期生活_夜間勤務条件,varchar,50,2.減算型"
        Me.RadioButton185.Text = "2.減算型"
        Me.RadioButton185.UseVisualStyleBackColor = True
        '
        'RadioButton186
        '
        Me.RadioButton186.AutoSize = True
        Me.RadioButton186.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton186.Name = "RadioButton186"
        Me.RadioButton186.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton186.TabIndex = 0
        Me.RadioButton186.TabStop = True
        Me.RadioButton186.Tag = "詳細_短期生活_夜間勤務条件,varchar,50,1.基準型"
        Me.RadioButton186.Text = "1.基準型"
        Me.RadioButton186.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(16, 60)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(81, 12)
        Me.Label74.TabIndex = 8
        Me.Label74.Text = "ユニットケア体制"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(16, 200)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(149, 12)
        Me.Label76.TabIndex = 6
        Me.Label76.Text = "緊急短期入所体制確保加算"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(16, 160)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(53, 12)
        Me.Label78.TabIndex = 4
        Me.Label78.Text = "送迎体制"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(16, 80)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(101, 12)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "機能訓練指導体制"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(16, 20)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(101, 12)
        Me.Label80.TabIndex = 1
        Me.Label80.Text = "夜間勤務条件基準"
        '
        'grp66_予防通所リハ
        '
        Me.grp66_予防通所リハ.Controls.Add(Me.GroupBox58)
        Me.grp66_予防通所リハ.Controls.Add(Me.GroupBox40)
        Me.grp66_予防通所リハ.Controls.Add(Me.MyTime11)
        Me.grp66_予防通所リハ.Controls.Add(Me.Label201)
        Me.grp66_予防通所リハ.Controls.Add(Me.MyTime12)
        Me.grp66_予防通所リハ.Controls.Add(Me.Label202)
        Me.grp66_予防通所リハ.Controls.Add(Me.GroupBox29)
        Me.grp66_予防通所リハ.Controls.Add(Me.CheckBox8)
        Me.grp66_予防通所リハ.Location = New System.Drawing.Point(3, 25)
        Me.grp66_予防通所リハ.Name = "grp66_予防通所リハ"
        Me.grp66_予防通所リハ.Size = New System.Drawing.Size(915, 231)
        Me.grp66_予防通所リハ.TabIndex = 120
        Me.grp66_予防通所リハ.TabStop = False
        Me.grp66_予防通所リハ.Text = "66.介護予防通所リハビリテーション"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.RadioButton106)
        Me.GroupBox58.Controls.Add(Me.RadioButton107)
        Me.GroupBox58.Location = New System.Drawing.Point(20, 125)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(195, 61)
        Me.GroupBox58.TabIndex = 141
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "施設等の区分"
        '
        'RadioButton106
        '
        Me.RadioButton106.AutoSize = True
        Me.RadioButton106.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton106.Name = "RadioButton106"
        Me.RadioButton106.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton106.TabIndex = 4
        Me.RadioButton106.TabStop = True
        Me.RadioButton106.Tag = "詳細_介護予防通所リハ_施設区分_病院または老健,varchar,50,1.病院または診療所"
        Me.RadioButton106.Text = "1.病院または診療所"
        Me.RadioButton106.UseVisualStyleBackColor = True
        '
        'RadioButton107
        '
        Me.RadioButton107.AutoSize = True
        Me.RadioButton107.Location = New System.Drawing.Point(15, 37)
        Me.RadioButton107.Name = "RadioButton107"
        Me.RadioButton107.Size = New System.Drawing.Size(127, 16)
        Me.RadioButton107.TabIndex = 0
        Me.RadioButton107.TabStop = True
        Me.RadioButton107.Tag = "詳細_介護予防通所リハ_施設区分_病院または老健,varchar,50,2.介護老人保健施設"
        Me.RadioButton107.Text = "2.介護老人保健施設"
        Me.RadioButton107.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Panel114)
        Me.GroupBox40.Location = New System.Drawing.Point(160, 20)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(167, 92)
        Me.GroupBox40.TabIndex = 140
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "提供時間"
        '
        'Panel114
        '
        Me.Panel114.Controls.Add(Me.Label310)
        Me.Panel114.Controls.Add(Me.MyTime25)
        Me.Panel114.Controls.Add(Me.MyTime26)
        Me.Panel114.Controls.Add(Me.Label311)
        Me.Panel114.Controls.Add(Me.Label312)
        Me.Panel114.Controls.Add(Me.MyTime27)
        Me.Panel114.Controls.Add(Me.MyTime28)
        Me.Panel114.Controls.Add(Me.Label313)
        Me.Panel114.Controls.Add(Me.Label314)
        Me.Panel114.Controls.Add(Me.MyTime29)
        Me.Panel114.Controls.Add(Me.MyTime30)
        Me.Panel114.Controls.Add(Me.Label315)
        Me.Panel114.Location = New System.Drawing.Point(4, 14)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(160, 72)
        Me.Panel114.TabIndex = 138
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(8, 6)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(35, 12)
        Me.Label310.TabIndex = 123
        Me.Label310.Text = "単位1"
        '
        'MyTime25
        '
        Me.MyTime25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime25.Location = New System.Drawing.Point(111, 48)
        Me.MyTime25.Name = "MyTime25"
        Me.MyTime25.Size = New System.Drawing.Size(38, 19)
        Me.MyTime25.TabIndex = 134
        Me.MyTime25.Tag = "詳細_介護予防通所リハ_単位3_終了時間,datetime"
        '
        'MyTime26
        '
        Me.MyTime26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime26.Location = New System.Drawing.Point(48, 3)
        Me.MyTime26.Name = "MyTime26"
        Me.MyTime26.Size = New System.Drawing.Size(38, 19)
        Me.MyTime26.TabIndex = 124
        Me.MyTime26.Tag = "詳細_介護予防通所リハ_単位1_開始時間,datetime"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(90, 52)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(17, 12)
        Me.Label311.TabIndex = 133
        Me.Label311.Text = "～"
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(90, 7)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(17, 12)
        Me.Label312.TabIndex = 125
        Me.Label312.Text = "～"
        '
        'MyTime27
        '
        Me.MyTime27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime27.Location = New System.Drawing.Point(48, 48)
        Me.MyTime27.Name = "MyTime27"
        Me.MyTime27.Size = New System.Drawing.Size(38, 19)
        Me.MyTime27.TabIndex = 132
        Me.MyTime27.Tag = "詳細_介護予防通所リハ_単位3_開始時間,datetime"
        '
        'MyTime28
        '
        Me.MyTime28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime28.Location = New System.Drawing.Point(111, 3)
        Me.MyTime28.Name = "MyTime28"
        Me.MyTime28.Size = New System.Drawing.Size(38, 19)
        Me.MyTime28.TabIndex = 126
        Me.MyTime28.Tag = "詳細_介護予防通所リハ_単位1_終了時間,datetime"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(8, 51)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(35, 12)
        Me.Label313.TabIndex = 131
        Me.Label313.Text = "単位3"
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(8, 29)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(35, 12)
        Me.Label314.TabIndex = 127
        Me.Label314.Text = "単位2"
        '
        'MyTime29
        '
        Me.MyTime29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime29.Location = New System.Drawing.Point(111, 26)
        Me.MyTime29.Name = "MyTime29"
        Me.MyTime29.Size = New System.Drawing.Size(38, 19)
        Me.MyTime29.TabIndex = 130
        Me.MyTime29.Tag = "詳細_介護予防通所リハ_単位2_終了時間,datetime"
        '
        'MyTime30
        '
        Me.MyTime30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime30.Location = New System.Drawing.Point(48, 26)
        Me.MyTime30.Name = "MyTime30"
        Me.MyTime30.Size = New System.Drawing.Size(38, 19)
        Me.MyTime30.TabIndex = 128
        Me.MyTime30.Tag = "詳細_介護予防通所リハ_単位2_開始時間,datetime"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(90, 30)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(17, 12)
        Me.Label315.TabIndex = 129
        Me.Label315.Text = "～"
        '
        'MyTime11
        '
        Me.MyTime11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime11.Location = New System.Drawing.Point(113, 27)
        Me.MyTime11.Name = "MyTime11"
        Me.MyTime11.Size = New System.Drawing.Size(38, 19)
        Me.MyTime11.TabIndex = 32
        Me.MyTime11.Tag = "詳細_介護予防通所リハ_終了時間,datetime"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(92, 31)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(17, 12)
        Me.Label201.TabIndex = 31
        Me.Label201.Text = "～"
        '
        'MyTime12
        '
        Me.MyTime12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime12.Location = New System.Drawing.Point(50, 27)
        Me.MyTime12.Name = "MyTime12"
        Me.MyTime12.Size = New System.Drawing.Size(38, 19)
        Me.MyTime12.TabIndex = 30
        Me.MyTime12.Tag = "詳細_介護予防通所リハ_開始時間,datetime"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(19, 31)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(29, 12)
        Me.Label202.TabIndex = 29
        Me.Label202.Text = "営業"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Panel221)
        Me.GroupBox29.Controls.Add(Me.Label351)
        Me.GroupBox29.Controls.Add(Me.Panel154)
        Me.GroupBox29.Controls.Add(Me.Label249)
        Me.GroupBox29.Controls.Add(Me.Panel54)
        Me.GroupBox29.Controls.Add(Me.Label95)
        Me.GroupBox29.Controls.Add(Me.Panel155)
        Me.GroupBox29.Controls.Add(Me.Label250)
        Me.GroupBox29.Controls.Add(Me.Panel55)
        Me.GroupBox29.Controls.Add(Me.Panel57)
        Me.GroupBox29.Controls.Add(Me.Panel65)
        Me.GroupBox29.Controls.Add(Me.Panel66)
        Me.GroupBox29.Controls.Add(Me.Label96)
        Me.GroupBox29.Controls.Add(Me.Label97)
        Me.GroupBox29.Controls.Add(Me.Label153)
        Me.GroupBox29.Controls.Add(Me.Label154)
        Me.GroupBox29.Location = New System.Drawing.Point(333, 20)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(576, 204)
        Me.GroupBox29.TabIndex = 21
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "その他該当する体制等"
        '
        'Panel221
        '
        Me.Panel221.Controls.Add(Me.RadioButton536)
        Me.Panel221.Controls.Add(Me.RadioButton537)
        Me.Panel221.Controls.Add(Me.RadioButton538)
        Me.Panel221.Controls.Add(Me.RadioButton539)
        Me.Panel221.Location = New System.Drawing.Point(178, 175)
        Me.Panel221.Name = "Panel221"
        Me.Panel221.Size = New System.Drawing.Size(357, 20)
        Me.Panel221.TabIndex = 63
        '
        'RadioButton536
        '
        Me.RadioButton536.AutoSize = True
        Me.RadioButton536.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton536.Name = "RadioButton536"
        Me.RadioButton536.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton536.TabIndex = 8
        Me.RadioButton536.TabStop = True
        Me.RadioButton536.Tag = "詳細_介護予防通所リハ_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton536.Text = "4.加算Ⅲ"
        Me.RadioButton536.UseVisualStyleBackColor = True
        '
        'RadioButton537
        '
        Me.RadioButton537.AutoSize = True
        Me.RadioButton537.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton537.Name = "RadioButton537"
        Me.RadioButton537.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton537.TabIndex = 7
        Me.RadioButton537.TabStop = True
        Me.RadioButton537.Tag = "詳細_介護予防通所リハ_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton537.Text = "3.加算Ⅱ"
        Me.RadioButton537.UseVisualStyleBackColor = True
        '
        'RadioButton538
        '
        Me.RadioButton538.AutoSize = True
        Me.RadioButton538.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton538.Name = "RadioButton538"
        Me.RadioButton538.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton538.TabIndex = 6
        Me.RadioButton538.TabStop = True
        Me.RadioButton538.Tag = "詳細_介護予防通所リハ_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton538.Text = "2.加算Ⅰ"
        Me.RadioButton538.UseVisualStyleBackColor = True
        '
        'RadioButton539
        '
        Me.RadioButton539.AutoSize = True
        Me.RadioButton539.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton539.Name = "RadioButton539"
        Me.RadioButton539.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton539.TabIndex = 5
        Me.RadioButton539.TabStop = True
        Me.RadioButton539.Tag = "詳細_介護予防通所リハ_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton539.Text = "1.なし"
        Me.RadioButton539.UseVisualStyleBackColor = True
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(17, 180)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(125, 12)
        Me.Label351.TabIndex = 62
        Me.Label351.Text = "介護職員処遇改善加算"
        '
        'Panel154
        '
        Me.Panel154.Controls.Add(Me.RadioButton349)
        Me.Panel154.Controls.Add(Me.RadioButton350)
        Me.Panel154.Controls.Add(Me.RadioButton351)
        Me.Panel154.Location = New System.Drawing.Point(178, 155)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(297, 20)
        Me.Panel154.TabIndex = 61
        '
        'RadioButton349
        '
        Me.RadioButton349.AutoSize = True
        Me.RadioButton349.Location = New System.Drawing.Point(183, 2)
        Me.RadioButton349.Name = "RadioButton349"
        Me.RadioButton349.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton349.TabIndex = 2
        Me.RadioButton349.TabStop = True
        Me.RadioButton349.Tag = "詳細_介護予防通所リハ_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton349.Text = "3.加算Ⅱ"
        Me.RadioButton349.UseVisualStyleBackColor = True
        '
        'RadioButton350
        '
        Me.RadioButton350.AutoSize = True
        Me.RadioButton350.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton350.Name = "RadioButton350"
        Me.RadioButton350.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton350.TabIndex = 1
        Me.RadioButton350.TabStop = True
        Me.RadioButton350.Tag = "詳細_介護予防通所リハ_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton350.Text = "2.加算Ⅰ"
        Me.RadioButton350.UseVisualStyleBackColor = True
        '
        'RadioButton351
        '
        Me.RadioButton351.AutoSize = True
        Me.RadioButton351.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton351.Name = "RadioButton351"
        Me.RadioButton351.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton351.TabIndex = 0
        Me.RadioButton351.TabStop = True
        Me.RadioButton351.Tag = "詳細_介護予防通所リハ_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton351.Text = "1.なし"
        Me.RadioButton351.UseVisualStyleBackColor = True
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(17, 160)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(138, 12)
        Me.Label249.TabIndex = 60
        Me.Label249.Text = "サービス提供体制強化加算"
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.RadioButton201)
        Me.Panel54.Controls.Add(Me.RadioButton187)
        Me.Panel54.Controls.Add(Me.RadioButton188)
        Me.Panel54.Controls.Add(Me.RadioButton189)
        Me.Panel54.Controls.Add(Me.RadioButton191)
        Me.Panel54.Controls.Add(Me.RadioButton199)
        Me.Panel54.Controls.Add(Me.RadioButton200)
        Me.Panel54.Location = New System.Drawing.Point(178, 16)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(367, 40)
        Me.Panel54.TabIndex = 50
        '
        'RadioButton201
        '
        Me.RadioButton201.AutoSize = True
        Me.RadioButton201.Location = New System.Drawing.Point(183, 20)
        Me.RadioButton201.Name = "RadioButton201"
        Me.RadioButton201.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton201.TabIndex = 8
        Me.RadioButton201.TabStop = True
        Me.RadioButton201.Tag = "詳細_介護予防通所リハ_職員欠員,varchar,50,7.言語聴覚士"
        Me.RadioButton201.Text = "7.言語聴覚士"
        Me.RadioButton201.UseVisualStyleBackColor = True
        '
        'RadioButton187
        '
        Me.RadioButton187.AutoSize = True
        Me.RadioButton187.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton187.Name = "RadioButton187"
        Me.RadioButton187.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton187.TabIndex = 7
        Me.RadioButton187.TabStop = True
        Me.RadioButton187.Tag = "詳細_介護予防通所リハ_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton187.Text = "6.作業療法士"
        Me.RadioButton187.UseVisualStyleBackColor = True
        '
        'RadioButton188
        '
        Me.RadioButton188.AutoSize = True
        Me.RadioButton188.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton188.Name = "RadioButton188"
        Me.RadioButton188.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton188.TabIndex = 6
        Me.RadioButton188.TabStop = True
        Me.RadioButton188.Tag = "詳細_介護予防通所リハ_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton188.Text = "5.理学療法士"
        Me.RadioButton188.UseVisualStyleBackColor = True
        '
        'RadioButton189
        '
        Me.RadioButton189.AutoSize = True
        Me.RadioButton189.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton189.Name = "RadioButton189"
        Me.RadioButton189.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton189.TabIndex = 3
        Me.RadioButton189.TabStop = True
        Me.RadioButton189.Tag = "詳細_介護予防通所リハ_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton189.Text = "4.介護職員"
        Me.RadioButton189.UseVisualStyleBackColor = True
        '
        'RadioButton191
        '
        Me.RadioButton191.AutoSize = True
        Me.RadioButton191.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton191.Name = "RadioButton191"
        Me.RadioButton191.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton191.TabIndex = 2
        Me.RadioButton191.TabStop = True
        Me.RadioButton191.Tag = "詳細_介護予防通所リハ_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton191.Text = "3.看護職員"
        Me.RadioButton191.UseVisualStyleBackColor = True
        '
        'RadioButton199
        '
        Me.RadioButton199.AutoSize = True
        Me.RadioButton199.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton199.Name = "RadioButton199"
        Me.RadioButton199.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton199.TabIndex = 1
        Me.RadioButton199.TabStop = True
        Me.RadioButton199.Tag = "詳細_介護予防通所リハ_職員欠員,varchar,50,2.医師"
        Me.RadioButton199.Text = "2.医師"
        Me.RadioButton199.UseVisualStyleBackColor = True
        '
        'RadioButton200
        '
        Me.RadioButton200.AutoSize = True
        Me.RadioButton200.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton200.Name = "RadioButton200"
        Me.RadioButton200.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton200.TabIndex = 0
        Me.RadioButton200.TabStop = True
        Me.RadioButton200.Tag = "詳細_介護予防通所リハ_職員欠員,varchar,50,1.なし"
        Me.RadioButton200.Text = "1.なし"
        Me.RadioButton200.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(17, 23)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(148, 12)
        Me.Label95.TabIndex = 17
        Me.Label95.Text = "職員の欠員による減算の状況"
        '
        'Panel155
        '
        Me.Panel155.Controls.Add(Me.RadioButton352)
        Me.Panel155.Controls.Add(Me.RadioButton353)
        Me.Panel155.Location = New System.Drawing.Point(178, 115)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(297, 20)
        Me.Panel155.TabIndex = 59
        '
        'RadioButton352
        '
        Me.RadioButton352.AutoSize = True
        Me.RadioButton352.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton352.Name = "RadioButton352"
        Me.RadioButton352.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton352.TabIndex = 1
        Me.RadioButton352.TabStop = True
        Me.RadioButton352.Tag = "詳細_介護予防通所リハ_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton352.Text = "2.あり"
        Me.RadioButton352.UseVisualStyleBackColor = True
        '
        'RadioButton353
        '
        Me.RadioButton353.AutoSize = True
        Me.RadioButton353.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton353.Name = "RadioButton353"
        Me.RadioButton353.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton353.TabIndex = 0
        Me.RadioButton353.TabStop = True
        Me.RadioButton353.Tag = "詳細_介護予防通所リハ_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton353.Text = "1.なし"
        Me.RadioButton353.UseVisualStyleBackColor = True
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(17, 120)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(161, 12)
        Me.Label250.TabIndex = 58
        Me.Label250.Text = "若年性認知症利用者受入加算"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.RadioButton192)
        Me.Panel55.Controls.Add(Me.RadioButton193)
        Me.Panel55.Location = New System.Drawing.Point(178, 55)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(297, 20)
        Me.Panel55.TabIndex = 16
        '
        'RadioButton192
        '
        Me.RadioButton192.AutoSize = True
        Me.RadioButton192.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton192.Name = "RadioButton192"
        Me.RadioButton192.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton192.TabIndex = 1
        Me.RadioButton192.TabStop = True
        Me.RadioButton192.Tag = "詳細_介護予防通所リハ_運動器機能,varchar,50,2.あり"
        Me.RadioButton192.Text = "2.あり"
        Me.RadioButton192.UseVisualStyleBackColor = True
        '
        'RadioButton193
        '
        Me.RadioButton193.AutoSize = True
        Me.RadioButton193.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton193.Name = "RadioButton193"
        Me.RadioButton193.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton193.TabIndex = 0
        Me.RadioButton193.TabStop = True
        Me.RadioButton193.Tag = "詳細_介護予防通所リハ_運動器機能,varchar,50,1.なし"
        Me.RadioButton193.Text = "1.なし"
        Me.RadioButton193.UseVisualStyleBackColor = True
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.RadioButton194)
        Me.Panel57.Controls.Add(Me.RadioButton197)
        Me.Panel57.Location = New System.Drawing.Point(178, 135)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(297, 20)
        Me.Panel57.TabIndex = 13
        '
        'RadioButton194
        '
        Me.RadioButton194.AutoSize = True
        Me.RadioButton194.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton194.Name = "RadioButton194"
        Me.RadioButton194.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton194.TabIndex = 1
        Me.RadioButton194.TabStop = True
        Me.RadioButton194.Tag = "詳細_介護予防通所リハ_事業所評価,varchar,50,2.あり"
        Me.RadioButton194.Text = "2.あり"
        Me.RadioButton194.UseVisualStyleBackColor = True
        '
        'RadioButton197
        '
        Me.RadioButton197.AutoSize = True
        Me.RadioButton197.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton197.Name = "RadioButton197"
        Me.RadioButton197.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton197.TabIndex = 0
        Me.RadioButton197.TabStop = True
        Me.RadioButton197.Tag = "詳細_介護予防通所リハ_事業所評価,varchar,50,1.なし"
        Me.RadioButton197.Text = "1.なし"
        Me.RadioButton197.UseVisualStyleBackColor = True
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.RadioButton198)
        Me.Panel65.Controls.Add(Me.RadioButton223)
        Me.Panel65.Location = New System.Drawing.Point(178, 95)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(297, 20)
        Me.Panel65.TabIndex = 12
        '
        'RadioButton198
        '
        Me.RadioButton198.AutoSize = True
        Me.RadioButton198.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton198.Name = "RadioButton198"
        Me.RadioButton198.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton198.TabIndex = 1
        Me.RadioButton198.TabStop = True
        Me.RadioButton198.Tag = "詳細_介護予防通所リハ_口腔機能,varchar,50,2.あり"
        Me.RadioButton198.Text = "2.あり"
        Me.RadioButton198.UseVisualStyleBackColor = True
        '
        'RadioButton223
        '
        Me.RadioButton223.AutoSize = True
        Me.RadioButton223.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton223.Name = "RadioButton223"
        Me.RadioButton223.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton223.TabIndex = 0
        Me.RadioButton223.TabStop = True
        Me.RadioButton223.Tag = "詳細_介護予防通所リハ_口腔機能,varchar,50,1.なし"
        Me.RadioButton223.Text = "1.なし"
        Me.RadioButton223.UseVisualStyleBackColor = True
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.RadioButton226)
        Me.Panel66.Controls.Add(Me.RadioButton227)
        Me.Panel66.Location = New System.Drawing.Point(178, 75)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(297, 20)
        Me.Panel66.TabIndex = 11
        '
        'RadioButton226
        '
        Me.RadioButton226.AutoSize = True
        Me.RadioButton226.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton226.Name = "RadioButton226"
        Me.RadioButton226.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton226.TabIndex = 1
        Me.RadioButton226.TabStop = True
        Me.RadioButton226.Tag = "詳細_介護予防通所リハ_栄養改善体制,varchar,50,2.あり"
        Me.RadioButton226.Text = "2.あり"
        Me.RadioButton226.UseVisualStyleBackColor = True
        '
        'RadioButton227
        '
        Me.RadioButton227.AutoSize = True
        Me.RadioButton227.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton227.Name = "RadioButton227"
        Me.RadioButton227.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton227.TabIndex = 0
        Me.RadioButton227.TabStop = True
        Me.RadioButton227.Tag = "詳細_介護予防通所リハ_栄養改善体制,varchar,50,1.なし"
        Me.RadioButton227.Text = "1.なし"
        Me.RadioButton227.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(17, 60)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(113, 12)
        Me.Label96.TabIndex = 8
        Me.Label96.Text = "運動器機能向上体制"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(17, 140)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(155, 12)
        Me.Label97.TabIndex = 5
        Me.Label97.Text = "事業所評価加算[申出]の有無"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(17, 100)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(101, 12)
        Me.Label153.TabIndex = 4
        Me.Label153.Text = "口腔機能向上体制"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(17, 80)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(77, 12)
        Me.Label154.TabIndex = 3
        Me.Label154.Text = "栄養改善体制"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(32, 246)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(221, 16)
        Me.CheckBox8.TabIndex = 33
        Me.CheckBox8.Text = "終了時間からの次フォーカスのためのダミー"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'grp38_短期痴呆共同
        '
        Me.grp38_短期痴呆共同.Controls.Add(Me.GroupBox56)
        Me.grp38_短期痴呆共同.Controls.Add(Me.GroupBox5)
        Me.grp38_短期痴呆共同.Controls.Add(Me.GroupBox6)
        Me.grp38_短期痴呆共同.Location = New System.Drawing.Point(3, 25)
        Me.grp38_短期痴呆共同.Name = "grp38_短期痴呆共同"
        Me.grp38_短期痴呆共同.Size = New System.Drawing.Size(915, 219)
        Me.grp38_短期痴呆共同.TabIndex = 123
        Me.grp38_短期痴呆共同.TabStop = False
        Me.grp38_短期痴呆共同.Text = "38.認知症対応型共同生活介護（短期利用型）"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.RadioButton508)
        Me.GroupBox56.Controls.Add(Me.RadioButton509)
        Me.GroupBox56.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(110, 61)
        Me.GroupBox56.TabIndex = 41
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "施設等の区分"
        '
        'RadioButton508
        '
        Me.RadioButton508.AutoSize = True
        Me.RadioButton508.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton508.Name = "RadioButton508"
        Me.RadioButton508.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton508.TabIndex = 4
        Me.RadioButton508.TabStop = True
        Me.RadioButton508.Tag = "詳細_短期痴呆共同_施設区分,varchar,50,1.Ⅰ型"
        Me.RadioButton508.Text = "1.Ⅰ型"
        Me.RadioButton508.UseVisualStyleBackColor = True
        '
        'RadioButton509
        '
        Me.RadioButton509.AutoSize = True
        Me.RadioButton509.Location = New System.Drawing.Point(15, 37)
        Me.RadioButton509.Name = "RadioButton509"
        Me.RadioButton509.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton509.TabIndex = 0
        Me.RadioButton509.TabStop = True
        Me.RadioButton509.Tag = "詳細_短期痴呆共同_施設区分,varchar,50,2.Ⅱ型"
        Me.RadioButton509.Text = "2.Ⅱ型"
        Me.RadioButton509.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label178)
        Me.GroupBox5.Controls.Add(Me.Label179)
        Me.GroupBox5.Controls.Add(Me.TextBox21)
        Me.GroupBox5.Controls.Add(Me.Label180)
        Me.GroupBox5.Controls.Add(Me.ComboBox14)
        Me.GroupBox5.Controls.Add(Me.Label181)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 130)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(253, 79)
        Me.GroupBox5.TabIndex = 24
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "割引率・適用条件"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(20, 55)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(50, 12)
        Me.Label178.TabIndex = 17
        Me.Label178.Text = "（コメント）"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(111, 20)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(11, 12)
        Me.Label179.TabIndex = 16
        Me.Label179.Text = "%"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(75, 15)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(33, 19)
        Me.TextBox21.TabIndex = 15
        Me.TextBox21.Tag = "種類38_割引_短期痴呆共同,varchar,10"
        Me.TextBox21.Text = "12.34"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(16, 20)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(41, 12)
        Me.Label180.TabIndex = 13
        Me.Label180.Text = "割引率"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox14.TabIndex = 12
        Me.ComboBox14.Tag = "種類38_コメント_短期痴呆共同,varchar,100"
        Me.ComboBox14.Text = "1.なし"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(16, 40)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(53, 12)
        Me.Label181.TabIndex = 11
    End Sub

End Class
