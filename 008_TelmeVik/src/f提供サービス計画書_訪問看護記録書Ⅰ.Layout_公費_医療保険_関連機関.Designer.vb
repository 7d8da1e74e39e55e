Partial Public Class f提供サービス計画書_訪問看護記録書Ⅰ
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'GroupBox55
        '
        Me.GroupBox55.Location = New System.Drawing.Point(9, 100)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(444, 68)
        Me.GroupBox55.TabIndex = 1
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "２"
        '
        'TextBox22
        '
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox22.Location = New System.Drawing.Point(54, 41)
        Me.TextBox22.MaxLength = 8
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(115, 19)
        Me.TextBox22.TabIndex = 1
        Me.TextBox22.Tag = "関連機関２_担当者,varchar,16"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(10, 45)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 12)
        Me.Label45.TabIndex = 17
        Me.Label45.Text = "担当者"
        '
        'MyTel3
        '
        Me.MyTel3._My電話番号 = ""
        Me.MyTel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel3.Location = New System.Drawing.Point(332, 40)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(85, 23)
        Me.MyTel3.TabIndex = 3
        Me.MyTel3.Tag = "関連機関２_FAX,varchar,30"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(301, 44)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 12)
        Me.Label46.TabIndex = 15
        Me.Label46.Text = "FAX"
        '
        'MyTel4
        '
        Me.MyTel4._My電話番号 = ""
        Me.MyTel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel4.Location = New System.Drawing.Point(208, 40)
        Me.MyTel4.Name = "MyTel4"
        Me.MyTel4.Size = New System.Drawing.Size(85, 23)
        Me.MyTel4.TabIndex = 2
        Me.MyTel4.Tag = "関連機関２_TEL,varchar,30"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(178, 44)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(23, 12)
        Me.Label47.TabIndex = 13
        Me.Label47.Text = "TEL"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(10, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "名称"
        '
        'TextBox23
        '
        Me.TextBox23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox23.Location = New System.Drawing.Point(54, 14)
        Me.TextBox23.MaxLength = 20
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(300, 20)
        Me.TextBox23.TabIndex = 0
        Me.TextBox23.Tag = "関連機関２_名称,varchar,40"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.TextBox35)
        Me.GroupBox56.Controls.Add(Me.Label67)
        Me.GroupBox56.Controls.Add(Me.MyTel2)
        Me.GroupBox56.Controls.Add(Me.Label66)
        Me.GroupBox56.Controls.Add(Me.MyTel1)
        Me.GroupBox56.Controls.Add(Me.Label64)
        Me.GroupBox56.Controls.Add(Me.Label65)
        Me.GroupBox56.Controls.Add(Me.TextBox36)
        Me.GroupBox56.Location = New System.Drawing.Point(9, 18)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(444, 76)
        Me.GroupBox56.TabIndex = 0
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "１"
        '
        'TextBox35
        '
        Me.TextBox35.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox35.Location = New System.Drawing.Point(54, 41)
        Me.TextBox35.MaxLength = 8
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(115, 19)
        Me.TextBox35.TabIndex = 1
        Me.TextBox35.Tag = "関連機関１_担当者,varchar,16"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(10, 45)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 17
        Me.Label67.Text = "担当者"
        '
        'MyTel2
        '
        Me.MyTel2._My電話番号 = ""
        Me.MyTel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel2.Location = New System.Drawing.Point(332, 40)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(85, 23)
        Me.MyTel2.TabIndex = 3
        Me.MyTel2.Tag = "関連機関１_FAX,varchar,30"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(303, 45)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(23, 12)
        Me.Label66.TabIndex = 15
        Me.Label66.Text = "FAX"
        '
        'MyTel1
        '
        Me.MyTel1._My電話番号 = ""
        Me.MyTel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel1.Location = New System.Drawing.Point(208, 40)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(85, 23)
        Me.MyTel1.TabIndex = 2
        Me.MyTel1.Tag = "関連機関１_TEL,varchar,30"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(178, 44)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(23, 12)
        Me.Label64.TabIndex = 13
        Me.Label64.Text = "TEL"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(10, 18)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 10
        Me.Label65.Text = "名称"
        '
        'TextBox36
        '
        Me.TextBox36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox36.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox36.Location = New System.Drawing.Point(54, 14)
        Me.TextBox36.MaxLength = 20
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(300, 20)
        Me.TextBox36.TabIndex = 0
        Me.TextBox36.Tag = "関連機関１_名称,varchar,40"
        '
        'grp公費
        '
        Me.grp公費.Controls.Add(Me.Label16)
        Me.grp公費.Controls.Add(Me.lbl公費_給付率パーセント)
        Me.grp公費.Controls.Add(Me.lbl公費_給付率)
        Me.grp公費.Controls.Add(Me.btn編集_公費情報)
        Me.grp公費.Controls.Add(Me.txt公費_給付率)
        Me.grp公費.Controls.Add(Me.btn削除_公費情報)
        Me.grp公費.Controls.Add(Me.lbl公費_法別番号)
        Me.grp公費.Controls.Add(Me.txt公費_法別番号)
        Me.grp公費.Controls.Add(Me.btn登録_公費情報)
        Me.grp公費.Controls.Add(Me.lbl公費_公費名称)
        Me.grp公費.Controls.Add(Me.Label117)
        Me.grp公費.Controls.Add(Me.txt公費_名称)
        Me.grp公費.Controls.Add(Me.Label116)
        Me.grp公費.Controls.Add(Me.lbl公費_負担者番号)
        Me.grp公費.Controls.Add(Me.Label115)
        Me.grp公費.Controls.Add(Me.lbl公費_受給者番号)
        Me.grp公費.Controls.Add(Me.Label114)
        Me.grp公費.Controls.Add(Me.lbl公費_有効期間)
        Me.grp公費.Controls.Add(Me.Label113)
        Me.grp公費.Controls.Add(Me.Date公費_期間_開始)
        Me.grp公費.Controls.Add(Me.Label112)
        Me.grp公費.Controls.Add(Me.txt公費_公費負担者番号)
        Me.grp公費.Controls.Add(Me.List公費情報)
        Me.grp公費.Controls.Add(Me.txt公費_公費受給者番号)
        Me.grp公費.Controls.Add(Me.lbl公費_から)
        Me.grp公費.Controls.Add(Me.Date公費_期間_終了)
        Me.grp公費.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp公費.Location = New System.Drawing.Point(476, 511)
        Me.grp公費.Name = "grp公費"
        Me.grp公費.Size = New System.Drawing.Size(459, 241)
        Me.grp公費.TabIndex = 8
        Me.grp公費.TabStop = False
        Me.grp公費.Text = "公費"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(13, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "No"
        '
        'lbl公費_給付率パーセント
        '
        Me.lbl公費_給付率パーセント.AutoSize = True
        Me.lbl公費_給付率パーセント.ForeColor = System.Drawing.Color.Black
        Me.lbl公費_給付率パーセント.Location = New System.Drawing.Point(422, 193)
        Me.lbl公費_給付率パーセント.Name = "lbl公費_給付率パーセント"
        Me.lbl公費_給付率パーセント.Size = New System.Drawing.Size(11, 12)
        Me.lbl公費_給付率パーセント.TabIndex = 12
        Me.lbl公費_給付率パーセント.Text = "%"
        '
        'lbl公費_給付率
        '
        Me.lbl公費_給付率.AutoSize = True
        Me.lbl公費_給付率.ForeColor = System.Drawing.Color.Black
        Me.lbl公費_給付率.Location = New System.Drawing.Point(341, 194)
        Me.lbl公費_給付率.Name = "lbl公費_給付率"
        Me.lbl公費_給付率.Size = New System.Drawing.Size(41, 12)
        Me.lbl公費_給付率.TabIndex = 10
        Me.lbl公費_給付率.Text = "給付率"
        '
        'btn編集_公費情報
        '
        Me.btn編集_公費情報.Location = New System.Drawing.Point(298, 125)
        Me.btn編集_公費情報.Name = "btn編集_公費情報"
        Me.btn編集_公費情報.Size = New System.Drawing.Size(75, 23)
        Me.btn編集_公費情報.TabIndex = 2
        Me.btn編集_公費情報.Text = "内容編集"
        Me.btn編集_公費情報.UseVisualStyleBackColor = True
        '
        'txt公費_給付率
        '
        Me.txt公費_給付率.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txt公費_給付率.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt公費_給付率.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt公費_給付率.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt公費_給付率.Location = New System.Drawing.Point(386, 189)
        Me.txt公費_給付率.MaxLength = 3
        Me.txt公費_給付率.Name = "txt公費_給付率"
        Me.txt公費_給付率.ReadOnly = True
        Me.txt公費_給付率.Size = New System.Drawing.Size(30, 20)
        Me.txt公費_給付率.TabIndex = 11
        Me.txt公費_給付率.TabStop = False
        Me.txt公費_給付率.Tag = ""
        '
        'btn削除_公費情報
        '
        Me.btn削除_公費情報.Location = New System.Drawing.Point(378, 125)
        Me.btn削除_公費情報.Name = "btn削除_公費情報"
        Me.btn削除_公費情報.Size = New System.Drawing.Size(75, 23)
        Me.btn削除_公費情報.TabIndex = 3
        Me.btn削除_公費情報.Text = "削除"
        Me.btn削除_公費情報.UseVisualStyleBackColor = True
        '
        'lbl公費_法別番号
        '
        Me.lbl公費_法別番号.AutoSize = True
        Me.lbl公費_法別番号.ForeColor = System.Drawing.Color.Black
        Me.lbl公費_法別番号.Location = New System.Drawing.Point(3, 169)
        Me.lbl公費_法別番号.Name = "lbl公費_法別番号"
        Me.lbl公費_法別番号.Size = New System.Drawing.Size(53, 12)
        Me.lbl公費_法別番号.TabIndex = 4
        Me.lbl公費_法別番号.Text = "法別番号"
        '
        'txt公費_法別番号
        '
        Me.txt公費_法別番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txt公費_法別番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt公費_法別番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt公費_法別番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt公費_法別番号.Location = New System.Drawing.Point(59, 166)
        Me.txt公費_法別番号.MaxLength = 2
        Me.txt公費_法別番号.Name = "txt公費_法別番号"
        Me.txt公費_法別番号.ReadOnly = True
        Me.txt公費_法別番号.Size = New System.Drawing.Size(21, 20)
        Me.txt公費_法別番号.TabIndex = 5
        Me.txt公費_法別番号.TabStop = False
        Me.txt公費_法別番号.Tag = ""
        '
        'btn登録_公費情報
        '
        Me.btn登録_公費情報.Location = New System.Drawing.Point(217, 125)
        Me.btn登録_公費情報.Name = "btn登録_公費情報"
        Me.btn登録_公費情報.Size = New System.Drawing.Size(75, 23)
        Me.btn登録_公費情報.TabIndex = 1
        Me.btn登録_公費情報.Text = "新規登録"
        Me.btn登録_公費情報.UseVisualStyleBackColor = True
        '
        'lbl公費_公費名称
        '
        Me.lbl公費_公費名称.AutoSize = True
        Me.lbl公費_公費名称.ForeColor = System.Drawing.Color.Black
        Me.lbl公費_公費名称.Location = New System.Drawing.Point(97, 168)
        Me.lbl公費_公費名称.Name = "lbl公費_公費名称"
        Me.lbl公費_公費名称.Size = New System.Drawing.Size(41, 12)
        Me.lbl公費_公費名称.TabIndex = 6
        Me.lbl公費_公費名称.Text = "公費名"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(327, 21)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(53, 12)
        Me.Label117.TabIndex = 26
        Me.Label117.Text = "有効期間"
        '
        'txt公費_名称
        '
        Me.txt公費_名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txt公費_名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt公費_名称.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt公費_名称.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt公費_名称.Location = New System.Drawing.Point(144, 164)
        Me.txt公費_名称.MaxLength = 20
        Me.txt公費_名称.Name = "txt公費_名称"
        Me.txt公費_名称.ReadOnly = True
        Me.txt公費_名称.Size = New System.Drawing.Size(284, 20)
        Me.txt公費_名称.TabIndex = 7
        Me.txt公費_名称.TabStop = False
        Me.txt公費_名称.Tag = ""
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(298, 15)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(29, 24)
        Me.Label116.TabIndex = 25
        Me.Label116.Text = "給付" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "率"
        '
        'lbl公費_負担者番号
        '
        Me.lbl公費_負担者番号.AutoSize = True
        Me.lbl公費_負担者番号.ForeColor = System.Drawing.Color.Black
        Me.lbl公費_負担者番号.Location = New System.Drawing.Point(4, 195)
        Me.lbl公費_負担者番号.Name = "lbl公費_負担者番号"
        Me.lbl公費_負担者番号.Size = New System.Drawing.Size(89, 12)
        Me.lbl公費_負担者番号.TabIndex = 6
        Me.lbl公費_負担者番号.Text = "公費負担者番号"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(252, 16)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(41, 24)
        Me.Label115.TabIndex = 24
        Me.Label115.Text = "受給者" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
        '
        'lbl公費_受給者番号
        '
        Me.lbl公費_受給者番号.AutoSize = True
        Me.lbl公費_受給者番号.ForeColor = System.Drawing.Color.Black
        Me.lbl公費_受給者番号.Location = New System.Drawing.Point(174, 194)
        Me.lbl公費_受給者番号.Name = "lbl公費_受給者番号"
        Me.lbl公費_受給者番号.Size = New System.Drawing.Size(89, 12)
        Me.lbl公費_受給者番号.TabIndex = 8
        Me.lbl公費_受給者番号.Text = "公費受給者番号"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(202, 16)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(41, 24)
        Me.Label114.TabIndex = 23
        Me.Label114.Text = "負担者" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
        '
        'lbl公費_有効期間
        '
        Me.lbl公費_有効期間.AutoSize = True
        Me.lbl公費_有効期間.ForeColor = System.Drawing.Color.Black
        Me.lbl公費_有効期間.Location = New System.Drawing.Point(6, 220)
        Me.lbl公費_有効期間.Name = "lbl公費_有効期間"
        Me.lbl公費_有効期間.Size = New System.Drawing.Size(53, 12)
        Me.lbl公費_有効期間.TabIndex = 2
        Me.lbl公費_有効期間.Text = "有効期間"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(56, 24)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(41, 12)
        Me.Label113.TabIndex = 22
        Me.Label113.Text = "公費名"
        '
        'Date公費_期間_開始
        '
        Me.Date公費_期間_開始._MyIsReadOnly = False
        Me.Date公費_期間_開始._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date公費_期間_開始._MyIsボタン表示 = False
        Me.Date公費_期間_開始._My日付 = New Date(CType(0, Long))
        Me.Date公費_期間_開始.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Date公費_期間_開始.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Date公費_期間_開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date公費_期間_開始.Location = New System.Drawing.Point(63, 216)
        Me.Date公費_期間_開始.Name = "Date公費_期間_開始"
        Me.Date公費_期間_開始.Size = New System.Drawing.Size(125, 19)
        Me.Date公費_期間_開始.TabIndex = 13
        Me.Date公費_期間_開始.TabStop = False
        Me.Date公費_期間_開始.Tag = ""
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(27, 17)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(29, 24)
        Me.Label112.TabIndex = 17
        Me.Label112.Text = "法別" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
        '
        'txt公費_公費負担者番号
        '
        Me.txt公費_公費負担者番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txt公費_公費負担者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt公費_公費負担者番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt公費_公費負担者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt公費_公費負担者番号.Location = New System.Drawing.Point(98, 190)
        Me.txt公費_公費負担者番号.MaxLength = 8
        Me.txt公費_公費負担者番号.Name = "txt公費_公費負担者番号"
        Me.txt公費_公費負担者番号.ReadOnly = True
        Me.txt公費_公費負担者番号.Size = New System.Drawing.Size(70, 20)
        Me.txt公費_公費負担者番号.TabIndex = 8
        Me.txt公費_公費負担者番号.TabStop = False
        Me.txt公費_公費負担者番号.Tag = ""
        '
        'List公費情報
        '
        Me.List公費情報.FormattingEnabled = True
        Me.List公費情報.ItemHeight = 12
        Me.List公費情報.Location = New System.Drawing.Point(12, 43)
        Me.List公費情報.Name = "List公費情報"
        Me.List公費情報.Size = New System.Drawing.Size(441, 76)
        Me.List公費情報.TabIndex = 0
        '
        'txt公費_公費受給者番号
        '
        Me.txt公費_公費受給者番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txt公費_公費受給者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt公費_公費受給者番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt公費_公費受給者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt公費_公費受給者番号.Location = New System.Drawing.Point(269, 189)
        Me.txt公費_公費受給者番号.MaxLength = 7
        Me.txt公費_公費受給者番号.Name = "txt公費_公費受給者番号"
        Me.txt公費_公費受給者番号.ReadOnly = True
        Me.txt公費_公費受給者番号.Size = New System.Drawing.Size(66, 20)
        Me.txt公費_公費受給者番号.TabIndex = 9
        Me.txt公費_公費受給者番号.TabStop = False
        Me.txt公費_公費受給者番号.Tag = ""
        '
        'lbl公費_から
        '
        Me.lbl公費_から.AutoSize = True
        Me.lbl公費_から.ForeColor = System.Drawing.Color.Black
        Me.lbl公費_から.Location = New System.Drawing.Point(198, 220)
        Me.lbl公費_から.Name = "lbl公費_から"
        Me.lbl公費_から.Size = New System.Drawing.Size(17, 12)
        Me.lbl公費_から.TabIndex = 4
        Me.lbl公費_から.Text = "～"
        '
        'Date公費_期間_終了
        '
        Me.Date公費_期間_終了._MyIsReadOnly = False
        Me.Date公費_期間_終了._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date公費_期間_終了._MyIsボタン表示 = False
        Me.Date公費_期間_終了._My日付 = New Date(CType(0, Long))
        Me.Date公費_期間_終了.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Date公費_期間_終了.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Date公費_期間_終了.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.Date公費_期間_終了.Location = New System.Drawing.Point(219, 216)
        Me.Date公費_期間_終了.Name = "Date公費_期間_終了"
        Me.Date公費_期間_終了.Size = New System.Drawing.Size(125, 19)
        Me.Date公費_期間_終了.TabIndex = 14
        Me.Date公費_期間_終了.TabStop = False
        Me.Date公費_期間_終了.Tag = ""
        '
        'grp医療被保証
        '
        Me.grp医療被保証.Controls.Add(Me.Label62)
        Me.grp医療被保証.Controls.Add(Me.txt給付割合)
        Me.grp医療被保証.Controls.Add(Me.Label111)
        Me.grp医療被保証.Controls.Add(Me.txt医療_記号_番号)
        Me.grp医療被保証.Controls.Add(Me.Label110)
        Me.grp医療被保証.Controls.Add(Me.txt医療_保険者名)
        Me.grp医療被保証.Controls.Add(Me.Label109)
        Me.grp医療被保証.Controls.Add(Me.txt医療_保険者番号)
        Me.grp医療被保証.Controls.Add(Me.Label108)
        Me.grp医療被保証.Controls.Add(Me.Panel41)
        Me.grp医療被保証.Controls.Add(Me.Label107)
        Me.grp医療被保証.Controls.Add(Me.Panel40)
        Me.grp医療被保証.Controls.Add(Me.Label106)
        Me.grp医療被保証.Controls.Add(Me.Label37)
        Me.grp医療被保証.Controls.Add(Me.Date医療_有効期間_開始)
        Me.grp医療被保証.Controls.Add(Me.Label42)
        Me.grp医療被保証.Controls.Add(Me.Date医療_有効期間_終了)
        Me.grp医療被保証.Location = New System.Drawing.Point(475, 191)
        Me.grp医療被保証.Name = "grp医療被保証"
        Me.grp医療被保証.Size = New System.Drawing.Size(459, 192)
        Me.grp医療被保証.TabIndex = 6
        Me.grp医療被保証.TabStop = False
        Me.grp医療被保証.Text = "医療保険"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(414, 132)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(17, 12)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "割"
        '
        'txt給付割合
        '
        Me.txt給付割合.BackColor = System.Drawing.Color.White
        Me.txt給付割合.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt給付割合.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt給付割合.Location = New System.Drawing.Point(378, 126)
        Me.txt給付割合.MaxLength = 2
        Me.txt給付割合.Name = "txt給付割合"
        Me.txt給付割合.Size = New System.Drawing.Size(30, 20)
        Me.txt給付割合.TabIndex = 5
        Me.txt給付割合.Tag = "医療_給付割合,int,2"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(317, 132)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(53, 12)
        Me.Label111.TabIndex = 89
        Me.Label111.Text = "給付割合"
        '
        'txt医療_記号_番号
        '
        Me.txt医療_記号_番号.BackColor = System.Drawing.Color.White
        Me.txt医療_記号_番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt医療_記号_番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt医療_記号_番号.Location = New System.Drawing.Point(96, 128)
        Me.txt医療_記号_番号.MaxLength = 20
        Me.txt医療_記号_番号.Name = "txt医療_記号_番号"
        Me.txt医療_記号_番号.Size = New System.Drawing.Size(200, 20)
        Me.txt医療_記号_番号.TabIndex = 4
        Me.txt医療_記号_番号.Tag = "医療_記号_番号,varchar,40"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(13, 132)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(65, 12)
        Me.Label110.TabIndex = 88
        Me.Label110.Text = "記号・番号"
        '
        'txt医療_保険者名
        '
        Me.txt医療_保険者名.BackColor = System.Drawing.Color.White
        Me.txt医療_保険者名.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt医療_保険者名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt医療_保険者名.Location = New System.Drawing.Point(96, 102)
        Me.txt医療_保険者名.MaxLength = 25
        Me.txt医療_保険者名.Name = "txt医療_保険者名"
        Me.txt医療_保険者名.Size = New System.Drawing.Size(266, 20)
        Me.txt医療_保険者名.TabIndex = 3
        Me.txt医療_保険者名.Tag = "医療_保険者名,varchar,50"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(13, 106)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(53, 12)
        Me.Label109.TabIndex = 87
        Me.Label109.Text = "保険者名"
        '
        'txt医療_保険者番号
        '
        Me.txt医療_保険者番号.BackColor = System.Drawing.Color.White
        Me.txt医療_保険者番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt医療_保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt医療_保険者番号.Location = New System.Drawing.Point(96, 76)
        Me.txt医療_保険者番号.MaxLength = 8
        Me.txt医療_保険者番号.Name = "txt医療_保険者番号"
        Me.txt医療_保険者番号.Size = New System.Drawing.Size(63, 20)
        Me.txt医療_保険者番号.TabIndex = 2
        Me.txt医療_保険者番号.Tag = "医療_保険者番号,varchar,8"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(13, 80)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(65, 12)
        Me.Label108.TabIndex = 86
        Me.Label108.Text = "保険者番号"
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel41.Controls.Add(Me.rdo高齢７)
        Me.Panel41.Controls.Add(Me.rdo本人)
        Me.Panel41.Controls.Add(Me.rdo高齢一)
        Me.Panel41.Controls.Add(Me.rdo家族)
        Me.Panel41.Controls.Add(Me.rdo６歳)
        Me.Panel41.Location = New System.Drawing.Point(96, 46)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(335, 22)
        Me.Panel41.TabIndex = 1
        '
        'rdo高齢７
        '
        Me.rdo高齢７.AutoSize = True
        Me.rdo高齢７.Location = New System.Drawing.Point(271, 2)
        Me.rdo高齢７.Name = "rdo高齢７"
        Me.rdo高齢７.Size = New System.Drawing.Size(59, 16)
        Me.rdo高齢７.TabIndex = 52
        Me.rdo高齢７.TabStop = True
        Me.rdo高齢７.Tag = "医療_本人_家族,varchar,25,高齢７"
        Me.rdo高齢７.Text = "高齢７"
        Me.rdo高齢７.UseVisualStyleBackColor = True
        '
        'rdo本人
        '
        Me.rdo本人.AutoSize = True
        Me.rdo本人.Location = New System.Drawing.Point(3, 2)
        Me.rdo本人.Name = "rdo本人"
        Me.rdo本人.Size = New System.Drawing.Size(47, 16)
        Me.rdo本人.TabIndex = 48
        Me.rdo本人.TabStop = True
        Me.rdo本人.Tag = "医療_本人_家族,varchar,25,本人"
        Me.rdo本人.Text = "本人"
        Me.rdo本人.UseVisualStyleBackColor = True
        '
        'rdo高齢一
        '
        Me.rdo高齢一.AutoSize = True
        Me.rdo高齢一.Location = New System.Drawing.Point(195, 2)
        Me.rdo高齢一.Name = "rdo高齢一"
        Me.rdo高齢一.Size = New System.Drawing.Size(59, 16)
        Me.rdo高齢一.TabIndex = 51
        Me.rdo高齢一.TabStop = True
        Me.rdo高齢一.Tag = "医療_本人_家族,varchar,25,高齢一"
        Me.rdo高齢一.Text = "高齢一"
        Me.rdo高齢一.UseVisualStyleBackColor = True
        '
        'rdo家族
        '
        Me.rdo家族.AutoSize = True
        Me.rdo家族.Location = New System.Drawing.Point(67, 2)
        Me.rdo家族.Name = "rdo家族"
        Me.rdo家族.Size = New System.Drawing.Size(47, 16)
        Me.rdo家族.TabIndex = 49
        Me.rdo家族.TabStop = True
        Me.rdo家族.Tag = "医療_本人_家族,varchar,25,家族"
        Me.rdo家族.Text = "家族"
        Me.rdo家族.UseVisualStyleBackColor = True
        '
        'rdo６歳
        '
        Me.rdo６歳.AutoSize = True
        Me.rdo６歳.Location = New System.Drawing.Point(131, 2)
        Me.rdo６歳.Name = "rdo６歳"
        Me.rdo６歳.Size = New System.Drawing.Size(47, 16)
        Me.rdo６歳.TabIndex = 50
        Me.rdo６歳.TabStop = True
        Me.rdo６歳.Tag = "医療_本人_家族,varchar,25,６歳"
        Me.rdo６歳.Text = "６歳"
        Me.rdo６歳.UseVisualStyleBackColor = True
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(13, 52)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(65, 12)
        Me.Label107.TabIndex = 85
        Me.Label107.Text = "本人／家族"
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel40.Controls.Add(Me.rdo退職者)
        Me.Panel40.Controls.Add(Me.rdo社保)
        Me.Panel40.Controls.Add(Me.rdo後期)
        Me.Panel40.Controls.Add(Me.rdo国保)
        Me.Panel40.Location = New System.Drawing.Point(96, 18)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(335, 22)
        Me.Panel40.TabIndex = 0
        '
        'rdo退職者
        '
        Me.rdo退職者.AutoSize = True
        Me.rdo退職者.Location = New System.Drawing.Point(195, 2)
        Me.rdo退職者.Name = "rdo退職者"
        Me.rdo退職者.Size = New System.Drawing.Size(59, 16)
        Me.rdo退職者.TabIndex = 51
        Me.rdo退職者.TabStop = True
        Me.rdo退職者.Tag = "医療_保険種類,varchar,25,退職者"
        Me.rdo退職者.Text = "退職者"
        Me.rdo退職者.UseVisualStyleBackColor = True
        '
        'rdo社保
        '
        Me.rdo社保.AutoSize = True
        Me.rdo社保.Location = New System.Drawing.Point(3, 2)
        Me.rdo社保.Name = "rdo社保"
        Me.rdo社保.Size = New System.Drawing.Size(47, 16)
        Me.rdo社保.TabIndex = 48
        Me.rdo社保.TabStop = True
        Me.rdo社保.Tag = "医療_保険種類,varchar,25,社保"
        Me.rdo社保.Text = "社保"
        Me.rdo社保.UseVisualStyleBackColor = True
        '
        'rdo後期
        '
        Me.rdo後期.AutoSize = True
        Me.rdo後期.Location = New System.Drawing.Point(131, 2)
        Me.rdo後期.Name = "rdo後期"
        Me.rdo後期.Size = New System.Drawing.Size(47, 16)
        Me.rdo後期.TabIndex = 50
        Me.rdo後期.TabStop = True
        Me.rdo後期.Tag = "医療_保険種類,varchar,25,後期"
        Me.rdo後期.Text = "後期"
        Me.rdo後期.UseVisualStyleBackColor = True
        '
        'rdo国保
        '
        Me.rdo国保.AutoSize = True
        Me.rdo国保.Location = New System.Drawing.Point(67, 2)
        Me.rdo国保.Name = "rdo国保"
        Me.rdo国保.Size = New System.Drawing.Size(47, 16)
        Me.rdo国保.TabIndex = 49
        Me.rdo国保.TabStop = True
        Me.rdo国保.Tag = "医療_保険種類,varchar,25,国保"
        Me.rdo国保.Text = "国保"
        Me.rdo国保.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(13, 24)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(53, 12)
        Me.Label106.TabIndex = 84
        Me.Label106.Text = "保険種類"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(13, 164)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 80
        Me.Label37.Text = "有効期間"
        '
        'Date医療_有効期間_開始
        '
        Me.Date医療_有効期間_開始._MyIsReadOnly = False
        Me.Date医療_有効期間_開始._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date医療_有効期間_開始._MyIsボタン表示 = True
        Me.Date医療_有効期間_開始._My日付 = New Date(CType(0, Long))
        Me.Date医療_有効期間_開始.BackColor = System.Drawing.Color.White
        Me.Date医療_有効期間_開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date医療_有効期間_開始.Location = New System.Drawing.Point(97, 157)
        Me.Date医療_有効期間_開始.Name = "Date医療_有効期間_開始"
        Me.Date医療_有効期間_開始.Size = New System.Drawing.Size(125, 19)
        Me.Date医療_有効期間_開始.TabIndex = 7
        Me.Date医療_有効期間_開始.Tag = "医療_有効期間_開始,datetime"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(228, 161)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 12)
        Me.Label42.TabIndex = 82
        Me.Label42.Text = "～"
        '
        'Date医療_有効期間_終了
        '
        Me.Date医療_有効期間_終了._MyIsReadOnly = False
        Me.Date医療_有効期間_終了._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date医療_有効期間_終了._MyIsボタン表示 = True
        Me.Date医療_有効期間_終了._My日付 = New Date(CType(0, Long))
        Me.Date医療_有効期間_終了.BackColor = System.Drawing.Color.White
        Me.Date医療_有効期間_終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date医療_有効期間_終了.Location = New System.Drawing.Point(251, 157)
        Me.Date医療_有効期間_終了.Name = "Date医療_有効期間_終了"
        Me.Date医療_有効期間_終了.Size = New System.Drawing.Size(125, 19)
        Me.Date医療_有効期間_終了.TabIndex = 8
        Me.Date医療_有効期間_終了.Tag = "医療_有効期間_終了,datetime"
        '
        'grp訪問前状況
        '
        Me.grp訪問前状況.Controls.Add(Me.Panel38)
        Me.grp訪問前状況.Location = New System.Drawing.Point(11, 519)
        Me.grp訪問前状況.Name = "grp訪問前状況"
        Me.grp訪問前状況.Size = New System.Drawing.Size(459, 45)
        Me.grp訪問前状況.TabIndex = 2
        Me.grp訪問前状況.TabStop = False
        Me.grp訪問前状況.Text = "訪問前状況"
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel38.Controls.Add(Me.RadioButton73)
        Me.Panel38.Controls.Add(Me.RadioButton75)
        Me.Panel38.Controls.Add(Me.RadioButton74)
        Me.Panel38.Location = New System.Drawing.Point(169, 17)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(262, 22)
        Me.Panel38.TabIndex = 7
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.Location = New System.Drawing.Point(12, 1)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton73.TabIndex = 0
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "訪問前状況,varchar,10,病院"
        Me.RadioButton73.Text = "病院"
        Me.RadioButton73.UseVisualStyleBackColor = True
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.Location = New System.Drawing.Point(198, 1)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton75.TabIndex = 2
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "訪問前状況,varchar,10,自宅"
        Me.RadioButton75.Text = "自宅"
        Me.RadioButton75.UseVisualStyleBackColor = True
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.Location = New System.Drawing.Point(105, 1)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton74.TabIndex = 1
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "訪問前状況,varchar,10,施設"
        Me.RadioButton74.Text = "施設"
        Me.RadioButton74.UseVisualStyleBackColor = True
        '
        'grp依頼目的
        '
        Me.grp依頼目的.Controls.Add(Me.Ttxt依頼目的)
        Me.grp依頼目的.Location = New System.Drawing.Point(10, 5)
        Me.grp依頼目的.Name = "grp依頼目的"
        Me.grp依頼目的.Size = New System.Drawing.Size(459, 77)
        Me.grp依頼目的.TabIndex = 0
        Me.grp依頼目的.TabStop = False
        Me.grp依頼目的.Text = "依頼目的・訪問開始までの経過"
        '
        'Ttxt依頼目的
        '
        Me.Ttxt依頼目的._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt依頼目的._hasMaxHeight = False
        Me.Ttxt依頼目的._MyText = ""
        Me.Ttxt依頼目的._ReadOnly = False
        Me.Ttxt依頼目的.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt依頼目的.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt依頼目的.MaxLength = 200
        Me.Ttxt依頼目的.Name = "Ttxt依頼目的"
        Me.Ttxt依頼目的.Size = New System.Drawing.Size(447, 48)
        Me.Ttxt依頼目的.TabIndex = 20
        Me.Ttxt依頼目的.Tag = "依頼目的,varchar,600"
        Me.Ttxt依頼目的.入力行数 = 2
        Me.Ttxt依頼目的.行数 = 3
        '
        'grp介護の状況
        '
        Me.grp介護の状況.Controls.Add(Me.Ttxt主介護者)
        Me.grp介護の状況.Controls.Add(Me.Label102)
        Me.grp介護の状況.Controls.Add(Me.Label33)
        Me.grp介護の状況.Controls.Add(Me.Panel15)
        Me.grp介護の状況.Controls.Add(Me.Label101)
        Me.grp介護の状況.Controls.Add(Me.Panel39)
        Me.grp介護の状況.Controls.Add(Me.Label30)
        Me.grp介護の状況.Controls.Add(Me.Panel14)
        Me.grp介護の状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp介護の状況.Location = New System.Drawing.Point(11, 671)
        Me.grp介護の状況.Name = "grp介護の状況"
        Me.grp介護の状況.Size = New System.Drawing.Size(459, 197)
        Me.grp介護の状況.TabIndex = 4
        Me.grp介護の状況.TabStop = False
        Me.grp介護の状況.Text = "介護者の状況"
        '
        'Ttxt主介護者
        '
        Me.Ttxt主介護者._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt主介護者._hasMaxHeight = False
        Me.Ttxt主介護者._MyText = ""
        Me.Ttxt主介護者._ReadOnly = False
        Me.Ttxt主介護者.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt主介護者.Location = New System.Drawing.Point(72, 136)
        Me.Ttxt主介護者.MaxLength = 300
        Me.Ttxt主介護者.Name = "Ttxt主介護者"
        Me.Ttxt主介護者.Size = New System.Drawing.Size(358, 48)
        Me.Ttxt主介護者.TabIndex = 3
        Me.Ttxt主介護者.Tag = "主介護者_備考,varchar,600"
        Me.Ttxt主介護者.入力行数 = 2
        Me.Ttxt主介護者.行数 = 3
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(70, 103)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(65, 12)
        Me.Label102.TabIndex = 11
        Me.Label102.Text = "仕事の有無"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(22, 138)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 12)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "備考"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.txt仕事内容_主介護者)
        Me.Panel15.Controls.Add(Me.Label31)
        Me.Panel15.Controls.Add(Me.rdo仕事有り)
        Me.Panel15.Controls.Add(Me.RadioButton62)
        Me.Panel15.Controls.Add(Me.Label32)
        Me.Panel15.Location = New System.Drawing.Point(168, 96)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(262, 31)
        Me.Panel15.TabIndex = 2
        '
        'txt仕事内容_主介護者
        '
        Me.txt仕事内容_主介護者.Location = New System.Drawing.Point(59, 2)
        Me.txt仕事内容_主介護者.MaxLength = 10
        Me.txt仕事内容_主介護者.Name = "txt仕事内容_主介護者"
        Me.txt仕事内容_主介護者.Size = New System.Drawing.Size(128, 19)
        Me.txt仕事内容_主介護者.TabIndex = 2
        Me.txt仕事内容_主介護者.Tag = "主介護者_仕事_テキスト,varchar,20"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(42, 6)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 12)
        Me.Label31.TabIndex = 121
        Me.Label31.Text = "（"
        '
        'rdo仕事有り
        '
        Me.rdo仕事有り.AutoSize = True
        Me.rdo仕事有り.ForeColor = System.Drawing.Color.Black
        Me.rdo仕事有り.Location = New System.Drawing.Point(7, 4)
        Me.rdo仕事有り.Name = "rdo仕事有り"
        Me.rdo仕事有り.Size = New System.Drawing.Size(35, 16)
        Me.rdo仕事有り.TabIndex = 0
        Me.rdo仕事有り.TabStop = True
        Me.rdo仕事有り.Tag = "主介護者_仕事,varchar,10,2.あり"
        Me.rdo仕事有り.Text = "有"
        Me.rdo仕事有り.UseVisualStyleBackColor = True
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.ForeColor = System.Drawing.Color.Black
        Me.RadioButton62.Location = New System.Drawing.Point(210, 4)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton62.TabIndex = 1
        Me.RadioButton62.TabStop = True
        Me.RadioButton62.Tag = "主介護者_仕事,varchar,10,1.なし"
        Me.RadioButton62.Text = "無"
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(192, 6)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 12)
        Me.Label32.TabIndex = 116
        Me.Label32.Text = "）"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(70, 72)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(53, 12)
        Me.Label101.TabIndex = 10
        Me.Label101.Text = "健康状態"
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel39.Controls.Add(Me.RadioButton59)
        Me.Panel39.Controls.Add(Me.txt在宅サービス_主介護者)
        Me.Panel39.Controls.Add(Me.RadioButton58)
        Me.Panel39.Controls.Add(Me.RadioButton57)
        Me.Panel39.Controls.Add(Me.rdo在宅サービス_主介護者)
        Me.Panel39.Location = New System.Drawing.Point(168, 18)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(262, 41)
        Me.Panel39.TabIndex = 0
        '
        'RadioButton59
        '
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.ForeColor = System.Drawing.Color.Black
        Me.RadioButton59.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton59.TabIndex = 1
        Me.RadioButton59.TabStop = True
        Me.RadioButton59.Tag = "主介護者,varchar,20,家族"
        Me.RadioButton59.Text = "家族"
        Me.RadioButton59.UseVisualStyleBackColor = True
        '
        'txt在宅サービス_主介護者
        '
        Me.txt在宅サービス_主介護者.Location = New System.Drawing.Point(101, 17)
        Me.txt在宅サービス_主介護者.MaxLength = 10
        Me.txt在宅サービス_主介護者.Name = "txt在宅サービス_主介護者"
        Me.txt在宅サービス_主介護者.Size = New System.Drawing.Size(127, 19)
        Me.txt在宅サービス_主介護者.TabIndex = 5
        Me.txt在宅サービス_主介護者.Tag = "主介護者_テキスト,varchar,20"
        '
        'RadioButton58
        '
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.ForeColor = System.Drawing.Color.Black
        Me.RadioButton58.Location = New System.Drawing.Point(87, 1)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton58.TabIndex = 2
        Me.RadioButton58.TabStop = True
        Me.RadioButton58.Tag = "主介護者,varchar,20,親戚"
        Me.RadioButton58.Text = "親戚"
        Me.RadioButton58.UseVisualStyleBackColor = True
        '
        'RadioButton57
        '
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.ForeColor = System.Drawing.Color.Black
        Me.RadioButton57.Location = New System.Drawing.Point(171, 1)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton57.TabIndex = 3
        Me.RadioButton57.TabStop = True
        Me.RadioButton57.Tag = "主介護者,varchar,20,友人"
        Me.RadioButton57.Text = "友人"
        Me.RadioButton57.UseVisualStyleBackColor = True
        '
        'rdo在宅サービス_主介護者
        '
        Me.rdo在宅サービス_主介護者.AutoSize = True
        Me.rdo在宅サービス_主介護者.ForeColor = System.Drawing.Color.Black
        Me.rdo在宅サービス_主介護者.Location = New System.Drawing.Point(3, 19)
        Me.rdo在宅サービス_主介護者.Name = "rdo在宅サービス_主介護者"
        Me.rdo在宅サービス_主介護者.Size = New System.Drawing.Size(95, 16)
        Me.rdo在宅サービス_主介護者.TabIndex = 4
        Me.rdo在宅サービス_主介護者.TabStop = True
        Me.rdo在宅サービス_主介護者.Tag = "主介護者,varchar,20,在宅サービス"
        Me.rdo在宅サービス_主介護者.Text = "在宅サービス"
        Me.rdo在宅サービス_主介護者.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(21, 30)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "主介護者"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.RadioButton63)
        Me.Panel14.Controls.Add(Me.RadioButton64)
        Me.Panel14.Controls.Add(Me.RadioButton69)
        Me.Panel14.Controls.Add(Me.RadioButton70)
        Me.Panel14.Location = New System.Drawing.Point(168, 65)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(262, 25)
        Me.Panel14.TabIndex = 1
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.ForeColor = System.Drawing.Color.Black
        Me.RadioButton63.Location = New System.Drawing.Point(8, 3)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton63.TabIndex = 0
    End Sub

End Class
