Partial Class fサービス計画_サービス利用申込み
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'MyDate6
        '
        Me.MyDate6.TabIndex = 0
        Me.MyDate6.Tag = "種類21_利用希望日２から,datetime"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(15, 45)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(101, 12)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = "送迎サービス利用"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.MyDate7)
        Me.GroupBox18.Controls.Add(Me.Label54)
        Me.GroupBox18.Controls.Add(Me.RadioButton26)
        Me.GroupBox18.Controls.Add(Me.RadioButton27)
        Me.GroupBox18.Controls.Add(Me.MyDate8)
        Me.GroupBox18.Controls.Add(Me.Label55)
        Me.GroupBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(311, 64)
        Me.GroupBox18.TabIndex = 0
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "利用希望１"
        '
        'MyDate7
        '
        Me.MyDate7._MyIsReadOnly = False
        Me.MyDate7._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate7._MyIsボタン表示 = True
        Me.MyDate7._My日付 = New Date(CType(0, Long))
        Me.MyDate7.BackColor = System.Drawing.Color.White
        Me.MyDate7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate7.Location = New System.Drawing.Point(171, 18)
        Me.MyDate7.Name = "MyDate7"
        Me.MyDate7.Size = New System.Drawing.Size(125, 19)
        Me.MyDate7.TabIndex = 2
        Me.MyDate7.Tag = "種類21_利用希望日１まで,datetime"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(148, 22)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(17, 12)
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "～"
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(203, 43)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton26.TabIndex = 5
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "種類21_送迎サービス１,varchar,10,有り"
        Me.RadioButton26.Text = "有り"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(137, 43)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton27.TabIndex = 4
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "種類21_送迎サービス１,varchar,10,無し"
        Me.RadioButton27.Text = "無し"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'MyDate8
        '
        Me.MyDate8._MyIsReadOnly = False
        Me.MyDate8._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate8._MyIsボタン表示 = True
        Me.MyDate8._My日付 = New Date(CType(0, Long))
        Me.MyDate8.BackColor = System.Drawing.Color.White
        Me.MyDate8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate8.Location = New System.Drawing.Point(17, 18)
        Me.MyDate8.Name = "MyDate8"
        Me.MyDate8.Size = New System.Drawing.Size(125, 19)
        Me.MyDate8.TabIndex = 0
        Me.MyDate8.Tag = "種類21_利用希望日１から,datetime"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(15, 45)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(101, 12)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "送迎サービス利用"
        '
        'gb福祉用具貸与_状況
        '
        Me.gb福祉用具貸与_状況.Controls.Add(Me.Panel8)
        Me.gb福祉用具貸与_状況.Controls.Add(Me.Panel7)
        Me.gb福祉用具貸与_状況.Controls.Add(Me.Panel6)
        Me.gb福祉用具貸与_状況.Controls.Add(Me.Panel5)
        Me.gb福祉用具貸与_状況.Controls.Add(Me.Label44)
        Me.gb福祉用具貸与_状況.Controls.Add(Me.Label45)
        Me.gb福祉用具貸与_状況.Controls.Add(Me.Label48)
        Me.gb福祉用具貸与_状況.Controls.Add(Me.Label51)
        Me.gb福祉用具貸与_状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb福祉用具貸与_状況.Location = New System.Drawing.Point(521, 832)
        Me.gb福祉用具貸与_状況.Name = "gb福祉用具貸与_状況"
        Me.gb福祉用具貸与_状況.Size = New System.Drawing.Size(419, 125)
        Me.gb福祉用具貸与_状況.TabIndex = 19
        Me.gb福祉用具貸与_状況.TabStop = False
        Me.gb福祉用具貸与_状況.Text = "自宅周辺の状況"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.RadioButton19)
        Me.Panel8.Controls.Add(Me.RadioButton18)
        Me.Panel8.Location = New System.Drawing.Point(114, 94)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(140, 22)
        Me.Panel8.TabIndex = 7
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(4, 1)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton19.TabIndex = 0
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "種類17_周辺に狭い路地_有無,varchar,10,無し"
        Me.RadioButton19.Text = "無し"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(88, 1)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton18.TabIndex = 1
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "種類17_周辺に狭い路地_有無,varchar,10,有り"
        Me.RadioButton18.Text = "有り"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.RadioButton21)
        Me.Panel7.Controls.Add(Me.RadioButton20)
        Me.Panel7.Location = New System.Drawing.Point(114, 68)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(140, 22)
        Me.Panel7.TabIndex = 5
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(4, 2)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton21.TabIndex = 0
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "種類17_エレベーター_有無,varchar,10,無し"
        Me.RadioButton21.Text = "無し"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(88, 1)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton20.TabIndex = 1
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "種類17_エレベーター_有無,varchar,10,有り"
        Me.RadioButton20.Text = "有り"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.RadioButton23)
        Me.Panel6.Controls.Add(Me.RadioButton22)
        Me.Panel6.Location = New System.Drawing.Point(114, 42)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(140, 22)
        Me.Panel6.TabIndex = 3
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(4, 1)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "種類17_玄関までの段差_有無,varchar,10,無し"
        Me.RadioButton23.Text = "無し"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(88, 1)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "種類17_玄関までの段差_有無,varchar,10,有り"
        Me.RadioButton22.Text = "有り"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.RadioButton17)
        Me.Panel5.Controls.Add(Me.RadioButton15)
        Me.Panel5.Controls.Add(Me.ComboBox12)
        Me.Panel5.Controls.Add(Me.RadioButton16)
        Me.Panel5.Location = New System.Drawing.Point(96, 14)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(282, 24)
        Me.Panel5.TabIndex = 1
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton17.TabIndex = 0
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "種類17_自宅の状況,varchar,10,戸建て"
        Me.RadioButton17.Text = "戸建て"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(145, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton15.TabIndex = 2
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "種類17_自宅の状況,varchar,10,アパート"
        Me.RadioButton15.Text = "アパート"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'ComboBox12
        '
        Me.ComboBox12.DisplayMember = "種類17_自宅の状況_テキスト"
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox12.Items.AddRange(New Object() {"", "1階", "2階", "3階"})
        Me.ComboBox12.Location = New System.Drawing.Point(216, 1)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(53, 20)
        Me.ComboBox12.TabIndex = 3
        Me.ComboBox12.Tag = "種類17_自宅の状況_テキスト,varchar,10"
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(68, 3)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton16.TabIndex = 1
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "種類17_自宅の状況,varchar,10,高層住宅"
        Me.RadioButton16.Text = "高層住宅"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(7, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(65, 12)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "自宅の状況"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 101)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(89, 12)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = "周囲に狭い路地"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(7, 74)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 12)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "エレベーター"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(7, 47)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(89, 12)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "玄関までの段差"
        '
        'gb通所介護_希望曜日時間
        '
        Me.gb通所介護_希望曜日時間.Controls.Add(Me.ComboBox3)
        Me.gb通所介護_希望曜日時間.Controls.Add(Me.Label6)
        Me.gb通所介護_希望曜日時間.Controls.Add(Me.Label21)
        Me.gb通所介護_希望曜日時間.Controls.Add(Me.GroupBox6)
        Me.gb通所介護_希望曜日時間.Controls.Add(Me.GroupBox5)
        Me.gb通所介護_希望曜日時間.Controls.Add(Me.Label5)
        Me.gb通所介護_希望曜日時間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb通所介護_希望曜日時間.Location = New System.Drawing.Point(3, 547)
        Me.gb通所介護_希望曜日時間.Name = "gb通所介護_希望曜日時間"
        Me.gb通所介護_希望曜日時間.Size = New System.Drawing.Size(460, 125)
        Me.gb通所介護_希望曜日時間.TabIndex = 16
        Me.gb通所介護_希望曜日時間.TabStop = False
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(94, 97)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(51, 20)
        Me.ComboBox3.TabIndex = 5
        Me.ComboBox3.Tag = "種類15_希望利用日_週,varchar,10"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(74, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "週"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(9, 103)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "希望回数"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox8)
        Me.GroupBox6.Controls.Add(Me.CheckBox14)
        Me.GroupBox6.Controls.Add(Me.CheckBox15)
        Me.GroupBox6.Controls.Add(Me.CheckBox16)
        Me.GroupBox6.Controls.Add(Me.CheckBox17)
        Me.GroupBox6.Controls.Add(Me.CheckBox18)
        Me.GroupBox6.Controls.Add(Me.CheckBox19)
        Me.GroupBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(75, 54)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(304, 39)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "第２希望"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(53, 17)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.Tag = "種類15_第２希望_火"
        Me.CheckBox8.Text = "火"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(94, 18)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox14.TabIndex = 2
        Me.CheckBox14.Tag = "種類15_第２希望_水"
        Me.CheckBox14.Text = "水"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.ForeColor = System.Drawing.Color.Red
        Me.CheckBox15.Location = New System.Drawing.Point(264, 18)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox15.TabIndex = 6
        Me.CheckBox15.Tag = "種類15_第２希望_日"
        Me.CheckBox15.Text = "日"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox16.TabIndex = 0
        Me.CheckBox16.Tag = "種類15_第２希望_月"
        Me.CheckBox16.Text = "月"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox17.Location = New System.Drawing.Point(220, 18)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox17.TabIndex = 5
        Me.CheckBox17.Tag = "種類15_第２希望_土"
        Me.CheckBox17.Text = "土"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(177, 17)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox18.TabIndex = 4
        Me.CheckBox18.Tag = "種類15_第２希望_金"
        Me.CheckBox18.Text = "金"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(135, 18)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox19.TabIndex = 3
        Me.CheckBox19.Tag = "種類15_第２希望_木"
        Me.CheckBox19.Text = "木"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox22)
        Me.GroupBox5.Controls.Add(Me.CheckBox23)
        Me.GroupBox5.Controls.Add(Me.CheckBox24)
        Me.GroupBox5.Controls.Add(Me.CheckBox25)
        Me.GroupBox5.Controls.Add(Me.CheckBox26)
        Me.GroupBox5.Controls.Add(Me.CheckBox27)
        Me.GroupBox5.Controls.Add(Me.CheckBox28)
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(75, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(304, 39)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "第１希望"
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(52, 18)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox22.TabIndex = 1
        Me.CheckBox22.Tag = "種類15_第１希望_火"
        Me.CheckBox22.Text = "火"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(95, 18)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox23.TabIndex = 2
        Me.CheckBox23.Tag = "種類15_第１希望_水"
        Me.CheckBox23.Text = "水"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.ForeColor = System.Drawing.Color.Red
        Me.CheckBox24.Location = New System.Drawing.Point(264, 18)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox24.TabIndex = 6
        Me.CheckBox24.Tag = "種類15_第１希望_日"
        Me.CheckBox24.Text = "日"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox25.TabIndex = 0
        Me.CheckBox25.Tag = "種類15_第１希望_月"
        Me.CheckBox25.Text = "月"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox26.Location = New System.Drawing.Point(219, 18)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox26.TabIndex = 5
        Me.CheckBox26.Tag = "種類15_第１希望_土"
        Me.CheckBox26.Text = "土"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(177, 18)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox27.TabIndex = 4
        Me.CheckBox27.Tag = "種類15_第１希望_金"
        Me.CheckBox27.Text = "金"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(135, 18)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox28.TabIndex = 3
        Me.CheckBox28.Tag = "種類15_第１希望_木"
        Me.CheckBox28.Text = "木"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "希望曜日" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'gb通所介護_状況
        '
        Me.gb通所介護_状況.Controls.Add(Me.GroupBox13)
        Me.gb通所介護_状況.Controls.Add(Me.GroupBox2)
        Me.gb通所介護_状況.Controls.Add(Me.GroupBox12)
        Me.gb通所介護_状況.Controls.Add(Me.GroupBox4)
        Me.gb通所介護_状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb通所介護_状況.Location = New System.Drawing.Point(493, 387)
        Me.gb通所介護_状況.Name = "gb通所介護_状況"
        Me.gb通所介護_状況.Size = New System.Drawing.Size(431, 433)
        Me.gb通所介護_状況.TabIndex = 18
        Me.gb通所介護_状況.TabStop = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel17)
        Me.GroupBox13.Controls.Add(Me.Panel18)
        Me.GroupBox13.Controls.Add(Me.Panel19)
        Me.GroupBox13.Controls.Add(Me.Panel20)
        Me.GroupBox13.Controls.Add(Me.Label25)
        Me.GroupBox13.Controls.Add(Me.Label26)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.Label42)
        Me.GroupBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(14, 192)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(419, 125)
        Me.GroupBox13.TabIndex = 2
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "自宅周辺の状況"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.RadioButton1)
        Me.Panel17.Controls.Add(Me.RadioButton2)
        Me.Panel17.Location = New System.Drawing.Point(114, 94)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(140, 22)
        Me.Panel17.TabIndex = 7
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(4, 1)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "種類15_周辺に狭い路地_有無,varchar,10,無し"
        Me.RadioButton1.Text = "無し"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(88, 1)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "種類15_周辺に狭い路地_有無,varchar,10,有り"
        Me.RadioButton2.Text = "有り"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.RadioButton7)
        Me.Panel18.Controls.Add(Me.RadioButton8)
        Me.Panel18.Location = New System.Drawing.Point(114, 68)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(140, 22)
        Me.Panel18.TabIndex = 5
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(4, 2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "種類15_エレベーター_有無,varchar,10,無し"
        Me.RadioButton7.Text = "無し"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(88, 1)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 1
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "種類15_エレベーター_有無,varchar,10,有り"
        Me.RadioButton8.Text = "有り"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.RadioButton11)
        Me.Panel19.Controls.Add(Me.RadioButton12)
        Me.Panel19.Location = New System.Drawing.Point(114, 42)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(140, 22)
        Me.Panel19.TabIndex = 3
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(4, 1)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "種類15_玄関までの段差_有無,varchar,10,無し"
        Me.RadioButton11.Text = "無し"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(88, 1)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton12.TabIndex = 1
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "種類15_玄関までの段差_有無,varchar,10,有り"
        Me.RadioButton12.Text = "有り"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel20.Controls.Add(Me.RadioButton29)
        Me.Panel20.Controls.Add(Me.RadioButton30)
        Me.Panel20.Controls.Add(Me.ComboBox1)
        Me.Panel20.Controls.Add(Me.RadioButton33)
        Me.Panel20.Location = New System.Drawing.Point(96, 14)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(284, 24)
        Me.Panel20.TabIndex = 1
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "種類15_自宅の状況,varchar,10,戸建て"
        Me.RadioButton29.Text = "戸建て"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(145, 3)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton30.TabIndex = 2
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "種類15_自宅の状況,varchar,10,アパート"
        Me.RadioButton30.Text = "アパート"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DisplayMember = "種類15_自宅の状況_テキスト"
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBox1.Items.AddRange(New Object() {"", "1階", "2階", "3階"})
        Me.ComboBox1.Location = New System.Drawing.Point(216, 1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(53, 20)
        Me.ComboBox1.TabIndex = 3
        Me.ComboBox1.Tag = "種類15_自宅の状況_テキスト,varchar,10"
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(68, 3)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton33.TabIndex = 1
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "種類15_自宅の状況,varchar,10,高層住宅"
        Me.RadioButton33.Text = "高層住宅"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(7, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 12)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "自宅の状況"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 101)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 12)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "周囲に狭い路地"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(7, 74)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(77, 12)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "エレベーター"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(7, 47)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(89, 12)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "玄関までの段差"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.zip緊急)
        Me.GroupBox2.Controls.Add(Me.btn緊急連絡先2)
        Me.GroupBox2.Controls.Add(Me.btn緊急連絡先1)
        Me.GroupBox2.Controls.Add(Me.cmb緊急_氏名)
        Me.GroupBox2.Controls.Add(Me.cmb緊急_続柄)
        Me.GroupBox2.Controls.Add(Me.txt緊急住所)
        Me.GroupBox2.Controls.Add(Me.hist市区町村_緊急)
        Me.GroupBox2.Controls.Add(Me.hist都道府県_緊急)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.tel緊急)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 323)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(414, 106)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "緊急連絡先"
        '
        'zip緊急
        '
        Me.zip緊急._My郵便番号 = ""
        Me.zip緊急._p入力_住所 = Me.txt緊急住所
        Me.zip緊急._p入力_市区町村 = Me.hist市区町村_緊急
        Me.zip緊急._p入力_都道府県 = Me.hist都道府県_緊急
        Me.zip緊急.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip緊急.Location = New System.Drawing.Point(128, 38)
        Me.zip緊急.Name = "zip緊急"
        Me.zip緊急.Size = New System.Drawing.Size(63, 20)
        Me.zip緊急.TabIndex = 32
        Me.zip緊急.Tag = "種類15_緊急_住所_郵便,varchar,50"
        '
        'txt緊急住所
        '
        Me.txt緊急住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急住所.Location = New System.Drawing.Point(129, 62)
        Me.txt緊急住所.Name = "txt緊急住所"
        Me.txt緊急住所.Size = New System.Drawing.Size(282, 19)
        Me.txt緊急住所.TabIndex = 10
        Me.txt緊急住所.Tag = "種類15_緊急_住所,varchar,50"
        '
        'hist市区町村_緊急
        '
        Me.hist市区町村_緊急._MyMax漢字文字数 = 25
        Me.hist市区町村_緊急._Myかな漢字モード = True
        Me.hist市区町村_緊急._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_緊急._Myツールチップ = Nothing
        Me.hist市区町村_緊急._Myデータ取得または設定 = ""
        Me.hist市区町村_緊急._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_緊急.BackColor = System.Drawing.Color.White
        Me.hist市区町村_緊急.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_緊急.Location = New System.Drawing.Point(284, 38)
        Me.hist市区町村_緊急.Name = "hist市区町村_緊急"
        Me.hist市区町村_緊急.Size = New System.Drawing.Size(127, 20)
        Me.hist市区町村_緊急.TabIndex = 9
        Me.hist市区町村_緊急.Tag = "種類15_緊急_住所_市区町村,varchar,50"
        '
        'hist都道府県_緊急
        '
        Me.hist都道府県_緊急._MyMax漢字文字数 = 25
        Me.hist都道府県_緊急._Myかな漢字モード = True
        Me.hist都道府県_緊急._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_緊急._Myツールチップ = Nothing
        Me.hist都道府県_緊急._Myデータ取得または設定 = ""
        Me.hist都道府県_緊急._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_緊急.BackColor = System.Drawing.Color.White
        Me.hist都道府県_緊急.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_緊急.Location = New System.Drawing.Point(195, 38)
        Me.hist都道府県_緊急.Name = "hist都道府県_緊急"
        Me.hist都道府県_緊急.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_緊急.TabIndex = 8
        Me.hist都道府県_緊急.Tag = "種類15_緊急_住所_都道府県,varchar,50"
        '
        'btn緊急連絡先2
        '
        Me.btn緊急連絡先2.Location = New System.Drawing.Point(14, 59)
        Me.btn緊急連絡先2.Name = "btn緊急連絡先2"
        Me.btn緊急連絡先2.Size = New System.Drawing.Size(73, 23)
        Me.btn緊急連絡先2.TabIndex = 1
        Me.btn緊急連絡先2.Text = "連絡先２"
        Me.btn緊急連絡先2.UseVisualStyleBackColor = True
        '
        'btn緊急連絡先1
        '
        Me.btn緊急連絡先1.Location = New System.Drawing.Point(14, 30)
        Me.btn緊急連絡先1.Name = "btn緊急連絡先1"
        Me.btn緊急連絡先1.Size = New System.Drawing.Size(73, 23)
        Me.btn緊急連絡先1.TabIndex = 0
        Me.btn緊急連絡先1.Text = "連絡先１"
        Me.btn緊急連絡先1.UseVisualStyleBackColor = True
        '
        'cmb緊急_氏名
        '
        Me.cmb緊急_氏名._MyMax漢字文字数 = 10
        Me.cmb緊急_氏名._Myかな漢字モード = True
        Me.cmb緊急_氏名._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb緊急_氏名._Myツールチップ = Nothing
        Me.cmb緊急_氏名._Myデータ取得または設定 = ""
        Me.cmb緊急_氏名._Myヒストリ項目名 = "緊急_氏名"
        Me.cmb緊急_氏名.BackColor = System.Drawing.Color.White
        Me.cmb緊急_氏名.Location = New System.Drawing.Point(129, 13)
        Me.cmb緊急_氏名.Name = "cmb緊急_氏名"
        Me.cmb緊急_氏名.Size = New System.Drawing.Size(116, 20)
        Me.cmb緊急_氏名.TabIndex = 3
        Me.cmb緊急_氏名.Tag = "種類15_緊急_氏名,varchar,20"
        '
        'cmb緊急_続柄
        '
        Me.cmb緊急_続柄._MyMax漢字文字数 = 15
        Me.cmb緊急_続柄._Myかな漢字モード = True
        Me.cmb緊急_続柄._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb緊急_続柄._Myツールチップ = Nothing
        Me.cmb緊急_続柄._Myデータ取得または設定 = ""
        Me.cmb緊急_続柄._Myヒストリ項目名 = "緊急_続柄"
        Me.cmb緊急_続柄.BackColor = System.Drawing.Color.White
        Me.cmb緊急_続柄.Location = New System.Drawing.Point(292, 13)
        Me.cmb緊急_続柄.Name = "cmb緊急_続柄"
        Me.cmb緊急_続柄.Size = New System.Drawing.Size(102, 20)
        Me.cmb緊急_続柄.TabIndex = 5
        Me.cmb緊急_続柄.Tag = "種類15_緊急_続柄,varchar,30"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(111, 41)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 12)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "〒"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(276, 88)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(23, 12)
        Me.Label47.TabIndex = 11
        Me.Label47.Text = "TEL"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(259, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "続柄"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(97, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 12)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "氏名"
        '
        'tel緊急
        '
        Me.tel緊急._My電話番号 = ""
        Me.tel緊急.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel緊急.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel緊急.Location = New System.Drawing.Point(303, 83)
        Me.tel緊急.Name = "tel緊急"
        Me.tel緊急.Size = New System.Drawing.Size(85, 21)
        Me.tel緊急.TabIndex = 12
        Me.tel緊急.Tag = "種類15_緊急_TEL,varchar,50"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Panel4)
        Me.GroupBox12.Controls.Add(Me.Panel2)
        Me.GroupBox12.Controls.Add(Me.Panel1)
        Me.GroupBox12.Controls.Add(Me.Panel3)
        Me.GroupBox12.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox12.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox12.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox12.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox12.Controls.Add(Me.Label24)
        Me.GroupBox12.Controls.Add(Me.Label9)
        Me.GroupBox12.Controls.Add(Me.Label8)
        Me.GroupBox12.Controls.Add(Me.Label7)
        Me.GroupBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(15, 61)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(390, 125)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "身体の状況"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.RadioButton14)
        Me.Panel4.Controls.Add(Me.RadioButton13)
        Me.Panel4.Location = New System.Drawing.Point(70, 94)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(102, 22)
        Me.Panel4.TabIndex = 10
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "種類15_アレルギー_有無,varchar,10,無し"
        Me.RadioButton14.Text = "無し"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(53, 1)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton13.TabIndex = 1
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "種類15_アレルギー_有無,varchar,10,有り"
        Me.RadioButton13.Text = "有り"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.RadioButton6)
        Me.Panel2.Controls.Add(Me.RadioButton5)
        Me.Panel2.Location = New System.Drawing.Point(70, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(102, 22)
        Me.Panel2.TabIndex = 7
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "種類15_既往症_有無,varchar,10,無し"
        Me.RadioButton6.Text = "無し"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(53, 2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "種類15_既往症_有無,varchar,10,有り"
        Me.RadioButton5.Text = "有り"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.RadioButton4)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Location = New System.Drawing.Point(70, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(102, 22)
        Me.Panel1.TabIndex = 1
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(3, 2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "種類15_機能障害_有無,varchar,10,無し"
        Me.RadioButton4.Text = "無し"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(51, 2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "種類15_機能障害_有無,varchar,10,有り"
        Me.RadioButton3.Text = "有り"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.RadioButton10)
        Me.Panel3.Controls.Add(Me.RadioButton9)
        Me.Panel3.Location = New System.Drawing.Point(70, 67)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(102, 22)
        Me.Panel3.TabIndex = 4
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(3, 1)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "種類15_使用薬_有無,varchar,10,無し"
        Me.RadioButton10.Text = "無し"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(53, 1)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton9.TabIndex = 1
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "種類15_使用薬_有無,varchar,10,有り"
        Me.RadioButton9.Text = "有り"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 15
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "アレルギー_テキスト"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(175, 94)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(205, 20)
        Me.MyHistoryCombo5.TabIndex = 11
        Me.MyHistoryCombo5.Tag = "種類15_アレルギー_テキスト,varchar,30"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 15
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "使用薬_テキスト"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(175, 68)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(205, 20)
        Me.MyHistoryCombo6.TabIndex = 8
        Me.MyHistoryCombo6.Tag = "種類15_使用薬_テキスト,varchar,30"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 15
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "既往症_テキスト"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
    End Sub
End Class
