Option Strict Off
Option Explicit On

Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()

        '
        'RadioButton524
        '
        RadioButton524.Name = "RadioButton524"
        Me.RadioButton524.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton524.TabIndex = 4
        Me.RadioButton524.TabStop = True
        Me.RadioButton524.Tag = "詳細_介護予防訪問入浴_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton524.Text = "2.あり"
        Me.RadioButton524.UseVisualStyleBackColor = True
        '
        'RadioButton525
        '
        Me.RadioButton525.AutoSize = True
        Me.RadioButton525.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton525.Name = "RadioButton525"
        Me.RadioButton525.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton525.TabIndex = 3
        Me.RadioButton525.TabStop = True
        Me.RadioButton525.Tag = "詳細_介護予防訪問入浴_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton525.Text = "1.なし"
        Me.RadioButton525.UseVisualStyleBackColor = True
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(15, 20)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(175, 12)
        Me.Label346.TabIndex = 39
        Me.Label346.Text = "同一建物に居住する利用者の減算"
        '
        'Panel128
        '
        Me.Panel128.Controls.Add(Me.RadioButton69)
        Me.Panel128.Controls.Add(Me.RadioButton70)
        Me.Panel128.Location = New System.Drawing.Point(195, 95)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(297, 20)
        Me.Panel128.TabIndex = 28
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton69.TabIndex = 1
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Tag = "詳細_介護予防訪問入浴_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton69.Text = "2.あり"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton70.TabIndex = 0
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Tag = "詳細_介護予防訪問入浴_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton70.Text = "1.なし"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(15, 100)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(138, 12)
        Me.Label224.TabIndex = 27
        Me.Label224.Text = "サービス提供体制強化加算"
        '
        'Panel129
        '
        Me.Panel129.Controls.Add(Me.RadioButton71)
        Me.Panel129.Controls.Add(Me.RadioButton72)
        Me.Panel129.Location = New System.Drawing.Point(195, 75)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(297, 20)
        Me.Panel129.TabIndex = 26
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton71.TabIndex = 1
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Tag = "詳細_介護予防訪問入浴_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton71.Text = "2.該当"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton72.TabIndex = 0
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Tag = "詳細_介護予防訪問入浴_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton72.Text = "1.非該当"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(15, 80)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(121, 12)
        Me.Label225.TabIndex = 25
        Me.Label225.Text = "中山間地域加算(規模)"
        '
        'Panel130
        '
        Me.Panel130.Controls.Add(Me.RadioButton73)
        Me.Panel130.Controls.Add(Me.RadioButton74)
        Me.Panel130.Location = New System.Drawing.Point(195, 55)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(297, 20)
        Me.Panel130.TabIndex = 24
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton73.TabIndex = 1
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "詳細_介護予防訪問入浴_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton73.Text = "2.該当"
        Me.RadioButton73.UseVisualStyleBackColor = True
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton74.TabIndex = 0
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "詳細_介護予防訪問入浴_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton74.Text = "1.非該当"
        Me.RadioButton74.UseVisualStyleBackColor = True
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(15, 60)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(121, 12)
        Me.Label226.TabIndex = 23
        Me.Label226.Text = "中山間地域加算(地域)"
        '
        'Panel80
        '
        Me.Panel80.Controls.Add(Me.RadioButton267)
        Me.Panel80.Controls.Add(Me.RadioButton268)
        Me.Panel80.Location = New System.Drawing.Point(195, 35)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(297, 20)
        Me.Panel80.TabIndex = 16
        '
        'RadioButton267
        '
        Me.RadioButton267.AutoSize = True
        Me.RadioButton267.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton267.Name = "RadioButton267"
        Me.RadioButton267.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton267.TabIndex = 1
        Me.RadioButton267.TabStop = True
        Me.RadioButton267.Tag = "詳細_介護予防訪問入浴_特別地域,varchar,10,2.あり"
        Me.RadioButton267.Text = "2.あり"
        Me.RadioButton267.UseVisualStyleBackColor = True
        '
        'RadioButton268
        '
        Me.RadioButton268.AutoSize = True
        Me.RadioButton268.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton268.Name = "RadioButton268"
        Me.RadioButton268.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton268.TabIndex = 0
        Me.RadioButton268.TabStop = True
        Me.RadioButton268.Tag = "詳細_介護予防訪問入浴_特別地域,varchar,10,1.なし"
        Me.RadioButton268.Text = "1.なし"
        Me.RadioButton268.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(15, 40)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(77, 12)
        Me.Label98.TabIndex = 8
        Me.Label98.Text = "特別地域加算"
        '
        'grp61_予防訪問介護
        '
        Me.grp61_予防訪問介護.Controls.Add(Me.GroupBox26)
        Me.grp61_予防訪問介護.Controls.Add(Me.GroupBox55)
        Me.grp61_予防訪問介護.Location = New System.Drawing.Point(3, 25)
        Me.grp61_予防訪問介護.Name = "grp61_予防訪問介護"
        Me.grp61_予防訪問介護.Size = New System.Drawing.Size(915, 173)
        Me.grp61_予防訪問介護.TabIndex = 111
        Me.grp61_予防訪問介護.TabStop = False
        Me.grp61_予防訪問介護.Text = "61.介護予防訪問介護"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Panel213)
        Me.GroupBox26.Controls.Add(Me.Panel135)
        Me.GroupBox26.Controls.Add(Me.Label343)
        Me.GroupBox26.Controls.Add(Me.Label231)
        Me.GroupBox26.Controls.Add(Me.Panel214)
        Me.GroupBox26.Controls.Add(Me.Panel136)
        Me.GroupBox26.Controls.Add(Me.Label345)
        Me.GroupBox26.Controls.Add(Me.Panel215)
        Me.GroupBox26.Controls.Add(Me.Label232)
        Me.GroupBox26.Controls.Add(Me.Label344)
        Me.GroupBox26.Controls.Add(Me.Panel138)
        Me.GroupBox26.Controls.Add(Me.Label234)
        Me.GroupBox26.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(634, 145)
        Me.GroupBox26.TabIndex = 26
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "その他該当する体制等"
        '
        'Panel213
        '
        Me.Panel213.Controls.Add(Me.RadioButton514)
        Me.Panel213.Controls.Add(Me.RadioButton515)
        Me.Panel213.Controls.Add(Me.RadioButton516)
        Me.Panel213.Controls.Add(Me.RadioButton517)
        Me.Panel213.Location = New System.Drawing.Point(191, 115)
        Me.Panel213.Name = "Panel213"
        Me.Panel213.Size = New System.Drawing.Size(430, 20)
        Me.Panel213.TabIndex = 38
        '
        'RadioButton514
        '
        Me.RadioButton514.AutoSize = True
        Me.RadioButton514.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton514.Name = "RadioButton514"
        Me.RadioButton514.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton514.TabIndex = 8
        Me.RadioButton514.TabStop = True
        Me.RadioButton514.Tag = "詳細_介護予防訪問介護_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton514.Text = "4.加算Ⅲ"
        Me.RadioButton514.UseVisualStyleBackColor = True
        '
        'RadioButton515
        '
        Me.RadioButton515.AutoSize = True
        Me.RadioButton515.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton515.Name = "RadioButton515"
        Me.RadioButton515.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton515.TabIndex = 7
        Me.RadioButton515.TabStop = True
        Me.RadioButton515.Tag = "詳細_介護予防訪問介護_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton515.Text = "3.加算Ⅱ"
        Me.RadioButton515.UseVisualStyleBackColor = True
        '
        'RadioButton516
        '
        Me.RadioButton516.AutoSize = True
        Me.RadioButton516.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton516.Name = "RadioButton516"
        Me.RadioButton516.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton516.TabIndex = 6
        Me.RadioButton516.TabStop = True
        Me.RadioButton516.Tag = "詳細_介護予防訪問介護_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton516.Text = "2.加算Ⅰ"
        Me.RadioButton516.UseVisualStyleBackColor = True
        '
        'RadioButton517
        '
        Me.RadioButton517.AutoSize = True
        Me.RadioButton517.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton517.Name = "RadioButton517"
        Me.RadioButton517.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton517.TabIndex = 5
        Me.RadioButton517.TabStop = True
        Me.RadioButton517.Tag = "詳細_介護予防訪問介護_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton517.Text = "1.なし"
        Me.RadioButton517.UseVisualStyleBackColor = True
        '
        'Panel135
        '
        Me.Panel135.Controls.Add(Me.RadioButton83)
        Me.Panel135.Controls.Add(Me.RadioButton84)
        Me.Panel135.Location = New System.Drawing.Point(191, 95)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(297, 20)
        Me.Panel135.TabIndex = 24
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton83.TabIndex = 1
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "詳細_介護予防訪問介護_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton83.Text = "2.該当"
        Me.RadioButton83.UseVisualStyleBackColor = True
        '
        'RadioButton84
        '
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton84.TabIndex = 0
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Tag = "詳細_介護予防訪問介護_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton84.Text = "1.非該当"
        Me.RadioButton84.UseVisualStyleBackColor = True
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(15, 120)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(125, 12)
        Me.Label343.TabIndex = 37
        Me.Label343.Text = "介護職員処遇改善加算"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(15, 100)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(121, 12)
        Me.Label231.TabIndex = 23
        Me.Label231.Text = "中山間地域加算(規模)"
        '
        'Panel214
        '
        Me.Panel214.Controls.Add(Me.RadioButton518)
        Me.Panel214.Controls.Add(Me.RadioButton519)
        Me.Panel214.Location = New System.Drawing.Point(191, 15)
        Me.Panel214.Name = "Panel214"
        Me.Panel214.Size = New System.Drawing.Size(297, 20)
        Me.Panel214.TabIndex = 36
        '
        'RadioButton518
        '
        Me.RadioButton518.AutoSize = True
        Me.RadioButton518.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton518.Name = "RadioButton518"
        Me.RadioButton518.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton518.TabIndex = 4
        Me.RadioButton518.TabStop = True
        Me.RadioButton518.Tag = "詳細_介護予防訪問介護_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton518.Text = "2.あり"
        Me.RadioButton518.UseVisualStyleBackColor = True
        '
        'RadioButton519
        '
        Me.RadioButton519.AutoSize = True
        Me.RadioButton519.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton519.Name = "RadioButton519"
        Me.RadioButton519.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton519.TabIndex = 3
        Me.RadioButton519.TabStop = True
        Me.RadioButton519.Tag = "詳細_介護予防訪問介護_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton519.Text = "1.なし"
        Me.RadioButton519.UseVisualStyleBackColor = True
        '
        'Panel136
        '
        Me.Panel136.Controls.Add(Me.RadioButton87)
        Me.Panel136.Controls.Add(Me.RadioButton88)
        Me.Panel136.Location = New System.Drawing.Point(191, 75)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(297, 20)
        Me.Panel136.TabIndex = 22
        '
        'RadioButton87
        '
        Me.RadioButton87.AutoSize = True
        Me.RadioButton87.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton87.Name = "RadioButton87"
        Me.RadioButton87.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton87.TabIndex = 1
        Me.RadioButton87.TabStop = True
        Me.RadioButton87.Tag = "詳細_介護予防訪問介護_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton87.Text = "2.該当"
        Me.RadioButton87.UseVisualStyleBackColor = True
        '
        'RadioButton88
        '
        Me.RadioButton88.AutoSize = True
        Me.RadioButton88.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton88.Name = "RadioButton88"
        Me.RadioButton88.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton88.TabIndex = 0
        Me.RadioButton88.TabStop = True
        Me.RadioButton88.Tag = "詳細_介護予防訪問介護_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton88.Text = "1.非該当"
        Me.RadioButton88.UseVisualStyleBackColor = True
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(15, 60)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(126, 12)
        Me.Label345.TabIndex = 33
        Me.Label345.Text = "サービス提供責任者体制"
        '
        'Panel215
        '
        Me.Panel215.Controls.Add(Me.RadioButton520)
        Me.Panel215.Controls.Add(Me.RadioButton521)
        Me.Panel215.Location = New System.Drawing.Point(191, 55)
        Me.Panel215.Name = "Panel215"
        Me.Panel215.Size = New System.Drawing.Size(297, 20)
        Me.Panel215.TabIndex = 34
        '
        'RadioButton520
        '
        Me.RadioButton520.AutoSize = True
        Me.RadioButton520.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton520.Name = "RadioButton520"
        Me.RadioButton520.Size = New System.Drawing.Size(73, 16)
        Me.RadioButton520.TabIndex = 4
        Me.RadioButton520.TabStop = True
        Me.RadioButton520.Tag = "詳細_介護予防訪問介護_サービス提供責任者体制,varchar,10,2.減算あり"
        Me.RadioButton520.Text = "2.減算あり"
        Me.RadioButton520.UseVisualStyleBackColor = True
        '
        'RadioButton521
        '
        Me.RadioButton521.AutoSize = True
        Me.RadioButton521.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton521.Name = "RadioButton521"
        Me.RadioButton521.Size = New System.Drawing.Size(74, 16)
        Me.RadioButton521.TabIndex = 3
        Me.RadioButton521.TabStop = True
        Me.RadioButton521.Tag = "詳細_介護予防訪問介護_サービス提供責任者体制,varchar,10,1.減算なし"
        Me.RadioButton521.Text = "1.減算なし"
        Me.RadioButton521.UseVisualStyleBackColor = True
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(15, 80)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(121, 12)
        Me.Label232.TabIndex = 21
        Me.Label232.Text = "中山間地域加算(地域)"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(15, 20)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(175, 12)
        Me.Label344.TabIndex = 35
        Me.Label344.Text = "同一建物に居住する利用者の減算"
        '
        'Panel138
        '
        Me.Panel138.Controls.Add(Me.RadioButton109)
        Me.Panel138.Controls.Add(Me.RadioButton110)
        Me.Panel138.Location = New System.Drawing.Point(191, 35)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(297, 20)
        Me.Panel138.TabIndex = 16
        '
        'RadioButton109
        '
        Me.RadioButton109.AutoSize = True
        Me.RadioButton109.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton109.TabIndex = 4
        Me.RadioButton109.TabStop = True
        Me.RadioButton109.Tag = "詳細_介護予防訪問介護_特別地域,varchar,10,2.あり"
        Me.RadioButton109.Text = "2.あり"
        Me.RadioButton109.UseVisualStyleBackColor = True
        '
        'RadioButton110
        '
        Me.RadioButton110.AutoSize = True
        Me.RadioButton110.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton110.Name = "RadioButton110"
        Me.RadioButton110.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton110.TabIndex = 3
        Me.RadioButton110.TabStop = True
        Me.RadioButton110.Tag = "詳細_介護予防訪問介護_特別地域,varchar,10,1.なし"
        Me.RadioButton110.Text = "1.なし"
        Me.RadioButton110.UseVisualStyleBackColor = True
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(15, 40)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(77, 12)
        Me.Label234.TabIndex = 8
        Me.Label234.Text = "特別地域加算"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.Label108)
        Me.GroupBox55.Controls.Add(Me.Label109)
        Me.GroupBox55.Controls.Add(Me.TextBox16)
        Me.GroupBox55.Controls.Add(Me.Label110)
        Me.GroupBox55.Controls.Add(Me.ComboBox7)
        Me.GroupBox55.Controls.Add(Me.Label111)
        Me.GroupBox55.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox55.TabIndex = 25
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "割引率・適用条件"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(20, 55)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(50, 12)
        Me.Label108.TabIndex = 17
        Me.Label108.Text = "（コメント）"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(111, 20)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(11, 12)
        Me.Label109.TabIndex = 16
        Me.Label109.Text = "%"
        '
        'TextBox16
        '
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(75, 15)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(33, 19)
        Me.TextBox16.TabIndex = 15
        Me.TextBox16.Tag = "種類61_割引_介護予防訪問介護,varchar,10"
        Me.TextBox16.Text = "12.34"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(16, 20)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(41, 12)
        Me.Label110.TabIndex = 13
        Me.Label110.Text = "割引率"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox7.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox7.TabIndex = 12
        Me.ComboBox7.Tag = "種類61_コメント_介護予防訪問介護,varchar,100"
        Me.ComboBox7.Text = "1.なし"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(16, 40)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(53, 12)
        Me.Label111.TabIndex = 11
        Me.Label111.Text = "適用条件"
        '
        'grp39_介護予防短期痴呆共同
        '
        Me.grp39_介護予防短期痴呆共同.Controls.Add(Me.GroupBox57)
        Me.grp39_介護予防短期痴呆共同.Controls.Add(Me.GroupBox18)
        Me.grp39_介護予防短期痴呆共同.Controls.Add(Me.GroupBox22)
        Me.grp39_介護予防短期痴呆共同.Location = New System.Drawing.Point(3, 25)
        Me.grp39_介護予防短期痴呆共同.Name = "grp39_介護予防短期痴呆共同"
        Me.grp39_介護予防短期痴呆共同.Size = New System.Drawing.Size(915, 200)
        Me.grp39_介護予防短期痴呆共同.TabIndex = 124
        Me.grp39_介護予防短期痴呆共同.TabStop = False
        Me.grp39_介護予防短期痴呆共同.Text = "39.介護予防認知症対応型共同生活介護（短期利用型）"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.RadioButton506)
        Me.GroupBox57.Controls.Add(Me.RadioButton507)
        Me.GroupBox57.Location = New System.Drawing.Point(11, 20)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(110, 61)
        Me.GroupBox57.TabIndex = 96
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "施設等の区分"
        '
        'RadioButton506
        '
        Me.RadioButton506.AutoSize = True
        Me.RadioButton506.Location = New System.Drawing.Point(15, 17)
        Me.RadioButton506.Name = "RadioButton506"
        Me.RadioButton506.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton506.TabIndex = 4
        Me.RadioButton506.TabStop = True
        Me.RadioButton506.Tag = "詳細_介護予防短期痴呆共同_施設区分,varchar,50,1.Ⅰ型"
        Me.RadioButton506.Text = "1.Ⅰ型"
        Me.RadioButton506.UseVisualStyleBackColor = True
        '
        'RadioButton507
        '
        Me.RadioButton507.AutoSize = True
        Me.RadioButton507.Location = New System.Drawing.Point(15, 37)
        Me.RadioButton507.Name = "RadioButton507"
        Me.RadioButton507.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton507.TabIndex = 0
        Me.RadioButton507.TabStop = True
        Me.RadioButton507.Tag = "詳細_介護予防短期痴呆共同_施設区分,varchar,50,2.Ⅱ型"
        Me.RadioButton507.Text = "2.Ⅱ型"
        Me.RadioButton507.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label185)
        Me.GroupBox18.Controls.Add(Me.Label186)
        Me.GroupBox18.Controls.Add(Me.TextBox22)
        Me.GroupBox18.Controls.Add(Me.Label187)
        Me.GroupBox18.Controls.Add(Me.ComboBox15)
        Me.GroupBox18.Controls.Add(Me.Label188)
        Me.GroupBox18.Location = New System.Drawing.Point(9, 92)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox18.TabIndex = 24
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "割引率・適用条件"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(20, 55)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(50, 12)
        Me.Label185.TabIndex = 17
        Me.Label185.Text = "（コメント）"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(111, 20)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(11, 12)
        Me.Label186.TabIndex = 16
        Me.Label186.Text = "%"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(75, 15)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(33, 19)
        Me.TextBox22.TabIndex = 15
        Me.TextBox22.Tag = "種類39_割引_介護予防短期痴呆共同,varchar,10"
        Me.TextBox22.Text = "12.34"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(16, 20)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(41, 12)
        Me.Label187.TabIndex = 13
        Me.Label187.Text = "割引率"
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox15.TabIndex = 12
        Me.ComboBox15.Tag = "種類39_コメント_介護予防短期痴呆共同"
        Me.ComboBox15.Text = "1.なし"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(16, 40)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(53, 12)
        Me.Label188.TabIndex = 11
        Me.Label188.Text = "適用条件"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Panel179)
        Me.GroupBox22.Controls.Add(Me.Panel212)
        Me.GroupBox22.Controls.Add(Me.Label274)
        Me.GroupBox22.Controls.Add(Me.Label342)
        Me.GroupBox22.Controls.Add(Me.Panel180)
        Me.GroupBox22.Controls.Add(Me.Label275)
        Me.GroupBox22.Controls.Add(Me.Panel181)
        Me.GroupBox22.Controls.Add(Me.Label276)
        Me.GroupBox22.Controls.Add(Me.Panel182)
        Me.GroupBox22.Controls.Add(Me.Label277)
        Me.GroupBox22.Controls.Add(Me.Panel111)
        Me.GroupBox22.Controls.Add(Me.Label189)
        Me.GroupBox22.Controls.Add(Me.Panel112)
        Me.GroupBox22.Controls.Add(Me.Label190)
        Me.GroupBox22.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(634, 164)
        Me.GroupBox22.TabIndex = 21
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "その他該当する体制等"
        '
        'Panel179
        '
        Me.Panel179.Controls.Add(Me.RadioButton414)
        Me.Panel179.Controls.Add(Me.RadioButton415)
        Me.Panel179.Controls.Add(Me.RadioButton416)
        Me.Panel179.Controls.Add(Me.RadioButton417)
        Me.Panel179.Location = New System.Drawing.Point(178, 118)
        Me.Panel179.Name = "Panel179"
        Me.Panel179.Size = New System.Drawing.Size(385, 20)
        Me.Panel179.TabIndex = 101
        '
        'RadioButton414
        '
        Me.RadioButton414.AutoSize = True
        Me.RadioButton414.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton414.Name = "RadioButton414"
        Me.RadioButton414.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton414.TabIndex = 3
        Me.RadioButton414.TabStop = True
        Me.RadioButton414.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton414.Text = "4.加算Ⅲ"
        Me.RadioButton414.UseVisualStyleBackColor = True
        '
        'RadioButton415
        '
        Me.RadioButton415.AutoSize = True
        Me.RadioButton415.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton415.Name = "RadioButton415"
        Me.RadioButton415.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton415.TabIndex = 2
        Me.RadioButton415.TabStop = True
        Me.RadioButton415.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton415.Text = "3.加算Ⅱ"
        Me.RadioButton415.UseVisualStyleBackColor = True
        '
        'RadioButton416
        '
        Me.RadioButton416.AutoSize = True
        Me.RadioButton416.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton416.Name = "RadioButton416"
        Me.RadioButton416.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton416.TabIndex = 1
        Me.RadioButton416.TabStop = True
        Me.RadioButton416.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton416.Text = "2.加算Ⅰ"
        Me.RadioButton416.UseVisualStyleBackColor = True
        '
        'RadioButton417
        '
        Me.RadioButton417.AutoSize = True
        Me.RadioButton417.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton417.Name = "RadioButton417"
        Me.RadioButton417.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton417.TabIndex = 0
        Me.RadioButton417.TabStop = True
        Me.RadioButton417.Tag = "詳細_介護予防短期痴呆共同_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton417.Text = "1.なし"
        Me.RadioButton417.UseVisualStyleBackColor = True
        '
        'Panel212
        '
        Me.Panel212.Controls.Add(Me.RadioButton510)
        Me.Panel212.Controls.Add(Me.RadioButton511)
        Me.Panel212.Controls.Add(Me.RadioButton512)
        Me.Panel212.Controls.Add(Me.RadioButton513)
        Me.Panel212.Location = New System.Drawing.Point(178, 138)
        Me.Panel212.Name = "Panel212"
        Me.Panel212.Size = New System.Drawing.Size(347, 20)
        Me.Panel212.TabIndex = 98
        '
        'RadioButton510
        '
        Me.RadioButton510.AutoSize = True
        Me.RadioButton510.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton510.Name = "RadioButton510"
        Me.RadioButton510.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton510.TabIndex = 8
        Me.RadioButton510.TabStop = True
        Me.RadioButton510.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton510.Text = "4.加算Ⅲ"
        Me.RadioButton510.UseVisualStyleBackColor = True
        '
        'RadioButton511
        '
        Me.RadioButton511.AutoSize = True
        Me.RadioButton511.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton511.Name = "RadioButton511"
        Me.RadioButton511.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton511.TabIndex = 7
        Me.RadioButton511.TabStop = True
        Me.RadioButton511.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton511.Text = "3.加算Ⅱ"
        Me.RadioButton511.UseVisualStyleBackColor = True
        '
        'RadioButton512
        '
        Me.RadioButton512.AutoSize = True
        Me.RadioButton512.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton512.Name = "RadioButton512"
        Me.RadioButton512.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton512.TabIndex = 6
        Me.RadioButton512.TabStop = True
        Me.RadioButton512.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton512.Text = "2.加算Ⅰ"
        Me.RadioButton512.UseVisualStyleBackColor = True
        '
        'RadioButton513
        '
        Me.RadioButton513.AutoSize = True
        Me.RadioButton513.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton513.Name = "RadioButton513"
        Me.RadioButton513.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton513.TabIndex = 5
        Me.RadioButton513.TabStop = True
        Me.RadioButton513.Tag = "詳細_介護予防短期痴呆共同_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton513.Text = "1.なし"
        Me.RadioButton513.UseVisualStyleBackColor = True
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(16, 123)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(138, 12)
        Me.Label274.TabIndex = 100
        Me.Label274.Text = "サービス提供体制強化加算"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(16, 141)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(125, 12)
        Me.Label342.TabIndex = 97
        Me.Label342.Text = "介護職員処遇改善加算"
        '
        'Panel180
        '
        Me.Panel180.Controls.Add(Me.RadioButton418)
        Me.Panel180.Controls.Add(Me.RadioButton419)
        Me.Panel180.Controls.Add(Me.RadioButton420)
        Me.Panel180.Location = New System.Drawing.Point(178, 98)
        Me.Panel180.Name = "Panel180"
        Me.Panel180.Size = New System.Drawing.Size(297, 20)
        Me.Panel180.TabIndex = 99
        '
        'RadioButton418
        '
        Me.RadioButton418.AutoSize = True
        Me.RadioButton418.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton418.Name = "RadioButton418"
        Me.RadioButton418.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton418.TabIndex = 2
        Me.RadioButton418.TabStop = True
        Me.RadioButton418.Tag = "詳細_介護予防短期痴呆共同_認知症専門ケア加算,varchar,50,3.加算Ⅱ"
        Me.RadioButton418.Text = "3.加算Ⅱ"
        Me.RadioButton418.UseVisualStyleBackColor = True
        '
        'RadioButton419
        '
        Me.RadioButton419.AutoSize = True
        Me.RadioButton419.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton419.Name = "RadioButton419"
        Me.RadioButton419.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton419.TabIndex = 1
        Me.RadioButton419.TabStop = True
        Me.RadioButton419.Tag = "詳細_介護予防短期痴呆共同_認知症専門ケア加算,varchar,50,2.加算Ⅰ"
        Me.RadioButton419.Text = "2.加算Ⅰ"
        Me.RadioButton419.UseVisualStyleBackColor = True
        '
        'RadioButton420
        '
        Me.RadioButton420.AutoSize = True
        Me.RadioButton420.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton420.Name = "RadioButton420"
        Me.RadioButton420.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton420.TabIndex = 0
        Me.RadioButton420.TabStop = True
        Me.RadioButton420.Tag = "詳細_介護予防短期痴呆共同_認知症専門ケア加算,varchar,50,1.なし"
        Me.RadioButton420.Text = "1.なし"
        Me.RadioButton420.UseVisualStyleBackColor = True
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(16, 103)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(107, 12)
        Me.Label275.TabIndex = 98
        Me.Label275.Text = "認知症専門ケア加算"
        '
        'Panel181
        '
        Me.Panel181.Controls.Add(Me.RadioButton421)
        Me.Panel181.Controls.Add(Me.RadioButton422)
        Me.Panel181.Location = New System.Drawing.Point(178, 58)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(297, 20)
        Me.Panel181.TabIndex = 97
        '
        'RadioButton421
        '
        Me.RadioButton421.AutoSize = True
        Me.RadioButton421.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton421.Name = "RadioButton421"
        Me.RadioButton421.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton421.TabIndex = 1
        Me.RadioButton421.TabStop = True
        Me.RadioButton421.Tag = "詳細_介護予防短期痴呆共同_夜間ケア加算,varchar,50,2.あり"
        Me.RadioButton421.Text = "2.あり"
        Me.RadioButton421.UseVisualStyleBackColor = True
        '
        'RadioButton422
        '
        Me.RadioButton422.AutoSize = True
        Me.RadioButton422.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton422.Name = "RadioButton422"
        Me.RadioButton422.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton422.TabIndex = 0
        Me.RadioButton422.TabStop = True
        Me.RadioButton422.Tag = "詳細_介護予防短期痴呆共同_夜間ケア加算,varchar,50,1.なし"
        Me.RadioButton422.Text = "1.なし"
        Me.RadioButton422.UseVisualStyleBackColor = True
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(16, 63)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(71, 12)
        Me.Label276.TabIndex = 96
        Me.Label276.Text = "夜間ケア加算"
        '
        'Panel182
        '
        Me.Panel182.Controls.Add(Me.RadioButton423)
        Me.Panel182.Controls.Add(Me.RadioButton424)
        Me.Panel182.Location = New System.Drawing.Point(178, 78)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(297, 20)
        Me.Panel182.TabIndex = 95
        '
        'RadioButton423
        '
        Me.RadioButton423.AutoSize = True
        Me.RadioButton423.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton423.Name = "RadioButton423"
        Me.RadioButton423.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton423.TabIndex = 1
        Me.RadioButton423.TabStop = True
        Me.RadioButton423.Tag = "詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton423.Text = "2.あり"
        Me.RadioButton423.UseVisualStyleBackColor = True
        '
        'RadioButton424
        '
        Me.RadioButton424.AutoSize = True
        Me.RadioButton424.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton424.Name = "RadioButton424"
        Me.RadioButton424.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton424.TabIndex = 0
        Me.RadioButton424.TabStop = True
        Me.RadioButton424.Tag = "詳細_介護予防短期痴呆共同_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton424.Text = "1.なし"
        Me.RadioButton424.UseVisualStyleBackColor = True
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(16, 83)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(161, 12)
        Me.Label277.TabIndex = 94
        Me.Label277.Text = "若年性認知症利用者受入加算"
        '
        'Panel111
        '
        Me.Panel111.Controls.Add(Me.RadioButton9)
        Me.Panel111.Controls.Add(Me.RadioButton10)
        Me.Panel111.Location = New System.Drawing.Point(178, 18)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(297, 20)
        Me.Panel111.TabIndex = 51
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton9.TabIndex = 1
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "詳細_介護予防短期痴呆共同_職員欠員,varchar,50,2.介護従業者"
        Me.RadioButton9.Text = "2.介護従業者"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "詳細_介護予防短期痴呆共同_職員欠員,varchar,50,1.なし"
        Me.RadioButton10.Text = "1.なし"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(16, 23)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(148, 12)
        Me.Label189.TabIndex = 17
        Me.Label189.Text = "職員の欠員による減算の状況"
        '
        'Panel112
        '
        Me.Panel112.Controls.Add(Me.RadioButton11)
        Me.Panel112.Controls.Add(Me.RadioButton12)
        Me.Panel112.Location = New System.Drawing.Point(178, 38)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(297, 20)
        Me.Panel112.TabIndex = 16
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "詳細_介護予防短期痴呆共同_夜間勤務条件,varchar,50,2.減算型"
        Me.RadioButton11.Text = "2.減算型"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "詳細_介護予防短期痴呆共同_夜間勤務条件,varchar,50,1.基準型"
        Me.RadioButton12.Text = "1.基準型"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(16, 43)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(101, 12)
        Me.Label190.TabIndex = 8
        Me.Label190.Text = "夜間勤務条件基準"
        '
        'grp26_予防短期医療
        '
        Me.grp26_予防短期医療.Controls.Add(Me.GroupBox1)
        Me.grp26_予防短期医療.Controls.Add(Me.GroupBox2)
        Me.grp26_予防短期医療.Controls.Add(Me.GroupBox3)
        Me.grp26_予防短期医療.Location = New System.Drawing.Point(3, 25)
        Me.grp26_予防短期医療.Name = "grp26_予防短期医療"
        Me.grp26_予防短期医療.Size = New System.Drawing.Size(915, 328)
        Me.grp26_予防短期医療.TabIndex = 100
        Me.grp26_予防短期医療.TabStop = False
        Me.grp26_予防短期医療.Text = "26.介護予防短期入所医療"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radio介護予防短期医療_人員区分_5)
        Me.GroupBox1.Controls.Add(Me.radio介護予防短期医療_人員区分_4)
        Me.GroupBox1.Controls.Add(Me.radio介護予防短期医療_人員区分_3)
        Me.GroupBox1.Controls.Add(Me.radio介護予防短期医療_人員区分_2)
        Me.GroupBox1.Controls.Add(Me.radio介護予防短期医療_人員区分_1)
        Me.GroupBox1.Location = New System.Drawing.Point(180, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(105, 132)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "人員配置区分"
        '
        'radio介護予防短期医療_人員区分_5
        '
        Me.radio介護予防短期医療_人員区分_5.AutoSize = True
        Me.radio介護予防短期医療_人員区分_5.Location = New System.Drawing.Point(17, 102)
        Me.radio介護予防短期医療_人員区分_5.Name = "radio介護予防短期医療_人員区分_5"
        Me.radio介護予防短期医療_人員区分_5.Size = New System.Drawing.Size(55, 16)
        Me.radio介護予防短期医療_人員区分_5.TabIndex = 5
        Me.radio介護予防短期医療_人員区分_5.TabStop = True
        Me.radio介護予防短期医療_人員区分_5.Tag = ""
        Me.radio介護予防短期医療_人員区分_5.Text = "6.Ⅴ型"
        Me.radio介護予防短期医療_人員区分_5.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_人員区分_4
        '
        Me.radio介護予防短期医療_人員区分_4.AutoSize = True
        Me.radio介護予防短期医療_人員区分_4.Location = New System.Drawing.Point(17, 80)
        Me.radio介護予防短期医療_人員区分_4.Name = "radio介護予防短期医療_人員区分_4"
        Me.radio介護予防短期医療_人員区分_4.Size = New System.Drawing.Size(55, 16)
        Me.radio介護予防短期医療_人員区分_4.TabIndex = 4
        Me.radio介護予防短期医療_人員区分_4.TabStop = True
        Me.radio介護予防短期医療_人員区分_4.Tag = ""
        Me.radio介護予防短期医療_人員区分_4.Text = "5.Ⅳ型"
        Me.radio介護予防短期医療_人員区分_4.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_人員区分_3
        '
        Me.radio介護予防短期医療_人員区分_3.AutoSize = True
        Me.radio介護予防短期医療_人員区分_3.Location = New System.Drawing.Point(17, 60)
        Me.radio介護予防短期医療_人員区分_3.Name = "radio介護予防短期医療_人員区分_3"
        Me.radio介護予防短期医療_人員区分_3.Size = New System.Drawing.Size(55, 16)
        Me.radio介護予防短期医療_人員区分_3.TabIndex = 3
        Me.radio介護予防短期医療_人員区分_3.TabStop = True
        Me.radio介護予防短期医療_人員区分_3.Tag = ""
        Me.radio介護予防短期医療_人員区分_3.Text = "4.Ⅲ型"
        Me.radio介護予防短期医療_人員区分_3.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_人員区分_2
        '
        Me.radio介護予防短期医療_人員区分_2.AutoSize = True
        Me.radio介護予防短期医療_人員区分_2.Location = New System.Drawing.Point(17, 40)
        Me.radio介護予防短期医療_人員区分_2.Name = "radio介護予防短期医療_人員区分_2"
        Me.radio介護予防短期医療_人員区分_2.Size = New System.Drawing.Size(55, 16)
        Me.radio介護予防短期医療_人員区分_2.TabIndex = 2
        Me.radio介護予防短期医療_人員区分_2.TabStop = True
        Me.radio介護予防短期医療_人員区分_2.Tag = ""
        Me.radio介護予防短期医療_人員区分_2.Text = "3.Ⅱ型"
        Me.radio介護予防短期医療_人員区分_2.UseVisualStyleBackColor = True
        '
        'radio介護予防短期医療_人員区分_1
        '
        Me.radio介護予防短期医療_人員区分_1.AutoSize = True
        Me.radio介護予防短期医療_人員区分_1.Location = New System.Drawing.Point(17, 20)
        Me.radio介護予防短期医療_人員区分_1.Name = "radio介護予防短期医療_人員区分_1"
        Me.radio介護予防短期医療_人員区分_1.Size = New System.Drawing.Size(55, 16)
        Me.radio介護予防短期医療_人員区分_1.TabIndex = 1
        Me.radio介護予防短期医療_人員区分_1.TabStop = True
        Me.radio介護予防短期医療_人員区分_1.Tag = ""
        Me.radio介護予防短期医療_人員区分_1.Text = "2.Ⅰ型"
        Me.radio介護予防短期医療_人員区分_1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_C)
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_B)
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_A)
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_8)
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_7)
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_6)
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_3)
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_2)
        Me.GroupBox2.Controls.Add(Me.radio介護予防短期医療_施設区分_1)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(172, 197)
        Me.GroupBox2.TabIndex = 40
    End Sub

End Class
