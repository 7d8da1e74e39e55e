Partial Public Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーでの変更を使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'Pnlcolum3_8_摂食嚥下その他
        '
        Pnlcolum3_8_摂食嚥下その他.Controls.Add(Me.MyHistoryCombo4)
        Pnlcolum3_8_摂食嚥下その他.Location = New System.Drawing.Point(0, 490)
        Pnlcolum3_8_摂食嚥下その他.Name = "Pnlcolum3_8_摂食嚥下その他"
        Pnlcolum3_8_摂食嚥下その他.Size = New System.Drawing.Size(164, 71)
        Pnlcolum3_8_摂食嚥下その他.TabIndex = 139
        '
        'MyHistoryCombo4
        '
        MyHistoryCombo4._MyMax漢字文字数 = 10
        MyHistoryCombo4._Myかな漢字モード = True
        MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        MyHistoryCombo4._Myツールチップ = Nothing
        MyHistoryCombo4._Myデータ取得または設定 = "１２３４５"
        MyHistoryCombo4._Myヒストリ項目名 = "リハ評価内容_摂食"
        MyHistoryCombo4.BackColor = System.Drawing.Color.White
        MyHistoryCombo4.Location = New System.Drawing.Point(3, 24)
        MyHistoryCombo4.Name = "MyHistoryCombo4"
        MyHistoryCombo4.Size = New System.Drawing.Size(112, 20)
        MyHistoryCombo4.TabIndex = 16
        MyHistoryCombo4.Tag = "摂食その他_タイトル,varchar,20"
        '
        'Pnlcolum3_7_摂食嚥下
        '
        Pnlcolum3_7_摂食嚥下.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnlcolum3_7_摂食嚥下.Controls.Add(Me.Label66)
        Pnlcolum3_7_摂食嚥下.Location = New System.Drawing.Point(0, 420)
        Pnlcolum3_7_摂食嚥下.Name = "Pnlcolum3_7_摂食嚥下"
        Pnlcolum3_7_摂食嚥下.Size = New System.Drawing.Size(164, 71)
        Pnlcolum3_7_摂食嚥下.TabIndex = 138
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.Location = New System.Drawing.Point(3, 29)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(65, 12)
        Label66.TabIndex = 8
        Label66.Text = "摂食・嚥下"
        '
        'Pnlcolum3_2_起きあがり
        '
        Pnlcolum3_2_起きあがり.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnlcolum3_2_起きあがり.Controls.Add(Me.Label70)
        Pnlcolum3_2_起きあがり.Location = New System.Drawing.Point(44, 70)
        Pnlcolum3_2_起きあがり.Name = "Pnlcolum3_2_起きあがり"
        Pnlcolum3_2_起きあがり.Size = New System.Drawing.Size(120, 71)
        Pnlcolum3_2_起きあがり.TabIndex = 133
        '
        'Label70
        '
        Label70.AutoSize = True
        Label70.Location = New System.Drawing.Point(3, 29)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(65, 12)
        Label70.TabIndex = 8
        Label70.Text = "起きあがり"
        '
        'Pnlcolum3_5_立位
        '
        Pnlcolum3_5_立位.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnlcolum3_5_立位.Controls.Add(Me.Label67)
        Pnlcolum3_5_立位.Location = New System.Drawing.Point(44, 280)
        Pnlcolum3_5_立位.Name = "Pnlcolum3_5_立位"
        Pnlcolum3_5_立位.Size = New System.Drawing.Size(120, 71)
        Pnlcolum3_5_立位.TabIndex = 137
        '
        'Label67
        '
        Label67.AutoSize = True
        Label67.Location = New System.Drawing.Point(3, 29)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(29, 12)
        Label67.TabIndex = 8
        Label67.Text = "立位"
        '
        'Pnlcolum3_3_座位
        '
        Pnlcolum3_3_座位.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnlcolum3_3_座位.Controls.Add(Me.Label69)
        Pnlcolum3_3_座位.Location = New System.Drawing.Point(44, 140)
        Pnlcolum3_3_座位.Name = "Pnlcolum3_3_座位"
        Pnlcolum3_3_座位.Size = New System.Drawing.Size(120, 71)
        Pnlcolum3_3_座位.TabIndex = 134
        '
        'Label69
        '
        Label69.AutoSize = True
        Label69.Location = New System.Drawing.Point(3, 29)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(29, 12)
        Label69.TabIndex = 8
        Label69.Text = "座位"
        '
        'Pnlcolum3_6_その他
        '
        Pnlcolum3_6_その他.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnlcolum3_6_その他.Controls.Add(Me.MyHistoryCombo3)
        Pnlcolum3_6_その他.Location = New System.Drawing.Point(44, 350)
        Pnlcolum3_6_その他.Name = "Pnlcolum3_6_その他"
        Pnlcolum3_6_その他.Size = New System.Drawing.Size(120, 71)
        Pnlcolum3_6_その他.TabIndex = 136
        '
        'MyHistoryCombo3
        '
        MyHistoryCombo3._MyMax漢字文字数 = 7
        MyHistoryCombo3._Myかな漢字モード = True
        MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        MyHistoryCombo3._Myツールチップ = Nothing
        MyHistoryCombo3._Myデータ取得または設定 = "１２３４５"
        MyHistoryCombo3._Myヒストリ項目名 = "リハ評価内容_起居"
        MyHistoryCombo3.BackColor = System.Drawing.Color.White
        MyHistoryCombo3.Location = New System.Drawing.Point(3, 25)
        MyHistoryCombo3.Name = "MyHistoryCombo3"
        MyHistoryCombo3.Size = New System.Drawing.Size(112, 20)
        MyHistoryCombo3.TabIndex = 15
        MyHistoryCombo3.Tag = "起居その他_タイトル,varchar,20"
        '
        'Pnlcolum3_4_立ち上がり
        '
        Pnlcolum3_4_立ち上がり.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnlcolum3_4_立ち上がり.Controls.Add(Me.Label68)
        Pnlcolum3_4_立ち上がり.Location = New System.Drawing.Point(44, 210)
        Pnlcolum3_4_立ち上がり.Name = "Pnlcolum3_4_立ち上がり"
        Pnlcolum3_4_立ち上がり.Size = New System.Drawing.Size(120, 71)
        Pnlcolum3_4_立ち上がり.TabIndex = 135
        '
        'Label68
        '
        Label68.AutoSize = True
        Label68.Location = New System.Drawing.Point(3, 29)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(65, 12)
        Label68.TabIndex = 8
        Label68.Text = "立ち上がり"
        '
        'PnlDetailBody3
        '
        PnlDetailBody3.Controls.Add(Me.PnlLines3_8)
        PnlDetailBody3.Controls.Add(Me.PnlLines3_1)
        PnlDetailBody3.Controls.Add(Me.PnlLines3_7)
        PnlDetailBody3.Controls.Add(Me.PnlLines3_6)
        PnlDetailBody3.Controls.Add(Me.PnlLines3_5)
        PnlDetailBody3.Controls.Add(Me.PnlLines3_4)
        PnlDetailBody3.Controls.Add(Me.PnlLines3_3)
        PnlDetailBody3.Controls.Add(Me.PnlLines3_2)
        PnlDetailBody3.Controls.Add(Me.PnlSentFrame3_3)
        PnlDetailBody3.Controls.Add(Me.PnlSentFrame3_1)
        PnlDetailBody3.Controls.Add(Me.PnlSentFrame3_2)
        PnlDetailBody3.Location = New System.Drawing.Point(184, 112)
        PnlDetailBody3.Name = "PnlDetailBody3"
        PnlDetailBody3.Size = New System.Drawing.Size(964, 713)
        PnlDetailBody3.TabIndex = 215
        '
        'PnlLines3_8
        '
        PnlLines3_8.Controls.Add(Me.Panel282)
        PnlLines3_8.Controls.Add(Me.Panel289)
        PnlLines3_8.Controls.Add(Me.Panel288)
        PnlLines3_8.Controls.Add(Me.Panel287)
        PnlLines3_8.Controls.Add(Me.Panel283)
        PnlLines3_8.Controls.Add(Me.Panel286)
        PnlLines3_8.Controls.Add(Me.Panel285)
        PnlLines3_8.Controls.Add(Me.Panel284)
        PnlLines3_8.Controls.Add(Me.Panel281)
        PnlLines3_8.Location = New System.Drawing.Point(5, 615)
        PnlLines3_8.Name = "PnlLines3_8"
        PnlLines3_8.Size = New System.Drawing.Size(601, 79)
        PnlLines3_8.TabIndex = 221
        '
        'Panel282
        '
        Panel282.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel282.Controls.Add(Me.CheckBox361)
        Panel282.Controls.Add(Me.CheckBox362)
        Panel282.Controls.Add(Me.CheckBox363)
        Panel282.Location = New System.Drawing.Point(0, 3)
        Panel282.Name = "Panel282"
        Panel282.Size = New System.Drawing.Size(45, 71)
        Panel282.TabIndex = 206
        '
        'CheckBox361
        '
        CheckBox361.AutoSize = True
        CheckBox361.Location = New System.Drawing.Point(6, 47)
        CheckBox361.Name = "CheckBox361"
        CheckBox361.Size = New System.Drawing.Size(33, 16)
        CheckBox361.TabIndex = 2
        CheckBox361.Tag = "摂食その他_自立_C,varchar"
        CheckBox361.Text = "Ｃ"
        CheckBox361.UseVisualStyleBackColor = True
        '
        'CheckBox362
        '
        CheckBox362.AutoSize = True
        CheckBox362.Location = New System.Drawing.Point(6, 25)
        CheckBox362.Name = "CheckBox362"
        CheckBox362.Size = New System.Drawing.Size(33, 16)
        CheckBox362.TabIndex = 1
        CheckBox362.Tag = "摂食その他_自立_B,varchar"
        CheckBox362.Text = "Ｂ"
        CheckBox362.UseVisualStyleBackColor = True
        '
        'CheckBox363
        '
        CheckBox363.AutoSize = True
        CheckBox363.Location = New System.Drawing.Point(6, 3)
        CheckBox363.Name = "CheckBox363"
        CheckBox363.Size = New System.Drawing.Size(33, 16)
        CheckBox363.TabIndex = 0
        CheckBox363.Tag = "摂食その他_自立_A,varchar"
        CheckBox363.Text = "Ａ"
        CheckBox363.UseVisualStyleBackColor = True
        '
        'Panel289
        '
        Panel289.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel289.Controls.Add(Me.CheckBox373)
        Panel289.Controls.Add(Me.CheckBox374)
        Panel289.Controls.Add(Me.CheckBox375)
        Panel289.Location = New System.Drawing.Point(176, 3)
        Panel289.Name = "Panel289"
        Panel289.Size = New System.Drawing.Size(45, 71)
        Panel289.TabIndex = 210
        '
        'CheckBox373
        '
        CheckBox373.AutoSize = True
        CheckBox373.Location = New System.Drawing.Point(6, 47)
        CheckBox373.Name = "CheckBox373"
        CheckBox373.Size = New System.Drawing.Size(33, 16)
        CheckBox373.TabIndex = 2
        CheckBox373.Tag = "摂食その他_行わず_C,varchar"
        CheckBox373.Text = "Ｃ"
        CheckBox373.UseVisualStyleBackColor = True
        '
        'CheckBox374
        '
        CheckBox374.AutoSize = True
        CheckBox374.Location = New System.Drawing.Point(6, 25)
        CheckBox374.Name = "CheckBox374"
        CheckBox374.Size = New System.Drawing.Size(33, 16)
        CheckBox374.TabIndex = 1
        CheckBox374.Tag = "摂食その他_行わず_B,varchar"
        CheckBox374.Text = "Ｂ"
        CheckBox374.UseVisualStyleBackColor = True
        '
        'CheckBox375
        '
        CheckBox375.AutoSize = True
        CheckBox375.Location = New System.Drawing.Point(6, 3)
        CheckBox375.Name = "CheckBox375"
        CheckBox375.Size = New System.Drawing.Size(33, 16)
        CheckBox375.TabIndex = 0
        CheckBox375.Tag = "摂食その他_行わず_A,varchar"
        CheckBox375.Text = "Ａ"
        CheckBox375.UseVisualStyleBackColor = True
        '
        'Panel288
        '
        Panel288.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel288.Controls.Add(Me.TrnsTxt3_8a)
        Panel288.Location = New System.Drawing.Point(220, 3)
        Panel288.Name = "Panel288"
        Panel288.Size = New System.Drawing.Size(110, 71)
        Panel288.TabIndex = 211
        '
        'TrnsTxt3_8a
        '
        TrnsTxt3_8a._BackColor = System.Drawing.SystemColors.Window
        TrnsTxt3_8a._hasMaxHeight = False
        TrnsTxt3_8a._MyText = "１２３４５６７８９"
        TrnsTxt3_8a._ReadOnly = False
        TrnsTxt3_8a.Location = New System.Drawing.Point(4, 20)
        TrnsTxt3_8a.MaxLength = 32767
        TrnsTxt3_8a.Name = "TrnsTxt3_8a"
        TrnsTxt3_8a.Size = New System.Drawing.Size(96, 36)
        TrnsTxt3_8a.TabIndex = 35
        TrnsTxt3_8a.Tag = "摂食その他_使用器具,varchar"
        TrnsTxt3_8a.入力行数 = 2
        TrnsTxt3_8a.行数 = 2
        '
        'Panel287
        '
        Panel287.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel287.Controls.Add(Me.CheckBox370)
        Panel287.Controls.Add(Me.CheckBox371)
        Panel287.Controls.Add(Me.CheckBox372)
        Panel287.Location = New System.Drawing.Point(132, 3)
        Panel287.Name = "Panel287"
        Panel287.Size = New System.Drawing.Size(45, 71)
        Panel287.TabIndex = 209
        '
        'CheckBox370
        '
        CheckBox370.AutoSize = True
        CheckBox370.Location = New System.Drawing.Point(6, 47)
        CheckBox370.Name = "CheckBox370"
        CheckBox370.Size = New System.Drawing.Size(33, 16)
        CheckBox370.TabIndex = 2
        CheckBox370.Tag = "摂食その他_全介助_C,varchar"
        CheckBox370.Text = "Ｃ"
        CheckBox370.UseVisualStyleBackColor = True
        '
        'CheckBox371
        '
        CheckBox371.AutoSize = True
        CheckBox371.Location = New System.Drawing.Point(6, 25)
        CheckBox371.Name = "CheckBox371"
        CheckBox371.Size = New System.Drawing.Size(33, 16)
        CheckBox371.TabIndex = 1
        CheckBox371.Tag = "摂食その他_全介助_B,varchar"
        CheckBox371.Text = "Ｂ"
        CheckBox371.UseVisualStyleBackColor = True
        '
        'CheckBox372
        '
        CheckBox372.AutoSize = True
        CheckBox372.Location = New System.Drawing.Point(6, 3)
        CheckBox372.Name = "CheckBox372"
        CheckBox372.Size = New System.Drawing.Size(33, 16)
        CheckBox372.TabIndex = 0
        CheckBox372.Tag = "摂食その他_全介助_A,varchar"
        CheckBox372.Text = "Ａ"
        CheckBox372.UseVisualStyleBackColor = True
        '
        'Panel283
        '
        Panel283.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel283.Controls.Add(Me.MyHistoryCombo32)
        Panel283.Location = New System.Drawing.Point(467, 3)
        Panel283.Name = "Panel283"
        Panel283.Size = New System.Drawing.Size(81, 71)
        Panel283.TabIndex = 213
        '
        'MyHistoryCombo32
        '
        MyHistoryCombo32._MyMax漢字文字数 = 4
        MyHistoryCombo32._Myかな漢字モード = True
        MyHistoryCombo32._Myかな漢字モード_半角カタカナ固定 = False
        MyHistoryCombo32._Myツールチップ = Nothing
        MyHistoryCombo32._Myデータ取得または設定 = ""
        MyHistoryCombo32._Myヒストリ項目名 = "到達時期"
        MyHistoryCombo32.BackColor = System.Drawing.Color.White
        MyHistoryCombo32.Location = New System.Drawing.Point(3, 25)
        MyHistoryCombo32.Name = "MyHistoryCombo32"
        MyHistoryCombo32.Size = New System.Drawing.Size(72, 20)
        MyHistoryCombo32.TabIndex = 14
        MyHistoryCombo32.Tag = "摂食その他_到達時期,varchar,16"
        '
        'Panel286
        '
        Panel286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel286.Controls.Add(Me.TrnsTxt3_8b)
        Panel286.Location = New System.Drawing.Point(329, 3)
        Panel286.Name = "Panel286"
        Panel286.Size = New System.Drawing.Size(139, 71)
        Panel286.TabIndex = 212
        '
        'TrnsTxt3_8b
        '
        TrnsTxt3_8b._BackColor = System.Drawing.SystemColors.Window
        TrnsTxt3_8b._hasMaxHeight = False
        TrnsTxt3_8b._MyText = "１２３４５６７８９"
        TrnsTxt3_8b._ReadOnly = False
        TrnsTxt3_8b.Location = New System.Drawing.Point(4, 20)
        TrnsTxt3_8b.MaxLength = 32767
        TrnsTxt3_8b.Name = "TrnsTxt3_8b"
        TrnsTxt3_8b.Size = New System.Drawing.Size(130, 36)
        TrnsTxt3_8b.TabIndex = 36
        TrnsTxt3_8b.Tag = "摂食その他_介護内容,varchar"
        TrnsTxt3_8b.入力行数 = 2
        TrnsTxt3_8b.行数 = 2
        '
        'Panel285
        '
        Panel285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel285.Controls.Add(Me.CheckBox367)
        Panel285.Controls.Add(Me.CheckBox368)
        Panel285.Controls.Add(Me.CheckBox369)
        Panel285.Location = New System.Drawing.Point(88, 3)
        Panel285.Name = "Panel285"
        Panel285.Size = New System.Drawing.Size(45, 71)
        Panel285.TabIndex = 208
        '
        'CheckBox367
        '
        CheckBox367.AutoSize = True
        CheckBox367.Location = New System.Drawing.Point(6, 47)
        CheckBox367.Name = "CheckBox367"
        CheckBox367.Size = New System.Drawing.Size(33, 16)
        CheckBox367.TabIndex = 2
        CheckBox367.Tag = "摂食その他_一部介助_C,varchar"
        CheckBox367.Text = "Ｃ"
        CheckBox367.UseVisualStyleBackColor = True
        '
        'CheckBox368
        '
        CheckBox368.AutoSize = True
        CheckBox368.Location = New System.Drawing.Point(6, 25)
        CheckBox368.Name = "CheckBox368"
        CheckBox368.Size = New System.Drawing.Size(33, 16)
        CheckBox368.TabIndex = 1
        CheckBox368.Tag = "摂食その他_一部介助_B,varchar"
        CheckBox368.Text = "Ｂ"
        CheckBox368.UseVisualStyleBackColor = True
        '
        'CheckBox369
        '
        CheckBox369.AutoSize = True
        CheckBox369.Location = New System.Drawing.Point(6, 3)
        CheckBox369.Name = "CheckBox369"
        CheckBox369.Size = New System.Drawing.Size(33, 16)
        CheckBox369.TabIndex = 0
        CheckBox369.Tag = "摂食その他_一部介助_A,varchar"
        CheckBox369.Text = "Ａ"
        CheckBox369.UseVisualStyleBackColor = True
        '
        'Panel284
        '
        Panel284.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel284.Controls.Add(Me.CheckBox364)
        Panel284.Controls.Add(Me.CheckBox365)
        Panel284.Controls.Add(Me.CheckBox366)
        Panel284.Location = New System.Drawing.Point(44, 3)
        Panel284.Name = "Panel284"
        Panel284.Size = New System.Drawing.Size(45, 71)
        Panel284.TabIndex = 207
        '
        'CheckBox364
        '
        CheckBox364.AutoSize = True
        CheckBox364.Location = New System.Drawing.Point(6, 47)
        CheckBox364.Name = "CheckBox364"
        CheckBox364.Size = New System.Drawing.Size(33, 16)
        CheckBox364.TabIndex = 2
        CheckBox364.Tag = "摂食その他_見守り_C,varchar"
        CheckBox364.Text = "Ｃ"
        CheckBox364.UseVisualStyleBackColor = True
        '
        'CheckBox365
        '
        CheckBox365.AutoSize = True
        CheckBox365.Location = New System.Drawing.Point(6, 25)
        CheckBox365.Name = "CheckBox365"
        CheckBox365.Size = New System.Drawing.Size(33, 16)
        CheckBox365.TabIndex = 1
        CheckBox365.Tag = "摂食その他_見守り_B,varchar"
        CheckBox365.Text = "Ｂ"
        CheckBox365.UseVisualStyleBackColor = True
        '
        'CheckBox366
        '
        CheckBox366.AutoSize = True
        CheckBox366.Location = New System.Drawing.Point(6, 3)
        CheckBox366.Name = "CheckBox366"
        CheckBox366.Size = New System.Drawing.Size(33, 16)
        CheckBox366.TabIndex = 0
        CheckBox366.Tag = "摂食その他_見守り_A,varchar"
        CheckBox366.Text = "Ａ"
        CheckBox366.UseVisualStyleBackColor = True
        '
        'Panel281
        '
        Panel281.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel281.Controls.Add(Me.ComboBox26)
        Panel281.Location = New System.Drawing.Point(547, 3)
        Panel281.Name = "Panel281"
        Panel281.Size = New System.Drawing.Size(50, 71)
        Panel281.TabIndex = 214
        '
        'ComboBox26
        '
        ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox26.FormattingEnabled = True
        ComboBox26.Location = New System.Drawing.Point(2, 25)
        ComboBox26.Name = "ComboBox26"
        ComboBox26.Size = New System.Drawing.Size(44, 20)
        ComboBox26.TabIndex = 13
        ComboBox26.Tag = "摂食その他_重点項目,varchar,2"
        '
        'PnlLines3_1
        '
        PnlLines3_1.Controls.Add(Me.Panel219)
        PnlLines3_1.Controls.Add(Me.Panel41)
        PnlLines3_1.Controls.Add(Me.Panel220)
        PnlLines3_1.Controls.Add(Me.Panel221)
        PnlLines3_1.Controls.Add(Me.Panel222)
        PnlLines3_1.Controls.Add(Me.Panel223)
        PnlLines3_1.Controls.Add(Me.Panel226)
        PnlLines3_1.Controls.Add(Me.Panel224)
        PnlLines3_1.Controls.Add(Me.Panel225)
        PnlLines3_1.Location = New System.Drawing.Point(5, 4)
        PnlLines3_1.Name = "PnlLines3_1"
        PnlLines3_1.Size = New System.Drawing.Size(601, 78)
        PnlLines3_1.TabIndex = 218
        '
        'Panel219
        '
        Panel219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel219.Controls.Add(Me.CheckBox28)
        Panel219.Controls.Add(Me.CheckBox29)
        Panel219.Controls.Add(Me.CheckBox30)
        Panel219.Location = New System.Drawing.Point(0, 3)
        Panel219.Name = "Panel219"
        Panel219.Size = New System.Drawing.Size(45, 71)
        Panel219.TabIndex = 140
        '
        'CheckBox28
        '
        CheckBox28.AutoSize = True
        CheckBox28.Location = New System.Drawing.Point(6, 47)
        CheckBox28.Name = "CheckBox28"
        CheckBox28.Size = New System.Drawing.Size(33, 16)
        CheckBox28.TabIndex = 2
        CheckBox28.Tag = "寝返り_自立_C,varchar"
        CheckBox28.Text = "Ｃ"
        CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        CheckBox29.AutoSize = True
        CheckBox29.Location = New System.Drawing.Point(6, 25)
        CheckBox29.Name = "CheckBox29"
        CheckBox29.Size = New System.Drawing.Size(33, 16)
        CheckBox29.TabIndex = 1
        CheckBox29.Tag = "寝返り_自立_B,varchar"
        CheckBox29.Text = "Ｂ"
        CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        CheckBox30.AutoSize = True
        CheckBox30.Location = New System.Drawing.Point(6, 3)
        CheckBox30.Name = "CheckBox30"
        CheckBox30.Size = New System.Drawing.Size(33, 16)
        CheckBox30.TabIndex = 0
        CheckBox30.Tag = "寝返り_自立_A,varchar"
        CheckBox30.Text = "Ａ"
        CheckBox30.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel41.Controls.Add(Me.ComboBox3)
        Panel41.Location = New System.Drawing.Point(547, 3)
        Panel41.Name = "Panel41"
        Panel41.Size = New System.Drawing.Size(50, 71)
        Panel41.TabIndex = 148
        '
        'ComboBox3
        '
        ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox3.FormattingEnabled = True
        ComboBox3.Location = New System.Drawing.Point(2, 25)
        ComboBox3.Name = "ComboBox3"
        ComboBox3.Size = New System.Drawing.Size(44, 20)
        ComboBox3.TabIndex = 13
        ComboBox3.Tag = "寝返り_重点項目,varchar,2"
        '
        'Panel220
        '
        Panel220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel220.Controls.Add(Me.MyHistoryCombo25)
        Panel220.Location = New System.Drawing.Point(467, 3)
        Panel220.Name = "Panel220"
        Panel220.Size = New System.Drawing.Size(81, 71)
        Panel220.TabIndex = 147
        '
        'MyHistoryCombo25
        '
        MyHistoryCombo25._MyMax漢字文字数 = 4
        MyHistoryCombo25._Myかな漢字モード = True
        MyHistoryCombo25._Myかな漢字モード_半角カタカナ固定 = False
        MyHistoryCombo25._Myツールチップ = Nothing
        MyHistoryCombo25._Myデータ取得または設定 = ""
        MyHistoryCombo25._Myヒストリ項目名 = "到達時期"
        MyHistoryCombo25.BackColor = System.Drawing.Color.White
        MyHistoryCombo25.Location = New System.Drawing.Point(3, 25)
        MyHistoryCombo25.Name = "MyHistoryCombo25"
        MyHistoryCombo25.Size = New System.Drawing.Size(72, 20)
        MyHistoryCombo25.TabIndex = 14
        MyHistoryCombo25.Tag = "寝返り_到達時期,varchar,16"
        '
        'Panel221
        '
        Panel221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel221.Controls.Add(Me.CheckBox31)
        Panel221.Controls.Add(Me.CheckBox32)
        Panel221.Controls.Add(Me.CheckBox33)
        Panel221.Location = New System.Drawing.Point(44, 3)
        Panel221.Name = "Panel221"
        Panel221.Size = New System.Drawing.Size(45, 71)
        Panel221.TabIndex = 141
        '
        'CheckBox31
        '
        CheckBox31.AutoSize = True
        CheckBox31.Location = New System.Drawing.Point(6, 47)
        CheckBox31.Name = "CheckBox31"
        CheckBox31.Size = New System.Drawing.Size(33, 16)
        CheckBox31.TabIndex = 2
        CheckBox31.Tag = "寝返り_見守り_C,varchar"
        CheckBox31.Text = "Ｃ"
        CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        CheckBox32.AutoSize = True
        CheckBox32.Location = New System.Drawing.Point(6, 25)
        CheckBox32.Name = "CheckBox32"
        CheckBox32.Size = New System.Drawing.Size(33, 16)
        CheckBox32.TabIndex = 1
        CheckBox32.Tag = "寝返り_見守り_B,varchar"
        CheckBox32.Text = "Ｂ"
        CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        CheckBox33.AutoSize = True
        CheckBox33.Location = New System.Drawing.Point(6, 3)
        CheckBox33.Name = "CheckBox33"
        CheckBox33.Size = New System.Drawing.Size(33, 16)
        CheckBox33.TabIndex = 0
        CheckBox33.Tag = "寝返り_見守り_A,varchar"
        CheckBox33.Text = "Ａ"
        CheckBox33.UseVisualStyleBackColor = True
        '
        'Panel222
        '
        Panel222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel222.Controls.Add(Me.CheckBox34)
        Panel222.Controls.Add(Me.CheckBox35)
        Panel222.Controls.Add(Me.CheckBox36)
        Panel222.Location = New System.Drawing.Point(88, 3)
        Panel222.Name = "Panel222"
        Panel222.Size = New System.Drawing.Size(45, 71)
        Panel222.TabIndex = 142
        '
        'CheckBox34
        '
        CheckBox34.AutoSize = True
        CheckBox34.Location = New System.Drawing.Point(6, 47)
        CheckBox34.Name = "CheckBox34"
        CheckBox34.Size = New System.Drawing.Size(33, 16)
        CheckBox34.TabIndex = 2
        CheckBox34.Tag = "寝返り_一部介助_C,varchar"
        CheckBox34.Text = "Ｃ"
        CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        CheckBox35.AutoSize = True
        CheckBox35.Location = New System.Drawing.Point(6, 25)
        CheckBox35.Name = "CheckBox35"
        CheckBox35.Size = New System.Drawing.Size(33, 16)
        CheckBox35.TabIndex = 1
        CheckBox35.Tag = "寝返り_一部介助_B,varchar"
        CheckBox35.Text = "Ｂ"
        CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        CheckBox36.AutoSize = True
        CheckBox36.Location = New System.Drawing.Point(6, 3)
        CheckBox36.Name = "CheckBox36"
        CheckBox36.Size = New System.Drawing.Size(33, 16)
        CheckBox36.TabIndex = 0
        CheckBox36.Tag = "寝返り_一部介助_A,varchar"
        CheckBox36.Text = "Ａ"
        CheckBox36.UseVisualStyleBackColor = True
        '
        'Panel223
        '
        Panel223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel223.Controls.Add(Me.TrnsTxt3_1b)
        Panel223.Location = New System.Drawing.Point(329, 3)
        Panel223.Name = "Panel223"
        Panel223.Size = New System.Drawing.Size(139, 71)
        Panel223.TabIndex = 146
        '
        'TrnsTxt3_1b
        '
        TrnsTxt3_1b._BackColor = System.Drawing.SystemColors.Window
        TrnsTxt3_1b._hasMaxHeight = False
        TrnsTxt3_1b._MyText = "１２３４５６７８９"
        TrnsTxt3_1b._ReadOnly = False
        TrnsTxt3_1b.Location = New System.Drawing.Point(4, 20)
        TrnsTxt3_1b.MaxLength = 32767
        TrnsTxt3_1b.Name = "TrnsTxt3_1b"
        TrnsTxt3_1b.Size = New System.Drawing.Size(130, 36)
        TrnsTxt3_1b.TabIndex = 36
        TrnsTxt3_1b.Tag = "寝返り_介護内容,varchar"
        TrnsTxt3_1b.入力行数 = 2
        TrnsTxt3_1b.行数 = 2
        '
        'Panel226
        '
        Panel226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel226.Controls.Add(Me.CheckBox40)
        Panel226.Controls.Add(Me.CheckBox41)
        Panel226.Controls.Add(Me.CheckBox42)
        Panel226.Location = New System.Drawing.Point(176, 3)
        Panel226.Name = "Panel226"
        Panel226.Size = New System.Drawing.Size(45, 71)
        Panel226.TabIndex = 144
        '
        'CheckBox40
        '
        CheckBox40.AutoSize = True
        CheckBox40.Location = New System.Drawing.Point(6, 47)
        CheckBox40.Name = "CheckBox40"
        CheckBox40.Size = New System.Drawing.Size(33, 16)
        CheckBox40.TabIndex = 2
        CheckBox40.Tag = "寝返り_行わず_C,varchar"
        CheckBox40.Text = "Ｃ"
        CheckBox40.UseVisualStyleBackColor = True
        '
        'CheckBox41
        '
        CheckBox41.AutoSize = True
        CheckBox41.Location = New System.Drawing.Point(6, 25)
        CheckBox41.Name = "CheckBox41"
        CheckBox41.Size = New System.Drawing.Size(33, 16)
        CheckBox41.TabIndex = 1
        CheckBox41.Tag = "寝返り_行わず_B,varchar"
        CheckBox41.Text = "Ｂ"
        CheckBox41.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        CheckBox42.AutoSize = True
        CheckBox42.Location = New System.Drawing.Point(6, 3)
        CheckBox42.Name = "CheckBox42"
        CheckBox42.Size = New System.Drawing.Size(33, 16)
        CheckBox42.TabIndex = 0
        CheckBox42.Tag = "寝返り_行わず_A,varchar"
        CheckBox42.Text = "Ａ"
        CheckBox42.UseVisualStyleBackColor = True
        '
        'Panel224
        '
        Panel224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel224.Controls.Add(Me.CheckBox37)
        Panel224.Controls.Add(Me.CheckBox38)
        Panel224.Controls.Add(Me.CheckBox39)
        Panel224.Location = New System.Drawing.Point(132, 3)
        Panel224.Name = "Panel224"
        Panel224.Size = New System.Drawing.Size(45, 71)
        Panel224.TabIndex = 143
        '
        'CheckBox37
        '
        CheckBox37.AutoSize = True
        CheckBox37.Location = New System.Drawing.Point(6, 47)
        CheckBox37.Name = "CheckBox37"
        CheckBox37.Size = New System.Drawing.Size(33, 16)
        CheckBox37.TabIndex = 2
        CheckBox37.Tag = "寝返り_全介助_C,varchar"
        CheckBox37.Text = "Ｃ"
        CheckBox37.UseVisualStyleBackColor = True
        '
        'CheckBox38
        '
        CheckBox38.AutoSize = True
        CheckBox38.Location = New System.Drawing.Point(6, 25)
        CheckBox38.Name = "CheckBox38"
        CheckBox38.Size = New System.Drawing.Size(33, 16)
        CheckBox38.TabIndex = 1
        CheckBox38.Tag = "寝返り_全介助_B,varchar"
        CheckBox38.Text = "Ｂ"
        CheckBox38.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        CheckBox39.AutoSize = True
        CheckBox39.Location = New System.Drawing.Point(6, 3)
        CheckBox39.Name = "CheckBox39"
        CheckBox39.Size = New System.Drawing.Size(33, 16)
        CheckBox39.TabIndex = 0
        CheckBox39.Tag = "寝返り_全介助_A,varchar"
        CheckBox39.Text = "Ａ"
        CheckBox39.UseVisualStyleBackColor = True
        '
        'Panel225
        '
        Panel225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel225.Controls.Add(Me.TrnsTxt3_1a)
        Panel225.Location = New System.Drawing.Point(220, 3)
        Panel225.Name = "Panel225"
        Panel225.Size = New System.Drawing.Size(110, 71)
        Panel225.TabIndex = 145
        '
        'TrnsTxt3_1a
        '
        TrnsTxt3_1a._BackColor = System.Drawing.SystemColors.Window
        TrnsTxt3_1a._hasMaxHeight = False
        TrnsTxt3_1a._MyText = "１２３４５６７８９"
        TrnsTxt3_1a._ReadOnly = False
        TrnsTxt3_1a.Location = New System.Drawing.Point(4, 20)
        TrnsTxt3_1a.MaxLength = 32767
        TrnsTxt3_1a.Name = "TrnsTxt3_1a"
        TrnsTxt3_1a.Size = New System.Drawing.Size(96, 36)
        TrnsTxt3_1a.TabIndex = 35
        TrnsTxt3_1a.Tag = "寝返り_使用器具,varchar"
        TrnsTxt3_1a.入力行数 = 2
        TrnsTxt3_1a.行数 = 2
        '
        'PnlLines3_7
        '
        PnlLines3_7.Controls.Add(Me.Panel273)
        PnlLines3_7.Controls.Add(Me.Panel272)
        PnlLines3_7.Controls.Add(Me.Panel280)
        PnlLines3_7.Controls.Add(Me.Panel274)
        PnlLines3_7.Controls.Add(Me.Panel279)
        PnlLines3_7.Controls.Add(Me.Panel278)
        PnlLines3_7.Controls.Add(Me.Panel277)
        PnlLines3_7.Controls.Add(Me.Panel276)
        PnlLines3_7.Controls.Add(Me.Panel275)
        PnlLines3_7.Location = New System.Drawing.Point(5, 529)
        PnlLines3_7.Name = "PnlLines3_7"
        PnlLines3_7.Size = New System.Drawing.Size(598, 80)
        PnlLines3_7.TabIndex = 220
        '
        'Panel273
        '
        Panel273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel273.Controls.Add(Me.CheckBox346)
        Panel273.Controls.Add(Me.CheckBox347)
        Panel273.Controls.Add(Me.CheckBox348)
        Panel273.Location = New System.Drawing.Point(0, 5)
        Panel273.Name = "Panel273"
        Panel273.Size = New System.Drawing.Size(45, 71)
        Panel273.TabIndex = 197
        '
        'CheckBox346
        '
        CheckBox346.AutoSize = True
        CheckBox346.Location = New System.Drawing.Point(6, 47)
        CheckBox346.Name = "CheckBox346"
        CheckBox346.Size = New System.Drawing.Size(33, 16)
        CheckBox346.TabIndex = 2
        CheckBox346.Tag = "摂食嚥下_自立_C,varchar"
        CheckBox346.Text = "Ｃ"
        CheckBox346.UseVisualStyleBackColor = True
        '
        'CheckBox347
        '
        CheckBox347.AutoSize = True
        CheckBox347.Location = New System.Drawing.Point(6, 25)
        CheckBox347.Name = "CheckBox347"
        CheckBox347.Size = New System.Drawing.Size(33, 16)
        CheckBox347.TabIndex = 1
        CheckBox347.Tag = "摂食嚥下_自立_B,varchar"
        CheckBox347.Text = "Ｂ"
        CheckBox347.UseVisualStyleBackColor = True
        '
        'CheckBox348
        '
        CheckBox348.AutoSize = True
        CheckBox348.Location = New System.Drawing.Point(6, 3)
        CheckBox348.Name = "CheckBox348"
        CheckBox348.Size = New System.Drawing.Size(33, 16)
        CheckBox348.TabIndex = 0
        CheckBox348.Tag = "摂食嚥下_自立_A,varchar"
        CheckBox348.Text = "Ａ"
        CheckBox348.UseVisualStyleBackColor = True
        '
        'Panel272
        '
        Panel272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel272.Controls.Add(Me.ComboBox25)
        Panel272.Location = New System.Drawing.Point(547, 5)
        Panel272.Name = "Panel272"
        Panel272.Size = New System.Drawing.Size(50, 71)
        Panel272.TabIndex = 205
        '
        'ComboBox25
        '
        ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBox25.FormattingEnabled = True
        ComboBox25.Location = New System.Drawing.Point(2, 25)
        ComboBox25.Name = "ComboBox25"
        ComboBox25.Size = New System.Drawing.Size(44, 20)
        ComboBox25.TabIndex = 13
        ComboBox25.Tag = "摂食嚥下_重点項目,varchar,2"
        '
        'Panel280
        '
        Panel280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel280.Controls.Add(Me.CheckBox358)
        Panel280.Controls.Add(Me.CheckBox359)
        Panel280.Controls.Add(Me.CheckBox360)
        Panel280.Location = New System.Drawing.Point(176, 5)
        Panel280.Name = "Panel280"
        Panel280.Size = New System.Drawing.Size(45, 71)
        Panel280.TabIndex = 201
        '
        'CheckBox358
        '
        CheckBox358.AutoSize = True
        CheckBox358.Location = New System.Drawing.Point(6, 47)
        CheckBox358.Name = "CheckBox358"
        CheckBox358.Size = New System.Drawing.Size(33, 16)
        CheckBox358.TabIndex = 2
        CheckBox358.Tag = "摂食嚥下_行わず_C,varchar"
        CheckBox358.Text = "Ｃ"
        CheckBox358.UseVisualStyleBackColor = True
        '
        'CheckBox359
        '
        CheckBox359.AutoSize = True
        CheckBox359.Location = New System.Drawing.Point(6, 25)
        CheckBox359.Name = "CheckBox359"
        CheckBox359.Size = New System.Drawing.Size(33, 16)
        CheckBox359.TabIndex = 1
        CheckBox359.Tag = "摂食嚥下_行わず_B,varchar"
        CheckBox359.Text = "Ｂ"
        CheckBox359.UseVisualStyleBackColor = True
        '
        'CheckBox360
        '
        CheckBox360.AutoSize = True
        CheckBox360.Location = New System.Drawing.Point(6, 3)
        CheckBox360.Name = "CheckBox360"
        CheckBox360.Size = New System.Drawing.Size(33, 16)
        CheckBox360.TabIndex = 0
        CheckBox360.Tag = "摂食嚥下_行わず_A,varchar"
        CheckBox360.Text = "Ａ"
        CheckBox360.UseVisualStyleBackColor = True
        '
        'Panel274
        '
        Panel274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel274.Controls.Add(Me.MyHistoryCombo31)
        Panel274.Location = New System.Drawing.Point(467, 5)
        Panel274.Name = "Panel274"
        Panel274.Size = New System.Drawing.Size(81, 71)
        Panel274.TabIndex = 204
        '
        'MyHistoryCombo31
        '
        MyHistoryCombo31._MyMax漢字文字数 = 4
        MyHistoryCombo31._Myかな漢字モード = True
        MyHistoryCombo31._Myかな漢字モード_半角カタカナ固定 = False
        MyHistoryCombo31._Myツールチップ = Nothing
        MyHistoryCombo31._Myデータ取得または設定 = ""
        MyHistoryCombo31._Myヒストリ項目名 = "到達時期"
        MyHistoryCombo31.BackColor = System.Drawing.Color.White
        MyHistoryCombo31.Location = New System.Drawing.Point(3, 25)
        MyHistoryCombo31.Name = "MyHistoryCombo31"
        MyHistoryCombo31.Size = New System.Drawing.Size(72, 20)
        MyHistoryCombo31.TabIndex = 14
        MyHistoryCombo31.Tag = "摂食嚥下_到達時期,varchar,16"
        '
        'Panel279
        '
        Panel279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel279.Controls.Add(Me.TrnsTxt3_7a)
        Panel279.Location = New System.Drawing.Point(220, 5)
        Panel279.Name = "Panel279"
        Panel279.Size = New System.Drawing.Size(110, 71)
        Panel279.TabIndex = 202
        '
        'TrnsTxt3_7a
        '
        TrnsTxt3_7a._BackColor = System.Drawing.SystemColors.Window
        TrnsTxt3_7a._hasMaxHeight = False
        TrnsTxt3_7a._MyText = "１２３４５６７８９"
        TrnsTxt3_7a._ReadOnly = False
        TrnsTxt3_7a.Location = New System.Drawing.Point(4, 20)
        TrnsTxt3_7a.MaxLength = 32767
        TrnsTxt3_7a.Name = "TrnsTxt3_7a"
        TrnsTxt3_7a.Size = New System.Drawing.Size(96, 36)
        TrnsTxt3_7a.TabIndex = 35
        TrnsTxt3_7a.Tag = "摂食嚥下_使用器具,varchar"
        TrnsTxt3_7a.入力行数 = 2
        TrnsTxt3_7a.行数 = 2
        '
        'Panel278
        '
        Panel278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel278.Controls.Add(Me.CheckBox355)
        Panel278.Controls.Add(Me.CheckBox356)
        Panel278.Controls.Add(Me.CheckBox357)
        Panel278.Location = New System.Drawing.Point(132, 5)
        Panel278.Name = "Panel278"
        Panel278.Size = New System.Drawing.Size(45, 71)
        Panel278.TabIndex = 200
        '
        'CheckBox355
        '
        CheckBox355.AutoSize = True
        CheckBox355.Location = New System.Drawing.Point(6, 47)
        CheckBox355.Name = "CheckBox355"
        CheckBox355.Size = New System.Drawing.Size(33, 16)
        CheckBox355.TabIndex = 2
        CheckBox355.Tag = "摂食嚥下_全介助_C,varchar"
        CheckBox355.Text = "Ｃ"
        CheckBox355.UseVisualStyleBackColor = True
        '
        'CheckBox356
        '
        CheckBox356.AutoSize = True
        CheckBox356.Location = New System.Drawing.Point(6, 25)
        CheckBox356.Name = "CheckBox356"
        CheckBox356.Size = New System.Drawing.Size(33, 16)
        CheckBox356.TabIndex = 1
        CheckBox356.Tag = "摂食嚥下_全介助_B,varchar"
        CheckBox356.Text = "Ｂ"
        CheckBox356.UseVisualStyleBackColor = True
        '
        'CheckBox357
        '
        CheckBox357.AutoSize = True
        CheckBox357.Location = New System.Drawing.Point(6, 3)
        CheckBox357.Name = "CheckBox357"
        CheckBox357.Size = New System.Drawing.Size(33, 16)
        CheckBox357.TabIndex = 0
        CheckBox357.Tag = "摂食嚥下_全介助_A,varchar"
        CheckBox357.Text = "Ａ"
        CheckBox357.UseVisualStyleBackColor = True
        '
        'Panel277
        '
        Panel277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel277.Controls.Add(Me.TrnsTxt3_7b)
        Panel277.Location = New System.Drawing.Point(329, 5)
        Panel277.Name = "Panel277"
        Panel277.Size = New System.Drawing.Size(139, 71)
        Panel277.TabIndex = 203
        '
        'TrnsTxt3_7b
        '
        TrnsTxt3_7b._BackColor = System.Drawing.SystemColors.Window
        TrnsTxt3_7b._hasMaxHeight = False
        TrnsTxt3_7b._MyText = "１２３４５６７８９"
        TrnsTxt3_7b._ReadOnly = False
        TrnsTxt3_7b.Location = New System.Drawing.Point(4, 20)
        TrnsTxt3_7b.MaxLength = 32767
        TrnsTxt3_7b.Name = "TrnsTxt3_7b"
        TrnsTxt3_7b.Size = New System.Drawing.Size(130, 36)
        TrnsTxt3_7b.TabIndex = 36
        TrnsTxt3_7b.Tag = "摂食嚥下_介護内容,varchar"
        TrnsTxt3_7b.入力行数 = 2
        TrnsTxt3_7b.行数 = 2
        '
        'Panel276
        '
        Panel276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel276.Controls.Add(Me.CheckBox352)
        Panel276.Controls.Add(Me.CheckBox353)
        Panel276.Controls.Add(Me.CheckBox354)
        Panel276.Location = New System.Drawing.Point(88, 5)
        Panel276.Name = "Panel276"
        Panel276.Size = New System.Drawing.Size(45, 71)
        Panel276.TabIndex = 199
        '
        'CheckBox352
        '
        CheckBox352.AutoSize = True
        CheckBox352.Location = New System.Drawing.Point(6, 47)
        CheckBox352.Name = "CheckBox352"
        CheckBox352.Size = New System.Drawing.Size(33, 16)
        CheckBox352.TabIndex = 2
        CheckBox352.Tag = "摂食嚥下_一部介助_C,varchar"
        CheckBox352.Text = "Ｃ"
        CheckBox352.UseVisualStyleBackColor = True
        '
        'CheckBox353
        '
        CheckBox353.AutoSize = True
        CheckBox353.Location = New System.Drawing.Point(6, 25)
        CheckBox353.Name = "CheckBox353"
        CheckBox353.Size = New System.Drawing.Size(33, 16)
        CheckBox353.TabIndex = 1
        CheckBox353.Tag = "摂食嚥下_一部介助_B,varchar"
        CheckBox353.Text = "Ｂ"
        CheckBox353.UseVisualStyleBackColor = True
        '
        'CheckBox354
        '
        CheckBox354.AutoSize = True
        CheckBox354.Location = New System.Drawing.Point(6, 3)
        CheckBox354.Name = "CheckBox354"
        CheckBox354.Size = New System.Drawing.Size(33, 16)
        CheckBox354.TabIndex = 0
        CheckBox354.Tag = "摂食嚥下_一部介助_A,varchar"
        CheckBox354.Text = "Ａ"
        CheckBox354.UseVisualStyleBackColor = True
        '
        'Panel275
        '
        Panel275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel275.Controls.Add(Me.CheckBox349)
        Panel275.Controls.Add(Me.CheckBox350)
        Panel275.Controls.Add(Me.CheckBox351)
        Panel275.Location = New System.Drawing.Point(44, 5)
        Panel275.Name = "Panel275"
        Panel275.Size = New System.Drawing.Size(45, 71)
        Panel275.TabIndex = 198
        '
        'CheckBox349
        '
        CheckBox349.AutoSize = True
        CheckBox349.Location = New System.Drawing.Point(6, 47)
        CheckBox349.Name = "CheckBox349"
        CheckBox349.Size = New System.Drawing.Size(33, 16)
        CheckBox349.TabIndex = 2
        CheckBox349.Tag = "摂食嚥下_見守り_C,varchar"
        CheckBox349.Text = "Ｃ"
        CheckBox349.UseVisualStyleBackColor = True
        '
        'CheckBox350
        '
        CheckBox350.AutoSize = True
        CheckBox350.Location = New System.Drawing.Point(6, 25)
        CheckBox350.Name = "CheckBox350"
        CheckBox350.Size = New System.Drawing.Size(33, 16)
        CheckBox350.TabIndex = 1
        CheckBox350.Tag = "摂食嚥下_見守り_B,varchar"
        CheckBox350.Text = "Ｂ"
        CheckBox350.UseVisualStyleBackColor = True
        '
        'CheckBox351
        '
        CheckBox351.AutoSize = True
        CheckBox351.Location = New System.Drawing.Point(6, 3)
        CheckBox351.Name = "CheckBox351"
        CheckBox351.Size = New System.Drawing.Size(33, 16)
        CheckBox351.TabIndex = 0
        CheckBox351.Tag = "摂食嚥下_見守り_A,varchar"
        CheckBox351.Text = "Ａ"
        CheckBox351.UseVisualStyleBackColor = True
        '
        'PnlLines3_6
        '
        PnlLines3_6.Controls.Add(Me.Panel264)
        PnlLines3_6.Controls.Add(Me.Panel270)
        PnlLines3_6.Controls.Add(Me.Panel271)
        PnlLines3_6.Controls.Add(Me.Panel269)
        PnlLines3_6.Controls.Add(Me.Panel268)
        PnlLines3_6.Controls.Add(Me.Panel267)
        PnlLines3_6.Controls.Add(Me.Panel266)
        PnlLines3_6.Controls.Add(Me.Panel265)
        PnlLines3_6.Controls.Add(Me.Panel263)
        PnlLines3_6.Location = New System.Drawing.Point(5, 437)
        PnlLines3_6.Name = "PnlLines3_6"
        PnlLines3_6.Size = New System.Drawing.Size(598, 79)
    End Sub

End Class
