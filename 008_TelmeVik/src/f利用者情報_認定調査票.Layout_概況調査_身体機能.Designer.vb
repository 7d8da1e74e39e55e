Partial Class f利用者情報_認定調査票
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Label134.Text = "訪問介護（ホームヘルプサービス）"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(255, 32)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(17, 12)
        Me.Label135.TabIndex = 1
        Me.Label135.Text = "月"
        '
        'ComboBox50
        '
        Me.ComboBox50.FormattingEnabled = True
        Me.ComboBox50.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox50.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox50.Location = New System.Drawing.Point(273, 28)
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(50, 20)
        Me.ComboBox50.TabIndex = 2
        Me.ComboBox50.Tag = "P12_訪問介護,varchar,4"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(329, 31)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(17, 12)
        Me.Label136.TabIndex = 3
        Me.Label136.Text = "回" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox4.Controls.Add(Me.ComboBox1)
        Me.GroupBox4.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(Me.MyDate1)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.Label35)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(914, 116)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ⅰ.調査実施者（記入者）"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 0
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "P11_所属機関"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(330, 52)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(359, 20)
        Me.MyHistoryCombo3.TabIndex = 1
        Me.MyHistoryCombo3.Tag = "P11_所属機関,varchar,44"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(99, 77)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(109, 20)
        Me.ComboBox1.TabIndex = 7
        Me.ComboBox1.Tag = "P11_記入者,varchar,30"
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 0
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "P11_実施場所"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(330, 23)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(359, 20)
        Me.MyHistoryCombo7.TabIndex = 9
        Me.MyHistoryCombo7.Tag = "P11_実施場所,varchar,50"
        '
        'TextBox9
        '
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.TextBox9.Location = New System.Drawing.Point(99, 53)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(128, 19)
        Me.TextBox9.TabIndex = 5
        Me.TextBox9.Tag = "P11_記入者フリガナ,varchar,30"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(99, 24)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 1
        Me.MyDate1.Tag = "P11_実施日時,datetime"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(265, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 12)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "所属機関"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(32, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "フリガナ"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(32, 80)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 12)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "記入者氏名"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(265, 27)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "実施場所"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(32, 27)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "実施日時"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.NameKanaPanel)
        Me.GroupBox5.Controls.Add(Me.NamePanel)
        Me.GroupBox5.Controls.Add(Me.txt対象者_フリガナ)
        Me.GroupBox5.Controls.Add(Me.Label119)
        Me.GroupBox5.Controls.Add(Me.GroupBox10)
        Me.GroupBox5.Controls.Add(Me.GroupBox9)
        Me.GroupBox5.Controls.Add(Me.MyDate3)
        Me.GroupBox5.Controls.Add(Me.Date生年月日)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.GroupBox11)
        Me.GroupBox5.Controls.Add(Me.txt対象者氏名)
        Me.GroupBox5.Controls.Add(Me.txt被保険者番号)
        Me.GroupBox5.Controls.Add(Me.txt保険者番号)
        Me.GroupBox5.Controls.Add(Me.ComboBox26)
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.btn調査対象者設定)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(7, 139)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(914, 264)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ⅱ.調査対象者"
        '
        'NameKanaPanel
        '
        Me.NameKanaPanel.BackColor = System.Drawing.Color.White
        Me.NameKanaPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NameKanaPanel.ForeColor = System.Drawing.Color.Black
        Me.NameKanaPanel.Location = New System.Drawing.Point(98, 17)
        Me.NameKanaPanel.Name = "NameKanaPanel"
        Me.NameKanaPanel.Size = New System.Drawing.Size(113, 20)
        Me.NameKanaPanel.TabIndex = 267
        Me.NameKanaPanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NamePanel
        '
        Me.NamePanel.BackColor = System.Drawing.Color.White
        Me.NamePanel.ForeColor = System.Drawing.Color.Black
        Me.NamePanel.Location = New System.Drawing.Point(98, 40)
        Me.NamePanel.Name = "NamePanel"
        Me.NamePanel.Size = New System.Drawing.Size(113, 20)
        Me.NamePanel.TabIndex = 266
        Me.NamePanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt対象者_フリガナ
        '
        Me.txt対象者_フリガナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt対象者_フリガナ.Location = New System.Drawing.Point(98, 18)
        Me.txt対象者_フリガナ.Name = "txt対象者_フリガナ"
        Me.txt対象者_フリガナ.Size = New System.Drawing.Size(85, 19)
        Me.txt対象者_フリガナ.TabIndex = 2
        Me.txt対象者_フリガナ.Tag = "P11_氏名フリガナ,varchar,30"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(37, 21)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(53, 12)
        Me.Label119.TabIndex = 1
        Me.Label119.Text = "フリガナ"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton1)
        Me.GroupBox10.Controls.Add(Me.RadioButton2)
        Me.GroupBox10.Location = New System.Drawing.Point(141, 75)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(150, 32)
        Me.GroupBox10.TabIndex = 14
        Me.GroupBox10.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(62, 12)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "P11_過去の認定,varchar,50,２回目以降"
        Me.RadioButton1.Text = "２回目以降"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(9, 12)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "P11_過去の認定,varchar,50,初回"
        Me.RadioButton2.Text = "初回"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.rb女)
        Me.GroupBox9.Controls.Add(Me.rb男)
        Me.GroupBox9.Location = New System.Drawing.Point(449, 39)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(86, 35)
        Me.GroupBox9.TabIndex = 12
        Me.GroupBox9.TabStop = False
        '
        'rb女
        '
        Me.rb女.AutoSize = True
        Me.rb女.ForeColor = System.Drawing.Color.Black
        Me.rb女.Location = New System.Drawing.Point(47, 13)
        Me.rb女.Name = "rb女"
        Me.rb女.Size = New System.Drawing.Size(35, 16)
        Me.rb女.TabIndex = 1
        Me.rb女.TabStop = True
        Me.rb女.Tag = "P11_性別,varchar,50,女"
        Me.rb女.Text = "女"
        Me.rb女.UseVisualStyleBackColor = True
        '
        'rb男
        '
        Me.rb男.AutoSize = True
        Me.rb男.ForeColor = System.Drawing.Color.Black
        Me.rb男.Location = New System.Drawing.Point(9, 13)
        Me.rb男.Name = "rb男"
        Me.rb男.Size = New System.Drawing.Size(35, 16)
        Me.rb男.TabIndex = 0
        Me.rb男.TabStop = True
        Me.rb男.Tag = "P11_性別,varchar,50,男"
        Me.rb男.Text = "男"
        Me.rb男.UseVisualStyleBackColor = True
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(385, 84)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(126, 19)
        Me.MyDate3.TabIndex = 16
        Me.MyDate3.Tag = "P11_前回認定日付,datetime"
        '
        'Date生年月日
        '
        Me.Date生年月日._MyIsReadOnly = False
        Me.Date生年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date生年月日._MyIsボタン表示 = True
        Me.Date生年月日._My日付 = New Date(CType(0, Long))
        Me.Date生年月日.BackColor = System.Drawing.Color.White
        Me.Date生年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date生年月日.Location = New System.Drawing.Point(280, 52)
        Me.Date生年月日.Name = "Date生年月日"
        Me.Date生年月日.Size = New System.Drawing.Size(126, 19)
        Me.Date生年月日.TabIndex = 10
        Me.Date生年月日.Tag = "P11_生年月日,datetime"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txt対象者_郵便)
        Me.GroupBox6.Controls.Add(Me.Label37)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.txt対象者_TEL)
        Me.GroupBox6.Controls.Add(Me.hist対象者_都道府県)
        Me.GroupBox6.Controls.Add(Me.txt対象者_住所)
        Me.GroupBox6.Controls.Add(Me.hist対象者_市区町村)
        Me.GroupBox6.Location = New System.Drawing.Point(99, 119)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(782, 49)
        Me.GroupBox6.TabIndex = 19
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "現住所"
        '
        'txt対象者_郵便
        '
        Me.txt対象者_郵便._My郵便番号 = ""
        Me.txt対象者_郵便._p入力_住所 = Me.txt対象者_住所
        Me.txt対象者_郵便._p入力_市区町村 = Me.hist対象者_市区町村
        Me.txt対象者_郵便._p入力_都道府県 = Me.hist対象者_都道府県
        Me.txt対象者_郵便.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt対象者_郵便.is郵便番号住所取得可能 = False
        Me.txt対象者_郵便.Location = New System.Drawing.Point(42, 21)
        Me.txt対象者_郵便.Name = "txt対象者_郵便"
        Me.txt対象者_郵便.Size = New System.Drawing.Size(63, 20)
        Me.txt対象者_郵便.TabIndex = 268
        Me.txt対象者_郵便.Tag = "P11_現住所_郵便,varchar,8"
        '
        'txt対象者_住所
        '
        Me.txt対象者_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt対象者_住所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt対象者_住所.Location = New System.Drawing.Point(341, 21)
        Me.txt対象者_住所.Name = "txt対象者_住所"
        Me.txt対象者_住所.Size = New System.Drawing.Size(314, 20)
        Me.txt対象者_住所.TabIndex = 4
        Me.txt対象者_住所.Tag = "P11_現住所_住所,varchar,120"
        '
        'hist対象者_市区町村
        '
        Me.hist対象者_市区町村._MyMax漢字文字数 = 0
        Me.hist対象者_市区町村._Myかな漢字モード = True
        Me.hist対象者_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist対象者_市区町村._Myツールチップ = Nothing
        Me.hist対象者_市区町村._Myデータ取得または設定 = ""
        Me.hist対象者_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist対象者_市区町村.BackColor = System.Drawing.Color.White
        Me.hist対象者_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist対象者_市区町村.Location = New System.Drawing.Point(198, 21)
        Me.hist対象者_市区町村.Name = "hist対象者_市区町村"
        Me.hist対象者_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist対象者_市区町村.TabIndex = 3
        Me.hist対象者_市区町村.Tag = "P11_現住所_市区町村,varchar,25"
        '
        'hist対象者_都道府県
        '
        Me.hist対象者_都道府県._MyMax漢字文字数 = 0
        Me.hist対象者_都道府県._Myかな漢字モード = True
        Me.hist対象者_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist対象者_都道府県._Myツールチップ = Nothing
        Me.hist対象者_都道府県._Myデータ取得または設定 = ""
        Me.hist対象者_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist対象者_都道府県.BackColor = System.Drawing.Color.White
        Me.hist対象者_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist対象者_都道府県.Location = New System.Drawing.Point(109, 21)
        Me.hist対象者_都道府県.Name = "hist対象者_都道府県"
        Me.hist対象者_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist対象者_都道府県.TabIndex = 2
        Me.hist対象者_都道府県.Tag = "P11_現住所_都道府県,varchar,25"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(23, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "〒"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(659, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(23, 12)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "TEL"
        '
        'txt対象者_TEL
        '
        Me.txt対象者_TEL._My電話番号 = ""
        Me.txt対象者_TEL.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt対象者_TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt対象者_TEL.Location = New System.Drawing.Point(685, 21)
        Me.txt対象者_TEL.Name = "txt対象者_TEL"
        Me.txt対象者_TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt対象者_TEL.TabIndex = 6
        Me.txt対象者_TEL.Tag = "P11_現住所_TEL,varchar,18"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txt連絡先_郵便)
        Me.GroupBox11.Controls.Add(Me.txt連絡先_続柄)
        Me.GroupBox11.Controls.Add(Me.Label47)
        Me.GroupBox11.Controls.Add(Me.txt連絡先_氏名)
        Me.GroupBox11.Controls.Add(Me.Label46)
        Me.GroupBox11.Controls.Add(Me.txt連絡先_TEL)
        Me.GroupBox11.Controls.Add(Me.hist連絡先_都道府県)
        Me.GroupBox11.Controls.Add(Me.txt連絡先_住所)
        Me.GroupBox11.Controls.Add(Me.hist連絡先_市区町村)
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.Label44)
        Me.GroupBox11.Location = New System.Drawing.Point(99, 178)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(782, 76)
        Me.GroupBox11.TabIndex = 20
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "家族等連絡先"
        '
        'txt連絡先_郵便
        '
        Me.txt連絡先_郵便._My郵便番号 = ""
        Me.txt連絡先_郵便._p入力_住所 = Me.txt連絡先_住所
        Me.txt連絡先_郵便._p入力_市区町村 = Me.hist連絡先_市区町村
        Me.txt連絡先_郵便._p入力_都道府県 = Me.hist連絡先_都道府県
        Me.txt連絡先_郵便.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt連絡先_郵便.is郵便番号住所取得可能 = False
        Me.txt連絡先_郵便.Location = New System.Drawing.Point(42, 21)
        Me.txt連絡先_郵便.Name = "txt連絡先_郵便"
        Me.txt連絡先_郵便.Size = New System.Drawing.Size(63, 20)
        Me.txt連絡先_郵便.TabIndex = 268
        Me.txt連絡先_郵便.Tag = "P11_緊急_郵便,varchar,8"
        '
        'txt連絡先_住所
        '
        Me.txt連絡先_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先_住所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt連絡先_住所.Location = New System.Drawing.Point(341, 21)
        Me.txt連絡先_住所.Name = "txt連絡先_住所"
        Me.txt連絡先_住所.Size = New System.Drawing.Size(314, 20)
        Me.txt連絡先_住所.TabIndex = 4
        Me.txt連絡先_住所.Tag = "P11_緊急_住所,varchar,50"
        '
        'hist連絡先_市区町村
        '
        Me.hist連絡先_市区町村._MyMax漢字文字数 = 0
        Me.hist連絡先_市区町村._Myかな漢字モード = True
        Me.hist連絡先_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist連絡先_市区町村._Myツールチップ = Nothing
        Me.hist連絡先_市区町村._Myデータ取得または設定 = ""
        Me.hist連絡先_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist連絡先_市区町村.BackColor = System.Drawing.Color.White
        Me.hist連絡先_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist連絡先_市区町村.Location = New System.Drawing.Point(198, 21)
        Me.hist連絡先_市区町村.Name = "hist連絡先_市区町村"
        Me.hist連絡先_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist連絡先_市区町村.TabIndex = 3
        Me.hist連絡先_市区町村.Tag = "P11_緊急_市区町村,varchar,25"
        '
        'hist連絡先_都道府県
        '
        Me.hist連絡先_都道府県._MyMax漢字文字数 = 0
        Me.hist連絡先_都道府県._Myかな漢字モード = True
        Me.hist連絡先_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist連絡先_都道府県._Myツールチップ = Nothing
        Me.hist連絡先_都道府県._Myデータ取得または設定 = ""
        Me.hist連絡先_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist連絡先_都道府県.BackColor = System.Drawing.Color.White
        Me.hist連絡先_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist連絡先_都道府県.Location = New System.Drawing.Point(109, 21)
        Me.hist連絡先_都道府県.Name = "hist連絡先_都道府県"
        Me.hist連絡先_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist連絡先_都道府県.TabIndex = 2
        Me.hist連絡先_都道府県.Tag = "P11_緊急_都道府県,varchar,25"
        '
        'txt連絡先_続柄
        '
        Me.txt連絡先_続柄._MyMax漢字文字数 = 5
        Me.txt連絡先_続柄._Myかな漢字モード = True
        Me.txt連絡先_続柄._Myかな漢字モード_半角カタカナ固定 = False
        Me.txt連絡先_続柄._Myツールチップ = Nothing
        Me.txt連絡先_続柄._Myデータ取得または設定 = ""
        Me.txt連絡先_続柄._Myヒストリ項目名 = Nothing
        Me.txt連絡先_続柄.BackColor = System.Drawing.Color.White
        Me.txt連絡先_続柄.Location = New System.Drawing.Point(274, 48)
        Me.txt連絡先_続柄.Name = "txt連絡先_続柄"
        Me.txt連絡先_続柄.Size = New System.Drawing.Size(99, 20)
        Me.txt連絡先_続柄.TabIndex = 10
        Me.txt連絡先_続柄.Tag = "P11_緊急_関係,varchar,10"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(23, 25)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(17, 12)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "〒"
        '
        'txt連絡先_氏名
        '
        Me.txt連絡先_氏名.Location = New System.Drawing.Point(58, 49)
        Me.txt連絡先_氏名.Name = "txt連絡先_氏名"
        Me.txt連絡先_氏名.Size = New System.Drawing.Size(95, 19)
        Me.txt連絡先_氏名.TabIndex = 8
        Me.txt連絡先_氏名.Tag = "P11_緊急_氏名,varchar,14"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(659, 25)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(23, 12)
        Me.Label46.TabIndex = 5
        Me.Label46.Text = "TEL"
        '
        'txt連絡先_TEL
        '
        Me.txt連絡先_TEL._My電話番号 = ""
        Me.txt連絡先_TEL.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先_TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt連絡先_TEL.Location = New System.Drawing.Point(685, 21)
        Me.txt連絡先_TEL.Name = "txt連絡先_TEL"
        Me.txt連絡先_TEL.Size = New System.Drawing.Size(85, 23)
        Me.txt連絡先_TEL.TabIndex = 6
        Me.txt連絡先_TEL.Tag = "P11_緊急_TEL,varchar,18"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(24, 52)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(29, 12)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "氏名"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(160, 53)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(113, 12)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "調査対象者との関係"
        '
        'txt対象者氏名
        '
        Me.txt対象者氏名.Location = New System.Drawing.Point(98, 40)
        Me.txt対象者氏名.Name = "txt対象者氏名"
        Me.txt対象者氏名.Size = New System.Drawing.Size(110, 19)
        Me.txt対象者氏名.TabIndex = 4
        Me.txt対象者氏名.Tag = "P11_氏名,varchar,30"
        '
        'txt被保険者番号
        '
        Me.txt被保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt被保険者番号.Location = New System.Drawing.Point(453, 18)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(67, 19)
        Me.txt被保険者番号.TabIndex = 8
        Me.txt被保険者番号.Tag = "P11_被保険者番号,varchar,10"
        '
        'txt保険者番号
        '
        Me.txt保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt保険者番号.Location = New System.Drawing.Point(307, 18)
        Me.txt保険者番号.Name = "txt保険者番号"
        Me.txt保険者番号.Size = New System.Drawing.Size(45, 19)
        Me.txt保険者番号.TabIndex = 6
        Me.txt保険者番号.Tag = "P11_保険者番号,varchar,6"
        '
        'ComboBox26
        '
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Location = New System.Drawing.Point(604, 84)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(93, 20)
        Me.ComboBox26.TabIndex = 18
        Me.ComboBox26.Tag = "P11_前回認定結果,varchar,50"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(302, 88)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 12)
        Me.Label49.TabIndex = 15
        Me.Label49.Text = "前回認定日付"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(70, 88)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 12)
        Me.Label45.TabIndex = 13
        Me.Label45.Text = "過去の認定"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(518, 88)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 12)
        Me.Label40.TabIndex = 17
        Me.Label40.Text = "前回認定結果"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(415, 56)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 12)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "性別"
        '
        'btn調査対象者設定
        '
        Me.btn調査対象者設定.ForeColor = System.Drawing.Color.Black
        Me.btn調査対象者設定.Location = New System.Drawing.Point(778, 18)
        Me.btn調査対象者設定.Name = "btn調査対象者設定"
        Me.btn調査対象者設定.Size = New System.Drawing.Size(122, 23)
        Me.btn調査対象者設定.TabIndex = 0
        Me.btn調査対象者設定.Text = "利用者情報から複写"
        Me.btn調査対象者設定.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(226, 56)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 12)
        Me.Label42.TabIndex = 9
        Me.Label42.Text = "生年月日"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(27, 44)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 12)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "対象者氏名"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(371, 21)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 12)
        Me.Label48.TabIndex = 7
        Me.Label48.Text = "被保険者番号"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(240, 21)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 12)
        Me.Label50.TabIndex = 5
        Me.Label50.Text = "保険者番号"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.gb1_11)
        Me.TabPage2.Controls.Add(Me.gb1_10)
        Me.TabPage2.Controls.Add(Me.gb1_9)
        Me.TabPage2.Controls.Add(Me.gb1_8)
        Me.TabPage2.Controls.Add(Me.gb1_13)
        Me.TabPage2.Controls.Add(Me.gb1_12)
        Me.TabPage2.Controls.Add(Me.gb1_7)
        Me.TabPage2.Controls.Add(Me.gb1_6)
        Me.TabPage2.Controls.Add(Me.gb1_5)
        Me.TabPage2.Controls.Add(Me.gb1_4)
        Me.TabPage2.Controls.Add(Me.gb1_3)
        Me.TabPage2.Controls.Add(Me.gb1_2)
        Me.TabPage2.Controls.Add(Me.gb1_1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(948, 327)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "1 身体機能・起居動作"
        '
        'gb1_11
        '
        Me.gb1_11.Controls.Add(Me.txt特記1_11)
        Me.gb1_11.Controls.Add(Me.RadioButton17)
        Me.gb1_11.Controls.Add(Me.RadioButton18)
        Me.gb1_11.Controls.Add(Me.RadioButton19)
        Me.gb1_11.Controls.Add(Me.Label67)
        Me.gb1_11.Location = New System.Drawing.Point(4, 817)
        Me.gb1_11.Name = "gb1_11"
        Me.gb1_11.Size = New System.Drawing.Size(916, 74)
        Me.gb1_11.TabIndex = 15
        Me.gb1_11.TabStop = False
        Me.gb1_11.Text = "1-11.つめ切りについて、あてはまるものを選んでください。"
        '
        'txt特記1_11
        '
        Me.txt特記1_11._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_11._hasMaxHeight = False
        Me.txt特記1_11._MyText = ""
        Me.txt特記1_11._ReadOnly = False
        Me.txt特記1_11.Location = New System.Drawing.Point(511, 17)
        Me.txt特記1_11.MaxLength = 32767
        Me.txt特記1_11.Name = "txt特記1_11"
        Me.txt特記1_11.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_11.TabIndex = 5
        Me.txt特記1_11.Tag = "K1_11_特記,varchar"
        Me.txt特記1_11.入力行数 = 2
        Me.txt特記1_11.行数 = 3
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.ForeColor = System.Drawing.Color.Black
        Me.RadioButton17.Location = New System.Drawing.Point(259, 41)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton17.TabIndex = 2
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "K1_11_つめ切り,varchar,1,3"
        Me.RadioButton17.Text = "3.全介助"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.ForeColor = System.Drawing.Color.Black
        Me.RadioButton18.Location = New System.Drawing.Point(157, 41)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton18.TabIndex = 1
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "K1_11_つめ切り,varchar,1,2"
        Me.RadioButton18.Text = "2.一部介助"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.ForeColor = System.Drawing.Color.Black
        Me.RadioButton19.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton19.TabIndex = 0
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "K1_11_つめ切り,varchar,1,1"
        Me.RadioButton19.Text = "1.介助されていない"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(481, 17)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 12)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "特記"
        '
        'gb1_10
        '
        Me.gb1_10.Controls.Add(Me.txt特記1_10)
        Me.gb1_10.Controls.Add(Me.RadioButton50)
        Me.gb1_10.Controls.Add(Me.RadioButton51)
        Me.gb1_10.Controls.Add(Me.RadioButton52)
        Me.gb1_10.Controls.Add(Me.RadioButton53)
        Me.gb1_10.Controls.Add(Me.Label63)
        Me.gb1_10.Location = New System.Drawing.Point(4, 737)
        Me.gb1_10.Name = "gb1_10"
        Me.gb1_10.Size = New System.Drawing.Size(916, 74)
        Me.gb1_10.TabIndex = 14
        Me.gb1_10.TabStop = False
        Me.gb1_10.Text = "1-10.洗身について、あてはまるものを選んでください。"
        '
        'txt特記1_10
        '
        Me.txt特記1_10._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_10._hasMaxHeight = False
        Me.txt特記1_10._MyText = ""
        Me.txt特記1_10._ReadOnly = False
        Me.txt特記1_10.Location = New System.Drawing.Point(511, 17)
        Me.txt特記1_10.MaxLength = 32767
        Me.txt特記1_10.Name = "txt特記1_10"
        Me.txt特記1_10.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_10.TabIndex = 5
        Me.txt特記1_10.Tag = "K1_10_特記,varchar"
        Me.txt特記1_10.入力行数 = 2
        Me.txt特記1_10.行数 = 3
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.ForeColor = System.Drawing.Color.Black
        Me.RadioButton50.Location = New System.Drawing.Point(351, 41)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton50.TabIndex = 3
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "K1_10_洗身,varchar,1,4"
        Me.RadioButton50.Text = "4.行っていない"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.ForeColor = System.Drawing.Color.Black
        Me.RadioButton51.Location = New System.Drawing.Point(259, 41)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton51.TabIndex = 2
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "K1_10_洗身,varchar,1,3"
        Me.RadioButton51.Text = "3.全介助"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.ForeColor = System.Drawing.Color.Black
        Me.RadioButton52.Location = New System.Drawing.Point(157, 41)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton52.TabIndex = 1
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "K1_10_洗身,varchar,1,2"
        Me.RadioButton52.Text = "2.一部介助"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.ForeColor = System.Drawing.Color.Black
        Me.RadioButton53.Location = New System.Drawing.Point(20, 41)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton53.TabIndex = 0
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Tag = "K1_10_洗身,varchar,1,1"
        Me.RadioButton53.Text = "1.介助されていない"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(481, 17)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(29, 12)
        Me.Label63.TabIndex = 4
        Me.Label63.Text = "特記"
        '
        'gb1_9
        '
        Me.gb1_9.Controls.Add(Me.txt特記1_9)
        Me.gb1_9.Controls.Add(Me.RadioButton54)
        Me.gb1_9.Controls.Add(Me.RadioButton55)
        Me.gb1_9.Controls.Add(Me.RadioButton56)
        Me.gb1_9.Controls.Add(Me.Label64)
        Me.gb1_9.Location = New System.Drawing.Point(4, 655)
        Me.gb1_9.Name = "gb1_9"
        Me.gb1_9.Size = New System.Drawing.Size(916, 74)
        Me.gb1_9.TabIndex = 13
        Me.gb1_9.TabStop = False
        Me.gb1_9.Text = "1-9.片足での立位保持について、あてはまるものを選んでください。"
        '
        'txt特記1_9
        '
        Me.txt特記1_9._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_9._hasMaxHeight = False
        Me.txt特記1_9._MyText = ""
        Me.txt特記1_9._ReadOnly = False
        Me.txt特記1_9.Location = New System.Drawing.Point(511, 17)
        Me.txt特記1_9.MaxLength = 32767
        Me.txt特記1_9.Name = "txt特記1_9"
        Me.txt特記1_9.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_9.TabIndex = 4
        Me.txt特記1_9.Tag = "K1_9_特記,varchar"
        Me.txt特記1_9.入力行数 = 2
        Me.txt特記1_9.行数 = 3
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.ForeColor = System.Drawing.Color.Black
        Me.RadioButton54.Location = New System.Drawing.Point(354, 35)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton54.TabIndex = 2
        Me.RadioButton54.TabStop = True
        Me.RadioButton54.Tag = "K1_9_片足での立位,varchar,1,3"
        Me.RadioButton54.Text = "3.できない"
        Me.RadioButton54.UseVisualStyleBackColor = True
        '
        'RadioButton55
        '
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.ForeColor = System.Drawing.Color.Black
        Me.RadioButton55.Location = New System.Drawing.Point(181, 35)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(167, 16)
        Me.RadioButton55.TabIndex = 1
        Me.RadioButton55.TabStop = True
        Me.RadioButton55.Tag = "K1_9_片足での立位,varchar,1,2"
        Me.RadioButton55.Text = "2.何か支えがあればできる"
        Me.RadioButton55.UseVisualStyleBackColor = True
        '
        'RadioButton56
        '
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.ForeColor = System.Drawing.Color.Black
        Me.RadioButton56.Location = New System.Drawing.Point(20, 35)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(131, 16)
        Me.RadioButton56.TabIndex = 0
        Me.RadioButton56.TabStop = True
        Me.RadioButton56.Tag = "K1_9_片足での立位,varchar,1,1"
        Me.RadioButton56.Text = "1.支えなしでできる"
        Me.RadioButton56.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(481, 17)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 12)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "特記"
        '
        'gb1_8
        '
        Me.gb1_8.Controls.Add(Me.txt特記1_8)
        Me.gb1_8.Controls.Add(Me.RadioButton57)
        Me.gb1_8.Controls.Add(Me.RadioButton58)
        Me.gb1_8.Controls.Add(Me.RadioButton59)
        Me.gb1_8.Controls.Add(Me.Label65)
        Me.gb1_8.Location = New System.Drawing.Point(4, 573)
        Me.gb1_8.Name = "gb1_8"
        Me.gb1_8.Size = New System.Drawing.Size(916, 74)
        Me.gb1_8.TabIndex = 12
        Me.gb1_8.TabStop = False
        Me.gb1_8.Text = "1-8.立ち上がりについて、あてはまるものを選んでください。"
        '
        'txt特記1_8
        '
        Me.txt特記1_8._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_8._hasMaxHeight = False
        Me.txt特記1_8._MyText = ""
        Me.txt特記1_8._ReadOnly = False
        Me.txt特記1_8.Location = New System.Drawing.Point(511, 15)
        Me.txt特記1_8.MaxLength = 32767
        Me.txt特記1_8.Name = "txt特記1_8"
        Me.txt特記1_8.Size = New System.Drawing.Size(381, 48)
        Me.txt特記1_8.TabIndex = 4
        Me.txt特記1_8.Tag = "K1_8_特記,varchar"
        Me.txt特記1_8.入力行数 = 2
        Me.txt特記1_8.行数 = 3
        '
        'RadioButton57
        '
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.ForeColor = System.Drawing.Color.Black
        Me.RadioButton57.Location = New System.Drawing.Point(354, 34)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton57.TabIndex = 2
        Me.RadioButton57.TabStop = True
        Me.RadioButton57.Tag = "K1_8_立ち上がり,varchar,1,3"
        Me.RadioButton57.Text = "3.できない"
        Me.RadioButton57.UseVisualStyleBackColor = True
        '
        'RadioButton58
        '
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.ForeColor = System.Drawing.Color.Black
        Me.RadioButton58.Location = New System.Drawing.Point(181, 34)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(167, 16)
        Me.RadioButton58.TabIndex = 1
        Me.RadioButton58.TabStop = True
        Me.RadioButton58.Tag = "K1_8_立ち上がり,varchar,1,2"
        Me.RadioButton58.Text = "2.何かにつかまればできる"
        Me.RadioButton58.UseVisualStyleBackColor = True
        '
        'RadioButton59
        '
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.ForeColor = System.Drawing.Color.Black
        Me.RadioButton59.Location = New System.Drawing.Point(20, 34)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton59.TabIndex = 0
        Me.RadioButton59.TabStop = True
        Me.RadioButton59.Tag = "K1_8_立ち上がり,varchar,1,1"
        Me.RadioButton59.Text = "1.つかまらないでできる"
        Me.RadioButton59.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(481, 16)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "特記"
        '
        'gb1_13
        '
        Me.gb1_13.Controls.Add(Me.txt特記1_13)
        Me.gb1_13.Controls.Add(Me.RadioButton109)
        Me.gb1_13.Controls.Add(Me.RadioButton110)
        Me.gb1_13.Controls.Add(Me.RadioButton111)
        Me.gb1_13.Controls.Add(Me.RadioButton112)
        Me.gb1_13.Controls.Add(Me.RadioButton113)
        Me.gb1_13.Controls.Add(Me.Label66)
        Me.gb1_13.Location = New System.Drawing.Point(3, 1017)
        Me.gb1_13.Name = "gb1_13"
        Me.gb1_13.Size = New System.Drawing.Size(916, 114)
        Me.gb1_13.TabIndex = 11
        Me.gb1_13.TabStop = False
        Me.gb1_13.Text = "1-13.聴力について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記1_13
        '
        Me.txt特記1_13._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_13._hasMaxHeight = False
        Me.txt特記1_13._MyText = ""
        Me.txt特記1_13._ReadOnly = False
        Me.txt特記1_13.Location = New System.Drawing.Point(514, 16)
        Me.txt特記1_13.MaxLength = 32767
        Me.txt特記1_13.Name = "txt特記1_13"
        Me.txt特記1_13.Size = New System.Drawing.Size(381, 108)
        Me.txt特記1_13.TabIndex = 6
        Me.txt特記1_13.Tag = "K1_13_特記,varchar"
        Me.txt特記1_13.入力行数 = 2
        Me.txt特記1_13.行数 = 8
        '
        'RadioButton109
        '
        Me.RadioButton109.AutoSize = True
        Me.RadioButton109.ForeColor = System.Drawing.Color.Black
        Me.RadioButton109.Location = New System.Drawing.Point(44, 72)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.Size = New System.Drawing.Size(143, 16)
        Me.RadioButton109.TabIndex = 3
        Me.RadioButton109.TabStop = True
        Me.RadioButton109.Tag = "K1_13_聴力,varchar,1,4"
        Me.RadioButton109.Text = "4.ほとんど聞こえない"
        Me.RadioButton109.UseVisualStyleBackColor = True
        '
        'RadioButton110
        '
        Me.RadioButton110.AutoSize = True
        Me.RadioButton110.ForeColor = System.Drawing.Color.Black
        Me.RadioButton110.Location = New System.Drawing.Point(44, 54)
        Me.RadioButton110.Name = "RadioButton110"
        Me.RadioButton110.Size = New System.Drawing.Size(239, 16)
        Me.RadioButton110.TabIndex = 2
        Me.RadioButton110.TabStop = True
        Me.RadioButton110.Tag = "K1_13_聴力,varchar,1,3"
        Me.RadioButton110.Text = "3.かなり大きな声なら何とか聞き取れる"
        Me.RadioButton110.UseVisualStyleBackColor = True
        '
        'RadioButton111
        '
        Me.RadioButton111.AutoSize = True
        Me.RadioButton111.ForeColor = System.Drawing.Color.Black
        Me.RadioButton111.Location = New System.Drawing.Point(44, 36)
        Me.RadioButton111.Name = "RadioButton111"
        Me.RadioButton111.Size = New System.Drawing.Size(191, 16)
        Me.RadioButton111.TabIndex = 1
        Me.RadioButton111.TabStop = True
        Me.RadioButton111.Tag = "K1_13_聴力,varchar,1,2"
        Me.RadioButton111.Text = "2.普通の声がやっと聞き取れる"
        Me.RadioButton111.UseVisualStyleBackColor = True
        '
        'RadioButton112
        '
        Me.RadioButton112.AutoSize = True
        Me.RadioButton112.ForeColor = System.Drawing.Color.Black
        Me.RadioButton112.Location = New System.Drawing.Point(44, 90)
        Me.RadioButton112.Name = "RadioButton112"
        Me.RadioButton112.Size = New System.Drawing.Size(179, 16)
        Me.RadioButton112.TabIndex = 4
        Me.RadioButton112.TabStop = True
        Me.RadioButton112.Tag = "K1_13_聴力,varchar,1,5"
        Me.RadioButton112.Text = "5.聞こえているのか判断不能"
        Me.RadioButton112.UseVisualStyleBackColor = True
        '
        'RadioButton113
        '
        Me.RadioButton113.AutoSize = True
        Me.RadioButton113.ForeColor = System.Drawing.Color.Black
        Me.RadioButton113.Location = New System.Drawing.Point(44, 18)
        Me.RadioButton113.Name = "RadioButton113"
        Me.RadioButton113.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton113.TabIndex = 0
        Me.RadioButton113.TabStop = True
        Me.RadioButton113.Tag = "K1_13_聴力,varchar,1,1"
        Me.RadioButton113.Text = "1.普通"
        Me.RadioButton113.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(484, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 12)
        Me.Label66.TabIndex = 5
        Me.Label66.Text = "特記"
        '
        'gb1_12
        '
        Me.gb1_12.Controls.Add(Me.txt特記1_12)
        Me.gb1_12.Controls.Add(Me.RadioButton117)
        Me.gb1_12.Controls.Add(Me.RadioButton118)
        Me.gb1_12.Controls.Add(Me.RadioButton119)
        Me.gb1_12.Controls.Add(Me.RadioButton120)
        Me.gb1_12.Controls.Add(Me.RadioButton121)
        Me.gb1_12.Controls.Add(Me.Label68)
        Me.gb1_12.Location = New System.Drawing.Point(4, 897)
        Me.gb1_12.Name = "gb1_12"
        Me.gb1_12.Size = New System.Drawing.Size(916, 114)
        Me.gb1_12.TabIndex = 10
        Me.gb1_12.TabStop = False
        Me.gb1_12.Text = "1-12.視力について、あてはまるものを一つだけ選んでください。"
        '
        'txt特記1_12
        '
        Me.txt特記1_12._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記1_12._hasMaxHeight = False
        Me.txt特記1_12._MyText = ""
        Me.txt特記1_12._ReadOnly = False
        Me.txt特記1_12.Location = New System.Drawing.Point(511, 16)
        Me.txt特記1_12.MaxLength = 32767
        Me.txt特記1_12.Name = "txt特記1_12"
        Me.txt特記1_12.Size = New System.Drawing.Size(381, 108)
    End Sub

End Class
