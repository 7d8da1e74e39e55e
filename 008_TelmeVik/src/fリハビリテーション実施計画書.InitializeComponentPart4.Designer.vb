Partial Public Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'CheckBox6
        '
        Me.CheckBox6.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Tag = "トイレへの移動_見守り_A"
        Me.CheckBox6.Text = "Ａ"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.CheckBox13)
        Me.Panel10.Controls.Add(Me.CheckBox14)
        Me.Panel10.Controls.Add(Me.CheckBox15)
        Me.Panel10.Location = New System.Drawing.Point(176, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(45, 71)
        Me.Panel10.TabIndex = 103
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox13.TabIndex = 2
        Me.CheckBox13.Tag = "トイレへの移動_行わず_C"
        Me.CheckBox13.Text = "Ｃ"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox14.TabIndex = 1
        Me.CheckBox14.Tag = "トイレへの移動_行わず_B"
        Me.CheckBox14.Text = "Ｂ"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox15.TabIndex = 0
        Me.CheckBox15.Tag = "トイレへの移動_行わず_A"
        Me.CheckBox15.Text = "Ａ"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.TrnsTxt1_1a)
        Me.Panel9.Location = New System.Drawing.Point(220, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(110, 71)
        Me.Panel9.TabIndex = 104
        '
        'TrnsTxt1_1a
        '
        Me.TrnsTxt1_1a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_1a._hasMaxHeight = False
        Me.TrnsTxt1_1a._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_1a._ReadOnly = False
        Me.TrnsTxt1_1a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt1_1a.MaxLength = 32767
        Me.TrnsTxt1_1a.Name = "TrnsTxt1_1a"
        Me.TrnsTxt1_1a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt1_1a.TabIndex = 35
        Me.TrnsTxt1_1a.Tag = "トイレへの移動_使用器具,varchar"
        Me.TrnsTxt1_1a.入力行数 = 3
        Me.TrnsTxt1_1a.行数 = 2
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.TrnsTxt1_1b)
        Me.Panel7.Location = New System.Drawing.Point(329, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(139, 71)
        Me.Panel7.TabIndex = 105
        '
        'TrnsTxt1_1b
        '
        Me.TrnsTxt1_1b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_1b._hasMaxHeight = False
        Me.TrnsTxt1_1b._MyText = "１２３４５６７８９０"
        Me.TrnsTxt1_1b._ReadOnly = False
        Me.TrnsTxt1_1b.Location = New System.Drawing.Point(3, 20)
        Me.TrnsTxt1_1b.MaxLength = 32767
        Me.TrnsTxt1_1b.Name = "TrnsTxt1_1b"
        Me.TrnsTxt1_1b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt1_1b.TabIndex = 36
        Me.TrnsTxt1_1b.Tag = "トイレへの移動_介護内容,varchar"
        Me.TrnsTxt1_1b.入力行数 = 2
        Me.TrnsTxt1_1b.行数 = 2
        '
        'リハビリ実施計画書アプローチPanel1
        '
        Me.リハビリ実施計画書アプローチPanel1.Location = New System.Drawing.Point(182, 8)
        Me.リハビリ実施計画書アプローチPanel1.Name = "リハビリ実施計画書アプローチPanel1"
        Me.リハビリ実施計画書アプローチPanel1.Size = New System.Drawing.Size(963, 98)
        Me.リハビリ実施計画書アプローチPanel1.TabIndex = 0
        '
        'PnlColumBody1
        '
        Me.PnlColumBody1.Controls.Add(Me.Pnlcolum1_5_その他)
        Me.PnlColumBody1.Controls.Add(Me.Pnlcolum1_4_屋外移動)
        Me.PnlColumBody1.Controls.Add(Me.Pnlcolum1_3_屋内移動)
        Me.PnlColumBody1.Controls.Add(Me.Pnlcolum1_2_階段昇降)
        Me.PnlColumBody1.Controls.Add(Me.Pnlcolum1_1_トイレ)
        Me.PnlColumBody1.Location = New System.Drawing.Point(48, 104)
        Me.PnlColumBody1.Name = "PnlColumBody1"
        Me.PnlColumBody1.Size = New System.Drawing.Size(121, 351)
        Me.PnlColumBody1.TabIndex = 227
        '
        'Pnlcolum1_5_その他
        '
        Me.Pnlcolum1_5_その他.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Pnlcolum1_5_その他.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum1_5_その他.Controls.Add(Me.MyHistoryCombo9)
        Me.Pnlcolum1_5_その他.Location = New System.Drawing.Point(0, 280)
        Me.Pnlcolum1_5_その他.Name = "Pnlcolum1_5_その他"
        Me.Pnlcolum1_5_その他.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum1_5_その他.TabIndex = 95
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 5
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = "１２３４５"
        Me.MyHistoryCombo9._Myヒストリ項目名 = "リハ評価内容_移動"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(112, 20)
        Me.MyHistoryCombo9.TabIndex = 15
        Me.MyHistoryCombo9.Tag = "移動その他_タイトル,varchar,20"
        '
        'Pnlcolum1_4_屋外移動
        '
        Me.Pnlcolum1_4_屋外移動.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Pnlcolum1_4_屋外移動.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum1_4_屋外移動.Controls.Add(Me.Label41)
        Me.Pnlcolum1_4_屋外移動.Location = New System.Drawing.Point(0, 210)
        Me.Pnlcolum1_4_屋外移動.Name = "Pnlcolum1_4_屋外移動"
        Me.Pnlcolum1_4_屋外移動.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum1_4_屋外移動.TabIndex = 85
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(3, 29)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "屋外移動"
        '
        'Pnlcolum1_3_屋内移動
        '
        Me.Pnlcolum1_3_屋内移動.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Pnlcolum1_3_屋内移動.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum1_3_屋内移動.Controls.Add(Me.Label42)
        Me.Pnlcolum1_3_屋内移動.Location = New System.Drawing.Point(0, 140)
        Me.Pnlcolum1_3_屋内移動.Name = "Pnlcolum1_3_屋内移動"
        Me.Pnlcolum1_3_屋内移動.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum1_3_屋内移動.TabIndex = 75
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 29)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 12)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "屋内移動"
        '
        'Pnlcolum1_2_階段昇降
        '
        Me.Pnlcolum1_2_階段昇降.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Pnlcolum1_2_階段昇降.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum1_2_階段昇降.Controls.Add(Me.Label40)
        Me.Pnlcolum1_2_階段昇降.Location = New System.Drawing.Point(0, 70)
        Me.Pnlcolum1_2_階段昇降.Name = "Pnlcolum1_2_階段昇降"
        Me.Pnlcolum1_2_階段昇降.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum1_2_階段昇降.TabIndex = 65
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 29)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 12)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "階段昇降"
        '
        'Pnlcolum1_1_トイレ
        '
        Me.Pnlcolum1_1_トイレ.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Pnlcolum1_1_トイレ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum1_1_トイレ.Controls.Add(Me.Label19)
        Me.Pnlcolum1_1_トイレ.Location = New System.Drawing.Point(0, 0)
        Me.Pnlcolum1_1_トイレ.Name = "Pnlcolum1_1_トイレ"
        Me.Pnlcolum1_1_トイレ.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum1_1_トイレ.TabIndex = 41
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "トイレへの移動"
        '
        'TabPage日常生活社会活動2
        '
        Me.TabPage日常生活社会活動2.AutoScroll = True
        Me.TabPage日常生活社会活動2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage日常生活社会活動2.Controls.Add(Me.PnlColumTitle2)
        Me.TabPage日常生活社会活動2.Controls.Add(Me.リハビリ実施計画書アプローチPanel2)
        Me.TabPage日常生活社会活動2.Controls.Add(Me.PnlColumBody2)
        Me.TabPage日常生活社会活動2.Controls.Add(Me.PnlDetailBody2)
        Me.TabPage日常生活社会活動2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage日常生活社会活動2.Name = "TabPage日常生活社会活動2"
        Me.TabPage日常生活社会活動2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage日常生活社会活動2.Size = New System.Drawing.Size(956, 469)
        Me.TabPage日常生活社会活動2.TabIndex = 9
        Me.TabPage日常生活社会活動2.Text = "日常生活・社会活動②"
        '
        'PnlColumTitle2
        '
        Me.PnlColumTitle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PnlColumTitle2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlColumTitle2.Controls.Add(Me.Label24)
        Me.PnlColumTitle2.Location = New System.Drawing.Point(4, 104)
        Me.PnlColumTitle2.Name = "PnlColumTitle2"
        Me.PnlColumTitle2.Size = New System.Drawing.Size(45, 345)
        Me.PnlColumTitle2.TabIndex = 221
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 204)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "日" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "常" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "生" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "活" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "社" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "会" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "活" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "動"
        '
        'リハビリ実施計画書アプローチPanel2
        '
        Me.リハビリ実施計画書アプローチPanel2.Location = New System.Drawing.Point(182, 8)
        Me.リハビリ実施計画書アプローチPanel2.Name = "リハビリ実施計画書アプローチPanel2"
        Me.リハビリ実施計画書アプローチPanel2.Size = New System.Drawing.Size(963, 98)
        Me.リハビリ実施計画書アプローチPanel2.TabIndex = 0
        '
        'PnlColumBody2
        '
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_1_食事)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_12_その他3)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_11_その他2)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_10_その他1)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_9_外出)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_8_家事)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_7_コミュ)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_6_入浴)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_5_更衣)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_4_整容)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_3_排泄夜)
        Me.PnlColumBody2.Controls.Add(Me.Pnlcolum2_2_排泄昼)
        Me.PnlColumBody2.Location = New System.Drawing.Point(48, 104)
        Me.PnlColumBody2.Name = "PnlColumBody2"
        Me.PnlColumBody2.Size = New System.Drawing.Size(120, 842)
        Me.PnlColumBody2.TabIndex = 232
        '
        'Pnlcolum2_1_食事
        '
        Me.Pnlcolum2_1_食事.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_1_食事.Controls.Add(Me.Label43)
        Me.Pnlcolum2_1_食事.Location = New System.Drawing.Point(0, 0)
        Me.Pnlcolum2_1_食事.Name = "Pnlcolum2_1_食事"
        Me.Pnlcolum2_1_食事.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_1_食事.TabIndex = 109
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(3, 29)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(29, 12)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "食事"
        '
        'Pnlcolum2_12_その他3
        '
        Me.Pnlcolum2_12_その他3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_12_その他3.Controls.Add(Me.MyHistoryCombo24)
        Me.Pnlcolum2_12_その他3.Location = New System.Drawing.Point(0, 770)
        Me.Pnlcolum2_12_その他3.Name = "Pnlcolum2_12_その他3"
        Me.Pnlcolum2_12_その他3.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_12_その他3.TabIndex = 220
        '
        'MyHistoryCombo24
        '
        Me.MyHistoryCombo24._MyMax漢字文字数 = 7
        Me.MyHistoryCombo24._Myかな漢字モード = True
        Me.MyHistoryCombo24._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo24._Myツールチップ = Nothing
        Me.MyHistoryCombo24._Myデータ取得または設定 = "１２３４５"
        Me.MyHistoryCombo24._Myヒストリ項目名 = "リハ評価内容_生活"
        Me.MyHistoryCombo24.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo24.Location = New System.Drawing.Point(3, 24)
        Me.MyHistoryCombo24.Name = "MyHistoryCombo24"
        Me.MyHistoryCombo24.Size = New System.Drawing.Size(112, 20)
        Me.MyHistoryCombo24.TabIndex = 16
        Me.MyHistoryCombo24.Tag = "生活その他3_タイトル,varchar,20"
        '
        'Pnlcolum2_11_その他2
        '
        Me.Pnlcolum2_11_その他2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_11_その他2.Controls.Add(Me.MyHistoryCombo23)
        Me.Pnlcolum2_11_その他2.Location = New System.Drawing.Point(0, 700)
        Me.Pnlcolum2_11_その他2.Name = "Pnlcolum2_11_その他2"
        Me.Pnlcolum2_11_その他2.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_11_その他2.TabIndex = 210
        '
        'MyHistoryCombo23
        '
        Me.MyHistoryCombo23._MyMax漢字文字数 = 7
        Me.MyHistoryCombo23._Myかな漢字モード = True
        Me.MyHistoryCombo23._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo23._Myツールチップ = Nothing
        Me.MyHistoryCombo23._Myデータ取得または設定 = "１２３４５"
        Me.MyHistoryCombo23._Myヒストリ項目名 = "リハ評価内容_生活"
        Me.MyHistoryCombo23.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo23.Location = New System.Drawing.Point(3, 24)
        Me.MyHistoryCombo23.Name = "MyHistoryCombo23"
        Me.MyHistoryCombo23.Size = New System.Drawing.Size(112, 20)
        Me.MyHistoryCombo23.TabIndex = 16
        Me.MyHistoryCombo23.Tag = "生活その他2_タイトル,varchar,20"
        '
        'Pnlcolum2_10_その他1
        '
        Me.Pnlcolum2_10_その他1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_10_その他1.Controls.Add(Me.MyHistoryCombo22)
        Me.Pnlcolum2_10_その他1.Location = New System.Drawing.Point(0, 630)
        Me.Pnlcolum2_10_その他1.Name = "Pnlcolum2_10_その他1"
        Me.Pnlcolum2_10_その他1.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_10_その他1.TabIndex = 200
        '
        'MyHistoryCombo22
        '
        Me.MyHistoryCombo22._MyMax漢字文字数 = 5
        Me.MyHistoryCombo22._Myかな漢字モード = True
        Me.MyHistoryCombo22._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo22._Myツールチップ = Nothing
        Me.MyHistoryCombo22._Myデータ取得または設定 = "１２３４５"
        Me.MyHistoryCombo22._Myヒストリ項目名 = "リハ評価内容_生活"
        Me.MyHistoryCombo22.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo22.Location = New System.Drawing.Point(3, 24)
        Me.MyHistoryCombo22.Name = "MyHistoryCombo22"
        Me.MyHistoryCombo22.Size = New System.Drawing.Size(112, 20)
        Me.MyHistoryCombo22.TabIndex = 16
        Me.MyHistoryCombo22.Tag = "生活その他1_タイトル,varchar,20"
        '
        'Pnlcolum2_9_外出
        '
        Me.Pnlcolum2_9_外出.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_9_外出.Controls.Add(Me.Label56)
        Me.Pnlcolum2_9_外出.Location = New System.Drawing.Point(0, 560)
        Me.Pnlcolum2_9_外出.Name = "Pnlcolum2_9_外出"
        Me.Pnlcolum2_9_外出.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_9_外出.TabIndex = 191
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(3, 29)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 12)
        Me.Label56.TabIndex = 8
        Me.Label56.Text = "外出"
        '
        'Pnlcolum2_8_家事
        '
        Me.Pnlcolum2_8_家事.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_8_家事.Controls.Add(Me.Label49)
        Me.Pnlcolum2_8_家事.Location = New System.Drawing.Point(0, 490)
        Me.Pnlcolum2_8_家事.Name = "Pnlcolum2_8_家事"
        Me.Pnlcolum2_8_家事.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_8_家事.TabIndex = 180
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(3, 29)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 8
        Me.Label49.Text = "家事"
        '
        'Pnlcolum2_7_コミュ
        '
        Me.Pnlcolum2_7_コミュ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_7_コミュ.Controls.Add(Me.Label50)
        Me.Pnlcolum2_7_コミュ.Location = New System.Drawing.Point(0, 420)
        Me.Pnlcolum2_7_コミュ.Name = "Pnlcolum2_7_コミュ"
        Me.Pnlcolum2_7_コミュ.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_7_コミュ.TabIndex = 170
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(3, 29)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(113, 12)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "コミュニケーション"
        '
        'Pnlcolum2_6_入浴
        '
        Me.Pnlcolum2_6_入浴.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_6_入浴.Controls.Add(Me.Label51)
        Me.Pnlcolum2_6_入浴.Location = New System.Drawing.Point(0, 350)
        Me.Pnlcolum2_6_入浴.Name = "Pnlcolum2_6_入浴"
        Me.Pnlcolum2_6_入浴.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_6_入浴.TabIndex = 160
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(3, 29)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 12)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "入浴"
        '
        'Pnlcolum2_5_更衣
        '
        Me.Pnlcolum2_5_更衣.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_5_更衣.Controls.Add(Me.Label52)
        Me.Pnlcolum2_5_更衣.Location = New System.Drawing.Point(0, 280)
        Me.Pnlcolum2_5_更衣.Name = "Pnlcolum2_5_更衣"
        Me.Pnlcolum2_5_更衣.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_5_更衣.TabIndex = 151
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 29)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "更衣"
        '
        'Pnlcolum2_4_整容
        '
        Me.Pnlcolum2_4_整容.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_4_整容.Controls.Add(Me.Label47)
        Me.Pnlcolum2_4_整容.Location = New System.Drawing.Point(0, 210)
        Me.Pnlcolum2_4_整容.Name = "Pnlcolum2_4_整容"
        Me.Pnlcolum2_4_整容.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_4_整容.TabIndex = 140
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 29)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "整容"
        '
        'Pnlcolum2_3_排泄夜
        '
        Me.Pnlcolum2_3_排泄夜.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_3_排泄夜.Controls.Add(Me.Label48)
        Me.Pnlcolum2_3_排泄夜.Location = New System.Drawing.Point(0, 140)
        Me.Pnlcolum2_3_排泄夜.Name = "Pnlcolum2_3_排泄夜"
        Me.Pnlcolum2_3_排泄夜.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_3_排泄夜.TabIndex = 130
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(3, 29)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(65, 12)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "排泄（夜）"
        '
        'Pnlcolum2_2_排泄昼
        '
        Me.Pnlcolum2_2_排泄昼.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlcolum2_2_排泄昼.Controls.Add(Me.Label46)
        Me.Pnlcolum2_2_排泄昼.Location = New System.Drawing.Point(0, 70)
        Me.Pnlcolum2_2_排泄昼.Name = "Pnlcolum2_2_排泄昼"
        Me.Pnlcolum2_2_排泄昼.Size = New System.Drawing.Size(120, 71)
        Me.Pnlcolum2_2_排泄昼.TabIndex = 120
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(3, 29)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 12)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "排泄（昼）"
        '
        'PnlDetailBody2
        '
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_12)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_11)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_8)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_10)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_7)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_9)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_5)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_6)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_4)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_3)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_2)
        Me.PnlDetailBody2.Controls.Add(Me.PnlSentFrame2_3)
        Me.PnlDetailBody2.Controls.Add(Me.PnlLines2_1)
        Me.PnlDetailBody2.Controls.Add(Me.PnlSentFrame2_2)
        Me.PnlDetailBody2.Controls.Add(Me.PnlSentFrame2_1)
        Me.PnlDetailBody2.Location = New System.Drawing.Point(176, 115)
        Me.PnlDetailBody2.Name = "PnlDetailBody2"
        Me.PnlDetailBody2.Size = New System.Drawing.Size(965, 1042)
        Me.PnlDetailBody2.TabIndex = 225
        '
        'PnlLines2_12
        '
        Me.PnlLines2_12.Controls.Add(Me.Panel180)
        Me.PnlLines2_12.Controls.Add(Me.Panel187)
        Me.PnlLines2_12.Controls.Add(Me.Panel186)
        Me.PnlLines2_12.Controls.Add(Me.Panel185)
        Me.PnlLines2_12.Controls.Add(Me.Panel184)
        Me.PnlLines2_12.Controls.Add(Me.Panel183)
        Me.PnlLines2_12.Controls.Add(Me.Panel182)
        Me.PnlLines2_12.Controls.Add(Me.Panel181)
        Me.PnlLines2_12.Controls.Add(Me.Panel179)
        Me.PnlLines2_12.Location = New System.Drawing.Point(11, 953)
        Me.PnlLines2_12.Name = "PnlLines2_12"
        Me.PnlLines2_12.Size = New System.Drawing.Size(600, 77)
        Me.PnlLines2_12.TabIndex = 241
        '
        'Panel180
        '
        Me.Panel180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel180.Controls.Add(Me.CheckBox230)
        Me.Panel180.Controls.Add(Me.CheckBox231)
        Me.Panel180.Controls.Add(Me.CheckBox232)
        Me.Panel180.Location = New System.Drawing.Point(0, 2)
        Me.Panel180.Name = "Panel180"
        Me.Panel180.Size = New System.Drawing.Size(45, 71)
        Me.Panel180.TabIndex = 211
        '
        'CheckBox230
        '
        Me.CheckBox230.AutoSize = True
        Me.CheckBox230.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox230.Name = "CheckBox230"
        Me.CheckBox230.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox230.TabIndex = 2
        Me.CheckBox230.Tag = "生活その他3_自立_C,varchar"
        Me.CheckBox230.Text = "Ｃ"
        Me.CheckBox230.UseVisualStyleBackColor = True
        '
        'CheckBox231
        '
        Me.CheckBox231.AutoSize = True
        Me.CheckBox231.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox231.Name = "CheckBox231"
        Me.CheckBox231.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox231.TabIndex = 1
        Me.CheckBox231.Tag = "生活その他3_自立_B,varchar"
        Me.CheckBox231.Text = "Ｂ"
        Me.CheckBox231.UseVisualStyleBackColor = True
        '
        'CheckBox232
        '
        Me.CheckBox232.AutoSize = True
        Me.CheckBox232.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox232.Name = "CheckBox232"
        Me.CheckBox232.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox232.TabIndex = 0
        Me.CheckBox232.Tag = "生活その他3_自立_A,varchar"
        Me.CheckBox232.Text = "Ａ"
        Me.CheckBox232.UseVisualStyleBackColor = True
        '
        'Panel187
        '
        Me.Panel187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel187.Controls.Add(Me.CheckBox242)
        Me.Panel187.Controls.Add(Me.CheckBox243)
        Me.Panel187.Controls.Add(Me.CheckBox244)
        Me.Panel187.Location = New System.Drawing.Point(176, 2)
        Me.Panel187.Name = "Panel187"
        Me.Panel187.Size = New System.Drawing.Size(45, 71)
        Me.Panel187.TabIndex = 215
        '
        'CheckBox242
        '
        Me.CheckBox242.AutoSize = True
        Me.CheckBox242.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox242.Name = "CheckBox242"
        Me.CheckBox242.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox242.TabIndex = 2
        Me.CheckBox242.Tag = "生活その他3_行わず_C,varchar"
        Me.CheckBox242.Text = "Ｃ"
        Me.CheckBox242.UseVisualStyleBackColor = True
        '
        'CheckBox243
        '
        Me.CheckBox243.AutoSize = True
        Me.CheckBox243.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox243.Name = "CheckBox243"
        Me.CheckBox243.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox243.TabIndex = 1
        Me.CheckBox243.Tag = "生活その他3_行わず_B,varchar"
        Me.CheckBox243.Text = "Ｂ"
        Me.CheckBox243.UseVisualStyleBackColor = True
        '
        'CheckBox244
        '
        Me.CheckBox244.AutoSize = True
        Me.CheckBox244.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox244.Name = "CheckBox244"
        Me.CheckBox244.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox244.TabIndex = 0
        Me.CheckBox244.Tag = "生活その他3_行わず_A,varchar"
        Me.CheckBox244.Text = "Ａ"
        Me.CheckBox244.UseVisualStyleBackColor = True
        '
        'Panel186
        '
        Me.Panel186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel186.Controls.Add(Me.TrnsTxt2_12a)
        Me.Panel186.Location = New System.Drawing.Point(220, 2)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(110, 71)
        Me.Panel186.TabIndex = 216
        '
        'TrnsTxt2_12a
        '
        Me.TrnsTxt2_12a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_12a._hasMaxHeight = False
        Me.TrnsTxt2_12a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_12a._ReadOnly = False
        Me.TrnsTxt2_12a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_12a.MaxLength = 32767
        Me.TrnsTxt2_12a.Name = "TrnsTxt2_12a"
        Me.TrnsTxt2_12a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_12a.TabIndex = 35
        Me.TrnsTxt2_12a.Tag = "生活その他3_使用器具,varchar"
        Me.TrnsTxt2_12a.入力行数 = 2
        Me.TrnsTxt2_12a.行数 = 2
        '
        'Panel185
        '
        Me.Panel185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel185.Controls.Add(Me.CheckBox239)
        Me.Panel185.Controls.Add(Me.CheckBox240)
        Me.Panel185.Controls.Add(Me.CheckBox241)
        Me.Panel185.Location = New System.Drawing.Point(132, 2)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(45, 71)
        Me.Panel185.TabIndex = 214
        '
        'CheckBox239
        '
        Me.CheckBox239.AutoSize = True
        Me.CheckBox239.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox239.Name = "CheckBox239"
        Me.CheckBox239.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox239.TabIndex = 2
        Me.CheckBox239.Tag = "生活その他3_全介助_C,varchar"
        Me.CheckBox239.Text = "Ｃ"
        Me.CheckBox239.UseVisualStyleBackColor = True
        '
        'CheckBox240
        '
        Me.CheckBox240.AutoSize = True
        Me.CheckBox240.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox240.Name = "CheckBox240"
        Me.CheckBox240.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox240.TabIndex = 1
        Me.CheckBox240.Tag = "生活その他3_全介助_B,varchar"
        Me.CheckBox240.Text = "Ｂ"
        Me.CheckBox240.UseVisualStyleBackColor = True
        '
        'CheckBox241
        '
        Me.CheckBox241.AutoSize = True
        Me.CheckBox241.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox241.Name = "CheckBox241"
        Me.CheckBox241.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox241.TabIndex = 0
        Me.CheckBox241.Tag = "生活その他3_全介助_A,varchar"
        Me.CheckBox241.Text = "Ａ"
        Me.CheckBox241.UseVisualStyleBackColor = True
        '
        'Panel184
        '
        Me.Panel184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel184.Controls.Add(Me.TrnsTxt2_12b)
        Me.Panel184.Location = New System.Drawing.Point(329, 2)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(139, 71)
        Me.Panel184.TabIndex = 217
        '
        'TrnsTxt2_12b
        '
        Me.TrnsTxt2_12b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_12b._hasMaxHeight = False
        Me.TrnsTxt2_12b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_12b._ReadOnly = False
        Me.TrnsTxt2_12b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_12b.MaxLength = 32767
        Me.TrnsTxt2_12b.Name = "TrnsTxt2_12b"
        Me.TrnsTxt2_12b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_12b.TabIndex = 36
        Me.TrnsTxt2_12b.Tag = "生活その他3_介護内容,varchar"
        Me.TrnsTxt2_12b.入力行数 = 2
        Me.TrnsTxt2_12b.行数 = 2
        '
        'Panel183
        '
        Me.Panel183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel183.Controls.Add(Me.CheckBox236)
        Me.Panel183.Controls.Add(Me.CheckBox237)
        Me.Panel183.Controls.Add(Me.CheckBox238)
        Me.Panel183.Location = New System.Drawing.Point(88, 2)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(45, 71)
        Me.Panel183.TabIndex = 213
        '
        'CheckBox236
        '
        Me.CheckBox236.AutoSize = True
        Me.CheckBox236.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox236.Name = "CheckBox236"
        Me.CheckBox236.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox236.TabIndex = 2
        Me.CheckBox236.Tag = "生活その他3_一部介助_C,varchar"
        Me.CheckBox236.Text = "Ｃ"
        Me.CheckBox236.UseVisualStyleBackColor = True
        '
        'CheckBox237
        '
        Me.CheckBox237.AutoSize = True
        Me.CheckBox237.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox237.Name = "CheckBox237"
        Me.CheckBox237.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox237.TabIndex = 1
        Me.CheckBox237.Tag = "生活その他3_一部介助_B,varchar"
        Me.CheckBox237.Text = "Ｂ"
        Me.CheckBox237.UseVisualStyleBackColor = True
        '
        'CheckBox238
        '
        Me.CheckBox238.AutoSize = True
        Me.CheckBox238.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox238.Name = "CheckBox238"
        Me.CheckBox238.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox238.TabIndex = 0
        Me.CheckBox238.Tag = "生活その他3_一部介助_A,varchar"
        Me.CheckBox238.Text = "Ａ"
        Me.CheckBox238.UseVisualStyleBackColor = True
        '
        'Panel182
        '
        Me.Panel182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel182.Controls.Add(Me.CheckBox233)
        Me.Panel182.Controls.Add(Me.CheckBox234)
        Me.Panel182.Controls.Add(Me.CheckBox235)
        Me.Panel182.Location = New System.Drawing.Point(44, 2)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(45, 71)
        Me.Panel182.TabIndex = 212
        '
        'CheckBox233
        '
        Me.CheckBox233.AutoSize = True
        Me.CheckBox233.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox233.Name = "CheckBox233"
        Me.CheckBox233.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox233.TabIndex = 2
        Me.CheckBox233.Tag = "生活その他3_見守り_C,varchar"
        Me.CheckBox233.Text = "Ｃ"
        Me.CheckBox233.UseVisualStyleBackColor = True
        '
        'CheckBox234
        '
        Me.CheckBox234.AutoSize = True
        Me.CheckBox234.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox234.Name = "CheckBox234"
        Me.CheckBox234.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox234.TabIndex = 1
        Me.CheckBox234.Tag = "生活その他3_見守り_B,varchar"
        Me.CheckBox234.Text = "Ｂ"
        Me.CheckBox234.UseVisualStyleBackColor = True
        '
        'CheckBox235
        '
        Me.CheckBox235.AutoSize = True
        Me.CheckBox235.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox235.Name = "CheckBox235"
        Me.CheckBox235.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox235.TabIndex = 0
        Me.CheckBox235.Tag = "生活その他3_見守り_A,varchar"
        Me.CheckBox235.Text = "Ａ"
        Me.CheckBox235.UseVisualStyleBackColor = True
        '
        'Panel181
        '
        Me.Panel181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel181.Controls.Add(Me.MyHistoryCombo18)
        Me.Panel181.Location = New System.Drawing.Point(467, 2)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(81, 71)
        Me.Panel181.TabIndex = 218
        '
        'MyHistoryCombo18
        '
        Me.MyHistoryCombo18._MyMax漢字文字数 = 4
        Me.MyHistoryCombo18._Myかな漢字モード = True
        Me.MyHistoryCombo18._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo18._Myツールチップ = Nothing
        Me.MyHistoryCombo18._Myデータ取得または設定 = ""
        Me.MyHistoryCombo18._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo18.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo18.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo18.Name = "MyHistoryCombo18"
        Me.MyHistoryCombo18.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo18.TabIndex = 14
        Me.MyHistoryCombo18.Tag = "生活その他3_到達時期,varchar,16"
        '
        'Panel179
        '
        Me.Panel179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel179.Controls.Add(Me.ComboBox17)
        Me.Panel179.Location = New System.Drawing.Point(547, 2)
        Me.Panel179.Name = "Panel179"
        Me.Panel179.Size = New System.Drawing.Size(50, 71)
        Me.Panel179.TabIndex = 219
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox17.TabIndex = 13
        Me.ComboBox17.Tag = "生活その他3_重点項目,varchar,2"
        '
        'PnlLines2_11
        '
        Me.PnlLines2_11.Controls.Add(Me.Panel190)
        Me.PnlLines2_11.Controls.Add(Me.Panel197)
        Me.PnlLines2_11.Controls.Add(Me.Panel196)
        Me.PnlLines2_11.Controls.Add(Me.Panel195)
        Me.PnlLines2_11.Controls.Add(Me.Panel194)
        Me.PnlLines2_11.Controls.Add(Me.Panel193)
        Me.PnlLines2_11.Controls.Add(Me.Panel192)
        Me.PnlLines2_11.Controls.Add(Me.Panel191)
        Me.PnlLines2_11.Controls.Add(Me.Panel189)
        Me.PnlLines2_11.Location = New System.Drawing.Point(10, 861)
        Me.PnlLines2_11.Name = "PnlLines2_11"
        Me.PnlLines2_11.Size = New System.Drawing.Size(600, 80)
        Me.PnlLines2_11.TabIndex = 240
        '
        'Panel190
        '
        Me.Panel190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel190.Controls.Add(Me.CheckBox245)
        Me.Panel190.Controls.Add(Me.CheckBox246)
        Me.Panel190.Controls.Add(Me.CheckBox247)
        Me.Panel190.Location = New System.Drawing.Point(0, 5)
        Me.Panel190.Name = "Panel190"
        Me.Panel190.Size = New System.Drawing.Size(45, 71)
        Me.Panel190.TabIndex = 201
        '
        'CheckBox245
        '
        Me.CheckBox245.AutoSize = True
        Me.CheckBox245.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox245.Name = "CheckBox245"
        Me.CheckBox245.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox245.TabIndex = 2
        Me.CheckBox245.Tag = "生活その他2_自立_C,varchar"
        Me.CheckBox245.Text = "Ｃ"
        Me.CheckBox245.UseVisualStyleBackColor = True
        '
        'CheckBox246
        '
        Me.CheckBox246.AutoSize = True
        Me.CheckBox246.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox246.Name = "CheckBox246"
        Me.CheckBox246.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox246.TabIndex = 1
        Me.CheckBox246.Tag = "生活その他2_自立_B,varchar"
        Me.CheckBox246.Text = "Ｂ"
        Me.CheckBox246.UseVisualStyleBackColor = True
        '
        'CheckBox247
        '
        Me.CheckBox247.AutoSize = True
        Me.CheckBox247.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox247.Name = "CheckBox247"
        Me.CheckBox247.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox247.TabIndex = 0
        Me.CheckBox247.Tag = "生活その他2_自立_A,varchar"
        Me.CheckBox247.Text = "Ａ"
        Me.CheckBox247.UseVisualStyleBackColor = True
        '
        'Panel197
        '
        Me.Panel197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel197.Controls.Add(Me.CheckBox257)
        Me.Panel197.Controls.Add(Me.CheckBox258)
        Me.Panel197.Controls.Add(Me.CheckBox259)
        Me.Panel197.Location = New System.Drawing.Point(176, 5)
        Me.Panel197.Name = "Panel197"
        Me.Panel197.Size = New System.Drawing.Size(45, 71)
        Me.Panel197.TabIndex = 205
        '
        'CheckBox257
        '
        Me.CheckBox257.AutoSize = True
        Me.CheckBox257.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox257.Name = "CheckBox257"
        Me.CheckBox257.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox257.TabIndex = 2
        Me.CheckBox257.Tag = "生活その他2_行わず_C,varchar"
        Me.CheckBox257.Text = "Ｃ"
        Me.CheckBox257.UseVisualStyleBackColor = True
        '
        'CheckBox258
        '
        Me.CheckBox258.AutoSize = True
        Me.CheckBox258.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox258.Name = "CheckBox258"
        Me.CheckBox258.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox258.TabIndex = 1
        Me.CheckBox258.Tag = "生活その他2_行わず_B,varchar"
        Me.CheckBox258.Text = "Ｂ"
        Me.CheckBox258.UseVisualStyleBackColor = True
        '
        'CheckBox259
        '
        Me.CheckBox259.AutoSize = True
        Me.CheckBox259.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox259.Name = "CheckBox259"
        Me.CheckBox259.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox259.TabIndex = 0
        Me.CheckBox259.Tag = "生活その他2_行わず_A,varchar"
        Me.CheckBox259.Text = "Ａ"
        Me.CheckBox259.UseVisualStyleBackColor = True
        '
        'Panel196
        '
        Me.Panel196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel196.Controls.Add(Me.TrnsTxt2_11a)
        Me.Panel196.Location = New System.Drawing.Point(220, 5)
        Me.Panel196.Name = "Panel196"
        Me.Panel196.Size = New System.Drawing.Size(110, 71)
        Me.Panel196.TabIndex = 206
        '
        'TrnsTxt2_11a
        '
        Me.TrnsTxt2_11a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_11a._hasMaxHeight = False
        Me.TrnsTxt2_11a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_11a._ReadOnly = False
        Me.TrnsTxt2_11a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_11a.MaxLength = 32767
        Me.TrnsTxt2_11a.Name = "TrnsTxt2_11a"
        Me.TrnsTxt2_11a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_11a.TabIndex = 35
        Me.TrnsTxt2_11a.Tag = "生活その他2_使用器具,varchar"
        Me.TrnsTxt2_11a.入力行数 = 2
        Me.TrnsTxt2_11a.行数 = 2
        '
        'Panel195
        '
        Me.Panel195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel195.Controls.Add(Me.CheckBox254)
        Me.Panel195.Controls.Add(Me.CheckBox255)
        Me.Panel195.Controls.Add(Me.CheckBox256)
        Me.Panel195.Location = New System.Drawing.Point(132, 5)
        Me.Panel195.Name = "Panel195"
        Me.Panel195.Size = New System.Drawing.Size(45, 71)
        Me.Panel195.TabIndex = 204
        '
        'CheckBox254
        '
        Me.CheckBox254.AutoSize = True
        Me.CheckBox254.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox254.Name = "CheckBox254"
        Me.CheckBox254.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox254.TabIndex = 2
        Me.CheckBox254.Tag = "生活その他2_全介助_C,varchar"
        Me.CheckBox254.Text = "Ｃ"
        Me.CheckBox254.UseVisualStyleBackColor = True
        '
        'CheckBox255
        '
        Me.CheckBox255.AutoSize = True
        Me.CheckBox255.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox255.Name = "CheckBox255"
        Me.CheckBox255.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox255.TabIndex = 1
        Me.CheckBox255.Tag = "生活その他2_全介助_B,varchar"
        Me.CheckBox255.Text = "Ｂ"
        Me.CheckBox255.UseVisualStyleBackColor = True
        '
        'CheckBox256
        '
        Me.CheckBox256.AutoSize = True
        Me.CheckBox256.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox256.Name = "CheckBox256"
        Me.CheckBox256.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox256.TabIndex = 0
        Me.CheckBox256.Tag = "生活その他2_全介助_A,varchar"
        Me.CheckBox256.Text = "Ａ"
        Me.CheckBox256.UseVisualStyleBackColor = True
        '
        'Panel194
        '
        Me.Panel194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel194.Controls.Add(Me.TrnsTxt2_11b)
        Me.Panel194.Location = New System.Drawing.Point(329, 5)
        Me.Panel194.Name = "Panel194"
        Me.Panel194.Size = New System.Drawing.Size(139, 71)
        Me.Panel194.TabIndex = 207
        '
        'TrnsTxt2_11b
        '
        Me.TrnsTxt2_11b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_11b._hasMaxHeight = False
        Me.TrnsTxt2_11b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_11b._ReadOnly = False
        Me.TrnsTxt2_11b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_11b.MaxLength = 32767
        Me.TrnsTxt2_11b.Name = "TrnsTxt2_11b"
        Me.TrnsTxt2_11b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_11b.TabIndex = 36
        Me.TrnsTxt2_11b.Tag = "生活その他2_介護内容,varchar"
        Me.TrnsTxt2_11b.入力行数 = 2
        Me.TrnsTxt2_11b.行数 = 2
        '
        'Panel193
        '
        Me.Panel193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel193.Controls.Add(Me.CheckBox251)
        Me.Panel193.Controls.Add(Me.CheckBox252)
        Me.Panel193.Controls.Add(Me.CheckBox253)
        Me.Panel193.Location = New System.Drawing.Point(88, 5)
        Me.Panel193.Name = "Panel193"
        Me.Panel193.Size = New System.Drawing.Size(45, 71)
        Me.Panel193.TabIndex = 203
        '
        'CheckBox251
        '
        Me.CheckBox251.AutoSize = True
        Me.CheckBox251.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox251.Name = "CheckBox251"
        Me.CheckBox251.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox251.TabIndex = 2
        Me.CheckBox251.Tag = "生活その他2_一部介助_C,varchar"
        Me.CheckBox251.Text = "Ｃ"
        Me.CheckBox251.UseVisualStyleBackColor = True
        '
        'CheckBox252
        '
        Me.CheckBox252.AutoSize = True
        Me.CheckBox252.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox252.Name = "CheckBox252"
        Me.CheckBox252.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox252.TabIndex = 1
        Me.CheckBox252.Tag = "生活その他2_一部介助_B,varchar"
        Me.CheckBox252.Text = "Ｂ"
        Me.CheckBox252.UseVisualStyleBackColor = True
        '
        'CheckBox253
        '
        Me.CheckBox253.AutoSize = True
        Me.CheckBox253.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox253.Name = "CheckBox253"
        Me.CheckBox253.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox253.TabIndex = 0
        Me.CheckBox253.Tag = "生活その他2_一部介助_A,varchar"
        Me.CheckBox253.Text = "Ａ"
        Me.CheckBox253.UseVisualStyleBackColor = True
        '
        'Panel192
        '
        Me.Panel192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel192.Controls.Add(Me.CheckBox248)
        Me.Panel192.Controls.Add(Me.CheckBox249)
        Me.Panel192.Controls.Add(Me.CheckBox250)
        Me.Panel192.Location = New System.Drawing.Point(44, 5)
        Me.Panel192.Name = "Panel192"
        Me.Panel192.Size = New System.Drawing.Size(45, 71)
        Me.Panel192.TabIndex = 202
        '
        'CheckBox248
        '
        Me.CheckBox248.AutoSize = True
        Me.CheckBox248.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox248.Name = "CheckBox248"
        Me.CheckBox248.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox248.TabIndex = 2
        Me.CheckBox248.Tag = "生活その他2_見守り_C,varchar"
        Me.CheckBox248.Text = "Ｃ"
        Me.CheckBox248.UseVisualStyleBackColor = True
        '
        'CheckBox249
        '
        Me.CheckBox249.AutoSize = True
        Me.CheckBox249.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox249.Name = "CheckBox249"
        Me.CheckBox249.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox249.TabIndex = 1
        Me.CheckBox249.Tag = "生活その他2_見守り_B,varchar"
        Me.CheckBox249.Text = "Ｂ"
    End Sub

End Class
