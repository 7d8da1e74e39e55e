Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label51
        '
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 12)
        Me.Label51.TabIndex = 17
        Me.Label51.Text = "TEL"
        '
        'MyTel2
        '
        Me.MyTel2._My電話番号 = ""
        Me.MyTel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel2.Location = New System.Drawing.Point(139, 95)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(85, 23)
        Me.MyTel2.TabIndex = 18
        Me.MyTel2.Tag = "P12_施設連絡先_TEL,varchar,18"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(121, 50)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 12)
        Me.Label52.TabIndex = 12
        Me.Label52.Text = "〒"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(91, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(53, 12)
        Me.Label53.TabIndex = 9
        Me.Label53.Text = "施設名（"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(425, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(17, 12)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "）"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(58, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Tag = "P12_介護老人福祉施設"
        Me.CheckBox1.Text = "介護老人福祉施設"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(58, 40)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.Tag = "P12_介護老人保険施設"
        Me.CheckBox5.Text = "介護老人保健施設"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.Location = New System.Drawing.Point(58, 171)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox8.TabIndex = 7
        Me.CheckBox8.Tag = "P12_その他の施設"
        Me.CheckBox8.Text = "その他の施設"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(58, 62)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Tag = "P12_介護療養型医療施設"
        Me.CheckBox4.Text = "介護療養型医療施設"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(58, 150)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.Tag = "P12_医療機関_療養以外"
        Me.CheckBox7.Text = "医療機関（療養病床以外）"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(58, 84)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(324, 16)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Tag = "P12_痴呆対応型"
        Me.CheckBox3.Text = "認知症対応型共同生活介護適用施設（グループホーム）"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(58, 128)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(216, 16)
        Me.CheckBox6.TabIndex = 5
        Me.CheckBox6.Tag = "P12_医療機関_療養"
        Me.CheckBox6.Text = "医療機関（医療保険適用療養病床）"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(58, 106)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(288, 16)
        Me.CheckBox2.TabIndex = 4
        Me.CheckBox2.Tag = "P12_特定施設入所者"
        Me.CheckBox2.Text = "特定施設入居者生活介護適用施設（ケアハウス）"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label187)
        Me.GroupBox13.Controls.Add(Me.ComboBox3)
        Me.GroupBox13.Controls.Add(Me.Label188)
        Me.GroupBox13.Controls.Add(Me.Label189)
        Me.GroupBox13.Controls.Add(Me.Label180)
        Me.GroupBox13.Controls.Add(Me.ComboBox2)
        Me.GroupBox13.Controls.Add(Me.Label181)
        Me.GroupBox13.Controls.Add(Me.Label182)
        Me.GroupBox13.Controls.Add(Me.RadioButton204)
        Me.GroupBox13.Controls.Add(Me.RadioButton205)
        Me.GroupBox13.Controls.Add(Me.MyHistoryCombo9)
        Me.GroupBox13.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox13.Controls.Add(Me.Label70)
        Me.GroupBox13.Controls.Add(Me.Label78)
        Me.GroupBox13.Controls.Add(Me.Label81)
        Me.GroupBox13.Controls.Add(Me.ComboBox32)
        Me.GroupBox13.Controls.Add(Me.Label83)
        Me.GroupBox13.Controls.Add(Me.Label84)
        Me.GroupBox13.Controls.Add(Me.ComboBox33)
        Me.GroupBox13.Controls.Add(Me.Label85)
        Me.GroupBox13.Controls.Add(Me.Label86)
        Me.GroupBox13.Controls.Add(Me.ComboBox34)
        Me.GroupBox13.Controls.Add(Me.Label87)
        Me.GroupBox13.Controls.Add(Me.Label88)
        Me.GroupBox13.Controls.Add(Me.ComboBox35)
        Me.GroupBox13.Controls.Add(Me.Label89)
        Me.GroupBox13.Controls.Add(Me.Label90)
        Me.GroupBox13.Controls.Add(Me.ComboBox36)
        Me.GroupBox13.Controls.Add(Me.Label91)
        Me.GroupBox13.Controls.Add(Me.Label55)
        Me.GroupBox13.Controls.Add(Me.ComboBox37)
        Me.GroupBox13.Controls.Add(Me.Label93)
        Me.GroupBox13.Controls.Add(Me.Label94)
        Me.GroupBox13.Controls.Add(Me.ComboBox38)
        Me.GroupBox13.Controls.Add(Me.Label95)
        Me.GroupBox13.Controls.Add(Me.Label96)
        Me.GroupBox13.Controls.Add(Me.ComboBox39)
        Me.GroupBox13.Controls.Add(Me.Label97)
        Me.GroupBox13.Controls.Add(Me.Label98)
        Me.GroupBox13.Controls.Add(Me.ComboBox40)
        Me.GroupBox13.Controls.Add(Me.Label99)
        Me.GroupBox13.Controls.Add(Me.Label100)
        Me.GroupBox13.Controls.Add(Me.ComboBox41)
        Me.GroupBox13.Controls.Add(Me.Label101)
        Me.GroupBox13.Controls.Add(Me.Label102)
        Me.GroupBox13.Controls.Add(Me.ComboBox42)
        Me.GroupBox13.Controls.Add(Me.Label103)
        Me.GroupBox13.Controls.Add(Me.Label104)
        Me.GroupBox13.Controls.Add(Me.Label105)
        Me.GroupBox13.Controls.Add(Me.Label106)
        Me.GroupBox13.Controls.Add(Me.Label107)
        Me.GroupBox13.Controls.Add(Me.Label108)
        Me.GroupBox13.Controls.Add(Me.Label109)
        Me.GroupBox13.Controls.Add(Me.Label110)
        Me.GroupBox13.Controls.Add(Me.Label111)
        Me.GroupBox13.Controls.Add(Me.Label112)
        Me.GroupBox13.Controls.Add(Me.Label113)
        Me.GroupBox13.Controls.Add(Me.Label114)
        Me.GroupBox13.Controls.Add(Me.Label115)
        Me.GroupBox13.Controls.Add(Me.Label116)
        Me.GroupBox13.Controls.Add(Me.ComboBox43)
        Me.GroupBox13.Controls.Add(Me.Label117)
        Me.GroupBox13.Controls.Add(Me.Label118)
        Me.GroupBox13.Controls.Add(Me.Label121)
        Me.GroupBox13.Controls.Add(Me.Label122)
        Me.GroupBox13.Controls.Add(Me.ComboBox45)
        Me.GroupBox13.Controls.Add(Me.Label123)
        Me.GroupBox13.Controls.Add(Me.Label124)
        Me.GroupBox13.Controls.Add(Me.Label125)
        Me.GroupBox13.Controls.Add(Me.ComboBox46)
        Me.GroupBox13.Controls.Add(Me.Label126)
        Me.GroupBox13.Controls.Add(Me.Label127)
        Me.GroupBox13.Controls.Add(Me.Label128)
        Me.GroupBox13.Controls.Add(Me.ComboBox47)
        Me.GroupBox13.Controls.Add(Me.Label129)
        Me.GroupBox13.Controls.Add(Me.Label130)
        Me.GroupBox13.Controls.Add(Me.ComboBox48)
        Me.GroupBox13.Controls.Add(Me.Label131)
        Me.GroupBox13.Controls.Add(Me.Label132)
        Me.GroupBox13.Controls.Add(Me.ComboBox49)
        Me.GroupBox13.Controls.Add(Me.Label133)
        Me.GroupBox13.Controls.Add(Me.Label134)
        Me.GroupBox13.Controls.Add(Me.Label135)
        Me.GroupBox13.Controls.Add(Me.ComboBox50)
        Me.GroupBox13.Controls.Add(Me.Label136)
        Me.GroupBox13.Location = New System.Drawing.Point(5, 18)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(895, 373)
        Me.GroupBox13.TabIndex = 366
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "【在宅利用】（認定調査を行った月のサービス利用回数を記入。（介護予防）福祉用具貸与は調査日時点" & _
            "の、（介護予防）福祉用具購入は過去６月の品目数を記載）"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.ForeColor = System.Drawing.Color.Black
        Me.Label187.Location = New System.Drawing.Point(255, 295)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(17, 12)
        Me.Label187.TabIndex = 428
        Me.Label187.Text = "月"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox3.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox3.Location = New System.Drawing.Point(273, 291)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox3.TabIndex = 429
        Me.ComboBox3.Tag = "P12_複合型サービス,varchar,4"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.ForeColor = System.Drawing.Color.Black
        Me.Label188.Location = New System.Drawing.Point(329, 295)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(17, 12)
        Me.Label188.TabIndex = 430
        Me.Label188.Text = "日"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.ForeColor = System.Drawing.Color.Black
        Me.Label189.Location = New System.Drawing.Point(56, 295)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(89, 12)
        Me.Label189.TabIndex = 427
        Me.Label189.Text = "複合型サービス"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(758, 266)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(17, 12)
        Me.Label180.TabIndex = 424
        Me.Label180.Text = "月"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox2.Location = New System.Drawing.Point(776, 262)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox2.TabIndex = 425
        Me.ComboBox2.Tag = "P12_定期巡回随時対応型訪問介護看護,varchar,4"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.ForeColor = System.Drawing.Color.Black
        Me.Label181.Location = New System.Drawing.Point(832, 266)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(17, 12)
        Me.Label181.TabIndex = 426
        Me.Label181.Text = "回"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.ForeColor = System.Drawing.Color.Black
        Me.Label182.Location = New System.Drawing.Point(491, 266)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(197, 12)
        Me.Label182.TabIndex = 423
        Me.Label182.Text = "定期巡回・随時対応型訪問介護看護"
        '
        'RadioButton204
        '
        Me.RadioButton204.AutoSize = True
        Me.RadioButton204.ForeColor = System.Drawing.Color.Black
        Me.RadioButton204.Location = New System.Drawing.Point(814, 80)
        Me.RadioButton204.Name = "RadioButton204"
        Me.RadioButton204.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton204.TabIndex = 47
        Me.RadioButton204.TabStop = True
        Me.RadioButton204.Tag = "P12_住宅改修,varchar,4,なし"
        Me.RadioButton204.Text = "なし"
        Me.RadioButton204.UseVisualStyleBackColor = True
        '
        'RadioButton205
        '
        Me.RadioButton205.AutoSize = True
        Me.RadioButton205.ForeColor = System.Drawing.Color.Black
        Me.RadioButton205.Location = New System.Drawing.Point(761, 80)
        Me.RadioButton205.Name = "RadioButton205"
        Me.RadioButton205.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton205.TabIndex = 46
        Me.RadioButton205.TabStop = True
        Me.RadioButton205.Tag = "P12_住宅改修,varchar,4,あり"
        Me.RadioButton205.Text = "あり"
        Me.RadioButton205.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 0
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "介護保険給付外"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.ImeMode = System.Windows.Forms.ImeMode.On
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(273, 345)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(451, 20)
        Me.MyHistoryCombo9.TabIndex = 75
        Me.MyHistoryCombo9.Tag = "P12_介護保険給付外,varchar,50"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 0
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "市町村特別給付"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.ImeMode = System.Windows.Forms.ImeMode.On
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(273, 320)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(451, 20)
        Me.MyHistoryCombo8.TabIndex = 73
        Me.MyHistoryCombo8.Tag = "P12_市町村特別給付,varchar,50"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(56, 349)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(173, 12)
        Me.Label70.TabIndex = 74
        Me.Label70.Text = "介護保険給付外の在宅サービス"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(56, 323)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(89, 12)
        Me.Label78.TabIndex = 72
        Me.Label78.Text = "市町村特別給付"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(255, 266)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(17, 12)
        Me.Label81.TabIndex = 36
        Me.Label81.Text = "月"
        '
        'ComboBox32
        '
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox32.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox32.Location = New System.Drawing.Point(273, 262)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox32.TabIndex = 37
        Me.ComboBox32.Tag = "P12_特定施設入所者生活介護,varchar,4"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(329, 266)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(17, 12)
        Me.Label83.TabIndex = 38
        Me.Label83.Text = "日"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(255, 240)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(17, 12)
        Me.Label84.TabIndex = 32
        Me.Label84.Text = "月"
        '
        'ComboBox33
        '
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox33.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox33.Location = New System.Drawing.Point(273, 236)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox33.TabIndex = 33
        Me.ComboBox33.Tag = "P12_短期入所療養介護,varchar,4"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(329, 240)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(17, 12)
        Me.Label85.TabIndex = 34
        Me.Label85.Text = "日"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(255, 214)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(17, 12)
        Me.Label86.TabIndex = 28
        Me.Label86.Text = "月"
        '
        'ComboBox34
        '
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox34.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox34.Location = New System.Drawing.Point(273, 210)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox34.TabIndex = 29
        Me.ComboBox34.Tag = "P12_短期入所生活介護,varchar,4"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(329, 214)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(17, 12)
        Me.Label87.TabIndex = 30
        Me.Label87.Text = "日"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(255, 188)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(17, 12)
        Me.Label88.TabIndex = 422
        Me.Label88.Text = "月"
        '
        'ComboBox35
        '
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox35.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox35.Location = New System.Drawing.Point(273, 184)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox35.TabIndex = 25
        Me.ComboBox35.Tag = "P12_通所リハビリテーション,varchar,4"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(329, 188)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(17, 12)
        Me.Label89.TabIndex = 26
        Me.Label89.Text = "回" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(255, 162)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(17, 12)
        Me.Label90.TabIndex = 21
        Me.Label90.Text = "月"
        '
        'ComboBox36
        '
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox36.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox36.Location = New System.Drawing.Point(273, 158)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox36.TabIndex = 22
        Me.ComboBox36.Tag = "P12_通所介護,varchar,4"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(329, 162)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(17, 12)
        Me.Label91.TabIndex = 23
        Me.Label91.Text = "回" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(255, 136)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(17, 12)
        Me.Label55.TabIndex = 17
        Me.Label55.Text = "月"
        '
        'ComboBox37
        '
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox37.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox37.Location = New System.Drawing.Point(273, 132)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox37.TabIndex = 18
        Me.ComboBox37.Tag = "P12_居宅療養管理指導,varchar,4"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(329, 136)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(17, 12)
        Me.Label93.TabIndex = 19
        Me.Label93.Text = "回" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(758, 240)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(17, 12)
        Me.Label94.TabIndex = 69
        Me.Label94.Text = "月"
        '
        'ComboBox38
        '
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox38.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox38.Location = New System.Drawing.Point(776, 236)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox38.TabIndex = 70
        Me.ComboBox38.Tag = "P12_地域老人福祉施設生活介護,varchar,4"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(832, 240)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(17, 12)
        Me.Label95.TabIndex = 71
        Me.Label95.Text = "日"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(758, 214)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(17, 12)
        Me.Label96.TabIndex = 65
        Me.Label96.Text = "月"
        '
        'ComboBox39
        '
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox39.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox39.Location = New System.Drawing.Point(776, 210)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox39.TabIndex = 66
        Me.ComboBox39.Tag = "P12_地域特定施設生活介護,varchar,4"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(832, 214)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(17, 12)
        Me.Label97.TabIndex = 67
        Me.Label97.Text = "日"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(758, 188)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(17, 12)
        Me.Label98.TabIndex = 61
        Me.Label98.Text = "月"
        '
        'ComboBox40
        '
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox40.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox40.Location = New System.Drawing.Point(776, 184)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox40.TabIndex = 62
        Me.ComboBox40.Tag = "P12_痴呆対応型共同生活介護,varchar,4"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(832, 188)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(17, 12)
        Me.Label99.TabIndex = 63
        Me.Label99.Text = "日"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(758, 162)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(17, 12)
        Me.Label100.TabIndex = 57
        Me.Label100.Text = "月"
        '
        'ComboBox41
        '
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox41.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox41.Location = New System.Drawing.Point(776, 158)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox41.TabIndex = 58
        Me.ComboBox41.Tag = "P12_小規模多機能型居宅介護,varchar,4"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(832, 162)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(17, 12)
        Me.Label101.TabIndex = 59
        Me.Label101.Text = "日"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(758, 136)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(17, 12)
        Me.Label102.TabIndex = 53
        Me.Label102.Text = "月"
        '
        'ComboBox42
        '
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox42.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox42.Location = New System.Drawing.Point(776, 132)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox42.TabIndex = 54
        Me.ComboBox42.Tag = "P12_認知症対応型通所介護,varchar,4"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(832, 136)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(17, 12)
        Me.Label103.TabIndex = 55
        Me.Label103.Text = "日"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(490, 240)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(245, 12)
        Me.Label104.TabIndex = 68
        Me.Label104.Text = "地域密着型介護老人福祉施設入所者生活介護"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(490, 214)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(197, 12)
        Me.Label105.TabIndex = 64
        Me.Label105.Text = "地域密着型特定施設入居者生活介護"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(490, 188)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(149, 12)
        Me.Label106.TabIndex = 60
        Me.Label106.Text = "認知症対応型共同生活介護"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(490, 161)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(137, 12)
        Me.Label107.TabIndex = 56
        Me.Label107.Text = "小規模多機能型居宅介護"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(490, 135)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(125, 12)
        Me.Label108.TabIndex = 52
        Me.Label108.Text = "認知症対応型通所介護"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(56, 266)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(137, 12)
        Me.Label109.TabIndex = 35
        Me.Label109.Text = "特定施設入所者生活介護"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(56, 240)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(197, 12)
        Me.Label110.TabIndex = 31
        Me.Label110.Text = "短期入所療養介護（老健・診療所）"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(56, 214)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(161, 12)
        Me.Label111.TabIndex = 27
        Me.Label111.Text = "短期入所生活介護（特養等）"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(56, 188)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(209, 12)
        Me.Label112.TabIndex = 24
        Me.Label112.Text = "通所リハビリテーション（デイケア）"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(56, 161)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(149, 12)
        Me.Label113.TabIndex = 20
        Me.Label113.Text = "通所介護（デイサービス）"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(56, 135)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(101, 12)
        Me.Label114.TabIndex = 16
        Me.Label114.Text = "居宅療養管理指導"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(490, 109)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(113, 12)
        Me.Label115.TabIndex = 48
        Me.Label115.Text = "夜間対応型訪問介護"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(758, 110)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(17, 12)
        Me.Label116.TabIndex = 49
        Me.Label116.Text = "月"
        '
        'ComboBox43
        '
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox43.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox43.Location = New System.Drawing.Point(776, 106)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox43.TabIndex = 50
        Me.ComboBox43.Tag = "P12_夜間対応型訪問介護,varchar,4"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(832, 110)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(17, 12)
        Me.Label117.TabIndex = 51
        Me.Label117.Text = "日"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(490, 83)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(53, 12)
        Me.Label118.TabIndex = 45
        Me.Label118.Text = "住宅改修"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(56, 109)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(137, 12)
        Me.Label121.TabIndex = 12
        Me.Label121.Text = "訪問リハビリテーション"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(255, 110)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(17, 12)
        Me.Label122.TabIndex = 13
        Me.Label122.Text = "月"
        '
        'ComboBox45
        '
        Me.ComboBox45.FormattingEnabled = True
        Me.ComboBox45.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox45.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox45.Location = New System.Drawing.Point(273, 106)
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox45.TabIndex = 14
        Me.ComboBox45.Tag = "P12_訪問リハビリテーション,varchar,4"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(329, 110)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(17, 12)
        Me.Label123.TabIndex = 15
        Me.Label123.Text = "回" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(56, 83)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(53, 12)
        Me.Label124.TabIndex = 8
        Me.Label124.Text = "訪問看護"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(255, 84)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(17, 12)
        Me.Label125.TabIndex = 9
        Me.Label125.Text = "月"
        '
        'ComboBox46
        '
        Me.ComboBox46.FormattingEnabled = True
        Me.ComboBox46.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox46.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox46.Location = New System.Drawing.Point(273, 80)
        Me.ComboBox46.Name = "ComboBox46"
        Me.ComboBox46.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox46.TabIndex = 10
        Me.ComboBox46.Tag = "P12_訪問看護,varchar,4"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(329, 84)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(17, 12)
        Me.Label126.TabIndex = 11
        Me.Label126.Text = "回" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(832, 58)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(29, 12)
        Me.Label127.TabIndex = 44
        Me.Label127.Text = "品目"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(490, 58)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(77, 12)
        Me.Label128.TabIndex = 42
        Me.Label128.Text = "福祉用具販売"
        '
        'ComboBox47
        '
        Me.ComboBox47.FormattingEnabled = True
        Me.ComboBox47.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox47.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox47.Location = New System.Drawing.Point(776, 54)
        Me.ComboBox47.Name = "ComboBox47"
        Me.ComboBox47.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox47.TabIndex = 43
        Me.ComboBox47.Tag = "P12_福祉用具購入,varchar,4"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(56, 58)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(77, 12)
        Me.Label129.TabIndex = 4
        Me.Label129.Text = "訪問入浴介護"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(255, 58)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(17, 12)
        Me.Label130.TabIndex = 5
        Me.Label130.Text = "月"
        '
        'ComboBox48
        '
        Me.ComboBox48.FormattingEnabled = True
        Me.ComboBox48.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox48.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox48.Location = New System.Drawing.Point(273, 54)
        Me.ComboBox48.Name = "ComboBox48"
        Me.ComboBox48.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox48.TabIndex = 6
        Me.ComboBox48.Tag = "P12_訪問入浴介護,varchar,4"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(329, 58)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(17, 12)
        Me.Label131.TabIndex = 7
        Me.Label131.Text = "回" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(490, 32)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(77, 12)
        Me.Label132.TabIndex = 39
        Me.Label132.Text = "福祉用具貸与" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ComboBox49
        '
        Me.ComboBox49.FormattingEnabled = True
        Me.ComboBox49.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox49.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox49.Location = New System.Drawing.Point(776, 28)
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox49.TabIndex = 40
        Me.ComboBox49.Tag = "P12_福祉用具貸与,varchar,4"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(832, 32)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(29, 12)
        Me.Label133.TabIndex = 41
        Me.Label133.Text = "品目"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(56, 32)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(197, 12)
        Me.Label134.TabIndex = 358
    End Sub

End Class
