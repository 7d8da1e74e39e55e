Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()

        '
        'Label305
        '
        Me.Label305.Size = New System.Drawing.Size(17, 12)
        Me.Label305.TabIndex = 133
        Me.Label305.Text = "～"
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(90, 7)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(17, 12)
        Me.Label306.TabIndex = 125
        Me.Label306.Text = "～"
        '
        'MyTime33
        '
        Me.MyTime33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime33.Location = New System.Drawing.Point(48, 48)
        Me.MyTime33.Name = "MyTime33"
        Me.MyTime33.Size = New System.Drawing.Size(38, 19)
        Me.MyTime33.TabIndex = 132
        Me.MyTime33.Tag = "詳細_介護予防通所介護_単位3_開始時間,datetime"
        '
        'MyTime34
        '
        Me.MyTime34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime34.Location = New System.Drawing.Point(111, 3)
        Me.MyTime34.Name = "MyTime34"
        Me.MyTime34.Size = New System.Drawing.Size(38, 19)
        Me.MyTime34.TabIndex = 126
        Me.MyTime34.Tag = "詳細_介護予防通所介護_単位1_終了時間,datetime"
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(8, 51)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(35, 12)
        Me.Label307.TabIndex = 131
        Me.Label307.Text = "単位3"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(8, 29)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(35, 12)
        Me.Label308.TabIndex = 127
        Me.Label308.Text = "単位2"
        '
        'MyTime35
        '
        Me.MyTime35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime35.Location = New System.Drawing.Point(111, 26)
        Me.MyTime35.Name = "MyTime35"
        Me.MyTime35.Size = New System.Drawing.Size(38, 19)
        Me.MyTime35.TabIndex = 130
        Me.MyTime35.Tag = "詳細_介護予防通所介護_単位2_終了時間,datetime"
        '
        'MyTime36
        '
        Me.MyTime36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime36.Location = New System.Drawing.Point(48, 26)
        Me.MyTime36.Name = "MyTime36"
        Me.MyTime36.Size = New System.Drawing.Size(38, 19)
        Me.MyTime36.TabIndex = 128
        Me.MyTime36.Tag = "詳細_介護予防通所介護_単位2_開始時間,datetime"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(90, 30)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(17, 12)
        Me.Label309.TabIndex = 129
        Me.Label309.Text = "～"
        '
        'MyTime5
        '
        Me.MyTime5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime5.Location = New System.Drawing.Point(112, 18)
        Me.MyTime5.Name = "MyTime5"
        Me.MyTime5.Size = New System.Drawing.Size(38, 19)
        Me.MyTime5.TabIndex = 28
        Me.MyTime5.Tag = "詳細_介護予防通所介護_終了時間,datetime"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(91, 22)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(17, 12)
        Me.Label195.TabIndex = 27
        Me.Label195.Text = "～"
        '
        'MyTime6
        '
        Me.MyTime6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime6.Location = New System.Drawing.Point(49, 18)
        Me.MyTime6.Name = "MyTime6"
        Me.MyTime6.Size = New System.Drawing.Size(38, 19)
        Me.MyTime6.TabIndex = 26
        Me.MyTime6.Tag = "詳細_介護予防通所介護_開始時間,datetime"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(18, 22)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(29, 12)
        Me.Label196.TabIndex = 25
        Me.Label196.Text = "営業"
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.Label167)
        Me.GroupBox47.Controls.Add(Me.Label168)
        Me.GroupBox47.Controls.Add(Me.TextBox20)
        Me.GroupBox47.Controls.Add(Me.Label169)
        Me.GroupBox47.Controls.Add(Me.ComboBox4)
        Me.GroupBox47.Controls.Add(Me.Label170)
        Me.GroupBox47.Location = New System.Drawing.Point(17, 118)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox47.TabIndex = 24
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "割引率・適用条件"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(20, 55)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(50, 12)
        Me.Label167.TabIndex = 17
        Me.Label167.Text = "（コメント）"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(111, 20)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(11, 12)
        Me.Label168.TabIndex = 16
        Me.Label168.Text = "%"
        '
        'TextBox20
        '
        Me.TextBox20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox20.Location = New System.Drawing.Point(75, 15)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(33, 19)
        Me.TextBox20.TabIndex = 15
        Me.TextBox20.Tag = "種類65_割引_介護予防通所介護,varchar,10"
        Me.TextBox20.Text = "12.34"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(16, 20)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(41, 12)
        Me.Label169.TabIndex = 13
        Me.Label169.Text = "割引率"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox4.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox4.TabIndex = 12
        Me.ComboBox4.Tag = "種類65_コメント_介護予防通所介護,varchar,100"
        Me.ComboBox4.Text = "1.なし"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(16, 40)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(53, 12)
        Me.Label170.TabIndex = 11
        Me.Label170.Text = "適用条件"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Panel220)
        Me.GroupBox35.Controls.Add(Me.Label350)
        Me.GroupBox35.Controls.Add(Me.Panel219)
        Me.GroupBox35.Controls.Add(Me.Label349)
        Me.GroupBox35.Controls.Add(Me.Panel148)
        Me.GroupBox35.Controls.Add(Me.Label244)
        Me.GroupBox35.Controls.Add(Me.Panel147)
        Me.GroupBox35.Controls.Add(Me.Label243)
        Me.GroupBox35.Controls.Add(Me.Panel74)
        Me.GroupBox35.Controls.Add(Me.Label171)
        Me.GroupBox35.Controls.Add(Me.Panel102)
        Me.GroupBox35.Controls.Add(Me.Panel103)
        Me.GroupBox35.Controls.Add(Me.Panel104)
        Me.GroupBox35.Controls.Add(Me.Panel105)
        Me.GroupBox35.Controls.Add(Me.Label172)
        Me.GroupBox35.Controls.Add(Me.Label173)
        Me.GroupBox35.Controls.Add(Me.Label174)
        Me.GroupBox35.Controls.Add(Me.Label175)
        Me.GroupBox35.Location = New System.Drawing.Point(350, 15)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(559, 203)
        Me.GroupBox35.TabIndex = 21
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "その他該当する体制等"
        '
        'Panel220
        '
        Me.Panel220.Controls.Add(Me.RadioButton534)
        Me.Panel220.Controls.Add(Me.RadioButton535)
        Me.Panel220.Location = New System.Drawing.Point(180, 58)
        Me.Panel220.Name = "Panel220"
        Me.Panel220.Size = New System.Drawing.Size(297, 20)
        Me.Panel220.TabIndex = 63
        '
        'RadioButton534
        '
        Me.RadioButton534.AutoSize = True
        Me.RadioButton534.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton534.Name = "RadioButton534"
        Me.RadioButton534.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton534.TabIndex = 1
        Me.RadioButton534.TabStop = True
        Me.RadioButton534.Tag = "詳細_介護予防通所介護_生活機能向上グループ活動加算,varchar,50,2.あり"
        Me.RadioButton534.Text = "2.あり"
        Me.RadioButton534.UseVisualStyleBackColor = True
        '
        'RadioButton535
        '
        Me.RadioButton535.AutoSize = True
        Me.RadioButton535.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton535.Name = "RadioButton535"
        Me.RadioButton535.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton535.TabIndex = 0
        Me.RadioButton535.TabStop = True
        Me.RadioButton535.Tag = "詳細_介護予防通所介護_生活機能向上グループ活動加算,varchar,50,1.なし"
        Me.RadioButton535.Text = "1.なし"
        Me.RadioButton535.UseVisualStyleBackColor = True
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(16, 63)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(163, 12)
        Me.Label350.TabIndex = 62
        Me.Label350.Text = "生活機能向上グループ活動加算"
        '
        'Panel219
        '
        Me.Panel219.Controls.Add(Me.RadioButton530)
        Me.Panel219.Controls.Add(Me.RadioButton531)
        Me.Panel219.Controls.Add(Me.RadioButton532)
        Me.Panel219.Controls.Add(Me.RadioButton533)
        Me.Panel219.Location = New System.Drawing.Point(180, 178)
        Me.Panel219.Name = "Panel219"
        Me.Panel219.Size = New System.Drawing.Size(348, 20)
        Me.Panel219.TabIndex = 61
        '
        'RadioButton530
        '
        Me.RadioButton530.AutoSize = True
        Me.RadioButton530.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton530.Name = "RadioButton530"
        Me.RadioButton530.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton530.TabIndex = 8
        Me.RadioButton530.TabStop = True
        Me.RadioButton530.Tag = "詳細_介護予防通所介護_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton530.Text = "4.加算Ⅲ"
        Me.RadioButton530.UseVisualStyleBackColor = True
        '
        'RadioButton531
        '
        Me.RadioButton531.AutoSize = True
        Me.RadioButton531.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton531.Name = "RadioButton531"
        Me.RadioButton531.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton531.TabIndex = 7
        Me.RadioButton531.TabStop = True
        Me.RadioButton531.Tag = "詳細_介護予防通所介護_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton531.Text = "3.加算Ⅱ"
        Me.RadioButton531.UseVisualStyleBackColor = True
        '
        'RadioButton532
        '
        Me.RadioButton532.AutoSize = True
        Me.RadioButton532.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton532.Name = "RadioButton532"
        Me.RadioButton532.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton532.TabIndex = 6
        Me.RadioButton532.TabStop = True
        Me.RadioButton532.Tag = "詳細_介護予防通所介護_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton532.Text = "2.加算Ⅰ"
        Me.RadioButton532.UseVisualStyleBackColor = True
        '
        'RadioButton533
        '
        Me.RadioButton533.AutoSize = True
        Me.RadioButton533.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton533.Name = "RadioButton533"
        Me.RadioButton533.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton533.TabIndex = 5
        Me.RadioButton533.TabStop = True
        Me.RadioButton533.Tag = "詳細_介護予防通所介護_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton533.Text = "1.なし"
        Me.RadioButton533.UseVisualStyleBackColor = True
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(16, 183)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(125, 12)
        Me.Label349.TabIndex = 60
        Me.Label349.Text = "介護職員処遇改善加算"
        '
        'Panel148
        '
        Me.Panel148.Controls.Add(Me.RadioButton228)
        Me.Panel148.Controls.Add(Me.RadioButton229)
        Me.Panel148.Location = New System.Drawing.Point(180, 38)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(297, 20)
        Me.Panel148.TabIndex = 59
        '
        'RadioButton228
        '
        Me.RadioButton228.AutoSize = True
        Me.RadioButton228.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton228.Name = "RadioButton228"
        Me.RadioButton228.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton228.TabIndex = 1
        Me.RadioButton228.TabStop = True
        Me.RadioButton228.Tag = "詳細_介護予防通所介護_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton228.Text = "2.あり"
        Me.RadioButton228.UseVisualStyleBackColor = True
        '
        'RadioButton229
        '
        Me.RadioButton229.AutoSize = True
        Me.RadioButton229.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton229.Name = "RadioButton229"
        Me.RadioButton229.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton229.TabIndex = 0
        Me.RadioButton229.TabStop = True
        Me.RadioButton229.Tag = "詳細_介護予防通所介護_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton229.Text = "1.なし"
        Me.RadioButton229.UseVisualStyleBackColor = True
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(16, 43)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(161, 12)
        Me.Label244.TabIndex = 58
        Me.Label244.Text = "若年性認知症利用者受入体制"
        '
        'Panel147
        '
        Me.Panel147.Controls.Add(Me.RadioButton348)
        Me.Panel147.Controls.Add(Me.RadioButton164)
        Me.Panel147.Controls.Add(Me.RadioButton165)
        Me.Panel147.Location = New System.Drawing.Point(180, 158)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(297, 20)
        Me.Panel147.TabIndex = 57
        '
        'RadioButton348
        '
        Me.RadioButton348.AutoSize = True
        Me.RadioButton348.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton348.Name = "RadioButton348"
        Me.RadioButton348.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton348.TabIndex = 2
        Me.RadioButton348.TabStop = True
        Me.RadioButton348.Tag = "詳細_介護予防通所介護_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton348.Text = "3.加算Ⅱ"
        Me.RadioButton348.UseVisualStyleBackColor = True
        '
        'RadioButton164
        '
        Me.RadioButton164.AutoSize = True
        Me.RadioButton164.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton164.Name = "RadioButton164"
        Me.RadioButton164.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton164.TabIndex = 1
        Me.RadioButton164.TabStop = True
        Me.RadioButton164.Tag = "詳細_介護予防通所介護_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton164.Text = "2.加算Ⅰ"
        Me.RadioButton164.UseVisualStyleBackColor = True
        '
        'RadioButton165
        '
        Me.RadioButton165.AutoSize = True
        Me.RadioButton165.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton165.Name = "RadioButton165"
        Me.RadioButton165.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton165.TabIndex = 0
        Me.RadioButton165.TabStop = True
        Me.RadioButton165.Tag = "詳細_介護予防通所介護_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton165.Text = "1.なし"
        Me.RadioButton165.UseVisualStyleBackColor = True
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(16, 163)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(138, 12)
        Me.Label243.TabIndex = 56
        Me.Label243.Text = "サービス提供体制強化加算"
        '
        'Panel74
        '
        Me.Panel74.Controls.Add(Me.RadioButton252)
        Me.Panel74.Controls.Add(Me.RadioButton282)
        Me.Panel74.Controls.Add(Me.RadioButton283)
        Me.Panel74.Location = New System.Drawing.Point(180, 18)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(297, 20)
        Me.Panel74.TabIndex = 51
        '
        'RadioButton252
        '
        Me.RadioButton252.AutoSize = True
        Me.RadioButton252.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton252.Name = "RadioButton252"
        Me.RadioButton252.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton252.TabIndex = 2
        Me.RadioButton252.TabStop = True
        Me.RadioButton252.Tag = "詳細_介護予防通所介護_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton252.Text = "3.介護職員"
        Me.RadioButton252.UseVisualStyleBackColor = True
        '
        'RadioButton282
        '
        Me.RadioButton282.AutoSize = True
        Me.RadioButton282.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton282.Name = "RadioButton282"
        Me.RadioButton282.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton282.TabIndex = 1
        Me.RadioButton282.TabStop = True
        Me.RadioButton282.Tag = "詳細_介護予防通所介護_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton282.Text = "2.看護職員"
        Me.RadioButton282.UseVisualStyleBackColor = True
        '
        'RadioButton283
        '
        Me.RadioButton283.AutoSize = True
        Me.RadioButton283.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton283.Name = "RadioButton283"
        Me.RadioButton283.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton283.TabIndex = 0
        Me.RadioButton283.TabStop = True
        Me.RadioButton283.Tag = "詳細_介護予防通所介護_職員欠員,varchar,50,1.なし"
        Me.RadioButton283.Text = "1.なし"
        Me.RadioButton283.UseVisualStyleBackColor = True
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(16, 23)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(148, 12)
        Me.Label171.TabIndex = 17
        Me.Label171.Text = "職員の欠員による減算の状況"
        '
        'Panel102
        '
        Me.Panel102.Controls.Add(Me.RadioButton284)
        Me.Panel102.Controls.Add(Me.RadioButton324)
        Me.Panel102.Location = New System.Drawing.Point(180, 78)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(297, 20)
        Me.Panel102.TabIndex = 16
        '
        'RadioButton284
        '
        Me.RadioButton284.AutoSize = True
        Me.RadioButton284.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton284.Name = "RadioButton284"
        Me.RadioButton284.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton284.TabIndex = 1
        Me.RadioButton284.TabStop = True
        Me.RadioButton284.Tag = "詳細_介護予防通所介護_運動器機能,varchar,50,2.あり"
        Me.RadioButton284.Text = "2.あり"
        Me.RadioButton284.UseVisualStyleBackColor = True
        '
        'RadioButton324
        '
        Me.RadioButton324.AutoSize = True
        Me.RadioButton324.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton324.Name = "RadioButton324"
        Me.RadioButton324.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton324.TabIndex = 0
        Me.RadioButton324.TabStop = True
        Me.RadioButton324.Tag = "詳細_介護予防通所介護_運動器機能,varchar,50,1.なし"
        Me.RadioButton324.Text = "1.なし"
        Me.RadioButton324.UseVisualStyleBackColor = True
        '
        'Panel103
        '
        Me.Panel103.Controls.Add(Me.RadioButton325)
        Me.Panel103.Controls.Add(Me.RadioButton326)
        Me.Panel103.Location = New System.Drawing.Point(180, 138)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(297, 20)
        Me.Panel103.TabIndex = 13
        '
        'RadioButton325
        '
        Me.RadioButton325.AutoSize = True
        Me.RadioButton325.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton325.Name = "RadioButton325"
        Me.RadioButton325.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton325.TabIndex = 1
        Me.RadioButton325.TabStop = True
        Me.RadioButton325.Tag = "詳細_介護予防通所介護_事業所評価,varchar,50,2.あり"
        Me.RadioButton325.Text = "2.あり"
        Me.RadioButton325.UseVisualStyleBackColor = True
        '
        'RadioButton326
        '
        Me.RadioButton326.AutoSize = True
        Me.RadioButton326.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton326.Name = "RadioButton326"
        Me.RadioButton326.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton326.TabIndex = 0
        Me.RadioButton326.TabStop = True
        Me.RadioButton326.Tag = "詳細_介護予防通所介護_事業所評価,varchar,50,1.なし"
        Me.RadioButton326.Text = "1.なし"
        Me.RadioButton326.UseVisualStyleBackColor = True
        '
        'Panel104
        '
        Me.Panel104.Controls.Add(Me.RadioButton327)
        Me.Panel104.Controls.Add(Me.RadioButton328)
        Me.Panel104.Location = New System.Drawing.Point(180, 118)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(297, 20)
        Me.Panel104.TabIndex = 12
        '
        'RadioButton327
        '
        Me.RadioButton327.AutoSize = True
        Me.RadioButton327.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton327.Name = "RadioButton327"
        Me.RadioButton327.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton327.TabIndex = 1
        Me.RadioButton327.TabStop = True
        Me.RadioButton327.Tag = "詳細_介護予防通所介護_口腔機能,varchar,50,2.あり"
        Me.RadioButton327.Text = "2.あり"
        Me.RadioButton327.UseVisualStyleBackColor = True
        '
        'RadioButton328
        '
        Me.RadioButton328.AutoSize = True
        Me.RadioButton328.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton328.Name = "RadioButton328"
        Me.RadioButton328.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton328.TabIndex = 0
        Me.RadioButton328.TabStop = True
        Me.RadioButton328.Tag = "詳細_介護予防通所介護_口腔機能,varchar,50,1.なし"
        Me.RadioButton328.Text = "1.なし"
        Me.RadioButton328.UseVisualStyleBackColor = True
        '
        'Panel105
        '
        Me.Panel105.Controls.Add(Me.RadioButton329)
        Me.Panel105.Controls.Add(Me.RadioButton330)
        Me.Panel105.Location = New System.Drawing.Point(180, 98)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(297, 20)
        Me.Panel105.TabIndex = 11
        '
        'RadioButton329
        '
        Me.RadioButton329.AutoSize = True
        Me.RadioButton329.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton329.Name = "RadioButton329"
        Me.RadioButton329.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton329.TabIndex = 1
        Me.RadioButton329.TabStop = True
        Me.RadioButton329.Tag = "詳細_介護予防通所介護_栄養改善体制,varchar,50,2.あり"
        Me.RadioButton329.Text = "2.あり"
        Me.RadioButton329.UseVisualStyleBackColor = True
        '
        'RadioButton330
        '
        Me.RadioButton330.AutoSize = True
        Me.RadioButton330.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton330.Name = "RadioButton330"
        Me.RadioButton330.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton330.TabIndex = 0
        Me.RadioButton330.TabStop = True
        Me.RadioButton330.Tag = "詳細_介護予防通所介護_栄養改善体制,varchar,50,1.なし"
        Me.RadioButton330.Text = "1.なし"
        Me.RadioButton330.UseVisualStyleBackColor = True
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(16, 83)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(113, 12)
        Me.Label172.TabIndex = 8
        Me.Label172.Text = "運動器機能向上体制"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(16, 143)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(155, 12)
        Me.Label173.TabIndex = 5
        Me.Label173.Text = "事業所評価加算[申出]の有無"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(16, 123)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(101, 12)
        Me.Label174.TabIndex = 4
        Me.Label174.Text = "口腔機能向上体制"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(16, 103)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(77, 12)
        Me.Label175.TabIndex = 3
        Me.Label175.Text = "栄養改善体制"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(24, 248)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(221, 16)
        Me.CheckBox7.TabIndex = 29
        Me.CheckBox7.Text = "終了時間からの次フォーカスのためのダミー"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'grp63_予防訪問看護
        '
        Me.grp63_予防訪問看護.Controls.Add(Me.GroupBox41)
        Me.grp63_予防訪問看護.Controls.Add(Me.GroupBox42)
        Me.grp63_予防訪問看護.Location = New System.Drawing.Point(3, 25)
        Me.grp63_予防訪問看護.Name = "grp63_予防訪問看護"
        Me.grp63_予防訪問看護.Size = New System.Drawing.Size(915, 196)
        Me.grp63_予防訪問看護.TabIndex = 112
        Me.grp63_予防訪問看護.TabStop = False
        Me.grp63_予防訪問看護.Text = "63.介護予防訪問看護"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.RadioButton244)
        Me.GroupBox41.Controls.Add(Me.RadioButton253)
        Me.GroupBox41.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(175, 61)
        Me.GroupBox41.TabIndex = 22
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "施設等の区分"
        '
        'RadioButton244
        '
        Me.RadioButton244.AutoSize = True
        Me.RadioButton244.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton244.Name = "RadioButton244"
        Me.RadioButton244.Size = New System.Drawing.Size(113, 16)
        Me.RadioButton244.TabIndex = 1
        Me.RadioButton244.TabStop = True
        Me.RadioButton244.Tag = "詳細_介護予防訪問看護_施設区分,varchar,50,2.病院又は診療所"
        Me.RadioButton244.Text = "2.病院又は診療所"
        Me.RadioButton244.UseVisualStyleBackColor = True
        '
        'RadioButton253
        '
        Me.RadioButton253.AutoSize = True
        Me.RadioButton253.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton253.Name = "RadioButton253"
        Me.RadioButton253.Size = New System.Drawing.Size(132, 16)
        Me.RadioButton253.TabIndex = 0
        Me.RadioButton253.TabStop = True
        Me.RadioButton253.Tag = "詳細_介護予防訪問看護_施設区分,varchar,50,1.訪問看護ステーション"
        Me.RadioButton253.Text = "1.訪問看護ステーション"
        Me.RadioButton253.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Panel217)
        Me.GroupBox42.Controls.Add(Me.Label347)
        Me.GroupBox42.Controls.Add(Me.Panel142)
        Me.GroupBox42.Controls.Add(Me.Label238)
        Me.GroupBox42.Controls.Add(Me.Panel143)
        Me.GroupBox42.Controls.Add(Me.Label239)
        Me.GroupBox42.Controls.Add(Me.Panel141)
        Me.GroupBox42.Controls.Add(Me.Label237)
        Me.GroupBox42.Controls.Add(Me.Panel77)
        Me.GroupBox42.Controls.Add(Me.Panel81)
        Me.GroupBox42.Controls.Add(Me.Panel82)
        Me.GroupBox42.Controls.Add(Me.Label84)
        Me.GroupBox42.Controls.Add(Me.Label88)
        Me.GroupBox42.Controls.Add(Me.Label89)
        Me.GroupBox42.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(634, 164)
        Me.GroupBox42.TabIndex = 21
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "その他該当する体制等"
        '
        'Panel217
        '
        Me.Panel217.Controls.Add(Me.RadioButton526)
        Me.Panel217.Controls.Add(Me.RadioButton527)
        Me.Panel217.Location = New System.Drawing.Point(187, 13)
        Me.Panel217.Name = "Panel217"
        Me.Panel217.Size = New System.Drawing.Size(297, 20)
        Me.Panel217.TabIndex = 42
        '
        'RadioButton526
        '
        Me.RadioButton526.AutoSize = True
        Me.RadioButton526.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton526.Name = "RadioButton526"
        Me.RadioButton526.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton526.TabIndex = 4
        Me.RadioButton526.TabStop = True
        Me.RadioButton526.Tag = "詳細_介護予防訪問看護_同一建物に居住する利用者の減算,varchar,10,2.あり"
        Me.RadioButton526.Text = "2.あり"
        Me.RadioButton526.UseVisualStyleBackColor = True
        '
        'RadioButton527
        '
        Me.RadioButton527.AutoSize = True
        Me.RadioButton527.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton527.Name = "RadioButton527"
        Me.RadioButton527.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton527.TabIndex = 3
        Me.RadioButton527.TabStop = True
        Me.RadioButton527.Tag = "詳細_介護予防訪問看護_同一建物に居住する利用者の減算,varchar,10,1.なし"
        Me.RadioButton527.Text = "1.なし"
        Me.RadioButton527.UseVisualStyleBackColor = True
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(11, 18)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(175, 12)
        Me.Label347.TabIndex = 41
        Me.Label347.Text = "同一建物に居住する利用者の減算"
        '
        'Panel142
        '
        Me.Panel142.Controls.Add(Me.RadioButton145)
        Me.Panel142.Controls.Add(Me.RadioButton146)
        Me.Panel142.Location = New System.Drawing.Point(187, 73)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(297, 20)
        Me.Panel142.TabIndex = 32
        '
        'RadioButton145
        '
        Me.RadioButton145.AutoSize = True
        Me.RadioButton145.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton145.Name = "RadioButton145"
        Me.RadioButton145.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton145.TabIndex = 1
        Me.RadioButton145.TabStop = True
        Me.RadioButton145.Tag = "詳細_介護予防訪問看護_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton145.Text = "2.該当"
        Me.RadioButton145.UseVisualStyleBackColor = True
        '
        'RadioButton146
        '
        Me.RadioButton146.AutoSize = True
        Me.RadioButton146.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton146.Name = "RadioButton146"
        Me.RadioButton146.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton146.TabIndex = 0
        Me.RadioButton146.TabStop = True
        Me.RadioButton146.Tag = "詳細_介護予防訪問看護_中山間地域加算_規模,varchar,10,1.非該当"
        Me.RadioButton146.Text = "1.非該当"
        Me.RadioButton146.UseVisualStyleBackColor = True
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(11, 78)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(121, 12)
        Me.Label238.TabIndex = 31
        Me.Label238.Text = "中山間地域加算(規模)"
        '
        'Panel143
        '
        Me.Panel143.Controls.Add(Me.RadioButton147)
        Me.Panel143.Controls.Add(Me.RadioButton148)
        Me.Panel143.Location = New System.Drawing.Point(187, 53)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(297, 20)
        Me.Panel143.TabIndex = 30
        '
        'RadioButton147
        '
        Me.RadioButton147.AutoSize = True
        Me.RadioButton147.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton147.Name = "RadioButton147"
        Me.RadioButton147.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton147.TabIndex = 1
        Me.RadioButton147.TabStop = True
        Me.RadioButton147.Tag = "詳細_介護予防訪問看護_中山間地域加算_地域,varchar,10,2.該当"
        Me.RadioButton147.Text = "2.該当"
        Me.RadioButton147.UseVisualStyleBackColor = True
        '
        'RadioButton148
        '
        Me.RadioButton148.AutoSize = True
        Me.RadioButton148.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton148.Name = "RadioButton148"
        Me.RadioButton148.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton148.TabIndex = 0
        Me.RadioButton148.TabStop = True
        Me.RadioButton148.Tag = "詳細_介護予防訪問看護_中山間地域加算_地域,varchar,10,1.非該当"
        Me.RadioButton148.Text = "1.非該当"
        Me.RadioButton148.UseVisualStyleBackColor = True
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(11, 58)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(121, 12)
        Me.Label239.TabIndex = 29
        Me.Label239.Text = "中山間地域加算(地域)"
        '
        'Panel141
        '
        Me.Panel141.Controls.Add(Me.RadioButton118)
        Me.Panel141.Controls.Add(Me.RadioButton119)
        Me.Panel141.Location = New System.Drawing.Point(187, 133)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(297, 20)
        Me.Panel141.TabIndex = 26
        '
        'RadioButton118
        '
        Me.RadioButton118.AutoSize = True
        Me.RadioButton118.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton118.Name = "RadioButton118"
        Me.RadioButton118.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton118.TabIndex = 1
        Me.RadioButton118.TabStop = True
        Me.RadioButton118.Tag = "詳細_介護予防訪問看護_サービス提供体制強化加算,varchar,10,2.あり"
        Me.RadioButton118.Text = "2.あり"
        Me.RadioButton118.UseVisualStyleBackColor = True
        '
        'RadioButton119
        '
        Me.RadioButton119.AutoSize = True
        Me.RadioButton119.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton119.Name = "RadioButton119"
        Me.RadioButton119.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton119.TabIndex = 0
        Me.RadioButton119.TabStop = True
        Me.RadioButton119.Tag = "詳細_介護予防訪問看護_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton119.Text = "1.なし"
        Me.RadioButton119.UseVisualStyleBackColor = True
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(11, 138)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(138, 12)
        Me.Label237.TabIndex = 25
        Me.Label237.Text = "サービス提供体制強化加算"
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.RadioButton261)
        Me.Panel77.Controls.Add(Me.RadioButton262)
        Me.Panel77.Location = New System.Drawing.Point(187, 33)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(297, 20)
        Me.Panel77.TabIndex = 16
        '
        'RadioButton261
        '
        Me.RadioButton261.AutoSize = True
        Me.RadioButton261.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton261.Name = "RadioButton261"
        Me.RadioButton261.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton261.TabIndex = 1
        Me.RadioButton261.TabStop = True
        Me.RadioButton261.Tag = "詳細_介護予防訪問看護_特別地域,varchar,50,2.あり"
        Me.RadioButton261.Text = "2.あり"
        Me.RadioButton261.UseVisualStyleBackColor = True
        '
        'RadioButton262
        '
        Me.RadioButton262.AutoSize = True
        Me.RadioButton262.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton262.Name = "RadioButton262"
        Me.RadioButton262.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton262.TabIndex = 0
        Me.RadioButton262.TabStop = True
        Me.RadioButton262.Tag = "詳細_介護予防訪問看護_特別地域,varchar,50,1.なし"
        Me.RadioButton262.Text = "1.なし"
        Me.RadioButton262.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.Controls.Add(Me.RadioButton269)
        Me.Panel81.Controls.Add(Me.RadioButton270)
        Me.Panel81.Location = New System.Drawing.Point(187, 113)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(297, 20)
        Me.Panel81.TabIndex = 12
        '
        'RadioButton269
        '
        Me.RadioButton269.AutoSize = True
        Me.RadioButton269.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton269.Name = "RadioButton269"
        Me.RadioButton269.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton269.TabIndex = 1
        Me.RadioButton269.TabStop = True
        Me.RadioButton269.Tag = "詳細_介護予防訪問看護_特別管理,varchar,50,2.対応可"
        Me.RadioButton269.Text = "2.対応可"
        Me.RadioButton269.UseVisualStyleBackColor = True
        '
        'RadioButton270
        '
        Me.RadioButton270.AutoSize = True
        Me.RadioButton270.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton270.Name = "RadioButton270"
        Me.RadioButton270.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton270.TabIndex = 0
        Me.RadioButton270.TabStop = True
        Me.RadioButton270.Tag = "詳細_介護予防訪問看護_特別管理,varchar,50,1.対応不可"
        Me.RadioButton270.Text = "1.対応不可"
        Me.RadioButton270.UseVisualStyleBackColor = True
        '
        'Panel82
        '
        Me.Panel82.Controls.Add(Me.RadioButton271)
        Me.Panel82.Controls.Add(Me.RadioButton272)
        Me.Panel82.Location = New System.Drawing.Point(187, 93)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(297, 20)
        Me.Panel82.TabIndex = 11
        '
        'RadioButton271
        '
        Me.RadioButton271.AutoSize = True
        Me.RadioButton271.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton271.Name = "RadioButton271"
        Me.RadioButton271.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton271.TabIndex = 1
        Me.RadioButton271.TabStop = True
        Me.RadioButton271.Tag = "詳細_介護予防訪問看護_緊急時訪問看護加算,varchar,50,2.あり"
        Me.RadioButton271.Text = "2.あり"
        Me.RadioButton271.UseVisualStyleBackColor = True
        '
        'RadioButton272
        '
        Me.RadioButton272.AutoSize = True
        Me.RadioButton272.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton272.Name = "RadioButton272"
        Me.RadioButton272.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton272.TabIndex = 0
        Me.RadioButton272.TabStop = True
        Me.RadioButton272.Tag = "詳細_介護予防訪問看護_緊急時訪問看護加算,varchar,50,1.なし"
        Me.RadioButton272.Text = "1.なし"
        Me.RadioButton272.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(11, 38)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(77, 12)
        Me.Label84.TabIndex = 8
        Me.Label84.Text = "特別地域加算"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(11, 118)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(77, 12)
        Me.Label88.TabIndex = 4
        Me.Label88.Text = "特別管理体制"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(11, 98)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(113, 12)
        Me.Label89.TabIndex = 3
        Me.Label89.Text = "緊急時訪問看護加算"
        '
        'grp62_予防訪問入浴
        '
        Me.grp62_予防訪問入浴.Controls.Add(Me.GroupBox49)
        Me.grp62_予防訪問入浴.Controls.Add(Me.GroupBox50)
        Me.grp62_予防訪問入浴.Location = New System.Drawing.Point(3, 25)
        Me.grp62_予防訪問入浴.Name = "grp62_予防訪問入浴"
        Me.grp62_予防訪問入浴.Size = New System.Drawing.Size(915, 170)
        Me.grp62_予防訪問入浴.TabIndex = 114
        Me.grp62_予防訪問入浴.TabStop = False
        Me.grp62_予防訪問入浴.Text = "62.介護予防訪問入浴介護"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Label101)
        Me.GroupBox49.Controls.Add(Me.Label102)
        Me.GroupBox49.Controls.Add(Me.TextBox18)
        Me.GroupBox49.Controls.Add(Me.Label103)
        Me.GroupBox49.Controls.Add(Me.ComboBox5)
        Me.GroupBox49.Controls.Add(Me.Label104)
        Me.GroupBox49.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox49.TabIndex = 25
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "割引率・適用条件"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(20, 55)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(50, 12)
        Me.Label101.TabIndex = 17
        Me.Label101.Text = "（コメント）"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(111, 20)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(11, 12)
        Me.Label102.TabIndex = 16
        Me.Label102.Text = "%"
        '
        'TextBox18
        '
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox18.Location = New System.Drawing.Point(75, 15)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(33, 19)
        Me.TextBox18.TabIndex = 15
        Me.TextBox18.Tag = "種類62_割引_介護予防訪問入浴,varchar,10"
        Me.TextBox18.Text = "12.34"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(16, 20)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(41, 12)
        Me.Label103.TabIndex = 13
        Me.Label103.Text = "割引率"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox5.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox5.TabIndex = 12
        Me.ComboBox5.Tag = "種類62_コメント_介護予防訪問入浴,varchar,100"
        Me.ComboBox5.Text = "1.なし"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(16, 40)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(53, 12)
        Me.Label104.TabIndex = 11
        Me.Label104.Text = "適用条件"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.Panel134)
        Me.GroupBox50.Controls.Add(Me.Label230)
        Me.GroupBox50.Controls.Add(Me.Panel216)
        Me.GroupBox50.Controls.Add(Me.Label346)
        Me.GroupBox50.Controls.Add(Me.Panel128)
        Me.GroupBox50.Controls.Add(Me.Label224)
        Me.GroupBox50.Controls.Add(Me.Panel129)
        Me.GroupBox50.Controls.Add(Me.Label225)
        Me.GroupBox50.Controls.Add(Me.Panel130)
        Me.GroupBox50.Controls.Add(Me.Label226)
        Me.GroupBox50.Controls.Add(Me.Panel80)
        Me.GroupBox50.Controls.Add(Me.Label98)
        Me.GroupBox50.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(634, 144)
        Me.GroupBox50.TabIndex = 21
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "その他該当する体制等"
        '
        'Panel134
        '
        Me.Panel134.Controls.Add(Me.RadioButton81)
        Me.Panel134.Controls.Add(Me.RadioButton82)
        Me.Panel134.Controls.Add(Me.RadioButton522)
        Me.Panel134.Controls.Add(Me.RadioButton523)
        Me.Panel134.Location = New System.Drawing.Point(195, 115)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(430, 20)
        Me.Panel134.TabIndex = 42
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.Location = New System.Drawing.Point(272, 3)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton81.TabIndex = 8
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "詳細_介護予防訪問入浴_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton81.Text = "4.加算Ⅲ"
        Me.RadioButton81.UseVisualStyleBackColor = True
        '
        'RadioButton82
        '
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton82.TabIndex = 7
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Tag = "詳細_介護予防訪問入浴_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton82.Text = "3.加算Ⅱ"
        Me.RadioButton82.UseVisualStyleBackColor = True
        '
        'RadioButton522
        '
        Me.RadioButton522.AutoSize = True
        Me.RadioButton522.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton522.Name = "RadioButton522"
        Me.RadioButton522.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton522.TabIndex = 6
        Me.RadioButton522.TabStop = True
        Me.RadioButton522.Tag = "詳細_介護予防訪問入浴_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton522.Text = "2.加算Ⅰ"
        Me.RadioButton522.UseVisualStyleBackColor = True
        '
        'RadioButton523
        '
        Me.RadioButton523.AutoSize = True
        Me.RadioButton523.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton523.Name = "RadioButton523"
        Me.RadioButton523.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton523.TabIndex = 5
        Me.RadioButton523.TabStop = True
        Me.RadioButton523.Tag = "詳細_介護予防訪問入浴_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton523.Text = "1.なし"
        Me.RadioButton523.UseVisualStyleBackColor = True
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(15, 120)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(125, 12)
        Me.Label230.TabIndex = 41
        Me.Label230.Text = "介護職員処遇改善加算"
        '
        'Panel216
        '
        Me.Panel216.Controls.Add(Me.RadioButton524)
        Me.Panel216.Controls.Add(Me.RadioButton525)
        Me.Panel216.Location = New System.Drawing.Point(195, 15)
        Me.Panel216.Name = "Panel216"
        Me.Panel216.Size = New System.Drawing.Size(297, 20)
        Me.Panel216.TabIndex = 40
        '
        'RadioButton524
        '
        Me.RadioButton524.AutoSize = True
        Me.RadioButton524.Location = New System.Drawing.Point(93, 3)
    End Sub
End Class
