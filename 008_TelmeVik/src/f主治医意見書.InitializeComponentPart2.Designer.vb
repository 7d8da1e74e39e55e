Partial Public Class f主治医意見書
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.RadioButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton2.Location = New System.Drawing.Point(25, 24)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "他科受診_有無,varchar,10,無"
        Me.RadioButton2.Text = "無"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.rb服薬_良好)
        Me.GroupBox12.Controls.Add(Me.rb服薬_不安)
        Me.GroupBox12.Location = New System.Drawing.Point(7, 287)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(183, 41)
        Me.GroupBox12.TabIndex = 4
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "（２）意見書作成回数"
        '
        'rb服薬_良好
        '
        Me.rb服薬_良好.AutoSize = True
        Me.rb服薬_良好.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb服薬_良好.Location = New System.Drawing.Point(19, 18)
        Me.rb服薬_良好.Name = "rb服薬_良好"
        Me.rb服薬_良好.Size = New System.Drawing.Size(47, 16)
        Me.rb服薬_良好.TabIndex = 0
        Me.rb服薬_良好.TabStop = True
        Me.rb服薬_良好.Tag = "意見書作成回数,varchar,10,初回"
        Me.rb服薬_良好.Text = "初回"
        Me.rb服薬_良好.UseVisualStyleBackColor = False
        '
        'rb服薬_不安
        '
        Me.rb服薬_不安.AutoSize = True
        Me.rb服薬_不安.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb服薬_不安.Location = New System.Drawing.Point(82, 18)
        Me.rb服薬_不安.Name = "rb服薬_不安"
        Me.rb服薬_不安.Size = New System.Drawing.Size(83, 16)
        Me.rb服薬_不安.TabIndex = 1
        Me.rb服薬_不安.TabStop = True
        Me.rb服薬_不安.Tag = "意見書作成回数,varchar,10,２回目以上"
        Me.rb服薬_不安.Text = "２回目以上"
        Me.rb服薬_不安.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyDate3)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 236)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(183, 47)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "（１）最終診察日"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(0)
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(32, 19)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.MyDate3.TabIndex = 0
        Me.MyDate3.Tag = "最終診察日,datetime"
        '
        'Pnl1
        '
        Me.Pnl1.AutoScroll = True
        Me.Pnl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl1.Controls.Add(Me.gb治療内容)
        Me.Pnl1.Controls.Add(Me.GroupBox5)
        Me.Pnl1.Controls.Add(Me.GroupBox6)
        Me.Pnl1.Location = New System.Drawing.Point(98, 531)
        Me.Pnl1.Name = "Pnl1"
        Me.Pnl1.Size = New System.Drawing.Size(964, 489)
        Me.Pnl1.TabIndex = 0
        '
        'gb治療内容
        '
        Me.gb治療内容.Controls.Add(Me.TextBox11)
        Me.gb治療内容.Controls.Add(Me.Label16)
        Me.gb治療内容.Location = New System.Drawing.Point(5, 230)
        Me.gb治療内容.Name = "gb治療内容"
        Me.gb治療内容.Size = New System.Drawing.Size(806, 199)
        Me.gb治療内容.TabIndex = 2
        Me.gb治療内容.TabStop = False
        Me.gb治療内容.Text = "（３）生活機能低下の直接の原因となっている傷病または特定疾病の経過及び投薬内容を含む治療内容"
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox11.Location = New System.Drawing.Point(10, 44)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(781, 138)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.Tag = "治療内容_経過_投薬内容,varchar,1100"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(24, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(515, 12)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "（最近6ヵ月以内に変化のあったもの及び特定疾病についてはその診断の根拠等について記入）"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.TextBox19)
        Me.GroupBox5.Controls.Add(Me.RadioButton4)
        Me.GroupBox5.Controls.Add(Me.RadioButton3)
        Me.GroupBox5.Controls.Add(Me.RadioButton5)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 142)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(717, 84)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "（２）症状としての安定性"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(28, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(245, 12)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "（不安定とした場合、具体的な状況を記入）"
        '
        'TextBox19
        '
        Me.TextBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox19.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox19.Location = New System.Drawing.Point(274, 38)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(428, 35)
        Me.TextBox19.TabIndex = 3
        Me.TextBox19.Tag = "症状としての安定性_具体的状況,varchar,120"
        Me.TextBox19.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５１２３４５６７８９０１２３４５６７８９０１２３４５"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton4.Location = New System.Drawing.Point(209, 18)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "症状としての安定性,varchar,10,不明"
        Me.RadioButton4.Text = "不明"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton3.Location = New System.Drawing.Point(108, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "症状としての安定性,varchar,10,不安定"
        Me.RadioButton3.Text = "不安定"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton5.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "症状としての安定性,varchar,10,安定"
        Me.RadioButton5.Text = "安定"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox5)
        Me.GroupBox6.Controls.Add(Me.TextBox4)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.TextBox3)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(717, 131)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "（１）診断名（特定疾患または障害の直接の原因となっている傷病名については1.に記入）及び発症年月日"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(480, 97)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(220, 20)
        Me.TextBox5.TabIndex = 8
        Me.TextBox5.Tag = "診断名3_発症年月日,varchar,30"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(480, 64)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(220, 20)
        Me.TextBox4.TabIndex = 6
        Me.TextBox4.Tag = "診断名2_発症年月日,varchar,30"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(400, 101)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "発症年月日"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(400, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "発症年月日"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(400, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "発症年月日"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(480, 35)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(220, 20)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Tag = "診断名1_発症年月日,varchar,30"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "３．"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "２．"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "１．"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 25
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "診断名"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(49, 96)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(324, 20)
        Me.MyHistoryCombo3.TabIndex = 7
        Me.MyHistoryCombo3.Tag = "診断名3,varchar,50"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 25
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "診断名"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(49, 64)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(324, 20)
        Me.MyHistoryCombo2.TabIndex = 5
        Me.MyHistoryCombo2.Tag = "診断名2,varchar,50"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 25
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "診断名"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(49, 35)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(324, 20)
        Me.MyHistoryCombo1.TabIndex = 0
        Me.MyHistoryCombo1.Tag = "診断名1,varchar,50"
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(426, 16)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton9.TabIndex = 8
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "寝たきり度,varchar,10,C2"
        Me.RadioButton9.Text = "Ｃ２"
        Me.ToolTip1.SetToolTip(Me.RadioButton9, "寝たきり２・・・一日中ベッド上で過ごし、排泄・食事・着替えにおいて" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　　介助を要する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自力で寝返りもうたない")
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(375, 16)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton10.TabIndex = 7
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "寝たきり度,varchar,10,C1"
        Me.RadioButton10.Text = "Ｃ１"
        Me.ToolTip1.SetToolTip(Me.RadioButton10, "寝たきり２・・・一日中ベッド上で過ごし、排泄・食事・着替えにおいて" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　　介助を要する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "自力で寝返りをうつ")
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(324, 16)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton11.TabIndex = 6
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "寝たきり度,varchar,10,B2"
        Me.RadioButton11.Text = "Ｂ２"
        Me.ToolTip1.SetToolTip(Me.RadioButton11, "寝たきり１・・・屋内での生活は何らかの介助を要し、日中も" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　　ベッド上での生活が主体であるが座位を保つ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "介助により車椅子に移乗する")
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(273, 16)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton12.TabIndex = 5
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "寝たきり度,varchar,10,B1"
        Me.RadioButton12.Text = "Ｂ１"
        Me.ToolTip1.SetToolTip(Me.RadioButton12, "寝たきり１・・・屋内での生活は何らかの介助を要し、日中も" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　　ベッド上での生活が主体であるが座位を保つ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "介助なしで車椅子に移乗し、食事・排泄はベッドから離れて行う")
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(222, 16)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton13.TabIndex = 4
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "寝たきり度,varchar,10,A2"
        Me.RadioButton13.Text = "Ａ２"
        Me.ToolTip1.SetToolTip(Me.RadioButton13, "準寝たきり・・・屋内での生活は概ね自立しているが、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　　介助なしには外出しない" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "日中も寝たきりの生活をしている")
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(171, 16)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(40, 16)
        Me.RadioButton14.TabIndex = 3
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "寝たきり度,varchar,10,A1"
        Me.RadioButton14.Text = "Ａ１"
        Me.ToolTip1.SetToolTip(Me.RadioButton14, "準寝たきり・・・屋内での生活は概ね自立しているが、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　　介助なしには外出しない" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "日中はほとんどベットから離れて生活する")
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(121, 15)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(38, 16)
        Me.RadioButton15.TabIndex = 2
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "寝たきり度,varchar,10,J2"
        Me.RadioButton15.Text = "Ｊ２"
        Me.ToolTip1.SetToolTip(Me.RadioButton15, "一部自立・・・なんらかの障害を有するが、日常生活はほぼ自立しており" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　独力で外出する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "隣近所へなら外出する")
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(70, 15)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(38, 16)
        Me.RadioButton16.TabIndex = 1
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "寝たきり度,varchar,10,J1"
        Me.RadioButton16.Text = "Ｊ１"
        Me.ToolTip1.SetToolTip(Me.RadioButton16, "一部自立・・・なんらかの障害を有するが、日常生活はほぼ自立しており" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　　　　独力で外出する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "交通機関等を利用して外出する")
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(375, 21)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(34, 16)
        Me.RadioButton28.TabIndex = 7
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "認知症自立度,varchar,10,M"
        Me.RadioButton28.Text = "Ｍ"
        Me.ToolTip1.SetToolTip(Me.RadioButton28, "著しい精神症状や問題行動或いは重篤な身体疾患（意思疎通が全く" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "できない寝たきり状態）が見られ、専門医療を必要とする")
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(333, 21)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton27.TabIndex = 6
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "認知症自立度,varchar,10,Ⅳ"
        Me.RadioButton27.Text = "Ⅳ"
        Me.ToolTip1.SetToolTip(Me.RadioButton27, "日常生活に支障を来すような症状・行動や意思疎通の困難さが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "頻繁に見られ、常に介護を必要とする")
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(279, 21)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton25.TabIndex = 5
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "認知症自立度,varchar,10,Ⅲb"
        Me.RadioButton25.Text = "Ⅲｂ"
        Me.ToolTip1.SetToolTip(Me.RadioButton25, "夜間を中心として、日常生活に支障を来すような症状・行動や" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "意思疎通の困難さが時々見られ、介護を必要とする")
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(225, 21)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton26.TabIndex = 4
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "認知症自立度,varchar,10,Ⅲa"
        Me.RadioButton26.Text = "Ⅲａ"
        Me.ToolTip1.SetToolTip(Me.RadioButton26, "日中を中心として、日常生活に支障を来すような症状・行動や" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "意思疎通の困難さが時々見られ、介護を必要とする")
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(171, 21)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton24.TabIndex = 3
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "認知症自立度,varchar,10,Ⅱb"
        Me.RadioButton24.Text = "Ⅱｂ"
        Me.ToolTip1.SetToolTip(Me.RadioButton24, "家庭内でも、日常生活に支障を来すような症状・行動や意思疎通の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "困難さが多少見られても、誰かが注意していれば自立できる")
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(117, 21)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton23.TabIndex = 2
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "認知症自立度,varchar,10,Ⅱa"
        Me.RadioButton23.Text = "Ⅱａ"
        Me.ToolTip1.SetToolTip(Me.RadioButton23, "家庭外で、日常生活に支障を来すような症状・行動や意思疎通の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "困難さが多少見られても、誰かが注意していれば自立できる")
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(75, 21)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "認知症自立度,varchar,10,Ⅰ"
        Me.RadioButton22.Text = "Ⅰ"
        Me.ToolTip1.SetToolTip(Me.RadioButton22, "何らかの痴呆を有するが、日常生活は家庭内および" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "社会的にほぼ自立している" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'gb切り替えボタン
        '
        Me.gb切り替えボタン.Controls.Add(Me.btn5)
        Me.gb切り替えボタン.Controls.Add(Me.btn4)
        Me.gb切り替えボタン.Controls.Add(Me.btn3)
        Me.gb切り替えボタン.Controls.Add(Me.btn1)
        Me.gb切り替えボタン.Controls.Add(Me.btn2)
        Me.gb切り替えボタン.Controls.Add(Me.btn基本情報)
        Me.gb切り替えボタン.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb切り替えボタン.Location = New System.Drawing.Point(18, 155)
        Me.gb切り替えボタン.Name = "gb切り替えボタン"
        Me.gb切り替えボタン.Size = New System.Drawing.Size(964, 42)
        Me.gb切り替えボタン.TabIndex = 16
        Me.gb切り替えボタン.TabStop = False
        Me.gb切り替えボタン.Text = "■主治医意見書"
        '
        'btn5
        '
        Me.btn5._MyIs選択状態 = False
        Me.btn5._Myツールチップ = ""
        Me.btn5._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn5._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn5._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn5._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn5._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn5._My文字列 = "5.その他の特記すべき事項"
        Me.btn5._My文字列フォント = Nothing
        Me.btn5._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn5._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn5._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn5._My無効_文字色 = System.Drawing.Color.White
        Me.btn5._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn5._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn5._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn5._My通常_文字色 = System.Drawing.Color.Black
        Me.btn5._My通常_表面色 = System.Drawing.Color.White
        Me.btn5._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn5._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn5._My選択中_文字色 = System.Drawing.Color.White
        Me.btn5._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn5.Location = New System.Drawing.Point(786, 15)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(165, 21)
        Me.btn5.TabIndex = 5
        Me.btn5.Tag = ""
        '
        'btn4
        '
        Me.btn4._MyIs選択状態 = False
        Me.btn4._Myツールチップ = ""
        Me.btn4._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn4._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn4._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn4._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn4._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn4._My文字列 = "4.介護に関する意見"
        Me.btn4._My文字列フォント = Nothing
        Me.btn4._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn4._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn4._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn4._My無効_文字色 = System.Drawing.Color.White
        Me.btn4._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn4._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn4._My通常_文字色 = System.Drawing.Color.Black
        Me.btn4._My通常_表面色 = System.Drawing.Color.White
        Me.btn4._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn4._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn4._My選択中_文字色 = System.Drawing.Color.White
        Me.btn4._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn4.Location = New System.Drawing.Point(613, 15)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(168, 21)
        Me.btn4.TabIndex = 4
        Me.btn4.Tag = ""
        '
        'btn3
        '
        Me.btn3._MyIs選択状態 = False
        Me.btn3._Myツールチップ = ""
        Me.btn3._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn3._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn3._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn3._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn3._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn3._My文字列 = "3.心身の状態に関する意見"
        Me.btn3._My文字列フォント = Nothing
        Me.btn3._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn3._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn3._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn3._My無効_文字色 = System.Drawing.Color.White
        Me.btn3._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn3._My通常_文字色 = System.Drawing.Color.Black
        Me.btn3._My通常_表面色 = System.Drawing.Color.White
        Me.btn3._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn3._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn3._My選択中_文字色 = System.Drawing.Color.White
        Me.btn3._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn3.Location = New System.Drawing.Point(441, 15)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(165, 21)
        Me.btn3.TabIndex = 3
        Me.btn3.Tag = ""
        '
        'btn1
        '
        Me.btn1._MyIs選択状態 = False
        Me.btn1._Myツールチップ = ""
        Me.btn1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn1._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn1._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn1._My文字列 = "1.傷病に関する意見"
        Me.btn1._My文字列フォント = Nothing
        Me.btn1._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn1._My無効_文字色 = System.Drawing.Color.White
        Me.btn1._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn1._My通常_文字色 = System.Drawing.Color.Black
        Me.btn1._My通常_表面色 = System.Drawing.Color.White
        Me.btn1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn1._My選択中_文字色 = System.Drawing.Color.White
        Me.btn1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn1.Location = New System.Drawing.Point(100, 15)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(165, 21)
        Me.btn1.TabIndex = 1
        Me.btn1.Tag = ""
        '
        'btn2
        '
        Me.btn2._MyIs選択状態 = False
        Me.btn2._Myツールチップ = ""
        Me.btn2._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn2._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn2._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn2._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn2._My文字列 = "2.特別な医療"
        Me.btn2._My文字列フォント = Nothing
        Me.btn2._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn2._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn2._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn2._My無効_文字色 = System.Drawing.Color.White
        Me.btn2._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn2._My通常_文字色 = System.Drawing.Color.Black
        Me.btn2._My通常_表面色 = System.Drawing.Color.White
        Me.btn2._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn2._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn2._My選択中_文字色 = System.Drawing.Color.White
        Me.btn2._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn2.Location = New System.Drawing.Point(270, 15)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(165, 21)
        Me.btn2.TabIndex = 2
        Me.btn2.Tag = ""
        '
        'btn基本情報
        '
        Me.btn基本情報._MyIs選択状態 = False
        Me.btn基本情報._Myツールチップ = ""
        Me.btn基本情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn基本情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn基本情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn基本情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn基本情報._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn基本情報._My文字列 = "基本情報"
        Me.btn基本情報._My文字列フォント = Nothing
        Me.btn基本情報._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn基本情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn基本情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn基本情報._My無効_文字色 = System.Drawing.Color.White
        Me.btn基本情報._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn基本情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn基本情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn基本情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn基本情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn基本情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn基本情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn基本情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn基本情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn基本情報.Location = New System.Drawing.Point(12, 15)
        Me.btn基本情報.Name = "btn基本情報"
        Me.btn基本情報.Size = New System.Drawing.Size(83, 21)
        Me.btn基本情報.TabIndex = 0
        Me.btn基本情報.Tag = ""
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Location = New System.Drawing.Point(261, 491)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(964, 489)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBox14)
        Me.GroupBox13.Location = New System.Drawing.Point(9, 141)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(453, 46)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "失禁への対応"
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(17, 21)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(267, 16)
        Me.CheckBox14.TabIndex = 0
        Me.CheckBox14.Tag = "失禁対応_カテーテル"
        Me.CheckBox14.Text = "カテーテル（コンドームカテーテル、留置カテーテル等）"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox19)
        Me.GroupBox11.Controls.Add(Me.CheckBox18)
        Me.GroupBox11.Location = New System.Drawing.Point(9, 82)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(453, 46)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "特別な対応"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(17, 21)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(232, 16)
        Me.CheckBox19.TabIndex = 0
        Me.CheckBox19.Tag = "特別対応_モニター測定"
        Me.CheckBox19.Text = "モニター測定（血圧、心拍、酸素飽和度等）"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(326, 20)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox18.TabIndex = 1
        Me.CheckBox18.Tag = "特別対応_褥瘡の処置"
        Me.CheckBox18.Text = "褥瘡の処置"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox28)
        Me.GroupBox10.Controls.Add(Me.CheckBox27)
        Me.GroupBox10.Controls.Add(Me.CheckBox20)
        Me.GroupBox10.Controls.Add(Me.CheckBox21)
        Me.GroupBox10.Controls.Add(Me.CheckBox22)
        Me.GroupBox10.Controls.Add(Me.CheckBox23)
        Me.GroupBox10.Controls.Add(Me.CheckBox24)
        Me.GroupBox10.Controls.Add(Me.CheckBox25)
        Me.GroupBox10.Controls.Add(Me.CheckBox26)
        Me.GroupBox10.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(542, 66)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "処置内容"
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(326, 18)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(94, 16)
        Me.CheckBox28.TabIndex = 3
        Me.CheckBox28.Tag = "処置内容_ストーマの処置"
        Me.CheckBox28.Text = "ストーマの処置"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(249, 18)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox27.TabIndex = 2
        Me.CheckBox27.Tag = "処置内容_透析"
        Me.CheckBox27.Text = "透析"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(326, 42)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox20.TabIndex = 8
        Me.CheckBox20.Tag = "処置内容_経管栄養"
        Me.CheckBox20.Text = "経管栄養"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(249, 42)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox21.TabIndex = 7
        Me.CheckBox21.Tag = "処置内容_疼痛看護"
        Me.CheckBox21.Text = "疼痛看護"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(134, 42)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox22.TabIndex = 6
        Me.CheckBox22.Tag = "処置内容_気管切開"
        Me.CheckBox22.Text = "気管切開"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(17, 42)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(88, 16)
        Me.CheckBox23.TabIndex = 5
        Me.CheckBox23.Tag = "処置内容_レスピレーター"
        Me.CheckBox23.Text = "レスピレーター"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(457, 18)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox24.TabIndex = 4
        Me.CheckBox24.Tag = "処置内容_酸素療法"
        Me.CheckBox24.Text = "酸素療法"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(134, 18)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox25.TabIndex = 1
        Me.CheckBox25.Tag = "処置内容_中心静脈栄養"
        Me.CheckBox25.Text = "中心静脈栄養"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(17, 18)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox26.TabIndex = 0
        Me.CheckBox26.Tag = "処置内容_点滴の管理"
        Me.CheckBox26.Text = "点滴の管理"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.GroupBox19)
        Me.Panel3.Controls.Add(Me.GroupBox18)
        Me.Panel3.Controls.Add(Me.GroupBox17)
        Me.Panel3.Controls.Add(Me.GroupBox7)
        Me.Panel3.Controls.Add(Me.gb3)
        Me.Panel3.Location = New System.Drawing.Point(17, 146)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(964, 489)
        Me.Panel3.TabIndex = 0
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.pnl_rbその他の皮膚疾患)
        Me.GroupBox19.Controls.Add(Me.pnl_rb褥瘡)
        Me.GroupBox19.Controls.Add(Me.pnl_rb関節の痛み)
        Me.GroupBox19.Controls.Add(Me.pnl_rb関節拘縮)
        Me.GroupBox19.Controls.Add(Me.chk関節痛)
        Me.GroupBox19.Controls.Add(Me.Label45)
        Me.GroupBox19.Controls.Add(Me.MyHistoryCombo10)
        Me.GroupBox19.Controls.Add(Me.Label80)
        Me.GroupBox19.Controls.Add(Me.Label81)
        Me.GroupBox19.Controls.Add(Me.Label42)
        Me.GroupBox19.Controls.Add(Me.MyHistoryCombo9)
        Me.GroupBox19.Controls.Add(Me.Label43)
        Me.GroupBox19.Controls.Add(Me.Label44)
        Me.GroupBox19.Controls.Add(Me.Panel23)
        Me.GroupBox19.Controls.Add(Me.Label79)
        Me.GroupBox19.Controls.Add(Me.Label71)
        Me.GroupBox19.Controls.Add(Me.Label70)
        Me.GroupBox19.Controls.Add(Me.pnl_rb麻痺その他)
        Me.GroupBox19.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox19.Controls.Add(Me.Label66)
        Me.GroupBox19.Controls.Add(Me.Label68)
        Me.GroupBox19.Controls.Add(Me.pnl_rb左下肢)
        Me.GroupBox19.Controls.Add(Me.Label67)
        Me.GroupBox19.Controls.Add(Me.chk左下肢)
        Me.GroupBox19.Controls.Add(Me.pnl_rb左上肢)
        Me.GroupBox19.Controls.Add(Me.Label35)
        Me.GroupBox19.Controls.Add(Me.chk左上肢)
        Me.GroupBox19.Controls.Add(Me.pnl_rb右下肢)
        Me.GroupBox19.Controls.Add(Me.Label32)
        Me.GroupBox19.Controls.Add(Me.chk麻痺_その他)
        Me.GroupBox19.Controls.Add(Me.chk右下肢)
        Me.GroupBox19.Controls.Add(Me.chk右上肢)
        Me.GroupBox19.Controls.Add(Me.CheckBox52)
        Me.GroupBox19.Controls.Add(Me.CheckBox53)
        Me.GroupBox19.Controls.Add(Me.Label46)
        Me.GroupBox19.Controls.Add(Me.CheckBox54)
        Me.GroupBox19.Controls.Add(Me.CheckBox55)
        Me.GroupBox19.Controls.Add(Me.Label47)
        Me.GroupBox19.Controls.Add(Me.CheckBox56)
        Me.GroupBox19.Controls.Add(Me.CheckBox57)
        Me.GroupBox19.Controls.Add(Me.Label48)
        Me.GroupBox19.Controls.Add(Me.CheckBox58)
        Me.GroupBox19.Controls.Add(Me.chk関節拘縮)
        Me.GroupBox19.Controls.Add(Me.pnl_rb筋力低下)
        Me.GroupBox19.Controls.Add(Me.pnl_rb右上肢)
        Me.GroupBox19.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox19.Controls.Add(Me.Label38)
        Me.GroupBox19.Controls.Add(Me.Label39)
        Me.GroupBox19.Controls.Add(Me.chkその他の皮膚疾患)
        Me.GroupBox19.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox19.Controls.Add(Me.Label40)
        Me.GroupBox19.Controls.Add(Me.Label41)
        Me.GroupBox19.Controls.Add(Me.chk褥瘡)
        Me.GroupBox19.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox19.Controls.Add(Me.Label36)
        Me.GroupBox19.Controls.Add(Me.Label37)
        Me.GroupBox19.Controls.Add(Me.chk筋力低下)
        Me.GroupBox19.Controls.Add(Me.Label33)
        Me.GroupBox19.Controls.Add(Me.CheckBox39)
        Me.GroupBox19.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox19.Controls.Add(Me.Label31)
        Me.GroupBox19.Controls.Add(Me.CheckBox37)
        Me.GroupBox19.Controls.Add(Me.txt体重)
        Me.GroupBox19.Controls.Add(Me.txt身長)
        Me.GroupBox19.Controls.Add(Me.mtb身長)
        Me.GroupBox19.Controls.Add(Me.Label30)
        Me.GroupBox19.Controls.Add(Me.mtb体重)
        Me.GroupBox19.Controls.Add(Me.Label29)
        Me.GroupBox19.Controls.Add(Me.RadioButton45)
        Me.GroupBox19.Controls.Add(Me.RadioButton44)
        Me.GroupBox19.Controls.Add(Me.Label28)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 520)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(830, 337)
        Me.GroupBox19.TabIndex = 4
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "（５）身体の状態"
        '
        'pnl_rbその他の皮膚疾患
        '
        Me.pnl_rbその他の皮膚疾患.Controls.Add(Me.RadioButton55)
        Me.pnl_rbその他の皮膚疾患.Controls.Add(Me.RadioButton57)
        Me.pnl_rbその他の皮膚疾患.Controls.Add(Me.RadioButton56)
        Me.pnl_rbその他の皮膚疾患.Location = New System.Drawing.Point(516, 305)
        Me.pnl_rbその他の皮膚疾患.Name = "pnl_rbその他の皮膚疾患"
        Me.pnl_rbその他の皮膚疾患.Size = New System.Drawing.Size(121, 23)
        Me.pnl_rbその他の皮膚疾患.TabIndex = 41
        '
        'RadioButton55
        '
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton55.Location = New System.Drawing.Point(87, 4)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton55.TabIndex = 60
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Tag = "身体状態_皮膚疾患_程度,varchar,10,重"
        Me.RadioButton55.Text = "重"
        Me.RadioButton55.UseVisualStyleBackColor = False
        '
        'RadioButton57
        '
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton57.Location = New System.Drawing.Point(5, 4)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton57.TabIndex = 58
        Me.RadioButton57.TabStop = True
        Me.RadioButton57.Tag = "身体状態_皮膚疾患_程度,varchar,10,軽"
        Me.RadioButton57.Text = "軽"
        Me.RadioButton57.UseVisualStyleBackColor = False
        '
        'RadioButton56
        '
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton56.Location = New System.Drawing.Point(46, 4)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton56.TabIndex = 59
        Me.RadioButton56.TabStop = True
        Me.RadioButton56.Tag = "身体状態_皮膚疾患_程度,varchar,10,中"
        Me.RadioButton56.Text = "中"
        Me.RadioButton56.UseVisualStyleBackColor = False
        '
        'pnl_rb褥瘡
        '
        Me.pnl_rb褥瘡.Controls.Add(Me.RadioButton58)
        Me.pnl_rb褥瘡.Controls.Add(Me.RadioButton60)
        Me.pnl_rb褥瘡.Controls.Add(Me.RadioButton59)
        Me.pnl_rb褥瘡.Location = New System.Drawing.Point(516, 279)
        Me.pnl_rb褥瘡.Name = "pnl_rb褥瘡"
        Me.pnl_rb褥瘡.Size = New System.Drawing.Size(125, 21)
        Me.pnl_rb褥瘡.TabIndex = 38
        '
        'RadioButton58
        '
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton58.Location = New System.Drawing.Point(86, 3)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton58.TabIndex = 53
        Me.RadioButton58.TabStop = True
        Me.RadioButton58.Tag = "身体状態_褥瘡_程度,varchar,10,重"
        Me.RadioButton58.Text = "重"
        Me.RadioButton58.UseVisualStyleBackColor = False
        '
        'RadioButton60
        '
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton60.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton60.TabIndex = 51
        Me.RadioButton60.TabStop = True
        Me.RadioButton60.Tag = "身体状態_褥瘡_程度,varchar,10,軽"
        Me.RadioButton60.Text = "軽"
        Me.RadioButton60.UseVisualStyleBackColor = False
        '
        'RadioButton59
        '
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton59.Location = New System.Drawing.Point(45, 3)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton59.TabIndex = 52
        Me.RadioButton59.TabStop = True
        Me.RadioButton59.Tag = "身体状態_褥瘡_程度,varchar,10,中"
    End Sub

End Class
