Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.GroupBox31.Controls.Add(Me.Label180)
        Me.GroupBox31.Controls.Add(Me.Label181)
        Me.GroupBox31.Controls.Add(Me.ComboBox165)
        Me.GroupBox31.Controls.Add(Me.ComboBox166)
        Me.GroupBox31.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox31.TabIndex = 616
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label170.Location = New System.Drawing.Point(14, 30)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(29, 12)
        Me.Label170.TabIndex = 593
        Me.Label170.Text = "分類"
        '
        'ComboBox155
        '
        Me.ComboBox155.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox155.FormattingEnabled = True
        Me.ComboBox155.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox155.Name = "ComboBox155"
        Me.ComboBox155.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox155.TabIndex = 604
        Me.ComboBox155.Tag = ""
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label171.Location = New System.Drawing.Point(282, 58)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(29, 12)
        Me.Label171.TabIndex = 603
        Me.Label171.Text = "名称"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label172.Location = New System.Drawing.Point(684, 56)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(29, 12)
        Me.Label172.TabIndex = 615
        Me.Label172.Text = "名称"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label173.Location = New System.Drawing.Point(416, 30)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(29, 12)
        Me.Label173.TabIndex = 605
        Me.Label173.Text = "分類"
        '
        'ComboBox156
        '
        Me.ComboBox156.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox156.FormattingEnabled = True
        Me.ComboBox156.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox156.Name = "ComboBox156"
        Me.ComboBox156.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox156.TabIndex = 592
        Me.ComboBox156.Tag = ""
        '
        'ComboBox157
        '
        Me.ComboBox157.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox157.FormattingEnabled = True
        Me.ComboBox157.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox157.Name = "ComboBox157"
        Me.ComboBox157.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox157.TabIndex = 602
        Me.ComboBox157.Tag = ""
        '
        'ComboBox158
        '
        Me.ComboBox158.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox158.FormattingEnabled = True
        Me.ComboBox158.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox158.Name = "ComboBox158"
        Me.ComboBox158.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox158.TabIndex = 614
        Me.ComboBox158.Tag = ""
        '
        'ComboBox159
        '
        Me.ComboBox159.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox159.FormattingEnabled = True
        Me.ComboBox159.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox159.Name = "ComboBox159"
        Me.ComboBox159.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox159.TabIndex = 606
        Me.ComboBox159.Tag = ""
        '
        'ComboBox160
        '
        Me.ComboBox160.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox160.FormattingEnabled = True
        Me.ComboBox160.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox160.Name = "ComboBox160"
        Me.ComboBox160.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox160.TabIndex = 594
        Me.ComboBox160.Tag = ""
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label174.Location = New System.Drawing.Point(282, 30)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(29, 12)
        Me.Label174.TabIndex = 601
        Me.Label174.Text = "分類"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label175.Location = New System.Drawing.Point(684, 28)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(29, 12)
        Me.Label175.TabIndex = 613
        Me.Label175.Text = "分類"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label176.Location = New System.Drawing.Point(416, 56)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(29, 12)
        Me.Label176.TabIndex = 607
        Me.Label176.Text = "名称"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label177.Location = New System.Drawing.Point(14, 56)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(29, 12)
        Me.Label177.TabIndex = 595
        Me.Label177.Text = "名称"
        '
        'ComboBox161
        '
        Me.ComboBox161.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox161.FormattingEnabled = True
        Me.ComboBox161.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox161.Name = "ComboBox161"
        Me.ComboBox161.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox161.TabIndex = 600
        Me.ComboBox161.Tag = ""
        '
        'ComboBox162
        '
        Me.ComboBox162.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox162.FormattingEnabled = True
        Me.ComboBox162.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox162.Name = "ComboBox162"
        Me.ComboBox162.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox162.TabIndex = 612
        Me.ComboBox162.Tag = ""
        '
        'ComboBox163
        '
        Me.ComboBox163.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox163.FormattingEnabled = True
        Me.ComboBox163.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox163.Name = "ComboBox163"
        Me.ComboBox163.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox163.TabIndex = 608
        Me.ComboBox163.Tag = ""
        '
        'ComboBox164
        '
        Me.ComboBox164.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox164.FormattingEnabled = True
        Me.ComboBox164.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox164.Name = "ComboBox164"
        Me.ComboBox164.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox164.TabIndex = 596
        Me.ComboBox164.Tag = ""
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label178.Location = New System.Drawing.Point(148, 58)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(29, 12)
        Me.Label178.TabIndex = 599
        Me.Label178.Text = "名称"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label179.Location = New System.Drawing.Point(550, 56)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(29, 12)
        Me.Label179.TabIndex = 611
        Me.Label179.Text = "名称"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label180.Location = New System.Drawing.Point(550, 28)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(29, 12)
        Me.Label180.TabIndex = 609
        Me.Label180.Text = "分類"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label181.Location = New System.Drawing.Point(148, 30)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(29, 12)
        Me.Label181.TabIndex = 597
        Me.Label181.Text = "分類"
        '
        'ComboBox165
        '
        Me.ComboBox165.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox165.FormattingEnabled = True
        Me.ComboBox165.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox165.Name = "ComboBox165"
        Me.ComboBox165.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox165.TabIndex = 598
        Me.ComboBox165.Tag = ""
        '
        'ComboBox166
        '
        Me.ComboBox166.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox166.FormattingEnabled = True
        Me.ComboBox166.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox166.Name = "ComboBox166"
        Me.ComboBox166.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox166.TabIndex = 610
        Me.ComboBox166.Tag = ""
        '
        '夜間訪問介護
        '
        Me.夜間訪問介護.Controls.Add(Me.TabControl9)
        Me.夜間訪問介護.Location = New System.Drawing.Point(4, 22)
        Me.夜間訪問介護.Name = "夜間訪問介護"
        Me.夜間訪問介護.Size = New System.Drawing.Size(928, 456)
        Me.夜間訪問介護.TabIndex = 9
        Me.夜間訪問介護.Text = "夜間訪問介護"
        '
        'TabControl9
        '
        Me.TabControl9.Controls.Add(Me.TabPage13)
        Me.TabControl9.Location = New System.Drawing.Point(8, 10)
        Me.TabControl9.Name = "TabControl9"
        Me.TabControl9.SelectedIndex = 0
        Me.TabControl9.Size = New System.Drawing.Size(914, 405)
        Me.TabControl9.TabIndex = 594
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage13.Controls.Add(Me.GroupBox32)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(906, 379)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "介護給付"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label182)
        Me.GroupBox32.Controls.Add(Me.ComboBox167)
        Me.GroupBox32.Controls.Add(Me.Label183)
        Me.GroupBox32.Controls.Add(Me.Label184)
        Me.GroupBox32.Controls.Add(Me.ComboBox168)
        Me.GroupBox32.Controls.Add(Me.Label185)
        Me.GroupBox32.Controls.Add(Me.ComboBox169)
        Me.GroupBox32.Controls.Add(Me.ComboBox170)
        Me.GroupBox32.Controls.Add(Me.ComboBox171)
        Me.GroupBox32.Controls.Add(Me.ComboBox172)
        Me.GroupBox32.Controls.Add(Me.Label186)
        Me.GroupBox32.Controls.Add(Me.Label187)
        Me.GroupBox32.Controls.Add(Me.Label188)
        Me.GroupBox32.Controls.Add(Me.Label189)
        Me.GroupBox32.Controls.Add(Me.ComboBox173)
        Me.GroupBox32.Controls.Add(Me.ComboBox174)
        Me.GroupBox32.Controls.Add(Me.ComboBox175)
        Me.GroupBox32.Controls.Add(Me.ComboBox176)
        Me.GroupBox32.Controls.Add(Me.Label190)
        Me.GroupBox32.Controls.Add(Me.Label191)
        Me.GroupBox32.Controls.Add(Me.Label192)
        Me.GroupBox32.Controls.Add(Me.Label193)
        Me.GroupBox32.Controls.Add(Me.ComboBox177)
        Me.GroupBox32.Controls.Add(Me.ComboBox178)
        Me.GroupBox32.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox32.TabIndex = 235
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label182.Location = New System.Drawing.Point(14, 30)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(29, 12)
        Me.Label182.TabIndex = 593
        Me.Label182.Text = "分類"
        '
        'ComboBox167
        '
        Me.ComboBox167.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox167.FormattingEnabled = True
        Me.ComboBox167.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox167.Name = "ComboBox167"
        Me.ComboBox167.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox167.TabIndex = 604
        Me.ComboBox167.Tag = ""
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label183.Location = New System.Drawing.Point(684, 56)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(29, 12)
        Me.Label183.TabIndex = 615
        Me.Label183.Text = "名称"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label184.Location = New System.Drawing.Point(282, 58)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(29, 12)
        Me.Label184.TabIndex = 603
        Me.Label184.Text = "名称"
        '
        'ComboBox168
        '
        Me.ComboBox168.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox168.FormattingEnabled = True
        Me.ComboBox168.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox168.Name = "ComboBox168"
        Me.ComboBox168.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox168.TabIndex = 592
        Me.ComboBox168.Tag = ""
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label185.Location = New System.Drawing.Point(416, 30)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(29, 12)
        Me.Label185.TabIndex = 605
        Me.Label185.Text = "分類"
        '
        'ComboBox169
        '
        Me.ComboBox169.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox169.FormattingEnabled = True
        Me.ComboBox169.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox169.Name = "ComboBox169"
        Me.ComboBox169.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox169.TabIndex = 614
        Me.ComboBox169.Tag = ""
        '
        'ComboBox170
        '
        Me.ComboBox170.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox170.FormattingEnabled = True
        Me.ComboBox170.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox170.Name = "ComboBox170"
        Me.ComboBox170.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox170.TabIndex = 602
        Me.ComboBox170.Tag = ""
        '
        'ComboBox171
        '
        Me.ComboBox171.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox171.FormattingEnabled = True
        Me.ComboBox171.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox171.Name = "ComboBox171"
        Me.ComboBox171.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox171.TabIndex = 594
        Me.ComboBox171.Tag = ""
        '
        'ComboBox172
        '
        Me.ComboBox172.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox172.FormattingEnabled = True
        Me.ComboBox172.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox172.Name = "ComboBox172"
        Me.ComboBox172.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox172.TabIndex = 606
        Me.ComboBox172.Tag = ""
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label186.Location = New System.Drawing.Point(684, 28)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(29, 12)
        Me.Label186.TabIndex = 613
        Me.Label186.Text = "分類"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label187.Location = New System.Drawing.Point(282, 30)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(29, 12)
        Me.Label187.TabIndex = 601
        Me.Label187.Text = "分類"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label188.Location = New System.Drawing.Point(14, 56)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(29, 12)
        Me.Label188.TabIndex = 595
        Me.Label188.Text = "名称"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label189.Location = New System.Drawing.Point(416, 56)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(29, 12)
        Me.Label189.TabIndex = 607
        Me.Label189.Text = "名称"
        '
        'ComboBox173
        '
        Me.ComboBox173.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox173.FormattingEnabled = True
        Me.ComboBox173.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox173.Name = "ComboBox173"
        Me.ComboBox173.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox173.TabIndex = 612
        Me.ComboBox173.Tag = ""
        '
        'ComboBox174
        '
        Me.ComboBox174.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox174.FormattingEnabled = True
        Me.ComboBox174.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox174.Name = "ComboBox174"
        Me.ComboBox174.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox174.TabIndex = 600
        Me.ComboBox174.Tag = ""
        '
        'ComboBox175
        '
        Me.ComboBox175.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox175.FormattingEnabled = True
        Me.ComboBox175.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox175.Name = "ComboBox175"
        Me.ComboBox175.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox175.TabIndex = 596
        Me.ComboBox175.Tag = ""
        '
        'ComboBox176
        '
        Me.ComboBox176.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox176.FormattingEnabled = True
        Me.ComboBox176.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox176.Name = "ComboBox176"
        Me.ComboBox176.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox176.TabIndex = 608
        Me.ComboBox176.Tag = ""
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label190.Location = New System.Drawing.Point(550, 56)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(29, 12)
        Me.Label190.TabIndex = 611
        Me.Label190.Text = "名称"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label191.Location = New System.Drawing.Point(148, 58)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(29, 12)
        Me.Label191.TabIndex = 599
        Me.Label191.Text = "名称"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label192.Location = New System.Drawing.Point(148, 30)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(29, 12)
        Me.Label192.TabIndex = 597
        Me.Label192.Text = "分類"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label193.Location = New System.Drawing.Point(550, 28)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(29, 12)
        Me.Label193.TabIndex = 609
        Me.Label193.Text = "分類"
        '
        'ComboBox177
        '
        Me.ComboBox177.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox177.FormattingEnabled = True
        Me.ComboBox177.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox177.Name = "ComboBox177"
        Me.ComboBox177.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox177.TabIndex = 610
        Me.ComboBox177.Tag = ""
        '
        'ComboBox178
        '
        Me.ComboBox178.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox178.FormattingEnabled = True
        Me.ComboBox178.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox178.Name = "ComboBox178"
        Me.ComboBox178.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox178.TabIndex = 598
        Me.ComboBox178.Tag = ""
        '
        '認知通所介護
        '
        Me.認知通所介護.Controls.Add(Me.TabControl10)
        Me.認知通所介護.Location = New System.Drawing.Point(4, 22)
        Me.認知通所介護.Name = "認知通所介護"
        Me.認知通所介護.Size = New System.Drawing.Size(928, 456)
        Me.認知通所介護.TabIndex = 10
        Me.認知通所介護.Text = "認知通所介護"
        '
        'TabControl10
        '
        Me.TabControl10.Controls.Add(Me.TabPage15)
        Me.TabControl10.Controls.Add(Me.TabPage16)
        Me.TabControl10.Location = New System.Drawing.Point(8, 10)
        Me.TabControl10.Name = "TabControl10"
        Me.TabControl10.SelectedIndex = 0
        Me.TabControl10.Size = New System.Drawing.Size(914, 405)
        Me.TabControl10.TabIndex = 594
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage15.Controls.Add(Me.GroupBox65)
        Me.TabPage15.Controls.Add(Me.GroupBox52)
        Me.TabPage15.Controls.Add(Me.GroupBox34)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(906, 379)
        Me.TabPage15.TabIndex = 0
        Me.TabPage15.Text = "介護給付"
        '
        'GroupBox65
        '
        Me.GroupBox65.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox65.Controls.Add(Me.Label357)
        Me.GroupBox65.Controls.Add(Me.Label358)
        Me.GroupBox65.Controls.Add(Me.RadioButton20)
        Me.GroupBox65.Controls.Add(Me.RadioButton21)
        Me.GroupBox65.Location = New System.Drawing.Point(15, 204)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(434, 71)
        Me.GroupBox65.TabIndex = 368
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "提供時間区切りの扱い"
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(48, 49)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(311, 12)
        Me.Label357.TabIndex = 360
        Me.Label357.Text = "サービス提供時間の指定の際、区切り時間の扱いを切替えます。"
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(191, 27)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(167, 12)
        Me.Label358.TabIndex = 359
        Me.Label358.Text = "例）　９：００ ～ １０：００ → ５９分"
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(97, 23)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton20.TabIndex = 2
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "時間区切り_72_未満_以上,varchar,16,2.以上"
        Me.RadioButton20.Text = "以上"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(26, 23)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton21.TabIndex = 1
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "時間区切り_72_未満_以上,varchar,16,1.未満"
        Me.RadioButton21.Text = "未満"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'GroupBox52
        '
        Me.GroupBox52.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox52.Controls.Add(Me.Label194)
        Me.GroupBox52.Controls.Add(Me.CheckBox27)
        Me.GroupBox52.Controls.Add(Me.Label195)
        Me.GroupBox52.Controls.Add(Me.CheckBox37)
        Me.GroupBox52.Controls.Add(Me.CheckBox28)
        Me.GroupBox52.Controls.Add(Me.CheckBox29)
        Me.GroupBox52.Controls.Add(Me.CheckBox38)
        Me.GroupBox52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox52.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox52.TabIndex = 237
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "サービス詳細の初期値"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.BackColor = System.Drawing.Color.Transparent
        Me.Label194.ForeColor = System.Drawing.Color.Green
        Me.Label194.Location = New System.Drawing.Point(506, 44)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(71, 12)
        Me.Label194.TabIndex = 409
        Me.Label194.Text = "（月2回限度）"
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox27.Location = New System.Drawing.Point(185, 24)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox27.TabIndex = 410
        Me.CheckBox27.Tag = "通所_72_若年性認知症利用者受入加算,varchar,16,2.あり"
        Me.CheckBox27.Text = "若年性認知症利用者受入加算"
        Me.CheckBox27.UseVisualStyleBackColor = False
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.BackColor = System.Drawing.Color.Transparent
        Me.Label195.ForeColor = System.Drawing.Color.Green
        Me.Label195.Location = New System.Drawing.Point(506, 25)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(71, 12)
        Me.Label195.TabIndex = 408
        Me.Label195.Text = "（月2回限度）"
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Location = New System.Drawing.Point(24, 43)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox37.TabIndex = 1
        Me.CheckBox37.Tag = "通所_72_機能訓練,varchar,16,2.あり"
        Me.CheckBox37.Text = "個別機能訓練加算"
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox28.Location = New System.Drawing.Point(385, 43)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox28.TabIndex = 407
        Me.CheckBox28.Tag = "通所_72_口腔機能向上,varchar,10,2.あり"
        Me.CheckBox28.Text = "口腔機能向上加算"
        Me.CheckBox28.UseVisualStyleBackColor = False
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox29.Location = New System.Drawing.Point(385, 24)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox29.TabIndex = 406
        Me.CheckBox29.Tag = "通所_72_栄養改善,varchar,16,2.あり"
        Me.CheckBox29.Text = "栄養改善加算"
        Me.CheckBox29.UseVisualStyleBackColor = False
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Location = New System.Drawing.Point(24, 24)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox38.TabIndex = 0
        Me.CheckBox38.Tag = "通所_72_入浴,varchar,16,2.あり"
        Me.CheckBox38.Text = "入浴介助加算"
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label206)
        Me.GroupBox34.Controls.Add(Me.ComboBox191)
        Me.GroupBox34.Controls.Add(Me.Label207)
        Me.GroupBox34.Controls.Add(Me.Label208)
        Me.GroupBox34.Controls.Add(Me.ComboBox192)
        Me.GroupBox34.Controls.Add(Me.Label209)
        Me.GroupBox34.Controls.Add(Me.ComboBox193)
        Me.GroupBox34.Controls.Add(Me.ComboBox194)
        Me.GroupBox34.Controls.Add(Me.ComboBox195)
        Me.GroupBox34.Controls.Add(Me.ComboBox196)
        Me.GroupBox34.Controls.Add(Me.Label210)
        Me.GroupBox34.Controls.Add(Me.Label211)
        Me.GroupBox34.Controls.Add(Me.Label212)
        Me.GroupBox34.Controls.Add(Me.Label213)
        Me.GroupBox34.Controls.Add(Me.ComboBox197)
        Me.GroupBox34.Controls.Add(Me.ComboBox198)
        Me.GroupBox34.Controls.Add(Me.ComboBox199)
        Me.GroupBox34.Controls.Add(Me.ComboBox200)
        Me.GroupBox34.Controls.Add(Me.Label214)
        Me.GroupBox34.Controls.Add(Me.Label215)
        Me.GroupBox34.Controls.Add(Me.Label216)
        Me.GroupBox34.Controls.Add(Me.Label217)
        Me.GroupBox34.Controls.Add(Me.ComboBox201)
        Me.GroupBox34.Controls.Add(Me.ComboBox202)
        Me.GroupBox34.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(860, 104)
        Me.GroupBox34.TabIndex = 235
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label206.Location = New System.Drawing.Point(14, 30)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(29, 12)
        Me.Label206.TabIndex = 593
        Me.Label206.Text = "分類"
        '
        'ComboBox191
        '
        Me.ComboBox191.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox191.FormattingEnabled = True
        Me.ComboBox191.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox191.Name = "ComboBox191"
        Me.ComboBox191.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox191.TabIndex = 604
        Me.ComboBox191.Tag = ""
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label207.Location = New System.Drawing.Point(684, 56)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(29, 12)
        Me.Label207.TabIndex = 615
        Me.Label207.Text = "名称"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label208.Location = New System.Drawing.Point(282, 58)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(29, 12)
        Me.Label208.TabIndex = 603
        Me.Label208.Text = "名称"
        '
        'ComboBox192
        '
        Me.ComboBox192.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox192.FormattingEnabled = True
        Me.ComboBox192.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox192.Name = "ComboBox192"
        Me.ComboBox192.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox192.TabIndex = 592
        Me.ComboBox192.Tag = ""
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label209.Location = New System.Drawing.Point(416, 30)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(29, 12)
        Me.Label209.TabIndex = 605
        Me.Label209.Text = "分類"
        '
        'ComboBox193
        '
        Me.ComboBox193.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox193.FormattingEnabled = True
        Me.ComboBox193.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox193.Name = "ComboBox193"
        Me.ComboBox193.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox193.TabIndex = 614
        Me.ComboBox193.Tag = ""
        '
        'ComboBox194
        '
        Me.ComboBox194.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox194.FormattingEnabled = True
        Me.ComboBox194.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox194.Name = "ComboBox194"
        Me.ComboBox194.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox194.TabIndex = 602
        Me.ComboBox194.Tag = ""
        '
        'ComboBox195
        '
        Me.ComboBox195.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox195.FormattingEnabled = True
        Me.ComboBox195.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox195.Name = "ComboBox195"
        Me.ComboBox195.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox195.TabIndex = 594
        Me.ComboBox195.Tag = ""
        '
        'ComboBox196
        '
        Me.ComboBox196.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox196.FormattingEnabled = True
        Me.ComboBox196.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox196.Name = "ComboBox196"
        Me.ComboBox196.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox196.TabIndex = 606
        Me.ComboBox196.Tag = ""
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label210.Location = New System.Drawing.Point(684, 28)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(29, 12)
        Me.Label210.TabIndex = 613
        Me.Label210.Text = "分類"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label211.Location = New System.Drawing.Point(282, 30)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(29, 12)
        Me.Label211.TabIndex = 601
        Me.Label211.Text = "分類"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label212.Location = New System.Drawing.Point(14, 56)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(29, 12)
        Me.Label212.TabIndex = 595
        Me.Label212.Text = "名称"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label213.Location = New System.Drawing.Point(416, 56)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(29, 12)
        Me.Label213.TabIndex = 607
        Me.Label213.Text = "名称"
        '
        'ComboBox197
        '
        Me.ComboBox197.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox197.FormattingEnabled = True
        Me.ComboBox197.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox197.Name = "ComboBox197"
        Me.ComboBox197.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox197.TabIndex = 612
        Me.ComboBox197.Tag = ""
        '
        'ComboBox198
        '
        Me.ComboBox198.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox198.FormattingEnabled = True
        Me.ComboBox198.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox198.Name = "ComboBox198"
        Me.ComboBox198.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox198.TabIndex = 600
        Me.ComboBox198.Tag = ""
        '
        'ComboBox199
        '
        Me.ComboBox199.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox199.FormattingEnabled = True
        Me.ComboBox199.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox199.Name = "ComboBox199"
        Me.ComboBox199.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox199.TabIndex = 596
        Me.ComboBox199.Tag = ""
        '
        'ComboBox200
        '
        Me.ComboBox200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox200.FormattingEnabled = True
        Me.ComboBox200.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox200.Name = "ComboBox200"
        Me.ComboBox200.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox200.TabIndex = 608
        Me.ComboBox200.Tag = ""
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label214.Location = New System.Drawing.Point(550, 56)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(29, 12)
        Me.Label214.TabIndex = 611
        Me.Label214.Text = "名称"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label215.Location = New System.Drawing.Point(148, 58)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(29, 12)
        Me.Label215.TabIndex = 599
        Me.Label215.Text = "名称"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label216.Location = New System.Drawing.Point(148, 30)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(29, 12)
        Me.Label216.TabIndex = 597
        Me.Label216.Text = "分類"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label217.Location = New System.Drawing.Point(550, 28)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(29, 12)
        Me.Label217.TabIndex = 609
        Me.Label217.Text = "分類"
        '
        'ComboBox201
        '
        Me.ComboBox201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox201.FormattingEnabled = True
        Me.ComboBox201.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox201.Name = "ComboBox201"
        Me.ComboBox201.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox201.TabIndex = 610
        Me.ComboBox201.Tag = ""
        '
        'ComboBox202
        '
        Me.ComboBox202.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox202.FormattingEnabled = True
        Me.ComboBox202.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox202.Name = "ComboBox202"
        Me.ComboBox202.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox202.TabIndex = 598
        Me.ComboBox202.Tag = ""
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage16.Controls.Add(Me.GroupBox53)
        Me.TabPage16.Controls.Add(Me.GroupBox35)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(906, 379)
        Me.TabPage16.TabIndex = 1
        Me.TabPage16.Text = "予防給付"
        '
        'GroupBox53
        '
        Me.GroupBox53.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox53.Controls.Add(Me.Label196)
        Me.GroupBox53.Controls.Add(Me.Label197)
        Me.GroupBox53.Controls.Add(Me.CheckBox32)
        Me.GroupBox53.Controls.Add(Me.CheckBox30)
        Me.GroupBox53.Controls.Add(Me.CheckBox34)
        Me.GroupBox53.Controls.Add(Me.CheckBox35)
        Me.GroupBox53.Controls.Add(Me.CheckBox33)
        Me.GroupBox53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox53.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox53.TabIndex = 617
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "サービス詳細の初期値"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.BackColor = System.Drawing.Color.Transparent
        Me.Label196.ForeColor = System.Drawing.Color.Green
        Me.Label196.Location = New System.Drawing.Point(502, 44)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(77, 12)
        Me.Label196.TabIndex = 623
        Me.Label196.Text = "（月単位情報）"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.BackColor = System.Drawing.Color.Transparent
        Me.Label197.ForeColor = System.Drawing.Color.Green
        Me.Label197.Location = New System.Drawing.Point(502, 24)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(77, 12)
        Me.Label197.TabIndex = 622
        Me.Label197.Text = "（月単位情報）"
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(385, 43)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox32.TabIndex = 3
        Me.CheckBox32.Tag = "通所_74_口腔機能向上,varchar,16,Y.該当"
        Me.CheckBox32.Text = "口腔機能向上加算"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox30.Location = New System.Drawing.Point(185, 24)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox30.TabIndex = 624
        Me.CheckBox30.Tag = "通所_74_若年性認知症利用者受入加算,varchar,16,2.あり"
        Me.CheckBox30.Text = "若年性認知症利用者受入加算"
        Me.CheckBox30.UseVisualStyleBackColor = False
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(24, 24)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox34.TabIndex = 1
        Me.CheckBox34.Tag = "通所_74_入浴,varchar,16,2.あり"
        Me.CheckBox34.Text = "入浴介助加算"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(24, 43)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox35.TabIndex = 0
        Me.CheckBox35.Tag = "通所_74_機能訓練,varchar,16,2.あり"
        Me.CheckBox35.Text = "個別機能訓練加算"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(385, 24)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox33.TabIndex = 2
        Me.CheckBox33.Tag = "通所_74_栄養改善,varchar,16,Y.該当"
        Me.CheckBox33.Text = "栄養改善加算"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label218)
        Me.GroupBox35.Controls.Add(Me.ComboBox203)
        Me.GroupBox35.Controls.Add(Me.Label219)
        Me.GroupBox35.Controls.Add(Me.Label220)
        Me.GroupBox35.Controls.Add(Me.Label221)
        Me.GroupBox35.Controls.Add(Me.ComboBox204)
        Me.GroupBox35.Controls.Add(Me.ComboBox205)
        Me.GroupBox35.Controls.Add(Me.ComboBox206)
        Me.GroupBox35.Controls.Add(Me.ComboBox207)
        Me.GroupBox35.Controls.Add(Me.ComboBox208)
        Me.GroupBox35.Controls.Add(Me.Label222)
        Me.GroupBox35.Controls.Add(Me.Label223)
        Me.GroupBox35.Controls.Add(Me.Label224)
        Me.GroupBox35.Controls.Add(Me.Label225)
        Me.GroupBox35.Controls.Add(Me.ComboBox209)
        Me.GroupBox35.Controls.Add(Me.ComboBox210)
        Me.GroupBox35.Controls.Add(Me.ComboBox211)
        Me.GroupBox35.Controls.Add(Me.ComboBox212)
        Me.GroupBox35.Controls.Add(Me.Label226)
        Me.GroupBox35.Controls.Add(Me.Label227)
        Me.GroupBox35.Controls.Add(Me.Label228)
        Me.GroupBox35.Controls.Add(Me.Label229)
        Me.GroupBox35.Controls.Add(Me.ComboBox213)
        Me.GroupBox35.Controls.Add(Me.ComboBox214)
        Me.GroupBox35.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(860, 104)
        Me.GroupBox35.TabIndex = 616
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label218.Location = New System.Drawing.Point(14, 30)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(29, 12)
        Me.Label218.TabIndex = 593
        Me.Label218.Text = "分類"
        '
        'ComboBox203
        '
        Me.ComboBox203.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox203.FormattingEnabled = True
        Me.ComboBox203.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox203.Name = "ComboBox203"
        Me.ComboBox203.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox203.TabIndex = 604
        Me.ComboBox203.Tag = ""
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    End Sub

End Class
