Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'RadioButton427
        '
        Me.RadioButton427.TabIndex = 0
        Me.RadioButton427.TabStop = True
        Me.RadioButton427.Tag = "詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton427.Text = "1.非該当"
        Me.RadioButton427.UseVisualStyleBackColor = True
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(16, 83)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(121, 12)
        Me.Label278.TabIndex = 21
        Me.Label278.Text = "中山間地域加算(規模)"
        '
        'Panel124
        '
        Me.Panel124.Controls.Add(Me.RadioButton44)
        Me.Panel124.Controls.Add(Me.RadioButton45)
        Me.Panel124.Location = New System.Drawing.Point(167, 58)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(298, 20)
        Me.Panel124.TabIndex = 20
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton44.Text = "2.該当"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton45.TabIndex = 0
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "詳細_ｻｰﾋﾞｽ計画_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton45.Text = "1.非該当"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(16, 63)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(121, 12)
        Me.Label220.TabIndex = 19
        Me.Label220.Text = "中山間地域加算(地域)"
        '
        'Panel106
        '
        Me.Panel106.Controls.Add(Me.RadioButton425)
        Me.Panel106.Controls.Add(Me.RadioButton331)
        Me.Panel106.Controls.Add(Me.RadioButton332)
        Me.Panel106.Location = New System.Drawing.Point(167, 38)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(298, 20)
        Me.Panel106.TabIndex = 18
        '
        'RadioButton425
        '
        Me.RadioButton425.AutoSize = True
        Me.RadioButton425.Location = New System.Drawing.Point(188, 3)
        Me.RadioButton425.Name = "RadioButton425"
        Me.RadioButton425.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton425.TabIndex = 2
        Me.RadioButton425.TabStop = True
        Me.RadioButton425.Tag = "詳細_ｻｰﾋﾞｽ計画_特定事業所加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton425.Text = "3.加算Ⅱ"
        Me.RadioButton425.UseVisualStyleBackColor = True
        '
        'RadioButton331
        '
        Me.RadioButton331.AutoSize = True
        Me.RadioButton331.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton331.Name = "RadioButton331"
        Me.RadioButton331.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton331.TabIndex = 1
        Me.RadioButton331.TabStop = True
        Me.RadioButton331.Tag = "詳細_ｻｰﾋﾞｽ計画_特定事業所加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton331.Text = "2.加算Ⅰ"
        Me.RadioButton331.UseVisualStyleBackColor = True
        '
        'RadioButton332
        '
        Me.RadioButton332.AutoSize = True
        Me.RadioButton332.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton332.Name = "RadioButton332"
        Me.RadioButton332.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton332.TabIndex = 0
        Me.RadioButton332.TabStop = True
        Me.RadioButton332.Tag = "詳細_ｻｰﾋﾞｽ計画_特定事業所加算,varchar,10,1.なし"
        Me.RadioButton332.Text = "1.なし"
        Me.RadioButton332.UseVisualStyleBackColor = True
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(16, 43)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(89, 12)
        Me.Label176.TabIndex = 17
        Me.Label176.Text = "特定事業所加算"
        '
        'Panel107
        '
        Me.Panel107.Controls.Add(Me.RadioButton333)
        Me.Panel107.Controls.Add(Me.RadioButton334)
        Me.Panel107.Location = New System.Drawing.Point(167, 18)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(297, 20)
        Me.Panel107.TabIndex = 16
        '
        'RadioButton333
        '
        Me.RadioButton333.AutoSize = True
        Me.RadioButton333.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton333.Name = "RadioButton333"
        Me.RadioButton333.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton333.TabIndex = 1
        Me.RadioButton333.TabStop = True
        Me.RadioButton333.Tag = "詳細_ｻｰﾋﾞｽ計画_特別地域,varchar,10,2.あり"
        Me.RadioButton333.Text = "2.あり"
        Me.RadioButton333.UseVisualStyleBackColor = True
        '
        'RadioButton334
        '
        Me.RadioButton334.AutoSize = True
        Me.RadioButton334.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton334.Name = "RadioButton334"
        Me.RadioButton334.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton334.TabIndex = 0
        Me.RadioButton334.TabStop = True
        Me.RadioButton334.Tag = "詳細_ｻｰﾋﾞｽ計画_特別地域,varchar,10,1.なし"
        Me.RadioButton334.Text = "1.なし"
        Me.RadioButton334.UseVisualStyleBackColor = True
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(16, 23)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(77, 12)
        Me.Label177.TabIndex = 8
        Me.Label177.Text = "特別地域加算"
        '
        'grp22_短期老健
        '
        Me.grp22_短期老健.Controls.Add(Me.GroupBox85)
        Me.grp22_短期老健.Controls.Add(Me.GroupBox7)
        Me.grp22_短期老健.Controls.Add(Me.GroupBox11)
        Me.grp22_短期老健.Location = New System.Drawing.Point(3, 35)
        Me.grp22_短期老健.Name = "grp22_短期老健"
        Me.grp22_短期老健.Size = New System.Drawing.Size(915, 350)
        Me.grp22_短期老健.TabIndex = 102
        Me.grp22_短期老健.TabStop = False
        Me.grp22_短期老健.Text = "22.短期入所老健"
        '
        'GroupBox85
        '
        Me.GroupBox85.Controls.Add(Me.RadioButton541)
        Me.GroupBox85.Controls.Add(Me.RadioButton543)
        Me.GroupBox85.Location = New System.Drawing.Point(6, 161)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Size = New System.Drawing.Size(122, 77)
        Me.GroupBox85.TabIndex = 43
        Me.GroupBox85.TabStop = False
        Me.GroupBox85.Text = "人員区分"
        '
        'RadioButton541
        '
        Me.RadioButton541.AutoSize = True
        Me.RadioButton541.Location = New System.Drawing.Point(16, 47)
        Me.RadioButton541.Name = "RadioButton541"
        Me.RadioButton541.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton541.TabIndex = 9
        Me.RadioButton541.TabStop = True
        Me.RadioButton541.Tag = "詳細_短期老健_人員区分,varchar,50,2.在宅強化型"
        Me.RadioButton541.Text = "2.在宅強化型"
        Me.RadioButton541.UseVisualStyleBackColor = True
        '
        'RadioButton543
        '
        Me.RadioButton543.AutoSize = True
        Me.RadioButton543.Location = New System.Drawing.Point(16, 22)
        Me.RadioButton543.Name = "RadioButton543"
        Me.RadioButton543.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton543.TabIndex = 0
        Me.RadioButton543.TabStop = True
        Me.RadioButton543.Tag = "詳細_短期老健_人員区分,varchar,50,1.従来型"
        Me.RadioButton543.Text = "1.従来型"
        Me.RadioButton543.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_8)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_7)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_6)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_5)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_2)
        Me.GroupBox7.Controls.Add(Me.radio短期老健_施設区分_1)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(234, 131)
        Me.GroupBox7.TabIndex = 40
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "施設等の区分"
        '
        'radio短期老健_施設区分_8
        '
        Me.radio短期老健_施設区分_8.AutoSize = True
        Me.radio短期老健_施設区分_8.Location = New System.Drawing.Point(16, 105)
        Me.radio短期老健_施設区分_8.Name = "radio短期老健_施設区分_8"
        Me.radio短期老健_施設区分_8.Size = New System.Drawing.Size(197, 16)
        Me.radio短期老健_施設区分_8.TabIndex = 12
        Me.radio短期老健_施設区分_8.TabStop = True
        Me.radio短期老健_施設区分_8.Tag = "詳細_短期老健_施設区分,varchar,50,8.ユ型介護老人保健施設（Ⅲ）"
        Me.radio短期老健_施設区分_8.Text = "8.ユニット型介護老人保健施設（Ⅲ）"
        Me.radio短期老健_施設区分_8.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_7
        '
        Me.radio短期老健_施設区分_7.AutoSize = True
        Me.radio短期老健_施設区分_7.Location = New System.Drawing.Point(16, 88)
        Me.radio短期老健_施設区分_7.Name = "radio短期老健_施設区分_7"
        Me.radio短期老健_施設区分_7.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_7.TabIndex = 11
        Me.radio短期老健_施設区分_7.TabStop = True
        Me.radio短期老健_施設区分_7.Tag = "詳細_短期老健_施設区分,varchar,50,7.介護老人保健施設（Ⅲ）"
        Me.radio短期老健_施設区分_7.Text = "7.介護老人保健施設（Ⅲ）"
        Me.radio短期老健_施設区分_7.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_6
        '
        Me.radio短期老健_施設区分_6.AutoSize = True
        Me.radio短期老健_施設区分_6.Location = New System.Drawing.Point(16, 71)
        Me.radio短期老健_施設区分_6.Name = "radio短期老健_施設区分_6"
        Me.radio短期老健_施設区分_6.Size = New System.Drawing.Size(197, 16)
        Me.radio短期老健_施設区分_6.TabIndex = 10
        Me.radio短期老健_施設区分_6.TabStop = True
        Me.radio短期老健_施設区分_6.Tag = "詳細_短期老健_施設区分,varchar,50,6.ユ型介護老人保健施設（Ⅱ）"
        Me.radio短期老健_施設区分_6.Text = "6.ユニット型介護老人保健施設（Ⅱ）"
        Me.radio短期老健_施設区分_6.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_5
        '
        Me.radio短期老健_施設区分_5.AutoSize = True
        Me.radio短期老健_施設区分_5.Location = New System.Drawing.Point(16, 54)
        Me.radio短期老健_施設区分_5.Name = "radio短期老健_施設区分_5"
        Me.radio短期老健_施設区分_5.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_5.TabIndex = 9
        Me.radio短期老健_施設区分_5.TabStop = True
        Me.radio短期老健_施設区分_5.Tag = "詳細_短期老健_施設区分,varchar,50,5.介護老人保健施設（Ⅱ）"
        Me.radio短期老健_施設区分_5.Text = "5.介護老人保健施設（Ⅱ）"
        Me.radio短期老健_施設区分_5.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_2
        '
        Me.radio短期老健_施設区分_2.AutoSize = True
        Me.radio短期老健_施設区分_2.Location = New System.Drawing.Point(16, 37)
        Me.radio短期老健_施設区分_2.Name = "radio短期老健_施設区分_2"
        Me.radio短期老健_施設区分_2.Size = New System.Drawing.Size(197, 16)
        Me.radio短期老健_施設区分_2.TabIndex = 4
        Me.radio短期老健_施設区分_2.TabStop = True
        Me.radio短期老健_施設区分_2.Tag = "詳細_短期老健_施設区分,varchar,50,2.ユニット型介護老人保健施設"
        Me.radio短期老健_施設区分_2.Text = "2.ユニット型介護老人保健施設（Ⅰ）"
        Me.radio短期老健_施設区分_2.UseVisualStyleBackColor = True
        '
        'radio短期老健_施設区分_1
        '
        Me.radio短期老健_施設区分_1.AutoSize = True
        Me.radio短期老健_施設区分_1.Location = New System.Drawing.Point(16, 20)
        Me.radio短期老健_施設区分_1.Name = "radio短期老健_施設区分_1"
        Me.radio短期老健_施設区分_1.Size = New System.Drawing.Size(151, 16)
        Me.radio短期老健_施設区分_1.TabIndex = 0
        Me.radio短期老健_施設区分_1.TabStop = True
        Me.radio短期老健_施設区分_1.Tag = "詳細_短期老健_施設区分,varchar,50,1.介護老人保健施設"
        Me.radio短期老健_施設区分_1.Text = "1.介護老人保健施設（Ⅰ）"
        Me.radio短期老健_施設区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel206)
        Me.GroupBox11.Controls.Add(Me.Label336)
        Me.GroupBox11.Controls.Add(Me.Panel167)
        Me.GroupBox11.Controls.Add(Me.Label262)
        Me.GroupBox11.Controls.Add(Me.Panel166)
        Me.GroupBox11.Controls.Add(Me.Label261)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Controls.Add(Me.Panel165)
        Me.GroupBox11.Controls.Add(Me.Panel32)
        Me.GroupBox11.Controls.Add(Me.Label260)
        Me.GroupBox11.Controls.Add(Me.Panel12)
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Controls.Add(Me.Panel13)
        Me.GroupBox11.Controls.Add(Me.Label15)
        Me.GroupBox11.Controls.Add(Me.Panel25)
        Me.GroupBox11.Controls.Add(Me.Panel26)
        Me.GroupBox11.Controls.Add(Me.Panel28)
        Me.GroupBox11.Controls.Add(Me.Panel3)
        Me.GroupBox11.Controls.Add(Me.Panel30)
        Me.GroupBox11.Controls.Add(Me.Label9)
        Me.GroupBox11.Controls.Add(Me.Label50)
        Me.GroupBox11.Controls.Add(Me.Label51)
        Me.GroupBox11.Controls.Add(Me.Label53)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.Panel37)
        Me.GroupBox11.Controls.Add(Me.Panel38)
        Me.GroupBox11.Controls.Add(Me.Label56)
        Me.GroupBox11.Controls.Add(Me.Label57)
        Me.GroupBox11.Location = New System.Drawing.Point(275, 19)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(634, 324)
        Me.GroupBox11.TabIndex = 39
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "その他該当する体制等"
        '
        'Panel206
        '
        Me.Panel206.Controls.Add(Me.RadioButton480)
        Me.Panel206.Controls.Add(Me.RadioButton481)
        Me.Panel206.Controls.Add(Me.RadioButton482)
        Me.Panel206.Controls.Add(Me.RadioButton483)
        Me.Panel206.Location = New System.Drawing.Point(178, 295)
        Me.Panel206.Name = "Panel206"
        Me.Panel206.Size = New System.Drawing.Size(347, 20)
        Me.Panel206.TabIndex = 79
        '
        'RadioButton480
        '
        Me.RadioButton480.AutoSize = True
        Me.RadioButton480.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton480.Name = "RadioButton480"
        Me.RadioButton480.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton480.TabIndex = 8
        Me.RadioButton480.TabStop = True
        Me.RadioButton480.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton480.Text = "4.加算Ⅲ"
        Me.RadioButton480.UseVisualStyleBackColor = True
        '
        'RadioButton481
        '
        Me.RadioButton481.AutoSize = True
        Me.RadioButton481.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton481.Name = "RadioButton481"
        Me.RadioButton481.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton481.TabIndex = 7
        Me.RadioButton481.TabStop = True
        Me.RadioButton481.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton481.Text = "3.加算Ⅱ"
        Me.RadioButton481.UseVisualStyleBackColor = True
        '
        'RadioButton482
        '
        Me.RadioButton482.AutoSize = True
        Me.RadioButton482.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton482.Name = "RadioButton482"
        Me.RadioButton482.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton482.TabIndex = 6
        Me.RadioButton482.TabStop = True
        Me.RadioButton482.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton482.Text = "2.加算Ⅰ"
        Me.RadioButton482.UseVisualStyleBackColor = True
        '
        'RadioButton483
        '
        Me.RadioButton483.AutoSize = True
        Me.RadioButton483.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton483.Name = "RadioButton483"
        Me.RadioButton483.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton483.TabIndex = 5
        Me.RadioButton483.TabStop = True
        Me.RadioButton483.Tag = "詳細_短期老健_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton483.Text = "1.なし"
        Me.RadioButton483.UseVisualStyleBackColor = True
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(16, 300)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(125, 12)
        Me.Label336.TabIndex = 78
        Me.Label336.Text = "介護職員処遇改善加算"
        '
        'Panel167
        '
        Me.Panel167.Controls.Add(Me.RadioButton378)
        Me.Panel167.Controls.Add(Me.RadioButton379)
        Me.Panel167.Controls.Add(Me.RadioButton380)
        Me.Panel167.Controls.Add(Me.RadioButton381)
        Me.Panel167.Location = New System.Drawing.Point(178, 275)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(347, 20)
        Me.Panel167.TabIndex = 77
        '
        'RadioButton378
        '
        Me.RadioButton378.AutoSize = True
        Me.RadioButton378.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton378.Name = "RadioButton378"
        Me.RadioButton378.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton378.TabIndex = 3
        Me.RadioButton378.TabStop = True
        Me.RadioButton378.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton378.Text = "4.加算Ⅲ"
        Me.RadioButton378.UseVisualStyleBackColor = True
        '
        'RadioButton379
        '
        Me.RadioButton379.AutoSize = True
        Me.RadioButton379.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton379.Name = "RadioButton379"
        Me.RadioButton379.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton379.TabIndex = 2
        Me.RadioButton379.TabStop = True
        Me.RadioButton379.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton379.Text = "3.加算Ⅱ"
        Me.RadioButton379.UseVisualStyleBackColor = True
        '
        'RadioButton380
        '
        Me.RadioButton380.AutoSize = True
        Me.RadioButton380.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton380.Name = "RadioButton380"
        Me.RadioButton380.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton380.TabIndex = 1
        Me.RadioButton380.TabStop = True
        Me.RadioButton380.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton380.Text = "2.加算Ⅰ"
        Me.RadioButton380.UseVisualStyleBackColor = True
        '
        'RadioButton381
        '
        Me.RadioButton381.AutoSize = True
        Me.RadioButton381.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton381.Name = "RadioButton381"
        Me.RadioButton381.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton381.TabIndex = 0
        Me.RadioButton381.TabStop = True
        Me.RadioButton381.Tag = "詳細_短期老健_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton381.Text = "1.なし"
        Me.RadioButton381.UseVisualStyleBackColor = True
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(16, 280)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(138, 12)
        Me.Label262.TabIndex = 76
        Me.Label262.Text = "サービス提供体制強化加算"
        '
        'Panel166
        '
        Me.Panel166.Controls.Add(Me.RadioButton115)
        Me.Panel166.Controls.Add(Me.RadioButton377)
        Me.Panel166.Location = New System.Drawing.Point(178, 195)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(297, 20)
        Me.Panel166.TabIndex = 75
        '
        'RadioButton115
        '
        Me.RadioButton115.AutoSize = True
        Me.RadioButton115.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton115.Name = "RadioButton115"
        Me.RadioButton115.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton115.TabIndex = 1
        Me.RadioButton115.TabStop = True
        Me.RadioButton115.Tag = "詳細_短期老健_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton115.Text = "2.あり"
        Me.RadioButton115.UseVisualStyleBackColor = True
        '
        'RadioButton377
        '
        Me.RadioButton377.AutoSize = True
        Me.RadioButton377.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton377.Name = "RadioButton377"
        Me.RadioButton377.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton377.TabIndex = 0
        Me.RadioButton377.TabStop = True
        Me.RadioButton377.Tag = "詳細_短期老健_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton377.Text = "1.なし"
        Me.RadioButton377.UseVisualStyleBackColor = True
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(16, 200)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(161, 12)
        Me.Label261.TabIndex = 74
        Me.Label261.Text = "若年性認知症利用者受入加算"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(16, 220)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 50
        Me.Label55.Text = "送迎体制"
        '
        'Panel165
        '
        Me.Panel165.Controls.Add(Me.RadioButton375)
        Me.Panel165.Controls.Add(Me.RadioButton376)
        Me.Panel165.Location = New System.Drawing.Point(178, 95)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(297, 20)
        Me.Panel165.TabIndex = 56
        '
        'RadioButton375
        '
        Me.RadioButton375.AutoSize = True
        Me.RadioButton375.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton375.Name = "RadioButton375"
        Me.RadioButton375.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton375.TabIndex = 1
        Me.RadioButton375.TabStop = True
        Me.RadioButton375.Tag = "詳細_短期老健_夜勤職員配置加算,varchar,50,2.あり"
        Me.RadioButton375.Text = "2.あり"
        Me.RadioButton375.UseVisualStyleBackColor = True
        '
        'RadioButton376
        '
        Me.RadioButton376.AutoSize = True
        Me.RadioButton376.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton376.Name = "RadioButton376"
        Me.RadioButton376.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton376.TabIndex = 0
        Me.RadioButton376.TabStop = True
        Me.RadioButton376.Tag = "詳細_短期老健_夜勤職員配置加算,varchar,50,1.なし"
        Me.RadioButton376.Text = "1.なし"
        Me.RadioButton376.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.RadioButton122)
        Me.Panel32.Controls.Add(Me.RadioButton123)
        Me.Panel32.Location = New System.Drawing.Point(178, 215)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(297, 20)
        Me.Panel32.TabIndex = 55
        '
        'RadioButton122
        '
        Me.RadioButton122.AutoSize = True
        Me.RadioButton122.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton122.Name = "RadioButton122"
        Me.RadioButton122.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton122.TabIndex = 1
        Me.RadioButton122.TabStop = True
        Me.RadioButton122.Tag = "詳細_短期老健_送迎体制,varchar,50,2.対応可"
        Me.RadioButton122.Text = "2.対応可"
        Me.RadioButton122.UseVisualStyleBackColor = True
        '
        'RadioButton123
        '
        Me.RadioButton123.AutoSize = True
        Me.RadioButton123.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton123.Name = "RadioButton123"
        Me.RadioButton123.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton123.TabIndex = 0
        Me.RadioButton123.TabStop = True
        Me.RadioButton123.Tag = "詳細_短期老健_送迎体制,varchar,50,1.対応不可"
        Me.RadioButton123.Text = "1.対応不可"
        Me.RadioButton123.UseVisualStyleBackColor = True
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(16, 100)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(101, 12)
        Me.Label260.TabIndex = 55
        Me.Label260.Text = "夜勤職員配置加算"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RadioButton203)
        Me.Panel12.Controls.Add(Me.RadioButton43)
        Me.Panel12.Controls.Add(Me.RadioButton25)
        Me.Panel12.Controls.Add(Me.RadioButton26)
        Me.Panel12.Location = New System.Drawing.Point(178, 135)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(420, 20)
        Me.Panel12.TabIndex = 71
        '
        'RadioButton203
        '
        Me.RadioButton203.AutoSize = True
        Me.RadioButton203.Location = New System.Drawing.Point(355, 2)
        Me.RadioButton203.Name = "RadioButton203"
        Me.RadioButton203.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton203.TabIndex = 3
        Me.RadioButton203.TabStop = True
        Me.RadioButton203.Tag = "詳細_短期老健_リハビリ提供体制,varchar,50,4.なし"
        Me.RadioButton203.Text = "4.なし"
        Me.RadioButton203.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(62, 16)
        Me.RadioButton43.TabIndex = 2
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "詳細_短期老健_リハビリ提供体制,varchar,50,3.その他"
        Me.RadioButton43.Text = "3.その他"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(133, 3)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(115, 16)
        Me.RadioButton25.TabIndex = 1
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "詳細_短期老健_リハビリ提供体制,varchar,50,2.精神科作業療法"
        Me.RadioButton25.Text = "2.精神科作業療法"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "詳細_短期老健_リハビリ提供体制,varchar,50,1.言語聴覚療法"
        Me.RadioButton26.Text = "1.言語聴覚療法"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 140)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 12)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "リハビリ提供体制"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.RadioButton35)
        Me.Panel13.Controls.Add(Me.RadioButton42)
        Me.Panel13.Location = New System.Drawing.Point(178, 255)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(297, 20)
        Me.Panel13.TabIndex = 73
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton35.TabIndex = 1
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "詳細_短期老健_療養体制維持特別加算,varchar,50,2.あり"
        Me.RadioButton35.Text = "2.あり"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton42.TabIndex = 0
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "詳細_短期老健_療養体制維持特別加算,varchar,50,1.なし"
        Me.RadioButton42.Text = "1.なし"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 260)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 12)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = "療養体制維持特別加算"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.radio短期老健_ユニットケア体制_2)
        Me.Panel25.Controls.Add(Me.radio短期老健_ユニットケア体制_1)
        Me.Panel25.Location = New System.Drawing.Point(178, 75)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(297, 20)
        Me.Panel25.TabIndex = 59
        '
        'radio短期老健_ユニットケア体制_2
        '
        Me.radio短期老健_ユニットケア体制_2.AutoSize = True
        Me.radio短期老健_ユニットケア体制_2.Location = New System.Drawing.Point(93, 3)
        Me.radio短期老健_ユニットケア体制_2.Name = "radio短期老健_ユニットケア体制_2"
        Me.radio短期老健_ユニットケア体制_2.Size = New System.Drawing.Size(67, 16)
        Me.radio短期老健_ユニットケア体制_2.TabIndex = 1
        Me.radio短期老健_ユニットケア体制_2.TabStop = True
        Me.radio短期老健_ユニットケア体制_2.Tag = "詳細_短期老健_ユニットケア体制,varchar,50,2.対応可"
        Me.radio短期老健_ユニットケア体制_2.Text = "2.対応可"
        Me.radio短期老健_ユニットケア体制_2.UseVisualStyleBackColor = True
        '
        'radio短期老健_ユニットケア体制_1
        '
        Me.radio短期老健_ユニットケア体制_1.AutoSize = True
        Me.radio短期老健_ユニットケア体制_1.Location = New System.Drawing.Point(3, 3)
        Me.radio短期老健_ユニットケア体制_1.Name = "radio短期老健_ユニットケア体制_1"
        Me.radio短期老健_ユニットケア体制_1.Size = New System.Drawing.Size(79, 16)
        Me.radio短期老健_ユニットケア体制_1.TabIndex = 0
        Me.radio短期老健_ユニットケア体制_1.TabStop = True
        Me.radio短期老健_ユニットケア体制_1.Tag = "詳細_短期老健_ユニットケア体制,varchar,50,1.対応不可"
        Me.radio短期老健_ユニットケア体制_1.Text = "1.対応不可"
        Me.radio短期老健_ユニットケア体制_1.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.RadioButton111)
        Me.Panel26.Controls.Add(Me.RadioButton112)
        Me.Panel26.Location = New System.Drawing.Point(178, 115)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(297, 20)
        Me.Panel26.TabIndex = 58
        '
        'RadioButton111
        '
        Me.RadioButton111.AutoSize = True
        Me.RadioButton111.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton111.TabIndex = 1
        Me.RadioButton111.TabStop = True
        Me.RadioButton111.Tag = "詳細_H15_短期老健_リハ強化,varchar,50,2.あり"
        Me.RadioButton111.Text = "2.あり"
        Me.RadioButton111.UseVisualStyleBackColor = True
        '
        'RadioButton112
        '
        Me.RadioButton112.AutoSize = True
        Me.RadioButton112.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton112.Name = "RadioButton112"
        Me.RadioButton112.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton112.TabIndex = 0
        Me.RadioButton112.TabStop = True
        Me.RadioButton112.Tag = "詳細_H15_短期老健_リハ強化,varchar,50,1.なし"
        Me.RadioButton112.Text = "1.なし"
        Me.RadioButton112.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.radio短期老健_認知症ケア加算_2)
        Me.Panel28.Controls.Add(Me.radio短期老健_認知症ケア加算_1)
        Me.Panel28.Location = New System.Drawing.Point(178, 175)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(297, 20)
        Me.Panel28.TabIndex = 57
        '
        'radio短期老健_認知症ケア加算_2
        '
        Me.radio短期老健_認知症ケア加算_2.AutoSize = True
        Me.radio短期老健_認知症ケア加算_2.Location = New System.Drawing.Point(93, 3)
        Me.radio短期老健_認知症ケア加算_2.Name = "radio短期老健_認知症ケア加算_2"
        Me.radio短期老健_認知症ケア加算_2.Size = New System.Drawing.Size(49, 16)
        Me.radio短期老健_認知症ケア加算_2.TabIndex = 1
        Me.radio短期老健_認知症ケア加算_2.TabStop = True
        Me.radio短期老健_認知症ケア加算_2.Tag = "詳細_短期老健_認知症ケア加算,varchar,50,2.あり"
        Me.radio短期老健_認知症ケア加算_2.Text = "2.あり"
        Me.radio短期老健_認知症ケア加算_2.UseVisualStyleBackColor = True
        '
        'radio短期老健_認知症ケア加算_1
        '
        Me.radio短期老健_認知症ケア加算_1.AutoSize = True
        Me.radio短期老健_認知症ケア加算_1.Location = New System.Drawing.Point(3, 3)
        Me.radio短期老健_認知症ケア加算_1.Name = "radio短期老健_認知症ケア加算_1"
        Me.radio短期老健_認知症ケア加算_1.Size = New System.Drawing.Size(50, 16)
        Me.radio短期老健_認知症ケア加算_1.TabIndex = 0
        Me.radio短期老健_認知症ケア加算_1.TabStop = True
        Me.radio短期老健_認知症ケア加算_1.Tag = "詳細_短期老健_認知症ケア加算,varchar,50,1.なし"
        Me.radio短期老健_認知症ケア加算_1.Text = "1.なし"
        Me.radio短期老健_認知症ケア加算_1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton100)
        Me.Panel3.Controls.Add(Me.RadioButton23)
        Me.Panel3.Controls.Add(Me.RadioButton24)
        Me.Panel3.Location = New System.Drawing.Point(178, 235)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(385, 20)
        Me.Panel3.TabIndex = 69
        '
        'RadioButton100
        '
        Me.RadioButton100.AutoSize = True
        Me.RadioButton100.Location = New System.Drawing.Point(317, 3)
        Me.RadioButton100.Name = "RadioButton100"
        Me.RadioButton100.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton100.TabIndex = 2
        Me.RadioButton100.TabStop = True
        Me.RadioButton100.Tag = "詳細_短期老健_特別療養費加算項目,varchar,50,3.なし"
        Me.RadioButton100.Text = "3.なし"
        Me.RadioButton100.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(103, 16)
        Me.RadioButton23.TabIndex = 1
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "詳細_短期老健_特別療養費加算項目,varchar,50,2.薬剤管理指導"
        Me.RadioButton23.Text = "2.薬剤管理指導"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(151, 16)
        Me.RadioButton24.TabIndex = 0
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "詳細_短期老健_特別療養費加算項目,varchar,50,1.重症皮膚潰瘍指導管理"
        Me.RadioButton24.Text = "1.重度皮膚潰瘍指導管理"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.RadioButton116)
        Me.Panel30.Controls.Add(Me.RadioButton117)
        Me.Panel30.Location = New System.Drawing.Point(178, 155)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(297, 20)
        Me.Panel30.TabIndex = 56
        '
        'RadioButton116
        '
        Me.RadioButton116.AutoSize = True
        Me.RadioButton116.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton116.Name = "RadioButton116"
        Me.RadioButton116.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton116.TabIndex = 1
        Me.RadioButton116.TabStop = True
        Me.RadioButton116.Tag = "詳細_短期老健_療養食加算,varchar,50,2.あり"
        Me.RadioButton116.Text = "2.あり"
        Me.RadioButton116.UseVisualStyleBackColor = True
        '
        'RadioButton117
        '
        Me.RadioButton117.AutoSize = True
        Me.RadioButton117.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton117.Name = "RadioButton117"
        Me.RadioButton117.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton117.TabIndex = 0
        Me.RadioButton117.TabStop = True
        Me.RadioButton117.Tag = "詳細_短期老健_療養食加算,varchar,50,1.なし"
        Me.RadioButton117.Text = "1.なし"
        Me.RadioButton117.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 12)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "特別療養費加算項目"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(16, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(81, 12)
        Me.Label50.TabIndex = 54
        Me.Label50.Text = "ユニットケア体制"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(16, 120)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(85, 12)
        Me.Label51.TabIndex = 53
        Me.Label51.Text = "リハビリ機能強化"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(16, 180)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(83, 12)
        Me.Label53.TabIndex = 52
        Me.Label53.Text = "認知症ケア加算"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(16, 160)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 12)
        Me.Label54.TabIndex = 51
        Me.Label54.Text = "療養食加算"
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.RadioButton374)
        Me.Panel37.Controls.Add(Me.RadioButton137)
        Me.Panel37.Controls.Add(Me.RadioButton138)
        Me.Panel37.Controls.Add(Me.RadioButton139)
        Me.Panel37.Controls.Add(Me.RadioButton140)
        Me.Panel37.Controls.Add(Me.RadioButton141)
        Me.Panel37.Controls.Add(Me.RadioButton142)
        Me.Panel37.Location = New System.Drawing.Point(178, 35)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(356, 40)
        Me.Panel37.TabIndex = 49
        '
        'RadioButton374
        '
        Me.RadioButton374.AutoSize = True
        Me.RadioButton374.Location = New System.Drawing.Point(183, 22)
        Me.RadioButton374.Name = "RadioButton374"
        Me.RadioButton374.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton374.TabIndex = 8
        Me.RadioButton374.TabStop = True
        Me.RadioButton374.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,7.言語聴覚士"
        Me.RadioButton374.Text = "7.言語聴覚士"
        Me.RadioButton374.UseVisualStyleBackColor = True
        '
        'RadioButton137
        '
        Me.RadioButton137.AutoSize = True
        Me.RadioButton137.Location = New System.Drawing.Point(93, 21)
        Me.RadioButton137.Name = "RadioButton137"
        Me.RadioButton137.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton137.TabIndex = 7
        Me.RadioButton137.TabStop = True
        Me.RadioButton137.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,6.作業療法士"
        Me.RadioButton137.Text = "6.作業療法士"
        Me.RadioButton137.UseVisualStyleBackColor = True
        '
        'RadioButton138
        '
        Me.RadioButton138.AutoSize = True
        Me.RadioButton138.Location = New System.Drawing.Point(3, 20)
        Me.RadioButton138.Name = "RadioButton138"
        Me.RadioButton138.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton138.TabIndex = 6
        Me.RadioButton138.TabStop = True
        Me.RadioButton138.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,5.理学療法士"
        Me.RadioButton138.Text = "5.理学療法士"
        Me.RadioButton138.UseVisualStyleBackColor = True
        '
        'RadioButton139
        '
        Me.RadioButton139.AutoSize = True
        Me.RadioButton139.Location = New System.Drawing.Point(273, 3)
        Me.RadioButton139.Name = "RadioButton139"
        Me.RadioButton139.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton139.TabIndex = 3
        Me.RadioButton139.TabStop = True
        Me.RadioButton139.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,4.介護職員"
        Me.RadioButton139.Text = "4.介護職員"
        Me.RadioButton139.UseVisualStyleBackColor = True
        '
        'RadioButton140
        '
        Me.RadioButton140.AutoSize = True
        Me.RadioButton140.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton140.Name = "RadioButton140"
        Me.RadioButton140.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton140.TabIndex = 2
        Me.RadioButton140.TabStop = True
        Me.RadioButton140.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,3.看護職員"
        Me.RadioButton140.Text = "3.看護職員"
        Me.RadioButton140.UseVisualStyleBackColor = True
        '
        'RadioButton141
        '
        Me.RadioButton141.AutoSize = True
        Me.RadioButton141.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton141.Name = "RadioButton141"
        Me.RadioButton141.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton141.TabIndex = 1
        Me.RadioButton141.TabStop = True
        Me.RadioButton141.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,2.医師"
        Me.RadioButton141.Text = "2.医師"
        Me.RadioButton141.UseVisualStyleBackColor = True
        '
        'RadioButton142
        '
        Me.RadioButton142.AutoSize = True
        Me.RadioButton142.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton142.Name = "RadioButton142"
        Me.RadioButton142.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton142.TabIndex = 0
        Me.RadioButton142.TabStop = True
        Me.RadioButton142.Tag = "詳細_H15_短期老健_職員欠員,varchar,50,1.なし"
        Me.RadioButton142.Text = "1.なし"
        Me.RadioButton142.UseVisualStyleBackColor = True
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.RadioButton143)
        Me.Panel38.Controls.Add(Me.RadioButton144)
        Me.Panel38.Location = New System.Drawing.Point(178, 15)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(297, 20)
        Me.Panel38.TabIndex = 9
        '
        'RadioButton143
        '
        Me.RadioButton143.AutoSize = True
        Me.RadioButton143.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton143.Name = "RadioButton143"
        Me.RadioButton143.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton143.TabIndex = 1
        Me.RadioButton143.Tag = "詳細_短期老健_夜間勤務条件,varchar,25,2.減算型"
        Me.RadioButton143.Text = "2.減算型"
        Me.RadioButton143.UseVisualStyleBackColor = True
        '
        'RadioButton144
        '
        Me.RadioButton144.AutoSize = True
        Me.RadioButton144.Checked = True
        Me.RadioButton144.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton144.Name = "RadioButton144"
        Me.RadioButton144.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton144.TabIndex = 0
        Me.RadioButton144.TabStop = True
        Me.RadioButton144.Tag = "詳細_短期老健_夜間勤務条件,varchar,25,1.基準型"
        Me.RadioButton144.Text = "1.基準型"
        Me.RadioButton144.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(16, 40)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(148, 12)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "職員の欠員による減算の状況"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(16, 20)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(101, 12)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "夜間勤務条件基準"
        '
        'grp25_予防短期老健
        '
        Me.grp25_予防短期老健.Controls.Add(Me.GroupBox54)
        Me.grp25_予防短期老健.Controls.Add(Me.GroupBox12)
        Me.grp25_予防短期老健.Controls.Add(Me.GroupBox13)
        Me.grp25_予防短期老健.Location = New System.Drawing.Point(3, 25)
        Me.grp25_予防短期老健.Name = "grp25_予防短期老健"
        Me.grp25_予防短期老健.Size = New System.Drawing.Size(915, 333)
        Me.grp25_予防短期老健.TabIndex = 101
        Me.grp25_予防短期老健.TabStop = False
        Me.grp25_予防短期老健.Text = "25.介護予防短期入所老健"
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.RadioButton492)
        Me.GroupBox54.Controls.Add(Me.RadioButton493)
        Me.GroupBox54.Location = New System.Drawing.Point(6, 164)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(122, 77)
        Me.GroupBox54.TabIndex = 80
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "人員区分"
        '
        'RadioButton492
        '
        Me.RadioButton492.AutoSize = True
        Me.RadioButton492.Location = New System.Drawing.Point(14, 47)
        Me.RadioButton492.Name = "RadioButton492"
        Me.RadioButton492.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton492.TabIndex = 9
        Me.RadioButton492.TabStop = True
        Me.RadioButton492.Tag = "詳細_介護予防短期老健_人員区分,varchar,50,2.在宅強化型"
        Me.RadioButton492.Text = "2.在宅強化型"
        Me.RadioButton492.UseVisualStyleBackColor = True
        '
        'RadioButton493
        '
        Me.RadioButton493.AutoSize = True
        Me.RadioButton493.Location = New System.Drawing.Point(14, 22)
        Me.RadioButton493.Name = "RadioButton493"
        Me.RadioButton493.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton493.TabIndex = 0
        Me.RadioButton493.TabStop = True
        Me.RadioButton493.Tag = "詳細_介護予防短期老健_人員区分,varchar,50,1.従来型"
        Me.RadioButton493.Text = "1.従来型"
        Me.RadioButton493.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.radio介護予防短期老健_施設区分_8)
        Me.GroupBox12.Controls.Add(Me.radio介護予防短期老健_施設区分_7)
        Me.GroupBox12.Controls.Add(Me.radio介護予防短期老健_施設区分_6)
        Me.GroupBox12.Controls.Add(Me.radio介護予防短期老健_施設区分_5)
        Me.GroupBox12.Controls.Add(Me.radio介護予防短期老健_施設区分_2)
        Me.GroupBox12.Controls.Add(Me.radio介護予防短期老健_施設区分_1)
        Me.GroupBox12.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(237, 133)
        Me.GroupBox12.TabIndex = 40
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "施設等の区分"
        '
        'radio介護予防短期老健_施設区分_8
        '
        Me.radio介護予防短期老健_施設区分_8.AutoSize = True
        Me.radio介護予防短期老健_施設区分_8.Location = New System.Drawing.Point(16, 105)
        Me.radio介護予防短期老健_施設区分_8.Name = "radio介護予防短期老健_施設区分_8"
        Me.radio介護予防短期老健_施設区分_8.Size = New System.Drawing.Size(197, 16)
        Me.radio介護予防短期老健_施設区分_8.TabIndex = 12
        Me.radio介護予防短期老健_施設区分_8.TabStop = True
        Me.radio介護予防短期老健_施設区分_8.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,8.ユニット型介護老人保健施設（Ⅲ）"
        Me.radio介護予防短期老健_施設区分_8.Text = "8.ユニット型介護老人保健施設（Ⅲ）"
        Me.radio介護予防短期老健_施設区分_8.UseVisualStyleBackColor = True
        '
        'radio介護予防短期老健_施設区分_7
        '
        Me.radio介護予防短期老健_施設区分_7.AutoSize = True
        Me.radio介護予防短期老健_施設区分_7.Location = New System.Drawing.Point(16, 88)
        Me.radio介護予防短期老健_施設区分_7.Name = "radio介護予防短期老健_施設区分_7"
        Me.radio介護予防短期老健_施設区分_7.Size = New System.Drawing.Size(151, 16)
        Me.radio介護予防短期老健_施設区分_7.TabIndex = 11
        Me.radio介護予防短期老健_施設区分_7.TabStop = True
        Me.radio介護予防短期老健_施設区分_7.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,7.介護老人保健施設（Ⅲ）"
        Me.radio介護予防短期老健_施設区分_7.Text = "7.介護老人保健施設（Ⅲ）"
        Me.radio介護予防短期老健_施設区分_7.UseVisualStyleBackColor = True
        '
        'radio介護予防短期老健_施設区分_6
        '
        Me.radio介護予防短期老健_施設区分_6.AutoSize = True
        Me.radio介護予防短期老健_施設区分_6.Location = New System.Drawing.Point(16, 71)
        Me.radio介護予防短期老健_施設区分_6.Name = "radio介護予防短期老健_施設区分_6"
        Me.radio介護予防短期老健_施設区分_6.Size = New System.Drawing.Size(197, 16)
        Me.radio介護予防短期老健_施設区分_6.TabIndex = 10
        Me.radio介護予防短期老健_施設区分_6.TabStop = True
        Me.radio介護予防短期老健_施設区分_6.Tag = "詳細_介護予防短期老健_施設区分,varchar,50,6.ユニット型介護老人保健施設（Ⅱ）"
        Me.radio介護予防短期老健_施設区分_6.Text = "6.ユニット型介護老人保健施設（Ⅱ）"
        Me.radio介護予防短期老健_施設区分_6.UseVisualStyleBackColor = True
        '
        'radio介護予防短期老健_施設区分_5
        '
        Me.radio介護予防短期老健_施設区分_5.AutoSize = True
    End Sub
End Class
