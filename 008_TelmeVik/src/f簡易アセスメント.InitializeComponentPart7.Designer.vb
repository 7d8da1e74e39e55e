Partial Class f簡易アセスメント
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'Label163
        '
        Me.Label163.Size = New System.Drawing.Size(41, 12)
        Me.Label163.TabIndex = 4
        Me.Label163.Text = "かゆみ"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Location = New System.Drawing.Point(14, 137)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(29, 12)
        Me.Label164.TabIndex = 8
        Me.Label164.Text = "湿疹"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.Location = New System.Drawing.Point(15, 31)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(29, 12)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "褥瘡" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.Label167)
        Me.GroupBox38.Controls.Add(Me.Label169)
        Me.GroupBox38.Controls.Add(Me.Label171)
        Me.GroupBox38.Controls.Add(Me.Label173)
        Me.GroupBox38.Controls.Add(Me.Panel165)
        Me.GroupBox38.Controls.Add(Me.Panel169)
        Me.GroupBox38.Controls.Add(Me.Panel173)
        Me.GroupBox38.Controls.Add(Me.Panel177)
        Me.GroupBox38.Controls.Add(Me.CheckBox33)
        Me.GroupBox38.Controls.Add(Me.CheckBox34)
        Me.GroupBox38.Controls.Add(Me.CheckBox35)
        Me.GroupBox38.Controls.Add(Me.CheckBox36)
        Me.GroupBox38.ForeColor = System.Drawing.Color.Black
        Me.GroupBox38.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(459, 164)
        Me.GroupBox38.TabIndex = 0
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "排泄"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Location = New System.Drawing.Point(36, 103)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(29, 12)
        Me.Label167.TabIndex = 6
        Me.Label167.Text = "便秘"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Location = New System.Drawing.Point(35, 77)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(29, 12)
        Me.Label169.TabIndex = 4
        Me.Label169.Text = "失禁"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Location = New System.Drawing.Point(35, 51)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(29, 12)
        Me.Label171.TabIndex = 2
        Me.Label171.Text = "便意"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Location = New System.Drawing.Point(35, 27)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(29, 12)
        Me.Label173.TabIndex = 0
        Me.Label173.Text = "尿意"
        '
        'Panel165
        '
        Me.Panel165.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel165.Controls.Add(Me.RadioButton176)
        Me.Panel165.Controls.Add(Me.RadioButton177)
        Me.Panel165.Location = New System.Drawing.Point(90, 95)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(348, 26)
        Me.Panel165.TabIndex = 7
        '
        'RadioButton176
        '
        Me.RadioButton176.AutoSize = True
        Me.RadioButton176.ForeColor = System.Drawing.Color.Black
        Me.RadioButton176.Location = New System.Drawing.Point(111, 4)
        Me.RadioButton176.Name = "RadioButton176"
        Me.RadioButton176.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton176.TabIndex = 1
        Me.RadioButton176.TabStop = True
        Me.RadioButton176.Tag = "便秘,varchar,10,無"
        Me.RadioButton176.Text = "無"
        Me.RadioButton176.UseVisualStyleBackColor = True
        '
        'RadioButton177
        '
        Me.RadioButton177.AutoSize = True
        Me.RadioButton177.ForeColor = System.Drawing.Color.Black
        Me.RadioButton177.Location = New System.Drawing.Point(17, 4)
        Me.RadioButton177.Name = "RadioButton177"
        Me.RadioButton177.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton177.TabIndex = 0
        Me.RadioButton177.TabStop = True
        Me.RadioButton177.Tag = "便秘,varchar,10,有"
        Me.RadioButton177.Text = "有"
        Me.RadioButton177.UseVisualStyleBackColor = True
        '
        'Panel169
        '
        Me.Panel169.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel169.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel169.Controls.Add(Me.RadioButton178)
        Me.Panel169.Controls.Add(Me.RadioButton179)
        Me.Panel169.Location = New System.Drawing.Point(90, 68)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(348, 27)
        Me.Panel169.TabIndex = 5
        '
        'RadioButton178
        '
        Me.RadioButton178.AutoSize = True
        Me.RadioButton178.ForeColor = System.Drawing.Color.Black
        Me.RadioButton178.Location = New System.Drawing.Point(111, 4)
        Me.RadioButton178.Name = "RadioButton178"
        Me.RadioButton178.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton178.TabIndex = 1
        Me.RadioButton178.TabStop = True
        Me.RadioButton178.Tag = "失禁,varchar,10,無"
        Me.RadioButton178.Text = "無"
        Me.RadioButton178.UseVisualStyleBackColor = True
        '
        'RadioButton179
        '
        Me.RadioButton179.AutoSize = True
        Me.RadioButton179.ForeColor = System.Drawing.Color.Black
        Me.RadioButton179.Location = New System.Drawing.Point(17, 4)
        Me.RadioButton179.Name = "RadioButton179"
        Me.RadioButton179.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton179.TabIndex = 0
        Me.RadioButton179.TabStop = True
        Me.RadioButton179.Tag = "失禁,varchar,10,有"
        Me.RadioButton179.Text = "有"
        Me.RadioButton179.UseVisualStyleBackColor = True
        '
        'Panel173
        '
        Me.Panel173.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel173.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel173.Controls.Add(Me.RadioButton180)
        Me.Panel173.Controls.Add(Me.RadioButton181)
        Me.Panel173.Location = New System.Drawing.Point(90, 44)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(348, 24)
        Me.Panel173.TabIndex = 3
        '
        'RadioButton180
        '
        Me.RadioButton180.AutoSize = True
        Me.RadioButton180.ForeColor = System.Drawing.Color.Black
        Me.RadioButton180.Location = New System.Drawing.Point(111, 3)
        Me.RadioButton180.Name = "RadioButton180"
        Me.RadioButton180.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton180.TabIndex = 1
        Me.RadioButton180.TabStop = True
        Me.RadioButton180.Tag = "便意,varchar,10,無"
        Me.RadioButton180.Text = "無"
        Me.RadioButton180.UseVisualStyleBackColor = True
        '
        'RadioButton181
        '
        Me.RadioButton181.AutoSize = True
        Me.RadioButton181.ForeColor = System.Drawing.Color.Black
        Me.RadioButton181.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton181.Name = "RadioButton181"
        Me.RadioButton181.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton181.TabIndex = 0
        Me.RadioButton181.TabStop = True
        Me.RadioButton181.Tag = "便意,varchar,10,有"
        Me.RadioButton181.Text = "有"
        Me.RadioButton181.UseVisualStyleBackColor = True
        '
        'Panel177
        '
        Me.Panel177.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel177.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel177.Controls.Add(Me.RadioButton182)
        Me.Panel177.Controls.Add(Me.RadioButton183)
        Me.Panel177.Location = New System.Drawing.Point(90, 18)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(348, 26)
        Me.Panel177.TabIndex = 1
        '
        'RadioButton182
        '
        Me.RadioButton182.AutoSize = True
        Me.RadioButton182.ForeColor = System.Drawing.Color.Black
        Me.RadioButton182.Location = New System.Drawing.Point(111, 3)
        Me.RadioButton182.Name = "RadioButton182"
        Me.RadioButton182.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton182.TabIndex = 1
        Me.RadioButton182.TabStop = True
        Me.RadioButton182.Tag = "尿意,varchar,10,無"
        Me.RadioButton182.Text = "無"
        Me.RadioButton182.UseVisualStyleBackColor = True
        '
        'RadioButton183
        '
        Me.RadioButton183.AutoSize = True
        Me.RadioButton183.ForeColor = System.Drawing.Color.Black
        Me.RadioButton183.Location = New System.Drawing.Point(17, 3)
        Me.RadioButton183.Name = "RadioButton183"
        Me.RadioButton183.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton183.TabIndex = 0
        Me.RadioButton183.TabStop = True
        Me.RadioButton183.Tag = "尿意,varchar,10,有"
        Me.RadioButton183.Text = "有"
        Me.RadioButton183.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.ForeColor = System.Drawing.Color.Black
        Me.CheckBox33.Location = New System.Drawing.Point(366, 130)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox33.TabIndex = 11
        Me.CheckBox33.Tag = "採尿器"
        Me.CheckBox33.Text = "採尿器"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.ForeColor = System.Drawing.Color.Black
        Me.CheckBox34.Location = New System.Drawing.Point(60, 130)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox34.TabIndex = 8
        Me.CheckBox34.Tag = "おむつ使用"
        Me.CheckBox34.Text = "おむつ使用"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.ForeColor = System.Drawing.Color.Black
        Me.CheckBox35.Location = New System.Drawing.Point(150, 130)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox35.TabIndex = 9
        Me.CheckBox35.Tag = "ポータブルトイレ"
        Me.CheckBox35.Text = "ポータブルトイレ"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.ForeColor = System.Drawing.Color.Black
        Me.CheckBox36.Location = New System.Drawing.Point(276, 130)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox36.TabIndex = 10
        Me.CheckBox36.Tag = "カテーテル"
        Me.CheckBox36.Text = "カテーテル"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'Panelアセスメントシート3
        '
        Me.Panelアセスメントシート3.AutoScroll = True
        Me.Panelアセスメントシート3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panelアセスメントシート3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panelアセスメントシート3.Controls.Add(Me.Panel181)
        Me.Panelアセスメントシート3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panelアセスメントシート3.Location = New System.Drawing.Point(12, 146)
        Me.Panelアセスメントシート3.Name = "Panelアセスメントシート3"
        Me.Panelアセスメントシート3.Size = New System.Drawing.Size(950, 490)
        Me.Panelアセスメントシート3.TabIndex = 10
        '
        'Panel181
        '
        Me.Panel181.AutoSize = True
        Me.Panel181.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel181.Controls.Add(Me.gb解決すべき課題)
        Me.Panel181.Location = New System.Drawing.Point(3, 3)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(924, 487)
        Me.Panel181.TabIndex = 0
        '
        'gb解決すべき課題
        '
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_14)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_7)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_13)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_12)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_6)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_5)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_11)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_4)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_10)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_9)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_3)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_2)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_8)
        Me.gb解決すべき課題.Controls.Add(Me.gb_a3_1)
        Me.gb解決すべき課題.ForeColor = System.Drawing.Color.Black
        Me.gb解決すべき課題.Location = New System.Drawing.Point(3, 3)
        Me.gb解決すべき課題.Name = "gb解決すべき課題"
        Me.gb解決すべき課題.Size = New System.Drawing.Size(812, 481)
        Me.gb解決すべき課題.TabIndex = 0
        Me.gb解決すべき課題.TabStop = False
        Me.gb解決すべき課題.Text = "生活全般の解決すべき課題・利用者が望む生活（○○したい、○○になりたい）"
        '
        'gb_a3_14
        '
        Me.gb_a3_14.Controls.Add(Me.ttb_a3_14)
        Me.gb_a3_14.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_14.Location = New System.Drawing.Point(417, 417)
        Me.gb_a3_14.Name = "gb_a3_14"
        Me.gb_a3_14.Size = New System.Drawing.Size(377, 59)
        Me.gb_a3_14.TabIndex = 13
        Me.gb_a3_14.TabStop = False
        Me.gb_a3_14.Text = "特別な状況"
        '
        'gb_a3_7
        '
        Me.gb_a3_7.Controls.Add(Me.ttb_a3_7)
        Me.gb_a3_7.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_7.Location = New System.Drawing.Point(13, 417)
        Me.gb_a3_7.Name = "gb_a3_7"
        Me.gb_a3_7.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_7.TabIndex = 6
        Me.gb_a3_7.TabStop = False
        Me.gb_a3_7.Text = "排泄"
        '
        'gb_a3_13
        '
        Me.gb_a3_13.Controls.Add(Me.ttb_a3_13)
        Me.gb_a3_13.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_13.Location = New System.Drawing.Point(417, 354)
        Me.gb_a3_13.Name = "gb_a3_13"
        Me.gb_a3_13.Size = New System.Drawing.Size(377, 59)
        Me.gb_a3_13.TabIndex = 12
        Me.gb_a3_13.TabStop = False
        Me.gb_a3_13.Text = "住居環境"
        '
        'gb_a3_12
        '
        Me.gb_a3_12.Controls.Add(Me.ttb_a3_12)
        Me.gb_a3_12.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_12.Location = New System.Drawing.Point(417, 287)
        Me.gb_a3_12.Name = "gb_a3_12"
        Me.gb_a3_12.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_12.TabIndex = 11
        Me.gb_a3_12.TabStop = False
        Me.gb_a3_12.Text = "介護力"
        '
        'gb_a3_6
        '
        Me.gb_a3_6.Controls.Add(Me.ttb_a3_6)
        Me.gb_a3_6.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_6.Location = New System.Drawing.Point(13, 354)
        Me.gb_a3_6.Name = "gb_a3_6"
        Me.gb_a3_6.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_6.TabIndex = 5
        Me.gb_a3_6.TabStop = False
        Me.gb_a3_6.Text = "社会との関わり"
        '
        'gb_a3_5
        '
        Me.gb_a3_5.Controls.Add(Me.ttb_a3_5)
        Me.gb_a3_5.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_5.Location = New System.Drawing.Point(11, 287)
        Me.gb_a3_5.Name = "gb_a3_5"
        Me.gb_a3_5.Size = New System.Drawing.Size(377, 64)
        Me.gb_a3_5.TabIndex = 4
        Me.gb_a3_5.TabStop = False
        Me.gb_a3_5.Text = "コミュニケーション能力"
        '
        'gb_a3_11
        '
        Me.gb_a3_11.Controls.Add(Me.ttb_a3_11)
        Me.gb_a3_11.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_11.Location = New System.Drawing.Point(417, 220)
        Me.gb_a3_11.Name = "gb_a3_11"
        Me.gb_a3_11.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_11.TabIndex = 10
        Me.gb_a3_11.TabStop = False
        Me.gb_a3_11.Text = "食事摂取"
        '
        'gb_a3_4
        '
        Me.gb_a3_4.Controls.Add(Me.ttb_a3_4)
        Me.gb_a3_4.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_4.Location = New System.Drawing.Point(11, 220)
        Me.gb_a3_4.Name = "gb_a3_4"
        Me.gb_a3_4.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_4.TabIndex = 3
        Me.gb_a3_4.TabStop = False
        Me.gb_a3_4.Text = "認知"
        '
        'gb_a3_10
        '
        Me.gb_a3_10.Controls.Add(Me.ttb_a3_10)
        Me.gb_a3_10.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_10.Location = New System.Drawing.Point(417, 155)
        Me.gb_a3_10.Name = "gb_a3_10"
        Me.gb_a3_10.Size = New System.Drawing.Size(377, 59)
        Me.gb_a3_10.TabIndex = 9
        Me.gb_a3_10.TabStop = False
        Me.gb_a3_10.Text = "問題行動"
        '
        'gb_a3_9
        '
        Me.gb_a3_9.Controls.Add(Me.ttb_a3_9)
        Me.gb_a3_9.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_9.Location = New System.Drawing.Point(417, 85)
        Me.gb_a3_9.Name = "gb_a3_9"
        Me.gb_a3_9.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_9.TabIndex = 8
        Me.gb_a3_9.TabStop = False
        Me.gb_a3_9.Text = "口腔衛生"
        '
        'gb_a3_3
        '
        Me.gb_a3_3.Controls.Add(Me.ttb_a3_3)
        Me.gb_a3_3.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_3.Location = New System.Drawing.Point(11, 153)
        Me.gb_a3_3.Name = "gb_a3_3"
        Me.gb_a3_3.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_3.TabIndex = 2
        Me.gb_a3_3.TabStop = False
        Me.gb_a3_3.Text = "ＩＡＤＬ"
        '
        'gb_a3_2
        '
        Me.gb_a3_2.Controls.Add(Me.ttb_a3_2)
        Me.gb_a3_2.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_2.Location = New System.Drawing.Point(11, 85)
        Me.gb_a3_2.Name = "gb_a3_2"
        Me.gb_a3_2.Size = New System.Drawing.Size(377, 64)
        Me.gb_a3_2.TabIndex = 1
        Me.gb_a3_2.TabStop = False
        Me.gb_a3_2.Text = "ＡＤＬ"
        '
        'gb_a3_8
        '
        Me.gb_a3_8.Controls.Add(Me.ttb_a3_8)
        Me.gb_a3_8.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_8.Location = New System.Drawing.Point(417, 18)
        Me.gb_a3_8.Name = "gb_a3_8"
        Me.gb_a3_8.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_8.TabIndex = 7
        Me.gb_a3_8.TabStop = False
        Me.gb_a3_8.Text = "皮膚の状態"
        '
        'gb_a3_1
        '
        Me.gb_a3_1.Controls.Add(Me.ttb_a3_1)
        Me.gb_a3_1.ForeColor = System.Drawing.Color.Black
        Me.gb_a3_1.Location = New System.Drawing.Point(11, 18)
        Me.gb_a3_1.Name = "gb_a3_1"
        Me.gb_a3_1.Size = New System.Drawing.Size(377, 61)
        Me.gb_a3_1.TabIndex = 0
        Me.gb_a3_1.TabStop = False
        Me.gb_a3_1.Text = "健康状態"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Date作成年月日
        '
        Me.Date作成年月日._MyIsReadOnly = False
        Me.Date作成年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date作成年月日._MyIsボタン表示 = True
        Me.Date作成年月日._My日付 = New Date(0)
        Me.Date作成年月日.BackColor = System.Drawing.Color.White
        Me.Date作成年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date作成年月日.Location = New System.Drawing.Point(593, 6)
        Me.Date作成年月日.Name = "Date作成年月日"
        Me.Date作成年月日.Size = New System.Drawing.Size(125, 19)
        Me.Date作成年月日.TabIndex = 9
        Me.Date作成年月日.Tag = "作成年月日,datetime"
        '
        'My家族図_画面用1
        '
        Me.My家族図_画面用1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My家族図_画面用1.Location = New System.Drawing.Point(6, 15)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(266, 224)
        Me.My家族図_画面用1.TabIndex = 0
        Me.My家族図_画面用1.TabStop = False
        Me.My家族図_画面用1.Tag = "家族図"
        '
        'MyHistoryCombo1
        '
        '
        '
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 11
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "続柄"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(447, 17)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(99, 20)
        Me.MyHistoryCombo1.TabIndex = 5
        Me.MyHistoryCombo1.Tag = "相談者_続柄,varchar,22"
        '
        'Date有効FROM
        '
        Me.Date有効FROM._MyIsReadOnly = False
        Me.Date有効FROM._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date有効FROM._MyIsボタン表示 = True
        Me.Date有効FROM._My日付 = New Date(0)
        Me.Date有効FROM.BackColor = System.Drawing.Color.White
        Me.Date有効FROM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date有効FROM.Location = New System.Drawing.Point(92, 45)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.Date有効FROM.TabIndex = 7
        Me.Date有効FROM.Tag = "初回受付日,datetime"
        '
        'zip主治医
        '
        Me.zip主治医._My郵便番号 = ""
        Me.zip主治医._p入力_住所 = Me.主治医住所
        Me.zip主治医._p入力_市区町村 = Me.hist主治医_市区町村
        Me.zip主治医._p入力_都道府県 = Me.hist主治医_都道府県
        Me.zip主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip主治医.Location = New System.Drawing.Point(155, 67)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(63, 20)
        Me.zip主治医.TabIndex = 30
        Me.zip主治医.Tag = "緊急_主治医住所_郵便,varchar,10"
        '
        'hist主治医_市区町村
        '
        '
        '
        '
        Me.hist主治医_市区町村._MyMax漢字文字数 = 14
        Me.hist主治医_市区町村._Myかな漢字モード = True
        Me.hist主治医_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist主治医_市区町村._Myツールチップ = Nothing
        Me.hist主治医_市区町村._Myデータ取得または設定 = ""
        Me.hist主治医_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist主治医_市区町村.BackColor = System.Drawing.Color.White
        Me.hist主治医_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist主治医_市区町村.Location = New System.Drawing.Point(313, 67)
        Me.hist主治医_市区町村.Name = "hist主治医_市区町村"
        Me.hist主治医_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist主治医_市区町村.TabIndex = 15
        Me.hist主治医_市区町村.Tag = "緊急_主治医住所_市区町村,varchar,28"
        '
        'hist主治医_都道府県
        '
        '
        '
        '
        Me.hist主治医_都道府県._MyMax漢字文字数 = 10
        Me.hist主治医_都道府県._Myかな漢字モード = True
        Me.hist主治医_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist主治医_都道府県._Myツールチップ = Nothing
        Me.hist主治医_都道府県._Myデータ取得または設定 = ""
        Me.hist主治医_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist主治医_都道府県.BackColor = System.Drawing.Color.White
        Me.hist主治医_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist主治医_都道府県.Location = New System.Drawing.Point(223, 67)
        Me.hist主治医_都道府県.Name = "hist主治医_都道府県"
        Me.hist主治医_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist主治医_都道府県.TabIndex = 14
        Me.hist主治医_都道府県.Tag = "緊急_主治医住所_都道府県,varchar,20"
        '
        '主治医TEL
        '
        Me.主治医TEL._My電話番号 = ""
        Me.主治医TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.主治医TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.主治医TEL.Location = New System.Drawing.Point(155, 115)
        Me.主治医TEL.Name = "主治医TEL"
        Me.主治医TEL.Size = New System.Drawing.Size(85, 23)
        Me.主治医TEL.TabIndex = 8
        Me.主治医TEL.Tag = "主治医TEL,varchar,50"
        '
        '主治医名
        '
        '
        '
        '
        Me.主治医名._MyMax漢字文字数 = 17
        Me.主治医名._Myかな漢字モード = True
        Me.主治医名._Myかな漢字モード_半角カタカナ固定 = False
        Me.主治医名._Myツールチップ = Nothing
        Me.主治医名._Myデータ取得または設定 = ""
        Me.主治医名._Myヒストリ項目名 = "主治医師名"
        Me.主治医名.BackColor = System.Drawing.Color.White
        Me.主治医名.Location = New System.Drawing.Point(155, 42)
        Me.主治医名.Name = "主治医名"
        Me.主治医名.Size = New System.Drawing.Size(205, 20)
        Me.主治医名.TabIndex = 4
        Me.主治医名.Tag = "主治医師名,varchar,34"
        '
        '主治医施設
        '
        '
        '
        '
        Me.主治医施設._MyMax漢字文字数 = 25
        Me.主治医施設._Myかな漢字モード = True
        Me.主治医施設._Myかな漢字モード_半角カタカナ固定 = False
        Me.主治医施設._Myツールチップ = Nothing
        Me.主治医施設._Myデータ取得または設定 = ""
        Me.主治医施設._Myヒストリ項目名 = "主治医施設"
        Me.主治医施設.BackColor = System.Drawing.Color.White
        Me.主治医施設.Location = New System.Drawing.Point(155, 16)
        Me.主治医施設.Name = "主治医施設"
        Me.主治医施設.Size = New System.Drawing.Size(288, 20)
        Me.主治医施設.TabIndex = 2
        Me.主治医施設.Tag = "主治医施設,varchar,50"
        '
        '主治医FAX
        '
        Me.主治医FAX._My電話番号 = ""
        Me.主治医FAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.主治医FAX.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.主治医FAX.Location = New System.Drawing.Point(334, 116)
        Me.主治医FAX.Name = "主治医FAX"
        Me.主治医FAX.Size = New System.Drawing.Size(85, 23)
        Me.主治医FAX.TabIndex = 10
        Me.主治医FAX.Tag = "主治医FAX,varchar,18"
        '
        '緊急_住所_郵便
        '
        Me.緊急_住所_郵便._My郵便番号 = ""
        Me.緊急_住所_郵便._p入力_住所 = Me.緊急_住所
        Me.緊急_住所_郵便._p入力_市区町村 = Me.緊急_住所_市区町村
        Me.緊急_住所_郵便._p入力_都道府県 = Me.緊急_住所_都道府県
        Me.緊急_住所_郵便.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.緊急_住所_郵便.Location = New System.Drawing.Point(102, 51)
        Me.緊急_住所_郵便.Name = "緊急_住所_郵便"
        Me.緊急_住所_郵便.Size = New System.Drawing.Size(63, 20)
        Me.緊急_住所_郵便.TabIndex = 13
        Me.緊急_住所_郵便.Tag = "緊急_住所_郵便,varchar,10"
        '
        '緊急_住所_市区町村
        '
        '
        '
        '
        Me.緊急_住所_市区町村._MyMax漢字文字数 = 14
        Me.緊急_住所_市区町村._Myかな漢字モード = True
        Me.緊急_住所_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.緊急_住所_市区町村._Myツールチップ = Nothing
        Me.緊急_住所_市区町村._Myデータ取得または設定 = ""
        Me.緊急_住所_市区町村._Myヒストリ項目名 = "市区町村"
        Me.緊急_住所_市区町村.BackColor = System.Drawing.Color.White
        Me.緊急_住所_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.緊急_住所_市区町村.Location = New System.Drawing.Point(260, 51)
        Me.緊急_住所_市区町村.Name = "緊急_住所_市区町村"
        Me.緊急_住所_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.緊急_住所_市区町村.TabIndex = 9
        Me.緊急_住所_市区町村.Tag = "緊急_住所_市区町村,varchar,28"
        '
        '緊急_住所_都道府県
        '
        '
        '
        '
        Me.緊急_住所_都道府県._MyMax漢字文字数 = 10
        Me.緊急_住所_都道府県._Myかな漢字モード = True
        Me.緊急_住所_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.緊急_住所_都道府県._Myツールチップ = Nothing
        Me.緊急_住所_都道府県._Myデータ取得または設定 = ""
        Me.緊急_住所_都道府県._Myヒストリ項目名 = "都道府県"
        Me.緊急_住所_都道府県.BackColor = System.Drawing.Color.White
        Me.緊急_住所_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.緊急_住所_都道府県.Location = New System.Drawing.Point(171, 51)
        Me.緊急_住所_都道府県.Name = "緊急_住所_都道府県"
        Me.緊急_住所_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.緊急_住所_都道府県.TabIndex = 8
        Me.緊急_住所_都道府県.Tag = "緊急_住所_都道府県,varchar,20"
        '
        '緊急_続柄
        '
        '
        '
        '
        Me.緊急_続柄._MyMax漢字文字数 = 10
        Me.緊急_続柄._Myかな漢字モード = True
        Me.緊急_続柄._Myかな漢字モード_半角カタカナ固定 = False
        Me.緊急_続柄._Myツールチップ = Nothing
        Me.緊急_続柄._Myデータ取得または設定 = ""
        Me.緊急_続柄._Myヒストリ項目名 = "続柄"
        Me.緊急_続柄.BackColor = System.Drawing.Color.White
        Me.緊急_続柄.Location = New System.Drawing.Point(271, 22)
        Me.緊急_続柄.Name = "緊急_続柄"
        Me.緊急_続柄.Size = New System.Drawing.Size(99, 20)
        Me.緊急_続柄.TabIndex = 5
        Me.緊急_続柄.Tag = "緊急_続柄,varchar,20"
        '
        '緊急_TEL
        '
        Me.緊急_TEL._My電話番号 = ""
        Me.緊急_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.緊急_TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.緊急_TEL.Location = New System.Drawing.Point(131, 109)
        Me.緊急_TEL.Name = "緊急_TEL"
        Me.緊急_TEL.Size = New System.Drawing.Size(85, 23)
        Me.緊急_TEL.TabIndex = 12
        Me.緊急_TEL.Tag = "緊急_TEL,varchar,18"
        '
        'ttb生活実態その他
        '
        Me.ttb生活実態その他._BackColor = System.Drawing.SystemColors.Window
        Me.ttb生活実態その他._hasMaxHeight = False
        Me.ttb生活実態その他._MyText = ""
        Me.ttb生活実態その他._ReadOnly = False
        Me.ttb生活実態その他.Location = New System.Drawing.Point(5, 15)
        Me.ttb生活実態その他.MaxLength = 32767
        Me.ttb生活実態その他.Name = "ttb生活実態その他"
        Me.ttb生活実態その他.Size = New System.Drawing.Size(488, 72)
        Me.ttb生活実態その他.TabIndex = 0
        Me.ttb生活実態その他.Tag = "生活実態_その他,varchar,1100"
        Me.ttb生活実態その他.入力行数 = 2
        Me.ttb生活実態その他.行数 = 5
        '
        'ttb住居の間取り
        '
        Me.ttb住居の間取り._BackColor = System.Drawing.SystemColors.Window
        Me.ttb住居の間取り._hasMaxHeight = False
        Me.ttb住居の間取り._MyText = ""
        Me.ttb住居の間取り._ReadOnly = False
        Me.ttb住居の間取り.Location = New System.Drawing.Point(4, 15)
        Me.ttb住居の間取り.MaxLength = 32767
        Me.ttb住居の間取り.Name = "ttb住居の間取り"
        Me.ttb住居の間取り.Size = New System.Drawing.Size(489, 72)
        Me.ttb住居の間取り.TabIndex = 0
        Me.ttb住居の間取り.Tag = "住居の間取り,varchar,1100"
        Me.ttb住居の間取り.入力行数 = 2
        Me.ttb住居の間取り.行数 = 5
        '
        'ttb主訴
        '
        Me.ttb主訴._BackColor = System.Drawing.SystemColors.Window
        Me.ttb主訴._hasMaxHeight = False
        Me.ttb主訴._MyText = ""
        Me.ttb主訴._ReadOnly = False
        Me.ttb主訴.Location = New System.Drawing.Point(4, 16)
        Me.ttb主訴.MaxLength = 32767
        Me.ttb主訴.Name = "ttb主訴"
        Me.ttb主訴.Size = New System.Drawing.Size(489, 72)
        Me.ttb主訴.TabIndex = 0
        Me.ttb主訴.Tag = "主訴,varchar,1100"
        Me.ttb主訴.入力行数 = 2
        Me.ttb主訴.行数 = 5
        '
        '要介護認定期間2_から
        '
        Me.要介護認定期間2_から._MyIsReadOnly = False
        Me.要介護認定期間2_から._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.要介護認定期間2_から._MyIsボタン表示 = True
        Me.要介護認定期間2_から._My日付 = New Date(0)
        Me.要介護認定期間2_から.BackColor = System.Drawing.Color.White
        Me.要介護認定期間2_から.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.要介護認定期間2_から.Location = New System.Drawing.Point(112, 124)
        Me.要介護認定期間2_から.Name = "要介護認定期間2_から"
        Me.要介護認定期間2_から.Size = New System.Drawing.Size(125, 19)
        Me.要介護認定期間2_から.TabIndex = 13
        Me.要介護認定期間2_から.Tag = "要介護認定期間2_から,datetime"
        '
        '要介護認定期間2_まで
        '
        Me.要介護認定期間2_まで._MyIsReadOnly = False
        Me.要介護認定期間2_まで._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.要介護認定期間2_まで._MyIsボタン表示 = True
        Me.要介護認定期間2_まで._My日付 = New Date(0)
        Me.要介護認定期間2_まで.BackColor = System.Drawing.Color.White
        Me.要介護認定期間2_まで.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.要介護認定期間2_まで.Location = New System.Drawing.Point(264, 124)
        Me.要介護認定期間2_まで.Name = "要介護認定期間2_まで"
        Me.要介護認定期間2_まで.Size = New System.Drawing.Size(125, 19)
        Me.要介護認定期間2_まで.TabIndex = 15
        Me.要介護認定期間2_まで.Tag = "要介護認定期間2_まで,datetime"
        '
        '要介護認定期間1_から
        '
        Me.要介護認定期間1_から._MyIsReadOnly = False
        Me.要介護認定期間1_から._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.要介護認定期間1_から._MyIsボタン表示 = True
        Me.要介護認定期間1_から._My日付 = New Date(0)
        Me.要介護認定期間1_から.BackColor = System.Drawing.Color.White
        Me.要介護認定期間1_から.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.要介護認定期間1_から.Location = New System.Drawing.Point(112, 99)
        Me.要介護認定期間1_から.Name = "要介護認定期間1_から"
        Me.要介護認定期間1_から.Size = New System.Drawing.Size(125, 19)
        Me.要介護認定期間1_から.TabIndex = 10
        Me.要介護認定期間1_から.Tag = "要介護認定期間1_から,datetime"
        '
        '要介護認定期間1_まで
        '
        Me.要介護認定期間1_まで._MyIsReadOnly = False
        Me.要介護認定期間1_まで._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.要介護認定期間1_まで._MyIsボタン表示 = True
        Me.要介護認定期間1_まで._My日付 = New Date(0)
        Me.要介護認定期間1_まで.BackColor = System.Drawing.Color.White
        Me.要介護認定期間1_まで.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.要介護認定期間1_まで.Location = New System.Drawing.Point(264, 99)
        Me.要介護認定期間1_まで.Name = "要介護認定期間1_まで"
        Me.要介護認定期間1_まで.Size = New System.Drawing.Size(125, 19)
        Me.要介護認定期間1_まで.TabIndex = 12
        Me.要介護認定期間1_まで.Tag = "要介護認定期間1_まで,datetime"
        '
        'MyHistoryCombo4
        '
        '
        '
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 6
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "保険者名"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(293, 68)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(145, 20)
        Me.MyHistoryCombo4.TabIndex = 9
        Me.MyHistoryCombo4.Tag = "保険者名,varchar,30"
        '
        'MyHistoryCombo3
        '
        '
        '
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 4
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "負担割合"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(271, 42)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(73, 20)
        Me.MyHistoryCombo3.TabIndex = 5
        Me.MyHistoryCombo3.Tag = "負担割合,varchar,8"
        '
        'MyHistoryCombo2
        '
        '
        '
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 30
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "医療保険"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(78, 16)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(202, 20)
        Me.MyHistoryCombo2.TabIndex = 1
        Me.MyHistoryCombo2.Tag = "医療保険,varchar,30"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(0)
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(77, 43)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.MyDate3.TabIndex = 3
        Me.MyDate3.Tag = "医療保険_有効期限,datetime"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(0)
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(230, 43)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 5
        Me.MyDate1.Tag = "公費負担_有効期限まで,datetime"
        '
        'MyDate4
        '
        Me.MyDate4._MyIsReadOnly = False
        Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate4._MyIsボタン表示 = True
        Me.MyDate4._My日付 = New Date(0)
        Me.MyDate4.BackColor = System.Drawing.Color.White
        Me.MyDate4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate4.Location = New System.Drawing.Point(74, 43)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(125, 19)
        Me.MyDate4.TabIndex = 3
        Me.MyDate4.Tag = "公費負担_有効期限から,datetime"
        '
        'MyDate5
        '
        Me.MyDate5._MyIsReadOnly = False
        Me.MyDate5._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate5._MyIsボタン表示 = True
        Me.MyDate5._My日付 = New Date(0)
        Me.MyDate5.BackColor = System.Drawing.Color.White
        Me.MyDate5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate5.Location = New System.Drawing.Point(74, 18)
        Me.MyDate5.Name = "MyDate5"
        Me.MyDate5.Size = New System.Drawing.Size(125, 19)
        Me.MyDate5.TabIndex = 1
        Me.MyDate5.Tag = "公費負担_適用開始,datetime"
        '
        'ttb_a3_14
        '
        Me.ttb_a3_14._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_14._hasMaxHeight = False
        Me.ttb_a3_14._MyText = ""
        Me.ttb_a3_14._ReadOnly = False
        Me.ttb_a3_14.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_14.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_14.MaxLength = 32767
        Me.ttb_a3_14.Name = "ttb_a3_14"
        Me.ttb_a3_14.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_14.TabIndex = 0
        Me.ttb_a3_14.Tag = "特別な状況_AS,varchar,600"
        Me.ttb_a3_14.入力行数 = 2
        Me.ttb_a3_14.行数 = 2
        '
        'ttb_a3_7
        '
        Me.ttb_a3_7._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_7._hasMaxHeight = False
        Me.ttb_a3_7._MyText = ""
        Me.ttb_a3_7._ReadOnly = False
        Me.ttb_a3_7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_7.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_7.MaxLength = 32767
        Me.ttb_a3_7.Name = "ttb_a3_7"
        Me.ttb_a3_7.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_7.TabIndex = 0
        Me.ttb_a3_7.Tag = "排泄_AS,varchar,600"
        Me.ttb_a3_7.入力行数 = 2
        Me.ttb_a3_7.行数 = 2
        '
        'ttb_a3_13
        '
        Me.ttb_a3_13._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_13._hasMaxHeight = False
        Me.ttb_a3_13._MyText = ""
        Me.ttb_a3_13._ReadOnly = False
        Me.ttb_a3_13.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_13.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_13.MaxLength = 32767
        Me.ttb_a3_13.Name = "ttb_a3_13"
        Me.ttb_a3_13.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_13.TabIndex = 0
        Me.ttb_a3_13.Tag = "住居環境,varchar,600"
        Me.ttb_a3_13.入力行数 = 2
        Me.ttb_a3_13.行数 = 2
        '
        'ttb_a3_12
        '
        Me.ttb_a3_12._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_12._hasMaxHeight = False
        Me.ttb_a3_12._MyText = ""
        Me.ttb_a3_12._ReadOnly = False
        Me.ttb_a3_12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_12.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_12.MaxLength = 32767
        Me.ttb_a3_12.Name = "ttb_a3_12"
        Me.ttb_a3_12.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_12.TabIndex = 0
        Me.ttb_a3_12.Tag = "介護力,varchar,600"
        Me.ttb_a3_12.入力行数 = 2
        Me.ttb_a3_12.行数 = 2
        '
        'ttb_a3_6
        '
        Me.ttb_a3_6._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_6._hasMaxHeight = False
        Me.ttb_a3_6._MyText = ""
        Me.ttb_a3_6._ReadOnly = False
        Me.ttb_a3_6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_6.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_6.MaxLength = 32767
        Me.ttb_a3_6.Name = "ttb_a3_6"
        Me.ttb_a3_6.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_6.TabIndex = 0
        Me.ttb_a3_6.Tag = "社会との関わり,varchar,600"
        Me.ttb_a3_6.入力行数 = 2
        Me.ttb_a3_6.行数 = 2
        '
        'ttb_a3_5
        '
        Me.ttb_a3_5._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_5._hasMaxHeight = False
        Me.ttb_a3_5._MyText = ""
        Me.ttb_a3_5._ReadOnly = False
        Me.ttb_a3_5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_5.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_5.MaxLength = 32767
        Me.ttb_a3_5.Name = "ttb_a3_5"
        Me.ttb_a3_5.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_5.TabIndex = 0
        Me.ttb_a3_5.Tag = "コミニュケーション,varchar,600"
        Me.ttb_a3_5.入力行数 = 2
        Me.ttb_a3_5.行数 = 2
        '
        'ttb_a3_11
        '
        Me.ttb_a3_11._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_11._hasMaxHeight = False
        Me.ttb_a3_11._MyText = ""
        Me.ttb_a3_11._ReadOnly = False
        Me.ttb_a3_11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_11.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_11.MaxLength = 32767
        Me.ttb_a3_11.Name = "ttb_a3_11"
        Me.ttb_a3_11.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_11.TabIndex = 0
        Me.ttb_a3_11.Tag = "食事摂取,varchar,600"
        Me.ttb_a3_11.入力行数 = 2
        Me.ttb_a3_11.行数 = 2
        '
        'ttb_a3_4
        '
        Me.ttb_a3_4._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_4._hasMaxHeight = False
        Me.ttb_a3_4._MyText = ""
        Me.ttb_a3_4._ReadOnly = False
        Me.ttb_a3_4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_4.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_4.MaxLength = 32767
        Me.ttb_a3_4.Name = "ttb_a3_4"
        Me.ttb_a3_4.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_4.TabIndex = 0
        Me.ttb_a3_4.Tag = "認知,varchar,600"
        Me.ttb_a3_4.入力行数 = 2
        Me.ttb_a3_4.行数 = 2
        '
        'ttb_a3_10
        '
        Me.ttb_a3_10._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_10._hasMaxHeight = False
        Me.ttb_a3_10._MyText = ""
        Me.ttb_a3_10._ReadOnly = False
        Me.ttb_a3_10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_10.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_10.MaxLength = 32767
        Me.ttb_a3_10.Name = "ttb_a3_10"
        Me.ttb_a3_10.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_10.TabIndex = 0
        Me.ttb_a3_10.Tag = "問題行動,varchar,600"
        Me.ttb_a3_10.入力行数 = 2
        Me.ttb_a3_10.行数 = 2
        '
        'ttb_a3_9
        '
        Me.ttb_a3_9._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_9._hasMaxHeight = False
        Me.ttb_a3_9._MyText = ""
        Me.ttb_a3_9._ReadOnly = False
        Me.ttb_a3_9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_9.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_9.MaxLength = 32767
        Me.ttb_a3_9.Name = "ttb_a3_9"
        Me.ttb_a3_9.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_9.TabIndex = 0
        Me.ttb_a3_9.Tag = "口腔衛生,varchar,600"
        Me.ttb_a3_9.入力行数 = 2
        Me.ttb_a3_9.行数 = 2
        '
        'ttb_a3_3
        '
        Me.ttb_a3_3._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_3._hasMaxHeight = False
        Me.ttb_a3_3._MyText = ""
        Me.ttb_a3_3._ReadOnly = False
        Me.ttb_a3_3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_3.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_3.MaxLength = 32767
        Me.ttb_a3_3.Name = "ttb_a3_3"
        Me.ttb_a3_3.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_3.TabIndex = 0
        Me.ttb_a3_3.Tag = "IADL,varchar,600"
        Me.ttb_a3_3.入力行数 = 2
        Me.ttb_a3_3.行数 = 2
        '
        'ttb_a3_2
        '
        Me.ttb_a3_2._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_2._hasMaxHeight = False
        Me.ttb_a3_2._MyText = ""
        Me.ttb_a3_2._ReadOnly = False
        Me.ttb_a3_2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_2.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_2.MaxLength = 32767
        Me.ttb_a3_2.Name = "ttb_a3_2"
        Me.ttb_a3_2.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_2.TabIndex = 0
        Me.ttb_a3_2.Tag = "ADL,varchar,600"
        Me.ttb_a3_2.入力行数 = 2
        Me.ttb_a3_2.行数 = 2
        '
        'ttb_a3_8
        '
        Me.ttb_a3_8._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_8._hasMaxHeight = False
        Me.ttb_a3_8._MyText = ""
        Me.ttb_a3_8._ReadOnly = False
        Me.ttb_a3_8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_8.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_8.MaxLength = 32767
        Me.ttb_a3_8.Name = "ttb_a3_8"
        Me.ttb_a3_8.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_8.TabIndex = 0
        Me.ttb_a3_8.Tag = "皮膚の状態,varchar,600"
        Me.ttb_a3_8.入力行数 = 2
        Me.ttb_a3_8.行数 = 2
        '
        'ttb_a3_1
        '
        Me.ttb_a3_1._BackColor = System.Drawing.SystemColors.Window
        Me.ttb_a3_1._hasMaxHeight = False
        Me.ttb_a3_1._MyText = ""
        Me.ttb_a3_1._ReadOnly = False
        Me.ttb_a3_1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ttb_a3_1.Location = New System.Drawing.Point(6, 18)
        Me.ttb_a3_1.MaxLength = 32767
        Me.ttb_a3_1.Name = "ttb_a3_1"
        Me.ttb_a3_1.Size = New System.Drawing.Size(366, 36)
        Me.ttb_a3_1.TabIndex = 0
        Me.ttb_a3_1.Tag = "健康状態,varchar,600"
        Me.ttb_a3_1.入力行数 = 2
        Me.ttb_a3_1.行数 = 2
        '
        'btnアセスメントシート3
        '
        Me.btnアセスメントシート3._MyIs選択状態 = False
        Me.btnアセスメントシート3._Myツールチップ = ""
        Me.btnアセスメントシート3._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnアセスメントシート3._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnアセスメントシート3._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btnアセスメントシート3._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btnアセスメントシート3._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btnアセスメントシート3._My文字列 = "アセスメントシート３"
        Me.btnアセスメントシート3._My文字列フォント = Nothing
        Me.btnアセスメントシート3._My文字表示位置 = en.文字列表示位置.センター
        Me.btnアセスメントシート3._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnアセスメントシート3._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート3._My無効_文字色 = System.Drawing.Color.White
        Me.btnアセスメントシート3._My無効_表面色 = System.Drawing.Color.Silver
        Me.btnアセスメントシート3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnアセスメントシート3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート3._My通常_文字色 = System.Drawing.Color.Black
        Me.btnアセスメントシート3._My通常_表面色 = System.Drawing.Color.White
        Me.btnアセスメントシート3._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート3._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnアセスメントシート3._My選択中_文字色 = System.Drawing.Color.White
        Me.btnアセスメントシート3._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnアセスメントシート3.Location = New System.Drawing.Point(550, 14)
        Me.btnアセスメントシート3.Name = "btnアセスメントシート3"
        Me.btnアセスメントシート3.Size = New System.Drawing.Size(130, 21)
        Me.btnアセスメントシート3.TabIndex = 4
        Me.btnアセスメントシート3.Tag = ""
        '
        'btnアセスメントシート2
        '
        Me.btnアセスメントシート2._MyIs選択状態 = False
        Me.btnアセスメントシート2._Myツールチップ = ""
        Me.btnアセスメントシート2._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnアセスメントシート2._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnアセスメントシート2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btnアセスメントシート2._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btnアセスメントシート2._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btnアセスメントシート2._My文字列 = "アセスメントシート２"
        Me.btnアセスメントシート2._My文字列フォント = Nothing
        Me.btnアセスメントシート2._My文字表示位置 = en.文字列表示位置.センター
        Me.btnアセスメントシート2._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnアセスメントシート2._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート2._My無効_文字色 = System.Drawing.Color.White
        Me.btnアセスメントシート2._My無効_表面色 = System.Drawing.Color.Silver
        Me.btnアセスメントシート2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnアセスメントシート2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート2._My通常_文字色 = System.Drawing.Color.Black
        Me.btnアセスメントシート2._My通常_表面色 = System.Drawing.Color.White
        Me.btnアセスメントシート2._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート2._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnアセスメントシート2._My選択中_文字色 = System.Drawing.Color.White
        Me.btnアセスメントシート2._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnアセスメントシート2.Location = New System.Drawing.Point(414, 14)
        Me.btnアセスメントシート2.Name = "btnアセスメントシート2"
        Me.btnアセスメントシート2.Size = New System.Drawing.Size(130, 21)
        Me.btnアセスメントシート2.TabIndex = 3
        Me.btnアセスメントシート2.Tag = ""
        '
        'btnフェースシート2
        '
        Me.btnフェースシート2._MyIs選択状態 = False
        Me.btnフェースシート2._Myツールチップ = ""
        Me.btnフェースシート2._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnフェースシート2._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnフェースシート2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btnフェースシート2._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btnフェースシート2._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btnフェースシート2._My文字列 = "フェースシート２"
        Me.btnフェースシート2._My文字列フォント = Nothing
        Me.btnフェースシート2._My文字表示位置 = en.文字列表示位置.センター
        Me.btnフェースシート2._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnフェースシート2._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnフェースシート2._My無効_文字色 = System.Drawing.Color.White
        Me.btnフェースシート2._My無効_表面色 = System.Drawing.Color.Silver
        Me.btnフェースシート2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnフェースシート2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnフェースシート2._My通常_文字色 = System.Drawing.Color.Black
        Me.btnフェースシート2._My通常_表面色 = System.Drawing.Color.White
        Me.btnフェースシート2._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnフェースシート2._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnフェースシート2._My選択中_文字色 = System.Drawing.Color.White
        Me.btnフェースシート2._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnフェースシート2.Location = New System.Drawing.Point(142, 14)
        Me.btnフェースシート2.Name = "btnフェースシート2"
        Me.btnフェースシート2.Size = New System.Drawing.Size(130, 21)
        Me.btnフェースシート2.TabIndex = 1
        Me.btnフェースシート2.Tag = ""
        '
        'btnアセスメントシート1
        '
        Me.btnアセスメントシート1._MyIs選択状態 = False
        Me.btnアセスメントシート1._Myツールチップ = ""
        Me.btnアセスメントシート1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnアセスメントシート1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnアセスメントシート1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btnアセスメントシート1._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btnアセスメントシート1._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btnアセスメントシート1._My文字列 = "アセスメントシート１"
        Me.btnアセスメントシート1._My文字列フォント = Nothing
        Me.btnアセスメントシート1._My文字表示位置 = en.文字列表示位置.センター
        Me.btnアセスメントシート1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnアセスメントシート1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート1._My無効_文字色 = System.Drawing.Color.White
        Me.btnアセスメントシート1._My無効_表面色 = System.Drawing.Color.Silver
        Me.btnアセスメントシート1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btnアセスメントシート1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート1._My通常_文字色 = System.Drawing.Color.Black
        Me.btnアセスメントシート1._My通常_表面色 = System.Drawing.Color.White
        Me.btnアセスメントシート1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnアセスメントシート1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnアセスメントシート1._My選択中_文字色 = System.Drawing.Color.White
    End Sub

End Class
