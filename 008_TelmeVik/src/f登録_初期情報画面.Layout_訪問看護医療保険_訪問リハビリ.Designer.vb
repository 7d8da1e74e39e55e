Partial Class f登録_初期情報画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Label67
        '
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 12)
        Me.Label67.TabIndex = 599
        Me.Label67.Text = "名称"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(148, 30)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(29, 12)
        Me.Label68.TabIndex = 597
        Me.Label68.Text = "分類"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(550, 28)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 609
        Me.Label69.Text = "分類"
        '
        'ComboBox57
        '
        Me.ComboBox57.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox57.FormattingEnabled = True
        Me.ComboBox57.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox57.Name = "ComboBox57"
        Me.ComboBox57.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox57.TabIndex = 610
        Me.ComboBox57.Tag = ""
        '
        'ComboBox58
        '
        Me.ComboBox58.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox58.FormattingEnabled = True
        Me.ComboBox58.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox58.Name = "ComboBox58"
        Me.ComboBox58.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox58.TabIndex = 598
        Me.ComboBox58.Tag = ""
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.GroupBox41)
        Me.TabPage4.Controls.Add(Me.GroupBox24)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(906, 379)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "予防給付"
        '
        'GroupBox41
        '
        Me.GroupBox41.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox41.Controls.Add(Me.Label254)
        Me.GroupBox41.Controls.Add(Me.ComboBox239)
        Me.GroupBox41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox41.Location = New System.Drawing.Point(15, 17)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(860, 71)
        Me.GroupBox41.TabIndex = 617
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "サービス詳細の初期値"
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(24, 30)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(65, 12)
        Me.Label254.TabIndex = 3
        Me.Label254.Text = "資格者区分"
        '
        'ComboBox239
        '
        Me.ComboBox239.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox239.FormattingEnabled = True
        Me.ComboBox239.Location = New System.Drawing.Point(95, 27)
        Me.ComboBox239.Name = "ComboBox239"
        Me.ComboBox239.Size = New System.Drawing.Size(139, 20)
        Me.ComboBox239.TabIndex = 2
        Me.ComboBox239.Tag = "訪問_63_資格者区分,varchar,32"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label70)
        Me.GroupBox24.Controls.Add(Me.ComboBox59)
        Me.GroupBox24.Controls.Add(Me.Label71)
        Me.GroupBox24.Controls.Add(Me.Label72)
        Me.GroupBox24.Controls.Add(Me.Label73)
        Me.GroupBox24.Controls.Add(Me.ComboBox60)
        Me.GroupBox24.Controls.Add(Me.ComboBox61)
        Me.GroupBox24.Controls.Add(Me.ComboBox62)
        Me.GroupBox24.Controls.Add(Me.ComboBox63)
        Me.GroupBox24.Controls.Add(Me.ComboBox64)
        Me.GroupBox24.Controls.Add(Me.Label74)
        Me.GroupBox24.Controls.Add(Me.Label75)
        Me.GroupBox24.Controls.Add(Me.Label76)
        Me.GroupBox24.Controls.Add(Me.Label77)
        Me.GroupBox24.Controls.Add(Me.ComboBox65)
        Me.GroupBox24.Controls.Add(Me.ComboBox66)
        Me.GroupBox24.Controls.Add(Me.ComboBox67)
        Me.GroupBox24.Controls.Add(Me.ComboBox68)
        Me.GroupBox24.Controls.Add(Me.Label78)
        Me.GroupBox24.Controls.Add(Me.Label79)
        Me.GroupBox24.Controls.Add(Me.Label80)
        Me.GroupBox24.Controls.Add(Me.Label81)
        Me.GroupBox24.Controls.Add(Me.ComboBox69)
        Me.GroupBox24.Controls.Add(Me.ComboBox70)
        Me.GroupBox24.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox24.TabIndex = 616
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(14, 30)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(29, 12)
        Me.Label70.TabIndex = 593
        Me.Label70.Text = "分類"
        '
        'ComboBox59
        '
        Me.ComboBox59.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox59.FormattingEnabled = True
        Me.ComboBox59.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox59.Name = "ComboBox59"
        Me.ComboBox59.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox59.TabIndex = 604
        Me.ComboBox59.Tag = ""
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(282, 58)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(29, 12)
        Me.Label71.TabIndex = 603
        Me.Label71.Text = "名称"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(684, 56)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(29, 12)
        Me.Label72.TabIndex = 615
        Me.Label72.Text = "名称"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(416, 30)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(29, 12)
        Me.Label73.TabIndex = 605
        Me.Label73.Text = "分類"
        '
        'ComboBox60
        '
        Me.ComboBox60.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox60.FormattingEnabled = True
        Me.ComboBox60.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox60.Name = "ComboBox60"
        Me.ComboBox60.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox60.TabIndex = 592
        Me.ComboBox60.Tag = ""
        '
        'ComboBox61
        '
        Me.ComboBox61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox61.FormattingEnabled = True
        Me.ComboBox61.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox61.Name = "ComboBox61"
        Me.ComboBox61.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox61.TabIndex = 602
        Me.ComboBox61.Tag = ""
        '
        'ComboBox62
        '
        Me.ComboBox62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox62.FormattingEnabled = True
        Me.ComboBox62.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox62.Name = "ComboBox62"
        Me.ComboBox62.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox62.TabIndex = 614
        Me.ComboBox62.Tag = ""
        '
        'ComboBox63
        '
        Me.ComboBox63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox63.FormattingEnabled = True
        Me.ComboBox63.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox63.Name = "ComboBox63"
        Me.ComboBox63.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox63.TabIndex = 606
        Me.ComboBox63.Tag = ""
        '
        'ComboBox64
        '
        Me.ComboBox64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox64.FormattingEnabled = True
        Me.ComboBox64.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox64.Name = "ComboBox64"
        Me.ComboBox64.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox64.TabIndex = 594
        Me.ComboBox64.Tag = ""
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(282, 30)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(29, 12)
        Me.Label74.TabIndex = 601
        Me.Label74.Text = "分類"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(684, 28)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(29, 12)
        Me.Label75.TabIndex = 613
        Me.Label75.Text = "分類"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(416, 56)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 12)
        Me.Label76.TabIndex = 607
        Me.Label76.Text = "名称"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(14, 56)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(29, 12)
        Me.Label77.TabIndex = 595
        Me.Label77.Text = "名称"
        '
        'ComboBox65
        '
        Me.ComboBox65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox65.FormattingEnabled = True
        Me.ComboBox65.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox65.Name = "ComboBox65"
        Me.ComboBox65.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox65.TabIndex = 600
        Me.ComboBox65.Tag = ""
        '
        'ComboBox66
        '
        Me.ComboBox66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox66.FormattingEnabled = True
        Me.ComboBox66.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox66.Name = "ComboBox66"
        Me.ComboBox66.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox66.TabIndex = 612
        Me.ComboBox66.Tag = ""
        '
        'ComboBox67
        '
        Me.ComboBox67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox67.FormattingEnabled = True
        Me.ComboBox67.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox67.Name = "ComboBox67"
        Me.ComboBox67.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox67.TabIndex = 608
        Me.ComboBox67.Tag = ""
        '
        'ComboBox68
        '
        Me.ComboBox68.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox68.FormattingEnabled = True
        Me.ComboBox68.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox68.Name = "ComboBox68"
        Me.ComboBox68.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox68.TabIndex = 596
        Me.ComboBox68.Tag = ""
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(148, 58)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(29, 12)
        Me.Label78.TabIndex = 599
        Me.Label78.Text = "名称"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(550, 56)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(29, 12)
        Me.Label79.TabIndex = 611
        Me.Label79.Text = "名称"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(550, 28)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(29, 12)
        Me.Label80.TabIndex = 609
        Me.Label80.Text = "分類"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(148, 30)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(29, 12)
        Me.Label81.TabIndex = 597
        Me.Label81.Text = "分類"
        '
        'ComboBox69
        '
        Me.ComboBox69.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox69.FormattingEnabled = True
        Me.ComboBox69.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox69.Name = "ComboBox69"
        Me.ComboBox69.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox69.TabIndex = 598
        Me.ComboBox69.Tag = ""
        '
        'ComboBox70
        '
        Me.ComboBox70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox70.FormattingEnabled = True
        Me.ComboBox70.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox70.Name = "ComboBox70"
        Me.ComboBox70.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox70.TabIndex = 610
        Me.ComboBox70.Tag = ""
        '
        'tpg医療保険
        '
        Me.tpg医療保険.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tpg医療保険.Controls.Add(Me.grp医療訪問看護)
        Me.tpg医療保険.Location = New System.Drawing.Point(4, 22)
        Me.tpg医療保険.Name = "tpg医療保険"
        Me.tpg医療保険.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg医療保険.Size = New System.Drawing.Size(906, 379)
        Me.tpg医療保険.TabIndex = 2
        Me.tpg医療保険.Text = "医療保険"
        '
        'grp医療訪問看護
        '
        Me.grp医療訪問看護.Controls.Add(Me.grpオプション_第三)
        Me.grp医療訪問看護.Controls.Add(Me.GroupBox59)
        Me.grp医療訪問看護.Controls.Add(Me.grpオプション_第二)
        Me.grp医療訪問看護.Location = New System.Drawing.Point(6, 6)
        Me.grp医療訪問看護.Name = "grp医療訪問看護"
        Me.grp医療訪問看護.Size = New System.Drawing.Size(876, 230)
        Me.grp医療訪問看護.TabIndex = 0
        Me.grp医療訪問看護.TabStop = False
        Me.grp医療訪問看護.Text = "医療レセプト印刷設定"
        '
        'grpオプション_第三
        '
        Me.grpオプション_第三.Controls.Add(Me.GroupBox58)
        Me.grpオプション_第三.ForeColor = System.Drawing.Color.Black
        Me.grpオプション_第三.Location = New System.Drawing.Point(6, 129)
        Me.grpオプション_第三.Name = "grpオプション_第三"
        Me.grpオプション_第三.Size = New System.Drawing.Size(311, 70)
        Me.grpオプション_第三.TabIndex = 8
        Me.grpオプション_第三.TabStop = False
        Me.grpオプション_第三.Text = "様式第三(後期高齢者)"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.rdo両方_医療_様式三_請求先)
        Me.GroupBox58.Controls.Add(Me.rdo保険者番号_医療_様式三_請求先)
        Me.GroupBox58.Controls.Add(Me.rdo保険者名_医療_様式三_請求先)
        Me.GroupBox58.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox58.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(296, 40)
        Me.GroupBox58.TabIndex = 3
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "「保険者」欄"
        '
        'rdo両方_医療_様式三_請求先
        '
        Me.rdo両方_医療_様式三_請求先.AutoSize = True
        Me.rdo両方_医療_様式三_請求先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo両方_医療_様式三_請求先.Location = New System.Drawing.Point(235, 17)
        Me.rdo両方_医療_様式三_請求先.Name = "rdo両方_医療_様式三_請求先"
        Me.rdo両方_医療_様式三_請求先.Size = New System.Drawing.Size(47, 16)
        Me.rdo両方_医療_様式三_請求先.TabIndex = 7
        Me.rdo両方_医療_様式三_請求先.TabStop = True
        Me.rdo両方_医療_様式三_請求先.Tag = "医療看護_請求先_様式三,varchar,16,両方"
        Me.rdo両方_医療_様式三_請求先.Text = "両方"
        Me.rdo両方_医療_様式三_請求先.UseVisualStyleBackColor = True
        '
        'rdo保険者番号_医療_様式三_請求先
        '
        Me.rdo保険者番号_医療_様式三_請求先.AutoSize = True
        Me.rdo保険者番号_医療_様式三_請求先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo保険者番号_医療_様式三_請求先.Location = New System.Drawing.Point(113, 17)
        Me.rdo保険者番号_医療_様式三_請求先.Name = "rdo保険者番号_医療_様式三_請求先"
        Me.rdo保険者番号_医療_様式三_請求先.Size = New System.Drawing.Size(116, 16)
        Me.rdo保険者番号_医療_様式三_請求先.TabIndex = 6
        Me.rdo保険者番号_医療_様式三_請求先.TabStop = True
        Me.rdo保険者番号_医療_様式三_請求先.Tag = "医療看護_請求先_様式三,varchar,16,保険者番号"
        Me.rdo保険者番号_医療_様式三_請求先.Text = "広域連合番号のみ"
        Me.rdo保険者番号_医療_様式三_請求先.UseVisualStyleBackColor = True
        '
        'rdo保険者名_医療_様式三_請求先
        '
        Me.rdo保険者名_医療_様式三_請求先.AutoSize = True
        Me.rdo保険者名_医療_様式三_請求先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo保険者名_医療_様式三_請求先.Location = New System.Drawing.Point(6, 17)
        Me.rdo保険者名_医療_様式三_請求先.Name = "rdo保険者名_医療_様式三_請求先"
        Me.rdo保険者名_医療_様式三_請求先.Size = New System.Drawing.Size(104, 16)
        Me.rdo保険者名_医療_様式三_請求先.TabIndex = 6
        Me.rdo保険者名_医療_様式三_請求先.TabStop = True
        Me.rdo保険者名_医療_様式三_請求先.Tag = "医療看護_請求先_様式三,varchar,16,保険者名"
        Me.rdo保険者名_医療_様式三_請求先.Text = "広域連合名のみ"
        Me.rdo保険者名_医療_様式三_請求先.UseVisualStyleBackColor = True
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.CheckBox31)
        Me.GroupBox59.Controls.Add(Me.grp訪問開始年月日_医療_様式四)
        Me.GroupBox59.Controls.Add(Me.grp記号出力設定_医療_様式四)
        Me.GroupBox59.Location = New System.Drawing.Point(323, 12)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(362, 208)
        Me.GroupBox59.TabIndex = 1
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "様式第四(明細書)"
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(10, 181)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(257, 16)
        Me.CheckBox31.TabIndex = 8
        Me.CheckBox31.Tag = "医療看護_様式四_訪問日_表示開始位置固定,varchar,1"
        Me.CheckBox31.Text = "「訪問日」欄の１日の表示位置を左上に固定する"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'grp訪問開始年月日_医療_様式四
        '
        Me.grp訪問開始年月日_医療_様式四.Controls.Add(Me.rdo変更日_医療_訪問開始日変更)
        Me.grp訪問開始年月日_医療_様式四.Controls.Add(Me.rdo変更後初日_医療_訪問開始日変更)
        Me.grp訪問開始年月日_医療_様式四.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp訪問開始年月日_医療_様式四.ForeColor = System.Drawing.Color.Black
        Me.grp訪問開始年月日_医療_様式四.Location = New System.Drawing.Point(4, 136)
        Me.grp訪問開始年月日_医療_様式四.Name = "grp訪問開始年月日_医療_様式四"
        Me.grp訪問開始年月日_医療_様式四.Size = New System.Drawing.Size(352, 38)
        Me.grp訪問開始年月日_医療_様式四.TabIndex = 7
        Me.grp訪問開始年月日_医療_様式四.TabStop = False
        Me.grp訪問開始年月日_医療_様式四.Text = "「訪問開始年月日」欄 ※月途中で保険種別等が変更の場合"
        '
        'rdo変更日_医療_訪問開始日変更
        '
        Me.rdo変更日_医療_訪問開始日変更.AutoSize = True
        Me.rdo変更日_医療_訪問開始日変更.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo変更日_医療_訪問開始日変更.Location = New System.Drawing.Point(6, 18)
        Me.rdo変更日_医療_訪問開始日変更.Name = "rdo変更日_医療_訪問開始日変更"
        Me.rdo変更日_医療_訪問開始日変更.Size = New System.Drawing.Size(140, 16)
        Me.rdo変更日_医療_訪問開始日変更.TabIndex = 2
        Me.rdo変更日_医療_訪問開始日変更.Tag = "医療看護_訪問開始年月日,varchar,16,変更日"
        Me.rdo変更日_医療_訪問開始日変更.Text = "資格取得年月日を記載"
        Me.rdo変更日_医療_訪問開始日変更.UseVisualStyleBackColor = True
        '
        'rdo変更後初日_医療_訪問開始日変更
        '
        Me.rdo変更後初日_医療_訪問開始日変更.AutoSize = True
        Me.rdo変更後初日_医療_訪問開始日変更.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo変更後初日_医療_訪問開始日変更.Location = New System.Drawing.Point(152, 18)
        Me.rdo変更後初日_医療_訪問開始日変更.Name = "rdo変更後初日_医療_訪問開始日変更"
        Me.rdo変更後初日_医療_訪問開始日変更.Size = New System.Drawing.Size(162, 16)
        Me.rdo変更後初日_医療_訪問開始日変更.TabIndex = 1
        Me.rdo変更後初日_医療_訪問開始日変更.Tag = "医療看護_訪問開始年月日,varchar,16,訪問日"
        Me.rdo変更後初日_医療_訪問開始日変更.Text = "変更後の初回訪問日を記載"
        Me.rdo変更後初日_医療_訪問開始日変更.UseVisualStyleBackColor = True
        '
        'grp記号出力設定_医療_様式四
        '
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.Label348)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.Label347)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.Label346)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.Label345)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.Label344)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.Label343)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.rdo医療_様式四_記号_一)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.cmb第六優先_医療_訪問日記号)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.rdo医療_様式四_記号_右)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.rdo医療_様式四_記号_重)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.cmb第五優先_医療_訪問日記号)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.cmb第一優先_医療_訪問日記号)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.cmb第二優先_医療_訪問日記号)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.cmb第三優先_医療_訪問日記号)
        Me.grp記号出力設定_医療_様式四.Controls.Add(Me.cmb第四優先_医療_訪問日記号)
        Me.grp記号出力設定_医療_様式四.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp記号出力設定_医療_様式四.ForeColor = System.Drawing.Color.Black
        Me.grp記号出力設定_医療_様式四.Location = New System.Drawing.Point(4, 16)
        Me.grp記号出力設定_医療_様式四.Name = "grp記号出力設定_医療_様式四"
        Me.grp記号出力設定_医療_様式四.Size = New System.Drawing.Size(352, 115)
        Me.grp記号出力設定_医療_様式四.TabIndex = 4
        Me.grp記号出力設定_医療_様式四.TabStop = False
        Me.grp記号出力設定_医療_様式四.Text = "「訪問日」欄 ※同日に2つ以上の記号がある場合の設定"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label348.Location = New System.Drawing.Point(6, 72)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(115, 12)
        Me.Label348.TabIndex = 17
        Me.Label348.Text = "優先設定（高 ＞ 低）："
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(285, 93)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(17, 12)
        Me.Label347.TabIndex = 16
        Me.Label347.Text = "＞"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(225, 93)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(17, 12)
        Me.Label346.TabIndex = 15
        Me.Label346.Text = "＞"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(165, 93)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(17, 12)
        Me.Label345.TabIndex = 14
        Me.Label345.Text = "＞"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(105, 93)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(17, 12)
        Me.Label344.TabIndex = 13
        Me.Label344.Text = "＞"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(45, 93)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(17, 12)
        Me.Label343.TabIndex = 1
        Me.Label343.Text = "＞"
        '
        'rdo医療_様式四_記号_一
        '
        Me.rdo医療_様式四_記号_一.AutoSize = True
        Me.rdo医療_様式四_記号_一.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo医療_様式四_記号_一.Location = New System.Drawing.Point(5, 34)
        Me.rdo医療_様式四_記号_一.Name = "rdo医療_様式四_記号_一"
        Me.rdo医療_様式四_記号_一.Size = New System.Drawing.Size(204, 16)
        Me.rdo医療_様式四_記号_一.TabIndex = 2
        Me.rdo医療_様式四_記号_一.TabStop = True
        Me.rdo医療_様式四_記号_一.Tag = "医療看護_訪問日記号_ルール,varchar,30,一"
        Me.rdo医療_様式四_記号_一.Text = "１つの記号だけ記載する(優先設定順)"
        Me.rdo医療_様式四_記号_一.UseVisualStyleBackColor = True
        '
        'cmb第六優先_医療_訪問日記号
        '
        Me.cmb第六優先_医療_訪問日記号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb第六優先_医療_訪問日記号.DropDownWidth = 185
        Me.cmb第六優先_医療_訪問日記号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb第六優先_医療_訪問日記号.FormattingEnabled = True
        Me.cmb第六優先_医療_訪問日記号.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.cmb第六優先_医療_訪問日記号.Location = New System.Drawing.Point(305, 88)
        Me.cmb第六優先_医療_訪問日記号.Name = "cmb第六優先_医療_訪問日記号"
        Me.cmb第六優先_医療_訪問日記号.Size = New System.Drawing.Size(38, 20)
        Me.cmb第六優先_医療_訪問日記号.TabIndex = 12
        Me.cmb第六優先_医療_訪問日記号.Tag = "医療看護_訪問日記号_六,varchar,30"
        '
        'rdo医療_様式四_記号_右
        '
        Me.rdo医療_様式四_記号_右.AutoSize = True
        Me.rdo医療_様式四_記号_右.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo医療_様式四_記号_右.Location = New System.Drawing.Point(5, 53)
        Me.rdo医療_様式四_記号_右.Name = "rdo医療_様式四_記号_右"
        Me.rdo医療_様式四_記号_右.Size = New System.Drawing.Size(298, 16)
        Me.rdo医療_様式四_記号_右.TabIndex = 1
        Me.rdo医療_様式四_記号_右.TabStop = True
        Me.rdo医療_様式四_記号_右.Tag = "医療看護_訪問日記号_ルール,varchar,30,右"
        Me.rdo医療_様式四_記号_右.Text = "２つ目以降の記号は日付の右余白に並べる(優先設定順)"
        Me.rdo医療_様式四_記号_右.UseVisualStyleBackColor = True
        '
        'rdo医療_様式四_記号_重
        '
        Me.rdo医療_様式四_記号_重.AutoSize = True
        Me.rdo医療_様式四_記号_重.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo医療_様式四_記号_重.Location = New System.Drawing.Point(5, 15)
        Me.rdo医療_様式四_記号_重.Name = "rdo医療_様式四_記号_重"
        Me.rdo医療_様式四_記号_重.Size = New System.Drawing.Size(119, 16)
        Me.rdo医療_様式四_記号_重.TabIndex = 0
        Me.rdo医療_様式四_記号_重.TabStop = True
        Me.rdo医療_様式四_記号_重.Tag = "医療看護_訪問日記号_ルール,varchar,30,重"
        Me.rdo医療_様式四_記号_重.Text = "全ての記号を重ねる"
        Me.rdo医療_様式四_記号_重.UseVisualStyleBackColor = True
        '
        'cmb第五優先_医療_訪問日記号
        '
        Me.cmb第五優先_医療_訪問日記号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb第五優先_医療_訪問日記号.DropDownWidth = 185
        Me.cmb第五優先_医療_訪問日記号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb第五優先_医療_訪問日記号.FormattingEnabled = True
        Me.cmb第五優先_医療_訪問日記号.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.cmb第五優先_医療_訪問日記号.Location = New System.Drawing.Point(245, 88)
        Me.cmb第五優先_医療_訪問日記号.Name = "cmb第五優先_医療_訪問日記号"
        Me.cmb第五優先_医療_訪問日記号.Size = New System.Drawing.Size(38, 20)
        Me.cmb第五優先_医療_訪問日記号.TabIndex = 10
        Me.cmb第五優先_医療_訪問日記号.Tag = "医療看護_訪問日記号_五,varchar,30"
        '
        'cmb第一優先_医療_訪問日記号
        '
        Me.cmb第一優先_医療_訪問日記号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb第一優先_医療_訪問日記号.DropDownWidth = 185
        Me.cmb第一優先_医療_訪問日記号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb第一優先_医療_訪問日記号.FormattingEnabled = True
        Me.cmb第一優先_医療_訪問日記号.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.cmb第一優先_医療_訪問日記号.Location = New System.Drawing.Point(5, 88)
        Me.cmb第一優先_医療_訪問日記号.Name = "cmb第一優先_医療_訪問日記号"
        Me.cmb第一優先_医療_訪問日記号.Size = New System.Drawing.Size(38, 20)
        Me.cmb第一優先_医療_訪問日記号.TabIndex = 0
        Me.cmb第一優先_医療_訪問日記号.Tag = "医療看護_訪問日記号_一,varchar,30"
        '
        'cmb第二優先_医療_訪問日記号
        '
        Me.cmb第二優先_医療_訪問日記号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb第二優先_医療_訪問日記号.DropDownWidth = 185
        Me.cmb第二優先_医療_訪問日記号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb第二優先_医療_訪問日記号.FormattingEnabled = True
        Me.cmb第二優先_医療_訪問日記号.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.cmb第二優先_医療_訪問日記号.Location = New System.Drawing.Point(65, 88)
        Me.cmb第二優先_医療_訪問日記号.Name = "cmb第二優先_医療_訪問日記号"
        Me.cmb第二優先_医療_訪問日記号.Size = New System.Drawing.Size(38, 20)
        Me.cmb第二優先_医療_訪問日記号.TabIndex = 2
        Me.cmb第二優先_医療_訪問日記号.Tag = "医療看護_訪問日記号_二,varchar,30"
        '
        'cmb第三優先_医療_訪問日記号
        '
        Me.cmb第三優先_医療_訪問日記号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb第三優先_医療_訪問日記号.DropDownWidth = 185
        Me.cmb第三優先_医療_訪問日記号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb第三優先_医療_訪問日記号.FormattingEnabled = True
        Me.cmb第三優先_医療_訪問日記号.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.cmb第三優先_医療_訪問日記号.Location = New System.Drawing.Point(125, 88)
        Me.cmb第三優先_医療_訪問日記号.Name = "cmb第三優先_医療_訪問日記号"
        Me.cmb第三優先_医療_訪問日記号.Size = New System.Drawing.Size(38, 20)
        Me.cmb第三優先_医療_訪問日記号.TabIndex = 8
        Me.cmb第三優先_医療_訪問日記号.Tag = "医療看護_訪問日記号_三,varchar,30"
        '
        'cmb第四優先_医療_訪問日記号
        '
        Me.cmb第四優先_医療_訪問日記号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb第四優先_医療_訪問日記号.DropDownWidth = 185
        Me.cmb第四優先_医療_訪問日記号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb第四優先_医療_訪問日記号.FormattingEnabled = True
        Me.cmb第四優先_医療_訪問日記号.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.cmb第四優先_医療_訪問日記号.Location = New System.Drawing.Point(185, 88)
        Me.cmb第四優先_医療_訪問日記号.Name = "cmb第四優先_医療_訪問日記号"
        Me.cmb第四優先_医療_訪問日記号.Size = New System.Drawing.Size(38, 20)
        Me.cmb第四優先_医療_訪問日記号.TabIndex = 6
        Me.cmb第四優先_医療_訪問日記号.Tag = "医療看護_訪問日記号_四,varchar,30"
        '
        'grpオプション_第二
        '
        Me.grpオプション_第二.Controls.Add(Me.GroupBox60)
        Me.grpオプション_第二.Controls.Add(Me.GroupBox57)
        Me.grpオプション_第二.ForeColor = System.Drawing.Color.Black
        Me.grpオプション_第二.Location = New System.Drawing.Point(6, 18)
        Me.grpオプション_第二.Name = "grpオプション_第二"
        Me.grpオプション_第二.Size = New System.Drawing.Size(311, 105)
        Me.grpオプション_第二.TabIndex = 7
        Me.grpオプション_第二.TabStop = False
        Me.grpオプション_第二.Text = "様式第二(国保・退職者)"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.chk医療_様式二_公費_80優先)
        Me.GroupBox60.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox60.Location = New System.Drawing.Point(6, 58)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(296, 38)
        Me.GroupBox60.TabIndex = 3
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "「公費負担医療」欄 ※記載順序を変更したい場合"
        '
        'chk医療_様式二_公費_80優先
        '
        Me.chk医療_様式二_公費_80優先.AutoSize = True
        Me.chk医療_様式二_公費_80優先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk医療_様式二_公費_80優先.ForeColor = System.Drawing.Color.Black
        Me.chk医療_様式二_公費_80優先.Location = New System.Drawing.Point(6, 18)
        Me.chk医療_様式二_公費_80優先.Name = "chk医療_様式二_公費_80優先"
        Me.chk医療_様式二_公費_80優先.Size = New System.Drawing.Size(181, 16)
        Me.chk医療_様式二_公費_80優先.TabIndex = 3
        Me.chk医療_様式二_公費_80優先.Tag = "医療看護_公費_山梨ルール_様式二,varchar,16,2.あり"
        Me.chk医療_様式二_公費_80優先.Text = "法別番号「81～83」を先頭にする"
        Me.chk医療_様式二_公費_80優先.UseVisualStyleBackColor = True
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.rdo両方_医療_様式二_請求先)
        Me.GroupBox57.Controls.Add(Me.rdo保険者番号_医療_様式二_請求先)
        Me.GroupBox57.Controls.Add(Me.rdo保険者名_医療_様式二_請求先)
        Me.GroupBox57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox57.Location = New System.Drawing.Point(6, 14)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(296, 38)
        Me.GroupBox57.TabIndex = 1
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "「保険者」欄"
        '
        'rdo両方_医療_様式二_請求先
        '
        Me.rdo両方_医療_様式二_請求先.AutoSize = True
        Me.rdo両方_医療_様式二_請求先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo両方_医療_様式二_請求先.Location = New System.Drawing.Point(214, 18)
        Me.rdo両方_医療_様式二_請求先.Name = "rdo両方_医療_様式二_請求先"
        Me.rdo両方_医療_様式二_請求先.Size = New System.Drawing.Size(47, 16)
        Me.rdo両方_医療_様式二_請求先.TabIndex = 5
        Me.rdo両方_医療_様式二_請求先.TabStop = True
        Me.rdo両方_医療_様式二_請求先.Tag = "医療看護_請求先_様式二,varchar,16,両方"
        Me.rdo両方_医療_様式二_請求先.Text = "両方"
        Me.rdo両方_医療_様式二_請求先.UseVisualStyleBackColor = True
        '
        'rdo保険者番号_医療_様式二_請求先
        '
        Me.rdo保険者番号_医療_様式二_請求先.AutoSize = True
        Me.rdo保険者番号_医療_様式二_請求先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo保険者番号_医療_様式二_請求先.Location = New System.Drawing.Point(104, 18)
        Me.rdo保険者番号_医療_様式二_請求先.Name = "rdo保険者番号_医療_様式二_請求先"
        Me.rdo保険者番号_医療_様式二_請求先.Size = New System.Drawing.Size(104, 16)
        Me.rdo保険者番号_医療_様式二_請求先.TabIndex = 4
        Me.rdo保険者番号_医療_様式二_請求先.TabStop = True
        Me.rdo保険者番号_医療_様式二_請求先.Tag = "医療看護_請求先_様式二,varchar,16,保険者番号"
        Me.rdo保険者番号_医療_様式二_請求先.Text = "保険者番号のみ"
        Me.rdo保険者番号_医療_様式二_請求先.UseVisualStyleBackColor = True
        '
        'rdo保険者名_医療_様式二_請求先
        '
        Me.rdo保険者名_医療_様式二_請求先.AutoSize = True
        Me.rdo保険者名_医療_様式二_請求先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo保険者名_医療_様式二_請求先.Location = New System.Drawing.Point(6, 18)
        Me.rdo保険者名_医療_様式二_請求先.Name = "rdo保険者名_医療_様式二_請求先"
        Me.rdo保険者名_医療_様式二_請求先.Size = New System.Drawing.Size(92, 16)
        Me.rdo保険者名_医療_様式二_請求先.TabIndex = 3
        Me.rdo保険者名_医療_様式二_請求先.TabStop = True
        Me.rdo保険者名_医療_様式二_請求先.Tag = "医療看護_請求先_様式二,varchar,16,保険者名"
        Me.rdo保険者名_医療_様式二_請求先.Text = "保険者名のみ"
        Me.rdo保険者名_医療_様式二_請求先.UseVisualStyleBackColor = True
        '
        '訪問リハビリ
        '
        Me.訪問リハビリ.Controls.Add(Me.TabControl5)
        Me.訪問リハビリ.Location = New System.Drawing.Point(4, 22)
        Me.訪問リハビリ.Name = "訪問リハビリ"
        Me.訪問リハビリ.Size = New System.Drawing.Size(928, 456)
        Me.訪問リハビリ.TabIndex = 5
        Me.訪問リハビリ.Text = "訪問リハビリ"
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage5)
        Me.TabControl5.Controls.Add(Me.TabPage6)
        Me.TabControl5.Location = New System.Drawing.Point(8, 10)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(914, 405)
        Me.TabControl5.TabIndex = 594
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(906, 379)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "介護給付"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label82)
        Me.GroupBox6.Controls.Add(Me.ComboBox71)
        Me.GroupBox6.Controls.Add(Me.Label83)
        Me.GroupBox6.Controls.Add(Me.Label84)
        Me.GroupBox6.Controls.Add(Me.ComboBox72)
        Me.GroupBox6.Controls.Add(Me.Label85)
        Me.GroupBox6.Controls.Add(Me.ComboBox73)
        Me.GroupBox6.Controls.Add(Me.ComboBox74)
        Me.GroupBox6.Controls.Add(Me.ComboBox75)
        Me.GroupBox6.Controls.Add(Me.ComboBox76)
        Me.GroupBox6.Controls.Add(Me.Label86)
        Me.GroupBox6.Controls.Add(Me.Label87)
        Me.GroupBox6.Controls.Add(Me.Label88)
        Me.GroupBox6.Controls.Add(Me.Label89)
        Me.GroupBox6.Controls.Add(Me.ComboBox77)
        Me.GroupBox6.Controls.Add(Me.ComboBox78)
        Me.GroupBox6.Controls.Add(Me.ComboBox79)
        Me.GroupBox6.Controls.Add(Me.ComboBox80)
        Me.GroupBox6.Controls.Add(Me.Label90)
        Me.GroupBox6.Controls.Add(Me.Label91)
        Me.GroupBox6.Controls.Add(Me.Label92)
        Me.GroupBox6.Controls.Add(Me.Label93)
        Me.GroupBox6.Controls.Add(Me.ComboBox81)
        Me.GroupBox6.Controls.Add(Me.ComboBox82)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 94)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(860, 82)
        Me.GroupBox6.TabIndex = 235
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "付帯サービス（全額利用者負担サービス）"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(14, 30)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(29, 12)
        Me.Label82.TabIndex = 593
        Me.Label82.Text = "分類"
        '
        'ComboBox71
        '
        Me.ComboBox71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox71.FormattingEnabled = True
        Me.ComboBox71.Location = New System.Drawing.Point(445, 25)
        Me.ComboBox71.Name = "ComboBox71"
        Me.ComboBox71.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox71.TabIndex = 604
        Me.ComboBox71.Tag = ""
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(684, 56)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(29, 12)
        Me.Label83.TabIndex = 615
        Me.Label83.Text = "名称"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(282, 58)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(29, 12)
        Me.Label84.TabIndex = 603
        Me.Label84.Text = "名称"
        '
        'ComboBox72
        '
        Me.ComboBox72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox72.FormattingEnabled = True
        Me.ComboBox72.Location = New System.Drawing.Point(43, 25)
        Me.ComboBox72.Name = "ComboBox72"
        Me.ComboBox72.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox72.TabIndex = 592
        Me.ComboBox72.Tag = ""
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(416, 30)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(29, 12)
        Me.Label85.TabIndex = 605
        Me.Label85.Text = "分類"
        '
        'ComboBox73
        '
        Me.ComboBox73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox73.FormattingEnabled = True
        Me.ComboBox73.Location = New System.Drawing.Point(713, 51)
        Me.ComboBox73.Name = "ComboBox73"
        Me.ComboBox73.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox73.TabIndex = 614
        Me.ComboBox73.Tag = ""
        '
        'ComboBox74
        '
        Me.ComboBox74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox74.FormattingEnabled = True
        Me.ComboBox74.Location = New System.Drawing.Point(311, 53)
        Me.ComboBox74.Name = "ComboBox74"
        Me.ComboBox74.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox74.TabIndex = 602
        Me.ComboBox74.Tag = ""
        '
        'ComboBox75
        '
        Me.ComboBox75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox75.FormattingEnabled = True
        Me.ComboBox75.Location = New System.Drawing.Point(43, 51)
        Me.ComboBox75.Name = "ComboBox75"
        Me.ComboBox75.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox75.TabIndex = 594
        Me.ComboBox75.Tag = ""
        '
        'ComboBox76
        '
        Me.ComboBox76.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox76.FormattingEnabled = True
        Me.ComboBox76.Location = New System.Drawing.Point(445, 51)
        Me.ComboBox76.Name = "ComboBox76"
        Me.ComboBox76.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox76.TabIndex = 606
        Me.ComboBox76.Tag = ""
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(684, 28)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(29, 12)
        Me.Label86.TabIndex = 613
        Me.Label86.Text = "分類"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(282, 30)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(29, 12)
        Me.Label87.TabIndex = 601
        Me.Label87.Text = "分類"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(14, 56)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(29, 12)
        Me.Label88.TabIndex = 595
        Me.Label88.Text = "名称"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(416, 56)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(29, 12)
        Me.Label89.TabIndex = 607
        Me.Label89.Text = "名称"
        '
        'ComboBox77
        '
        Me.ComboBox77.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox77.FormattingEnabled = True
        Me.ComboBox77.Location = New System.Drawing.Point(713, 23)
        Me.ComboBox77.Name = "ComboBox77"
        Me.ComboBox77.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox77.TabIndex = 612
        Me.ComboBox77.Tag = ""
        '
        'ComboBox78
        '
        Me.ComboBox78.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox78.FormattingEnabled = True
        Me.ComboBox78.Location = New System.Drawing.Point(311, 25)
        Me.ComboBox78.Name = "ComboBox78"
        Me.ComboBox78.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox78.TabIndex = 600
        Me.ComboBox78.Tag = ""
        '
        'ComboBox79
        '
        Me.ComboBox79.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox79.FormattingEnabled = True
        Me.ComboBox79.Location = New System.Drawing.Point(177, 25)
        Me.ComboBox79.Name = "ComboBox79"
        Me.ComboBox79.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox79.TabIndex = 596
        Me.ComboBox79.Tag = ""
        '
        'ComboBox80
        '
        Me.ComboBox80.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox80.FormattingEnabled = True
        Me.ComboBox80.Location = New System.Drawing.Point(579, 23)
        Me.ComboBox80.Name = "ComboBox80"
        Me.ComboBox80.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox80.TabIndex = 608
        Me.ComboBox80.Tag = ""
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(550, 56)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(29, 12)
        Me.Label90.TabIndex = 611
        Me.Label90.Text = "名称"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(148, 58)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(29, 12)
        Me.Label91.TabIndex = 599
        Me.Label91.Text = "名称"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(148, 30)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(29, 12)
        Me.Label92.TabIndex = 597
        Me.Label92.Text = "分類"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(550, 28)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 609
        Me.Label93.Text = "分類"
        '
        'ComboBox81
        '
        Me.ComboBox81.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox81.FormattingEnabled = True
        Me.ComboBox81.Location = New System.Drawing.Point(579, 51)
        Me.ComboBox81.Name = "ComboBox81"
        Me.ComboBox81.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox81.TabIndex = 610
        Me.ComboBox81.Tag = ""
        '
        'ComboBox82
        '
        Me.ComboBox82.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox82.FormattingEnabled = True
        Me.ComboBox82.Location = New System.Drawing.Point(177, 53)
        Me.ComboBox82.Name = "ComboBox82"
        Me.ComboBox82.Size = New System.Drawing.Size(102, 20)
        Me.ComboBox82.TabIndex = 598
        Me.ComboBox82.Tag = ""
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.GroupBox25)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(906, 379)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "予防給付"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label95)
        Me.GroupBox25.Controls.Add(Me.ComboBox83)
        Me.GroupBox25.Controls.Add(Me.Label96)
        Me.GroupBox25.Controls.Add(Me.Label98)
        Me.GroupBox25.Controls.Add(Me.Label99)
        Me.GroupBox25.Controls.Add(Me.ComboBox84)
    End Sub

End Class
