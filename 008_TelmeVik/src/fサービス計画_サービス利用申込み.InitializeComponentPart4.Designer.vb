Partial Class fサービス計画_サービス利用申込み
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(175, 40)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(205, 20)
        Me.MyHistoryCombo4.TabIndex = 5
        Me.MyHistoryCombo4.Tag = "種類15_既往症_テキスト,varchar,30"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 15
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "機能障害_テキスト"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(175, 14)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(205, 20)
        Me.MyHistoryCombo3.TabIndex = 2
        Me.MyHistoryCombo3.Tag = "種類15_機能障害_テキスト,varchar,30"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 101)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 12)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "アレルギー"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "使用薬"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "既往症"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "機能障害"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox20)
        Me.GroupBox4.Controls.Add(Me.CheckBox21)
        Me.GroupBox4.Controls.Add(Me.CheckBox29)
        Me.GroupBox4.Controls.Add(Me.CheckBox30)
        Me.GroupBox4.Controls.Add(Me.CheckBox31)
        Me.GroupBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(390, 43)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "希望サービス"
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(321, 18)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox20.TabIndex = 4
        Me.CheckBox20.Tag = "種類15_希望サービス_食事"
        Me.CheckBox20.Text = "食事"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(267, 18)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox21.TabIndex = 3
        Me.CheckBox21.Tag = "種類15_希望サービス_送迎"
        Me.CheckBox21.Text = "送迎"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(213, 18)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox29.TabIndex = 2
        Me.CheckBox29.Tag = "種類15_希望サービス_入浴"
        Me.CheckBox29.Text = "入浴"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(143, 18)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox30.TabIndex = 1
        Me.CheckBox30.Tag = "種類15_希望サービス_機能訓練"
        Me.CheckBox30.Text = "機能訓練"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(17, 18)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox31.TabIndex = 0
        Me.CheckBox31.Tag = "種類15_希望サービス_レクリエーション"
        Me.CheckBox31.Text = "レクリエーション"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'gb主治医
        '
        Me.gb主治医.Controls.Add(Me.zip主治医)
        Me.gb主治医.Controls.Add(Me.hist市区町村_主治医)
        Me.gb主治医.Controls.Add(Me.hist都道府県_主治医)
        Me.gb主治医.Controls.Add(Me.Label73)
        Me.gb主治医.Controls.Add(Me.txt主治医住所)
        Me.gb主治医.Controls.Add(Me.hist主治医師名)
        Me.gb主治医.Controls.Add(Me.hist主治医施設)
        Me.gb主治医.Controls.Add(Me.btn主治医)
        Me.gb主治医.Controls.Add(Me.Label31)
        Me.gb主治医.Controls.Add(Me.Label32)
        Me.gb主治医.Controls.Add(Me.Label34)
        Me.gb主治医.Controls.Add(Me.Label35)
        Me.gb主治医.Controls.Add(Me.tel主治医)
        Me.gb主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb主治医.Location = New System.Drawing.Point(521, 222)
        Me.gb主治医.Name = "gb主治医"
        Me.gb主治医.Size = New System.Drawing.Size(403, 153)
        Me.gb主治医.TabIndex = 31
        Me.gb主治医.TabStop = False
        Me.gb主治医.Text = "主治医"
        '
        'zip主治医
        '
        Me.zip主治医._My郵便番号 = ""
        Me.zip主治医._p入力_住所 = Me.txt主治医住所
        Me.zip主治医._p入力_市区町村 = Me.hist市区町村_主治医
        Me.zip主治医._p入力_都道府県 = Me.hist都道府県_主治医
        Me.zip主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip主治医.Location = New System.Drawing.Point(100, 84)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(63, 20)
        Me.zip主治医.TabIndex = 14
        Me.zip主治医.Tag = "主治医_郵便番号,varchar,8"
        '
        'txt主治医住所
        '
        Me.txt主治医住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt主治医住所.Location = New System.Drawing.Point(84, 107)
        Me.txt主治医住所.Name = "txt主治医住所"
        Me.txt主治医住所.Size = New System.Drawing.Size(288, 19)
        Me.txt主治医住所.TabIndex = 6
        Me.txt主治医住所.Tag = "主治医住所,varchar,50"
        '
        'hist市区町村_主治医
        '
        Me.hist市区町村_主治医._MyMax漢字文字数 = 25
        Me.hist市区町村_主治医._Myかな漢字モード = True
        Me.hist市区町村_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_主治医._Myツールチップ = Nothing
        Me.hist市区町村_主治医._Myデータ取得または設定 = ""
        Me.hist市区町村_主治医._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_主治医.BackColor = System.Drawing.Color.White
        Me.hist市区町村_主治医.ImeMode = System.Windows.Forms.ImeMode.On
        Me.hist市区町村_主治医.Location = New System.Drawing.Point(255, 84)
        Me.hist市区町村_主治医.Name = "hist市区町村_主治医"
        Me.hist市区町村_主治医.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_主治医.TabIndex = 13
        Me.hist市区町村_主治医.Tag = "主治医_市区町村,varchar,50"
        '
        'hist都道府県_主治医
        '
        Me.hist都道府県_主治医._MyMax漢字文字数 = 25
        Me.hist都道府県_主治医._Myかな漢字モード = True
        Me.hist都道府県_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_主治医._Myツールチップ = Nothing
        Me.hist都道府県_主治医._Myデータ取得または設定 = ""
        Me.hist都道府県_主治医._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_主治医.BackColor = System.Drawing.Color.White
        Me.hist都道府県_主治医.ImeMode = System.Windows.Forms.ImeMode.On
        Me.hist都道府県_主治医.Location = New System.Drawing.Point(166, 84)
        Me.hist都道府県_主治医.Name = "hist都道府県_主治医"
        Me.hist都道府県_主治医.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_主治医.TabIndex = 12
        Me.hist都道府県_主治医.Tag = "主治医_都道府県,varchar,50"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(84, 87)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 12)
        Me.Label73.TabIndex = 11
        Me.Label73.Text = "〒"
        '
        'tel主治医
        '
        Me.tel主治医._My電話番号 = ""
        Me.tel主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel主治医.Location = New System.Drawing.Point(84, 128)
        Me.tel主治医.Name = "tel主治医"
        Me.tel主治医.Size = New System.Drawing.Size(85, 23)
        Me.tel主治医.TabIndex = 8
        Me.tel主治医.Tag = "主治医TEL,varchar,50"
        '
        'hist主治医師名
        '
        Me.hist主治医師名._MyMax漢字文字数 = 25
        Me.hist主治医師名._Myかな漢字モード = True
        Me.hist主治医師名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist主治医師名._Myツールチップ = Nothing
        Me.hist主治医師名._Myデータ取得または設定 = ""
        Me.hist主治医師名._Myヒストリ項目名 = "主治医名"
        Me.hist主治医師名.BackColor = System.Drawing.Color.White
        Me.hist主治医師名.Location = New System.Drawing.Point(84, 60)
        Me.hist主治医師名.Name = "hist主治医師名"
        Me.hist主治医師名.Size = New System.Drawing.Size(205, 20)
        Me.hist主治医師名.TabIndex = 4
        Me.hist主治医師名.Tag = "主治医師名,varchar,50"
        '
        'hist主治医施設
        '
        Me.hist主治医施設._MyMax漢字文字数 = 25
        Me.hist主治医施設._Myかな漢字モード = True
        Me.hist主治医施設._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist主治医施設._Myツールチップ = Nothing
        Me.hist主治医施設._Myデータ取得または設定 = ""
        Me.hist主治医施設._Myヒストリ項目名 = "主治医施設"
        Me.hist主治医施設.BackColor = System.Drawing.Color.White
        Me.hist主治医施設.Location = New System.Drawing.Point(84, 38)
        Me.hist主治医施設.Name = "hist主治医施設"
        Me.hist主治医施設.Size = New System.Drawing.Size(288, 20)
        Me.hist主治医施設.TabIndex = 2
        Me.hist主治医施設.Tag = "主治医施設,varchar,50"
        '
        'btn主治医
        '
        Me.btn主治医.Location = New System.Drawing.Point(13, 13)
        Me.btn主治医.Name = "btn主治医"
        Me.btn主治医.Size = New System.Drawing.Size(60, 24)
        Me.btn主治医.TabIndex = 0
        Me.btn主治医.Text = "主治医"
        Me.btn主治医.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 131)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 12)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "主治医TEL"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 87)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 12)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "主治医住所"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 64)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 12)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "主治医師名"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 42)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "主治医施設"
        '
        'gb希望曜日時間13_14_16
        '
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.ComboBox21)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.ComboBox22)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.Label36)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.Label37)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.ComboBox23)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.Label38)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.MyTime5)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.MyTime6)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.ComboBox24)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.ComboBox25)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.Label39)
        Me.gb希望曜日時間13_14_16.Controls.Add(Me.Label40)
        Me.gb希望曜日時間13_14_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb希望曜日時間13_14_16.Location = New System.Drawing.Point(3, 453)
        Me.gb希望曜日時間13_14_16.Name = "gb希望曜日時間13_14_16"
        Me.gb希望曜日時間13_14_16.Size = New System.Drawing.Size(460, 88)
        Me.gb希望曜日時間13_14_16.TabIndex = 14
        Me.gb希望曜日時間13_14_16.TabStop = False
        '
        'ComboBox21
        '
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.ImeMode = System.Windows.Forms.ImeMode.On
        Me.ComboBox21.Location = New System.Drawing.Point(259, 62)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(64, 20)
        Me.ComboBox21.TabIndex = 11
        Me.ComboBox21.Tag = "種類13_14_16_希望利用日_月,varchar,10"
        '
        'ComboBox22
        '
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.ImeMode = System.Windows.Forms.ImeMode.On
        Me.ComboBox22.Location = New System.Drawing.Point(100, 63)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(64, 20)
        Me.ComboBox22.TabIndex = 9
        Me.ComboBox22.Tag = "種類13_14_16_希望利用日_週,varchar,10"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(188, 67)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 12)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "または、月"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(77, 67)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "週"
        '
        'ComboBox23
        '
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.ImeMode = System.Windows.Forms.ImeMode.On
        Me.ComboBox23.Location = New System.Drawing.Point(215, 16)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(64, 20)
        Me.ComboBox23.TabIndex = 3
        Me.ComboBox23.Tag = "種類13_14_16_第３希望曜日,varchar,10"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(121, 45)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 12)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "～"
        '
        'MyTime5
        '
        Me.MyTime5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime5.Location = New System.Drawing.Point(145, 41)
        Me.MyTime5.Name = "MyTime5"
        Me.MyTime5.Size = New System.Drawing.Size(38, 19)
        Me.MyTime5.TabIndex = 7
        Me.MyTime5.Tag = "種類13_14_16_希望時間まで,datetime"
        '
        'MyTime6
        '
        Me.MyTime6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime6.Location = New System.Drawing.Point(75, 41)
        Me.MyTime6.Name = "MyTime6"
        Me.MyTime6.Size = New System.Drawing.Size(38, 19)
        Me.MyTime6.TabIndex = 5
        Me.MyTime6.Tag = "種類13_14_16_希望時間から,datetime"
        '
        'ComboBox24
        '
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.ImeMode = System.Windows.Forms.ImeMode.On
        Me.ComboBox24.Location = New System.Drawing.Point(145, 16)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(64, 20)
        Me.ComboBox24.TabIndex = 2
        Me.ComboBox24.Tag = "種類13_14_16_第２希望曜日,varchar,10"
        '
        'ComboBox25
        '
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.ImeMode = System.Windows.Forms.ImeMode.On
        Me.ComboBox25.Location = New System.Drawing.Point(75, 16)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(64, 20)
        Me.ComboBox25.TabIndex = 1
        Me.ComboBox25.Tag = "種類13_14_16_第１希望曜日,varchar,10"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(11, 45)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "希望時間"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(11, 21)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 12)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "希望曜日"
        '
        'Panelスクロール
        '
        Me.Panelスクロール.AutoScroll = True
        Me.Panelスクロール.Controls.Add(Me.panelメイン)
        Me.Panelスクロール.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panelスクロール.Location = New System.Drawing.Point(20, 157)
        Me.Panelスクロール.Name = "Panelスクロール"
        Me.Panelスクロール.Size = New System.Drawing.Size(965, 486)
        Me.Panelスクロール.TabIndex = 6
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox25)
        Me.GroupBox9.Controls.Add(Me.GroupBox26)
        Me.GroupBox9.Controls.Add(Me.GroupBox27)
        Me.GroupBox9.Controls.Add(Me.GroupBox28)
        Me.GroupBox9.Controls.Add(Me.GroupBox23)
        Me.GroupBox9.Controls.Add(Me.GroupBox24)
        Me.GroupBox9.Controls.Add(Me.GroupBox22)
        Me.GroupBox9.Controls.Add(Me.GroupBox21)
        Me.GroupBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(29, 0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(835, 43)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Visible = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.lbl短期入所)
        Me.GroupBox25.Location = New System.Drawing.Point(732, 8)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(96, 27)
        Me.GroupBox25.TabIndex = 7
        Me.GroupBox25.TabStop = False
        '
        'lbl短期入所
        '
        Me.lbl短期入所.AutoSize = True
        Me.lbl短期入所.Location = New System.Drawing.Point(4, 11)
        Me.lbl短期入所.Name = "lbl短期入所"
        Me.lbl短期入所.Size = New System.Drawing.Size(89, 12)
        Me.lbl短期入所.TabIndex = 0
        Me.lbl短期入所.Text = "短期入所・療養"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.lbl福祉用具)
        Me.GroupBox26.Location = New System.Drawing.Point(630, 8)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(96, 27)
        Me.GroupBox26.TabIndex = 6
        Me.GroupBox26.TabStop = False
        '
        'lbl福祉用具
        '
        Me.lbl福祉用具.AutoSize = True
        Me.lbl福祉用具.Location = New System.Drawing.Point(10, 11)
        Me.lbl福祉用具.Name = "lbl福祉用具"
        Me.lbl福祉用具.Size = New System.Drawing.Size(77, 12)
        Me.lbl福祉用具.TabIndex = 0
        Me.lbl福祉用具.Text = "福祉用具貸与"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.lbl通所リハビリ)
        Me.GroupBox27.Location = New System.Drawing.Point(528, 8)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(96, 27)
        Me.GroupBox27.TabIndex = 5
        Me.GroupBox27.TabStop = False
        '
        'lbl通所リハビリ
        '
        Me.lbl通所リハビリ.AutoSize = True
        Me.lbl通所リハビリ.Location = New System.Drawing.Point(10, 11)
        Me.lbl通所リハビリ.Name = "lbl通所リハビリ"
        Me.lbl通所リハビリ.Size = New System.Drawing.Size(77, 12)
        Me.lbl通所リハビリ.TabIndex = 0
        Me.lbl通所リハビリ.Text = "通所リハビリ"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.lbl通所介護)
        Me.GroupBox28.Location = New System.Drawing.Point(426, 8)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(96, 27)
        Me.GroupBox28.TabIndex = 4
        Me.GroupBox28.TabStop = False
        '
        'lbl通所介護
        '
        Me.lbl通所介護.AutoSize = True
        Me.lbl通所介護.Location = New System.Drawing.Point(22, 11)
        Me.lbl通所介護.Name = "lbl通所介護"
        Me.lbl通所介護.Size = New System.Drawing.Size(53, 12)
        Me.lbl通所介護.TabIndex = 0
        Me.lbl通所介護.Text = "通所介護"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.lbl訪問リハビリ)
        Me.GroupBox23.Location = New System.Drawing.Point(325, 8)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(96, 27)
        Me.GroupBox23.TabIndex = 3
        Me.GroupBox23.TabStop = False
        '
        'lbl訪問リハビリ
        '
        Me.lbl訪問リハビリ.AutoSize = True
        Me.lbl訪問リハビリ.Location = New System.Drawing.Point(10, 11)
        Me.lbl訪問リハビリ.Name = "lbl訪問リハビリ"
        Me.lbl訪問リハビリ.Size = New System.Drawing.Size(77, 12)
        Me.lbl訪問リハビリ.TabIndex = 0
        Me.lbl訪問リハビリ.Text = "訪問リハビリ"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.lbl訪問看護)
        Me.GroupBox24.Location = New System.Drawing.Point(223, 8)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(96, 27)
        Me.GroupBox24.TabIndex = 2
        Me.GroupBox24.TabStop = False
        '
        'lbl訪問看護
        '
        Me.lbl訪問看護.AutoSize = True
        Me.lbl訪問看護.Location = New System.Drawing.Point(22, 11)
        Me.lbl訪問看護.Name = "lbl訪問看護"
        Me.lbl訪問看護.Size = New System.Drawing.Size(53, 12)
        Me.lbl訪問看護.TabIndex = 0
        Me.lbl訪問看護.Text = "訪問看護"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.lbl訪問入浴介護)
        Me.GroupBox22.Location = New System.Drawing.Point(121, 8)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(96, 27)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.TabStop = False
        '
        'lbl訪問入浴介護
        '
        Me.lbl訪問入浴介護.AutoSize = True
        Me.lbl訪問入浴介護.Location = New System.Drawing.Point(10, 11)
        Me.lbl訪問入浴介護.Name = "lbl訪問入浴介護"
        Me.lbl訪問入浴介護.Size = New System.Drawing.Size(77, 12)
        Me.lbl訪問入浴介護.TabIndex = 0
        Me.lbl訪問入浴介護.Text = "訪問入浴介護"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.lbl訪問介護)
        Me.GroupBox21.Location = New System.Drawing.Point(19, 8)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(96, 27)
        Me.GroupBox21.TabIndex = 0
        Me.GroupBox21.TabStop = False
        '
        'lbl訪問介護
        '
        Me.lbl訪問介護.AutoSize = True
        Me.lbl訪問介護.Location = New System.Drawing.Point(22, 11)
        Me.lbl訪問介護.Name = "lbl訪問介護"
        Me.lbl訪問介護.Size = New System.Drawing.Size(53, 12)
        Me.lbl訪問介護.TabIndex = 0
        Me.lbl訪問介護.Text = "訪問介護"
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.TOP画面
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
        Me.My利用者パネル1.TabIndex = 8
        '
        'fサービス計画_サービス利用申込み
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Panelスクロール)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmb申込作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fサービス利用申込み"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.gb事業者.ResumeLayout(False)
        Me.gb事業者.PerformLayout()
        Me.gbお客様情報.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb利用開始日.ResumeLayout(False)
        Me.gb利用開始日.PerformLayout()
        Me.gb訪問介護_希望回数.ResumeLayout(False)
        Me.gb訪問介護_希望回数.PerformLayout()
        Me.gb備考.ResumeLayout(False)
        Me.gb備考.PerformLayout()
        Me.gb訪問介護_サービス内容.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.gb訪問入浴_希望曜日時間.ResumeLayout(False)
        Me.gb訪問入浴_希望曜日時間.PerformLayout()
        Me.panelメイン.ResumeLayout(False)
        Me.gb短期入所_状況.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.gb福祉用具_希望.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.gb短期入所_希望.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.gb福祉用具貸与_状況.ResumeLayout(False)
        Me.gb福祉用具貸与_状況.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.gb通所介護_希望曜日時間.ResumeLayout(False)
        Me.gb通所介護_希望曜日時間.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.gb通所介護_状況.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gb主治医.ResumeLayout(False)
        Me.gb主治医.PerformLayout()
        Me.gb希望曜日時間13_14_16.ResumeLayout(False)
        Me.gb希望曜日時間13_14_16.PerformLayout()
        Me.Panelスクロール.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents MyHistoryCombo4 As TelmeVik.MyHistoryCombo
    Friend WithEvents MyHistoryCombo3 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents gb主治医 As System.Windows.Forms.GroupBox
    Friend WithEvents txt主治医住所 As System.Windows.Forms.TextBox
    Friend WithEvents hist主治医師名 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist主治医施設 As TelmeVik.MyHistoryCombo
    Friend WithEvents btn主治医 As System.Windows.Forms.Button
    Friend WithEvents tel主治医 As TelmeVik.MyTel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents hist都道府県_主治医 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents hist市区町村_主治医 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip主治医 As TelmeVik.cMy郵便番号
    Friend WithEvents gb希望曜日時間13_14_16 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents MyTime5 As TelmeVik.MyTime
    Friend WithEvents MyTime6 As TelmeVik.MyTime
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panelスクロール As System.Windows.Forms.Panel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl短期入所 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl福祉用具 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl通所リハビリ As System.Windows.Forms.Label
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl通所介護 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl訪問リハビリ As System.Windows.Forms.Label
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl訪問看護 As System.Windows.Forms.Label
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl訪問入浴介護 As System.Windows.Forms.Label
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl訪問介護 As System.Windows.Forms.Label
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル

End Class
