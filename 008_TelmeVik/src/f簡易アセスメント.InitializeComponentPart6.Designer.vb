Partial Class f簡易アセスメント
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(34, 47)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(41, 12)
        Me.Label140.TabIndex = 2
        Me.Label140.Text = "現症病" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.TextBox24)
        Me.GroupBox30.Controls.Add(Me.Label141)
        Me.GroupBox30.Controls.Add(Me.TextBox25)
        Me.GroupBox30.Controls.Add(Me.CheckBox13)
        Me.GroupBox30.Controls.Add(Me.Label142)
        Me.GroupBox30.Controls.Add(Me.CheckBox8)
        Me.GroupBox30.Controls.Add(Me.CheckBox5)
        Me.GroupBox30.Controls.Add(Me.CheckBox10)
        Me.GroupBox30.Controls.Add(Me.CheckBox6)
        Me.GroupBox30.Controls.Add(Me.CheckBox11)
        Me.GroupBox30.Controls.Add(Me.CheckBox9)
        Me.GroupBox30.Controls.Add(Me.CheckBox4)
        Me.GroupBox30.Controls.Add(Me.CheckBox3)
        Me.GroupBox30.Controls.Add(Me.CheckBox12)
        Me.GroupBox30.ForeColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(443, 67)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(461, 112)
        Me.GroupBox30.TabIndex = 6
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "現在の症状"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(80, 84)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(305, 19)
        Me.TextBox24.TabIndex = 11
        Me.TextBox24.Tag = "痛み_テキスト,varchar,50"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(389, 87)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(17, 12)
        Me.Label141.TabIndex = 128
        Me.Label141.Text = "）"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(112, 63)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(304, 19)
        Me.TextBox25.TabIndex = 9
        Me.TextBox25.Tag = "麻痺_テキスト,varchar,50"
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(19, 87)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox13.TabIndex = 10
        Me.CheckBox13.Tag = "痛み"
        Me.CheckBox13.Text = "痛み（"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(422, 66)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(17, 12)
        Me.Label142.TabIndex = 130
        Me.Label142.Text = "）"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(184, 23)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox8.TabIndex = 2
        Me.CheckBox8.Tag = "頻尿"
        Me.CheckBox8.Text = "頻尿"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(87, 23)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Tag = "排尿困難"
        Me.CheckBox5.Text = "排尿困難"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(256, 45)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox10.TabIndex = 7
        Me.CheckBox10.Tag = "めまい"
        Me.CheckBox10.Text = "めまい"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(19, 66)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox6.TabIndex = 8
        Me.CheckBox6.Tag = "麻痺"
        Me.CheckBox6.Text = "麻痺・拘縮（"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(87, 45)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox11.TabIndex = 5
        Me.CheckBox11.Tag = "吐き気"
        Me.CheckBox11.Text = "吐き気"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(184, 45)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox9.TabIndex = 6
        Me.CheckBox9.Tag = "浮腫"
        Me.CheckBox9.Text = "浮腫"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(19, 45)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Tag = "嘔吐"
        Me.CheckBox4.Text = "嘔吐"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(256, 23)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Tag = "うつ状態"
        Me.CheckBox3.Text = "うつ状態"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(19, 23)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox12.TabIndex = 0
        Me.CheckBox12.Tag = "下痢"
        Me.CheckBox12.Text = "下痢"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Panelアセスメントシート2
        '
        Me.Panelアセスメントシート2.AutoScroll = True
        Me.Panelアセスメントシート2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panelアセスメントシート2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panelアセスメントシート2.Controls.Add(Me.Panel155)
        Me.Panelアセスメントシート2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panelアセスメントシート2.Location = New System.Drawing.Point(12, 140)
        Me.Panelアセスメントシート2.Name = "Panelアセスメントシート2"
        Me.Panelアセスメントシート2.Size = New System.Drawing.Size(950, 490)
        Me.Panelアセスメントシート2.TabIndex = 9
        '
        'Panel155
        '
        Me.Panel155.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel155.Controls.Add(Me.GroupBox31)
        Me.Panel155.Controls.Add(Me.GroupBox32)
        Me.Panel155.Controls.Add(Me.GroupBox33)
        Me.Panel155.Controls.Add(Me.GroupBox34)
        Me.Panel155.Controls.Add(Me.GroupBox35)
        Me.Panel155.Controls.Add(Me.GroupBox36)
        Me.Panel155.Controls.Add(Me.GroupBox37)
        Me.Panel155.Controls.Add(Me.GroupBox38)
        Me.Panel155.Location = New System.Drawing.Point(2, 2)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(925, 568)
        Me.Panel155.TabIndex = 0
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.TextBox26)
        Me.GroupBox31.Controls.Add(Me.CheckBox16)
        Me.GroupBox31.Controls.Add(Me.CheckBox14)
        Me.GroupBox31.Controls.Add(Me.CheckBox19)
        Me.GroupBox31.Controls.Add(Me.CheckBox15)
        Me.GroupBox31.Controls.Add(Me.CheckBox18)
        Me.GroupBox31.Controls.Add(Me.CheckBox17)
        Me.GroupBox31.ForeColor = System.Drawing.Color.Black
        Me.GroupBox31.Location = New System.Drawing.Point(468, 447)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(447, 109)
        Me.GroupBox31.TabIndex = 7
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "特 別 な 状 況"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(10, 69)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(427, 33)
        Me.TextBox26.TabIndex = 6
        Me.TextBox26.Tag = "特別な状況,varchar,160"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.ForeColor = System.Drawing.Color.Black
        Me.CheckBox16.Location = New System.Drawing.Point(150, 24)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox16.TabIndex = 1
        Me.CheckBox16.Tag = "ターミナルケア"
        Me.CheckBox16.Text = "ターミナルケア"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.ForeColor = System.Drawing.Color.Black
        Me.CheckBox14.Location = New System.Drawing.Point(283, 46)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox14.TabIndex = 5
        Me.CheckBox14.Tag = "寝たきり独居"
        Me.CheckBox14.Text = "寝たきり独居"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.ForeColor = System.Drawing.Color.Black
        Me.CheckBox19.Location = New System.Drawing.Point(18, 24)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox19.TabIndex = 0
        Me.CheckBox19.Tag = "虐待"
        Me.CheckBox19.Text = "虐待"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.ForeColor = System.Drawing.Color.Black
        Me.CheckBox15.Location = New System.Drawing.Point(283, 24)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox15.TabIndex = 2
        Me.CheckBox15.Tag = "老々世帯"
        Me.CheckBox15.Text = "老々世帯"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.ForeColor = System.Drawing.Color.Black
        Me.CheckBox18.Location = New System.Drawing.Point(18, 46)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox18.TabIndex = 3
        Me.CheckBox18.Tag = "成年後見人"
        Me.CheckBox18.Text = "成年後見人"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.ForeColor = System.Drawing.Color.Black
        Me.CheckBox17.Location = New System.Drawing.Point(150, 46)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox17.TabIndex = 4
        Me.CheckBox17.Tag = "介護者の不在"
        Me.CheckBox17.Text = "介護者の不在"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Panel156)
        Me.GroupBox32.Controls.Add(Me.TextBox27)
        Me.GroupBox32.Controls.Add(Me.TextBox28)
        Me.GroupBox32.Controls.Add(Me.Panel157)
        Me.GroupBox32.Controls.Add(Me.Label143)
        Me.GroupBox32.Controls.Add(Me.Label144)
        Me.GroupBox32.Controls.Add(Me.Label145)
        Me.GroupBox32.Controls.Add(Me.Label146)
        Me.GroupBox32.Controls.Add(Me.Label147)
        Me.GroupBox32.Controls.Add(Me.Label148)
        Me.GroupBox32.ForeColor = System.Drawing.Color.Black
        Me.GroupBox32.Location = New System.Drawing.Point(468, 367)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(447, 74)
        Me.GroupBox32.TabIndex = 6
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "住 居 環 境"
        '
        'Panel156
        '
        Me.Panel156.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel156.Controls.Add(Me.RadioButton158)
        Me.Panel156.Controls.Add(Me.RadioButton159)
        Me.Panel156.Location = New System.Drawing.Point(116, 45)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(96, 20)
        Me.Panel156.TabIndex = 6
        '
        'RadioButton158
        '
        Me.RadioButton158.AutoSize = True
        Me.RadioButton158.ForeColor = System.Drawing.Color.Black
        Me.RadioButton158.Location = New System.Drawing.Point(8, 1)
        Me.RadioButton158.Name = "RadioButton158"
        Me.RadioButton158.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton158.TabIndex = 0
        Me.RadioButton158.TabStop = True
        Me.RadioButton158.Tag = "危険個所,varchar,10,無"
        Me.RadioButton158.Text = "無"
        Me.RadioButton158.UseVisualStyleBackColor = True
        '
        'RadioButton159
        '
        Me.RadioButton159.AutoSize = True
        Me.RadioButton159.ForeColor = System.Drawing.Color.Black
        Me.RadioButton159.Location = New System.Drawing.Point(52, 1)
        Me.RadioButton159.Name = "RadioButton159"
        Me.RadioButton159.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton159.TabIndex = 1
        Me.RadioButton159.TabStop = True
        Me.RadioButton159.Tag = "危険個所,varchar,10,有"
        Me.RadioButton159.Text = "有"
        Me.RadioButton159.UseVisualStyleBackColor = True
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(250, 45)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(174, 19)
        Me.TextBox27.TabIndex = 8
        Me.TextBox27.Tag = "危険個所_テキスト,varchar,44"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(250, 22)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(174, 19)
        Me.TextBox28.TabIndex = 3
        Me.TextBox28.Tag = "住宅改修_テキスト,varchar,44"
        '
        'Panel157
        '
        Me.Panel157.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel157.Controls.Add(Me.RadioButton160)
        Me.Panel157.Controls.Add(Me.RadioButton161)
        Me.Panel157.Location = New System.Drawing.Point(116, 20)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(96, 20)
        Me.Panel157.TabIndex = 1
        '
        'RadioButton160
        '
        Me.RadioButton160.AutoSize = True
        Me.RadioButton160.ForeColor = System.Drawing.Color.Black
        Me.RadioButton160.Location = New System.Drawing.Point(8, 0)
        Me.RadioButton160.Name = "RadioButton160"
        Me.RadioButton160.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton160.TabIndex = 0
        Me.RadioButton160.TabStop = True
        Me.RadioButton160.Tag = "住宅改修,varchar,10,無"
        Me.RadioButton160.Text = "無"
        Me.RadioButton160.UseVisualStyleBackColor = True
        '
        'RadioButton161
        '
        Me.RadioButton161.AutoSize = True
        Me.RadioButton161.ForeColor = System.Drawing.Color.Black
        Me.RadioButton161.Location = New System.Drawing.Point(52, 1)
        Me.RadioButton161.Name = "RadioButton161"
        Me.RadioButton161.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton161.TabIndex = 1
        Me.RadioButton161.TabStop = True
        Me.RadioButton161.Tag = "住宅改修,varchar,10,有"
        Me.RadioButton161.Text = "有"
        Me.RadioButton161.UseVisualStyleBackColor = True
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(207, 50)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(41, 12)
        Me.Label143.TabIndex = 7
        Me.Label143.Text = "（場所"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.Location = New System.Drawing.Point(207, 26)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(41, 12)
        Me.Label144.TabIndex = 2
        Me.Label144.Text = "（場所"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(13, 23)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(101, 12)
        Me.Label145.TabIndex = 0
        Me.Label145.Text = "住宅改修の必要性"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(428, 47)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(17, 12)
        Me.Label146.TabIndex = 9
        Me.Label146.Text = "）"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(428, 25)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(17, 12)
        Me.Label147.TabIndex = 4
        Me.Label147.Text = "）"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(13, 50)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(53, 12)
        Me.Label148.TabIndex = 5
        Me.Label148.Text = "危険箇所"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Panel158)
        Me.GroupBox33.Controls.Add(Me.Panel159)
        Me.GroupBox33.Controls.Add(Me.Panel160)
        Me.GroupBox33.Controls.Add(Me.TextBox29)
        Me.GroupBox33.Controls.Add(Me.Label149)
        Me.GroupBox33.Controls.Add(Me.Label150)
        Me.GroupBox33.Controls.Add(Me.TextBox30)
        Me.GroupBox33.Controls.Add(Me.Label151)
        Me.GroupBox33.Controls.Add(Me.Label152)
        Me.GroupBox33.Controls.Add(Me.Label153)
        Me.GroupBox33.ForeColor = System.Drawing.Color.Black
        Me.GroupBox33.Location = New System.Drawing.Point(468, 172)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(447, 185)
        Me.GroupBox33.TabIndex = 5
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "介 護 力"
        '
        'Panel158
        '
        Me.Panel158.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel158.Controls.Add(Me.RadioButton162)
        Me.Panel158.Controls.Add(Me.RadioButton163)
        Me.Panel158.Location = New System.Drawing.Point(141, 20)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(140, 22)
        Me.Panel158.TabIndex = 1
        '
        'RadioButton162
        '
        Me.RadioButton162.AutoSize = True
        Me.RadioButton162.ForeColor = System.Drawing.Color.Black
        Me.RadioButton162.Location = New System.Drawing.Point(75, 1)
        Me.RadioButton162.Name = "RadioButton162"
        Me.RadioButton162.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton162.TabIndex = 1
        Me.RadioButton162.TabStop = True
        Me.RadioButton162.Tag = "介護者の仕事,varchar,10,無"
        Me.RadioButton162.Text = "無"
        Me.RadioButton162.UseVisualStyleBackColor = True
        '
        'RadioButton163
        '
        Me.RadioButton163.AutoSize = True
        Me.RadioButton163.ForeColor = System.Drawing.Color.Black
        Me.RadioButton163.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton163.Name = "RadioButton163"
        Me.RadioButton163.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton163.TabIndex = 0
        Me.RadioButton163.TabStop = True
        Me.RadioButton163.Tag = "介護者の仕事,varchar,10,有"
        Me.RadioButton163.Text = "有"
        Me.RadioButton163.UseVisualStyleBackColor = True
        '
        'Panel159
        '
        Me.Panel159.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel159.Controls.Add(Me.RadioButton164)
        Me.Panel159.Controls.Add(Me.RadioButton165)
        Me.Panel159.Location = New System.Drawing.Point(141, 105)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(140, 21)
        Me.Panel159.TabIndex = 7
        '
        'RadioButton164
        '
        Me.RadioButton164.AutoSize = True
        Me.RadioButton164.ForeColor = System.Drawing.Color.Black
        Me.RadioButton164.Location = New System.Drawing.Point(76, 1)
        Me.RadioButton164.Name = "RadioButton164"
        Me.RadioButton164.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton164.TabIndex = 1
        Me.RadioButton164.TabStop = True
        Me.RadioButton164.Tag = "負担,varchar,10,困難"
        Me.RadioButton164.Text = "困難"
        Me.RadioButton164.UseVisualStyleBackColor = True
        '
        'RadioButton165
        '
        Me.RadioButton165.AutoSize = True
        Me.RadioButton165.ForeColor = System.Drawing.Color.Black
        Me.RadioButton165.Location = New System.Drawing.Point(11, 1)
        Me.RadioButton165.Name = "RadioButton165"
        Me.RadioButton165.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton165.TabIndex = 0
        Me.RadioButton165.TabStop = True
        Me.RadioButton165.Tag = "負担,varchar,10,可"
        Me.RadioButton165.Text = "可"
        Me.RadioButton165.UseVisualStyleBackColor = True
        '
        'Panel160
        '
        Me.Panel160.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel160.Controls.Add(Me.RadioButton166)
        Me.Panel160.Controls.Add(Me.RadioButton167)
        Me.Panel160.Location = New System.Drawing.Point(141, 75)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(140, 23)
        Me.Panel160.TabIndex = 5
        '
        'RadioButton166
        '
        Me.RadioButton166.AutoSize = True
        Me.RadioButton166.ForeColor = System.Drawing.Color.Black
        Me.RadioButton166.Location = New System.Drawing.Point(10, 3)
        Me.RadioButton166.Name = "RadioButton166"
        Me.RadioButton166.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton166.TabIndex = 0
        Me.RadioButton166.TabStop = True
        Me.RadioButton166.Tag = "介護意志,varchar,10,積極的"
        Me.RadioButton166.Text = "積極的"
        Me.RadioButton166.UseVisualStyleBackColor = True
        '
        'RadioButton167
        '
        Me.RadioButton167.AutoSize = True
        Me.RadioButton167.ForeColor = System.Drawing.Color.Black
        Me.RadioButton167.Location = New System.Drawing.Point(75, 3)
        Me.RadioButton167.Name = "RadioButton167"
        Me.RadioButton167.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton167.TabIndex = 1
        Me.RadioButton167.TabStop = True
        Me.RadioButton167.Tag = "介護意志,varchar,10,消極的"
        Me.RadioButton167.Text = "消極的"
        Me.RadioButton167.UseVisualStyleBackColor = True
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(43, 132)
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(393, 33)
        Me.TextBox29.TabIndex = 9
        Me.TextBox29.Tag = "介護備考,varchar,128"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(13, 135)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(29, 12)
        Me.Label149.TabIndex = 8
        Me.Label149.Text = "備考"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(13, 110)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(89, 12)
        Me.Label150.TabIndex = 6
        Me.Label150.Text = "介護費用の負担" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(141, 51)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(294, 19)
        Me.TextBox30.TabIndex = 3
        Me.TextBox30.Tag = "介護の知識,varchar,48"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(13, 83)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(101, 12)
        Me.Label151.TabIndex = 4
        Me.Label151.Text = "介護者の介護意志" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.Location = New System.Drawing.Point(13, 54)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(101, 12)
        Me.Label152.TabIndex = 2
        Me.Label152.Text = "介護の知識・経験" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(13, 26)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(113, 12)
        Me.Label153.TabIndex = 0
        Me.Label153.Text = "介護者の仕事の有無"
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.TextBox31)
        Me.GroupBox34.Controls.Add(Me.Label154)
        Me.GroupBox34.Controls.Add(Me.CheckBox20)
        Me.GroupBox34.Controls.Add(Me.CheckBox21)
        Me.GroupBox34.Controls.Add(Me.CheckBox22)
        Me.GroupBox34.Controls.Add(Me.CheckBox23)
        Me.GroupBox34.Controls.Add(Me.CheckBox24)
        Me.GroupBox34.ForeColor = System.Drawing.Color.Black
        Me.GroupBox34.Location = New System.Drawing.Point(466, 99)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(451, 67)
        Me.GroupBox34.TabIndex = 4
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "食 事 摂 取"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(77, 40)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(365, 19)
        Me.TextBox31.TabIndex = 6
        Me.TextBox31.Tag = "問題点等,varchar,80"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(18, 35)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(53, 12)
        Me.Label154.TabIndex = 0
        Me.Label154.Text = "問題点等"
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.ForeColor = System.Drawing.Color.Black
        Me.CheckBox20.Location = New System.Drawing.Point(223, 18)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox20.TabIndex = 3
        Me.CheckBox20.Tag = "水分量"
        Me.CheckBox20.Text = "水分量"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.ForeColor = System.Drawing.Color.Black
        Me.CheckBox21.Location = New System.Drawing.Point(146, 18)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox21.TabIndex = 2
        Me.CheckBox21.Tag = "食事回数"
        Me.CheckBox21.Text = "食事回数"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.ForeColor = System.Drawing.Color.Black
        Me.CheckBox22.Location = New System.Drawing.Point(350, 18)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox22.TabIndex = 5
        Me.CheckBox22.Tag = "栄養バランス"
        Me.CheckBox22.Text = "栄養バランス"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.ForeColor = System.Drawing.Color.Black
        Me.CheckBox23.Location = New System.Drawing.Point(290, 18)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox23.TabIndex = 4
        Me.CheckBox23.Tag = "食欲"
        Me.CheckBox23.Text = "食欲"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.ForeColor = System.Drawing.Color.Black
        Me.CheckBox24.Location = New System.Drawing.Point(79, 18)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox24.TabIndex = 1
        Me.CheckBox24.Tag = "食事量"
        Me.CheckBox24.Text = "食事量"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.TextBox32)
        Me.GroupBox35.Controls.Add(Me.Label155)
        Me.GroupBox35.Controls.Add(Me.CheckBox25)
        Me.GroupBox35.Controls.Add(Me.CheckBox26)
        Me.GroupBox35.Controls.Add(Me.CheckBox27)
        Me.GroupBox35.Controls.Add(Me.CheckBox28)
        Me.GroupBox35.Controls.Add(Me.CheckBox29)
        Me.GroupBox35.Controls.Add(Me.CheckBox30)
        Me.GroupBox35.Controls.Add(Me.CheckBox31)
        Me.GroupBox35.Controls.Add(Me.CheckBox32)
        Me.GroupBox35.ForeColor = System.Drawing.Color.Black
        Me.GroupBox35.Location = New System.Drawing.Point(466, 3)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(451, 90)
        Me.GroupBox35.TabIndex = 3
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "問 題 行 動"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(92, 64)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(306, 19)
        Me.TextBox32.TabIndex = 8
        Me.TextBox32.Tag = "問題行動_その他_テキスト,varchar,50"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(403, 67)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(17, 12)
        Me.Label155.TabIndex = 9
        Me.Label155.Text = "）"
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.ForeColor = System.Drawing.Color.Black
        Me.CheckBox25.Location = New System.Drawing.Point(174, 24)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox25.TabIndex = 2
        Me.CheckBox25.Tag = "介護の抵抗"
        Me.CheckBox25.Text = "介護の抵抗"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.ForeColor = System.Drawing.Color.Black
        Me.CheckBox26.Location = New System.Drawing.Point(101, 24)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox26.TabIndex = 1
        Me.CheckBox26.Tag = "徘徊"
        Me.CheckBox26.Text = "徘徊"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.ForeColor = System.Drawing.Color.Black
        Me.CheckBox27.Location = New System.Drawing.Point(20, 67)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox27.TabIndex = 7
        Me.CheckBox27.Tag = "問題行動_その他"
        Me.CheckBox27.Text = "その他（"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.ForeColor = System.Drawing.Color.Black
        Me.CheckBox28.Location = New System.Drawing.Point(101, 46)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox28.TabIndex = 5
        Me.CheckBox28.Tag = "不潔行為"
        Me.CheckBox28.Text = "不潔行為"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.ForeColor = System.Drawing.Color.Black
        Me.CheckBox29.Location = New System.Drawing.Point(174, 46)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox29.TabIndex = 6
        Me.CheckBox29.Tag = "異食行動"
        Me.CheckBox29.Text = "異食行動"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.ForeColor = System.Drawing.Color.Black
        Me.CheckBox30.Location = New System.Drawing.Point(20, 46)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox30.TabIndex = 4
        Me.CheckBox30.Tag = "火の不始末"
        Me.CheckBox30.Text = "火の不始末"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.ForeColor = System.Drawing.Color.Black
        Me.CheckBox31.Location = New System.Drawing.Point(273, 24)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox31.TabIndex = 3
        Me.CheckBox31.Tag = "収集癖"
        Me.CheckBox31.Text = "収集癖"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.ForeColor = System.Drawing.Color.Black
        Me.CheckBox32.Location = New System.Drawing.Point(20, 24)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox32.TabIndex = 0
        Me.CheckBox32.Tag = "暴言行動"
        Me.CheckBox32.Text = "暴言行動"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Panel161)
        Me.GroupBox36.Controls.Add(Me.TextBox33)
        Me.GroupBox36.Controls.Add(Me.Label156)
        Me.GroupBox36.ForeColor = System.Drawing.Color.Black
        Me.GroupBox36.Location = New System.Drawing.Point(3, 447)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(459, 68)
        Me.GroupBox36.TabIndex = 2
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "口 腔 衛 生"
        '
        'Panel161
        '
        Me.Panel161.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel161.Controls.Add(Me.RadioButton168)
        Me.Panel161.Controls.Add(Me.RadioButton169)
        Me.Panel161.Location = New System.Drawing.Point(65, 16)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(119, 20)
        Me.Panel161.TabIndex = 1
        '
        'RadioButton168
        '
        Me.RadioButton168.AutoSize = True
        Me.RadioButton168.ForeColor = System.Drawing.Color.Black
        Me.RadioButton168.Location = New System.Drawing.Point(65, 0)
        Me.RadioButton168.Name = "RadioButton168"
        Me.RadioButton168.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton168.TabIndex = 1
        Me.RadioButton168.TabStop = True
        Me.RadioButton168.Tag = "入れ歯,varchar,10,無"
        Me.RadioButton168.Text = "無"
        Me.RadioButton168.UseVisualStyleBackColor = True
        '
        'RadioButton169
        '
        Me.RadioButton169.AutoSize = True
        Me.RadioButton169.ForeColor = System.Drawing.Color.Black
        Me.RadioButton169.Location = New System.Drawing.Point(14, 0)
        Me.RadioButton169.Name = "RadioButton169"
        Me.RadioButton169.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton169.TabIndex = 0
        Me.RadioButton169.TabStop = True
        Me.RadioButton169.Tag = "入れ歯,varchar,10,有"
        Me.RadioButton169.Text = "有"
        Me.RadioButton169.UseVisualStyleBackColor = True
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(45, 39)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(407, 19)
        Me.TextBox33.TabIndex = 2
        Me.TextBox33.Tag = "入れ歯_テキスト,varchar,66"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.ForeColor = System.Drawing.Color.Black
        Me.Label156.Location = New System.Drawing.Point(14, 21)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(41, 12)
        Me.Label156.TabIndex = 0
        Me.Label156.Text = "入れ歯"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Panel162)
        Me.GroupBox37.Controls.Add(Me.Panel163)
        Me.GroupBox37.Controls.Add(Me.Panel164)
        Me.GroupBox37.Controls.Add(Me.TextBox34)
        Me.GroupBox37.Controls.Add(Me.TextBox35)
        Me.GroupBox37.Controls.Add(Me.TextBox36)
        Me.GroupBox37.Controls.Add(Me.TextBox37)
        Me.GroupBox37.Controls.Add(Me.Label157)
        Me.GroupBox37.Controls.Add(Me.TextBox38)
        Me.GroupBox37.Controls.Add(Me.Label158)
        Me.GroupBox37.Controls.Add(Me.TextBox39)
        Me.GroupBox37.Controls.Add(Me.Label159)
        Me.GroupBox37.Controls.Add(Me.Label160)
        Me.GroupBox37.Controls.Add(Me.Label161)
        Me.GroupBox37.Controls.Add(Me.Label162)
        Me.GroupBox37.Controls.Add(Me.Label163)
        Me.GroupBox37.Controls.Add(Me.Label164)
        Me.GroupBox37.Controls.Add(Me.Label165)
        Me.GroupBox37.ForeColor = System.Drawing.Color.Black
        Me.GroupBox37.Location = New System.Drawing.Point(3, 173)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(459, 268)
        Me.GroupBox37.TabIndex = 1
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "皮膚の状態"
        '
        'Panel162
        '
        Me.Panel162.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel162.Controls.Add(Me.RadioButton170)
        Me.Panel162.Controls.Add(Me.RadioButton171)
        Me.Panel162.Location = New System.Drawing.Point(63, 124)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(119, 20)
        Me.Panel162.TabIndex = 9
        '
        'RadioButton170
        '
        Me.RadioButton170.AutoSize = True
        Me.RadioButton170.ForeColor = System.Drawing.Color.Black
        Me.RadioButton170.Location = New System.Drawing.Point(65, 1)
        Me.RadioButton170.Name = "RadioButton170"
        Me.RadioButton170.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton170.TabIndex = 1
        Me.RadioButton170.TabStop = True
        Me.RadioButton170.Tag = "湿疹,varchar,10,無"
        Me.RadioButton170.Text = "無"
        Me.RadioButton170.UseVisualStyleBackColor = True
        '
        'RadioButton171
        '
        Me.RadioButton171.AutoSize = True
        Me.RadioButton171.ForeColor = System.Drawing.Color.Black
        Me.RadioButton171.Location = New System.Drawing.Point(14, 1)
        Me.RadioButton171.Name = "RadioButton171"
        Me.RadioButton171.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton171.TabIndex = 0
        Me.RadioButton171.TabStop = True
        Me.RadioButton171.Tag = "湿疹,varchar,10,有"
        Me.RadioButton171.Text = "有"
        Me.RadioButton171.UseVisualStyleBackColor = True
        '
        'Panel163
        '
        Me.Panel163.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel163.Controls.Add(Me.RadioButton172)
        Me.Panel163.Controls.Add(Me.RadioButton173)
        Me.Panel163.Location = New System.Drawing.Point(63, 71)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(119, 20)
        Me.Panel163.TabIndex = 5
        '
        'RadioButton172
        '
        Me.RadioButton172.AutoSize = True
        Me.RadioButton172.ForeColor = System.Drawing.Color.Black
        Me.RadioButton172.Location = New System.Drawing.Point(65, 1)
        Me.RadioButton172.Name = "RadioButton172"
        Me.RadioButton172.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton172.TabIndex = 1
        Me.RadioButton172.TabStop = True
        Me.RadioButton172.Tag = "かゆみ,varchar,10,無"
        Me.RadioButton172.Text = "無"
        Me.RadioButton172.UseVisualStyleBackColor = True
        '
        'RadioButton173
        '
        Me.RadioButton173.AutoSize = True
        Me.RadioButton173.ForeColor = System.Drawing.Color.Black
        Me.RadioButton173.Location = New System.Drawing.Point(14, 1)
        Me.RadioButton173.Name = "RadioButton173"
        Me.RadioButton173.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton173.TabIndex = 0
        Me.RadioButton173.TabStop = True
        Me.RadioButton173.Tag = "かゆみ,varchar,10,有"
        Me.RadioButton173.Text = "有"
        Me.RadioButton173.UseVisualStyleBackColor = True
        '
        'Panel164
        '
        Me.Panel164.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel164.Controls.Add(Me.RadioButton174)
        Me.Panel164.Controls.Add(Me.RadioButton175)
        Me.Panel164.Location = New System.Drawing.Point(63, 17)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(119, 20)
        Me.Panel164.TabIndex = 1
        '
        'RadioButton174
        '
        Me.RadioButton174.AutoSize = True
        Me.RadioButton174.ForeColor = System.Drawing.Color.Black
        Me.RadioButton174.Location = New System.Drawing.Point(63, 1)
        Me.RadioButton174.Name = "RadioButton174"
        Me.RadioButton174.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton174.TabIndex = 1
        Me.RadioButton174.TabStop = True
        Me.RadioButton174.Tag = "辱そう,varchar,10,無"
        Me.RadioButton174.Text = "無"
        Me.RadioButton174.UseVisualStyleBackColor = True
        '
        'RadioButton175
        '
        Me.RadioButton175.AutoSize = True
        Me.RadioButton175.ForeColor = System.Drawing.Color.Black
        Me.RadioButton175.Location = New System.Drawing.Point(12, 1)
        Me.RadioButton175.Name = "RadioButton175"
        Me.RadioButton175.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton175.TabIndex = 0
        Me.RadioButton175.TabStop = True
        Me.RadioButton175.Tag = "辱そう,varchar,10,有"
        Me.RadioButton175.Text = "有"
        Me.RadioButton175.UseVisualStyleBackColor = True
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(63, 234)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(378, 19)
        Me.TextBox34.TabIndex = 17
        Me.TextBox34.Tag = "皮膚_その他,varchar,82"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(63, 204)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(378, 19)
        Me.TextBox35.TabIndex = 15
        Me.TextBox35.Tag = "感染症,varchar,82"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(62, 173)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(379, 19)
        Me.TextBox36.TabIndex = 13
        Me.TextBox36.Tag = "疥癬,varchar,82"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(128, 145)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(308, 19)
        Me.TextBox37.TabIndex = 11
        Me.TextBox37.Tag = "湿疹_テキスト,varchar,50"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(63, 148)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(65, 12)
        Me.Label157.TabIndex = 10
        Me.Label157.Text = "部位・程度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(127, 92)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(309, 19)
        Me.TextBox38.TabIndex = 7
        Me.TextBox38.Tag = "かゆみ_テキスト,varchar,50"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(61, 94)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(65, 12)
        Me.Label158.TabIndex = 6
        Me.Label158.Text = "部位・程度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(128, 39)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(308, 19)
        Me.TextBox39.TabIndex = 3
        Me.TextBox39.Tag = "辱そう_テキスト,varchar,50"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.Location = New System.Drawing.Point(61, 42)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(65, 12)
        Me.Label159.TabIndex = 2
        Me.Label159.Text = "部位・程度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Location = New System.Drawing.Point(11, 209)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(41, 12)
        Me.Label160.TabIndex = 14
        Me.Label160.Text = "感染症"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.ForeColor = System.Drawing.Color.Black
        Me.Label161.Location = New System.Drawing.Point(12, 238)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(41, 12)
        Me.Label161.TabIndex = 16
        Me.Label161.Text = "その他"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.Location = New System.Drawing.Point(16, 178)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(29, 12)
        Me.Label162.TabIndex = 12
        Me.Label162.Text = "疥癬"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(11, 82)
        Me.Label163.Name = "Label163"

    End Sub

End Class
