Partial Class fサービス計画_サービス利用申込み
    Inherits System.Windows.Forms.Form


    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'ComboBox8
        '
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(69, 20)
        Me.ComboBox8.TabIndex = 1
        Me.ComboBox8.Tag = "種類12_第１希望曜日,varchar,10"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(31, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "第３希望"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(31, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "第２希望"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(31, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "第１希望"
        '
        'panelメイン
        '
        Me.panelメイン.Controls.Add(Me.gb短期入所_状況)
        Me.panelメイン.Controls.Add(Me.gb福祉用具_希望)
        Me.panelメイン.Controls.Add(Me.gb短期入所_希望)
        Me.panelメイン.Controls.Add(Me.gb福祉用具貸与_状況)
        Me.panelメイン.Controls.Add(Me.gb通所介護_希望曜日時間)
        Me.panelメイン.Controls.Add(Me.gb通所介護_状況)
        Me.panelメイン.Controls.Add(Me.gb主治医)
        Me.panelメイン.Controls.Add(Me.gb希望曜日時間13_14_16)
        Me.panelメイン.Controls.Add(Me.gb事業者)
        Me.panelメイン.Controls.Add(Me.gb訪問入浴_希望曜日時間)
        Me.panelメイン.Controls.Add(Me.gbお客様情報)
        Me.panelメイン.Controls.Add(Me.gb備考)
        Me.panelメイン.Controls.Add(Me.gb訪問介護_サービス内容)
        Me.panelメイン.Controls.Add(Me.gb訪問介護_希望回数)
        Me.panelメイン.Controls.Add(Me.gb利用開始日)
        Me.panelメイン.Location = New System.Drawing.Point(0, 0)
        Me.panelメイン.Name = "panelメイン"
        Me.panelメイン.Size = New System.Drawing.Size(943, 1542)
        Me.panelメイン.TabIndex = 0
        '
        'gb短期入所_状況
        '
        Me.gb短期入所_状況.Controls.Add(Me.GroupBox19)
        Me.gb短期入所_状況.Controls.Add(Me.GroupBox20)
        Me.gb短期入所_状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb短期入所_状況.Location = New System.Drawing.Point(521, 966)
        Me.gb短期入所_状況.Name = "gb短期入所_状況"
        Me.gb短期入所_状況.Size = New System.Drawing.Size(411, 276)
        Me.gb短期入所_状況.TabIndex = 20
        Me.gb短期入所_状況.TabStop = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Panel15)
        Me.GroupBox19.Controls.Add(Me.Panel13)
        Me.GroupBox19.Controls.Add(Me.Panel16)
        Me.GroupBox19.Controls.Add(Me.Label56)
        Me.GroupBox19.Controls.Add(Me.Panel14)
        Me.GroupBox19.Controls.Add(Me.Label57)
        Me.GroupBox19.Controls.Add(Me.Label58)
        Me.GroupBox19.Controls.Add(Me.Label59)
        Me.GroupBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(7, 142)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(397, 125)
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "自宅周辺の状況"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.RadioButton40)
        Me.Panel15.Controls.Add(Me.RadioButton39)
        Me.Panel15.Location = New System.Drawing.Point(108, 93)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(140, 22)
        Me.Panel15.TabIndex = 7
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(5, 1)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton40.TabIndex = 0
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "種類21_周辺に狭い路地_有無,varchar,10,無し"
        Me.RadioButton40.Text = "無し"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(90, 1)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton39.TabIndex = 1
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "種類21_周辺に狭い路地_有無,varchar,10,有り"
        Me.RadioButton39.Text = "有り"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.RadioButton28)
        Me.Panel13.Controls.Add(Me.RadioButton32)
        Me.Panel13.Controls.Add(Me.RadioButton31)
        Me.Panel13.Controls.Add(Me.ComboBox13)
        Me.Panel13.Location = New System.Drawing.Point(94, 14)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(286, 24)
        Me.Panel13.TabIndex = 1
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(142, 3)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton28.TabIndex = 2
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "種類21_自宅の状況,varchar,10,アパート"
        Me.RadioButton28.Text = "アパート"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton32.TabIndex = 0
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "種類21_自宅の状況,varchar,10,戸建て"
        Me.RadioButton32.Text = "戸建て"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(65, 3)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton31.TabIndex = 1
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "種類21_自宅の状況,varchar,10,高層住宅"
        Me.RadioButton31.Text = "高層住宅"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'ComboBox13
        '
        Me.ComboBox13.DisplayMember = "種類21_自宅の状況_テキスト"
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox13.Items.AddRange(New Object() {"", "1階", "2階", "3階"})
        Me.ComboBox13.Location = New System.Drawing.Point(219, 1)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(53, 20)
        Me.ComboBox13.TabIndex = 3
        Me.ComboBox13.Tag = "種類21_自宅の状況_テキスト,varchar,10"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.RadioButton42)
        Me.Panel16.Controls.Add(Me.RadioButton41)
        Me.Panel16.Location = New System.Drawing.Point(108, 67)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(140, 22)
        Me.Panel16.TabIndex = 5
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(4, 1)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton42.TabIndex = 0
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "種類21_エレベーター_有無,varchar,10,無し"
        Me.RadioButton42.Text = "無し"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(89, 2)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton41.TabIndex = 1
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "種類21_エレベーター_有無,varchar,10,有り"
        Me.RadioButton41.Text = "有り"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(7, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(65, 12)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "自宅の状況"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.RadioButton44)
        Me.Panel14.Controls.Add(Me.RadioButton43)
        Me.Panel14.Location = New System.Drawing.Point(108, 41)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(140, 22)
        Me.Panel14.TabIndex = 3
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(4, 2)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton44.TabIndex = 0
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "種類21_玄関までの段差_有無,varchar,10,無し"
        Me.RadioButton44.Text = "無し"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(89, 2)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton43.TabIndex = 1
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "種類21_玄関までの段差_有無,varchar,10,有り"
        Me.RadioButton43.Text = "有り"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 98)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(89, 12)
        Me.Label57.TabIndex = 6
        Me.Label57.Text = "周囲に狭い路地"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 73)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(77, 12)
        Me.Label58.TabIndex = 4
        Me.Label58.Text = "エレベーター"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(5, 47)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(89, 12)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "玄関までの段差"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.MyHistoryCombo10)
        Me.GroupBox20.Controls.Add(Me.Panel12)
        Me.GroupBox20.Controls.Add(Me.MyHistoryCombo11)
        Me.GroupBox20.Controls.Add(Me.Panel11)
        Me.GroupBox20.Controls.Add(Me.MyHistoryCombo12)
        Me.GroupBox20.Controls.Add(Me.Panel10)
        Me.GroupBox20.Controls.Add(Me.MyHistoryCombo13)
        Me.GroupBox20.Controls.Add(Me.Panel9)
        Me.GroupBox20.Controls.Add(Me.Label60)
        Me.GroupBox20.Controls.Add(Me.Label61)
        Me.GroupBox20.Controls.Add(Me.Label62)
        Me.GroupBox20.Controls.Add(Me.Label63)
        Me.GroupBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(397, 125)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "身体の状況"
        '
        'MyHistoryCombo10
        '
        Me.MyHistoryCombo10._MyMax漢字文字数 = 15
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "アレルギー_テキスト"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(177, 94)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(205, 20)
        Me.MyHistoryCombo10.TabIndex = 11
        Me.MyHistoryCombo10.Tag = "種類21_アレルギー_テキスト,varchar,30"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.RadioButton46)
        Me.Panel12.Controls.Add(Me.RadioButton45)
        Me.Panel12.Location = New System.Drawing.Point(72, 91)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(101, 24)
        Me.Panel12.TabIndex = 10
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton46.TabIndex = 0
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "種類21_アレルギー_有無,varchar,10,無し"
        Me.RadioButton46.Text = "無し"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(53, 3)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton45.TabIndex = 1
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "種類21_アレルギー_有無,varchar,10,有り"
        Me.RadioButton45.Text = "有り"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo11
        '
        Me.MyHistoryCombo11._MyMax漢字文字数 = 15
        Me.MyHistoryCombo11._Myかな漢字モード = True
        Me.MyHistoryCombo11._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo11._Myツールチップ = Nothing
        Me.MyHistoryCombo11._Myデータ取得または設定 = ""
        Me.MyHistoryCombo11._Myヒストリ項目名 = "使用薬_テキスト"
        Me.MyHistoryCombo11.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo11.Location = New System.Drawing.Point(177, 68)
        Me.MyHistoryCombo11.Name = "MyHistoryCombo11"
        Me.MyHistoryCombo11.Size = New System.Drawing.Size(205, 20)
        Me.MyHistoryCombo11.TabIndex = 8
        Me.MyHistoryCombo11.Tag = "種類21_使用薬_テキスト,varchar,30"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.RadioButton48)
        Me.Panel11.Controls.Add(Me.RadioButton47)
        Me.Panel11.Location = New System.Drawing.Point(72, 66)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(102, 22)
        Me.Panel11.TabIndex = 7
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton48.TabIndex = 0
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "種類21_使用薬_有無,varchar,10,無し"
        Me.RadioButton48.Text = "無し"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(53, 2)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton47.TabIndex = 1
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "種類21_使用薬_有無,varchar,10,有り"
        Me.RadioButton47.Text = "有り"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo12
        '
        Me.MyHistoryCombo12._MyMax漢字文字数 = 15
        Me.MyHistoryCombo12._Myかな漢字モード = True
        Me.MyHistoryCombo12._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo12._Myツールチップ = Nothing
        Me.MyHistoryCombo12._Myデータ取得または設定 = ""
        Me.MyHistoryCombo12._Myヒストリ項目名 = "既往症_テキスト"
        Me.MyHistoryCombo12.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo12.Location = New System.Drawing.Point(177, 40)
        Me.MyHistoryCombo12.Name = "MyHistoryCombo12"
        Me.MyHistoryCombo12.Size = New System.Drawing.Size(205, 20)
        Me.MyHistoryCombo12.TabIndex = 5
        Me.MyHistoryCombo12.Tag = "種類21_既往症_テキスト,varchar,30"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.RadioButton50)
        Me.Panel10.Controls.Add(Me.RadioButton49)
        Me.Panel10.Location = New System.Drawing.Point(72, 40)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(102, 22)
        Me.Panel10.TabIndex = 4
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(4, 2)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton50.TabIndex = 0
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "種類21_既往症_有無,varchar,10,無し"
        Me.RadioButton50.Text = "無し"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(53, 2)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton49.TabIndex = 1
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "種類21_既往症_有無,varchar,10,有り"
        Me.RadioButton49.Text = "有り"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo13
        '
        Me.MyHistoryCombo13._MyMax漢字文字数 = 15
        Me.MyHistoryCombo13._Myかな漢字モード = True
        Me.MyHistoryCombo13._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo13._Myツールチップ = Nothing
        Me.MyHistoryCombo13._Myデータ取得または設定 = ""
        Me.MyHistoryCombo13._Myヒストリ項目名 = "機能障害_テキスト"
        Me.MyHistoryCombo13.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo13.Location = New System.Drawing.Point(177, 14)
        Me.MyHistoryCombo13.Name = "MyHistoryCombo13"
        Me.MyHistoryCombo13.Size = New System.Drawing.Size(205, 20)
        Me.MyHistoryCombo13.TabIndex = 2
        Me.MyHistoryCombo13.Tag = "種類21_機能障害_テキスト,varchar,30"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.RadioButton52)
        Me.Panel9.Controls.Add(Me.RadioButton51)
        Me.Panel9.Location = New System.Drawing.Point(72, 15)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(102, 22)
        Me.Panel9.TabIndex = 1
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(5, 1)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton52.TabIndex = 0
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Tag = "種類21_機能障害_有無,varchar,10,無し"
        Me.RadioButton52.Text = "無し"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(53, 1)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton51.TabIndex = 1
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Tag = "種類21_機能障害_有無,varchar,10,有り"
        Me.RadioButton51.Text = "有り"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(5, 98)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(65, 12)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "アレルギー"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 72)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(41, 12)
        Me.Label61.TabIndex = 6
        Me.Label61.Text = "使用薬"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(5, 46)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(41, 12)
        Me.Label62.TabIndex = 3
        Me.Label62.Text = "既往症"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(5, 20)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 12)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "機能障害"
        '
        'gb福祉用具_希望
        '
        Me.gb福祉用具_希望.Controls.Add(Me.Panel21)
        Me.gb福祉用具_希望.Controls.Add(Me.GroupBox15)
        Me.gb福祉用具_希望.Controls.Add(Me.GroupBox16)
        Me.gb福祉用具_希望.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb福祉用具_希望.Location = New System.Drawing.Point(13, 1272)
        Me.gb福祉用具_希望.Name = "gb福祉用具_希望"
        Me.gb福祉用具_希望.Size = New System.Drawing.Size(820, 176)
        Me.gb福祉用具_希望.TabIndex = 29
        Me.gb福祉用具_希望.TabStop = False
        '
        'Panel21
        '
        Me.Panel21.AutoScroll = True
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel21.Controls.Add(Me.Panel22)
        Me.Panel21.Location = New System.Drawing.Point(349, 11)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(460, 161)
        Me.Panel21.TabIndex = 2
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.GroupBox14)
        Me.Panel22.Controls.Add(Me.GroupBox29)
        Me.Panel22.Controls.Add(Me.GroupBox3)
        Me.Panel22.Controls.Add(Me.GroupBox1)
        Me.Panel22.Location = New System.Drawing.Point(1, 1)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(436, 312)
        Me.Panel22.TabIndex = 0
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox14.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox14.Controls.Add(Me.MyHistoryCombo9)
        Me.GroupBox14.Controls.Add(Me.Label1)
        Me.GroupBox14.Controls.Add(Me.Label28)
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.GroupBox14.Location = New System.Drawing.Point(3, 236)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(429, 72)
        Me.GroupBox14.TabIndex = 3
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "希望商品４"
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 25
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "月額"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(332, 18)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(91, 20)
        Me.MyHistoryCombo7.TabIndex = 3
        Me.MyHistoryCombo7.Tag = "種類17_月額4,varchar,50"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 30
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "品名"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(53, 44)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(370, 20)
        Me.MyHistoryCombo8.TabIndex = 5
        Me.MyHistoryCombo8.Tag = "種類17_品名4,varchar,60"
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 25
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "種目"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(53, 18)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(238, 20)
        Me.MyHistoryCombo9.TabIndex = 1
        Me.MyHistoryCombo9.Tag = "種類17_種目4,varchar,50"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(297, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "月額"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(18, 46)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "品名"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(18, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 12)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "種目"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.MyHistoryCombo19)
        Me.GroupBox29.Controls.Add(Me.MyHistoryCombo20)
        Me.GroupBox29.Controls.Add(Me.MyHistoryCombo21)
        Me.GroupBox29.Controls.Add(Me.Label70)
        Me.GroupBox29.Controls.Add(Me.Label71)
        Me.GroupBox29.Controls.Add(Me.Label72)
        Me.GroupBox29.Location = New System.Drawing.Point(3, 158)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(429, 72)
        Me.GroupBox29.TabIndex = 2
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "希望商品３"
        '
        'MyHistoryCombo19
        '
        Me.MyHistoryCombo19._MyMax漢字文字数 = 25
        Me.MyHistoryCombo19._Myかな漢字モード = True
        Me.MyHistoryCombo19._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo19._Myツールチップ = Nothing
        Me.MyHistoryCombo19._Myデータ取得または設定 = ""
        Me.MyHistoryCombo19._Myヒストリ項目名 = "月額"
        Me.MyHistoryCombo19.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo19.Location = New System.Drawing.Point(332, 18)
        Me.MyHistoryCombo19.Name = "MyHistoryCombo19"
        Me.MyHistoryCombo19.Size = New System.Drawing.Size(91, 20)
        Me.MyHistoryCombo19.TabIndex = 3
        Me.MyHistoryCombo19.Tag = "種類17_月額3,varchar,50"
        '
        'MyHistoryCombo20
        '
        Me.MyHistoryCombo20._MyMax漢字文字数 = 30
        Me.MyHistoryCombo20._Myかな漢字モード = True
        Me.MyHistoryCombo20._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo20._Myツールチップ = Nothing
        Me.MyHistoryCombo20._Myデータ取得または設定 = ""
        Me.MyHistoryCombo20._Myヒストリ項目名 = "品名"
        Me.MyHistoryCombo20.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo20.Location = New System.Drawing.Point(53, 44)
        Me.MyHistoryCombo20.Name = "MyHistoryCombo20"
        Me.MyHistoryCombo20.Size = New System.Drawing.Size(370, 20)
        Me.MyHistoryCombo20.TabIndex = 5
        Me.MyHistoryCombo20.Tag = "種類17_品名3,varchar,60"
        '
        'MyHistoryCombo21
        '
        Me.MyHistoryCombo21._MyMax漢字文字数 = 25
        Me.MyHistoryCombo21._Myかな漢字モード = True
        Me.MyHistoryCombo21._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo21._Myツールチップ = Nothing
        Me.MyHistoryCombo21._Myデータ取得または設定 = ""
        Me.MyHistoryCombo21._Myヒストリ項目名 = "種目"
        Me.MyHistoryCombo21.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo21.Location = New System.Drawing.Point(53, 18)
        Me.MyHistoryCombo21.Name = "MyHistoryCombo21"
        Me.MyHistoryCombo21.Size = New System.Drawing.Size(238, 20)
        Me.MyHistoryCombo21.TabIndex = 1
        Me.MyHistoryCombo21.Tag = "種類17_種目3,varchar,50"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(297, 23)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(29, 12)
        Me.Label70.TabIndex = 2
        Me.Label70.Text = "月額"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(18, 46)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(29, 12)
        Me.Label71.TabIndex = 4
        Me.Label71.Text = "品名"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(18, 25)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(29, 12)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "種目"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo16)
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo17)
        Me.GroupBox3.Controls.Add(Me.MyHistoryCombo18)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label68)
        Me.GroupBox3.Controls.Add(Me.Label69)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(429, 72)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "希望商品１"
        '
        'MyHistoryCombo16
        '
        Me.MyHistoryCombo16._MyMax漢字文字数 = 25
        Me.MyHistoryCombo16._Myかな漢字モード = True
        Me.MyHistoryCombo16._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo16._Myツールチップ = Nothing
        Me.MyHistoryCombo16._Myデータ取得または設定 = ""
        Me.MyHistoryCombo16._Myヒストリ項目名 = "月額"
        Me.MyHistoryCombo16.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo16.Location = New System.Drawing.Point(332, 18)
        Me.MyHistoryCombo16.Name = "MyHistoryCombo16"
        Me.MyHistoryCombo16.Size = New System.Drawing.Size(91, 20)
        Me.MyHistoryCombo16.TabIndex = 3
        Me.MyHistoryCombo16.Tag = "種類17_月額,varchar,50"
        '
        'MyHistoryCombo17
        '
        Me.MyHistoryCombo17._MyMax漢字文字数 = 30
        Me.MyHistoryCombo17._Myかな漢字モード = True
        Me.MyHistoryCombo17._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo17._Myツールチップ = Nothing
        Me.MyHistoryCombo17._Myデータ取得または設定 = ""
        Me.MyHistoryCombo17._Myヒストリ項目名 = "品名"
        Me.MyHistoryCombo17.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo17.Location = New System.Drawing.Point(53, 44)
        Me.MyHistoryCombo17.Name = "MyHistoryCombo17"
        Me.MyHistoryCombo17.Size = New System.Drawing.Size(370, 20)
        Me.MyHistoryCombo17.TabIndex = 5
        Me.MyHistoryCombo17.Tag = "種類17_品名,varchar,60"
        '
        'MyHistoryCombo18
        '
        Me.MyHistoryCombo18._MyMax漢字文字数 = 25
        Me.MyHistoryCombo18._Myかな漢字モード = True
        Me.MyHistoryCombo18._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo18._Myツールチップ = Nothing
        Me.MyHistoryCombo18._Myデータ取得または設定 = ""
        Me.MyHistoryCombo18._Myヒストリ項目名 = "種目"
        Me.MyHistoryCombo18.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo18.Location = New System.Drawing.Point(53, 18)
        Me.MyHistoryCombo18.Name = "MyHistoryCombo18"
        Me.MyHistoryCombo18.Size = New System.Drawing.Size(238, 20)
        Me.MyHistoryCombo18.TabIndex = 1
        Me.MyHistoryCombo18.Tag = "種類17_種目,varchar,50"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(297, 23)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(29, 12)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "月額"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(18, 46)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(29, 12)
        Me.Label68.TabIndex = 4
        Me.Label68.Text = "品名"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(18, 25)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "種目"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox1.Controls.Add(Me.MyHistoryCombo14)
        Me.GroupBox1.Controls.Add(Me.MyHistoryCombo15)
        Me.GroupBox1.Controls.Add(Me.Label64)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(429, 72)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "希望商品２"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 25
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "月額"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(332, 18)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(91, 20)
        Me.MyHistoryCombo2.TabIndex = 3
        Me.MyHistoryCombo2.Tag = "種類17_月額2,varchar,50"
        '
        'MyHistoryCombo14
        '
        Me.MyHistoryCombo14._MyMax漢字文字数 = 30
        Me.MyHistoryCombo14._Myかな漢字モード = True
        Me.MyHistoryCombo14._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo14._Myツールチップ = Nothing
        Me.MyHistoryCombo14._Myデータ取得または設定 = ""
        Me.MyHistoryCombo14._Myヒストリ項目名 = "品名"
        Me.MyHistoryCombo14.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo14.Location = New System.Drawing.Point(53, 44)
        Me.MyHistoryCombo14.Name = "MyHistoryCombo14"
        Me.MyHistoryCombo14.Size = New System.Drawing.Size(370, 20)
        Me.MyHistoryCombo14.TabIndex = 5
        Me.MyHistoryCombo14.Tag = "種類17_品名2,varchar,60"
        '
        'MyHistoryCombo15
        '
        Me.MyHistoryCombo15._MyMax漢字文字数 = 25
        Me.MyHistoryCombo15._Myかな漢字モード = True
        Me.MyHistoryCombo15._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo15._Myツールチップ = Nothing
        Me.MyHistoryCombo15._Myデータ取得または設定 = ""
        Me.MyHistoryCombo15._Myヒストリ項目名 = "種目"
        Me.MyHistoryCombo15.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo15.Location = New System.Drawing.Point(53, 18)
        Me.MyHistoryCombo15.Name = "MyHistoryCombo15"
        Me.MyHistoryCombo15.Size = New System.Drawing.Size(238, 20)
        Me.MyHistoryCombo15.TabIndex = 1
        Me.MyHistoryCombo15.Tag = "種類17_種目2,varchar,50"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(297, 23)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 12)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "月額"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(18, 46)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "品名"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(18, 25)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 12)
        Me.Label66.TabIndex = 0
        Me.Label66.Text = "種目"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.MyTime3)
        Me.GroupBox15.Controls.Add(Me.MyTime4)
        Me.GroupBox15.Controls.Add(Me.MyDate3)
        Me.GroupBox15.Controls.Add(Me.Label30)
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.GroupBox15.Controls.Add(Me.MyDate2)
        Me.GroupBox15.Location = New System.Drawing.Point(10, 68)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(324, 71)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "希望納品日"
        '
        'MyTime3
        '
        Me.MyTime3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime3.Location = New System.Drawing.Point(236, 42)
        Me.MyTime3.Name = "MyTime3"
        Me.MyTime3.Size = New System.Drawing.Size(38, 19)
        Me.MyTime3.TabIndex = 5
        Me.MyTime3.Tag = "種類17_希望納品日_第２希望時間,datetime"
        '
        'MyTime4
        '
        Me.MyTime4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTime4.Location = New System.Drawing.Point(236, 18)
        Me.MyTime4.Name = "MyTime4"
        Me.MyTime4.Size = New System.Drawing.Size(38, 19)
        Me.MyTime4.TabIndex = 2
        Me.MyTime4.Tag = "種類17_希望納品日_第１希望時間,datetime"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = False
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(106, 43)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.MyDate3.TabIndex = 4
        Me.MyDate3.Tag = "種類17_希望納品日_第２希望日,datetime"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(51, 47)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "第２希望"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(51, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 12)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "第１希望"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(106, 18)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 1
        Me.MyDate2.Tag = "種類17_希望納品日_第１希望日,datetime"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton38)
        Me.GroupBox16.Controls.Add(Me.RadioButton37)
        Me.GroupBox16.Controls.Add(Me.RadioButton36)
        Me.GroupBox16.Controls.Add(Me.RadioButton35)
        Me.GroupBox16.Controls.Add(Me.RadioButton34)
        Me.GroupBox16.Location = New System.Drawing.Point(11, 20)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(324, 42)
        Me.GroupBox16.TabIndex = 0
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "依頼区分"
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(257, 18)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton38.TabIndex = 4
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "種類17_依頼区分,varchar,10,解約"
        Me.RadioButton38.Text = "解約"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(202, 18)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton37.TabIndex = 3
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "種類17_依頼区分,varchar,10,変更"
        Me.RadioButton37.Text = "変更"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(144, 18)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton36.TabIndex = 2
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "種類17_依頼区分,varchar,10,追加"
        Me.RadioButton36.Text = "追加"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(64, 18)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton35.TabIndex = 1
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "種類17_依頼区分,varchar,10,再レンタル"
        Me.RadioButton35.Text = "再レンタル"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(9, 18)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton34.TabIndex = 0
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "種類17_依頼区分,varchar,10,新規"
        Me.RadioButton34.Text = "新規"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'gb短期入所_希望
        '
        Me.gb短期入所_希望.Controls.Add(Me.GroupBox17)
        Me.gb短期入所_希望.Controls.Add(Me.GroupBox18)
        Me.gb短期入所_希望.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb短期入所_希望.Location = New System.Drawing.Point(8, 1044)
        Me.gb短期入所_希望.Name = "gb短期入所_希望"
        Me.gb短期入所_希望.Size = New System.Drawing.Size(460, 158)
        Me.gb短期入所_希望.TabIndex = 4
        Me.gb短期入所_希望.TabStop = False
        Me.gb短期入所_希望.Text = "希望利用日"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.MyDate4)
        Me.GroupBox17.Controls.Add(Me.Label52)
        Me.GroupBox17.Controls.Add(Me.RadioButton24)
        Me.GroupBox17.Controls.Add(Me.RadioButton25)
        Me.GroupBox17.Controls.Add(Me.MyDate6)
        Me.GroupBox17.Controls.Add(Me.Label53)
        Me.GroupBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox17.Location = New System.Drawing.Point(15, 87)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(311, 64)
        Me.GroupBox17.TabIndex = 1
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "利用希望２"
        '
        'MyDate4
        '
        Me.MyDate4._MyIsReadOnly = False
        Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate4._MyIsボタン表示 = True
        Me.MyDate4._My日付 = New Date(CType(0, Long))
        Me.MyDate4.BackColor = System.Drawing.Color.White
        Me.MyDate4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate4.Location = New System.Drawing.Point(171, 18)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(125, 19)
        Me.MyDate4.TabIndex = 2
        Me.MyDate4.Tag = "種類21_利用希望日２まで,datetime"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(148, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 12)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "～"
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(203, 43)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton24.TabIndex = 5
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "種類21_送迎サービス２,varchar,10,有り"
        Me.RadioButton24.Text = "有り"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(137, 43)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 4
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "種類21_送迎サービス２,varchar,10,無し"
        Me.RadioButton25.Text = "無し"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'MyDate6
        '
        Me.MyDate6._MyIsReadOnly = False
        Me.MyDate6._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate6._MyIsボタン表示 = True
        Me.MyDate6._My日付 = New Date(CType(0, Long))
        Me.MyDate6.BackColor = System.Drawing.Color.White
        Me.MyDate6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate6.Location = New System.Drawing.Point(17, 18)
        Me.MyDate6.Name = "MyDate6"
        Me.MyDate6.Size = New System.Drawing.Size(125, 19)
    End Sub

End Class
