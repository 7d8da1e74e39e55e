Partial Public Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    ' Windows フォーム デザイナーを使用して変更できます。  
    ' コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'RadioButton198
        '
        Me.RadioButton198.Location = New System.Drawing.Point(389, 25)
        Me.RadioButton198.Name = "RadioButton198"
        Me.RadioButton198.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton198.TabIndex = 5
        Me.RadioButton198.TabStop = True
        Me.RadioButton198.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,6"
        Me.RadioButton198.Text = "Ｂ１"
        Me.RadioButton198.UseVisualStyleBackColor = True
        '
        'RadioButton199
        '
        Me.RadioButton199.AutoSize = True
        Me.RadioButton199.ForeColor = System.Drawing.Color.Black
        Me.RadioButton199.Location = New System.Drawing.Point(110, 25)
        Me.RadioButton199.Name = "RadioButton199"
        Me.RadioButton199.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton199.TabIndex = 1
        Me.RadioButton199.TabStop = True
        Me.RadioButton199.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,2"
        Me.RadioButton199.Text = "Ｊ１"
        Me.RadioButton199.UseVisualStyleBackColor = True
        '
        'RadioButton200
        '
        Me.RadioButton200.AutoSize = True
        Me.RadioButton200.ForeColor = System.Drawing.Color.Black
        Me.RadioButton200.Location = New System.Drawing.Point(326, 25)
        Me.RadioButton200.Name = "RadioButton200"
        Me.RadioButton200.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton200.TabIndex = 4
        Me.RadioButton200.TabStop = True
        Me.RadioButton200.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,5"
        Me.RadioButton200.Text = "Ａ２"
        Me.RadioButton200.UseVisualStyleBackColor = True
        '
        'RadioButton201
        '
        Me.RadioButton201.AutoSize = True
        Me.RadioButton201.ForeColor = System.Drawing.Color.Black
        Me.RadioButton201.Location = New System.Drawing.Point(261, 25)
        Me.RadioButton201.Name = "RadioButton201"
        Me.RadioButton201.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton201.TabIndex = 3
        Me.RadioButton201.TabStop = True
        Me.RadioButton201.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,4"
        Me.RadioButton201.Text = "Ａ１"
        Me.RadioButton201.UseVisualStyleBackColor = True
        '
        'RadioButton202
        '
        Me.RadioButton202.AutoSize = True
        Me.RadioButton202.ForeColor = System.Drawing.Color.Black
        Me.RadioButton202.Location = New System.Drawing.Point(32, 25)
        Me.RadioButton202.Name = "RadioButton202"
        Me.RadioButton202.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton202.TabIndex = 0
        Me.RadioButton202.TabStop = True
        Me.RadioButton202.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,1"
        Me.RadioButton202.Text = "自立"
        Me.RadioButton202.UseVisualStyleBackColor = True
        '
        'RadioButton203
        '
        Me.RadioButton203.AutoSize = True
        Me.RadioButton203.ForeColor = System.Drawing.Color.Black
        Me.RadioButton203.Location = New System.Drawing.Point(187, 25)
        Me.RadioButton203.Name = "RadioButton203"
        Me.RadioButton203.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton203.TabIndex = 2
        Me.RadioButton203.TabStop = True
        Me.RadioButton203.Tag = "K7_1_障害高齢者の日常生活自立度,varchar,1,3"
        Me.RadioButton203.Text = "Ｊ２"
        Me.RadioButton203.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage12.Controls.Add(Me.GroupBox25)
        Me.TabPage12.Controls.Add(Me.GroupBox24)
        Me.TabPage12.Controls.Add(Me.gb3)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(948, 327)
        Me.TabPage12.TabIndex = 8
        Me.TabPage12.Text = "主治医意見書項目"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadioButton210)
        Me.GroupBox25.Controls.Add(Me.RadioButton175)
        Me.GroupBox25.Controls.Add(Me.RadioButton179)
        Me.GroupBox25.Controls.Add(Me.RadioButton185)
        Me.GroupBox25.Controls.Add(Me.RadioButton186)
        Me.GroupBox25.Controls.Add(Me.RadioButton206)
        Me.GroupBox25.Controls.Add(Me.RadioButton207)
        Me.GroupBox25.Controls.Add(Me.RadioButton208)
        Me.GroupBox25.Controls.Add(Me.RadioButton209)
        Me.GroupBox25.Location = New System.Drawing.Point(12, 247)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(701, 54)
        Me.GroupBox25.TabIndex = 351
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "認知症高齢者の日常生活自立度"
        '
        'RadioButton210
        '
        Me.RadioButton210.AutoSize = True
        Me.RadioButton210.ForeColor = System.Drawing.Color.Black
        Me.RadioButton210.Location = New System.Drawing.Point(597, 25)
        Me.RadioButton210.Name = "RadioButton210"
        Me.RadioButton210.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton210.TabIndex = 8
        Me.RadioButton210.TabStop = True
        Me.RadioButton210.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,9"
        Me.RadioButton210.Text = "記載なし"
        Me.RadioButton210.UseVisualStyleBackColor = True
        '
        'RadioButton175
        '
        Me.RadioButton175.AutoSize = True
        Me.RadioButton175.ForeColor = System.Drawing.Color.Black
        Me.RadioButton175.Location = New System.Drawing.Point(461, 25)
        Me.RadioButton175.Name = "RadioButton175"
        Me.RadioButton175.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton175.TabIndex = 6
        Me.RadioButton175.TabStop = True
        Me.RadioButton175.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,7"
        Me.RadioButton175.Text = "Ⅳ"
        Me.RadioButton175.UseVisualStyleBackColor = True
        '
        'RadioButton179
        '
        Me.RadioButton179.AutoSize = True
        Me.RadioButton179.ForeColor = System.Drawing.Color.Black
        Me.RadioButton179.Location = New System.Drawing.Point(535, 25)
        Me.RadioButton179.Name = "RadioButton179"
        Me.RadioButton179.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton179.TabIndex = 7
        Me.RadioButton179.TabStop = True
        Me.RadioButton179.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,8"
        Me.RadioButton179.Text = "Ｍ"
        Me.RadioButton179.UseVisualStyleBackColor = True
        '
        'RadioButton185
        '
        Me.RadioButton185.AutoSize = True
        Me.RadioButton185.ForeColor = System.Drawing.Color.Black
        Me.RadioButton185.Location = New System.Drawing.Point(186, 25)
        Me.RadioButton185.Name = "RadioButton185"
        Me.RadioButton185.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton185.TabIndex = 2
        Me.RadioButton185.TabStop = True
        Me.RadioButton185.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,3"
        Me.RadioButton185.Text = "Ⅱa"
        Me.RadioButton185.UseVisualStyleBackColor = True
        '
        'RadioButton186
        '
        Me.RadioButton186.AutoSize = True
        Me.RadioButton186.ForeColor = System.Drawing.Color.Black
        Me.RadioButton186.Location = New System.Drawing.Point(31, 25)
        Me.RadioButton186.Name = "RadioButton186"
        Me.RadioButton186.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton186.TabIndex = 0
        Me.RadioButton186.TabStop = True
        Me.RadioButton186.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,1"
        Me.RadioButton186.Text = "自立"
        Me.RadioButton186.UseVisualStyleBackColor = True
        '
        'RadioButton206
        '
        Me.RadioButton206.AutoSize = True
        Me.RadioButton206.ForeColor = System.Drawing.Color.Black
        Me.RadioButton206.Location = New System.Drawing.Point(389, 25)
        Me.RadioButton206.Name = "RadioButton206"
        Me.RadioButton206.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton206.TabIndex = 5
        Me.RadioButton206.TabStop = True
        Me.RadioButton206.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,6"
        Me.RadioButton206.Text = "Ⅲb"
        Me.RadioButton206.UseVisualStyleBackColor = True
        '
        'RadioButton207
        '
        Me.RadioButton207.AutoSize = True
        Me.RadioButton207.ForeColor = System.Drawing.Color.Black
        Me.RadioButton207.Location = New System.Drawing.Point(260, 25)
        Me.RadioButton207.Name = "RadioButton207"
        Me.RadioButton207.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton207.TabIndex = 3
        Me.RadioButton207.TabStop = True
        Me.RadioButton207.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,4"
        Me.RadioButton207.Text = "Ⅱb"
        Me.RadioButton207.UseVisualStyleBackColor = True
        '
        'RadioButton208
        '
        Me.RadioButton208.AutoSize = True
        Me.RadioButton208.ForeColor = System.Drawing.Color.Black
        Me.RadioButton208.Location = New System.Drawing.Point(109, 25)
        Me.RadioButton208.Name = "RadioButton208"
        Me.RadioButton208.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton208.TabIndex = 1
        Me.RadioButton208.TabStop = True
        Me.RadioButton208.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,2"
        Me.RadioButton208.Text = "Ⅰ"
        Me.RadioButton208.UseVisualStyleBackColor = True
        '
        'RadioButton209
        '
        Me.RadioButton209.AutoSize = True
        Me.RadioButton209.ForeColor = System.Drawing.Color.Black
        Me.RadioButton209.Location = New System.Drawing.Point(326, 25)
        Me.RadioButton209.Name = "RadioButton209"
        Me.RadioButton209.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton209.TabIndex = 4
        Me.RadioButton209.TabStop = True
        Me.RadioButton209.Tag = "D5_認知症高齢者の日常生活自立度,varchar,1,5"
        Me.RadioButton209.Text = "Ⅲa"
        Me.RadioButton209.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Panel21)
        Me.GroupBox24.Location = New System.Drawing.Point(12, 187)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(518, 54)
        Me.GroupBox24.TabIndex = 350
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "食事自己動作"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.RadioButton180)
        Me.Panel21.Controls.Add(Me.RadioButton184)
        Me.Panel21.Location = New System.Drawing.Point(16, 22)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(361, 23)
        Me.Panel21.TabIndex = 349
        '
        'RadioButton180
        '
        Me.RadioButton180.AutoSize = True
        Me.RadioButton180.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton180.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton180.Name = "RadioButton180"
        Me.RadioButton180.Size = New System.Drawing.Size(215, 16)
        Me.RadioButton180.TabIndex = 0
        Me.RadioButton180.TabStop = True
        Me.RadioButton180.Tag = "D4_食事自己動作,varchar,10,1"
        Me.RadioButton180.Text = "自立ないし何とか自分で食べられる"
        Me.RadioButton180.UseVisualStyleBackColor = False
        '
        'RadioButton184
        '
        Me.RadioButton184.AutoSize = True
        Me.RadioButton184.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton184.Location = New System.Drawing.Point(275, 3)
        Me.RadioButton184.Name = "RadioButton184"
        Me.RadioButton184.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton184.TabIndex = 27
        Me.RadioButton184.TabStop = True
        Me.RadioButton184.Tag = "D4_食事自己動作,varchar,10,2"
        Me.RadioButton184.Text = "全面介助"
        Me.RadioButton184.UseVisualStyleBackColor = False
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.GroupBox21)
        Me.gb3.Controls.Add(Me.GroupBox22)
        Me.gb3.Controls.Add(Me.GroupBox23)
        Me.gb3.Location = New System.Drawing.Point(12, 14)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(518, 167)
        Me.gb3.TabIndex = 2
        Me.gb3.TabStop = False
        Me.gb3.Text = "理解及び記憶"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.RadioButton165)
        Me.GroupBox21.Controls.Add(Me.RadioButton166)
        Me.GroupBox21.Controls.Add(Me.RadioButton167)
        Me.GroupBox21.Controls.Add(Me.RadioButton168)
        Me.GroupBox21.Location = New System.Drawing.Point(16, 115)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(491, 41)
        Me.GroupBox21.TabIndex = 2
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "自分の意思の伝達能力"
        '
        'RadioButton165
        '
        Me.RadioButton165.AutoSize = True
        Me.RadioButton165.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton165.Location = New System.Drawing.Point(368, 19)
        Me.RadioButton165.Name = "RadioButton165"
        Me.RadioButton165.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton165.TabIndex = 3
        Me.RadioButton165.TabStop = True
        Me.RadioButton165.Tag = "D3_意思伝達能力,varchar,10,4"
        Me.RadioButton165.Text = "伝えられない"
        Me.RadioButton165.UseVisualStyleBackColor = False
        '
        'RadioButton166
        '
        Me.RadioButton166.AutoSize = True
        Me.RadioButton166.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton166.Location = New System.Drawing.Point(214, 19)
        Me.RadioButton166.Name = "RadioButton166"
        Me.RadioButton166.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton166.TabIndex = 2
        Me.RadioButton166.TabStop = True
        Me.RadioButton166.Tag = "D3_意思伝達能力,varchar,10,3"
        Me.RadioButton166.Text = "具体的要求に限られる"
        Me.RadioButton166.UseVisualStyleBackColor = False
        '
        'RadioButton167
        '
        Me.RadioButton167.AutoSize = True
        Me.RadioButton167.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton167.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton167.Name = "RadioButton167"
        Me.RadioButton167.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton167.TabIndex = 0
        Me.RadioButton167.TabStop = True
        Me.RadioButton167.Tag = "D3_意思伝達能力,varchar,10,1"
        Me.RadioButton167.Text = "伝えられる"
        Me.RadioButton167.UseVisualStyleBackColor = False
        '
        'RadioButton168
        '
        Me.RadioButton168.AutoSize = True
        Me.RadioButton168.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton168.Location = New System.Drawing.Point(105, 18)
        Me.RadioButton168.Name = "RadioButton168"
        Me.RadioButton168.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton168.TabIndex = 1
        Me.RadioButton168.TabStop = True
        Me.RadioButton168.Tag = "D3_意思伝達能力,varchar,10,2"
        Me.RadioButton168.Text = "いくらか困難"
        Me.RadioButton168.UseVisualStyleBackColor = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.RadioButton169)
        Me.GroupBox22.Controls.Add(Me.RadioButton170)
        Me.GroupBox22.Controls.Add(Me.RadioButton171)
        Me.GroupBox22.Controls.Add(Me.RadioButton172)
        Me.GroupBox22.Location = New System.Drawing.Point(16, 68)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(491, 41)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "日常の意思決定を行うための認知能力"
        '
        'RadioButton169
        '
        Me.RadioButton169.AutoSize = True
        Me.RadioButton169.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton169.Location = New System.Drawing.Point(368, 19)
        Me.RadioButton169.Name = "RadioButton169"
        Me.RadioButton169.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton169.TabIndex = 3
        Me.RadioButton169.TabStop = True
        Me.RadioButton169.Tag = "D2_日常の意思決定,varchar,10,4"
        Me.RadioButton169.Text = "判断できない"
        Me.RadioButton169.UseVisualStyleBackColor = False
        '
        'RadioButton170
        '
        Me.RadioButton170.AutoSize = True
        Me.RadioButton170.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton170.Location = New System.Drawing.Point(214, 19)
        Me.RadioButton170.Name = "RadioButton170"
        Me.RadioButton170.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton170.TabIndex = 2
        Me.RadioButton170.TabStop = True
        Me.RadioButton170.Tag = "D2_日常の意思決定,varchar,10,3"
        Me.RadioButton170.Text = "見守りが必要"
        Me.RadioButton170.UseVisualStyleBackColor = False
        '
        'RadioButton171
        '
        Me.RadioButton171.AutoSize = True
        Me.RadioButton171.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton171.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton171.Name = "RadioButton171"
        Me.RadioButton171.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton171.TabIndex = 0
        Me.RadioButton171.TabStop = True
        Me.RadioButton171.Tag = "D2_日常の意思決定,varchar,10,1"
        Me.RadioButton171.Text = "自立"
        Me.RadioButton171.UseVisualStyleBackColor = False
        '
        'RadioButton172
        '
        Me.RadioButton172.AutoSize = True
        Me.RadioButton172.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton172.Location = New System.Drawing.Point(105, 18)
        Me.RadioButton172.Name = "RadioButton172"
        Me.RadioButton172.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton172.TabIndex = 1
        Me.RadioButton172.TabStop = True
        Me.RadioButton172.Tag = "D2_日常の意思決定,varchar,10,2"
        Me.RadioButton172.Text = "いくらか困難"
        Me.RadioButton172.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.RadioButton173)
        Me.GroupBox23.Controls.Add(Me.RadioButton174)
        Me.GroupBox23.Location = New System.Drawing.Point(16, 21)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(183, 41)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "短期記憶"
        '
        'RadioButton173
        '
        Me.RadioButton173.AutoSize = True
        Me.RadioButton173.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton173.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton173.Name = "RadioButton173"
        Me.RadioButton173.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton173.TabIndex = 0
        Me.RadioButton173.TabStop = True
        Me.RadioButton173.Tag = "D1_短期記憶,varchar,10,1"
        Me.RadioButton173.Text = "問題なし"
        Me.RadioButton173.UseVisualStyleBackColor = False
        '
        'RadioButton174
        '
        Me.RadioButton174.AutoSize = True
        Me.RadioButton174.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton174.Location = New System.Drawing.Point(96, 18)
        Me.RadioButton174.Name = "RadioButton174"
        Me.RadioButton174.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton174.TabIndex = 1
        Me.RadioButton174.TabStop = True
        Me.RadioButton174.Tag = "D1_短期記憶,varchar,10,2"
        Me.RadioButton174.Text = "問題あり"
        Me.RadioButton174.UseVisualStyleBackColor = False
        '
        'Pnl_Check_1
        '
        Me.Pnl_Check_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pnl_Check_1.Location = New System.Drawing.Point(85, 283)
        Me.Pnl_Check_1.Name = "Pnl_Check_1"
        Me.Pnl_Check_1.Size = New System.Drawing.Size(125, 1)
        Me.Pnl_Check_1.TabIndex = 152
        '
        'Pnl_Check_2
        '
        Me.Pnl_Check_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pnl_Check_2.Location = New System.Drawing.Point(213, 283)
        Me.Pnl_Check_2.Name = "Pnl_Check_2"
        Me.Pnl_Check_2.Size = New System.Drawing.Size(70, 1)
        Me.Pnl_Check_2.TabIndex = 153
        '
        'Pnl_Check_3
        '
        Me.Pnl_Check_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pnl_Check_3.Location = New System.Drawing.Point(287, 283)
        Me.Pnl_Check_3.Name = "Pnl_Check_3"
        Me.Pnl_Check_3.Size = New System.Drawing.Size(67, 1)
        Me.Pnl_Check_3.TabIndex = 154
        '
        'Pnl_Check_4
        '
        Me.Pnl_Check_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pnl_Check_4.Location = New System.Drawing.Point(358, 283)
        Me.Pnl_Check_4.Name = "Pnl_Check_4"
        Me.Pnl_Check_4.Size = New System.Drawing.Size(104, 1)
        Me.Pnl_Check_4.TabIndex = 155
        '
        'Pnl_Check_5
        '
        Me.Pnl_Check_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pnl_Check_5.Location = New System.Drawing.Point(465, 283)
        Me.Pnl_Check_5.Name = "Pnl_Check_5"
        Me.Pnl_Check_5.Size = New System.Drawing.Size(117, 1)
        Me.Pnl_Check_5.TabIndex = 156
        '
        'Pnl_Check_6
        '
        Me.Pnl_Check_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pnl_Check_6.Location = New System.Drawing.Point(586, 283)
        Me.Pnl_Check_6.Name = "Pnl_Check_6"
        Me.Pnl_Check_6.Size = New System.Drawing.Size(80, 1)
        Me.Pnl_Check_6.TabIndex = 157
        '
        'Pnl_Check_7
        '
        Me.Pnl_Check_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pnl_Check_7.Location = New System.Drawing.Point(670, 283)
        Me.Pnl_Check_7.Name = "Pnl_Check_7"
        Me.Pnl_Check_7.Size = New System.Drawing.Size(104, 1)
        Me.Pnl_Check_7.TabIndex = 158
        '
        'lblエラーコード
        '
        Me.lblエラーコード.AutoSize = True
        Me.lblエラーコード.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblエラーコード.Location = New System.Drawing.Point(28, 623)
        Me.lblエラーコード.Name = "lblエラーコード"
        Me.lblエラーコード.Size = New System.Drawing.Size(0, 12)
        Me.lblエラーコード.TabIndex = 159
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage10)
        Me.TabControl2.Controls.Add(Me.TabPage13)
        Me.TabControl2.Controls.Add(Me.TabPage14)
        Me.TabControl2.Location = New System.Drawing.Point(423, 101)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(559, 146)
        Me.TabControl2.TabIndex = 160
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage9.Controls.Add(Me.GroupBox3)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(551, 120)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "基準時間内訳"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbl得点_6_特別な医療)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.lbl認知症加算)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.lbl基準時間_医療)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.lbl基準時間_機能訓練)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.lbl基準時間_BPSD)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.lbl基準時間_間接生活介助)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.lbl基準時間_清潔保持)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.lbl基準時間_移動)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.lbl基準時間_排泄)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.lbl基準時間_食事)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(519, 108)
        Me.GroupBox3.TabIndex = 154
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "基準時間"
        '
        'lbl得点_6_特別な医療
        '
        Me.lbl得点_6_特別な医療.BackColor = System.Drawing.Color.White
        Me.lbl得点_6_特別な医療.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得点_6_特別な医療.Location = New System.Drawing.Point(419, 82)
        Me.lbl得点_6_特別な医療.Name = "lbl得点_6_特別な医療"
        Me.lbl得点_6_特別な医療.Size = New System.Drawing.Size(90, 14)
        Me.lbl得点_6_特別な医療.TabIndex = 166
        Me.lbl得点_6_特別な医療.Text = "100.0"
        Me.lbl得点_6_特別な医療.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.AliceBlue
        Me.Label12.Location = New System.Drawing.Point(419, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 12)
        Me.Label12.TabIndex = 165
        Me.Label12.Text = "特別な医療"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl認知症加算
        '
        Me.lbl認知症加算.BackColor = System.Drawing.Color.White
        Me.lbl認知症加算.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl認知症加算.Location = New System.Drawing.Point(417, 37)
        Me.lbl認知症加算.Name = "lbl認知症加算"
        Me.lbl認知症加算.Size = New System.Drawing.Size(92, 14)
        Me.lbl認知症加算.TabIndex = 164
        Me.lbl認知症加算.Text = "100.0"
        Me.lbl認知症加算.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.AliceBlue
        Me.Label3.Location = New System.Drawing.Point(417, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 12)
        Me.Label3.TabIndex = 163
        Me.Label3.Text = "認知症加算"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_医療
        '
        Me.lbl基準時間_医療.BackColor = System.Drawing.Color.White
        Me.lbl基準時間_医療.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl基準時間_医療.Location = New System.Drawing.Point(308, 82)
        Me.lbl基準時間_医療.Name = "lbl基準時間_医療"
        Me.lbl基準時間_医療.Size = New System.Drawing.Size(92, 14)
        Me.lbl基準時間_医療.TabIndex = 162
        Me.lbl基準時間_医療.Text = "100.0"
        Me.lbl基準時間_医療.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.AliceBlue
        Me.Label30.Location = New System.Drawing.Point(308, 66)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(92, 12)
        Me.Label30.TabIndex = 161
        Me.Label30.Text = "医療"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_機能訓練
        '
        Me.lbl基準時間_機能訓練.BackColor = System.Drawing.Color.White
        Me.lbl基準時間_機能訓練.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl基準時間_機能訓練.Location = New System.Drawing.Point(210, 82)
        Me.lbl基準時間_機能訓練.Name = "lbl基準時間_機能訓練"
        Me.lbl基準時間_機能訓練.Size = New System.Drawing.Size(92, 14)
        Me.lbl基準時間_機能訓練.TabIndex = 160
        Me.lbl基準時間_機能訓練.Text = "100.0"
        Me.lbl基準時間_機能訓練.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.AliceBlue
        Me.Label28.Location = New System.Drawing.Point(210, 66)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(92, 12)
        Me.Label28.TabIndex = 159
        Me.Label28.Text = "機能訓練"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_BPSD
        '
        Me.lbl基準時間_BPSD.BackColor = System.Drawing.Color.White
        Me.lbl基準時間_BPSD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl基準時間_BPSD.Location = New System.Drawing.Point(112, 83)
        Me.lbl基準時間_BPSD.Name = "lbl基準時間_BPSD"
        Me.lbl基準時間_BPSD.Size = New System.Drawing.Size(92, 14)
        Me.lbl基準時間_BPSD.TabIndex = 158
        Me.lbl基準時間_BPSD.Text = "100.0"
        Me.lbl基準時間_BPSD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.AliceBlue
        Me.Label26.Location = New System.Drawing.Point(112, 67)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(92, 12)
        Me.Label26.TabIndex = 157
        Me.Label26.Text = "BPSD"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_間接生活介助
        '
        Me.lbl基準時間_間接生活介助.BackColor = System.Drawing.Color.White
        Me.lbl基準時間_間接生活介助.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl基準時間_間接生活介助.Location = New System.Drawing.Point(14, 83)
        Me.lbl基準時間_間接生活介助.Name = "lbl基準時間_間接生活介助"
        Me.lbl基準時間_間接生活介助.Size = New System.Drawing.Size(92, 14)
        Me.lbl基準時間_間接生活介助.TabIndex = 156
        Me.lbl基準時間_間接生活介助.Text = "100.0"
        Me.lbl基準時間_間接生活介助.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.AliceBlue
        Me.Label24.Location = New System.Drawing.Point(14, 67)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(92, 12)
        Me.Label24.TabIndex = 155
        Me.Label24.Text = "間接生活介助"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_清潔保持
        '
        Me.lbl基準時間_清潔保持.BackColor = System.Drawing.Color.White
        Me.lbl基準時間_清潔保持.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl基準時間_清潔保持.Location = New System.Drawing.Point(308, 37)
        Me.lbl基準時間_清潔保持.Name = "lbl基準時間_清潔保持"
        Me.lbl基準時間_清潔保持.Size = New System.Drawing.Size(92, 14)
        Me.lbl基準時間_清潔保持.TabIndex = 154
        Me.lbl基準時間_清潔保持.Text = "100.0"
        Me.lbl基準時間_清潔保持.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.AliceBlue
        Me.Label22.Location = New System.Drawing.Point(308, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(92, 12)
        Me.Label22.TabIndex = 153
        Me.Label22.Text = "清潔保持"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_移動
        '
        Me.lbl基準時間_移動.BackColor = System.Drawing.Color.White
        Me.lbl基準時間_移動.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl基準時間_移動.Location = New System.Drawing.Point(210, 37)
        Me.lbl基準時間_移動.Name = "lbl基準時間_移動"
        Me.lbl基準時間_移動.Size = New System.Drawing.Size(92, 14)
        Me.lbl基準時間_移動.TabIndex = 152
        Me.lbl基準時間_移動.Text = "100.0"
        Me.lbl基準時間_移動.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.AliceBlue
        Me.Label20.Location = New System.Drawing.Point(210, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 12)
        Me.Label20.TabIndex = 151
        Me.Label20.Text = "移動"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_排泄
        '
        Me.lbl基準時間_排泄.BackColor = System.Drawing.Color.White
        Me.lbl基準時間_排泄.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl基準時間_排泄.Location = New System.Drawing.Point(112, 37)
        Me.lbl基準時間_排泄.Name = "lbl基準時間_排泄"
        Me.lbl基準時間_排泄.Size = New System.Drawing.Size(92, 14)
        Me.lbl基準時間_排泄.TabIndex = 150
        Me.lbl基準時間_排泄.Text = "100.0"
        Me.lbl基準時間_排泄.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.AliceBlue
        Me.Label18.Location = New System.Drawing.Point(112, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(92, 12)
        Me.Label18.TabIndex = 149
        Me.Label18.Text = "排泄"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl基準時間_食事
        '
        Me.lbl基準時間_食事.BackColor = System.Drawing.Color.White
        Me.lbl基準時間_食事.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl基準時間_食事.Location = New System.Drawing.Point(14, 37)
        Me.lbl基準時間_食事.Name = "lbl基準時間_食事"
        Me.lbl基準時間_食事.Size = New System.Drawing.Size(92, 14)
        Me.lbl基準時間_食事.TabIndex = 148
        Me.lbl基準時間_食事.Text = "100.0"
        Me.lbl基準時間_食事.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.AliceBlue
        Me.Label16.Location = New System.Drawing.Point(14, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 12)
        Me.Label16.TabIndex = 147
        Me.Label16.Text = "食事"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage10.Controls.Add(Me.GroupBox1)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(551, 120)
        Me.TabPage10.TabIndex = 1
        Me.TabPage10.Text = "中間評価項目得点"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl得点_5_社会生活への適応)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lbl得点_4_精神行動障害)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lbl得点_3_認知機能)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl得点_2_生活機能)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl得点_1_身体起居)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(531, 108)
        Me.GroupBox1.TabIndex = 150
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "得点"
        '
        'lbl得点_5_社会生活への適応
        '
        Me.lbl得点_5_社会生活への適応.BackColor = System.Drawing.Color.White
        Me.lbl得点_5_社会生活への適応.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得点_5_社会生活への適応.Location = New System.Drawing.Point(138, 82)
        Me.lbl得点_5_社会生活への適応.Name = "lbl得点_5_社会生活への適応"
        Me.lbl得点_5_社会生活への適応.Size = New System.Drawing.Size(121, 14)
        Me.lbl得点_5_社会生活への適応.TabIndex = 154
        Me.lbl得点_5_社会生活への適応.Text = "100.0"
        Me.lbl得点_5_社会生活への適応.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.AliceBlue
        Me.Label10.Location = New System.Drawing.Point(138, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 12)
        Me.Label10.TabIndex = 153
        Me.Label10.Text = "5 社会生活への適応"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl得点_4_精神行動障害
        '
        Me.lbl得点_4_精神行動障害.BackColor = System.Drawing.Color.White
        Me.lbl得点_4_精神行動障害.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得点_4_精神行動障害.Location = New System.Drawing.Point(11, 82)
        Me.lbl得点_4_精神行動障害.Name = "lbl得点_4_精神行動障害"
        Me.lbl得点_4_精神行動障害.Size = New System.Drawing.Size(121, 14)
        Me.lbl得点_4_精神行動障害.TabIndex = 152
        Me.lbl得点_4_精神行動障害.Text = "100.0"
        Me.lbl得点_4_精神行動障害.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.AliceBlue
        Me.Label8.Location = New System.Drawing.Point(11, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 12)
        Me.Label8.TabIndex = 151
        Me.Label8.Text = "4 精神・行動障害"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl得点_3_認知機能
        '
        Me.lbl得点_3_認知機能.BackColor = System.Drawing.Color.White
        Me.lbl得点_3_認知機能.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得点_3_認知機能.Location = New System.Drawing.Point(265, 43)
        Me.lbl得点_3_認知機能.Name = "lbl得点_3_認知機能"
        Me.lbl得点_3_認知機能.Size = New System.Drawing.Size(121, 14)
        Me.lbl得点_3_認知機能.TabIndex = 150
        Me.lbl得点_3_認知機能.Text = "100.0"
        Me.lbl得点_3_認知機能.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.AliceBlue
        Me.Label6.Location = New System.Drawing.Point(265, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 12)
        Me.Label6.TabIndex = 149
        Me.Label6.Text = "3 認知機能"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl得点_2_生活機能
        '
        Me.lbl得点_2_生活機能.BackColor = System.Drawing.Color.White
        Me.lbl得点_2_生活機能.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得点_2_生活機能.Location = New System.Drawing.Point(138, 43)
        Me.lbl得点_2_生活機能.Name = "lbl得点_2_生活機能"
        Me.lbl得点_2_生活機能.Size = New System.Drawing.Size(121, 14)
        Me.lbl得点_2_生活機能.TabIndex = 148
        Me.lbl得点_2_生活機能.Text = "100.0"
        Me.lbl得点_2_生活機能.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.AliceBlue
        Me.Label4.Location = New System.Drawing.Point(138, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 12)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "2 生活機能"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl得点_1_身体起居
        '
        Me.lbl得点_1_身体起居.BackColor = System.Drawing.Color.White
        Me.lbl得点_1_身体起居.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得点_1_身体起居.Location = New System.Drawing.Point(11, 43)
        Me.lbl得点_1_身体起居.Name = "lbl得点_1_身体起居"
        Me.lbl得点_1_身体起居.Size = New System.Drawing.Size(121, 14)
        Me.lbl得点_1_身体起居.TabIndex = 146
        Me.lbl得点_1_身体起居.Text = "100.0"
        Me.lbl得点_1_身体起居.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(11, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 12)
        Me.Label1.TabIndex = 145
        Me.Label1.Text = "1 身体機能・起居動作"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage13.Controls.Add(Me.lbl_2段階加算_20_2)
        Me.TabPage13.Controls.Add(Me.lbl_2段階加算_20)
        Me.TabPage13.Controls.Add(Me.lbl_2段階加算_19)
        Me.TabPage13.Controls.Add(Me.lbl_2段階加算_125)
        Me.TabPage13.Controls.Add(Me.Label176)
        Me.TabPage13.Controls.Add(Me.lbl適用項目数_5)
        Me.TabPage13.Controls.Add(Me.lbl適用項目数_4)
        Me.TabPage13.Controls.Add(Me.lbl適用項目数_2以上)
        Me.TabPage13.Controls.Add(Me.lbl適用項目数_1以上)
        Me.TabPage13.Controls.Add(Me.Label31)
        Me.TabPage13.Controls.Add(Me.lbl_1段階加算_20)
        Me.TabPage13.Controls.Add(Me.lbl_1段階加算_19)
        Me.TabPage13.Controls.Add(Me.lbl_1段階加算_125)
        Me.TabPage13.Controls.Add(Me.lbl_1段階加算_7)
        Me.TabPage13.Controls.Add(Me.Label21)
        Me.TabPage13.Controls.Add(Me.Label19)
        Me.TabPage13.Controls.Add(Me.Label17)
        Me.TabPage13.Controls.Add(Me.lblスコア表2)
        Me.TabPage13.Controls.Add(Me.lblスコア表1)
        Me.TabPage13.Controls.Add(Me.lbl_加算前状態_要介護2)
        Me.TabPage13.Controls.Add(Me.lbl_加算前状態_要支援2)
        Me.TabPage13.Controls.Add(Me.lbl_加算前状態_要支援1)
        Me.TabPage13.Controls.Add(Me.lbl_加算前状態_非該当)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(551, 120)
        Me.TabPage13.TabIndex = 3
        Me.TabPage13.Text = "認知症加算"
        '
        'lbl_2段階加算_20_2
        '
        Me.lbl_2段階加算_20_2.BackColor = System.Drawing.Color.White
        Me.lbl_2段階加算_20_2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_2段階加算_20_2.Location = New System.Drawing.Point(409, 96)
        Me.lbl_2段階加算_20_2.Name = "lbl_2段階加算_20_2"
        Me.lbl_2段階加算_20_2.Size = New System.Drawing.Size(78, 18)
        Me.lbl_2段階加算_20_2.TabIndex = 171
        Me.lbl_2段階加算_20_2.Text = "20"
        Me.lbl_2段階加算_20_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_2段階加算_20
        '
        Me.lbl_2段階加算_20.BackColor = System.Drawing.Color.White
        Me.lbl_2段階加算_20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_2段階加算_20.Location = New System.Drawing.Point(409, 73)
        Me.lbl_2段階加算_20.Name = "lbl_2段階加算_20"
        Me.lbl_2段階加算_20.Size = New System.Drawing.Size(78, 18)
        Me.lbl_2段階加算_20.TabIndex = 170
        Me.lbl_2段階加算_20.Text = "20"
        Me.lbl_2段階加算_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_2段階加算_19
        '
        Me.lbl_2段階加算_19.BackColor = System.Drawing.Color.White
        Me.lbl_2段階加算_19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_2段階加算_19.Location = New System.Drawing.Point(409, 51)
        Me.lbl_2段階加算_19.Name = "lbl_2段階加算_19"
        Me.lbl_2段階加算_19.Size = New System.Drawing.Size(78, 18)
        Me.lbl_2段階加算_19.TabIndex = 169
        Me.lbl_2段階加算_19.Text = "19"
        Me.lbl_2段階加算_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_2段階加算_125
        '
        Me.lbl_2段階加算_125.BackColor = System.Drawing.Color.White
        Me.lbl_2段階加算_125.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_2段階加算_125.Location = New System.Drawing.Point(409, 29)
        Me.lbl_2段階加算_125.Name = "lbl_2段階加算_125"
        Me.lbl_2段階加算_125.Size = New System.Drawing.Size(78, 18)
        Me.lbl_2段階加算_125.TabIndex = 168
        Me.lbl_2段階加算_125.Text = "12.5"
        Me.lbl_2段階加算_125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label176
        '
        Me.Label176.BackColor = System.Drawing.Color.AliceBlue
        Me.Label176.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label176.Location = New System.Drawing.Point(409, 6)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(78, 18)
        Me.Label176.TabIndex = 167
        Me.Label176.Text = "2段階加算"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl適用項目数_5
        '
        Me.lbl適用項目数_5.BackColor = System.Drawing.Color.White
        Me.lbl適用項目数_5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl適用項目数_5.Location = New System.Drawing.Point(327, 96)
        Me.lbl適用項目数_5.Name = "lbl適用項目数_5"
        Me.lbl適用項目数_5.Size = New System.Drawing.Size(78, 18)
        Me.lbl適用項目数_5.TabIndex = 166
        Me.lbl適用項目数_5.Text = "5項目"
        Me.lbl適用項目数_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl適用項目数_4
        '
        Me.lbl適用項目数_4.BackColor = System.Drawing.Color.White
        Me.lbl適用項目数_4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl適用項目数_4.Location = New System.Drawing.Point(327, 73)
        Me.lbl適用項目数_4.Name = "lbl適用項目数_4"
        Me.lbl適用項目数_4.Size = New System.Drawing.Size(78, 18)
        Me.lbl適用項目数_4.TabIndex = 165
        Me.lbl適用項目数_4.Text = "4項目以上"
        Me.lbl適用項目数_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl適用項目数_2以上
        '
        Me.lbl適用項目数_2以上.BackColor = System.Drawing.Color.White
        Me.lbl適用項目数_2以上.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl適用項目数_2以上.Location = New System.Drawing.Point(327, 51)
        Me.lbl適用項目数_2以上.Name = "lbl適用項目数_2以上"
        Me.lbl適用項目数_2以上.Size = New System.Drawing.Size(78, 18)
        Me.lbl適用項目数_2以上.TabIndex = 164
        Me.lbl適用項目数_2以上.Text = "2項目以上"
        Me.lbl適用項目数_2以上.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl適用項目数_1以上
        '
        Me.lbl適用項目数_1以上.BackColor = System.Drawing.Color.White
        Me.lbl適用項目数_1以上.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl適用項目数_1以上.Location = New System.Drawing.Point(327, 29)
        Me.lbl適用項目数_1以上.Name = "lbl適用項目数_1以上"
        Me.lbl適用項目数_1以上.Size = New System.Drawing.Size(78, 18)
        Me.lbl適用項目数_1以上.TabIndex = 163
        Me.lbl適用項目数_1以上.Text = "1項目以上"
        Me.lbl適用項目数_1以上.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.AliceBlue
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(327, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(78, 18)
        Me.Label31.TabIndex = 162
        Me.Label31.Text = "適用項目数"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_1段階加算_20
        '
        Me.lbl_1段階加算_20.BackColor = System.Drawing.Color.White
        Me.lbl_1段階加算_20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_1段階加算_20.Location = New System.Drawing.Point(241, 96)
        Me.lbl_1段階加算_20.Name = "lbl_1段階加算_20"
        Me.lbl_1段階加算_20.Size = New System.Drawing.Size(78, 18)
        Me.lbl_1段階加算_20.TabIndex = 161
        Me.lbl_1段階加算_20.Text = "20"
        Me.lbl_1段階加算_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_1段階加算_19
        '
        Me.lbl_1段階加算_19.BackColor = System.Drawing.Color.White
        Me.lbl_1段階加算_19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_1段階加算_19.Location = New System.Drawing.Point(241, 73)
        Me.lbl_1段階加算_19.Name = "lbl_1段階加算_19"
        Me.lbl_1段階加算_19.Size = New System.Drawing.Size(78, 18)
        Me.lbl_1段階加算_19.TabIndex = 160
        Me.lbl_1段階加算_19.Text = "19"
        Me.lbl_1段階加算_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_1段階加算_125
        '
        Me.lbl_1段階加算_125.BackColor = System.Drawing.Color.White
        Me.lbl_1段階加算_125.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_1段階加算_125.Location = New System.Drawing.Point(241, 51)
        Me.lbl_1段階加算_125.Name = "lbl_1段階加算_125"
        Me.lbl_1段階加算_125.Size = New System.Drawing.Size(78, 18)
        Me.lbl_1段階加算_125.TabIndex = 159
        Me.lbl_1段階加算_125.Text = "12.5"
        Me.lbl_1段階加算_125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_1段階加算_7
        '
        Me.lbl_1段階加算_7.BackColor = System.Drawing.Color.White
        Me.lbl_1段階加算_7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_1段階加算_7.Location = New System.Drawing.Point(241, 29)
        Me.lbl_1段階加算_7.Name = "lbl_1段階加算_7"

    End Sub

End Class
