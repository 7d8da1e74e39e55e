Partial Class f主治医意見書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'RadioButton59
        '
        Me.RadioButton59.Text = "中"
        Me.RadioButton59.UseVisualStyleBackColor = False
        '
        'pnl_rb関節の痛み
        '
        Me.pnl_rb関節の痛み.Controls.Add(Me.RadioButton97)
        Me.pnl_rb関節の痛み.Controls.Add(Me.RadioButton98)
        Me.pnl_rb関節の痛み.Controls.Add(Me.RadioButton99)
        Me.pnl_rb関節の痛み.Location = New System.Drawing.Point(518, 225)
        Me.pnl_rb関節の痛み.Name = "pnl_rb関節の痛み"
        Me.pnl_rb関節の痛み.Size = New System.Drawing.Size(125, 21)
        Me.pnl_rb関節の痛み.TabIndex = 28
        '
        'RadioButton97
        '
        Me.RadioButton97.AutoSize = True
        Me.RadioButton97.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton97.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton97.Name = "RadioButton97"
        Me.RadioButton97.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton97.TabIndex = 53
        Me.RadioButton97.TabStop = True
        Me.RadioButton97.Tag = "身体状態_関節痛み_程度,varchar,10,重"
        Me.RadioButton97.Text = "重"
        Me.RadioButton97.UseVisualStyleBackColor = False
        '
        'RadioButton98
        '
        Me.RadioButton98.AutoSize = True
        Me.RadioButton98.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton98.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton98.Name = "RadioButton98"
        Me.RadioButton98.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton98.TabIndex = 51
        Me.RadioButton98.TabStop = True
        Me.RadioButton98.Tag = "身体状態_関節痛み_程度,varchar,10,軽"
        Me.RadioButton98.Text = "軽"
        Me.RadioButton98.UseVisualStyleBackColor = False
        '
        'RadioButton99
        '
        Me.RadioButton99.AutoSize = True
        Me.RadioButton99.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton99.Location = New System.Drawing.Point(45, 3)
        Me.RadioButton99.Name = "RadioButton99"
        Me.RadioButton99.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton99.TabIndex = 52
        Me.RadioButton99.TabStop = True
        Me.RadioButton99.Tag = "身体状態_関節痛み_程度,varchar,10,中"
        Me.RadioButton99.Text = "中"
        Me.RadioButton99.UseVisualStyleBackColor = False
        '
        'pnl_rb関節拘縮
        '
        Me.pnl_rb関節拘縮.Controls.Add(Me.RadioButton94)
        Me.pnl_rb関節拘縮.Controls.Add(Me.RadioButton95)
        Me.pnl_rb関節拘縮.Controls.Add(Me.RadioButton96)
        Me.pnl_rb関節拘縮.Location = New System.Drawing.Point(518, 194)
        Me.pnl_rb関節拘縮.Name = "pnl_rb関節拘縮"
        Me.pnl_rb関節拘縮.Size = New System.Drawing.Size(125, 21)
        Me.pnl_rb関節拘縮.TabIndex = 25
        '
        'RadioButton94
        '
        Me.RadioButton94.AutoSize = True
        Me.RadioButton94.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton94.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton94.Name = "RadioButton94"
        Me.RadioButton94.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton94.TabIndex = 53
        Me.RadioButton94.TabStop = True
        Me.RadioButton94.Tag = "身体状態_関節拘縮_程度,varchar,10,重"
        Me.RadioButton94.Text = "重"
        Me.RadioButton94.UseVisualStyleBackColor = False
        '
        'RadioButton95
        '
        Me.RadioButton95.AutoSize = True
        Me.RadioButton95.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton95.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton95.Name = "RadioButton95"
        Me.RadioButton95.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton95.TabIndex = 51
        Me.RadioButton95.TabStop = True
        Me.RadioButton95.Tag = "身体状態_関節拘縮_程度,varchar,10,軽"
        Me.RadioButton95.Text = "軽"
        Me.RadioButton95.UseVisualStyleBackColor = False
        '
        'RadioButton96
        '
        Me.RadioButton96.AutoSize = True
        Me.RadioButton96.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton96.Location = New System.Drawing.Point(45, 3)
        Me.RadioButton96.Name = "RadioButton96"
        Me.RadioButton96.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton96.TabIndex = 52
        Me.RadioButton96.TabStop = True
        Me.RadioButton96.Tag = "身体状態_関節拘縮_程度,varchar,10,中"
        Me.RadioButton96.Text = "中"
        Me.RadioButton96.UseVisualStyleBackColor = False
        '
        'chk関節痛
        '
        Me.chk関節痛.AutoSize = True
        Me.chk関節痛.Location = New System.Drawing.Point(26, 226)
        Me.chk関節痛.Name = "chk関節痛"
        Me.chk関節痛.Size = New System.Drawing.Size(81, 16)
        Me.chk関節痛.TabIndex = 26
        Me.chk関節痛.Tag = "身体状態_関節痛み"
        Me.chk関節痛.Text = "関節の痛み"
        Me.chk関節痛.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(527, 229)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(17, 12)
        Me.Label45.TabIndex = 119
        Me.Label45.Text = "）"
        '
        'MyHistoryCombo10
        '
        Me.MyHistoryCombo10._MyMax漢字文字数 = 20
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "身体状態_部位"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(213, 223)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(264, 20)
        Me.MyHistoryCombo10.TabIndex = 27
        Me.MyHistoryCombo10.Tag = "身体状態_関節痛み_部位,varchar,40"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(481, 229)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 12)
        Me.Label80.TabIndex = 117
        Me.Label80.Text = "程度："
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(159, 227)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(497, 12)
        Me.Label81.TabIndex = 116
        Me.Label81.Text = "（部位：　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　）"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(527, 198)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 12)
        Me.Label42.TabIndex = 114
        Me.Label42.Text = "）"
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 20
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "身体状態_部位"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(213, 192)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(264, 20)
        Me.MyHistoryCombo9.TabIndex = 24
        Me.MyHistoryCombo9.Tag = "身体状態_関節拘縮_部位,varchar,40"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(481, 198)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 12)
        Me.Label43.TabIndex = 112
        Me.Label43.Text = "程度："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(159, 196)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(497, 12)
        Me.Label44.TabIndex = 111
        Me.Label44.Text = "（部位：　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　）"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.RadioButton93)
        Me.Panel23.Controls.Add(Me.RadioButton91)
        Me.Panel23.Controls.Add(Me.RadioButton92)
        Me.Panel23.Location = New System.Drawing.Point(572, 18)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(159, 21)
        Me.Panel23.TabIndex = 5
        '
        'RadioButton93
        '
        Me.RadioButton93.AutoSize = True
        Me.RadioButton93.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton93.Location = New System.Drawing.Point(110, 3)
        Me.RadioButton93.Name = "RadioButton93"
        Me.RadioButton93.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton93.TabIndex = 0
        Me.RadioButton93.TabStop = True
        Me.RadioButton93.Tag = "体重の変化,varchar,10,減少"
        Me.RadioButton93.Text = "減少"
        Me.RadioButton93.UseVisualStyleBackColor = False
        '
        'RadioButton91
        '
        Me.RadioButton91.AutoSize = True
        Me.RadioButton91.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton91.Location = New System.Drawing.Point(57, 3)
        Me.RadioButton91.Name = "RadioButton91"
        Me.RadioButton91.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton91.TabIndex = 2
        Me.RadioButton91.TabStop = True
        Me.RadioButton91.Tag = "体重の変化,varchar,10,維持"
        Me.RadioButton91.Text = "維持"
        Me.RadioButton91.UseVisualStyleBackColor = False
        '
        'RadioButton92
        '
        Me.RadioButton92.AutoSize = True
        Me.RadioButton92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton92.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton92.Name = "RadioButton92"
        Me.RadioButton92.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton92.TabIndex = 1
        Me.RadioButton92.TabStop = True
        Me.RadioButton92.Tag = "体重の変化,varchar,10,増加"
        Me.RadioButton92.Text = "増加"
        Me.RadioButton92.UseVisualStyleBackColor = False
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(425, 24)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(317, 12)
        Me.Label79.TabIndex = 7
        Me.Label79.Text = "(過去６ヵ月の体重の変化              　　　　      )"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(525, 309)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(17, 12)
        Me.Label71.TabIndex = 107
        Me.Label71.Text = "）"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(525, 283)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(17, 12)
        Me.Label70.TabIndex = 106
        Me.Label70.Text = "）"
        '
        'pnl_rb麻痺その他
        '
        Me.pnl_rb麻痺その他.Controls.Add(Me.RadioButton72)
        Me.pnl_rb麻痺その他.Controls.Add(Me.RadioButton73)
        Me.pnl_rb麻痺その他.Controls.Add(Me.RadioButton74)
        Me.pnl_rb麻痺その他.Location = New System.Drawing.Point(463, 132)
        Me.pnl_rb麻痺その他.Name = "pnl_rb麻痺その他"
        Me.pnl_rb麻痺その他.Size = New System.Drawing.Size(121, 23)
        Me.pnl_rb麻痺その他.TabIndex = 19
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton72.Location = New System.Drawing.Point(87, 4)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton72.TabIndex = 60
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Tag = "身体状態_麻痺_その他_程度,varchar,10,重"
        Me.RadioButton72.Text = "重"
        Me.RadioButton72.UseVisualStyleBackColor = False
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton73.Location = New System.Drawing.Point(5, 4)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton73.TabIndex = 58
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "身体状態_麻痺_その他_程度,varchar,10,軽"
        Me.RadioButton73.Text = "軽"
        Me.RadioButton73.UseVisualStyleBackColor = False
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton74.Location = New System.Drawing.Point(46, 4)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton74.TabIndex = 59
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "身体状態_麻痺_その他_程度,varchar,10,中"
        Me.RadioButton74.Text = "中"
        Me.RadioButton74.UseVisualStyleBackColor = False
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 10
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "身体状態_部位"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(272, 135)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(146, 20)
        Me.MyHistoryCombo5.TabIndex = 18
        Me.MyHistoryCombo5.Tag = "身体状態_麻痺_その他_部位,varchar,50"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(426, 139)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 12)
        Me.Label66.TabIndex = 104
        Me.Label66.Text = "程度："
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(218, 138)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(389, 12)
        Me.Label68.TabIndex = 103
        Me.Label68.Text = "（部位：　　　　　　　　　　　　　　　　　　　　　　　　　　　）"
        '
        'pnl_rb左下肢
        '
        Me.pnl_rb左下肢.Controls.Add(Me.RadioButton78)
        Me.pnl_rb左下肢.Controls.Add(Me.RadioButton79)
        Me.pnl_rb左下肢.Controls.Add(Me.RadioButton80)
        Me.pnl_rb左下肢.Location = New System.Drawing.Point(523, 107)
        Me.pnl_rb左下肢.Name = "pnl_rb左下肢"
        Me.pnl_rb左下肢.Size = New System.Drawing.Size(125, 21)
        Me.pnl_rb左下肢.TabIndex = 16
        '
        'RadioButton78
        '
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton78.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton78.TabIndex = 39
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Tag = "身体状態_麻痺_左下肢_程度,varchar,10,重"
        Me.RadioButton78.Text = "重"
        Me.RadioButton78.UseVisualStyleBackColor = False
        '
        'RadioButton79
        '
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton79.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton79.TabIndex = 37
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Tag = "身体状態_麻痺_左下肢_程度,varchar,10,軽"
        Me.RadioButton79.Text = "軽"
        Me.RadioButton79.UseVisualStyleBackColor = False
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton80.Location = New System.Drawing.Point(45, 3)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton80.TabIndex = 38
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "身体状態_麻痺_左下肢_程度,varchar,10,中"
        Me.RadioButton80.Text = "中"
        Me.RadioButton80.UseVisualStyleBackColor = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(482, 111)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(179, 12)
        Me.Label67.TabIndex = 100
        Me.Label67.Text = "(程度：                     )"
        '
        'chk左下肢
        '
        Me.chk左下肢.AutoSize = True
        Me.chk左下肢.Location = New System.Drawing.Point(410, 111)
        Me.chk左下肢.Name = "chk左下肢"
        Me.chk左下肢.Size = New System.Drawing.Size(60, 16)
        Me.chk左下肢.TabIndex = 15
        Me.chk左下肢.Tag = "身体状態_麻痺_左下肢"
        Me.chk左下肢.Text = "左下肢"
        Me.chk左下肢.UseVisualStyleBackColor = True
        '
        'pnl_rb左上肢
        '
        Me.pnl_rb左上肢.Controls.Add(Me.RadioButton75)
        Me.pnl_rb左上肢.Controls.Add(Me.RadioButton76)
        Me.pnl_rb左上肢.Controls.Add(Me.RadioButton77)
        Me.pnl_rb左上肢.Location = New System.Drawing.Point(523, 83)
        Me.pnl_rb左上肢.Name = "pnl_rb左上肢"
        Me.pnl_rb左上肢.Size = New System.Drawing.Size(125, 21)
        Me.pnl_rb左上肢.TabIndex = 12
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton75.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton75.TabIndex = 39
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "身体状態_麻痺_左上肢_程度,varchar,10,重"
        Me.RadioButton75.Text = "重"
        Me.RadioButton75.UseVisualStyleBackColor = False
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton76.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton76.TabIndex = 37
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "身体状態_麻痺_左上肢_程度,varchar,10,軽"
        Me.RadioButton76.Text = "軽"
        Me.RadioButton76.UseVisualStyleBackColor = False
        '
        'RadioButton77
        '
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton77.Location = New System.Drawing.Point(45, 3)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton77.TabIndex = 38
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Tag = "身体状態_麻痺_左上肢_程度,varchar,10,中"
        Me.RadioButton77.Text = "中"
        Me.RadioButton77.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(482, 87)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(179, 12)
        Me.Label35.TabIndex = 97
        Me.Label35.Text = "(程度：                     )"
        '
        'chk左上肢
        '
        Me.chk左上肢.AutoSize = True
        Me.chk左上肢.Location = New System.Drawing.Point(410, 87)
        Me.chk左上肢.Name = "chk左上肢"
        Me.chk左上肢.Size = New System.Drawing.Size(60, 16)
        Me.chk左上肢.TabIndex = 11
        Me.chk左上肢.Tag = "身体状態_麻痺_左上肢"
        Me.chk左上肢.Text = "左上肢"
        Me.chk左上肢.UseVisualStyleBackColor = True
        '
        'pnl_rb右下肢
        '
        Me.pnl_rb右下肢.Controls.Add(Me.RadioButton46)
        Me.pnl_rb右下肢.Controls.Add(Me.RadioButton47)
        Me.pnl_rb右下肢.Controls.Add(Me.RadioButton48)
        Me.pnl_rb右下肢.Location = New System.Drawing.Point(265, 108)
        Me.pnl_rb右下肢.Name = "pnl_rb右下肢"
        Me.pnl_rb右下肢.Size = New System.Drawing.Size(125, 21)
        Me.pnl_rb右下肢.TabIndex = 14
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton46.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton46.TabIndex = 39
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "身体状態_麻痺_右下肢_程度,varchar,10,重"
        Me.RadioButton46.Text = "重"
        Me.RadioButton46.UseVisualStyleBackColor = False
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton47.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton47.TabIndex = 37
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "身体状態_麻痺_右下肢_程度,varchar,10,軽"
        Me.RadioButton47.Text = "軽"
        Me.RadioButton47.UseVisualStyleBackColor = False
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton48.Location = New System.Drawing.Point(45, 3)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton48.TabIndex = 38
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "身体状態_麻痺_右下肢_程度,varchar,10,中"
        Me.RadioButton48.Text = "中"
        Me.RadioButton48.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(224, 112)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(179, 12)
        Me.Label32.TabIndex = 92
        Me.Label32.Text = "(程度：                     )"
        '
        'chk麻痺_その他
        '
        Me.chk麻痺_その他.AutoSize = True
        Me.chk麻痺_その他.Location = New System.Drawing.Point(152, 136)
        Me.chk麻痺_その他.Name = "chk麻痺_その他"
        Me.chk麻痺_その他.Size = New System.Drawing.Size(55, 16)
        Me.chk麻痺_その他.TabIndex = 17
        Me.chk麻痺_その他.Tag = "身体状態_麻痺_その他"
        Me.chk麻痺_その他.Text = "その他"
        Me.chk麻痺_その他.UseVisualStyleBackColor = True
        '
        'chk右下肢
        '
        Me.chk右下肢.AutoSize = True
        Me.chk右下肢.Location = New System.Drawing.Point(152, 111)
        Me.chk右下肢.Name = "chk右下肢"
        Me.chk右下肢.Size = New System.Drawing.Size(60, 16)
        Me.chk右下肢.TabIndex = 13
        Me.chk右下肢.Tag = "身体状態_麻痺_右下肢"
        Me.chk右下肢.Text = "右下肢"
        Me.chk右下肢.UseVisualStyleBackColor = True
        '
        'chk右上肢
        '
        Me.chk右上肢.AutoSize = True
        Me.chk右上肢.Location = New System.Drawing.Point(152, 87)
        Me.chk右上肢.Name = "chk右上肢"
        Me.chk右上肢.Size = New System.Drawing.Size(60, 16)
        Me.chk右上肢.TabIndex = 9
        Me.chk右上肢.Tag = "身体状態_麻痺_右上肢"
        Me.chk右上肢.Text = "右上肢"
        Me.chk右上肢.UseVisualStyleBackColor = True
        '
        'CheckBox52
        '
        Me.CheckBox52.AutoSize = True
        Me.CheckBox52.Location = New System.Drawing.Point(500, 253)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox52.TabIndex = 35
        Me.CheckBox52.Tag = "身体状態_失調_体幹_左"
        Me.CheckBox52.Text = "左"
        Me.CheckBox52.UseVisualStyleBackColor = True
        '
        'CheckBox53
        '
        Me.CheckBox53.AutoSize = True
        Me.CheckBox53.Location = New System.Drawing.Point(464, 253)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox53.TabIndex = 34
        Me.CheckBox53.Tag = "身体状態_失調_体幹_右"
        Me.CheckBox53.Text = "右"
        Me.CheckBox53.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(420, 255)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 12)
        Me.Label46.TabIndex = 86
        Me.Label46.Text = "・体幹"
        '
        'CheckBox54
        '
        Me.CheckBox54.AutoSize = True
        Me.CheckBox54.Location = New System.Drawing.Point(368, 253)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox54.TabIndex = 33
        Me.CheckBox54.Tag = "身体状態_失調_下肢_左"
        Me.CheckBox54.Text = "左"
        Me.CheckBox54.UseVisualStyleBackColor = True
        '
        'CheckBox55
        '
        Me.CheckBox55.AutoSize = True
        Me.CheckBox55.Location = New System.Drawing.Point(333, 253)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox55.TabIndex = 32
        Me.CheckBox55.Tag = "身体状態_失調_下肢_右"
        Me.CheckBox55.Text = "右"
        Me.CheckBox55.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(284, 255)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 12)
        Me.Label47.TabIndex = 83
        Me.Label47.Text = "・下肢"
        '
        'CheckBox56
        '
        Me.CheckBox56.AutoSize = True
        Me.CheckBox56.Location = New System.Drawing.Point(234, 253)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox56.TabIndex = 31
        Me.CheckBox56.Tag = "身体状態_失調_上肢_左"
        Me.CheckBox56.Text = "左"
        Me.CheckBox56.UseVisualStyleBackColor = True
        '
        'CheckBox57
        '
        Me.CheckBox57.AutoSize = True
        Me.CheckBox57.Location = New System.Drawing.Point(198, 253)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox57.TabIndex = 30
        Me.CheckBox57.Tag = "身体状態_失調_上肢_右"
        Me.CheckBox57.Text = "右"
        Me.CheckBox57.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(150, 255)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 80
        Me.Label48.Text = "・上肢"
        '
        'CheckBox58
        '
        Me.CheckBox58.AutoSize = True
        Me.CheckBox58.Location = New System.Drawing.Point(26, 254)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(114, 16)
        Me.CheckBox58.TabIndex = 29
        Me.CheckBox58.Tag = "身体状態_失調付随運動"
        Me.CheckBox58.Text = "失調・不随意運動"
        Me.CheckBox58.UseVisualStyleBackColor = True
        '
        'chk関節拘縮
        '
        Me.chk関節拘縮.AutoSize = True
        Me.chk関節拘縮.Location = New System.Drawing.Point(26, 197)
        Me.chk関節拘縮.Name = "chk関節拘縮"
        Me.chk関節拘縮.Size = New System.Drawing.Size(82, 16)
        Me.chk関節拘縮.TabIndex = 23
        Me.chk関節拘縮.Tag = "身体状態_関節拘縮"
        Me.chk関節拘縮.Text = "関節の拘縮"
        Me.chk関節拘縮.UseVisualStyleBackColor = True
        '
        'pnl_rb筋力低下
        '
        Me.pnl_rb筋力低下.Controls.Add(Me.RadioButton52)
        Me.pnl_rb筋力低下.Controls.Add(Me.RadioButton54)
        Me.pnl_rb筋力低下.Controls.Add(Me.RadioButton53)
        Me.pnl_rb筋力低下.Location = New System.Drawing.Point(518, 163)
        Me.pnl_rb筋力低下.Name = "pnl_rb筋力低下"
        Me.pnl_rb筋力低下.Size = New System.Drawing.Size(122, 23)
        Me.pnl_rb筋力低下.TabIndex = 22
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton52.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton52.TabIndex = 46
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "身体状態_筋力低下_程度,varchar,10,重"
        Me.RadioButton52.Text = "重"
        Me.RadioButton52.UseVisualStyleBackColor = False
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton54.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton54.TabIndex = 44
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Tag = "身体状態_筋力低下_程度,varchar,10,軽"
        Me.RadioButton54.Text = "軽"
        Me.RadioButton54.UseVisualStyleBackColor = False
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton53.Location = New System.Drawing.Point(45, 3)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton53.TabIndex = 45
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "身体状態_筋力低下_程度,varchar,10,中"
        Me.RadioButton53.Text = "中"
        Me.RadioButton53.UseVisualStyleBackColor = False
        '
        'pnl_rb右上肢
        '
        Me.pnl_rb右上肢.Controls.Add(Me.RadioButton49)
        Me.pnl_rb右上肢.Controls.Add(Me.RadioButton51)
        Me.pnl_rb右上肢.Controls.Add(Me.RadioButton50)
        Me.pnl_rb右上肢.Location = New System.Drawing.Point(265, 84)
        Me.pnl_rb右上肢.Name = "pnl_rb右上肢"
        Me.pnl_rb右上肢.Size = New System.Drawing.Size(125, 21)
        Me.pnl_rb右上肢.TabIndex = 10
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton49.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton49.TabIndex = 39
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "身体状態_麻痺_右上肢_程度,varchar,10,重"
        Me.RadioButton49.Text = "重"
        Me.RadioButton49.UseVisualStyleBackColor = False
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton51.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton51.TabIndex = 37
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "身体状態_麻痺_右上肢_程度,varchar,10,軽"
        Me.RadioButton51.Text = "軽"
        Me.RadioButton51.UseVisualStyleBackColor = False
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton50.Location = New System.Drawing.Point(45, 3)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton50.TabIndex = 38
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "身体状態_麻痺_右上肢_程度,varchar,10,中"
        Me.RadioButton50.Text = "中"
        Me.RadioButton50.UseVisualStyleBackColor = False
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 20
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "身体状態_部位"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(211, 306)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(266, 20)
        Me.MyHistoryCombo7.TabIndex = 40
        Me.MyHistoryCombo7.Tag = "身体状態_皮膚疾患_部位,varchar,40"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(479, 312)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 12)
        Me.Label38.TabIndex = 57
        Me.Label38.Text = "程度："
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(157, 309)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(497, 12)
        Me.Label39.TabIndex = 56
        Me.Label39.Text = "（部位：　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　）"
        '
        'chkその他の皮膚疾患
        '
        Me.chkその他の皮膚疾患.AutoSize = True
        Me.chkその他の皮膚疾患.Location = New System.Drawing.Point(26, 309)
        Me.chkその他の皮膚疾患.Name = "chkその他の皮膚疾患"
        Me.chkその他の皮膚疾患.Size = New System.Drawing.Size(113, 16)
        Me.chkその他の皮膚疾患.TabIndex = 39
        Me.chkその他の皮膚疾患.Tag = "身体状態_皮膚疾患"
        Me.chkその他の皮膚疾患.Text = "その他の皮膚疾患"
        Me.chkその他の皮膚疾患.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 20
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "身体状態_部位"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(211, 277)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(266, 20)
        Me.MyHistoryCombo8.TabIndex = 37
        Me.MyHistoryCombo8.Tag = "身体状態_褥瘡_部位,varchar,40"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(479, 283)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(41, 12)
        Me.Label40.TabIndex = 50
        Me.Label40.Text = "程度："
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(157, 281)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(497, 12)
        Me.Label41.TabIndex = 49
        Me.Label41.Text = "（部位：　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　）"
        '
        'chk褥瘡
        '
        Me.chk褥瘡.AutoSize = True
        Me.chk褥瘡.Location = New System.Drawing.Point(26, 280)
        Me.chk褥瘡.Name = "chk褥瘡"
        Me.chk褥瘡.Size = New System.Drawing.Size(48, 16)
        Me.chk褥瘡.TabIndex = 36
        Me.chk褥瘡.Tag = "身体状態_褥瘡"
        Me.chk褥瘡.Text = "褥瘡"
        Me.chk褥瘡.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 20
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "身体状態_部位"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(213, 163)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(264, 20)
        Me.MyHistoryCombo6.TabIndex = 21
        Me.MyHistoryCombo6.Tag = "身体状態_筋力低下_部位,varchar,40"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(481, 167)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 12)
        Me.Label36.TabIndex = 43
        Me.Label36.Text = "程度："
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(159, 167)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(497, 12)
        Me.Label37.TabIndex = 42
        Me.Label37.Text = "（部位：　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　）"
        '
        'chk筋力低下
        '
        Me.chk筋力低下.AutoSize = True
        Me.chk筋力低下.Location = New System.Drawing.Point(26, 167)
        Me.chk筋力低下.Name = "chk筋力低下"
        Me.chk筋力低下.Size = New System.Drawing.Size(72, 16)
        Me.chk筋力低下.TabIndex = 20
        Me.chk筋力低下.Tag = "身体状態_筋力低下"
        Me.chk筋力低下.Text = "筋力低下"
        Me.chk筋力低下.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(224, 88)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(179, 12)
        Me.Label33.TabIndex = 36
        Me.Label33.Text = "(程度：                     )"
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.Location = New System.Drawing.Point(26, 87)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox39.TabIndex = 8
        Me.CheckBox39.Tag = "身体状態_麻痺"
        Me.CheckBox39.Text = "麻痺"
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 30
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "身体状態_部位"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(211, 58)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(383, 20)
        Me.MyHistoryCombo4.TabIndex = 7
        Me.MyHistoryCombo4.Tag = "身体状態_四肢欠損_部位,varchar,60"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(157, 62)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(461, 12)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "（部位：　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　）"
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Location = New System.Drawing.Point(26, 61)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox37.TabIndex = 6
        Me.CheckBox37.Tag = "身体状態_四肢欠損"
        Me.CheckBox37.Text = "四肢欠損"
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'txt体重
        '
        Me.txt体重.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt体重.Location = New System.Drawing.Point(687, 85)
        Me.txt体重.Name = "txt体重"
        Me.txt体重.Size = New System.Drawing.Size(63, 19)
        Me.txt体重.TabIndex = 25
        Me.txt体重.Tag = "体重,varchar,50"
        Me.txt体重.Visible = False
        '
        'txt身長
        '
        Me.txt身長.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt身長.Location = New System.Drawing.Point(756, 85)
        Me.txt身長.Name = "txt身長"
        Me.txt身長.Size = New System.Drawing.Size(68, 19)
        Me.txt身長.TabIndex = 24
        Me.txt身長.Tag = "身長,varchar,50"
        Me.txt身長.Visible = False
        '
        'mtb身長
        '
        Me.mtb身長.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtb身長.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtb身長.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mtb身長.Location = New System.Drawing.Point(240, 21)
        Me.mtb身長.Mask = "000.00"
        Me.mtb身長.Name = "mtb身長"
        Me.mtb身長.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtb身長.Size = New System.Drawing.Size(43, 19)
        Me.mtb身長.TabIndex = 3
        Me.mtb身長.Tag = ""
        Me.mtb身長.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(195, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "身長＝　　　　 cm"
        '
        'mtb体重
        '
        Me.mtb体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtb体重.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtb体重.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mtb体重.Location = New System.Drawing.Point(351, 20)
        Me.mtb体重.Mask = "000.00"
        Me.mtb体重.Name = "mtb体重"
        Me.mtb体重.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtb体重.Size = New System.Drawing.Size(43, 19)
        Me.mtb体重.TabIndex = 4
        Me.mtb体重.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(305, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(113, 12)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "体重＝　　　　　kg"
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton45.Location = New System.Drawing.Point(136, 23)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton45.TabIndex = 2
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "利き腕,varchar,10,左"
        Me.RadioButton45.Text = "左"
        Me.RadioButton45.UseVisualStyleBackColor = False
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton44.Location = New System.Drawing.Point(88, 23)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "利き腕,varchar,10,右"
        Me.RadioButton44.Text = "右"
        Me.RadioButton44.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(24, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(173, 12)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "利き腕（　　　　　　　　　）"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Panel6)
        Me.GroupBox18.Controls.Add(Me.Panel1)
        Me.GroupBox18.Controls.Add(Me.Label26)
        Me.GroupBox18.Controls.Add(Me.TextBox6)
        Me.GroupBox18.Controls.Add(Me.Label25)
        Me.GroupBox18.Location = New System.Drawing.Point(8, 428)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(719, 81)
        Me.GroupBox18.TabIndex = 3
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "（４）精神・神経症状の有無"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton43)
        Me.Panel6.Controls.Add(Me.RadioButton42)
        Me.Panel6.Controls.Add(Me.TextBox7)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Location = New System.Drawing.Point(233, 51)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(304, 23)
        Me.Panel6.TabIndex = 10
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton43.Location = New System.Drawing.Point(264, 3)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton43.TabIndex = 8
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "精神神経症状_受診の有無,varchar,10,無"
        Me.RadioButton43.Text = "無"
        Me.RadioButton43.UseVisualStyleBackColor = False
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton42.Location = New System.Drawing.Point(8, 3)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton42.TabIndex = 5
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "精神神経症状_受診の有無,varchar,10,有"
        Me.RadioButton42.Text = "有"
        Me.RadioButton42.UseVisualStyleBackColor = False
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(66, 1)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(149, 20)
        Me.TextBox7.TabIndex = 7
        Me.TextBox7.Tag = "精神神経症状_専門医,varchar,20"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(42, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(197, 12)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "（　　　　　　　　　　　　　　）"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton40)
        Me.Panel1.Controls.Add(Me.RadioButton41)
        Me.Panel1.Location = New System.Drawing.Point(13, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 20)
        Me.Panel1.TabIndex = 9
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton40.Location = New System.Drawing.Point(56, 2)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton40.TabIndex = 1
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "精神神経症状の有無,varchar,10,有"
        Me.RadioButton40.Text = "有"
        Me.RadioButton40.UseVisualStyleBackColor = False
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    End Sub

End Class
