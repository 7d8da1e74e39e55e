Partial Public Class f登録_事業所画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f登録_事業所画面))
        Me.Panel14.Controls.Add(Me.PictureBox3)
        Me.Panel14.Controls.Add(Me.baseサービス種類リスト)
        Me.Panel14.Location = New System.Drawing.Point(8, 21)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(433, 136)
        Me.Panel14.TabIndex = 194
        '
        'txtサービス種類別事業所名1
        '
        Me.txtサービス種類別事業所名1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサービス種類別事業所名1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtサービス種類別事業所名1.Location = New System.Drawing.Point(146, 22)
        Me.txtサービス種類別事業所名1.Name = "txtサービス種類別事業所名1"
        Me.txtサービス種類別事業所名1.Size = New System.Drawing.Size(264, 19)
        Me.txtサービス種類別事業所名1.TabIndex = 195
        Me.txtサービス種類別事業所名1.Tag = ""
        '
        'lblサービス名1
        '
        Me.lblサービス名1.Location = New System.Drawing.Point(24, 23)
        Me.lblサービス名1.Name = "lblサービス名1"
        Me.lblサービス名1.Size = New System.Drawing.Size(132, 16)
        Me.lblサービス名1.TabIndex = 207
        Me.lblサービス名1.Text = "43.居宅介護支援"
        Me.lblサービス名1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'scrlサービス種類リスト
        '
        Me.scrlサービス種類リスト.Location = New System.Drawing.Point(414, 20)
        Me.scrlサービス種類リスト.Name = "scrlサービス種類リスト"
        Me.scrlサービス種類リスト.Size = New System.Drawing.Size(16, 114)
        Me.scrlサービス種類リスト.TabIndex = 206
        '
        'cmbレベル1
        '
        Me.cmbレベル1.FormattingEnabled = True
        Me.cmbレベル1.Location = New System.Drawing.Point(368, 21)
        Me.cmbレベル1.Name = "cmbレベル1"
        Me.cmbレベル1.Size = New System.Drawing.Size(42, 20)
        Me.cmbレベル1.TabIndex = 200
        Me.cmbレベル1.Visible = False
        '
        'chkサービス1
        '
        Me.chkサービス1.Location = New System.Drawing.Point(7, 23)
        Me.chkサービス1.Name = "chkサービス1"
        Me.chkサービス1.Size = New System.Drawing.Size(16, 16)
        Me.chkサービス1.TabIndex = 183
        Me.chkサービス1.Text = "43.居宅介護支援"
        Me.chkサービス1.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(39, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 12)
        Me.Label19.TabIndex = 181
        Me.Label19.Text = "サービス名"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(189, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(124, 12)
        Me.Label33.TabIndex = 180
        Me.Label33.Text = "サービス毎の事業所名称"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(1, 1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(430, 19)
        Me.PictureBox3.TabIndex = 182
        Me.PictureBox3.TabStop = False
        '
        'baseサービス種類リスト
        '
        Me.baseサービス種類リスト.Location = New System.Drawing.Point(1, 19)
        Me.baseサービス種類リスト.Name = "baseサービス種類リスト"
        Me.baseサービス種類リスト.Size = New System.Drawing.Size(410, 114)
        Me.baseサービス種類リスト.TabIndex = 205
        Me.baseサービス種類リスト.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(175, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 146
        Me.Label11.Text = "（数字10桁）"
        '
        'txt名称ふりがな
        '
        Me.txt名称ふりがな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名称ふりがな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名称ふりがな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt名称ふりがな.Location = New System.Drawing.Point(68, 31)
        Me.txt名称ふりがな.Name = "txt名称ふりがな"
        Me.txt名称ふりがな.Size = New System.Drawing.Size(409, 19)
        Me.txt名称ふりがな.TabIndex = 2
        Me.txt名称ふりがな.Tag = "名称_ﾌﾘｶﾞﾅ,varchar,100"
        '
        'txt名称
        '
        Me.txt名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名称.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt名称.Location = New System.Drawing.Point(68, 51)
        Me.txt名称.Name = "txt名称"
        Me.txt名称.Size = New System.Drawing.Size(409, 23)
        Me.txt名称.TabIndex = 1
        Me.txt名称.Tag = "名称,varchar,100"
        '
        'MyTel3
        '
        Me.MyTel3._My電話番号 = ""
        Me.MyTel3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel3.Location = New System.Drawing.Point(192, 81)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(85, 20)
        Me.MyTel3.TabIndex = 8
        Me.MyTel3.Tag = "FAX,varchar,18"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 144
        Me.Label10.Text = "名称"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(165, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 134
        Me.Label5.Text = "FAX"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(22, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 142
        Me.Label1.Text = "事業所番号"
        '
        'MyTel1
        '
        Me.MyTel1._My電話番号 = ""
        Me.MyTel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel1.Location = New System.Drawing.Point(68, 80)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(85, 20)
        Me.MyTel1.TabIndex = 7
        Me.MyTel1.Tag = "TEL,varchar,18"
        '
        'txt事業所番号
        '
        Me.txt事業所番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt事業所番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt事業所番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt事業所番号.Location = New System.Drawing.Point(88, 9)
        Me.txt事業所番号.MaxLength = 10
        Me.txt事業所番号.Name = "txt事業所番号"
        Me.txt事業所番号.Size = New System.Drawing.Size(80, 20)
        Me.txt事業所番号.TabIndex = 0
        Me.txt事業所番号.Tag = "事業所番号,varchar,10"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(41, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 133
        Me.Label4.Text = "TEL"
        '
        '住所
        '
        Me.住所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.住所.Controls.Add(Me.MyYubin1)
        Me.住所.Controls.Add(Me.hist都道府県)
        Me.住所.Controls.Add(Me.hist市区町村)
        Me.住所.Controls.Add(Me.txt住所2)
        Me.住所.Controls.Add(Me.txt住所１)
        Me.住所.Controls.Add(Me.Label3)
        Me.住所.Location = New System.Drawing.Point(35, 104)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(365, 79)
        Me.住所.TabIndex = 11
        Me.住所.TabStop = False
        Me.住所.Text = "住所"
        '
        'MyYubin1
        '
        Me.MyYubin1._My郵便番号 = ""
        Me.MyYubin1._p入力_住所 = Me.txt住所１
        Me.MyYubin1._p入力_市区町村 = Me.hist市区町村
        Me.MyYubin1._p入力_都道府県 = Me.hist都道府県
        Me.MyYubin1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyYubin1.is郵便番号住所取得可能 = False
        Me.MyYubin1.Location = New System.Drawing.Point(38, 11)
        Me.MyYubin1.Name = "MyYubin1"
        Me.MyYubin1.Size = New System.Drawing.Size(63, 20)
        Me.MyYubin1.TabIndex = 23
        Me.MyYubin1.Tag = "住所_郵便番号,varchar,8"
        '
        'txt住所１
        '
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１.Location = New System.Drawing.Point(38, 33)
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.Size = New System.Drawing.Size(314, 20)
        Me.txt住所１.TabIndex = 4
        Me.txt住所１.Tag = "住所_その他,varchar,100"
        '
        'hist市区町村
        '
        Me.hist市区町村._MyMax漢字文字数 = 0
        Me.hist市区町村._Myかな漢字モード = True
        Me.hist市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村._Myツールチップ = Nothing
        Me.hist市区町村._Myデータ取得または設定 = ""
        Me.hist市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村.BackColor = System.Drawing.Color.White
        Me.hist市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村.Location = New System.Drawing.Point(198, 11)
        Me.hist市区町村.Name = "hist市区町村"
        Me.hist市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村.TabIndex = 3
        Me.hist市区町村.Tag = "住所_市区町村,varchar,25"
        '
        'hist都道府県
        '
        Me.hist都道府県._MyMax漢字文字数 = 0
        Me.hist都道府県._Myかな漢字モード = True
        Me.hist都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県._Myツールチップ = Nothing
        Me.hist都道府県._Myデータ取得または設定 = ""
        Me.hist都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県.BackColor = System.Drawing.Color.White
        Me.hist都道府県.Location = New System.Drawing.Point(109, 11)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県.TabIndex = 2
        Me.hist都道府県.Tag = "住所_都道府県,varchar,25"
        '
        'txt住所2
        '
        Me.txt住所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2.Location = New System.Drawing.Point(38, 54)
        Me.txt住所2.Name = "txt住所2"
        Me.txt住所2.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2.TabIndex = 4
        Me.txt住所2.Tag = "住所_その他2,varchar,100"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "〒"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(86, 139)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(263, 20)
        Me.TextBox7.TabIndex = 10
        Me.TextBox7.Tag = "eメール,varchar,100"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(86, 114)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(263, 20)
        Me.TextBox5.TabIndex = 9
        Me.TextBox5.Tag = "HomePage,varchar,200"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.PictureBox4)
        Me.GroupBox4.Controls.Add(Me.MyTel9)
        Me.GroupBox4.Controls.Add(Me.MyTel11)
        Me.GroupBox4.Controls.Add(Me.MyTel12)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.MyTel15)
        Me.GroupBox4.Controls.Add(Me.MyTel10)
        Me.GroupBox4.Controls.Add(Me.MyTel8)
        Me.GroupBox4.Location = New System.Drawing.Point(14, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(453, 83)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "主担当・副担当"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 25
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "肩書き"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(21, 36)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(78, 20)
        Me.MyHistoryCombo2.TabIndex = 0
        Me.MyHistoryCombo2.Tag = "担当_1_肩書き,varchar,25"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 25
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "肩書き"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(21, 57)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(78, 20)
        Me.MyHistoryCombo1.TabIndex = 5
        Me.MyHistoryCombo1.Tag = "担当_2_肩書き,varchar,25"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox9.Location = New System.Drawing.Point(99, 56)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(88, 20)
        Me.TextBox9.TabIndex = 6
        Me.TextBox9.Tag = "担当_2_氏名,varchar,25"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(99, 36)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(88, 20)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.Tag = "担当_1_氏名,varchar,25"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(47, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 212
        Me.Label18.Text = "役職"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(133, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 211
        Me.Label7.Text = "氏名"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(376, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 12)
        Me.Label36.TabIndex = 207
        Me.Label36.Text = "携帯TEL"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(304, 21)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(27, 12)
        Me.Label31.TabIndex = 205
        Me.Label31.Text = "FAX"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(221, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 12)
        Me.Label29.TabIndex = 203
        Me.Label29.Text = "TEL"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(21, 17)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(425, 19)
        Me.PictureBox4.TabIndex = 216
        Me.PictureBox4.TabStop = False
        '
        'MyTel9
        '
        Me.MyTel9._My電話番号 = ""
        Me.MyTel9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel9.Location = New System.Drawing.Point(358, 57)
        Me.MyTel9.Name = "MyTel9"
        Me.MyTel9.Size = New System.Drawing.Size(88, 20)
        Me.MyTel9.TabIndex = 9
        Me.MyTel9.Tag = "担当_2_携帯,varchar,18"
        '
        'MyTel11
        '
        Me.MyTel11._My電話番号 = ""
        Me.MyTel11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel11.Location = New System.Drawing.Point(273, 57)
        Me.MyTel11.Name = "MyTel11"
        Me.MyTel11.Size = New System.Drawing.Size(85, 20)
        Me.MyTel11.TabIndex = 8
        Me.MyTel11.Tag = "担当_2_FAX,varchar,18"
        '
        'MyTel12
        '
        Me.MyTel12._My電話番号 = ""
        Me.MyTel12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel12.Location = New System.Drawing.Point(187, 57)
        Me.MyTel12.Name = "MyTel12"
        Me.MyTel12.Size = New System.Drawing.Size(86, 20)
        Me.MyTel12.TabIndex = 7
        Me.MyTel12.Tag = "担当_2_TEL,varchar,18"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(4, 61)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 12)
        Me.Label38.TabIndex = 210
        Me.Label38.Text = "副"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(4, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 209
        Me.Label37.Text = "主"
        '
        'MyTel15
        '
        Me.MyTel15._My電話番号 = ""
        Me.MyTel15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel15.Location = New System.Drawing.Point(358, 36)
        Me.MyTel15.Name = "MyTel15"
        Me.MyTel15.Size = New System.Drawing.Size(88, 20)
        Me.MyTel15.TabIndex = 4
        Me.MyTel15.Tag = "担当_1_携帯,varchar,18"
        '
        'MyTel10
        '
        Me.MyTel10._My電話番号 = ""
        Me.MyTel10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel10.Location = New System.Drawing.Point(273, 36)
        Me.MyTel10.Name = "MyTel10"
        Me.MyTel10.Size = New System.Drawing.Size(85, 20)
        Me.MyTel10.TabIndex = 3
        Me.MyTel10.Tag = "担当_1_FAX,varchar,18"
        '
        'MyTel8
        '
        Me.MyTel8._My電話番号 = ""
        Me.MyTel8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel8.Location = New System.Drawing.Point(187, 36)
        Me.MyTel8.Name = "MyTel8"
        Me.MyTel8.Size = New System.Drawing.Size(86, 20)
        Me.MyTel8.TabIndex = 2
        Me.MyTel8.Tag = "担当_1_TEL,varchar,18"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(477, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 200
        Me.Label30.Text = "備考"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(509, 18)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(428, 267)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Tag = "備考,varchar,1400"
        '
        'panel地域区分
        '
        Me.panel地域区分.Controls.Add(Me.cmb地域区分)
        Me.panel地域区分.Location = New System.Drawing.Point(58, 0)
        Me.panel地域区分.Name = "panel地域区分"
        Me.panel地域区分.Size = New System.Drawing.Size(157, 21)
        Me.panel地域区分.TabIndex = 4
        '
        'cmb地域区分
        '
        Me.cmb地域区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb地域区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb地域区分.FormattingEnabled = True
        Me.cmb地域区分.Location = New System.Drawing.Point(6, 0)
        Me.cmb地域区分.Name = "cmb地域区分"
        Me.cmb地域区分.Size = New System.Drawing.Size(139, 20)
        Me.cmb地域区分.TabIndex = 10
        Me.cmb地域区分.Tag = "地域区分,varchar,20"
        '
        'panel事業区分
        '
        Me.panel事業区分.Controls.Add(Me.RadioButton34)
        Me.panel事業区分.Controls.Add(Me.RadioButton27)
        Me.panel事業区分.Controls.Add(Me.RadioButton28)
        Me.panel事業区分.Location = New System.Drawing.Point(433, 0)
        Me.panel事業区分.Name = "panel事業区分"
        Me.panel事業区分.Size = New System.Drawing.Size(232, 21)
        Me.panel事業区分.TabIndex = 5
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(139, 2)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton34.TabIndex = 2
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "事業区分,varchar,20,5.地域密着型"
        Me.RadioButton34.Text = "5.地域密着型"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(63, 2)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(79, 16)
        Me.RadioButton27.TabIndex = 1
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "事業区分,varchar,20,2.基準該当"
        Me.RadioButton27.Text = "2.基準該当"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(55, 16)
        Me.RadioButton28.TabIndex = 0
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "事業区分,varchar,20,1.指定"
        Me.RadioButton28.Text = "1.指定"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(14, 175)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 159
        Me.Label16.Text = "法人名称"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(73, 168)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(395, 20)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Tag = "正式名称,varchar,100"
        '
        'lbl生活保護法指定
        '
        Me.lbl生活保護法指定.AutoSize = True
        Me.lbl生活保護法指定.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl生活保護法指定.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl生活保護法指定.Location = New System.Drawing.Point(688, 3)
        Me.lbl生活保護法指定.Name = "lbl生活保護法指定"
        Me.lbl生活保護法指定.Size = New System.Drawing.Size(95, 12)
        Me.lbl生活保護法指定.TabIndex = 154
        Me.lbl生活保護法指定.Text = "生活保護法指定："
        '
        'panel生活保護法指定
        '
        Me.panel生活保護法指定.Controls.Add(Me.RadioButton2)
        Me.panel生活保護法指定.Controls.Add(Me.RadioButton1)
        Me.panel生活保護法指定.Location = New System.Drawing.Point(780, -1)
        Me.panel生活保護法指定.Name = "panel生活保護法指定"
        Me.panel生活保護法指定.Size = New System.Drawing.Size(89, 21)
        Me.panel生活保護法指定.TabIndex = 6
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(46, 2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(42, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "詳細_生活保護法指定,varchar,10,1.なし"
        Me.RadioButton2.Text = "なし"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(41, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "詳細_生活保護法指定,varchar,10,2.あり"
        Me.RadioButton1.Text = "あり"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'lbl事業区分
        '
        Me.lbl事業区分.AutoSize = True
        Me.lbl事業区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl事業区分.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl事業区分.Location = New System.Drawing.Point(376, 3)
        Me.lbl事業区分.Name = "lbl事業区分"
        Me.lbl事業区分.Size = New System.Drawing.Size(59, 12)
        Me.lbl事業区分.TabIndex = 152
        Me.lbl事業区分.Text = "事業区分："
        '
        'lbl地域区分
        '
        Me.lbl地域区分.AutoSize = True
        Me.lbl地域区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl地域区分.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl地域区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域区分.Name = "lbl地域区分"
        Me.lbl地域区分.Size = New System.Drawing.Size(59, 12)
        Me.lbl地域区分.TabIndex = 150
        Me.lbl地域区分.Text = "地域区分："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 12)
        Me.Label2.TabIndex = 140
        Me.Label2.Text = "E-Mail"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "ホームページ"
        '
        'baseサービス種類別プロパティ
        '
        Me.baseサービス種類別プロパティ.AutoScroll = True
        Me.baseサービス種類別プロパティ.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp13_訪問看護)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp77_複合型サービス)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp28_短期地域特定施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp76_定期巡回随時訪問介護看護)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp73_小規模多機能)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp27_短期特定施設)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp15_通所介護)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp46_予防居宅介護支援)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp43_居宅介護支援)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp22_短期老健)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp25_予防短期老健)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp21_短期入所)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp66_予防通所リハ)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp38_短期痴呆共同)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp16_通所リハ)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp23_短期医療)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp64_予防訪問リハ)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp14_訪問リハ)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp75_予防小規模多機能)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp74_予防認知通所)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp72_認知通所)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp71_夜間訪問)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp65_予防通所介護)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp63_予防訪問看護)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp62_予防訪問入浴)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp61_予防訪問介護)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp39_介護予防短期痴呆共同)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp26_予防短期医療)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp24_予防短期入所)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp17_福祉用具)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp12_訪問入浴)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp11_訪問介護)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.grp67_予防福祉用具)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.panel地域区分ほか)
        Me.baseサービス種類別プロパティ.Controls.Add(Me.base非表示用)
        Me.baseサービス種類別プロパティ.Location = New System.Drawing.Point(-2, -2)
        Me.baseサービス種類別プロパティ.Name = "baseサービス種類別プロパティ"
        Me.baseサービス種類別プロパティ.Size = New System.Drawing.Size(945, 301)
        Me.baseサービス種類別プロパティ.TabIndex = 132
        '
        'grp13_訪問看護
        '
        Me.grp13_訪問看護.Controls.Add(Me.grp訪問看護_医療保険)
        Me.grp13_訪問看護.Controls.Add(Me.GroupBox44)
        Me.grp13_訪問看護.Controls.Add(Me.GroupBox45)
        Me.grp13_訪問看護.Location = New System.Drawing.Point(3, 25)
        Me.grp13_訪問看護.Name = "grp13_訪問看護"
        Me.grp13_訪問看護.Size = New System.Drawing.Size(915, 433)
        Me.grp13_訪問看護.TabIndex = 113
        Me.grp13_訪問看護.TabStop = False
        Me.grp13_訪問看護.Text = "13.訪問看護"
        '
        'grp訪問看護_医療保険
        '
        Me.grp訪問看護_医療保険.Controls.Add(Me.Panel242)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label390)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label389)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Panel241)
        Me.grp訪問看護_医療保険.Controls.Add(Me.btnクリア_医療保険)
        Me.grp訪問看護_医療保険.Controls.Add(Me.TextBox26)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label323)
        Me.grp訪問看護_医療保険.Controls.Add(Me.TextBox25)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label322)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Panel195)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label321)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Panel194)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label320)
        Me.grp訪問看護_医療保険.Controls.Add(Me.TextBox24)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label318)
        Me.grp訪問看護_医療保険.Controls.Add(Me.TextBox23)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Panel115)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label316)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Panel123)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label317)
        Me.grp訪問看護_医療保険.Controls.Add(Me.Label319)
        Me.grp訪問看護_医療保険.Location = New System.Drawing.Point(287, 209)
        Me.grp訪問看護_医療保険.Name = "grp訪問看護_医療保険"
        Me.grp訪問看護_医療保険.Size = New System.Drawing.Size(621, 218)
        Me.grp訪問看護_医療保険.TabIndex = 23
        Me.grp訪問看護_医療保険.TabStop = False
        Me.grp訪問看護_医療保険.Text = "医療保険のみ使用"
        '
        'btnクリア_医療保険
        '
        Me.btnクリア_医療保険.Location = New System.Drawing.Point(564, 189)
        Me.btnクリア_医療保険.Name = "btnクリア_医療保険"
        Me.btnクリア_医療保険.Size = New System.Drawing.Size(46, 23)
        Me.btnクリア_医療保険.TabIndex = 39
        Me.btnクリア_医療保険.Text = "クリア"
        Me.btnクリア_医療保険.UseVisualStyleBackColor = True
        '
        'TextBox26
        '
        Me.TextBox26.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox26.Location = New System.Drawing.Point(235, 11)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(66, 20)
        Me.TextBox26.TabIndex = 38
        Me.TextBox26.Tag = "詳細_訪問看護_医療_ステーションコード,varchar,7"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(144, 16)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(85, 12)
        Me.Label323.TabIndex = 37
        Me.Label323.Text = "ステーションコード"
        '
        'TextBox25
        '
        Me.TextBox25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox25.Location = New System.Drawing.Point(98, 14)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(31, 20)
        Me.TextBox25.TabIndex = 36
        Me.TextBox25.Tag = "詳細_訪問看護_医療_都道府県番号,varchar,2"
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(15, 19)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(77, 12)
        Me.Label322.TabIndex = 35
        Me.Label322.Text = "都道府県番号"
        '
        'Panel195
        '
        Me.Panel195.Controls.Add(Me.RadioButton274)
        Me.Panel195.Controls.Add(Me.RadioButton456)
        Me.Panel195.Location = New System.Drawing.Point(249, 79)
        Me.Panel195.Name = "Panel195"
        Me.Panel195.Size = New System.Drawing.Size(297, 20)
        Me.Panel195.TabIndex = 34
        '
        'RadioButton274
        '
        Me.RadioButton274.AutoSize = True
        Me.RadioButton274.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton274.Name = "RadioButton274"
        Me.RadioButton274.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton274.TabIndex = 5
        Me.RadioButton274.TabStop = True
        Me.RadioButton274.Tag = "詳細_訪問看護_医療_緊急時訪問看護加算,varchar,50,2.あり"
        Me.RadioButton274.Text = "2.あり"
        Me.RadioButton274.UseVisualStyleBackColor = True
        '
        'RadioButton456
        '
        Me.RadioButton456.AutoSize = True
        Me.RadioButton456.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton456.Name = "RadioButton456"
        Me.RadioButton456.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton456.TabIndex = 4
        Me.RadioButton456.TabStop = True
        Me.RadioButton456.Tag = "詳細_訪問看護_医療_緊急時訪問看護加算,varchar,50,1.なし"
        Me.RadioButton456.Text = "1.なし"
        Me.RadioButton456.UseVisualStyleBackColor = True
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(15, 84)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(113, 12)
        Me.Label321.TabIndex = 33
        Me.Label321.Text = "緊急時訪問看護加算"
        '
        'Panel194
        '
        Me.Panel194.Controls.Add(Me.RadioButton212)
        Me.Panel194.Controls.Add(Me.RadioButton273)
        Me.Panel194.Location = New System.Drawing.Point(249, 59)
        Me.Panel194.Name = "Panel194"
        Me.Panel194.Size = New System.Drawing.Size(297, 20)
        Me.Panel194.TabIndex = 32
        '
        'RadioButton212
        '
        Me.RadioButton212.AutoSize = True
        Me.RadioButton212.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton212.Name = "RadioButton212"
        Me.RadioButton212.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton212.TabIndex = 3
        Me.RadioButton212.TabStop = True
        Me.RadioButton212.Tag = "詳細_訪問看護_医療_特別地域,varchar,50,2.あり"
        Me.RadioButton212.Text = "2.あり"
        Me.RadioButton212.UseVisualStyleBackColor = True
        '
        'RadioButton273
        '
        Me.RadioButton273.AutoSize = True
        Me.RadioButton273.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton273.Name = "RadioButton273"
        Me.RadioButton273.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton273.TabIndex = 2
        Me.RadioButton273.TabStop = True
        Me.RadioButton273.Tag = "詳細_訪問看護_医療_特別地域,varchar,50,1.なし"
        Me.RadioButton273.Text = "1.なし"
        Me.RadioButton273.UseVisualStyleBackColor = True
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(15, 64)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(125, 12)
        Me.Label320.TabIndex = 31
        Me.Label320.Text = "特別地域訪問看護加算"
        '
        'TextBox24
        '
        Me.TextBox24.Enabled = False
        Me.TextBox24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox24.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox24.Location = New System.Drawing.Point(444, 34)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(130, 20)
        Me.TextBox24.TabIndex = 30
        Me.TextBox24.TabStop = False
        Me.TextBox24.Tag = "詳細_訪問看護_医療_管理者氏名,varchar,100"
        Me.TextBox24.Visible = False
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.Enabled = False
        Me.Label318.Location = New System.Drawing.Point(377, 39)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(65, 12)
        Me.Label318.TabIndex = 29
        Me.Label318.Text = "管理者氏名"
        Me.Label318.Visible = False
        '
        'TextBox23
        '
        Me.TextBox23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox23.Location = New System.Drawing.Point(86, 36)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(239, 20)
        Me.TextBox23.TabIndex = 24
        Me.TextBox23.Tag = "詳細_訪問看護_医療_事業者名,varchar,100"
        '
        'Panel115
        '
        Me.Panel115.Controls.Add(Me.RadioButton13)
        Me.Panel115.Controls.Add(Me.RadioButton14)
        Me.Panel115.Location = New System.Drawing.Point(249, 117)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(297, 20)
        Me.Panel115.TabIndex = 28
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(49, 16)
        Me.RadioButton13.TabIndex = 1
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "詳細_訪問看護_医療_特別管理加算,varchar,50,2.あり"
        Me.RadioButton13.Text = "2.あり"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "詳細_訪問看護_医療_特別管理加算,varchar,50,1.なし"
        Me.RadioButton14.Text = "1.なし"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(15, 122)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(77, 12)
        Me.Label316.TabIndex = 27
        Me.Label316.Text = "特別管理加算"
        '
        'Panel123
        '
        Me.Panel123.Controls.Add(Me.RadioButton211)
        Me.Panel123.Controls.Add(Me.RadioButton15)
        Me.Panel123.Controls.Add(Me.RadioButton22)
        Me.Panel123.Location = New System.Drawing.Point(249, 97)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(297, 20)
        Me.Panel123.TabIndex = 26
        '
        'RadioButton211
        '
        Me.RadioButton211.AutoSize = True
        Me.RadioButton211.Location = New System.Drawing.Point(190, 3)
        Me.RadioButton211.Name = "RadioButton211"
        Me.RadioButton211.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton211.TabIndex = 2
        Me.RadioButton211.TabStop = True
        Me.RadioButton211.Tag = "詳細_訪問看護_医療_24時間_対応連絡_体制加算,varchar,50,3.24時間連絡"
        Me.RadioButton211.Text = "3.24時間連絡"
        Me.RadioButton211.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(93, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(91, 16)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "詳細_訪問看護_医療_24時間_対応連絡_体制加算,varchar,50,2.24時間対応"
        Me.RadioButton15.Text = "2.24時間対応"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(50, 16)
        Me.RadioButton22.TabIndex = 0
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "詳細_訪問看護_医療_24時間_対応連絡_体制加算,varchar,50,1.なし"
        Me.RadioButton22.Text = "1.なし"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(15, 103)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(151, 12)
        Me.Label317.TabIndex = 25
        Me.Label317.Text = "24時間 対応/連絡 体制加算"
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(15, 41)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(65, 12)
        Me.Label319.TabIndex = 8
        Me.Label319.Text = "事業者氏名"
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.Label388)
        Me.GroupBox44.Controls.Add(Me.CheckBox13)
        Me.GroupBox44.Controls.Add(Me.radio13_訪問看護_施設区分_病院)
        Me.GroupBox44.Controls.Add(Me.radio13_訪問看護_施設区分_ステーション)
        Me.GroupBox44.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(265, 115)
        Me.GroupBox44.TabIndex = 22
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "施設等の区分"
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(33, 90)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(92, 12)
        Me.Label388.TabIndex = 210
        Me.Label388.Text = "事業所と連携する"
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(17, 73)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(239, 17)
        Me.CheckBox13.TabIndex = 209
        Me.CheckBox13.Tag = "詳細_訪問看護_施設区分_定期巡回随時訪問介護看護事業所と連携,varchar,1"
        Me.CheckBox13.Text = "定期巡回・随時対応型訪問介護看護"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'radio13_訪問看護_施設区分_病院
        '
        Me.radio13_訪問看護_施設区分_病院.AutoSize = True
        Me.radio13_訪問看護_施設区分_病院.Location = New System.Drawing.Point(16, 40)
        Me.radio13_訪問看護_施設区分_病院.Name = "radio13_訪問看護_施設区分_病院"
        Me.radio13_訪問看護_施設区分_病院.Size = New System.Drawing.Size(113, 16)
        Me.radio13_訪問看護_施設区分_病院.TabIndex = 1
        Me.radio13_訪問看護_施設区分_病院.TabStop = True
        Me.radio13_訪問看護_施設区分_病院.Tag = "詳細_訪問看護_施設区分,varchar,50,2.病院又は診療所"
        Me.radio13_訪問看護_施設区分_病院.Text = "2.病院又は診療所"
        Me.radio13_訪問看護_施設区分_病院.UseVisualStyleBackColor = True
        '
        'radio13_訪問看護_施設区分_ステーション
        '
        Me.radio13_訪問看護_施設区分_ステーション.AutoSize = True
        Me.radio13_訪問看護_施設区分_ステーション.Location = New System.Drawing.Point(16, 20)
        Me.radio13_訪問看護_施設区分_ステーション.Name = "radio13_訪問看護_施設区分_ステーション"
        Me.radio13_訪問看護_施設区分_ステーション.Size = New System.Drawing.Size(132, 16)
        Me.radio13_訪問看護_施設区分_ステーション.TabIndex = 0
        Me.radio13_訪問看護_施設区分_ステーション.TabStop = True
        Me.radio13_訪問看護_施設区分_ステーション.Tag = "詳細_訪問看護_施設区分,varchar,50,1.訪問看護ステーション"
        Me.radio13_訪問看護_施設区分_ステーション.Text = "1.訪問看護ステーション"
        Me.radio13_訪問看護_施設区分_ステーション.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.Panel201)
        Me.GroupBox45.Controls.Add(Me.Label331)
        Me.GroupBox45.Controls.Add(Me.Panel139)
        Me.GroupBox45.Controls.Add(Me.Label235)
        Me.GroupBox45.Controls.Add(Me.Panel140)
        Me.GroupBox45.Controls.Add(Me.Label236)
        Me.GroupBox45.Controls.Add(Me.Panel137)
        Me.GroupBox45.Controls.Add(Me.Label233)
        Me.GroupBox45.Controls.Add(Me.Panel76)
        Me.GroupBox45.Controls.Add(Me.Panel78)
        Me.GroupBox45.Controls.Add(Me.Panel79)
        Me.GroupBox45.Controls.Add(Me.Panel83)
        Me.GroupBox45.Controls.Add(Me.Label83)
        Me.GroupBox45.Controls.Add(Me.Label85)
        Me.GroupBox45.Controls.Add(Me.Label86)
        Me.GroupBox45.Controls.Add(Me.Label90)
        Me.GroupBox45.Location = New System.Drawing.Point(288, 20)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(621, 182)
        Me.GroupBox45.TabIndex = 21
        Me.GroupBox45.TabStop = False
    End Sub
End Class
