Partial Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'MyHistoryCombo12
        '
        Me.MyHistoryCombo12.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo12.TabIndex = 14
        Me.MyHistoryCombo12.Tag = "整容_到達時期,varchar,16"
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.ComboBox11)
        Me.Panel118.Location = New System.Drawing.Point(547, 3)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(50, 71)
        Me.Panel118.TabIndex = 139
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox11.TabIndex = 13
        Me.ComboBox11.Tag = "整容_重点項目,varchar,2"
        '
        'PnlLines2_3
        '
        Me.PnlLines2_3.Controls.Add(Me.Panel129)
        Me.PnlLines2_3.Controls.Add(Me.Panel131)
        Me.PnlLines2_3.Controls.Add(Me.Panel132)
        Me.PnlLines2_3.Controls.Add(Me.Panel133)
        Me.PnlLines2_3.Controls.Add(Me.Panel134)
        Me.PnlLines2_3.Controls.Add(Me.Panel135)
        Me.PnlLines2_3.Controls.Add(Me.Panel136)
        Me.PnlLines2_3.Controls.Add(Me.Panel130)
        Me.PnlLines2_3.Controls.Add(Me.Panel128)
        Me.PnlLines2_3.Location = New System.Drawing.Point(6, 174)
        Me.PnlLines2_3.Name = "PnlLines2_3"
        Me.PnlLines2_3.Size = New System.Drawing.Size(598, 75)
        Me.PnlLines2_3.TabIndex = 235
        '
        'Panel129
        '
        Me.Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel129.Controls.Add(Me.CheckBox151)
        Me.Panel129.Controls.Add(Me.CheckBox152)
        Me.Panel129.Controls.Add(Me.CheckBox153)
        Me.Panel129.Location = New System.Drawing.Point(0, 1)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(45, 71)
        Me.Panel129.TabIndex = 121
        '
        'CheckBox151
        '
        Me.CheckBox151.AutoSize = True
        Me.CheckBox151.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox151.Name = "CheckBox151"
        Me.CheckBox151.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox151.TabIndex = 2
        Me.CheckBox151.Tag = "排泄_夜_自立_C,varchar"
        Me.CheckBox151.Text = "Ｃ"
        Me.CheckBox151.UseVisualStyleBackColor = True
        '
        'CheckBox152
        '
        Me.CheckBox152.AutoSize = True
        Me.CheckBox152.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox152.Name = "CheckBox152"
        Me.CheckBox152.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox152.TabIndex = 1
        Me.CheckBox152.Tag = "排泄_夜_自立_B,varchar"
        Me.CheckBox152.Text = "Ｂ"
        Me.CheckBox152.UseVisualStyleBackColor = True
        '
        'CheckBox153
        '
        Me.CheckBox153.AutoSize = True
        Me.CheckBox153.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox153.Name = "CheckBox153"
        Me.CheckBox153.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox153.TabIndex = 0
        Me.CheckBox153.Tag = "排泄_夜_自立_A,varchar"
        Me.CheckBox153.Text = "Ａ"
        Me.CheckBox153.UseVisualStyleBackColor = True
        '
        'Panel131
        '
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel131.Controls.Add(Me.CheckBox154)
        Me.Panel131.Controls.Add(Me.CheckBox155)
        Me.Panel131.Controls.Add(Me.CheckBox156)
        Me.Panel131.Location = New System.Drawing.Point(44, 1)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(45, 71)
        Me.Panel131.TabIndex = 122
        '
        'CheckBox154
        '
        Me.CheckBox154.AutoSize = True
        Me.CheckBox154.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox154.Name = "CheckBox154"
        Me.CheckBox154.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox154.TabIndex = 2
        Me.CheckBox154.Tag = "排泄_夜_見守り_C,varchar"
        Me.CheckBox154.Text = "Ｃ"
        Me.CheckBox154.UseVisualStyleBackColor = True
        '
        'CheckBox155
        '
        Me.CheckBox155.AutoSize = True
        Me.CheckBox155.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox155.Name = "CheckBox155"
        Me.CheckBox155.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox155.TabIndex = 1
        Me.CheckBox155.Tag = "排泄_夜_見守り_B,varchar"
        Me.CheckBox155.Text = "Ｂ"
        Me.CheckBox155.UseVisualStyleBackColor = True
        '
        'CheckBox156
        '
        Me.CheckBox156.AutoSize = True
        Me.CheckBox156.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox156.Name = "CheckBox156"
        Me.CheckBox156.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox156.TabIndex = 0
        Me.CheckBox156.Tag = "排泄_夜_見守り_A,varchar"
        Me.CheckBox156.Text = "Ａ"
        Me.CheckBox156.UseVisualStyleBackColor = True
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.CheckBox157)
        Me.Panel132.Controls.Add(Me.CheckBox158)
        Me.Panel132.Controls.Add(Me.CheckBox159)
        Me.Panel132.Location = New System.Drawing.Point(88, 1)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(45, 71)
        Me.Panel132.TabIndex = 123
        '
        'CheckBox157
        '
        Me.CheckBox157.AutoSize = True
        Me.CheckBox157.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox157.Name = "CheckBox157"
        Me.CheckBox157.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox157.TabIndex = 2
        Me.CheckBox157.Tag = "排泄_夜_一部介助_C,varchar"
        Me.CheckBox157.Text = "Ｃ"
        Me.CheckBox157.UseVisualStyleBackColor = True
        '
        'CheckBox158
        '
        Me.CheckBox158.AutoSize = True
        Me.CheckBox158.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox158.Name = "CheckBox158"
        Me.CheckBox158.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox158.TabIndex = 1
        Me.CheckBox158.Tag = "排泄_夜_一部介助_B,varchar"
        Me.CheckBox158.Text = "Ｂ"
        Me.CheckBox158.UseVisualStyleBackColor = True
        '
        'CheckBox159
        '
        Me.CheckBox159.AutoSize = True
        Me.CheckBox159.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox159.Name = "CheckBox159"
        Me.CheckBox159.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox159.TabIndex = 0
        Me.CheckBox159.Tag = "排泄_夜_一部介助_A,varchar"
        Me.CheckBox159.Text = "Ａ"
        Me.CheckBox159.UseVisualStyleBackColor = True
        '
        'Panel133
        '
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.TrnsTxt2_3b)
        Me.Panel133.Location = New System.Drawing.Point(329, 1)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(139, 71)
        Me.Panel133.TabIndex = 127
        '
        'TrnsTxt2_3b
        '
        Me.TrnsTxt2_3b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_3b._hasMaxHeight = False
        Me.TrnsTxt2_3b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_3b._ReadOnly = False
        Me.TrnsTxt2_3b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_3b.MaxLength = 32767
        Me.TrnsTxt2_3b.Name = "TrnsTxt2_3b"
        Me.TrnsTxt2_3b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_3b.TabIndex = 36
        Me.TrnsTxt2_3b.Tag = "排泄_夜_介護内容,varchar"
        Me.TrnsTxt2_3b.入力行数 = 2
        Me.TrnsTxt2_3b.行数 = 2
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.CheckBox160)
        Me.Panel134.Controls.Add(Me.CheckBox161)
        Me.Panel134.Controls.Add(Me.CheckBox162)
        Me.Panel134.Location = New System.Drawing.Point(132, 1)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(45, 71)
        Me.Panel134.TabIndex = 124
        '
        'CheckBox160
        '
        Me.CheckBox160.AutoSize = True
        Me.CheckBox160.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox160.Name = "CheckBox160"
        Me.CheckBox160.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox160.TabIndex = 2
        Me.CheckBox160.Tag = "排泄_夜_全介助_C,varchar"
        Me.CheckBox160.Text = "Ｃ"
        Me.CheckBox160.UseVisualStyleBackColor = True
        '
        'CheckBox161
        '
        Me.CheckBox161.AutoSize = True
        Me.CheckBox161.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox161.Name = "CheckBox161"
        Me.CheckBox161.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox161.TabIndex = 1
        Me.CheckBox161.Tag = "排泄_夜_全介助_B,varchar"
        Me.CheckBox161.Text = "Ｂ"
        Me.CheckBox161.UseVisualStyleBackColor = True
        '
        'CheckBox162
        '
        Me.CheckBox162.AutoSize = True
        Me.CheckBox162.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox162.Name = "CheckBox162"
        Me.CheckBox162.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox162.TabIndex = 0
        Me.CheckBox162.Tag = "排泄_夜_全介助_A,varchar"
        Me.CheckBox162.Text = "Ａ"
        Me.CheckBox162.UseVisualStyleBackColor = True
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.TrnsTxt2_3a)
        Me.Panel135.Location = New System.Drawing.Point(220, 1)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(110, 71)
        Me.Panel135.TabIndex = 126
        '
        'TrnsTxt2_3a
        '
        Me.TrnsTxt2_3a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_3a._hasMaxHeight = False
        Me.TrnsTxt2_3a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_3a._ReadOnly = False
        Me.TrnsTxt2_3a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_3a.MaxLength = 32767
        Me.TrnsTxt2_3a.Name = "TrnsTxt2_3a"
        Me.TrnsTxt2_3a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_3a.TabIndex = 35
        Me.TrnsTxt2_3a.Tag = "排泄_夜_使用器具,varchar"
        Me.TrnsTxt2_3a.入力行数 = 2
        Me.TrnsTxt2_3a.行数 = 2
        '
        'Panel136
        '
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.CheckBox163)
        Me.Panel136.Controls.Add(Me.CheckBox164)
        Me.Panel136.Controls.Add(Me.CheckBox165)
        Me.Panel136.Location = New System.Drawing.Point(176, 1)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(45, 71)
        Me.Panel136.TabIndex = 125
        '
        'CheckBox163
        '
        Me.CheckBox163.AutoSize = True
        Me.CheckBox163.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox163.Name = "CheckBox163"
        Me.CheckBox163.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox163.TabIndex = 2
        Me.CheckBox163.Tag = "排泄_夜_行わず_C,varchar"
        Me.CheckBox163.Text = "Ｃ"
        Me.CheckBox163.UseVisualStyleBackColor = True
        '
        'CheckBox164
        '
        Me.CheckBox164.AutoSize = True
        Me.CheckBox164.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox164.Name = "CheckBox164"
        Me.CheckBox164.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox164.TabIndex = 1
        Me.CheckBox164.Tag = "排泄_夜_行わず_B,varchar"
        Me.CheckBox164.Text = "Ｂ"
        Me.CheckBox164.UseVisualStyleBackColor = True
        '
        'CheckBox165
        '
        Me.CheckBox165.AutoSize = True
        Me.CheckBox165.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox165.Name = "CheckBox165"
        Me.CheckBox165.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox165.TabIndex = 0
        Me.CheckBox165.Tag = "排泄_夜_行わず_A,varchar"
        Me.CheckBox165.Text = "Ａ"
        Me.CheckBox165.UseVisualStyleBackColor = True
        '
        'Panel130
        '
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel130.Controls.Add(Me.MyHistoryCombo13)
        Me.Panel130.Location = New System.Drawing.Point(467, 1)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(81, 71)
        Me.Panel130.TabIndex = 128
        '
        'MyHistoryCombo13
        '
        Me.MyHistoryCombo13._MyMax漢字文字数 = 4
        Me.MyHistoryCombo13._Myかな漢字モード = True
        Me.MyHistoryCombo13._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo13._Myツールチップ = Nothing
        Me.MyHistoryCombo13._Myデータ取得または設定 = ""
        Me.MyHistoryCombo13._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo13.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo13.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo13.Name = "MyHistoryCombo13"
        Me.MyHistoryCombo13.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo13.TabIndex = 14
        Me.MyHistoryCombo13.Tag = "排泄_夜_到達時期,varchar,16"
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.ComboBox12)
        Me.Panel128.Location = New System.Drawing.Point(547, 1)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(50, 71)
        Me.Panel128.TabIndex = 129
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox12.TabIndex = 13
        Me.ComboBox12.Tag = "排泄_夜_重点項目,varchar,2"
        '
        'PnlLines2_2
        '
        Me.PnlLines2_2.Controls.Add(Me.Panel109)
        Me.PnlLines2_2.Controls.Add(Me.Panel111)
        Me.PnlLines2_2.Controls.Add(Me.Panel112)
        Me.PnlLines2_2.Controls.Add(Me.Panel113)
        Me.PnlLines2_2.Controls.Add(Me.Panel114)
        Me.PnlLines2_2.Controls.Add(Me.Panel115)
        Me.PnlLines2_2.Controls.Add(Me.Panel116)
        Me.PnlLines2_2.Controls.Add(Me.Panel110)
        Me.PnlLines2_2.Controls.Add(Me.Panel108)
        Me.PnlLines2_2.Location = New System.Drawing.Point(5, 91)
        Me.PnlLines2_2.Name = "PnlLines2_2"
        Me.PnlLines2_2.Size = New System.Drawing.Size(597, 77)
        Me.PnlLines2_2.TabIndex = 234
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.CheckBox121)
        Me.Panel109.Controls.Add(Me.CheckBox122)
        Me.Panel109.Controls.Add(Me.CheckBox123)
        Me.Panel109.Location = New System.Drawing.Point(0, 3)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(45, 71)
        Me.Panel109.TabIndex = 111
        '
        'CheckBox121
        '
        Me.CheckBox121.AutoSize = True
        Me.CheckBox121.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox121.TabIndex = 2
        Me.CheckBox121.Tag = "排泄_昼_自立_C,varchar"
        Me.CheckBox121.Text = "Ｃ"
        Me.CheckBox121.UseVisualStyleBackColor = True
        '
        'CheckBox122
        '
        Me.CheckBox122.AutoSize = True
        Me.CheckBox122.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox122.TabIndex = 1
        Me.CheckBox122.Tag = "排泄_昼_自立_B,varchar"
        Me.CheckBox122.Text = "Ｂ"
        Me.CheckBox122.UseVisualStyleBackColor = True
        '
        'CheckBox123
        '
        Me.CheckBox123.AutoSize = True
        Me.CheckBox123.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox123.Name = "CheckBox123"
        Me.CheckBox123.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox123.TabIndex = 0
        Me.CheckBox123.Tag = "排泄_昼_自立_A,varchar"
        Me.CheckBox123.Text = "Ａ"
        Me.CheckBox123.UseVisualStyleBackColor = True
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.CheckBox124)
        Me.Panel111.Controls.Add(Me.CheckBox125)
        Me.Panel111.Controls.Add(Me.CheckBox126)
        Me.Panel111.Location = New System.Drawing.Point(44, 3)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(45, 71)
        Me.Panel111.TabIndex = 112
        '
        'CheckBox124
        '
        Me.CheckBox124.AutoSize = True
        Me.CheckBox124.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox124.Name = "CheckBox124"
        Me.CheckBox124.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox124.TabIndex = 2
        Me.CheckBox124.Tag = "排泄_昼_見守り_C,varchar"
        Me.CheckBox124.Text = "Ｃ"
        Me.CheckBox124.UseVisualStyleBackColor = True
        '
        'CheckBox125
        '
        Me.CheckBox125.AutoSize = True
        Me.CheckBox125.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox125.Name = "CheckBox125"
        Me.CheckBox125.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox125.TabIndex = 1
        Me.CheckBox125.Tag = "排泄_昼_見守り_B,varchar"
        Me.CheckBox125.Text = "Ｂ"
        Me.CheckBox125.UseVisualStyleBackColor = True
        '
        'CheckBox126
        '
        Me.CheckBox126.AutoSize = True
        Me.CheckBox126.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox126.Name = "CheckBox126"
        Me.CheckBox126.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox126.TabIndex = 0
        Me.CheckBox126.Tag = "排泄_昼_見守り_A,varchar"
        Me.CheckBox126.Text = "Ａ"
        Me.CheckBox126.UseVisualStyleBackColor = True
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.CheckBox127)
        Me.Panel112.Controls.Add(Me.CheckBox128)
        Me.Panel112.Controls.Add(Me.CheckBox129)
        Me.Panel112.Location = New System.Drawing.Point(88, 3)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(45, 71)
        Me.Panel112.TabIndex = 113
        '
        'CheckBox127
        '
        Me.CheckBox127.AutoSize = True
        Me.CheckBox127.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox127.Name = "CheckBox127"
        Me.CheckBox127.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox127.TabIndex = 2
        Me.CheckBox127.Tag = "排泄_昼_一部介助_C,varchar"
        Me.CheckBox127.Text = "Ｃ"
        Me.CheckBox127.UseVisualStyleBackColor = True
        '
        'CheckBox128
        '
        Me.CheckBox128.AutoSize = True
        Me.CheckBox128.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox128.Name = "CheckBox128"
        Me.CheckBox128.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox128.TabIndex = 1
        Me.CheckBox128.Tag = "排泄_昼_一部介助_B,varchar"
        Me.CheckBox128.Text = "Ｂ"
        Me.CheckBox128.UseVisualStyleBackColor = True
        '
        'CheckBox129
        '
        Me.CheckBox129.AutoSize = True
        Me.CheckBox129.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox129.Name = "CheckBox129"
        Me.CheckBox129.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox129.TabIndex = 0
        Me.CheckBox129.Tag = "排泄_昼_一部介助_A,varchar"
        Me.CheckBox129.Text = "Ａ"
        Me.CheckBox129.UseVisualStyleBackColor = True
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.TrnsTxt2_2b)
        Me.Panel113.Location = New System.Drawing.Point(329, 3)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(139, 71)
        Me.Panel113.TabIndex = 117
        '
        'TrnsTxt2_2b
        '
        Me.TrnsTxt2_2b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_2b._hasMaxHeight = False
        Me.TrnsTxt2_2b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_2b._ReadOnly = False
        Me.TrnsTxt2_2b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_2b.MaxLength = 32767
        Me.TrnsTxt2_2b.Name = "TrnsTxt2_2b"
        Me.TrnsTxt2_2b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_2b.TabIndex = 36
        Me.TrnsTxt2_2b.Tag = "排泄_昼_介護内容,varchar"
        Me.TrnsTxt2_2b.入力行数 = 2
        Me.TrnsTxt2_2b.行数 = 2
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.CheckBox130)
        Me.Panel114.Controls.Add(Me.CheckBox131)
        Me.Panel114.Controls.Add(Me.CheckBox132)
        Me.Panel114.Location = New System.Drawing.Point(132, 3)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(45, 71)
        Me.Panel114.TabIndex = 114
        '
        'CheckBox130
        '
        Me.CheckBox130.AutoSize = True
        Me.CheckBox130.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox130.Name = "CheckBox130"
        Me.CheckBox130.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox130.TabIndex = 2
        Me.CheckBox130.Tag = "排泄_昼_全介助_C,varchar"
        Me.CheckBox130.Text = "Ｃ"
        Me.CheckBox130.UseVisualStyleBackColor = True
        '
        'CheckBox131
        '
        Me.CheckBox131.AutoSize = True
        Me.CheckBox131.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox131.Name = "CheckBox131"
        Me.CheckBox131.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox131.TabIndex = 1
        Me.CheckBox131.Tag = "排泄_昼_全介助_B,varchar"
        Me.CheckBox131.Text = "Ｂ"
        Me.CheckBox131.UseVisualStyleBackColor = True
        '
        'CheckBox132
        '
        Me.CheckBox132.AutoSize = True
        Me.CheckBox132.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox132.Name = "CheckBox132"
        Me.CheckBox132.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox132.TabIndex = 0
        Me.CheckBox132.Tag = "排泄_昼_全介助_A,varchar"
        Me.CheckBox132.Text = "Ａ"
        Me.CheckBox132.UseVisualStyleBackColor = True
        '
        'Panel115
        '
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.TrnsTxt2_2a)
        Me.Panel115.Location = New System.Drawing.Point(220, 3)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(110, 71)
        Me.Panel115.TabIndex = 116
        '
        'TrnsTxt2_2a
        '
        Me.TrnsTxt2_2a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_2a._hasMaxHeight = False
        Me.TrnsTxt2_2a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_2a._ReadOnly = False
        Me.TrnsTxt2_2a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_2a.MaxLength = 32767
        Me.TrnsTxt2_2a.Name = "TrnsTxt2_2a"
        Me.TrnsTxt2_2a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_2a.TabIndex = 35
        Me.TrnsTxt2_2a.Tag = "排泄_昼_使用器具,varchar"
        Me.TrnsTxt2_2a.入力行数 = 2
        Me.TrnsTxt2_2a.行数 = 2
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.CheckBox133)
        Me.Panel116.Controls.Add(Me.CheckBox134)
        Me.Panel116.Controls.Add(Me.CheckBox135)
        Me.Panel116.Location = New System.Drawing.Point(176, 3)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(45, 71)
        Me.Panel116.TabIndex = 115
        '
        'CheckBox133
        '
        Me.CheckBox133.AutoSize = True
        Me.CheckBox133.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox133.Name = "CheckBox133"
        Me.CheckBox133.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox133.TabIndex = 2
        Me.CheckBox133.Tag = "排泄_昼_行わず_C,varchar"
        Me.CheckBox133.Text = "Ｃ"
        Me.CheckBox133.UseVisualStyleBackColor = True
        '
        'CheckBox134
        '
        Me.CheckBox134.AutoSize = True
        Me.CheckBox134.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox134.TabIndex = 1
        Me.CheckBox134.Tag = "排泄_昼_行わず_B,varchar"
        Me.CheckBox134.Text = "Ｂ"
        Me.CheckBox134.UseVisualStyleBackColor = True
        '
        'CheckBox135
        '
        Me.CheckBox135.AutoSize = True
        Me.CheckBox135.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox135.Name = "CheckBox135"
        Me.CheckBox135.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox135.TabIndex = 0
        Me.CheckBox135.Tag = "排泄_昼_行わず_A,varchar"
        Me.CheckBox135.Text = "Ａ"
        Me.CheckBox135.UseVisualStyleBackColor = True
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.MyHistoryCombo11)
        Me.Panel110.Location = New System.Drawing.Point(467, 3)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(81, 71)
        Me.Panel110.TabIndex = 118
        '
        'MyHistoryCombo11
        '
        Me.MyHistoryCombo11._MyMax漢字文字数 = 4
        Me.MyHistoryCombo11._Myかな漢字モード = True
        Me.MyHistoryCombo11._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo11._Myツールチップ = Nothing
        Me.MyHistoryCombo11._Myデータ取得または設定 = ""
        Me.MyHistoryCombo11._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo11.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo11.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo11.Name = "MyHistoryCombo11"
        Me.MyHistoryCombo11.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo11.TabIndex = 14
        Me.MyHistoryCombo11.Tag = "排泄_昼_到達時期,varchar,16"
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.ComboBox10)
        Me.Panel108.Location = New System.Drawing.Point(547, 3)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(50, 71)
        Me.Panel108.TabIndex = 119
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox10.TabIndex = 13
        Me.ComboBox10.Tag = "排泄_昼_重点項目,varchar,2"
        '
        'PnlSentFrame2_3
        '
        Me.PnlSentFrame2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSentFrame2_3.Controls.Add(Me.TrnsTxt2_sent3)
        Me.PnlSentFrame2_3.Location = New System.Drawing.Point(849, 0)
        Me.PnlSentFrame2_3.Name = "PnlSentFrame2_3"
        Me.PnlSentFrame2_3.Size = New System.Drawing.Size(114, 841)
        Me.PnlSentFrame2_3.TabIndex = 223
        '
        'TrnsTxt2_sent3
        '
        Me.TrnsTxt2_sent3._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_sent3._hasMaxHeight = False
        Me.TrnsTxt2_sent3._MyText = ""
        Me.TrnsTxt2_sent3._ReadOnly = False
        Me.TrnsTxt2_sent3.Location = New System.Drawing.Point(3, 10)
        Me.TrnsTxt2_sent3.MaxLength = 32767
        Me.TrnsTxt2_sent3.Name = "TrnsTxt2_sent3"
        Me.TrnsTxt2_sent3.Size = New System.Drawing.Size(106, 300)
        Me.TrnsTxt2_sent3.TabIndex = 36
        Me.TrnsTxt2_sent3.Tag = "生活_留意点,varchar"
        Me.TrnsTxt2_sent3.入力行数 = 2
        Me.TrnsTxt2_sent3.行数 = 24
        '
        'PnlLines2_1
        '
        Me.PnlLines2_1.Controls.Add(Me.Panel100)
        Me.PnlLines2_1.Controls.Add(Me.Panel99)
        Me.PnlLines2_1.Controls.Add(Me.Panel101)
        Me.PnlLines2_1.Controls.Add(Me.Panel102)
        Me.PnlLines2_1.Controls.Add(Me.Panel103)
        Me.PnlLines2_1.Controls.Add(Me.Panel104)
        Me.PnlLines2_1.Controls.Add(Me.Panel105)
        Me.PnlLines2_1.Controls.Add(Me.Panel106)
        Me.PnlLines2_1.Controls.Add(Me.Panel98)
        Me.PnlLines2_1.Location = New System.Drawing.Point(3, 7)
        Me.PnlLines2_1.Name = "PnlLines2_1"
        Me.PnlLines2_1.Size = New System.Drawing.Size(597, 78)
        Me.PnlLines2_1.TabIndex = 233
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.MyHistoryCombo10)
        Me.Panel100.Location = New System.Drawing.Point(467, 3)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(81, 71)
        Me.Panel100.TabIndex = 107
        '
        'MyHistoryCombo10
        '
        Me.MyHistoryCombo10._MyMax漢字文字数 = 4
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo10.TabIndex = 14
        Me.MyHistoryCombo10.Tag = "食事_到達時期,varchar,16"
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.CheckBox106)
        Me.Panel99.Controls.Add(Me.CheckBox107)
        Me.Panel99.Controls.Add(Me.CheckBox108)
        Me.Panel99.Location = New System.Drawing.Point(0, 3)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(45, 71)
        Me.Panel99.TabIndex = 100
        '
        'CheckBox106
        '
        Me.CheckBox106.AutoSize = True
        Me.CheckBox106.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox106.TabIndex = 2
        Me.CheckBox106.Tag = "食事_自立_C,varchar"
        Me.CheckBox106.Text = "Ｃ"
        Me.CheckBox106.UseVisualStyleBackColor = True
        '
        'CheckBox107
        '
        Me.CheckBox107.AutoSize = True
        Me.CheckBox107.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox107.TabIndex = 1
        Me.CheckBox107.Tag = "食事_自立_B,varchar"
        Me.CheckBox107.Text = "Ｂ"
        Me.CheckBox107.UseVisualStyleBackColor = True
        '
        'CheckBox108
        '
        Me.CheckBox108.AutoSize = True
        Me.CheckBox108.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox108.TabIndex = 0
        Me.CheckBox108.Tag = "食事_自立_A,varchar"
        Me.CheckBox108.Text = "Ａ"
        Me.CheckBox108.UseVisualStyleBackColor = True
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.CheckBox109)
        Me.Panel101.Controls.Add(Me.CheckBox110)
        Me.Panel101.Controls.Add(Me.CheckBox111)
        Me.Panel101.Location = New System.Drawing.Point(44, 3)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(45, 71)
        Me.Panel101.TabIndex = 101
        '
        'CheckBox109
        '
        Me.CheckBox109.AutoSize = True
        Me.CheckBox109.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox109.TabIndex = 2
        Me.CheckBox109.Tag = "食事_見守り_C,varchar"
        Me.CheckBox109.Text = "Ｃ"
        Me.CheckBox109.UseVisualStyleBackColor = True
        '
        'CheckBox110
        '
        Me.CheckBox110.AutoSize = True
        Me.CheckBox110.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox110.TabIndex = 1
        Me.CheckBox110.Tag = "食事_見守り_B,varchar"
        Me.CheckBox110.Text = "Ｂ"
        Me.CheckBox110.UseVisualStyleBackColor = True
        '
        'CheckBox111
        '
        Me.CheckBox111.AutoSize = True
        Me.CheckBox111.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox111.TabIndex = 0
        Me.CheckBox111.Tag = "食事_見守り_A,varchar"
        Me.CheckBox111.Text = "Ａ"
        Me.CheckBox111.UseVisualStyleBackColor = True
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.CheckBox112)
        Me.Panel102.Controls.Add(Me.CheckBox113)
        Me.Panel102.Controls.Add(Me.CheckBox114)
        Me.Panel102.Location = New System.Drawing.Point(88, 3)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(45, 71)
        Me.Panel102.TabIndex = 102
        '
        'CheckBox112
        '
        Me.CheckBox112.AutoSize = True
        Me.CheckBox112.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox112.TabIndex = 2
        Me.CheckBox112.Tag = "食事_一部介助_C,varchar"
        Me.CheckBox112.Text = "Ｃ"
        Me.CheckBox112.UseVisualStyleBackColor = True
        '
        'CheckBox113
        '
        Me.CheckBox113.AutoSize = True
        Me.CheckBox113.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox113.Name = "CheckBox113"
        Me.CheckBox113.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox113.TabIndex = 1
        Me.CheckBox113.Tag = "食事_一部介助_B,varchar"
        Me.CheckBox113.Text = "Ｂ"
        Me.CheckBox113.UseVisualStyleBackColor = True
        '
        'CheckBox114
        '
        Me.CheckBox114.AutoSize = True
        Me.CheckBox114.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox114.Name = "CheckBox114"
        Me.CheckBox114.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox114.TabIndex = 0
        Me.CheckBox114.Tag = "食事_一部介助_A,varchar"
        Me.CheckBox114.Text = "Ａ"
        Me.CheckBox114.UseVisualStyleBackColor = True
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.TrnsTxt2_1b)
        Me.Panel103.Location = New System.Drawing.Point(329, 3)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(139, 71)
        Me.Panel103.TabIndex = 106
        '
        'TrnsTxt2_1b
        '
        Me.TrnsTxt2_1b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_1b._hasMaxHeight = False
        Me.TrnsTxt2_1b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_1b._ReadOnly = False
        Me.TrnsTxt2_1b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_1b.MaxLength = 32767
        Me.TrnsTxt2_1b.Name = "TrnsTxt2_1b"
        Me.TrnsTxt2_1b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_1b.TabIndex = 36
        Me.TrnsTxt2_1b.Tag = "食事_介護内容,varchar"
        Me.TrnsTxt2_1b.入力行数 = 2
        Me.TrnsTxt2_1b.行数 = 2
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.CheckBox115)
        Me.Panel104.Controls.Add(Me.CheckBox116)
        Me.Panel104.Controls.Add(Me.CheckBox117)
        Me.Panel104.Location = New System.Drawing.Point(132, 3)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(45, 71)
        Me.Panel104.TabIndex = 103
        '
        'CheckBox115
        '
        Me.CheckBox115.AutoSize = True
        Me.CheckBox115.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox115.Name = "CheckBox115"
        Me.CheckBox115.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox115.TabIndex = 2
        Me.CheckBox115.Tag = "食事_全介助_C,varchar"
        Me.CheckBox115.Text = "Ｃ"
        Me.CheckBox115.UseVisualStyleBackColor = True
        '
        'CheckBox116
        '
        Me.CheckBox116.AutoSize = True
        Me.CheckBox116.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox116.Name = "CheckBox116"
        Me.CheckBox116.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox116.TabIndex = 1
        Me.CheckBox116.Tag = "食事_全介助_B,varchar"
        Me.CheckBox116.Text = "Ｂ"
        Me.CheckBox116.UseVisualStyleBackColor = True
        '
        'CheckBox117
        '
        Me.CheckBox117.AutoSize = True
        Me.CheckBox117.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox117.Name = "CheckBox117"
        Me.CheckBox117.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox117.TabIndex = 0
        Me.CheckBox117.Tag = "食事_全介助_A,varchar"
        Me.CheckBox117.Text = "Ａ"
        Me.CheckBox117.UseVisualStyleBackColor = True
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.TrnsTxt2_1a)
        Me.Panel105.Location = New System.Drawing.Point(220, 3)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(110, 71)
        Me.Panel105.TabIndex = 105
        '
        'TrnsTxt2_1a
        '
        Me.TrnsTxt2_1a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_1a._hasMaxHeight = False
        Me.TrnsTxt2_1a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_1a._ReadOnly = False
        Me.TrnsTxt2_1a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_1a.MaxLength = 32767
        Me.TrnsTxt2_1a.Name = "TrnsTxt2_1a"
        Me.TrnsTxt2_1a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_1a.TabIndex = 35
        Me.TrnsTxt2_1a.Tag = "食事_使用器具,varchar"
        Me.TrnsTxt2_1a.入力行数 = 2
        Me.TrnsTxt2_1a.行数 = 2
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.CheckBox118)
        Me.Panel106.Controls.Add(Me.CheckBox119)
        Me.Panel106.Controls.Add(Me.CheckBox120)
        Me.Panel106.Location = New System.Drawing.Point(176, 3)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(45, 71)
        Me.Panel106.TabIndex = 104
        '
        'CheckBox118
        '
        Me.CheckBox118.AutoSize = True
        Me.CheckBox118.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox118.Name = "CheckBox118"
        Me.CheckBox118.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox118.TabIndex = 2
        Me.CheckBox118.Tag = "食事_行わず_C,varchar"
        Me.CheckBox118.Text = "Ｃ"
        Me.CheckBox118.UseVisualStyleBackColor = True
        '
        'CheckBox119
        '
        Me.CheckBox119.AutoSize = True
        Me.CheckBox119.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox119.Name = "CheckBox119"
        Me.CheckBox119.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox119.TabIndex = 1
        Me.CheckBox119.Tag = "食事_行わず_B,varchar"
        Me.CheckBox119.Text = "Ｂ"
        Me.CheckBox119.UseVisualStyleBackColor = True
        '
        'CheckBox120
        '
        Me.CheckBox120.AutoSize = True
        Me.CheckBox120.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox120.Name = "CheckBox120"
        Me.CheckBox120.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox120.TabIndex = 0
        Me.CheckBox120.Tag = "食事_行わず_A,varchar"
        Me.CheckBox120.Text = "Ａ"
        Me.CheckBox120.UseVisualStyleBackColor = True
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.ComboBox9)
        Me.Panel98.Location = New System.Drawing.Point(547, 3)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(50, 71)
        Me.Panel98.TabIndex = 108
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox9.TabIndex = 13
        Me.ComboBox9.Tag = "食事_重点項目,varchar,2"
        '
        'PnlSentFrame2_2
        '
        Me.PnlSentFrame2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSentFrame2_2.Controls.Add(Me.TrnsTxt2_sent2)
        Me.PnlSentFrame2_2.Location = New System.Drawing.Point(723, 0)
        Me.PnlSentFrame2_2.Name = "PnlSentFrame2_2"
        Me.PnlSentFrame2_2.Size = New System.Drawing.Size(128, 841)
        Me.PnlSentFrame2_2.TabIndex = 222
        '
        'TrnsTxt2_sent2
        '
        Me.TrnsTxt2_sent2._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_sent2._hasMaxHeight = False
        Me.TrnsTxt2_sent2._MyText = ""
        Me.TrnsTxt2_sent2._ReadOnly = False
        Me.TrnsTxt2_sent2.Location = New System.Drawing.Point(3, 10)
        Me.TrnsTxt2_sent2.MaxLength = 32767
        Me.TrnsTxt2_sent2.Name = "TrnsTxt2_sent2"
        Me.TrnsTxt2_sent2.Size = New System.Drawing.Size(117, 300)
        Me.TrnsTxt2_sent2.TabIndex = 36
        Me.TrnsTxt2_sent2.Tag = "生活_看護介護_実施内容頻度,varchar"
        Me.TrnsTxt2_sent2.入力行数 = 2
        Me.TrnsTxt2_sent2.行数 = 24
        '
        'PnlSentFrame2_1
        '
        Me.PnlSentFrame2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSentFrame2_1.Controls.Add(Me.TrnsTxt2_sent1)
        Me.PnlSentFrame2_1.Location = New System.Drawing.Point(596, 0)
        Me.PnlSentFrame2_1.Name = "PnlSentFrame2_1"
        Me.PnlSentFrame2_1.Size = New System.Drawing.Size(128, 841)
        Me.PnlSentFrame2_1.TabIndex = 110
        '
        'TrnsTxt2_sent1
        '
        Me.TrnsTxt2_sent1._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_sent1._hasMaxHeight = False
        Me.TrnsTxt2_sent1._MyText = ""
        Me.TrnsTxt2_sent1._ReadOnly = False
        Me.TrnsTxt2_sent1.Location = New System.Drawing.Point(3, 10)
        Me.TrnsTxt2_sent1.MaxLength = 32767
        Me.TrnsTxt2_sent1.Name = "TrnsTxt2_sent1"
        Me.TrnsTxt2_sent1.Size = New System.Drawing.Size(118, 300)
        Me.TrnsTxt2_sent1.TabIndex = 36
        Me.TrnsTxt2_sent1.Tag = "生活_PTOTST_実施内容頻度,varchar"
        Me.TrnsTxt2_sent1.入力行数 = 2
        Me.TrnsTxt2_sent1.行数 = 24
        '
        'TabPage起居動作摂食嚥下
        '
        Me.TabPage起居動作摂食嚥下.AutoScroll = True
        Me.TabPage起居動作摂食嚥下.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.リハビリ実施計画書アプローチPanel3)
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlColumBody3)
        Me.TabPage起居動作摂食嚥下.Controls.Add(Me.PnlDetailBody3)
        Me.TabPage起居動作摂食嚥下.Location = New System.Drawing.Point(4, 22)
        Me.TabPage起居動作摂食嚥下.Name = "TabPage起居動作摂食嚥下"
        Me.TabPage起居動作摂食嚥下.Size = New System.Drawing.Size(956, 469)
        Me.TabPage起居動作摂食嚥下.TabIndex = 3
        Me.TabPage起居動作摂食嚥下.Text = "起居動作・摂食嚥下"
        '
        'リハビリ実施計画書アプローチPanel3
        '
        Me.リハビリ実施計画書アプローチPanel3.Location = New System.Drawing.Point(182, 8)
        Me.リハビリ実施計画書アプローチPanel3.Name = "リハビリ実施計画書アプローチPanel3"
        Me.リハビリ実施計画書アプローチPanel3.Size = New System.Drawing.Size(963, 98)
        Me.リハビリ実施計画書アプローチPanel3.TabIndex = 217
        '
        'PnlColumBody3
        '
        Me.PnlColumBody3.Controls.Add(Me.PnlColumTitle3)
        Me.PnlColumBody3.Controls.Add(Me.Pnlcolum3_1_寝返り)
        Me.PnlColumBody3.Controls.Add(Me.Pnlcolum3_8_摂食嚥下その他)
        Me.PnlColumBody3.Controls.Add(Me.Pnlcolum3_7_摂食嚥下)
        Me.PnlColumBody3.Controls.Add(Me.Pnlcolum3_2_起きあがり)
        Me.PnlColumBody3.Controls.Add(Me.Pnlcolum3_5_立位)
        Me.PnlColumBody3.Controls.Add(Me.Pnlcolum3_3_座位)
        Me.PnlColumBody3.Controls.Add(Me.Pnlcolum3_6_その他)
        Me.PnlColumBody3.Controls.Add(Me.Pnlcolum3_4_立ち上がり)
        Me.PnlColumBody3.Location = New System.Drawing.Point(3, 104)
        Me.PnlColumBody3.Name = "PnlColumBody3"
        Me.PnlColumBody3.Size = New System.Drawing.Size(165, 562)
        Me.PnlColumBody3.TabIndex = 216
        '
        'PnlColumTitle3
        '
        Me.PnlColumTitle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PnlColumTitle3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlColumTitle3.Controls.Add(Me.Label71)
        Me.PnlColumTitle3.Location = New System.Drawing.Point(0, 0)
        Me.PnlColumTitle3.Name = "PnlColumTitle3"
        Me.PnlColumTitle3.Size = New System.Drawing.Size(45, 421)
        Me.PnlColumTitle3.TabIndex = 132
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(12, 152)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(17, 84)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "起" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "居" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "動" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "作"
        '
        'Pnlcolum3_1_寝返り
        '
        Me.Pnlcolum3_1_寝返り.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum3_1_寝返り.Controls.Add(Me.Label72)
        Me.Pnlcolum3_1_寝返り.Location = New System.Drawing.Point(44, 0)
        Me.Pnlcolum3_1_寝返り.Name = "Pnlcolum3_1_寝返り"
        Me.Pnlcolum3_1_寝返り.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum3_1_寝返り.TabIndex = 131
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(3, 29)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(41, 12)
        Me.Label72.TabIndex = 8
        Me.Label72.Text = "寝返り"
        '
        'Pnlcolum3_8_摂食嚥下その他
        '
        Me.Pnlcolum3_8_摂食嚥下その他.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class
