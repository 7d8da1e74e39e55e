Partial Class fリハビリテーション実施計画書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart2()
        Me.Panel175.SuspendLayout()
        Me.Panel174.SuspendLayout()
        Me.Panel173.SuspendLayout()
        Me.Panel172.SuspendLayout()
        Me.Panel171.SuspendLayout()
        Me.Panel170.SuspendLayout()
        Me.Panel169.SuspendLayout()
        Me.Panel167.SuspendLayout()
        Me.PnlLines2_6.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel165.SuspendLayout()
        Me.Panel164.SuspendLayout()
        Me.Panel163.SuspendLayout()
        Me.Panel162.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel176.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.PnlLines2_4.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel126.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel121.SuspendLayout()
        Me.Panel120.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.PnlLines2_3.SuspendLayout()
        Me.Panel129.SuspendLayout()
        Me.Panel131.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Panel133.SuspendLayout()
        Me.Panel134.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.Panel136.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.PnlLines2_2.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.PnlSentFrame2_3.SuspendLayout()
        Me.PnlLines2_1.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.PnlSentFrame2_2.SuspendLayout()
        Me.PnlSentFrame2_1.SuspendLayout()
        Me.TabPage起居動作摂食嚥下.SuspendLayout()
        Me.PnlColumBody3.SuspendLayout()
        Me.PnlColumTitle3.SuspendLayout()
        Me.Pnlcolum3_1_寝返り.SuspendLayout()
        Me.Pnlcolum3_8_摂食嚥下その他.SuspendLayout()
        Me.Pnlcolum3_7_摂食嚥下.SuspendLayout()
        Me.Pnlcolum3_2_起きあがり.SuspendLayout()
        Me.Pnlcolum3_5_立位.SuspendLayout()
        Me.Pnlcolum3_3_座位.SuspendLayout()
        Me.Pnlcolum3_6_その他.SuspendLayout()
        Me.Pnlcolum3_4_立ち上がり.SuspendLayout()
        Me.PnlDetailBody3.SuspendLayout()
        Me.PnlLines3_8.SuspendLayout()
        Me.Panel282.SuspendLayout()
        Me.Panel289.SuspendLayout()
        Me.Panel288.SuspendLayout()
        Me.Panel287.SuspendLayout()
        Me.Panel283.SuspendLayout()
        Me.Panel286.SuspendLayout()
        Me.Panel285.SuspendLayout()
        Me.Panel284.SuspendLayout()
        Me.Panel281.SuspendLayout()
        Me.PnlLines3_1.SuspendLayout()
        Me.Panel219.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel220.SuspendLayout()
        Me.Panel221.SuspendLayout()
        Me.Panel222.SuspendLayout()
        Me.Panel223.SuspendLayout()
        Me.Panel226.SuspendLayout()
        Me.Panel224.SuspendLayout()
        Me.Panel225.SuspendLayout()
        Me.PnlLines3_7.SuspendLayout()
        Me.Panel273.SuspendLayout()
        Me.Panel272.SuspendLayout()
        Me.Panel280.SuspendLayout()
        Me.Panel274.SuspendLayout()
        Me.Panel279.SuspendLayout()
        Me.Panel278.SuspendLayout()
        Me.Panel277.SuspendLayout()
        Me.Panel276.SuspendLayout()
        Me.Panel275.SuspendLayout()
        Me.PnlLines3_6.SuspendLayout()
        Me.Panel264.SuspendLayout()
        Me.Panel270.SuspendLayout()
        Me.Panel271.SuspendLayout()
        Me.Panel269.SuspendLayout()
        Me.Panel268.SuspendLayout()
        Me.Panel267.SuspendLayout()
        Me.Panel266.SuspendLayout()
        Me.Panel265.SuspendLayout()
        Me.Panel263.SuspendLayout()
        Me.PnlLines3_5.SuspendLayout()
        Me.Panel255.SuspendLayout()
        Me.Panel257.SuspendLayout()
        Me.Panel258.SuspendLayout()
        Me.Panel259.SuspendLayout()
        Me.Panel260.SuspendLayout()
        Me.Panel261.SuspendLayout()
        Me.Panel262.SuspendLayout()
        Me.Panel256.SuspendLayout()
        Me.Panel254.SuspendLayout()
        Me.PnlLines3_4.SuspendLayout()
        Me.Panel246.SuspendLayout()
        Me.Panel248.SuspendLayout()
        Me.Panel249.SuspendLayout()
        Me.Panel250.SuspendLayout()
        Me.Panel251.SuspendLayout()
        Me.Panel252.SuspendLayout()
        Me.Panel253.SuspendLayout()
        Me.Panel247.SuspendLayout()
        Me.Panel245.SuspendLayout()
        Me.PnlLines3_3.SuspendLayout()
        Me.Panel237.SuspendLayout()
        Me.Panel238.SuspendLayout()
        Me.Panel236.SuspendLayout()
        Me.Panel239.SuspendLayout()
        Me.Panel240.SuspendLayout()
        Me.Panel241.SuspendLayout()
        Me.Panel242.SuspendLayout()
        Me.Panel243.SuspendLayout()
        Me.Panel244.SuspendLayout()
        Me.PnlLines3_2.SuspendLayout()
        Me.Panel228.SuspendLayout()
        Me.Panel227.SuspendLayout()
        Me.Panel229.SuspendLayout()
        Me.Panel230.SuspendLayout()
        Me.Panel231.SuspendLayout()
        Me.Panel232.SuspendLayout()
        Me.Panel233.SuspendLayout()
        Me.Panel234.SuspendLayout()
        Me.Panel235.SuspendLayout()
        Me.PnlSentFrame3_3.SuspendLayout()
        Me.PnlSentFrame3_1.SuspendLayout()
        Me.PnlSentFrame3_2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(736, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 12)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "計画作成(変更)日"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(837, 78)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmb計画作成日.TabIndex = 4
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage日常生活社会活動1)
        Me.TabControl1.Controls.Add(Me.TabPage日常生活社会活動2)
        Me.TabControl1.Controls.Add(Me.TabPage起居動作摂食嚥下)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Location = New System.Drawing.Point(18, 144)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(964, 495)
        Me.TabControl1.TabIndex = 28
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(956, 469)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "健康状態・心身機能"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox6)
        Me.GroupBox10.Controls.Add(Me.TextBox5)
        Me.GroupBox10.Controls.Add(Me.TextBox4)
        Me.GroupBox10.Controls.Add(Me.TextBox3)
        Me.GroupBox10.Controls.Add(Me.TextBox2)
        Me.GroupBox10.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.Label13)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 224)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(667, 233)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "参加　　主目標　（コロン（：）の後に具体的内容を記入。）"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(156, 129)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(371, 19)
        Me.TextBox6.TabIndex = 17
        Me.TextBox6.Tag = "外出,varchar,60"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(120, 195)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(371, 19)
        Me.TextBox5.TabIndex = 16
        Me.TextBox5.Tag = "退院後利用資源,varchar,60"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(180, 162)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(371, 19)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.Tag = "余暇活動,varchar,60"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(83, 96)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(371, 19)
        Me.TextBox3.TabIndex = 14
        Me.TextBox3.Tag = "社会活動,varchar,60"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(216, 63)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(343, 19)
        Me.TextBox2.TabIndex = 13
        Me.TextBox2.Tag = "家庭内役割,varchar,56"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox11.Controls.Add(Me.RadioButton4)
        Me.GroupBox11.Controls.Add(Me.RadioButton6)
        Me.GroupBox11.Controls.Add(Me.RadioButton5)
        Me.GroupBox11.Location = New System.Drawing.Point(180, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(389, 36)
        Me.GroupBox11.TabIndex = 11
        Me.GroupBox11.TabStop = False
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 10
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "退院先"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(163, 12)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(90, 20)
        Me.MyHistoryCombo1.TabIndex = 11
        Me.MyHistoryCombo1.Tag = "退院先_その他,varchar,10"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(284, 13)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton4.TabIndex = 10
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "退院先,varchar,10,退院未定"
        Me.RadioButton4.Text = "退院未定"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(25, 14)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton6.TabIndex = 8
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "退院先,varchar,10,自宅"
        Me.RadioButton6.Text = "自宅"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(92, 14)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(60, 16)
        Me.RadioButton5.TabIndex = 9
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "退院先,varchar,10,その他"
        Me.RadioButton5.Text = "その他："
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(13, 198)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 12)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "退院後利用資源："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 165)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "余暇活動（内容・頻度等）："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 132)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(137, 12)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "外出（内容・頻度等）："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 99)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "社会活動："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(197, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "家庭内役割（家事への参加、等）："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(161, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "入院・入所中の場合の退院先"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBox1)
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.GroupBox9.Location = New System.Drawing.Point(689, 414)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(261, 43)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(124, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(130, 19)
        Me.TextBox1.TabIndex = 12
        Me.TextBox1.Tag = "認知症に関する評価,varchar,20"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "認知症に関する評価"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.TransTextbox9)
        Me.GroupBox8.Controls.Add(Me.Label10)
        Me.GroupBox8.Controls.Add(Me.TransTextbox8)
        Me.GroupBox8.Controls.Add(Me.Label9)
        Me.GroupBox8.Controls.Add(Me.TransTextbox7)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Controls.Add(Me.TransTextbox6)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.TransTextbox5)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.TransTextbox4)
        Me.GroupBox8.Location = New System.Drawing.Point(689, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(261, 392)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "心身機能"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(19, 328)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "□その他："
        '
        'TransTextbox9
        '
        Me.TransTextbox9._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox9._hasMaxHeight = True
        Me.TransTextbox9._MyText = ""
        Me.TransTextbox9._ReadOnly = False
        Me.TransTextbox9.Location = New System.Drawing.Point(34, 345)
        Me.TransTextbox9.MaxLength = 32767
        Me.TransTextbox9.Name = "TransTextbox9"
        Me.TransTextbox9.Size = New System.Drawing.Size(215, 36)
        Me.TransTextbox9.TabIndex = 10
        Me.TransTextbox9.Tag = "心身機能_その他,varchar,68"
        Me.TransTextbox9.入力行数 = 2
        Me.TransTextbox9.行数 = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(19, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 12)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "□関節痛（部位）："
        '
        'TransTextbox8
        '
        Me.TransTextbox8._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox8._hasMaxHeight = True
        Me.TransTextbox8._MyText = ""
        Me.TransTextbox8._ReadOnly = False
        Me.TransTextbox8.Location = New System.Drawing.Point(34, 284)
        Me.TransTextbox8.MaxLength = 32767
        Me.TransTextbox8.Name = "TransTextbox8"
        Me.TransTextbox8.Size = New System.Drawing.Size(215, 36)
        Me.TransTextbox8.TabIndex = 8
        Me.TransTextbox8.Tag = "心身機能_関節痛,varchar,68"
        Me.TransTextbox8.入力行数 = 2
        Me.TransTextbox8.行数 = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 12)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "□拘縮（部位）："
        '
        'TransTextbox7
        '
        Me.TransTextbox7._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox7._hasMaxHeight = True
        Me.TransTextbox7._MyText = ""
        Me.TransTextbox7._ReadOnly = False
        Me.TransTextbox7.Location = New System.Drawing.Point(34, 222)
        Me.TransTextbox7.MaxLength = 32767
        Me.TransTextbox7.Name = "TransTextbox7"
        Me.TransTextbox7.Size = New System.Drawing.Size(215, 36)
        Me.TransTextbox7.TabIndex = 6
        Me.TransTextbox7.Tag = "心身機能_拘縮,varchar,68"
        Me.TransTextbox7.入力行数 = 2
        Me.TransTextbox7.行数 = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 12)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "□高次脳機能障害："
        '
        'TransTextbox6
        '
        Me.TransTextbox6._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox6._hasMaxHeight = True
        Me.TransTextbox6._MyText = ""
        Me.TransTextbox6._ReadOnly = False
        Me.TransTextbox6.Location = New System.Drawing.Point(34, 160)
        Me.TransTextbox6.MaxLength = 32767
        Me.TransTextbox6.Name = "TransTextbox6"
        Me.TransTextbox6.Size = New System.Drawing.Size(215, 36)
        Me.TransTextbox6.TabIndex = 4
        Me.TransTextbox6.Tag = "心身機能_高次脳機能障害,varchar,68"
        Me.TransTextbox6.入力行数 = 2
        Me.TransTextbox6.行数 = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "□感覚機能障害："
        '
        'TransTextbox5
        '
        Me.TransTextbox5._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox5._hasMaxHeight = True
        Me.TransTextbox5._MyText = ""
        Me.TransTextbox5._ReadOnly = False
        Me.TransTextbox5.Location = New System.Drawing.Point(34, 98)
        Me.TransTextbox5.MaxLength = 32767
        Me.TransTextbox5.Name = "TransTextbox5"
        Me.TransTextbox5.Size = New System.Drawing.Size(215, 36)
        Me.TransTextbox5.TabIndex = 2
        Me.TransTextbox5.Tag = "心身機能_感覚機能障害,varchar,68"
        Me.TransTextbox5.入力行数 = 2
        Me.TransTextbox5.行数 = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "□運動機能障害："
        '
        'TransTextbox4
        '
        Me.TransTextbox4._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox4._hasMaxHeight = True
        Me.TransTextbox4._MyText = ""
        Me.TransTextbox4._ReadOnly = False
        Me.TransTextbox4.Location = New System.Drawing.Point(34, 39)
        Me.TransTextbox4.MaxLength = 32767
        Me.TransTextbox4.Name = "TransTextbox4"
        Me.TransTextbox4.Size = New System.Drawing.Size(215, 36)
        Me.TransTextbox4.TabIndex = 0
        Me.TransTextbox4.Tag = "心身機能_運動機能障害,varchar,68"
        Me.TransTextbox4.入力行数 = 2
        Me.TransTextbox4.行数 = 2
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.TransTextbox3)
        Me.GroupBox7.Location = New System.Drawing.Point(353, 130)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(276, 86)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "生活不活発病（廃用症候群）"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "発生原因が分かる場合はその内容"
        '
        'TransTextbox3
        '
        Me.TransTextbox3._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox3._hasMaxHeight = True
        Me.TransTextbox3._MyText = ""
        Me.TransTextbox3._ReadOnly = False
        Me.TransTextbox3.Location = New System.Drawing.Point(11, 31)
        Me.TransTextbox3.MaxLength = 32767
        Me.TransTextbox3.Name = "TransTextbox3"
        Me.TransTextbox3.Size = New System.Drawing.Size(250, 48)
        Me.TransTextbox3.TabIndex = 0
        Me.TransTextbox3.Tag = "生活不活発病,varchar,120"
        Me.TransTextbox3.入力行数 = 2
        Me.TransTextbox3.行数 = 3
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.TransTextbox2)
        Me.GroupBox6.Location = New System.Drawing.Point(353, 18)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(330, 104)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "合併疾患・コントロール状態"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(245, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "（高血圧、心疾患、呼吸器疾患、糖尿病等）"
        '
        'TransTextbox2
        '
        Me.TransTextbox2._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox2._hasMaxHeight = True
        Me.TransTextbox2._MyText = ""
        Me.TransTextbox2._ReadOnly = False
        Me.TransTextbox2.Location = New System.Drawing.Point(11, 39)
        Me.TransTextbox2.MaxLength = 32767
        Me.TransTextbox2.Name = "TransTextbox2"
        Me.TransTextbox2.Size = New System.Drawing.Size(312, 48)
        Me.TransTextbox2.TabIndex = 0
        Me.TransTextbox2.Tag = "合併疾患・コントロール状態,varchar,150"
        Me.TransTextbox2.入力行数 = 2
        Me.TransTextbox2.行数 = 3
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TransTextbox1)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 18)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(331, 140)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "健康状態（原因疾患、発症・受傷日等）"
        '
        'TransTextbox1
        '
        Me.TransTextbox1._BackColor = System.Drawing.SystemColors.Window
        Me.TransTextbox1._hasMaxHeight = True
        Me.TransTextbox1._MyText = ""
        Me.TransTextbox1._ReadOnly = False
        Me.TransTextbox1.Location = New System.Drawing.Point(10, 20)
        Me.TransTextbox1.MaxLength = 32767
        Me.TransTextbox1.Name = "TransTextbox1"
        Me.TransTextbox1.Size = New System.Drawing.Size(310, 108)
        Me.TransTextbox1.TabIndex = 0
        Me.TransTextbox1.Tag = "健康状態,varchar,400"
        Me.TransTextbox1.入力行数 = 2
        Me.TransTextbox1.行数 = 8
        '
        'TabPage日常生活社会活動1
        '
        Me.TabPage日常生活社会活動1.AutoScroll = True
        Me.TabPage日常生活社会活動1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage日常生活社会活動1.Controls.Add(Me.PnlColumTitle1)
        Me.TabPage日常生活社会活動1.Controls.Add(Me.PnlDetailBody1)
        Me.TabPage日常生活社会活動1.Controls.Add(Me.リハビリ実施計画書アプローチPanel1)
        Me.TabPage日常生活社会活動1.Controls.Add(Me.PnlColumBody1)
        Me.TabPage日常生活社会活動1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage日常生活社会活動1.Name = "TabPage日常生活社会活動1"
        Me.TabPage日常生活社会活動1.Size = New System.Drawing.Size(956, 469)
        Me.TabPage日常生活社会活動1.TabIndex = 2
        Me.TabPage日常生活社会活動1.Text = "日常生活・社会活動①"
        '
        'PnlColumTitle1
        '
        Me.PnlColumTitle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PnlColumTitle1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlColumTitle1.Controls.Add(Me.Label23)
        Me.PnlColumTitle1.Location = New System.Drawing.Point(4, 104)
        Me.PnlColumTitle1.Name = "PnlColumTitle1"
        Me.PnlColumTitle1.Size = New System.Drawing.Size(45, 345)
        Me.PnlColumTitle1.TabIndex = 45
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 69)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 204)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "日" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "常" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "生" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "活" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "社" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "会" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "活" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "動"
        '
        'PnlDetailBody1
        '
        Me.PnlDetailBody1.Controls.Add(Me.PnlLines1_5)
        Me.PnlDetailBody1.Controls.Add(Me.PnlSentFrame1_1)
        Me.PnlDetailBody1.Controls.Add(Me.PnlLines1_4)
        Me.PnlDetailBody1.Controls.Add(Me.PnlSentFrame1_3)
        Me.PnlDetailBody1.Controls.Add(Me.PnlLines1_3)
        Me.PnlDetailBody1.Controls.Add(Me.PnlSentFrame1_2)
        Me.PnlDetailBody1.Controls.Add(Me.PnlLines1_2)
        Me.PnlDetailBody1.Controls.Add(Me.PnlLines1_1)
        Me.PnlDetailBody1.Location = New System.Drawing.Point(182, 112)
        Me.PnlDetailBody1.Name = "PnlDetailBody1"
        Me.PnlDetailBody1.Size = New System.Drawing.Size(972, 428)
        Me.PnlDetailBody1.TabIndex = 0
        '
        'PnlLines1_5
        '
        Me.PnlLines1_5.Controls.Add(Me.Panel83)
        Me.PnlLines1_5.Controls.Add(Me.Panel84)
        Me.PnlLines1_5.Controls.Add(Me.Panel91)
        Me.PnlLines1_5.Controls.Add(Me.Panel86)
        Me.PnlLines1_5.Controls.Add(Me.Panel90)
        Me.PnlLines1_5.Controls.Add(Me.Panel85)
        Me.PnlLines1_5.Controls.Add(Me.Panel89)
        Me.PnlLines1_5.Controls.Add(Me.Panel87)
        Me.PnlLines1_5.Controls.Add(Me.Panel88)
        Me.PnlLines1_5.Location = New System.Drawing.Point(4, 332)
        Me.PnlLines1_5.Name = "PnlLines1_5"
        Me.PnlLines1_5.Size = New System.Drawing.Size(597, 82)
        Me.PnlLines1_5.TabIndex = 232
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.ComboBox8)
        Me.Panel83.Location = New System.Drawing.Point(547, 0)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(50, 71)
        Me.Panel83.TabIndex = 144
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(2, 25)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(44, 20)
        Me.ComboBox8.TabIndex = 13
        Me.ComboBox8.Tag = "移動その他_重点項目,varchar,2"
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.CheckBox91)
        Me.Panel84.Controls.Add(Me.CheckBox92)
        Me.Panel84.Controls.Add(Me.CheckBox93)
        Me.Panel84.Location = New System.Drawing.Point(0, 0)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(45, 71)
        Me.Panel84.TabIndex = 136
        '
        'CheckBox91
        '
        Me.CheckBox91.AutoSize = True
        Me.CheckBox91.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox91.TabIndex = 2
        Me.CheckBox91.Tag = "移動その他_自立_C,varchar"
        Me.CheckBox91.Text = "Ｃ"
        Me.CheckBox91.UseVisualStyleBackColor = True
        '
        'CheckBox92
        '
        Me.CheckBox92.AutoSize = True
        Me.CheckBox92.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox92.TabIndex = 1
        Me.CheckBox92.Tag = "移動その他_自立_B,varchar"
        Me.CheckBox92.Text = "Ｂ"
        Me.CheckBox92.UseVisualStyleBackColor = True
        '
        'CheckBox93
        '
        Me.CheckBox93.AutoSize = True
        Me.CheckBox93.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox93.TabIndex = 0
        Me.CheckBox93.Tag = "移動その他_自立_A,varchar"
        Me.CheckBox93.Text = "Ａ"
        Me.CheckBox93.UseVisualStyleBackColor = True
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.CheckBox103)
        Me.Panel91.Controls.Add(Me.CheckBox104)
        Me.Panel91.Controls.Add(Me.CheckBox105)
        Me.Panel91.Location = New System.Drawing.Point(176, 0)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(45, 71)
        Me.Panel91.TabIndex = 140
        '
        'CheckBox103
        '
        Me.CheckBox103.AutoSize = True
        Me.CheckBox103.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox103.TabIndex = 2
        Me.CheckBox103.Tag = "移動その他_行わず_C,varchar"
        Me.CheckBox103.Text = "Ｃ"
        Me.CheckBox103.UseVisualStyleBackColor = True
        '
        'CheckBox104
        '
        Me.CheckBox104.AutoSize = True
        Me.CheckBox104.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox104.TabIndex = 1
        Me.CheckBox104.Tag = "移動その他_行わず_B,varchar"
        Me.CheckBox104.Text = "Ｂ"
        Me.CheckBox104.UseVisualStyleBackColor = True
        '
        'CheckBox105
        '
        Me.CheckBox105.AutoSize = True
        Me.CheckBox105.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox105.TabIndex = 0
        Me.CheckBox105.Tag = "移動その他_行わず_A,varchar"
        Me.CheckBox105.Text = "Ａ"
        Me.CheckBox105.UseVisualStyleBackColor = True
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.CheckBox94)
        Me.Panel86.Controls.Add(Me.CheckBox95)
        Me.Panel86.Controls.Add(Me.CheckBox96)
        Me.Panel86.Location = New System.Drawing.Point(44, 0)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(45, 71)
        Me.Panel86.TabIndex = 137
        '
        'CheckBox94
        '
        Me.CheckBox94.AutoSize = True
        Me.CheckBox94.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox94.TabIndex = 2
        Me.CheckBox94.Tag = "移動その他_見守り_C,varchar"
        Me.CheckBox94.Text = "Ｃ"
        Me.CheckBox94.UseVisualStyleBackColor = True
        '
        'CheckBox95
        '
        Me.CheckBox95.AutoSize = True
        Me.CheckBox95.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox95.TabIndex = 1
        Me.CheckBox95.Tag = "移動その他_見守り_B,varchar"
        Me.CheckBox95.Text = "Ｂ"
        Me.CheckBox95.UseVisualStyleBackColor = True
        '
        'CheckBox96
        '
        Me.CheckBox96.AutoSize = True
        Me.CheckBox96.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox96.TabIndex = 0
        Me.CheckBox96.Tag = "移動その他_見守り_A,varchar"
        Me.CheckBox96.Text = "Ａ"
        Me.CheckBox96.UseVisualStyleBackColor = True
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.TrnsTxt1_5a)
        Me.Panel90.Location = New System.Drawing.Point(220, 0)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(110, 71)
        Me.Panel90.TabIndex = 141
        '
        'TrnsTxt1_5a
        '
        Me.TrnsTxt1_5a._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_5a._hasMaxHeight = False
        Me.TrnsTxt1_5a._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_5a._ReadOnly = False
        Me.TrnsTxt1_5a.Location = New System.Drawing.Point(4, 20)
        Me.TrnsTxt1_5a.MaxLength = 32767
        Me.TrnsTxt1_5a.Name = "TrnsTxt1_5a"
        Me.TrnsTxt1_5a.Size = New System.Drawing.Size(96, 36)
        Me.TrnsTxt1_5a.TabIndex = 35
        Me.TrnsTxt1_5a.Tag = "移動その他_使用器具,varchar"
        Me.TrnsTxt1_5a.入力行数 = 2
        Me.TrnsTxt1_5a.行数 = 2
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.MyHistoryCombo8)
        Me.Panel85.Location = New System.Drawing.Point(467, 0)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(81, 71)
        Me.Panel85.TabIndex = 143
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 4
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "到達時期"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(3, 25)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(72, 20)
        Me.MyHistoryCombo8.TabIndex = 14
        Me.MyHistoryCombo8.Tag = "移動その他_到達時期,varchar,16"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.CheckBox100)
        Me.Panel89.Controls.Add(Me.CheckBox101)
        Me.Panel89.Controls.Add(Me.CheckBox102)
        Me.Panel89.Location = New System.Drawing.Point(132, 0)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(45, 71)
        Me.Panel89.TabIndex = 139
        '
        'CheckBox100
        '
        Me.CheckBox100.AutoSize = True
        Me.CheckBox100.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox100.TabIndex = 2
        Me.CheckBox100.Tag = "移動その他_全介助_C,varchar"
        Me.CheckBox100.Text = "Ｃ"
        Me.CheckBox100.UseVisualStyleBackColor = True
        '
        'CheckBox101
        '
        Me.CheckBox101.AutoSize = True
        Me.CheckBox101.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox101.TabIndex = 1
        Me.CheckBox101.Tag = "移動その他_全介助_B,varchar"
        Me.CheckBox101.Text = "Ｂ"
        Me.CheckBox101.UseVisualStyleBackColor = True
        '
        'CheckBox102
        '
        Me.CheckBox102.AutoSize = True
        Me.CheckBox102.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox102.TabIndex = 0
        Me.CheckBox102.Tag = "移動その他_全介助_A,varchar"
        Me.CheckBox102.Text = "Ａ"
        Me.CheckBox102.UseVisualStyleBackColor = True
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.CheckBox97)
        Me.Panel87.Controls.Add(Me.CheckBox98)
        Me.Panel87.Controls.Add(Me.CheckBox99)
        Me.Panel87.Location = New System.Drawing.Point(88, 0)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(45, 71)
        Me.Panel87.TabIndex = 138
        '
        'CheckBox97
        '
        Me.CheckBox97.AutoSize = True
        Me.CheckBox97.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox97.TabIndex = 2
        Me.CheckBox97.Tag = "移動その他_一部介助_C,varchar"
        Me.CheckBox97.Text = "Ｃ"
        Me.CheckBox97.UseVisualStyleBackColor = True
        '
        'CheckBox98
        '
        Me.CheckBox98.AutoSize = True
        Me.CheckBox98.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox98.TabIndex = 1
        Me.CheckBox98.Tag = "移動その他_一部介助_B,varchar"
        Me.CheckBox98.Text = "Ｂ"
        Me.CheckBox98.UseVisualStyleBackColor = True
        '
        'CheckBox99
        '
        Me.CheckBox99.AutoSize = True
        Me.CheckBox99.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox99.TabIndex = 0
        Me.CheckBox99.Tag = "移動その他_一部介助_A,varchar"
        Me.CheckBox99.Text = "Ａ"
        Me.CheckBox99.UseVisualStyleBackColor = True
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.TrnsTxt1_5b)
        Me.Panel88.Location = New System.Drawing.Point(329, 0)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(139, 71)
        Me.Panel88.TabIndex = 142
        '
        'TrnsTxt1_5b
        '
        Me.TrnsTxt1_5b._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_5b._hasMaxHeight = False
        Me.TrnsTxt1_5b._MyText = "１２３４５６７８９"
        Me.TrnsTxt1_5b._ReadOnly = False
        Me.TrnsTxt1_5b.Location = New System.Drawing.Point(3, 20)
        Me.TrnsTxt1_5b.MaxLength = 32767
        Me.TrnsTxt1_5b.Name = "TrnsTxt1_5b"
        Me.TrnsTxt1_5b.Size = New System.Drawing.Size(130, 36)
        Me.TrnsTxt1_5b.TabIndex = 36
        Me.TrnsTxt1_5b.Tag = "移動その他_介護内容,varchar"
        Me.TrnsTxt1_5b.入力行数 = 2
        Me.TrnsTxt1_5b.行数 = 2
        '
        'PnlSentFrame1_1
        '
        Me.PnlSentFrame1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlSentFrame1_1.Controls.Add(Me.TrnsTxt1_sent1)
        Me.PnlSentFrame1_1.Location = New System.Drawing.Point(596, 0)
        Me.PnlSentFrame1_1.Name = "PnlSentFrame1_1"
        Me.PnlSentFrame1_1.Size = New System.Drawing.Size(128, 351)
        Me.PnlSentFrame1_1.TabIndex = 108
        '
        'TrnsTxt1_sent1
        '
        Me.TrnsTxt1_sent1._BackColor = System.Drawing.SystemColors.Window
        Me.TrnsTxt1_sent1._hasMaxHeight = False
        Me.TrnsTxt1_sent1._MyText = "１２３４５６７８９０"
        Me.TrnsTxt1_sent1._ReadOnly = False
        Me.TrnsTxt1_sent1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TrnsTxt1_sent1.Location = New System.Drawing.Point(5, 10)
        Me.TrnsTxt1_sent1.MaxLength = 32767
        Me.TrnsTxt1_sent1.Name = "TrnsTxt1_sent1"
        Me.TrnsTxt1_sent1.Size = New System.Drawing.Size(116, 132)
        Me.TrnsTxt1_sent1.TabIndex = 36
        Me.TrnsTxt1_sent1.Tag = "移動_PTOTST_実施内容頻度,varchar"
        Me.TrnsTxt1_sent1.入力行数 = 3
        Me.TrnsTxt1_sent1.行数 = 10
        '
        'PnlLines1_4
        '
        Me.PnlLines1_4.Controls.Add(Me.Panel64)
        Me.PnlLines1_4.Controls.Add(Me.Panel69)
        Me.PnlLines1_4.Controls.Add(Me.Panel70)
        Me.PnlLines1_4.Controls.Add(Me.Panel68)
        Me.PnlLines1_4.Controls.Add(Me.Panel71)
        Me.PnlLines1_4.Controls.Add(Me.Panel65)
        Me.PnlLines1_4.Controls.Add(Me.Panel67)
        Me.PnlLines1_4.Controls.Add(Me.Panel63)
        Me.PnlLines1_4.Controls.Add(Me.Panel66)
        Me.PnlLines1_4.Location = New System.Drawing.Point(6, 251)
        Me.PnlLines1_4.Name = "PnlLines1_4"
        Me.PnlLines1_4.Size = New System.Drawing.Size(600, 75)
        Me.PnlLines1_4.TabIndex = 231
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.CheckBox61)
        Me.Panel64.Controls.Add(Me.CheckBox62)
        Me.Panel64.Controls.Add(Me.CheckBox63)
        Me.Panel64.Location = New System.Drawing.Point(0, 0)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(45, 71)
        Me.Panel64.TabIndex = 127
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Location = New System.Drawing.Point(6, 47)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox61.TabIndex = 2
        Me.CheckBox61.Tag = "屋外移動_自立_C,varchar"
        Me.CheckBox61.Text = "Ｃ"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox62.TabIndex = 1
        Me.CheckBox62.Tag = "屋外移動_自立_B,varchar"
        Me.CheckBox62.Text = "Ｂ"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(6, 3)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox63.TabIndex = 0
        Me.CheckBox63.Tag = "屋外移動_自立_A,varchar"
        Me.CheckBox63.Text = "Ａ"
        Me.CheckBox63.UseVisualStyleBackColor = True
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.CheckBox70)
        Me.Panel69.Controls.Add(Me.CheckBox71)
        Me.Panel69.Controls.Add(Me.CheckBox72)
        Me.Panel69.Location = New System.Drawing.Point(132, 0)
        Me.Panel69.Name = "Panel69"
    End Sub

End Class
