Partial Class fリハビリテーション実施計画書
  Inherits System.Windows.Forms.Form

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart10()

    '
    'Panel241
    '
    Me.Panel241.Location = New System.Drawing.Point(329, 7)
    Me.Panel241.Name = "Panel241"
    Me.Panel241.Size = New System.Drawing.Size(139, 71)
    Me.Panel241.TabIndex = 167
    '
    'TrnsTxt3_3b
    '
    Me.TrnsTxt3_3b._BackColor = System.Drawing.SystemColors.Window
    Me.TrnsTxt3_3b._hasMaxHeight = False
    Me.TrnsTxt3_3b._MyText = "１２３４５６７８９"
    Me.TrnsTxt3_3b._ReadOnly = False
    Me.TrnsTxt3_3b.Location = New System.Drawing.Point(4, 20)
    Me.TrnsTxt3_3b.MaxLength = 32767
    Me.TrnsTxt3_3b.Name = "TrnsTxt3_3b"
    Me.TrnsTxt3_3b.Size = New System.Drawing.Size(130, 36)
    Me.TrnsTxt3_3b.TabIndex = 36
    Me.TrnsTxt3_3b.Tag = "座位_介護内容,varchar"
    Me.TrnsTxt3_3b.入力行数 = 2
    Me.TrnsTxt3_3b.行数 = 2
    '
    'Panel242
    '
    Me.Panel242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel242.Controls.Add(Me.CheckBox295)
    Me.Panel242.Controls.Add(Me.CheckBox296)
    Me.Panel242.Controls.Add(Me.CheckBox297)
    Me.Panel242.Location = New System.Drawing.Point(132, 7)
    Me.Panel242.Name = "Panel242"
    Me.Panel242.Size = New System.Drawing.Size(45, 71)
    Me.Panel242.TabIndex = 164
    '
    'CheckBox295
    '
    Me.CheckBox295.AutoSize = True
    Me.CheckBox295.Location = New System.Drawing.Point(6, 47)
    Me.CheckBox295.Name = "CheckBox295"
    Me.CheckBox295.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox295.TabIndex = 2
    Me.CheckBox295.Tag = "座位_全介助_C,varchar"
    Me.CheckBox295.Text = "Ｃ"
    Me.CheckBox295.UseVisualStyleBackColor = True
    '
    'CheckBox296
    '
    Me.CheckBox296.AutoSize = True
    Me.CheckBox296.Location = New System.Drawing.Point(6, 25)
    Me.CheckBox296.Name = "CheckBox296"
    Me.CheckBox296.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox296.TabIndex = 1
    Me.CheckBox296.Tag = "座位_全介助_B,varchar"
    Me.CheckBox296.Text = "Ｂ"
    Me.CheckBox296.UseVisualStyleBackColor = True
    '
    'CheckBox297
    '
    Me.CheckBox297.AutoSize = True
    Me.CheckBox297.Location = New System.Drawing.Point(6, 3)
    Me.CheckBox297.Name = "CheckBox297"
    Me.CheckBox297.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox297.TabIndex = 0
    Me.CheckBox297.Tag = "座位_全介助_A,varchar"
    Me.CheckBox297.Text = "Ａ"
    Me.CheckBox297.UseVisualStyleBackColor = True
    '
    'Panel243
    '
    Me.Panel243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel243.Controls.Add(Me.TrnsTxt3_3a)
    Me.Panel243.Location = New System.Drawing.Point(220, 7)
    Me.Panel243.Name = "Panel243"
    Me.Panel243.Size = New System.Drawing.Size(110, 71)
    Me.Panel243.TabIndex = 166
    '
    'TrnsTxt3_3a
    '
    Me.TrnsTxt3_3a._BackColor = System.Drawing.SystemColors.Window
    Me.TrnsTxt3_3a._hasMaxHeight = False
    Me.TrnsTxt3_3a._MyText = "１２３４５６７８９"
    Me.TrnsTxt3_3a._ReadOnly = False
    Me.TrnsTxt3_3a.Location = New System.Drawing.Point(4, 20)
    Me.TrnsTxt3_3a.MaxLength = 32767
    Me.TrnsTxt3_3a.Name = "TrnsTxt3_3a"
    Me.TrnsTxt3_3a.Size = New System.Drawing.Size(96, 36)
    Me.TrnsTxt3_3a.TabIndex = 35
    Me.TrnsTxt3_3a.Tag = "座位_使用器具,varchar"
    Me.TrnsTxt3_3a.入力行数 = 2
    Me.TrnsTxt3_3a.行数 = 2
    '
    'Panel244
    '
    Me.Panel244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel244.Controls.Add(Me.CheckBox298)
    Me.Panel244.Controls.Add(Me.CheckBox299)
    Me.Panel244.Controls.Add(Me.CheckBox300)
    Me.Panel244.Location = New System.Drawing.Point(176, 7)
    Me.Panel244.Name = "Panel244"
    Me.Panel244.Size = New System.Drawing.Size(45, 71)
    Me.Panel244.TabIndex = 165
    '
    'CheckBox298
    '
    Me.CheckBox298.AutoSize = True
    Me.CheckBox298.Location = New System.Drawing.Point(6, 47)
    Me.CheckBox298.Name = "CheckBox298"
    Me.CheckBox298.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox298.TabIndex = 2
    Me.CheckBox298.Tag = "座位_行わず_C,varchar"
    Me.CheckBox298.Text = "Ｃ"
    Me.CheckBox298.UseVisualStyleBackColor = True
    '
    'CheckBox299
    '
    Me.CheckBox299.AutoSize = True
    Me.CheckBox299.Location = New System.Drawing.Point(6, 25)
    Me.CheckBox299.Name = "CheckBox299"
    Me.CheckBox299.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox299.TabIndex = 1
    Me.CheckBox299.Tag = "座位_行わず_B,varchar"
    Me.CheckBox299.Text = "Ｂ"
    Me.CheckBox299.UseVisualStyleBackColor = True
    '
    'CheckBox300
    '
    Me.CheckBox300.AutoSize = True
    Me.CheckBox300.Location = New System.Drawing.Point(6, 3)
    Me.CheckBox300.Name = "CheckBox300"
    Me.CheckBox300.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox300.TabIndex = 0
    Me.CheckBox300.Tag = "座位_行わず_A,varchar"
    Me.CheckBox300.Text = "Ａ"
    Me.CheckBox300.UseVisualStyleBackColor = True
    '
    'PnlLines3_2
    '
    Me.PnlLines3_2.Controls.Add(Me.Panel228)
    Me.PnlLines3_2.Controls.Add(Me.Panel227)
    Me.PnlLines3_2.Controls.Add(Me.Panel229)
    Me.PnlLines3_2.Controls.Add(Me.Panel230)
    Me.PnlLines3_2.Controls.Add(Me.Panel231)
    Me.PnlLines3_2.Controls.Add(Me.Panel232)
    Me.PnlLines3_2.Controls.Add(Me.Panel233)
    Me.PnlLines3_2.Controls.Add(Me.Panel234)
    Me.PnlLines3_2.Controls.Add(Me.Panel235)
    Me.PnlLines3_2.Location = New System.Drawing.Point(5, 91)
    Me.PnlLines3_2.Name = "PnlLines3_2"
    Me.PnlLines3_2.Size = New System.Drawing.Size(608, 80)
    Me.PnlLines3_2.TabIndex = 215
    '
    'Panel228
    '
    Me.Panel228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel228.Controls.Add(Me.CheckBox43)
    Me.Panel228.Controls.Add(Me.CheckBox44)
    Me.Panel228.Controls.Add(Me.CheckBox45)
    Me.Panel228.Location = New System.Drawing.Point(0, 5)
    Me.Panel228.Name = "Panel228"
    Me.Panel228.Size = New System.Drawing.Size(45, 71)
    Me.Panel228.TabIndex = 152
    '
    'CheckBox43
    '
    Me.CheckBox43.AutoSize = True
    Me.CheckBox43.Location = New System.Drawing.Point(6, 47)
    Me.CheckBox43.Name = "CheckBox43"
    Me.CheckBox43.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox43.TabIndex = 2
    Me.CheckBox43.Tag = "起きあがり_自立_C,varchar"
    Me.CheckBox43.Text = "Ｃ"
    Me.CheckBox43.UseVisualStyleBackColor = True
    '
    'CheckBox44
    '
    Me.CheckBox44.AutoSize = True
    Me.CheckBox44.Location = New System.Drawing.Point(6, 25)
    Me.CheckBox44.Name = "CheckBox44"
    Me.CheckBox44.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox44.TabIndex = 1
    Me.CheckBox44.Tag = "起きあがり_自立_B,varchar"
    Me.CheckBox44.Text = "Ｂ"
    Me.CheckBox44.UseVisualStyleBackColor = True
    '
    'CheckBox45
    '
    Me.CheckBox45.AutoSize = True
    Me.CheckBox45.Location = New System.Drawing.Point(6, 3)
    Me.CheckBox45.Name = "CheckBox45"
    Me.CheckBox45.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox45.TabIndex = 0
    Me.CheckBox45.Tag = "起きあがり_自立_A,varchar"
    Me.CheckBox45.Text = "Ａ"
    Me.CheckBox45.UseVisualStyleBackColor = True
    '
    'Panel227
    '
    Me.Panel227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel227.Controls.Add(Me.ComboBox4)
    Me.Panel227.Location = New System.Drawing.Point(547, 5)
    Me.Panel227.Name = "Panel227"
    Me.Panel227.Size = New System.Drawing.Size(50, 71)
    Me.Panel227.TabIndex = 160
    '
    'ComboBox4
    '
    Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.ComboBox4.FormattingEnabled = True
    Me.ComboBox4.Location = New System.Drawing.Point(2, 25)
    Me.ComboBox4.Name = "ComboBox4"
    Me.ComboBox4.Size = New System.Drawing.Size(44, 20)
    Me.ComboBox4.TabIndex = 13
    Me.ComboBox4.Tag = "起きあがり_重点項目,varchar,2"
    '
    'Panel229
    '
    Me.Panel229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel229.Controls.Add(Me.MyHistoryCombo26)
    Me.Panel229.Location = New System.Drawing.Point(467, 5)
    Me.Panel229.Name = "Panel229"
    Me.Panel229.Size = New System.Drawing.Size(81, 71)
    Me.Panel229.TabIndex = 159
    '
    'MyHistoryCombo26
    '
    Me.MyHistoryCombo26._MyMax漢字文字数 = 4
    Me.MyHistoryCombo26._Myかな漢字モード = True
    Me.MyHistoryCombo26._Myかな漢字モード_半角カタカナ固定 = False
    Me.MyHistoryCombo26._Myツールチップ = Nothing
    Me.MyHistoryCombo26._Myデータ取得または設定 = ""
    Me.MyHistoryCombo26._Myヒストリ項目名 = "到達時期"
    Me.MyHistoryCombo26.BackColor = System.Drawing.Color.White
    Me.MyHistoryCombo26.Location = New System.Drawing.Point(3, 25)
    Me.MyHistoryCombo26.Name = "MyHistoryCombo26"
    Me.MyHistoryCombo26.Size = New System.Drawing.Size(72, 20)
    Me.MyHistoryCombo26.TabIndex = 14
    Me.MyHistoryCombo26.Tag = "起きあがり_到達時期,varchar,16"
    '
    'Panel230
    '
    Me.Panel230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel230.Controls.Add(Me.CheckBox46)
    Me.Panel230.Controls.Add(Me.CheckBox47)
    Me.Panel230.Controls.Add(Me.CheckBox48)
    Me.Panel230.Location = New System.Drawing.Point(44, 5)
    Me.Panel230.Name = "Panel230"
    Me.Panel230.Size = New System.Drawing.Size(45, 71)
    Me.Panel230.TabIndex = 153
    '
    'CheckBox46
    '
    Me.CheckBox46.AutoSize = True
    Me.CheckBox46.Location = New System.Drawing.Point(6, 47)
    Me.CheckBox46.Name = "CheckBox46"
    Me.CheckBox46.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox46.TabIndex = 2
    Me.CheckBox46.Tag = "起きあがり_見守り_C,varchar"
    Me.CheckBox46.Text = "Ｃ"
    Me.CheckBox46.UseVisualStyleBackColor = True
    '
    'CheckBox47
    '
    Me.CheckBox47.AutoSize = True
    Me.CheckBox47.Location = New System.Drawing.Point(6, 25)
    Me.CheckBox47.Name = "CheckBox47"
    Me.CheckBox47.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox47.TabIndex = 1
    Me.CheckBox47.Tag = "起きあがり_見守り_B,varchar"
    Me.CheckBox47.Text = "Ｂ"
    Me.CheckBox47.UseVisualStyleBackColor = True
    '
    'CheckBox48
    '
    Me.CheckBox48.AutoSize = True
    Me.CheckBox48.Location = New System.Drawing.Point(6, 3)
    Me.CheckBox48.Name = "CheckBox48"
    Me.CheckBox48.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox48.TabIndex = 0
    Me.CheckBox48.Tag = "起きあがり_見守り_A,varchar"
    Me.CheckBox48.Text = "Ａ"
    Me.CheckBox48.UseVisualStyleBackColor = True
    '
    'Panel231
    '
    Me.Panel231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel231.Controls.Add(Me.CheckBox49)
    Me.Panel231.Controls.Add(Me.CheckBox50)
    Me.Panel231.Controls.Add(Me.CheckBox51)
    Me.Panel231.Location = New System.Drawing.Point(88, 5)
    Me.Panel231.Name = "Panel231"
    Me.Panel231.Size = New System.Drawing.Size(45, 71)
    Me.Panel231.TabIndex = 154
    '
    'CheckBox49
    '
    Me.CheckBox49.AutoSize = True
    Me.CheckBox49.Location = New System.Drawing.Point(6, 47)
    Me.CheckBox49.Name = "CheckBox49"
    Me.CheckBox49.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox49.TabIndex = 2
    Me.CheckBox49.Tag = "起きあがり_一部介助_C,varchar"
    Me.CheckBox49.Text = "Ｃ"
    Me.CheckBox49.UseVisualStyleBackColor = True
    '
    'CheckBox50
    '
    Me.CheckBox50.AutoSize = True
    Me.CheckBox50.Location = New System.Drawing.Point(6, 25)
    Me.CheckBox50.Name = "CheckBox50"
    Me.CheckBox50.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox50.TabIndex = 1
    Me.CheckBox50.Tag = "起きあがり_一部介助_B,varchar"
    Me.CheckBox50.Text = "Ｂ"
    Me.CheckBox50.UseVisualStyleBackColor = True
    '
    'CheckBox51
    '
    Me.CheckBox51.AutoSize = True
    Me.CheckBox51.Location = New System.Drawing.Point(6, 3)
    Me.CheckBox51.Name = "CheckBox51"
    Me.CheckBox51.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox51.TabIndex = 0
    Me.CheckBox51.Tag = "起きあがり_一部介助_A,varchar"
    Me.CheckBox51.Text = "Ａ"
    Me.CheckBox51.UseVisualStyleBackColor = True
    '
    'Panel232
    '
    Me.Panel232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel232.Controls.Add(Me.TrnsTxt3_2b)
    Me.Panel232.Location = New System.Drawing.Point(329, 5)
    Me.Panel232.Name = "Panel232"
    Me.Panel232.Size = New System.Drawing.Size(139, 71)
    Me.Panel232.TabIndex = 158
    '
    'TrnsTxt3_2b
    '
    Me.TrnsTxt3_2b._BackColor = System.Drawing.SystemColors.Window
    Me.TrnsTxt3_2b._hasMaxHeight = False
    Me.TrnsTxt3_2b._MyText = "１２３４５６７８９"
    Me.TrnsTxt3_2b._ReadOnly = False
    Me.TrnsTxt3_2b.Location = New System.Drawing.Point(4, 20)
    Me.TrnsTxt3_2b.MaxLength = 32767
    Me.TrnsTxt3_2b.Name = "TrnsTxt3_2b"
    Me.TrnsTxt3_2b.Size = New System.Drawing.Size(130, 36)
    Me.TrnsTxt3_2b.TabIndex = 36
    Me.TrnsTxt3_2b.Tag = "起きあがり_介護内容,varchar"
    Me.TrnsTxt3_2b.入力行数 = 2
    Me.TrnsTxt3_2b.行数 = 2
    '
    'Panel233
    '
    Me.Panel233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel233.Controls.Add(Me.CheckBox52)
    Me.Panel233.Controls.Add(Me.CheckBox53)
    Me.Panel233.Controls.Add(Me.CheckBox54)
    Me.Panel233.Location = New System.Drawing.Point(132, 5)
    Me.Panel233.Name = "Panel233"
    Me.Panel233.Size = New System.Drawing.Size(45, 71)
    Me.Panel233.TabIndex = 155
    '
    'CheckBox52
    '
    Me.CheckBox52.AutoSize = True
    Me.CheckBox52.Location = New System.Drawing.Point(6, 47)
    Me.CheckBox52.Name = "CheckBox52"
    Me.CheckBox52.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox52.TabIndex = 2
    Me.CheckBox52.Tag = "起きあがり_全介助_C,varchar"
    Me.CheckBox52.Text = "Ｃ"
    Me.CheckBox52.UseVisualStyleBackColor = True
    '
    'CheckBox53
    '
    Me.CheckBox53.AutoSize = True
    Me.CheckBox53.Location = New System.Drawing.Point(6, 25)
    Me.CheckBox53.Name = "CheckBox53"
    Me.CheckBox53.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox53.TabIndex = 1
    Me.CheckBox53.Tag = "起きあがり_全介助_B,varchar"
    Me.CheckBox53.Text = "Ｂ"
    Me.CheckBox53.UseVisualStyleBackColor = True
    '
    'CheckBox54
    '
    Me.CheckBox54.AutoSize = True
    Me.CheckBox54.Location = New System.Drawing.Point(6, 3)
    Me.CheckBox54.Name = "CheckBox54"
    Me.CheckBox54.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox54.TabIndex = 0
    Me.CheckBox54.Tag = "起きあがり_全介助_A,varchar"
    Me.CheckBox54.Text = "Ａ"
    Me.CheckBox54.UseVisualStyleBackColor = True
    '
    'Panel234
    '
    Me.Panel234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel234.Controls.Add(Me.TrnsTxt3_2a)
    Me.Panel234.Location = New System.Drawing.Point(220, 5)
    Me.Panel234.Name = "Panel234"
    Me.Panel234.Size = New System.Drawing.Size(110, 71)
    Me.Panel234.TabIndex = 157
    '
    'TrnsTxt3_2a
    '
    Me.TrnsTxt3_2a._BackColor = System.Drawing.SystemColors.Window
    Me.TrnsTxt3_2a._hasMaxHeight = False
    Me.TrnsTxt3_2a._MyText = "１２３４５６７８９"
    Me.TrnsTxt3_2a._ReadOnly = False
    Me.TrnsTxt3_2a.Location = New System.Drawing.Point(4, 20)
    Me.TrnsTxt3_2a.MaxLength = 32767
    Me.TrnsTxt3_2a.Name = "TrnsTxt3_2a"
    Me.TrnsTxt3_2a.Size = New System.Drawing.Size(96, 36)
    Me.TrnsTxt3_2a.TabIndex = 35
    Me.TrnsTxt3_2a.Tag = "起きあがり_使用器具,varchar"
    Me.TrnsTxt3_2a.入力行数 = 2
    Me.TrnsTxt3_2a.行数 = 2
    '
    'Panel235
    '
    Me.Panel235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel235.Controls.Add(Me.CheckBox55)
    Me.Panel235.Controls.Add(Me.CheckBox56)
    Me.Panel235.Controls.Add(Me.CheckBox57)
    Me.Panel235.Location = New System.Drawing.Point(176, 5)
    Me.Panel235.Name = "Panel235"
    Me.Panel235.Size = New System.Drawing.Size(45, 71)
    Me.Panel235.TabIndex = 156
    '
    'CheckBox55
    '
    Me.CheckBox55.AutoSize = True
    Me.CheckBox55.Location = New System.Drawing.Point(6, 47)
    Me.CheckBox55.Name = "CheckBox55"
    Me.CheckBox55.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox55.TabIndex = 2
    Me.CheckBox55.Tag = "起きあがり_行わず_C,varchar"
    Me.CheckBox55.Text = "Ｃ"
    Me.CheckBox55.UseVisualStyleBackColor = True
    '
    'CheckBox56
    '
    Me.CheckBox56.AutoSize = True
    Me.CheckBox56.Location = New System.Drawing.Point(6, 25)
    Me.CheckBox56.Name = "CheckBox56"
    Me.CheckBox56.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox56.TabIndex = 1
    Me.CheckBox56.Tag = "起きあがり_行わず_B,varchar"
    Me.CheckBox56.Text = "Ｂ"
    Me.CheckBox56.UseVisualStyleBackColor = True
    '
    'CheckBox57
    '
    Me.CheckBox57.AutoSize = True
    Me.CheckBox57.Location = New System.Drawing.Point(6, 3)
    Me.CheckBox57.Name = "CheckBox57"
    Me.CheckBox57.Size = New System.Drawing.Size(33, 16)
    Me.CheckBox57.TabIndex = 0
    Me.CheckBox57.Tag = "起きあがり_行わず_A,varchar"
    Me.CheckBox57.Text = "Ａ"
    Me.CheckBox57.UseVisualStyleBackColor = True
    '
    'PnlSentFrame3_3
    '
    Me.PnlSentFrame3_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PnlSentFrame3_3.Controls.Add(Me.TrnsTxt3_sent3)
    Me.PnlSentFrame3_3.Location = New System.Drawing.Point(849, 0)
    Me.PnlSentFrame3_3.Name = "PnlSentFrame3_3"
    Me.PnlSentFrame3_3.Size = New System.Drawing.Size(114, 561)
    Me.PnlSentFrame3_3.TabIndex = 151
    '
    'TrnsTxt3_sent3
    '
    Me.TrnsTxt3_sent3._BackColor = System.Drawing.SystemColors.Window
    Me.TrnsTxt3_sent3._hasMaxHeight = False
    Me.TrnsTxt3_sent3._MyText = ""
    Me.TrnsTxt3_sent3._ReadOnly = False
    Me.TrnsTxt3_sent3.Location = New System.Drawing.Point(4, 10)
    Me.TrnsTxt3_sent3.MaxLength = 32767
    Me.TrnsTxt3_sent3.Name = "TrnsTxt3_sent3"
    Me.TrnsTxt3_sent3.Size = New System.Drawing.Size(103, 204)
    Me.TrnsTxt3_sent3.TabIndex = 36
    Me.TrnsTxt3_sent3.Tag = "起居摂食_留意点,varchar"
    Me.TrnsTxt3_sent3.入力行数 = 2
    Me.TrnsTxt3_sent3.行数 = 16
    '
    'PnlSentFrame3_1
    '
    Me.PnlSentFrame3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PnlSentFrame3_1.Controls.Add(Me.TrnsTxt3_sent1)
    Me.PnlSentFrame3_1.Location = New System.Drawing.Point(596, 0)
    Me.PnlSentFrame3_1.Name = "PnlSentFrame3_1"
    Me.PnlSentFrame3_1.Size = New System.Drawing.Size(128, 561)
    Me.PnlSentFrame3_1.TabIndex = 149
    '
    'TrnsTxt3_sent1
    '
    Me.TrnsTxt3_sent1._BackColor = System.Drawing.SystemColors.Window
    Me.TrnsTxt3_sent1._hasMaxHeight = False
    Me.TrnsTxt3_sent1._MyText = ""
    Me.TrnsTxt3_sent1._ReadOnly = False
    Me.TrnsTxt3_sent1.Location = New System.Drawing.Point(5, 10)
    Me.TrnsTxt3_sent1.MaxLength = 32767
    Me.TrnsTxt3_sent1.Name = "TrnsTxt3_sent1"
    Me.TrnsTxt3_sent1.Size = New System.Drawing.Size(116, 204)
    Me.TrnsTxt3_sent1.TabIndex = 36
    Me.TrnsTxt3_sent1.Tag = "起居摂食_PTOTST_実施内容頻度,varchar"
    Me.TrnsTxt3_sent1.入力行数 = 2
    Me.TrnsTxt3_sent1.行数 = 16
    '
    'PnlSentFrame3_2
    '
    Me.PnlSentFrame3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.PnlSentFrame3_2.Controls.Add(Me.TrnsTxt3_sent2)
    Me.PnlSentFrame3_2.Location = New System.Drawing.Point(723, 0)
    Me.PnlSentFrame3_2.Name = "PnlSentFrame3_2"
    Me.PnlSentFrame3_2.Size = New System.Drawing.Size(127, 561)
    Me.PnlSentFrame3_2.TabIndex = 150
    '
    'TrnsTxt3_sent2
    '
    Me.TrnsTxt3_sent2._BackColor = System.Drawing.SystemColors.Window
    Me.TrnsTxt3_sent2._hasMaxHeight = False
    Me.TrnsTxt3_sent2._MyText = ""
    Me.TrnsTxt3_sent2._ReadOnly = False
    Me.TrnsTxt3_sent2.Location = New System.Drawing.Point(4, 10)
    Me.TrnsTxt3_sent2.MaxLength = 32767
    Me.TrnsTxt3_sent2.Name = "TrnsTxt3_sent2"
    Me.TrnsTxt3_sent2.Size = New System.Drawing.Size(117, 204)
    Me.TrnsTxt3_sent2.TabIndex = 36
    Me.TrnsTxt3_sent2.Tag = "起居摂食_看護介護_実施内容頻度,varchar"
    Me.TrnsTxt3_sent2.入力行数 = 2
    Me.TrnsTxt3_sent2.行数 = 16
    '
    'TabPage1
    '
    Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.TabPage1.Controls.Add(Me.GroupBox12)
    Me.TabPage1.Controls.Add(Me.GroupBox13)
    Me.TabPage1.Location = New System.Drawing.Point(4, 22)
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage1.Size = New System.Drawing.Size(956, 469)
    Me.TabPage1.TabIndex = 4
    Me.TabPage1.Text = "希　　望"
    '
    'GroupBox12
    '
    Me.GroupBox12.Controls.Add(Me.TransTextbox69)
    Me.GroupBox12.Controls.Add(Me.MyDate3)
    Me.GroupBox12.Location = New System.Drawing.Point(15, 143)
    Me.GroupBox12.Name = "GroupBox12"
    Me.GroupBox12.Size = New System.Drawing.Size(770, 105)
    Me.GroupBox12.TabIndex = 1
    Me.GroupBox12.TabStop = False
    Me.GroupBox12.Text = "ご家族の希望"
    '
    'TransTextbox69
    '
    Me.TransTextbox69._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox69._hasMaxHeight = True
    Me.TransTextbox69._MyText = ""
    Me.TransTextbox69._ReadOnly = False
    Me.TransTextbox69.Location = New System.Drawing.Point(32, 43)
    Me.TransTextbox69.MaxLength = 32767
    Me.TransTextbox69.Name = "TransTextbox69"
    Me.TransTextbox69.Size = New System.Drawing.Size(729, 48)
    Me.TransTextbox69.TabIndex = 1
    Me.TransTextbox69.Tag = "ご家族の希望,varchar,360"
    Me.TransTextbox69.入力行数 = 2
    Me.TransTextbox69.行数 = 3
    '
    'MyDate3
    '
    Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
    Me.MyDate3._MyIsボタン表示 = True
    Me.MyDate3._My日付 = New Date(CType(0, Long))
    Me.MyDate3.BackColor = System.Drawing.Color.White
    Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.MyDate3.Location = New System.Drawing.Point(85, 18)
    Me.MyDate3.Name = "MyDate3"
    Me.MyDate3.Size = New System.Drawing.Size(126, 19)
    Me.MyDate3.TabIndex = 0
    Me.MyDate3.Tag = "ご家族の希望_年月日,datetime"
    '
    'GroupBox13
    '
    Me.GroupBox13.Controls.Add(Me.TransTextbox70)
    Me.GroupBox13.Controls.Add(Me.MyDate4)
    Me.GroupBox13.Location = New System.Drawing.Point(15, 20)
    Me.GroupBox13.Name = "GroupBox13"
    Me.GroupBox13.Size = New System.Drawing.Size(770, 105)
    Me.GroupBox13.TabIndex = 0
    Me.GroupBox13.TabStop = False
    Me.GroupBox13.Text = "ご本人の希望"
    '
    'TransTextbox70
    '
    Me.TransTextbox70._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox70._hasMaxHeight = True
    Me.TransTextbox70._MyText = ""
    Me.TransTextbox70._ReadOnly = False
    Me.TransTextbox70.Location = New System.Drawing.Point(32, 43)
    Me.TransTextbox70.MaxLength = 32767
    Me.TransTextbox70.Name = "TransTextbox70"
    Me.TransTextbox70.Size = New System.Drawing.Size(729, 48)
    Me.TransTextbox70.TabIndex = 1
    Me.TransTextbox70.Tag = "本人の希望,varchar,360"
    Me.TransTextbox70.入力行数 = 2
    Me.TransTextbox70.行数 = 3
    '
    'MyDate4
    '
    Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
    Me.MyDate4._MyIsボタン表示 = True
    Me.MyDate4._My日付 = New Date(CType(0, Long))
    Me.MyDate4.BackColor = System.Drawing.Color.White
    Me.MyDate4.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.MyDate4.Location = New System.Drawing.Point(85, 18)
    Me.MyDate4.Name = "MyDate4"
    Me.MyDate4.Size = New System.Drawing.Size(126, 19)
    Me.MyDate4.TabIndex = 0
    Me.MyDate4.Tag = "本人の希望_年月日,datetime"
    '
    'TabPage5
    '
    Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.TabPage5.Controls.Add(Me.GroupBox14)
    Me.TabPage5.Controls.Add(Me.GroupBox15)
    Me.TabPage5.Controls.Add(Me.GroupBox16)
    Me.TabPage5.Controls.Add(Me.GroupBox17)
    Me.TabPage5.Location = New System.Drawing.Point(4, 22)
    Me.TabPage5.Name = "TabPage5"
    Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
    Me.TabPage5.Size = New System.Drawing.Size(956, 469)
    Me.TabPage5.TabIndex = 5
    Me.TabPage5.Text = "目標・プログラム"
    '
    'GroupBox14
    '
    Me.GroupBox14.Controls.Add(Me.Label53)
    Me.GroupBox14.Location = New System.Drawing.Point(15, 177)
    Me.GroupBox14.Name = "GroupBox14"
    Me.GroupBox14.Size = New System.Drawing.Size(38, 246)
    Me.GroupBox14.TabIndex = 5
    Me.GroupBox14.TabStop = False
    '
    'Label53
    '
    Me.Label53.AutoSize = True
    Me.Label53.Location = New System.Drawing.Point(11, 46)
    Me.Label53.Name = "Label53"
    Me.Label53.Size = New System.Drawing.Size(17, 168)
    Me.Label53.TabIndex = 0
    Me.Label53.Text = "リ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ハ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ビ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "テ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "｜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "シ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ョ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ン" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "プ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ロ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "グ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ラ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ム"
    '
    'GroupBox15
    '
    Me.GroupBox15.Controls.Add(Me.Label54)
    Me.GroupBox15.Location = New System.Drawing.Point(15, 20)
    Me.GroupBox15.Name = "GroupBox15"
    Me.GroupBox15.Size = New System.Drawing.Size(38, 134)
    Me.GroupBox15.TabIndex = 4
    Me.GroupBox15.TabStop = False
    '
    'Label54
    '
    Me.Label54.AutoSize = True
    Me.Label54.Location = New System.Drawing.Point(11, 30)
    Me.Label54.Name = "Label54"
    Me.Label54.Size = New System.Drawing.Size(17, 84)
    Me.Label54.TabIndex = 0
    Me.Label54.Text = "生" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "活" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標"
    '
    'GroupBox16
    '
    Me.GroupBox16.Controls.Add(Me.TransTextbox71)
    Me.GroupBox16.Location = New System.Drawing.Point(59, 176)
    Me.GroupBox16.Name = "GroupBox16"
    Me.GroupBox16.Size = New System.Drawing.Size(777, 247)
    Me.GroupBox16.TabIndex = 3
    Me.GroupBox16.TabStop = False
    Me.GroupBox16.Text = "ご本人の状態や生活環境の改善・生きがい楽しみの支援に向けての取組み"
    '
    'TransTextbox71
    '
    Me.TransTextbox71._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox71._hasMaxHeight = True
    Me.TransTextbox71._MyText = ""
    Me.TransTextbox71._ReadOnly = False
    Me.TransTextbox71.Location = New System.Drawing.Point(32, 26)
    Me.TransTextbox71.MaxLength = 32767
    Me.TransTextbox71.Name = "TransTextbox71"
    Me.TransTextbox71.Size = New System.Drawing.Size(729, 204)
    Me.TransTextbox71.TabIndex = 1
    Me.TransTextbox71.Tag = "リハビリテーションプログラム,varchar,1920"
    Me.TransTextbox71.入力行数 = 2
    Me.TransTextbox71.行数 = 16
    '
    'GroupBox17
    '
    Me.GroupBox17.Controls.Add(Me.TransTextbox72)
    Me.GroupBox17.Location = New System.Drawing.Point(59, 19)
    Me.GroupBox17.Name = "GroupBox17"
    Me.GroupBox17.Size = New System.Drawing.Size(777, 135)
    Me.GroupBox17.TabIndex = 2
    Me.GroupBox17.TabStop = False
    Me.GroupBox17.Text = "その人らしく生活するポイント"
    '
    'TransTextbox72
    '
    Me.TransTextbox72._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox72._hasMaxHeight = True
    Me.TransTextbox72._MyText = ""
    Me.TransTextbox72._ReadOnly = False
    Me.TransTextbox72.Location = New System.Drawing.Point(32, 43)
    Me.TransTextbox72.MaxLength = 32767
    Me.TransTextbox72.Name = "TransTextbox72"
    Me.TransTextbox72.Size = New System.Drawing.Size(729, 72)
    Me.TransTextbox72.TabIndex = 1
    Me.TransTextbox72.Tag = "生活目標,varchar,600"
    Me.TransTextbox72.入力行数 = 2
    Me.TransTextbox72.行数 = 5
    '
    'TabPage6
    '
    Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.TabPage6.Controls.Add(Me.GroupBox18)
    Me.TabPage6.Controls.Add(Me.GroupBox19)
    Me.TabPage6.Controls.Add(Me.GroupBox20)
    Me.TabPage6.Location = New System.Drawing.Point(4, 22)
    Me.TabPage6.Name = "TabPage6"
    Me.TabPage6.Size = New System.Drawing.Size(956, 469)
    Me.TabPage6.TabIndex = 6
    Me.TabPage6.Text = "お願い・注意"
    '
    'GroupBox18
    '
    Me.GroupBox18.Controls.Add(Me.TransTextbox73)
    Me.GroupBox18.Location = New System.Drawing.Point(15, 242)
    Me.GroupBox18.Name = "GroupBox18"
    Me.GroupBox18.Size = New System.Drawing.Size(774, 89)
    Me.GroupBox18.TabIndex = 6
    Me.GroupBox18.TabStop = False
    Me.GroupBox18.Text = "病気との関係で気をつけること"
    '
    'TransTextbox73
    '
    Me.TransTextbox73._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox73._hasMaxHeight = True
    Me.TransTextbox73._MyText = " "
    Me.TransTextbox73._ReadOnly = False
    Me.TransTextbox73.Location = New System.Drawing.Point(32, 28)
    Me.TransTextbox73.MaxLength = 32767
    Me.TransTextbox73.Name = "TransTextbox73"
    Me.TransTextbox73.Size = New System.Drawing.Size(729, 48)
    Me.TransTextbox73.TabIndex = 1
    Me.TransTextbox73.Tag = "病気との関係で気をつけること,varchar,360"
    Me.TransTextbox73.入力行数 = 2
    Me.TransTextbox73.行数 = 3
    '
    'GroupBox19
    '
    Me.GroupBox19.Controls.Add(Me.TransTextbox74)
    Me.GroupBox19.Location = New System.Drawing.Point(15, 131)
    Me.GroupBox19.Name = "GroupBox19"
    Me.GroupBox19.Size = New System.Drawing.Size(774, 91)
    Me.GroupBox19.TabIndex = 5
    Me.GroupBox19.TabStop = False
    Me.GroupBox19.Text = "ご家族にお願いしたいこと"
    '
    'TransTextbox74
    '
    Me.TransTextbox74._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox74._hasMaxHeight = True
    Me.TransTextbox74._MyText = "　　"
    Me.TransTextbox74._ReadOnly = False
    Me.TransTextbox74.Location = New System.Drawing.Point(32, 28)
    Me.TransTextbox74.MaxLength = 32767
    Me.TransTextbox74.Name = "TransTextbox74"
    Me.TransTextbox74.Size = New System.Drawing.Size(729, 48)
    Me.TransTextbox74.TabIndex = 1
    Me.TransTextbox74.Tag = "ご家族にお願いしたいこと,varchar,360"
    Me.TransTextbox74.入力行数 = 2
    Me.TransTextbox74.行数 = 3
    '
    'GroupBox20
    '
    Me.GroupBox20.Controls.Add(Me.TransTextbox75)
    Me.GroupBox20.Location = New System.Drawing.Point(15, 20)
    Me.GroupBox20.Name = "GroupBox20"
    Me.GroupBox20.Size = New System.Drawing.Size(774, 92)
    Me.GroupBox20.TabIndex = 4
    Me.GroupBox20.TabStop = False
    Me.GroupBox20.Text = "ご本人に行ってもらうこと"
    '
    'TransTextbox75
    '
    Me.TransTextbox75._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox75._hasMaxHeight = True
    Me.TransTextbox75._MyText = ""
    Me.TransTextbox75._ReadOnly = False
    Me.TransTextbox75.Location = New System.Drawing.Point(32, 31)
    Me.TransTextbox75.MaxLength = 32767
    Me.TransTextbox75.Name = "TransTextbox75"
    Me.TransTextbox75.Size = New System.Drawing.Size(729, 48)
    Me.TransTextbox75.TabIndex = 1
    Me.TransTextbox75.Tag = "ご本人に行ってもらうこと,varchar,360"
    Me.TransTextbox75.入力行数 = 2
    Me.TransTextbox75.行数 = 3
    '
    'TabPage7
    '
    Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.TabPage7.Controls.Add(Me.GroupBox21)
    Me.TabPage7.Controls.Add(Me.GroupBox22)
    Me.TabPage7.Location = New System.Drawing.Point(4, 22)
    Me.TabPage7.Name = "TabPage7"
    Me.TabPage7.Size = New System.Drawing.Size(956, 469)
    Me.TabPage7.TabIndex = 7
    Me.TabPage7.Text = "改善変化・備考"
    '
    'GroupBox21
    '
    Me.GroupBox21.Controls.Add(Me.TransTextbox76)
    Me.GroupBox21.Location = New System.Drawing.Point(15, 182)
    Me.GroupBox21.Name = "GroupBox21"
    Me.GroupBox21.Size = New System.Drawing.Size(772, 86)
    Me.GroupBox21.TabIndex = 6
    Me.GroupBox21.TabStop = False
    Me.GroupBox21.Text = "備考"
    '
    'TransTextbox76
    '
    Me.TransTextbox76._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox76._hasMaxHeight = True
    Me.TransTextbox76._MyText = " "
    Me.TransTextbox76._ReadOnly = False
    Me.TransTextbox76.Location = New System.Drawing.Point(32, 25)
    Me.TransTextbox76.MaxLength = 32767
    Me.TransTextbox76.Name = "TransTextbox76"
    Me.TransTextbox76.Size = New System.Drawing.Size(729, 48)
    Me.TransTextbox76.TabIndex = 1
    Me.TransTextbox76.Tag = "備考,varchar,360"
    Me.TransTextbox76.入力行数 = 2
    Me.TransTextbox76.行数 = 3
    '
    'GroupBox22
    '
    Me.GroupBox22.Controls.Add(Me.TransTextbox77)
    Me.GroupBox22.Controls.Add(Me.MyDate5)
    Me.GroupBox22.Location = New System.Drawing.Point(15, 20)
    Me.GroupBox22.Name = "GroupBox22"
    Me.GroupBox22.Size = New System.Drawing.Size(772, 156)
    Me.GroupBox22.TabIndex = 1
    Me.GroupBox22.TabStop = False
    Me.GroupBox22.Text = "前回計画書作成時からの改善・変化等"
    '
    'TransTextbox77
    '
    Me.TransTextbox77._BackColor = System.Drawing.SystemColors.Window
    Me.TransTextbox77._hasMaxHeight = True
    Me.TransTextbox77._MyText = ""
    Me.TransTextbox77._ReadOnly = False
    Me.TransTextbox77.Location = New System.Drawing.Point(32, 43)
    Me.TransTextbox77.MaxLength = 32767
    Me.TransTextbox77.Name = "TransTextbox77"
    Me.TransTextbox77.Size = New System.Drawing.Size(729, 96)
    Me.TransTextbox77.TabIndex = 1
    Me.TransTextbox77.Tag = "前回作成時からの改善変化,varchar,840"
    Me.TransTextbox77.入力行数 = 2
    Me.TransTextbox77.行数 = 7
    '
    'MyDate5
    '
    Me.MyDate5._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
    Me.MyDate5._MyIsボタン表示 = True
    Me.MyDate5._My日付 = New Date(CType(0, Long))
    Me.MyDate5.BackColor = System.Drawing.Color.White
    Me.MyDate5.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.MyDate5.Location = New System.Drawing.Point(85, 18)
    Me.MyDate5.Name = "MyDate5"
    Me.MyDate5.Size = New System.Drawing.Size(126, 19)
    Me.MyDate5.TabIndex = 0
    Me.MyDate5.Tag = "前回作成時からの改善変化_年月日,datetime"
    '
    'TabPage8
    '
    Me.TabPage8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.TabPage8.Controls.Add(Me.MyHistoryCombo33)
    Me.TabPage8.Controls.Add(Me.Label55)
    Me.TabPage8.Controls.Add(Me.GroupBox23)
    Me.TabPage8.Controls.Add(Me.GroupBox24)
    Me.TabPage8.Controls.Add(Me.GroupBox25)
    Me.TabPage8.Controls.Add(Me.GroupBox26)
    Me.TabPage8.Controls.Add(Me.GroupBox27)
    Me.TabPage8.Location = New System.Drawing.Point(4, 22)
    Me.TabPage8.Name = "TabPage8"
    Me.TabPage8.Size = New System.Drawing.Size(956, 469)
    Me.TabPage8.TabIndex = 8
    Me.TabPage8.Text = "担当チーム"
    '
    'MyHistoryCombo33
    '
    Me.MyHistoryCombo33._MyMax漢字文字数 = 12
    Me.MyHistoryCombo33._Myかな漢字モード = True
    Me.MyHistoryCombo33._Myかな漢字モード_半角カタカナ固定 = False
    Me.MyHistoryCombo33._Myツールチップ = Nothing
    Me.MyHistoryCombo33._Myデータ取得または設定 = ""
    Me.MyHistoryCombo33._Myヒストリ項目名 = "担当チーム_その他"
    Me.MyHistoryCombo33.BackColor = System.Drawing.Color.White
    Me.MyHistoryCombo33.Location = New System.Drawing.Point(82, 239)
    Me.MyHistoryCombo33.Name = "MyHistoryCombo33"
    Me.MyHistoryCombo33.Size = New System.Drawing.Size(168, 20)
    Me.MyHistoryCombo33.TabIndex = 12
    Me.MyHistoryCombo33.Tag = "チームその他_名称,varchar,28"
    '
    'Label55
    '
    Me.Label55.AutoSize = True
    Me.Label55.Location = New System.Drawing.Point(755, 326)
    Me.Label55.Name = "Label55"
    Me.Label55.Size = New System.Drawing.Size(125, 12)
    Me.Label55.TabIndex = 19
    Me.Label55.Text = "（　）内は職種を記入"
    '
    'GroupBox23
    '
    Me.GroupBox23.Controls.Add(Me.Combo職員情報編集可4)
    Me.GroupBox23.Controls.Add(Me.MyHistoryComboその他_4)
    Me.GroupBox23.Controls.Add(Me.Combo職員情報編集可2)
    Me.GroupBox23.Controls.Add(Me.Combo職員情報編集可3)
    Me.GroupBox23.Controls.Add(Me.Label65)
    Me.GroupBox23.Controls.Add(Me.MyHistoryComboその他_3)
    Me.GroupBox23.Controls.Add(Me.Combo職員情報編集可1)
    Me.GroupBox23.Controls.Add(Me.Label73)
    Me.GroupBox23.Controls.Add(Me.MyHistoryComboその他_2)
    Me.GroupBox23.Controls.Add(Me.Label74)
    Me.GroupBox23.Controls.Add(Me.MyHistoryComboその他_1)
    Me.GroupBox23.Controls.Add(Me.Label75)
    Me.GroupBox23.Location = New System.Drawing.Point(61, 243)
    Me.GroupBox23.Name = "GroupBox23"
    Me.GroupBox23.Size = New System.Drawing.Size(819, 80)
    Me.GroupBox23.TabIndex = 11
    Me.GroupBox23.TabStop = False
    Me.GroupBox23.Text = "●　　　　　　　　　　　　　　 ："
    '
    'Combo職員情報編集可4
    '
    Me.Combo職員情報編集可4.FormattingEnabled = True
    Me.Combo職員情報編集可4.Location = New System.Drawing.Point(409, 51)
    Me.Combo職員情報編集可4.Name = "Combo職員情報編集可4"
    Me.Combo職員情報編集可4.Size = New System.Drawing.Size(134, 20)
    Me.Combo職員情報編集可4.TabIndex = 23
    Me.Combo職員情報編集可4.Tag = "チームその他_4,varchar,32"
    '
    'MyHistoryComboその他_4
    '
    Me.MyHistoryComboその他_4._MyMax漢字文字数 = 16
    Me.MyHistoryComboその他_4._Myかな漢字モード = True
    Me.MyHistoryComboその他_4._Myかな漢字モード_半角カタカナ固定 = False
    Me.MyHistoryComboその他_4._Myツールチップ = Nothing
    Me.MyHistoryComboその他_4._Myデータ取得または設定 = ""
    Me.MyHistoryComboその他_4._Myヒストリ項目名 = "職種_その他"
    Me.MyHistoryComboその他_4.BackColor = System.Drawing.Color.White
    Me.MyHistoryComboその他_4.Location = New System.Drawing.Point(569, 50)
    Me.MyHistoryComboその他_4.Name = "MyHistoryComboその他_4"
    Me.MyHistoryComboその他_4.Size = New System.Drawing.Size(213, 20)
    Me.MyHistoryComboその他_4.TabIndex = 19
    Me.MyHistoryComboその他_4.Tag = "チームその他_4_職種,varchar"
    '
    'Combo職員情報編集可2
    '
    Me.Combo職員情報編集可2.FormattingEnabled = True
    Me.Combo職員情報編集可2.Location = New System.Drawing.Point(409, 25)
    Me.Combo職員情報編集可2.Name = "Combo職員情報編集可2"
    Me.Combo職員情報編集可2.Size = New System.Drawing.Size(134, 20)
    Me.Combo職員情報編集可2.TabIndex = 21
    Me.Combo職員情報編集可2.Tag = "チームその他_2,varchar,32"
    '
    'Combo職員情報編集可3
    '
    Me.Combo職員情報編集可3.FormattingEnabled = True
    Me.Combo職員情報編集可3.Location = New System.Drawing.Point(14, 50)
    Me.Combo職員情報編集可3.Name = "Combo職員情報編集可3"
    Me.Combo職員情報編集可3.Size = New System.Drawing.Size(134, 20)
    Me.Combo職員情報編集可3.TabIndex = 22
    Me.Combo職員情報編集可3.Tag = "チームその他_3,varchar,32"
    '
    'Label65
    '
    Me.Label65.AutoSize = True
    Me.Label65.Location = New System.Drawing.Point(549, 54)
    Me.Label65.Name = "Label65"
    Me.Label65.Size = New System.Drawing.Size(257, 12)
    Me.Label65.TabIndex = 18
    Me.Label65.Text = "（　　　　　　　     　　　　　   　　　）"
    '
    'MyHistoryComboその他_3
    '
    Me.MyHistoryComboその他_3._MyMax漢字文字数 = 16
    Me.MyHistoryComboその他_3._Myかな漢字モード = True
    Me.MyHistoryComboその他_3._Myかな漢字モード_半角カタカナ固定 = False
    Me.MyHistoryComboその他_3._Myツールチップ = Nothing
    Me.MyHistoryComboその他_3._Myデータ取得または設定 = ""
    Me.MyHistoryComboその他_3._Myヒストリ項目名 = "職種_その他"
    Me.MyHistoryComboその他_3.BackColor = System.Drawing.Color.White
    Me.MyHistoryComboその他_3.Location = New System.Drawing.Point(174, 50)
    Me.MyHistoryComboその他_3.Name = "MyHistoryComboその他_3"
    Me.MyHistoryComboその他_3.Size = New System.Drawing.Size(213, 20)
    Me.MyHistoryComboその他_3.TabIndex = 16
    Me.MyHistoryComboその他_3.Tag = "チームその他_3_職種,varchar"
    '
    'Combo職員情報編集可1
    '
    Me.Combo職員情報編集可1.FormattingEnabled = True
    Me.Combo職員情報編集可1.Location = New System.Drawing.Point(14, 24)
    Me.Combo職員情報編集可1.Name = "Combo職員情報編集可1"
    Me.Combo職員情報編集可1.Size = New System.Drawing.Size(134, 20)
    Me.Combo職員情報編集可1.TabIndex = 20
    Me.Combo職員情報編集可1.Tag = "チームその他_1,varchar,32"
    '
    'Label73
    '
    Me.Label73.AutoSize = True
    Me.Label73.Location = New System.Drawing.Point(154, 54)
    Me.Label73.Name = "Label73"
    Me.Label73.Size = New System.Drawing.Size(257, 12)
    Me.Label73.TabIndex = 15
    Me.Label73.Text = "（　　　　　　　     　　　　　   　　　）"
    '
    'MyHistoryComboその他_2
    '
    Me.MyHistoryComboその他_2._MyMax漢字文字数 = 16
    Me.MyHistoryComboその他_2._Myかな漢字モード = True
    Me.MyHistoryComboその他_2._Myかな漢字モード_半角カタカナ固定 = False
    Me.MyHistoryComboその他_2._Myツールチップ = Nothing
    Me.MyHistoryComboその他_2._Myデータ取得または設定 = ""
    Me.MyHistoryComboその他_2._Myヒストリ項目名 = "職種_その他"
    Me.MyHistoryComboその他_2.BackColor = System.Drawing.Color.White
    Me.MyHistoryComboその他_2.Location = New System.Drawing.Point(569, 24)
    Me.MyHistoryComboその他_2.Name = "MyHistoryComboその他_2"
    Me.MyHistoryComboその他_2.Size = New System.Drawing.Size(213, 20)
    Me.MyHistoryComboその他_2.TabIndex = 13
    Me.MyHistoryComboその他_2.Tag = "チームその他_2_職種,varchar"
    '
    'Label74
    '
    Me.Label74.AutoSize = True
    Me.Label74.Location = New System.Drawing.Point(549, 28)
    Me.Label74.Name = "Label74"
    Me.Label74.Size = New System.Drawing.Size(257, 12)
    Me.Label74.TabIndex = 12
    Me.Label74.Text = "（　　　　　　　     　　　　　   　　　）"
    '
    'MyHistoryComboその他_1
    '
    Me.MyHistoryComboその他_1._MyMax漢字文字数 = 16
    Me.MyHistoryComboその他_1._Myかな漢字モード = True
    Me.MyHistoryComboその他_1._Myかな漢字モード_半角カタカナ固定 = False
    Me.MyHistoryComboその他_1._Myツールチップ = Nothing
    Me.MyHistoryComboその他_1._Myデータ取得または設定 = ""
    Me.MyHistoryComboその他_1._Myヒストリ項目名 = "職種_その他"
    Me.MyHistoryComboその他_1.BackColor = System.Drawing.Color.White
    Me.MyHistoryComboその他_1.Location = New System.Drawing.Point(174, 24)
    Me.MyHistoryComboその他_1.Name = "MyHistoryComboその他_1"
    Me.MyHistoryComboその他_1.Size = New System.Drawing.Size(213, 20)
    Me.MyHistoryComboその他_1.TabIndex = 10
    Me.MyHistoryComboその他_1.Tag = "チームその他_1_職種,varchar"
    '
    'Label75
    '
    Me.Label75.AutoSize = True
    Me.Label75.Location = New System.Drawing.Point(154, 28)
    Me.Label75.Name = "Label75"
    Me.Label75.Size = New System.Drawing.Size(257, 12)
    Me.Label75.TabIndex = 8
    Me.Label75.Text = "（　　　　　　　     　　　　　   　　　）"
    '
    'GroupBox24
    '
    Me.GroupBox24.Controls.Add(Me.MyCombo職員情報_看護介護4)
    Me.GroupBox24.Controls.Add(Me.MyHistoryCombo看護介護_4)
    Me.GroupBox24.Controls.Add(Me.Label76)
    Me.GroupBox24.Controls.Add(Me.MyCombo職員情報_看護介護2)
    Me.GroupBox24.Controls.Add(Me.MyHistoryCombo看護介護_3)
    Me.GroupBox24.Controls.Add(Me.MyCombo職員情報_看護介護3)
    Me.GroupBox24.Controls.Add(Me.Label77)
    Me.GroupBox24.Controls.Add(Me.MyHistoryCombo看護介護_2)
    Me.GroupBox24.Controls.Add(Me.MyCombo職員情報_看護介護1)
    Me.GroupBox24.Controls.Add(Me.Label78)
    Me.GroupBox24.Controls.Add(Me.MyHistoryCombo看護介護_1)
    Me.GroupBox24.Controls.Add(Me.Label79)
    Me.GroupBox24.Location = New System.Drawing.Point(61, 157)
    Me.GroupBox24.Name = "GroupBox24"
    Me.GroupBox24.Size = New System.Drawing.Size(819, 75)
    Me.GroupBox24.TabIndex = 10
    Me.GroupBox24.TabStop = False
    Me.GroupBox24.Text = "●看護・介護："
    '
    'MyCombo職員情報_看護介護4
    '
    Me.MyCombo職員情報_看護介護4._Isリスト先頭に空行あり = True
    Me.MyCombo職員情報_看護介護4._Selected職員Key = ""
    Me.MyCombo職員情報_看護介護4._指定サービス種類 = CType(0,Short)
    Me.MyCombo職員情報_看護介護4._空行のキャプション = ""
    Me.MyCombo職員情報_看護介護4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.MyCombo職員情報_看護介護4.FormattingEnabled = True
    Me.MyCombo職員情報_看護介護4.Location = New System.Drawing.Point(409, 45)
    Me.MyCombo職員情報_看護介護4.Name = "MyCombo職員情報_看護介護4"
    Me.MyCombo職員情報_看護介護4.Size = New System.Drawing.Size(134, 20)
    Me.MyCombo職員情報_看護介護4.TabIndex = 27
    Me.MyCombo職員情報_看護介護4.Tag = "チーム看護介護_4,varchar,12"
    '
    'MyHistoryCombo看護介護_4
    '
    Me.MyHistoryCombo看護介護_4._MyMax漢字文字数 = 16
    Me.MyHistoryCombo看護介護_4._Myかな漢字モード = True
    Me.MyHistoryCombo看護介護_4._Myかな漢字モード_半角カタカナ固定 = False
    Me.MyHistoryCombo看護介護_4._Myツールチップ = Nothing
    Me.MyHistoryCombo看護介護_4._Myデータ取得または設定 = ""
    Me.MyHistoryCombo看護介護_4._Myヒストリ項目名 = "職種_看護介護"
    Me.MyHistoryCombo看護介護_4.BackColor = System.Drawing.Color.White
    Me.MyHistoryCombo看護介護_4.Location = New System.Drawing.Point(569, 45)
    Me.MyHistoryCombo看護介護_4.Name = "MyHistoryCombo看護介護_4"
    Me.MyHistoryCombo看護介護_4.Size = New System.Drawing.Size(213, 20)
    Me.MyHistoryCombo看護介護_4.TabIndex = 19
    Me.MyHistoryCombo看護介護_4.Tag = "チーム看護介護_4_職種,varchar"
    '
    'Label76
    '
    Me.Label76.AutoSize = True
    Me.Label76.Location = New System.Drawing.Point(549, 49)
    Me.Label76.Name = "Label76"
    Me.Label76.Size = New System.Drawing.Size(257, 12)
    Me.Label76.TabIndex = 18
    Me.Label76.Text = "（　　　　　　　     　　　　　   　　　）"
    '
    'MyCombo職員情報_看護介護2
    '
    Me.MyCombo職員情報_看護介護2._Isリスト先頭に空行あり = True
    Me.MyCombo職員情報_看護介護2._Selected職員Key = ""
    Me.MyCombo職員情報_看護介護2._指定サービス種類 = CType(0,Short)
    Me.MyCombo職員情報_看護介護2._空行のキャプション = ""
    Me.MyCombo職員情報_看護介護2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.MyCombo職員情報_看護介護2.FormattingEnabled = True
    Me.MyCombo職員情報_看護介護2.Location = New System.Drawing.Point(409, 19)
    Me.MyCombo職員情報_看護介護2.Name = "MyCombo職員情報_看護介護2"
    Me.MyCombo職員情報_看護介護2.Size = New System.Drawing.Size(134, 20)
    Me.MyCombo職員情報_看護介護2.TabIndex = 25
  End Sub
End Class
