Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f登録_事業所画面))
        '
        'RadioButton30
        '
        Me.RadioButton30.TabIndex = 3
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "詳細_訪問介護_サービス提供責任者体制,varchar,10,1.減算なし"
        Me.RadioButton30.Text = "1.減算なし"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(14, 62)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(126, 12)
        Me.Label326.TabIndex = 27
        Me.Label326.Text = "サービス提供責任者体制"
        '
        'Panel133
        '
        Me.Panel133.Controls.Add(Me.RadioButton79)
        Me.Panel133.Controls.Add(Me.RadioButton80)
        Me.Panel133.Location = New System.Drawing.Point(190, 38)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(297, 20)
        Me.Panel133.TabIndex = 26
        '
        'RadioButton79
        '
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton79.TabIndex = 4
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Tag = "詳細_訪問介護_日中の身体介護20分未満体制,varchar,10,2.あり"
        Me.RadioButton79.Text = "2.あり"
        Me.RadioButton79.UseVisualStyleBackColor = True
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton80.TabIndex = 3
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "詳細_訪問介護_日中の身体介護20分未満体制,varchar,10,1.なし"
        Me.RadioButton80.Text = "1.なし"
        Me.RadioButton80.UseVisualStyleBackColor = True
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(14, 43)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(159, 12)
        Me.Label229.TabIndex = 25
        Me.Label229.Text = "日中の身体介護20分未満体制"
        '
        'Panel131
        '
        Me.Panel131.Controls.Add(Me.RadioButton75)
        Me.Panel131.Controls.Add(Me.RadioButton76)
        Me.Panel131.Location = New System.Drawing.Point(190, 137)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(297, 20)
        Me.Panel131.TabIndex = 24
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton75.TabIndex = 1
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "詳細_訪問介護_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton75.Text = "2.該当"
        Me.RadioButton75.UseVisualStyleBackColor = True
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton76.TabIndex = 0
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "詳細_訪問介護_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton76.Text = "1.非該当"
        Me.RadioButton76.UseVisualStyleBackColor = True
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(14, 142)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(121, 12)
        Me.Label227.TabIndex = 23
        Me.Label227.Text = "中山間地域加算(規模)"
        '
        'Panel132
        '
        Me.Panel132.Controls.Add(Me.RadioButton77)
        Me.Panel132.Controls.Add(Me.RadioButton78)
        Me.Panel132.Location = New System.Drawing.Point(190, 117)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(297, 20)
        Me.Panel132.TabIndex = 22
        '
        'RadioButton77
        '
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton77.TabIndex = 1
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Tag = "詳細_訪問介護_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton77.Text = "2.該当"
        Me.RadioButton77.UseVisualStyleBackColor = True
        '
        'RadioButton78
        '
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton78.TabIndex = 0
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Tag = "詳細_訪問介護_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton78.Text = "1.非該当"
        Me.RadioButton78.UseVisualStyleBackColor = True
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(14, 122)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(121, 12)
        Me.Label228.TabIndex = 21
        Me.Label228.Text = "中山間地域加算(地域)"
        '
        'Panel87
        '
        Me.Panel87.Controls.Add(Me.RadioButton285)
        Me.Panel87.Controls.Add(Me.RadioButton286)
        Me.Panel87.Controls.Add(Me.RadioButton287)
        Me.Panel87.Controls.Add(Me.RadioButton288)
        Me.Panel87.Location = New System.Drawing.Point(190, 97)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(430, 20)
        Me.Panel87.TabIndex = 18
        '
        'RadioButton285
        '
        Me.RadioButton285.AutoSize = True
        Me.RadioButton285.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton285.Name = "RadioButton285"
        Me.RadioButton285.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton285.TabIndex = 8
        Me.RadioButton285.TabStop = True
        Me.RadioButton285.Tag = "詳細_訪問介護_事業所加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton285.Text = "4.加算Ⅲ"
        Me.RadioButton285.UseVisualStyleBackColor = True
        '
        'RadioButton286
        '
        Me.RadioButton286.AutoSize = True
        Me.RadioButton286.Location = New System.Drawing.Point(182, 3)
        Me.RadioButton286.Name = "RadioButton286"
        Me.RadioButton286.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton286.TabIndex = 7
        Me.RadioButton286.TabStop = True
        Me.RadioButton286.Tag = "詳細_訪問介護_事業所加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton286.Text = "3.加算Ⅱ"
        Me.RadioButton286.UseVisualStyleBackColor = True
        '
        'RadioButton287
        '
        Me.RadioButton287.AutoSize = True
        Me.RadioButton287.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton287.Name = "RadioButton287"
        Me.RadioButton287.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton287.TabIndex = 6
        Me.RadioButton287.TabStop = True
        Me.RadioButton287.Tag = "詳細_訪問介護_事業所加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton287.Text = "2.加算Ⅰ"
        Me.RadioButton287.UseVisualStyleBackColor = True
        '
        'RadioButton288
        '
        Me.RadioButton288.AutoSize = True
        Me.RadioButton288.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton288.Name = "RadioButton288"
        Me.RadioButton288.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton288.TabIndex = 5
        Me.RadioButton288.TabStop = True
        Me.RadioButton288.Tag = "詳細_訪問介護_事業所加算,varchar,10,1.なし"
        Me.RadioButton288.Text = "1.なし"
        Me.RadioButton288.UseVisualStyleBackColor = True
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(14, 102)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(89, 12)
        Me.Label118.TabIndex = 17
        Me.Label118.Text = "特定事業所加算"
        '
        'Panel88
        '
        Me.Panel88.Controls.Add(Me.RadioButton289)
        Me.Panel88.Controls.Add(Me.RadioButton290)
        Me.Panel88.Location = New System.Drawing.Point(190, 18)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(297, 20)
        Me.Panel88.TabIndex = 16
        '
        'RadioButton289
        '
        Me.RadioButton289.AutoSize = True
        Me.RadioButton289.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton289.Name = "RadioButton289"
        Me.RadioButton289.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton289.TabIndex = 4
        Me.RadioButton289.TabStop = True
        Me.RadioButton289.Tag = "詳細_訪問介護_特別地域,varchar,10,2.あり"
        Me.RadioButton289.Text = "2.あり"
        Me.RadioButton289.UseVisualStyleBackColor = True
        '
        'RadioButton290
        '
        Me.RadioButton290.AutoSize = True
        Me.RadioButton290.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton290.Name = "RadioButton290"
        Me.RadioButton290.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton290.TabIndex = 3
        Me.RadioButton290.TabStop = True
        Me.RadioButton290.Tag = "詳細_訪問介護_特別地域,varchar,10,1.なし"
        Me.RadioButton290.Text = "1.なし"
        Me.RadioButton290.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(14, 23)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(77, 12)
        Me.Label119.TabIndex = 8
        Me.Label119.Text = "特別地域加算"
        '
        'grp67_予防福祉用具
        '
        Me.grp67_予防福祉用具.Controls.Add(Me.GroupBox24)
        Me.grp67_予防福祉用具.Location = New System.Drawing.Point(3, 25)
        Me.grp67_予防福祉用具.Name = "grp67_予防福祉用具"
        Me.grp67_予防福祉用具.Size = New System.Drawing.Size(915, 106)
        Me.grp67_予防福祉用具.TabIndex = 99
        Me.grp67_予防福祉用具.TabStop = False
        Me.grp67_予防福祉用具.Text = "67.介護予防福祉用具貸与"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Panel158)
        Me.GroupBox24.Controls.Add(Me.Label253)
        Me.GroupBox24.Controls.Add(Me.Panel159)
        Me.GroupBox24.Controls.Add(Me.Label254)
        Me.GroupBox24.Controls.Add(Me.Panel45)
        Me.GroupBox24.Controls.Add(Me.Label52)
        Me.GroupBox24.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(634, 81)
        Me.GroupBox24.TabIndex = 21
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "その他該当する体制等"
        '
        'Panel158
        '
        Me.Panel158.Controls.Add(Me.RadioButton358)
        Me.Panel158.Controls.Add(Me.RadioButton359)
        Me.Panel158.Location = New System.Drawing.Point(167, 56)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(297, 20)
        Me.Panel158.TabIndex = 24
        '
        'RadioButton358
        '
        Me.RadioButton358.AutoSize = True
        Me.RadioButton358.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton358.Name = "RadioButton358"
        Me.RadioButton358.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton358.TabIndex = 1
        Me.RadioButton358.TabStop = True
        Me.RadioButton358.Tag = "詳細_介護予防福祉用具_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton358.Text = "2.該当"
        Me.RadioButton358.UseVisualStyleBackColor = True
        '
        'RadioButton359
        '
        Me.RadioButton359.AutoSize = True
        Me.RadioButton359.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton359.Name = "RadioButton359"
        Me.RadioButton359.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton359.TabIndex = 0
        Me.RadioButton359.TabStop = True
        Me.RadioButton359.Tag = "詳細_介護予防福祉用具_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton359.Text = "1.非該当"
        Me.RadioButton359.UseVisualStyleBackColor = True
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(16, 61)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(121, 12)
        Me.Label253.TabIndex = 23
        Me.Label253.Text = "中山間地域加算(規模)"
        '
        'Panel159
        '
        Me.Panel159.Controls.Add(Me.RadioButton360)
        Me.Panel159.Controls.Add(Me.RadioButton361)
        Me.Panel159.Location = New System.Drawing.Point(167, 36)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(297, 20)
        Me.Panel159.TabIndex = 22
        '
        'RadioButton360
        '
        Me.RadioButton360.AutoSize = True
        Me.RadioButton360.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton360.Name = "RadioButton360"
        Me.RadioButton360.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton360.TabIndex = 1
        Me.RadioButton360.TabStop = True
        Me.RadioButton360.Tag = "詳細_介護予防福祉用具_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton360.Text = "2.該当"
        Me.RadioButton360.UseVisualStyleBackColor = True
        '
        'RadioButton361
        '
        Me.RadioButton361.AutoSize = True
        Me.RadioButton361.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton361.Name = "RadioButton361"
        Me.RadioButton361.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton361.TabIndex = 0
        Me.RadioButton361.TabStop = True
        Me.RadioButton361.Tag = "詳細_介護予防福祉用具_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton361.Text = "1.非該当"
        Me.RadioButton361.UseVisualStyleBackColor = True
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(16, 41)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(121, 12)
        Me.Label254.TabIndex = 21
        Me.Label254.Text = "中山間地域加算(地域)"
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.RadioButton166)
        Me.Panel45.Controls.Add(Me.RadioButton167)
        Me.Panel45.Location = New System.Drawing.Point(167, 16)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(297, 20)
        Me.Panel45.TabIndex = 9
        '
        'RadioButton166
        '
        Me.RadioButton166.AutoSize = True
        Me.RadioButton166.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton166.Name = "RadioButton166"
        Me.RadioButton166.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton166.TabIndex = 1
        Me.RadioButton166.TabStop = True
        Me.RadioButton166.Tag = "詳細_介護予防福祉用具_特別地域,varchar,10,2.あり"
        Me.RadioButton166.Text = "2.あり"
        Me.RadioButton166.UseVisualStyleBackColor = True
        '
        'RadioButton167
        '
        Me.RadioButton167.AutoSize = True
        Me.RadioButton167.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton167.Name = "RadioButton167"
        Me.RadioButton167.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton167.TabIndex = 0
        Me.RadioButton167.TabStop = True
        Me.RadioButton167.Tag = "詳細_介護予防福祉用具_特別地域,varchar,10,1.なし"
        Me.RadioButton167.Text = "1.なし"
        Me.RadioButton167.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(16, 20)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(77, 12)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "特別地域加算"
        '
        'panel地域区分ほか
        '
        Me.panel地域区分ほか.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panel地域区分ほか.Controls.Add(Me.lbl旧地域区分)
        Me.panel地域区分ほか.Controls.Add(Me.Label324)
        Me.panel地域区分ほか.Controls.Add(Me.lbl地域区分)
        Me.panel地域区分ほか.Controls.Add(Me.lbl事業区分)
        Me.panel地域区分ほか.Controls.Add(Me.panel事業区分)
        Me.panel地域区分ほか.Controls.Add(Me.panel地域区分)
        Me.panel地域区分ほか.Controls.Add(Me.lbl生活保護法指定)
        Me.panel地域区分ほか.Controls.Add(Me.panel生活保護法指定)
        Me.panel地域区分ほか.Location = New System.Drawing.Point(3, 3)
        Me.panel地域区分ほか.Name = "panel地域区分ほか"
        Me.panel地域区分ほか.Size = New System.Drawing.Size(924, 22)
        Me.panel地域区分ほか.TabIndex = 65
        '
        'lbl旧地域区分
        '
        Me.lbl旧地域区分.AutoSize = True
        Me.lbl旧地域区分.ForeColor = System.Drawing.Color.DimGray
        Me.lbl旧地域区分.Location = New System.Drawing.Point(293, 5)
        Me.lbl旧地域区分.Name = "lbl旧地域区分"
        Me.lbl旧地域区分.Size = New System.Drawing.Size(49, 12)
        Me.lbl旧地域区分.TabIndex = 156
        Me.lbl旧地域区分.Tag = "旧地域区分,varchar,50"
        Me.lbl旧地域区分.Text = "1.特別区"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label324.ForeColor = System.Drawing.Color.DimGray
        Me.Label324.Location = New System.Drawing.Point(217, 5)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(71, 12)
        Me.Label324.TabIndex = 155
        Me.Label324.Text = "旧地域区分："
        '
        'base非表示用
        '
        Me.base非表示用.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base非表示用.Location = New System.Drawing.Point(0, 0)
        Me.base非表示用.Name = "base非表示用"
        Me.base非表示用.Size = New System.Drawing.Size(930, 458)
        Me.base非表示用.TabIndex = 43
        Me.base非表示用.TabStop = False
        '
        'pic氏名
        '
        Me.pic氏名.Image = My.Resources.Resources.名前欄_8各種登録_長
        Me.pic氏名.Location = New System.Drawing.Point(63, 52)
        Me.pic氏名.Name = "pic氏名"
        Me.pic氏名.Size = New System.Drawing.Size(309, 35)
        Me.pic氏名.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic氏名.TabIndex = 157
        Me.pic氏名.TabStop = False
        '
        'lbl名称
        '
        Me.lbl名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名称.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名称.Location = New System.Drawing.Point(74, 70)
        Me.lbl名称.Name = "lbl名称"
        Me.lbl名称.Size = New System.Drawing.Size(285, 16)
        Me.lbl名称.TabIndex = 159
        Me.lbl名称.Tag = ""
        '
        'lbl名称ふりがな
        '
        Me.lbl名称ふりがな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名称ふりがな.Location = New System.Drawing.Point(75, 58)
        Me.lbl名称ふりがな.Name = "lbl名称ふりがな"
        Me.lbl名称ふりがな.Size = New System.Drawing.Size(284, 12)
        Me.lbl名称ふりがな.TabIndex = 158
        Me.lbl名称ふりがな.Tag = ""
        '
        'アイコン自社
        '
        Me.アイコン自社.Image = My.Resources.Resources.アイコンG_サービス事業所_自社指定
        Me.アイコン自社.Location = New System.Drawing.Point(651, 50)
        Me.アイコン自社.Name = "アイコン自社"
        Me.アイコン自社.Size = New System.Drawing.Size(63, 22)
        Me.アイコン自社.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.アイコン自社.TabIndex = 160
        Me.アイコン自社.TabStop = False
        Me.アイコン自社.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(27, 319)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(951, 327)
        Me.TabControl1.TabIndex = 201
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.baseサービス種類別プロパティ)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(943, 301)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "施設区分・体制など"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel119)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(943, 301)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "保険外サービス"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel119
        '
        Me.Panel119.Controls.Add(Me.GroupBox23)
        Me.Panel119.Location = New System.Drawing.Point(-2, -2)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(945, 301)
        Me.Panel119.TabIndex = 0
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.lbl保険外_表示件数)
        Me.GroupBox23.Controls.Add(Me.MyGradSelectList1)
        Me.GroupBox23.Controls.Add(Me.Label161)
        Me.GroupBox23.Controls.Add(Me.Label210)
        Me.GroupBox23.Controls.Add(Me.Label211)
        Me.GroupBox23.Controls.Add(Me.Label212)
        Me.GroupBox23.Controls.Add(Me.Label213)
        Me.GroupBox23.Controls.Add(Me.Label214)
        Me.GroupBox23.Controls.Add(Me.Label215)
        Me.GroupBox23.Controls.Add(Me.PictureBox5)
        Me.GroupBox23.Location = New System.Drawing.Point(29, 34)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(882, 232)
        Me.GroupBox23.TabIndex = 289
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "当該サービス提供者の登録済み保険外サービス"
        '
        'lbl保険外_表示件数
        '
        Me.lbl保険外_表示件数.Location = New System.Drawing.Point(749, 210)
        Me.lbl保険外_表示件数.Name = "lbl保険外_表示件数"
        Me.lbl保険外_表示件数.Size = New System.Drawing.Size(100, 16)
        Me.lbl保険外_表示件数.TabIndex = 275
        Me.lbl保険外_表示件数.Text = "表示件数：999 件"
        Me.lbl保険外_表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MyGradSelectList1
        '
        Me.MyGradSelectList1._MyIs有効_ホイール = False
        Me.MyGradSelectList1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyGradSelectList1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MyGradSelectList1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My無効_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyGradSelectList1._My無効_表面色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My行の高さ = 17
        Me.MyGradSelectList1._My行表示_無変化 = False
        Me.MyGradSelectList1._My行間 = 0
        Me.MyGradSelectList1._My行頭Index = -1
        Me.MyGradSelectList1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My通常_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyGradSelectList1._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.MyGradSelectList1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1.ListIndex = -1
        Me.MyGradSelectList1.ListIndexWithNoEvent = -1
        Me.MyGradSelectList1.Location = New System.Drawing.Point(11, 39)
        Me.MyGradSelectList1.Name = "MyGradSelectList1"
        Me.MyGradSelectList1.Size = New System.Drawing.Size(856, 170)
        Me.MyGradSelectList1.TabIndex = 274
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(808, 60)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(41, 12)
        Me.Label161.TabIndex = 268
        Me.Label161.Text = "時間毎"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label210.Location = New System.Drawing.Point(766, 24)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(77, 12)
        Me.Label210.TabIndex = 224
        Me.Label210.Text = "料金計算単位"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label211.Location = New System.Drawing.Point(410, 24)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(29, 12)
        Me.Label211.TabIndex = 223
        Me.Label211.Text = "分類"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label212.Location = New System.Drawing.Point(311, 24)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(29, 12)
        Me.Label212.TabIndex = 222
        Me.Label212.Text = "金額"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label213.Location = New System.Drawing.Point(499, 24)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(156, 12)
        Me.Label213.TabIndex = 221
        Me.Label213.Text = "介護保険サービス種類との関連"
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label214.Location = New System.Drawing.Point(122, 24)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(102, 12)
        Me.Label214.TabIndex = 220
        Me.Label214.Text = "保険外サービス名称"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label215.Location = New System.Drawing.Point(16, 24)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(69, 12)
        Me.Label215.TabIndex = 219
        Me.Label215.Text = "サービスコード"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(12, 20)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(857, 19)
        Me.PictureBox5.TabIndex = 217
        Me.PictureBox5.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Panel68)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(943, 301)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "詳細情報"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel68
        '
        Me.Panel68.Controls.Add(Me.GroupBox30)
        Me.Panel68.Controls.Add(Me.TextBox7)
        Me.Panel68.Controls.Add(Me.GroupBox4)
        Me.Panel68.Controls.Add(Me.Label6)
        Me.Panel68.Controls.Add(Me.Label30)
        Me.Panel68.Controls.Add(Me.TextBox5)
        Me.Panel68.Controls.Add(Me.TextBox2)
        Me.Panel68.Controls.Add(Me.Label16)
        Me.Panel68.Controls.Add(Me.TextBox1)
        Me.Panel68.Controls.Add(Me.Label2)
        Me.Panel68.Location = New System.Drawing.Point(0, 0)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(943, 301)
        Me.Panel68.TabIndex = 160
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox30.Controls.Add(Me.Label205)
        Me.GroupBox30.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox30.Controls.Add(Me.Label204)
        Me.GroupBox30.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox30.Controls.Add(Me.Label203)
        Me.GroupBox30.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox30.Controls.Add(Me.Label112)
        Me.GroupBox30.Location = New System.Drawing.Point(29, 207)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(438, 78)
        Me.GroupBox30.TabIndex = 201
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "サービス提供地域"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 25
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "事業所_サービス提供地域"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(272, 48)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(143, 20)
        Me.MyHistoryCombo6.TabIndex = 7
        Me.MyHistoryCombo6.Tag = "サービス提供地域4,varchar,50"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(232, 51)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(41, 12)
        Me.Label205.TabIndex = 6
        Me.Label205.Text = "地域4："
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 25
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "事業所_サービス提供地域"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(58, 49)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(143, 20)
        Me.MyHistoryCombo5.TabIndex = 5
        Me.MyHistoryCombo5.Tag = "サービス提供地域3,varchar,50"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(18, 52)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(41, 12)
        Me.Label204.TabIndex = 4
        Me.Label204.Text = "地域3："
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 25
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "事業所_サービス提供地域"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(272, 22)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(143, 20)
        Me.MyHistoryCombo4.TabIndex = 3
        Me.MyHistoryCombo4.Tag = "サービス提供地域2,varchar,50"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(232, 25)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(41, 12)
        Me.Label203.TabIndex = 2
        Me.Label203.Text = "地域2："
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 25
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "事業所_サービス提供地域"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(58, 22)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(143, 20)
        Me.MyHistoryCombo3.TabIndex = 1
        Me.MyHistoryCombo3.Tag = "サービス提供地域1,varchar,50"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(18, 25)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(41, 12)
        Me.Label112.TabIndex = 0
        Me.Label112.Text = "地域1："
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(784, 45)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(149, 20)
        Me.TextBox3.TabIndex = 203
        Me.TextBox3.Tag = "無効理由,varchar,100"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(733, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 202
        Me.Label8.Text = "無効理由"
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(16, 142)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(65, 12)
        Me.Label389.TabIndex = 41
        Me.Label389.Text = "機能強化型"
        '
        'Panel241
        '
        Me.Panel241.Controls.Add(Me.RadioButton621)
        Me.Panel241.Controls.Add(Me.RadioButton622)
        Me.Panel241.Controls.Add(Me.RadioButton623)
        Me.Panel241.Location = New System.Drawing.Point(249, 137)
        Me.Panel241.Name = "Panel241"
        Me.Panel241.Size = New System.Drawing.Size(297, 20)
        Me.Panel241.TabIndex = 40
        '
        'RadioButton621
        '
        Me.RadioButton621.AutoSize = True
        Me.RadioButton621.Location = New System.Drawing.Point(190, 3)
        Me.RadioButton621.Name = "RadioButton621"
        Me.RadioButton621.Size = New System.Drawing.Size(97, 16)
        Me.RadioButton621.TabIndex = 2
        Me.RadioButton621.TabStop = True
        Me.RadioButton621.Tag = "詳細_訪問看護_医療_機能強化型_区分,varchar,50,3.機能強化型2"
        Me.RadioButton621.Text = "3.機能強化型2"
        Me.RadioButton621.UseVisualStyleBackColor = True
        '
        'RadioButton622
        '
        Me.RadioButton622.AutoSize = True
        Me.RadioButton622.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton622.Name = "RadioButton622"
        Me.RadioButton622.Size = New System.Drawing.Size(97, 16)
        Me.RadioButton622.TabIndex = 1
        Me.RadioButton622.TabStop = True
        Me.RadioButton622.Tag = "詳細_訪問看護_医療_機能強化型_区分,varchar,50,2.機能強化型1"
        Me.RadioButton622.Text = "2.機能強化型1"
        Me.RadioButton622.UseVisualStyleBackColor = True
        '
        'RadioButton623
        '
        Me.RadioButton623.AutoSize = True
        Me.RadioButton623.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton623.Name = "RadioButton623"
        Me.RadioButton623.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton623.TabIndex = 0
        Me.RadioButton623.TabStop = True
        Me.RadioButton623.Tag = "詳細_訪問看護_医療_機能強化型_区分,varchar,50,1.なし"
        Me.RadioButton623.Text = "1.なし"
        Me.RadioButton623.UseVisualStyleBackColor = True
        '
        'Panel242
        '
        Me.Panel242.Controls.Add(Me.RadioButton628)
        Me.Panel242.Controls.Add(Me.RadioButton629)
        Me.Panel242.Location = New System.Drawing.Point(249, 157)
        Me.Panel242.Name = "Panel242"
        Me.Panel242.Size = New System.Drawing.Size(297, 20)
        Me.Panel242.TabIndex = 43
        '
        'RadioButton628
        '
        Me.RadioButton628.AutoSize = True
        Me.RadioButton628.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton628.Name = "RadioButton628"
        Me.RadioButton628.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton628.TabIndex = 1
        Me.RadioButton628.TabStop = True
        Me.RadioButton628.Tag = "詳細_訪問看護_医療_精神科重症患者早期集中支援管理連携加算,varchar,50,2.あり"
        Me.RadioButton628.Text = "2.あり"
        Me.RadioButton628.UseVisualStyleBackColor = True
        '
        'RadioButton629
        '
        Me.RadioButton629.AutoSize = True
        Me.RadioButton629.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton629.Name = "RadioButton629"
        Me.RadioButton629.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton629.TabIndex = 0
        Me.RadioButton629.TabStop = True
        Me.RadioButton629.Tag = "詳細_訪問看護_医療_精神科重症患者早期集中支援管理連携加算,varchar,50,1.なし"
        Me.RadioButton629.Text = "1.なし"
        Me.RadioButton629.UseVisualStyleBackColor = True
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Location = New System.Drawing.Point(15, 162)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(233, 12)
        Me.Label390.TabIndex = 42
        Me.Label390.Text = "精神科重症患者早期集中支援管理連携加算"
        '
        'f登録_事業所画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1135, 711)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.アイコン自社)
        Me.Controls.Add(Me.lbl名称ふりがな)
        Me.Controls.Add(Me.lbl名称)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl名称_見出し)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.pic氏名)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f登録_事業所画面"
        Me.ShowInTaskbar = False
        Me.Text = "f登録_事業所画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.base対象サービス.ResumeLayout(False)
        Me.base対象サービス.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.baseサービス種類リスト, System.ComponentModel.ISupportInitialize).EndInit()
        Me.住所.ResumeLayout(False)
        Me.住所.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel地域区分.ResumeLayout(False)
        Me.panel事業区分.ResumeLayout(False)
        Me.panel事業区分.PerformLayout()
        Me.panel生活保護法指定.ResumeLayout(False)
        Me.panel生活保護法指定.PerformLayout()
        Me.baseサービス種類別プロパティ.ResumeLayout(False)
        Me.grp13_訪問看護.ResumeLayout(False)
        Me.grp訪問看護_医療保険.ResumeLayout(False)
        Me.grp訪問看護_医療保険.PerformLayout()
        Me.Panel195.ResumeLayout(False)
        Me.Panel195.PerformLayout()
        Me.Panel194.ResumeLayout(False)
        Me.Panel194.PerformLayout()
        Me.Panel115.ResumeLayout(False)
        Me.Panel115.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel123.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.Panel201.ResumeLayout(False)
        Me.Panel201.PerformLayout()
        Me.Panel139.ResumeLayout(False)
        Me.Panel139.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.Panel137.ResumeLayout(False)
        Me.Panel137.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.grp77_複合型サービス.ResumeLayout(False)
        Me.grp77_複合型サービス.PerformLayout()
        Me.GroupBox82.ResumeLayout(False)
        Me.GroupBox82.PerformLayout()
        Me.GroupBox83.ResumeLayout(False)
        Me.GroupBox83.PerformLayout()
        Me.GroupBox84.ResumeLayout(False)
        Me.GroupBox84.PerformLayout()
        Me.Panel232.ResumeLayout(False)
        Me.Panel232.PerformLayout()
        Me.Panel231.ResumeLayout(False)
        Me.Panel231.PerformLayout()
        Me.Panel236.ResumeLayout(False)
        Me.Panel236.PerformLayout()
        Me.Panel233.ResumeLayout(False)
        Me.Panel233.PerformLayout()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.Panel237.ResumeLayout(False)
        Me.Panel237.PerformLayout()
        Me.grp28_短期地域特定施設.ResumeLayout(False)
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox79.PerformLayout()
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        Me.GroupBox81.ResumeLayout(False)
        Me.GroupBox81.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel230.ResumeLayout(False)
        Me.Panel230.PerformLayout()
        Me.grp76_定期巡回随時訪問介護看護.ResumeLayout(False)
        Me.GroupBox89.ResumeLayout(False)
        Me.GroupBox89.PerformLayout()
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox86.PerformLayout()
        Me.GroupBox87.ResumeLayout(False)
        Me.GroupBox87.PerformLayout()
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox88.PerformLayout()
        Me.Panel240.ResumeLayout(False)
        Me.Panel240.PerformLayout()
        Me.Panel239.ResumeLayout(False)
        Me.Panel239.PerformLayout()
        Me.Panel244.ResumeLayout(False)
        Me.Panel244.PerformLayout()
        Me.Panel245.ResumeLayout(False)
        Me.Panel245.PerformLayout()
        Me.Panel247.ResumeLayout(False)
        Me.Panel247.PerformLayout()
        Me.Panel248.ResumeLayout(False)
        Me.Panel248.PerformLayout()
        Me.Panel249.ResumeLayout(False)
        Me.Panel249.PerformLayout()
        Me.Panel250.ResumeLayout(False)
        Me.Panel250.PerformLayout()
        Me.grp73_小規模多機能.ResumeLayout(False)
        Me.grp73_小規模多機能.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        Me.Panel225.ResumeLayout(False)
        Me.Panel225.PerformLayout()
        Me.Panel226.ResumeLayout(False)
        Me.Panel226.PerformLayout()
        Me.Panel190.ResumeLayout(False)
        Me.Panel190.PerformLayout()
        Me.Panel189.ResumeLayout(False)
        Me.Panel189.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.grp27_短期特定施設.ResumeLayout(False)
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me.Panel229.ResumeLayout(False)
        Me.Panel229.PerformLayout()
        Me.Panel234.ResumeLayout(False)
        Me.Panel234.PerformLayout()
        Me.Panel235.ResumeLayout(False)
        Me.Panel235.PerformLayout()
        Me.grp15_通所介護.ResumeLayout(False)
        Me.grp15_通所介護.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        Me.Panel116.ResumeLayout(False)
        Me.Panel116.PerformLayout()
        Me.Panel117.ResumeLayout(False)
        Me.Panel117.PerformLayout()
        Me.Panel118.ResumeLayout(False)
        Me.Panel118.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.Panel203.ResumeLayout(False)
        Me.Panel203.PerformLayout()
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.grp46_予防居宅介護支援.ResumeLayout(False)
        Me.grp46_予防居宅介護支援.PerformLayout()
        Me.grp43_居宅介護支援.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel183.ResumeLayout(False)
        Me.Panel183.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel107.ResumeLayout(False)
        Me.Panel107.PerformLayout()
        Me.grp22_短期老健.ResumeLayout(False)
        Me.GroupBox85.ResumeLayout(False)
        Me.GroupBox85.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel206.ResumeLayout(False)
        Me.Panel206.PerformLayout()
        Me.Panel167.ResumeLayout(False)
        Me.Panel167.PerformLayout()
        Me.Panel166.ResumeLayout(False)
        Me.Panel166.PerformLayout()
        Me.Panel165.ResumeLayout(False)
        Me.Panel165.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.grp25_予防短期老健.ResumeLayout(False)
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.Panel170.ResumeLayout(False)
        Me.Panel170.PerformLayout()
        Me.Panel209.ResumeLayout(False)
        Me.Panel209.PerformLayout()
        Me.Panel169.ResumeLayout(False)
        Me.Panel169.PerformLayout()
        Me.Panel168.ResumeLayout(False)
        Me.Panel168.PerformLayout()
        Me.Panel120.ResumeLayout(False)
        Me.Panel120.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel121.ResumeLayout(False)
        Me.Panel121.PerformLayout()
        Me.Panel122.ResumeLayout(False)
        Me.Panel122.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.grp21_短期入所.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.Panel205.ResumeLayout(False)
        Me.Panel205.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.grp66_予防通所リハ.ResumeLayout(False)
        Me.grp66_予防通所リハ.PerformLayout()

    End Sub

End Class
