Partial Class f主治医意見書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'TextBox17
        '
        Me.TextBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox17.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox17.Location = New System.Drawing.Point(464, 69)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(286, 20)
        Me.TextBox17.TabIndex = 362
        Me.TextBox17.Tag = "介護サービス_その他,varchar,40"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(439, 74)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(335, 12)
        Me.Label64.TabIndex = 361
        Me.Label64.Text = "（　   　　　　　　　　　　　                        ）"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(387, 74)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 12)
        Me.Label63.TabIndex = 360
        Me.Label63.Text = "・その他"
        '
        'TextBox16
        '
        Me.TextBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox16.Location = New System.Drawing.Point(600, 19)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(150, 20)
        Me.TextBox16.TabIndex = 358
        Me.TextBox16.Tag = "介護サービス_移動_内容,varchar,20"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(576, 23)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(197, 12)
        Me.Label61.TabIndex = 359
        Me.Label61.Text = "（　　　　　　　　　　　　　　）"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(386, 24)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(41, 12)
        Me.Label62.TabIndex = 356
        Me.Label62.Text = "・移動"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.RadioButton67)
        Me.Panel14.Controls.Add(Me.RadioButton68)
        Me.Panel14.Location = New System.Drawing.Point(433, 19)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(134, 20)
        Me.Panel14.TabIndex = 357
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton67.Location = New System.Drawing.Point(5, 3)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton67.TabIndex = 30
        Me.RadioButton67.TabStop = True
        Me.RadioButton67.Tag = "介護サービス_移動,varchar,10,特になし"
        Me.RadioButton67.Text = "特になし"
        Me.RadioButton67.UseVisualStyleBackColor = False
        '
        'RadioButton68
        '
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton68.Location = New System.Drawing.Point(78, 3)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton68.TabIndex = 31
        Me.RadioButton68.TabStop = True
        Me.RadioButton68.Tag = "介護サービス_移動,varchar,10,あり"
        Me.RadioButton68.Text = "あり"
        Me.RadioButton68.UseVisualStyleBackColor = False
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox14.Location = New System.Drawing.Point(207, 44)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(150, 20)
        Me.TextBox14.TabIndex = 354
        Me.TextBox14.Tag = "介護サービス_摂食_内容,varchar,20"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(183, 48)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(197, 12)
        Me.Label59.TabIndex = 355
        Me.Label59.Text = "（　　　　　　　　　　　　　　）"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(9, 49)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(41, 12)
        Me.Label60.TabIndex = 352
        Me.Label60.Text = "・摂食"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.RadioButton65)
        Me.Panel13.Controls.Add(Me.RadioButton66)
        Me.Panel13.Location = New System.Drawing.Point(53, 44)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(133, 20)
        Me.Panel13.TabIndex = 353
        '
        'RadioButton65
        '
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton65.Location = New System.Drawing.Point(5, 3)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton65.TabIndex = 30
        Me.RadioButton65.TabStop = True
        Me.RadioButton65.Tag = "介護サービス_摂食,varchar,10,特になし"
        Me.RadioButton65.Text = "特になし"
        Me.RadioButton65.UseVisualStyleBackColor = False
        '
        'RadioButton66
        '
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton66.Location = New System.Drawing.Point(78, 3)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton66.TabIndex = 31
        Me.RadioButton66.TabStop = True
        Me.RadioButton66.Tag = "介護サービス_摂食,varchar,10,あり"
        Me.RadioButton66.Text = "あり"
        Me.RadioButton66.UseVisualStyleBackColor = False
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox13.Location = New System.Drawing.Point(207, 70)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(150, 20)
        Me.TextBox13.TabIndex = 350
        Me.TextBox13.Tag = "介護サービス_嚥下_内容,varchar,20"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(183, 74)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(197, 12)
        Me.Label56.TabIndex = 351
        Me.Label56.Text = "（　　　　　　　　　　　　　　）"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(9, 75)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(41, 12)
        Me.Label57.TabIndex = 348
        Me.Label57.Text = "・嚥下"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RadioButton61)
        Me.Panel12.Controls.Add(Me.RadioButton64)
        Me.Panel12.Location = New System.Drawing.Point(53, 70)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(135, 20)
        Me.Panel12.TabIndex = 349
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton61.Location = New System.Drawing.Point(5, 3)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton61.TabIndex = 30
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Tag = "介護サービス_嚥下,varchar,10,特になし"
        Me.RadioButton61.Text = "特になし"
        Me.RadioButton61.UseVisualStyleBackColor = False
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton64.Location = New System.Drawing.Point(79, 3)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton64.TabIndex = 31
        Me.RadioButton64.TabStop = True
        Me.RadioButton64.Tag = "介護サービス_嚥下,varchar,10,あり"
        Me.RadioButton64.Text = "あり"
        Me.RadioButton64.UseVisualStyleBackColor = False
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox12.Location = New System.Drawing.Point(207, 18)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(150, 20)
        Me.TextBox12.TabIndex = 346
        Me.TextBox12.Tag = "介護サービス_血圧_内容,varchar,20"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(183, 22)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(197, 12)
        Me.Label55.TabIndex = 347
        Me.Label55.Text = "（　　　　　　　　　　　　　　）"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(9, 23)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(41, 12)
        Me.Label54.TabIndex = 344
        Me.Label54.Text = "・血圧"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.RadioButton62)
        Me.Panel11.Controls.Add(Me.RadioButton63)
        Me.Panel11.Location = New System.Drawing.Point(53, 18)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(135, 20)
        Me.Panel11.TabIndex = 345
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton62.Location = New System.Drawing.Point(5, 3)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton62.TabIndex = 30
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Tag = "介護サービス_血圧,varchar,10,特になし"
        Me.RadioButton62.Text = "特になし"
        Me.RadioButton62.UseVisualStyleBackColor = False
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton63.Location = New System.Drawing.Point(79, 3)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton63.TabIndex = 31
        Me.RadioButton63.TabStop = True
        Me.RadioButton63.Tag = "介護サービス_血圧,varchar,10,あり"
        Me.RadioButton63.Text = "あり"
        Me.RadioButton63.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.TextBox18)
        Me.GroupBox23.Controls.Add(Me.Label65)
        Me.GroupBox23.Controls.Add(Me.RadioButton71)
        Me.GroupBox23.Controls.Add(Me.RadioButton69)
        Me.GroupBox23.Controls.Add(Me.RadioButton70)
        Me.GroupBox23.Location = New System.Drawing.Point(6, 599)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(481, 41)
        Me.GroupBox23.TabIndex = 347
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "（７）感染症の有無"
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox18.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox18.Location = New System.Drawing.Point(148, 14)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(218, 20)
        Me.TextBox18.TabIndex = 348
        Me.TextBox18.Tag = "感染症有無_内容,varchar,30"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(124, 18)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(269, 12)
        Me.Label65.TabIndex = 349
        Me.Label65.Text = "（　　　　　　　　　　　　　　　　　　　　）"
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton71.Location = New System.Drawing.Point(417, 18)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton71.TabIndex = 34
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Tag = "感染症有無,varchar,10,不明"
        Me.RadioButton71.Text = "不明"
        Me.RadioButton71.UseVisualStyleBackColor = False
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton69.Location = New System.Drawing.Point(86, 18)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton69.TabIndex = 32
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Tag = "感染症有無,varchar,10,有"
        Me.RadioButton69.Text = "有"
        Me.RadioButton69.UseVisualStyleBackColor = False
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton70.Location = New System.Drawing.Point(25, 18)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton70.TabIndex = 33
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Tag = "感染症有無,varchar,10,無"
        Me.RadioButton70.Text = "無"
        Me.RadioButton70.UseVisualStyleBackColor = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label82)
        Me.GroupBox20.Controls.Add(Me.TextBox8)
        Me.GroupBox20.Controls.Add(Me.CheckBox92)
        Me.GroupBox20.Controls.Add(Me.CheckBox91)
        Me.GroupBox20.Controls.Add(Me.CheckBox90)
        Me.GroupBox20.Controls.Add(Me.CheckBox89)
        Me.GroupBox20.Controls.Add(Me.CheckBox88)
        Me.GroupBox20.Controls.Add(Me.TextBox9)
        Me.GroupBox20.Controls.Add(Me.CheckBox67)
        Me.GroupBox20.Controls.Add(Me.Label50)
        Me.GroupBox20.Controls.Add(Me.Label51)
        Me.GroupBox20.Controls.Add(Me.Label49)
        Me.GroupBox20.Controls.Add(Me.CheckBox77)
        Me.GroupBox20.Controls.Add(Me.CheckBox74)
        Me.GroupBox20.Controls.Add(Me.CheckBox73)
        Me.GroupBox20.Controls.Add(Me.CheckBox72)
        Me.GroupBox20.Controls.Add(Me.CheckBox68)
        Me.GroupBox20.Controls.Add(Me.CheckBox69)
        Me.GroupBox20.Controls.Add(Me.CheckBox70)
        Me.GroupBox20.Controls.Add(Me.CheckBox71)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 228)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(835, 101)
        Me.GroupBox20.TabIndex = 342
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "（３）現在あるかまたは今後発生の可能性が高い状態とその対処方針"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(813, 74)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(17, 12)
        Me.Label82.TabIndex = 32
        Me.Label82.Text = "）"
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox8.Location = New System.Drawing.Point(557, 44)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(149, 20)
        Me.TextBox8.TabIndex = 15
        Me.TextBox8.Tag = "対処方針_その他内容,varchar,20"
        '
        'CheckBox92
        '
        Me.CheckBox92.AutoSize = True
        Me.CheckBox92.Location = New System.Drawing.Point(546, 22)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox92.TabIndex = 31
        Me.CheckBox92.Tag = "対処方針_意欲低下"
        Me.CheckBox92.Text = "意欲低下"
        Me.CheckBox92.UseVisualStyleBackColor = True
        '
        'CheckBox91
        '
        Me.CheckBox91.AutoSize = True
        Me.CheckBox91.Location = New System.Drawing.Point(89, 47)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(126, 16)
        Me.CheckBox91.TabIndex = 30
        Me.CheckBox91.Tag = "対処方針_摂食嚥下機能低下"
        Me.CheckBox91.Text = "摂食・嚥下機能低下"
        Me.CheckBox91.UseVisualStyleBackColor = True
        '
        'CheckBox90
        '
        Me.CheckBox90.AutoSize = True
        Me.CheckBox90.Location = New System.Drawing.Point(25, 47)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox90.TabIndex = 29
        Me.CheckBox90.Tag = "対処方針_低栄養"
        Me.CheckBox90.Text = "低栄養"
        Me.CheckBox90.UseVisualStyleBackColor = True
        '
        'CheckBox89
        '
        Me.CheckBox89.AutoSize = True
        Me.CheckBox89.Location = New System.Drawing.Point(462, 22)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(70, 16)
        Me.CheckBox89.TabIndex = 28
        Me.CheckBox89.Tag = "対処方針_閉じこもり"
        Me.CheckBox89.Text = "閉じこもり"
        Me.CheckBox89.UseVisualStyleBackColor = True
        '
        'CheckBox88
        '
        Me.CheckBox88.AutoSize = True
        Me.CheckBox88.Location = New System.Drawing.Point(178, 22)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(106, 16)
        Me.CheckBox88.TabIndex = 27
        Me.CheckBox88.Tag = "対処方針_移動能力低下"
        Me.CheckBox88.Text = "移動能力の低下"
        Me.CheckBox88.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox9.Location = New System.Drawing.Point(128, 69)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(680, 20)
        Me.TextBox9.TabIndex = 26
        Me.TextBox9.Tag = "対処方針_文章,varchar,98"
        '
        'CheckBox67
        '
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Location = New System.Drawing.Point(479, 47)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(55, 16)
        Me.CheckBox67.TabIndex = 6
        Me.CheckBox67.Tag = "対処方針_その他"
        Me.CheckBox67.Text = "その他"
        Me.CheckBox67.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(533, 48)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(197, 12)
        Me.Label50.TabIndex = 16
        Me.Label50.Text = "（　　　　　　　　　　　　　　）"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(106, 74)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(17, 12)
        Me.Label51.TabIndex = 25
        Me.Label51.Text = "（"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(23, 74)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 12)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "→　対処方針"
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Location = New System.Drawing.Point(278, 46)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox77.TabIndex = 23
        Me.CheckBox77.Tag = "対処方針_易感染症"
        Me.CheckBox77.Text = "易感染症"
        Me.CheckBox77.UseVisualStyleBackColor = True
        '
        'CheckBox74
        '
        Me.CheckBox74.AutoSize = True
        Me.CheckBox74.Location = New System.Drawing.Point(292, 22)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox74.TabIndex = 20
        Me.CheckBox74.Tag = "対処方針_褥瘡"
        Me.CheckBox74.Text = "褥瘡"
        Me.CheckBox74.UseVisualStyleBackColor = True
        '
        'CheckBox73
        '
        Me.CheckBox73.AutoSize = True
        Me.CheckBox73.Location = New System.Drawing.Point(622, 22)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox73.TabIndex = 19
        Me.CheckBox73.Tag = "対処方針_徘徊"
        Me.CheckBox73.Text = "徘徊"
        Me.CheckBox73.UseVisualStyleBackColor = True
        '
        'CheckBox72
        '
        Me.CheckBox72.AutoSize = True
        Me.CheckBox72.Location = New System.Drawing.Point(88, 22)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(78, 16)
        Me.CheckBox72.TabIndex = 18
        Me.CheckBox72.Tag = "対処方針_転倒骨折"
        Me.CheckBox72.Text = "転倒・骨折"
        Me.CheckBox72.UseVisualStyleBackColor = True
        '
        'CheckBox68
        '
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Location = New System.Drawing.Point(224, 46)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox68.TabIndex = 5
        Me.CheckBox68.Tag = "対処方針_脱水"
        Me.CheckBox68.Text = "脱水"
        Me.CheckBox68.UseVisualStyleBackColor = True
        '
        'CheckBox69
        '
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.Location = New System.Drawing.Point(354, 46)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(107, 16)
        Me.CheckBox69.TabIndex = 4
        Me.CheckBox69.Tag = "対処方針_がん等による疼痛"
        Me.CheckBox69.Text = "がん等による疼痛"
        Me.CheckBox69.UseVisualStyleBackColor = True
        '
        'CheckBox70
        '
        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.Location = New System.Drawing.Point(345, 22)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(106, 16)
        Me.CheckBox70.TabIndex = 3
        Me.CheckBox70.Tag = "対処方針_心肺機能低下"
        Me.CheckBox70.Text = "心肺機能の低下"
        Me.CheckBox70.UseVisualStyleBackColor = True
        '
        'CheckBox71
        '
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(25, 22)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox71.TabIndex = 2
        Me.CheckBox71.Tag = "対処方針_尿失禁"
        Me.CheckBox71.Text = "尿失禁"
        Me.CheckBox71.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.TransTextbox1)
        Me.Panel5.Location = New System.Drawing.Point(1005, 130)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(964, 489)
        Me.Panel5.TabIndex = 21
        '
        'TransTextbox1
        '
        Me.TransTextbox1._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox1._hasMaxHeight = False
        Me.TransTextbox1._MyText = ""
        Me.TransTextbox1._ReadOnly = False
        Me.TransTextbox1.Location = New System.Drawing.Point(10, 9)
        Me.TransTextbox1.MaxLength = 32767
        Me.TransTextbox1.Name = "TransTextbox1"
        Me.TransTextbox1.Size = New System.Drawing.Size(787, 72)
        Me.TransTextbox1.TabIndex = 0
        Me.TransTextbox1.Tag = "特記事項,varchar,3000"
        Me.TransTextbox1.入力行数 = 2
        Me.TransTextbox1.行数 = 5
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My利用者連絡先ツールチップ情報 = ""
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 15
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(249, 97)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 150
        Me.MyDate1.Tag = "認定有効期間終了,datetime"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(95, 97)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 148
        Me.MyDate2.Tag = "認定有効期間開始,datetime"
        '
        'My療養管理_医師向け_計画書PageButton1
        '
        Me.My療養管理_医師向け_計画書PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My療養管理_医師向け_計画書PageButton1.Location = New System.Drawing.Point(18, 107)
        Me.My療養管理_医師向け_計画書PageButton1.Name = "My療養管理_医師向け_計画書PageButton1"
        Me.My療養管理_医師向け_計画書PageButton1.Size = New System.Drawing.Size(604, 42)
        Me.My療養管理_医師向け_計画書PageButton1.TabIndex = 22
        '
        'zip本人
        '
        Me.zip本人._My郵便番号 = ""
        Me.zip本人._p入力_住所 = Me.txt本人_住所_その他1
        Me.zip本人._p入力_市区町村 = Me.hist市区町村_本人
        Me.zip本人._p入力_都道府県 = Me.hist都道府県_本人
        Me.zip本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip本人.Location = New System.Drawing.Point(161, 17)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(63, 20)
        Me.zip本人.TabIndex = 30
        Me.zip本人.Tag = "申請者住所_郵便番号,varchar,8"
        '
        'zip主治医
        '
        Me.zip主治医._My郵便番号 = ""
        Me.zip主治医._p入力_住所 = Me.txt住所１_主治医
        Me.zip主治医._p入力_市区町村 = Me.hist市区町村_主治医
        Me.zip主治医._p入力_都道府県 = Me.hist都道府県_主治医
        Me.zip主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip主治医.Location = New System.Drawing.Point(428, 19)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(63, 20)
        Me.zip主治医.TabIndex = 36
        Me.zip主治医.Tag = "医療機関住所_郵便番号,varchar,8"
        '
        'f主治医意見書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Pnl_基本情報)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Pnl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.My療養管理_医師向け_計画書PageButton1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.gb切り替えボタン)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f主治医意見書"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.住所.ResumeLayout(False)
        Me.住所.PerformLayout()
        Me.Pnl_基本情報.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Pnl1.ResumeLayout(False)
        Me.gb治療内容.ResumeLayout(False)
        Me.gb治療内容.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.gb切り替えボタン.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.pnl_rbその他の皮膚疾患.ResumeLayout(False)
        Me.pnl_rbその他の皮膚疾患.PerformLayout()
        Me.pnl_rb褥瘡.ResumeLayout(False)
        Me.pnl_rb褥瘡.PerformLayout()
        Me.pnl_rb関節の痛み.ResumeLayout(False)
        Me.pnl_rb関節の痛み.PerformLayout()
        Me.pnl_rb関節拘縮.ResumeLayout(False)
        Me.pnl_rb関節拘縮.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.pnl_rb麻痺その他.ResumeLayout(False)
        Me.pnl_rb麻痺その他.PerformLayout()
        Me.pnl_rb左下肢.ResumeLayout(False)
        Me.pnl_rb左下肢.PerformLayout()
        Me.pnl_rb左上肢.ResumeLayout(False)
        Me.pnl_rb左上肢.PerformLayout()
        Me.pnl_rb右下肢.ResumeLayout(False)
        Me.pnl_rb右下肢.PerformLayout()
        Me.pnl_rb筋力低下.ResumeLayout(False)
        Me.pnl_rb筋力低下.PerformLayout()
        Me.pnl_rb右上肢.ResumeLayout(False)
        Me.pnl_rb右上肢.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.gb5.ResumeLayout(False)
        Me.gb5.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.gb3.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
