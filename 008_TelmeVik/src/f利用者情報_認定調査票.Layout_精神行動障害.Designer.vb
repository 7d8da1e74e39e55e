Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'TabPage5
        '
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(948, 327)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "4 精神・行動障害"
        '
        'gb4_15
        '
        Me.gb4_15.Controls.Add(Me.RadioButton133)
        Me.gb4_15.Controls.Add(Me.RadioButton134)
        Me.gb4_15.Controls.Add(Me.RadioButton135)
        Me.gb4_15.Controls.Add(Me.txt特記4_15)
        Me.gb4_15.Controls.Add(Me.Label158)
        Me.gb4_15.Location = New System.Drawing.Point(6, 1130)
        Me.gb4_15.Name = "gb4_15"
        Me.gb4_15.Size = New System.Drawing.Size(914, 74)
        Me.gb4_15.TabIndex = 19
        Me.gb4_15.TabStop = False
        Me.gb4_15.Text = "4-15.話がまとまらず、会話にならないことについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton133
        '
        Me.RadioButton133.AutoSize = True
        Me.RadioButton133.ForeColor = System.Drawing.Color.Black
        Me.RadioButton133.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton133.Name = "RadioButton133"
        Me.RadioButton133.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton133.TabIndex = 8
        Me.RadioButton133.TabStop = True
        Me.RadioButton133.Tag = "K4_15_話がまとまらない,varchar,1,3"
        Me.RadioButton133.Text = "3.ある"
        Me.RadioButton133.UseVisualStyleBackColor = True
        '
        'RadioButton134
        '
        Me.RadioButton134.AutoSize = True
        Me.RadioButton134.ForeColor = System.Drawing.Color.Black
        Me.RadioButton134.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton134.Name = "RadioButton134"
        Me.RadioButton134.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton134.TabIndex = 6
        Me.RadioButton134.TabStop = True
        Me.RadioButton134.Tag = "K4_15_話がまとまらない,varchar,1,1"
        Me.RadioButton134.Text = "1.ない"
        Me.RadioButton134.UseVisualStyleBackColor = True
        '
        'RadioButton135
        '
        Me.RadioButton135.AutoSize = True
        Me.RadioButton135.ForeColor = System.Drawing.Color.Black
        Me.RadioButton135.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton135.Name = "RadioButton135"
        Me.RadioButton135.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton135.TabIndex = 7
        Me.RadioButton135.TabStop = True
        Me.RadioButton135.Tag = "K4_15_話がまとまらない,varchar,1,2"
        Me.RadioButton135.Text = "2.ときどきある"
        Me.RadioButton135.UseVisualStyleBackColor = True
        '
        'txt特記4_15
        '
        Me.txt特記4_15._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_15._hasMaxHeight = False
        Me.txt特記4_15._MyText = ""
        Me.txt特記4_15._ReadOnly = False
        Me.txt特記4_15.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_15.MaxLength = 32767
        Me.txt特記4_15.Name = "txt特記4_15"
        Me.txt特記4_15.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_15.TabIndex = 5
        Me.txt特記4_15.Tag = "K4_15_特記,varchar"
        Me.txt特記4_15.入力行数 = 2
        Me.txt特記4_15.行数 = 3
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(497, 15)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(29, 12)
        Me.Label158.TabIndex = 4
        Me.Label158.Text = "特記"
        '
        'gb4_13
        '
        Me.gb4_13.Controls.Add(Me.RadioButton136)
        Me.gb4_13.Controls.Add(Me.RadioButton137)
        Me.gb4_13.Controls.Add(Me.RadioButton138)
        Me.gb4_13.Controls.Add(Me.txt特記4_13)
        Me.gb4_13.Controls.Add(Me.Label159)
        Me.gb4_13.Location = New System.Drawing.Point(6, 970)
        Me.gb4_13.Name = "gb4_13"
        Me.gb4_13.Size = New System.Drawing.Size(914, 74)
        Me.gb4_13.TabIndex = 17
        Me.gb4_13.TabStop = False
        Me.gb4_13.Text = "4-13.意味もなく独り言や独り笑いをすることについて、あてはまるものを一つだけ選んでくださ" & _
            "い。"
        '
        'RadioButton136
        '
        Me.RadioButton136.AutoSize = True
        Me.RadioButton136.ForeColor = System.Drawing.Color.Black
        Me.RadioButton136.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton136.Name = "RadioButton136"
        Me.RadioButton136.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton136.TabIndex = 8
        Me.RadioButton136.TabStop = True
        Me.RadioButton136.Tag = "K4_13_独り言独り笑い,varchar,1,3"
        Me.RadioButton136.Text = "3.ある"
        Me.RadioButton136.UseVisualStyleBackColor = True
        '
        'RadioButton137
        '
        Me.RadioButton137.AutoSize = True
        Me.RadioButton137.ForeColor = System.Drawing.Color.Black
        Me.RadioButton137.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton137.Name = "RadioButton137"
        Me.RadioButton137.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton137.TabIndex = 6
        Me.RadioButton137.TabStop = True
        Me.RadioButton137.Tag = "K4_13_独り言独り笑い,varchar,1,1"
        Me.RadioButton137.Text = "1.ない"
        Me.RadioButton137.UseVisualStyleBackColor = True
        '
        'RadioButton138
        '
        Me.RadioButton138.AutoSize = True
        Me.RadioButton138.ForeColor = System.Drawing.Color.Black
        Me.RadioButton138.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton138.Name = "RadioButton138"
        Me.RadioButton138.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton138.TabIndex = 7
        Me.RadioButton138.TabStop = True
        Me.RadioButton138.Tag = "K4_13_独り言独り笑い,varchar,1,2"
        Me.RadioButton138.Text = "2.ときどきある"
        Me.RadioButton138.UseVisualStyleBackColor = True
        '
        'txt特記4_13
        '
        Me.txt特記4_13._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_13._hasMaxHeight = False
        Me.txt特記4_13._MyText = ""
        Me.txt特記4_13._ReadOnly = False
        Me.txt特記4_13.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_13.MaxLength = 32767
        Me.txt特記4_13.Name = "txt特記4_13"
        Me.txt特記4_13.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_13.TabIndex = 5
        Me.txt特記4_13.Tag = "K4_13_特記,varchar"
        Me.txt特記4_13.入力行数 = 2
        Me.txt特記4_13.行数 = 3
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.Location = New System.Drawing.Point(497, 15)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(29, 12)
        Me.Label159.TabIndex = 4
        Me.Label159.Text = "特記"
        '
        'gb4_14
        '
        Me.gb4_14.Controls.Add(Me.RadioButton139)
        Me.gb4_14.Controls.Add(Me.RadioButton140)
        Me.gb4_14.Controls.Add(Me.RadioButton141)
        Me.gb4_14.Controls.Add(Me.txt特記4_14)
        Me.gb4_14.Controls.Add(Me.Label160)
        Me.gb4_14.Location = New System.Drawing.Point(6, 1050)
        Me.gb4_14.Name = "gb4_14"
        Me.gb4_14.Size = New System.Drawing.Size(914, 74)
        Me.gb4_14.TabIndex = 18
        Me.gb4_14.TabStop = False
        Me.gb4_14.Text = "4-14.自分勝手に行動することについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton139
        '
        Me.RadioButton139.AutoSize = True
        Me.RadioButton139.ForeColor = System.Drawing.Color.Black
        Me.RadioButton139.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton139.Name = "RadioButton139"
        Me.RadioButton139.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton139.TabIndex = 8
        Me.RadioButton139.TabStop = True
        Me.RadioButton139.Tag = "K4_14_自分勝手に行動する,varchar,1,3"
        Me.RadioButton139.Text = "3.ある"
        Me.RadioButton139.UseVisualStyleBackColor = True
        '
        'RadioButton140
        '
        Me.RadioButton140.AutoSize = True
        Me.RadioButton140.ForeColor = System.Drawing.Color.Black
        Me.RadioButton140.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton140.Name = "RadioButton140"
        Me.RadioButton140.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton140.TabIndex = 6
        Me.RadioButton140.TabStop = True
        Me.RadioButton140.Tag = "K4_14_自分勝手に行動する,varchar,1,1"
        Me.RadioButton140.Text = "1.ない"
        Me.RadioButton140.UseVisualStyleBackColor = True
        '
        'RadioButton141
        '
        Me.RadioButton141.AutoSize = True
        Me.RadioButton141.ForeColor = System.Drawing.Color.Black
        Me.RadioButton141.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton141.Name = "RadioButton141"
        Me.RadioButton141.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton141.TabIndex = 7
        Me.RadioButton141.TabStop = True
        Me.RadioButton141.Tag = "K4_14_自分勝手に行動する,varchar,1,2"
        Me.RadioButton141.Text = "2.ときどきある"
        Me.RadioButton141.UseVisualStyleBackColor = True
        '
        'txt特記4_14
        '
        Me.txt特記4_14._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_14._hasMaxHeight = False
        Me.txt特記4_14._MyText = ""
        Me.txt特記4_14._ReadOnly = False
        Me.txt特記4_14.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_14.MaxLength = 32767
        Me.txt特記4_14.Name = "txt特記4_14"
        Me.txt特記4_14.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_14.TabIndex = 5
        Me.txt特記4_14.Tag = "K4_14_特記,varchar"
        Me.txt特記4_14.入力行数 = 2
        Me.txt特記4_14.行数 = 3
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Location = New System.Drawing.Point(497, 15)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(29, 12)
        Me.Label160.TabIndex = 4
        Me.Label160.Text = "特記"
        '
        'gb4_12
        '
        Me.gb4_12.Controls.Add(Me.RadioButton127)
        Me.gb4_12.Controls.Add(Me.RadioButton128)
        Me.gb4_12.Controls.Add(Me.RadioButton129)
        Me.gb4_12.Controls.Add(Me.txt特記4_12)
        Me.gb4_12.Controls.Add(Me.Label156)
        Me.gb4_12.Location = New System.Drawing.Point(6, 890)
        Me.gb4_12.Name = "gb4_12"
        Me.gb4_12.Size = New System.Drawing.Size(914, 74)
        Me.gb4_12.TabIndex = 16
        Me.gb4_12.TabStop = False
        Me.gb4_12.Text = "4-12.ひどい物忘れについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton127
        '
        Me.RadioButton127.AutoSize = True
        Me.RadioButton127.ForeColor = System.Drawing.Color.Black
        Me.RadioButton127.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton127.Name = "RadioButton127"
        Me.RadioButton127.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton127.TabIndex = 8
        Me.RadioButton127.TabStop = True
        Me.RadioButton127.Tag = "K4_12_ひどい物忘れ,varchar,1,3"
        Me.RadioButton127.Text = "3.ある"
        Me.RadioButton127.UseVisualStyleBackColor = True
        '
        'RadioButton128
        '
        Me.RadioButton128.AutoSize = True
        Me.RadioButton128.ForeColor = System.Drawing.Color.Black
        Me.RadioButton128.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton128.Name = "RadioButton128"
        Me.RadioButton128.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton128.TabIndex = 6
        Me.RadioButton128.TabStop = True
        Me.RadioButton128.Tag = "K4_12_ひどい物忘れ,varchar,1,1"
        Me.RadioButton128.Text = "1.ない"
        Me.RadioButton128.UseVisualStyleBackColor = True
        '
        'RadioButton129
        '
        Me.RadioButton129.AutoSize = True
        Me.RadioButton129.ForeColor = System.Drawing.Color.Black
        Me.RadioButton129.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton129.Name = "RadioButton129"
        Me.RadioButton129.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton129.TabIndex = 7
        Me.RadioButton129.TabStop = True
        Me.RadioButton129.Tag = "K4_12_ひどい物忘れ,varchar,1,2"
        Me.RadioButton129.Text = "2.ときどきある"
        Me.RadioButton129.UseVisualStyleBackColor = True
        '
        'txt特記4_12
        '
        Me.txt特記4_12._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_12._hasMaxHeight = False
        Me.txt特記4_12._MyText = ""
        Me.txt特記4_12._ReadOnly = False
        Me.txt特記4_12.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_12.MaxLength = 32767
        Me.txt特記4_12.Name = "txt特記4_12"
        Me.txt特記4_12.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_12.TabIndex = 5
        Me.txt特記4_12.Tag = "K4_12_特記,varchar"
        Me.txt特記4_12.入力行数 = 2
        Me.txt特記4_12.行数 = 3
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.ForeColor = System.Drawing.Color.Black
        Me.Label156.Location = New System.Drawing.Point(497, 15)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(29, 12)
        Me.Label156.TabIndex = 4
        Me.Label156.Text = "特記"
        '
        'gb4_10
        '
        Me.gb4_10.Controls.Add(Me.RadioButton124)
        Me.gb4_10.Controls.Add(Me.RadioButton125)
        Me.gb4_10.Controls.Add(Me.RadioButton126)
        Me.gb4_10.Controls.Add(Me.txt特記4_10)
        Me.gb4_10.Controls.Add(Me.Label155)
        Me.gb4_10.Location = New System.Drawing.Point(6, 730)
        Me.gb4_10.Name = "gb4_10"
        Me.gb4_10.Size = New System.Drawing.Size(914, 74)
        Me.gb4_10.TabIndex = 14
        Me.gb4_10.TabStop = False
        Me.gb4_10.Text = "4-10.いろんなものを集めたり、無断でもってくることについて、あてはまるものを一つだけ選ん" & _
            "でください。"
        '
        'RadioButton124
        '
        Me.RadioButton124.AutoSize = True
        Me.RadioButton124.ForeColor = System.Drawing.Color.Black
        Me.RadioButton124.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton124.Name = "RadioButton124"
        Me.RadioButton124.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton124.TabIndex = 8
        Me.RadioButton124.TabStop = True
        Me.RadioButton124.Tag = "K4_10_収集癖,varchar,1,3"
        Me.RadioButton124.Text = "3.ある"
        Me.RadioButton124.UseVisualStyleBackColor = True
        '
        'RadioButton125
        '
        Me.RadioButton125.AutoSize = True
        Me.RadioButton125.ForeColor = System.Drawing.Color.Black
        Me.RadioButton125.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton125.Name = "RadioButton125"
        Me.RadioButton125.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton125.TabIndex = 6
        Me.RadioButton125.TabStop = True
        Me.RadioButton125.Tag = "K4_10_収集癖,varchar,1,1"
        Me.RadioButton125.Text = "1.ない"
        Me.RadioButton125.UseVisualStyleBackColor = True
        '
        'RadioButton126
        '
        Me.RadioButton126.AutoSize = True
        Me.RadioButton126.ForeColor = System.Drawing.Color.Black
        Me.RadioButton126.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton126.Name = "RadioButton126"
        Me.RadioButton126.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton126.TabIndex = 7
        Me.RadioButton126.TabStop = True
        Me.RadioButton126.Tag = "K4_10_収集癖,varchar,1,2"
        Me.RadioButton126.Text = "2.ときどきある"
        Me.RadioButton126.UseVisualStyleBackColor = True
        '
        'txt特記4_10
        '
        Me.txt特記4_10._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_10._hasMaxHeight = False
        Me.txt特記4_10._MyText = ""
        Me.txt特記4_10._ReadOnly = False
        Me.txt特記4_10.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_10.MaxLength = 32767
        Me.txt特記4_10.Name = "txt特記4_10"
        Me.txt特記4_10.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_10.TabIndex = 5
        Me.txt特記4_10.Tag = "K4_10_特記,varchar"
        Me.txt特記4_10.入力行数 = 2
        Me.txt特記4_10.行数 = 3
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(497, 15)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(29, 12)
        Me.Label155.TabIndex = 4
        Me.Label155.Text = "特記"
        '
        'gb4_9
        '
        Me.gb4_9.Controls.Add(Me.RadioButton116)
        Me.gb4_9.Controls.Add(Me.RadioButton122)
        Me.gb4_9.Controls.Add(Me.RadioButton123)
        Me.gb4_9.Controls.Add(Me.txt特記4_9)
        Me.gb4_9.Controls.Add(Me.Label154)
        Me.gb4_9.Location = New System.Drawing.Point(6, 650)
        Me.gb4_9.Name = "gb4_9"
        Me.gb4_9.Size = New System.Drawing.Size(914, 74)
        Me.gb4_9.TabIndex = 13
        Me.gb4_9.TabStop = False
        Me.gb4_9.Text = "4-9.一人で外に出たがり目が離せないことについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton116
        '
        Me.RadioButton116.AutoSize = True
        Me.RadioButton116.ForeColor = System.Drawing.Color.Black
        Me.RadioButton116.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton116.Name = "RadioButton116"
        Me.RadioButton116.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton116.TabIndex = 8
        Me.RadioButton116.TabStop = True
        Me.RadioButton116.Tag = "K4_9_一人で出たがる,varchar,1,3"
        Me.RadioButton116.Text = "3.ある"
        Me.RadioButton116.UseVisualStyleBackColor = True
        '
        'RadioButton122
        '
        Me.RadioButton122.AutoSize = True
        Me.RadioButton122.ForeColor = System.Drawing.Color.Black
        Me.RadioButton122.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton122.Name = "RadioButton122"
        Me.RadioButton122.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton122.TabIndex = 6
        Me.RadioButton122.TabStop = True
        Me.RadioButton122.Tag = "K4_9_一人で出たがる,varchar,1,1"
        Me.RadioButton122.Text = "1.ない"
        Me.RadioButton122.UseVisualStyleBackColor = True
        '
        'RadioButton123
        '
        Me.RadioButton123.AutoSize = True
        Me.RadioButton123.ForeColor = System.Drawing.Color.Black
        Me.RadioButton123.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton123.Name = "RadioButton123"
        Me.RadioButton123.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton123.TabIndex = 7
        Me.RadioButton123.TabStop = True
        Me.RadioButton123.Tag = "K4_9_一人で出たがる,varchar,1,2"
        Me.RadioButton123.Text = "2.ときどきある"
        Me.RadioButton123.UseVisualStyleBackColor = True
        '
        'txt特記4_9
        '
        Me.txt特記4_9._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_9._hasMaxHeight = False
        Me.txt特記4_9._MyText = ""
        Me.txt特記4_9._ReadOnly = False
        Me.txt特記4_9.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_9.MaxLength = 32767
        Me.txt特記4_9.Name = "txt特記4_9"
        Me.txt特記4_9.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_9.TabIndex = 5
        Me.txt特記4_9.Tag = "K4_9_特記,varchar"
        Me.txt特記4_9.入力行数 = 2
        Me.txt特記4_9.行数 = 3
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(497, 15)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(29, 12)
        Me.Label154.TabIndex = 4
        Me.Label154.Text = "特記"
        '
        'gb4_11
        '
        Me.gb4_11.Controls.Add(Me.RadioButton130)
        Me.gb4_11.Controls.Add(Me.RadioButton131)
        Me.gb4_11.Controls.Add(Me.RadioButton132)
        Me.gb4_11.Controls.Add(Me.txt特記4_11)
        Me.gb4_11.Controls.Add(Me.Label157)
        Me.gb4_11.Location = New System.Drawing.Point(6, 810)
        Me.gb4_11.Name = "gb4_11"
        Me.gb4_11.Size = New System.Drawing.Size(914, 74)
        Me.gb4_11.TabIndex = 15
        Me.gb4_11.TabStop = False
        Me.gb4_11.Text = "4-11.物を壊したり、衣服を破いたりすることについて、あてはまるものを一つだけ選んでくださ" & _
            "い。"
        '
        'RadioButton130
        '
        Me.RadioButton130.AutoSize = True
        Me.RadioButton130.ForeColor = System.Drawing.Color.Black
        Me.RadioButton130.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton130.Name = "RadioButton130"
        Me.RadioButton130.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton130.TabIndex = 8
        Me.RadioButton130.TabStop = True
        Me.RadioButton130.Tag = "K4_11_物や衣類を壊す,varchar,1,3"
        Me.RadioButton130.Text = "3.ある"
        Me.RadioButton130.UseVisualStyleBackColor = True
        '
        'RadioButton131
        '
        Me.RadioButton131.AutoSize = True
        Me.RadioButton131.ForeColor = System.Drawing.Color.Black
        Me.RadioButton131.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton131.Name = "RadioButton131"
        Me.RadioButton131.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton131.TabIndex = 6
        Me.RadioButton131.TabStop = True
        Me.RadioButton131.Tag = "K4_11_物や衣類を壊す,varchar,1,1"
        Me.RadioButton131.Text = "1.ない"
        Me.RadioButton131.UseVisualStyleBackColor = True
        '
        'RadioButton132
        '
        Me.RadioButton132.AutoSize = True
        Me.RadioButton132.ForeColor = System.Drawing.Color.Black
        Me.RadioButton132.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton132.Name = "RadioButton132"
        Me.RadioButton132.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton132.TabIndex = 7
        Me.RadioButton132.TabStop = True
        Me.RadioButton132.Tag = "K4_11_物や衣類を壊す,varchar,1,2"
        Me.RadioButton132.Text = "2.ときどきある"
        Me.RadioButton132.UseVisualStyleBackColor = True
        '
        'txt特記4_11
        '
        Me.txt特記4_11._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_11._hasMaxHeight = False
        Me.txt特記4_11._MyText = ""
        Me.txt特記4_11._ReadOnly = False
        Me.txt特記4_11.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_11.MaxLength = 32767
        Me.txt特記4_11.Name = "txt特記4_11"
        Me.txt特記4_11.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_11.TabIndex = 5
        Me.txt特記4_11.Tag = "K4_11_特記,varchar"
        Me.txt特記4_11.入力行数 = 2
        Me.txt特記4_11.行数 = 3
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(497, 15)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(29, 12)
        Me.Label157.TabIndex = 4
        Me.Label157.Text = "特記"
        '
        'gb4_8
        '
        Me.gb4_8.Controls.Add(Me.RadioButton104)
        Me.gb4_8.Controls.Add(Me.RadioButton114)
        Me.gb4_8.Controls.Add(Me.RadioButton115)
        Me.gb4_8.Controls.Add(Me.txt特記4_8)
        Me.gb4_8.Controls.Add(Me.Label153)
        Me.gb4_8.Location = New System.Drawing.Point(6, 570)
        Me.gb4_8.Name = "gb4_8"
        Me.gb4_8.Size = New System.Drawing.Size(914, 74)
        Me.gb4_8.TabIndex = 12
        Me.gb4_8.TabStop = False
        Me.gb4_8.Text = "4-8.「家に帰る」等と言い落ち着きがないことについて、あてはまるものを一つだけ選んでくだ" & _
            "さい。"
        '
        'RadioButton104
        '
        Me.RadioButton104.AutoSize = True
        Me.RadioButton104.ForeColor = System.Drawing.Color.Black
        Me.RadioButton104.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton104.Name = "RadioButton104"
        Me.RadioButton104.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton104.TabIndex = 8
        Me.RadioButton104.TabStop = True
        Me.RadioButton104.Tag = "K4_8_落ち着きなし,varchar,1,3"
        Me.RadioButton104.Text = "3.ある"
        Me.RadioButton104.UseVisualStyleBackColor = True
        '
        'RadioButton114
        '
        Me.RadioButton114.AutoSize = True
        Me.RadioButton114.ForeColor = System.Drawing.Color.Black
        Me.RadioButton114.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton114.Name = "RadioButton114"
        Me.RadioButton114.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton114.TabIndex = 6
        Me.RadioButton114.TabStop = True
        Me.RadioButton114.Tag = "K4_8_落ち着きなし,varchar,1,1"
        Me.RadioButton114.Text = "1.ない"
        Me.RadioButton114.UseVisualStyleBackColor = True
        '
        'RadioButton115
        '
        Me.RadioButton115.AutoSize = True
        Me.RadioButton115.ForeColor = System.Drawing.Color.Black
        Me.RadioButton115.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton115.Name = "RadioButton115"
        Me.RadioButton115.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton115.TabIndex = 7
        Me.RadioButton115.TabStop = True
        Me.RadioButton115.Tag = "K4_8_落ち着きなし,varchar,1,2"
        Me.RadioButton115.Text = "2.ときどきある"
        Me.RadioButton115.UseVisualStyleBackColor = True
        '
        'txt特記4_8
        '
        Me.txt特記4_8._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_8._hasMaxHeight = False
        Me.txt特記4_8._MyText = ""
        Me.txt特記4_8._ReadOnly = False
        Me.txt特記4_8.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_8.MaxLength = 32767
        Me.txt特記4_8.Name = "txt特記4_8"
        Me.txt特記4_8.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_8.TabIndex = 5
        Me.txt特記4_8.Tag = "K4_8_特記,varchar"
        Me.txt特記4_8.入力行数 = 2
        Me.txt特記4_8.行数 = 3
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(497, 15)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(29, 12)
        Me.Label153.TabIndex = 4
        Me.Label153.Text = "特記"
        '
        'gb4_7
        '
        Me.gb4_7.Controls.Add(Me.RadioButton101)
        Me.gb4_7.Controls.Add(Me.RadioButton102)
        Me.gb4_7.Controls.Add(Me.RadioButton103)
        Me.gb4_7.Controls.Add(Me.txt特記4_7)
        Me.gb4_7.Controls.Add(Me.Label152)
        Me.gb4_7.Location = New System.Drawing.Point(6, 490)
        Me.gb4_7.Name = "gb4_7"
        Me.gb4_7.Size = New System.Drawing.Size(914, 74)
        Me.gb4_7.TabIndex = 11
        Me.gb4_7.TabStop = False
        Me.gb4_7.Text = "4-7.介護に抵抗することについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton101
        '
        Me.RadioButton101.AutoSize = True
        Me.RadioButton101.ForeColor = System.Drawing.Color.Black
        Me.RadioButton101.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton101.Name = "RadioButton101"
        Me.RadioButton101.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton101.TabIndex = 8
        Me.RadioButton101.TabStop = True
        Me.RadioButton101.Tag = "K4_7_介護に抵抗,varchar,1,3"
        Me.RadioButton101.Text = "3.ある"
        Me.RadioButton101.UseVisualStyleBackColor = True
        '
        'RadioButton102
        '
        Me.RadioButton102.AutoSize = True
        Me.RadioButton102.ForeColor = System.Drawing.Color.Black
        Me.RadioButton102.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton102.Name = "RadioButton102"
        Me.RadioButton102.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton102.TabIndex = 6
        Me.RadioButton102.TabStop = True
        Me.RadioButton102.Tag = "K4_7_介護に抵抗,varchar,1,1"
        Me.RadioButton102.Text = "1.ない"
        Me.RadioButton102.UseVisualStyleBackColor = True
        '
        'RadioButton103
        '
        Me.RadioButton103.AutoSize = True
        Me.RadioButton103.ForeColor = System.Drawing.Color.Black
        Me.RadioButton103.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton103.Name = "RadioButton103"
        Me.RadioButton103.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton103.TabIndex = 7
        Me.RadioButton103.TabStop = True
        Me.RadioButton103.Tag = "K4_7_介護に抵抗,varchar,1,2"
        Me.RadioButton103.Text = "2.ときどきある"
        Me.RadioButton103.UseVisualStyleBackColor = True
        '
        'txt特記4_7
        '
        Me.txt特記4_7._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_7._hasMaxHeight = False
        Me.txt特記4_7._MyText = ""
        Me.txt特記4_7._ReadOnly = False
        Me.txt特記4_7.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_7.MaxLength = 32767
        Me.txt特記4_7.Name = "txt特記4_7"
        Me.txt特記4_7.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_7.TabIndex = 5
        Me.txt特記4_7.Tag = "K4_7_特記,varchar"
        Me.txt特記4_7.入力行数 = 2
        Me.txt特記4_7.行数 = 3
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.Location = New System.Drawing.Point(497, 15)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(29, 12)
        Me.Label152.TabIndex = 4
        Me.Label152.Text = "特記"
        '
        'gb4_6
        '
        Me.gb4_6.Controls.Add(Me.RadioButton98)
        Me.gb4_6.Controls.Add(Me.RadioButton99)
        Me.gb4_6.Controls.Add(Me.RadioButton100)
        Me.gb4_6.Controls.Add(Me.txt特記4_6)
        Me.gb4_6.Controls.Add(Me.Label151)
        Me.gb4_6.Location = New System.Drawing.Point(6, 406)
        Me.gb4_6.Name = "gb4_6"
        Me.gb4_6.Size = New System.Drawing.Size(914, 74)
        Me.gb4_6.TabIndex = 10
        Me.gb4_6.TabStop = False
        Me.gb4_6.Text = "4-6.大声をだすことについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton98
        '
        Me.RadioButton98.AutoSize = True
        Me.RadioButton98.ForeColor = System.Drawing.Color.Black
        Me.RadioButton98.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton98.Name = "RadioButton98"
        Me.RadioButton98.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton98.TabIndex = 8
        Me.RadioButton98.TabStop = True
        Me.RadioButton98.Tag = "K4_6_大声を出す,varchar,1,3"
        Me.RadioButton98.Text = "3.ある"
        Me.RadioButton98.UseVisualStyleBackColor = True
        '
        'RadioButton99
        '
        Me.RadioButton99.AutoSize = True
        Me.RadioButton99.ForeColor = System.Drawing.Color.Black
        Me.RadioButton99.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton99.Name = "RadioButton99"
        Me.RadioButton99.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton99.TabIndex = 6
        Me.RadioButton99.TabStop = True
        Me.RadioButton99.Tag = "K4_6_大声を出す,varchar,1,1"
        Me.RadioButton99.Text = "1.ない"
        Me.RadioButton99.UseVisualStyleBackColor = True
        '
        'RadioButton100
        '
        Me.RadioButton100.AutoSize = True
        Me.RadioButton100.ForeColor = System.Drawing.Color.Black
        Me.RadioButton100.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton100.Name = "RadioButton100"
        Me.RadioButton100.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton100.TabIndex = 7
        Me.RadioButton100.TabStop = True
        Me.RadioButton100.Tag = "K4_6_大声を出す,varchar,1,2"
        Me.RadioButton100.Text = "2.ときどきある"
        Me.RadioButton100.UseVisualStyleBackColor = True
        '
        'txt特記4_6
        '
        Me.txt特記4_6._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_6._hasMaxHeight = False
        Me.txt特記4_6._MyText = ""
        Me.txt特記4_6._ReadOnly = False
        Me.txt特記4_6.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_6.MaxLength = 32767
        Me.txt特記4_6.Name = "txt特記4_6"
        Me.txt特記4_6.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_6.TabIndex = 5
        Me.txt特記4_6.Tag = "K4_6_特記,varchar"
        Me.txt特記4_6.入力行数 = 2
        Me.txt特記4_6.行数 = 3
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(497, 15)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(29, 12)
        Me.Label151.TabIndex = 4
        Me.Label151.Text = "特記"
        '
        'gb4_5
        '
        Me.gb4_5.Controls.Add(Me.RadioButton95)
        Me.gb4_5.Controls.Add(Me.RadioButton96)
        Me.gb4_5.Controls.Add(Me.RadioButton97)
        Me.gb4_5.Controls.Add(Me.txt特記4_5)
        Me.gb4_5.Controls.Add(Me.Label150)
        Me.gb4_5.Location = New System.Drawing.Point(6, 326)
        Me.gb4_5.Name = "gb4_5"
        Me.gb4_5.Size = New System.Drawing.Size(914, 74)
        Me.gb4_5.TabIndex = 9
        Me.gb4_5.TabStop = False
        Me.gb4_5.Text = "4-5.しつこく同じ話をすることについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton95
        '
        Me.RadioButton95.AutoSize = True
        Me.RadioButton95.ForeColor = System.Drawing.Color.Black
        Me.RadioButton95.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton95.Name = "RadioButton95"
        Me.RadioButton95.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton95.TabIndex = 8
        Me.RadioButton95.TabStop = True
        Me.RadioButton95.Tag = "K4_5_同じ話をする,varchar,1,3"
        Me.RadioButton95.Text = "3.ある"
        Me.RadioButton95.UseVisualStyleBackColor = True
        '
        'RadioButton96
        '
        Me.RadioButton96.AutoSize = True
        Me.RadioButton96.ForeColor = System.Drawing.Color.Black
        Me.RadioButton96.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton96.Name = "RadioButton96"
        Me.RadioButton96.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton96.TabIndex = 6
        Me.RadioButton96.TabStop = True
        Me.RadioButton96.Tag = "K4_5_同じ話をする,varchar,1,1"
        Me.RadioButton96.Text = "1.ない"
        Me.RadioButton96.UseVisualStyleBackColor = True
        '
        'RadioButton97
        '
        Me.RadioButton97.AutoSize = True
        Me.RadioButton97.ForeColor = System.Drawing.Color.Black
        Me.RadioButton97.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton97.Name = "RadioButton97"
        Me.RadioButton97.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton97.TabIndex = 7
        Me.RadioButton97.TabStop = True
        Me.RadioButton97.Tag = "K4_5_同じ話をする,varchar,1,2"
        Me.RadioButton97.Text = "2.ときどきある"
        Me.RadioButton97.UseVisualStyleBackColor = True
        '
        'txt特記4_5
        '
        Me.txt特記4_5._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_5._hasMaxHeight = False
        Me.txt特記4_5._MyText = ""
        Me.txt特記4_5._ReadOnly = False
        Me.txt特記4_5.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_5.MaxLength = 32767
        Me.txt特記4_5.Name = "txt特記4_5"
        Me.txt特記4_5.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_5.TabIndex = 5
        Me.txt特記4_5.Tag = "K4_5_特記,varchar"
        Me.txt特記4_5.入力行数 = 2
        Me.txt特記4_5.行数 = 3
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(497, 15)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(29, 12)
        Me.Label150.TabIndex = 4
        Me.Label150.Text = "特記"
        '
        'gb4_4
        '
        Me.gb4_4.Controls.Add(Me.RadioButton92)
        Me.gb4_4.Controls.Add(Me.RadioButton93)
        Me.gb4_4.Controls.Add(Me.RadioButton94)
        Me.gb4_4.Controls.Add(Me.txt特記4_4)
        Me.gb4_4.Controls.Add(Me.Label149)
        Me.gb4_4.Location = New System.Drawing.Point(6, 246)
        Me.gb4_4.Name = "gb4_4"
        Me.gb4_4.Size = New System.Drawing.Size(914, 74)
        Me.gb4_4.TabIndex = 8
        Me.gb4_4.TabStop = False
        Me.gb4_4.Text = "4-4.昼夜の逆転について、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton92
        '
        Me.RadioButton92.AutoSize = True
        Me.RadioButton92.ForeColor = System.Drawing.Color.Black
        Me.RadioButton92.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton92.Name = "RadioButton92"
        Me.RadioButton92.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton92.TabIndex = 8
        Me.RadioButton92.TabStop = True
        Me.RadioButton92.Tag = "K4_4_昼夜逆転,varchar,1,3"
        Me.RadioButton92.Text = "3.ある"
        Me.RadioButton92.UseVisualStyleBackColor = True
        '
        'RadioButton93
        '
        Me.RadioButton93.AutoSize = True
        Me.RadioButton93.ForeColor = System.Drawing.Color.Black
        Me.RadioButton93.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton93.Name = "RadioButton93"
        Me.RadioButton93.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton93.TabIndex = 6
        Me.RadioButton93.TabStop = True
        Me.RadioButton93.Tag = "K4_4_昼夜逆転,varchar,1,1"
        Me.RadioButton93.Text = "1.ない"
        Me.RadioButton93.UseVisualStyleBackColor = True
        '
        'RadioButton94
        '
        Me.RadioButton94.AutoSize = True
        Me.RadioButton94.ForeColor = System.Drawing.Color.Black
        Me.RadioButton94.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton94.Name = "RadioButton94"
        Me.RadioButton94.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton94.TabIndex = 7
        Me.RadioButton94.TabStop = True
        Me.RadioButton94.Tag = "K4_4_昼夜逆転,varchar,1,2"
        Me.RadioButton94.Text = "2.ときどきある"
        Me.RadioButton94.UseVisualStyleBackColor = True
        '
        'txt特記4_4
        '
        Me.txt特記4_4._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_4._hasMaxHeight = False
        Me.txt特記4_4._MyText = ""
        Me.txt特記4_4._ReadOnly = False
        Me.txt特記4_4.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_4.MaxLength = 32767
        Me.txt特記4_4.Name = "txt特記4_4"
        Me.txt特記4_4.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_4.TabIndex = 5
        Me.txt特記4_4.Tag = "K4_4_特記,varchar"
        Me.txt特記4_4.入力行数 = 2
        Me.txt特記4_4.行数 = 3
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(497, 15)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(29, 12)
        Me.Label149.TabIndex = 4
        Me.Label149.Text = "特記"
        '
        'gb4_3
        '
        Me.gb4_3.Controls.Add(Me.RadioButton89)
        Me.gb4_3.Controls.Add(Me.RadioButton90)
        Me.gb4_3.Controls.Add(Me.RadioButton91)
        Me.gb4_3.Controls.Add(Me.txt特記4_3)
        Me.gb4_3.Controls.Add(Me.Label147)
        Me.gb4_3.Location = New System.Drawing.Point(6, 166)
        Me.gb4_3.Name = "gb4_3"
        Me.gb4_3.Size = New System.Drawing.Size(914, 74)
        Me.gb4_3.TabIndex = 7
        Me.gb4_3.TabStop = False
        Me.gb4_3.Text = "4-3.泣いたり、笑ったりして感情が不安定になることについて、あてはまるものを一つだけ選ん" & _
            "でください。"
        '
        'RadioButton89
        '
        Me.RadioButton89.AutoSize = True
        Me.RadioButton89.ForeColor = System.Drawing.Color.Black
        Me.RadioButton89.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton89.Name = "RadioButton89"
        Me.RadioButton89.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton89.TabIndex = 8
        Me.RadioButton89.TabStop = True
        Me.RadioButton89.Tag = "K4_3_感情が不安定,varchar,1,3"
        Me.RadioButton89.Text = "3.ある"
        Me.RadioButton89.UseVisualStyleBackColor = True
        '
        'RadioButton90
        '
        Me.RadioButton90.AutoSize = True
        Me.RadioButton90.ForeColor = System.Drawing.Color.Black
        Me.RadioButton90.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton90.Name = "RadioButton90"
        Me.RadioButton90.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton90.TabIndex = 6
        Me.RadioButton90.TabStop = True
        Me.RadioButton90.Tag = "K4_3_感情が不安定,varchar,1,1"
        Me.RadioButton90.Text = "1.ない"
        Me.RadioButton90.UseVisualStyleBackColor = True
        '
        'RadioButton91
        '
        Me.RadioButton91.AutoSize = True
        Me.RadioButton91.ForeColor = System.Drawing.Color.Black
        Me.RadioButton91.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton91.Name = "RadioButton91"
        Me.RadioButton91.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton91.TabIndex = 7
        Me.RadioButton91.TabStop = True
        Me.RadioButton91.Tag = "K4_3_感情が不安定,varchar,1,2"
        Me.RadioButton91.Text = "2.ときどきある"
        Me.RadioButton91.UseVisualStyleBackColor = True
        '
        'txt特記4_3
        '
        Me.txt特記4_3._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_3._hasMaxHeight = False
        Me.txt特記4_3._MyText = ""
        Me.txt特記4_3._ReadOnly = False
        Me.txt特記4_3.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_3.MaxLength = 32767
        Me.txt特記4_3.Name = "txt特記4_3"
        Me.txt特記4_3.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_3.TabIndex = 5
        Me.txt特記4_3.Tag = "K4_3_特記,varchar"
        Me.txt特記4_3.入力行数 = 2
        Me.txt特記4_3.行数 = 3
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(497, 15)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(29, 12)
        Me.Label147.TabIndex = 4
        Me.Label147.Text = "特記"
        '
        'gb4_2
        '
        Me.gb4_2.Controls.Add(Me.RadioButton86)
        Me.gb4_2.Controls.Add(Me.RadioButton87)
        Me.gb4_2.Controls.Add(Me.RadioButton88)
        Me.gb4_2.Controls.Add(Me.txt特記4_2)
        Me.gb4_2.Controls.Add(Me.Label146)
        Me.gb4_2.Location = New System.Drawing.Point(6, 86)
        Me.gb4_2.Name = "gb4_2"
        Me.gb4_2.Size = New System.Drawing.Size(914, 74)
        Me.gb4_2.TabIndex = 6
        Me.gb4_2.TabStop = False
        Me.gb4_2.Text = "4-2.作話をすることについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton86
        '
        Me.RadioButton86.AutoSize = True
        Me.RadioButton86.ForeColor = System.Drawing.Color.Black
        Me.RadioButton86.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton86.Name = "RadioButton86"
        Me.RadioButton86.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton86.TabIndex = 8
        Me.RadioButton86.TabStop = True
        Me.RadioButton86.Tag = "K4_2_作話,varchar,1,3"
        Me.RadioButton86.Text = "3.ある"
        Me.RadioButton86.UseVisualStyleBackColor = True
        '
        'RadioButton87
        '
        Me.RadioButton87.AutoSize = True
        Me.RadioButton87.ForeColor = System.Drawing.Color.Black
        Me.RadioButton87.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton87.Name = "RadioButton87"
        Me.RadioButton87.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton87.TabIndex = 6
        Me.RadioButton87.TabStop = True
        Me.RadioButton87.Tag = "K4_2_作話,varchar,1,1"
        Me.RadioButton87.Text = "1.ない"
        Me.RadioButton87.UseVisualStyleBackColor = True
        '
        'RadioButton88
        '
        Me.RadioButton88.AutoSize = True
        Me.RadioButton88.ForeColor = System.Drawing.Color.Black
        Me.RadioButton88.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton88.Name = "RadioButton88"
        Me.RadioButton88.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton88.TabIndex = 7
        Me.RadioButton88.TabStop = True
        Me.RadioButton88.Tag = "K4_2_作話,varchar,1,2"
        Me.RadioButton88.Text = "2.ときどきある"
        Me.RadioButton88.UseVisualStyleBackColor = True
        '
        'txt特記4_2
        '
        Me.txt特記4_2._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_2._hasMaxHeight = False
        Me.txt特記4_2._MyText = ""
        Me.txt特記4_2._ReadOnly = False
        Me.txt特記4_2.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_2.MaxLength = 32767
        Me.txt特記4_2.Name = "txt特記4_2"
        Me.txt特記4_2.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_2.TabIndex = 5
        Me.txt特記4_2.Tag = "K4_2_特記,varchar"
        Me.txt特記4_2.入力行数 = 2
        Me.txt特記4_2.行数 = 3
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(497, 15)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(29, 12)
        Me.Label146.TabIndex = 4
        Me.Label146.Text = "特記"
        '
        'gb4_1
        '
        Me.gb4_1.Controls.Add(Me.RadioButton176)
        Me.gb4_1.Controls.Add(Me.RadioButton177)
        Me.gb4_1.Controls.Add(Me.RadioButton178)
        Me.gb4_1.Controls.Add(Me.txt特記4_1)
        Me.gb4_1.Controls.Add(Me.Label145)
        Me.gb4_1.Location = New System.Drawing.Point(6, 6)
        Me.gb4_1.Name = "gb4_1"
        Me.gb4_1.Size = New System.Drawing.Size(914, 74)
        Me.gb4_1.TabIndex = 5
        Me.gb4_1.TabStop = False
        Me.gb4_1.Text = "4-1.物を盗られたなどと被害的になることについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton176
        '
        Me.RadioButton176.AutoSize = True
        Me.RadioButton176.ForeColor = System.Drawing.Color.Black
        Me.RadioButton176.Location = New System.Drawing.Point(341, 32)
        Me.RadioButton176.Name = "RadioButton176"
        Me.RadioButton176.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton176.TabIndex = 8
        Me.RadioButton176.TabStop = True
        Me.RadioButton176.Tag = "K4_1_被害的,varchar,1,3"
        Me.RadioButton176.Text = "3.ある"
        Me.RadioButton176.UseVisualStyleBackColor = True
        '
        'RadioButton177
        '
        Me.RadioButton177.AutoSize = True
        Me.RadioButton177.ForeColor = System.Drawing.Color.Black
        Me.RadioButton177.Location = New System.Drawing.Point(40, 32)
        Me.RadioButton177.Name = "RadioButton177"
        Me.RadioButton177.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton177.TabIndex = 6
        Me.RadioButton177.TabStop = True
        Me.RadioButton177.Tag = "K4_1_被害的,varchar,1,1"
        Me.RadioButton177.Text = "1.ない"
        Me.RadioButton177.UseVisualStyleBackColor = True
        '
        'RadioButton178
        '
        Me.RadioButton178.AutoSize = True
        Me.RadioButton178.ForeColor = System.Drawing.Color.Black
        Me.RadioButton178.Location = New System.Drawing.Point(172, 32)
        Me.RadioButton178.Name = "RadioButton178"
        Me.RadioButton178.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton178.TabIndex = 7
        Me.RadioButton178.TabStop = True
        Me.RadioButton178.Tag = "K4_1_被害的,varchar,1,2"
        Me.RadioButton178.Text = "2.ときどきある"
        Me.RadioButton178.UseVisualStyleBackColor = True
        '
        'txt特記4_1
        '
        Me.txt特記4_1._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記4_1._hasMaxHeight = False
        Me.txt特記4_1._MyText = ""
        Me.txt特記4_1._ReadOnly = False
        Me.txt特記4_1.Location = New System.Drawing.Point(527, 15)
        Me.txt特記4_1.MaxLength = 32767
        Me.txt特記4_1.Name = "txt特記4_1"
        Me.txt特記4_1.Size = New System.Drawing.Size(381, 48)
        Me.txt特記4_1.TabIndex = 5
        Me.txt特記4_1.Tag = "K4_1_特記,varchar"
        Me.txt特記4_1.入力行数 = 2
        Me.txt特記4_1.行数 = 3
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(497, 15)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(29, 12)
        Me.Label145.TabIndex = 4
        Me.Label145.Text = "特記"
        '
        'TabPage6
        '
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.gb5_6)
        Me.TabPage6.Controls.Add(Me.gb5_5)
        Me.TabPage6.Controls.Add(Me.gb5_4)
        Me.TabPage6.Controls.Add(Me.gb5_3)
        Me.TabPage6.Controls.Add(Me.gb5_2)
        Me.TabPage6.Controls.Add(Me.gb5_1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(948, 327)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "5 社会生活への適応"
        '
        'gb5_6
        '
        Me.gb5_6.Controls.Add(Me.txt特記5_6)
        Me.gb5_6.Controls.Add(Me.RadioButton159)
        Me.gb5_6.Controls.Add(Me.RadioButton160)
        Me.gb5_6.Controls.Add(Me.RadioButton161)
        Me.gb5_6.Controls.Add(Me.RadioButton162)
        Me.gb5_6.Controls.Add(Me.Label166)
    End Sub
End Class
