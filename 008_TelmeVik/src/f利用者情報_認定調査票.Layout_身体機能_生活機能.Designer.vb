Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'txt特記1_12
        '
        Me.txt特記1_12.TabIndex = 6
        Me.txt特記1_12.Tag = "K1_12_特記,varchar"
        Me.txt特記1_12.入力行数 = 2
        Me.txt特記1_12.行数 = 8
        '
        'RadioButton117
        '
        Me.RadioButton117.AutoSize = True
        Me.RadioButton117.ForeColor = System.Drawing.Color.Black
        Me.RadioButton117.Location = New System.Drawing.Point(44, 72)
        Me.RadioButton117.Name = "RadioButton117"
        Me.RadioButton117.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton117.TabIndex = 3
        Me.RadioButton117.TabStop = True
        Me.RadioButton117.Tag = "K1_12_視力,varchar,1,4"
        Me.RadioButton117.Text = "4.ほとんど見えない"
        Me.RadioButton117.UseVisualStyleBackColor = True
        '
        'RadioButton118
        '
        Me.RadioButton118.AutoSize = True
        Me.RadioButton118.ForeColor = System.Drawing.Color.Black
        Me.RadioButton118.Location = New System.Drawing.Point(44, 54)
        Me.RadioButton118.Name = "RadioButton118"
        Me.RadioButton118.Size = New System.Drawing.Size(251, 16)
        Me.RadioButton118.TabIndex = 2
        Me.RadioButton118.TabStop = True
        Me.RadioButton118.Tag = "K1_12_視力,varchar,1,3"
        Me.RadioButton118.Text = "3.目の前に置いた視力確認表の図が見える"
        Me.RadioButton118.UseVisualStyleBackColor = True
        '
        'RadioButton119
        '
        Me.RadioButton119.AutoSize = True
        Me.RadioButton119.ForeColor = System.Drawing.Color.Black
        Me.RadioButton119.Location = New System.Drawing.Point(44, 36)
        Me.RadioButton119.Name = "RadioButton119"
        Me.RadioButton119.Size = New System.Drawing.Size(239, 16)
        Me.RadioButton119.TabIndex = 1
        Me.RadioButton119.TabStop = True
        Me.RadioButton119.Tag = "K1_12_視力,varchar,1,2"
        Me.RadioButton119.Text = "2.約１ｍ離れた視力確認表の図が見える"
        Me.RadioButton119.UseVisualStyleBackColor = True
        '
        'RadioButton120
        '
        Me.RadioButton120.AutoSize = True
        Me.RadioButton120.ForeColor = System.Drawing.Color.Black
        Me.RadioButton120.Location = New System.Drawing.Point(44, 90)
        Me.RadioButton120.Name = "RadioButton120"
        Me.RadioButton120.Size = New System.Drawing.Size(167, 16)
        Me.RadioButton120.TabIndex = 4
        Me.RadioButton120.TabStop = True
        Me.RadioButton120.Tag = "K1_12_視力,varchar,1,5"
        Me.RadioButton120.Text = "5.見えているのか判断不能"
        Me.RadioButton120.UseVisualStyleBackColor = True
        '
        'RadioButton121
        '
        Me.RadioButton121.AutoSize = True
        Me.RadioButton121.ForeColor = System.Drawing.Color.Black
        Me.RadioButton121.Location = New System.Drawing.Point(44, 18)
        Me.RadioButton121.Name = "RadioButton121"
        Me.RadioButton121.Size = New System.Drawing.Size(203, 16)
        Me.RadioButton121.TabIndex = 0
        Me.RadioButton121.TabStop = True
        Me.RadioButton121.Tag = "K1_12_視力,varchar,1,1"
        Me.RadioButton121.Text = "1.普通（日常生活に支障がない）"
        Me.RadioButton121.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(481, 16)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(29, 12)
        Me.Label68.TabIndex = 5
        Me.Label68.Text = "特記"
        '
        'gb1_7
        '
        Me.gb1_7.Controls.Add(Me.txt特記1_7)
        Me.gb1_7.Controls.Add(Me.RadioButton13)
        Me.gb1_7.Controls.Add(Me.RadioButton14)
        Me.gb1_7.Controls.Add(Me.RadioButton15)
        Me.gb1_7.Controls.Add(Me.Label58)
        Me.gb1_7.Location = New System.Drawing.Point(4, 493)
        Me.gb1_7.Name = "gb1_7"
        Me.gb1_7.Size = New System.Drawing.Size(916, 74)
        Me.gb1_7.TabIndex = 9
        Me.gb1_7.TabStop = False
        Me.gb1_7.Text = "1-7.歩行について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記1_7
        '
        Me.txt特記1_7._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_7._hasMaxHeight = False
        Me.txt特記1_7._MyText = ""
        Me.txt特記1_7._ReadOnly = False
        Me.txt特記1_7.Location = New System.Drawing.Point(513, 17)
        Me.txt特記1_7.MaxLength = 32767
        Me.txt特記1_7.Name = "txt特記1_7"
        Me.txt特記1_7.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_7.TabIndex = 4
        Me.txt特記1_7.Tag = "K1_7_特記,varchar"
        Me.txt特記1_7.入力行数 = 2
        Me.txt特記1_7.行数 = 3
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.ForeColor = System.Drawing.Color.Black
        Me.RadioButton13.Location = New System.Drawing.Point(355, 36)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton13.TabIndex = 2
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "K1_7_歩行,varchar,1,3"
        Me.RadioButton13.Text = "3.できない"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton14.Location = New System.Drawing.Point(182, 34)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(167, 16)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "K1_7_歩行,varchar,1,2"
        Me.RadioButton14.Text = "2.何かにつかまればできる"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton15.Location = New System.Drawing.Point(22, 34)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton15.TabIndex = 0
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "K1_7_歩行,varchar,1,1"
        Me.RadioButton15.Text = "1.つかまらないでできる"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(481, 17)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(29, 12)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "特記"
        '
        'gb1_6
        '
        Me.gb1_6.Controls.Add(Me.txt特記1_6)
        Me.gb1_6.Controls.Add(Me.RadioButton10)
        Me.gb1_6.Controls.Add(Me.RadioButton11)
        Me.gb1_6.Controls.Add(Me.RadioButton12)
        Me.gb1_6.Controls.Add(Me.Label59)
        Me.gb1_6.Location = New System.Drawing.Point(6, 412)
        Me.gb1_6.Name = "gb1_6"
        Me.gb1_6.Size = New System.Drawing.Size(916, 74)
        Me.gb1_6.TabIndex = 8
        Me.gb1_6.TabStop = False
        Me.gb1_6.Text = "1-6.両足での立位保持について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記1_6
        '
        Me.txt特記1_6._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_6._hasMaxHeight = False
        Me.txt特記1_6._MyText = ""
        Me.txt特記1_6._ReadOnly = False
        Me.txt特記1_6.Location = New System.Drawing.Point(511, 17)
        Me.txt特記1_6.MaxLength = 32767
        Me.txt特記1_6.Name = "txt特記1_6"
        Me.txt特記1_6.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_6.TabIndex = 4
        Me.txt特記1_6.Tag = "K1_6_特記,varchar"
        Me.txt特記1_6.入力行数 = 2
        Me.txt特記1_6.行数 = 3
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton10.Location = New System.Drawing.Point(353, 35)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton10.TabIndex = 2
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "K1_6_両足での立位,varchar,1,3"
        Me.RadioButton10.Text = "3.できない"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton11.Location = New System.Drawing.Point(180, 35)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(167, 16)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "K1_6_両足での立位,varchar,1,2"
        Me.RadioButton11.Text = "2.何か支えがあればできる"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.ForeColor = System.Drawing.Color.Black
        Me.RadioButton12.Location = New System.Drawing.Point(20, 35)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "K1_6_両足での立位,varchar,1,1"
        Me.RadioButton12.Text = "1.支えなしでできる"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(481, 17)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 12)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "特記"
        '
        'gb1_5
        '
        Me.gb1_5.Controls.Add(Me.txt特記1_5)
        Me.gb1_5.Controls.Add(Me.RadioButton22)
        Me.gb1_5.Controls.Add(Me.RadioButton7)
        Me.gb1_5.Controls.Add(Me.RadioButton8)
        Me.gb1_5.Controls.Add(Me.RadioButton9)
        Me.gb1_5.Controls.Add(Me.Label60)
        Me.gb1_5.Location = New System.Drawing.Point(6, 330)
        Me.gb1_5.Name = "gb1_5"
        Me.gb1_5.Size = New System.Drawing.Size(916, 74)
        Me.gb1_5.TabIndex = 7
        Me.gb1_5.TabStop = False
        Me.gb1_5.Text = "1-5.座位保持について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記1_5
        '
        Me.txt特記1_5._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_5._hasMaxHeight = False
        Me.txt特記1_5._MyText = ""
        Me.txt特記1_5._ReadOnly = False
        Me.txt特記1_5.Location = New System.Drawing.Point(511, 15)
        Me.txt特記1_5.MaxLength = 32767
        Me.txt特記1_5.Name = "txt特記1_5"
        Me.txt特記1_5.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_5.TabIndex = 5
        Me.txt特記1_5.Tag = "K1_5_特記,varchar"
        Me.txt特記1_5.入力行数 = 2
        Me.txt特記1_5.行数 = 3
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.ForeColor = System.Drawing.Color.Black
        Me.RadioButton22.Location = New System.Drawing.Point(193, 47)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton22.TabIndex = 3
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "K1_5_座位保持,varchar,1,4"
        Me.RadioButton22.Text = "4.できない"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton7.Location = New System.Drawing.Point(20, 47)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(167, 16)
        Me.RadioButton7.TabIndex = 2
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "K1_5_座位保持,varchar,1,3"
        Me.RadioButton7.Text = "3.支えてもらえればできる"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton8.Location = New System.Drawing.Point(193, 25)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(179, 16)
        Me.RadioButton8.TabIndex = 1
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "K1_5_座位保持,varchar,1,2"
        Me.RadioButton8.Text = "2.自分の手で支えればできる"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(20, 25)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "K1_5_座位保持,varchar,1,1"
        Me.RadioButton9.Text = "1.できる"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(481, 17)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 12)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "特記"
        '
        'gb1_4
        '
        Me.gb1_4.Controls.Add(Me.txt特記1_4)
        Me.gb1_4.Controls.Add(Me.RadioButton4)
        Me.gb1_4.Controls.Add(Me.RadioButton5)
        Me.gb1_4.Controls.Add(Me.RadioButton6)
        Me.gb1_4.Controls.Add(Me.Label61)
        Me.gb1_4.Location = New System.Drawing.Point(6, 248)
        Me.gb1_4.Name = "gb1_4"
        Me.gb1_4.Size = New System.Drawing.Size(916, 74)
        Me.gb1_4.TabIndex = 6
        Me.gb1_4.TabStop = False
        Me.gb1_4.Text = "1-4.起き上がりについて、あてはまるものを一つだけ選んでください。"
        '
        'txt特記1_4
        '
        Me.txt特記1_4._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_4._hasMaxHeight = False
        Me.txt特記1_4._MyText = ""
        Me.txt特記1_4._ReadOnly = False
        Me.txt特記1_4.Location = New System.Drawing.Point(511, 17)
        Me.txt特記1_4.MaxLength = 32767
        Me.txt特記1_4.Name = "txt特記1_4"
        Me.txt特記1_4.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_4.TabIndex = 4
        Me.txt特記1_4.Tag = "K1_4_特記,varchar"
        Me.txt特記1_4.入力行数 = 2
        Me.txt特記1_4.行数 = 3
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(353, 35)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "K1_4_起きあがり,varchar,1,3"
        Me.RadioButton4.Text = "3.できない"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Location = New System.Drawing.Point(180, 35)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(167, 16)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "K1_4_起きあがり,varchar,1,2"
        Me.RadioButton5.Text = "2.何かにつかまればできる"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton6.Location = New System.Drawing.Point(20, 35)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "K1_4_起きあがり,varchar,1,1"
        Me.RadioButton6.Text = "1.つかまらないでできる"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(481, 17)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(29, 12)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "特記"
        '
        'gb1_3
        '
        Me.gb1_3.Controls.Add(Me.txt特記1_3)
        Me.gb1_3.Controls.Add(Me.RadioButton3)
        Me.gb1_3.Controls.Add(Me.RadioButton25)
        Me.gb1_3.Controls.Add(Me.RadioButton26)
        Me.gb1_3.Controls.Add(Me.Label62)
        Me.gb1_3.Location = New System.Drawing.Point(6, 166)
        Me.gb1_3.Name = "gb1_3"
        Me.gb1_3.Size = New System.Drawing.Size(916, 74)
        Me.gb1_3.TabIndex = 5
        Me.gb1_3.TabStop = False
        Me.gb1_3.Text = "1-3.寝返りについて、あてはまるものを一つだけ選んでください。"
        '
        'txt特記1_3
        '
        Me.txt特記1_3._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_3._hasMaxHeight = False
        Me.txt特記1_3._MyText = ""
        Me.txt特記1_3._ReadOnly = False
        Me.txt特記1_3.Location = New System.Drawing.Point(511, 16)
        Me.txt特記1_3.MaxLength = 32767
        Me.txt特記1_3.Name = "txt特記1_3"
        Me.txt特記1_3.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_3.TabIndex = 4
        Me.txt特記1_3.Tag = "K1_3_特記,varchar"
        Me.txt特記1_3.入力行数 = 2
        Me.txt特記1_3.行数 = 3
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(353, 34)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "K1_3_寝返り,varchar,1,3"
        Me.RadioButton3.Text = "3.できない"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.ForeColor = System.Drawing.Color.Black
        Me.RadioButton25.Location = New System.Drawing.Point(180, 34)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(167, 16)
        Me.RadioButton25.TabIndex = 1
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "K1_3_寝返り,varchar,1,2"
        Me.RadioButton25.Text = "2.何かにつかまればできる"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.ForeColor = System.Drawing.Color.Black
        Me.RadioButton26.Location = New System.Drawing.Point(20, 34)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "K1_3_寝返り,varchar,1,1"
        Me.RadioButton26.Text = "1.つかまらないでできる"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(481, 16)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(29, 12)
        Me.Label62.TabIndex = 3
        Me.Label62.Text = "特記"
        '
        'gb1_2
        '
        Me.gb1_2.Controls.Add(Me.txt特記1_2)
        Me.gb1_2.Controls.Add(Me.chk1_2_5)
        Me.gb1_2.Controls.Add(Me.Label56)
        Me.gb1_2.Controls.Add(Me.chk1_2_4)
        Me.gb1_2.Controls.Add(Me.chk1_2_3)
        Me.gb1_2.Controls.Add(Me.chk1_2_2)
        Me.gb1_2.Controls.Add(Me.chk1_2_なし)
        Me.gb1_2.Location = New System.Drawing.Point(6, 86)
        Me.gb1_2.Name = "gb1_2"
        Me.gb1_2.Size = New System.Drawing.Size(916, 74)
        Me.gb1_2.TabIndex = 3
        Me.gb1_2.TabStop = False
        Me.gb1_2.Text = "1-2.拘縮の有無について、あてはまるものをすべてにチェックしてください。（複数回答可）"
        '
        'txt特記1_2
        '
        Me.txt特記1_2._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_2._hasMaxHeight = False
        Me.txt特記1_2._MyText = ""
        Me.txt特記1_2._ReadOnly = False
        Me.txt特記1_2.Location = New System.Drawing.Point(511, 17)
        Me.txt特記1_2.MaxLength = 32767
        Me.txt特記1_2.Name = "txt特記1_2"
        Me.txt特記1_2.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_2.TabIndex = 8
        Me.txt特記1_2.Tag = "K1_2_特記,varchar"
        Me.txt特記1_2.入力行数 = 2
        Me.txt特記1_2.行数 = 3
        '
        'chk1_2_5
        '
        Me.chk1_2_5.AutoSize = True
        Me.chk1_2_5.ForeColor = System.Drawing.Color.Black
        Me.chk1_2_5.Location = New System.Drawing.Point(242, 43)
        Me.chk1_2_5.Name = "chk1_2_5"
        Me.chk1_2_5.Size = New System.Drawing.Size(156, 16)
        Me.chk1_2_5.TabIndex = 6
        Me.chk1_2_5.Tag = "K1_2_拘縮_5_その他"
        Me.chk1_2_5.Text = "5.その他（四肢の欠損）"
        Me.chk1_2_5.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(481, 17)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 12)
        Me.Label56.TabIndex = 7
        Me.Label56.Text = "特記"
        '
        'chk1_2_4
        '
        Me.chk1_2_4.AutoSize = True
        Me.chk1_2_4.ForeColor = System.Drawing.Color.Black
        Me.chk1_2_4.Location = New System.Drawing.Point(168, 43)
        Me.chk1_2_4.Name = "chk1_2_4"
        Me.chk1_2_4.Size = New System.Drawing.Size(72, 16)
        Me.chk1_2_4.TabIndex = 4
        Me.chk1_2_4.Tag = "K1_2_拘縮_4_膝関節"
        Me.chk1_2_4.Text = "4.膝関節"
        Me.chk1_2_4.UseVisualStyleBackColor = True
        '
        'chk1_2_3
        '
        Me.chk1_2_3.AutoSize = True
        Me.chk1_2_3.ForeColor = System.Drawing.Color.Black
        Me.chk1_2_3.Location = New System.Drawing.Point(94, 43)
        Me.chk1_2_3.Name = "chk1_2_3"
        Me.chk1_2_3.Size = New System.Drawing.Size(72, 16)
        Me.chk1_2_3.TabIndex = 3
        Me.chk1_2_3.Tag = "K1_2_拘縮_3_股関節"
        Me.chk1_2_3.Text = "3.股関節"
        Me.chk1_2_3.UseVisualStyleBackColor = True
        '
        'chk1_2_2
        '
        Me.chk1_2_2.AutoSize = True
        Me.chk1_2_2.ForeColor = System.Drawing.Color.Black
        Me.chk1_2_2.Location = New System.Drawing.Point(20, 43)
        Me.chk1_2_2.Name = "chk1_2_2"
        Me.chk1_2_2.Size = New System.Drawing.Size(72, 16)
        Me.chk1_2_2.TabIndex = 1
        Me.chk1_2_2.Tag = "K1_2_拘縮_2_肩関節"
        Me.chk1_2_2.Text = "2.肩関節"
        Me.chk1_2_2.UseVisualStyleBackColor = True
        '
        'chk1_2_なし
        '
        Me.chk1_2_なし.AutoSize = True
        Me.chk1_2_なし.ForeColor = System.Drawing.Color.Black
        Me.chk1_2_なし.Location = New System.Drawing.Point(20, 21)
        Me.chk1_2_なし.Name = "chk1_2_なし"
        Me.chk1_2_なし.Size = New System.Drawing.Size(60, 16)
        Me.chk1_2_なし.TabIndex = 0
        Me.chk1_2_なし.Tag = "K1_2_拘縮_1_ない"
        Me.chk1_2_なし.Text = "1.ない"
        Me.chk1_2_なし.UseVisualStyleBackColor = True
        '
        'gb1_1
        '
        Me.gb1_1.Controls.Add(Me.txt特記1_1)
        Me.gb1_1.Controls.Add(Me.Label57)
        Me.gb1_1.Controls.Add(Me.chk1_1_6)
        Me.gb1_1.Controls.Add(Me.chk1_1_5)
        Me.gb1_1.Controls.Add(Me.chk1_1_4)
        Me.gb1_1.Controls.Add(Me.chk1_1_3)
        Me.gb1_1.Controls.Add(Me.chk1_1_2)
        Me.gb1_1.Controls.Add(Me.chk1_1_なし)
        Me.gb1_1.Location = New System.Drawing.Point(6, 6)
        Me.gb1_1.Name = "gb1_1"
        Me.gb1_1.Size = New System.Drawing.Size(916, 74)
        Me.gb1_1.TabIndex = 2
        Me.gb1_1.TabStop = False
        Me.gb1_1.Text = "1-1.麻痺等の有無について、あてはまるものをすべてにチェックしてください。（複数回答可）"
        '
        'txt特記1_1
        '
        Me.txt特記1_1._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_1._hasMaxHeight = False
        Me.txt特記1_1._MyText = ""
        Me.txt特記1_1._ReadOnly = False
        Me.txt特記1_1.Location = New System.Drawing.Point(511, 15)
        Me.txt特記1_1.MaxLength = 32767
        Me.txt特記1_1.Name = "txt特記1_1"
        Me.txt特記1_1.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_1.TabIndex = 7
        Me.txt特記1_1.Tag = "K1_1_特記,varchar"
        Me.txt特記1_1.入力行数 = 2
        Me.txt特記1_1.行数 = 3
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(481, 16)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(29, 12)
        Me.Label57.TabIndex = 6
        Me.Label57.Text = "特記"
        '
        'chk1_1_6
        '
        Me.chk1_1_6.AutoSize = True
        Me.chk1_1_6.ForeColor = System.Drawing.Color.Black
        Me.chk1_1_6.Location = New System.Drawing.Point(315, 43)
        Me.chk1_1_6.Name = "chk1_1_6"
        Me.chk1_1_6.Size = New System.Drawing.Size(156, 16)
        Me.chk1_1_6.TabIndex = 5
        Me.chk1_1_6.Tag = "K1_1_麻痺_6_その他"
        Me.chk1_1_6.Text = "6.その他（四肢の欠損）"
        Me.chk1_1_6.UseVisualStyleBackColor = True
        '
        'chk1_1_5
        '
        Me.chk1_1_5.AutoSize = True
        Me.chk1_1_5.ForeColor = System.Drawing.Color.Black
        Me.chk1_1_5.Location = New System.Drawing.Point(242, 43)
        Me.chk1_1_5.Name = "chk1_1_5"
        Me.chk1_1_5.Size = New System.Drawing.Size(72, 16)
        Me.chk1_1_5.TabIndex = 4
        Me.chk1_1_5.Tag = "K1_1_麻痺_5_右下肢"
        Me.chk1_1_5.Text = "5.右下肢"
        Me.chk1_1_5.UseVisualStyleBackColor = True
        '
        'chk1_1_4
        '
        Me.chk1_1_4.AutoSize = True
        Me.chk1_1_4.ForeColor = System.Drawing.Color.Black
        Me.chk1_1_4.Location = New System.Drawing.Point(168, 43)
        Me.chk1_1_4.Name = "chk1_1_4"
        Me.chk1_1_4.Size = New System.Drawing.Size(72, 16)
        Me.chk1_1_4.TabIndex = 3
        Me.chk1_1_4.Tag = "K1_1_麻痺_4_左下肢"
        Me.chk1_1_4.Text = "4.左下肢"
        Me.chk1_1_4.UseVisualStyleBackColor = True
        '
        'chk1_1_3
        '
        Me.chk1_1_3.AutoSize = True
        Me.chk1_1_3.ForeColor = System.Drawing.Color.Black
        Me.chk1_1_3.Location = New System.Drawing.Point(94, 43)
        Me.chk1_1_3.Name = "chk1_1_3"
        Me.chk1_1_3.Size = New System.Drawing.Size(72, 16)
        Me.chk1_1_3.TabIndex = 2
        Me.chk1_1_3.Tag = "K1_1_麻痺_3_右上肢"
        Me.chk1_1_3.Text = "3.右上肢"
        Me.chk1_1_3.UseVisualStyleBackColor = True
        '
        'chk1_1_2
        '
        Me.chk1_1_2.AutoSize = True
        Me.chk1_1_2.ForeColor = System.Drawing.Color.Black
        Me.chk1_1_2.Location = New System.Drawing.Point(20, 43)
        Me.chk1_1_2.Name = "chk1_1_2"
        Me.chk1_1_2.Size = New System.Drawing.Size(72, 16)
        Me.chk1_1_2.TabIndex = 1
        Me.chk1_1_2.Tag = "K1_1_麻痺_2_左上肢"
        Me.chk1_1_2.Text = "2.左上肢"
        Me.chk1_1_2.UseVisualStyleBackColor = True
        '
        'chk1_1_なし
        '
        Me.chk1_1_なし.AutoSize = True
        Me.chk1_1_なし.ForeColor = System.Drawing.Color.Black
        Me.chk1_1_なし.Location = New System.Drawing.Point(20, 21)
        Me.chk1_1_なし.Name = "chk1_1_なし"
        Me.chk1_1_なし.Size = New System.Drawing.Size(60, 16)
        Me.chk1_1_なし.TabIndex = 0
        Me.chk1_1_なし.Tag = "K1_1_麻痺_1_ない"
        Me.chk1_1_なし.Text = "1.ない"
        Me.chk1_1_なし.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.gb2_12)
        Me.TabPage3.Controls.Add(Me.gb2_11)
        Me.TabPage3.Controls.Add(Me.gb2_10)
        Me.TabPage3.Controls.Add(Me.gb2_7)
        Me.TabPage3.Controls.Add(Me.gb2_6)
        Me.TabPage3.Controls.Add(Me.gb2_9)
        Me.TabPage3.Controls.Add(Me.gb2_5)
        Me.TabPage3.Controls.Add(Me.gb2_4)
        Me.TabPage3.Controls.Add(Me.gb2_8)
        Me.TabPage3.Controls.Add(Me.gb2_3)
        Me.TabPage3.Controls.Add(Me.gb2_2)
        Me.TabPage3.Controls.Add(Me.gb2_1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(948, 327)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "2 生活機能"
        '
        'gb2_12
        '
        Me.gb2_12.Controls.Add(Me.txt特記2_12)
        Me.gb2_12.Controls.Add(Me.Label148)
        Me.gb2_12.Controls.Add(Me.RadioButton181)
        Me.gb2_12.Controls.Add(Me.RadioButton182)
        Me.gb2_12.Controls.Add(Me.RadioButton183)
        Me.gb2_12.Location = New System.Drawing.Point(6, 898)
        Me.gb2_12.Name = "gb2_12"
        Me.gb2_12.Size = New System.Drawing.Size(916, 73)
        Me.gb2_12.TabIndex = 24
        Me.gb2_12.TabStop = False
        Me.gb2_12.Text = "2-12.外出頻度について、あてはまるものを選んでください。"
        '
        'txt特記2_12
        '
        Me.txt特記2_12._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_12._hasMaxHeight = False
        Me.txt特記2_12._MyText = ""
        Me.txt特記2_12._ReadOnly = False
        Me.txt特記2_12.Location = New System.Drawing.Point(513, 15)
        Me.txt特記2_12.MaxLength = 32767
        Me.txt特記2_12.Name = "txt特記2_12"
        Me.txt特記2_12.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_12.TabIndex = 4
        Me.txt特記2_12.Tag = "K2_12_特記,varchar"
        Me.txt特記2_12.入力行数 = 2
        Me.txt特記2_12.行数 = 3
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(475, 15)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(29, 12)
        Me.Label148.TabIndex = 3
        Me.Label148.Text = "特記"
        '
        'RadioButton181
        '
        Me.RadioButton181.AutoSize = True
        Me.RadioButton181.ForeColor = System.Drawing.Color.Black
        Me.RadioButton181.Location = New System.Drawing.Point(326, 27)
        Me.RadioButton181.Name = "RadioButton181"
        Me.RadioButton181.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton181.TabIndex = 2
        Me.RadioButton181.TabStop = True
        Me.RadioButton181.Tag = "K2_12_外出頻度,varchar,1,3"
        Me.RadioButton181.Text = "3.月１回未満"
        Me.RadioButton181.UseVisualStyleBackColor = True
        '
        'RadioButton182
        '
        Me.RadioButton182.AutoSize = True
        Me.RadioButton182.ForeColor = System.Drawing.Color.Black
        Me.RadioButton182.Location = New System.Drawing.Point(168, 27)
        Me.RadioButton182.Name = "RadioButton182"
        Me.RadioButton182.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton182.TabIndex = 1
        Me.RadioButton182.TabStop = True
        Me.RadioButton182.Tag = "K2_12_外出頻度,varchar,1,2"
        Me.RadioButton182.Text = "2.月１回以上"
        Me.RadioButton182.UseVisualStyleBackColor = True
        '
        'RadioButton183
        '
        Me.RadioButton183.AutoSize = True
        Me.RadioButton183.ForeColor = System.Drawing.Color.Black
        Me.RadioButton183.Location = New System.Drawing.Point(25, 27)
        Me.RadioButton183.Name = "RadioButton183"
        Me.RadioButton183.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton183.TabIndex = 0
        Me.RadioButton183.TabStop = True
        Me.RadioButton183.Tag = "K2_12_外出頻度,varchar,1,1"
        Me.RadioButton183.Text = "1.週１回以上"
        Me.RadioButton183.UseVisualStyleBackColor = True
        '
        'gb2_11
        '
        Me.gb2_11.Controls.Add(Me.RadioButton211)
        Me.gb2_11.Controls.Add(Me.txt特記2_11)
        Me.gb2_11.Controls.Add(Me.RadioButton67)
        Me.gb2_11.Controls.Add(Me.RadioButton68)
        Me.gb2_11.Controls.Add(Me.RadioButton69)
        Me.gb2_11.Controls.Add(Me.Label82)
        Me.gb2_11.Location = New System.Drawing.Point(6, 815)
        Me.gb2_11.Name = "gb2_11"
        Me.gb2_11.Size = New System.Drawing.Size(916, 74)
        Me.gb2_11.TabIndex = 23
        Me.gb2_11.TabStop = False
        Me.gb2_11.Text = "2-11.ズボン等の着脱について、あてはまるものを選んでください。"
        '
        'RadioButton211
        '
        Me.RadioButton211.AutoSize = True
        Me.RadioButton211.ForeColor = System.Drawing.Color.Black
        Me.RadioButton211.Location = New System.Drawing.Point(277, 41)
        Me.RadioButton211.Name = "RadioButton211"
        Me.RadioButton211.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton211.TabIndex = 6
        Me.RadioButton211.TabStop = True
        Me.RadioButton211.Tag = "K2_11_ズボン等の着脱,varchar,1,3"
        Me.RadioButton211.Text = "3.一部介助"
        Me.RadioButton211.UseVisualStyleBackColor = True
        '
        'txt特記2_11
        '
        Me.txt特記2_11._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_11._hasMaxHeight = False
        Me.txt特記2_11._MyText = ""
        Me.txt特記2_11._ReadOnly = False
        Me.txt特記2_11.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_11.MaxLength = 32767
        Me.txt特記2_11.Name = "txt特記2_11"
        Me.txt特記2_11.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_11.TabIndex = 5
        Me.txt特記2_11.Tag = "K2_11_特記,varchar"
        Me.txt特記2_11.入力行数 = 2
        Me.txt特記2_11.行数 = 3
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.ForeColor = System.Drawing.Color.Black
        Me.RadioButton67.Location = New System.Drawing.Point(380, 41)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton67.TabIndex = 2
        Me.RadioButton67.TabStop = True
        Me.RadioButton67.Tag = "K2_11_ズボン等の着脱,varchar,1,4"
        Me.RadioButton67.Text = "4.全介助"
        Me.RadioButton67.UseVisualStyleBackColor = True
        '
        'RadioButton68
        '
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.ForeColor = System.Drawing.Color.Black
        Me.RadioButton68.Location = New System.Drawing.Point(168, 41)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton68.TabIndex = 1
        Me.RadioButton68.TabStop = True
        Me.RadioButton68.Tag = "K2_11_ズボン等の着脱,varchar,1,2"
        Me.RadioButton68.Text = "2.見守り等"
        Me.RadioButton68.UseVisualStyleBackColor = True
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.ForeColor = System.Drawing.Color.Black
        Me.RadioButton69.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton69.TabIndex = 0
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Tag = "K2_11_ズボン等の着脱,varchar,1,1"
        Me.RadioButton69.Text = "1.介助されていない"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(481, 17)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(29, 12)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "特記"
        '
        'gb2_10
        '
        Me.gb2_10.Controls.Add(Me.RadioButton212)
        Me.gb2_10.Controls.Add(Me.txt特記2_10)
        Me.gb2_10.Controls.Add(Me.RadioButton64)
        Me.gb2_10.Controls.Add(Me.RadioButton65)
        Me.gb2_10.Controls.Add(Me.RadioButton66)
        Me.gb2_10.Controls.Add(Me.Label80)
        Me.gb2_10.Location = New System.Drawing.Point(6, 732)
        Me.gb2_10.Name = "gb2_10"
        Me.gb2_10.Size = New System.Drawing.Size(916, 74)
        Me.gb2_10.TabIndex = 22
        Me.gb2_10.TabStop = False
        Me.gb2_10.Text = "2-10.上着の着脱について、あてはまるものを選んでください。"
        '
        'RadioButton212
        '
        Me.RadioButton212.AutoSize = True
        Me.RadioButton212.ForeColor = System.Drawing.Color.Black
        Me.RadioButton212.Location = New System.Drawing.Point(277, 41)
        Me.RadioButton212.Name = "RadioButton212"
        Me.RadioButton212.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton212.TabIndex = 7
        Me.RadioButton212.TabStop = True
        Me.RadioButton212.Tag = "K2_10_上衣の着脱,varchar,1,3"
        Me.RadioButton212.Text = "3.一部介助"
        Me.RadioButton212.UseVisualStyleBackColor = True
        '
        'txt特記2_10
        '
        Me.txt特記2_10._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_10._hasMaxHeight = False
        Me.txt特記2_10._MyText = ""
        Me.txt特記2_10._ReadOnly = False
        Me.txt特記2_10.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_10.MaxLength = 32767
        Me.txt特記2_10.Name = "txt特記2_10"
        Me.txt特記2_10.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_10.TabIndex = 5
        Me.txt特記2_10.Tag = "K2_10_特記,varchar"
        Me.txt特記2_10.入力行数 = 2
        Me.txt特記2_10.行数 = 3
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.ForeColor = System.Drawing.Color.Black
        Me.RadioButton64.Location = New System.Drawing.Point(380, 41)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton64.TabIndex = 2
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Tag = "K2_10_上衣の着脱,varchar,1,4"
        Me.RadioButton64.Text = "4.全介助"
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'RadioButton65
        '
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.ForeColor = System.Drawing.Color.Black
        Me.RadioButton65.Location = New System.Drawing.Point(168, 41)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton65.TabIndex = 1
        Me.RadioButton65.TabStop = True
        Me.RadioButton65.Tag = "K2_10_上衣の着脱,varchar,1,2"
        Me.RadioButton65.Text = "2.見守り等"
        Me.RadioButton65.UseVisualStyleBackColor = True
        '
        'RadioButton66
        '
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.ForeColor = System.Drawing.Color.Black
        Me.RadioButton66.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton66.TabIndex = 0
        Me.RadioButton66.TabStop = True
        Me.RadioButton66.Tag = "K2_10_上衣の着脱,varchar,1,1"
        Me.RadioButton66.Text = "1.介助されていない"
        Me.RadioButton66.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(481, 17)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(29, 12)
        Me.Label80.TabIndex = 4
        Me.Label80.Text = "特記"
        '
        'gb2_7
        '
        Me.gb2_7.Controls.Add(Me.txt特記2_7)
        Me.gb2_7.Controls.Add(Me.RadioButton38)
        Me.gb2_7.Controls.Add(Me.RadioButton46)
        Me.gb2_7.Controls.Add(Me.RadioButton47)
        Me.gb2_7.Controls.Add(Me.Label76)
        Me.gb2_7.Location = New System.Drawing.Point(6, 492)
        Me.gb2_7.Name = "gb2_7"
        Me.gb2_7.Size = New System.Drawing.Size(916, 74)
        Me.gb2_7.TabIndex = 16
        Me.gb2_7.TabStop = False
        Me.gb2_7.Text = "2-7.口腔清潔について、あてはまるものを選んでください。"
        '
        'txt特記2_7
        '
        Me.txt特記2_7._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_7._hasMaxHeight = False
        Me.txt特記2_7._MyText = ""
        Me.txt特記2_7._ReadOnly = False
        Me.txt特記2_7.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_7.MaxLength = 32767
        Me.txt特記2_7.Name = "txt特記2_7"
        Me.txt特記2_7.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_7.TabIndex = 5
        Me.txt特記2_7.Tag = "K2_7_特記,varchar"
        Me.txt特記2_7.入力行数 = 2
        Me.txt特記2_7.行数 = 3
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.ForeColor = System.Drawing.Color.Black
        Me.RadioButton38.Location = New System.Drawing.Point(326, 41)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton38.TabIndex = 2
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "K2_7_口腔清潔,varchar,1,3"
        Me.RadioButton38.Text = "3.全介助"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.ForeColor = System.Drawing.Color.Black
        Me.RadioButton46.Location = New System.Drawing.Point(172, 41)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton46.TabIndex = 1
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "K2_7_口腔清潔,varchar,1,2"
        Me.RadioButton46.Text = "2.一部介助"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.ForeColor = System.Drawing.Color.Black
        Me.RadioButton47.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton47.TabIndex = 0
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "K2_7_口腔清潔,varchar,1,1"
        Me.RadioButton47.Text = "1.介助されていない"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(481, 17)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 12)
        Me.Label76.TabIndex = 4
        Me.Label76.Text = "特記"
        '
        'gb2_6
        '
        Me.gb2_6.Controls.Add(Me.txt特記2_6)
        Me.gb2_6.Controls.Add(Me.RadioButton30)
        Me.gb2_6.Controls.Add(Me.RadioButton31)
        Me.gb2_6.Controls.Add(Me.RadioButton32)
        Me.gb2_6.Controls.Add(Me.RadioButton33)
        Me.gb2_6.Controls.Add(Me.Label72)
        Me.gb2_6.Location = New System.Drawing.Point(6, 411)
        Me.gb2_6.Name = "gb2_6"
        Me.gb2_6.Size = New System.Drawing.Size(916, 74)
        Me.gb2_6.TabIndex = 12
        Me.gb2_6.TabStop = False
        Me.gb2_6.Text = "2-6.排便について、あてはまる番号を一つだけ選んでください。"
        '
        'txt特記2_6
        '
        Me.txt特記2_6._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_6._hasMaxHeight = False
        Me.txt特記2_6._MyText = ""
        Me.txt特記2_6._ReadOnly = False
        Me.txt特記2_6.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_6.MaxLength = 32767
        Me.txt特記2_6.Name = "txt特記2_6"
        Me.txt特記2_6.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_6.TabIndex = 5
        Me.txt特記2_6.Tag = "K2_6_特記,varchar"
        Me.txt特記2_6.入力行数 = 2
        Me.txt特記2_6.行数 = 3
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.ForeColor = System.Drawing.Color.Black
        Me.RadioButton30.Location = New System.Drawing.Point(351, 41)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton30.TabIndex = 3
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "K2_6_排便,varchar,1,4"
        Me.RadioButton30.Text = "4.全介助"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.ForeColor = System.Drawing.Color.Black
        Me.RadioButton31.Location = New System.Drawing.Point(252, 41)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton31.TabIndex = 2
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "K2_6_排便,varchar,1,3"
        Me.RadioButton31.Text = "3.一部介助"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.ForeColor = System.Drawing.Color.Black
        Me.RadioButton32.Location = New System.Drawing.Point(159, 41)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton32.TabIndex = 1
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "K2_6_排便,varchar,1,2"
        Me.RadioButton32.Text = "2.見守り等"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.ForeColor = System.Drawing.Color.Black
        Me.RadioButton33.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton33.TabIndex = 0
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "K2_6_排便,varchar,1,1"
        Me.RadioButton33.Text = "1.介助されていない"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(481, 17)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(29, 12)
        Me.Label72.TabIndex = 4
        Me.Label72.Text = "特記"
        '
        'gb2_9
        '
        Me.gb2_9.Controls.Add(Me.txt特記2_9)
        Me.gb2_9.Controls.Add(Me.RadioButton61)
        Me.gb2_9.Controls.Add(Me.RadioButton62)
        Me.gb2_9.Controls.Add(Me.RadioButton63)
        Me.gb2_9.Controls.Add(Me.Label79)
        Me.gb2_9.Location = New System.Drawing.Point(6, 652)
        Me.gb2_9.Name = "gb2_9"
        Me.gb2_9.Size = New System.Drawing.Size(916, 74)
        Me.gb2_9.TabIndex = 21
        Me.gb2_9.TabStop = False
        Me.gb2_9.Text = "2-9.整髪について、あてはまるものを選んでください。"
        '
        'txt特記2_9
        '
        Me.txt特記2_9._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_9._hasMaxHeight = False
        Me.txt特記2_9._MyText = ""
        Me.txt特記2_9._ReadOnly = False
        Me.txt特記2_9.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_9.MaxLength = 32767
        Me.txt特記2_9.Name = "txt特記2_9"
        Me.txt特記2_9.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_9.TabIndex = 5
        Me.txt特記2_9.Tag = "K2_9_特記,varchar"
        Me.txt特記2_9.入力行数 = 2
        Me.txt特記2_9.行数 = 3
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.ForeColor = System.Drawing.Color.Black
        Me.RadioButton61.Location = New System.Drawing.Point(326, 41)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton61.TabIndex = 2
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Tag = "K2_9_整髪,varchar,1,3"
        Me.RadioButton61.Text = "3.全介助"
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.ForeColor = System.Drawing.Color.Black
        Me.RadioButton62.Location = New System.Drawing.Point(168, 41)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton62.TabIndex = 1
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Tag = "K2_9_整髪,varchar,1,2"
        Me.RadioButton62.Text = "2.一部介助"
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.ForeColor = System.Drawing.Color.Black
        Me.RadioButton63.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton63.TabIndex = 0
        Me.RadioButton63.TabStop = True
    End Sub

End Class
