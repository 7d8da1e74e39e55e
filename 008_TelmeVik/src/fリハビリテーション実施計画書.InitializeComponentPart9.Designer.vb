Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports TelmeVik.clsCmbItem

Partial Public Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

#Region "IntializeComponent"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'PnlLines3_6
        '
        Me.PnlLines3_6.TabIndex = 219
        '
        'Panel264
        '
        Me.Panel264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel264.Controls.Add(Me.CheckBox331)
        Me.Panel264.Controls.Add(Me.CheckBox332)
        Me.Panel264.Controls.Add(Me.CheckBox333)
        Me.Panel264.Location = New System.Drawing.Point(0, 3)
        Me.Panel264.Name = "Panel264"
        Me.Panel264.Size = New System.Drawing.Size(45, 71)
        Me.Panel264.TabIndex = 188
        '
        'CheckBox331
        '
        Me.CheckBox331.AutoSize = True
        Me.CheckBox331.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox331.Name = "CheckBox331"
        Me.CheckBox331.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox331.TabIndex = 2
        Me.CheckBox331.Tag = "起居その他_自立_C,varchar"
        Me.CheckBox331.Text = "Ｃ"
        Me.CheckBox331.UseVisualStyleBackColor = True
        '
        'CheckBox332
        '
        Me.CheckBox332.AutoSize = True
        Me.CheckBox332.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox332.Name = "CheckBox332"
        Me.CheckBox332.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox332.TabIndex = 1
        Me.CheckBox332.Tag = "起居その他_自立_B,varchar"
        Me.CheckBox332.Text = "Ｂ"
        Me.CheckBox332.UseVisualStyleBackColor = True
        '
        'CheckBox333
        '
        Me.CheckBox333.AutoSize = True
        Me.CheckBox333.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox333.Name = "CheckBox333"
        Me.CheckBox333.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox333.TabIndex = 0
        Me.CheckBox333.Tag = "起居その他_自立_A,varchar"
        Me.CheckBox333.Text = "Ａ"
        Me.CheckBox333.UseVisualStyleBackColor = True
        '
        'Panel270
        '
        Me.Panel270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel270.Controls.Add(Me.TrnsTxt3_6a)
        Me.Panel270.Location = New System.Drawing.Point(220, 3)
        Me.Panel270.Name = "Panel270"
        Me.Panel270.Size = New System.Drawing.Size(110, 71)
        Me.Panel270.TabIndex = 193
        '
        'TrnsTxt3_6a
        '
        Me.TrnsTxt3_6a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt3_6a._hasMaxHeight = False
        Me.TrnsTxt3_6a._MyText = "１２３４５６７８９"
        Me.TrnsTxt3_6a._ReadOnly = False
        Me.TrnsTxt3_6a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt3_6a.MaxLength = 32767
        Me.TrnsTxt3_6a.Name = "TrnsTxt3_6a"
        Me.TrnsTxt3_6a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt3_6a.TabIndex = 35
        Me.TrnsTxt3_6a.Tag = "起居その他_使用器具,varchar"
        Me.TrnsTxt3_6a.入力行数 = 2
        Me.TrnsTxt3_6a.行数 = 2
        '
        'Panel271
        '
        Me.Panel271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel271.Controls.Add(Me.CheckBox343)
        Me.Panel271.Controls.Add(Me.CheckBox344)
        Me.Panel271.Controls.Add(Me.CheckBox345)
        Me.Panel271.Location = New System.Drawing.Point(176, 3)
        Me.Panel271.Name = "Panel271"
        Me.Panel271.Size = New System.Drawing.Size(45, 71)
        Me.Panel271.TabIndex = 192
        '
        'CheckBox343
        '
        Me.CheckBox343.AutoSize = True
        Me.CheckBox343.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox343.Name = "CheckBox343"
        Me.CheckBox343.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox343.TabIndex = 2
        Me.CheckBox343.Tag = "起居その他_行わず_C,varchar"
        Me.CheckBox343.Text = "Ｃ"
        Me.CheckBox343.UseVisualStyleBackColor = True
        '
        'CheckBox344
        '
        Me.CheckBox344.AutoSize = True
        Me.CheckBox344.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox344.Name = "CheckBox344"
        Me.CheckBox344.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox344.TabIndex = 1
        Me.CheckBox344.Tag = "起居その他_行わず_B,varchar"
        Me.CheckBox344.Text = "Ｂ"
        Me.CheckBox344.UseVisualStyleBackColor = True
        '
        'CheckBox345
        '
        Me.CheckBox345.AutoSize = True
        Me.CheckBox345.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox345.Name = "CheckBox345"
        Me.CheckBox345.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox345.TabIndex = 0
        Me.CheckBox345.Tag = "起居その他_行わず_A,varchar"
        Me.CheckBox345.Text = "Ａ"
        Me.CheckBox345.UseVisualStyleBackColor = True
        '
        'Panel269
        '
        Me.Panel269.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel269.Controls.Add(Me.CheckBox340)
        Me.Panel269.Controls.Add(Me.CheckBox341)
        Me.Panel269.Controls.Add(Me.CheckBox342)
        Me.Panel269.Location = New System.Drawing.Point(132, 3)
        Me.Panel269.Name = "Panel269"
        Me.Panel269.Size = New System.Drawing.Size(45, 71)
        Me.Panel269.TabIndex = 191
        '
        'CheckBox340
        '
        Me.CheckBox340.AutoSize = True
        Me.CheckBox340.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox340.Name = "CheckBox340"
        Me.CheckBox340.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox340.TabIndex = 2
        Me.CheckBox340.Tag = "起居その他_全介助_C,varchar"
        Me.CheckBox340.Text = "Ｃ"
        Me.CheckBox340.UseVisualStyleBackColor = True
        '
        'CheckBox341
        '
        Me.CheckBox341.AutoSize = True
        Me.CheckBox341.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox341.Name = "CheckBox341"
        Me.CheckBox341.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox341.TabIndex = 1
        Me.CheckBox341.Tag = "起居その他_全介助_B,varchar"
        Me.CheckBox341.Text = "Ｂ"
        Me.CheckBox341.UseVisualStyleBackColor = True
        '
        'CheckBox342
        '
        Me.CheckBox342.AutoSize = True
        Me.CheckBox342.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox342.Name = "CheckBox342"
        Me.CheckBox342.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox342.TabIndex = 0
        Me.CheckBox342.Tag = "起居その他_全介助_A,varchar"
        Me.CheckBox342.Text = "Ａ"
        Me.CheckBox342.UseVisualStyleBackColor = True
        '
        'Panel268
        '
        Me.Panel268.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel268.Controls.Add(Me.TrnsTxt3_6b)
        Me.Panel268.Location = New System.Drawing.Point(329, 3)
        Me.Panel268.Name = "Panel268"
        Me.Panel268.Size = New System.Drawing.Size(139, 71)
        Me.Panel268.TabIndex = 194
        '
        'TrnsTxt3_6b
        '
        Me.TrnsTxt3_6b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt3_6b._hasMaxHeight = False
        Me.TrnsTxt3_6b._MyText = "１２３４５６７８９"
        Me.TrnsTxt3_6b._ReadOnly = False
        Me.TrnsTxt3_6b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt3_6b.MaxLength = 32767
        Me.TrnsTxt3_6b.Name = "TrnsTxt3_6b"
        Me.TrnsTxt3_6b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt3_6b.TabIndex = 36
        Me.TrnsTxt3_6b.Tag = "起居その他_介護内容,varchar"
        Me.TrnsTxt3_6b.入力行数 = 2
        Me.TrnsTxt3_6b.行数 = 2
        '
        'Panel267
        '
        Me.Panel267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel267.Controls.Add(Me.CheckBox337)
        Me.Panel267.Controls.Add(Me.CheckBox338)
        Me.Panel267.Controls.Add(Me.CheckBox339)
        Me.Panel267.Location = New System.Drawing.Point(88, 3)
        Me.Panel267.Name = "Panel267"
        Me.Panel267.Size = New System.Drawing.Size(45, 71)
        Me.Panel267.TabIndex = 190
        '
        'CheckBox337
        '
        Me.CheckBox337.AutoSize = True
        Me.CheckBox337.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox337.Name = "CheckBox337"
        Me.CheckBox337.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox337.TabIndex = 2
        Me.CheckBox337.Tag = "起居その他_一部介助_C,varchar"
        Me.CheckBox337.Text = "Ｃ"
        Me.CheckBox337.UseVisualStyleBackColor = True
        '
        'CheckBox338
        '
        Me.CheckBox338.AutoSize = True
        Me.CheckBox338.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox338.Name = "CheckBox338"
        Me.CheckBox338.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox338.TabIndex = 1
        Me.CheckBox338.Tag = "起居その他_一部介助_B,varchar"
        Me.CheckBox338.Text = "Ｂ"
        Me.CheckBox338.UseVisualStyleBackColor = True
        '
        'CheckBox339
        '
        Me.CheckBox339.AutoSize = True
        Me.CheckBox339.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox339.Name = "CheckBox339"
        Me.CheckBox339.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox339.TabIndex = 0
        Me.CheckBox339.Tag = "起居その他_一部介助_A,varchar"
        Me.CheckBox339.Text = "Ａ"
        Me.CheckBox339.UseVisualStyleBackColor = True
        '
        'Panel266
        '
        Me.Panel266.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel266.Controls.Add(Me.CheckBox334)
        Me.Panel266.Controls.Add(Me.CheckBox335)
        Me.Panel266.Controls.Add(Me.CheckBox336)
        Me.Panel266.Location = New System.Drawing.Point(44, 3)
        Me.Panel266.Name = "Panel266"
        Me.Panel266.Size = New System.Drawing.Size(45, 71)
        Me.Panel266.TabIndex = 189
        '
        'CheckBox334
        '
        Me.CheckBox334.AutoSize = True
        Me.CheckBox334.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox334.Name = "CheckBox334"
        Me.CheckBox334.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox334.TabIndex = 2
        Me.CheckBox334.Tag = "起居その他_見守り_C,varchar"
        Me.CheckBox334.Text = "Ｃ"
        Me.CheckBox334.UseVisualStyleBackColor = True
        '
        'CheckBox335
        '
        Me.CheckBox335.AutoSize = True
        Me.CheckBox335.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox335.Name = "CheckBox335"
        Me.CheckBox335.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox335.TabIndex = 1
        Me.CheckBox335.Tag = "起居その他_見守り_B,varchar"
        Me.CheckBox335.Text = "Ｂ"
        Me.CheckBox335.UseVisualStyleBackColor = True
        '
        'CheckBox336
        '
        Me.CheckBox336.AutoSize = True
        Me.CheckBox336.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox336.Name = "CheckBox336"
        Me.CheckBox336.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox336.TabIndex = 0
        Me.CheckBox336.Tag = "起居その他_見守り_A,varchar"
        Me.CheckBox336.Text = "Ａ"
        Me.CheckBox336.UseVisualStyleBackColor = True
        '
        'Panel265
        '
        Me.Panel265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel265.Controls.Add(Me.MyHistoryCombo30)
        Me.Panel265.Location = New System.Drawing.Point(467, 3)
        Me.Panel265.Name = "Panel265"
        Me.Panel265.Size = New System.Drawing.Size(81, 71)
        Me.Panel265.TabIndex = 195
        '
        'MyHistoryCombo30
        '
        Me.MyHistoryCombo30._MyMax漢字文字数 = 4
        Me.MyHistoryCombo30._Myかな漢字モード = True
        Me.MyHistoryCombo30._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo30._Myツールチップ = Nothing
        Me.MyHistoryCombo30._Myデータ取得または設定 = ""
        Me.MyHistoryCombo30._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo30.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo30.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo30.Name = "MyHistoryCombo30"
        Me.MyHistoryCombo30.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo30.TabIndex = 14
        Me.MyHistoryCombo30.Tag = "起居その他_到達時期,varchar,16"
        '
        'Panel263
        '
        Me.Panel263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel263.Controls.Add(Me.ComboBox24)
        Me.Panel263.Location = New System.Drawing.Point(547, 3)
        Me.Panel263.Name = "Panel263"
        Me.Panel263.Size = New System.Drawing.Size(50, 71)
        Me.Panel263.TabIndex = 196
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox24.TabIndex = 13
        Me.ComboBox24.Tag = "起居その他_重点項目,varchar,2"
        '
        'PnlLines3_5
        '
        Me.PnlLines3_5.Controls.Add(Me.Panel255)
        Me.PnlLines3_5.Controls.Add(Me.Panel257)
        Me.PnlLines3_5.Controls.Add(Me.Panel258)
        Me.PnlLines3_5.Controls.Add(Me.Panel259)
        Me.PnlLines3_5.Controls.Add(Me.Panel260)
        Me.PnlLines3_5.Controls.Add(Me.Panel261)
        Me.PnlLines3_5.Controls.Add(Me.Panel262)
        Me.PnlLines3_5.Controls.Add(Me.Panel256)
        Me.PnlLines3_5.Controls.Add(Me.Panel254)
        Me.PnlLines3_5.Location = New System.Drawing.Point(5, 352)
        Me.PnlLines3_5.Name = "PnlLines3_5"
        Me.PnlLines3_5.Size = New System.Drawing.Size(601, 79)
        Me.PnlLines3_5.TabIndex = 218
        '
        'Panel255
        '
        Me.Panel255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel255.Controls.Add(Me.CheckBox316)
        Me.Panel255.Controls.Add(Me.CheckBox317)
        Me.Panel255.Controls.Add(Me.CheckBox318)
        Me.Panel255.Location = New System.Drawing.Point(0, 3)
        Me.Panel255.Name = "Panel255"
        Me.Panel255.Size = New System.Drawing.Size(45, 71)
        Me.Panel255.TabIndex = 179
        '
        'CheckBox316
        '
        Me.CheckBox316.AutoSize = True
        Me.CheckBox316.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox316.Name = "CheckBox316"
        Me.CheckBox316.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox316.TabIndex = 2
        Me.CheckBox316.Tag = "立位_自立_C,varchar"
        Me.CheckBox316.Text = "Ｃ"
        Me.CheckBox316.UseVisualStyleBackColor = True
        '
        'CheckBox317
        '
        Me.CheckBox317.AutoSize = True
        Me.CheckBox317.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox317.Name = "CheckBox317"
        Me.CheckBox317.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox317.TabIndex = 1
        Me.CheckBox317.Tag = "立位_自立_B,varchar"
        Me.CheckBox317.Text = "Ｂ"
        Me.CheckBox317.UseVisualStyleBackColor = True
        '
        'CheckBox318
        '
        Me.CheckBox318.AutoSize = True
        Me.CheckBox318.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox318.Name = "CheckBox318"
        Me.CheckBox318.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox318.TabIndex = 0
        Me.CheckBox318.Tag = "立位_自立_A,varchar"
        Me.CheckBox318.Text = "Ａ"
        Me.CheckBox318.UseVisualStyleBackColor = True
        '
        'Panel257
        '
        Me.Panel257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel257.Controls.Add(Me.CheckBox319)
        Me.Panel257.Controls.Add(Me.CheckBox320)
        Me.Panel257.Controls.Add(Me.CheckBox321)
        Me.Panel257.Location = New System.Drawing.Point(44, 3)
        Me.Panel257.Name = "Panel257"
        Me.Panel257.Size = New System.Drawing.Size(45, 71)
        Me.Panel257.TabIndex = 180
        '
        'CheckBox319
        '
        Me.CheckBox319.AutoSize = True
        Me.CheckBox319.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox319.Name = "CheckBox319"
        Me.CheckBox319.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox319.TabIndex = 2
        Me.CheckBox319.Tag = "立位_見守り_C,varchar"
        Me.CheckBox319.Text = "Ｃ"
        Me.CheckBox319.UseVisualStyleBackColor = True
        '
        'CheckBox320
        '
        Me.CheckBox320.AutoSize = True
        Me.CheckBox320.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox320.Name = "CheckBox320"
        Me.CheckBox320.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox320.TabIndex = 1
        Me.CheckBox320.Tag = "立位_見守り_B,varchar"
        Me.CheckBox320.Text = "Ｂ"
        Me.CheckBox320.UseVisualStyleBackColor = True
        '
        'CheckBox321
        '
        Me.CheckBox321.AutoSize = True
        Me.CheckBox321.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox321.Name = "CheckBox321"
        Me.CheckBox321.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox321.TabIndex = 0
        Me.CheckBox321.Tag = "立位_見守り_A,varchar"
        Me.CheckBox321.Text = "Ａ"
        Me.CheckBox321.UseVisualStyleBackColor = True
        '
        'Panel258
        '
        Me.Panel258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel258.Controls.Add(Me.CheckBox322)
        Me.Panel258.Controls.Add(Me.CheckBox323)
        Me.Panel258.Controls.Add(Me.CheckBox324)
        Me.Panel258.Location = New System.Drawing.Point(88, 3)
        Me.Panel258.Name = "Panel258"
        Me.Panel258.Size = New System.Drawing.Size(45, 71)
        Me.Panel258.TabIndex = 181
        '
        'CheckBox322
        '
        Me.CheckBox322.AutoSize = True
        Me.CheckBox322.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox322.Name = "CheckBox322"
        Me.CheckBox322.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox322.TabIndex = 2
        Me.CheckBox322.Tag = "立位_一部介助_C,varchar"
        Me.CheckBox322.Text = "Ｃ"
        Me.CheckBox322.UseVisualStyleBackColor = True
        '
        'CheckBox323
        '
        Me.CheckBox323.AutoSize = True
        Me.CheckBox323.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox323.Name = "CheckBox323"
        Me.CheckBox323.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox323.TabIndex = 1
        Me.CheckBox323.Tag = "立位_一部介助_B,varchar"
        Me.CheckBox323.Text = "Ｂ"
        Me.CheckBox323.UseVisualStyleBackColor = True
        '
        'CheckBox324
        '
        Me.CheckBox324.AutoSize = True
        Me.CheckBox324.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox324.Name = "CheckBox324"
        Me.CheckBox324.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox324.TabIndex = 0
        Me.CheckBox324.Tag = "立位_一部介助_A,varchar"
        Me.CheckBox324.Text = "Ａ"
        Me.CheckBox324.UseVisualStyleBackColor = True
        '
        'Panel259
        '
        Me.Panel259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel259.Controls.Add(Me.TrnsTxt3_5b)
        Me.Panel259.Location = New System.Drawing.Point(329, 3)
        Me.Panel259.Name = "Panel259"
        Me.Panel259.Size = New System.Drawing.Size(139, 71)
        Me.Panel259.TabIndex = 185
        '
        'TrnsTxt3_5b
        '
        Me.TrnsTxt3_5b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt3_5b._hasMaxHeight = False
        Me.TrnsTxt3_5b._MyText = "１２３４５６７８９"
        Me.TrnsTxt3_5b._ReadOnly = False
        Me.TrnsTxt3_5b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt3_5b.MaxLength = 32767
        Me.TrnsTxt3_5b.Name = "TrnsTxt3_5b"
        Me.TrnsTxt3_5b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt3_5b.TabIndex = 36
        Me.TrnsTxt3_5b.Tag = "立位_介護内容,varchar"
        Me.TrnsTxt3_5b.入力行数 = 2
        Me.TrnsTxt3_5b.行数 = 2
        '
        'Panel260
        '
        Me.Panel260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel260.Controls.Add(Me.CheckBox325)
        Me.Panel260.Controls.Add(Me.CheckBox326)
        Me.Panel260.Controls.Add(Me.CheckBox327)
        Me.Panel260.Location = New System.Drawing.Point(132, 3)
        Me.Panel260.Name = "Panel260"
        Me.Panel260.Size = New System.Drawing.Size(45, 71)
        Me.Panel260.TabIndex = 182
        '
        'CheckBox325
        '
        Me.CheckBox325.AutoSize = True
        Me.CheckBox325.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox325.Name = "CheckBox325"
        Me.CheckBox325.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox325.TabIndex = 2
        Me.CheckBox325.Tag = "立位_全介助_C,varchar"
        Me.CheckBox325.Text = "Ｃ"
        Me.CheckBox325.UseVisualStyleBackColor = True
        '
        'CheckBox326
        '
        Me.CheckBox326.AutoSize = True
        Me.CheckBox326.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox326.Name = "CheckBox326"
        Me.CheckBox326.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox326.TabIndex = 1
        Me.CheckBox326.Tag = "立位_全介助_B,varchar"
        Me.CheckBox326.Text = "Ｂ"
        Me.CheckBox326.UseVisualStyleBackColor = True
        '
        'CheckBox327
        '
        Me.CheckBox327.AutoSize = True
        Me.CheckBox327.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox327.Name = "CheckBox327"
        Me.CheckBox327.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox327.TabIndex = 0
        Me.CheckBox327.Tag = "立位_全介助_A,varchar"
        Me.CheckBox327.Text = "Ａ"
        Me.CheckBox327.UseVisualStyleBackColor = True
        '
        'Panel261
        '
        Me.Panel261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel261.Controls.Add(Me.TrnsTxt3_5a)
        Me.Panel261.Location = New System.Drawing.Point(220, 3)
        Me.Panel261.Name = "Panel261"
        Me.Panel261.Size = New System.Drawing.Size(110, 71)
        Me.Panel261.TabIndex = 184
        '
        'TrnsTxt3_5a
        '
        Me.TrnsTxt3_5a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt3_5a._hasMaxHeight = False
        Me.TrnsTxt3_5a._MyText = "１２３４５６７８９"
        Me.TrnsTxt3_5a._ReadOnly = False
        Me.TrnsTxt3_5a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt3_5a.MaxLength = 32767
        Me.TrnsTxt3_5a.Name = "TrnsTxt3_5a"
        Me.TrnsTxt3_5a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt3_5a.TabIndex = 35
        Me.TrnsTxt3_5a.Tag = "立位_使用器具,varchar"
        Me.TrnsTxt3_5a.入力行数 = 2
        Me.TrnsTxt3_5a.行数 = 2
        '
        'Panel262
        '
        Me.Panel262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel262.Controls.Add(Me.CheckBox328)
        Me.Panel262.Controls.Add(Me.CheckBox329)
        Me.Panel262.Controls.Add(Me.CheckBox330)
        Me.Panel262.Location = New System.Drawing.Point(176, 3)
        Me.Panel262.Name = "Panel262"
        Me.Panel262.Size = New System.Drawing.Size(45, 71)
        Me.Panel262.TabIndex = 183
        '
        'CheckBox328
        '
        Me.CheckBox328.AutoSize = True
        Me.CheckBox328.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox328.Name = "CheckBox328"
        Me.CheckBox328.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox328.TabIndex = 2
        Me.CheckBox328.Tag = "立位_行わず_C,varchar"
        Me.CheckBox328.Text = "Ｃ"
        Me.CheckBox328.UseVisualStyleBackColor = True
        '
        'CheckBox329
        '
        Me.CheckBox329.AutoSize = True
        Me.CheckBox329.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox329.Name = "CheckBox329"
        Me.CheckBox329.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox329.TabIndex = 1
        Me.CheckBox329.Tag = "立位_行わず_B,varchar"
        Me.CheckBox329.Text = "Ｂ"
        Me.CheckBox329.UseVisualStyleBackColor = True
        '
        'CheckBox330
        '
        Me.CheckBox330.AutoSize = True
        Me.CheckBox330.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox330.Name = "CheckBox330"
        Me.CheckBox330.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox330.TabIndex = 0
        Me.CheckBox330.Tag = "立位_行わず_A,varchar"
        Me.CheckBox330.Text = "Ａ"
        Me.CheckBox330.UseVisualStyleBackColor = True
        '
        'Panel256
        '
        Me.Panel256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel256.Controls.Add(Me.MyHistoryCombo29)
        Me.Panel256.Location = New System.Drawing.Point(467, 3)
        Me.Panel256.Name = "Panel256"
        Me.Panel256.Size = New System.Drawing.Size(81, 71)
        Me.Panel256.TabIndex = 186
        '
        'MyHistoryCombo29
        '
        Me.MyHistoryCombo29._MyMax漢字文字数 = 4
        Me.MyHistoryCombo29._Myかな漢字モード = True
        Me.MyHistoryCombo29._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo29._Myツールチップ = Nothing
        Me.MyHistoryCombo29._Myデータ取得または設定 = ""
        Me.MyHistoryCombo29._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo29.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo29.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo29.Name = "MyHistoryCombo29"
        Me.MyHistoryCombo29.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo29.TabIndex = 14
        Me.MyHistoryCombo29.Tag = "立位_到達時期,varchar,16"
        '
        'Panel254
        '
        Me.Panel254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel254.Controls.Add(Me.ComboBox23)
        Me.Panel254.Location = New System.Drawing.Point(547, 3)
        Me.Panel254.Name = "Panel254"
        Me.Panel254.Size = New System.Drawing.Size(50, 71)
        Me.Panel254.TabIndex = 187
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox23.TabIndex = 13
        Me.ComboBox23.Tag = "立位_重点項目,varchar,2"
        '
        'PnlLines3_4
        '
        Me.PnlLines3_4.Controls.Add(Me.Panel246)
        Me.PnlLines3_4.Controls.Add(Me.Panel248)
        Me.PnlLines3_4.Controls.Add(Me.Panel249)
        Me.PnlLines3_4.Controls.Add(Me.Panel250)
        Me.PnlLines3_4.Controls.Add(Me.Panel251)
        Me.PnlLines3_4.Controls.Add(Me.Panel252)
        Me.PnlLines3_4.Controls.Add(Me.Panel253)
        Me.PnlLines3_4.Controls.Add(Me.Panel247)
        Me.PnlLines3_4.Controls.Add(Me.Panel245)
        Me.PnlLines3_4.Location = New System.Drawing.Point(5, 263)
        Me.PnlLines3_4.Name = "PnlLines3_4"
        Me.PnlLines3_4.Size = New System.Drawing.Size(607, 83)
        Me.PnlLines3_4.TabIndex = 217
        '
        'Panel246
        '
        Me.Panel246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel246.Controls.Add(Me.CheckBox301)
        Me.Panel246.Controls.Add(Me.CheckBox302)
        Me.Panel246.Controls.Add(Me.CheckBox303)
        Me.Panel246.Location = New System.Drawing.Point(0, 7)
        Me.Panel246.Name = "Panel246"
        Me.Panel246.Size = New System.Drawing.Size(45, 71)
        Me.Panel246.TabIndex = 170
        '
        'CheckBox301
        '
        Me.CheckBox301.AutoSize = True
        Me.CheckBox301.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox301.Name = "CheckBox301"
        Me.CheckBox301.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox301.TabIndex = 2
        Me.CheckBox301.Tag = "立ち上がり_自立_C,varchar"
        Me.CheckBox301.Text = "Ｃ"
        Me.CheckBox301.UseVisualStyleBackColor = True
        '
        'CheckBox302
        '
        Me.CheckBox302.AutoSize = True
        Me.CheckBox302.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox302.Name = "CheckBox302"
        Me.CheckBox302.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox302.TabIndex = 1
        Me.CheckBox302.Tag = "立ち上がり_自立_B,varchar"
        Me.CheckBox302.Text = "Ｂ"
        Me.CheckBox302.UseVisualStyleBackColor = True
        '
        'CheckBox303
        '
        Me.CheckBox303.AutoSize = True
        Me.CheckBox303.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox303.Name = "CheckBox303"
        Me.CheckBox303.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox303.TabIndex = 0
        Me.CheckBox303.Tag = "立ち上がり_自立_A,varchar"
        Me.CheckBox303.Text = "Ａ"
        Me.CheckBox303.UseVisualStyleBackColor = True
        '
        'Panel248
        '
        Me.Panel248.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel248.Controls.Add(Me.CheckBox304)
        Me.Panel248.Controls.Add(Me.CheckBox305)
        Me.Panel248.Controls.Add(Me.CheckBox306)
        Me.Panel248.Location = New System.Drawing.Point(44, 7)
        Me.Panel248.Name = "Panel248"
        Me.Panel248.Size = New System.Drawing.Size(45, 71)
        Me.Panel248.TabIndex = 171
        '
        'CheckBox304
        '
        Me.CheckBox304.AutoSize = True
        Me.CheckBox304.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox304.Name = "CheckBox304"
        Me.CheckBox304.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox304.TabIndex = 2
        Me.CheckBox304.Tag = "立ち上がり_見守り_C,varchar"
        Me.CheckBox304.Text = "Ｃ"
        Me.CheckBox304.UseVisualStyleBackColor = True
        '
        'CheckBox305
        '
        Me.CheckBox305.AutoSize = True
        Me.CheckBox305.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox305.Name = "CheckBox305"
        Me.CheckBox305.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox305.TabIndex = 1
        Me.CheckBox305.Tag = "立ち上がり_見守り_B,varchar"
        Me.CheckBox305.Text = "Ｂ"
        Me.CheckBox305.UseVisualStyleBackColor = True
        '
        'CheckBox306
        '
        Me.CheckBox306.AutoSize = True
        Me.CheckBox306.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox306.Name = "CheckBox306"
        Me.CheckBox306.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox306.TabIndex = 0
        Me.CheckBox306.Tag = "立ち上がり_見守り_A,varchar"
        Me.CheckBox306.Text = "Ａ"
        Me.CheckBox306.UseVisualStyleBackColor = True
        '
        'Panel249
        '
        Me.Panel249.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel249.Controls.Add(Me.CheckBox307)
        Me.Panel249.Controls.Add(Me.CheckBox308)
        Me.Panel249.Controls.Add(Me.CheckBox309)
        Me.Panel249.Location = New System.Drawing.Point(88, 7)
        Me.Panel249.Name = "Panel249"
        Me.Panel249.Size = New System.Drawing.Size(45, 71)
        Me.Panel249.TabIndex = 172
        '
        'CheckBox307
        '
        Me.CheckBox307.AutoSize = True
        Me.CheckBox307.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox307.Name = "CheckBox307"
        Me.CheckBox307.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox307.TabIndex = 2
        Me.CheckBox307.Tag = "立ち上がり_一部介助_C,varchar"
        Me.CheckBox307.Text = "Ｃ"
        Me.CheckBox307.UseVisualStyleBackColor = True
        '
        'CheckBox308
        '
        Me.CheckBox308.AutoSize = True
        Me.CheckBox308.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox308.Name = "CheckBox308"
        Me.CheckBox308.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox308.TabIndex = 1
        Me.CheckBox308.Tag = "立ち上がり_一部介助_B,varchar"
        Me.CheckBox308.Text = "Ｂ"
        Me.CheckBox308.UseVisualStyleBackColor = True
        '
        'CheckBox309
        '
        Me.CheckBox309.AutoSize = True
        Me.CheckBox309.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox309.Name = "CheckBox309"
        Me.CheckBox309.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox309.TabIndex = 0
        Me.CheckBox309.Tag = "立ち上がり_一部介助_A,varchar"
        Me.CheckBox309.Text = "Ａ"
        Me.CheckBox309.UseVisualStyleBackColor = True
        '
        'Panel250
        '
        Me.Panel250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel250.Controls.Add(Me.TrnsTxt3_4b)
        Me.Panel250.Location = New System.Drawing.Point(329, 7)
        Me.Panel250.Name = "Panel250"
        Me.Panel250.Size = New System.Drawing.Size(139, 71)
        Me.Panel250.TabIndex = 176
        '
        'TrnsTxt3_4b
        '
        Me.TrnsTxt3_4b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt3_4b._hasMaxHeight = False
        Me.TrnsTxt3_4b._MyText = "１２３４５６７８９"
        Me.TrnsTxt3_4b._ReadOnly = False
        Me.TrnsTxt3_4b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt3_4b.MaxLength = 32767
        Me.TrnsTxt3_4b.Name = "TrnsTxt3_4b"
        Me.TrnsTxt3_4b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt3_4b.TabIndex = 36
        Me.TrnsTxt3_4b.Tag = "立ち上がり_介護内容,varchar"
        Me.TrnsTxt3_4b.入力行数 = 2
        Me.TrnsTxt3_4b.行数 = 2
        '
        'Panel251
        '
        Me.Panel251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel251.Controls.Add(Me.CheckBox310)
        Me.Panel251.Controls.Add(Me.CheckBox311)
        Me.Panel251.Controls.Add(Me.CheckBox312)
        Me.Panel251.Location = New System.Drawing.Point(132, 7)
        Me.Panel251.Name = "Panel251"
        Me.Panel251.Size = New System.Drawing.Size(45, 71)
        Me.Panel251.TabIndex = 173
        '
        'CheckBox310
        '
        Me.CheckBox310.AutoSize = True
        Me.CheckBox310.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox310.Name = "CheckBox310"
        Me.CheckBox310.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox310.TabIndex = 2
        Me.CheckBox310.Tag = "立ち上がり_全介助_C,varchar"
        Me.CheckBox310.Text = "Ｃ"
        Me.CheckBox310.UseVisualStyleBackColor = True
        '
        'CheckBox311
        '
        Me.CheckBox311.AutoSize = True
        Me.CheckBox311.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox311.Name = "CheckBox311"
        Me.CheckBox311.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox311.TabIndex = 1
        Me.CheckBox311.Tag = "立ち上がり_全介助_B,varchar"
        Me.CheckBox311.Text = "Ｂ"
        Me.CheckBox311.UseVisualStyleBackColor = True
        '
        'CheckBox312
        '
        Me.CheckBox312.AutoSize = True
        Me.CheckBox312.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox312.Name = "CheckBox312"
        Me.CheckBox312.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox312.TabIndex = 0
        Me.CheckBox312.Tag = "立ち上がり_全介助_A,varchar"
        Me.CheckBox312.Text = "Ａ"
        Me.CheckBox312.UseVisualStyleBackColor = True
        '
        'Panel252
        '
        Me.Panel252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel252.Controls.Add(Me.TrnsTxt3_4a)
        Me.Panel252.Location = New System.Drawing.Point(220, 7)
        Me.Panel252.Name = "Panel252"
        Me.Panel252.Size = New System.Drawing.Size(110, 71)
        Me.Panel252.TabIndex = 175
        '
        'TrnsTxt3_4a
        '
        Me.TrnsTxt3_4a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt3_4a._hasMaxHeight = False
        Me.TrnsTxt3_4a._MyText = "１２３４５６７８９"
        Me.TrnsTxt3_4a._ReadOnly = False
        Me.TrnsTxt3_4a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt3_4a.MaxLength = 32767
        Me.TrnsTxt3_4a.Name = "TrnsTxt3_4a"
        Me.TrnsTxt3_4a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt3_4a.TabIndex = 35
        Me.TrnsTxt3_4a.Tag = "立ち上がり_使用器具,varchar"
        Me.TrnsTxt3_4a.入力行数 = 2
        Me.TrnsTxt3_4a.行数 = 2
        '
        'Panel253
        '
        Me.Panel253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel253.Controls.Add(Me.CheckBox313)
        Me.Panel253.Controls.Add(Me.CheckBox314)
        Me.Panel253.Controls.Add(Me.CheckBox315)
        Me.Panel253.Location = New System.Drawing.Point(176, 7)
        Me.Panel253.Name = "Panel253"
        Me.Panel253.Size = New System.Drawing.Size(45, 71)
        Me.Panel253.TabIndex = 174
        '
        'CheckBox313
        '
        Me.CheckBox313.AutoSize = True
        Me.CheckBox313.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox313.Name = "CheckBox313"
        Me.CheckBox313.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox313.TabIndex = 2
        Me.CheckBox313.Tag = "立ち上がり_行わず_C,varchar"
        Me.CheckBox313.Text = "Ｃ"
        Me.CheckBox313.UseVisualStyleBackColor = True
        '
        'CheckBox314
        '
        Me.CheckBox314.AutoSize = True
        Me.CheckBox314.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox314.Name = "CheckBox314"
        Me.CheckBox314.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox314.TabIndex = 1
        Me.CheckBox314.Tag = "立ち上がり_行わず_B,varchar"
        Me.CheckBox314.Text = "Ｂ"
        Me.CheckBox314.UseVisualStyleBackColor = True
        '
        'CheckBox315
        '
        Me.CheckBox315.AutoSize = True
        Me.CheckBox315.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox315.Name = "CheckBox315"
        Me.CheckBox315.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox315.TabIndex = 0
        Me.CheckBox315.Tag = "立ち上がり_行わず_A,varchar"
        Me.CheckBox315.Text = "Ａ"
        Me.CheckBox315.UseVisualStyleBackColor = True
        '
        'Panel247
        '
        Me.Panel247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel247.Controls.Add(Me.MyHistoryCombo28)
        Me.Panel247.Location = New System.Drawing.Point(467, 7)
        Me.Panel247.Name = "Panel247"
        Me.Panel247.Size = New System.Drawing.Size(81, 71)
        Me.Panel247.TabIndex = 177
        '
        'MyHistoryCombo28
        '
        Me.MyHistoryCombo28._MyMax漢字文字数 = 4
        Me.MyHistoryCombo28._Myかな漢字モード = True
        Me.MyHistoryCombo28._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo28._Myツールチップ = Nothing
        Me.MyHistoryCombo28._Myデータ取得または設定 = ""
        Me.MyHistoryCombo28._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo28.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo28.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo28.Name = "MyHistoryCombo28"
        Me.MyHistoryCombo28.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo28.TabIndex = 14
        Me.MyHistoryCombo28.Tag = "立ち上がり_到達時期,varchar,16"
        '
        'Panel245
        '
        Me.Panel245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel245.Controls.Add(Me.ComboBox22)
        Me.Panel245.Location = New System.Drawing.Point(547, 7)
        Me.Panel245.Name = "Panel245"
        Me.Panel245.Size = New System.Drawing.Size(50, 71)
        Me.Panel245.TabIndex = 178
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox22.TabIndex = 13
        Me.ComboBox22.Tag = "立ち上がり_重点項目,varchar,2"
        '
        'PnlLines3_3
        '
        Me.PnlLines3_3.Controls.Add(Me.Panel237)
        Me.PnlLines3_3.Controls.Add(Me.Panel238)
        Me.PnlLines3_3.Controls.Add(Me.Panel236)
        Me.PnlLines3_3.Controls.Add(Me.Panel239)
        Me.PnlLines3_3.Controls.Add(Me.Panel240)
        Me.PnlLines3_3.Controls.Add(Me.Panel241)
        Me.PnlLines3_3.Controls.Add(Me.Panel242)
        Me.PnlLines3_3.Controls.Add(Me.Panel243)
        Me.PnlLines3_3.Controls.Add(Me.Panel244)
        Me.PnlLines3_3.Location = New System.Drawing.Point(5, 177)
        Me.PnlLines3_3.Name = "PnlLines3_3"
        Me.PnlLines3_3.Size = New System.Drawing.Size(610, 86)
        Me.PnlLines3_3.TabIndex = 216
        '
        'Panel237
        '
        Me.Panel237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel237.Controls.Add(Me.CheckBox166)
        Me.Panel237.Controls.Add(Me.CheckBox287)
        Me.Panel237.Controls.Add(Me.CheckBox288)
        Me.Panel237.Location = New System.Drawing.Point(0, 7)
        Me.Panel237.Name = "Panel237"
        Me.Panel237.Size = New System.Drawing.Size(45, 71)
        Me.Panel237.TabIndex = 161
        '
        'CheckBox166
        '
        Me.CheckBox166.AutoSize = True
        Me.CheckBox166.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox166.Name = "CheckBox166"
        Me.CheckBox166.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox166.TabIndex = 2
        Me.CheckBox166.Tag = "座位_自立_C,varchar"
        Me.CheckBox166.Text = "Ｃ"
        Me.CheckBox166.UseVisualStyleBackColor = True
        '
        'CheckBox287
        '
        Me.CheckBox287.AutoSize = True
        Me.CheckBox287.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox287.Name = "CheckBox287"
        Me.CheckBox287.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox287.TabIndex = 1
        Me.CheckBox287.Tag = "座位_自立_B,varchar"
        Me.CheckBox287.Text = "Ｂ"
        Me.CheckBox287.UseVisualStyleBackColor = True
        '
        'CheckBox288
        '
        Me.CheckBox288.AutoSize = True
        Me.CheckBox288.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox288.Name = "CheckBox288"
        Me.CheckBox288.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox288.TabIndex = 0
        Me.CheckBox288.Tag = "座位_自立_A,varchar"
        Me.CheckBox288.Text = "Ａ"
        Me.CheckBox288.UseVisualStyleBackColor = True
        '
        'Panel238
        '
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.MyHistoryCombo27)
        Me.Panel238.Location = New System.Drawing.Point(467, 7)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(81, 71)
        Me.Panel238.TabIndex = 168
        '
        'MyHistoryCombo27
        '
        Me.MyHistoryCombo27._MyMax漢字文字数 = 4
        Me.MyHistoryCombo27._Myかな漢字モード = True
        Me.MyHistoryCombo27._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo27._Myツールチップ = Nothing
        Me.MyHistoryCombo27._Myデータ取得または設定 = ""
        Me.MyHistoryCombo27._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo27.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo27.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo27.Name = "MyHistoryCombo27"
        Me.MyHistoryCombo27.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo27.TabIndex = 14
        Me.MyHistoryCombo27.Tag = "座位_到達時期,varchar,16"
        '
        'Panel236
        '
        Me.Panel236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel236.Controls.Add(Me.ComboBox21)
        Me.Panel236.Location = New System.Drawing.Point(547, 7)
        Me.Panel236.Name = "Panel236"
        Me.Panel236.Size = New System.Drawing.Size(50, 71)
        Me.Panel236.TabIndex = 169
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox21.TabIndex = 13
        Me.ComboBox21.Tag = "座位_重点項目,varchar,2"
        '
        'Panel239
        '
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Controls.Add(Me.CheckBox289)
        Me.Panel239.Controls.Add(Me.CheckBox290)
        Me.Panel239.Controls.Add(Me.CheckBox291)
        Me.Panel239.Location = New System.Drawing.Point(44, 7)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(45, 71)
        Me.Panel239.TabIndex = 162
        '
        'CheckBox289
        '
        Me.CheckBox289.AutoSize = True
        Me.CheckBox289.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox289.Name = "CheckBox289"
        Me.CheckBox289.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox289.TabIndex = 2
        Me.CheckBox289.Tag = "座位_見守り_C,varchar"
        Me.CheckBox289.Text = "Ｃ"
        Me.CheckBox289.UseVisualStyleBackColor = True
        '
        'CheckBox290
        '
        Me.CheckBox290.AutoSize = True
        Me.CheckBox290.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox290.Name = "CheckBox290"
        Me.CheckBox290.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox290.TabIndex = 1
        Me.CheckBox290.Tag = "座位_見守り_B,varchar"
        Me.CheckBox290.Text = "Ｂ"
        Me.CheckBox290.UseVisualStyleBackColor = True
        '
        'CheckBox291
        '
        Me.CheckBox291.AutoSize = True
        Me.CheckBox291.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox291.Name = "CheckBox291"
        Me.CheckBox291.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox291.TabIndex = 0
        Me.CheckBox291.Tag = "座位_見守り_A,varchar"
        Me.CheckBox291.Text = "Ａ"
        Me.CheckBox291.UseVisualStyleBackColor = True
        '
        'Panel240
        '
        Me.Panel240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel240.Controls.Add(Me.CheckBox292)
        Me.Panel240.Controls.Add(Me.CheckBox293)
        Me.Panel240.Controls.Add(Me.CheckBox294)
        Me.Panel240.Location = New System.Drawing.Point(88, 7)
        Me.Panel240.Name = "Panel240"
        Me.Panel240.Size = New System.Drawing.Size(45, 71)
        Me.Panel240.TabIndex = 163
        '
        'CheckBox292
        '
        Me.CheckBox292.AutoSize = True
        Me.CheckBox292.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox292.Name = "CheckBox292"
        Me.CheckBox292.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox292.TabIndex = 2
        Me.CheckBox292.Tag = "座位_一部介助_C,varchar"
        Me.CheckBox292.Text = "Ｃ"
        Me.CheckBox292.UseVisualStyleBackColor = True
        '
        'CheckBox293
        '
        Me.CheckBox293.AutoSize = True
        Me.CheckBox293.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox293.Name = "CheckBox293"
        Me.CheckBox293.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox293.TabIndex = 1
        Me.CheckBox293.Tag = "座位_一部介助_B,varchar"
        Me.CheckBox293.Text = "Ｂ"
        Me.CheckBox293.UseVisualStyleBackColor = True
        '
        'CheckBox294
        '
        Me.CheckBox294.AutoSize = True
        Me.CheckBox294.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox294.Name = "CheckBox294"
        Me.CheckBox294.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox294.TabIndex = 0
        Me.CheckBox294.Tag = "座位_一部介助_A,varchar"
        Me.CheckBox294.Text = "Ａ"
        Me.CheckBox294.UseVisualStyleBackColor = True
        '
        'Panel241
        '
        Me.Panel241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel241.Controls.Add(Me.TrnsTxt3_3b)
    End Sub
#End Region

End Class
