Partial Public Class f提供サービス計画書_訪問看護記録書Ⅰ
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'grp2ADL
        '
        Me.grp2ADL.Controls.Add(Me.Panel29)
        Me.grp2ADL.Controls.Add(Me.TextBox8)
        Me.grp2ADL.Controls.Add(Me.Panel28)
        Me.grp2ADL.Controls.Add(Me.Label86)
        Me.grp2ADL.Controls.Add(Me.Panel27)
        Me.grp2ADL.Controls.Add(Me.Panel1)
        Me.grp2ADL.Controls.Add(Me.Panel3)
        Me.grp2ADL.Controls.Add(Me.Label85)
        Me.grp2ADL.Controls.Add(Me.TextBox7)
        Me.grp2ADL.Controls.Add(Me.Label84)
        Me.grp2ADL.Controls.Add(Me.TextBox6)
        Me.grp2ADL.Controls.Add(Me.Label83)
        Me.grp2ADL.Controls.Add(Me.Label82)
        Me.grp2ADL.Controls.Add(Me.TextBox9)
        Me.grp2ADL.Controls.Add(Me.Label81)
        Me.grp2ADL.Controls.Add(Me.Label80)
        Me.grp2ADL.Controls.Add(Me.Label79)
        Me.grp2ADL.Controls.Add(Me.Label78)
        Me.grp2ADL.Controls.Add(Me.Label77)
        Me.grp2ADL.Location = New System.Drawing.Point(474, 353)
        Me.grp2ADL.Name = "grp2ADL"
        Me.grp2ADL.Size = New System.Drawing.Size(458, 406)
        Me.grp2ADL.TabIndex = 11
        Me.grp2ADL.TabStop = False
        Me.grp2ADL.Text = "ＡＤＬ／ＩＡＤＬ"
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel34.Controls.Add(Me.RadioButton55)
        Me.Panel34.Controls.Add(Me.RadioButton56)
        Me.Panel34.Location = New System.Drawing.Point(233, 375)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(132, 22)
        Me.Panel34.TabIndex = 18
        '
        'RadioButton55
        '
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(71, 2)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton55.TabIndex = 14
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Tag = "意思疎通_難聴,varchar,10,1.なし"
        Me.RadioButton55.Text = "無"
        Me.RadioButton55.UseVisualStyleBackColor = True
        '
        'RadioButton56
        '
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(13, 1)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton56.TabIndex = 13
        Me.RadioButton56.TabStop = True
        Me.RadioButton56.Tag = "意思疎通_難聴,varchar,10,2.あり"
        Me.RadioButton56.Text = "有"
        Me.RadioButton56.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel35.Controls.Add(Me.RadioButton50)
        Me.Panel35.Controls.Add(Me.RadioButton54)
        Me.Panel35.Location = New System.Drawing.Point(233, 347)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(132, 22)
        Me.Panel35.TabIndex = 17
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(71, 2)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton50.TabIndex = 14
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "意思疎通_失語,varchar,10,1.なし"
        Me.RadioButton50.Text = "無"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(13, 2)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton54.TabIndex = 13
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Tag = "意思疎通_失語,varchar,10,2.あり"
        Me.RadioButton54.Text = "有"
        Me.RadioButton54.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel33.Controls.Add(Me.RadioButton48)
        Me.Panel33.Controls.Add(Me.RadioButton49)
        Me.Panel33.Location = New System.Drawing.Point(233, 319)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(132, 22)
        Me.Panel33.TabIndex = 16
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(71, 3)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton48.TabIndex = 14
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "意思疎通_言語障害,varchar,10,1.なし"
        Me.RadioButton48.Text = "無"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(13, 2)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton49.TabIndex = 13
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "意思疎通_言語障害,varchar,10,2.あり"
        Me.RadioButton49.Text = "有"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(150, 380)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(29, 12)
        Me.Label97.TabIndex = 41
        Me.Label97.Tag = ""
        Me.Label97.Text = "難聴"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(150, 355)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(29, 12)
        Me.Label96.TabIndex = 40
        Me.Label96.Tag = ""
        Me.Label96.Text = "失語"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(149, 328)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(53, 12)
        Me.Label95.TabIndex = 39
        Me.Label95.Tag = ""
        Me.Label95.Text = "言語障害"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.RadioButton51)
        Me.Panel32.Controls.Add(Me.RadioButton53)
        Me.Panel32.Controls.Add(Me.RadioButton52)
        Me.Panel32.Location = New System.Drawing.Point(42, 329)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(86, 24)
        Me.Panel32.TabIndex = 15
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(6, 6)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton51.TabIndex = 11
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "意思疎通,varchar,16,可能"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(67, 5)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton53.TabIndex = 13
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "意思疎通,varchar,16,不能"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(37, 6)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton52.TabIndex = 12
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "意思疎通,varchar,16,困難"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(7, 329)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(29, 24)
        Me.Label91.TabIndex = 38
        Me.Label91.Tag = ""
        Me.Label91.Text = "意思" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "疎通"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(110, 311)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(29, 12)
        Me.Label92.TabIndex = 37
        Me.Label92.Tag = ""
        Me.Label92.Text = "不能"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(75, 311)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 36
        Me.Label93.Tag = ""
        Me.Label93.Text = "困難"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(40, 311)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(29, 12)
        Me.Label94.TabIndex = 35
        Me.Label94.Tag = ""
        Me.Label94.Text = "可能"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(134, 270)
        Me.TextBox11.MaxLength = 35
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(318, 19)
        Me.TextBox11.TabIndex = 14
        Me.TextBox11.Tag = "整容_問題点,varchar,52"
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.RadioButton20)
        Me.Panel31.Controls.Add(Me.RadioButton18)
        Me.Panel31.Controls.Add(Me.RadioButton19)
        Me.Panel31.Location = New System.Drawing.Point(42, 269)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(86, 24)
        Me.Panel31.TabIndex = 13
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(6, 5)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton20.TabIndex = 11
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "整容,varchar,16,自立"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(67, 5)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton18.TabIndex = 13
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "整容,varchar,16,全面介助"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(37, 5)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton19.TabIndex = 12
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "整容,varchar,16,一部介助"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(7, 272)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(29, 12)
        Me.Label90.TabIndex = 34
        Me.Label90.Tag = ""
        Me.Label90.Text = "整容"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(134, 240)
        Me.TextBox10.MaxLength = 35
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(318, 19)
        Me.TextBox10.TabIndex = 12
        Me.TextBox10.Tag = "着替_問題点,varchar,52"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.RadioButton14)
        Me.Panel30.Controls.Add(Me.RadioButton12)
        Me.Panel30.Controls.Add(Me.RadioButton13)
        Me.Panel30.Location = New System.Drawing.Point(42, 235)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(86, 24)
        Me.Panel30.TabIndex = 11
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(6, 7)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton14.TabIndex = 11
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "着替,varchar,16,自立"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(67, 7)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton12.TabIndex = 13
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "着替,varchar,16,全面介助"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(37, 7)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton13.TabIndex = 12
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "着替,varchar,16,一部介助"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(7, 238)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(29, 12)
        Me.Label89.TabIndex = 33
        Me.Label89.Tag = ""
        Me.Label89.Text = "着替"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(134, 207)
        Me.TextBox12.MaxLength = 35
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(318, 19)
        Me.TextBox12.TabIndex = 10
        Me.TextBox12.Tag = "入浴_問題点,varchar,52"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton29)
        Me.Panel2.Controls.Add(Me.RadioButton31)
        Me.Panel2.Controls.Add(Me.RadioButton30)
        Me.Panel2.Location = New System.Drawing.Point(41, 201)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(87, 24)
        Me.Panel2.TabIndex = 9
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(67, 6)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton29.TabIndex = 13
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "入浴,varchar,16,全面介助"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(6, 6)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton31.TabIndex = 11
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "入浴,varchar,16,自立"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(37, 6)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton30.TabIndex = 12
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "入浴,varchar,16,一部介助"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(7, 206)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(29, 12)
        Me.Label88.TabIndex = 32
        Me.Label88.Tag = ""
        Me.Label88.Text = "入浴"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(149, 84)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(29, 12)
        Me.Label87.TabIndex = 31
        Me.Label87.Tag = ""
        Me.Label87.Text = "介助"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel29.Controls.Add(Me.RadioButton23)
        Me.Panel29.Controls.Add(Me.RadioButton24)
        Me.Panel29.Location = New System.Drawing.Point(252, 78)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(113, 22)
        Me.Panel29.TabIndex = 3
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(4, 2)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 11
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "食事_経口経管,varchar,10,経口"
        Me.RadioButton23.Text = "経口"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(62, 2)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton24.TabIndex = 12
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "食事_経口経管,varchar,10,経管"
        Me.RadioButton24.Text = "経管"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(230, 178)
        Me.TextBox8.MaxLength = 19
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(134, 19)
        Me.TextBox8.TabIndex = 8
        Me.TextBox8.Tag = "排泄_問題点,varchar,20"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.RadioButton25)
        Me.Panel28.Controls.Add(Me.RadioButton26)
        Me.Panel28.Location = New System.Drawing.Point(284, 153)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(80, 22)
        Me.Panel28.TabIndex = 7
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(44, 1)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton25.TabIndex = 14
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "排泄_ポータブル便器の使用,varchar,8,1.なし"
        Me.RadioButton25.Text = "無"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(2, 1)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton26.TabIndex = 13
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "排泄_ポータブル便器の使用,varchar,8,2.あり"
        Me.RadioButton26.Text = "有"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(149, 156)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(125, 12)
        Me.Label86.TabIndex = 30
        Me.Label86.Tag = ""
        Me.Label86.Text = "ポータブル便器の使用"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.RadioButton21)
        Me.Panel27.Controls.Add(Me.RadioButton22)
        Me.Panel27.Controls.Add(Me.RadioButton11)
        Me.Panel27.Location = New System.Drawing.Point(41, 46)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(87, 24)
        Me.Panel27.TabIndex = 0
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(37, 4)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton21.TabIndex = 12
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "移動,varchar,16,一部介助"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton22.TabIndex = 11
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "移動,varchar,16,自立"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(67, 4)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton11.TabIndex = 13
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "移動,varchar,16,全面介助"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton34)
        Me.Panel1.Controls.Add(Me.RadioButton32)
        Me.Panel1.Controls.Add(Me.RadioButton33)
        Me.Panel1.Location = New System.Drawing.Point(41, 82)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(87, 24)
        Me.Panel1.TabIndex = 2
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton34.TabIndex = 11
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "食事,varchar,16,自立"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(67, 4)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton32.TabIndex = 13
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "食事,varchar,16,全面介助"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(37, 4)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton33.TabIndex = 12
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "食事,varchar,16,一部介助"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton15)
        Me.Panel3.Controls.Add(Me.RadioButton17)
        Me.Panel3.Controls.Add(Me.RadioButton16)
        Me.Panel3.Location = New System.Drawing.Point(41, 153)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(87, 24)
        Me.Panel3.TabIndex = 6
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(6, 4)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton15.TabIndex = 11
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "排泄,varchar,16,自立"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(67, 4)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton17.TabIndex = 13
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "排泄,varchar,16,全面介助"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(37, 4)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton16.TabIndex = 12
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "排泄,varchar,16,一部介助"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(7, 157)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(29, 12)
        Me.Label85.TabIndex = 29
        Me.Label85.Tag = ""
        Me.Label85.Text = "排泄"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(252, 124)
        Me.TextBox7.MaxLength = 12
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(112, 19)
        Me.TextBox7.TabIndex = 5
        Me.TextBox7.Tag = "食事_嚥下,varchar,16"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(150, 131)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(29, 12)
        Me.Label84.TabIndex = 28
        Me.Label84.Tag = ""
        Me.Label84.Text = "嚥下"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(252, 104)
        Me.TextBox6.MaxLength = 12
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(112, 19)
        Me.TextBox6.TabIndex = 4
        Me.TextBox6.Tag = "食事_治療食,varchar,16"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(149, 107)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(41, 12)
        Me.Label83.TabIndex = 27
        Me.Label83.Tag = ""
        Me.Label83.Text = "治療食"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(7, 88)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(29, 12)
        Me.Label82.TabIndex = 26
        Me.Label82.Tag = ""
        Me.Label82.Text = "食事"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(134, 47)
        Me.TextBox9.MaxLength = 35
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(318, 19)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.Tag = "移動_問題点,varchar,52"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(137, 23)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(89, 12)
        Me.Label81.TabIndex = 25
        Me.Label81.Tag = ""
        Me.Label81.Text = "状況／問題点等"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(7, 50)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(29, 12)
        Me.Label80.TabIndex = 24
        Me.Label80.Tag = ""
        Me.Label80.Text = "移動"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(102, 15)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(29, 24)
        Me.Label79.TabIndex = 23
        Me.Label79.Tag = ""
        Me.Label79.Text = "全面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "介助"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(71, 16)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(29, 24)
        Me.Label78.TabIndex = 22
        Me.Label78.Tag = ""
        Me.Label78.Text = "一部" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "介助"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(40, 23)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(29, 12)
        Me.Label77.TabIndex = 21
        Me.Label77.Tag = ""
        Me.Label77.Text = "自立"
        '
        'grp既往症
        '
        Me.grp既往症.Controls.Add(Me.TextBox25)
        Me.grp既往症.Controls.Add(Me.Label53)
        Me.grp既往症.Controls.Add(Me.Label76)
        Me.grp既往症.Controls.Add(Me.TextBox5)
        Me.grp既往症.Controls.Add(Me.Label75)
        Me.grp既往症.Controls.Add(Me.Label44)
        Me.grp既往症.Controls.Add(Me.TextBox4)
        Me.grp既往症.Controls.Add(Me.TextBox3)
        Me.grp既往症.Controls.Add(Me.TextBox2)
        Me.grp既往症.Controls.Add(Me.Panel26)
        Me.grp既往症.Controls.Add(Me.Panel25)
        Me.grp既往症.Controls.Add(Me.Panel24)
        Me.grp既往症.Controls.Add(Me.Panel8)
        Me.grp既往症.Controls.Add(Me.Label43)
        Me.grp既往症.Controls.Add(Me.TextBox1)
        Me.grp既往症.Controls.Add(Me.Panel5)
        Me.grp既往症.Controls.Add(Me.Label41)
        Me.grp既往症.Location = New System.Drawing.Point(8, 870)
        Me.grp既往症.Name = "grp既往症"
        Me.grp既往症.Size = New System.Drawing.Size(459, 193)
        Me.grp既往症.TabIndex = 7
        Me.grp既往症.TabStop = False
        Me.grp既往症.Text = "既往症　等　　　　　　　　"
        '
        'TextBox25
        '
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox25.Location = New System.Drawing.Point(129, 161)
        Me.TextBox25.MaxLength = 30
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(298, 19)
        Me.TextBox25.TabIndex = 10
        Me.TextBox25.Tag = "既往症_その他_テキスト,varchar,48"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(12, 164)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(41, 12)
        Me.Label53.TabIndex = 83
        Me.Label53.Text = "その他"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(12, 136)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(65, 12)
        Me.Label76.TabIndex = 26
        Me.Label76.Text = "アレルギー"
        '
        'TextBox5
        '
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(179, 136)
        Me.TextBox5.MaxLength = 30
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(248, 19)
        Me.TextBox5.TabIndex = 9
        Me.TextBox5.Tag = "アレルギー_テキスト,varchar,40"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(12, 108)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(41, 12)
        Me.Label75.TabIndex = 25
        Me.Label75.Text = "感染症"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(12, 80)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(41, 12)
        Me.Label44.TabIndex = 24
        Me.Label44.Text = "輸血歴"
        '
        'TextBox4
        '
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(179, 107)
        Me.TextBox4.MaxLength = 30
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(248, 19)
        Me.TextBox4.TabIndex = 7
        Me.TextBox4.Tag = "感染症_テキスト,varchar,40"
        '
        'TextBox3
        '
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(179, 79)
        Me.TextBox3.MaxLength = 30
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(248, 19)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Tag = "輸血歴_テキスト,varchar,40"
        '
        'TextBox2
        '
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(179, 52)
        Me.TextBox2.MaxLength = 30
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(248, 19)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Tag = "入院歴_テキスト,varchar,40"
        Me.TextBox2.Text = "　　　　　　　　　　　　　"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel26.Controls.Add(Me.RadioButton7)
        Me.Panel26.Controls.Add(Me.RadioButton8)
        Me.Panel26.Location = New System.Drawing.Point(88, 131)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(77, 22)
        Me.Panel26.TabIndex = 8
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(38, 1)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton7.TabIndex = 12
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "アレルギー,varchar,8,1.なし"
        Me.RadioButton7.Text = "無"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton8.TabIndex = 11
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "アレルギー,varchar,8,2.あり"
        Me.RadioButton8.Text = "有"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.RadioButton6)
        Me.Panel25.Controls.Add(Me.RadioButton5)
        Me.Panel25.Location = New System.Drawing.Point(88, 103)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(77, 22)
        Me.Panel25.TabIndex = 6
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton6.TabIndex = 11
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "感染症,varchar,8,2.あり"
        Me.RadioButton6.Text = "有"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(38, 1)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton5.TabIndex = 12
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "感染症,varchar,8,1.なし"
        Me.RadioButton5.Text = "無"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel24.Controls.Add(Me.RadioButton4)
        Me.Panel24.Controls.Add(Me.RadioButton3)
        Me.Panel24.Location = New System.Drawing.Point(88, 75)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(77, 22)
        Me.Panel24.TabIndex = 4
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "輸血歴,varchar,8,2.あり"
        Me.RadioButton4.Text = "有"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(38, 1)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton3.TabIndex = 12
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "輸血歴,varchar,8,1.なし"
        Me.RadioButton3.Text = "無"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.RadioButton1)
        Me.Panel8.Controls.Add(Me.RadioButton2)
        Me.Panel8.Location = New System.Drawing.Point(88, 47)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(77, 22)
        Me.Panel8.TabIndex = 2
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True

    End Sub

End Class
