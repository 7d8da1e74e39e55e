Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'RadioButton63
        '
        Me.RadioButton63.Tag = "K2_9_整髪,varchar,1,1"
        Me.RadioButton63.Text = "1.介助されていない"
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(481, 17)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(29, 12)
        Me.Label79.TabIndex = 4
        Me.Label79.Text = "特記"
        '
        'gb2_5
        '
        Me.gb2_5.Controls.Add(Me.txt特記2_5)
        Me.gb2_5.Controls.Add(Me.RadioButton34)
        Me.gb2_5.Controls.Add(Me.RadioButton35)
        Me.gb2_5.Controls.Add(Me.RadioButton36)
        Me.gb2_5.Controls.Add(Me.RadioButton37)
        Me.gb2_5.Controls.Add(Me.Label73)
        Me.gb2_5.Location = New System.Drawing.Point(6, 331)
        Me.gb2_5.Name = "gb2_5"
        Me.gb2_5.Size = New System.Drawing.Size(916, 74)
        Me.gb2_5.TabIndex = 11
        Me.gb2_5.TabStop = False
        Me.gb2_5.Text = "2-5.排尿について、あてはまる番号を一つだけ選んでください。"
        '
        'txt特記2_5
        '
        Me.txt特記2_5._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_5._hasMaxHeight = False
        Me.txt特記2_5._MyText = ""
        Me.txt特記2_5._ReadOnly = False
        Me.txt特記2_5.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_5.MaxLength = 32767
        Me.txt特記2_5.Name = "txt特記2_5"
        Me.txt特記2_5.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_5.TabIndex = 5
        Me.txt特記2_5.Tag = "K2_5_特記,varchar"
        Me.txt特記2_5.入力行数 = 2
        Me.txt特記2_5.行数 = 3
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.ForeColor = System.Drawing.Color.Black
        Me.RadioButton34.Location = New System.Drawing.Point(351, 41)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton34.TabIndex = 3
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "K2_5_排尿,varchar,1,4"
        Me.RadioButton34.Text = "4.全介助"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.ForeColor = System.Drawing.Color.Black
        Me.RadioButton35.Location = New System.Drawing.Point(252, 41)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton35.TabIndex = 2
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "K2_5_排尿,varchar,1,3"
        Me.RadioButton35.Text = "3.一部介助"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.ForeColor = System.Drawing.Color.Black
        Me.RadioButton36.Location = New System.Drawing.Point(159, 41)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton36.TabIndex = 1
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "K2_5_排尿,varchar,1,2"
        Me.RadioButton36.Text = "2.見守り等"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.ForeColor = System.Drawing.Color.Black
        Me.RadioButton37.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton37.TabIndex = 0
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "K2_5_排尿,varchar,1,1"
        Me.RadioButton37.Text = "1.介助されていない"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(481, 17)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 12)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "特記"
        '
        'gb2_4
        '
        Me.gb2_4.Controls.Add(Me.txt特記2_4)
        Me.gb2_4.Controls.Add(Me.RadioButton39)
        Me.gb2_4.Controls.Add(Me.RadioButton40)
        Me.gb2_4.Controls.Add(Me.RadioButton41)
        Me.gb2_4.Controls.Add(Me.RadioButton42)
        Me.gb2_4.Controls.Add(Me.Label74)
        Me.gb2_4.Location = New System.Drawing.Point(6, 251)
        Me.gb2_4.Name = "gb2_4"
        Me.gb2_4.Size = New System.Drawing.Size(916, 74)
        Me.gb2_4.TabIndex = 10
        Me.gb2_4.TabStop = False
        Me.gb2_4.Text = "2-4.食事摂取について、あてはまる番号を一つだけ選んでください。"
        '
        'txt特記2_4
        '
        Me.txt特記2_4._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_4._hasMaxHeight = False
        Me.txt特記2_4._MyText = ""
        Me.txt特記2_4._ReadOnly = False
        Me.txt特記2_4.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_4.MaxLength = 32767
        Me.txt特記2_4.Name = "txt特記2_4"
        Me.txt特記2_4.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_4.TabIndex = 5
        Me.txt特記2_4.Tag = "K2_4_特記,varchar"
        Me.txt特記2_4.入力行数 = 2
        Me.txt特記2_4.行数 = 3
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.ForeColor = System.Drawing.Color.Black
        Me.RadioButton39.Location = New System.Drawing.Point(351, 41)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton39.TabIndex = 3
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "K2_4_食事摂取,varchar,1,4"
        Me.RadioButton39.Text = "4.全介助"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.ForeColor = System.Drawing.Color.Black
        Me.RadioButton40.Location = New System.Drawing.Point(252, 41)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton40.TabIndex = 2
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "K2_4_食事摂取,varchar,1,3"
        Me.RadioButton40.Text = "3.一部介助"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.ForeColor = System.Drawing.Color.Black
        Me.RadioButton41.Location = New System.Drawing.Point(159, 41)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton41.TabIndex = 1
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "K2_4_食事摂取,varchar,1,2"
        Me.RadioButton41.Text = "2.見守り等"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.ForeColor = System.Drawing.Color.Black
        Me.RadioButton42.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton42.TabIndex = 0
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "K2_4_食事摂取,varchar,1,1"
        Me.RadioButton42.Text = "1.介助されていない"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(481, 17)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(29, 12)
        Me.Label74.TabIndex = 4
        Me.Label74.Text = "特記"
        '
        'gb2_8
        '
        Me.gb2_8.Controls.Add(Me.txt特記2_8)
        Me.gb2_8.Controls.Add(Me.RadioButton48)
        Me.gb2_8.Controls.Add(Me.RadioButton49)
        Me.gb2_8.Controls.Add(Me.RadioButton60)
        Me.gb2_8.Controls.Add(Me.Label77)
        Me.gb2_8.Location = New System.Drawing.Point(6, 572)
        Me.gb2_8.Name = "gb2_8"
        Me.gb2_8.Size = New System.Drawing.Size(916, 74)
        Me.gb2_8.TabIndex = 20
        Me.gb2_8.TabStop = False
        Me.gb2_8.Text = "2-8.洗顔について、あてはまるものを選んでください。"
        '
        'txt特記2_8
        '
        Me.txt特記2_8._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_8._hasMaxHeight = False
        Me.txt特記2_8._MyText = ""
        Me.txt特記2_8._ReadOnly = False
        Me.txt特記2_8.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_8.MaxLength = 32767
        Me.txt特記2_8.Name = "txt特記2_8"
        Me.txt特記2_8.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_8.TabIndex = 5
        Me.txt特記2_8.Tag = "K2_8_特記,varchar"
        Me.txt特記2_8.入力行数 = 2
        Me.txt特記2_8.行数 = 3
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.ForeColor = System.Drawing.Color.Black
        Me.RadioButton48.Location = New System.Drawing.Point(326, 41)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton48.TabIndex = 2
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "K2_8_洗顔,varchar,1,3"
        Me.RadioButton48.Text = "3.全介助"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.ForeColor = System.Drawing.Color.Black
        Me.RadioButton49.Location = New System.Drawing.Point(168, 41)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton49.TabIndex = 1
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "K2_8_洗顔,varchar,1,2"
        Me.RadioButton49.Text = "2.一部介助"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton60
        '
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.ForeColor = System.Drawing.Color.Black
        Me.RadioButton60.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton60.TabIndex = 0
        Me.RadioButton60.TabStop = True
        Me.RadioButton60.Tag = "K2_8_洗顔,varchar,1,1"
        Me.RadioButton60.Text = "1.介助されていない"
        Me.RadioButton60.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(481, 17)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(29, 12)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "特記"
        '
        'gb2_3
        '
        Me.gb2_3.Controls.Add(Me.txt特記2_3)
        Me.gb2_3.Controls.Add(Me.RadioButton43)
        Me.gb2_3.Controls.Add(Me.RadioButton44)
        Me.gb2_3.Controls.Add(Me.RadioButton45)
        Me.gb2_3.Controls.Add(Me.Label75)
        Me.gb2_3.Location = New System.Drawing.Point(6, 168)
        Me.gb2_3.Name = "gb2_3"
        Me.gb2_3.Size = New System.Drawing.Size(916, 74)
        Me.gb2_3.TabIndex = 9
        Me.gb2_3.TabStop = False
        Me.gb2_3.Text = "2-3.えん下について、あてはまる番号を一つだけ選んでください。"
        '
        'txt特記2_3
        '
        Me.txt特記2_3._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_3._hasMaxHeight = False
        Me.txt特記2_3._MyText = ""
        Me.txt特記2_3._ReadOnly = False
        Me.txt特記2_3.Location = New System.Drawing.Point(511, 17)
        Me.txt特記2_3.MaxLength = 32767
        Me.txt特記2_3.Name = "txt特記2_3"
        Me.txt特記2_3.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_3.TabIndex = 4
        Me.txt特記2_3.Tag = "K2_3_特記,varchar"
        Me.txt特記2_3.入力行数 = 2
        Me.txt特記2_3.行数 = 3
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.ForeColor = System.Drawing.Color.Black
        Me.RadioButton43.Location = New System.Drawing.Point(326, 35)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton43.TabIndex = 2
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "K2_3_えん下,varchar,1,3"
        Me.RadioButton43.Text = "3.できない"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.ForeColor = System.Drawing.Color.Black
        Me.RadioButton44.Location = New System.Drawing.Point(168, 35)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "K2_3_えん下,varchar,1,2"
        Me.RadioButton44.Text = "2.見守り等"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.ForeColor = System.Drawing.Color.Black
        Me.RadioButton45.Location = New System.Drawing.Point(20, 35)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton45.TabIndex = 0
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "K2_3_えん下,varchar,1,1"
        Me.RadioButton45.Text = "1.できる"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(481, 17)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(29, 12)
        Me.Label75.TabIndex = 3
        Me.Label75.Text = "特記"
        '
        'gb2_2
        '
        Me.gb2_2.Controls.Add(Me.txt特記2_2)
        Me.gb2_2.Controls.Add(Me.RadioButton16)
        Me.gb2_2.Controls.Add(Me.RadioButton20)
        Me.gb2_2.Controls.Add(Me.RadioButton21)
        Me.gb2_2.Controls.Add(Me.RadioButton24)
        Me.gb2_2.Controls.Add(Me.Label69)
        Me.gb2_2.Location = New System.Drawing.Point(7, 88)
        Me.gb2_2.Name = "gb2_2"
        Me.gb2_2.Size = New System.Drawing.Size(916, 74)
        Me.gb2_2.TabIndex = 8
        Me.gb2_2.TabStop = False
        Me.gb2_2.Text = "2-2.移動について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記2_2
        '
        Me.txt特記2_2._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_2._hasMaxHeight = False
        Me.txt特記2_2._MyText = ""
        Me.txt特記2_2._ReadOnly = False
        Me.txt特記2_2.Location = New System.Drawing.Point(512, 17)
        Me.txt特記2_2.MaxLength = 32767
        Me.txt特記2_2.Name = "txt特記2_2"
        Me.txt特記2_2.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_2.TabIndex = 5
        Me.txt特記2_2.Tag = "K2_2_特記,varchar"
        Me.txt特記2_2.入力行数 = 2
        Me.txt特記2_2.行数 = 3
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.ForeColor = System.Drawing.Color.Black
        Me.RadioButton16.Location = New System.Drawing.Point(350, 25)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton16.TabIndex = 3
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "K2_2_移動,varchar,1,4"
        Me.RadioButton16.Text = "4.全介助"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.ForeColor = System.Drawing.Color.Black
        Me.RadioButton20.Location = New System.Drawing.Point(251, 25)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton20.TabIndex = 2
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "K2_2_移動,varchar,1,3"
        Me.RadioButton20.Text = "3.一部介助"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.ForeColor = System.Drawing.Color.Black
        Me.RadioButton21.Location = New System.Drawing.Point(158, 25)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton21.TabIndex = 1
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "K2_2_移動,varchar,1,2"
        Me.RadioButton21.Text = "2.見守り等"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.ForeColor = System.Drawing.Color.Black
        Me.RadioButton24.Location = New System.Drawing.Point(21, 25)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton24.TabIndex = 0
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "K2_2_移動,varchar,1,1"
        Me.RadioButton24.Text = "1.介助されていない"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(481, 17)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 4
        Me.Label69.Text = "特記"
        '
        'gb2_1
        '
        Me.gb2_1.Controls.Add(Me.txt特記2_1)
        Me.gb2_1.Controls.Add(Me.RadioButton23)
        Me.gb2_1.Controls.Add(Me.RadioButton27)
        Me.gb2_1.Controls.Add(Me.RadioButton28)
        Me.gb2_1.Controls.Add(Me.RadioButton29)
        Me.gb2_1.Controls.Add(Me.Label71)
        Me.gb2_1.Location = New System.Drawing.Point(6, 6)
        Me.gb2_1.Name = "gb2_1"
        Me.gb2_1.Size = New System.Drawing.Size(916, 74)
        Me.gb2_1.TabIndex = 7
        Me.gb2_1.TabStop = False
        Me.gb2_1.Text = "2-1.移乗について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記2_1
        '
        Me.txt特記2_1._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記2_1._hasMaxHeight = False
        Me.txt特記2_1._MyText = ""
        Me.txt特記2_1._ReadOnly = False
        Me.txt特記2_1.Location = New System.Drawing.Point(513, 17)
        Me.txt特記2_1.MaxLength = 32767
        Me.txt特記2_1.Name = "txt特記2_1"
        Me.txt特記2_1.Size = New System.Drawing.Size(381, 48)
        Me.txt特記2_1.TabIndex = 5
        Me.txt特記2_1.Tag = "K2_1_特記,varchar"
        Me.txt特記2_1.入力行数 = 2
        Me.txt特記2_1.行数 = 3
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.ForeColor = System.Drawing.Color.Black
        Me.RadioButton23.Location = New System.Drawing.Point(351, 41)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton23.TabIndex = 3
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "K2_1_移乗,varchar,1,4"
        Me.RadioButton23.Text = "4.全介助"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton27.Location = New System.Drawing.Point(252, 41)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton27.TabIndex = 2
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "K2_1_移乗,varchar,1,3"
        Me.RadioButton27.Text = "3.一部介助"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.ForeColor = System.Drawing.Color.Black
        Me.RadioButton28.Location = New System.Drawing.Point(159, 41)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton28.TabIndex = 1
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "K2_1_移乗,varchar,1,2"
        Me.RadioButton28.Text = "2.見守り等"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.ForeColor = System.Drawing.Color.Black
        Me.RadioButton29.Location = New System.Drawing.Point(22, 41)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "K2_1_移乗,varchar,1,1"
        Me.RadioButton29.Text = "1.介助されていない"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(481, 17)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(29, 12)
        Me.Label71.TabIndex = 4
        Me.Label71.Text = "特記"
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.gb3_9)
        Me.TabPage4.Controls.Add(Me.gb3_8)
        Me.TabPage4.Controls.Add(Me.gb3_7)
        Me.TabPage4.Controls.Add(Me.gb3_6)
        Me.TabPage4.Controls.Add(Me.gb3_5)
        Me.TabPage4.Controls.Add(Me.gb3_4)
        Me.TabPage4.Controls.Add(Me.gb3_3)
        Me.TabPage4.Controls.Add(Me.gb3_2)
        Me.TabPage4.Controls.Add(Me.gb3_1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(948, 327)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "3 認知機能"
        '
        'gb3_9
        '
        Me.gb3_9.Controls.Add(Me.RadioButton78)
        Me.gb3_9.Controls.Add(Me.RadioButton79)
        Me.gb3_9.Controls.Add(Me.RadioButton164)
        Me.gb3_9.Controls.Add(Me.txt特記3_9)
        Me.gb3_9.Controls.Add(Me.Label141)
        Me.gb3_9.Location = New System.Drawing.Point(6, 646)
        Me.gb3_9.Name = "gb3_9"
        Me.gb3_9.Size = New System.Drawing.Size(914, 74)
        Me.gb3_9.TabIndex = 11
        Me.gb3_9.TabStop = False
        Me.gb3_9.Text = "3-9.外出すると戻れないことについて、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton78
        '
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.ForeColor = System.Drawing.Color.Black
        Me.RadioButton78.Location = New System.Drawing.Point(341, 37)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton78.TabIndex = 11
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Tag = "K3_9_外出して戻れない,varchar,1,3"
        Me.RadioButton78.Text = "3.ある"
        Me.RadioButton78.UseVisualStyleBackColor = True
        '
        'RadioButton79
        '
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.ForeColor = System.Drawing.Color.Black
        Me.RadioButton79.Location = New System.Drawing.Point(40, 37)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton79.TabIndex = 9
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Tag = "K3_9_外出して戻れない,varchar,1,1"
        Me.RadioButton79.Text = "1.ない"
        Me.RadioButton79.UseVisualStyleBackColor = True
        '
        'RadioButton164
        '
        Me.RadioButton164.AutoSize = True
        Me.RadioButton164.ForeColor = System.Drawing.Color.Black
        Me.RadioButton164.Location = New System.Drawing.Point(172, 37)
        Me.RadioButton164.Name = "RadioButton164"
        Me.RadioButton164.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton164.TabIndex = 10
        Me.RadioButton164.TabStop = True
        Me.RadioButton164.Tag = "K3_9_外出して戻れない,varchar,1,2"
        Me.RadioButton164.Text = "2.ときどきある"
        Me.RadioButton164.UseVisualStyleBackColor = True
        '
        'txt特記3_9
        '
        Me.txt特記3_9._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_9._hasMaxHeight = False
        Me.txt特記3_9._MyText = ""
        Me.txt特記3_9._ReadOnly = False
        Me.txt特記3_9.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_9.MaxLength = 32767
        Me.txt特記3_9.Name = "txt特記3_9"
        Me.txt特記3_9.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_9.TabIndex = 5
        Me.txt特記3_9.Tag = "K3_9_特記,varchar"
        Me.txt特記3_9.入力行数 = 2
        Me.txt特記3_9.行数 = 3
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(497, 15)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(29, 12)
        Me.Label141.TabIndex = 4
        Me.Label141.Text = "特記"
        '
        'gb3_8
        '
        Me.gb3_8.Controls.Add(Me.RadioButton80)
        Me.gb3_8.Controls.Add(Me.RadioButton81)
        Me.gb3_8.Controls.Add(Me.RadioButton163)
        Me.gb3_8.Controls.Add(Me.txt特記3_8)
        Me.gb3_8.Controls.Add(Me.Label142)
        Me.gb3_8.Location = New System.Drawing.Point(6, 566)
        Me.gb3_8.Name = "gb3_8"
        Me.gb3_8.Size = New System.Drawing.Size(914, 74)
        Me.gb3_8.TabIndex = 10
        Me.gb3_8.TabStop = False
        Me.gb3_8.Text = "3-8.徘徊について、あてはまるものを一つだけ選んでください。"
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.ForeColor = System.Drawing.Color.Black
        Me.RadioButton80.Location = New System.Drawing.Point(341, 33)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton80.TabIndex = 11
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "K3_8_徘徊,varchar,1,3"
        Me.RadioButton80.Text = "3.ある"
        Me.RadioButton80.UseVisualStyleBackColor = True
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.ForeColor = System.Drawing.Color.Black
        Me.RadioButton81.Location = New System.Drawing.Point(40, 33)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton81.TabIndex = 9
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "K3_8_徘徊,varchar,1,1"
        Me.RadioButton81.Text = "1.ない"
        Me.RadioButton81.UseVisualStyleBackColor = True
        '
        'RadioButton163
        '
        Me.RadioButton163.AutoSize = True
        Me.RadioButton163.ForeColor = System.Drawing.Color.Black
        Me.RadioButton163.Location = New System.Drawing.Point(172, 33)
        Me.RadioButton163.Name = "RadioButton163"
        Me.RadioButton163.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton163.TabIndex = 10
        Me.RadioButton163.TabStop = True
        Me.RadioButton163.Tag = "K3_8_徘徊,varchar,1,2"
        Me.RadioButton163.Text = "2.ときどきある"
        Me.RadioButton163.UseVisualStyleBackColor = True
        '
        'txt特記3_8
        '
        Me.txt特記3_8._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_8._hasMaxHeight = False
        Me.txt特記3_8._MyText = ""
        Me.txt特記3_8._ReadOnly = False
        Me.txt特記3_8.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_8.MaxLength = 32767
        Me.txt特記3_8.Name = "txt特記3_8"
        Me.txt特記3_8.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_8.TabIndex = 5
        Me.txt特記3_8.Tag = "K3_8_特記,varchar"
        Me.txt特記3_8.入力行数 = 2
        Me.txt特記3_8.行数 = 3
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(497, 15)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(29, 12)
        Me.Label142.TabIndex = 4
        Me.Label142.Text = "特記"
        '
        'gb3_7
        '
        Me.gb3_7.Controls.Add(Me.txt特記3_7)
        Me.gb3_7.Controls.Add(Me.Label143)
        Me.gb3_7.Controls.Add(Me.RadioButton82)
        Me.gb3_7.Controls.Add(Me.RadioButton83)
        Me.gb3_7.Location = New System.Drawing.Point(6, 486)
        Me.gb3_7.Name = "gb3_7"
        Me.gb3_7.Size = New System.Drawing.Size(914, 74)
        Me.gb3_7.TabIndex = 9
        Me.gb3_7.TabStop = False
        Me.gb3_7.Text = "3-7.場所の理解（自分がいる場所を答える）について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記3_7
        '
        Me.txt特記3_7._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_7._hasMaxHeight = False
        Me.txt特記3_7._MyText = ""
        Me.txt特記3_7._ReadOnly = False
        Me.txt特記3_7.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_7.MaxLength = 32767
        Me.txt特記3_7.Name = "txt特記3_7"
        Me.txt特記3_7.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_7.TabIndex = 5
        Me.txt特記3_7.Tag = "K3_7_特記,varchar"
        Me.txt特記3_7.入力行数 = 2
        Me.txt特記3_7.行数 = 3
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(497, 15)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(29, 12)
        Me.Label143.TabIndex = 4
        Me.Label143.Text = "特記"
        '
        'RadioButton82
        '
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.ForeColor = System.Drawing.Color.Black
        Me.RadioButton82.Location = New System.Drawing.Point(313, 36)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton82.TabIndex = 3
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Tag = "K3_7_場所の理解,varchar,1,2"
        Me.RadioButton82.Text = "2.できない"
        Me.RadioButton82.UseVisualStyleBackColor = True
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.ForeColor = System.Drawing.Color.Black
        Me.RadioButton83.Location = New System.Drawing.Point(42, 36)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton83.TabIndex = 0
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "K3_7_場所の理解,varchar,1,1"
        Me.RadioButton83.Text = "1.できる"
        Me.RadioButton83.UseVisualStyleBackColor = True
        '
        'gb3_6
        '
        Me.gb3_6.Controls.Add(Me.txt特記3_6)
        Me.gb3_6.Controls.Add(Me.Label144)
        Me.gb3_6.Controls.Add(Me.RadioButton84)
        Me.gb3_6.Controls.Add(Me.RadioButton85)
        Me.gb3_6.Location = New System.Drawing.Point(6, 406)
        Me.gb3_6.Name = "gb3_6"
        Me.gb3_6.Size = New System.Drawing.Size(914, 74)
        Me.gb3_6.TabIndex = 8
        Me.gb3_6.TabStop = False
        Me.gb3_6.Text = "3-6.今の季節を理解することについて、あてはまるものを一つだけ選んでください。"
        '
        'txt特記3_6
        '
        Me.txt特記3_6._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_6._hasMaxHeight = False
        Me.txt特記3_6._MyText = ""
        Me.txt特記3_6._ReadOnly = False
        Me.txt特記3_6.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_6.MaxLength = 32767
        Me.txt特記3_6.Name = "txt特記3_6"
        Me.txt特記3_6.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_6.TabIndex = 5
        Me.txt特記3_6.Tag = "K3_6_特記,varchar"
        Me.txt特記3_6.入力行数 = 2
        Me.txt特記3_6.行数 = 3
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.Location = New System.Drawing.Point(497, 15)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(29, 12)
        Me.Label144.TabIndex = 4
        Me.Label144.Text = "特記"
        '
        'RadioButton84
        '
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.ForeColor = System.Drawing.Color.Black
        Me.RadioButton84.Location = New System.Drawing.Point(313, 36)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton84.TabIndex = 3
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Tag = "K3_6_今の季節を理解,varchar,1,2"
        Me.RadioButton84.Text = "2.できない"
        Me.RadioButton84.UseVisualStyleBackColor = True
        '
        'RadioButton85
        '
        Me.RadioButton85.AutoSize = True
        Me.RadioButton85.ForeColor = System.Drawing.Color.Black
        Me.RadioButton85.Location = New System.Drawing.Point(42, 36)
        Me.RadioButton85.Name = "RadioButton85"
        Me.RadioButton85.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton85.TabIndex = 0
        Me.RadioButton85.TabStop = True
        Me.RadioButton85.Tag = "K3_6_今の季節を理解,varchar,1,1"
        Me.RadioButton85.Text = "1.できる"
        Me.RadioButton85.UseVisualStyleBackColor = True
        '
        'gb3_5
        '
        Me.gb3_5.Controls.Add(Me.txt特記3_5)
        Me.gb3_5.Controls.Add(Me.Label140)
        Me.gb3_5.Controls.Add(Me.RadioButton76)
        Me.gb3_5.Controls.Add(Me.RadioButton77)
        Me.gb3_5.Location = New System.Drawing.Point(6, 326)
        Me.gb3_5.Name = "gb3_5"
        Me.gb3_5.Size = New System.Drawing.Size(914, 74)
        Me.gb3_5.TabIndex = 7
        Me.gb3_5.TabStop = False
        Me.gb3_5.Text = "3-5.自分の名前を言うことについて、あてはまるものを一つだけ選んでください。"
        '
        'txt特記3_5
        '
        Me.txt特記3_5._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_5._hasMaxHeight = False
        Me.txt特記3_5._MyText = ""
        Me.txt特記3_5._ReadOnly = False
        Me.txt特記3_5.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_5.MaxLength = 32767
        Me.txt特記3_5.Name = "txt特記3_5"
        Me.txt特記3_5.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_5.TabIndex = 5
        Me.txt特記3_5.Tag = "K3_5_特記,varchar"
        Me.txt特記3_5.入力行数 = 2
        Me.txt特記3_5.行数 = 3
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(497, 15)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(29, 12)
        Me.Label140.TabIndex = 4
        Me.Label140.Text = "特記"
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.ForeColor = System.Drawing.Color.Black
        Me.RadioButton76.Location = New System.Drawing.Point(313, 36)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton76.TabIndex = 3
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "K3_5_自分の名前を言う,varchar,1,2"
        Me.RadioButton76.Text = "2.できない"
        Me.RadioButton76.UseVisualStyleBackColor = True
        '
        'RadioButton77
        '
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.ForeColor = System.Drawing.Color.Black
        Me.RadioButton77.Location = New System.Drawing.Point(42, 36)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton77.TabIndex = 0
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Tag = "K3_5_自分の名前を言う,varchar,1,1"
        Me.RadioButton77.Text = "1.できる"
        Me.RadioButton77.UseVisualStyleBackColor = True
        '
        'gb3_4
        '
        Me.gb3_4.Controls.Add(Me.txt特記3_4)
        Me.gb3_4.Controls.Add(Me.Label139)
        Me.gb3_4.Controls.Add(Me.RadioButton74)
        Me.gb3_4.Controls.Add(Me.RadioButton75)
        Me.gb3_4.Location = New System.Drawing.Point(6, 246)
        Me.gb3_4.Name = "gb3_4"
        Me.gb3_4.Size = New System.Drawing.Size(914, 74)
        Me.gb3_4.TabIndex = 6
        Me.gb3_4.TabStop = False
        Me.gb3_4.Text = "3-4.短期記憶（面接直前に何をしていたか思い出す）について、あてはまるものを一つだけ選ん" & _
            "でください。"
        '
        'txt特記3_4
        '
        Me.txt特記3_4._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_4._hasMaxHeight = False
        Me.txt特記3_4._MyText = ""
        Me.txt特記3_4._ReadOnly = False
        Me.txt特記3_4.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_4.MaxLength = 32767
        Me.txt特記3_4.Name = "txt特記3_4"
        Me.txt特記3_4.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_4.TabIndex = 5
        Me.txt特記3_4.Tag = "K3_4_特記,varchar"
        Me.txt特記3_4.入力行数 = 2
        Me.txt特記3_4.行数 = 3
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(497, 15)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(29, 12)
        Me.Label139.TabIndex = 4
        Me.Label139.Text = "特記"
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.ForeColor = System.Drawing.Color.Black
        Me.RadioButton74.Location = New System.Drawing.Point(313, 36)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton74.TabIndex = 3
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "K3_4_短期記憶,varchar,1,2"
        Me.RadioButton74.Text = "2.できない"
        Me.RadioButton74.UseVisualStyleBackColor = True
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.ForeColor = System.Drawing.Color.Black
        Me.RadioButton75.Location = New System.Drawing.Point(42, 36)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton75.TabIndex = 0
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "K3_4_短期記憶,varchar,1,1"
        Me.RadioButton75.Text = "1.できる"
        Me.RadioButton75.UseVisualStyleBackColor = True
        '
        'gb3_3
        '
        Me.gb3_3.Controls.Add(Me.txt特記3_3)
        Me.gb3_3.Controls.Add(Me.Label138)
        Me.gb3_3.Controls.Add(Me.RadioButton70)
        Me.gb3_3.Controls.Add(Me.RadioButton71)
        Me.gb3_3.Location = New System.Drawing.Point(6, 166)
        Me.gb3_3.Name = "gb3_3"
        Me.gb3_3.Size = New System.Drawing.Size(914, 74)
        Me.gb3_3.TabIndex = 5
        Me.gb3_3.TabStop = False
        Me.gb3_3.Text = "3-3.生年月日や年齢を言うことについて、あてはまるものを一つだけ選んでください。"
        '
        'txt特記3_3
        '
        Me.txt特記3_3._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_3._hasMaxHeight = False
        Me.txt特記3_3._MyText = ""
        Me.txt特記3_3._ReadOnly = False
        Me.txt特記3_3.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_3.MaxLength = 32767
        Me.txt特記3_3.Name = "txt特記3_3"
        Me.txt特記3_3.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_3.TabIndex = 5
        Me.txt特記3_3.Tag = "K3_3_特記,varchar"
        Me.txt特記3_3.入力行数 = 2
        Me.txt特記3_3.行数 = 3
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(497, 15)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(29, 12)
        Me.Label138.TabIndex = 4
        Me.Label138.Text = "特記"
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.ForeColor = System.Drawing.Color.Black
        Me.RadioButton70.Location = New System.Drawing.Point(313, 36)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton70.TabIndex = 3
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Tag = "K3_3_生年月日をいう,varchar,1,2"
        Me.RadioButton70.Text = "2.できない"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.ForeColor = System.Drawing.Color.Black
        Me.RadioButton71.Location = New System.Drawing.Point(42, 36)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton71.TabIndex = 0
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Tag = "K3_3_生年月日をいう,varchar,1,1"
        Me.RadioButton71.Text = "1.できる"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'gb3_2
        '
        Me.gb3_2.Controls.Add(Me.txt特記3_2)
        Me.gb3_2.Controls.Add(Me.Label137)
        Me.gb3_2.Controls.Add(Me.RadioButton72)
        Me.gb3_2.Controls.Add(Me.RadioButton73)
        Me.gb3_2.Location = New System.Drawing.Point(6, 86)
        Me.gb3_2.Name = "gb3_2"
        Me.gb3_2.Size = New System.Drawing.Size(914, 74)
        Me.gb3_2.TabIndex = 4
        Me.gb3_2.TabStop = False
        Me.gb3_2.Text = "3-2.毎日の日課を理解することについて、あてはまるものを一つだけ選んでください。"
        '
        'txt特記3_2
        '
        Me.txt特記3_2._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_2._hasMaxHeight = False
        Me.txt特記3_2._MyText = ""
        Me.txt特記3_2._ReadOnly = False
        Me.txt特記3_2.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_2.MaxLength = 32767
        Me.txt特記3_2.Name = "txt特記3_2"
        Me.txt特記3_2.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_2.TabIndex = 5
        Me.txt特記3_2.Tag = "K3_2_特記,varchar"
        Me.txt特記3_2.入力行数 = 2
        Me.txt特記3_2.行数 = 3
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.Location = New System.Drawing.Point(497, 15)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(29, 12)
        Me.Label137.TabIndex = 4
        Me.Label137.Text = "特記"
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.ForeColor = System.Drawing.Color.Black
        Me.RadioButton72.Location = New System.Drawing.Point(313, 36)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton72.TabIndex = 3
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Tag = "K3_2_毎日の日課を理解,varchar,1,2"
        Me.RadioButton72.Text = "2.できない"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.ForeColor = System.Drawing.Color.Black
        Me.RadioButton73.Location = New System.Drawing.Point(42, 36)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton73.TabIndex = 0
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "K3_2_毎日の日課を理解,varchar,1,1"
        Me.RadioButton73.Text = "1.できる"
        Me.RadioButton73.UseVisualStyleBackColor = True
        '
        'gb3_1
        '
        Me.gb3_1.Controls.Add(Me.txt特記3_1)
        Me.gb3_1.Controls.Add(Me.Label120)
        Me.gb3_1.Controls.Add(Me.RadioButton105)
        Me.gb3_1.Controls.Add(Me.RadioButton106)
        Me.gb3_1.Controls.Add(Me.RadioButton107)
        Me.gb3_1.Controls.Add(Me.RadioButton108)
        Me.gb3_1.Location = New System.Drawing.Point(6, 6)
        Me.gb3_1.Name = "gb3_1"
        Me.gb3_1.Size = New System.Drawing.Size(914, 74)
        Me.gb3_1.TabIndex = 3
        Me.gb3_1.TabStop = False
        Me.gb3_1.Text = "3-1.意思の伝達について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記3_1
        '
        Me.txt特記3_1._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記3_1._hasMaxHeight = False
        Me.txt特記3_1._MyText = ""
        Me.txt特記3_1._ReadOnly = False
        Me.txt特記3_1.Location = New System.Drawing.Point(527, 15)
        Me.txt特記3_1.MaxLength = 32767
        Me.txt特記3_1.Name = "txt特記3_1"
        Me.txt特記3_1.Size = New System.Drawing.Size(381, 48)
        Me.txt特記3_1.TabIndex = 5
        Me.txt特記3_1.Tag = "K3_1_特記,varchar"
        Me.txt特記3_1.入力行数 = 2
        Me.txt特記3_1.行数 = 3
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(497, 15)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(29, 12)
        Me.Label120.TabIndex = 4
        Me.Label120.Text = "特記"
        '
        'RadioButton105
        '
        Me.RadioButton105.AutoSize = True
        Me.RadioButton105.ForeColor = System.Drawing.Color.Black
        Me.RadioButton105.Location = New System.Drawing.Point(313, 23)
        Me.RadioButton105.Name = "RadioButton105"
        Me.RadioButton105.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton105.TabIndex = 2
        Me.RadioButton105.TabStop = True
        Me.RadioButton105.Tag = "K3_1_意思の伝達,varchar,1,3"
        Me.RadioButton105.Text = "3.ほとんど伝達できない"
        Me.RadioButton105.UseVisualStyleBackColor = True
        '
        'RadioButton106
        '
        Me.RadioButton106.AutoSize = True
        Me.RadioButton106.ForeColor = System.Drawing.Color.Black
        Me.RadioButton106.Location = New System.Drawing.Point(42, 44)
        Me.RadioButton106.Name = "RadioButton106"
        Me.RadioButton106.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton106.TabIndex = 1
        Me.RadioButton106.TabStop = True
        Me.RadioButton106.Tag = "K3_1_意思の伝達,varchar,1,2"
        Me.RadioButton106.Text = "2.ときどき伝達できる"
        Me.RadioButton106.UseVisualStyleBackColor = True
        '
        'RadioButton107
        '
        Me.RadioButton107.AutoSize = True
        Me.RadioButton107.ForeColor = System.Drawing.Color.Black
        Me.RadioButton107.Location = New System.Drawing.Point(313, 45)
        Me.RadioButton107.Name = "RadioButton107"
        Me.RadioButton107.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton107.TabIndex = 3
        Me.RadioButton107.TabStop = True
        Me.RadioButton107.Tag = "K3_1_意思の伝達,varchar,1,4"
        Me.RadioButton107.Text = "4.できない"
        Me.RadioButton107.UseVisualStyleBackColor = True
        '
        'RadioButton108
        '
        Me.RadioButton108.AutoSize = True
        Me.RadioButton108.ForeColor = System.Drawing.Color.Black
        Me.RadioButton108.Location = New System.Drawing.Point(42, 23)
        Me.RadioButton108.Name = "RadioButton108"
        Me.RadioButton108.Size = New System.Drawing.Size(239, 16)
        Me.RadioButton108.TabIndex = 0
        Me.RadioButton108.TabStop = True
        Me.RadioButton108.Tag = "K3_1_意思の伝達,varchar,1,1"
        Me.RadioButton108.Text = "1.調査対象者が意思を他者に伝達できる"
        Me.RadioButton108.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.gb4_15)
        Me.TabPage5.Controls.Add(Me.gb4_13)
        Me.TabPage5.Controls.Add(Me.gb4_14)
        Me.TabPage5.Controls.Add(Me.gb4_12)
        Me.TabPage5.Controls.Add(Me.gb4_10)
        Me.TabPage5.Controls.Add(Me.gb4_9)
        Me.TabPage5.Controls.Add(Me.gb4_11)
        Me.TabPage5.Controls.Add(Me.gb4_8)
        Me.TabPage5.Controls.Add(Me.gb4_7)
        Me.TabPage5.Controls.Add(Me.gb4_6)
        Me.TabPage5.Controls.Add(Me.gb4_5)
        Me.TabPage5.Controls.Add(Me.gb4_4)
        Me.TabPage5.Controls.Add(Me.gb4_3)
        Me.TabPage5.Controls.Add(Me.gb4_2)
        Me.TabPage5.Controls.Add(Me.gb4_1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
    End Sub

End Class
