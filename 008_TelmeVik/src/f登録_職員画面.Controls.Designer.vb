<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f登録_職員画面

    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents pic氏名 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl性別 As System.Windows.Forms.Label
    Friend WithEvents lbl年齢 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyDate1 As MyDate
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents grp担当する介護サービス As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt名_かな As System.Windows.Forms.TextBox
    Friend WithEvents txt姓_かな As System.Windows.Forms.TextBox
    Friend WithEvents txt名 As System.Windows.Forms.TextBox
    Friend WithEvents txt姓 As System.Windows.Forms.TextBox
    Friend WithEvents MyTel3 As MyTel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MyTel2 As MyTel
    Friend WithEvents lbl職員コード As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MyTel1 As MyTel
    Friend WithEvents txt職員コード As System.Windows.Forms.TextBox
    Friend WithEvents date生年月日 As MyDate
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 生年月日 As System.Windows.Forms.Label
    Friend WithEvents 住所 As System.Windows.Forms.GroupBox
    Friend WithEvents hist市区町村_本人 As MyHistoryCombo
    Friend WithEvents hist都道府県_本人 As MyHistoryCombo
    Friend WithEvents txt住所2_本人 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents MyHistoryCombo1 As MyHistoryCombo
    Friend WithEvents MyDate2 As MyDate
    Friend WithEvents chk担当業務_ケアマネ As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents 開始日付 As System.Windows.Forms.Label
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox114 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox48 As System.Windows.Forms.CheckBox
    Friend WithEvents MyHistoryCombo7 As MyHistoryCombo
    Friend WithEvents CheckBox51 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox55 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox56 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox64 As System.Windows.Forms.CheckBox
    Friend WithEvents MyHistoryCombo9 As MyHistoryCombo
    Friend WithEvents CheckBox67 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox69 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox78 As System.Windows.Forms.CheckBox
    Friend WithEvents MyHistoryCombo11 As MyHistoryCombo
    Friend WithEvents CheckBox79 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox81 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox82 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox83 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox89 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox88 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox84 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox87 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox85 As System.Windows.Forms.CheckBox
    Friend WithEvents MyHistoryCombo12 As MyHistoryCombo
    Friend WithEvents CheckBox86 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton35 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox90 As System.Windows.Forms.CheckBox
    Friend WithEvents MyHistoryCombo13 As MyHistoryCombo
    Friend WithEvents CheckBox93 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox94 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox102 As System.Windows.Forms.CheckBox
    Friend WithEvents MyHistoryCombo15 As MyHistoryCombo
    Friend WithEvents CheckBox103 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox105 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox106 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents MyHistoryCombo16 As MyHistoryCombo
    Friend WithEvents CheckBox107 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox108 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox109 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox110 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox111 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox112 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox113 As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton9)
        Me.GroupBox9.Controls.Add(Me.RadioButton5)
        Me.GroupBox9.Controls.Add(Me.RadioButton6)
        Me.GroupBox9.Controls.Add(Me.RadioButton15)
        Me.GroupBox9.Controls.Add(Me.RadioButton16)
        Me.GroupBox9.Text = "職員区分"
        Me.GroupBox9.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox9.TabIndex = 0
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.Tag = "職員区分43,varchar,10,常勤専従"
        Me.RadioButton9.Text = "常勤専従"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.Tag = "職員区分43,varchar,10,常勤非専従"
        Me.RadioButton5.Text = "常勤非専従"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.Tag = "職員区分43,varchar,10,非常勤専従"
        Me.RadioButton6.Text = "非常勤専従"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton15.TabIndex = 3
        Me.RadioButton15.Tag = "職員区分43,varchar,10,非常勤非専従"
        Me.RadioButton15.Text = "非常勤非専従"
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton16.TabIndex = 4
        Me.RadioButton16.Tag = "職員区分43,varchar,10,なし"
        Me.RadioButton16.Text = "なし"
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox1.Controls.Add(Me.CheckBox40)
        Me.GroupBox1.Controls.Add(Me.CheckBox39)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox35)
        Me.GroupBox1.Controls.Add(Me.CheckBox38)
        Me.GroupBox1.Controls.Add(Me.CheckBox36)
        Me.GroupBox1.Controls.Add(Me.CheckBox34)
        Me.GroupBox1.Controls.Add(Me.CheckBox32)
        Me.GroupBox1.Controls.Add(Me.CheckBox30)
        Me.GroupBox1.Controls.Add(Me.CheckBox31)
        Me.GroupBox1.Controls.Add(Me.CheckBox29)
        Me.GroupBox1.Controls.Add(Me.CheckBox28)
        Me.GroupBox1.Controls.Add(Me.CheckBox27)
        Me.GroupBox1.Controls.Add(Me.CheckBox26)
        Me.GroupBox1.Controls.Add(Me.CheckBox25)
        Me.GroupBox1.Controls.Add(Me.CheckBox24)
        Me.GroupBox1.Controls.Add(Me.CheckBox23)
        Me.GroupBox1.Controls.Add(Me.CheckBox22)
        Me.GroupBox1.Controls.Add(Me.CheckBox21)
        Me.GroupBox1.Controls.Add(Me.CheckBox20)
        Me.GroupBox1.Controls.Add(Me.CheckBox19)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Text = "資格"
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox40.TabIndex = 0
        Me.CheckBox40.Tag = "資格_介護支援専門員,varchar,1"
        Me.CheckBox40.Text = "介護支援専門員"
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox39.TabIndex = 1
        Me.CheckBox39.Tag = "資格_介護福祉士,varchar,1"
        Me.CheckBox39.Text = "介護福祉士"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox6.TabIndex = 2
        Me.CheckBox6.Tag = "資格_社会福祉士,varchar,1"
        Me.CheckBox6.Text = "社会福祉士"
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox35.TabIndex = 3
        Me.CheckBox35.Tag = "資格_看護師,varchar,1"
        Me.CheckBox35.Text = "看護師"
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox38.TabIndex = 4
        Me.CheckBox38.Tag = "資格_准看護師,varchar,1"
        Me.CheckBox38.Text = "准看護師"
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox36.TabIndex = 5
        Me.CheckBox36.Tag = "資格_保健師,varchar,1"
        Me.CheckBox36.Text = "保健師"
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox34.TabIndex = 6
        Me.CheckBox34.Tag = "資格_理学療法士,varchar,1"
        Me.CheckBox34.Text = "理学療法士"
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(10, 158)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox32.TabIndex = 7
        Me.CheckBox32.Tag = "資格_作業療法士,varchar,1"
        Me.CheckBox32.Text = "作業療法士"
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(160, 18)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox30.TabIndex = 8
        Me.CheckBox30.Tag = "資格_言語聴覚士,varchar,1"
        Me.CheckBox30.Text = "言語聴覚士"
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(160, 38)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox31.TabIndex = 9
        Me.CheckBox31.Tag = "資格_医師,varchar,1"
        Me.CheckBox31.Text = "医師"
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(160, 58)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox29.TabIndex = 10
        Me.CheckBox29.Tag = "資格_歯科医師,varchar,1"
        Me.CheckBox29.Text = "歯科医師"
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(160, 78)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox28.TabIndex = 11
        Me.CheckBox28.Tag = "資格_薬剤師,varchar,1"
        Me.CheckBox28.Text = "薬剤師"
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(160, 98)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox27.TabIndex = 12
        Me.CheckBox27.Tag = "資格_管理栄養士,varchar,1"
        Me.CheckBox27.Text = "管理栄養士"
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(160, 118)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox26.TabIndex = 13
        Me.CheckBox26.Tag = "資格_栄養士,varchar,1"
        Me.CheckBox26.Text = "栄養士"
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(160, 138)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox25.TabIndex = 14
        Me.CheckBox25.Tag = "資格_歯科衛生士,varchar,1"
        Me.CheckBox25.Text = "歯科衛生士"
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(160, 158)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox24.TabIndex = 15
        Me.CheckBox24.Tag = "資格_精神保健福祉士,varchar,1"
        Me.CheckBox24.Text = "精神保健福祉士"
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(310, 18)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox23.TabIndex = 16
        Me.CheckBox23.Tag = "資格_訪問介護員１級,varchar,1"
        Me.CheckBox23.Text = "訪問介護員１級"
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(310, 38)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox22.TabIndex = 17
        Me.CheckBox22.Tag = "資格_訪問介護員２級,varchar,1"
        Me.CheckBox22.Text = "訪問介護員２級"
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(310, 58)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox21.TabIndex = 18
        Me.CheckBox21.Tag = "資格_訪問介護員３級,varchar,1"
        Me.CheckBox21.Text = "訪問介護員３級"
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(310, 78)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox20.TabIndex = 19
        Me.CheckBox20.Tag = "資格_介護職員基礎研修,varchar,1"
        Me.CheckBox20.Text = "介護職員基礎研修"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(310, 98)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox19.TabIndex = 20
        Me.CheckBox19.Tag = "資格_訪問介護員研修修了者,varchar,1"
        Me.CheckBox19.Text = "訪問介護員研修修了者"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(310, 118)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox7.TabIndex = 21
        Me.CheckBox7.Tag = "資格_柔道整復師,varchar,1"
        Me.CheckBox7.Text = "柔道整復師"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(310, 138)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox3.TabIndex = 22
        Me.CheckBox3.Tag = "資格_あん摩マッサージ指圧師,varchar,1"
        Me.CheckBox3.Text = "あん摩マッサージ指圧師"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(310, 158)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox2.TabIndex = 23
        Me.CheckBox2.Tag = "資格_その他,varchar,1"
        Me.CheckBox2.Text = "その他"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 50
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "資格その他"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(10, 182)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo3.TabIndex = 0
        Me.MyHistoryCombo3.Tag = "資格_その他名称,varchar,100"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(160, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 212)
        Me.GroupBox1.TabIndex = 0
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.GroupBox5.Controls.Add(Me.GroupBox12)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.chk担当業務_ケアマネ)
        Me.GroupBox12.Controls.Add(Me.CheckBox9)
        Me.GroupBox12.Controls.Add(Me.CheckBox33)
        Me.GroupBox12.Controls.Add(Me.CheckBox8)
        Me.GroupBox12.Controls.Add(Me.CheckBox37)
        Me.GroupBox12.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox12.Controls.Add(Me.chk委託先_介護支援専門員)
        Me.GroupBox12.Text = "担当業務"
        '
        'chk担当業務_ケアマネ
        '
        Me.chk担当業務_ケアマネ.AutoSize = True
        Me.chk担当業務_ケアマネ.Location = New System.Drawing.Point(10, 18)
        Me.chk担当業務_ケアマネ.Name = "chk担当業務_ケアマネ"
        Me.chk担当業務_ケアマネ.Size = New System.Drawing.Size(200, 16)
        Me.chk担当業務_ケアマネ.TabIndex = 0
        Me.chk担当業務_ケアマネ.Tag = "担当業務43_介護支援専門員,varchar,1"
        Me.chk担当業務_ケアマネ.Text = "介護支援専門員"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(200, 16)
        Me.CheckBox9.TabIndex = 0
        Me.CheckBox9.Tag = "担当業務43_主任介護支援専門員,varchar,1"
        Me.CheckBox9.Text = "主任介護支援専門員"
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(200, 16)
        Me.CheckBox33.TabIndex = 0
        Me.CheckBox33.Tag = "担当業務43_管理者,varchar,1"
        Me.CheckBox33.Text = "管理者"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(200, 16)
        Me.CheckBox8.TabIndex = 0
        Me.CheckBox8.Tag = "担当業務43_事務員,varchar,1"
        Me.CheckBox8.Text = "事務員"
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(200, 16)
        Me.CheckBox37.TabIndex = 0
        Me.CheckBox37.Tag = "担当業務43_その他,varchar,1"
        Me.CheckBox37.Text = "その他"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 50
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "担当業務その他"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(30, 116)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(180, 20)
        Me.MyHistoryCombo1.TabIndex = 0
        Me.MyHistoryCombo1.Tag = "担当業務43_その他名称,varchar,100"
        '
        'chk委託先_介護支援専門員
        '
        Me.chk委託先_介護支援専門員.AutoSize = True
        Me.chk委託先_介護支援専門員.Location = New System.Drawing.Point(10, 142)
        Me.chk委託先_介護支援専門員.Name = "chk委託先_介護支援専門員"
        Me.chk委託先_介護支援専門員.Size = New System.Drawing.Size(200, 16)
        Me.chk委託先_介護支援専門員.TabIndex = 0
        Me.chk委託先_介護支援専門員.Tag = "委託先_介護支援専門員,varchar,1"
        Me.chk委託先_介護支援専門員.Text = "委託先の介護支援専門員"
        '
        'GroupBox12
        '
        Me.GroupBox12.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(260, 168)
        Me.GroupBox12.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.MyDate2)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.MyNumeric1)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.開始日付)
        Me.GroupBox7.Text = "介護支援専門員"
        '
        'TextBox1
        '
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "介護支援専門員番号"
        Me.TextBox1.Location = New System.Drawing.Point(124, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(125, 19)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "介護支援専門員番号,varchar,8"
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        '
        'MyDate2
        '
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 45)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "有効期限"
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.Location = New System.Drawing.Point(124, 42)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 0
        Me.MyDate2.Tag = "介護支援専門員番号_有効期限,datetime"
        '
        'MyNumeric1
        '
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 69)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "担当人数"
        Me.MyNumeric1.BackColor = System.Drawing.Color.White
        Me.MyNumeric1.Location = New System.Drawing.Point(124, 66)
        Me.MyNumeric1.Name = "MyNumeric1"
        Me.MyNumeric1.Size = New System.Drawing.Size(40, 19)
        Me.MyNumeric1.TabIndex = 0
        Me.MyNumeric1.Tag = "居宅_担当人数,int"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(170, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "人"
        '
        '開始日付
        '
        Me.開始日付.AutoSize = True
        Me.開始日付.Location = New System.Drawing.Point(170, 90)
        Me.開始日付.Name = "開始日付"
        Me.開始日付.Size = New System.Drawing.Size(200, 12)
        Me.開始日付.TabIndex = 0
        Me.開始日付.Text = ""
        '
        'GroupBox7
        '
        Me.GroupBox7.Location = New System.Drawing.Point(8, 192)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(260, 114)
        Me.GroupBox7.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(626, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(276, 316)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.Text = "従業者"
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(937, 294)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "居宅介護支援"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton10)
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.RadioButton8)
        Me.GroupBox4.Text = "職員区分"
        Me.GroupBox4.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox4.TabIndex = 0
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.Tag = "職員区分11,varchar,10,常勤専従"
        Me.RadioButton10.Text = "常勤専従"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.Tag = "職員区分11,varchar,10,常勤非専従"
        Me.RadioButton3.Text = "常勤非専従"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.Tag = "職員区分11,varchar,10,非常勤専従"
        Me.RadioButton4.Text = "非常勤専従"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton7.TabIndex = 3
        Me.RadioButton7.Tag = "職員区分11,varchar,10,非常勤非専従"
        Me.RadioButton7.Text = "非常勤非専従"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton8.TabIndex = 4
        Me.RadioButton8.Tag = "職員区分11,varchar,10,なし"
        Me.RadioButton8.Text = "なし"
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.GroupBox8.Controls.Add(Me.GroupBox10)
        Me.GroupBox8.Controls.Add(Me.GroupBox11)
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox41)
        Me.GroupBox10.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox10.Controls.Add(Me.CheckBox42)
        Me.GroupBox10.Controls.Add(Me.CheckBox43)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Controls.Add(Me.CheckBox44)
        Me.GroupBox10.Controls.Add(Me.CheckBox45)
        Me.GroupBox10.Text = "担当業務"
        '
        'CheckBox41
        '
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox41.TabIndex = 0
        Me.CheckBox41.Tag = "担当業務11_サービス提供責任者,varchar,1"
        Me.CheckBox41.Text = "サービス提供責任者"
        '
        'CheckBox42
        '
        Me.CheckBox42.AutoSize = True
        Me.CheckBox42.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox42.TabIndex = 1
        Me.CheckBox42.Tag = "担当業務11_事務員,varchar,1"
        Me.CheckBox42.Text = "事務員"
        '
        'CheckBox43
        '
        Me.CheckBox43.AutoSize = True
        Me.CheckBox43.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox43.TabIndex = 2
        Me.CheckBox43.Tag = "担当業務11_管理者,varchar,1"
        Me.CheckBox43.Text = "管理者"
        '
        'CheckBox44
        '
        Me.CheckBox44.AutoSize = True
        Me.CheckBox44.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox44.TabIndex = 3
        Me.CheckBox44.Tag = "担当業務11_訪問介護員,varchar,1"
        Me.CheckBox44.Text = "訪問介護員"
        '
        'CheckBox45
        '
        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox45.TabIndex = 4
        Me.CheckBox45.Tag = "担当業務11_その他,varchar,1"
        Me.CheckBox45.Text = "その他"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 50
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "担当業務その他"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(10, 122)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo2.TabIndex = 0
        Me.MyHistoryCombo2.Tag = "担当業務11_その他名称,varchar,100"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 149)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "その他の名称"
        '
        'GroupBox10
        '
        Me.GroupBox10.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(250, 168)
        Me.GroupBox10.TabIndex = 0
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox11.Controls.Add(Me.CheckBox46)
        Me.GroupBox11.Controls.Add(Me.CheckBox49)
        Me.GroupBox11.Controls.Add(Me.CheckBox50)
        Me.GroupBox11.Controls.Add(Me.CheckBox52)
        Me.GroupBox11.Controls.Add(Me.CheckBox53)
        Me.GroupBox11.Controls.Add(Me.CheckBox68)
        Me.GroupBox11.Controls.Add(Me.CheckBox70)
        Me.GroupBox11.Text = "資格"
        '
        'CheckBox46
        '
        Me.CheckBox46.AutoSize = True
        Me.CheckBox46.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox46.TabIndex = 0
        Me.CheckBox46.Tag = "資格_介護支援専門員,varchar,1"
        Me.CheckBox46.Text = "介護支援専門員"
        '
        'CheckBox49
        '
        Me.CheckBox49.AutoSize = True
        Me.CheckBox49.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox49.TabIndex = 1
        Me.CheckBox49.Tag = "資格_介護福祉士,varchar,1"
        Me.CheckBox49.Text = "介護福祉士"
        '
        'CheckBox50
        '
        Me.CheckBox50.AutoSize = True
        Me.CheckBox50.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox50.TabIndex = 2
        Me.CheckBox50.Tag = "資格_社会福祉士,varchar,1"
        Me.CheckBox50.Text = "社会福祉士"
        '
        'CheckBox52
        '
        Me.CheckBox52.AutoSize = True
        Me.CheckBox52.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox52.TabIndex = 3
        Me.CheckBox52.Tag = "資格_看護師,varchar,1"
        Me.CheckBox52.Text = "看護師"
        '
        'CheckBox53
        '
        Me.CheckBox53.AutoSize = True
        Me.CheckBox53.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox53.TabIndex = 4
        Me.CheckBox53.Tag = "資格_准看護師,varchar,1"
        Me.CheckBox53.Text = "准看護師"
        '
        'CheckBox68
        '
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox68.TabIndex = 5
        Me.CheckBox68.Tag = "資格_保健師,varchar,1"
        Me.CheckBox68.Text = "保健師"
        '
        'CheckBox70
        '
        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox70.TabIndex = 6
        Me.CheckBox70.Tag = "資格_その他,varchar,1"
        Me.CheckBox70.Text = "その他"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 50
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "資格その他"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(10, 162)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo4.TabIndex = 0
        Me.MyHistoryCombo4.Tag = "資格_その他名称,varchar,100"
        '
        'GroupBox11
        '
        Me.GroupBox11.Location = New System.Drawing.Point(8, 192)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(250, 192)
        Me.GroupBox11.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(160, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(266, 394)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.Text = "従業者"
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(937, 294)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "訪問介護"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton11)
        Me.GroupBox6.Controls.Add(Me.RadioButton12)
        Me.GroupBox6.Controls.Add(Me.RadioButton13)
        Me.GroupBox6.Controls.Add(Me.RadioButton14)
        Me.GroupBox6.Controls.Add(Me.RadioButton17)
        Me.GroupBox6.Text = "職員区分"
        Me.GroupBox6.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox6.TabIndex = 0
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.Tag = "職員区分12,varchar,10,常勤専従"
        Me.RadioButton11.Text = "常勤専従"
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton12.TabIndex = 1
        Me.RadioButton12.Tag = "職員区分12,varchar,10,常勤非専従"
        Me.RadioButton12.Text = "常勤非専従"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton13.TabIndex = 2
        Me.RadioButton13.Tag = "職員区分12,varchar,10,非常勤専従"
        Me.RadioButton13.Text = "非常勤専従"
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton14.TabIndex = 3
        Me.RadioButton14.Tag = "職員区分12,varchar,10,非常勤非専従"
        Me.RadioButton14.Text = "非常勤非専従"
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton17.TabIndex = 4
        Me.RadioButton17.Tag = "職員区分12,varchar,10,なし"
        Me.RadioButton17.Text = "なし"
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.CheckBox114)
        Me.GroupBox14.Controls.Add(Me.CheckBox10)
        Me.GroupBox14.Controls.Add(Me.CheckBox4)
        Me.GroupBox14.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox14.Controls.Add(Me.CheckBox5)
        Me.GroupBox14.Controls.Add(Me.CheckBox11)
        Me.GroupBox14.Controls.Add(Me.CheckBox12)
        Me.GroupBox14.Text = "担当業務"
        '
        'CheckBox114
        '
        Me.CheckBox114.AutoSize = True
        Me.CheckBox114.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox114.Name = "CheckBox114"
        Me.CheckBox114.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox114.TabIndex = 0
        Me.CheckBox114.Tag = "担当業務12_管理者,varchar,1"
        Me.CheckBox114.Text = "管理者"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox10.TabIndex = 1
        Me.CheckBox10.Tag = "担当業務_サービス提供責任者,varchar,1"
        Me.CheckBox10.Text = "サービス提供責任者"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Tag = "担当業務_事務員,varchar,1"
        Me.CheckBox4.Text = "事務員"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox5.TabIndex = 3
        Me.CheckBox5.Tag = "担当業務_介護職員,varchar,1"
        Me.CheckBox5.Text = "介護職員"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox11.TabIndex = 4
        Me.CheckBox11.Tag = "担当業務_作業療法士,varchar,1"
        Me.CheckBox11.Text = "作業療法士"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox12.TabIndex = 5
        Me.CheckBox12.Tag = "担当業務12_その他,varchar,1"
        Me.CheckBox12.Text = "その他"
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 50
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "担当業務その他"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(10, 142)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo5.TabIndex = 0
        Me.MyHistoryCombo5.Tag = "担当業務12_その他名称,varchar,100"
        '
        'GroupBox14
        '
        Me.GroupBox14.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(250, 172)
        Me.GroupBox14.TabIndex = 0
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox15.Controls.Add(Me.CheckBox13)
        Me.GroupBox15.Controls.Add(Me.CheckBox14)
        Me.GroupBox15.Controls.Add(Me.CheckBox15)
        Me.GroupBox15.Controls.Add(Me.CheckBox16)
        Me.GroupBox15.Controls.Add(Me.CheckBox17)
        Me.GroupBox15.Controls.Add(Me.CheckBox18)
        Me.GroupBox15.Controls.Add(Me.CheckBox47)
        Me.GroupBox15.Text = "資格"
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox13.TabIndex = 0
        Me.CheckBox13.Tag = "資格_介護支援専門員,varchar,1"
        Me.CheckBox13.Text = "介護支援専門員"
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox14.TabIndex = 1
        Me.CheckBox14.Tag = "資格_介護福祉士,varchar,1"
        Me.CheckBox14.Text = "介護福祉士"
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox15.TabIndex = 2
        Me.CheckBox15.Tag = "資格_社会福祉士,varchar,1"
        Me.CheckBox15.Text = "社会福祉士"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox16.TabIndex = 3
        Me.CheckBox16.Tag = "資格_看護師,varchar,1"
        Me.CheckBox16.Text = "看護師"
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox17.TabIndex = 4
        Me.CheckBox17.Tag = "資格_准看護師,varchar,1"
        Me.CheckBox17.Text = "准看護師"
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox18.TabIndex = 5
        Me.CheckBox18.Tag = "資格_保健師,varchar,1"
        Me.CheckBox18.Text = "保健師"
        '
        'CheckBox47
        '
        Me.CheckBox47.AutoSize = True
        Me.CheckBox47.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox47.TabIndex = 6
        Me.CheckBox47.Tag = "資格_その他,varchar,1"
        Me.CheckBox47.Text = "その他"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 50
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "資格その他"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(10, 162)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo6.TabIndex = 0
        Me.MyHistoryCombo6.Tag = "資格_その他名称,varchar,100"
        '
        'GroupBox15
        '
        Me.GroupBox15.Location = New System.Drawing.Point(8, 196)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(250, 192)
        Me.GroupBox15.TabIndex = 0
        '
        'GroupBox13
        '
        Me.GroupBox13.Location = New System.Drawing.Point(160, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(266, 398)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.Text = "従業者"
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(937, 294)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "訪問入浴"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton18)
        Me.GroupBox16.Controls.Add(Me.RadioButton19)
        Me.GroupBox16.Controls.Add(Me.RadioButton20)
        Me.GroupBox16.Controls.Add(Me.RadioButton21)
        Me.GroupBox16.Controls.Add(Me.RadioButton22)
        Me.GroupBox16.Text = "職員区分"
        Me.GroupBox16.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox16.TabIndex = 0
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton18.TabIndex = 0
        Me.RadioButton18.Tag = "職員区分13,varchar,10,常勤専従"
        Me.RadioButton18.Text = "常勤専従"
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton19.TabIndex = 1
        Me.RadioButton19.Tag = "職員区分13,varchar,10,常勤非専従"
        Me.RadioButton19.Text = "常勤非専従"
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton20.TabIndex = 2
        Me.RadioButton20.Tag = "職員区分13,varchar,10,非常勤専従"
        Me.RadioButton20.Text = "非常勤専従"
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton21.TabIndex = 3
        Me.RadioButton21.Tag = "職員区分13,varchar,10,非常勤非専従"
        Me.RadioButton21.Text = "非常勤非専従"
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton22.TabIndex = 4
        Me.RadioButton22.Tag = "職員区分13,varchar,10,なし"
        Me.RadioButton22.Text = "なし"
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.GroupBox17.Controls.Add(Me.GroupBox18)
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBox118)
        Me.GroupBox18.Controls.Add(Me.CheckBox119)
        Me.GroupBox18.Controls.Add(Me.CheckBox120)
        Me.GroupBox18.Controls.Add(Me.CheckBox116)
        Me.GroupBox18.Controls.Add(Me.CheckBox115)
        Me.GroupBox18.Controls.Add(Me.CheckBox54)
        Me.GroupBox18.Controls.Add(Me.CheckBox48)
        Me.GroupBox18.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox18.Controls.Add(Me.CheckBox51)
        Me.GroupBox18.Controls.Add(Me.CheckBox55)
        Me.GroupBox18.Controls.Add(Me.CheckBox56)
        Me.GroupBox18.Text = "資格"
        '
        'CheckBox118
        '
        Me.CheckBox118.AutoSize = True
        Me.CheckBox118.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox118.Name = "CheckBox118"
        Me.CheckBox118.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox118.TabIndex = 0
        Me.CheckBox118.Tag = "資格_介護支援専門員,varchar,1"
        Me.CheckBox118.Text = "介護支援専門員"
        '
        'CheckBox119
        '
        Me.CheckBox119.AutoSize = True
        Me.CheckBox119.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox119.Name = "CheckBox119"
        Me.CheckBox119.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox119.TabIndex = 1
        Me.CheckBox119.Tag = "資格_介護福祉士,varchar,1"
        Me.CheckBox119.Text = "介護福祉士"
        '
        'CheckBox120
        '
        Me.CheckBox120.AutoSize = True
        Me.CheckBox120.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox120.Name = "CheckBox120"
        Me.CheckBox120.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox120.TabIndex = 2
        Me.CheckBox120.Tag = "資格_社会福祉士,varchar,1"
        Me.CheckBox120.Text = "社会福祉士"
        '
        'CheckBox116
        '
        Me.CheckBox116.AutoSize = True
        Me.CheckBox116.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox116.Name = "CheckBox116"
        Me.CheckBox116.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox116.TabIndex = 3
        Me.CheckBox116.Tag = "資格_看護師,varchar,1"
        Me.CheckBox116.Text = "看護師"
        '
        'CheckBox115
        '
        Me.CheckBox115.AutoSize = True
        Me.CheckBox115.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox115.Name = "CheckBox115"
        Me.CheckBox115.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox115.TabIndex = 4
        Me.CheckBox115.Tag = "資格_准看護師,varchar,1"
        Me.CheckBox115.Text = "准看護師"
        '
        'CheckBox54
        '
        Me.CheckBox54.AutoSize = True
        Me.CheckBox54.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox54.TabIndex = 5
        Me.CheckBox54.Tag = "資格_保健師,varchar,1"
        Me.CheckBox54.Text = "保健師"
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox48.TabIndex = 6
        Me.CheckBox48.Tag = "資格_理学療法士,varchar,1"
        Me.CheckBox48.Text = "理学療法士"
        '
        'CheckBox51
        '
        Me.CheckBox51.AutoSize = True
        Me.CheckBox51.Location = New System.Drawing.Point(10, 158)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox51.TabIndex = 7
        Me.CheckBox51.Tag = "資格_作業療法士,varchar,1"
        Me.CheckBox51.Text = "作業療法士"
        '
        'CheckBox55
        '
        Me.CheckBox55.AutoSize = True
        Me.CheckBox55.Location = New System.Drawing.Point(160, 18)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox55.TabIndex = 8
        Me.CheckBox55.Tag = "資格_言語聴覚士,varchar,1"
        Me.CheckBox55.Text = "言語聴覚士"
        '
        'CheckBox56
        '
        Me.CheckBox56.AutoSize = True
        Me.CheckBox56.Location = New System.Drawing.Point(160, 38)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox56.TabIndex = 9
        Me.CheckBox56.Tag = "資格_その他,varchar,1"
        Me.CheckBox56.Text = "その他"
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 50
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "資格その他"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(10, 182)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo7.TabIndex = 0
        Me.MyHistoryCombo7.Tag = "資格_その他名称,varchar,100"
        '
        'GroupBox18
        '
        Me.GroupBox18.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(310, 212)
        Me.GroupBox18.TabIndex = 0
        '
        'GroupBox17
        '
        Me.GroupBox17.Location = New System.Drawing.Point(160, 6)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(326, 240)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.Text = "従業者"
        Me.TabPage4.Controls.Add(Me.GroupBox17)
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(937, 294)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "訪問看護"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RadioButton23)
        Me.GroupBox20.Controls.Add(Me.RadioButton24)
        Me.GroupBox20.Controls.Add(Me.RadioButton25)
        Me.GroupBox20.Controls.Add(Me.RadioButton26)
        Me.GroupBox20.Controls.Add(Me.RadioButton27)
        Me.GroupBox20.Text = "職員区分"
        Me.GroupBox20.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox20.TabIndex = 0
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.Tag = "職員区分14,varchar,10,常勤専従"
        Me.RadioButton23.Text = "常勤専従"
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton24.TabIndex = 1
        Me.RadioButton24.Tag = "職員区分14,varchar,10,常勤非専従"
        Me.RadioButton24.Text = "常勤非専従"
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton25.TabIndex = 2
        Me.RadioButton25.Tag = "職員区分14,varchar,10,非常勤専従"
        Me.RadioButton25.Text = "非常勤専従"
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton26.TabIndex = 3
        Me.RadioButton26.Tag = "職員区分14,varchar,10,非常勤非専従"
        Me.RadioButton26.Text = "非常勤非専従"
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton27.TabIndex = 4
        Me.RadioButton27.Tag = "職員区分14,varchar,10,なし"
        Me.RadioButton27.Text = "なし"
        Me.TabPage5.Controls.Add(Me.GroupBox20)
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox57)
        Me.GroupBox22.Controls.Add(Me.CheckBox58)
        Me.GroupBox22.Controls.Add(Me.CheckBox59)
        Me.GroupBox22.Controls.Add(Me.CheckBox64)
        Me.GroupBox22.Controls.Add(Me.MyHistoryCombo9)
        Me.GroupBox22.Controls.Add(Me.CheckBox67)
        Me.GroupBox22.Controls.Add(Me.CheckBox69)
        Me.GroupBox22.Text = "資格"
        '
        'CheckBox57
        '
        Me.CheckBox57.AutoSize = True
        Me.CheckBox57.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox57.TabIndex = 0
        Me.CheckBox57.Tag = "資格_介護支援専門員,varchar,1"
        Me.CheckBox57.Text = "介護支援専門員"
        '
        'CheckBox58
        '
        Me.CheckBox58.AutoSize = True
        Me.CheckBox58.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox58.TabIndex = 1
        Me.CheckBox58.Tag = "資格_介護福祉士,varchar,1"
        Me.CheckBox58.Text = "介護福祉士"
        '
        'CheckBox59
        '
        Me.CheckBox59.AutoSize = True
        Me.CheckBox59.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox59.TabIndex = 2
        Me.CheckBox59.Tag = "資格_社会福祉士,varchar,1"
        Me.CheckBox59.Text = "社会福祉士"
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox64.TabIndex = 3
        Me.CheckBox64.Tag = "資格_看護師,varchar,1"
        Me.CheckBox64.Text = "看護師"
        '
        'CheckBox67
        '
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox67.TabIndex = 4
        Me.CheckBox67.Tag = "資格_准看護師,varchar,1"
        Me.CheckBox67.Text = "准看護師"
        '
        'CheckBox69
        '
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox69.TabIndex = 5
        Me.CheckBox69.Tag = "資格_その他,varchar,1"
        Me.CheckBox69.Text = "その他"
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 50
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "資格その他"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(10, 142)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo9.TabIndex = 0
        Me.MyHistoryCombo9.Tag = "資格_その他名称,varchar,100"
        '
        'GroupBox22
        '
        Me.GroupBox22.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(250, 172)
        Me.GroupBox22.TabIndex = 0
        '
        'GroupBox21
        '
        Me.GroupBox21.Location = New System.Drawing.Point(160, 6)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(266, 200)
        Me.GroupBox21.TabIndex = 0
        Me.GroupBox21.Text = "従業者"
        Me.TabPage5.Controls.Add(Me.GroupBox21)
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(937, 294)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "訪問リハ"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RadioButton28)
        Me.GroupBox24.Controls.Add(Me.RadioButton29)
        Me.GroupBox24.Controls.Add(Me.RadioButton30)
        Me.GroupBox24.Controls.Add(Me.RadioButton31)
        Me.GroupBox24.Controls.Add(Me.RadioButton32)
        Me.GroupBox24.Text = "職員区分"
        Me.GroupBox24.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox24.TabIndex = 0
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton28.TabIndex = 0
        Me.RadioButton28.Tag = "職員区分15,varchar,10,常勤専従"
        Me.RadioButton28.Text = "常勤専従"
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton29.TabIndex = 1
        Me.RadioButton29.Tag = "職員区分15,varchar,10,常勤非専従"
        Me.RadioButton29.Text = "常勤非専従"
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton30.TabIndex = 2
        Me.RadioButton30.Tag = "職員区分15,varchar,10,非常勤専従"
        Me.RadioButton30.Text = "非常勤専従"
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton31.TabIndex = 3
        Me.RadioButton31.Tag = "職員区分15,varchar,10,非常勤非専従"
        Me.RadioButton31.Text = "非常勤非専従"
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton32.TabIndex = 4
        Me.RadioButton32.Tag = "職員区分15,varchar,10,なし"
        Me.RadioButton32.Text = "なし"
        Me.TabPage6.Controls.Add(Me.GroupBox24)
        Me.GroupBox25.Controls.Add(Me.GroupBox26)
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.CheckBox62)
        Me.GroupBox26.Controls.Add(Me.CheckBox61)
        Me.GroupBox26.Controls.Add(Me.CheckBox60)
        Me.GroupBox26.Controls.Add(Me.CheckBox78)
        Me.GroupBox26.Controls.Add(Me.MyHistoryCombo11)
        Me.GroupBox26.Controls.Add(Me.CheckBox79)
        Me.GroupBox26.Controls.Add(Me.CheckBox81)
        Me.GroupBox26.Controls.Add(Me.CheckBox82)
        Me.GroupBox26.Text = "資格"
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox62.TabIndex = 0
        Me.CheckBox62.Tag = "資格_介護支援専門員,varchar,1"
        Me.CheckBox62.Text = "介護支援専門員"
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox61.TabIndex = 1
        Me.CheckBox61.Tag = "資格_介護福祉士,varchar,1"
        Me.CheckBox61.Text = "介護福祉士"
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox60.TabIndex = 2
        Me.CheckBox60.Tag = "資格_社会福祉士,varchar,1"
        Me.CheckBox60.Text = "社会福祉士"
        '
        'CheckBox78
        '
        Me.CheckBox78.AutoSize = True
        Me.CheckBox78.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox78.TabIndex = 3
        Me.CheckBox78.Tag = "資格_看護師,varchar,1"
        Me.CheckBox78.Text = "看護師"
        '
        'CheckBox79
        '
        Me.CheckBox79.AutoSize = True
        Me.CheckBox79.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox79.TabIndex = 4
        Me.CheckBox79.Tag = "資格_准看護師,varchar,1"
        Me.CheckBox79.Text = "准看護師"
        '
        'CheckBox81
        '
        Me.CheckBox81.AutoSize = True
        Me.CheckBox81.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox81.TabIndex = 5
        Me.CheckBox81.Tag = "資格_保健師,varchar,1"
        Me.CheckBox81.Text = "保健師"
        '
        'CheckBox82
        '
        Me.CheckBox82.AutoSize = True
        Me.CheckBox82.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox82.TabIndex = 6
        Me.CheckBox82.Tag = "資格_その他,varchar,1"
        Me.CheckBox82.Text = "その他"
        '
        'MyHistoryCombo11
        '
        Me.MyHistoryCombo11._MyMax漢字文字数 = 50
        Me.MyHistoryCombo11._Myかな漢字モード = True
        Me.MyHistoryCombo11._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo11._Myツールチップ = Nothing
        Me.MyHistoryCombo11._Myデータ取得または設定 = ""
        Me.MyHistoryCombo11._Myヒストリ項目名 = "資格その他"
        Me.MyHistoryCombo11.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo11.Location = New System.Drawing.Point(10, 162)
        Me.MyHistoryCombo11.Name = "MyHistoryCombo11"
        Me.MyHistoryCombo11.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo11.TabIndex = 0
        Me.MyHistoryCombo11.Tag = "資格_その他名称,varchar,100"
        '
        'GroupBox26
        '
        Me.GroupBox26.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(250, 192)
        Me.GroupBox26.TabIndex = 0
        '
        'GroupBox25
        '
        Me.GroupBox25.Location = New System.Drawing.Point(160, 6)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(266, 220)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.Text = "従業者"
        Me.TabPage6.Controls.Add(Me.GroupBox25)
        Me.GroupBox27.Controls.Add(Me.GroupBox23)
        Me.GroupBox27.Controls.Add(Me.GroupBox19)
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.CheckBox63)
        Me.GroupBox23.Controls.Add(Me.CheckBox65)
        Me.GroupBox23.Controls.Add(Me.CheckBox66)
        Me.GroupBox23.Controls.Add(Me.CheckBox71)
        Me.GroupBox23.Controls.Add(Me.CheckBox72)
        Me.GroupBox23.Controls.Add(Me.CheckBox73)
        Me.GroupBox23.Text = "担当業務"
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox63.TabIndex = 0
        Me.CheckBox63.Tag = "担当業務15_管理者,varchar,1"
        Me.CheckBox63.Text = "管理者"
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox65.TabIndex = 1
        Me.CheckBox65.Tag = "担当業務_サービス提供責任者,varchar,1"
        Me.CheckBox65.Text = "サービス提供責任者"
        '
        'CheckBox66
        '
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox66.TabIndex = 2
        Me.CheckBox66.Tag = "担当業務_事務員,varchar,1"
        Me.CheckBox66.Text = "事務員"
        '
        'CheckBox71
        '
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox71.TabIndex = 3
        Me.CheckBox71.Tag = "担当業務_介護職員,varchar,1"
        Me.CheckBox71.Text = "介護職員"
        '
        'CheckBox72
        '
        Me.CheckBox72.AutoSize = True
        Me.CheckBox72.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox72.TabIndex = 4
        Me.CheckBox72.Tag = "担当業務_作業療法士,varchar,1"
        Me.CheckBox72.Text = "作業療法士"
        '
        'CheckBox73
        '
        Me.CheckBox73.AutoSize = True
        Me.CheckBox73.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox73.TabIndex = 5
        Me.CheckBox73.Tag = "担当業務15_その他,varchar,1"
        Me.CheckBox73.Text = "その他"
        '
        'GroupBox23
        '
        Me.GroupBox23.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(160, 148)
        Me.GroupBox23.TabIndex = 0
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.CheckBox83)
        Me.GroupBox19.Controls.Add(Me.CheckBox89)
        Me.GroupBox19.Controls.Add(Me.CheckBox88)
        Me.GroupBox19.Controls.Add(Me.CheckBox84)
        Me.GroupBox19.Controls.Add(Me.CheckBox87)
        Me.GroupBox19.Controls.Add(Me.CheckBox85)
        Me.GroupBox19.Controls.Add(Me.MyHistoryCombo12)
        Me.GroupBox19.Controls.Add(Me.CheckBox86)
        Me.GroupBox19.Text = "担当業務"
        '
        'CheckBox83
        '
        Me.CheckBox83.AutoSize = True
        Me.CheckBox83.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox83.TabIndex = 0
        Me.CheckBox83.Tag = "担当業務15_管理者,varchar,1"
        Me.CheckBox83.Text = "管理者"
        '
        'CheckBox89
        '
        Me.CheckBox89.AutoSize = True
        Me.CheckBox89.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox89.TabIndex = 1
        Me.CheckBox89.Tag = "担当業務_サービス提供責任者,varchar,1"
        Me.CheckBox89.Text = "サービス提供責任者"
        '
        'CheckBox88
        '
        Me.CheckBox88.AutoSize = True
        Me.CheckBox88.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox88.TabIndex = 2
        Me.CheckBox88.Tag = "担当業務_事務員,varchar,1"
        Me.CheckBox88.Text = "事務員"
        '
        'CheckBox84
        '
        Me.CheckBox84.AutoSize = True
        Me.CheckBox84.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox84.TabIndex = 3
        Me.CheckBox84.Tag = "担当業務_介護職員,varchar,1"
        Me.CheckBox84.Text = "介護職員"
        '
        'CheckBox87
        '
        Me.CheckBox87.AutoSize = True
        Me.CheckBox87.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox87.TabIndex = 4
        Me.CheckBox87.Tag = "担当業務_作業療法士,varchar,1"
        Me.CheckBox87.Text = "作業療法士"
        '
        'CheckBox85
        '
        Me.CheckBox85.AutoSize = True
        Me.CheckBox85.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox85.TabIndex = 5
        Me.CheckBox85.Tag = "担当業務_保健師,varchar,1"
        Me.CheckBox85.Text = "保健師"
        '
        'CheckBox86
        '
        Me.CheckBox86.AutoSize = True
        Me.CheckBox86.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox86.TabIndex = 6
        Me.CheckBox86.Tag = "担当業務15_その他,varchar,1"
        Me.CheckBox86.Text = "その他"
        '
        'MyHistoryCombo12
        '
        Me.MyHistoryCombo12._MyMax漢字文字数 = 50
        Me.MyHistoryCombo12._Myかな漢字モード = True
        Me.MyHistoryCombo12._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo12._Myツールチップ = Nothing
        Me.MyHistoryCombo12._Myデータ取得または設定 = ""
        Me.MyHistoryCombo12._Myヒストリ項目名 = "担当業務その他"
        Me.MyHistoryCombo12.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo12.Location = New System.Drawing.Point(10, 162)
        Me.MyHistoryCombo12.Name = "MyHistoryCombo12"
        Me.MyHistoryCombo12.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo12.TabIndex = 0
        Me.MyHistoryCombo12.Tag = "担当業務15_その他名称,varchar,100"
        '
        'GroupBox19
        '
        Me.GroupBox19.Location = New System.Drawing.Point(8, 172)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(250, 192)
        Me.GroupBox19.TabIndex = 0
        '
        'GroupBox27
        '
        Me.GroupBox27.Location = New System.Drawing.Point(432, 6)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(266, 374)
        Me.GroupBox27.TabIndex = 0
        Me.GroupBox27.Text = "従業者"
        Me.TabPage6.Controls.Add(Me.GroupBox27)
        '
        'TabPage6
        '
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(937, 294)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "通所介護"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.RadioButton33)
        Me.GroupBox28.Controls.Add(Me.RadioButton34)
        Me.GroupBox28.Controls.Add(Me.RadioButton35)
        Me.GroupBox28.Controls.Add(Me.RadioButton36)
        Me.GroupBox28.Controls.Add(Me.RadioButton37)
        Me.GroupBox28.Text = "職員区分"
        Me.GroupBox28.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox28.TabIndex = 0
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton33.TabIndex = 0
        Me.RadioButton33.Tag = "職員区分16,varchar,10,常勤専従"
        Me.RadioButton33.Text = "常勤専従"
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton34.TabIndex = 1
        Me.RadioButton34.Tag = "職員区分16,varchar,10,常勤非専従"
        Me.RadioButton34.Text = "常勤非専従"
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton35.TabIndex = 2
        Me.RadioButton35.Tag = "職員区分16,varchar,10,非常勤専従"
        Me.RadioButton35.Text = "非常勤専従"
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton36.TabIndex = 3
        Me.RadioButton36.Tag = "職員区分16,varchar,10,非常勤非専従"
        Me.RadioButton36.Text = "非常勤非専従"
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton37.TabIndex = 4
        Me.RadioButton37.Tag = "職員区分16,varchar,10,なし"
        Me.RadioButton37.Text = "なし"
        Me.TabPage7.Controls.Add(Me.GroupBox28)
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.CheckBox100)
        Me.GroupBox30.Controls.Add(Me.CheckBox80)
        Me.GroupBox30.Controls.Add(Me.CheckBox91)
        Me.GroupBox30.Controls.Add(Me.CheckBox92)
        Me.GroupBox30.Controls.Add(Me.CheckBox75)
        Me.GroupBox30.Controls.Add(Me.CheckBox76)
        Me.GroupBox30.Controls.Add(Me.CheckBox77)
        Me.GroupBox30.Controls.Add(Me.CheckBox90)
        Me.GroupBox30.Controls.Add(Me.MyHistoryCombo13)
        Me.GroupBox30.Controls.Add(Me.CheckBox93)
        Me.GroupBox30.Controls.Add(Me.CheckBox94)
        Me.GroupBox30.Text = "資格"
        '
        'CheckBox100
        '
        Me.CheckBox100.AutoSize = True
        Me.CheckBox100.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox100.TabIndex = 0
        Me.CheckBox100.Tag = "資格_介護支援専門員,varchar,1"
        Me.CheckBox100.Text = "介護支援専門員"
        '
        'CheckBox80
        '
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox80.TabIndex = 1
        Me.CheckBox80.Tag = "資格_介護福祉士,varchar,1"
        Me.CheckBox80.Text = "介護福祉士"
        '
        'CheckBox91
        '
        Me.CheckBox91.AutoSize = True
        Me.CheckBox91.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox91.TabIndex = 2
        Me.CheckBox91.Tag = "資格_社会福祉士,varchar,1"
        Me.CheckBox91.Text = "社会福祉士"
        '
        'CheckBox92
        '
        Me.CheckBox92.AutoSize = True
        Me.CheckBox92.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox92.TabIndex = 3
        Me.CheckBox92.Tag = "資格_看護師,varchar,1"
        Me.CheckBox92.Text = "看護師"
        '
        'CheckBox75
        '
        Me.CheckBox75.AutoSize = True
        Me.CheckBox75.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox75.TabIndex = 4
        Me.CheckBox75.Tag = "資格_准看護師,varchar,1"
        Me.CheckBox75.Text = "准看護師"
        '
        'CheckBox76
        '
        Me.CheckBox76.AutoSize = True
        Me.CheckBox76.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox76.TabIndex = 5
        Me.CheckBox76.Tag = "資格_保健師,varchar,1"
        Me.CheckBox76.Text = "保健師"
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox77.TabIndex = 6
        Me.CheckBox77.Tag = "資格_理学療法士,varchar,1"
        Me.CheckBox77.Text = "理学療法士"
        '
        'CheckBox90
        '
        Me.CheckBox90.AutoSize = True
        Me.CheckBox90.Location = New System.Drawing.Point(10, 158)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox90.TabIndex = 7
        Me.CheckBox90.Tag = "資格_作業療法士,varchar,1"
        Me.CheckBox90.Text = "作業療法士"
        '
        'CheckBox93
        '
        Me.CheckBox93.AutoSize = True
        Me.CheckBox93.Location = New System.Drawing.Point(160, 18)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox93.TabIndex = 8
        Me.CheckBox93.Tag = "資格_言語聴覚士,varchar,1"
        Me.CheckBox93.Text = "言語聴覚士"
        '
        'CheckBox94
        '
        Me.CheckBox94.AutoSize = True
        Me.CheckBox94.Location = New System.Drawing.Point(160, 38)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox94.TabIndex = 9
        Me.CheckBox94.Tag = "資格_その他,varchar,1"
        Me.CheckBox94.Text = "その他"
        '
        'MyHistoryCombo13
        '
        Me.MyHistoryCombo13._MyMax漢字文字数 = 50
        Me.MyHistoryCombo13._Myかな漢字モード = True
        Me.MyHistoryCombo13._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo13._Myツールチップ = Nothing
        Me.MyHistoryCombo13._Myデータ取得または設定 = ""
        Me.MyHistoryCombo13._Myヒストリ項目名 = "資格その他"
        Me.MyHistoryCombo13.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo13.Location = New System.Drawing.Point(10, 182)
        Me.MyHistoryCombo13.Name = "MyHistoryCombo13"
        Me.MyHistoryCombo13.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo13.TabIndex = 0
        Me.MyHistoryCombo13.Tag = "資格_その他名称,varchar,100"
        '
        'GroupBox30
        '
        Me.GroupBox30.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(310, 212)
        Me.GroupBox30.TabIndex = 0
        '
        'GroupBox29
        '
        Me.GroupBox29.Location = New System.Drawing.Point(160, 6)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(326, 240)
        Me.GroupBox29.TabIndex = 0
        Me.GroupBox29.Text = "従業者"
        Me.TabPage7.Controls.Add(Me.GroupBox29)
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(937, 294)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "通所リハ"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.RadioButton38)
        Me.GroupBox32.Controls.Add(Me.RadioButton39)
        Me.GroupBox32.Controls.Add(Me.RadioButton40)
        Me.GroupBox32.Controls.Add(Me.RadioButton41)
        Me.GroupBox32.Controls.Add(Me.RadioButton42)
        Me.GroupBox32.Text = "職員区分"
        Me.GroupBox32.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox32.TabIndex = 0
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.Tag = "職員区分17,varchar,10,常勤専従"
        Me.RadioButton38.Text = "常勤専従"
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton39.TabIndex = 1
        Me.RadioButton39.Tag = "職員区分17,varchar,10,常勤非専従"
        Me.RadioButton39.Text = "常勤非専従"
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton40.TabIndex = 2
        Me.RadioButton40.Tag = "職員区分17,varchar,10,非常勤専従"
        Me.RadioButton40.Text = "非常勤専従"
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton41.TabIndex = 3
        Me.RadioButton41.Tag = "職員区分17,varchar,10,非常勤非専従"
        Me.RadioButton41.Text = "非常勤非専従"
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton42.TabIndex = 4
        Me.RadioButton42.Tag = "職員区分17,varchar,10,なし"
        Me.RadioButton42.Text = "なし"
        Me.TabPage8.Controls.Add(Me.GroupBox32)
        Me.GroupBox33.Controls.Add(Me.GroupBox34)
        Me.GroupBox33.Controls.Add(Me.GroupBox35)
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.CheckBox102)
        Me.GroupBox34.Controls.Add(Me.MyHistoryCombo15)
        Me.GroupBox34.Controls.Add(Me.CheckBox103)
        Me.GroupBox34.Controls.Add(Me.CheckBox105)
        Me.GroupBox34.Controls.Add(Me.CheckBox106)
        Me.GroupBox34.Text = "担当業務"
        '
        'CheckBox102
        '
        Me.CheckBox102.AutoSize = True
        Me.CheckBox102.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox102.TabIndex = 0
        Me.CheckBox102.Tag = "担当業務17_管理者,varchar,1"
        Me.CheckBox102.Text = "管理者"
        '
        'CheckBox103
        '
        Me.CheckBox103.AutoSize = True
        Me.CheckBox103.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox103.TabIndex = 1
        Me.CheckBox103.Tag = "担当業務_訪福祉用具専門相談員,varchar,1"
        Me.CheckBox103.Text = "福祉用具専門相談員"
        '
        'CheckBox105
        '
        Me.CheckBox105.AutoSize = True
        Me.CheckBox105.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox105.TabIndex = 2
        Me.CheckBox105.Tag = "担当業務_事務員,varchar,1"
        Me.CheckBox105.Text = "事務員"
        '
        'CheckBox106
        '
        Me.CheckBox106.AutoSize = True
        Me.CheckBox106.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox106.TabIndex = 3
        Me.CheckBox106.Tag = "担当業務17_その他,varchar,1"
        Me.CheckBox106.Text = "その他"
        '
        'MyHistoryCombo15
        '
        Me.MyHistoryCombo15._MyMax漢字文字数 = 50
        Me.MyHistoryCombo15._Myかな漢字モード = True
        Me.MyHistoryCombo15._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo15._Myツールチップ = Nothing
        Me.MyHistoryCombo15._Myデータ取得または設定 = ""
        Me.MyHistoryCombo15._Myヒストリ項目名 = "担当業務その他"
        Me.MyHistoryCombo15.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo15.Location = New System.Drawing.Point(10, 102)
        Me.MyHistoryCombo15.Name = "MyHistoryCombo15"
        Me.MyHistoryCombo15.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo15.TabIndex = 0
        Me.MyHistoryCombo15.Tag = "担当業務17_その他名称,varchar,100"
        '
        'GroupBox34
        '
        Me.GroupBox34.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(250, 132)
        Me.GroupBox34.TabIndex = 0
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.CheckBox99)
        Me.GroupBox35.Controls.Add(Me.CheckBox96)
        Me.GroupBox35.Controls.Add(Me.CheckBox97)
        Me.GroupBox35.Controls.Add(Me.CheckBox98)
        Me.GroupBox35.Controls.Add(Me.CheckBox95)
        Me.GroupBox35.Controls.Add(Me.MyHistoryCombo16)
        Me.GroupBox35.Controls.Add(Me.CheckBox107)
        Me.GroupBox35.Controls.Add(Me.CheckBox108)
        Me.GroupBox35.Controls.Add(Me.CheckBox109)
        Me.GroupBox35.Controls.Add(Me.CheckBox110)
        Me.GroupBox35.Controls.Add(Me.CheckBox111)
        Me.GroupBox35.Controls.Add(Me.CheckBox112)
        Me.GroupBox35.Controls.Add(Me.CheckBox113)
        Me.GroupBox35.Text = "資格"
        '
        'CheckBox99
        '
        Me.CheckBox99.AutoSize = True
        Me.CheckBox99.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox99.TabIndex = 0
        Me.CheckBox99.Tag = "資格_介護支援専門員,varchar,1"
        Me.CheckBox99.Text = "介護支援専門員"
        '
        'CheckBox96
        '
        Me.CheckBox96.AutoSize = True
        Me.CheckBox96.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox96.TabIndex = 1
        Me.CheckBox96.Tag = "資格_介護福祉士,varchar,1"
        Me.CheckBox96.Text = "介護福祉士"
        '
        'CheckBox97
        '
        Me.CheckBox97.AutoSize = True
        Me.CheckBox97.Location = New System.Drawing.Point(10, 58)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox97.TabIndex = 2
        Me.CheckBox97.Tag = "資格_社会福祉士,varchar,1"
        Me.CheckBox97.Text = "社会福祉士"
        '
        'CheckBox98
        '
        Me.CheckBox98.AutoSize = True
        Me.CheckBox98.Location = New System.Drawing.Point(10, 78)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox98.TabIndex = 3
        Me.CheckBox98.Tag = "資格_看護師,varchar,1"
        Me.CheckBox98.Text = "看護師"
        '
        'CheckBox95
        '
        Me.CheckBox95.AutoSize = True
        Me.CheckBox95.Location = New System.Drawing.Point(10, 98)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox95.TabIndex = 4
        Me.CheckBox95.Tag = "資格_准看護師,varchar,1"
        Me.CheckBox95.Text = "准看護師"
        '
        'CheckBox107
        '
        Me.CheckBox107.AutoSize = True
        Me.CheckBox107.Location = New System.Drawing.Point(10, 118)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox107.TabIndex = 5
        Me.CheckBox107.Tag = "資格_保健師,varchar,1"
        Me.CheckBox107.Text = "保健師"
        '
        'CheckBox108
        '
        Me.CheckBox108.AutoSize = True
        Me.CheckBox108.Location = New System.Drawing.Point(10, 138)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox108.TabIndex = 6
        Me.CheckBox108.Tag = "資格_理学療法士,varchar,1"
        Me.CheckBox108.Text = "理学療法士"
        '
        'CheckBox109
        '
        Me.CheckBox109.AutoSize = True
        Me.CheckBox109.Location = New System.Drawing.Point(10, 158)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox109.TabIndex = 7
        Me.CheckBox109.Tag = "資格_作業療法士,varchar,1"
        Me.CheckBox109.Text = "作業療法士"
        '
        'CheckBox110
        '
        Me.CheckBox110.AutoSize = True
        Me.CheckBox110.Location = New System.Drawing.Point(160, 18)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox110.TabIndex = 8
        Me.CheckBox110.Tag = "資格_言語聴覚士,varchar,1"
        Me.CheckBox110.Text = "言語聴覚士"
        '
        'CheckBox111
        '
        Me.CheckBox111.AutoSize = True
        Me.CheckBox111.Location = New System.Drawing.Point(160, 38)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox111.TabIndex = 9
        Me.CheckBox111.Tag = "資格_医師,varchar,1"
        Me.CheckBox111.Text = "医師"
        '
        'CheckBox112
        '
        Me.CheckBox112.AutoSize = True
        Me.CheckBox112.Location = New System.Drawing.Point(160, 58)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox112.TabIndex = 10
        Me.CheckBox112.Tag = "資格_歯科医師,varchar,1"
        Me.CheckBox112.Text = "歯科医師"
        '
        'CheckBox113
        '
        Me.CheckBox113.AutoSize = True
        Me.CheckBox113.Location = New System.Drawing.Point(160, 78)
        Me.CheckBox113.Name = "CheckBox113"
        Me.CheckBox113.Size = New System.Drawing.Size(140, 16)
        Me.CheckBox113.TabIndex = 11
        Me.CheckBox113.Tag = "資格_その他,varchar,1"
        Me.CheckBox113.Text = "その他"
        '
        'MyHistoryCombo16
        '
        Me.MyHistoryCombo16._MyMax漢字文字数 = 50
        Me.MyHistoryCombo16._Myかな漢字モード = True
        Me.MyHistoryCombo16._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo16._Myツールチップ = Nothing
        Me.MyHistoryCombo16._Myデータ取得または設定 = ""
        Me.MyHistoryCombo16._Myヒストリ項目名 = "資格その他"
        Me.MyHistoryCombo16.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo16.Location = New System.Drawing.Point(10, 182)
        Me.MyHistoryCombo16.Name = "MyHistoryCombo16"
        Me.MyHistoryCombo16.Size = New System.Drawing.Size(200, 20)
        Me.MyHistoryCombo16.TabIndex = 0
        Me.MyHistoryCombo16.Tag = "資格_その他名称,varchar,100"
        '
        'GroupBox35
        '
        Me.GroupBox35.Location = New System.Drawing.Point(8, 156)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(310, 212)
        Me.GroupBox35.TabIndex = 0
        '
        'GroupBox33
        '
        Me.GroupBox33.Location = New System.Drawing.Point(160, 6)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(326, 378)
        Me.GroupBox33.TabIndex = 0
        Me.GroupBox33.Text = "従業者"
        Me.TabPage8.Controls.Add(Me.GroupBox33)
        '
        'TabPage8
        '
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(937, 294)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "福祉用具貸与"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.RadioButton43)
        Me.GroupBox31.Controls.Add(Me.RadioButton44)
        Me.GroupBox31.Controls.Add(Me.RadioButton45)
        Me.GroupBox31.Controls.Add(Me.RadioButton46)
        Me.GroupBox31.Controls.Add(Me.RadioButton47)
        Me.GroupBox31.Text = "職員区分"
        Me.GroupBox31.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox31.TabIndex = 0
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton43.TabIndex = 0
        Me.RadioButton43.Tag = "職員区分31,varchar,10,常勤専従"
        Me.RadioButton43.Text = "常勤専従"
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.Tag = "職員区分31,varchar,10,常勤非専従"
        Me.RadioButton44.Text = "常勤非専従"
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton45.TabIndex = 2
        Me.RadioButton45.Tag = "職員区分31,varchar,10,非常勤専従"
        Me.RadioButton45.Text = "非常勤専従"
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton46.TabIndex = 3
        Me.RadioButton46.Tag = "職員区分31,varchar,10,非常勤非専従"
        Me.RadioButton46.Text = "非常勤非専従"
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton47.TabIndex = 4
        Me.RadioButton47.Tag = "職員区分31,varchar,10,なし"
        Me.RadioButton47.Text = "なし"
        Me.TabPage9.Controls.Add(Me.GroupBox31)
        '
        'TabPage9
        '
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(937, 294)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "居宅療養管理指導"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.RadioButton48)
        Me.GroupBox36.Controls.Add(Me.RadioButton49)
        Me.GroupBox36.Controls.Add(Me.RadioButton50)
        Me.GroupBox36.Controls.Add(Me.RadioButton51)
        Me.GroupBox36.Controls.Add(Me.RadioButton52)
        Me.GroupBox36.Text = "職員区分"
        Me.GroupBox36.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox36.TabIndex = 0
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton48.TabIndex = 0
        Me.RadioButton48.Tag = "職員区分71,varchar,10,常勤専従"
        Me.RadioButton48.Text = "常勤専従"
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton49.TabIndex = 1
        Me.RadioButton49.Tag = "職員区分71,varchar,10,常勤非専従"
        Me.RadioButton49.Text = "常勤非専従"
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton50.TabIndex = 2
        Me.RadioButton50.Tag = "職員区分71,varchar,10,非常勤専従"
        Me.RadioButton50.Text = "非常勤専従"
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton51.TabIndex = 3
        Me.RadioButton51.Tag = "職員区分71,varchar,10,非常勤非専従"
        Me.RadioButton51.Text = "非常勤非専従"
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton52.TabIndex = 4
        Me.RadioButton52.Tag = "職員区分71,varchar,10,なし"
        Me.RadioButton52.Text = "なし"
        Me.TabPage10.Controls.Add(Me.GroupBox36)
        '
        'TabPage10
        '
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(937, 294)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "夜間対応型訪問介護"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.RadioButton53)
        Me.GroupBox37.Controls.Add(Me.RadioButton54)
        Me.GroupBox37.Controls.Add(Me.RadioButton55)
        Me.GroupBox37.Controls.Add(Me.RadioButton56)
        Me.GroupBox37.Controls.Add(Me.RadioButton57)
        Me.GroupBox37.Text = "職員区分"
        Me.GroupBox37.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox37.TabIndex = 0
        '
        'RadioButton53
        '
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton53.TabIndex = 0
        Me.RadioButton53.Tag = "職員区分72,varchar,10,常勤専従"
        Me.RadioButton53.Text = "常勤専従"
        '
        'RadioButton54
        '
        Me.RadioButton54.AutoSize = True
        Me.RadioButton54.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton54.Name = "RadioButton54"
        Me.RadioButton54.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton54.TabIndex = 1
        Me.RadioButton54.Tag = "職員区分72,varchar,10,常勤非専従"
        Me.RadioButton54.Text = "常勤非専従"
        '
        'RadioButton55
        '
        Me.RadioButton55.AutoSize = True
        Me.RadioButton55.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton55.Name = "RadioButton55"
        Me.RadioButton55.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton55.TabIndex = 2
        Me.RadioButton55.Tag = "職員区分72,varchar,10,非常勤専従"
        Me.RadioButton55.Text = "非常勤専従"
        '
        'RadioButton56
        '
        Me.RadioButton56.AutoSize = True
        Me.RadioButton56.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton56.Name = "RadioButton56"
        Me.RadioButton56.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton56.TabIndex = 3
        Me.RadioButton56.Tag = "職員区分72,varchar,10,非常勤非専従"
        Me.RadioButton56.Text = "非常勤非専従"
        '
        'RadioButton57
        '
        Me.RadioButton57.AutoSize = True
        Me.RadioButton57.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton57.Name = "RadioButton57"
        Me.RadioButton57.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton57.TabIndex = 4
        Me.RadioButton57.Tag = "職員区分72,varchar,10,なし"
        Me.RadioButton57.Text = "なし"
        Me.TabPage11.Controls.Add(Me.GroupBox37)
        '
        'TabPage11
        '
        Me.TabPage11.AutoScroll = True
        Me.TabPage11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(937, 294)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "地域密着型通所介護"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton58)
        Me.GroupBox2.Controls.Add(Me.RadioButton59)
        Me.GroupBox2.Controls.Add(Me.RadioButton60)
        Me.GroupBox2.Controls.Add(Me.RadioButton61)
        Me.GroupBox2.Controls.Add(Me.RadioButton62)
        Me.GroupBox2.Text = "職員区分"
        Me.GroupBox2.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox2.TabIndex = 0
        '
        'RadioButton58
        '
        Me.RadioButton58.AutoSize = True
        Me.RadioButton58.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton58.Name = "RadioButton58"
        Me.RadioButton58.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton58.TabIndex = 0
        Me.RadioButton58.Tag = "職員区分73,varchar,10,常勤専従"
        Me.RadioButton58.Text = "常勤専従"
        '
        'RadioButton59
        '
        Me.RadioButton59.AutoSize = True
        Me.RadioButton59.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton59.Name = "RadioButton59"
        Me.RadioButton59.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton59.TabIndex = 1
        Me.RadioButton59.Tag = "職員区分73,varchar,10,常勤非専従"
        Me.RadioButton59.Text = "常勤非専従"
        '
        'RadioButton60
        '
        Me.RadioButton60.AutoSize = True
        Me.RadioButton60.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton60.Name = "RadioButton60"
        Me.RadioButton60.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton60.TabIndex = 2
        Me.RadioButton60.Tag = "職員区分73,varchar,10,非常勤専従"
        Me.RadioButton60.Text = "非常勤専従"
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton61.TabIndex = 3
        Me.RadioButton61.Tag = "職員区分73,varchar,10,非常勤非専従"
        Me.RadioButton61.Text = "非常勤非専従"
        '
        'RadioButton62
        '
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton62.TabIndex = 4
        Me.RadioButton62.Tag = "職員区分73,varchar,10,なし"
        Me.RadioButton62.Text = "なし"
        Me.TabPage12.Controls.Add(Me.GroupBox2)
        '
        'TabPage12
        '
        Me.TabPage12.AutoScroll = True
        Me.TabPage12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(937, 294)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "小規模多機能"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.RadioButton63)
        Me.GroupBox38.Controls.Add(Me.RadioButton64)
        Me.GroupBox38.Controls.Add(Me.RadioButton65)
        Me.GroupBox38.Controls.Add(Me.RadioButton66)
        Me.GroupBox38.Controls.Add(Me.RadioButton67)
        Me.GroupBox38.Text = "職員区分"
        Me.GroupBox38.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(150, 132)
        Me.GroupBox38.TabIndex = 0
        '
        'RadioButton63
        '
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(12, 18)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton63.TabIndex = 0
        Me.RadioButton63.Tag = "職員区分76,varchar,10,常勤専従"
        Me.RadioButton63.Text = "常勤専従"
        '
        'RadioButton64
        '
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(12, 40)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton64.TabIndex = 1
        Me.RadioButton64.Tag = "職員区分76,varchar,10,常勤非専従"
        Me.RadioButton64.Text = "常勤非専従"
        '
        'RadioButton65
        '
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.Location = New System.Drawing.Point(12, 62)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton65.TabIndex = 2
        Me.RadioButton65.Tag = "職員区分76,varchar,10,非常勤専従"
        Me.RadioButton65.Text = "非常勤専従"
        '
        'RadioButton66
        '
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.Location = New System.Drawing.Point(12, 84)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton66.TabIndex = 3
        Me.RadioButton66.Tag = "職員区分76,varchar,10,非常勤非専従"
        Me.RadioButton66.Text = "非常勤非専従"
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(12, 106)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(110, 16)
        Me.RadioButton67.TabIndex = 4
        Me.RadioButton67.Tag = "職員区分76,varchar,10,なし"
        Me.RadioButton67.Text = "なし"
        Me.TabPage13.Controls.Add(Me.GroupBox38)
        '
        'TabPage13
        '
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(937, 294)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "定期巡回随時訪問介護看護"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Location = New System.Drawing.Point(29, 363)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(945, 320)
        Me.TabControl1.TabIndex = 159
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(744, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 160
        Me.Label7.Text = "無効理由"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(800, 47)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(130, 19)
        Me.TextBox4.TabIndex = 161
        Me.TextBox4.Tag = "無効理由,varchar,100"
        '
        'f登録_職員画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lbl名)
        Me.Controls.Add(Me.lbl姓)
        Me.Controls.Add(Me.lbl名_かな)
        Me.Controls.Add(Me.lbl姓_かな)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.pic氏名)
        Me.Controls.Add(Me.lbl性別)
        Me.Controls.Add(Me.lbl年齢)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "f登録_職員画面"
        Me.Text = "職員登録"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grp担当する介護サービス.ResumeLayout(False)
        Me.grp担当する介護サービス.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.住所.ResumeLayout(False)
        Me.住所.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
