Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'gb5_6
        '
        Me.gb5_6.Location = New System.Drawing.Point(8, 408)
        Me.gb5_6.Name = "gb5_6"
        Me.gb5_6.Size = New System.Drawing.Size(916, 74)
        Me.gb5_6.TabIndex = 10
        Me.gb5_6.TabStop = False
        Me.gb5_6.Text = "5-6.簡単な調理について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記5_6
        '
        Me.txt特記5_6._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記5_6._hasMaxHeight = False
        Me.txt特記5_6._MyText = ""
        Me.txt特記5_6._ReadOnly = False
        Me.txt特記5_6.Location = New System.Drawing.Point(529, 17)
        Me.txt特記5_6.MaxLength = 32767
        Me.txt特記5_6.Name = "txt特記5_6"
        Me.txt特記5_6.Size = New System.Drawing.Size(381, 48)
        Me.txt特記5_6.TabIndex = 5
        Me.txt特記5_6.Tag = "K5_6_特記,varchar"
        Me.txt特記5_6.入力行数 = 2
        Me.txt特記5_6.行数 = 3
        '
        'RadioButton159
        '
        Me.RadioButton159.AutoSize = True
        Me.RadioButton159.ForeColor = System.Drawing.Color.Black
        Me.RadioButton159.Location = New System.Drawing.Point(381, 25)
        Me.RadioButton159.Name = "RadioButton159"
        Me.RadioButton159.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton159.TabIndex = 3
        Me.RadioButton159.TabStop = True
        Me.RadioButton159.Tag = "K5_6_簡単な調理,varchar,1,4"
        Me.RadioButton159.Text = "4.全介助"
        Me.RadioButton159.UseVisualStyleBackColor = True
        '
        'RadioButton160
        '
        Me.RadioButton160.AutoSize = True
        Me.RadioButton160.ForeColor = System.Drawing.Color.Black
        Me.RadioButton160.Location = New System.Drawing.Point(272, 25)
        Me.RadioButton160.Name = "RadioButton160"
        Me.RadioButton160.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton160.TabIndex = 2
        Me.RadioButton160.TabStop = True
        Me.RadioButton160.Tag = "K5_6_簡単な調理,varchar,1,3"
        Me.RadioButton160.Text = "3.一部介助"
        Me.RadioButton160.UseVisualStyleBackColor = True
        '
        'RadioButton161
        '
        Me.RadioButton161.AutoSize = True
        Me.RadioButton161.ForeColor = System.Drawing.Color.Black
        Me.RadioButton161.Location = New System.Drawing.Point(166, 25)
        Me.RadioButton161.Name = "RadioButton161"
        Me.RadioButton161.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton161.TabIndex = 1
        Me.RadioButton161.TabStop = True
        Me.RadioButton161.Tag = "K5_6_簡単な調理,varchar,1,2"
        Me.RadioButton161.Text = "2.見守り等"
        Me.RadioButton161.UseVisualStyleBackColor = True
        '
        'RadioButton162
        '
        Me.RadioButton162.AutoSize = True
        Me.RadioButton162.ForeColor = System.Drawing.Color.Black
        Me.RadioButton162.Location = New System.Drawing.Point(21, 25)
        Me.RadioButton162.Name = "RadioButton162"
        Me.RadioButton162.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton162.TabIndex = 0
        Me.RadioButton162.TabStop = True
        Me.RadioButton162.Tag = "K5_6_簡単な調理,varchar,1,1"
        Me.RadioButton162.Text = "1.介助されていない"
        Me.RadioButton162.UseVisualStyleBackColor = True
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(497, 17)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(29, 12)
        Me.Label166.TabIndex = 4
        Me.Label166.Text = "特記"
        '
        'gb5_5
        '
        Me.gb5_5.Controls.Add(Me.txt特記5_5)
        Me.gb5_5.Controls.Add(Me.RadioButton155)
        Me.gb5_5.Controls.Add(Me.RadioButton156)
        Me.gb5_5.Controls.Add(Me.RadioButton157)
        Me.gb5_5.Controls.Add(Me.RadioButton158)
        Me.gb5_5.Controls.Add(Me.Label165)
        Me.gb5_5.Location = New System.Drawing.Point(8, 328)
        Me.gb5_5.Name = "gb5_5"
        Me.gb5_5.Size = New System.Drawing.Size(916, 74)
        Me.gb5_5.TabIndex = 9
        Me.gb5_5.TabStop = False
        Me.gb5_5.Text = "5-5.買い物について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記5_5
        '
        Me.txt特記5_5._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記5_5._hasMaxHeight = False
        Me.txt特記5_5._MyText = ""
        Me.txt特記5_5._ReadOnly = False
        Me.txt特記5_5.Location = New System.Drawing.Point(527, 17)
        Me.txt特記5_5.MaxLength = 32767
        Me.txt特記5_5.Name = "txt特記5_5"
        Me.txt特記5_5.Size = New System.Drawing.Size(381, 48)
        Me.txt特記5_5.TabIndex = 5
        Me.txt特記5_5.Tag = "K5_5_特記,varchar"
        Me.txt特記5_5.入力行数 = 2
        Me.txt特記5_5.行数 = 3
        '
        'RadioButton155
        '
        Me.RadioButton155.AutoSize = True
        Me.RadioButton155.ForeColor = System.Drawing.Color.Black
        Me.RadioButton155.Location = New System.Drawing.Point(381, 25)
        Me.RadioButton155.Name = "RadioButton155"
        Me.RadioButton155.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton155.TabIndex = 3
        Me.RadioButton155.TabStop = True
        Me.RadioButton155.Tag = "K5_5_買い物,varchar,1,4"
        Me.RadioButton155.Text = "4.全介助"
        Me.RadioButton155.UseVisualStyleBackColor = True
        '
        'RadioButton156
        '
        Me.RadioButton156.AutoSize = True
        Me.RadioButton156.ForeColor = System.Drawing.Color.Black
        Me.RadioButton156.Location = New System.Drawing.Point(272, 25)
        Me.RadioButton156.Name = "RadioButton156"
        Me.RadioButton156.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton156.TabIndex = 2
        Me.RadioButton156.TabStop = True
        Me.RadioButton156.Tag = "K5_5_買い物,varchar,1,3"
        Me.RadioButton156.Text = "3.一部介助"
        Me.RadioButton156.UseVisualStyleBackColor = True
        '
        'RadioButton157
        '
        Me.RadioButton157.AutoSize = True
        Me.RadioButton157.ForeColor = System.Drawing.Color.Black
        Me.RadioButton157.Location = New System.Drawing.Point(166, 25)
        Me.RadioButton157.Name = "RadioButton157"
        Me.RadioButton157.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton157.TabIndex = 1
        Me.RadioButton157.TabStop = True
        Me.RadioButton157.Tag = "K5_5_買い物,varchar,1,2"
        Me.RadioButton157.Text = "2.見守り等"
        Me.RadioButton157.UseVisualStyleBackColor = True
        '
        'RadioButton158
        '
        Me.RadioButton158.AutoSize = True
        Me.RadioButton158.ForeColor = System.Drawing.Color.Black
        Me.RadioButton158.Location = New System.Drawing.Point(21, 25)
        Me.RadioButton158.Name = "RadioButton158"
        Me.RadioButton158.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton158.TabIndex = 0
        Me.RadioButton158.TabStop = True
        Me.RadioButton158.Tag = "K5_5_買い物,varchar,1,1"
        Me.RadioButton158.Text = "1.介助されていない"
        Me.RadioButton158.UseVisualStyleBackColor = True
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.Location = New System.Drawing.Point(495, 15)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(29, 12)
        Me.Label165.TabIndex = 4
        Me.Label165.Text = "特記"
        '
        'gb5_4
        '
        Me.gb5_4.Controls.Add(Me.RadioButton152)
        Me.gb5_4.Controls.Add(Me.RadioButton153)
        Me.gb5_4.Controls.Add(Me.RadioButton154)
        Me.gb5_4.Controls.Add(Me.txt特記5_4)
        Me.gb5_4.Controls.Add(Me.Label164)
        Me.gb5_4.Location = New System.Drawing.Point(8, 248)
        Me.gb5_4.Name = "gb5_4"
        Me.gb5_4.Size = New System.Drawing.Size(914, 74)
        Me.gb5_4.TabIndex = 7
        Me.gb5_4.TabStop = False
        Me.gb5_4.Text = "5-4.集団への不適応について、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton152
        '
        Me.RadioButton152.AutoSize = True
        Me.RadioButton152.ForeColor = System.Drawing.Color.Black
        Me.RadioButton152.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton152.Name = "RadioButton152"
        Me.RadioButton152.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton152.TabIndex = 8
        Me.RadioButton152.TabStop = True
        Me.RadioButton152.Tag = "K5_4_集団への不適応,varchar,1,3"
        Me.RadioButton152.Text = "3.ある"
        Me.RadioButton152.UseVisualStyleBackColor = True
        '
        'RadioButton153
        '
        Me.RadioButton153.AutoSize = True
        Me.RadioButton153.ForeColor = System.Drawing.Color.Black
        Me.RadioButton153.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton153.Name = "RadioButton153"
        Me.RadioButton153.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton153.TabIndex = 6
        Me.RadioButton153.TabStop = True
        Me.RadioButton153.Tag = "K5_4_集団への不適応,varchar,1,1"
        Me.RadioButton153.Text = "1.ない"
        Me.RadioButton153.UseVisualStyleBackColor = True
        '
        'RadioButton154
        '
        Me.RadioButton154.AutoSize = True
        Me.RadioButton154.ForeColor = System.Drawing.Color.Black
        Me.RadioButton154.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton154.Name = "RadioButton154"
        Me.RadioButton154.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton154.TabIndex = 7
        Me.RadioButton154.TabStop = True
        Me.RadioButton154.Tag = "K5_4_集団への不適応,varchar,1,2"
        Me.RadioButton154.Text = "2.ときどきある"
        Me.RadioButton154.UseVisualStyleBackColor = True
        '
        'txt特記5_4
        '
        Me.txt特記5_4._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記5_4._hasMaxHeight = False
        Me.txt特記5_4._MyText = ""
        Me.txt特記5_4._ReadOnly = False
        Me.txt特記5_4.Location = New System.Drawing.Point(527, 15)
        Me.txt特記5_4.MaxLength = 32767
        Me.txt特記5_4.Name = "txt特記5_4"
        Me.txt特記5_4.Size = New System.Drawing.Size(381, 48)
        Me.txt特記5_4.TabIndex = 5
        Me.txt特記5_4.Tag = "K5_4_特記,varchar"
        Me.txt特記5_4.入力行数 = 2
        Me.txt特記5_4.行数 = 3
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Location = New System.Drawing.Point(497, 15)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(29, 12)
        Me.Label164.TabIndex = 4
        Me.Label164.Text = "特記"
        '
        'gb5_3
        '
        Me.gb5_3.Controls.Add(Me.txt特記5_3)
        Me.gb5_3.Controls.Add(Me.RadioButton148)
        Me.gb5_3.Controls.Add(Me.RadioButton149)
        Me.gb5_3.Controls.Add(Me.RadioButton150)
        Me.gb5_3.Controls.Add(Me.RadioButton151)
        Me.gb5_3.Controls.Add(Me.Label163)
        Me.gb5_3.Location = New System.Drawing.Point(6, 168)
        Me.gb5_3.Name = "gb5_3"
        Me.gb5_3.Size = New System.Drawing.Size(916, 74)
        Me.gb5_3.TabIndex = 6
        Me.gb5_3.TabStop = False
        Me.gb5_3.Text = "5-3.日常の意志決定について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記5_3
        '
        Me.txt特記5_3._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記5_3._hasMaxHeight = False
        Me.txt特記5_3._MyText = ""
        Me.txt特記5_3._ReadOnly = False
        Me.txt特記5_3.Location = New System.Drawing.Point(527, 15)
        Me.txt特記5_3.MaxLength = 32767
        Me.txt特記5_3.Name = "txt特記5_3"
        Me.txt特記5_3.Size = New System.Drawing.Size(381, 48)
        Me.txt特記5_3.TabIndex = 5
        Me.txt特記5_3.Tag = "K5_3_特記,varchar"
        Me.txt特記5_3.入力行数 = 2
        Me.txt特記5_3.行数 = 3
        '
        'RadioButton148
        '
        Me.RadioButton148.AutoSize = True
        Me.RadioButton148.ForeColor = System.Drawing.Color.Black
        Me.RadioButton148.Location = New System.Drawing.Point(241, 47)
        Me.RadioButton148.Name = "RadioButton148"
        Me.RadioButton148.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton148.TabIndex = 3
        Me.RadioButton148.TabStop = True
        Me.RadioButton148.Tag = "K5_3_日常の意思決定,varchar,1,4"
        Me.RadioButton148.Text = "4.できない"
        Me.RadioButton148.UseVisualStyleBackColor = True
        '
        'RadioButton149
        '
        Me.RadioButton149.AutoSize = True
        Me.RadioButton149.ForeColor = System.Drawing.Color.Black
        Me.RadioButton149.Location = New System.Drawing.Point(20, 47)
        Me.RadioButton149.Name = "RadioButton149"
        Me.RadioButton149.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton149.TabIndex = 2
        Me.RadioButton149.TabStop = True
        Me.RadioButton149.Tag = "K5_3_日常の意思決定,varchar,1,3"
        Me.RadioButton149.Text = "3.日常的に困難"
        Me.RadioButton149.UseVisualStyleBackColor = True
        '
        'RadioButton150
        '
        Me.RadioButton150.AutoSize = True
        Me.RadioButton150.ForeColor = System.Drawing.Color.Black
        Me.RadioButton150.Location = New System.Drawing.Point(242, 25)
        Me.RadioButton150.Name = "RadioButton150"
        Me.RadioButton150.Size = New System.Drawing.Size(179, 16)
        Me.RadioButton150.TabIndex = 1
        Me.RadioButton150.TabStop = True
        Me.RadioButton150.Tag = "K5_3_日常の意思決定,varchar,1,2"
        Me.RadioButton150.Text = "2.特別な場合を除いてできる"
        Me.RadioButton150.UseVisualStyleBackColor = True
        '
        'RadioButton151
        '
        Me.RadioButton151.AutoSize = True
        Me.RadioButton151.ForeColor = System.Drawing.Color.Black
        Me.RadioButton151.Location = New System.Drawing.Point(20, 25)
        Me.RadioButton151.Name = "RadioButton151"
        Me.RadioButton151.Size = New System.Drawing.Size(215, 16)
        Me.RadioButton151.TabIndex = 0
        Me.RadioButton151.TabStop = True
        Me.RadioButton151.Tag = "K5_3_日常の意思決定,varchar,1,1"
        Me.RadioButton151.Text = "1.できる（特別な場合でもできる）"
        Me.RadioButton151.UseVisualStyleBackColor = True
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(497, 15)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(29, 12)
        Me.Label163.TabIndex = 4
        Me.Label163.Text = "特記"
        '
        'gb5_2
        '
        Me.gb5_2.Controls.Add(Me.txt特記5_2)
        Me.gb5_2.Controls.Add(Me.RadioButton142)
        Me.gb5_2.Controls.Add(Me.RadioButton143)
        Me.gb5_2.Controls.Add(Me.RadioButton144)
        Me.gb5_2.Controls.Add(Me.Label161)
        Me.gb5_2.Location = New System.Drawing.Point(6, 88)
        Me.gb5_2.Name = "gb5_2"
        Me.gb5_2.Size = New System.Drawing.Size(916, 74)
        Me.gb5_2.TabIndex = 5
        Me.gb5_2.TabStop = False
        Me.gb5_2.Text = "5-2.金銭の管理について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記5_2
        '
        Me.txt特記5_2._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記5_2._hasMaxHeight = False
        Me.txt特記5_2._MyText = ""
        Me.txt特記5_2._ReadOnly = False
        Me.txt特記5_2.Location = New System.Drawing.Point(527, 15)
        Me.txt特記5_2.MaxLength = 32767
        Me.txt特記5_2.Name = "txt特記5_2"
        Me.txt特記5_2.Size = New System.Drawing.Size(381, 48)
        Me.txt特記5_2.TabIndex = 4
        Me.txt特記5_2.Tag = "K5_2_特記,varchar"
        Me.txt特記5_2.入力行数 = 2
        Me.txt特記5_2.行数 = 3
        '
        'RadioButton142
        '
        Me.RadioButton142.AutoSize = True
        Me.RadioButton142.ForeColor = System.Drawing.Color.Black
        Me.RadioButton142.Location = New System.Drawing.Point(326, 35)
        Me.RadioButton142.Name = "RadioButton142"
        Me.RadioButton142.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton142.TabIndex = 2
        Me.RadioButton142.TabStop = True
        Me.RadioButton142.Tag = "K5_2_金銭の管理,varchar,1,3"
        Me.RadioButton142.Text = "3.全介助"
        Me.RadioButton142.UseVisualStyleBackColor = True
        '
        'RadioButton143
        '
        Me.RadioButton143.AutoSize = True
        Me.RadioButton143.ForeColor = System.Drawing.Color.Black
        Me.RadioButton143.Location = New System.Drawing.Point(168, 35)
        Me.RadioButton143.Name = "RadioButton143"
        Me.RadioButton143.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton143.TabIndex = 1
        Me.RadioButton143.TabStop = True
        Me.RadioButton143.Tag = "K5_2_金銭の管理,varchar,1,2"
        Me.RadioButton143.Text = "2.一部介助"
        Me.RadioButton143.UseVisualStyleBackColor = True
        '
        'RadioButton144
        '
        Me.RadioButton144.AutoSize = True
        Me.RadioButton144.ForeColor = System.Drawing.Color.Black
        Me.RadioButton144.Location = New System.Drawing.Point(20, 35)
        Me.RadioButton144.Name = "RadioButton144"
        Me.RadioButton144.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton144.TabIndex = 0
        Me.RadioButton144.TabStop = True
        Me.RadioButton144.Tag = "K5_2_金銭の管理,varchar,1,1"
        Me.RadioButton144.Text = "1.介助されていない"
        Me.RadioButton144.UseVisualStyleBackColor = True
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.ForeColor = System.Drawing.Color.Black
        Me.Label161.Location = New System.Drawing.Point(497, 15)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(29, 12)
        Me.Label161.TabIndex = 3
        Me.Label161.Text = "特記"
        '
        'gb5_1
        '
        Me.gb5_1.Controls.Add(Me.txt特記5_1)
        Me.gb5_1.Controls.Add(Me.RadioButton145)
        Me.gb5_1.Controls.Add(Me.RadioButton146)
        Me.gb5_1.Controls.Add(Me.RadioButton147)
        Me.gb5_1.Controls.Add(Me.Label162)
        Me.gb5_1.Location = New System.Drawing.Point(6, 6)
        Me.gb5_1.Name = "gb5_1"
        Me.gb5_1.Size = New System.Drawing.Size(916, 74)
        Me.gb5_1.TabIndex = 4
        Me.gb5_1.TabStop = False
        Me.gb5_1.Text = "5-1.薬の内服について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記5_1
        '
        Me.txt特記5_1._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記5_1._hasMaxHeight = False
        Me.txt特記5_1._MyText = ""
        Me.txt特記5_1._ReadOnly = False
        Me.txt特記5_1.Location = New System.Drawing.Point(527, 15)
        Me.txt特記5_1.MaxLength = 32767
        Me.txt特記5_1.Name = "txt特記5_1"
        Me.txt特記5_1.Size = New System.Drawing.Size(381, 48)
        Me.txt特記5_1.TabIndex = 4
        Me.txt特記5_1.Tag = "K5_1_特記,varchar"
        Me.txt特記5_1.入力行数 = 2
        Me.txt特記5_1.行数 = 3
        '
        'RadioButton145
        '
        Me.RadioButton145.AutoSize = True
        Me.RadioButton145.ForeColor = System.Drawing.Color.Black
        Me.RadioButton145.Location = New System.Drawing.Point(326, 35)
        Me.RadioButton145.Name = "RadioButton145"
        Me.RadioButton145.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton145.TabIndex = 2
        Me.RadioButton145.TabStop = True
        Me.RadioButton145.Tag = "K5_1_薬の内服,varchar,1,3"
        Me.RadioButton145.Text = "3.全介助"
        Me.RadioButton145.UseVisualStyleBackColor = True
        '
        'RadioButton146
        '
        Me.RadioButton146.AutoSize = True
        Me.RadioButton146.ForeColor = System.Drawing.Color.Black
        Me.RadioButton146.Location = New System.Drawing.Point(168, 35)
        Me.RadioButton146.Name = "RadioButton146"
        Me.RadioButton146.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton146.TabIndex = 1
        Me.RadioButton146.TabStop = True
        Me.RadioButton146.Tag = "K5_1_薬の内服,varchar,1,2"
        Me.RadioButton146.Text = "2.一部介助"
        Me.RadioButton146.UseVisualStyleBackColor = True
        '
        'RadioButton147
        '
        Me.RadioButton147.AutoSize = True
        Me.RadioButton147.ForeColor = System.Drawing.Color.Black
        Me.RadioButton147.Location = New System.Drawing.Point(20, 35)
        Me.RadioButton147.Name = "RadioButton147"
        Me.RadioButton147.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton147.TabIndex = 0
        Me.RadioButton147.TabStop = True
        Me.RadioButton147.Tag = "K5_1_薬の内服,varchar,1,1"
        Me.RadioButton147.Text = "1.介助されていない"
        Me.RadioButton147.UseVisualStyleBackColor = True
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.Location = New System.Drawing.Point(497, 15)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(29, 12)
        Me.Label162.TabIndex = 3
        Me.Label162.Text = "特記"
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.gb6_11)
        Me.TabPage7.Controls.Add(Me.gb6_12)
        Me.TabPage7.Controls.Add(Me.chkP20_8_13)
        Me.TabPage7.Controls.Add(Me.Label171)
        Me.TabPage7.Controls.Add(Me.gb6_1)
        Me.TabPage7.Controls.Add(Me.gb6_10)
        Me.TabPage7.Controls.Add(Me.gb6_2)
        Me.TabPage7.Controls.Add(Me.gb6_9)
        Me.TabPage7.Controls.Add(Me.gb6_3)
        Me.TabPage7.Controls.Add(Me.gb6_8)
        Me.TabPage7.Controls.Add(Me.gb6_4)
        Me.TabPage7.Controls.Add(Me.gb6_7)
        Me.TabPage7.Controls.Add(Me.gb6_5)
        Me.TabPage7.Controls.Add(Me.gb6_6)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(948, 327)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "6 特別な医療"
        '
        'gb6_11
        '
        Me.gb6_11.Controls.Add(Me.chkP20_8_11)
        Me.gb6_11.Controls.Add(Me.txt特記6_11)
        Me.gb6_11.Location = New System.Drawing.Point(197, 827)
        Me.gb6_11.Name = "gb6_11"
        Me.gb6_11.Size = New System.Drawing.Size(538, 79)
        Me.gb6_11.TabIndex = 33
        Me.gb6_11.TabStop = False
        '
        'chkP20_8_11
        '
        Me.chkP20_8_11.AutoSize = True
        Me.chkP20_8_11.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_11.Location = New System.Drawing.Point(14, 18)
        Me.chkP20_8_11.Name = "chkP20_8_11"
        Me.chkP20_8_11.Size = New System.Drawing.Size(138, 16)
        Me.chkP20_8_11.TabIndex = 19
        Me.chkP20_8_11.Tag = "K6_11_じょくそうの処置"
        Me.chkP20_8_11.Text = "11.じょくそうの処置"
        Me.chkP20_8_11.UseVisualStyleBackColor = True
        '
        'txt特記6_11
        '
        Me.txt特記6_11._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_11._hasMaxHeight = False
        Me.txt特記6_11._MyText = ""
        Me.txt特記6_11._ReadOnly = False
        Me.txt特記6_11.Location = New System.Drawing.Point(141, 35)
        Me.txt特記6_11.MaxLength = 32767
        Me.txt特記6_11.Name = "txt特記6_11"
        Me.txt特記6_11.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_11.TabIndex = 18
        Me.txt特記6_11.Tag = "K6_11_特記,varchar"
        Me.txt特記6_11.入力行数 = 2
        Me.txt特記6_11.行数 = 2
        '
        'gb6_12
        '
        Me.gb6_12.Controls.Add(Me.txt特記6_12)
        Me.gb6_12.Controls.Add(Me.chkP20_8_12)
        Me.gb6_12.Location = New System.Drawing.Point(197, 907)
        Me.gb6_12.Name = "gb6_12"
        Me.gb6_12.Size = New System.Drawing.Size(538, 73)
        Me.gb6_12.TabIndex = 32
        Me.gb6_12.TabStop = False
        '
        'txt特記6_12
        '
        Me.txt特記6_12._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_12._hasMaxHeight = False
        Me.txt特記6_12._MyText = ""
        Me.txt特記6_12._ReadOnly = False
        Me.txt特記6_12.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_12.MaxLength = 32767
        Me.txt特記6_12.Name = "txt特記6_12"
        Me.txt特記6_12.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_12.TabIndex = 18
        Me.txt特記6_12.Tag = "K6_12_特記,varchar"
        Me.txt特記6_12.入力行数 = 2
        Me.txt特記6_12.行数 = 2
        '
        'chkP20_8_12
        '
        Me.chkP20_8_12.AutoSize = True
        Me.chkP20_8_12.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_12.Location = New System.Drawing.Point(14, 12)
        Me.chkP20_8_12.Name = "chkP20_8_12"
        Me.chkP20_8_12.Size = New System.Drawing.Size(438, 16)
        Me.chkP20_8_12.TabIndex = 15
        Me.chkP20_8_12.Tag = "K6_12_カテーテル"
        Me.chkP20_8_12.Text = "12.カテーテル（コンドームカテーテル、留置カテーテル、ウロストーマ等）"
        Me.chkP20_8_12.UseVisualStyleBackColor = True
        '
        'chkP20_8_13
        '
        Me.chkP20_8_13.AutoSize = True
        Me.chkP20_8_13.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_13.Location = New System.Drawing.Point(615, 16)
        Me.chkP20_8_13.Name = "chkP20_8_13"
        Me.chkP20_8_13.Size = New System.Drawing.Size(120, 16)
        Me.chkP20_8_13.TabIndex = 16
        Me.chkP20_8_13.Tag = "K6_該当するものなし"
        Me.chkP20_8_13.Text = "該当するものなし"
        Me.chkP20_8_13.UseVisualStyleBackColor = True
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Location = New System.Drawing.Point(26, 17)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(569, 12)
        Me.Label171.TabIndex = 0
        Me.Label171.Text = "過去１４日間に受けた医療について、あてはまるものをすべてにチェックしてください。（複数回答可）"
        '
        'gb6_1
        '
        Me.gb6_1.Controls.Add(Me.txt特記6_1)
        Me.gb6_1.Controls.Add(Me.chkP20_8_1)
        Me.gb6_1.Location = New System.Drawing.Point(197, 49)
        Me.gb6_1.Name = "gb6_1"
        Me.gb6_1.Size = New System.Drawing.Size(538, 73)
        Me.gb6_1.TabIndex = 21
        Me.gb6_1.TabStop = False
        '
        'txt特記6_1
        '
        Me.txt特記6_1._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_1._hasMaxHeight = False
        Me.txt特記6_1._MyText = ""
        Me.txt特記6_1._ReadOnly = False
        Me.txt特記6_1.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_1.MaxLength = 32767
        Me.txt特記6_1.Name = "txt特記6_1"
        Me.txt特記6_1.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_1.TabIndex = 18
        Me.txt特記6_1.Tag = "K6_1_特記,varchar"
        Me.txt特記6_1.入力行数 = 2
        Me.txt特記6_1.行数 = 2
        '
        'chkP20_8_1
        '
        Me.chkP20_8_1.AutoSize = True
        Me.chkP20_8_1.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_1.Location = New System.Drawing.Point(14, 23)
        Me.chkP20_8_1.Name = "chkP20_8_1"
        Me.chkP20_8_1.Size = New System.Drawing.Size(96, 16)
        Me.chkP20_8_1.TabIndex = 2
        Me.chkP20_8_1.Tag = "K6_1_点滴の管理"
        Me.chkP20_8_1.Text = "1.点滴の管理"
        Me.chkP20_8_1.UseVisualStyleBackColor = True
        '
        'gb6_10
        '
        Me.gb6_10.Controls.Add(Me.txt特記6_10)
        Me.gb6_10.Controls.Add(Me.chkP20_8_10)
        Me.gb6_10.Location = New System.Drawing.Point(197, 748)
        Me.gb6_10.Name = "gb6_10"
        Me.gb6_10.Size = New System.Drawing.Size(538, 73)
        Me.gb6_10.TabIndex = 30
        Me.gb6_10.TabStop = False
        '
        'txt特記6_10
        '
        Me.txt特記6_10._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_10._hasMaxHeight = False
        Me.txt特記6_10._MyText = ""
        Me.txt特記6_10._ReadOnly = False
        Me.txt特記6_10.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_10.MaxLength = 32767
        Me.txt特記6_10.Name = "txt特記6_10"
        Me.txt特記6_10.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_10.TabIndex = 18
        Me.txt特記6_10.Tag = "K6_10_特記,varchar"
        Me.txt特記6_10.入力行数 = 2
        Me.txt特記6_10.行数 = 2
        '
        'chkP20_8_10
        '
        Me.chkP20_8_10.AutoSize = True
        Me.chkP20_8_10.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_10.Location = New System.Drawing.Point(14, 14)
        Me.chkP20_8_10.Name = "chkP20_8_10"
        Me.chkP20_8_10.Size = New System.Drawing.Size(282, 16)
        Me.chkP20_8_10.TabIndex = 12
        Me.chkP20_8_10.Tag = "K6_10_モニター測定"
        Me.chkP20_8_10.Text = "10.モニター測定（血圧、心拍、酸素飽和度等）"
        Me.chkP20_8_10.UseVisualStyleBackColor = True
        '
        'gb6_2
        '
        Me.gb6_2.Controls.Add(Me.txt特記6_2)
        Me.gb6_2.Controls.Add(Me.chkP20_8_2)
        Me.gb6_2.Location = New System.Drawing.Point(197, 124)
        Me.gb6_2.Name = "gb6_2"
        Me.gb6_2.Size = New System.Drawing.Size(538, 73)
        Me.gb6_2.TabIndex = 22
        Me.gb6_2.TabStop = False
        '
        'txt特記6_2
        '
        Me.txt特記6_2._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_2._hasMaxHeight = False
        Me.txt特記6_2._MyText = ""
        Me.txt特記6_2._ReadOnly = False
        Me.txt特記6_2.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_2.MaxLength = 32767
        Me.txt特記6_2.Name = "txt特記6_2"
        Me.txt特記6_2.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_2.TabIndex = 18
        Me.txt特記6_2.Tag = "K6_2_特記,varchar"
        Me.txt特記6_2.入力行数 = 2
        Me.txt特記6_2.行数 = 2
        '
        'chkP20_8_2
        '
        Me.chkP20_8_2.AutoSize = True
        Me.chkP20_8_2.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_2.Location = New System.Drawing.Point(14, 23)
        Me.chkP20_8_2.Name = "chkP20_8_2"
        Me.chkP20_8_2.Size = New System.Drawing.Size(108, 16)
        Me.chkP20_8_2.TabIndex = 3
        Me.chkP20_8_2.Tag = "K6_2_中心静脈栄養"
        Me.chkP20_8_2.Text = "2.中心静脈栄養"
        Me.chkP20_8_2.UseVisualStyleBackColor = True
        '
        'gb6_9
        '
        Me.gb6_9.Controls.Add(Me.txt特記6_9)
        Me.gb6_9.Controls.Add(Me.chkP20_8_9)
        Me.gb6_9.Location = New System.Drawing.Point(197, 669)
        Me.gb6_9.Name = "gb6_9"
        Me.gb6_9.Size = New System.Drawing.Size(538, 73)
        Me.gb6_9.TabIndex = 29
        Me.gb6_9.TabStop = False
        '
        'txt特記6_9
        '
        Me.txt特記6_9._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_9._hasMaxHeight = False
        Me.txt特記6_9._MyText = ""
        Me.txt特記6_9._ReadOnly = False
        Me.txt特記6_9.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_9.MaxLength = 32767
        Me.txt特記6_9.Name = "txt特記6_9"
        Me.txt特記6_9.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_9.TabIndex = 18
        Me.txt特記6_9.Tag = "K6_9_特記,varchar"
        Me.txt特記6_9.入力行数 = 2
        Me.txt特記6_9.行数 = 2
        '
        'chkP20_8_9
        '
        Me.chkP20_8_9.AutoSize = True
        Me.chkP20_8_9.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_9.Location = New System.Drawing.Point(14, 16)
        Me.chkP20_8_9.Name = "chkP20_8_9"
        Me.chkP20_8_9.Size = New System.Drawing.Size(84, 16)
        Me.chkP20_8_9.TabIndex = 10
        Me.chkP20_8_9.Tag = "K6_9_経管栄養"
        Me.chkP20_8_9.Text = "9.経管栄養"
        Me.chkP20_8_9.UseVisualStyleBackColor = True
        '
        'gb6_3
        '
        Me.gb6_3.Controls.Add(Me.txt特記6_3)
        Me.gb6_3.Controls.Add(Me.chkP20_8_3)
        Me.gb6_3.Location = New System.Drawing.Point(197, 199)
        Me.gb6_3.Name = "gb6_3"
        Me.gb6_3.Size = New System.Drawing.Size(538, 73)
        Me.gb6_3.TabIndex = 23
        Me.gb6_3.TabStop = False
        '
        'txt特記6_3
        '
        Me.txt特記6_3._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_3._hasMaxHeight = False
        Me.txt特記6_3._MyText = ""
        Me.txt特記6_3._ReadOnly = False
        Me.txt特記6_3.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_3.MaxLength = 32767
        Me.txt特記6_3.Name = "txt特記6_3"
        Me.txt特記6_3.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_3.TabIndex = 18
        Me.txt特記6_3.Tag = "K6_3_特記,varchar"
        Me.txt特記6_3.入力行数 = 2
        Me.txt特記6_3.行数 = 2
        '
        'chkP20_8_3
        '
        Me.chkP20_8_3.AutoSize = True
        Me.chkP20_8_3.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_3.Location = New System.Drawing.Point(14, 23)
        Me.chkP20_8_3.Name = "chkP20_8_3"
        Me.chkP20_8_3.Size = New System.Drawing.Size(60, 16)
        Me.chkP20_8_3.TabIndex = 4
        Me.chkP20_8_3.Tag = "K6_3_透析"
        Me.chkP20_8_3.Text = "3.透析"
        Me.chkP20_8_3.UseVisualStyleBackColor = True
        '
        'gb6_8
        '
        Me.gb6_8.Controls.Add(Me.txt特記6_8)
        Me.gb6_8.Controls.Add(Me.chkP20_8_8)
        Me.gb6_8.Location = New System.Drawing.Point(197, 590)
        Me.gb6_8.Name = "gb6_8"
        Me.gb6_8.Size = New System.Drawing.Size(538, 73)
        Me.gb6_8.TabIndex = 28
        Me.gb6_8.TabStop = False
        '
        'txt特記6_8
        '
        Me.txt特記6_8._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_8._hasMaxHeight = False
        Me.txt特記6_8._MyText = ""
        Me.txt特記6_8._ReadOnly = False
        Me.txt特記6_8.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_8.MaxLength = 32767
        Me.txt特記6_8.Name = "txt特記6_8"
        Me.txt特記6_8.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_8.TabIndex = 18
        Me.txt特記6_8.Tag = "K6_8_特記,varchar"
        Me.txt特記6_8.入力行数 = 2
        Me.txt特記6_8.行数 = 2
        '
        'chkP20_8_8
        '
        Me.chkP20_8_8.AutoSize = True
        Me.chkP20_8_8.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_8.Location = New System.Drawing.Point(14, 16)
        Me.chkP20_8_8.Name = "chkP20_8_8"
        Me.chkP20_8_8.Size = New System.Drawing.Size(96, 16)
        Me.chkP20_8_8.TabIndex = 9
        Me.chkP20_8_8.Tag = "K6_8_疼痛の介護"
        Me.chkP20_8_8.Text = "8.疼痛の看護"
        Me.chkP20_8_8.UseVisualStyleBackColor = True
        '
        'gb6_4
        '
        Me.gb6_4.Controls.Add(Me.txt特記6_4)
        Me.gb6_4.Controls.Add(Me.chkP20_8_4)
        Me.gb6_4.Location = New System.Drawing.Point(197, 274)
        Me.gb6_4.Name = "gb6_4"
        Me.gb6_4.Size = New System.Drawing.Size(538, 73)
        Me.gb6_4.TabIndex = 24
        Me.gb6_4.TabStop = False
        '
        'txt特記6_4
        '
        Me.txt特記6_4._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_4._hasMaxHeight = False
        Me.txt特記6_4._MyText = ""
        Me.txt特記6_4._ReadOnly = False
        Me.txt特記6_4.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_4.MaxLength = 32767
        Me.txt特記6_4.Name = "txt特記6_4"
        Me.txt特記6_4.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_4.TabIndex = 18
        Me.txt特記6_4.Tag = "K6_4_特記,varchar"
        Me.txt特記6_4.入力行数 = 2
        Me.txt特記6_4.行数 = 2
        '
        'chkP20_8_4
        '
        Me.chkP20_8_4.AutoSize = True
        Me.chkP20_8_4.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_4.Location = New System.Drawing.Point(14, 12)
        Me.chkP20_8_4.Name = "chkP20_8_4"
        Me.chkP20_8_4.Size = New System.Drawing.Size(192, 16)
        Me.chkP20_8_4.TabIndex = 5
        Me.chkP20_8_4.Tag = "K6_4_ストーマの処置"
        Me.chkP20_8_4.Text = "4.ストーマ（人工肛門）の処置"
        Me.chkP20_8_4.UseVisualStyleBackColor = True
        '
        'gb6_7
        '
        Me.gb6_7.Controls.Add(Me.txt特記6_7)
        Me.gb6_7.Controls.Add(Me.chkP20_8_7)
        Me.gb6_7.Location = New System.Drawing.Point(197, 511)
        Me.gb6_7.Name = "gb6_7"
        Me.gb6_7.Size = New System.Drawing.Size(538, 73)
        Me.gb6_7.TabIndex = 27
        Me.gb6_7.TabStop = False
        '
        'txt特記6_7
        '
        Me.txt特記6_7._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_7._hasMaxHeight = False
        Me.txt特記6_7._MyText = ""
        Me.txt特記6_7._ReadOnly = False
        Me.txt特記6_7.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_7.MaxLength = 32767
        Me.txt特記6_7.Name = "txt特記6_7"
        Me.txt特記6_7.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_7.TabIndex = 18
        Me.txt特記6_7.Tag = "K6_7_特記,varchar"
        Me.txt特記6_7.入力行数 = 2
        Me.txt特記6_7.行数 = 2
        '
        'chkP20_8_7
        '
        Me.chkP20_8_7.AutoSize = True
        Me.chkP20_8_7.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_7.Location = New System.Drawing.Point(14, 17)
        Me.chkP20_8_7.Name = "chkP20_8_7"
        Me.chkP20_8_7.Size = New System.Drawing.Size(120, 16)
        Me.chkP20_8_7.TabIndex = 8
        Me.chkP20_8_7.Tag = "K6_7_気管切開の処置"
        Me.chkP20_8_7.Text = "7.気管切開の処置"
        Me.chkP20_8_7.UseVisualStyleBackColor = True
        '
        'gb6_5
        '
        Me.gb6_5.Controls.Add(Me.txt特記6_5)
        Me.gb6_5.Controls.Add(Me.chkP20_8_5)
        Me.gb6_5.Location = New System.Drawing.Point(197, 353)
        Me.gb6_5.Name = "gb6_5"
        Me.gb6_5.Size = New System.Drawing.Size(538, 73)
        Me.gb6_5.TabIndex = 25
        Me.gb6_5.TabStop = False
        '
        'txt特記6_5
        '
        Me.txt特記6_5._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_5._hasMaxHeight = False
        Me.txt特記6_5._MyText = ""
        Me.txt特記6_5._ReadOnly = False
        Me.txt特記6_5.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_5.MaxLength = 32767
        Me.txt特記6_5.Name = "txt特記6_5"
        Me.txt特記6_5.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_5.TabIndex = 18
        Me.txt特記6_5.Tag = "K6_5_特記,varchar"
        Me.txt特記6_5.入力行数 = 2
        Me.txt特記6_5.行数 = 2
        '
        'chkP20_8_5
        '
        Me.chkP20_8_5.AutoSize = True
        Me.chkP20_8_5.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_5.Location = New System.Drawing.Point(14, 15)
        Me.chkP20_8_5.Name = "chkP20_8_5"
        Me.chkP20_8_5.Size = New System.Drawing.Size(84, 16)
        Me.chkP20_8_5.TabIndex = 6
        Me.chkP20_8_5.Tag = "K6_5_酸素療法"
        Me.chkP20_8_5.Text = "5.酸素療法"
        Me.chkP20_8_5.UseVisualStyleBackColor = True
        '
        'gb6_6
        '
        Me.gb6_6.Controls.Add(Me.txt特記6_6)
        Me.gb6_6.Controls.Add(Me.chkP20_8_6)
        Me.gb6_6.Location = New System.Drawing.Point(197, 432)
        Me.gb6_6.Name = "gb6_6"
        Me.gb6_6.Size = New System.Drawing.Size(538, 73)
        Me.gb6_6.TabIndex = 26
        Me.gb6_6.TabStop = False
        '
        'txt特記6_6
        '
        Me.txt特記6_6._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記6_6._hasMaxHeight = False
        Me.txt特記6_6._MyText = ""
        Me.txt特記6_6._ReadOnly = False
        Me.txt特記6_6.Location = New System.Drawing.Point(141, 30)
        Me.txt特記6_6.MaxLength = 32767
        Me.txt特記6_6.Name = "txt特記6_6"
        Me.txt特記6_6.Size = New System.Drawing.Size(381, 36)
        Me.txt特記6_6.TabIndex = 18
        Me.txt特記6_6.Tag = "K6_6_特記,varchar"
        Me.txt特記6_6.入力行数 = 2
        Me.txt特記6_6.行数 = 2
        '
        'chkP20_8_6
        '
        Me.chkP20_8_6.AutoSize = True
        Me.chkP20_8_6.ForeColor = System.Drawing.Color.Black
        Me.chkP20_8_6.Location = New System.Drawing.Point(14, 13)
        Me.chkP20_8_6.Name = "chkP20_8_6"
        Me.chkP20_8_6.Size = New System.Drawing.Size(204, 16)
        Me.chkP20_8_6.TabIndex = 7
        Me.chkP20_8_6.Tag = "K6_6_レスピレーター"
        Me.chkP20_8_6.Text = "6.レスピレーター（人工呼吸器）"
        Me.chkP20_8_6.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage8.Controls.Add(Me.gb7_2)
        Me.TabPage8.Controls.Add(Me.gb7_1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(948, 327)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "7 日常生活自立度"
        '
        'gb7_2
        '
        Me.gb7_2.Controls.Add(Me.txt特記7_2)
        Me.gb7_2.Controls.Add(Me.RadioButton187)
        Me.gb7_2.Controls.Add(Me.RadioButton188)
        Me.gb7_2.Controls.Add(Me.RadioButton189)
        Me.gb7_2.Controls.Add(Me.RadioButton190)
        Me.gb7_2.Controls.Add(Me.RadioButton191)
        Me.gb7_2.Controls.Add(Me.RadioButton192)
        Me.gb7_2.Controls.Add(Me.RadioButton193)
        Me.gb7_2.Controls.Add(Me.RadioButton194)
        Me.gb7_2.Location = New System.Drawing.Point(68, 156)
        Me.gb7_2.Name = "gb7_2"
        Me.gb7_2.Size = New System.Drawing.Size(701, 109)
        Me.gb7_2.TabIndex = 4
        Me.gb7_2.TabStop = False
        Me.gb7_2.Text = "2.【認知症高齢者の日常生活自立度】"
        '
        'txt特記7_2
        '
        Me.txt特記7_2._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記7_2._hasMaxHeight = False
        Me.txt特記7_2._MyText = ""
        Me.txt特記7_2._ReadOnly = False
        Me.txt特記7_2.Location = New System.Drawing.Point(291, 58)
        Me.txt特記7_2.MaxLength = 32767
        Me.txt特記7_2.Name = "txt特記7_2"
        Me.txt特記7_2.Size = New System.Drawing.Size(381, 36)
        Me.txt特記7_2.TabIndex = 20
        Me.txt特記7_2.Tag = "K7_2_特記,varchar"
        Me.txt特記7_2.入力行数 = 2
        Me.txt特記7_2.行数 = 2
        '
        'RadioButton187
        '
        Me.RadioButton187.AutoSize = True
        Me.RadioButton187.ForeColor = System.Drawing.Color.Black
        Me.RadioButton187.Location = New System.Drawing.Point(461, 25)
        Me.RadioButton187.Name = "RadioButton187"
        Me.RadioButton187.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton187.TabIndex = 6
        Me.RadioButton187.TabStop = True
        Me.RadioButton187.Tag = "K7_2_認知症高齢者の日常生活自立度,varchar,1,7"
        Me.RadioButton187.Text = "Ⅳ"
        Me.RadioButton187.UseVisualStyleBackColor = True
        '
        'RadioButton188
        '
        Me.RadioButton188.AutoSize = True
        Me.RadioButton188.ForeColor = System.Drawing.Color.Black
        Me.RadioButton188.Location = New System.Drawing.Point(535, 25)
        Me.RadioButton188.Name = "RadioButton188"
        Me.RadioButton188.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton188.TabIndex = 7
        Me.RadioButton188.TabStop = True
        Me.RadioButton188.Tag = "K7_2_認知症高齢者の日常生活自立度,varchar,1,8"
        Me.RadioButton188.Text = "Ｍ"
        Me.RadioButton188.UseVisualStyleBackColor = True
        '
        'RadioButton189
        '
        Me.RadioButton189.AutoSize = True
        Me.RadioButton189.ForeColor = System.Drawing.Color.Black
        Me.RadioButton189.Location = New System.Drawing.Point(186, 25)
        Me.RadioButton189.Name = "RadioButton189"
        Me.RadioButton189.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton189.TabIndex = 2
        Me.RadioButton189.TabStop = True
        Me.RadioButton189.Tag = "K7_2_認知症高齢者の日常生活自立度,varchar,1,3"
        Me.RadioButton189.Text = "Ⅱa"
        Me.RadioButton189.UseVisualStyleBackColor = True
        '
        'RadioButton190
        '
        Me.RadioButton190.AutoSize = True
        Me.RadioButton190.ForeColor = System.Drawing.Color.Black
        Me.RadioButton190.Location = New System.Drawing.Point(31, 25)
        Me.RadioButton190.Name = "RadioButton190"
        Me.RadioButton190.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton190.TabIndex = 0
        Me.RadioButton190.TabStop = True
        Me.RadioButton190.Tag = "K7_2_認知症高齢者の日常生活自立度,varchar,1,1"
        Me.RadioButton190.Text = "自立"
        Me.RadioButton190.UseVisualStyleBackColor = True
        '
        'RadioButton191
        '
        Me.RadioButton191.AutoSize = True
        Me.RadioButton191.ForeColor = System.Drawing.Color.Black
        Me.RadioButton191.Location = New System.Drawing.Point(389, 25)
        Me.RadioButton191.Name = "RadioButton191"
        Me.RadioButton191.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton191.TabIndex = 5
        Me.RadioButton191.TabStop = True
        Me.RadioButton191.Tag = "K7_2_認知症高齢者の日常生活自立度,varchar,1,6"
        Me.RadioButton191.Text = "Ⅲb"
        Me.RadioButton191.UseVisualStyleBackColor = True
        '
        'RadioButton192
        '
        Me.RadioButton192.AutoSize = True
        Me.RadioButton192.ForeColor = System.Drawing.Color.Black
        Me.RadioButton192.Location = New System.Drawing.Point(260, 25)
        Me.RadioButton192.Name = "RadioButton192"
        Me.RadioButton192.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton192.TabIndex = 3
        Me.RadioButton192.TabStop = True
        Me.RadioButton192.Tag = "K7_2_認知症高齢者の日常生活自立度,varchar,1,4"
        Me.RadioButton192.Text = "Ⅱb"
        Me.RadioButton192.UseVisualStyleBackColor = True
        '
        'RadioButton193
        '
        Me.RadioButton193.AutoSize = True
        Me.RadioButton193.ForeColor = System.Drawing.Color.Black
        Me.RadioButton193.Location = New System.Drawing.Point(109, 25)
        Me.RadioButton193.Name = "RadioButton193"
        Me.RadioButton193.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton193.TabIndex = 1
        Me.RadioButton193.TabStop = True
        Me.RadioButton193.Tag = "K7_2_認知症高齢者の日常生活自立度,varchar,1,2"
        Me.RadioButton193.Text = "Ⅰ"
        Me.RadioButton193.UseVisualStyleBackColor = True
        '
        'RadioButton194
        '
        Me.RadioButton194.AutoSize = True
        Me.RadioButton194.ForeColor = System.Drawing.Color.Black
        Me.RadioButton194.Location = New System.Drawing.Point(326, 25)
        Me.RadioButton194.Name = "RadioButton194"
        Me.RadioButton194.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton194.TabIndex = 4
        Me.RadioButton194.TabStop = True
        Me.RadioButton194.Tag = "K7_2_認知症高齢者の日常生活自立度,varchar,1,5"
        Me.RadioButton194.Text = "Ⅲa"
        Me.RadioButton194.UseVisualStyleBackColor = True
        '
        'gb7_1
        '
        Me.gb7_1.Controls.Add(Me.txt特記7_1)
        Me.gb7_1.Controls.Add(Me.RadioButton195)
        Me.gb7_1.Controls.Add(Me.RadioButton196)
        Me.gb7_1.Controls.Add(Me.RadioButton197)
        Me.gb7_1.Controls.Add(Me.RadioButton198)
        Me.gb7_1.Controls.Add(Me.RadioButton199)
        Me.gb7_1.Controls.Add(Me.RadioButton200)
        Me.gb7_1.Controls.Add(Me.RadioButton201)
        Me.gb7_1.Controls.Add(Me.RadioButton202)
        Me.gb7_1.Controls.Add(Me.RadioButton203)
        Me.gb7_1.Location = New System.Drawing.Point(68, 25)
        Me.gb7_1.Name = "gb7_1"
        Me.gb7_1.Size = New System.Drawing.Size(701, 111)
        Me.gb7_1.TabIndex = 3
        Me.gb7_1.TabStop = False
        Me.gb7_1.Text = "1.【障害高齢者の日常生活自立度（寝たきり度）】"
        '
        'txt特記7_1
        '
        Me.txt特記7_1._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記7_1._hasMaxHeight = False
        Me.txt特記7_1._MyText = ""
        Me.txt特記7_1._ReadOnly = False
        Me.txt特記7_1.Location = New System.Drawing.Point(291, 58)
        Me.txt特記7_1.MaxLength = 32767
        Me.txt特記7_1.Name = "txt特記7_1"
        Me.txt特記7_1.Size = New System.Drawing.Size(381, 36)
        Me.txt特記7_1.TabIndex = 19
        Me.txt特記7_1.Tag = "K7_1_特記,varchar"
        Me.txt特記7_1.入力行数 = 2
        Me.txt特記7_1.行数 = 2
        '
        'RadioButton195
        '
        Me.RadioButton195.AutoSize = True
        Me.RadioButton195.ForeColor = System.Drawing.Color.Black
        Me.RadioButton195.Location = New System.Drawing.Point(608, 25)
        Me.RadioButton195.Name = "RadioButton195"
        Me.RadioButton195.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton195.TabIndex = 8
        Me.RadioButton195.TabStop = True
        Me.RadioButton195.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,9"
        Me.RadioButton195.Text = "Ｃ２"
        Me.RadioButton195.UseVisualStyleBackColor = True
        '
        'RadioButton196
        '
        Me.RadioButton196.AutoSize = True
        Me.RadioButton196.ForeColor = System.Drawing.Color.Black
        Me.RadioButton196.Location = New System.Drawing.Point(535, 25)
        Me.RadioButton196.Name = "RadioButton196"
        Me.RadioButton196.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton196.TabIndex = 7
        Me.RadioButton196.TabStop = True
        Me.RadioButton196.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,8"
        Me.RadioButton196.Text = "Ｃ１"
        Me.RadioButton196.UseVisualStyleBackColor = True
        '
        'RadioButton197
        '
        Me.RadioButton197.AutoSize = True
        Me.RadioButton197.ForeColor = System.Drawing.Color.Black
        Me.RadioButton197.Location = New System.Drawing.Point(461, 25)
        Me.RadioButton197.Name = "RadioButton197"
        Me.RadioButton197.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton197.TabIndex = 6
        Me.RadioButton197.TabStop = True
        Me.RadioButton197.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,7"
        Me.RadioButton197.Text = "Ｂ２"
        Me.RadioButton197.UseVisualStyleBackColor = True
        '
        'RadioButton198
        '
        Me.RadioButton198.AutoSize = True
        Me.RadioButton198.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
