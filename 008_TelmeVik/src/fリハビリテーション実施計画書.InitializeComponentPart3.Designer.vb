Partial Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'Panel69
        '
        Me.Panel69.Size = New System.Drawing.Size(45, 71)
        Me.Panel69.TabIndex = 130
        '
        'CheckBox70
        '
        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox70.TabIndex = 2
        Me.CheckBox70.Tag = "屋外移動_全介助_C,varchar"
        Me.CheckBox70.Text = "Ｃ"
        Me.CheckBox70.UseVisualStyleBackColor = True
        '
        'CheckBox71
        '
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox71.TabIndex = 1
        Me.CheckBox71.Tag = "屋外移動_全介助_B,varchar"
        Me.CheckBox71.Text = "Ｂ"
        Me.CheckBox71.UseVisualStyleBackColor = True
        '
        'CheckBox72
        '
        Me.CheckBox72.AutoSize = True
        Me.CheckBox72.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox72.TabIndex = 0
        Me.CheckBox72.Tag = "屋外移動_全介助_A,varchar"
        Me.CheckBox72.Text = "Ａ"
        Me.CheckBox72.UseVisualStyleBackColor = True
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.TrnsTxt1_4a)
        Me.Panel70.Location = New System.Drawing.Point(220, 0)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(110, 71)
        Me.Panel70.TabIndex = 132
        '
        'TrnsTxt1_4a
        '
        Me.TrnsTxt1_4a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_4a._hasMaxHeight = False
        Me.TrnsTxt1_4a._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_4a._ReadOnly = False
        Me.TrnsTxt1_4a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt1_4a.MaxLength = 32767
        Me.TrnsTxt1_4a.Name = "TrnsTxt1_4a"
        Me.TrnsTxt1_4a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt1_4a.TabIndex = 35
        Me.TrnsTxt1_4a.Tag = "屋外移動_使用器具,varchar"
        Me.TrnsTxt1_4a.入力行数 = 2
        Me.TrnsTxt1_4a.行数 = 2
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.TrnsTxt1_4b)
        Me.Panel68.Location = New System.Drawing.Point(329, 0)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(139, 71)
        Me.Panel68.TabIndex = 133
        '
        'TrnsTxt1_4b
        '
        Me.TrnsTxt1_4b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_4b._hasMaxHeight = False
        Me.TrnsTxt1_4b._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_4b._ReadOnly = False
        Me.TrnsTxt1_4b.Location = New System.Drawing.Point(3, 20)
        Me.TrnsTxt1_4b.MaxLength = 32767
        Me.TrnsTxt1_4b.Name = "TrnsTxt1_4b"
        Me.TrnsTxt1_4b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt1_4b.TabIndex = 36
        Me.TrnsTxt1_4b.Tag = "屋外移動_介護内容,varchar"
        Me.TrnsTxt1_4b.入力行数 = 2
        Me.TrnsTxt1_4b.行数 = 2
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.CheckBox73)
        Me.Panel71.Controls.Add(Me.CheckBox74)
        Me.Panel71.Controls.Add(Me.CheckBox75)
        Me.Panel71.Location = New System.Drawing.Point(176, 0)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(45, 71)
        Me.Panel71.TabIndex = 131
        '
        'CheckBox73
        '
        Me.CheckBox73.AutoSize = True
        Me.CheckBox73.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox73.TabIndex = 2
        Me.CheckBox73.Tag = "屋外移動_行わず_C,varchar"
        Me.CheckBox73.Text = "Ｃ"
        Me.CheckBox73.UseVisualStyleBackColor = True
        '
        'CheckBox74
        '
        Me.CheckBox74.AutoSize = True
        Me.CheckBox74.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox74.TabIndex = 1
        Me.CheckBox74.Tag = "屋外移動_行わず_B,varchar"
        Me.CheckBox74.Text = "Ｂ"
        Me.CheckBox74.UseVisualStyleBackColor = True
        '
        'CheckBox75
        '
        Me.CheckBox75.AutoSize = True
        Me.CheckBox75.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox75.TabIndex = 0
        Me.CheckBox75.Tag = "屋外移動_行わず_A,varchar"
        Me.CheckBox75.Text = "Ａ"
        Me.CheckBox75.UseVisualStyleBackColor = True
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.MyHistoryCombo6)
        Me.Panel65.Location = New System.Drawing.Point(467, 0)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(81, 71)
        Me.Panel65.TabIndex = 134
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 4
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo6.TabIndex = 14
        Me.MyHistoryCombo6.Tag = "屋外移動_到達時期,varchar,16"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.CheckBox67)
        Me.Panel67.Controls.Add(Me.CheckBox68)
        Me.Panel67.Controls.Add(Me.CheckBox69)
        Me.Panel67.Location = New System.Drawing.Point(88, 0)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(45, 71)
        Me.Panel67.TabIndex = 129
        '
        'CheckBox67
        '
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox67.TabIndex = 2
        Me.CheckBox67.Tag = "屋外移動_一部介助_C,varchar"
        Me.CheckBox67.Text = "Ｃ"
        Me.CheckBox67.UseVisualStyleBackColor = True
        '
        'CheckBox68
        '
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox68.TabIndex = 1
        Me.CheckBox68.Tag = "屋外移動_一部介助_B,varchar"
        Me.CheckBox68.Text = "Ｂ"
        Me.CheckBox68.UseVisualStyleBackColor = True
        '
        'CheckBox69
        '
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox69.TabIndex = 0
        Me.CheckBox69.Tag = "屋外移動_一部介助_A,varchar"
        Me.CheckBox69.Text = "Ａ"
        Me.CheckBox69.UseVisualStyleBackColor = True
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.ComboBox6)
        Me.Panel63.Location = New System.Drawing.Point(547, 0)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(50, 71)
        Me.Panel63.TabIndex = 135
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox6.TabIndex = 13
        Me.ComboBox6.Tag = "屋外移動_重点項目,varchar,2"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.CheckBox64)
        Me.Panel66.Controls.Add(Me.CheckBox65)
        Me.Panel66.Controls.Add(Me.CheckBox66)
        Me.Panel66.Location = New System.Drawing.Point(44, 0)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(45, 71)
        Me.Panel66.TabIndex = 128
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox64.TabIndex = 2
        Me.CheckBox64.Tag = "屋外移動_見守り_C,varchar"
        Me.CheckBox64.Text = "Ｃ"
        Me.CheckBox64.UseVisualStyleBackColor = True
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox65.TabIndex = 1
        Me.CheckBox65.Tag = "屋外移動_見守り_B,varchar"
        Me.CheckBox65.Text = "Ｂ"
        Me.CheckBox65.UseVisualStyleBackColor = True
        '
        'CheckBox66
        '
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox66.TabIndex = 0
        Me.CheckBox66.Tag = "屋外移動_見守り_A,varchar"
        Me.CheckBox66.Text = "Ａ"
        Me.CheckBox66.UseVisualStyleBackColor = True
        '
        'PnlSentFrame1_3
        '
        Me.PnlSentFrame1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSentFrame1_3.Controls.Add(Me.TrnsTxt1_sent3)
        Me.PnlSentFrame1_3.Location = New System.Drawing.Point(849, 0)
        Me.PnlSentFrame1_3.Name = "PnlSentFrame1_3"
        Me.PnlSentFrame1_3.Size = New System.Drawing.Size(114, 351)
        Me.PnlSentFrame1_3.TabIndex = 146
        '
        'TrnsTxt1_sent3
        '
        Me.TrnsTxt1_sent3._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_sent3._hasMaxHeight = False
        Me.TrnsTxt1_sent3._MyText = "１２３４５６７８９０"
        Me.TrnsTxt1_sent3._ReadOnly = False
        Me.TrnsTxt1_sent3.Location = New System.Drawing.Point(3, 10)
        Me.TrnsTxt1_sent3.MaxLength = 32767
        Me.TrnsTxt1_sent3.Name = "TrnsTxt1_sent3"
        Me.TrnsTxt1_sent3.Size = New System.Drawing.Size(103, 132)
        Me.TrnsTxt1_sent3.TabIndex = 36
        Me.TrnsTxt1_sent3.Tag = "移動_留意点,varchar"
        Me.TrnsTxt1_sent3.入力行数 = 10
        Me.TrnsTxt1_sent3.行数 = 10
        '
        'PnlLines1_3
        '
        Me.PnlLines1_3.Controls.Add(Me.Panel74)
        Me.PnlLines1_3.Controls.Add(Me.Panel73)
        Me.PnlLines1_3.Controls.Add(Me.Panel76)
        Me.PnlLines1_3.Controls.Add(Me.Panel77)
        Me.PnlLines1_3.Controls.Add(Me.Panel81)
        Me.PnlLines1_3.Controls.Add(Me.Panel78)
        Me.PnlLines1_3.Controls.Add(Me.Panel75)
        Me.PnlLines1_3.Controls.Add(Me.Panel79)
        Me.PnlLines1_3.Controls.Add(Me.Panel80)
        Me.PnlLines1_3.Location = New System.Drawing.Point(4, 162)
        Me.PnlLines1_3.Name = "PnlLines1_3"
        Me.PnlLines1_3.Size = New System.Drawing.Size(602, 74)
        Me.PnlLines1_3.TabIndex = 230
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.CheckBox76)
        Me.Panel74.Controls.Add(Me.CheckBox77)
        Me.Panel74.Controls.Add(Me.CheckBox78)
        Me.Panel74.Location = New System.Drawing.Point(0, 0)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(45, 71)
        Me.Panel74.TabIndex = 118
        '
        'CheckBox76
        '
        Me.CheckBox76.AutoSize = True
        Me.CheckBox76.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox76.TabIndex = 2
        Me.CheckBox76.Tag = "屋内移動_自立_C,varchar"
        Me.CheckBox76.Text = "Ｃ"
        Me.CheckBox76.UseVisualStyleBackColor = True
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox77.TabIndex = 1
        Me.CheckBox77.Tag = "屋内移動_自立_B,varchar"
        Me.CheckBox77.Text = "Ｂ"
        Me.CheckBox77.UseVisualStyleBackColor = True
        '
        'CheckBox78
        '
        Me.CheckBox78.AutoSize = True
        Me.CheckBox78.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox78.TabIndex = 0
        Me.CheckBox78.Tag = "屋内移動_自立_A,varchar"
        Me.CheckBox78.Text = "Ａ"
        Me.CheckBox78.UseVisualStyleBackColor = True
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.ComboBox7)
        Me.Panel73.Location = New System.Drawing.Point(547, 0)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(50, 71)
        Me.Panel73.TabIndex = 126
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox7.TabIndex = 13
        Me.ComboBox7.Tag = "屋内移動_重点項目,varchar,2"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.CheckBox79)
        Me.Panel76.Controls.Add(Me.CheckBox80)
        Me.Panel76.Controls.Add(Me.CheckBox81)
        Me.Panel76.Location = New System.Drawing.Point(44, 0)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(45, 71)
        Me.Panel76.TabIndex = 119
        '
        'CheckBox79
        '
        Me.CheckBox79.AutoSize = True
        Me.CheckBox79.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox79.TabIndex = 2
        Me.CheckBox79.Tag = "屋内移動_見守り_C,varchar"
        Me.CheckBox79.Text = "Ｃ"
        Me.CheckBox79.UseVisualStyleBackColor = True
        '
        'CheckBox80
        '
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox80.TabIndex = 1
        Me.CheckBox80.Tag = "屋内移動_見守り_B,varchar"
        Me.CheckBox80.Text = "Ｂ"
        Me.CheckBox80.UseVisualStyleBackColor = True
        '
        'CheckBox81
        '
        Me.CheckBox81.AutoSize = True
        Me.CheckBox81.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox81.TabIndex = 0
        Me.CheckBox81.Tag = "屋内移動_見守り_A,varchar"
        Me.CheckBox81.Text = "Ａ"
        Me.CheckBox81.UseVisualStyleBackColor = True
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.CheckBox82)
        Me.Panel77.Controls.Add(Me.CheckBox83)
        Me.Panel77.Controls.Add(Me.CheckBox84)
        Me.Panel77.Location = New System.Drawing.Point(88, 0)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(45, 71)
        Me.Panel77.TabIndex = 120
        '
        'CheckBox82
        '
        Me.CheckBox82.AutoSize = True
        Me.CheckBox82.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox82.TabIndex = 2
        Me.CheckBox82.Tag = "屋内移動_一部介助_C,varchar"
        Me.CheckBox82.Text = "Ｃ"
        Me.CheckBox82.UseVisualStyleBackColor = True
        '
        'CheckBox83
        '
        Me.CheckBox83.AutoSize = True
        Me.CheckBox83.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox83.TabIndex = 1
        Me.CheckBox83.Tag = "屋内移動_一部介助_B,varchar"
        Me.CheckBox83.Text = "Ｂ"
        Me.CheckBox83.UseVisualStyleBackColor = True
        '
        'CheckBox84
        '
        Me.CheckBox84.AutoSize = True
        Me.CheckBox84.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox84.TabIndex = 0
        Me.CheckBox84.Tag = "屋内移動_一部介助_A,varchar"
        Me.CheckBox84.Text = "Ａ"
        Me.CheckBox84.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.CheckBox88)
        Me.Panel81.Controls.Add(Me.CheckBox89)
        Me.Panel81.Controls.Add(Me.CheckBox90)
        Me.Panel81.Location = New System.Drawing.Point(176, 0)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(45, 71)
        Me.Panel81.TabIndex = 122
        '
        'CheckBox88
        '
        Me.CheckBox88.AutoSize = True
        Me.CheckBox88.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox88.TabIndex = 2
        Me.CheckBox88.Tag = "屋内移動_行わず_C,varchar"
        Me.CheckBox88.Text = "Ｃ"
        Me.CheckBox88.UseVisualStyleBackColor = True
        '
        'CheckBox89
        '
        Me.CheckBox89.AutoSize = True
        Me.CheckBox89.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox89.TabIndex = 1
        Me.CheckBox89.Tag = "屋内移動_行わず_B,varchar"
        Me.CheckBox89.Text = "Ｂ"
        Me.CheckBox89.UseVisualStyleBackColor = True
        '
        'CheckBox90
        '
        Me.CheckBox90.AutoSize = True
        Me.CheckBox90.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox90.TabIndex = 0
        Me.CheckBox90.Tag = "屋内移動_行わず_A,varchar"
        Me.CheckBox90.Text = "Ａ"
        Me.CheckBox90.UseVisualStyleBackColor = True
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.TrnsTxt1_3b)
        Me.Panel78.Location = New System.Drawing.Point(329, 0)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(139, 71)
        Me.Panel78.TabIndex = 124
        '
        'TrnsTxt1_3b
        '
        Me.TrnsTxt1_3b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_3b._hasMaxHeight = False
        Me.TrnsTxt1_3b._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_3b._ReadOnly = False
        Me.TrnsTxt1_3b.Location = New System.Drawing.Point(3, 20)
        Me.TrnsTxt1_3b.MaxLength = 32767
        Me.TrnsTxt1_3b.Name = "TrnsTxt1_3b"
        Me.TrnsTxt1_3b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt1_3b.TabIndex = 36
        Me.TrnsTxt1_3b.Tag = "屋内移動_介護内容,varchar"
        Me.TrnsTxt1_3b.入力行数 = 2
        Me.TrnsTxt1_3b.行数 = 2
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.MyHistoryCombo7)
        Me.Panel75.Location = New System.Drawing.Point(467, 0)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(81, 71)
        Me.Panel75.TabIndex = 125
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 4
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo7.TabIndex = 14
        Me.MyHistoryCombo7.Tag = "屋内移動_到達時期,varchar,16"
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.CheckBox85)
        Me.Panel79.Controls.Add(Me.CheckBox86)
        Me.Panel79.Controls.Add(Me.CheckBox87)
        Me.Panel79.Location = New System.Drawing.Point(132, 0)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(45, 71)
        Me.Panel79.TabIndex = 121
        '
        'CheckBox85
        '
        Me.CheckBox85.AutoSize = True
        Me.CheckBox85.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox85.TabIndex = 2
        Me.CheckBox85.Tag = "屋内移動_全介助_C,varchar"
        Me.CheckBox85.Text = "Ｃ"
        Me.CheckBox85.UseVisualStyleBackColor = True
        '
        'CheckBox86
        '
        Me.CheckBox86.AutoSize = True
        Me.CheckBox86.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox86.TabIndex = 1
        Me.CheckBox86.Tag = "屋内移動_全介助_B,varchar"
        Me.CheckBox86.Text = "Ｂ"
        Me.CheckBox86.UseVisualStyleBackColor = True
        '
        'CheckBox87
        '
        Me.CheckBox87.AutoSize = True
        Me.CheckBox87.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox87.TabIndex = 0
        Me.CheckBox87.Tag = "屋内移動_全介助_A,varchar"
        Me.CheckBox87.Text = "Ａ"
        Me.CheckBox87.UseVisualStyleBackColor = True
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.TrnsTxt1_3a)
        Me.Panel80.Location = New System.Drawing.Point(220, 0)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(110, 71)
        Me.Panel80.TabIndex = 123
        '
        'TrnsTxt1_3a
        '
        Me.TrnsTxt1_3a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_3a._hasMaxHeight = False
        Me.TrnsTxt1_3a._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_3a._ReadOnly = False
        Me.TrnsTxt1_3a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt1_3a.MaxLength = 32767
        Me.TrnsTxt1_3a.Name = "TrnsTxt1_3a"
        Me.TrnsTxt1_3a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt1_3a.TabIndex = 35
        Me.TrnsTxt1_3a.Tag = "屋内移動_使用器具,varchar"
        Me.TrnsTxt1_3a.入力行数 = 2
        Me.TrnsTxt1_3a.行数 = 2
        '
        'PnlSentFrame1_2
        '
        Me.PnlSentFrame1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSentFrame1_2.Controls.Add(Me.TrnsTxt1_sent2)
        Me.PnlSentFrame1_2.Location = New System.Drawing.Point(723, 0)
        Me.PnlSentFrame1_2.Name = "PnlSentFrame1_2"
        Me.PnlSentFrame1_2.Size = New System.Drawing.Size(127, 351)
        Me.PnlSentFrame1_2.TabIndex = 145
        '
        'TrnsTxt1_sent2
        '
        Me.TrnsTxt1_sent2._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_sent2._hasMaxHeight = False
        Me.TrnsTxt1_sent2._MyText = "１２３４５６７８９０１２"
        Me.TrnsTxt1_sent2._ReadOnly = False
        Me.TrnsTxt1_sent2.Location = New System.Drawing.Point(3, 10)
        Me.TrnsTxt1_sent2.MaxLength = 32767
        Me.TrnsTxt1_sent2.Name = "TrnsTxt1_sent2"
        Me.TrnsTxt1_sent2.Size = New System.Drawing.Size(117, 132)
        Me.TrnsTxt1_sent2.TabIndex = 36
        Me.TrnsTxt1_sent2.Tag = "移動_看護介護_実施内容頻度,varchar"
        Me.TrnsTxt1_sent2.入力行数 = 10
        Me.TrnsTxt1_sent2.行数 = 10
        '
        'PnlLines1_2
        '
        Me.PnlLines1_2.Controls.Add(Me.Panel53)
        Me.PnlLines1_2.Controls.Add(Me.Panel54)
        Me.PnlLines1_2.Controls.Add(Me.Panel58)
        Me.PnlLines1_2.Controls.Add(Me.Panel56)
        Me.PnlLines1_2.Controls.Add(Me.Panel61)
        Me.PnlLines1_2.Controls.Add(Me.Panel60)
        Me.PnlLines1_2.Controls.Add(Me.Panel55)
        Me.PnlLines1_2.Controls.Add(Me.Panel59)
        Me.PnlLines1_2.Controls.Add(Me.Panel57)
        Me.PnlLines1_2.Location = New System.Drawing.Point(2, 80)
        Me.PnlLines1_2.Name = "PnlLines1_2"
        Me.PnlLines1_2.Size = New System.Drawing.Size(601, 75)
        Me.PnlLines1_2.TabIndex = 229
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.ComboBox5)
        Me.Panel53.Location = New System.Drawing.Point(547, 0)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(50, 71)
        Me.Panel53.TabIndex = 117
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox5.TabIndex = 13
        Me.ComboBox5.Tag = "階段昇降_重点項目,varchar,2"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.CheckBox16)
        Me.Panel54.Controls.Add(Me.CheckBox17)
        Me.Panel54.Controls.Add(Me.CheckBox18)
        Me.Panel54.Location = New System.Drawing.Point(0, 0)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(45, 71)
        Me.Panel54.TabIndex = 109
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox16.TabIndex = 2
        Me.CheckBox16.Tag = "階段昇降_自立_C,varchar"
        Me.CheckBox16.Text = "Ｃ"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox17.TabIndex = 1
        Me.CheckBox17.Tag = "階段昇降_自立_B,varchar"
        Me.CheckBox17.Text = "Ｂ"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox18.TabIndex = 0
        Me.CheckBox18.Tag = "階段昇降_自立_A,varchar"
        Me.CheckBox18.Text = "Ａ"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.TrnsTxt1_2b)
        Me.Panel58.Location = New System.Drawing.Point(329, 0)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(139, 71)
        Me.Panel58.TabIndex = 115
        '
        'TrnsTxt1_2b
        '
        Me.TrnsTxt1_2b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_2b._hasMaxHeight = False
        Me.TrnsTxt1_2b._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_2b._ReadOnly = False
        Me.TrnsTxt1_2b.Location = New System.Drawing.Point(3, 20)
        Me.TrnsTxt1_2b.MaxLength = 32767
        Me.TrnsTxt1_2b.Name = "TrnsTxt1_2b"
        Me.TrnsTxt1_2b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt1_2b.TabIndex = 36
        Me.TrnsTxt1_2b.Tag = "階段昇降_介護内容,varchar"
        Me.TrnsTxt1_2b.入力行数 = 2
        Me.TrnsTxt1_2b.行数 = 2
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.CheckBox19)
        Me.Panel56.Controls.Add(Me.CheckBox20)
        Me.Panel56.Controls.Add(Me.CheckBox21)
        Me.Panel56.Location = New System.Drawing.Point(44, 0)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(45, 71)
        Me.Panel56.TabIndex = 110
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox19.TabIndex = 2
        Me.CheckBox19.Tag = "階段昇降_見守り_C,varchar"
        Me.CheckBox19.Text = "Ｃ"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox20.TabIndex = 1
        Me.CheckBox20.Tag = "階段昇降_見守り_B,varchar"
        Me.CheckBox20.Text = "Ｂ"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox21.TabIndex = 0
        Me.CheckBox21.Tag = "階段昇降_見守り_A,varchar"
        Me.CheckBox21.Text = "Ａ"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.CheckBox58)
        Me.Panel61.Controls.Add(Me.CheckBox59)
        Me.Panel61.Controls.Add(Me.CheckBox60)
        Me.Panel61.Location = New System.Drawing.Point(176, 0)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(45, 71)
        Me.Panel61.TabIndex = 113
        '
        'CheckBox58
        '
        Me.CheckBox58.AutoSize = True
        Me.CheckBox58.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox58.TabIndex = 2
        Me.CheckBox58.Tag = "階段昇降_行わず_C,varchar"
        Me.CheckBox58.Text = "Ｃ"
        Me.CheckBox58.UseVisualStyleBackColor = True
        '
        'CheckBox59
        '
        Me.CheckBox59.AutoSize = True
        Me.CheckBox59.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox59.TabIndex = 1
        Me.CheckBox59.Tag = "階段昇降_行わず_B,varchar"
        Me.CheckBox59.Text = "Ｂ"
        Me.CheckBox59.UseVisualStyleBackColor = True
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox60.TabIndex = 0
        Me.CheckBox60.Tag = "階段昇降_行わず_A,varchar"
        Me.CheckBox60.Text = "Ａ"
        Me.CheckBox60.UseVisualStyleBackColor = True
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.TrnsTxt1_2a)
        Me.Panel60.Location = New System.Drawing.Point(220, 0)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(110, 71)
        Me.Panel60.TabIndex = 114
        '
        'TrnsTxt1_2a
        '
        Me.TrnsTxt1_2a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_2a._hasMaxHeight = False
        Me.TrnsTxt1_2a._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_2a._ReadOnly = False
        Me.TrnsTxt1_2a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt1_2a.MaxLength = 32767
        Me.TrnsTxt1_2a.Name = "TrnsTxt1_2a"
        Me.TrnsTxt1_2a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt1_2a.TabIndex = 35
        Me.TrnsTxt1_2a.Tag = "階段昇降_使用器具,varchar"
        Me.TrnsTxt1_2a.入力行数 = 2
        Me.TrnsTxt1_2a.行数 = 2
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.MyHistoryCombo5)
        Me.Panel55.Location = New System.Drawing.Point(467, 0)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(81, 71)
        Me.Panel55.TabIndex = 116
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 4
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo5.TabIndex = 14
        Me.MyHistoryCombo5.Tag = "階段昇降_到達時期,varchar,16"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.CheckBox25)
        Me.Panel59.Controls.Add(Me.CheckBox26)
        Me.Panel59.Controls.Add(Me.CheckBox27)
        Me.Panel59.Location = New System.Drawing.Point(132, 0)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(45, 71)
        Me.Panel59.TabIndex = 112
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox25.TabIndex = 2
        Me.CheckBox25.Tag = "階段昇降_全介助_C,varchar"
        Me.CheckBox25.Text = "Ｃ"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox26.TabIndex = 1
        Me.CheckBox26.Tag = "階段昇降_全介助_B,varchar"
        Me.CheckBox26.Text = "Ｂ"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox27.TabIndex = 0
        Me.CheckBox27.Tag = "階段昇降_全介助_A,varchar"
        Me.CheckBox27.Text = "Ａ"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.CheckBox22)
        Me.Panel57.Controls.Add(Me.CheckBox23)
        Me.Panel57.Controls.Add(Me.CheckBox24)
        Me.Panel57.Location = New System.Drawing.Point(88, 0)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(45, 71)
        Me.Panel57.TabIndex = 111
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox22.TabIndex = 2
        Me.CheckBox22.Tag = "階段昇降_一部介助_C,varchar"
        Me.CheckBox22.Text = "Ｃ"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox23.TabIndex = 1
        Me.CheckBox23.Tag = "階段昇降_一部介助_B,varchar"
        Me.CheckBox23.Text = "Ｂ"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox24.TabIndex = 0
        Me.CheckBox24.Tag = "階段昇降_一部介助_A,varchar"
        Me.CheckBox24.Text = "Ａ"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'PnlLines1_1
        '
        Me.PnlLines1_1.Controls.Add(Me.Panel4)
        Me.PnlLines1_1.Controls.Add(Me.Panel3)
        Me.PnlLines1_1.Controls.Add(Me.Panel2)
        Me.PnlLines1_1.Controls.Add(Me.Panel8)
        Me.PnlLines1_1.Controls.Add(Me.Panel6)
        Me.PnlLines1_1.Controls.Add(Me.Panel5)
        Me.PnlLines1_1.Controls.Add(Me.Panel10)
        Me.PnlLines1_1.Controls.Add(Me.Panel9)
        Me.PnlLines1_1.Controls.Add(Me.Panel7)
        Me.PnlLines1_1.Location = New System.Drawing.Point(3, 4)
        Me.PnlLines1_1.Name = "PnlLines1_1"
        Me.PnlLines1_1.Size = New System.Drawing.Size(599, 74)
        Me.PnlLines1_1.TabIndex = 228
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.MyHistoryCombo2)
        Me.Panel4.Location = New System.Drawing.Point(467, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(81, 71)
        Me.Panel4.TabIndex = 106
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 4
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo2.TabIndex = 14
        Me.MyHistoryCombo2.Tag = "トイレへの移動_到達時期,varchar,16"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(45, 71)
        Me.Panel3.TabIndex = 99
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.Tag = "トイレへの移動_自立_C"
        Me.CheckBox1.Text = "Ｃ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Tag = "トイレへの移動_自立_B"
        Me.CheckBox2.Text = "Ｂ"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Tag = "トイレへの移動_自立_A"
        Me.CheckBox3.Text = "Ａ"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Location = New System.Drawing.Point(547, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(50, 71)
        Me.Panel2.TabIndex = 107
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox2.TabIndex = 13
        Me.ComboBox2.Tag = "トイレへの移動_重点項目,varchar,2"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.CheckBox10)
        Me.Panel8.Controls.Add(Me.CheckBox11)
        Me.Panel8.Controls.Add(Me.CheckBox12)
        Me.Panel8.Location = New System.Drawing.Point(132, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(45, 71)
        Me.Panel8.TabIndex = 102
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox10.TabIndex = 2
        Me.CheckBox10.Tag = "トイレへの移動_全介助_C"
        Me.CheckBox10.Text = "Ｃ"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox11.TabIndex = 1
        Me.CheckBox11.Tag = "トイレへの移動_全介助_B"
        Me.CheckBox11.Text = "Ｂ"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox12.TabIndex = 0
        Me.CheckBox12.Tag = "トイレへの移動_全介助_A"
        Me.CheckBox12.Text = "Ａ"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CheckBox7)
        Me.Panel6.Controls.Add(Me.CheckBox8)
        Me.Panel6.Controls.Add(Me.CheckBox9)
        Me.Panel6.Location = New System.Drawing.Point(88, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(45, 71)
        Me.Panel6.TabIndex = 101
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox7.TabIndex = 2
        Me.CheckBox7.Tag = "トイレへの移動_一部介助_C"
        Me.CheckBox7.Text = "Ｃ"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Tag = "トイレへの移動_一部介助_B"
        Me.CheckBox8.Text = "Ｂ"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox9.TabIndex = 0
        Me.CheckBox9.Tag = "トイレへの移動_一部介助_A"
        Me.CheckBox9.Text = "Ａ"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.CheckBox4)
        Me.Panel5.Controls.Add(Me.CheckBox5)
        Me.Panel5.Controls.Add(Me.CheckBox6)
        Me.Panel5.Location = New System.Drawing.Point(44, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(45, 71)
        Me.Panel5.TabIndex = 100
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Tag = "トイレへの移動_見守り_C"
        Me.CheckBox4.Text = "Ｃ"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Tag = "トイレへの移動_見守り_B"
        Me.CheckBox5.Text = "Ｂ"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox6.Name = "CheckBox6"
    End Sub

End Class
