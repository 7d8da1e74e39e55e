Option Strict Off
Option Explicit On

Partial Public Class f主治医意見書
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'RadioButton41
        '
        Me.RadioButton41.Location = New System.Drawing.Point(9, 2)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton41.TabIndex = 0
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "精神神経症状の有無,varchar,10,無"
        Me.RadioButton41.Text = "無"
        Me.RadioButton41.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(29, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(197, 12)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "（有の場合）→　専門医受診の有無"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(147, 23)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(176, 20)
        Me.TextBox6.TabIndex = 3
        Me.TextBox6.Tag = "精神神経症状名,varchar,24"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(123, 27)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(233, 12)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "（　　　　　　　　　　　　　　　　　）"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.TextBox20)
        Me.GroupBox17.Controls.Add(Me.Label69)
        Me.GroupBox17.Controls.Add(Me.Label22)
        Me.GroupBox17.Controls.Add(Me.CheckBox15)
        Me.GroupBox17.Controls.Add(Me.CheckBox16)
        Me.GroupBox17.Controls.Add(Me.CheckBox17)
        Me.GroupBox17.Controls.Add(Me.CheckBox29)
        Me.GroupBox17.Controls.Add(Me.CheckBox30)
        Me.GroupBox17.Controls.Add(Me.CheckBox31)
        Me.GroupBox17.Controls.Add(Me.CheckBox32)
        Me.GroupBox17.Controls.Add(Me.CheckBox33)
        Me.GroupBox17.Controls.Add(Me.CheckBox34)
        Me.GroupBox17.Controls.Add(Me.CheckBox35)
        Me.GroupBox17.Controls.Add(Me.CheckBox36)
        Me.GroupBox17.Controls.Add(Me.CheckBox38)
        Me.GroupBox17.Controls.Add(Me.RadioButton37)
        Me.GroupBox17.Controls.Add(Me.RadioButton39)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 317)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(719, 98)
        Me.GroupBox17.TabIndex = 2
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "（３）認知症の周辺症状"
        '
        'TextBox20
        '
        Me.TextBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox20.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox20.Location = New System.Drawing.Point(538, 69)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(149, 20)
        Me.TextBox20.TabIndex = 13
        Me.TextBox20.Tag = "問題行動_その他_内容,varchar,20"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(514, 73)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(197, 12)
        Me.Label69.TabIndex = 19
        Me.Label69.Text = "（　　　　　　　　　　　　　　）"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(22, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(89, 12)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "（有の場合）→"
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(455, 71)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(55, 16)
        Me.CheckBox15.TabIndex = 12
        Me.CheckBox15.Tag = "問題行動_その他"
        Me.CheckBox15.Text = "その他"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(355, 71)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox16.TabIndex = 11
        Me.CheckBox16.Tag = "問題行動_性的問題行動"
        Me.CheckBox16.Text = "性的問題行動"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(280, 71)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox17.TabIndex = 10
        Me.CheckBox17.Tag = "問題行動_異食行動"
        Me.CheckBox17.Text = "異食行動"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(202, 71)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox29.TabIndex = 9
        Me.CheckBox29.Tag = "問題行動_不潔行為"
        Me.CheckBox29.Text = "不潔行為"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(117, 73)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(82, 16)
        Me.CheckBox30.TabIndex = 8
        Me.CheckBox30.Tag = "問題行動_火の不始末"
        Me.CheckBox30.Text = "火の不始末"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(618, 49)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox31.TabIndex = 7
        Me.CheckBox31.Tag = "問題行動_徘徊"
        Me.CheckBox31.Text = "徘徊"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(516, 49)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(92, 16)
        Me.CheckBox32.TabIndex = 6
        Me.CheckBox32.Tag = "問題行動_介護への抵抗"
        Me.CheckBox32.Text = "介護への抵抗"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(455, 49)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox33.TabIndex = 5
        Me.CheckBox33.Tag = "問題行動_暴行"
        Me.CheckBox33.Text = "暴行"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(355, 49)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox34.TabIndex = 4
        Me.CheckBox34.Tag = "問題行動_暴言"
        Me.CheckBox34.Text = "暴言"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(280, 49)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox35.TabIndex = 3
        Me.CheckBox35.Tag = "問題行動_昼夜逆転"
        Me.CheckBox35.Text = "昼夜逆転"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(202, 49)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox36.TabIndex = 2
        Me.CheckBox36.Tag = "問題行動_妄想"
        Me.CheckBox36.Text = "妄想"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Location = New System.Drawing.Point(117, 49)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(78, 16)
        Me.CheckBox38.TabIndex = 2
        Me.CheckBox38.Tag = "問題行動_幻視幻聴"
        Me.CheckBox38.Text = "幻視・幻聴"
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton37.Location = New System.Drawing.Point(71, 24)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton37.TabIndex = 1
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "問題行動_有無,varchar,10,有"
        Me.RadioButton37.Text = "有"
        Me.RadioButton37.UseVisualStyleBackColor = False
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton39.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton39.TabIndex = 0
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "問題行動_有無,varchar,10,無"
        Me.RadioButton39.Text = "無"
        Me.RadioButton39.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.gb5)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(518, 124)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "（１）日常生活の自立度について"
        '
        'gb5
        '
        Me.gb5.Controls.Add(Me.RadioButton28)
        Me.gb5.Controls.Add(Me.RadioButton27)
        Me.gb5.Controls.Add(Me.RadioButton25)
        Me.gb5.Controls.Add(Me.RadioButton26)
        Me.gb5.Controls.Add(Me.RadioButton24)
        Me.gb5.Controls.Add(Me.RadioButton23)
        Me.gb5.Controls.Add(Me.RadioButton22)
        Me.gb5.Controls.Add(Me.RadioButton17)
        Me.gb5.Location = New System.Drawing.Point(16, 68)
        Me.gb5.Name = "gb5"
        Me.gb5.Size = New System.Drawing.Size(491, 45)
        Me.gb5.TabIndex = 1
        Me.gb5.TabStop = False
        Me.gb5.Text = "認知症老人の日常生活自立度"
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(21, 21)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton17.TabIndex = 0
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "認知症自立度,varchar,10,自立"
        Me.RadioButton17.Text = "自立"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.RadioButton15)
        Me.GroupBox8.Controls.Add(Me.RadioButton9)
        Me.GroupBox8.Controls.Add(Me.RadioButton16)
        Me.GroupBox8.Controls.Add(Me.RadioButton21)
        Me.GroupBox8.Controls.Add(Me.RadioButton14)
        Me.GroupBox8.Controls.Add(Me.RadioButton13)
        Me.GroupBox8.Controls.Add(Me.RadioButton10)
        Me.GroupBox8.Controls.Add(Me.RadioButton11)
        Me.GroupBox8.Controls.Add(Me.RadioButton12)
        Me.GroupBox8.Location = New System.Drawing.Point(16, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(491, 40)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "障害老人の日常生活自立度（寝たきり度）"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(13, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(0, 12)
        Me.Label21.TabIndex = 0
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(18, 14)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton21.TabIndex = 13
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "寝たきり度,varchar,10,自立"
        Me.RadioButton21.Text = "自立"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.GroupBox15)
        Me.gb3.Controls.Add(Me.GroupBox14)
        Me.gb3.Controls.Add(Me.GroupBox9)
        Me.gb3.Location = New System.Drawing.Point(6, 142)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(518, 167)
        Me.gb3.TabIndex = 1
        Me.gb3.TabStop = False
        Me.gb3.Text = "（２）理解及び記憶"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RadioButton32)
        Me.GroupBox15.Controls.Add(Me.RadioButton33)
        Me.GroupBox15.Controls.Add(Me.RadioButton34)
        Me.GroupBox15.Controls.Add(Me.RadioButton35)
        Me.GroupBox15.Location = New System.Drawing.Point(16, 115)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(491, 41)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "自分の意思の伝達能力"
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton32.Location = New System.Drawing.Point(368, 19)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton32.TabIndex = 3
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "伝達能力,varchar,10,伝えられない"
        Me.RadioButton32.Text = "伝えられない"
        Me.RadioButton32.UseVisualStyleBackColor = False
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton33.Location = New System.Drawing.Point(214, 19)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(132, 16)
        Me.RadioButton33.TabIndex = 2
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "伝達能力,varchar,10,具体的要求に限られる"
        Me.RadioButton33.Text = "具体的要求に限られる"
        Me.RadioButton33.UseVisualStyleBackColor = False
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton34.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(72, 16)
        Me.RadioButton34.TabIndex = 0
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "伝達能力,varchar,10,伝えられる"
        Me.RadioButton34.Text = "伝えられる"
        Me.RadioButton34.UseVisualStyleBackColor = False
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton35.Location = New System.Drawing.Point(105, 18)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(81, 16)
        Me.RadioButton35.TabIndex = 1
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "伝達能力,varchar,10,いくらか困難"
        Me.RadioButton35.Text = "いくらか困難"
        Me.RadioButton35.UseVisualStyleBackColor = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RadioButton31)
        Me.GroupBox14.Controls.Add(Me.RadioButton30)
        Me.GroupBox14.Controls.Add(Me.RadioButton20)
        Me.GroupBox14.Controls.Add(Me.RadioButton29)
        Me.GroupBox14.Location = New System.Drawing.Point(16, 68)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(491, 41)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "日常の意思決定を行うための認知能力"
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton31.Location = New System.Drawing.Point(368, 19)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(86, 16)
        Me.RadioButton31.TabIndex = 3
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "認知能力,varchar,10,判断できない"
        Me.RadioButton31.Text = "判断できない"
        Me.RadioButton31.UseVisualStyleBackColor = False
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton30.Location = New System.Drawing.Point(214, 19)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(89, 16)
        Me.RadioButton30.TabIndex = 2
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "認知能力,varchar,10,見守りが必要"
        Me.RadioButton30.Text = "見守りが必要"
        Me.RadioButton30.UseVisualStyleBackColor = False
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton20.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton20.TabIndex = 0
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "認知能力,varchar,10,自立"
        Me.RadioButton20.Text = "自立"
        Me.RadioButton20.UseVisualStyleBackColor = False
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton29.Location = New System.Drawing.Point(105, 18)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(81, 16)
        Me.RadioButton29.TabIndex = 1
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "認知能力,varchar,10,いくらか困難"
        Me.RadioButton29.Text = "いくらか困難"
        Me.RadioButton29.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton18)
        Me.GroupBox9.Controls.Add(Me.RadioButton19)
        Me.GroupBox9.Location = New System.Drawing.Point(16, 21)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(183, 41)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "短期記憶"
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton18.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(66, 16)
        Me.RadioButton18.TabIndex = 0
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "短期記憶,varchar,10,問題なし"
        Me.RadioButton18.Text = "問題なし"
        Me.RadioButton18.UseVisualStyleBackColor = False
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton19.Location = New System.Drawing.Point(96, 18)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton19.TabIndex = 1
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "短期記憶,varchar,10,問題あり"
        Me.RadioButton19.Text = "問題あり"
        Me.RadioButton19.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.GroupBox21)
        Me.Panel4.Controls.Add(Me.GroupBox24)
        Me.Panel4.Controls.Add(Me.GroupBox16)
        Me.Panel4.Controls.Add(Me.GroupBox3)
        Me.Panel4.Controls.Add(Me.GroupBox22)
        Me.Panel4.Controls.Add(Me.GroupBox23)
        Me.Panel4.Controls.Add(Me.GroupBox20)
        Me.Panel4.Location = New System.Drawing.Point(12, 135)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(964, 489)
        Me.Panel4.TabIndex = 20
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox45)
        Me.GroupBox21.Controls.Add(Me.CheckBox59)
        Me.GroupBox21.Controls.Add(Me.CheckBox61)
        Me.GroupBox21.Controls.Add(Me.CheckBox62)
        Me.GroupBox21.Controls.Add(Me.CheckBox63)
        Me.GroupBox21.Controls.Add(Me.CheckBox64)
        Me.GroupBox21.Controls.Add(Me.TextBox15)
        Me.GroupBox21.Controls.Add(Me.Label58)
        Me.GroupBox21.Controls.Add(Me.CheckBox65)
        Me.GroupBox21.Controls.Add(Me.CheckBox66)
        Me.GroupBox21.Controls.Add(Me.CheckBox78)
        Me.GroupBox21.Controls.Add(Me.CheckBox79)
        Me.GroupBox21.Controls.Add(Me.CheckBox80)
        Me.GroupBox21.Location = New System.Drawing.Point(8, 386)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(883, 96)
        Me.GroupBox21.TabIndex = 344
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "（５）医学的管理の必要性"
        '
        'CheckBox45
        '
        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.Location = New System.Drawing.Point(345, 22)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(153, 16)
        Me.CheckBox45.TabIndex = 23
        Me.CheckBox45.Tag = "医学的管理_看護職員相談支援"
        Me.CheckBox45.Text = "看護職員による相談・支援"
        Me.CheckBox45.UseVisualStyleBackColor = True
        '
        'CheckBox59
        '
        Me.CheckBox59.AutoSize = True
        Me.CheckBox59.Location = New System.Drawing.Point(25, 70)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(138, 16)
        Me.CheckBox59.TabIndex = 22
        Me.CheckBox59.Tag = "医学的管理_その他"
        Me.CheckBox59.Text = "その他の医療系サービス"
        Me.CheckBox59.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Location = New System.Drawing.Point(528, 46)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox61.TabIndex = 21
        Me.CheckBox61.Tag = "医学的管理_栄養食事指導"
        Me.CheckBox61.Text = "訪問栄養食事指導"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(665, 46)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(124, 16)
        Me.CheckBox62.TabIndex = 20
        Me.CheckBox62.Tag = "医学的管理_通所リハ"
        Me.CheckBox62.Text = "通所リハビリテーション"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(25, 46)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(124, 16)
        Me.CheckBox63.TabIndex = 19
        Me.CheckBox63.Tag = "医学的管理_訪問リハビリ"
        Me.CheckBox63.Text = "訪問リハビリテーション"
        Me.CheckBox63.UseVisualStyleBackColor = True
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(194, 22)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox64.TabIndex = 18
        Me.CheckBox64.Tag = "医学的管理_訪問看護"
        Me.CheckBox64.Text = "訪問看護"
        Me.CheckBox64.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox15.Location = New System.Drawing.Point(214, 67)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(291, 20)
        Me.TextBox15.TabIndex = 15
        Me.TextBox15.Tag = "医学的管理_その他_内容,varchar,40"
        Me.TextBox15.Text = "１２３４５６７８９０１２３４５６７８９０"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(189, 71)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(341, 12)
        Me.Label58.TabIndex = 16
        Me.Label58.Text = "（　　　　　　　　　　　　　　　　　　　　　　　　　　）"
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(528, 22)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox65.TabIndex = 6
        Me.CheckBox65.Tag = "医学的管理_訪問歯科診療"
        Me.CheckBox65.Text = "訪問歯科診療"
        Me.CheckBox65.UseVisualStyleBackColor = True
        '
        'CheckBox66
        '
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Location = New System.Drawing.Point(194, 46)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox66.TabIndex = 5
        Me.CheckBox66.Tag = "医学的管理_短期入所療養介護"
        Me.CheckBox66.Text = "短期入所療養介護"
        Me.CheckBox66.UseVisualStyleBackColor = True
        '
        'CheckBox78
        '
        Me.CheckBox78.AutoSize = True
        Me.CheckBox78.Location = New System.Drawing.Point(344, 46)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox78.TabIndex = 4
        Me.CheckBox78.Tag = "医学的管理_訪問歯科衛生指導"
        Me.CheckBox78.Text = "訪問歯科衛生指導"
        Me.CheckBox78.UseVisualStyleBackColor = True
        '
        'CheckBox79
        '
        Me.CheckBox79.AutoSize = True
        Me.CheckBox79.Location = New System.Drawing.Point(665, 22)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox79.TabIndex = 3
        Me.CheckBox79.Tag = "医学的管理_訪問薬剤管理指導"
        Me.CheckBox79.Text = "訪問薬剤管理指導"
        Me.CheckBox79.UseVisualStyleBackColor = True
        '
        'CheckBox80
        '
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.Location = New System.Drawing.Point(25, 22)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox80.TabIndex = 2
        Me.CheckBox80.Tag = "医学的管理_訪問診療"
        Me.CheckBox80.Text = "訪問診療"
        Me.CheckBox80.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RadioButton88)
        Me.GroupBox24.Controls.Add(Me.RadioButton89)
        Me.GroupBox24.Controls.Add(Me.RadioButton90)
        Me.GroupBox24.Location = New System.Drawing.Point(7, 337)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(432, 41)
        Me.GroupBox24.TabIndex = 350
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "（４）サービス利用による生活機能の維持・改善の見通し"
        '
        'RadioButton88
        '
        Me.RadioButton88.AutoSize = True
        Me.RadioButton88.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton88.Location = New System.Drawing.Point(350, 18)
        Me.RadioButton88.Name = "RadioButton88"
        Me.RadioButton88.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton88.TabIndex = 34
        Me.RadioButton88.TabStop = True
        Me.RadioButton88.Tag = "改善の見通し,varchar,10,3"
        Me.RadioButton88.Text = "不明"
        Me.RadioButton88.UseVisualStyleBackColor = False
        '
        'RadioButton89
        '
        Me.RadioButton89.AutoSize = True
        Me.RadioButton89.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton89.Location = New System.Drawing.Point(184, 18)
        Me.RadioButton89.Name = "RadioButton89"
        Me.RadioButton89.Size = New System.Drawing.Size(86, 16)
        Me.RadioButton89.TabIndex = 32
        Me.RadioButton89.TabStop = True
        Me.RadioButton89.Tag = "改善の見通し,varchar,10,2"
        Me.RadioButton89.Text = "期待できない"
        Me.RadioButton89.UseVisualStyleBackColor = False
        '
        'RadioButton90
        '
        Me.RadioButton90.AutoSize = True
        Me.RadioButton90.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton90.Location = New System.Drawing.Point(25, 18)
        Me.RadioButton90.Name = "RadioButton90"
        Me.RadioButton90.Size = New System.Drawing.Size(75, 16)
        Me.RadioButton90.TabIndex = 33
        Me.RadioButton90.TabStop = True
        Me.RadioButton90.Tag = "改善の見通し,varchar,10,1"
        Me.RadioButton90.Text = "期待できる"
        Me.RadioButton90.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.TextBox21)
        Me.GroupBox16.Controls.Add(Me.Label75)
        Me.GroupBox16.Controls.Add(Me.Label78)
        Me.GroupBox16.Controls.Add(Me.Panel20)
        Me.GroupBox16.Controls.Add(Me.Panel21)
        Me.GroupBox16.Controls.Add(Me.Label76)
        Me.GroupBox16.Controls.Add(Me.Label77)
        Me.GroupBox16.Location = New System.Drawing.Point(8, 118)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(589, 104)
        Me.GroupBox16.TabIndex = 349
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "（２）栄養・食生活"
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox21.Location = New System.Drawing.Point(121, 74)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(428, 20)
        Me.TextBox21.TabIndex = 353
        Me.TextBox21.Tag = "栄養_留意点,varchar,80"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(99, 79)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(473, 12)
        Me.Label75.TabIndex = 352
        Me.Label75.Text = "（　　　　　　　                      　　　　　　　                        ）"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(16, 79)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(77, 12)
        Me.Label78.TabIndex = 351
        Me.Label78.Text = "→　対処方針"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.RadioButton82)
        Me.Panel20.Controls.Add(Me.RadioButton83)
        Me.Panel20.Location = New System.Drawing.Point(120, 43)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(164, 23)
        Me.Panel20.TabIndex = 350
        '
        'RadioButton82
        '
        Me.RadioButton82.AutoSize = True
        Me.RadioButton82.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton82.Location = New System.Drawing.Point(94, 5)
        Me.RadioButton82.Name = "RadioButton82"
        Me.RadioButton82.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton82.TabIndex = 30
        Me.RadioButton82.TabStop = True
        Me.RadioButton82.Tag = "栄養_栄養状態,varchar,10,2"
        Me.RadioButton82.Text = "不良"
        Me.RadioButton82.UseVisualStyleBackColor = False
        '
        'RadioButton83
        '
        Me.RadioButton83.AutoSize = True
        Me.RadioButton83.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton83.Location = New System.Drawing.Point(4, 5)
        Me.RadioButton83.Name = "RadioButton83"
        Me.RadioButton83.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton83.TabIndex = 28
        Me.RadioButton83.TabStop = True
        Me.RadioButton83.Tag = "栄養_栄養状態,varchar,10,1"
        Me.RadioButton83.Text = "良好"
        Me.RadioButton83.UseVisualStyleBackColor = False
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.RadioButton86)
        Me.Panel21.Controls.Add(Me.RadioButton87)
        Me.Panel21.Location = New System.Drawing.Point(120, 15)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(361, 23)
        Me.Panel21.TabIndex = 349
        '
        'RadioButton86
        '
        Me.RadioButton86.AutoSize = True
        Me.RadioButton86.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton86.Location = New System.Drawing.Point(4, 5)
        Me.RadioButton86.Name = "RadioButton86"
        Me.RadioButton86.Size = New System.Drawing.Size(215, 16)
        Me.RadioButton86.TabIndex = 0
        Me.RadioButton86.TabStop = True
        Me.RadioButton86.Tag = "栄養_食事行為,varchar,10,1"
        Me.RadioButton86.Text = "自立ないし何とか自分で食べられる"
        Me.RadioButton86.UseVisualStyleBackColor = False
        '
        'RadioButton87
        '
        Me.RadioButton87.AutoSize = True
        Me.RadioButton87.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton87.Location = New System.Drawing.Point(275, 5)
        Me.RadioButton87.Name = "RadioButton87"
        Me.RadioButton87.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton87.TabIndex = 27
        Me.RadioButton87.TabStop = True
        Me.RadioButton87.Tag = "栄養_食事行為,varchar,10,2"
        Me.RadioButton87.Text = "全面介助"
        Me.RadioButton87.UseVisualStyleBackColor = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(25, 50)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(89, 12)
        Me.Label76.TabIndex = 29
        Me.Label76.Text = "現在の栄養状態"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(25, 22)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(53, 12)
        Me.Label77.TabIndex = 25
        Me.Label77.Text = "食事行為"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel19)
        Me.GroupBox3.Controls.Add(Me.CheckBox87)
        Me.GroupBox3.Controls.Add(Me.Panel18)
        Me.GroupBox3.Controls.Add(Me.CheckBox86)
        Me.GroupBox3.Controls.Add(Me.CheckBox85)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(587, 104)
        Me.GroupBox3.TabIndex = 348
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "（１）移動"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.RadioButton38)
        Me.Panel19.Controls.Add(Me.RadioButton81)
        Me.Panel19.Controls.Add(Me.RadioButton36)
        Me.Panel19.Location = New System.Drawing.Point(106, 45)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(433, 23)
        Me.Panel19.TabIndex = 350
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton38.Location = New System.Drawing.Point(107, 3)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton38.TabIndex = 30
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "移動_車いすの使用,varchar,10,2"
        Me.RadioButton38.Text = "主に自分で操作している"
        Me.RadioButton38.UseVisualStyleBackColor = False
        '
        'RadioButton81
        '
        Me.RadioButton81.AutoSize = True
        Me.RadioButton81.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton81.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton81.Name = "RadioButton81"
        Me.RadioButton81.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton81.TabIndex = 28
        Me.RadioButton81.TabStop = True
        Me.RadioButton81.Tag = "移動_車いすの使用,varchar,10,1"
        Me.RadioButton81.Text = "用いていない"
        Me.RadioButton81.UseVisualStyleBackColor = False
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton36.Location = New System.Drawing.Point(275, 3)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton36.TabIndex = 31
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "移動_車いすの使用,varchar,10,3"
        Me.RadioButton36.Text = "主に他人が操作している"
        Me.RadioButton36.UseVisualStyleBackColor = False
        '
        'CheckBox87
        '
        Me.CheckBox87.AutoSize = True
        Me.CheckBox87.Location = New System.Drawing.Point(462, 78)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox87.TabIndex = 35
        Me.CheckBox87.Tag = "移動_装具使用_屋内"
        Me.CheckBox87.Text = "屋内で使用"
        Me.CheckBox87.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.RadioButton6)
        Me.Panel18.Controls.Add(Me.RadioButton8)
        Me.Panel18.Controls.Add(Me.RadioButton7)
        Me.Panel18.Location = New System.Drawing.Point(106, 16)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(361, 23)
        Me.Panel18.TabIndex = 349
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton6.Location = New System.Drawing.Point(107, 3)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton6.TabIndex = 26
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "移動_屋外歩行,varchar,10,2"
        Me.RadioButton6.Text = "介助があればしている"
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton8.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "移動_屋外歩行,varchar,10,1"
        Me.RadioButton8.Text = "自立"
        Me.RadioButton8.UseVisualStyleBackColor = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton7.Location = New System.Drawing.Point(275, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton7.TabIndex = 27
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "移動_屋外歩行,varchar,10,3"
        Me.RadioButton7.Text = "していない"
        Me.RadioButton7.UseVisualStyleBackColor = False
        '
        'CheckBox86
        '
        Me.CheckBox86.AutoSize = True
        Me.CheckBox86.Location = New System.Drawing.Point(362, 78)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox86.TabIndex = 34
        Me.CheckBox86.Tag = "移動_装具使用_屋外"
        Me.CheckBox86.Text = "屋外で使用"
        Me.CheckBox86.UseVisualStyleBackColor = True
        '
        'CheckBox85
        '
        Me.CheckBox85.AutoSize = True
        Me.CheckBox85.Location = New System.Drawing.Point(262, 78)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox85.TabIndex = 33
        Me.CheckBox85.Tag = "移動_装具使用_ない"
        Me.CheckBox85.Text = "用いていない"
        Me.CheckBox85.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(25, 79)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(221, 12)
        Me.Label74.TabIndex = 32
        Me.Label74.Text = "歩行補助具・装具の使用（複数選択可）"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(25, 50)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(77, 12)
        Me.Label73.TabIndex = 29
        Me.Label73.Text = "車いすの使用"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(25, 22)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(53, 12)
        Me.Label72.TabIndex = 25
        Me.Label72.Text = "屋外歩行"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.TextBox10)
        Me.GroupBox22.Controls.Add(Me.Label52)
        Me.GroupBox22.Controls.Add(Me.Label53)
        Me.GroupBox22.Controls.Add(Me.Panel22)
        Me.GroupBox22.Controls.Add(Me.TextBox17)
        Me.GroupBox22.Controls.Add(Me.Label64)
        Me.GroupBox22.Controls.Add(Me.Label63)
        Me.GroupBox22.Controls.Add(Me.TextBox16)
        Me.GroupBox22.Controls.Add(Me.Label61)
        Me.GroupBox22.Controls.Add(Me.Label62)
        Me.GroupBox22.Controls.Add(Me.Panel14)
        Me.GroupBox22.Controls.Add(Me.TextBox14)
        Me.GroupBox22.Controls.Add(Me.Label59)
        Me.GroupBox22.Controls.Add(Me.Label60)
        Me.GroupBox22.Controls.Add(Me.Panel13)
        Me.GroupBox22.Controls.Add(Me.TextBox13)
        Me.GroupBox22.Controls.Add(Me.Label56)
        Me.GroupBox22.Controls.Add(Me.Label57)
        Me.GroupBox22.Controls.Add(Me.Panel12)
        Me.GroupBox22.Controls.Add(Me.TextBox12)
        Me.GroupBox22.Controls.Add(Me.Label55)
        Me.GroupBox22.Controls.Add(Me.Label54)
        Me.GroupBox22.Controls.Add(Me.Panel11)
        Me.GroupBox22.Location = New System.Drawing.Point(6, 491)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(785, 99)
        Me.GroupBox22.TabIndex = 346
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "（６）介護サービス（入浴サービス、訪問介護等）における医学的観点からの留意事項"
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox10.Location = New System.Drawing.Point(600, 45)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(150, 20)
        Me.TextBox10.TabIndex = 365
        Me.TextBox10.Tag = "介護サービス_運動_内容,varchar,20"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(576, 49)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(197, 12)
        Me.Label52.TabIndex = 366
        Me.Label52.Text = "（　　　　　　　　　　　　　　）"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(386, 50)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(41, 12)
        Me.Label53.TabIndex = 363
        Me.Label53.Text = "・運動"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.RadioButton84)
        Me.Panel22.Controls.Add(Me.RadioButton85)
        Me.Panel22.Location = New System.Drawing.Point(433, 45)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(134, 20)
        Me.Panel22.TabIndex = 364
        '
        'RadioButton84
        '
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton84.Location = New System.Drawing.Point(5, 3)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton84.TabIndex = 30
        Me.RadioButton84.TabStop = True
        Me.RadioButton84.Tag = "介護サービス_運動,varchar,10,特になし"
        Me.RadioButton84.Text = "特になし"
        Me.RadioButton84.UseVisualStyleBackColor = False
        '
        'RadioButton85
        '
        Me.RadioButton85.AutoSize = True
        Me.RadioButton85.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton85.Location = New System.Drawing.Point(78, 3)
        Me.RadioButton85.Name = "RadioButton85"
        Me.RadioButton85.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton85.TabIndex = 31
        Me.RadioButton85.TabStop = True
        Me.RadioButton85.Tag = "介護サービス_運動,varchar,10,あり"
        Me.RadioButton85.Text = "あり"
        Me.RadioButton85.UseVisualStyleBackColor = False
    End Sub

#End Region

End Class
