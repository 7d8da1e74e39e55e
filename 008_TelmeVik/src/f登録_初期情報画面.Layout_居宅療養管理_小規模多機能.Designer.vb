Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'Label219
        '
        Me.Label219.Location = New System.Drawing.Point(282, 58)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(29, 12)
        Me.Label219.TabIndex = 603
        Me.Label219.Text = "名称"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label220.Location = New System.Drawing.Point(684, 56)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(29, 12)
        Me.Label220.TabIndex = 615
        Me.Label220.Text = "名称"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label221.Location = New System.Drawing.Point(416, 30)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(29, 12)
        Me.Label221.TabIndex = 605
        Me.Label221.Text = "分類"
        '
        'ComboBox204
        '
        Me.ComboBox204.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox204.FormattingEnabled = True
        Me.ComboBox204.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox204.Name = "ComboBox204"
        Me.ComboBox204.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox204.TabIndex = 592
        Me.ComboBox204.Tag = ""
        '
        'ComboBox205
        '
        Me.ComboBox205.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox205.FormattingEnabled = True
        Me.ComboBox205.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox205.Name = "ComboBox205"
        Me.ComboBox205.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox205.TabIndex = 602
        Me.ComboBox205.Tag = ""
        '
        'ComboBox206
        '
        Me.ComboBox206.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox206.FormattingEnabled = True
        Me.ComboBox206.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox206.Name = "ComboBox206"
        Me.ComboBox206.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox206.TabIndex = 614
        Me.ComboBox206.Tag = ""
        '
        'ComboBox207
        '
        Me.ComboBox207.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox207.FormattingEnabled = True
        Me.ComboBox207.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox207.Name = "ComboBox207"
        Me.ComboBox207.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox207.TabIndex = 606
        Me.ComboBox207.Tag = ""
        '
        'ComboBox208
        '
        Me.ComboBox208.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox208.FormattingEnabled = True
        Me.ComboBox208.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox208.Name = "ComboBox208"
        Me.ComboBox208.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox208.TabIndex = 594
        Me.ComboBox208.Tag = ""
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label222.Location = New System.Drawing.Point(282, 30)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(29, 12)
        Me.Label222.TabIndex = 601
        Me.Label222.Text = "分類"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label223.Location = New System.Drawing.Point(684, 28)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(29, 12)
        Me.Label223.TabIndex = 613
        Me.Label223.Text = "分類"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label224.Location = New System.Drawing.Point(416, 56)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(29, 12)
        Me.Label224.TabIndex = 607
        Me.Label224.Text = "名称"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label225.Location = New System.Drawing.Point(14, 56)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(29, 12)
        Me.Label225.TabIndex = 595
        Me.Label225.Text = "名称"
        '
        'ComboBox209
        '
        Me.ComboBox209.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox209.FormattingEnabled = True
        Me.ComboBox209.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox209.Name = "ComboBox209"
        Me.ComboBox209.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox209.TabIndex = 600
        Me.ComboBox209.Tag = ""
        '
        'ComboBox210
        '
        Me.ComboBox210.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox210.FormattingEnabled = True
        Me.ComboBox210.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox210.Name = "ComboBox210"
        Me.ComboBox210.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox210.TabIndex = 612
        Me.ComboBox210.Tag = ""
        '
        'ComboBox211
        '
        Me.ComboBox211.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox211.FormattingEnabled = True
        Me.ComboBox211.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox211.Name = "ComboBox211"
        Me.ComboBox211.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox211.TabIndex = 608
        Me.ComboBox211.Tag = ""
        '
        'ComboBox212
        '
        Me.ComboBox212.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox212.FormattingEnabled = True
        Me.ComboBox212.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox212.Name = "ComboBox212"
        Me.ComboBox212.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox212.TabIndex = 596
        Me.ComboBox212.Tag = ""
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label226.Location = New System.Drawing.Point(148, 58)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(29, 12)
        Me.Label226.TabIndex = 599
        Me.Label226.Text = "名称"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label227.Location = New System.Drawing.Point(550, 56)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(29, 12)
        Me.Label227.TabIndex = 611
        Me.Label227.Text = "名称"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label228.Location = New System.Drawing.Point(550, 28)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(29, 12)
        Me.Label228.TabIndex = 609
        Me.Label228.Text = "分類"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label229.Location = New System.Drawing.Point(148, 30)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(29, 12)
        Me.Label229.TabIndex = 597
        Me.Label229.Text = "分類"
        '
        'ComboBox213
        '
        Me.ComboBox213.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox213.FormattingEnabled = True
        Me.ComboBox213.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox213.Name = "ComboBox213"
        Me.ComboBox213.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox213.TabIndex = 598
        Me.ComboBox213.Tag = ""
        '
        'ComboBox214
        '
        Me.ComboBox214.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox214.FormattingEnabled = True
        Me.ComboBox214.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox214.Name = "ComboBox214"
        Me.ComboBox214.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox214.TabIndex = 610
        Me.ComboBox214.Tag = ""
        '
        '居宅療養管理
        '
        Me.居宅療養管理.Controls.Add(Me.TabControl11)
        Me.居宅療養管理.Location = New System.Drawing.Point(4, 22)
        Me.居宅療養管理.Name = "居宅療養管理"
        Me.居宅療養管理.Size = New System.Drawing.Size(928, 456)
        Me.居宅療養管理.TabIndex = 11
        Me.居宅療養管理.Text = "居宅療養管理"
        '
        'TabControl11
        '
        Me.TabControl11.Controls.Add(Me.TabPage17)
        Me.TabControl11.Controls.Add(Me.TabPage19)
        Me.TabControl11.Location = New System.Drawing.Point(8, 10)
        Me.TabControl11.Name = "TabControl11"
        Me.TabControl11.SelectedIndex = 0
        Me.TabControl11.Size = New System.Drawing.Size(914, 405)
        Me.TabControl11.TabIndex = 594
        '
        'TabPage17
        '
        Me.TabPage17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage17.Controls.Add(Me.GroupBox54)
        Me.TabPage17.Controls.Add(Me.GroupBox36)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(906, 379)
        Me.TabPage17.TabIndex = 0
        Me.TabPage17.Text = "介護給付"
        '
        'GroupBox54
        '
        Me.GroupBox54.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox54.Controls.Add(Me.Label4)
        Me.GroupBox54.Controls.Add(Me.cmb療養_資格者区分)
        Me.GroupBox54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox54.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox54.TabIndex = 237
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "サービス詳細の初期値"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "資格者区分"
        '
        'cmb療養_資格者区分
        '
        Me.cmb療養_資格者区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb療養_資格者区分.FormattingEnabled = True
        Me.cmb療養_資格者区分.Location = New System.Drawing.Point(95, 27)
        Me.cmb療養_資格者区分.Name = "cmb療養_資格者区分"
        Me.cmb療養_資格者区分.Size = New System.Drawing.Size(139, 20)
        Me.cmb療養_資格者区分.TabIndex = 0
        Me.cmb療養_資格者区分.Tag = "療養_資格者区分,varchar,32,1.医師または歯科医師"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Label230)
        Me.GroupBox36.Controls.Add(Me.ComboBox215)
        Me.GroupBox36.Controls.Add(Me.Label231)
        Me.GroupBox36.Controls.Add(Me.Label232)
        Me.GroupBox36.Controls.Add(Me.ComboBox216)
        Me.GroupBox36.Controls.Add(Me.Label233)
        Me.GroupBox36.Controls.Add(Me.ComboBox217)
        Me.GroupBox36.Controls.Add(Me.ComboBox218)
        Me.GroupBox36.Controls.Add(Me.ComboBox219)
        Me.GroupBox36.Controls.Add(Me.ComboBox220)
        Me.GroupBox36.Controls.Add(Me.Label234)
        Me.GroupBox36.Controls.Add(Me.Label235)
        Me.GroupBox36.Controls.Add(Me.Label236)
        Me.GroupBox36.Controls.Add(Me.Label237)
        Me.GroupBox36.Controls.Add(Me.ComboBox221)
        Me.GroupBox36.Controls.Add(Me.ComboBox222)
        Me.GroupBox36.Controls.Add(Me.ComboBox223)
        Me.GroupBox36.Controls.Add(Me.ComboBox224)
        Me.GroupBox36.Controls.Add(Me.Label238)
        Me.GroupBox36.Controls.Add(Me.Label239)
        Me.GroupBox36.Controls.Add(Me.Label240)
        Me.GroupBox36.Controls.Add(Me.Label241)
        Me.GroupBox36.Controls.Add(Me.ComboBox225)
        Me.GroupBox36.Controls.Add(Me.ComboBox226)
        Me.GroupBox36.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(860, 104)
        Me.GroupBox36.TabIndex = 235
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label230.Location = New System.Drawing.Point(14, 30)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(29, 12)
        Me.Label230.TabIndex = 593
        Me.Label230.Text = "分類"
        '
        'ComboBox215
        '
        Me.ComboBox215.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox215.FormattingEnabled = True
        Me.ComboBox215.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox215.Name = "ComboBox215"
        Me.ComboBox215.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox215.TabIndex = 604
        Me.ComboBox215.Tag = ""
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label231.Location = New System.Drawing.Point(684, 56)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(29, 12)
        Me.Label231.TabIndex = 615
        Me.Label231.Text = "名称"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label232.Location = New System.Drawing.Point(282, 58)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(29, 12)
        Me.Label232.TabIndex = 603
        Me.Label232.Text = "名称"
        '
        'ComboBox216
        '
        Me.ComboBox216.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox216.FormattingEnabled = True
        Me.ComboBox216.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox216.Name = "ComboBox216"
        Me.ComboBox216.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox216.TabIndex = 592
        Me.ComboBox216.Tag = ""
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label233.Location = New System.Drawing.Point(416, 30)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(29, 12)
        Me.Label233.TabIndex = 605
        Me.Label233.Text = "分類"
        '
        'ComboBox217
        '
        Me.ComboBox217.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox217.FormattingEnabled = True
        Me.ComboBox217.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox217.Name = "ComboBox217"
        Me.ComboBox217.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox217.TabIndex = 614
        Me.ComboBox217.Tag = ""
        '
        'ComboBox218
        '
        Me.ComboBox218.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox218.FormattingEnabled = True
        Me.ComboBox218.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox218.Name = "ComboBox218"
        Me.ComboBox218.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox218.TabIndex = 602
        Me.ComboBox218.Tag = ""
        '
        'ComboBox219
        '
        Me.ComboBox219.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox219.FormattingEnabled = True
        Me.ComboBox219.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox219.Name = "ComboBox219"
        Me.ComboBox219.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox219.TabIndex = 594
        Me.ComboBox219.Tag = ""
        '
        'ComboBox220
        '
        Me.ComboBox220.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox220.FormattingEnabled = True
        Me.ComboBox220.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox220.Name = "ComboBox220"
        Me.ComboBox220.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox220.TabIndex = 606
        Me.ComboBox220.Tag = ""
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label234.Location = New System.Drawing.Point(684, 28)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(29, 12)
        Me.Label234.TabIndex = 613
        Me.Label234.Text = "分類"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label235.Location = New System.Drawing.Point(282, 30)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(29, 12)
        Me.Label235.TabIndex = 601
        Me.Label235.Text = "分類"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label236.Location = New System.Drawing.Point(14, 56)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(29, 12)
        Me.Label236.TabIndex = 595
        Me.Label236.Text = "名称"
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label237.Location = New System.Drawing.Point(416, 56)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(29, 12)
        Me.Label237.TabIndex = 607
        Me.Label237.Text = "名称"
        '
        'ComboBox221
        '
        Me.ComboBox221.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox221.FormattingEnabled = True
        Me.ComboBox221.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox221.Name = "ComboBox221"
        Me.ComboBox221.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox221.TabIndex = 612
        Me.ComboBox221.Tag = ""
        '
        'ComboBox222
        '
        Me.ComboBox222.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox222.FormattingEnabled = True
        Me.ComboBox222.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox222.Name = "ComboBox222"
        Me.ComboBox222.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox222.TabIndex = 600
        Me.ComboBox222.Tag = ""
        '
        'ComboBox223
        '
        Me.ComboBox223.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox223.FormattingEnabled = True
        Me.ComboBox223.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox223.Name = "ComboBox223"
        Me.ComboBox223.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox223.TabIndex = 596
        Me.ComboBox223.Tag = ""
        '
        'ComboBox224
        '
        Me.ComboBox224.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox224.FormattingEnabled = True
        Me.ComboBox224.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox224.Name = "ComboBox224"
        Me.ComboBox224.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox224.TabIndex = 608
        Me.ComboBox224.Tag = ""
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label238.Location = New System.Drawing.Point(550, 56)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(29, 12)
        Me.Label238.TabIndex = 611
        Me.Label238.Text = "名称"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label239.Location = New System.Drawing.Point(148, 58)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(29, 12)
        Me.Label239.TabIndex = 599
        Me.Label239.Text = "名称"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label240.Location = New System.Drawing.Point(148, 30)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(29, 12)
        Me.Label240.TabIndex = 597
        Me.Label240.Text = "分類"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label241.Location = New System.Drawing.Point(550, 28)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(29, 12)
        Me.Label241.TabIndex = 609
        Me.Label241.Text = "分類"
        '
        'ComboBox225
        '
        Me.ComboBox225.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox225.FormattingEnabled = True
        Me.ComboBox225.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox225.Name = "ComboBox225"
        Me.ComboBox225.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox225.TabIndex = 610
        Me.ComboBox225.Tag = ""
        '
        'ComboBox226
        '
        Me.ComboBox226.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox226.FormattingEnabled = True
        Me.ComboBox226.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox226.Name = "ComboBox226"
        Me.ComboBox226.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox226.TabIndex = 598
        Me.ComboBox226.Tag = ""
        '
        'TabPage19
        '
        Me.TabPage19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage19.Controls.Add(Me.GroupBox12)
        Me.TabPage19.Controls.Add(Me.GroupBox13)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(906, 379)
        Me.TabPage19.TabIndex = 1
        Me.TabPage19.Text = "予防給付"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Controls.Add(Me.Label198)
        Me.GroupBox12.Controls.Add(Me.ComboBox240)
        Me.GroupBox12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox12.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox12.TabIndex = 239
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "サービス詳細の初期値"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(24, 30)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(65, 12)
        Me.Label198.TabIndex = 1
        Me.Label198.Text = "資格者区分"
        '
        'ComboBox240
        '
        Me.ComboBox240.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox240.FormattingEnabled = True
        Me.ComboBox240.Location = New System.Drawing.Point(95, 27)
        Me.ComboBox240.Name = "ComboBox240"
        Me.ComboBox240.Size = New System.Drawing.Size(139, 20)
        Me.ComboBox240.TabIndex = 0
        Me.ComboBox240.Tag = "療養_34_資格者区分,varchar,32,1.医師または歯科医師"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label199)
        Me.GroupBox13.Controls.Add(Me.ComboBox241)
        Me.GroupBox13.Controls.Add(Me.Label248)
        Me.GroupBox13.Controls.Add(Me.Label249)
        Me.GroupBox13.Controls.Add(Me.ComboBox242)
        Me.GroupBox13.Controls.Add(Me.Label269)
        Me.GroupBox13.Controls.Add(Me.ComboBox243)
        Me.GroupBox13.Controls.Add(Me.ComboBox244)
        Me.GroupBox13.Controls.Add(Me.ComboBox245)
        Me.GroupBox13.Controls.Add(Me.ComboBox246)
        Me.GroupBox13.Controls.Add(Me.Label270)
        Me.GroupBox13.Controls.Add(Me.Label271)
        Me.GroupBox13.Controls.Add(Me.Label272)
        Me.GroupBox13.Controls.Add(Me.Label273)
        Me.GroupBox13.Controls.Add(Me.ComboBox247)
        Me.GroupBox13.Controls.Add(Me.ComboBox248)
        Me.GroupBox13.Controls.Add(Me.ComboBox249)
        Me.GroupBox13.Controls.Add(Me.ComboBox250)
        Me.GroupBox13.Controls.Add(Me.Label274)
        Me.GroupBox13.Controls.Add(Me.Label275)
        Me.GroupBox13.Controls.Add(Me.Label276)
        Me.GroupBox13.Controls.Add(Me.Label277)
        Me.GroupBox13.Controls.Add(Me.ComboBox251)
        Me.GroupBox13.Controls.Add(Me.ComboBox252)
        Me.GroupBox13.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(860, 104)
        Me.GroupBox13.TabIndex = 238
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label199.Location = New System.Drawing.Point(14, 30)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(29, 12)
        Me.Label199.TabIndex = 593
        Me.Label199.Text = "分類"
        '
        'ComboBox241
        '
        Me.ComboBox241.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox241.FormattingEnabled = True
        Me.ComboBox241.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox241.Name = "ComboBox241"
        Me.ComboBox241.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox241.TabIndex = 604
        Me.ComboBox241.Tag = ""
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label248.Location = New System.Drawing.Point(684, 56)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(29, 12)
        Me.Label248.TabIndex = 615
        Me.Label248.Text = "名称"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label249.Location = New System.Drawing.Point(282, 58)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(29, 12)
        Me.Label249.TabIndex = 603
        Me.Label249.Text = "名称"
        '
        'ComboBox242
        '
        Me.ComboBox242.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox242.FormattingEnabled = True
        Me.ComboBox242.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox242.Name = "ComboBox242"
        Me.ComboBox242.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox242.TabIndex = 592
        Me.ComboBox242.Tag = ""
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label269.Location = New System.Drawing.Point(416, 30)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(29, 12)
        Me.Label269.TabIndex = 605
        Me.Label269.Text = "分類"
        '
        'ComboBox243
        '
        Me.ComboBox243.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox243.FormattingEnabled = True
        Me.ComboBox243.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox243.Name = "ComboBox243"
        Me.ComboBox243.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox243.TabIndex = 614
        Me.ComboBox243.Tag = ""
        '
        'ComboBox244
        '
        Me.ComboBox244.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox244.FormattingEnabled = True
        Me.ComboBox244.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox244.Name = "ComboBox244"
        Me.ComboBox244.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox244.TabIndex = 602
        Me.ComboBox244.Tag = ""
        '
        'ComboBox245
        '
        Me.ComboBox245.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox245.FormattingEnabled = True
        Me.ComboBox245.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox245.Name = "ComboBox245"
        Me.ComboBox245.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox245.TabIndex = 594
        Me.ComboBox245.Tag = ""
        '
        'ComboBox246
        '
        Me.ComboBox246.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox246.FormattingEnabled = True
        Me.ComboBox246.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox246.Name = "ComboBox246"
        Me.ComboBox246.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox246.TabIndex = 606
        Me.ComboBox246.Tag = ""
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label270.Location = New System.Drawing.Point(684, 28)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(29, 12)
        Me.Label270.TabIndex = 613
        Me.Label270.Text = "分類"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label271.Location = New System.Drawing.Point(282, 30)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(29, 12)
        Me.Label271.TabIndex = 601
        Me.Label271.Text = "分類"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label272.Location = New System.Drawing.Point(14, 56)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(29, 12)
        Me.Label272.TabIndex = 595
        Me.Label272.Text = "名称"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label273.Location = New System.Drawing.Point(416, 56)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(29, 12)
        Me.Label273.TabIndex = 607
        Me.Label273.Text = "名称"
        '
        'ComboBox247
        '
        Me.ComboBox247.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox247.FormattingEnabled = True
        Me.ComboBox247.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox247.Name = "ComboBox247"
        Me.ComboBox247.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox247.TabIndex = 612
        Me.ComboBox247.Tag = ""
        '
        'ComboBox248
        '
        Me.ComboBox248.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox248.FormattingEnabled = True
        Me.ComboBox248.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox248.Name = "ComboBox248"
        Me.ComboBox248.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox248.TabIndex = 600
        Me.ComboBox248.Tag = ""
        '
        'ComboBox249
        '
        Me.ComboBox249.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox249.FormattingEnabled = True
        Me.ComboBox249.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox249.Name = "ComboBox249"
        Me.ComboBox249.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox249.TabIndex = 596
        Me.ComboBox249.Tag = ""
        '
        'ComboBox250
        '
        Me.ComboBox250.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox250.FormattingEnabled = True
        Me.ComboBox250.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox250.Name = "ComboBox250"
        Me.ComboBox250.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox250.TabIndex = 608
        Me.ComboBox250.Tag = ""
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label274.Location = New System.Drawing.Point(550, 56)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(29, 12)
        Me.Label274.TabIndex = 611
        Me.Label274.Text = "名称"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label275.Location = New System.Drawing.Point(148, 58)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(29, 12)
        Me.Label275.TabIndex = 599
        Me.Label275.Text = "名称"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label276.Location = New System.Drawing.Point(148, 30)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(29, 12)
        Me.Label276.TabIndex = 597
        Me.Label276.Text = "分類"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label277.Location = New System.Drawing.Point(550, 28)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(29, 12)
        Me.Label277.TabIndex = 609
        Me.Label277.Text = "分類"
        '
        'ComboBox251
        '
        Me.ComboBox251.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox251.FormattingEnabled = True
        Me.ComboBox251.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox251.Name = "ComboBox251"
        Me.ComboBox251.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox251.TabIndex = 610
        Me.ComboBox251.Tag = ""
        '
        'ComboBox252
        '
        Me.ComboBox252.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox252.FormattingEnabled = True
        Me.ComboBox252.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox252.Name = "ComboBox252"
        Me.ComboBox252.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox252.TabIndex = 598
        Me.ComboBox252.Tag = ""
        '
        '小規模多機能
        '
        Me.小規模多機能.Controls.Add(Me.TabControl12)
        Me.小規模多機能.Location = New System.Drawing.Point(4, 22)
        Me.小規模多機能.Name = "小規模多機能"
        Me.小規模多機能.Size = New System.Drawing.Size(928, 456)
        Me.小規模多機能.TabIndex = 12
        Me.小規模多機能.Text = "小規模多機能"
        '
        'TabControl12
        '
        Me.TabControl12.Controls.Add(Me.TabPage14)
        Me.TabControl12.Controls.Add(Me.TabPage18)
        Me.TabControl12.Location = New System.Drawing.Point(8, 10)
        Me.TabControl12.Name = "TabControl12"
        Me.TabControl12.SelectedIndex = 0
        Me.TabControl12.Size = New System.Drawing.Size(914, 443)
        Me.TabControl12.TabIndex = 595
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage14.Controls.Add(Me.GroupBox8)
        Me.TabPage14.Controls.Add(Me.GroupBox9)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(906, 417)
        Me.TabPage14.TabIndex = 0
        Me.TabPage14.Text = "介護給付"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.grp小規模_介護)
        Me.GroupBox8.Controls.Add(Me.GroupBox20)
        Me.GroupBox8.Controls.Add(Me.CheckBox48)
        Me.GroupBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox8.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox8.TabIndex = 237
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "サービス詳細の初期値"
        '
        'grp小規模_介護
        '
        Me.grp小規模_介護.BackColor = System.Drawing.Color.Transparent
        Me.grp小規模_介護.Controls.Add(Me.Label384)
        Me.grp小規模_介護.Controls.Add(Me.cmb複合型サービス_看護_訪問)
        Me.grp小規模_介護.Controls.Add(Me.cmb小規模_介護_訪問)
        Me.grp小規模_介護.Controls.Add(Me.Label介護訪問)
        Me.grp小規模_介護.Controls.Add(Me.cmb小規模_介護_通い)
        Me.grp小規模_介護.Controls.Add(Me.Label介護通い)
        Me.grp小規模_介護.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp小規模_介護.Location = New System.Drawing.Point(344, 15)
        Me.grp小規模_介護.Name = "grp小規模_介護"
        Me.grp小規模_介護.Size = New System.Drawing.Size(200, 47)
        Me.grp小規模_介護.TabIndex = 397
        Me.grp小規模_介護.TabStop = False
        Me.grp小規模_介護.Text = "基準時間の設定"
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label384.Location = New System.Drawing.Point(225, 23)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(61, 12)
        Me.Label384.TabIndex = 598
        Me.Label384.Text = "訪問(看護)"
        '
        'cmb複合型サービス_看護_訪問
        '
        Me.cmb複合型サービス_看護_訪問.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb複合型サービス_看護_訪問.FormattingEnabled = True
        Me.cmb複合型サービス_看護_訪問.Location = New System.Drawing.Point(292, 19)
        Me.cmb複合型サービス_看護_訪問.Name = "cmb複合型サービス_看護_訪問"
        Me.cmb複合型サービス_看護_訪問.Size = New System.Drawing.Size(54, 20)
        Me.cmb複合型サービス_看護_訪問.TabIndex = 597
        Me.cmb複合型サービス_看護_訪問.Tag = "複合型_77_看護_デフォルト時間,int"
        '
        'cmb小規模_介護_訪問
        '
        Me.cmb小規模_介護_訪問.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb小規模_介護_訪問.FormattingEnabled = True
        Me.cmb小規模_介護_訪問.Location = New System.Drawing.Point(133, 18)
        Me.cmb小規模_介護_訪問.Name = "cmb小規模_介護_訪問"
        Me.cmb小規模_介護_訪問.Size = New System.Drawing.Size(54, 20)
        Me.cmb小規模_介護_訪問.TabIndex = 398
        Me.cmb小規模_介護_訪問.Tag = "小規模_73_訪問_デフォルト時間,int"
        '
        'Label介護訪問
        '
        Me.Label介護訪問.AutoSize = True
        Me.Label介護訪問.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label介護訪問.Location = New System.Drawing.Point(99, 22)
        Me.Label介護訪問.Name = "Label介護訪問"
        Me.Label介護訪問.Size = New System.Drawing.Size(29, 12)
        Me.Label介護訪問.TabIndex = 596
        Me.Label介護訪問.Text = "訪問"
        '
        'cmb小規模_介護_通い
        '
        Me.cmb小規模_介護_通い.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb小規模_介護_通い.FormattingEnabled = True
        Me.cmb小規模_介護_通い.Location = New System.Drawing.Point(39, 18)
        Me.cmb小規模_介護_通い.Name = "cmb小規模_介護_通い"
        Me.cmb小規模_介護_通い.Size = New System.Drawing.Size(54, 20)
        Me.cmb小規模_介護_通い.TabIndex = 397
        Me.cmb小規模_介護_通い.Tag = "小規模_73_通所_デフォルト時間,int"
        '
        'Label介護通い
        '
        Me.Label介護通い.AutoSize = True
        Me.Label介護通い.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label介護通い.Location = New System.Drawing.Point(6, 22)
        Me.Label介護通い.Name = "Label介護通い"
        Me.Label介護通い.Size = New System.Drawing.Size(27, 12)
        Me.Label介護通い.TabIndex = 594
        Me.Label介護通い.Text = "通い"
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox20.Controls.Add(Me.RadioButton8)
        Me.GroupBox20.Controls.Add(Me.RadioButton7)
        Me.GroupBox20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox20.Location = New System.Drawing.Point(179, 15)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(150, 47)
        Me.GroupBox20.TabIndex = 394
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "事業開始時支援加算"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(90, 23)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton8.TabIndex = 395
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "小規模_73_事業開始時支援加算,varchar,10,2.加算Ⅰ"
        Me.RadioButton8.Text = "あり"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(30, 23)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton7.TabIndex = 394
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "小規模_73_事業開始時支援加算,varchar,10,1.なし"
        Me.RadioButton7.Text = "なし"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Location = New System.Drawing.Point(24, 22)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(149, 16)
        Me.CheckBox48.TabIndex = 391
        Me.CheckBox48.Tag = "小規模_73_過少サービス減算,varchar,10,2.該当"
        Me.CheckBox48.Text = "過少サービスに対する減算"
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox69)
        Me.GroupBox9.Controls.Add(Me.GroupBox48)
        Me.GroupBox9.Controls.Add(Me.GroupBox43)
        Me.GroupBox9.Controls.Add(Me.GroupBox42)
        Me.GroupBox9.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(860, 317)
        Me.GroupBox9.TabIndex = 235
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'GroupBox69
        '
        Me.GroupBox69.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox69.Controls.Add(Me.ComboBox301)
        Me.GroupBox69.Controls.Add(Me.Label360)
        Me.GroupBox69.Controls.Add(Me.ComboBox302)
        Me.GroupBox69.Controls.Add(Me.ComboBox303)
        Me.GroupBox69.Controls.Add(Me.ComboBox304)
        Me.GroupBox69.Controls.Add(Me.Label364)
        Me.GroupBox69.Controls.Add(Me.Label374)
        Me.GroupBox69.Controls.Add(Me.Label375)
        Me.GroupBox69.Controls.Add(Me.Label376)
        Me.GroupBox69.Controls.Add(Me.Label377)
        Me.GroupBox69.Controls.Add(Me.Label378)
        Me.GroupBox69.Controls.Add(Me.Label379)
        Me.GroupBox69.Controls.Add(Me.ComboBox305)
        Me.GroupBox69.Controls.Add(Me.ComboBox306)
        Me.GroupBox69.Controls.Add(Me.ComboBox307)
        Me.GroupBox69.Controls.Add(Me.ComboBox308)
        Me.GroupBox69.Controls.Add(Me.ComboBox309)
        Me.GroupBox69.Controls.Add(Me.ComboBox310)
        Me.GroupBox69.Controls.Add(Me.ComboBox311)
        Me.GroupBox69.Controls.Add(Me.ComboBox312)
        Me.GroupBox69.Controls.Add(Me.Label380)
        Me.GroupBox69.Controls.Add(Me.Label381)
        Me.GroupBox69.Controls.Add(Me.Label382)
        Me.GroupBox69.Controls.Add(Me.Label383)
        Me.GroupBox69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox69.Location = New System.Drawing.Point(16, 243)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(829, 69)
        Me.GroupBox69.TabIndex = 619
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "訪問(看護)サービス"
        '
        'ComboBox301
        '
        Me.ComboBox301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox301.FormattingEnabled = True
        Me.ComboBox301.Location = New System.Drawing.Point(45, 17)
        Me.ComboBox301.Name = "ComboBox301"
        Me.ComboBox301.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox301.TabIndex = 592
        Me.ComboBox301.Tag = ""
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label360.Location = New System.Drawing.Point(16, 21)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(29, 12)
        Me.Label360.TabIndex = 593
        Me.Label360.Text = "分類"
        '
        'ComboBox302
        '
        Me.ComboBox302.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox302.FormattingEnabled = True
        Me.ComboBox302.Location = New System.Drawing.Point(179, 43)
        Me.ComboBox302.Name = "ComboBox302"
        Me.ComboBox302.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox302.TabIndex = 598
        Me.ComboBox302.Tag = ""
        '
        'ComboBox303
        '
        Me.ComboBox303.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox303.FormattingEnabled = True
        Me.ComboBox303.Location = New System.Drawing.Point(447, 17)
        Me.ComboBox303.Name = "ComboBox303"
        Me.ComboBox303.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox303.TabIndex = 604
        Me.ComboBox303.Tag = ""
        '
        'ComboBox304
        '
        Me.ComboBox304.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox304.FormattingEnabled = True
        Me.ComboBox304.Location = New System.Drawing.Point(581, 43)
        Me.ComboBox304.Name = "ComboBox304"
        Me.ComboBox304.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox304.TabIndex = 610
        Me.ComboBox304.Tag = ""
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label364.Location = New System.Drawing.Point(686, 47)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(29, 12)
        Me.Label364.TabIndex = 615
        Me.Label364.Text = "名称"
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label374.Location = New System.Drawing.Point(552, 21)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(29, 12)
        Me.Label374.TabIndex = 609
        Me.Label374.Text = "分類"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label375.Location = New System.Drawing.Point(284, 47)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(29, 12)
        Me.Label375.TabIndex = 603
        Me.Label375.Text = "名称"
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    End Sub

End Class
