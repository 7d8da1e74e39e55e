Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'RadioButton591
        '
        Me.RadioButton591.AutoSize = True
        Me.RadioButton591.Location = New System.Drawing.Point(182, 3)
        Me.RadioButton591.Name = "RadioButton591"
        Me.RadioButton591.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton591.TabIndex = 2
        Me.RadioButton591.TabStop = True
        Me.RadioButton591.Tag = "詳細_短期特定施設_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton591.Text = "3.介護職員"
        Me.RadioButton591.UseVisualStyleBackColor = True
        '
        'RadioButton583
        '
        Me.RadioButton583.AutoSize = True
        Me.RadioButton583.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton583.Name = "RadioButton583"
        Me.RadioButton583.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton583.TabIndex = 1
        Me.RadioButton583.TabStop = True
        Me.RadioButton583.Tag = "詳細_短期特定施設_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton583.Text = "2.看護職員"
        Me.RadioButton583.UseVisualStyleBackColor = True
        '
        'RadioButton584
        '
        Me.RadioButton584.AutoSize = True
        Me.RadioButton584.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton584.Name = "RadioButton584"
        Me.RadioButton584.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton584.TabIndex = 0
        Me.RadioButton584.Tag = "詳細_短期特定施設_職員欠員,varchar,50,1.なし"
        Me.RadioButton584.Text = "1.なし"
        Me.RadioButton584.UseVisualStyleBackColor = True
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(18, 23)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(148, 12)
        Me.Label368.TabIndex = 17
        Me.Label368.Text = "職員の欠員による減算の状況"
        '
        'Panel235
        '
        Me.Panel235.Controls.Add(Me.RadioButton585)
        Me.Panel235.Controls.Add(Me.RadioButton586)
        Me.Panel235.Location = New System.Drawing.Point(178, 38)
        Me.Panel235.Name = "Panel235"
        Me.Panel235.Size = New System.Drawing.Size(297, 20)
        Me.Panel235.TabIndex = 16
        '
        'RadioButton585
        '
        Me.RadioButton585.AutoSize = True
        Me.RadioButton585.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton585.Name = "RadioButton585"
        Me.RadioButton585.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton585.TabIndex = 1
        Me.RadioButton585.TabStop = True
        Me.RadioButton585.Tag = "詳細_短期特定施設_夜間看護体制,varchar,50,2.対応可"
        Me.RadioButton585.Text = "2.対応可"
        Me.RadioButton585.UseVisualStyleBackColor = True
        '
        'RadioButton586
        '
        Me.RadioButton586.AutoSize = True
        Me.RadioButton586.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton586.Name = "RadioButton586"
        Me.RadioButton586.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton586.TabIndex = 0
        Me.RadioButton586.TabStop = True
        Me.RadioButton586.Tag = "詳細_短期特定施設_夜間看護体制,varchar,50,1.対応不可"
        Me.RadioButton586.Text = "1.対応不可"
        Me.RadioButton586.UseVisualStyleBackColor = True
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(18, 43)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(77, 12)
        Me.Label369.TabIndex = 8
        Me.Label369.Text = "夜間看護体制"
        '
        'grp15_通所介護
        '
        Me.grp15_通所介護.Controls.Add(Me.GroupBox48)
        Me.grp15_通所介護.Controls.Add(Me.chk詳細_通所介護_施設区分_5療養通所介護)
        Me.grp15_通所介護.Controls.Add(Me.GroupBox78)
        Me.grp15_通所介護.Controls.Add(Me.MyTime2)
        Me.grp15_通所介護.Controls.Add(Me.Label192)
        Me.grp15_通所介護.Controls.Add(Me.MyTime1)
        Me.grp15_通所介護.Controls.Add(Me.Label191)
        Me.grp15_通所介護.Controls.Add(Me.GroupBox46)
        Me.grp15_通所介護.Controls.Add(Me.GroupBox33)
        Me.grp15_通所介護.Controls.Add(Me.CheckBox6)
        Me.grp15_通所介護.Location = New System.Drawing.Point(3, 23)
        Me.grp15_通所介護.Name = "grp15_通所介護"
        Me.grp15_通所介護.Size = New System.Drawing.Size(915, 323)
        Me.grp15_通所介護.TabIndex = 119
        Me.grp15_通所介護.TabStop = False
        Me.grp15_通所介護.Text = "15.通所介護"
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.Panel59)
        Me.GroupBox48.Location = New System.Drawing.Point(176, 12)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(167, 92)
        Me.GroupBox48.TabIndex = 140
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "提供時間"
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.Label292)
        Me.Panel59.Controls.Add(Me.MyTime19)
        Me.Panel59.Controls.Add(Me.MyTime20)
        Me.Panel59.Controls.Add(Me.Label293)
        Me.Panel59.Controls.Add(Me.Label294)
        Me.Panel59.Controls.Add(Me.MyTime21)
        Me.Panel59.Controls.Add(Me.MyTime22)
        Me.Panel59.Controls.Add(Me.Label295)
        Me.Panel59.Controls.Add(Me.Label296)
        Me.Panel59.Controls.Add(Me.MyTime23)
        Me.Panel59.Controls.Add(Me.MyTime24)
        Me.Panel59.Controls.Add(Me.Label297)
        Me.Panel59.Location = New System.Drawing.Point(3, 14)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(160, 72)
        Me.Panel59.TabIndex = 137
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(8, 6)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(35, 12)
        Me.Label292.TabIndex = 123
        Me.Label292.Text = "単位1"
        '
        'MyTime19
        '
        Me.MyTime19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime19.Location = New System.Drawing.Point(111, 48)
        Me.MyTime19.Name = "MyTime19"
        Me.MyTime19.Size = New System.Drawing.Size(38, 19)
        Me.MyTime19.TabIndex = 134
        Me.MyTime19.Tag = "詳細_通所介護_単位3_終了時間,datetime"
        '
        'MyTime20
        '
        Me.MyTime20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime20.Location = New System.Drawing.Point(48, 3)
        Me.MyTime20.Name = "MyTime20"
        Me.MyTime20.Size = New System.Drawing.Size(38, 19)
        Me.MyTime20.TabIndex = 124
        Me.MyTime20.Tag = "詳細_通所介護_単位1_開始時間,datetime"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(90, 52)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(17, 12)
        Me.Label293.TabIndex = 133
        Me.Label293.Text = "～"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(90, 7)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(17, 12)
        Me.Label294.TabIndex = 125
        Me.Label294.Text = "～"
        '
        'MyTime21
        '
        Me.MyTime21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime21.Location = New System.Drawing.Point(48, 48)
        Me.MyTime21.Name = "MyTime21"
        Me.MyTime21.Size = New System.Drawing.Size(38, 19)
        Me.MyTime21.TabIndex = 132
        Me.MyTime21.Tag = "詳細_通所介護_単位3_開始時間,datetime"
        '
        'MyTime22
        '
        Me.MyTime22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime22.Location = New System.Drawing.Point(111, 3)
        Me.MyTime22.Name = "MyTime22"
        Me.MyTime22.Size = New System.Drawing.Size(38, 19)
        Me.MyTime22.TabIndex = 126
        Me.MyTime22.Tag = "詳細_通所介護_単位1_終了時間,datetime"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(8, 51)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(35, 12)
        Me.Label295.TabIndex = 131
        Me.Label295.Text = "単位3"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(8, 29)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(35, 12)
        Me.Label296.TabIndex = 127
        Me.Label296.Text = "単位2"
        '
        'MyTime23
        '
        Me.MyTime23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime23.Location = New System.Drawing.Point(111, 26)
        Me.MyTime23.Name = "MyTime23"
        Me.MyTime23.Size = New System.Drawing.Size(38, 19)
        Me.MyTime23.TabIndex = 130
        Me.MyTime23.Tag = "詳細_通所介護_単位2_終了時間,datetime"
        '
        'MyTime24
        '
        Me.MyTime24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime24.Location = New System.Drawing.Point(48, 26)
        Me.MyTime24.Name = "MyTime24"
        Me.MyTime24.Size = New System.Drawing.Size(38, 19)
        Me.MyTime24.TabIndex = 128
        Me.MyTime24.Tag = "詳細_通所介護_単位2_開始時間,datetime"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(90, 30)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(17, 12)
        Me.Label297.TabIndex = 129
        Me.Label297.Text = "～"
        '
        'chk詳細_通所介護_施設区分_5療養通所介護
        '
        Me.chk詳細_通所介護_施設区分_5療養通所介護.AutoSize = True
        Me.chk詳細_通所介護_施設区分_5療養通所介護.Location = New System.Drawing.Point(20, 208)
        Me.chk詳細_通所介護_施設区分_5療養通所介護.Name = "chk詳細_通所介護_施設区分_5療養通所介護"
        Me.chk詳細_通所介護_施設区分_5療養通所介護.Size = New System.Drawing.Size(132, 16)
        Me.chk詳細_通所介護_施設区分_5療養通所介護.TabIndex = 66
        Me.chk詳細_通所介護_施設区分_5療養通所介護.Tag = "詳細_通所介護_施設区分_優先_療養型通所介護,varchar,1"
        Me.chk詳細_通所介護_施設区分_5療養通所介護.Text = "療養通所介護事業所"
        Me.chk詳細_通所介護_施設区分_5療養通所介護.UseVisualStyleBackColor = True
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.Panel116)
        Me.GroupBox78.Controls.Add(Me.Label207)
        Me.GroupBox78.Controls.Add(Me.Panel117)
        Me.GroupBox78.Controls.Add(Me.Label208)
        Me.GroupBox78.Controls.Add(Me.Panel118)
        Me.GroupBox78.Controls.Add(Me.Label209)
        Me.GroupBox78.ForeColor = System.Drawing.Color.Black
        Me.GroupBox78.Location = New System.Drawing.Point(12, 113)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Size = New System.Drawing.Size(428, 91)
        Me.GroupBox78.TabIndex = 60
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "施設等の区分（年度別）"
        '
        'Panel116
        '
        Me.Panel116.Controls.Add(Me.radio26_通所施設区分_大規模Ⅱ)
        Me.Panel116.Controls.Add(Me.radio26_通所施設区分_大規模Ⅰ)
        Me.Panel116.Controls.Add(Me.radio26_通所施設区分_通常規模)
        Me.Panel116.Controls.Add(Me.radio26_通所施設区分_小規模)
        Me.Panel116.Location = New System.Drawing.Point(88, 65)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(334, 20)
        Me.Panel116.TabIndex = 6
        '
        'radio26_通所施設区分_大規模Ⅱ
        '
        Me.radio26_通所施設区分_大規模Ⅱ.AutoSize = True
        Me.radio26_通所施設区分_大規模Ⅱ.ForeColor = System.Drawing.Color.Black
        Me.radio26_通所施設区分_大規模Ⅱ.Location = New System.Drawing.Point(249, 3)
        Me.radio26_通所施設区分_大規模Ⅱ.Name = "radio26_通所施設区分_大規模Ⅱ"
        Me.radio26_通所施設区分_大規模Ⅱ.Size = New System.Drawing.Size(79, 16)
        Me.radio26_通所施設区分_大規模Ⅱ.TabIndex = 4
        Me.radio26_通所施設区分_大規模Ⅱ.TabStop = True
        Me.radio26_通所施設区分_大規模Ⅱ.Tag = "詳細_通所介護_平成26年度_施設区分,varchar,50,7.大規模型事業所（Ⅱ）"
        Me.radio26_通所施設区分_大規模Ⅱ.Text = "大規模(Ⅱ)"
        Me.radio26_通所施設区分_大規模Ⅱ.UseVisualStyleBackColor = True
        '
        'radio26_通所施設区分_大規模Ⅰ
        '
        Me.radio26_通所施設区分_大規模Ⅰ.AutoSize = True
        Me.radio26_通所施設区分_大規模Ⅰ.ForeColor = System.Drawing.Color.Black
        Me.radio26_通所施設区分_大規模Ⅰ.Location = New System.Drawing.Point(165, 3)
        Me.radio26_通所施設区分_大規模Ⅰ.Name = "radio26_通所施設区分_大規模Ⅰ"
        Me.radio26_通所施設区分_大規模Ⅰ.Size = New System.Drawing.Size(79, 16)
        Me.radio26_通所施設区分_大規模Ⅰ.TabIndex = 2
        Me.radio26_通所施設区分_大規模Ⅰ.TabStop = True
        Me.radio26_通所施設区分_大規模Ⅰ.Tag = "詳細_通所介護_平成26年度_施設区分,varchar,50,6.大規模型事業所（Ⅰ）"
        Me.radio26_通所施設区分_大規模Ⅰ.Text = "大規模(Ⅰ)"
        Me.radio26_通所施設区分_大規模Ⅰ.UseVisualStyleBackColor = True
        '
        'radio26_通所施設区分_通常規模
        '
        Me.radio26_通所施設区分_通常規模.AutoSize = True
        Me.radio26_通所施設区分_通常規模.ForeColor = System.Drawing.Color.Black
        Me.radio26_通所施設区分_通常規模.Location = New System.Drawing.Point(86, 3)
        Me.radio26_通所施設区分_通常規模.Name = "radio26_通所施設区分_通常規模"
        Me.radio26_通所施設区分_通常規模.Size = New System.Drawing.Size(71, 16)
        Me.radio26_通所施設区分_通常規模.TabIndex = 1
        Me.radio26_通所施設区分_通常規模.TabStop = True
        Me.radio26_通所施設区分_通常規模.Tag = "詳細_通所介護_平成26年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.radio26_通所施設区分_通常規模.Text = "通常規模"
        Me.radio26_通所施設区分_通常規模.UseVisualStyleBackColor = True
        '
        'radio26_通所施設区分_小規模
        '
        Me.radio26_通所施設区分_小規模.AutoSize = True
        Me.radio26_通所施設区分_小規模.ForeColor = System.Drawing.Color.Black
        Me.radio26_通所施設区分_小規模.Location = New System.Drawing.Point(7, 3)
        Me.radio26_通所施設区分_小規模.Name = "radio26_通所施設区分_小規模"
        Me.radio26_通所施設区分_小規模.Size = New System.Drawing.Size(59, 16)
        Me.radio26_通所施設区分_小規模.TabIndex = 0
        Me.radio26_通所施設区分_小規模.TabStop = True
        Me.radio26_通所施設区分_小規模.Tag = "詳細_通所介護_平成26年度_施設区分,varchar,50,3.小規模型事業所"
        Me.radio26_通所施設区分_小規模.Text = "小規模"
        Me.radio26_通所施設区分_小規模.UseVisualStyleBackColor = True
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.ForeColor = System.Drawing.Color.Black
        Me.Label207.Location = New System.Drawing.Point(16, 70)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(65, 12)
        Me.Label207.TabIndex = 5
        Me.Label207.Text = "平成26年度"
        '
        'Panel117
        '
        Me.Panel117.Controls.Add(Me.radio25_通所施設区分_大規模Ⅱ)
        Me.Panel117.Controls.Add(Me.radio25_通所施設区分_大規模Ⅰ)
        Me.Panel117.Controls.Add(Me.radio25_通所施設区分_通常規模)
        Me.Panel117.Controls.Add(Me.radio25_通所施設区分_小規模)
        Me.Panel117.Location = New System.Drawing.Point(88, 43)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(334, 20)
        Me.Panel117.TabIndex = 4
        '
        'radio25_通所施設区分_大規模Ⅱ
        '
        Me.radio25_通所施設区分_大規模Ⅱ.AutoSize = True
        Me.radio25_通所施設区分_大規模Ⅱ.ForeColor = System.Drawing.Color.Black
        Me.radio25_通所施設区分_大規模Ⅱ.Location = New System.Drawing.Point(249, 3)
        Me.radio25_通所施設区分_大規模Ⅱ.Name = "radio25_通所施設区分_大規模Ⅱ"
        Me.radio25_通所施設区分_大規模Ⅱ.Size = New System.Drawing.Size(79, 16)
        Me.radio25_通所施設区分_大規模Ⅱ.TabIndex = 4
        Me.radio25_通所施設区分_大規模Ⅱ.TabStop = True
        Me.radio25_通所施設区分_大規模Ⅱ.Tag = "詳細_通所介護_平成25年度_施設区分,varchar,50,7.大規模型事業所（Ⅱ）"
        Me.radio25_通所施設区分_大規模Ⅱ.Text = "大規模(Ⅱ)"
        Me.radio25_通所施設区分_大規模Ⅱ.UseVisualStyleBackColor = True
        '
        'radio25_通所施設区分_大規模Ⅰ
        '
        Me.radio25_通所施設区分_大規模Ⅰ.AutoSize = True
        Me.radio25_通所施設区分_大規模Ⅰ.ForeColor = System.Drawing.Color.Black
        Me.radio25_通所施設区分_大規模Ⅰ.Location = New System.Drawing.Point(165, 3)
        Me.radio25_通所施設区分_大規模Ⅰ.Name = "radio25_通所施設区分_大規模Ⅰ"
        Me.radio25_通所施設区分_大規模Ⅰ.Size = New System.Drawing.Size(79, 16)
        Me.radio25_通所施設区分_大規模Ⅰ.TabIndex = 2
        Me.radio25_通所施設区分_大規模Ⅰ.TabStop = True
        Me.radio25_通所施設区分_大規模Ⅰ.Tag = "詳細_通所介護_平成25年度_施設区分,varchar,50,6.大規模型事業所（Ⅰ）"
        Me.radio25_通所施設区分_大規模Ⅰ.Text = "大規模(Ⅰ)"
        Me.radio25_通所施設区分_大規模Ⅰ.UseVisualStyleBackColor = True
        '
        'radio25_通所施設区分_通常規模
        '
        Me.radio25_通所施設区分_通常規模.AutoSize = True
        Me.radio25_通所施設区分_通常規模.ForeColor = System.Drawing.Color.Black
        Me.radio25_通所施設区分_通常規模.Location = New System.Drawing.Point(86, 3)
        Me.radio25_通所施設区分_通常規模.Name = "radio25_通所施設区分_通常規模"
        Me.radio25_通所施設区分_通常規模.Size = New System.Drawing.Size(71, 16)
        Me.radio25_通所施設区分_通常規模.TabIndex = 1
        Me.radio25_通所施設区分_通常規模.TabStop = True
        Me.radio25_通所施設区分_通常規模.Tag = "詳細_通所介護_平成25年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.radio25_通所施設区分_通常規模.Text = "通常規模"
        Me.radio25_通所施設区分_通常規模.UseVisualStyleBackColor = True
        '
        'radio25_通所施設区分_小規模
        '
        Me.radio25_通所施設区分_小規模.AutoSize = True
        Me.radio25_通所施設区分_小規模.ForeColor = System.Drawing.Color.Black
        Me.radio25_通所施設区分_小規模.Location = New System.Drawing.Point(7, 3)
        Me.radio25_通所施設区分_小規模.Name = "radio25_通所施設区分_小規模"
        Me.radio25_通所施設区分_小規模.Size = New System.Drawing.Size(59, 16)
        Me.radio25_通所施設区分_小規模.TabIndex = 0
        Me.radio25_通所施設区分_小規模.TabStop = True
        Me.radio25_通所施設区分_小規模.Tag = "詳細_通所介護_平成25年度_施設区分,varchar,50,3.小規模型事業所"
        Me.radio25_通所施設区分_小規模.Text = "小規模"
        Me.radio25_通所施設区分_小規模.UseVisualStyleBackColor = True
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.ForeColor = System.Drawing.Color.Black
        Me.Label208.Location = New System.Drawing.Point(16, 48)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(65, 12)
        Me.Label208.TabIndex = 3
        Me.Label208.Text = "平成25年度"
        '
        'Panel118
        '
        Me.Panel118.Controls.Add(Me.radio24_通所施設区分_大規模Ⅱ)
        Me.Panel118.Controls.Add(Me.radio24_通所施設区分_大規模Ⅰ)
        Me.Panel118.Controls.Add(Me.radio24_通所施設区分_通常規模)
        Me.Panel118.Controls.Add(Me.radio24_通所施設区分_小規模)
        Me.Panel118.Location = New System.Drawing.Point(88, 21)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(334, 20)
        Me.Panel118.TabIndex = 1
        '
        'radio24_通所施設区分_大規模Ⅱ
        '
        Me.radio24_通所施設区分_大規模Ⅱ.AutoSize = True
        Me.radio24_通所施設区分_大規模Ⅱ.ForeColor = System.Drawing.Color.Black
        Me.radio24_通所施設区分_大規模Ⅱ.Location = New System.Drawing.Point(249, 3)
        Me.radio24_通所施設区分_大規模Ⅱ.Name = "radio24_通所施設区分_大規模Ⅱ"
        Me.radio24_通所施設区分_大規模Ⅱ.Size = New System.Drawing.Size(79, 16)
        Me.radio24_通所施設区分_大規模Ⅱ.TabIndex = 3
        Me.radio24_通所施設区分_大規模Ⅱ.TabStop = True
        Me.radio24_通所施設区分_大規模Ⅱ.Tag = "詳細_通所介護_平成24年度_施設区分,varchar,50,7.大規模型事業所（Ⅱ）"
        Me.radio24_通所施設区分_大規模Ⅱ.Text = "大規模(Ⅱ)"
        Me.radio24_通所施設区分_大規模Ⅱ.UseVisualStyleBackColor = True
        '
        'radio24_通所施設区分_大規模Ⅰ
        '
        Me.radio24_通所施設区分_大規模Ⅰ.AutoSize = True
        Me.radio24_通所施設区分_大規模Ⅰ.ForeColor = System.Drawing.Color.Black
        Me.radio24_通所施設区分_大規模Ⅰ.Location = New System.Drawing.Point(165, 3)
        Me.radio24_通所施設区分_大規模Ⅰ.Name = "radio24_通所施設区分_大規模Ⅰ"
        Me.radio24_通所施設区分_大規模Ⅰ.Size = New System.Drawing.Size(79, 16)
        Me.radio24_通所施設区分_大規模Ⅰ.TabIndex = 2
        Me.radio24_通所施設区分_大規模Ⅰ.TabStop = True
        Me.radio24_通所施設区分_大規模Ⅰ.Tag = "詳細_通所介護_平成24年度_施設区分,varchar,50,6.大規模型事業所（Ⅰ）"
        Me.radio24_通所施設区分_大規模Ⅰ.Text = "大規模(Ⅰ)"
        Me.radio24_通所施設区分_大規模Ⅰ.UseVisualStyleBackColor = True
        '
        'radio24_通所施設区分_通常規模
        '
        Me.radio24_通所施設区分_通常規模.AutoSize = True
        Me.radio24_通所施設区分_通常規模.ForeColor = System.Drawing.Color.Black
        Me.radio24_通所施設区分_通常規模.Location = New System.Drawing.Point(86, 3)
        Me.radio24_通所施設区分_通常規模.Name = "radio24_通所施設区分_通常規模"
        Me.radio24_通所施設区分_通常規模.Size = New System.Drawing.Size(71, 16)
        Me.radio24_通所施設区分_通常規模.TabIndex = 1
        Me.radio24_通所施設区分_通常規模.TabStop = True
        Me.radio24_通所施設区分_通常規模.Tag = "詳細_通所介護_平成24年度_施設区分,varchar,50,4.通常規模型事業所"
        Me.radio24_通所施設区分_通常規模.Text = "通常規模"
        Me.radio24_通所施設区分_通常規模.UseVisualStyleBackColor = True
        '
        'radio24_通所施設区分_小規模
        '
        Me.radio24_通所施設区分_小規模.AutoSize = True
        Me.radio24_通所施設区分_小規模.ForeColor = System.Drawing.Color.Black
        Me.radio24_通所施設区分_小規模.Location = New System.Drawing.Point(7, 3)
        Me.radio24_通所施設区分_小規模.Name = "radio24_通所施設区分_小規模"
        Me.radio24_通所施設区分_小規模.Size = New System.Drawing.Size(59, 16)
        Me.radio24_通所施設区分_小規模.TabIndex = 0
        Me.radio24_通所施設区分_小規模.TabStop = True
        Me.radio24_通所施設区分_小規模.Tag = "詳細_通所介護_平成24年度_施設区分,varchar,50,3.小規模型事業所"
        Me.radio24_通所施設区分_小規模.Text = "小規模"
        Me.radio24_通所施設区分_小規模.UseVisualStyleBackColor = True
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.ForeColor = System.Drawing.Color.Black
        Me.Label209.Location = New System.Drawing.Point(16, 26)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(65, 12)
        Me.Label209.TabIndex = 0
        Me.Label209.Text = "平成24年度"
        '
        'MyTime2
        '
        Me.MyTime2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime2.Location = New System.Drawing.Point(106, 15)
        Me.MyTime2.Name = "MyTime2"
        Me.MyTime2.Size = New System.Drawing.Size(38, 19)
        Me.MyTime2.TabIndex = 12
        Me.MyTime2.Tag = "詳細_通所介護_終了時間,datetime"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(85, 19)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(17, 12)
        Me.Label192.TabIndex = 11
        Me.Label192.Text = "～"
        '
        'MyTime1
        '
        Me.MyTime1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime1.Location = New System.Drawing.Point(43, 15)
        Me.MyTime1.Name = "MyTime1"
        Me.MyTime1.Size = New System.Drawing.Size(38, 19)
        Me.MyTime1.TabIndex = 10
        Me.MyTime1.Tag = "詳細_通所介護_開始時間,datetime"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(12, 19)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(29, 12)
        Me.Label191.TabIndex = 9
        Me.Label191.Text = "営業"
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.Label155)
        Me.GroupBox46.Controls.Add(Me.Label156)
        Me.GroupBox46.Controls.Add(Me.TextBox19)
        Me.GroupBox46.Controls.Add(Me.Label157)
        Me.GroupBox46.Controls.Add(Me.ComboBox2)
        Me.GroupBox46.Controls.Add(Me.Label158)
        Me.GroupBox46.Location = New System.Drawing.Point(12, 240)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(253, 73)
        Me.GroupBox46.TabIndex = 2
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "割引率・適用条件"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(20, 55)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(50, 12)
        Me.Label155.TabIndex = 17
        Me.Label155.Text = "（コメント）"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(111, 20)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(11, 12)
        Me.Label156.TabIndex = 16
        Me.Label156.Text = "%"
        '
        'TextBox19
        '
        Me.TextBox19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox19.Location = New System.Drawing.Point(75, 15)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(33, 19)
        Me.TextBox19.TabIndex = 15
        Me.TextBox19.Tag = "種類15_割引_通所介護,varchar,10"
        Me.TextBox19.Text = "12.34"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(16, 20)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(41, 12)
        Me.Label157.TabIndex = 13
        Me.Label157.Text = "割引率"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox2.Location = New System.Drawing.Point(75, 35)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(161, 20)
        Me.ComboBox2.TabIndex = 12
        Me.ComboBox2.Tag = "種類15_コメント_通所介護,varchar,100"
        Me.ComboBox2.Text = "1.なし"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(16, 40)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(53, 12)
        Me.Label158.TabIndex = 11
        Me.Label158.Text = "適用条件"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Panel203)
        Me.GroupBox33.Controls.Add(Me.Label333)
        Me.GroupBox33.Controls.Add(Me.Panel146)
        Me.GroupBox33.Controls.Add(Me.Label242)
        Me.GroupBox33.Controls.Add(Me.Panel75)
        Me.GroupBox33.Controls.Add(Me.Label159)
        Me.GroupBox33.Controls.Add(Me.Panel67)
        Me.GroupBox33.Controls.Add(Me.Label160)
        Me.GroupBox33.Controls.Add(Me.Panel69)
        Me.GroupBox33.Controls.Add(Me.Panel70)
        Me.GroupBox33.Controls.Add(Me.Panel71)
        Me.GroupBox33.Controls.Add(Me.Panel72)
        Me.GroupBox33.Controls.Add(Me.Panel73)
        Me.GroupBox33.Controls.Add(Me.Label162)
        Me.GroupBox33.Controls.Add(Me.Label163)
        Me.GroupBox33.Controls.Add(Me.Label164)
        Me.GroupBox33.Controls.Add(Me.Label165)
        Me.GroupBox33.Controls.Add(Me.Label166)
        Me.GroupBox33.Location = New System.Drawing.Point(441, 20)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(470, 208)
        Me.GroupBox33.TabIndex = 1
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "その他該当する体制等"
        '
        'Panel203
        '
        Me.Panel203.Controls.Add(Me.RadioButton468)
        Me.Panel203.Controls.Add(Me.RadioButton469)
        Me.Panel203.Controls.Add(Me.RadioButton470)
        Me.Panel203.Controls.Add(Me.RadioButton471)
        Me.Panel203.Location = New System.Drawing.Point(180, 178)
        Me.Panel203.Name = "Panel203"
        Me.Panel203.Size = New System.Drawing.Size(287, 20)
        Me.Panel203.TabIndex = 57
        '
        'RadioButton468
        '
        Me.RadioButton468.AutoSize = True
        Me.RadioButton468.Location = New System.Drawing.Point(203, 3)
        Me.RadioButton468.Name = "RadioButton468"
        Me.RadioButton468.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton468.TabIndex = 8
        Me.RadioButton468.TabStop = True
        Me.RadioButton468.Tag = "詳細_通所介護_介護職員処遇改善加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton468.Text = "4.加算Ⅲ"
        Me.RadioButton468.UseVisualStyleBackColor = True
        '
        'RadioButton469
        '
        Me.RadioButton469.AutoSize = True
        Me.RadioButton469.Location = New System.Drawing.Point(134, 3)
        Me.RadioButton469.Name = "RadioButton469"
        Me.RadioButton469.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton469.TabIndex = 7
        Me.RadioButton469.TabStop = True
        Me.RadioButton469.Tag = "詳細_通所介護_介護職員処遇改善加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton469.Text = "3.加算Ⅱ"
        Me.RadioButton469.UseVisualStyleBackColor = True
        '
        'RadioButton470
        '
        Me.RadioButton470.AutoSize = True
        Me.RadioButton470.Location = New System.Drawing.Point(66, 3)
        Me.RadioButton470.Name = "RadioButton470"
        Me.RadioButton470.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton470.TabIndex = 6
        Me.RadioButton470.TabStop = True
        Me.RadioButton470.Tag = "詳細_通所介護_介護職員処遇改善加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton470.Text = "2.加算Ⅰ"
        Me.RadioButton470.UseVisualStyleBackColor = True
        '
        'RadioButton471
        '
        Me.RadioButton471.AutoSize = True
        Me.RadioButton471.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton471.Name = "RadioButton471"
        Me.RadioButton471.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton471.TabIndex = 5
        Me.RadioButton471.TabStop = True
        Me.RadioButton471.Tag = "詳細_通所介護_介護職員処遇改善加算,varchar,10,1.なし"
        Me.RadioButton471.Text = "1.なし"
        Me.RadioButton471.UseVisualStyleBackColor = True
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(16, 183)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(125, 12)
        Me.Label333.TabIndex = 56
        Me.Label333.Text = "介護職員処遇改善加算"
        '
        'Panel146
        '
        Me.Panel146.Controls.Add(Me.RadioButton347)
        Me.Panel146.Controls.Add(Me.RadioButton346)
        Me.Panel146.Controls.Add(Me.RadioButton156)
        Me.Panel146.Controls.Add(Me.RadioButton160)
        Me.Panel146.Location = New System.Drawing.Point(180, 158)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(286, 20)
        Me.Panel146.TabIndex = 55
        '
        'RadioButton347
        '
        Me.RadioButton347.AutoSize = True
        Me.RadioButton347.Location = New System.Drawing.Point(203, 3)
        Me.RadioButton347.Name = "RadioButton347"
        Me.RadioButton347.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton347.TabIndex = 3
        Me.RadioButton347.TabStop = True
        Me.RadioButton347.Tag = "詳細_通所介護_サービス提供体制強化加算,varchar,10,4.加算Ⅲ"
        Me.RadioButton347.Text = "4.加算Ⅲ"
        Me.RadioButton347.UseVisualStyleBackColor = True
        '
        'RadioButton346
        '
        Me.RadioButton346.AutoSize = True
        Me.RadioButton346.Location = New System.Drawing.Point(134, 3)
        Me.RadioButton346.Name = "RadioButton346"
        Me.RadioButton346.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton346.TabIndex = 2
        Me.RadioButton346.TabStop = True
        Me.RadioButton346.Tag = "詳細_通所介護_サービス提供体制強化加算,varchar,10,3.加算Ⅱ"
        Me.RadioButton346.Text = "3.加算Ⅱ"
        Me.RadioButton346.UseVisualStyleBackColor = True
        '
        'RadioButton156
        '
        Me.RadioButton156.AutoSize = True
        Me.RadioButton156.Location = New System.Drawing.Point(66, 3)
        Me.RadioButton156.Name = "RadioButton156"
        Me.RadioButton156.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton156.TabIndex = 1
        Me.RadioButton156.TabStop = True
        Me.RadioButton156.Tag = "詳細_通所介護_サービス提供体制強化加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton156.Text = "2.加算Ⅰ"
        Me.RadioButton156.UseVisualStyleBackColor = True
        '
        'RadioButton160
        '
        Me.RadioButton160.AutoSize = True
        Me.RadioButton160.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton160.Name = "RadioButton160"
        Me.RadioButton160.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton160.TabIndex = 0
        Me.RadioButton160.TabStop = True
        Me.RadioButton160.Tag = "詳細_通所介護_サービス提供体制強化加算,varchar,10,1.なし"
        Me.RadioButton160.Text = "1.なし"
        Me.RadioButton160.UseVisualStyleBackColor = True
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(16, 163)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(138, 12)
        Me.Label242.TabIndex = 54
        Me.Label242.Text = "サービス提供体制強化加算"
        '
        'Panel75
        '
        Me.Panel75.Controls.Add(Me.RadioButton573)
        Me.Panel75.Controls.Add(Me.RadioButton572)
        Me.Panel75.Controls.Add(Me.RadioButton231)
        Me.Panel75.Controls.Add(Me.RadioButton232)
        Me.Panel75.Location = New System.Drawing.Point(180, 78)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(288, 20)
        Me.Panel75.TabIndex = 3
        '
        'RadioButton573
        '
        Me.RadioButton573.AutoSize = True
        Me.RadioButton573.Location = New System.Drawing.Point(202, 2)
        Me.RadioButton573.Name = "RadioButton573"
        Me.RadioButton573.Size = New System.Drawing.Size(87, 16)
        Me.RadioButton573.TabIndex = 3
        Me.RadioButton573.TabStop = True
        Me.RadioButton573.Tag = "詳細_通所介護_機能訓練体制,varchar,50,5.加算ⅠとⅡ"
        Me.RadioButton573.Text = "5.加算ⅠとⅡ"
        Me.RadioButton573.UseVisualStyleBackColor = True
        '
        'RadioButton572
        '
        Me.RadioButton572.AutoSize = True
        Me.RadioButton572.Location = New System.Drawing.Point(131, 3)
        Me.RadioButton572.Name = "RadioButton572"
        Me.RadioButton572.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton572.TabIndex = 2
        Me.RadioButton572.TabStop = True
        Me.RadioButton572.Tag = "詳細_通所介護_機能訓練体制,varchar,50,4.加算Ⅱ"
        Me.RadioButton572.Text = "4.加算Ⅱ"
        Me.RadioButton572.UseVisualStyleBackColor = True
        '
        'RadioButton231
        '
        Me.RadioButton231.AutoSize = True
        Me.RadioButton231.Location = New System.Drawing.Point(60, 3)
        Me.RadioButton231.Name = "RadioButton231"
        Me.RadioButton231.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton231.TabIndex = 1
        Me.RadioButton231.TabStop = True
        Me.RadioButton231.Tag = "詳細_通所介護_機能訓練体制,varchar,50,3.加算Ⅰ"
        Me.RadioButton231.Text = "3.加算Ⅰ"
        Me.RadioButton231.UseVisualStyleBackColor = True
        '
        'RadioButton232
        '
        Me.RadioButton232.AutoSize = True
        Me.RadioButton232.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton232.Name = "RadioButton232"
        Me.RadioButton232.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton232.TabIndex = 0
        Me.RadioButton232.TabStop = True
        Me.RadioButton232.Tag = "詳細_通所介護_機能訓練体制,varchar,50,1.なし"
        Me.RadioButton232.Text = "1.なし"
        Me.RadioButton232.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(16, 83)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(101, 12)
        Me.Label159.TabIndex = 53
        Me.Label159.Text = "個別機能訓練体制"
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.RadioButton233)
        Me.Panel67.Controls.Add(Me.RadioButton234)
        Me.Panel67.Controls.Add(Me.RadioButton235)
        Me.Panel67.Location = New System.Drawing.Point(180, 18)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(271, 20)
        Me.Panel67.TabIndex = 0
        '
        'RadioButton233
        '
        Me.RadioButton233.AutoSize = True
        Me.RadioButton233.Location = New System.Drawing.Point(183, 3)
        Me.RadioButton233.Name = "RadioButton233"
        Me.RadioButton233.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton233.TabIndex = 2
        Me.RadioButton233.TabStop = True
        Me.RadioButton233.Tag = "詳細_H15_通所介護_職員欠員,varchar,50,3.介護職員"
        Me.RadioButton233.Text = "3.介護職員"
        Me.RadioButton233.UseVisualStyleBackColor = True
        '
        'RadioButton234
        '
        Me.RadioButton234.AutoSize = True
        Me.RadioButton234.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton234.Name = "RadioButton234"
        Me.RadioButton234.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton234.TabIndex = 1
        Me.RadioButton234.TabStop = True
        Me.RadioButton234.Tag = "詳細_H15_通所介護_職員欠員,varchar,50,2.看護職員"
        Me.RadioButton234.Text = "2.看護職員"
        Me.RadioButton234.UseVisualStyleBackColor = True
        '
        'RadioButton235
        '
        Me.RadioButton235.AutoSize = True
        Me.RadioButton235.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton235.Name = "RadioButton235"
        Me.RadioButton235.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton235.TabIndex = 0
        Me.RadioButton235.TabStop = True
        Me.RadioButton235.Tag = "詳細_H15_通所介護_職員欠員,varchar,50,1.なし"
        Me.RadioButton235.Text = "1.なし"
        Me.RadioButton235.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(16, 23)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(148, 12)
        Me.Label160.TabIndex = 17
        Me.Label160.Text = "職員の欠員による減算の状況"
        '
        'Panel69
        '
        Me.Panel69.Controls.Add(Me.RadioButton238)
        Me.Panel69.Controls.Add(Me.RadioButton239)
        Me.Panel69.Location = New System.Drawing.Point(180, 138)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(271, 20)
        Me.Panel69.TabIndex = 7
        '
        'RadioButton238
        '
        Me.RadioButton238.AutoSize = True
        Me.RadioButton238.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton238.Name = "RadioButton238"
        Me.RadioButton238.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton238.TabIndex = 1
        Me.RadioButton238.TabStop = True
        Me.RadioButton238.Tag = "詳細_通所介護_口腔機能,varchar,50,2.あり"
        Me.RadioButton238.Text = "2.あり"
        Me.RadioButton238.UseVisualStyleBackColor = True
        '
        'RadioButton239
        '
        Me.RadioButton239.AutoSize = True
        Me.RadioButton239.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton239.Name = "RadioButton239"
        Me.RadioButton239.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton239.TabIndex = 0
        Me.RadioButton239.TabStop = True
        Me.RadioButton239.Tag = "詳細_通所介護_口腔機能,varchar,50,1.なし"
        Me.RadioButton239.Text = "1.なし"
        Me.RadioButton239.UseVisualStyleBackColor = True
        '
        'Panel70
        '
        Me.Panel70.Controls.Add(Me.RadioButton240)
        Me.Panel70.Controls.Add(Me.RadioButton245)
        Me.Panel70.Location = New System.Drawing.Point(180, 118)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(271, 20)
        Me.Panel70.TabIndex = 6
        '
        'RadioButton240
        '
        Me.RadioButton240.AutoSize = True
        Me.RadioButton240.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton240.Name = "RadioButton240"
        Me.RadioButton240.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton240.TabIndex = 1
        Me.RadioButton240.TabStop = True
        Me.RadioButton240.Tag = "詳細_通所介護_栄養マネジメント体制,varchar,50,2.あり"
        Me.RadioButton240.Text = "2.あり"
        Me.RadioButton240.UseVisualStyleBackColor = True
        '
        'RadioButton245
        '
        Me.RadioButton245.AutoSize = True
        Me.RadioButton245.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton245.Name = "RadioButton245"
        Me.RadioButton245.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton245.TabIndex = 0
        Me.RadioButton245.TabStop = True
        Me.RadioButton245.Tag = "詳細_通所介護_栄養マネジメント体制,varchar,50,1.なし"
        Me.RadioButton245.Text = "1.なし"
        Me.RadioButton245.UseVisualStyleBackColor = True
        '
        'Panel71
        '
        Me.Panel71.Controls.Add(Me.RadioButton246)
        Me.Panel71.Controls.Add(Me.RadioButton247)
        Me.Panel71.Location = New System.Drawing.Point(180, 98)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(271, 20)
        Me.Panel71.TabIndex = 5
        '
        'RadioButton246
        '
        Me.RadioButton246.AutoSize = True
        Me.RadioButton246.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton246.Name = "RadioButton246"
        Me.RadioButton246.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton246.TabIndex = 1
        Me.RadioButton246.TabStop = True
        Me.RadioButton246.Tag = "詳細_通所介護_若年性認知症利用者受入加算,varchar,50,2.あり"
        Me.RadioButton246.Text = "2.あり"
        Me.RadioButton246.UseVisualStyleBackColor = True
        '
        'RadioButton247
        '
        Me.RadioButton247.AutoSize = True
        Me.RadioButton247.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton247.Name = "RadioButton247"
        Me.RadioButton247.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton247.TabIndex = 0
        Me.RadioButton247.TabStop = True
        Me.RadioButton247.Tag = "詳細_通所介護_若年性認知症利用者受入加算,varchar,50,1.なし"
        Me.RadioButton247.Text = "1.なし"
        Me.RadioButton247.UseVisualStyleBackColor = True
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.RadioButton248)
        Me.Panel72.Controls.Add(Me.RadioButton249)
        Me.Panel72.Location = New System.Drawing.Point(180, 58)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(271, 20)
        Me.Panel72.TabIndex = 4
        '
        'RadioButton248
        '
        Me.RadioButton248.AutoSize = True
        Me.RadioButton248.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton248.Name = "RadioButton248"
        Me.RadioButton248.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton248.TabIndex = 1
        Me.RadioButton248.TabStop = True
        Me.RadioButton248.Tag = "詳細_通所介護_入浴介助,varchar,50,2.あり"
        Me.RadioButton248.Text = "2.あり"
        Me.RadioButton248.UseVisualStyleBackColor = True
        '
        'RadioButton249
        '
        Me.RadioButton249.AutoSize = True
        Me.RadioButton249.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton249.Name = "RadioButton249"
        Me.RadioButton249.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton249.TabIndex = 0
        Me.RadioButton249.TabStop = True
        Me.RadioButton249.Tag = "詳細_通所介護_入浴介助,varchar,50,1.なし"
        Me.RadioButton249.Text = "1.なし"
        Me.RadioButton249.UseVisualStyleBackColor = True
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.RadioButton250)
        Me.Panel73.Controls.Add(Me.RadioButton251)
        Me.Panel73.Location = New System.Drawing.Point(180, 38)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(271, 20)
        Me.Panel73.TabIndex = 2
        '
        'RadioButton250
        '
        Me.RadioButton250.AutoSize = True
        Me.RadioButton250.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton250.Name = "RadioButton250"
        Me.RadioButton250.Size = New System.Drawing.Size(67, 16)
        Me.RadioButton250.TabIndex = 1
        Me.RadioButton250.TabStop = True
        Me.RadioButton250.Tag = "詳細_H15_通所介護_時間延長,varchar,50,2.対応可"
        Me.RadioButton250.Text = "2.対応可"
        Me.RadioButton250.UseVisualStyleBackColor = True
        '
        'RadioButton251
        '
        Me.RadioButton251.AutoSize = True
        Me.RadioButton251.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton251.Name = "RadioButton251"
        Me.RadioButton251.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton251.TabIndex = 0
        Me.RadioButton251.TabStop = True
        Me.RadioButton251.Tag = "詳細_H15_通所介護_時間延長,varchar,50,1.対応不可"
        Me.RadioButton251.Text = "1.対応不可"
        Me.RadioButton251.UseVisualStyleBackColor = True
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(16, 143)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(101, 12)
        Me.Label162.TabIndex = 7
        Me.Label162.Text = "口腔機能向上体制"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(16, 123)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(77, 12)
        Me.Label163.TabIndex = 6
        Me.Label163.Text = "栄養改善体制"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(16, 103)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(161, 12)
        Me.Label164.TabIndex = 5
        Me.Label164.Text = "若年性認知症利用者受入加算"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(16, 63)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(77, 12)
        Me.Label165.TabIndex = 4
        Me.Label165.Text = "入浴介助体制"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(16, 43)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(114, 12)
        Me.Label166.TabIndex = 3
        Me.Label166.Text = "時間延長サービス体制"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(268, 339)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(221, 16)
        Me.CheckBox6.TabIndex = 13
        Me.CheckBox6.Text = "終了時間からの次フォーカスのためのダミー"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'grp46_予防居宅介護支援
        '
        Me.grp46_予防居宅介護支援.Controls.Add(Me.chk予防支援_委託先)
        Me.grp46_予防居宅介護支援.Location = New System.Drawing.Point(7, 33)
        Me.grp46_予防居宅介護支援.Name = "grp46_予防居宅介護支援"
        Me.grp46_予防居宅介護支援.Size = New System.Drawing.Size(915, 128)
        Me.grp46_予防居宅介護支援.TabIndex = 126
        Me.grp46_予防居宅介護支援.TabStop = False
        Me.grp46_予防居宅介護支援.Text = "46.介護予防居宅介護支援"
        '
        'chk予防支援_委託先
        '
        Me.chk予防支援_委託先.AutoSize = True
        Me.chk予防支援_委託先.Location = New System.Drawing.Point(25, 26)
        Me.chk予防支援_委託先.Name = "chk予防支援_委託先"
        Me.chk予防支援_委託先.Size = New System.Drawing.Size(173, 16)
        Me.chk予防支援_委託先.TabIndex = 67
        Me.chk予防支援_委託先.Tag = "詳細_介護予防居宅介護支援_委託先,varchar,1"
        Me.chk予防支援_委託先.Text = "包括支援センターからの委託先"
        Me.chk予防支援_委託先.UseVisualStyleBackColor = True
        '
        'grp43_居宅介護支援
        '
        Me.grp43_居宅介護支援.Controls.Add(Me.GroupBox14)
        Me.grp43_居宅介護支援.Location = New System.Drawing.Point(3, 25)
        Me.grp43_居宅介護支援.Name = "grp43_居宅介護支援"
        Me.grp43_居宅介護支援.Size = New System.Drawing.Size(915, 128)
        Me.grp43_居宅介護支援.TabIndex = 122
        Me.grp43_居宅介護支援.TabStop = False
        Me.grp43_居宅介護支援.Text = "43.居宅介護支援"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Panel183)
        Me.GroupBox14.Controls.Add(Me.Label278)
        Me.GroupBox14.Controls.Add(Me.Panel124)
        Me.GroupBox14.Controls.Add(Me.Label220)
        Me.GroupBox14.Controls.Add(Me.Panel106)
        Me.GroupBox14.Controls.Add(Me.Label176)
        Me.GroupBox14.Controls.Add(Me.Panel107)
        Me.GroupBox14.Controls.Add(Me.Label177)
        Me.GroupBox14.Location = New System.Drawing.Point(275, 20)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(634, 104)
        Me.GroupBox14.TabIndex = 21
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "その他該当する体制等"
        '
        'Panel183
        '
        Me.Panel183.Controls.Add(Me.RadioButton426)
        Me.Panel183.Controls.Add(Me.RadioButton427)
        Me.Panel183.Location = New System.Drawing.Point(167, 78)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(298, 20)
        Me.Panel183.TabIndex = 22
        '
        'RadioButton426
        '
        Me.RadioButton426.AutoSize = True
        Me.RadioButton426.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton426.Name = "RadioButton426"
        Me.RadioButton426.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton426.TabIndex = 1
        Me.RadioButton426.TabStop = True
        Me.RadioButton426.Tag = "詳細_ｻｰﾋﾞｽ計画_中山間地域加算_規模,varchar,10,2.該当"
        Me.RadioButton426.Text = "2.該当"
        Me.RadioButton426.UseVisualStyleBackColor = True
        '
        'RadioButton427
        '
        Me.RadioButton427.AutoSize = True
        Me.RadioButton427.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton427.Name = "RadioButton427"
        Me.RadioButton427.Size = New System.Drawing.Size(67, 16)
    End Sub

End Class
