Partial Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'CheckBox249
        '
        Me.CheckBox249.UseVisualStyleBackColor = True
        '
        'CheckBox250
        '
        Me.CheckBox250.AutoSize = True
        Me.CheckBox250.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox250.Name = "CheckBox250"
        Me.CheckBox250.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox250.TabIndex = 0
        Me.CheckBox250.Tag = "生活その他2_見守り_A,varchar"
        Me.CheckBox250.Text = "Ａ"
        Me.CheckBox250.UseVisualStyleBackColor = True
        '
        'Panel191
        '
        Me.Panel191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel191.Controls.Add(Me.MyHistoryCombo19)
        Me.Panel191.Location = New System.Drawing.Point(467, 5)
        Me.Panel191.Name = "Panel191"
        Me.Panel191.Size = New System.Drawing.Size(81, 71)
        Me.Panel191.TabIndex = 208
        '
        'MyHistoryCombo19
        '
        Me.MyHistoryCombo19._MyMax漢字文字数 = 4
        Me.MyHistoryCombo19._Myかな漢字モード = True
        Me.MyHistoryCombo19._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo19._Myツールチップ = Nothing
        Me.MyHistoryCombo19._Myデータ取得または設定 = ""
        Me.MyHistoryCombo19._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo19.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo19.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo19.Name = "MyHistoryCombo19"
        Me.MyHistoryCombo19.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo19.TabIndex = 14
        Me.MyHistoryCombo19.Tag = "生活その他2_到達時期,varchar,16"
        '
        'Panel189
        '
        Me.Panel189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel189.Controls.Add(Me.ComboBox18)
        Me.Panel189.Location = New System.Drawing.Point(547, 5)
        Me.Panel189.Name = "Panel189"
        Me.Panel189.Size = New System.Drawing.Size(50, 71)
        Me.Panel189.TabIndex = 209
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox18.TabIndex = 13
        Me.ComboBox18.Tag = "生活その他2_重点項目,varchar,2"
        '
        'PnlLines2_8
        '
        Me.PnlLines2_8.Controls.Add(Me.Panel139)
        Me.PnlLines2_8.Controls.Add(Me.Panel146)
        Me.PnlLines2_8.Controls.Add(Me.Panel145)
        Me.PnlLines2_8.Controls.Add(Me.Panel144)
        Me.PnlLines2_8.Controls.Add(Me.Panel143)
        Me.PnlLines2_8.Controls.Add(Me.Panel138)
        Me.PnlLines2_8.Controls.Add(Me.Panel142)
        Me.PnlLines2_8.Controls.Add(Me.Panel141)
        Me.PnlLines2_8.Controls.Add(Me.Panel140)
        Me.PnlLines2_8.Location = New System.Drawing.Point(5, 586)
        Me.PnlLines2_8.Name = "PnlLines2_8"
        Me.PnlLines2_8.Size = New System.Drawing.Size(611, 77)
        Me.PnlLines2_8.TabIndex = 238
        '
        'Panel139
        '
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel139.Controls.Add(Me.CheckBox167)
        Me.Panel139.Controls.Add(Me.CheckBox168)
        Me.Panel139.Controls.Add(Me.CheckBox169)
        Me.Panel139.Location = New System.Drawing.Point(0, 3)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(45, 71)
        Me.Panel139.TabIndex = 171
        '
        'CheckBox167
        '
        Me.CheckBox167.AutoSize = True
        Me.CheckBox167.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox167.Name = "CheckBox167"
        Me.CheckBox167.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox167.TabIndex = 2
        Me.CheckBox167.Tag = "家事_自立_C,varchar"
        Me.CheckBox167.Text = "Ｃ"
        Me.CheckBox167.UseVisualStyleBackColor = True
        '
        'CheckBox168
        '
        Me.CheckBox168.AutoSize = True
        Me.CheckBox168.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox168.Name = "CheckBox168"
        Me.CheckBox168.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox168.TabIndex = 1
        Me.CheckBox168.Tag = "家事_自立_B,varchar"
        Me.CheckBox168.Text = "Ｂ"
        Me.CheckBox168.UseVisualStyleBackColor = True
        '
        'CheckBox169
        '
        Me.CheckBox169.AutoSize = True
        Me.CheckBox169.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox169.Name = "CheckBox169"
        Me.CheckBox169.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox169.TabIndex = 0
        Me.CheckBox169.Tag = "家事_自立_A,varchar"
        Me.CheckBox169.Text = "Ａ"
        Me.CheckBox169.UseVisualStyleBackColor = True
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.CheckBox179)
        Me.Panel146.Controls.Add(Me.CheckBox180)
        Me.Panel146.Controls.Add(Me.CheckBox181)
        Me.Panel146.Location = New System.Drawing.Point(176, 3)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(45, 71)
        Me.Panel146.TabIndex = 175
        '
        'CheckBox179
        '
        Me.CheckBox179.AutoSize = True
        Me.CheckBox179.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox179.Name = "CheckBox179"
        Me.CheckBox179.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox179.TabIndex = 2
        Me.CheckBox179.Tag = "家事_行わず_C,varchar"
        Me.CheckBox179.Text = "Ｃ"
        Me.CheckBox179.UseVisualStyleBackColor = True
        '
        'CheckBox180
        '
        Me.CheckBox180.AutoSize = True
        Me.CheckBox180.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox180.Name = "CheckBox180"
        Me.CheckBox180.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox180.TabIndex = 1
        Me.CheckBox180.Tag = "家事_行わず_B,varchar"
        Me.CheckBox180.Text = "Ｂ"
        Me.CheckBox180.UseVisualStyleBackColor = True
        '
        'CheckBox181
        '
        Me.CheckBox181.AutoSize = True
        Me.CheckBox181.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox181.Name = "CheckBox181"
        Me.CheckBox181.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox181.TabIndex = 0
        Me.CheckBox181.Tag = "家事_行わず_A,varchar"
        Me.CheckBox181.Text = "Ａ"
        Me.CheckBox181.UseVisualStyleBackColor = True
        '
        'Panel145
        '
        Me.Panel145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel145.Controls.Add(Me.TrnsTxt2_8a)
        Me.Panel145.Location = New System.Drawing.Point(220, 3)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(110, 71)
        Me.Panel145.TabIndex = 176
        '
        'TrnsTxt2_8a
        '
        Me.TrnsTxt2_8a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_8a._hasMaxHeight = False
        Me.TrnsTxt2_8a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_8a._ReadOnly = False
        Me.TrnsTxt2_8a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_8a.MaxLength = 32767
        Me.TrnsTxt2_8a.Name = "TrnsTxt2_8a"
        Me.TrnsTxt2_8a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_8a.TabIndex = 35
        Me.TrnsTxt2_8a.Tag = "家事_使用器具,varchar"
        Me.TrnsTxt2_8a.入力行数 = 2
        Me.TrnsTxt2_8a.行数 = 2
        '
        'Panel144
        '
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel144.Controls.Add(Me.CheckBox176)
        Me.Panel144.Controls.Add(Me.CheckBox177)
        Me.Panel144.Controls.Add(Me.CheckBox178)
        Me.Panel144.Location = New System.Drawing.Point(132, 3)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(45, 71)
        Me.Panel144.TabIndex = 174
        '
        'CheckBox176
        '
        Me.CheckBox176.AutoSize = True
        Me.CheckBox176.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox176.Name = "CheckBox176"
        Me.CheckBox176.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox176.TabIndex = 2
        Me.CheckBox176.Tag = "家事_全介助_C,varchar"
        Me.CheckBox176.Text = "Ｃ"
        Me.CheckBox176.UseVisualStyleBackColor = True
        '
        'CheckBox177
        '
        Me.CheckBox177.AutoSize = True
        Me.CheckBox177.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox177.Name = "CheckBox177"
        Me.CheckBox177.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox177.TabIndex = 1
        Me.CheckBox177.Tag = "家事_全介助_B,varchar"
        Me.CheckBox177.Text = "Ｂ"
        Me.CheckBox177.UseVisualStyleBackColor = True
        '
        'CheckBox178
        '
        Me.CheckBox178.AutoSize = True
        Me.CheckBox178.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox178.Name = "CheckBox178"
        Me.CheckBox178.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox178.TabIndex = 0
        Me.CheckBox178.Tag = "家事_全介助_A,varchar"
        Me.CheckBox178.Text = "Ａ"
        Me.CheckBox178.UseVisualStyleBackColor = True
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.TrnsTxt2_8b)
        Me.Panel143.Location = New System.Drawing.Point(329, 3)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(139, 71)
        Me.Panel143.TabIndex = 177
        '
        'TrnsTxt2_8b
        '
        Me.TrnsTxt2_8b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_8b._hasMaxHeight = False
        Me.TrnsTxt2_8b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_8b._ReadOnly = False
        Me.TrnsTxt2_8b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_8b.MaxLength = 32767
        Me.TrnsTxt2_8b.Name = "TrnsTxt2_8b"
        Me.TrnsTxt2_8b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_8b.TabIndex = 36
        Me.TrnsTxt2_8b.Tag = "家事_介護内容,varchar"
        Me.TrnsTxt2_8b.入力行数 = 2
        Me.TrnsTxt2_8b.行数 = 2
        '
        'Panel138
        '
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel138.Controls.Add(Me.ComboBox13)
        Me.Panel138.Location = New System.Drawing.Point(547, 3)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(50, 71)
        Me.Panel138.TabIndex = 179
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox13.TabIndex = 13
        Me.ComboBox13.Tag = "家事_重点項目,varchar,2"
        '
        'Panel142
        '
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.CheckBox173)
        Me.Panel142.Controls.Add(Me.CheckBox174)
        Me.Panel142.Controls.Add(Me.CheckBox175)
        Me.Panel142.Location = New System.Drawing.Point(88, 3)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(45, 71)
        Me.Panel142.TabIndex = 173
        '
        'CheckBox173
        '
        Me.CheckBox173.AutoSize = True
        Me.CheckBox173.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox173.Name = "CheckBox173"
        Me.CheckBox173.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox173.TabIndex = 2
        Me.CheckBox173.Tag = "家事_一部介助_C,varchar"
        Me.CheckBox173.Text = "Ｃ"
        Me.CheckBox173.UseVisualStyleBackColor = True
        '
        'CheckBox174
        '
        Me.CheckBox174.AutoSize = True
        Me.CheckBox174.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox174.Name = "CheckBox174"
        Me.CheckBox174.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox174.TabIndex = 1
        Me.CheckBox174.Tag = "家事_一部介助_B,varchar"
        Me.CheckBox174.Text = "Ｂ"
        Me.CheckBox174.UseVisualStyleBackColor = True
        '
        'CheckBox175
        '
        Me.CheckBox175.AutoSize = True
        Me.CheckBox175.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox175.Name = "CheckBox175"
        Me.CheckBox175.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox175.TabIndex = 0
        Me.CheckBox175.Tag = "家事_一部介助_A,varchar"
        Me.CheckBox175.Text = "Ａ"
        Me.CheckBox175.UseVisualStyleBackColor = True
        '
        'Panel141
        '
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.CheckBox170)
        Me.Panel141.Controls.Add(Me.CheckBox171)
        Me.Panel141.Controls.Add(Me.CheckBox172)
        Me.Panel141.Location = New System.Drawing.Point(44, 3)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(45, 71)
        Me.Panel141.TabIndex = 172
        '
        'CheckBox170
        '
        Me.CheckBox170.AutoSize = True
        Me.CheckBox170.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox170.Name = "CheckBox170"
        Me.CheckBox170.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox170.TabIndex = 2
        Me.CheckBox170.Tag = "家事_見守り_C,varchar"
        Me.CheckBox170.Text = "Ｃ"
        Me.CheckBox170.UseVisualStyleBackColor = True
        '
        'CheckBox171
        '
        Me.CheckBox171.AutoSize = True
        Me.CheckBox171.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox171.Name = "CheckBox171"
        Me.CheckBox171.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox171.TabIndex = 1
        Me.CheckBox171.Tag = "家事_見守り_B,varchar"
        Me.CheckBox171.Text = "Ｂ"
        Me.CheckBox171.UseVisualStyleBackColor = True
        '
        'CheckBox172
        '
        Me.CheckBox172.AutoSize = True
        Me.CheckBox172.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox172.Name = "CheckBox172"
        Me.CheckBox172.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox172.TabIndex = 0
        Me.CheckBox172.Tag = "家事_見守り_A,varchar"
        Me.CheckBox172.Text = "Ａ"
        Me.CheckBox172.UseVisualStyleBackColor = True
        '
        'Panel140
        '
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.MyHistoryCombo14)
        Me.Panel140.Location = New System.Drawing.Point(467, 3)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(81, 71)
        Me.Panel140.TabIndex = 178
        '
        'MyHistoryCombo14
        '
        Me.MyHistoryCombo14._MyMax漢字文字数 = 4
        Me.MyHistoryCombo14._Myかな漢字モード = True
        Me.MyHistoryCombo14._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo14._Myツールチップ = Nothing
        Me.MyHistoryCombo14._Myデータ取得または設定 = ""
        Me.MyHistoryCombo14._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo14.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo14.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo14.Name = "MyHistoryCombo14"
        Me.MyHistoryCombo14.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo14.TabIndex = 14
        Me.MyHistoryCombo14.Tag = "家事_到達時期,varchar,16"
        '
        'PnlLines2_10
        '
        Me.PnlLines2_10.Controls.Add(Me.Panel200)
        Me.PnlLines2_10.Controls.Add(Me.Panel206)
        Me.PnlLines2_10.Controls.Add(Me.Panel205)
        Me.PnlLines2_10.Controls.Add(Me.Panel204)
        Me.PnlLines2_10.Controls.Add(Me.Panel203)
        Me.PnlLines2_10.Controls.Add(Me.Panel202)
        Me.PnlLines2_10.Controls.Add(Me.Panel199)
        Me.PnlLines2_10.Controls.Add(Me.Panel201)
        Me.PnlLines2_10.Controls.Add(Me.Panel177)
        Me.PnlLines2_10.Location = New System.Drawing.Point(7, 764)
        Me.PnlLines2_10.Name = "PnlLines2_10"
        Me.PnlLines2_10.Size = New System.Drawing.Size(603, 84)
        Me.PnlLines2_10.TabIndex = 239
        '
        'Panel200
        '
        Me.Panel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel200.Controls.Add(Me.CheckBox260)
        Me.Panel200.Controls.Add(Me.CheckBox261)
        Me.Panel200.Controls.Add(Me.CheckBox262)
        Me.Panel200.Location = New System.Drawing.Point(0, 4)
        Me.Panel200.Name = "Panel200"
        Me.Panel200.Size = New System.Drawing.Size(45, 71)
        Me.Panel200.TabIndex = 192
        '
        'CheckBox260
        '
        Me.CheckBox260.AutoSize = True
        Me.CheckBox260.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox260.Name = "CheckBox260"
        Me.CheckBox260.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox260.TabIndex = 2
        Me.CheckBox260.Tag = "生活その他1_自立_C,varchar"
        Me.CheckBox260.Text = "Ｃ"
        Me.CheckBox260.UseVisualStyleBackColor = True
        '
        'CheckBox261
        '
        Me.CheckBox261.AutoSize = True
        Me.CheckBox261.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox261.Name = "CheckBox261"
        Me.CheckBox261.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox261.TabIndex = 1
        Me.CheckBox261.Tag = "生活その他1_自立_B,varchar"
        Me.CheckBox261.Text = "Ｂ"
        Me.CheckBox261.UseVisualStyleBackColor = True
        '
        'CheckBox262
        '
        Me.CheckBox262.AutoSize = True
        Me.CheckBox262.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox262.Name = "CheckBox262"
        Me.CheckBox262.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox262.TabIndex = 0
        Me.CheckBox262.Tag = "生活その他1_自立_A,varchar"
        Me.CheckBox262.Text = "Ａ"
        Me.CheckBox262.UseVisualStyleBackColor = True
        '
        'Panel206
        '
        Me.Panel206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel206.Controls.Add(Me.CheckBox269)
        Me.Panel206.Controls.Add(Me.CheckBox270)
        Me.Panel206.Controls.Add(Me.CheckBox271)
        Me.Panel206.Location = New System.Drawing.Point(176, 4)
        Me.Panel206.Name = "Panel206"
        Me.Panel206.Size = New System.Drawing.Size(45, 71)
        Me.Panel206.TabIndex = 195
        '
        'CheckBox269
        '
        Me.CheckBox269.AutoSize = True
        Me.CheckBox269.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox269.Name = "CheckBox269"
        Me.CheckBox269.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox269.TabIndex = 2
        Me.CheckBox269.Tag = "生活その他1_行わず_C,varchar"
        Me.CheckBox269.Text = "Ｃ"
        Me.CheckBox269.UseVisualStyleBackColor = True
        '
        'CheckBox270
        '
        Me.CheckBox270.AutoSize = True
        Me.CheckBox270.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox270.Name = "CheckBox270"
        Me.CheckBox270.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox270.TabIndex = 1
        Me.CheckBox270.Tag = "生活その他1_行わず_B,varchar"
        Me.CheckBox270.Text = "Ｂ"
        Me.CheckBox270.UseVisualStyleBackColor = True
        '
        'CheckBox271
        '
        Me.CheckBox271.AutoSize = True
        Me.CheckBox271.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox271.Name = "CheckBox271"
        Me.CheckBox271.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox271.TabIndex = 0
        Me.CheckBox271.Tag = "生活その他1_行わず_A,varchar"
        Me.CheckBox271.Text = "Ａ"
        Me.CheckBox271.UseVisualStyleBackColor = True
        '
        'Panel205
        '
        Me.Panel205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel205.Controls.Add(Me.TrnsTxt2_10a)
        Me.Panel205.Location = New System.Drawing.Point(220, 4)
        Me.Panel205.Name = "Panel205"
        Me.Panel205.Size = New System.Drawing.Size(110, 71)
        Me.Panel205.TabIndex = 196
        '
        'TrnsTxt2_10a
        '
        Me.TrnsTxt2_10a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_10a._hasMaxHeight = False
        Me.TrnsTxt2_10a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_10a._ReadOnly = False
        Me.TrnsTxt2_10a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_10a.MaxLength = 32767
        Me.TrnsTxt2_10a.Name = "TrnsTxt2_10a"
        Me.TrnsTxt2_10a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_10a.TabIndex = 35
        Me.TrnsTxt2_10a.Tag = "生活その他1_使用器具,varchar"
        Me.TrnsTxt2_10a.入力行数 = 2
        Me.TrnsTxt2_10a.行数 = 2
        '
        'Panel204
        '
        Me.Panel204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel204.Controls.Add(Me.CheckBox266)
        Me.Panel204.Controls.Add(Me.CheckBox267)
        Me.Panel204.Controls.Add(Me.CheckBox268)
        Me.Panel204.Location = New System.Drawing.Point(132, 4)
        Me.Panel204.Name = "Panel204"
        Me.Panel204.Size = New System.Drawing.Size(45, 71)
        Me.Panel204.TabIndex = 194
        '
        'CheckBox266
        '
        Me.CheckBox266.AutoSize = True
        Me.CheckBox266.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox266.Name = "CheckBox266"
        Me.CheckBox266.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox266.TabIndex = 2
        Me.CheckBox266.Tag = "生活その他1_全介助_C,varchar"
        Me.CheckBox266.Text = "Ｃ"
        Me.CheckBox266.UseVisualStyleBackColor = True
        '
        'CheckBox267
        '
        Me.CheckBox267.AutoSize = True
        Me.CheckBox267.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox267.Name = "CheckBox267"
        Me.CheckBox267.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox267.TabIndex = 1
        Me.CheckBox267.Tag = "生活その他1_全介助_B,varchar"
        Me.CheckBox267.Text = "Ｂ"
        Me.CheckBox267.UseVisualStyleBackColor = True
        '
        'CheckBox268
        '
        Me.CheckBox268.AutoSize = True
        Me.CheckBox268.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox268.Name = "CheckBox268"
        Me.CheckBox268.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox268.TabIndex = 0
        Me.CheckBox268.Tag = "生活その他1_全介助_A,varchar"
        Me.CheckBox268.Text = "Ａ"
        Me.CheckBox268.UseVisualStyleBackColor = True
        '
        'Panel203
        '
        Me.Panel203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel203.Controls.Add(Me.TrnsTxt2_10b)
        Me.Panel203.Location = New System.Drawing.Point(329, 4)
        Me.Panel203.Name = "Panel203"
        Me.Panel203.Size = New System.Drawing.Size(139, 71)
        Me.Panel203.TabIndex = 197
        '
        'TrnsTxt2_10b
        '
        Me.TrnsTxt2_10b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_10b._hasMaxHeight = False
        Me.TrnsTxt2_10b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_10b._ReadOnly = False
        Me.TrnsTxt2_10b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_10b.MaxLength = 32767
        Me.TrnsTxt2_10b.Name = "TrnsTxt2_10b"
        Me.TrnsTxt2_10b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_10b.TabIndex = 36
        Me.TrnsTxt2_10b.Tag = "生活その他1_介護内容,varchar"
        Me.TrnsTxt2_10b.入力行数 = 2
        Me.TrnsTxt2_10b.行数 = 2
        '
        'Panel202
        '
        Me.Panel202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel202.Controls.Add(Me.CheckBox263)
        Me.Panel202.Controls.Add(Me.CheckBox264)
        Me.Panel202.Controls.Add(Me.CheckBox265)
        Me.Panel202.Location = New System.Drawing.Point(44, 4)
        Me.Panel202.Name = "Panel202"
        Me.Panel202.Size = New System.Drawing.Size(45, 71)
        Me.Panel202.TabIndex = 193
        '
        'CheckBox263
        '
        Me.CheckBox263.AutoSize = True
        Me.CheckBox263.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox263.Name = "CheckBox263"
        Me.CheckBox263.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox263.TabIndex = 2
        Me.CheckBox263.Tag = "生活その他1_見守り_C,varchar"
        Me.CheckBox263.Text = "Ｃ"
        Me.CheckBox263.UseVisualStyleBackColor = True
        '
        'CheckBox264
        '
        Me.CheckBox264.AutoSize = True
        Me.CheckBox264.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox264.Name = "CheckBox264"
        Me.CheckBox264.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox264.TabIndex = 1
        Me.CheckBox264.Tag = "生活その他1_見守り_B,varchar"
        Me.CheckBox264.Text = "Ｂ"
        Me.CheckBox264.UseVisualStyleBackColor = True
        '
        'CheckBox265
        '
        Me.CheckBox265.AutoSize = True
        Me.CheckBox265.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox265.Name = "CheckBox265"
        Me.CheckBox265.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox265.TabIndex = 0
        Me.CheckBox265.Tag = "生活その他1_見守り_A,varchar"
        Me.CheckBox265.Text = "Ａ"
        Me.CheckBox265.UseVisualStyleBackColor = True
        '
        'Panel199
        '
        Me.Panel199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel199.Controls.Add(Me.ComboBox19)
        Me.Panel199.Location = New System.Drawing.Point(547, 4)
        Me.Panel199.Name = "Panel199"
        Me.Panel199.Size = New System.Drawing.Size(50, 71)
        Me.Panel199.TabIndex = 199
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox19.TabIndex = 13
        Me.ComboBox19.Tag = "生活その他1_重点項目,varchar,2"
        '
        'Panel201
        '
        Me.Panel201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel201.Controls.Add(Me.MyHistoryCombo20)
        Me.Panel201.Location = New System.Drawing.Point(467, 4)
        Me.Panel201.Name = "Panel201"
        Me.Panel201.Size = New System.Drawing.Size(81, 71)
        Me.Panel201.TabIndex = 198
        '
        'MyHistoryCombo20
        '
        Me.MyHistoryCombo20._MyMax漢字文字数 = 4
        Me.MyHistoryCombo20._Myかな漢字モード = True
        Me.MyHistoryCombo20._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo20._Myツールチップ = Nothing
        Me.MyHistoryCombo20._Myデータ取得または設定 = ""
        Me.MyHistoryCombo20._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo20.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo20.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo20.Name = "MyHistoryCombo20"
        Me.MyHistoryCombo20.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo20.TabIndex = 14
        Me.MyHistoryCombo20.Tag = "生活その他1_到達時期,varchar,16"
        '
        'Panel177
        '
        Me.Panel177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel177.Controls.Add(Me.CheckBox227)
        Me.Panel177.Controls.Add(Me.CheckBox228)
        Me.Panel177.Controls.Add(Me.CheckBox229)
        Me.Panel177.Location = New System.Drawing.Point(88, 4)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(45, 71)
        Me.Panel177.TabIndex = 221
        '
        'CheckBox227
        '
        Me.CheckBox227.AutoSize = True
        Me.CheckBox227.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox227.Name = "CheckBox227"
        Me.CheckBox227.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox227.TabIndex = 2
        Me.CheckBox227.Tag = "生活その他1_一部介助_C,varchar"
        Me.CheckBox227.Text = "Ｃ"
        Me.CheckBox227.UseVisualStyleBackColor = True
        '
        'CheckBox228
        '
        Me.CheckBox228.AutoSize = True
        Me.CheckBox228.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox228.Name = "CheckBox228"
        Me.CheckBox228.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox228.TabIndex = 1
        Me.CheckBox228.Tag = "生活その他1_一部介助_B,varchar"
        Me.CheckBox228.Text = "Ｂ"
        Me.CheckBox228.UseVisualStyleBackColor = True
        '
        'CheckBox229
        '
        Me.CheckBox229.AutoSize = True
        Me.CheckBox229.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox229.Name = "CheckBox229"
        Me.CheckBox229.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox229.TabIndex = 0
        Me.CheckBox229.Tag = "生活その他1_一部介助_A,varchar"
        Me.CheckBox229.Text = "Ａ"
        Me.CheckBox229.UseVisualStyleBackColor = True
        '
        'PnlLines2_7
        '
        Me.PnlLines2_7.Controls.Add(Me.Panel149)
        Me.PnlLines2_7.Controls.Add(Me.Panel156)
        Me.PnlLines2_7.Controls.Add(Me.Panel155)
        Me.PnlLines2_7.Controls.Add(Me.Panel154)
        Me.PnlLines2_7.Controls.Add(Me.Panel153)
        Me.PnlLines2_7.Controls.Add(Me.Panel152)
        Me.PnlLines2_7.Controls.Add(Me.Panel151)
        Me.PnlLines2_7.Controls.Add(Me.Panel150)
        Me.PnlLines2_7.Controls.Add(Me.Panel148)
        Me.PnlLines2_7.Location = New System.Drawing.Point(4, 503)
        Me.PnlLines2_7.Name = "PnlLines2_7"
        Me.PnlLines2_7.Size = New System.Drawing.Size(602, 77)
        Me.PnlLines2_7.TabIndex = 238
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.CheckBox182)
        Me.Panel149.Controls.Add(Me.CheckBox183)
        Me.Panel149.Controls.Add(Me.CheckBox184)
        Me.Panel149.Location = New System.Drawing.Point(0, 3)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(45, 71)
        Me.Panel149.TabIndex = 161
        '
        'CheckBox182
        '
        Me.CheckBox182.AutoSize = True
        Me.CheckBox182.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox182.Name = "CheckBox182"
        Me.CheckBox182.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox182.TabIndex = 2
        Me.CheckBox182.Tag = "コミュニケーション_自立_C,varchar"
        Me.CheckBox182.Text = "Ｃ"
        Me.CheckBox182.UseVisualStyleBackColor = True
        '
        'CheckBox183
        '
        Me.CheckBox183.AutoSize = True
        Me.CheckBox183.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox183.Name = "CheckBox183"
        Me.CheckBox183.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox183.TabIndex = 1
        Me.CheckBox183.Tag = "コミュニケーション_自立_B,varchar"
        Me.CheckBox183.Text = "Ｂ"
        Me.CheckBox183.UseVisualStyleBackColor = True
        '
        'CheckBox184
        '
        Me.CheckBox184.AutoSize = True
        Me.CheckBox184.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox184.Name = "CheckBox184"
        Me.CheckBox184.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox184.TabIndex = 0
        Me.CheckBox184.Tag = "コミュニケーション_自立_A,varchar"
        Me.CheckBox184.Text = "Ａ"
        Me.CheckBox184.UseVisualStyleBackColor = True
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.CheckBox194)
        Me.Panel156.Controls.Add(Me.CheckBox195)
        Me.Panel156.Controls.Add(Me.CheckBox196)
        Me.Panel156.Location = New System.Drawing.Point(176, 3)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(45, 71)
        Me.Panel156.TabIndex = 165
        '
        'CheckBox194
        '
        Me.CheckBox194.AutoSize = True
        Me.CheckBox194.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox194.Name = "CheckBox194"
        Me.CheckBox194.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox194.TabIndex = 2
        Me.CheckBox194.Tag = "コミュニケーション_行わず_C,varchar"
        Me.CheckBox194.Text = "Ｃ"
        Me.CheckBox194.UseVisualStyleBackColor = True
        '
        'CheckBox195
        '
        Me.CheckBox195.AutoSize = True
        Me.CheckBox195.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox195.Name = "CheckBox195"
        Me.CheckBox195.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox195.TabIndex = 1
        Me.CheckBox195.Tag = "コミュニケーション_行わず_B,varchar"
        Me.CheckBox195.Text = "Ｂ"
        Me.CheckBox195.UseVisualStyleBackColor = True
        '
        'CheckBox196
        '
        Me.CheckBox196.AutoSize = True
        Me.CheckBox196.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox196.Name = "CheckBox196"
        Me.CheckBox196.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox196.TabIndex = 0
        Me.CheckBox196.Tag = "コミュニケーション_行わず_A,varchar"
        Me.CheckBox196.Text = "Ａ"
        Me.CheckBox196.UseVisualStyleBackColor = True
        '
        'Panel155
        '
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.TrnsTxt2_7a)
        Me.Panel155.Location = New System.Drawing.Point(220, 3)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(110, 71)
        Me.Panel155.TabIndex = 166
        '
        'TrnsTxt2_7a
        '
        Me.TrnsTxt2_7a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_7a._hasMaxHeight = False
        Me.TrnsTxt2_7a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_7a._ReadOnly = False
        Me.TrnsTxt2_7a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_7a.MaxLength = 32767
        Me.TrnsTxt2_7a.Name = "TrnsTxt2_7a"
        Me.TrnsTxt2_7a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt2_7a.TabIndex = 35
        Me.TrnsTxt2_7a.Tag = "コミュニケーション_使用器具,varchar"
        Me.TrnsTxt2_7a.入力行数 = 2
        Me.TrnsTxt2_7a.行数 = 2
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.CheckBox191)
        Me.Panel154.Controls.Add(Me.CheckBox192)
        Me.Panel154.Controls.Add(Me.CheckBox193)
        Me.Panel154.Location = New System.Drawing.Point(132, 3)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(45, 71)
        Me.Panel154.TabIndex = 164
        '
        'CheckBox191
        '
        Me.CheckBox191.AutoSize = True
        Me.CheckBox191.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox191.Name = "CheckBox191"
        Me.CheckBox191.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox191.TabIndex = 2
        Me.CheckBox191.Tag = "コミュニケーション_全介助_C,varchar"
        Me.CheckBox191.Text = "Ｃ"
        Me.CheckBox191.UseVisualStyleBackColor = True
        '
        'CheckBox192
        '
        Me.CheckBox192.AutoSize = True
        Me.CheckBox192.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox192.Name = "CheckBox192"
        Me.CheckBox192.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox192.TabIndex = 1
        Me.CheckBox192.Tag = "コミュニケーション_全介助_B,varchar"
        Me.CheckBox192.Text = "Ｂ"
        Me.CheckBox192.UseVisualStyleBackColor = True
        '
        'CheckBox193
        '
        Me.CheckBox193.AutoSize = True
        Me.CheckBox193.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox193.Name = "CheckBox193"
        Me.CheckBox193.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox193.TabIndex = 0
        Me.CheckBox193.Tag = "コミュニケーション_全介助_A,varchar"
        Me.CheckBox193.Text = "Ａ"
        Me.CheckBox193.UseVisualStyleBackColor = True
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.TrnsTxt2_7b)
        Me.Panel153.Location = New System.Drawing.Point(329, 3)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(139, 71)
        Me.Panel153.TabIndex = 167
        '
        'TrnsTxt2_7b
        '
        Me.TrnsTxt2_7b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_7b._hasMaxHeight = False
        Me.TrnsTxt2_7b._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_7b._ReadOnly = False
        Me.TrnsTxt2_7b.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt2_7b.MaxLength = 32767
        Me.TrnsTxt2_7b.Name = "TrnsTxt2_7b"
        Me.TrnsTxt2_7b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt2_7b.TabIndex = 36
        Me.TrnsTxt2_7b.Tag = "コミュニケーション_介護内容,varchar"
        Me.TrnsTxt2_7b.入力行数 = 2
        Me.TrnsTxt2_7b.行数 = 2
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.CheckBox188)
        Me.Panel152.Controls.Add(Me.CheckBox189)
        Me.Panel152.Controls.Add(Me.CheckBox190)
        Me.Panel152.Location = New System.Drawing.Point(88, 3)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(45, 71)
        Me.Panel152.TabIndex = 163
        '
        'CheckBox188
        '
        Me.CheckBox188.AutoSize = True
        Me.CheckBox188.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox188.Name = "CheckBox188"
        Me.CheckBox188.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox188.TabIndex = 2
        Me.CheckBox188.Tag = "コミュニケーション_一部介助_C,varchar"
        Me.CheckBox188.Text = "Ｃ"
        Me.CheckBox188.UseVisualStyleBackColor = True
        '
        'CheckBox189
        '
        Me.CheckBox189.AutoSize = True
        Me.CheckBox189.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox189.Name = "CheckBox189"
        Me.CheckBox189.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox189.TabIndex = 1
        Me.CheckBox189.Tag = "コミュニケーション_一部介助_B,varchar"
        Me.CheckBox189.Text = "Ｂ"
        Me.CheckBox189.UseVisualStyleBackColor = True
        '
        'CheckBox190
        '
        Me.CheckBox190.AutoSize = True
        Me.CheckBox190.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox190.Name = "CheckBox190"
        Me.CheckBox190.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox190.TabIndex = 0
        Me.CheckBox190.Tag = "コミュニケーション_一部介助_A,varchar"
        Me.CheckBox190.Text = "Ａ"
        Me.CheckBox190.UseVisualStyleBackColor = True
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.CheckBox185)
        Me.Panel151.Controls.Add(Me.CheckBox186)
        Me.Panel151.Controls.Add(Me.CheckBox187)
        Me.Panel151.Location = New System.Drawing.Point(44, 3)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(45, 71)
        Me.Panel151.TabIndex = 162
        '
        'CheckBox185
        '
        Me.CheckBox185.AutoSize = True
        Me.CheckBox185.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox185.Name = "CheckBox185"
        Me.CheckBox185.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox185.TabIndex = 2
        Me.CheckBox185.Tag = "コミュニケーション_見守り_C,varchar"
        Me.CheckBox185.Text = "Ｃ"
        Me.CheckBox185.UseVisualStyleBackColor = True
        '
        'CheckBox186
        '
        Me.CheckBox186.AutoSize = True
        Me.CheckBox186.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox186.Name = "CheckBox186"
        Me.CheckBox186.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox186.TabIndex = 1
        Me.CheckBox186.Tag = "コミュニケーション_見守り_B,varchar"
        Me.CheckBox186.Text = "Ｂ"
        Me.CheckBox186.UseVisualStyleBackColor = True
        '
        'CheckBox187
        '
        Me.CheckBox187.AutoSize = True
        Me.CheckBox187.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox187.Name = "CheckBox187"
        Me.CheckBox187.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox187.TabIndex = 0
        Me.CheckBox187.Tag = "コミュニケーション_見守り_A,varchar"
        Me.CheckBox187.Text = "Ａ"
        Me.CheckBox187.UseVisualStyleBackColor = True
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.MyHistoryCombo15)
        Me.Panel150.Location = New System.Drawing.Point(467, 3)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(81, 71)
        Me.Panel150.TabIndex = 168
        '
        'MyHistoryCombo15
        '
        Me.MyHistoryCombo15._MyMax漢字文字数 = 4
        Me.MyHistoryCombo15._Myかな漢字モード = True
        Me.MyHistoryCombo15._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo15._Myツールチップ = Nothing
        Me.MyHistoryCombo15._Myデータ取得または設定 = ""
        Me.MyHistoryCombo15._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo15.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo15.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo15.Name = "MyHistoryCombo15"
        Me.MyHistoryCombo15.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo15.TabIndex = 14
        Me.MyHistoryCombo15.Tag = "コミュニケーション_到達時期,varchar,16"
        '
        'Panel148
        '
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel148.Controls.Add(Me.ComboBox14)
        Me.Panel148.Location = New System.Drawing.Point(547, 3)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(50, 71)
        Me.Panel148.TabIndex = 169
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox14.TabIndex = 13
        Me.ComboBox14.Tag = "コミュニケーション_重点項目,varchar,2"
        '
        'PnlLines2_9
        '
        Me.PnlLines2_9.Controls.Add(Me.Panel209)
        Me.PnlLines2_9.Controls.Add(Me.Panel216)
        Me.PnlLines2_9.Controls.Add(Me.Panel215)
        Me.PnlLines2_9.Controls.Add(Me.Panel214)
        Me.PnlLines2_9.Controls.Add(Me.Panel210)
        Me.PnlLines2_9.Controls.Add(Me.Panel213)
        Me.PnlLines2_9.Controls.Add(Me.Panel212)
        Me.PnlLines2_9.Controls.Add(Me.Panel211)
        Me.PnlLines2_9.Controls.Add(Me.Panel208)
        Me.PnlLines2_9.Location = New System.Drawing.Point(5, 668)
        Me.PnlLines2_9.Name = "PnlLines2_9"
        Me.PnlLines2_9.Size = New System.Drawing.Size(602, 80)
        Me.PnlLines2_9.TabIndex = 238
        '
        'Panel209
        '
        Me.Panel209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel209.Controls.Add(Me.CheckBox272)
        Me.Panel209.Controls.Add(Me.CheckBox273)
        Me.Panel209.Controls.Add(Me.CheckBox274)
        Me.Panel209.Location = New System.Drawing.Point(0, 4)
        Me.Panel209.Name = "Panel209"
        Me.Panel209.Size = New System.Drawing.Size(45, 71)
        Me.Panel209.TabIndex = 182
        '
        'CheckBox272
        '
        Me.CheckBox272.AutoSize = True
        Me.CheckBox272.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox272.Name = "CheckBox272"
        Me.CheckBox272.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox272.TabIndex = 2
        Me.CheckBox272.Tag = "外出_自立_C,varchar"
        Me.CheckBox272.Text = "Ｃ"
        Me.CheckBox272.UseVisualStyleBackColor = True
        '
        'CheckBox273
        '
        Me.CheckBox273.AutoSize = True
        Me.CheckBox273.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox273.Name = "CheckBox273"
        Me.CheckBox273.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox273.TabIndex = 1
        Me.CheckBox273.Tag = "外出_自立_B,varchar"
        Me.CheckBox273.Text = "Ｂ"
        Me.CheckBox273.UseVisualStyleBackColor = True
        '
        'CheckBox274
        '
        Me.CheckBox274.AutoSize = True
        Me.CheckBox274.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox274.Name = "CheckBox274"
        Me.CheckBox274.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox274.TabIndex = 0
        Me.CheckBox274.Tag = "外出_自立_A,varchar"
        Me.CheckBox274.Text = "Ａ"
        Me.CheckBox274.UseVisualStyleBackColor = True
        '
        'Panel216
        '
        Me.Panel216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel216.Controls.Add(Me.CheckBox284)
        Me.Panel216.Controls.Add(Me.CheckBox285)
        Me.Panel216.Controls.Add(Me.CheckBox286)
        Me.Panel216.Location = New System.Drawing.Point(176, 4)
        Me.Panel216.Name = "Panel216"
        Me.Panel216.Size = New System.Drawing.Size(45, 71)
        Me.Panel216.TabIndex = 186
        '
        'CheckBox284
        '
        Me.CheckBox284.AutoSize = True
        Me.CheckBox284.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox284.Name = "CheckBox284"
        Me.CheckBox284.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox284.TabIndex = 2
        Me.CheckBox284.Tag = "外出_行わず_C,varchar"
        Me.CheckBox284.Text = "Ｃ"
        Me.CheckBox284.UseVisualStyleBackColor = True
        '
        'CheckBox285
        '
        Me.CheckBox285.AutoSize = True
        Me.CheckBox285.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox285.Name = "CheckBox285"
        Me.CheckBox285.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox285.TabIndex = 1
        Me.CheckBox285.Tag = "外出_行わず_B,varchar"
        Me.CheckBox285.Text = "Ｂ"
        Me.CheckBox285.UseVisualStyleBackColor = True
        '
        'CheckBox286
        '
        Me.CheckBox286.AutoSize = True
        Me.CheckBox286.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox286.Name = "CheckBox286"
        Me.CheckBox286.Size = New System.Drawing.Size(33, 16)
        Me.CheckBox286.TabIndex = 0
        Me.CheckBox286.Tag = "外出_行わず_A,varchar"
        Me.CheckBox286.Text = "Ａ"
        Me.CheckBox286.UseVisualStyleBackColor = True
        '
        'Panel215
        '
        Me.Panel215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel215.Controls.Add(Me.TrnsTxt2_9a)
        Me.Panel215.Location = New System.Drawing.Point(220, 4)
        Me.Panel215.Name = "Panel215"
        Me.Panel215.Size = New System.Drawing.Size(110, 71)
        Me.Panel215.TabIndex = 187
        '
        'TrnsTxt2_9a
        '
        Me.TrnsTxt2_9a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt2_9a._hasMaxHeight = False
        Me.TrnsTxt2_9a._MyText = "１２３４５６７８９"
        Me.TrnsTxt2_9a._ReadOnly = False
    End Sub

End Class
