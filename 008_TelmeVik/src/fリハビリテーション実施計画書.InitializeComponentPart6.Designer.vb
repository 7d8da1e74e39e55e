Option Strict Off
Option Explicit On
Partial Public Class fリハビリテーション実施計画書
	Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'TrnsTxt2_9a
        '
        Me.TrnsTxt2_9a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_9a.MaxLength = 32767
        Me.TrnsTxt2_9a.Name = "TrnsTxt2_9a"
        Me.TrnsTxt2_9a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_9a.TabIndex = 35
        Me.TrnsTxt2_9a.Tag = "外出_使用器具,varchar"
        Me.TrnsTxt2_9a.入力行数 = 2
        Me.TrnsTxt2_9a.行数 = 2
        '
        'Panel214
        '
        Me.Panel214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel214.Controls.Add(Me.CheckBox281)
        Me.Panel214.Controls.Add(Me.CheckBox282)
        Me.Panel214.Controls.Add(Me.CheckBox283)
        Me.Panel214.Location = New System.Drawing.Point(132, 4)
        Me.Panel214.Name = "Panel214"
        Me.Panel214.Size = New System.Drawing.Size(45, 71)
        Me.Panel214.TabIndex = 185
        '
        'CheckBox281
        '
        Me.CheckBox281.AutoSize = True
        Me.CheckBox281.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox281.Name = "CheckBox281"
        Me.CheckBox281.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox281.TabIndex = 2
        Me.CheckBox281.Tag = "外出_全介助_C,varchar"
        Me.CheckBox281.Text = "Ｃ"
        Me.CheckBox281.UseVisualStyleBackColor = True
        '
        'CheckBox282
        '
        Me.CheckBox282.AutoSize = True
        Me.CheckBox282.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox282.Name = "CheckBox282"
        Me.CheckBox282.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox282.TabIndex = 1
        Me.CheckBox282.Tag = "外出_全介助_B,varchar"
        Me.CheckBox282.Text = "Ｂ"
        Me.CheckBox282.UseVisualStyleBackColor = True
        '
        'CheckBox283
        '
        Me.CheckBox283.AutoSize = True
        Me.CheckBox283.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox283.Name = "CheckBox283"
        Me.CheckBox283.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox283.TabIndex = 0
        Me.CheckBox283.Tag = "外出_全介助_A,varchar"
        Me.CheckBox283.Text = "Ａ"
        Me.CheckBox283.UseVisualStyleBackColor = True
        '
        'Panel210
        '
        Me.Panel210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel210.Controls.Add(Me.MyHistoryCombo21)
        Me.Panel210.Location = New System.Drawing.Point(467, 4)
        Me.Panel210.Name = "Panel210"
        Me.Panel210.Size = New System.Drawing.Size(81, 71)
        Me.Panel210.TabIndex = 189
        '
        'MyHistoryCombo21
        '
        Me.MyHistoryCombo21._MyMax漢字文字数 = 4
        Me.MyHistoryCombo21._Myかな漢字モード = True
        Me.MyHistoryCombo21._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo21._Myツールチップ = Nothing
        Me.MyHistoryCombo21._Myデータ取得または設定 = ""
        Me.MyHistoryCombo21._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo21.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo21.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo21.Name = "MyHistoryCombo21"
        Me.MyHistoryCombo21.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo21.TabIndex = 14
        Me.MyHistoryCombo21.Tag = "外出_到達時期,varchar,16"
        '
        'Panel213
        '
        Me.Panel213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel213.Controls.Add(Me.TrnsTxt2_9b)
        Me.Panel213.Location = New System.Drawing.Point(329, 4)
        Me.Panel213.Name = "Panel213"
        Me.Panel213.Size = New System.Drawing.Size(139, 71)
        Me.Panel213.TabIndex = 188
        '
        'TrnsTxt2_9b
        '
        Me.TrnsTxt2_9b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_9b._hasMaxHeight = False
        Me.TrnsTxt2_9b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_9b._ReadOnly = False
        Me.TrnsTxt2_9b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_9b.MaxLength = 32767
        Me.TrnsTxt2_9b.Name = "TrnsTxt2_9b"
        Me.TrnsTxt2_9b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_9b.TabIndex = 36
        Me.TrnsTxt2_9b.Tag = "外出_介護内容,varchar"
        Me.TrnsTxt2_9b.入力行数 = 2
        Me.TrnsTxt2_9b.行数 = 2
        '
        'Panel212
        '
        Me.Panel212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel212.Controls.Add(Me.CheckBox278)
        Me.Panel212.Controls.Add(Me.CheckBox279)
        Me.Panel212.Controls.Add(Me.CheckBox280)
        Me.Panel212.Location = New System.Drawing.Point(88, 4)
        Me.Panel212.Name = "Panel212"
        Me.Panel212.Size = New System.Drawing.Size(45, 71)
        Me.Panel212.TabIndex = 184
        '
        'CheckBox278
        '
        Me.CheckBox278.AutoSize = True
        Me.CheckBox278.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox278.Name = "CheckBox278"
        Me.CheckBox278.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox278.TabIndex = 2
        Me.CheckBox278.Tag = "外出_一部介助_C,varchar"
        Me.CheckBox278.Text = "Ｃ"
        Me.CheckBox278.UseVisualStyleBackColor = True
        '
        'CheckBox279
        '
        Me.CheckBox279.AutoSize = True
        Me.CheckBox279.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox279.Name = "CheckBox279"
        Me.CheckBox279.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox279.TabIndex = 1
        Me.CheckBox279.Tag = "外出_一部介助_B,varchar"
        Me.CheckBox279.Text = "Ｂ"
        Me.CheckBox279.UseVisualStyleBackColor = True
        '
        'CheckBox280
        '
        Me.CheckBox280.AutoSize = True
        Me.CheckBox280.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox280.Name = "CheckBox280"
        Me.CheckBox280.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox280.TabIndex = 0
        Me.CheckBox280.Tag = "外出_一部介助_A,varchar"
        Me.CheckBox280.Text = "Ａ"
        Me.CheckBox280.UseVisualStyleBackColor = True
        '
        'Panel211
        '
        Me.Panel211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel211.Controls.Add(Me.CheckBox275)
        Me.Panel211.Controls.Add(Me.CheckBox276)
        Me.Panel211.Controls.Add(Me.CheckBox277)
        Me.Panel211.Location = New System.Drawing.Point(44, 4)
        Me.Panel211.Name = "Panel211"
        Me.Panel211.Size = New System.Drawing.Size(45, 71)
        Me.Panel211.TabIndex = 183
        '
        'CheckBox275
        '
        Me.CheckBox275.AutoSize = True
        Me.CheckBox275.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox275.Name = "CheckBox275"
        Me.CheckBox275.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox275.TabIndex = 2
        Me.CheckBox275.Tag = "外出_見守り_C,varchar"
        Me.CheckBox275.Text = "Ｃ"
        Me.CheckBox275.UseVisualStyleBackColor = True
        '
        'CheckBox276
        '
        Me.CheckBox276.AutoSize = True
        Me.CheckBox276.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox276.Name = "CheckBox276"
        Me.CheckBox276.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox276.TabIndex = 1
        Me.CheckBox276.Tag = "外出_見守り_B,varchar"
        Me.CheckBox276.Text = "Ｂ"
        Me.CheckBox276.UseVisualStyleBackColor = True
        '
        'CheckBox277
        '
        Me.CheckBox277.AutoSize = True
        Me.CheckBox277.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox277.Name = "CheckBox277"
        Me.CheckBox277.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox277.TabIndex = 0
        Me.CheckBox277.Tag = "外出_見守り_A,varchar"
        Me.CheckBox277.Text = "Ａ"
        Me.CheckBox277.UseVisualStyleBackColor = True
        '
        'Panel208
        '
        Me.Panel208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel208.Controls.Add(Me.ComboBox20)
        Me.Panel208.Location = New System.Drawing.Point(547, 4)
        Me.Panel208.Name = "Panel208"
        Me.Panel208.Size = New System.Drawing.Size(50, 71)
        Me.Panel208.TabIndex = 190
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox20.TabIndex = 13
        Me.ComboBox20.Tag = "外出_重点項目,varchar,2"
        '
        'PnlLines2_5
        '
        Me.PnlLines2_5.Controls.Add(Me.Panel168)
        Me.PnlLines2_5.Controls.Add(Me.Panel175)
        Me.PnlLines2_5.Controls.Add(Me.Panel174)
        Me.PnlLines2_5.Controls.Add(Me.Panel173)
        Me.PnlLines2_5.Controls.Add(Me.Panel172)
        Me.PnlLines2_5.Controls.Add(Me.Panel171)
        Me.PnlLines2_5.Controls.Add(Me.Panel170)
        Me.PnlLines2_5.Controls.Add(Me.Panel169)
        Me.PnlLines2_5.Controls.Add(Me.Panel167)
        Me.PnlLines2_5.Location = New System.Drawing.Point(6, 336)
        Me.PnlLines2_5.Name = "PnlLines2_5"
        Me.PnlLines2_5.Size = New System.Drawing.Size(599, 81)
        Me.PnlLines2_5.TabIndex = 237
        '
        'Panel168
        '
        Me.Panel168.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel168.Controls.Add(Me.CheckBox209)
        Me.Panel168.Controls.Add(Me.CheckBox210)
        Me.Panel168.Controls.Add(Me.CheckBox211)
        Me.Panel168.Location = New System.Drawing.Point(0, 5)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(45, 71)
        Me.Panel168.TabIndex = 142
        '
        'CheckBox209
        '
        Me.CheckBox209.AutoSize = True
        Me.CheckBox209.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox209.Name = "CheckBox209"
        Me.CheckBox209.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox209.TabIndex = 2
        Me.CheckBox209.Tag = "更衣_自立_C,varchar"
        Me.CheckBox209.Text = "Ｃ"
        Me.CheckBox209.UseVisualStyleBackColor = True
        '
        'CheckBox210
        '
        Me.CheckBox210.AutoSize = True
        Me.CheckBox210.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox210.Name = "CheckBox210"
        Me.CheckBox210.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox210.TabIndex = 1
        Me.CheckBox210.Tag = "更衣_自立_B,varchar"
        Me.CheckBox210.Text = "Ｂ"
        Me.CheckBox210.UseVisualStyleBackColor = True
        '
        'CheckBox211
        '
        Me.CheckBox211.AutoSize = True
        Me.CheckBox211.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox211.Name = "CheckBox211"
        Me.CheckBox211.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox211.TabIndex = 0
        Me.CheckBox211.Tag = "更衣_自立_A,varchar"
        Me.CheckBox211.Text = "Ａ"
        Me.CheckBox211.UseVisualStyleBackColor = True
        '
        'Panel175
        '
        Me.Panel175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel175.Controls.Add(Me.CheckBox221)
        Me.Panel175.Controls.Add(Me.CheckBox222)
        Me.Panel175.Controls.Add(Me.CheckBox223)
        Me.Panel175.Location = New System.Drawing.Point(176, 5)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(45, 71)
        Me.Panel175.TabIndex = 146
        '
        'CheckBox221
        '
        Me.CheckBox221.AutoSize = True
        Me.CheckBox221.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox221.Name = "CheckBox221"
        Me.CheckBox221.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox221.TabIndex = 2
        Me.CheckBox221.Tag = "更衣_行わず_C,varchar"
        Me.CheckBox221.Text = "Ｃ"
        Me.CheckBox221.UseVisualStyleBackColor = True
        '
        'CheckBox222
        '
        Me.CheckBox222.AutoSize = True
        Me.CheckBox222.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox222.Name = "CheckBox222"
        Me.CheckBox222.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox222.TabIndex = 1
        Me.CheckBox222.Tag = "更衣_行わず_B,varchar"
        Me.CheckBox222.Text = "Ｂ"
        Me.CheckBox222.UseVisualStyleBackColor = True
        '
        'CheckBox223
        '
        Me.CheckBox223.AutoSize = True
        Me.CheckBox223.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox223.Name = "CheckBox223"
        Me.CheckBox223.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox223.TabIndex = 0
        Me.CheckBox223.Tag = "更衣_行わず_A,varchar"
        Me.CheckBox223.Text = "Ａ"
        Me.CheckBox223.UseVisualStyleBackColor = True
        '
        'Panel174
        '
        Me.Panel174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel174.Controls.Add(Me.TrnsTxt2_5a)
        Me.Panel174.Location = New System.Drawing.Point(220, 5)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(110, 71)
        Me.Panel174.TabIndex = 147
        '
        'TrnsTxt2_5a
        '
        Me.TrnsTxt2_5a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_5a._hasMaxHeight = False
        Me.TrnsTxt2_5a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_5a._ReadOnly = False
        Me.TrnsTxt2_5a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_5a.MaxLength = 32767
        Me.TrnsTxt2_5a.Name = "TrnsTxt2_5a"
        Me.TrnsTxt2_5a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_5a.TabIndex = 35
        Me.TrnsTxt2_5a.Tag = "更衣_使用器具,varchar"
        Me.TrnsTxt2_5a.入力行数 = 2
        Me.TrnsTxt2_5a.行数 = 2
        '
        'Panel173
        '
        Me.Panel173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel173.Controls.Add(Me.CheckBox218)
        Me.Panel173.Controls.Add(Me.CheckBox219)
        Me.Panel173.Controls.Add(Me.CheckBox220)
        Me.Panel173.Location = New System.Drawing.Point(132, 5)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(45, 71)
        Me.Panel173.TabIndex = 145
        '
        'CheckBox218
        '
        Me.CheckBox218.AutoSize = True
        Me.CheckBox218.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox218.Name = "CheckBox218"
        Me.CheckBox218.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox218.TabIndex = 2
        Me.CheckBox218.Tag = "更衣_全介助_C,varchar"
        Me.CheckBox218.Text = "Ｃ"
        Me.CheckBox218.UseVisualStyleBackColor = True
        '
        'CheckBox219
        '
        Me.CheckBox219.AutoSize = True
        Me.CheckBox219.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox219.Name = "CheckBox219"
        Me.CheckBox219.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox219.TabIndex = 1
        Me.CheckBox219.Tag = "更衣_全介助_B,varchar"
        Me.CheckBox219.Text = "Ｂ"
        Me.CheckBox219.UseVisualStyleBackColor = True
        '
        'CheckBox220
        '
        Me.CheckBox220.AutoSize = True
        Me.CheckBox220.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox220.Name = "CheckBox220"
        Me.CheckBox220.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox220.TabIndex = 0
        Me.CheckBox220.Tag = "更衣_全介助_A,varchar"
        Me.CheckBox220.Text = "Ａ"
        Me.CheckBox220.UseVisualStyleBackColor = True
        '
        'Panel172
        '
        Me.Panel172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel172.Controls.Add(Me.TrnsTxt2_5b)
        Me.Panel172.Location = New System.Drawing.Point(329, 5)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(139, 71)
        Me.Panel172.TabIndex = 148
        '
        'TrnsTxt2_5b
        '
        Me.TrnsTxt2_5b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_5b._hasMaxHeight = False
        Me.TrnsTxt2_5b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_5b._ReadOnly = False
        Me.TrnsTxt2_5b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_5b.MaxLength = 32767
        Me.TrnsTxt2_5b.Name = "TrnsTxt2_5b"
        Me.TrnsTxt2_5b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_5b.TabIndex = 36
        Me.TrnsTxt2_5b.Tag = "更衣_介護内容,varchar"
        Me.TrnsTxt2_5b.入力行数 = 2
        Me.TrnsTxt2_5b.行数 = 2
        '
        'Panel171
        '
        Me.Panel171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel171.Controls.Add(Me.CheckBox215)
        Me.Panel171.Controls.Add(Me.CheckBox216)
        Me.Panel171.Controls.Add(Me.CheckBox217)
        Me.Panel171.Location = New System.Drawing.Point(88, 5)
        Me.Panel171.Name = "Panel171"
        Me.Panel171.Size = New System.Drawing.Size(45, 71)
        Me.Panel171.TabIndex = 144
        '
        'CheckBox215
        '
        Me.CheckBox215.AutoSize = True
        Me.CheckBox215.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox215.Name = "CheckBox215"
        Me.CheckBox215.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox215.TabIndex = 2
        Me.CheckBox215.Tag = "更衣_一部介助_C,varchar"
        Me.CheckBox215.Text = "Ｃ"
        Me.CheckBox215.UseVisualStyleBackColor = True
        '
        'CheckBox216
        '
        Me.CheckBox216.AutoSize = True
        Me.CheckBox216.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox216.Name = "CheckBox216"
        Me.CheckBox216.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox216.TabIndex = 1
        Me.CheckBox216.Tag = "更衣_一部介助_B,varchar"
        Me.CheckBox216.Text = "Ｂ"
        Me.CheckBox216.UseVisualStyleBackColor = True
        '
        'CheckBox217
        '
        Me.CheckBox217.AutoSize = True
        Me.CheckBox217.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox217.Name = "CheckBox217"
        Me.CheckBox217.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox217.TabIndex = 0
        Me.CheckBox217.Tag = "更衣_一部介助_A,varchar"
        Me.CheckBox217.Text = "Ａ"
        Me.CheckBox217.UseVisualStyleBackColor = True
        '
        'Panel170
        '
        Me.Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel170.Controls.Add(Me.CheckBox212)
        Me.Panel170.Controls.Add(Me.CheckBox213)
        Me.Panel170.Controls.Add(Me.CheckBox214)
        Me.Panel170.Location = New System.Drawing.Point(44, 5)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(45, 71)
        Me.Panel170.TabIndex = 143
        '
        'CheckBox212
        '
        Me.CheckBox212.AutoSize = True
        Me.CheckBox212.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox212.Name = "CheckBox212"
        Me.CheckBox212.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox212.TabIndex = 2
        Me.CheckBox212.Tag = "更衣_見守り_C,varchar"
        Me.CheckBox212.Text = "Ｃ"
        Me.CheckBox212.UseVisualStyleBackColor = True
        '
        'CheckBox213
        '
        Me.CheckBox213.AutoSize = True
        Me.CheckBox213.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox213.Name = "CheckBox213"
        Me.CheckBox213.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox213.TabIndex = 1
        Me.CheckBox213.Tag = "更衣_見守り_B,varchar"
        Me.CheckBox213.Text = "Ｂ"
        Me.CheckBox213.UseVisualStyleBackColor = True
        '
        'CheckBox214
        '
        Me.CheckBox214.AutoSize = True
        Me.CheckBox214.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox214.Name = "CheckBox214"
        Me.CheckBox214.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox214.TabIndex = 0
        Me.CheckBox214.Tag = "更衣_見守り_A,varchar"
        Me.CheckBox214.Text = "Ａ"
        Me.CheckBox214.UseVisualStyleBackColor = True
        '
        'Panel169
        '
        Me.Panel169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel169.Controls.Add(Me.MyHistoryCombo17)
        Me.Panel169.Location = New System.Drawing.Point(467, 5)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(81, 71)
        Me.Panel169.TabIndex = 149
        '
        'MyHistoryCombo17
        '
        Me.MyHistoryCombo17._MyMax漢字文字数 = 4
        Me.MyHistoryCombo17._Myかな漢字モード = True
        Me.MyHistoryCombo17._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo17._Myツールチップ = Nothing
        Me.MyHistoryCombo17._Myデータ取得または設定 = ""
        Me.MyHistoryCombo17._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo17.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo17.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo17.Name = "MyHistoryCombo17"
        Me.MyHistoryCombo17.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo17.TabIndex = 14
        Me.MyHistoryCombo17.Tag = "更衣_到達時期,varchar,16"
        '
        'Panel167
        '
        Me.Panel167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel167.Controls.Add(Me.ComboBox16)
        Me.Panel167.Location = New System.Drawing.Point(547, 5)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(50, 71)
        Me.Panel167.TabIndex = 150
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox16.TabIndex = 13
        Me.ComboBox16.Tag = "更衣_重点項目,varchar,2"
        '
        'PnlLines2_6
        '
        Me.PnlLines2_6.Controls.Add(Me.Panel159)
        Me.PnlLines2_6.Controls.Add(Me.Panel165)
        Me.PnlLines2_6.Controls.Add(Me.Panel164)
        Me.PnlLines2_6.Controls.Add(Me.Panel163)
        Me.PnlLines2_6.Controls.Add(Me.Panel162)
        Me.PnlLines2_6.Controls.Add(Me.Panel161)
        Me.PnlLines2_6.Controls.Add(Me.Panel176)
        Me.PnlLines2_6.Controls.Add(Me.Panel160)
        Me.PnlLines2_6.Controls.Add(Me.Panel158)
        Me.PnlLines2_6.Location = New System.Drawing.Point(6, 420)
        Me.PnlLines2_6.Name = "PnlLines2_6"
        Me.PnlLines2_6.Size = New System.Drawing.Size(602, 77)
        Me.PnlLines2_6.TabIndex = 237
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.CheckBox197)
        Me.Panel159.Controls.Add(Me.CheckBox198)
        Me.Panel159.Controls.Add(Me.CheckBox199)
        Me.Panel159.Location = New System.Drawing.Point(0, 3)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(45, 71)
        Me.Panel159.TabIndex = 152
        '
        'CheckBox197
        '
        Me.CheckBox197.AutoSize = True
        Me.CheckBox197.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox197.Name = "CheckBox197"
        Me.CheckBox197.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox197.TabIndex = 2
        Me.CheckBox197.Tag = "入浴_自立_C,varchar"
        Me.CheckBox197.Text = "Ｃ"
        Me.CheckBox197.UseVisualStyleBackColor = True
        '
        'CheckBox198
        '
        Me.CheckBox198.AutoSize = True
        Me.CheckBox198.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox198.Name = "CheckBox198"
        Me.CheckBox198.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox198.TabIndex = 1
        Me.CheckBox198.Tag = "入浴_自立_B,varchar"
        Me.CheckBox198.Text = "Ｂ"
        Me.CheckBox198.UseVisualStyleBackColor = True
        '
        'CheckBox199
        '
        Me.CheckBox199.AutoSize = True
        Me.CheckBox199.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox199.Name = "CheckBox199"
        Me.CheckBox199.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox199.TabIndex = 0
        Me.CheckBox199.Tag = "入浴_自立_A,varchar"
        Me.CheckBox199.Text = "Ａ"
        Me.CheckBox199.UseVisualStyleBackColor = True
        '
        'Panel165
        '
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel165.Controls.Add(Me.CheckBox206)
        Me.Panel165.Controls.Add(Me.CheckBox207)
        Me.Panel165.Controls.Add(Me.CheckBox208)
        Me.Panel165.Location = New System.Drawing.Point(176, 3)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(45, 71)
        Me.Panel165.TabIndex = 155
        '
        'CheckBox206
        '
        Me.CheckBox206.AutoSize = True
        Me.CheckBox206.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox206.Name = "CheckBox206"
        Me.CheckBox206.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox206.TabIndex = 2
        Me.CheckBox206.Tag = "入浴_行わず_C,varchar"
        Me.CheckBox206.Text = "Ｃ"
        Me.CheckBox206.UseVisualStyleBackColor = True
        '
        'CheckBox207
        '
        Me.CheckBox207.AutoSize = True
        Me.CheckBox207.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox207.Name = "CheckBox207"
        Me.CheckBox207.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox207.TabIndex = 1
        Me.CheckBox207.Tag = "入浴_行わず_B,varchar"
        Me.CheckBox207.Text = "Ｂ"
        Me.CheckBox207.UseVisualStyleBackColor = True
        '
        'CheckBox208
        '
        Me.CheckBox208.AutoSize = True
        Me.CheckBox208.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox208.Name = "CheckBox208"
        Me.CheckBox208.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox208.TabIndex = 0
        Me.CheckBox208.Tag = "入浴_行わず_A,varchar"
        Me.CheckBox208.Text = "Ａ"
        Me.CheckBox208.UseVisualStyleBackColor = True
        '
        'Panel164
        '
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Controls.Add(Me.TrnsTxt2_6a)
        Me.Panel164.Location = New System.Drawing.Point(220, 3)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(110, 71)
        Me.Panel164.TabIndex = 156
        '
        'TrnsTxt2_6a
        '
        Me.TrnsTxt2_6a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_6a._hasMaxHeight = False
        Me.TrnsTxt2_6a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_6a._ReadOnly = False
        Me.TrnsTxt2_6a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_6a.MaxLength = 32767
        Me.TrnsTxt2_6a.Name = "TrnsTxt2_6a"
        Me.TrnsTxt2_6a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_6a.TabIndex = 35
        Me.TrnsTxt2_6a.Tag = "入浴_使用器具,varchar"
        Me.TrnsTxt2_6a.入力行数 = 2
        Me.TrnsTxt2_6a.行数 = 2
        '
        'Panel163
        '
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel163.Controls.Add(Me.CheckBox203)
        Me.Panel163.Controls.Add(Me.CheckBox204)
        Me.Panel163.Controls.Add(Me.CheckBox205)
        Me.Panel163.Location = New System.Drawing.Point(132, 3)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(45, 71)
        Me.Panel163.TabIndex = 154
        '
        'CheckBox203
        '
        Me.CheckBox203.AutoSize = True
        Me.CheckBox203.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox203.Name = "CheckBox203"
        Me.CheckBox203.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox203.TabIndex = 2
        Me.CheckBox203.Tag = "入浴_全介助_C,varchar"
        Me.CheckBox203.Text = "Ｃ"
        Me.CheckBox203.UseVisualStyleBackColor = True
        '
        'CheckBox204
        '
        Me.CheckBox204.AutoSize = True
        Me.CheckBox204.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox204.Name = "CheckBox204"
        Me.CheckBox204.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox204.TabIndex = 1
        Me.CheckBox204.Tag = "入浴_全介助_B,varchar"
        Me.CheckBox204.Text = "Ｂ"
        Me.CheckBox204.UseVisualStyleBackColor = True
        '
        'CheckBox205
        '
        Me.CheckBox205.AutoSize = True
        Me.CheckBox205.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox205.Name = "CheckBox205"
        Me.CheckBox205.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox205.TabIndex = 0
        Me.CheckBox205.Tag = "入浴_全介助_A,varchar"
        Me.CheckBox205.Text = "Ａ"
        Me.CheckBox205.UseVisualStyleBackColor = True
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.TrnsTxt2_6b)
        Me.Panel162.Location = New System.Drawing.Point(329, 3)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(139, 71)
        Me.Panel162.TabIndex = 157
        '
        'TrnsTxt2_6b
        '
        Me.TrnsTxt2_6b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_6b._hasMaxHeight = False
        Me.TrnsTxt2_6b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_6b._ReadOnly = False
        Me.TrnsTxt2_6b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_6b.MaxLength = 32767
        Me.TrnsTxt2_6b.Name = "TrnsTxt2_6b"
        Me.TrnsTxt2_6b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_6b.TabIndex = 36
        Me.TrnsTxt2_6b.Tag = "入浴_介護内容,varchar"
        Me.TrnsTxt2_6b.入力行数 = 2
        Me.TrnsTxt2_6b.行数 = 2
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.CheckBox200)
        Me.Panel161.Controls.Add(Me.CheckBox201)
        Me.Panel161.Controls.Add(Me.CheckBox202)
        Me.Panel161.Location = New System.Drawing.Point(44, 3)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(45, 71)
        Me.Panel161.TabIndex = 153
        '
        'CheckBox200
        '
        Me.CheckBox200.AutoSize = True
        Me.CheckBox200.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox200.Name = "CheckBox200"
        Me.CheckBox200.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox200.TabIndex = 2
        Me.CheckBox200.Tag = "入浴_見守り_C,varchar"
        Me.CheckBox200.Text = "Ｃ"
        Me.CheckBox200.UseVisualStyleBackColor = True
        '
        'CheckBox201
        '
        Me.CheckBox201.AutoSize = True
        Me.CheckBox201.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox201.Name = "CheckBox201"
        Me.CheckBox201.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox201.TabIndex = 1
        Me.CheckBox201.Tag = "入浴_見守り_B,varchar"
        Me.CheckBox201.Text = "Ｂ"
        Me.CheckBox201.UseVisualStyleBackColor = True
        '
        'CheckBox202
        '
        Me.CheckBox202.AutoSize = True
        Me.CheckBox202.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox202.Name = "CheckBox202"
        Me.CheckBox202.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox202.TabIndex = 0
        Me.CheckBox202.Tag = "入浴_見守り_A,varchar"
        Me.CheckBox202.Text = "Ａ"
        Me.CheckBox202.UseVisualStyleBackColor = True
        '
        'Panel176
        '
        Me.Panel176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel176.Controls.Add(Me.CheckBox224)
        Me.Panel176.Controls.Add(Me.CheckBox225)
        Me.Panel176.Controls.Add(Me.CheckBox226)
        Me.Panel176.Location = New System.Drawing.Point(88, 3)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(45, 71)
        Me.Panel176.TabIndex = 181
        '
        'CheckBox224
        '
        Me.CheckBox224.AutoSize = True
        Me.CheckBox224.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox224.Name = "CheckBox224"
        Me.CheckBox224.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox224.TabIndex = 2
        Me.CheckBox224.Tag = "入浴_一部介助_C,varchar"
        Me.CheckBox224.Text = "Ｃ"
        Me.CheckBox224.UseVisualStyleBackColor = True
        '
        'CheckBox225
        '
        Me.CheckBox225.AutoSize = True
        Me.CheckBox225.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox225.Name = "CheckBox225"
        Me.CheckBox225.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox225.TabIndex = 1
        Me.CheckBox225.Tag = "入浴_一部介助_B,varchar"
        Me.CheckBox225.Text = "Ｂ"
        Me.CheckBox225.UseVisualStyleBackColor = True
        '
        'CheckBox226
        '
        Me.CheckBox226.AutoSize = True
        Me.CheckBox226.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox226.Name = "CheckBox226"
        Me.CheckBox226.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox226.TabIndex = 0
        Me.CheckBox226.Tag = "入浴_一部介助_A,varchar"
        Me.CheckBox226.Text = "Ａ"
        Me.CheckBox226.UseVisualStyleBackColor = True
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.MyHistoryCombo16)
        Me.Panel160.Location = New System.Drawing.Point(467, 3)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(81, 71)
        Me.Panel160.TabIndex = 158
        '
        'MyHistoryCombo16
        '
        Me.MyHistoryCombo16._MyMax漢字文字数 = 4
        Me.MyHistoryCombo16._Myかな漢字モード = True
        Me.MyHistoryCombo16._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo16._Myツールチップ = Nothing
        Me.MyHistoryCombo16._Myデータ取得または設定 = ""
        Me.MyHistoryCombo16._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo16.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo16.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo16.Name = "MyHistoryCombo16"
        Me.MyHistoryCombo16.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo16.TabIndex = 14
        Me.MyHistoryCombo16.Tag = "入浴_到達時期,varchar,16"
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.ComboBox15)
        Me.Panel158.Location = New System.Drawing.Point(547, 3)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(50, 71)
        Me.Panel158.TabIndex = 159
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox15.TabIndex = 13
        Me.ComboBox15.Tag = "入浴_重点項目,varchar,2"
        '
        'PnlLines2_4
        '
        Me.PnlLines2_4.Controls.Add(Me.Panel119)
        Me.PnlLines2_4.Controls.Add(Me.Panel126)
        Me.PnlLines2_4.Controls.Add(Me.Panel125)
        Me.PnlLines2_4.Controls.Add(Me.Panel124)
        Me.PnlLines2_4.Controls.Add(Me.Panel123)
        Me.PnlLines2_4.Controls.Add(Me.Panel122)
        Me.PnlLines2_4.Controls.Add(Me.Panel121)
        Me.PnlLines2_4.Controls.Add(Me.Panel120)
        Me.PnlLines2_4.Controls.Add(Me.Panel118)
        Me.PnlLines2_4.Location = New System.Drawing.Point(6, 255)
        Me.PnlLines2_4.Name = "PnlLines2_4"
        Me.PnlLines2_4.Size = New System.Drawing.Size(601, 79)
        Me.PnlLines2_4.TabIndex = 236
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.CheckBox136)
        Me.Panel119.Controls.Add(Me.CheckBox137)
        Me.Panel119.Controls.Add(Me.CheckBox138)
        Me.Panel119.Location = New System.Drawing.Point(0, 3)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(45, 71)
        Me.Panel119.TabIndex = 131
        '
        'CheckBox136
        '
        Me.CheckBox136.AutoSize = True
        Me.CheckBox136.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox136.Name = "CheckBox136"
        Me.CheckBox136.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox136.TabIndex = 2
        Me.CheckBox136.Tag = "整容_自立_C,varchar"
        Me.CheckBox136.Text = "Ｃ"
        Me.CheckBox136.UseVisualStyleBackColor = True
        '
        'CheckBox137
        '
        Me.CheckBox137.AutoSize = True
        Me.CheckBox137.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox137.Name = "CheckBox137"
        Me.CheckBox137.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox137.TabIndex = 1
        Me.CheckBox137.Tag = "整容_自立_B,varchar"
        Me.CheckBox137.Text = "Ｂ"
        Me.CheckBox137.UseVisualStyleBackColor = True
        '
        'CheckBox138
        '
        Me.CheckBox138.AutoSize = True
        Me.CheckBox138.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox138.Name = "CheckBox138"
        Me.CheckBox138.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox138.TabIndex = 0
        Me.CheckBox138.Tag = "整容_自立_A,varchar"
        Me.CheckBox138.Text = "Ａ"
        Me.CheckBox138.UseVisualStyleBackColor = True
        '
        'Panel126
        '
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.CheckBox148)
        Me.Panel126.Controls.Add(Me.CheckBox149)
        Me.Panel126.Controls.Add(Me.CheckBox150)
        Me.Panel126.Location = New System.Drawing.Point(176, 3)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(45, 71)
        Me.Panel126.TabIndex = 135
        '
        'CheckBox148
        '
        Me.CheckBox148.AutoSize = True
        Me.CheckBox148.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox148.Name = "CheckBox148"
        Me.CheckBox148.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox148.TabIndex = 2
        Me.CheckBox148.Tag = "整容_行わず_C,varchar"
        Me.CheckBox148.Text = "Ｃ"
        Me.CheckBox148.UseVisualStyleBackColor = True
        '
        'CheckBox149
        '
        Me.CheckBox149.AutoSize = True
        Me.CheckBox149.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox149.Name = "CheckBox149"
        Me.CheckBox149.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox149.TabIndex = 1
        Me.CheckBox149.Tag = "整容_行わず_B,varchar"
        Me.CheckBox149.Text = "Ｂ"
        Me.CheckBox149.UseVisualStyleBackColor = True
        '
        'CheckBox150
        '
        Me.CheckBox150.AutoSize = True
        Me.CheckBox150.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox150.Name = "CheckBox150"
        Me.CheckBox150.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox150.TabIndex = 0
        Me.CheckBox150.Tag = "整容_行わず_A,varchar"
        Me.CheckBox150.Text = "Ａ"
        Me.CheckBox150.UseVisualStyleBackColor = True
        '
        'Panel125
        '
        Me.Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel125.Controls.Add(Me.TrnsTxt2_4a)
        Me.Panel125.Location = New System.Drawing.Point(220, 3)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(110, 71)
        Me.Panel125.TabIndex = 136
        '
        'TrnsTxt2_4a
        '
        Me.TrnsTxt2_4a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_4a._hasMaxHeight = False
        Me.TrnsTxt2_4a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_4a._ReadOnly = False
        Me.TrnsTxt2_4a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_4a.MaxLength = 32767
        Me.TrnsTxt2_4a.Name = "TrnsTxt2_4a"
        Me.TrnsTxt2_4a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_4a.TabIndex = 35
        Me.TrnsTxt2_4a.Tag = "整容_使用器具,varchar"
        Me.TrnsTxt2_4a.入力行数 = 2
        Me.TrnsTxt2_4a.行数 = 2
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.CheckBox145)
        Me.Panel124.Controls.Add(Me.CheckBox146)
        Me.Panel124.Controls.Add(Me.CheckBox147)
        Me.Panel124.Location = New System.Drawing.Point(132, 3)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(45, 71)
        Me.Panel124.TabIndex = 134
        '
        'CheckBox145
        '
        Me.CheckBox145.AutoSize = True
        Me.CheckBox145.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox145.Name = "CheckBox145"
        Me.CheckBox145.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox145.TabIndex = 2
        Me.CheckBox145.Tag = "整容_全介助_C,varchar"
        Me.CheckBox145.Text = "Ｃ"
        Me.CheckBox145.UseVisualStyleBackColor = True
        '
        'CheckBox146
        '
        Me.CheckBox146.AutoSize = True
        Me.CheckBox146.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox146.Name = "CheckBox146"
        Me.CheckBox146.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox146.TabIndex = 1
        Me.CheckBox146.Tag = "整容_全介助_B,varchar"
        Me.CheckBox146.Text = "Ｂ"
        Me.CheckBox146.UseVisualStyleBackColor = True
        '
        'CheckBox147
        '
        Me.CheckBox147.AutoSize = True
        Me.CheckBox147.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox147.Name = "CheckBox147"
        Me.CheckBox147.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox147.TabIndex = 0
        Me.CheckBox147.Tag = "整容_全介助_A,varchar"
        Me.CheckBox147.Text = "Ａ"
        Me.CheckBox147.UseVisualStyleBackColor = True
        '
        'Panel123
        '
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.TrnsTxt2_4b)
        Me.Panel123.Location = New System.Drawing.Point(329, 3)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(139, 71)
        Me.Panel123.TabIndex = 137
        '
        'TrnsTxt2_4b
        '
        Me.TrnsTxt2_4b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_4b._hasMaxHeight = False
        Me.TrnsTxt2_4b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_4b._ReadOnly = False
        Me.TrnsTxt2_4b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_4b.MaxLength = 32767
        Me.TrnsTxt2_4b.Name = "TrnsTxt2_4b"
        Me.TrnsTxt2_4b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_4b.TabIndex = 36
        Me.TrnsTxt2_4b.Tag = "整容_介護内容,varchar"
        Me.TrnsTxt2_4b.入力行数 = 2
        Me.TrnsTxt2_4b.行数 = 2
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.CheckBox142)
        Me.Panel122.Controls.Add(Me.CheckBox143)
        Me.Panel122.Controls.Add(Me.CheckBox144)
        Me.Panel122.Location = New System.Drawing.Point(88, 3)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(45, 71)
        Me.Panel122.TabIndex = 133
        '
        'CheckBox142
        '
        Me.CheckBox142.AutoSize = True
        Me.CheckBox142.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox142.Name = "CheckBox142"
        Me.CheckBox142.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox142.TabIndex = 2
        Me.CheckBox142.Tag = "整容_一部介助_C,varchar"
        Me.CheckBox142.Text = "Ｃ"
        Me.CheckBox142.UseVisualStyleBackColor = True
        '
        'CheckBox143
        '
        Me.CheckBox143.AutoSize = True
        Me.CheckBox143.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox143.Name = "CheckBox143"
        Me.CheckBox143.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox143.TabIndex = 1
        Me.CheckBox143.Tag = "整容_一部介助_B,varchar"
        Me.CheckBox143.Text = "Ｂ"
        Me.CheckBox143.UseVisualStyleBackColor = True
        '
        'CheckBox144
        '
        Me.CheckBox144.AutoSize = True
        Me.CheckBox144.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox144.Name = "CheckBox144"
        Me.CheckBox144.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox144.TabIndex = 0
        Me.CheckBox144.Tag = "整容_一部介助_A,varchar"
        Me.CheckBox144.Text = "Ａ"
        Me.CheckBox144.UseVisualStyleBackColor = True
        '
        'Panel121
        '
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.CheckBox139)
        Me.Panel121.Controls.Add(Me.CheckBox140)
        Me.Panel121.Controls.Add(Me.CheckBox141)
        Me.Panel121.Location = New System.Drawing.Point(44, 3)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(45, 71)
        Me.Panel121.TabIndex = 132
        '
        'CheckBox139
        '
        Me.CheckBox139.AutoSize = True
        Me.CheckBox139.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox139.Name = "CheckBox139"
        Me.CheckBox139.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox139.TabIndex = 2
        Me.CheckBox139.Tag = "整容_見守り_C,varchar"
        Me.CheckBox139.Text = "Ｃ"
        Me.CheckBox139.UseVisualStyleBackColor = True
        '
        'CheckBox140
        '
        Me.CheckBox140.AutoSize = True
        Me.CheckBox140.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox140.Name = "CheckBox140"
        Me.CheckBox140.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox140.TabIndex = 1
        Me.CheckBox140.Tag = "整容_見守り_B,varchar"
        Me.CheckBox140.Text = "Ｂ"
        Me.CheckBox140.UseVisualStyleBackColor = True
        '
        'CheckBox141
        '
        Me.CheckBox141.AutoSize = True
        Me.CheckBox141.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox141.Name = "CheckBox141"
        Me.CheckBox141.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox141.TabIndex = 0
        Me.CheckBox141.Tag = "整容_見守り_A,varchar"
        Me.CheckBox141.Text = "Ａ"
        Me.CheckBox141.UseVisualStyleBackColor = True
        '
        'Panel120
        '
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel120.Controls.Add(Me.MyHistoryCombo12)
        Me.Panel120.Location = New System.Drawing.Point(467, 3)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(81, 71)
        Me.Panel120.TabIndex = 138
        '
        'MyHistoryCombo12
        '
        Me.MyHistoryCombo12._MyMax漢字文字数 = 4
        Me.MyHistoryCombo12._Myかな漢字モード = True
        Me.MyHistoryCombo12._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo12._Myツールチップ = Nothing
        Me.MyHistoryCombo12._Myデータ取得または設定 = ""
        Me.MyHistoryCombo12._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo12.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo12.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo12.Name = "MyHistoryCombo12"
    End Sub
End Class
