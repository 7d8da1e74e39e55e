Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.ComboBox11.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox11.TabIndex = 592
        Me.ComboBox11.Tag = ""
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox21.TabIndex = 602
        Me.ComboBox21.Tag = ""
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox12.TabIndex = 614
        Me.ComboBox12.Tag = ""
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox20.TabIndex = 606
        Me.ComboBox20.Tag = ""
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox13.TabIndex = 594
        Me.ComboBox13.Tag = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(282, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 601
        Me.Label29.Text = "分類"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(684, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 613
        Me.Label21.Text = "分類"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(416, 56)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 607
        Me.Label28.Text = "名称"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(14, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 595
        Me.Label22.Text = "名称"
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox19.TabIndex = 600
        Me.ComboBox19.Tag = ""
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox14.TabIndex = 612
        Me.ComboBox14.Tag = ""
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox18.TabIndex = 608
        Me.ComboBox18.Tag = ""
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox15.TabIndex = 596
        Me.ComboBox15.Tag = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(148, 58)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 12)
        Me.Label27.TabIndex = 599
        Me.Label27.Text = "名称"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(550, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 611
        Me.Label23.Text = "名称"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(550, 28)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 609
        Me.Label26.Text = "分類"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(148, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 597
        Me.Label25.Text = "分類"
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox17.TabIndex = 598
        Me.ComboBox17.Tag = ""
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox16.TabIndex = 610
        Me.ComboBox16.Tag = ""
        '
        '訪問入浴介護
        '
        Me.訪問入浴介護.Controls.Add(Me.TabControl3)
        Me.訪問入浴介護.Location = New System.Drawing.Point(4, 22)
        Me.訪問入浴介護.Name = "訪問入浴介護"
        Me.訪問入浴介護.Size = New System.Drawing.Size(928, 456)
        Me.訪問入浴介護.TabIndex = 3
        Me.訪問入浴介護.Text = "訪問入浴介護"
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage1)
        Me.TabControl3.Controls.Add(Me.TabPage2)
        Me.TabControl3.Location = New System.Drawing.Point(8, 10)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(914, 405)
        Me.TabControl3.TabIndex = 593
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.GroupBox38)
        Me.TabPage1.Controls.Add(Me.GroupBox17)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(906, 379)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "介護給付"
        '
        'GroupBox38
        '
        Me.GroupBox38.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox38.Controls.Add(Me.CheckBox6)
        Me.GroupBox38.Controls.Add(Me.CheckBox8)
        Me.GroupBox38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox38.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox38.TabIndex = 237
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "サービス詳細の初期値"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox6.Location = New System.Drawing.Point(131, 30)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(92, 16)
        Me.CheckBox6.TabIndex = 9
        Me.CheckBox6.Tag = "訪問_12_介護職員３人,varchar,10,2.該当"
        Me.CheckBox6.Text = "介護職員３人"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.Location = New System.Drawing.Point(24, 30)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(92, 16)
        Me.CheckBox8.TabIndex = 8
        Me.CheckBox8.Tag = "訪問_12_清拭又は部分浴,varchar,10,2.該当"
        Me.CheckBox8.Text = "清拭、部分浴"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label34)
        Me.GroupBox17.Controls.Add(Me.ComboBox23)
        Me.GroupBox17.Controls.Add(Me.Label35)
        Me.GroupBox17.Controls.Add(Me.Label36)
        Me.GroupBox17.Controls.Add(Me.ComboBox24)
        Me.GroupBox17.Controls.Add(Me.Label37)
        Me.GroupBox17.Controls.Add(Me.ComboBox25)
        Me.GroupBox17.Controls.Add(Me.ComboBox26)
        Me.GroupBox17.Controls.Add(Me.ComboBox27)
        Me.GroupBox17.Controls.Add(Me.ComboBox28)
        Me.GroupBox17.Controls.Add(Me.Label38)
        Me.GroupBox17.Controls.Add(Me.Label39)
        Me.GroupBox17.Controls.Add(Me.Label40)
        Me.GroupBox17.Controls.Add(Me.Label41)
        Me.GroupBox17.Controls.Add(Me.ComboBox29)
        Me.GroupBox17.Controls.Add(Me.ComboBox30)
        Me.GroupBox17.Controls.Add(Me.ComboBox31)
        Me.GroupBox17.Controls.Add(Me.ComboBox32)
        Me.GroupBox17.Controls.Add(Me.Label42)
        Me.GroupBox17.Controls.Add(Me.Label43)
        Me.GroupBox17.Controls.Add(Me.Label44)
        Me.GroupBox17.Controls.Add(Me.Label45)
        Me.GroupBox17.Controls.Add(Me.ComboBox33)
        Me.GroupBox17.Controls.Add(Me.ComboBox34)
        Me.GroupBox17.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox17.TabIndex = 235
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(14, 30)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(29, 12)
        Me.Label34.TabIndex = 593
        Me.Label34.Text = "分類"
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox23.TabIndex = 604
        Me.ComboBox23.Tag = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(684, 56)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(29, 12)
        Me.Label35.TabIndex = 615
        Me.Label35.Text = "名称"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(282, 58)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 12)
        Me.Label36.TabIndex = 603
        Me.Label36.Text = "名称"
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox24.TabIndex = 592
        Me.ComboBox24.Tag = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(416, 30)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 605
        Me.Label37.Text = "分類"
        '
        'ComboBox25
        '
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox25.TabIndex = 614
        Me.ComboBox25.Tag = ""
        '
        'ComboBox26
        '
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox26.TabIndex = 602
        Me.ComboBox26.Tag = ""
        '
        'ComboBox27
        '
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox27.TabIndex = 594
        Me.ComboBox27.Tag = ""
        '
        'ComboBox28
        '
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox28.TabIndex = 606
        Me.ComboBox28.Tag = ""
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(684, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 12)
        Me.Label38.TabIndex = 613
        Me.Label38.Text = "分類"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(282, 30)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 12)
        Me.Label39.TabIndex = 601
        Me.Label39.Text = "分類"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(14, 56)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(29, 12)
        Me.Label40.TabIndex = 595
        Me.Label40.Text = "名称"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(416, 56)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 12)
        Me.Label41.TabIndex = 607
        Me.Label41.Text = "名称"
        '
        'ComboBox29
        '
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox29.TabIndex = 612
        Me.ComboBox29.Tag = ""
        '
        'ComboBox30
        '
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox30.TabIndex = 600
        Me.ComboBox30.Tag = ""
        '
        'ComboBox31
        '
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox31.TabIndex = 596
        Me.ComboBox31.Tag = ""
        '
        'ComboBox32
        '
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox32.TabIndex = 608
        Me.ComboBox32.Tag = ""
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(550, 56)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 12)
        Me.Label42.TabIndex = 611
        Me.Label42.Text = "名称"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(148, 58)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(29, 12)
        Me.Label43.TabIndex = 599
        Me.Label43.Text = "名称"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(148, 30)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(29, 12)
        Me.Label44.TabIndex = 597
        Me.Label44.Text = "分類"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(550, 28)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(29, 12)
        Me.Label45.TabIndex = 609
        Me.Label45.Text = "分類"
        '
        'ComboBox33
        '
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox33.TabIndex = 610
        Me.ComboBox33.Tag = ""
        '
        'ComboBox34
        '
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox34.TabIndex = 598
        Me.ComboBox34.Tag = ""
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.GroupBox39)
        Me.TabPage2.Controls.Add(Me.GroupBox22)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(906, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "予防給付"
        '
        'GroupBox39
        '
        Me.GroupBox39.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox39.Controls.Add(Me.chk職員３人)
        Me.GroupBox39.Controls.Add(Me.chk清拭)
        Me.GroupBox39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox39.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox39.TabIndex = 617
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "サービス詳細の初期値"
        '
        'chk職員３人
        '
        Me.chk職員３人.AutoSize = True
        Me.chk職員３人.BackColor = System.Drawing.Color.Transparent
        Me.chk職員３人.Location = New System.Drawing.Point(131, 30)
        Me.chk職員３人.Name = "chk職員３人"
        Me.chk職員３人.Size = New System.Drawing.Size(92, 16)
        Me.chk職員３人.TabIndex = 7
        Me.chk職員３人.Tag = "訪問_62_介護職員２人,varchar,10,2.該当"
        Me.chk職員３人.Text = "介護職員２人"
        Me.chk職員３人.UseVisualStyleBackColor = False
        '
        'chk清拭
        '
        Me.chk清拭.AutoSize = True
        Me.chk清拭.BackColor = System.Drawing.Color.Transparent
        Me.chk清拭.Location = New System.Drawing.Point(24, 30)
        Me.chk清拭.Name = "chk清拭"
        Me.chk清拭.Size = New System.Drawing.Size(92, 16)
        Me.chk清拭.TabIndex = 6
        Me.chk清拭.Tag = "訪問_62_清拭又は部分浴,varchar,10,2.該当"
        Me.chk清拭.Text = "清拭、部分浴"
        Me.chk清拭.UseVisualStyleBackColor = False
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label46)
        Me.GroupBox22.Controls.Add(Me.ComboBox35)
        Me.GroupBox22.Controls.Add(Me.Label47)
        Me.GroupBox22.Controls.Add(Me.Label48)
        Me.GroupBox22.Controls.Add(Me.Label49)
        Me.GroupBox22.Controls.Add(Me.ComboBox36)
        Me.GroupBox22.Controls.Add(Me.ComboBox37)
        Me.GroupBox22.Controls.Add(Me.ComboBox38)
        Me.GroupBox22.Controls.Add(Me.ComboBox39)
        Me.GroupBox22.Controls.Add(Me.ComboBox40)
        Me.GroupBox22.Controls.Add(Me.Label50)
        Me.GroupBox22.Controls.Add(Me.Label51)
        Me.GroupBox22.Controls.Add(Me.Label52)
        Me.GroupBox22.Controls.Add(Me.Label53)
        Me.GroupBox22.Controls.Add(Me.ComboBox41)
        Me.GroupBox22.Controls.Add(Me.ComboBox42)
        Me.GroupBox22.Controls.Add(Me.ComboBox43)
        Me.GroupBox22.Controls.Add(Me.ComboBox44)
        Me.GroupBox22.Controls.Add(Me.Label54)
        Me.GroupBox22.Controls.Add(Me.Label55)
        Me.GroupBox22.Controls.Add(Me.Label56)
        Me.GroupBox22.Controls.Add(Me.Label57)
        Me.GroupBox22.Controls.Add(Me.ComboBox45)
        Me.GroupBox22.Controls.Add(Me.ComboBox46)
        Me.GroupBox22.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox22.TabIndex = 616
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(14, 30)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(29, 12)
        Me.Label46.TabIndex = 593
        Me.Label46.Text = "分類"
        '
        'ComboBox35
        '
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox35.TabIndex = 604
        Me.ComboBox35.Tag = ""
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(282, 58)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 12)
        Me.Label47.TabIndex = 603
        Me.Label47.Text = "名称"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(684, 56)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 615
        Me.Label48.Text = "名称"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(416, 30)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 605
        Me.Label49.Text = "分類"
        '
        'ComboBox36
        '
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox36.TabIndex = 592
        Me.ComboBox36.Tag = ""
        '
        'ComboBox37
        '
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox37.TabIndex = 602
        Me.ComboBox37.Tag = ""
        '
        'ComboBox38
        '
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox38.TabIndex = 614
        Me.ComboBox38.Tag = ""
        '
        'ComboBox39
        '
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox39.TabIndex = 606
        Me.ComboBox39.Tag = ""
        '
        'ComboBox40
        '
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox40.TabIndex = 594
        Me.ComboBox40.Tag = ""
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(282, 30)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 12)
        Me.Label50.TabIndex = 601
        Me.Label50.Text = "分類"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(684, 28)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(29, 12)
        Me.Label51.TabIndex = 613
        Me.Label51.Text = "分類"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(416, 56)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(29, 12)
        Me.Label52.TabIndex = 607
        Me.Label52.Text = "名称"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(14, 56)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(29, 12)
        Me.Label53.TabIndex = 595
        Me.Label53.Text = "名称"
        '
        'ComboBox41
        '
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox41.TabIndex = 600
        Me.ComboBox41.Tag = ""
        '
        'ComboBox42
        '
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox42.TabIndex = 612
        Me.ComboBox42.Tag = ""
        '
        'ComboBox43
        '
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox43.TabIndex = 608
        Me.ComboBox43.Tag = ""
        '
        'ComboBox44
        '
        Me.ComboBox44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox44.FormattingEnabled = True
        Me.ComboBox44.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox44.TabIndex = 596
        Me.ComboBox44.Tag = ""
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(148, 58)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(29, 12)
        Me.Label54.TabIndex = 599
        Me.Label54.Text = "名称"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(550, 56)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 12)
        Me.Label55.TabIndex = 611
        Me.Label55.Text = "名称"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(550, 28)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 12)
        Me.Label56.TabIndex = 609
        Me.Label56.Text = "分類"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(148, 30)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(29, 12)
        Me.Label57.TabIndex = 597
        Me.Label57.Text = "分類"
        '
        'ComboBox45
        '
        Me.ComboBox45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox45.FormattingEnabled = True
        Me.ComboBox45.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox45.TabIndex = 598
        Me.ComboBox45.Tag = ""
        '
        'ComboBox46
        '
        Me.ComboBox46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox46.FormattingEnabled = True
        Me.ComboBox46.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox46.Name = "ComboBox46"
        Me.ComboBox46.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox46.TabIndex = 610
        Me.ComboBox46.Tag = ""
        '
        '訪問看護
        '
        Me.訪問看護.Controls.Add(Me.TabControl4)
        Me.訪問看護.Location = New System.Drawing.Point(4, 22)
        Me.訪問看護.Name = "訪問看護"
        Me.訪問看護.Size = New System.Drawing.Size(928, 456)
        Me.訪問看護.TabIndex = 4
        Me.訪問看護.Text = "訪問看護"
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage3)
        Me.TabControl4.Controls.Add(Me.TabPage4)
        Me.TabControl4.Controls.Add(Me.tpg医療保険)
        Me.TabControl4.Location = New System.Drawing.Point(8, 10)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(914, 405)
        Me.TabControl4.TabIndex = 593
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.GroupBox62)
        Me.TabPage3.Controls.Add(Me.GroupBox40)
        Me.TabPage3.Controls.Add(Me.GroupBox23)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(906, 379)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "介護給付"
        '
        'GroupBox62
        '
        Me.GroupBox62.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox62.Controls.Add(Me.Label351)
        Me.GroupBox62.Controls.Add(Me.Label352)
        Me.GroupBox62.Controls.Add(Me.RadioButton14)
        Me.GroupBox62.Controls.Add(Me.RadioButton15)
        Me.GroupBox62.Location = New System.Drawing.Point(15, 182)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(434, 71)
        Me.GroupBox62.TabIndex = 368
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "提供時間区切りの扱い"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(48, 49)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(311, 12)
        Me.Label351.TabIndex = 360
        Me.Label351.Text = "サービス提供時間の指定の際、区切り時間の扱いを切替えます。"
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(191, 27)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(167, 12)
        Me.Label352.TabIndex = 359
        Me.Label352.Text = "例）　９：００ ～ １０：００ → ５９分"
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(97, 23)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton14.TabIndex = 2
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "時間区切り_13_未満_以上,varchar,16,2.以上"
        Me.RadioButton14.Text = "以上"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(26, 23)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "時間区切り_13_未満_以上,varchar,16,1.未満"
        Me.RadioButton15.Text = "未満"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox40.Controls.Add(Me.Label1)
        Me.GroupBox40.Controls.Add(Me.cmb看護_資格者区分)
        Me.GroupBox40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox40.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox40.TabIndex = 237
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "サービス詳細の初期値"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "資格者区分"
        '
        'cmb看護_資格者区分
        '
        Me.cmb看護_資格者区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb看護_資格者区分.FormattingEnabled = True
        Me.cmb看護_資格者区分.Location = New System.Drawing.Point(95, 27)
        Me.cmb看護_資格者区分.Name = "cmb看護_資格者区分"
        Me.cmb看護_資格者区分.Size = New System.Drawing.Size(139, 20)
        Me.cmb看護_資格者区分.TabIndex = 0
        Me.cmb看護_資格者区分.Tag = "訪問_13_資格者区分,varchar,32"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label58)
        Me.GroupBox23.Controls.Add(Me.ComboBox47)
        Me.GroupBox23.Controls.Add(Me.Label59)
        Me.GroupBox23.Controls.Add(Me.Label60)
        Me.GroupBox23.Controls.Add(Me.ComboBox48)
        Me.GroupBox23.Controls.Add(Me.Label61)
        Me.GroupBox23.Controls.Add(Me.ComboBox49)
        Me.GroupBox23.Controls.Add(Me.ComboBox50)
        Me.GroupBox23.Controls.Add(Me.ComboBox51)
        Me.GroupBox23.Controls.Add(Me.ComboBox52)
        Me.GroupBox23.Controls.Add(Me.Label62)
        Me.GroupBox23.Controls.Add(Me.Label63)
        Me.GroupBox23.Controls.Add(Me.Label64)
        Me.GroupBox23.Controls.Add(Me.Label65)
        Me.GroupBox23.Controls.Add(Me.ComboBox53)
        Me.GroupBox23.Controls.Add(Me.ComboBox54)
        Me.GroupBox23.Controls.Add(Me.ComboBox55)
        Me.GroupBox23.Controls.Add(Me.ComboBox56)
        Me.GroupBox23.Controls.Add(Me.Label66)
        Me.GroupBox23.Controls.Add(Me.Label67)
        Me.GroupBox23.Controls.Add(Me.Label68)
        Me.GroupBox23.Controls.Add(Me.Label69)
        Me.GroupBox23.Controls.Add(Me.ComboBox57)
        Me.GroupBox23.Controls.Add(Me.ComboBox58)
        Me.GroupBox23.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox23.TabIndex = 235
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(14, 30)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(29, 12)
        Me.Label58.TabIndex = 593
        Me.Label58.Text = "分類"
        '
        'ComboBox47
        '
        Me.ComboBox47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox47.FormattingEnabled = True
        Me.ComboBox47.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox47.Name = "ComboBox47"
        Me.ComboBox47.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox47.TabIndex = 604
        Me.ComboBox47.Tag = ""
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(684, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 12)
        Me.Label59.TabIndex = 615
        Me.Label59.Text = "名称"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(282, 58)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 12)
        Me.Label60.TabIndex = 603
        Me.Label60.Text = "名称"
        '
        'ComboBox48
        '
        Me.ComboBox48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox48.FormattingEnabled = True
        Me.ComboBox48.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox48.Name = "ComboBox48"
        Me.ComboBox48.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox48.TabIndex = 592
        Me.ComboBox48.Tag = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(416, 30)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(29, 12)
        Me.Label61.TabIndex = 605
        Me.Label61.Text = "分類"
        '
        'ComboBox49
        '
        Me.ComboBox49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox49.FormattingEnabled = True
        Me.ComboBox49.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox49.TabIndex = 614
        Me.ComboBox49.Tag = ""
        '
        'ComboBox50
        '
        Me.ComboBox50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox50.FormattingEnabled = True
        Me.ComboBox50.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox50.TabIndex = 602
        Me.ComboBox50.Tag = ""
        '
        'ComboBox51
        '
        Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox51.FormattingEnabled = True
        Me.ComboBox51.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox51.TabIndex = 594
        Me.ComboBox51.Tag = ""
        '
        'ComboBox52
        '
        Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox52.FormattingEnabled = True
        Me.ComboBox52.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox52.Name = "ComboBox52"
        Me.ComboBox52.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox52.TabIndex = 606
        Me.ComboBox52.Tag = ""
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(684, 28)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(29, 12)
        Me.Label62.TabIndex = 613
        Me.Label62.Text = "分類"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(282, 30)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(29, 12)
        Me.Label63.TabIndex = 601
        Me.Label63.Text = "分類"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(14, 56)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 12)
        Me.Label64.TabIndex = 595
        Me.Label64.Text = "名称"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(416, 56)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 607
        Me.Label65.Text = "名称"
        '
        'ComboBox53
        '
        Me.ComboBox53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox53.FormattingEnabled = True
        Me.ComboBox53.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox53.Name = "ComboBox53"
        Me.ComboBox53.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox53.TabIndex = 612
        Me.ComboBox53.Tag = ""
        '
        'ComboBox54
        '
        Me.ComboBox54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox54.FormattingEnabled = True
        Me.ComboBox54.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox54.Name = "ComboBox54"
        Me.ComboBox54.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox54.TabIndex = 600
        Me.ComboBox54.Tag = ""
        '
        'ComboBox55
        '
        Me.ComboBox55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox55.FormattingEnabled = True
        Me.ComboBox55.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox55.Name = "ComboBox55"
        Me.ComboBox55.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox55.TabIndex = 596
        Me.ComboBox55.Tag = ""
        '
        'ComboBox56
        '
        Me.ComboBox56.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox56.FormattingEnabled = True
        Me.ComboBox56.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox56.Name = "ComboBox56"
        Me.ComboBox56.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox56.TabIndex = 608
        Me.ComboBox56.Tag = ""
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(550, 56)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 12)
        Me.Label66.TabIndex = 611
        Me.Label66.Text = "名称"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(148, 58)
    End Sub
End Class
