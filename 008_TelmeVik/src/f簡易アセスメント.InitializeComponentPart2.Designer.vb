Partial Class f簡易アセスメント
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label23
        '
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "主介護者"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton8.Location = New System.Drawing.Point(234, 21)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 3
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "主介護者,varchar,20,友人"
        Me.RadioButton8.Text = "友人"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.ForeColor = System.Drawing.Color.Black
        Me.RadioButton12.Location = New System.Drawing.Point(166, 21)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton12.TabIndex = 2
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "主介護者,varchar,20,親戚"
        Me.RadioButton12.Text = "親戚"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton11.Location = New System.Drawing.Point(99, 21)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "主介護者,varchar,20,家族"
        Me.RadioButton11.Text = "家族"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(99, 42)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton9.TabIndex = 4
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "主介護者,varchar,20,在宅サービス"
        Me.RadioButton9.Text = "在宅サービス"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.Panel11)
        Me.GroupBox9.Controls.Add(Me.Panel12)
        Me.GroupBox9.Controls.Add(Me.Panel13)
        Me.GroupBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(459, 18)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(447, 101)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "浴室"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(43, 74)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "段差"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(39, 49)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 12)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "手すり"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.RadioButton20)
        Me.Panel11.Controls.Add(Me.RadioButton21)
        Me.Panel11.Location = New System.Drawing.Point(90, 68)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(228, 22)
        Me.Panel11.TabIndex = 4
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.ForeColor = System.Drawing.Color.Black
        Me.RadioButton20.Location = New System.Drawing.Point(13, 1)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton20.TabIndex = 0
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "浴室_段差,varchar,10,有"
        Me.RadioButton20.Text = "有"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.ForeColor = System.Drawing.Color.Black
        Me.RadioButton21.Location = New System.Drawing.Point(71, 1)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton21.TabIndex = 1
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "浴室_段差,varchar,10,無"
        Me.RadioButton21.Text = "無"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.RadioButton22)
        Me.Panel12.Controls.Add(Me.RadioButton23)
        Me.Panel12.Location = New System.Drawing.Point(90, 43)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(227, 22)
        Me.Panel12.TabIndex = 2
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.ForeColor = System.Drawing.Color.Black
        Me.RadioButton22.Location = New System.Drawing.Point(12, 2)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton22.TabIndex = 0
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "浴室_手すり,varchar,10,有"
        Me.RadioButton22.Text = "有"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.ForeColor = System.Drawing.Color.Black
        Me.RadioButton23.Location = New System.Drawing.Point(71, 2)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton23.TabIndex = 1
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "浴室_手すり,varchar,10,無"
        Me.RadioButton23.Text = "無"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.RadioButton24)
        Me.Panel13.Controls.Add(Me.RadioButton27)
        Me.Panel13.Location = New System.Drawing.Point(30, 14)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(231, 25)
        Me.Panel13.TabIndex = 0
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.ForeColor = System.Drawing.Color.Black
        Me.RadioButton24.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton24.TabIndex = 0
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "浴室,varchar,10,有"
        Me.RadioButton24.Text = "有"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton27.Location = New System.Drawing.Point(72, 3)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton27.TabIndex = 1
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "浴室,varchar,10,無"
        Me.RadioButton27.Text = "無"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton29)
        Me.GroupBox8.Controls.Add(Me.RadioButton26)
        Me.GroupBox8.Controls.Add(Me.RadioButton30)
        Me.GroupBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(460, 122)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(447, 43)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "寝室"
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.ForeColor = System.Drawing.Color.Black
        Me.RadioButton29.Location = New System.Drawing.Point(186, 19)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton29.TabIndex = 2
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "寝室,varchar,20,リクライニングベッド"
        Me.RadioButton29.Text = "リクライニングベッド"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.ForeColor = System.Drawing.Color.Black
        Me.RadioButton26.Location = New System.Drawing.Point(40, 19)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "寝室,varchar,20,畳"
        Me.RadioButton26.Text = "畳"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.ForeColor = System.Drawing.Color.Black
        Me.RadioButton30.Location = New System.Drawing.Point(97, 19)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton30.TabIndex = 1
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "寝室,varchar,20,ベッド"
        Me.RadioButton30.Text = "ベッド"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.Label37)
        Me.GroupBox10.Controls.Add(Me.Panel10)
        Me.GroupBox10.Controls.Add(Me.Panel9)
        Me.GroupBox10.Controls.Add(Me.Panel8)
        Me.GroupBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(6, 282)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(447, 102)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "トイレ"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(43, 78)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(29, 12)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "段差"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(38, 51)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(41, 12)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "手すり"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.RadioButton15)
        Me.Panel10.Controls.Add(Me.RadioButton14)
        Me.Panel10.Location = New System.Drawing.Point(84, 70)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(262, 22)
        Me.Panel10.TabIndex = 4
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton15.Location = New System.Drawing.Point(22, 2)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton15.TabIndex = 0
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "トイレ_段差,varchar,10,有"
        Me.RadioButton15.Text = "有"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton14.Location = New System.Drawing.Point(88, 2)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "トイレ_段差,varchar,10,無"
        Me.RadioButton14.Text = "無"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.RadioButton17)
        Me.Panel9.Controls.Add(Me.RadioButton16)
        Me.Panel9.Location = New System.Drawing.Point(84, 46)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(262, 22)
        Me.Panel9.TabIndex = 2
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.ForeColor = System.Drawing.Color.Black
        Me.RadioButton17.Location = New System.Drawing.Point(22, 2)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton17.TabIndex = 0
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "トイレ_手すり,varchar,10,有"
        Me.RadioButton17.Text = "有"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.ForeColor = System.Drawing.Color.Black
        Me.RadioButton16.Location = New System.Drawing.Point(88, 2)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton16.TabIndex = 1
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "トイレ_手すり,varchar,10,無"
        Me.RadioButton16.Text = "無"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.RadioButton19)
        Me.Panel8.Controls.Add(Me.RadioButton18)
        Me.Panel8.Controls.Add(Me.RadioButton10)
        Me.Panel8.Location = New System.Drawing.Point(30, 18)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(262, 25)
        Me.Panel8.TabIndex = 0
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.ForeColor = System.Drawing.Color.Black
        Me.RadioButton19.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton19.TabIndex = 0
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "トイレ,varchar,20,和式"
        Me.RadioButton19.Text = "和式"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.ForeColor = System.Drawing.Color.Black
        Me.RadioButton18.Location = New System.Drawing.Point(142, 3)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton18.TabIndex = 2
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "トイレ,varchar,20,ウォシュレット"
        Me.RadioButton18.Text = "ウォシュレット"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton10.Location = New System.Drawing.Point(76, 3)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton10.TabIndex = 1
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "トイレ,varchar,20,洋式"
        Me.RadioButton10.Text = "洋式"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Controls.Add(Me.Panel7)
        Me.GroupBox11.Controls.Add(Me.Panel5)
        Me.GroupBox11.Controls.Add(Me.Panel6)
        Me.GroupBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(6, 188)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(447, 87)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "居室"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(38, 43)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 12)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "冷暖房"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(35, 17)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 12)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "専用居室"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(43, 66)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(29, 12)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "段差"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.RadioButton7)
        Me.Panel7.Controls.Add(Me.RadioButton13)
        Me.Panel7.Location = New System.Drawing.Point(110, 60)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(262, 22)
        Me.Panel7.TabIndex = 5
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton7.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "居室_段差,varchar,10,有"
        Me.RadioButton7.Text = "有"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.ForeColor = System.Drawing.Color.Black
        Me.RadioButton13.Location = New System.Drawing.Point(126, 1)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton13.TabIndex = 1
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "居室_段差,varchar,10,無"
        Me.RadioButton13.Text = "無"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.RadioButton32)
        Me.Panel5.Controls.Add(Me.RadioButton33)
        Me.Panel5.Controls.Add(Me.TextBox7)
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Location = New System.Drawing.Point(110, 11)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(262, 25)
        Me.Panel5.TabIndex = 1
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.ForeColor = System.Drawing.Color.Black
        Me.RadioButton32.Location = New System.Drawing.Point(126, 3)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton32.TabIndex = 1
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "居室_専用居室,varchar,10,無"
        Me.RadioButton32.Text = "無"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.ForeColor = System.Drawing.Color.Black
        Me.RadioButton33.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton33.TabIndex = 0
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "居室_専用居室,varchar,10,有"
        Me.RadioButton33.Text = "有"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(58, 2)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(31, 19)
        Me.TextBox7.TabIndex = 2
        Me.TextBox7.Tag = "居室_専用居_テキスト,varchar,3"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(41, 7)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 12)
        Me.Label42.TabIndex = 118
        Me.Label42.Text = "（　　　畳）"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.RadioButton31)
        Me.Panel6.Controls.Add(Me.RadioButton25)
        Me.Panel6.Location = New System.Drawing.Point(110, 37)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(262, 22)
        Me.Panel6.TabIndex = 3
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.ForeColor = System.Drawing.Color.Black
        Me.RadioButton31.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton31.TabIndex = 0
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "居室_冷暖房,varchar,10,有"
        Me.RadioButton31.Text = "有"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.ForeColor = System.Drawing.Color.Black
        Me.RadioButton25.Location = New System.Drawing.Point(126, 2)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton25.TabIndex = 1
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "居室_冷暖房,varchar,10,無"
        Me.RadioButton25.Text = "無"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox6)
        Me.GroupBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(447, 64)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "入院入所歴"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(10, 15)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(416, 43)
        Me.TextBox6.TabIndex = 0
        Me.TextBox6.Tag = "生活状況_入院,varchar,204"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label75)
        Me.GroupBox7.Controls.Add(Me.Label73)
        Me.GroupBox7.Controls.Add(Me.Label71)
        Me.GroupBox7.Controls.Add(Me.Label69)
        Me.GroupBox7.Controls.Add(Me.Label67)
        Me.GroupBox7.Controls.Add(Me.Label65)
        Me.GroupBox7.Controls.Add(Me.TextBox12)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.TextBox8)
        Me.GroupBox7.Controls.Add(Me.RadioButton38)
        Me.GroupBox7.Controls.Add(Me.RadioButton36)
        Me.GroupBox7.Controls.Add(Me.RadioButton37)
        Me.GroupBox7.Controls.Add(Me.CheckBox2)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.RadioButton35)
        Me.GroupBox7.Controls.Add(Me.TextBox9)
        Me.GroupBox7.Controls.Add(Me.RadioButton34)
        Me.GroupBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(6, 88)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(447, 94)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "住居の状況"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(376, 71)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(17, 12)
        Me.Label75.TabIndex = 166
        Me.Label75.Text = "）"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(167, 71)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 12)
        Me.Label73.TabIndex = 165
        Me.Label73.Text = "（"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(332, 46)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(17, 12)
        Me.Label71.TabIndex = 164
        Me.Label71.Text = "）"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(146, 47)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(17, 12)
        Me.Label69.TabIndex = 163
        Me.Label69.Text = "（"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(245, 20)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(17, 12)
        Me.Label67.TabIndex = 162
        Me.Label67.Text = "）"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(174, 19)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(17, 12)
        Me.Label65.TabIndex = 161
        Me.Label65.Text = "（"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(185, 68)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(188, 19)
        Me.TextBox12.TabIndex = 8
        Me.TextBox12.Tag = "生活状況_その他,varchar,30"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(229, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 136
        Me.Label25.Text = "階"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(192, 16)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(31, 19)
        Me.TextBox8.TabIndex = 2
        Me.TextBox8.Tag = "生活状況_アパート,varchar,3"
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.ForeColor = System.Drawing.Color.Black
        Me.RadioButton38.Location = New System.Drawing.Point(34, 44)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton38.TabIndex = 3
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "生活状況_住居の状況,varchar,10,マンション"
        Me.RadioButton38.Text = "マンション・ビル"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.ForeColor = System.Drawing.Color.Black
        Me.RadioButton36.Location = New System.Drawing.Point(34, 18)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton36.TabIndex = 0
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "生活状況_住居の状況,varchar,10,一戸建"
        Me.RadioButton36.Text = "一戸建"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.ForeColor = System.Drawing.Color.Black
        Me.RadioButton37.Location = New System.Drawing.Point(109, 18)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton37.TabIndex = 1
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "生活状況_住居の状況,varchar,10,アパート"
        Me.RadioButton37.Text = "アパート"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(221, 46)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox2.TabIndex = 5
        Me.CheckBox2.Tag = "生活状況_エレベータ"
        Me.CheckBox2.Text = "エレベーター有"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(197, 46)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 135
        Me.Label24.Text = "階"
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.ForeColor = System.Drawing.Color.Black
        Me.RadioButton35.Location = New System.Drawing.Point(34, 70)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton35.TabIndex = 6
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "生活状況_住居の状況,varchar,10,間借り"
        Me.RadioButton35.Text = "間借り"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(163, 43)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(31, 19)
        Me.TextBox9.TabIndex = 4
        Me.TextBox9.Tag = "生活状況_マンション,varchar,3"
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.ForeColor = System.Drawing.Color.Black
        Me.RadioButton34.Location = New System.Drawing.Point(110, 70)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton34.TabIndex = 7
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "生活状況_住居の状況,varchar,10,その他"
        Me.RadioButton34.Text = "その他"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbl_Name)
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox3.Controls.Add(Me.Date有効FROM)
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Controls.Add(Me.txtお客様氏名)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.GroupBox14)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(914, 232)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "基本情報"
        '
        'lbl_Name
        '
        Me.lbl_Name.BackColor = System.Drawing.Color.White
        Me.lbl_Name.Location = New System.Drawing.Point(92, 16)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(112, 21)
        Me.lbl_Name.TabIndex = 41
        Me.lbl_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(284, 17)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(112, 20)
        Me.TextBox5.TabIndex = 3
        Me.TextBox5.Tag = "相談者_氏名,varchar,28"
        '
        'txtお客様氏名
        '
        Me.txtお客様氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtお客様氏名.Location = New System.Drawing.Point(92, 17)
        Me.txtお客様氏名.Name = "txtお客様氏名"
        Me.txtお客様氏名.Size = New System.Drawing.Size(112, 20)
        Me.txtお客様氏名.TabIndex = 1
        Me.txtお客様氏名.Tag = "氏名,varchar,30"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmb受付対応者)
        Me.GroupBox4.Location = New System.Drawing.Point(763, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(141, 43)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "受付対応者"
        '
        'cmb受付対応者
        '
        Me.cmb受付対応者.FormattingEnabled = True
        Me.cmb受付対応者.Location = New System.Drawing.Point(9, 17)
        Me.cmb受付対応者.Name = "cmb受付対応者"
        Me.cmb受付対応者.Size = New System.Drawing.Size(126, 20)
        Me.cmb受付対応者.TabIndex = 0
        Me.cmb受付対応者.Tag = "受付対応者,varchar,38"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.zip主治医)
        Me.GroupBox2.Controls.Add(Me.主治医住所)
        Me.GroupBox2.Controls.Add(Me.hist主治医_市区町村)
        Me.GroupBox2.Controls.Add(Me.hist主治医_都道府県)
        Me.GroupBox2.Controls.Add(Me.主治医TEL)
        Me.GroupBox2.Controls.Add(Me.主治医名)
        Me.GroupBox2.Controls.Add(Me.主治医施設)
        Me.GroupBox2.Controls.Add(Me.主治医FAX)
        Me.GroupBox2.Controls.Add(Me.btn取得_主治医)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(433, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(464, 145)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "緊急連絡先（主治医）"
        '
        '主治医住所
        '
        Me.主治医住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.主治医住所.Location = New System.Drawing.Point(155, 91)
        Me.主治医住所.Name = "主治医住所"
        Me.主治医住所.Size = New System.Drawing.Size(295, 19)
        Me.主治医住所.TabIndex = 16
        Me.主治医住所.Tag = "主治医住所,varchar,50"
        '
        'btn取得_主治医
        '
        Me.btn取得_主治医.Location = New System.Drawing.Point(11, 18)
        Me.btn取得_主治医.Name = "btn取得_主治医"
        Me.btn取得_主治医.Size = New System.Drawing.Size(63, 21)
        Me.btn取得_主治医.TabIndex = 0
        Me.btn取得_主治医.Text = "主治医"
        Me.btn取得_主治医.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(269, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 12)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "主治医FAX"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(84, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "医療機関名"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(84, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "主治医住所"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(84, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 12)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "主治医TEL"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(84, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "主治医師名"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(414, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "続柄"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.緊急_住所_郵便)
        Me.GroupBox14.Controls.Add(Me.緊急_続柄)
        Me.GroupBox14.Controls.Add(Me.緊急_住所_市区町村)
        Me.GroupBox14.Controls.Add(Me.緊急_住所_都道府県)
        Me.GroupBox14.Controls.Add(Me.緊急_TEL)
        Me.GroupBox14.Controls.Add(Me.緊急_住所)
        Me.GroupBox14.Controls.Add(Me.btn連絡先2)
        Me.GroupBox14.Controls.Add(Me.Label12)
        Me.GroupBox14.Controls.Add(Me.btn連絡先1)
        Me.GroupBox14.Controls.Add(Me.Label14)
        Me.GroupBox14.Controls.Add(Me.緊急_氏名)
        Me.GroupBox14.Controls.Add(Me.Label15)
        Me.GroupBox14.Controls.Add(Me.Label10)
        Me.GroupBox14.ForeColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(407, 145)
        Me.GroupBox14.TabIndex = 11
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "緊急連絡先（家族など）"
        '
        '緊急_住所
        '
        Me.緊急_住所.Location = New System.Drawing.Point(102, 76)
        Me.緊急_住所.Name = "緊急_住所"
        Me.緊急_住所.Size = New System.Drawing.Size(295, 19)
        Me.緊急_住所.TabIndex = 10
        Me.緊急_住所.Tag = "緊急_住所,varchar,48"
        '
        'btn連絡先2
        '
        Me.btn連絡先2.Location = New System.Drawing.Point(9, 49)
        Me.btn連絡先2.Name = "btn連絡先2"
        Me.btn連絡先2.Size = New System.Drawing.Size(63, 21)
        Me.btn連絡先2.TabIndex = 1
        Me.btn連絡先2.Text = "連絡先２"
        Me.btn連絡先2.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(102, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 12)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "TEL"
        '
        'btn連絡先1
        '
        Me.btn連絡先1.Location = New System.Drawing.Point(9, 23)
        Me.btn連絡先1.Name = "btn連絡先1"
        Me.btn連絡先1.Size = New System.Drawing.Size(63, 21)
        Me.btn連絡先1.TabIndex = 0
        Me.btn連絡先1.Text = "連絡先１"
        Me.btn連絡先1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(80, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "氏名"
        '
        '緊急_氏名
        '
        Me.緊急_氏名.FormattingEnabled = True
        Me.緊急_氏名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.緊急_氏名.Location = New System.Drawing.Point(115, 23)
        Me.緊急_氏名.Name = "緊急_氏名"
        Me.緊急_氏名.Size = New System.Drawing.Size(102, 20)
        Me.緊急_氏名.TabIndex = 3
        Me.緊急_氏名.Tag = "緊急_氏名,varchar,20"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(80, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "〒"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(236, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "続柄"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(23, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "利用者氏名"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(214, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "相談者氏名"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(33, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "初回受付"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox2.Items.AddRange(New Object() {"", "電話", "来所", "訪問"})
        Me.ComboBox2.Location = New System.Drawing.Point(285, 44)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(108, 20)
        Me.ComboBox2.TabIndex = 9
        Me.ComboBox2.Tag = "受付方法,varchar,12"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(226, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "受付方法"
        '
        'Panelフェイスシート2
        '
        Me.Panelフェイスシート2.AutoScroll = True
        Me.Panelフェイスシート2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panelフェイスシート2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panelフェイスシート2.Controls.Add(Me.Panel1)
        Me.Panelフェイスシート2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panelフェイスシート2.Location = New System.Drawing.Point(12, 136)
        Me.Panelフェイスシート2.Name = "Panelフェイスシート2"
        Me.Panelフェイスシート2.Size = New System.Drawing.Size(950, 490)
        Me.Panelフェイスシート2.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.gb生活実態その他)
        Me.Panel1.Controls.Add(Me.GroupBox18)
        Me.Panel1.Controls.Add(Me.gb間取り)
        Me.Panel1.Controls.Add(Me.gb主訴)
        Me.Panel1.Controls.Add(Me.GroupBox19)
        Me.Panel1.Controls.Add(Me.GroupBox23)
        Me.Panel1.Location = New System.Drawing.Point(0, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(928, 727)
        Me.Panel1.TabIndex = 0
        '
        'gb生活実態その他
        '
        Me.gb生活実態その他.Controls.Add(Me.ttb生活実態その他)
        Me.gb生活実態その他.ForeColor = System.Drawing.Color.Black
        Me.gb生活実態その他.Location = New System.Drawing.Point(5, 616)
        Me.gb生活実態その他.Name = "gb生活実態その他"
        Me.gb生活実態その他.Size = New System.Drawing.Size(502, 102)
        Me.gb生活実態その他.TabIndex = 5
        Me.gb生活実態その他.TabStop = False
        Me.gb生活実態その他.Text = "その他、生活実態に関する参考事項"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label31)
        Me.GroupBox18.Controls.Add(Me.Panel28)
        Me.GroupBox18.Controls.Add(Me.Panel27)
        Me.GroupBox18.Controls.Add(Me.Label36)
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(586, 325)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(315, 169)
        Me.GroupBox18.TabIndex = 6
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "日常生活自立度判定基準"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(17, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 12)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "認知症度"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.RadioButton184)
        Me.Panel28.Controls.Add(Me.RadioButton185)
        Me.Panel28.Controls.Add(Me.RadioButton50)
        Me.Panel28.Controls.Add(Me.RadioButton45)
        Me.Panel28.Controls.Add(Me.RadioButton51)
        Me.Panel28.Controls.Add(Me.RadioButton46)
        Me.Panel28.Controls.Add(Me.RadioButton49)
        Me.Panel28.Controls.Add(Me.RadioButton47)
        Me.Panel28.Controls.Add(Me.RadioButton48)
        Me.Panel28.Location = New System.Drawing.Point(86, 19)
    End Sub

End Class
