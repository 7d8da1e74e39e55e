Partial Class f簡易アセスメント
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        'Panel93
        '
        Me.Panel93.TabIndex = 10
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(7, 4)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(53, 12)
        Me.Label106.TabIndex = 0
        Me.Label106.Text = "金銭管理"
        '
        'Panel92
        '
        Me.Panel92.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel92.Controls.Add(Me.RadioButton112)
        Me.Panel92.Controls.Add(Me.RadioButton113)
        Me.Panel92.Controls.Add(Me.RadioButton114)
        Me.Panel92.Location = New System.Drawing.Point(82, 150)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(363, 25)
        Me.Panel92.TabIndex = 11
        '
        'RadioButton112
        '
        Me.RadioButton112.AutoSize = True
        Me.RadioButton112.ForeColor = System.Drawing.Color.Black
        Me.RadioButton112.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton112.Name = "RadioButton112"
        Me.RadioButton112.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton112.TabIndex = 2
        Me.RadioButton112.TabStop = True
        Me.RadioButton112.Tag = "金銭管理,varchar,10,全介助"
        Me.RadioButton112.Text = "全介助"
        Me.RadioButton112.UseVisualStyleBackColor = True
        '
        'RadioButton113
        '
        Me.RadioButton113.AutoSize = True
        Me.RadioButton113.ForeColor = System.Drawing.Color.Black
        Me.RadioButton113.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton113.Name = "RadioButton113"
        Me.RadioButton113.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton113.TabIndex = 1
        Me.RadioButton113.TabStop = True
        Me.RadioButton113.Tag = "金銭管理,varchar,10,一部介助"
        Me.RadioButton113.Text = "一部介助"
        Me.RadioButton113.UseVisualStyleBackColor = True
        '
        'RadioButton114
        '
        Me.RadioButton114.AutoSize = True
        Me.RadioButton114.ForeColor = System.Drawing.Color.Black
        Me.RadioButton114.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton114.Name = "RadioButton114"
        Me.RadioButton114.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton114.TabIndex = 0
        Me.RadioButton114.TabStop = True
        Me.RadioButton114.Tag = "金銭管理,varchar,10,自立"
        Me.RadioButton114.Text = "自立"
        Me.RadioButton114.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Panel68)
        Me.GroupBox28.Controls.Add(Me.Panel72)
        Me.GroupBox28.Controls.Add(Me.Panel80)
        Me.GroupBox28.Controls.Add(Me.Panel84)
        Me.GroupBox28.Controls.Add(Me.Panel148)
        Me.GroupBox28.Controls.Add(Me.Panel76)
        Me.GroupBox28.Controls.Add(Me.Panel26)
        Me.GroupBox28.Controls.Add(Me.Panel29)
        Me.GroupBox28.Controls.Add(Me.Panel57)
        Me.GroupBox28.Controls.Add(Me.Panel63)
        Me.GroupBox28.Controls.Add(Me.Panel67)
        Me.GroupBox28.Controls.Add(Me.Panel45)
        Me.GroupBox28.Controls.Add(Me.Panel30)
        Me.GroupBox28.Controls.Add(Me.Panel71)
        Me.GroupBox28.Controls.Add(Me.Panel31)
        Me.GroupBox28.Controls.Add(Me.Panel37)
        Me.GroupBox28.Controls.Add(Me.Panel75)
        Me.GroupBox28.Controls.Add(Me.Panel38)
        Me.GroupBox28.Controls.Add(Me.Panel79)
        Me.GroupBox28.Controls.Add(Me.Panel41)
        Me.GroupBox28.Controls.Add(Me.Panel43)
        Me.GroupBox28.Controls.Add(Me.Panel83)
        Me.GroupBox28.Controls.Add(Me.Panel42)
        Me.GroupBox28.Controls.Add(Me.Panel51)
        Me.GroupBox28.Controls.Add(Me.Panel146)
        Me.GroupBox28.Controls.Add(Me.Panel147)
        Me.GroupBox28.Controls.Add(Me.Panel151)
        Me.GroupBox28.Controls.Add(Me.Panel154)
        Me.GroupBox28.ForeColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(4, 230)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(440, 381)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "ＡＤＬ"
        '
        'Panel68
        '
        Me.Panel68.Controls.Add(Me.Label114)
        Me.Panel68.Location = New System.Drawing.Point(6, 326)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(75, 25)
        Me.Panel68.TabIndex = 24
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(7, 5)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(29, 12)
        Me.Label114.TabIndex = 0
        Me.Label114.Text = "食事"
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.Label118)
        Me.Panel72.Location = New System.Drawing.Point(6, 301)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(75, 25)
        Me.Panel72.TabIndex = 22
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(7, 5)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(41, 12)
        Me.Label118.TabIndex = 0
        Me.Label118.Text = "着替え"
        '
        'Panel80
        '
        Me.Panel80.Controls.Add(Me.Label124)
        Me.Panel80.Location = New System.Drawing.Point(6, 251)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(75, 25)
        Me.Panel80.TabIndex = 18
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(7, 5)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(29, 12)
        Me.Label124.TabIndex = 0
        Me.Label124.Text = "入浴"
        '
        'Panel84
        '
        Me.Panel84.Controls.Add(Me.Label128)
        Me.Panel84.Location = New System.Drawing.Point(6, 226)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(75, 25)
        Me.Panel84.TabIndex = 16
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(7, 5)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(53, 12)
        Me.Label128.TabIndex = 0
        Me.Label128.Text = "移動手段"
        '
        'Panel148
        '
        Me.Panel148.Controls.Add(Me.Label132)
        Me.Panel148.Location = New System.Drawing.Point(6, 200)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(75, 26)
        Me.Panel148.TabIndex = 14
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(7, 5)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(29, 12)
        Me.Label132.TabIndex = 0
        Me.Label132.Text = "移動"
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.Label122)
        Me.Panel76.Location = New System.Drawing.Point(6, 276)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(75, 24)
        Me.Panel76.TabIndex = 20
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(7, 5)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(29, 12)
        Me.Label122.TabIndex = 0
        Me.Label122.Text = "整容"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label108)
        Me.Panel26.Location = New System.Drawing.Point(6, 18)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(75, 25)
        Me.Panel26.TabIndex = 0
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(7, 5)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(41, 12)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "寝返り"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel29.Controls.Add(Me.RadioButton115)
        Me.Panel29.Controls.Add(Me.RadioButton116)
        Me.Panel29.Controls.Add(Me.RadioButton117)
        Me.Panel29.Location = New System.Drawing.Point(81, 18)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(347, 25)
        Me.Panel29.TabIndex = 1
        '
        'RadioButton115
        '
        Me.RadioButton115.AutoSize = True
        Me.RadioButton115.ForeColor = System.Drawing.Color.Black
        Me.RadioButton115.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton115.Name = "RadioButton115"
        Me.RadioButton115.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton115.TabIndex = 2
        Me.RadioButton115.TabStop = True
        Me.RadioButton115.Tag = "寝返り,varchar,10,全介助"
        Me.RadioButton115.Text = "全介助"
        Me.RadioButton115.UseVisualStyleBackColor = True
        '
        'RadioButton116
        '
        Me.RadioButton116.AutoSize = True
        Me.RadioButton116.ForeColor = System.Drawing.Color.Black
        Me.RadioButton116.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton116.Name = "RadioButton116"
        Me.RadioButton116.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton116.TabIndex = 1
        Me.RadioButton116.TabStop = True
        Me.RadioButton116.Tag = "寝返り,varchar,10,一部介助"
        Me.RadioButton116.Text = "一部介助"
        Me.RadioButton116.UseVisualStyleBackColor = True
        '
        'RadioButton117
        '
        Me.RadioButton117.AutoSize = True
        Me.RadioButton117.ForeColor = System.Drawing.Color.Black
        Me.RadioButton117.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton117.Name = "RadioButton117"
        Me.RadioButton117.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton117.TabIndex = 0
        Me.RadioButton117.TabStop = True
        Me.RadioButton117.Tag = "寝返り,varchar,10,自立"
        Me.RadioButton117.Text = "自立"
        Me.RadioButton117.UseVisualStyleBackColor = True
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel57.Controls.Add(Me.RadioButton118)
        Me.Panel57.Controls.Add(Me.RadioButton119)
        Me.Panel57.Controls.Add(Me.RadioButton120)
        Me.Panel57.Location = New System.Drawing.Point(81, 351)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(347, 24)
        Me.Panel57.TabIndex = 27
        '
        'RadioButton118
        '
        Me.RadioButton118.AutoSize = True
        Me.RadioButton118.ForeColor = System.Drawing.Color.Black
        Me.RadioButton118.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton118.Name = "RadioButton118"
        Me.RadioButton118.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton118.TabIndex = 2
        Me.RadioButton118.TabStop = True
        Me.RadioButton118.Tag = "排泄,varchar,10,全介助"
        Me.RadioButton118.Text = "全介助"
        Me.RadioButton118.UseVisualStyleBackColor = True
        '
        'RadioButton119
        '
        Me.RadioButton119.AutoSize = True
        Me.RadioButton119.ForeColor = System.Drawing.Color.Black
        Me.RadioButton119.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton119.Name = "RadioButton119"
        Me.RadioButton119.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton119.TabIndex = 1
        Me.RadioButton119.TabStop = True
        Me.RadioButton119.Tag = "排泄,varchar,10,一部介助"
        Me.RadioButton119.Text = "一部介助"
        Me.RadioButton119.UseVisualStyleBackColor = True
        '
        'RadioButton120
        '
        Me.RadioButton120.AutoSize = True
        Me.RadioButton120.ForeColor = System.Drawing.Color.Black
        Me.RadioButton120.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton120.Name = "RadioButton120"
        Me.RadioButton120.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton120.TabIndex = 0
        Me.RadioButton120.TabStop = True
        Me.RadioButton120.Tag = "排泄,varchar,10,自立"
        Me.RadioButton120.Text = "自立"
        Me.RadioButton120.UseVisualStyleBackColor = True
        '
        'Panel63
        '
        Me.Panel63.Controls.Add(Me.Label110)
        Me.Panel63.Location = New System.Drawing.Point(6, 351)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(75, 24)
        Me.Panel63.TabIndex = 26
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(7, 5)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(29, 12)
        Me.Label110.TabIndex = 0
        Me.Label110.Text = "排泄"
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel67.Controls.Add(Me.RadioButton121)
        Me.Panel67.Controls.Add(Me.RadioButton122)
        Me.Panel67.Controls.Add(Me.RadioButton123)
        Me.Panel67.Location = New System.Drawing.Point(81, 326)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(347, 25)
        Me.Panel67.TabIndex = 25
        '
        'RadioButton121
        '
        Me.RadioButton121.AutoSize = True
        Me.RadioButton121.ForeColor = System.Drawing.Color.Black
        Me.RadioButton121.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton121.Name = "RadioButton121"
        Me.RadioButton121.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton121.TabIndex = 2
        Me.RadioButton121.TabStop = True
        Me.RadioButton121.Tag = "食事,varchar,10,全介助"
        Me.RadioButton121.Text = "全介助"
        Me.RadioButton121.UseVisualStyleBackColor = True
        '
        'RadioButton122
        '
        Me.RadioButton122.AutoSize = True
        Me.RadioButton122.ForeColor = System.Drawing.Color.Black
        Me.RadioButton122.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton122.Name = "RadioButton122"
        Me.RadioButton122.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton122.TabIndex = 1
        Me.RadioButton122.TabStop = True
        Me.RadioButton122.Tag = "食事,varchar,10,一部介助"
        Me.RadioButton122.Text = "一部介助"
        Me.RadioButton122.UseVisualStyleBackColor = True
        '
        'RadioButton123
        '
        Me.RadioButton123.AutoSize = True
        Me.RadioButton123.ForeColor = System.Drawing.Color.Black
        Me.RadioButton123.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton123.Name = "RadioButton123"
        Me.RadioButton123.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton123.TabIndex = 0
        Me.RadioButton123.TabStop = True
        Me.RadioButton123.Tag = "食事,varchar,10,自立"
        Me.RadioButton123.Text = "自立"
        Me.RadioButton123.UseVisualStyleBackColor = True
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.Label112)
        Me.Panel45.Location = New System.Drawing.Point(6, 44)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(75, 25)
        Me.Panel45.TabIndex = 2
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(7, 5)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(65, 12)
        Me.Label112.TabIndex = 0
        Me.Label112.Text = "起き上がり"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel30.Controls.Add(Me.RadioButton124)
        Me.Panel30.Controls.Add(Me.RadioButton125)
        Me.Panel30.Controls.Add(Me.RadioButton126)
        Me.Panel30.Location = New System.Drawing.Point(81, 44)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(347, 25)
        Me.Panel30.TabIndex = 3
        '
        'RadioButton124
        '
        Me.RadioButton124.AutoSize = True
        Me.RadioButton124.ForeColor = System.Drawing.Color.Black
        Me.RadioButton124.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton124.Name = "RadioButton124"
        Me.RadioButton124.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton124.TabIndex = 2
        Me.RadioButton124.TabStop = True
        Me.RadioButton124.Tag = "起き上がり,varchar,10,全介助"
        Me.RadioButton124.Text = "全介助"
        Me.RadioButton124.UseVisualStyleBackColor = True
        '
        'RadioButton125
        '
        Me.RadioButton125.AutoSize = True
        Me.RadioButton125.ForeColor = System.Drawing.Color.Black
        Me.RadioButton125.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton125.Name = "RadioButton125"
        Me.RadioButton125.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton125.TabIndex = 1
        Me.RadioButton125.TabStop = True
        Me.RadioButton125.Tag = "起き上がり,varchar,10,一部介助"
        Me.RadioButton125.Text = "一部介助"
        Me.RadioButton125.UseVisualStyleBackColor = True
        '
        'RadioButton126
        '
        Me.RadioButton126.AutoSize = True
        Me.RadioButton126.ForeColor = System.Drawing.Color.Black
        Me.RadioButton126.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton126.Name = "RadioButton126"
        Me.RadioButton126.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton126.TabIndex = 0
        Me.RadioButton126.TabStop = True
        Me.RadioButton126.Tag = "起き上がり,varchar,10,自立"
        Me.RadioButton126.Text = "自立"
        Me.RadioButton126.UseVisualStyleBackColor = True
        '
        'Panel71
        '
        Me.Panel71.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel71.Controls.Add(Me.RadioButton127)
        Me.Panel71.Controls.Add(Me.RadioButton128)
        Me.Panel71.Controls.Add(Me.RadioButton129)
        Me.Panel71.Location = New System.Drawing.Point(81, 301)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(347, 25)
        Me.Panel71.TabIndex = 23
        '
        'RadioButton127
        '
        Me.RadioButton127.AutoSize = True
        Me.RadioButton127.ForeColor = System.Drawing.Color.Black
        Me.RadioButton127.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton127.Name = "RadioButton127"
        Me.RadioButton127.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton127.TabIndex = 2
        Me.RadioButton127.TabStop = True
        Me.RadioButton127.Tag = "着替え,varchar,10,全介助"
        Me.RadioButton127.Text = "全介助"
        Me.RadioButton127.UseVisualStyleBackColor = True
        '
        'RadioButton128
        '
        Me.RadioButton128.AutoSize = True
        Me.RadioButton128.ForeColor = System.Drawing.Color.Black
        Me.RadioButton128.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton128.Name = "RadioButton128"
        Me.RadioButton128.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton128.TabIndex = 1
        Me.RadioButton128.TabStop = True
        Me.RadioButton128.Tag = "着替え,varchar,10,一部介助"
        Me.RadioButton128.Text = "一部介助"
        Me.RadioButton128.UseVisualStyleBackColor = True
        '
        'RadioButton129
        '
        Me.RadioButton129.AutoSize = True
        Me.RadioButton129.ForeColor = System.Drawing.Color.Black
        Me.RadioButton129.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton129.Name = "RadioButton129"
        Me.RadioButton129.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton129.TabIndex = 0
        Me.RadioButton129.TabStop = True
        Me.RadioButton129.Tag = "着替え,varchar,10,自立"
        Me.RadioButton129.Text = "自立"
        Me.RadioButton129.UseVisualStyleBackColor = True
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label116)
        Me.Panel31.Location = New System.Drawing.Point(6, 69)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(75, 27)
        Me.Panel31.TabIndex = 4
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(7, 5)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(53, 12)
        Me.Label116.TabIndex = 0
        Me.Label116.Text = "座位保持"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel37.Controls.Add(Me.RadioButton130)
        Me.Panel37.Controls.Add(Me.RadioButton131)
        Me.Panel37.Controls.Add(Me.RadioButton132)
        Me.Panel37.Location = New System.Drawing.Point(81, 69)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(347, 27)
        Me.Panel37.TabIndex = 5
        '
        'RadioButton130
        '
        Me.RadioButton130.AutoSize = True
        Me.RadioButton130.ForeColor = System.Drawing.Color.Black
        Me.RadioButton130.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton130.Name = "RadioButton130"
        Me.RadioButton130.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton130.TabIndex = 2
        Me.RadioButton130.TabStop = True
        Me.RadioButton130.Tag = "座位保持,varchar,10,全介助"
        Me.RadioButton130.Text = "全介助"
        Me.RadioButton130.UseVisualStyleBackColor = True
        '
        'RadioButton131
        '
        Me.RadioButton131.AutoSize = True
        Me.RadioButton131.ForeColor = System.Drawing.Color.Black
        Me.RadioButton131.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton131.Name = "RadioButton131"
        Me.RadioButton131.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton131.TabIndex = 1
        Me.RadioButton131.TabStop = True
        Me.RadioButton131.Tag = "座位保持,varchar,10,一部介助"
        Me.RadioButton131.Text = "一部介助"
        Me.RadioButton131.UseVisualStyleBackColor = True
        '
        'RadioButton132
        '
        Me.RadioButton132.AutoSize = True
        Me.RadioButton132.ForeColor = System.Drawing.Color.Black
        Me.RadioButton132.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton132.Name = "RadioButton132"
        Me.RadioButton132.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton132.TabIndex = 0
        Me.RadioButton132.TabStop = True
        Me.RadioButton132.Tag = "座位保持,varchar,10,自立"
        Me.RadioButton132.Text = "自立"
        Me.RadioButton132.UseVisualStyleBackColor = True
        '
        'Panel75
        '
        Me.Panel75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel75.Controls.Add(Me.RadioButton133)
        Me.Panel75.Controls.Add(Me.RadioButton134)
        Me.Panel75.Controls.Add(Me.RadioButton135)
        Me.Panel75.Location = New System.Drawing.Point(81, 275)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(347, 26)
        Me.Panel75.TabIndex = 21
        '
        'RadioButton133
        '
        Me.RadioButton133.AutoSize = True
        Me.RadioButton133.ForeColor = System.Drawing.Color.Black
        Me.RadioButton133.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton133.Name = "RadioButton133"
        Me.RadioButton133.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton133.TabIndex = 2
        Me.RadioButton133.TabStop = True
        Me.RadioButton133.Tag = "整容,varchar,10,全介助"
        Me.RadioButton133.Text = "全介助"
        Me.RadioButton133.UseVisualStyleBackColor = True
        '
        'RadioButton134
        '
        Me.RadioButton134.AutoSize = True
        Me.RadioButton134.ForeColor = System.Drawing.Color.Black
        Me.RadioButton134.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton134.Name = "RadioButton134"
        Me.RadioButton134.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton134.TabIndex = 1
        Me.RadioButton134.TabStop = True
        Me.RadioButton134.Tag = "整容,varchar,10,一部介助"
        Me.RadioButton134.Text = "一部介助"
        Me.RadioButton134.UseVisualStyleBackColor = True
        '
        'RadioButton135
        '
        Me.RadioButton135.AutoSize = True
        Me.RadioButton135.ForeColor = System.Drawing.Color.Black
        Me.RadioButton135.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton135.Name = "RadioButton135"
        Me.RadioButton135.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton135.TabIndex = 0
        Me.RadioButton135.TabStop = True
        Me.RadioButton135.Tag = "整容,varchar,10,自立"
        Me.RadioButton135.Text = "自立"
        Me.RadioButton135.UseVisualStyleBackColor = True
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.Label120)
        Me.Panel38.Location = New System.Drawing.Point(6, 96)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(75, 26)
        Me.Panel38.TabIndex = 6
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(7, 5)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(65, 12)
        Me.Label120.TabIndex = 0
        Me.Label120.Text = "立ち上がり"
        '
        'Panel79
        '
        Me.Panel79.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel79.Controls.Add(Me.RadioButton136)
        Me.Panel79.Controls.Add(Me.RadioButton137)
        Me.Panel79.Controls.Add(Me.RadioButton138)
        Me.Panel79.Location = New System.Drawing.Point(81, 251)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(347, 24)
        Me.Panel79.TabIndex = 19
        '
        'RadioButton136
        '
        Me.RadioButton136.AutoSize = True
        Me.RadioButton136.ForeColor = System.Drawing.Color.Black
        Me.RadioButton136.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton136.Name = "RadioButton136"
        Me.RadioButton136.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton136.TabIndex = 2
        Me.RadioButton136.TabStop = True
        Me.RadioButton136.Tag = "入浴,varchar,10,全介助"
        Me.RadioButton136.Text = "全介助"
        Me.RadioButton136.UseVisualStyleBackColor = True
        '
        'RadioButton137
        '
        Me.RadioButton137.AutoSize = True
        Me.RadioButton137.ForeColor = System.Drawing.Color.Black
        Me.RadioButton137.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton137.Name = "RadioButton137"
        Me.RadioButton137.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton137.TabIndex = 1
        Me.RadioButton137.TabStop = True
        Me.RadioButton137.Tag = "入浴,varchar,10,一部介助"
        Me.RadioButton137.Text = "一部介助"
        Me.RadioButton137.UseVisualStyleBackColor = True
        '
        'RadioButton138
        '
        Me.RadioButton138.AutoSize = True
        Me.RadioButton138.ForeColor = System.Drawing.Color.Black
        Me.RadioButton138.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton138.Name = "RadioButton138"
        Me.RadioButton138.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton138.TabIndex = 0
        Me.RadioButton138.TabStop = True
        Me.RadioButton138.Tag = "入浴,varchar,10,自立"
        Me.RadioButton138.Text = "自立"
        Me.RadioButton138.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel41.Controls.Add(Me.RadioButton139)
        Me.Panel41.Controls.Add(Me.RadioButton140)
        Me.Panel41.Controls.Add(Me.RadioButton141)
        Me.Panel41.Location = New System.Drawing.Point(81, 96)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(347, 26)
        Me.Panel41.TabIndex = 7
        '
        'RadioButton139
        '
        Me.RadioButton139.AutoSize = True
        Me.RadioButton139.ForeColor = System.Drawing.Color.Black
        Me.RadioButton139.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton139.Name = "RadioButton139"
        Me.RadioButton139.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton139.TabIndex = 2
        Me.RadioButton139.TabStop = True
        Me.RadioButton139.Tag = "立ち上がり,varchar,10,全介助"
        Me.RadioButton139.Text = "全介助"
        Me.RadioButton139.UseVisualStyleBackColor = True
        '
        'RadioButton140
        '
        Me.RadioButton140.AutoSize = True
        Me.RadioButton140.ForeColor = System.Drawing.Color.Black
        Me.RadioButton140.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton140.Name = "RadioButton140"
        Me.RadioButton140.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton140.TabIndex = 1
        Me.RadioButton140.TabStop = True
        Me.RadioButton140.Tag = "立ち上がり,varchar,10,一部介助"
        Me.RadioButton140.Text = "一部介助"
        Me.RadioButton140.UseVisualStyleBackColor = True
        '
        'RadioButton141
        '
        Me.RadioButton141.AutoSize = True
        Me.RadioButton141.ForeColor = System.Drawing.Color.Black
        Me.RadioButton141.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton141.Name = "RadioButton141"
        Me.RadioButton141.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton141.TabIndex = 0
        Me.RadioButton141.TabStop = True
        Me.RadioButton141.Tag = "立ち上がり,varchar,10,自立"
        Me.RadioButton141.Text = "自立"
        Me.RadioButton141.UseVisualStyleBackColor = True
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.Label126)
        Me.Panel43.Location = New System.Drawing.Point(6, 122)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(75, 27)
        Me.Panel43.TabIndex = 8
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(7, 5)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(53, 12)
        Me.Label126.TabIndex = 0
        Me.Label126.Text = "立位保持"
        '
        'Panel83
        '
        Me.Panel83.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel83.Controls.Add(Me.RadioButton142)
        Me.Panel83.Controls.Add(Me.RadioButton143)
        Me.Panel83.Controls.Add(Me.RadioButton144)
        Me.Panel83.Controls.Add(Me.RadioButton145)
        Me.Panel83.Location = New System.Drawing.Point(81, 226)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(347, 25)
        Me.Panel83.TabIndex = 17
        '
        'RadioButton142
        '
        Me.RadioButton142.AutoSize = True
        Me.RadioButton142.ForeColor = System.Drawing.Color.Black
        Me.RadioButton142.Location = New System.Drawing.Point(264, 3)
        Me.RadioButton142.Name = "RadioButton142"
        Me.RadioButton142.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton142.TabIndex = 3
        Me.RadioButton142.TabStop = True
        Me.RadioButton142.Tag = "移動手段,varchar,10,車椅子"
        Me.RadioButton142.Text = "車椅子"
        Me.RadioButton142.UseVisualStyleBackColor = True
        '
        'RadioButton143
        '
        Me.RadioButton143.AutoSize = True
        Me.RadioButton143.ForeColor = System.Drawing.Color.Black
        Me.RadioButton143.Location = New System.Drawing.Point(181, 3)
        Me.RadioButton143.Name = "RadioButton143"
        Me.RadioButton143.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton143.TabIndex = 2
        Me.RadioButton143.TabStop = True
        Me.RadioButton143.Tag = "移動手段,varchar,10,歩行器"
        Me.RadioButton143.Text = "歩行器"
        Me.RadioButton143.UseVisualStyleBackColor = True
        '
        'RadioButton144
        '
        Me.RadioButton144.AutoSize = True
        Me.RadioButton144.ForeColor = System.Drawing.Color.Black
        Me.RadioButton144.Location = New System.Drawing.Point(108, 3)
        Me.RadioButton144.Name = "RadioButton144"
        Me.RadioButton144.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton144.TabIndex = 1
        Me.RadioButton144.TabStop = True
        Me.RadioButton144.Tag = "移動手段,varchar,10,杖"
        Me.RadioButton144.Text = "杖"
        Me.RadioButton144.UseVisualStyleBackColor = True
        '
        'RadioButton145
        '
        Me.RadioButton145.AutoSize = True
        Me.RadioButton145.ForeColor = System.Drawing.Color.Black
        Me.RadioButton145.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton145.Name = "RadioButton145"
        Me.RadioButton145.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton145.TabIndex = 0
        Me.RadioButton145.TabStop = True
        Me.RadioButton145.Tag = "移動手段,varchar,10,補助具無し"
        Me.RadioButton145.Text = "補助具無し"
        Me.RadioButton145.UseVisualStyleBackColor = True
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel42.Controls.Add(Me.RadioButton146)
        Me.Panel42.Controls.Add(Me.RadioButton147)
        Me.Panel42.Controls.Add(Me.RadioButton148)
        Me.Panel42.Location = New System.Drawing.Point(81, 122)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(347, 26)
        Me.Panel42.TabIndex = 9
        '
        'RadioButton146
        '
        Me.RadioButton146.AutoSize = True
        Me.RadioButton146.ForeColor = System.Drawing.Color.Black
        Me.RadioButton146.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton146.Name = "RadioButton146"
        Me.RadioButton146.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton146.TabIndex = 2
        Me.RadioButton146.TabStop = True
        Me.RadioButton146.Tag = "立位保持,varchar,10,全介助"
        Me.RadioButton146.Text = "全介助"
        Me.RadioButton146.UseVisualStyleBackColor = True
        '
        'RadioButton147
        '
        Me.RadioButton147.AutoSize = True
        Me.RadioButton147.ForeColor = System.Drawing.Color.Black
        Me.RadioButton147.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton147.Name = "RadioButton147"
        Me.RadioButton147.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton147.TabIndex = 1
        Me.RadioButton147.TabStop = True
        Me.RadioButton147.Tag = "立位保持,varchar,10,一部介助"
        Me.RadioButton147.Text = "一部介助"
        Me.RadioButton147.UseVisualStyleBackColor = True
        '
        'RadioButton148
        '
        Me.RadioButton148.AutoSize = True
        Me.RadioButton148.ForeColor = System.Drawing.Color.Black
        Me.RadioButton148.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton148.Name = "RadioButton148"
        Me.RadioButton148.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton148.TabIndex = 0
        Me.RadioButton148.TabStop = True
        Me.RadioButton148.Tag = "立位保持,varchar,10,自立"
        Me.RadioButton148.Text = "自立"
        Me.RadioButton148.UseVisualStyleBackColor = True
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.Label130)
        Me.Panel51.Location = New System.Drawing.Point(6, 148)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(75, 25)
        Me.Panel51.TabIndex = 10
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(7, 4)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(29, 12)
        Me.Label130.TabIndex = 0
        Me.Label130.Text = "歩行"
        '
        'Panel146
        '
        Me.Panel146.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel146.Controls.Add(Me.RadioButton149)
        Me.Panel146.Controls.Add(Me.RadioButton150)
        Me.Panel146.Controls.Add(Me.RadioButton151)
        Me.Panel146.Location = New System.Drawing.Point(81, 200)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(347, 26)
        Me.Panel146.TabIndex = 15
        '
        'RadioButton149
        '
        Me.RadioButton149.AutoSize = True
        Me.RadioButton149.ForeColor = System.Drawing.Color.Black
        Me.RadioButton149.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton149.Name = "RadioButton149"
        Me.RadioButton149.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton149.TabIndex = 2
        Me.RadioButton149.TabStop = True
        Me.RadioButton149.Tag = "移動,varchar,10,全介助"
        Me.RadioButton149.Text = "全介助"
        Me.RadioButton149.UseVisualStyleBackColor = True
        '
        'RadioButton150
        '
        Me.RadioButton150.AutoSize = True
        Me.RadioButton150.ForeColor = System.Drawing.Color.Black
        Me.RadioButton150.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton150.Name = "RadioButton150"
        Me.RadioButton150.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton150.TabIndex = 1
        Me.RadioButton150.TabStop = True
        Me.RadioButton150.Tag = "移動,varchar,10,一部介助"
        Me.RadioButton150.Text = "一部介助"
        Me.RadioButton150.UseVisualStyleBackColor = True
        '
        'RadioButton151
        '
        Me.RadioButton151.AutoSize = True
        Me.RadioButton151.ForeColor = System.Drawing.Color.Black
        Me.RadioButton151.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton151.Name = "RadioButton151"
        Me.RadioButton151.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton151.TabIndex = 0
        Me.RadioButton151.TabStop = True
        Me.RadioButton151.Tag = "移動,varchar,10,自立"
        Me.RadioButton151.Text = "自立"
        Me.RadioButton151.UseVisualStyleBackColor = True
        '
        'Panel147
        '
        Me.Panel147.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel147.Controls.Add(Me.RadioButton152)
        Me.Panel147.Controls.Add(Me.RadioButton153)
        Me.Panel147.Controls.Add(Me.RadioButton154)
        Me.Panel147.Location = New System.Drawing.Point(81, 148)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(347, 25)
        Me.Panel147.TabIndex = 11
        '
        'RadioButton152
        '
        Me.RadioButton152.AutoSize = True
        Me.RadioButton152.ForeColor = System.Drawing.Color.Black
        Me.RadioButton152.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton152.Name = "RadioButton152"
        Me.RadioButton152.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton152.TabIndex = 2
        Me.RadioButton152.TabStop = True
        Me.RadioButton152.Tag = "歩行,varchar,10,全介助"
        Me.RadioButton152.Text = "全介助"
        Me.RadioButton152.UseVisualStyleBackColor = True
        '
        'RadioButton153
        '
        Me.RadioButton153.AutoSize = True
        Me.RadioButton153.ForeColor = System.Drawing.Color.Black
        Me.RadioButton153.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton153.Name = "RadioButton153"
        Me.RadioButton153.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton153.TabIndex = 1
        Me.RadioButton153.TabStop = True
        Me.RadioButton153.Tag = "歩行,varchar,10,一部介助"
        Me.RadioButton153.Text = "一部介助"
        Me.RadioButton153.UseVisualStyleBackColor = True
        '
        'RadioButton154
        '
        Me.RadioButton154.AutoSize = True
        Me.RadioButton154.ForeColor = System.Drawing.Color.Black
        Me.RadioButton154.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton154.Name = "RadioButton154"
        Me.RadioButton154.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton154.TabIndex = 0
        Me.RadioButton154.TabStop = True
        Me.RadioButton154.Tag = "歩行,varchar,10,自立"
        Me.RadioButton154.Text = "自立"
        Me.RadioButton154.UseVisualStyleBackColor = True
        '
        'Panel151
        '
        Me.Panel151.Controls.Add(Me.Label134)
        Me.Panel151.Location = New System.Drawing.Point(6, 173)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(75, 27)
        Me.Panel151.TabIndex = 12
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(7, 5)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(29, 12)
        Me.Label134.TabIndex = 0
        Me.Label134.Text = "移乗"
        '
        'Panel154
        '
        Me.Panel154.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel154.Controls.Add(Me.RadioButton155)
        Me.Panel154.Controls.Add(Me.RadioButton156)
        Me.Panel154.Controls.Add(Me.RadioButton157)
        Me.Panel154.Location = New System.Drawing.Point(81, 173)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(347, 27)
        Me.Panel154.TabIndex = 13
        '
        'RadioButton155
        '
        Me.RadioButton155.AutoSize = True
        Me.RadioButton155.ForeColor = System.Drawing.Color.Black
        Me.RadioButton155.Location = New System.Drawing.Point(194, 3)
        Me.RadioButton155.Name = "RadioButton155"
        Me.RadioButton155.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton155.TabIndex = 2
        Me.RadioButton155.TabStop = True
        Me.RadioButton155.Tag = "移乗,varchar,10,全介助"
        Me.RadioButton155.Text = "全介助"
        Me.RadioButton155.UseVisualStyleBackColor = True
        '
        'RadioButton156
        '
        Me.RadioButton156.AutoSize = True
        Me.RadioButton156.ForeColor = System.Drawing.Color.Black
        Me.RadioButton156.Location = New System.Drawing.Point(94, 3)
        Me.RadioButton156.Name = "RadioButton156"
        Me.RadioButton156.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton156.TabIndex = 1
        Me.RadioButton156.TabStop = True
        Me.RadioButton156.Tag = "移乗,varchar,10,一部介助"
        Me.RadioButton156.Text = "一部介助"
        Me.RadioButton156.UseVisualStyleBackColor = True
        '
        'RadioButton157
        '
        Me.RadioButton157.AutoSize = True
        Me.RadioButton157.ForeColor = System.Drawing.Color.Black
        Me.RadioButton157.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton157.Name = "RadioButton157"
        Me.RadioButton157.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton157.TabIndex = 0
        Me.RadioButton157.TabStop = True
        Me.RadioButton157.Tag = "移乗,varchar,10,自立"
        Me.RadioButton157.Text = "自立"
        Me.RadioButton157.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(889, 12)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(29, 12)
        Me.Label135.TabIndex = 4
        Me.Label135.Text = "回目"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox4.Location = New System.Drawing.Point(837, 7)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(47, 20)
        Me.ComboBox4.TabIndex = 3
        Me.ComboBox4.Tag = "アセスメント回数,varchar,10"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(730, 12)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(101, 12)
        Me.Label136.TabIndex = 2
        Me.Label136.Text = "アセスメント回数"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"", "初回", "定期", "退院退所時", "状態変化"})
        Me.ComboBox6.Location = New System.Drawing.Point(622, 7)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox6.TabIndex = 1
        Me.ComboBox6.Tag = "アセスメント理由,varchar,24"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(515, 10)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(101, 12)
        Me.Label137.TabIndex = 0
        Me.Label137.Text = "アセスメント理由"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.TextBox21)
        Me.GroupBox29.Controls.Add(Me.TextBox22)
        Me.GroupBox29.Controls.Add(Me.TextBox23)
        Me.GroupBox29.Controls.Add(Me.Label138)
        Me.GroupBox29.Controls.Add(Me.Label139)
        Me.GroupBox29.Controls.Add(Me.Label140)
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        Me.GroupBox29.ForeColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(4, 27)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(914, 187)
        Me.GroupBox29.TabIndex = 5
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "健康状態"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(35, 86)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(393, 90)
        Me.TextBox21.TabIndex = 5
        Me.TextBox21.Tag = "服用中の薬,varchar,384"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(81, 42)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(462, 19)
        Me.TextBox22.TabIndex = 3
        Me.TextBox22.Tag = "現症病,varchar,76"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(81, 20)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(462, 19)
        Me.TextBox23.TabIndex = 1
        Me.TextBox23.Tag = "既往症,varchar,76"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(33, 71)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(101, 12)
        Me.Label138.TabIndex = 4
        Me.Label138.Text = "服用中の薬の種類"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(34, 23)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(41, 12)
        Me.Label139.TabIndex = 0
        Me.Label139.Text = "既往症"
        '
    End Sub


End Class
