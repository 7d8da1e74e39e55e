Partial Class fガイドライン05_健康状態
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.MyTel6 = New TelmeVik.MyTel
        Me.Label12 = New System.Windows.Forms.Label
        Me.MyTel5 = New TelmeVik.MyTel
        Me.Label9 = New System.Windows.Forms.Label
        Me.MyTel4 = New TelmeVik.MyTel
        Me.MyHistoryCombo23 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo22 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo21 = New TelmeVik.MyHistoryCombo
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.MyTel3 = New TelmeVik.MyTel
        Me.MyHistoryCombo14 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo15 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo16 = New TelmeVik.MyHistoryCombo
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.MyTel2 = New TelmeVik.MyTel
        Me.MyHistoryCombo11 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo12 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo13 = New TelmeVik.MyHistoryCombo
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.MyTel1 = New TelmeVik.MyTel
        Me.MyHistoryCombo8 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo9 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo10 = New TelmeVik.MyHistoryCombo
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.tel連絡先 = New TelmeVik.MyTel
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo7 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo6 = New TelmeVik.MyHistoryCombo
        Me.MyHistoryCombo5 = New TelmeVik.MyHistoryCombo
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Label64 = New System.Windows.Forms.Label
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.mtb身長 = New System.Windows.Forms.MaskedTextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.mtb体重 = New System.Windows.Forms.MaskedTextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 0
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbアセスメント作成日.FormattingEnabled = True
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmbアセスメント作成日.TabIndex = 3
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 1
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(725, 88)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(113, 12)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "アセスメント作成日"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(16, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(966, 476)
        Me.Panel1.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 1043)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox7)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 940)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(655, 95)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "特記事項、生活上配慮すべき課題など"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(6, 18)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(632, 67)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Tag = "特記事項2,varchar,520"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.MyTel6)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.MyTel5)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.MyTel4)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo23)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo22)
        Me.GroupBox6.Controls.Add(Me.MyHistoryCombo21)
        Me.GroupBox6.Controls.Add(Me.Panel17)
        Me.GroupBox6.Controls.Add(Me.Panel16)
        Me.GroupBox6.Controls.Add(Me.Panel15)
        Me.GroupBox6.Controls.Add(Me.Label78)
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.Controls.Add(Me.Label70)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 831)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(655, 102)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(524, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 12)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "TEL"
        '
        'MyTel6
        '
        Me.MyTel6._My電話番号 = ""
        Me.MyTel6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel6.Location = New System.Drawing.Point(553, 71)
        Me.MyTel6.Name = "MyTel6"
        Me.MyTel6.Size = New System.Drawing.Size(85, 19)
        Me.MyTel6.TabIndex = 14
        Me.MyTel6.Tag = "相談tel,varchar,18"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(524, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 12)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "TEL"
        '
        'MyTel5
        '
        Me.MyTel5._My電話番号 = ""
        Me.MyTel5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel5.Location = New System.Drawing.Point(553, 44)
        Me.MyTel5.Name = "MyTel5"
        Me.MyTel5.Size = New System.Drawing.Size(85, 19)
        Me.MyTel5.TabIndex = 9
        Me.MyTel5.Tag = "緊急入院tel,varchar,18"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(524, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "TEL"
        '
        'MyTel4
        '
        Me.MyTel4._My電話番号 = ""
        Me.MyTel4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel4.Location = New System.Drawing.Point(553, 17)
        Me.MyTel4.Name = "MyTel4"
        Me.MyTel4.Size = New System.Drawing.Size(85, 19)
        Me.MyTel4.TabIndex = 4
        Me.MyTel4.Tag = "往診可能tel,varchar,18"
        '
        'MyHistoryCombo23
        '
        Me.MyHistoryCombo23._MyMax漢字文字数 = 20
        Me.MyHistoryCombo23._Myかな漢字モード = True
        Me.MyHistoryCombo23._Myツールチップ = Nothing
        Me.MyHistoryCombo23._Myデータ取得または設定 = ""
        Me.MyHistoryCombo23._Myヒストリ項目名 = "主治医施設"
        Me.MyHistoryCombo23.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo23.Location = New System.Drawing.Point(282, 71)
        Me.MyHistoryCombo23.Name = "MyHistoryCombo23"
        Me.MyHistoryCombo23.Size = New System.Drawing.Size(218, 20)
        Me.MyHistoryCombo23.TabIndex = 12
        Me.MyHistoryCombo23.Tag = "相談処方を受けている薬局,varchar,46"
        '
        'MyHistoryCombo22
        '
        Me.MyHistoryCombo22._MyMax漢字文字数 = 20
        Me.MyHistoryCombo22._Myかな漢字モード = True
        Me.MyHistoryCombo22._Myツールチップ = Nothing
        Me.MyHistoryCombo22._Myデータ取得または設定 = ""
        Me.MyHistoryCombo22._Myヒストリ項目名 = "主治医施設"
        Me.MyHistoryCombo22.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo22.Location = New System.Drawing.Point(282, 44)
        Me.MyHistoryCombo22.Name = "MyHistoryCombo22"
        Me.MyHistoryCombo22.Size = New System.Drawing.Size(218, 20)
        Me.MyHistoryCombo22.TabIndex = 7
        Me.MyHistoryCombo22.Tag = "緊急入院できる医療機関,varchar,46"
        '
        'MyHistoryCombo21
        '
        Me.MyHistoryCombo21._MyMax漢字文字数 = 20
        Me.MyHistoryCombo21._Myかな漢字モード = True
        Me.MyHistoryCombo21._Myツールチップ = Nothing
        Me.MyHistoryCombo21._Myデータ取得または設定 = ""
        Me.MyHistoryCombo21._Myヒストリ項目名 = "主治医施設"
        Me.MyHistoryCombo21.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo21.Location = New System.Drawing.Point(282, 18)
        Me.MyHistoryCombo21.Name = "MyHistoryCombo21"
        Me.MyHistoryCombo21.Size = New System.Drawing.Size(218, 20)
        Me.MyHistoryCombo21.TabIndex = 2
        Me.MyHistoryCombo21.Tag = "往診可能な医療機関,varchar,46"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.RadioButton33)
        Me.Panel17.Controls.Add(Me.RadioButton34)
        Me.Panel17.Location = New System.Drawing.Point(190, 70)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(86, 25)
        Me.Panel17.TabIndex = 11
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(47, 3)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton33.TabIndex = 1
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "相談,varchar,10,有"
        Me.RadioButton33.Text = "有"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton34.TabIndex = 0
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "相談,varchar,10,無"
        Me.RadioButton34.Text = "無"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.RadioButton31)
        Me.Panel16.Controls.Add(Me.RadioButton32)
        Me.Panel16.Location = New System.Drawing.Point(190, 43)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(86, 25)
        Me.Panel16.TabIndex = 6
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(47, 3)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton31.TabIndex = 1
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "緊急入院,varchar,10,有"
        Me.RadioButton31.Text = "有"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton32.TabIndex = 0
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "緊急入院,varchar,10,無"
        Me.RadioButton32.Text = "無"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.RadioButton29)
        Me.Panel15.Controls.Add(Me.RadioButton30)
        Me.Panel15.Location = New System.Drawing.Point(190, 16)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(86, 25)
        Me.Panel15.TabIndex = 1
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(47, 3)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton29.TabIndex = 1
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "往診可能,varchar,10,有"
        Me.RadioButton29.Text = "有"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton30.TabIndex = 0
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "往診可能,varchar,10,無"
        Me.RadioButton30.Text = "無"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(18, 77)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(161, 12)
        Me.Label78.TabIndex = 10
        Me.Label78.Text = "相談、処方を受けている薬局"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(20, 52)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(137, 12)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "緊急入院できる医療機関"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(20, 25)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(113, 12)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "往診可能な医療機関"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel26)
        Me.GroupBox5.Controls.Add(Me.Panel21)
        Me.GroupBox5.Controls.Add(Me.Panel19)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.MyTel3)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo14)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo15)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo16)
        Me.GroupBox5.Controls.Add(Me.Panel12)
        Me.GroupBox5.Controls.Add(Me.Panel13)
        Me.GroupBox5.Controls.Add(Me.Panel14)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.MyTel2)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo11)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo12)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo13)
        Me.GroupBox5.Controls.Add(Me.Panel8)
        Me.GroupBox5.Controls.Add(Me.Panel9)
        Me.GroupBox5.Controls.Add(Me.Panel11)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.MyTel1)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo9)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo10)
        Me.GroupBox5.Controls.Add(Me.Panel5)
        Me.GroupBox5.Controls.Add(Me.Panel6)
        Me.GroupBox5.Controls.Add(Me.Panel7)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.tel連絡先)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox5.Controls.Add(Me.Panel4)
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Controls.Add(Me.Panel10)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox5.Controls.Add(Me.Panel18)
        Me.GroupBox5.Controls.Add(Me.Panel20)
        Me.GroupBox5.Controls.Add(Me.Panel23)
        Me.GroupBox5.Controls.Add(Me.Panel24)
        Me.GroupBox5.Controls.Add(Me.Panel25)
        Me.GroupBox5.Controls.Add(Me.Panel22)
        Me.GroupBox5.Controls.Add(Me.Panel27)
        Me.GroupBox5.Controls.Add(Me.Panel28)
        Me.GroupBox5.Controls.Add(Me.Panel29)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 465)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(913, 364)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "現在の受診状況"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label11)
        Me.Panel26.Location = New System.Drawing.Point(7, 189)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(25, 109)
        Me.Panel26.TabIndex = 74
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 48)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "受" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "診" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "病" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "院"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.TextBox11)
        Me.Panel21.Controls.Add(Me.TextBox10)
        Me.Panel21.Controls.Add(Me.TextBox9)
        Me.Panel21.Controls.Add(Me.TextBox8)
        Me.Panel21.Controls.Add(Me.Label16)
        Me.Panel21.Location = New System.Drawing.Point(31, 80)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(872, 28)
        Me.Panel21.TabIndex = 65
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(675, 3)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(183, 19)
        Me.TextBox11.TabIndex = 4
        Me.TextBox11.Tag = "発症時期4,varchar,24"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(477, 3)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(183, 19)
        Me.TextBox10.TabIndex = 3
        Me.TextBox10.Tag = "発症時期3,varchar,24"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(279, 3)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(183, 19)
        Me.TextBox9.TabIndex = 2
        Me.TextBox9.Tag = "発症時期2,varchar,24"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(81, 3)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(183, 19)
        Me.TextBox8.TabIndex = 1
        Me.TextBox8.Tag = "発症時期1,varchar,24"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "発症時期"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label15)
        Me.Panel19.Location = New System.Drawing.Point(7, 80)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(25, 110)
        Me.Panel19.TabIndex = 59
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 48)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "受" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "診" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "状" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "況"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(707, 305)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(152, 34)
        Me.TextBox6.TabIndex = 57
        Me.TextBox6.Tag = "受診方法4,varchar,48"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(509, 305)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(152, 34)
        Me.TextBox5.TabIndex = 47
        Me.TextBox5.Tag = "受診方法3,varchar,48"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(311, 305)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(152, 34)
        Me.TextBox3.TabIndex = 37
        Me.TextBox3.Tag = "受診方法2,varchar,48"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(113, 305)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(152, 34)
        Me.TextBox2.TabIndex = 27
        Me.TextBox2.Tag = "受診方法1,varchar,48"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Location = New System.Drawing.Point(715, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "TEL"
        '
        'MyTel3
        '
        Me.MyTel3._My電話番号 = ""
        Me.MyTel3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel3.Location = New System.Drawing.Point(744, 276)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(85, 19)
        Me.MyTel3.TabIndex = 56
        Me.MyTel3.Tag = "tel4,varchar,18"
        '
        'MyHistoryCombo14
        '
        Me.MyHistoryCombo14._MyMax漢字文字数 = 10
        Me.MyHistoryCombo14._Myかな漢字モード = True
        Me.MyHistoryCombo14._Myツールチップ = Nothing
        Me.MyHistoryCombo14._Myデータ取得または設定 = ""
        Me.MyHistoryCombo14._Myヒストリ項目名 = "主治医師名"
        Me.MyHistoryCombo14.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo14.Location = New System.Drawing.Point(707, 249)
        Me.MyHistoryCombo14.Name = "MyHistoryCombo14"
        Me.MyHistoryCombo14.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo14.TabIndex = 54
        Me.MyHistoryCombo14.Tag = "主治医4,varchar,24"
        '
        'MyHistoryCombo15
        '
        Me.MyHistoryCombo15._MyMax漢字文字数 = 10
        Me.MyHistoryCombo15._Myかな漢字モード = True
        Me.MyHistoryCombo15._Myツールチップ = Nothing
        Me.MyHistoryCombo15._Myデータ取得または設定 = ""
        Me.MyHistoryCombo15._Myヒストリ項目名 = "主治医_科名"
        Me.MyHistoryCombo15.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo15.Location = New System.Drawing.Point(707, 221)
        Me.MyHistoryCombo15.Name = "MyHistoryCombo15"
        Me.MyHistoryCombo15.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo15.TabIndex = 53
        Me.MyHistoryCombo15.Tag = "診療料4,varchar,24"
        '
        'MyHistoryCombo16
        '
        Me.MyHistoryCombo16._MyMax漢字文字数 = 10
        Me.MyHistoryCombo16._Myかな漢字モード = True
        Me.MyHistoryCombo16._Myツールチップ = Nothing
        Me.MyHistoryCombo16._Myデータ取得または設定 = ""
        Me.MyHistoryCombo16._Myヒストリ項目名 = "主治医施設"
        Me.MyHistoryCombo16.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo16.Location = New System.Drawing.Point(707, 193)
        Me.MyHistoryCombo16.Name = "MyHistoryCombo16"
        Me.MyHistoryCombo16.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo16.TabIndex = 52
        Me.MyHistoryCombo16.Tag = "医療機関4,varchar,24"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.RadioButton21)
        Me.Panel12.Controls.Add(Me.RadioButton22)
        Me.Panel12.Location = New System.Drawing.Point(707, 161)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(183, 25)
        Me.Panel12.TabIndex = 51
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(35, 3)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton21.TabIndex = 0
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "受診状況4,varchar,10,通院"
        Me.RadioButton21.Text = "通院"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(103, 3)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "受診状況4,varchar,10,往診"
        Me.RadioButton22.Text = "往診"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.ComboBox7)
        Me.Panel13.Controls.Add(Me.Label22)
        Me.Panel13.Controls.Add(Me.ComboBox8)
        Me.Panel13.Controls.Add(Me.RadioButton23)
        Me.Panel13.Controls.Add(Me.RadioButton25)
        Me.Panel13.Location = New System.Drawing.Point(707, 110)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(183, 44)
        Me.Panel13.TabIndex = 50
        '
        'ComboBox7
        '
        Me.ComboBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox7.Location = New System.Drawing.Point(116, 2)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox7.TabIndex = 38
        Me.ComboBox7.Tag = "受診頻度4_コンボ,varchar,3"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(161, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(17, 12)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "回"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"", "週", "月"})
        Me.ComboBox8.Location = New System.Drawing.Point(73, 2)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox8.TabIndex = 37
        Me.ComboBox8.Tag = "受診頻度4_週月,varchar,10"
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(6, 23)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton23.TabIndex = 2
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "受診頻度4,varchar,20,不定期"
        Me.RadioButton23.Text = "不定期"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 0
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "受診頻度4,varchar,20,定期"
        Me.RadioButton25.Text = "定期"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.RadioButton27)
        Me.Panel14.Controls.Add(Me.RadioButton28)
        Me.Panel14.Location = New System.Drawing.Point(707, 52)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(183, 25)
        Me.Panel14.TabIndex = 49
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(35, 3)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "薬の有無4,varchar,10,有"
        Me.RadioButton27.Text = "有"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(103, 3)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton28.TabIndex = 1
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "薬の有無4,varchar,10,無"
        Me.RadioButton28.Text = "無"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(517, 280)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "TEL"
        '
        'MyTel2
        '
        Me.MyTel2._My電話番号 = ""
        Me.MyTel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel2.Location = New System.Drawing.Point(546, 276)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(85, 19)
        Me.MyTel2.TabIndex = 46
        Me.MyTel2.Tag = "tel3,varchar,18"
        '
        'MyHistoryCombo11
        '
        Me.MyHistoryCombo11._MyMax漢字文字数 = 10
        Me.MyHistoryCombo11._Myかな漢字モード = True
        Me.MyHistoryCombo11._Myツールチップ = Nothing
        Me.MyHistoryCombo11._Myデータ取得または設定 = ""
        Me.MyHistoryCombo11._Myヒストリ項目名 = "主治医師名"
        Me.MyHistoryCombo11.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo11.Location = New System.Drawing.Point(509, 249)
        Me.MyHistoryCombo11.Name = "MyHistoryCombo11"
        Me.MyHistoryCombo11.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo11.TabIndex = 44
        Me.MyHistoryCombo11.Tag = "主治医3,varchar,24"
        '
        'MyHistoryCombo12
        '
        Me.MyHistoryCombo12._MyMax漢字文字数 = 10
        Me.MyHistoryCombo12._Myかな漢字モード = True
        Me.MyHistoryCombo12._Myツールチップ = Nothing
        Me.MyHistoryCombo12._Myデータ取得または設定 = ""
        Me.MyHistoryCombo12._Myヒストリ項目名 = "主治医_科名"
        Me.MyHistoryCombo12.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo12.Location = New System.Drawing.Point(509, 221)
        Me.MyHistoryCombo12.Name = "MyHistoryCombo12"
        Me.MyHistoryCombo12.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo12.TabIndex = 43
        Me.MyHistoryCombo12.Tag = "診療料3,varchar,24"
        '
        'MyHistoryCombo13
        '
        Me.MyHistoryCombo13._MyMax漢字文字数 = 10
        Me.MyHistoryCombo13._Myかな漢字モード = True
        Me.MyHistoryCombo13._Myツールチップ = Nothing
        Me.MyHistoryCombo13._Myデータ取得または設定 = ""
        Me.MyHistoryCombo13._Myヒストリ項目名 = "主治医施設"
        Me.MyHistoryCombo13.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo13.Location = New System.Drawing.Point(509, 193)
        Me.MyHistoryCombo13.Name = "MyHistoryCombo13"
        Me.MyHistoryCombo13.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo13.TabIndex = 42
        Me.MyHistoryCombo13.Tag = "医療機関3,varchar,24"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.RadioButton15)
        Me.Panel8.Controls.Add(Me.RadioButton16)
        Me.Panel8.Location = New System.Drawing.Point(509, 161)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(183, 25)
        Me.Panel8.TabIndex = 41
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(35, 3)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton15.TabIndex = 0
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "受診状況3,varchar,10,通院"
        Me.RadioButton15.Text = "通院"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(103, 3)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton16.TabIndex = 1
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "受診状況3,varchar,10,往診"
        Me.RadioButton16.Text = "往診"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.ComboBox5)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Controls.Add(Me.ComboBox6)
        Me.Panel9.Controls.Add(Me.RadioButton17)
        Me.Panel9.Controls.Add(Me.RadioButton18)
        Me.Panel9.Location = New System.Drawing.Point(509, 110)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(183, 44)
        Me.Panel9.TabIndex = 40
        '
        'ComboBox5
        '
        Me.ComboBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox5.Location = New System.Drawing.Point(114, 2)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox5.TabIndex = 38
        Me.ComboBox5.Tag = "受診頻度3_コンボ,varchar,3"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(159, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "回"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"", "週", "月"})
        Me.ComboBox6.Location = New System.Drawing.Point(71, 2)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox6.TabIndex = 37
        Me.ComboBox6.Tag = "受診頻度3_週月,varchar,10"
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(6, 23)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton17.TabIndex = 2
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "受診頻度3,varchar,20,不定期"
        Me.RadioButton17.Text = "不定期"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton18.TabIndex = 0
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "受診頻度3,varchar,20,定期"
        Me.RadioButton18.Text = "定期"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.RadioButton19)
        Me.Panel11.Controls.Add(Me.RadioButton20)
        Me.Panel11.Location = New System.Drawing.Point(509, 52)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(183, 25)
        Me.Panel11.TabIndex = 39
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(35, 3)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton19.TabIndex = 0
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "薬の有無3,varchar,10,有"
        Me.RadioButton19.Text = "有"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(103, 3)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton20.TabIndex = 1
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "薬の有無3,varchar,10,無"
        Me.RadioButton20.Text = "無"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(319, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 12)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "TEL"
        '
        'MyTel1
        '
        Me.MyTel1._My電話番号 = ""
        Me.MyTel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel1.Location = New System.Drawing.Point(348, 276)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(85, 19)
        Me.MyTel1.TabIndex = 36
        Me.MyTel1.Tag = "tel2,varchar,18"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 10
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "主治医師名"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(311, 249)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo8.TabIndex = 34
        Me.MyHistoryCombo8.Tag = "主治医2,varchar,24"
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 10
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "主治医_科名"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(311, 221)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo9.TabIndex = 33
        Me.MyHistoryCombo9.Tag = "診療料2,varchar,24"
        '
        'MyHistoryCombo10
        '
        Me.MyHistoryCombo10._MyMax漢字文字数 = 10
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "主治医施設"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(311, 193)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo10.TabIndex = 32
        Me.MyHistoryCombo10.Tag = "医療機関2,varchar,24"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.RadioButton9)
        Me.Panel5.Controls.Add(Me.RadioButton10)
        Me.Panel5.Location = New System.Drawing.Point(311, 161)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(183, 25)
        Me.Panel5.TabIndex = 31
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(35, 3)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "受診状況2,varchar,10,通院"
        Me.RadioButton9.Text = "通院"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(103, 3)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton10.TabIndex = 1
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "受診状況2,varchar,10,往診"
        Me.RadioButton10.Text = "往診"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.ComboBox3)
        Me.Panel6.Controls.Add(Me.Label20)
        Me.Panel6.Controls.Add(Me.ComboBox4)
        Me.Panel6.Controls.Add(Me.RadioButton11)
        Me.Panel6.Controls.Add(Me.RadioButton12)
        Me.Panel6.Location = New System.Drawing.Point(311, 110)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(183, 44)
        Me.Panel6.TabIndex = 30
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox3.Location = New System.Drawing.Point(115, 2)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox3.TabIndex = 38
        Me.ComboBox3.Tag = "受診頻度2_コンボ,varchar,3"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(160, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "回"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"", "週", "月"})
        Me.ComboBox4.Location = New System.Drawing.Point(72, 2)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox4.TabIndex = 37
        Me.ComboBox4.Tag = "受診頻度2_週月,varchar,10"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(6, 23)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton11.TabIndex = 2
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "受診頻度2,varchar,20,不定期"
        Me.RadioButton11.Text = "不定期"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "受診頻度2,varchar,20,定期"
        Me.RadioButton12.Text = "定期"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.RadioButton13)
        Me.Panel7.Controls.Add(Me.RadioButton14)
        Me.Panel7.Location = New System.Drawing.Point(311, 52)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(183, 25)
        Me.Panel7.TabIndex = 29
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(35, 3)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "薬の有無2,varchar,10,有"
        Me.RadioButton13.Text = "有"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(103, 3)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "薬の有無2,varchar,10,無"
        Me.RadioButton14.Text = "無"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Location = New System.Drawing.Point(121, 280)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "TEL"
        '
        'tel連絡先
        '
        Me.tel連絡先._My電話番号 = ""
        Me.tel連絡先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel連絡先.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel連絡先.Location = New System.Drawing.Point(150, 276)
        Me.tel連絡先.Name = "tel連絡先"
        Me.tel連絡先.Size = New System.Drawing.Size(85, 19)
        Me.tel連絡先.TabIndex = 26
        Me.tel連絡先.Tag = "tel1,varchar,18"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 10
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "病名"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(707, 22)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo2.TabIndex = 48
        Me.MyHistoryCombo2.Tag = "病名4,varchar,24"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 10
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "病名"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(509, 22)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo3.TabIndex = 38
        Me.MyHistoryCombo3.Tag = "病名3,varchar,24"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 10
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "病名"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(311, 22)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo1.TabIndex = 28
        Me.MyHistoryCombo1.Tag = "病名2,varchar,24"
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 10
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "主治医師名"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(113, 249)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo7.TabIndex = 24
        Me.MyHistoryCombo7.Tag = "主治医1,varchar,24"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 10
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "主治医_科名"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(113, 221)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo6.TabIndex = 23
        Me.MyHistoryCombo6.Tag = "診療料1,varchar,24"
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 10
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "主治医施設"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(113, 193)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo5.TabIndex = 22
        Me.MyHistoryCombo5.Tag = "医療機関1,varchar,24"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.RadioButton7)
        Me.Panel4.Controls.Add(Me.RadioButton8)
        Me.Panel4.Location = New System.Drawing.Point(113, 161)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(183, 25)
        Me.Panel4.TabIndex = 21
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(35, 3)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "受診状況1,varchar,10,通院"
        Me.RadioButton7.Text = "通院"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(103, 3)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 1
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "受診状況1,varchar,10,往診"
        Me.RadioButton8.Text = "往診"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.RadioButton6)
        Me.Panel3.Controls.Add(Me.RadioButton5)
        Me.Panel3.Location = New System.Drawing.Point(113, 111)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(183, 44)
        Me.Panel3.TabIndex = 20
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Location = New System.Drawing.Point(113, 2)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox2.TabIndex = 7
        Me.ComboBox2.Tag = "受診頻度1_コンボ,varchar,3"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(158, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "回"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"", "週", "月"})
        Me.ComboBox1.Location = New System.Drawing.Point(70, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox1.TabIndex = 6
        Me.ComboBox1.Tag = "受診頻度1_週月,varchar,10"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(6, 23)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "受診頻度1,varchar,20,不定期"
        Me.RadioButton6.Text = "不定期"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(6, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "受診頻度1,varchar,20,定期"
        Me.RadioButton5.Text = "定期"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.RadioButton24)
        Me.Panel10.Controls.Add(Me.RadioButton26)
        Me.Panel10.Location = New System.Drawing.Point(113, 51)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(183, 25)
        Me.Panel10.TabIndex = 19
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(35, 3)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton24.TabIndex = 0
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "薬の有無1,varchar,10,有"
        Me.RadioButton24.Text = "有"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(103, 3)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton26.TabIndex = 1
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "薬の有無1,varchar,10,無"
        Me.RadioButton26.Text = "無"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 10
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "病名"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(113, 22)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(183, 20)
        Me.MyHistoryCombo4.TabIndex = 18
        Me.MyHistoryCombo4.Tag = "病名1,varchar,24"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label2)
        Me.Panel18.Location = New System.Drawing.Point(7, 18)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(896, 29)
        Me.Panel18.TabIndex = 58
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "病　名"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label3)
        Me.Panel20.Location = New System.Drawing.Point(7, 46)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(896, 35)
        Me.Panel20.TabIndex = 62
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "薬の有無"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label5)
        Me.Panel23.Location = New System.Drawing.Point(31, 107)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(872, 52)
        Me.Panel23.TabIndex = 66
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "受診頻度"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label4)
        Me.Panel24.Location = New System.Drawing.Point(31, 158)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(872, 32)
        Me.Panel24.TabIndex = 67
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "受診状況"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label18)
        Me.Panel25.Location = New System.Drawing.Point(31, 189)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(872, 28)
        Me.Panel25.TabIndex = 73
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(13, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "医療機関"
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label63)
        Me.Panel22.Location = New System.Drawing.Point(31, 216)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(872, 29)
        Me.Panel22.TabIndex = 72
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(18, 8)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 12)
        Me.Label63.TabIndex = 13
        Me.Label63.Text = "診療科"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label64)
        Me.Panel27.Location = New System.Drawing.Point(31, 244)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(872, 29)
        Me.Panel27.TabIndex = 75
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(19, 8)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(41, 12)
        Me.Label64.TabIndex = 14
        Me.Label64.Text = "主治医"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label34)
        Me.Panel28.Location = New System.Drawing.Point(31, 272)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(872, 26)
        Me.Panel28.TabIndex = 76
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(18, 7)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "連絡先"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label33)
        Me.Panel29.Controls.Add(Me.Label46)
        Me.Panel29.Location = New System.Drawing.Point(7, 297)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(896, 51)
        Me.Panel29.TabIndex = 77
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(27, 11)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "受診方法"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(27, 26)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 12)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "留意点等"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox11)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(913, 456)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "既往歴・現症(必要に応じ｢主治医意見書｣を転記)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 305)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(775, 138)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "特記事項"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 105)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(761, 24)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "主治医からの指導・助言事項。視力障害、聴力障害、麻痺、関節の動き、褥瘡、その他の皮膚疾患(以上要介護認定項目)、外傷、内部障害、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "言語障害、動悸、息切れ、便秘、尿失禁、便失禁、摂食嚥下障害、口膣(炎症・痛み・出血・" & _
            "口臭・虫歯・不良義歯等)に留意のこと" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(6, 18)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(632, 79)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "特記事項1,varchar,732"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 245)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(341, 54)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "歯の状況"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(222, 18)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "歯の状況,varchar,10,局部義歯"
        Me.RadioButton4.Text = "局部義歯"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(16, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "歯の状況,varchar,10,歯あり"
        Me.RadioButton1.Text = "歯あり"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(145, 18)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "歯の状況,varchar,10,総入れ歯"
        Me.RadioButton2.Text = "総入れ歯"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(81, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "歯の状況,varchar,10,歯なし"
        Me.RadioButton3.Text = "歯なし"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(138, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(197, 12)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "⇒６－②生活機能（食事・排泄等）"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.mtb身長)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.mtb体重)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 201)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 38)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'mtb身長
        '
        Me.mtb身長.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtb身長.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtb身長.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mtb身長.Location = New System.Drawing.Point(49, 14)
        Me.mtb身長.Mask = "000.00"
        Me.mtb身長.Name = "mtb身長"
        Me.mtb身長.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtb身長.Size = New System.Drawing.Size(43, 19)
        Me.mtb身長.TabIndex = 1
        Me.mtb身長.Tag = "身長,varchar,15"
        Me.mtb身長.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(227, 17)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(17, 12)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "kg"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(143, 17)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 12)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "体重"
        '
        'mtb体重
        '
        Me.mtb体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mtb体重.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.mtb体重.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.mtb体重.Location = New System.Drawing.Point(178, 14)
        Me.mtb体重.Mask = "000.00"
        Me.mtb体重.Name = "mtb体重"
        Me.mtb体重.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mtb体重.Size = New System.Drawing.Size(43, 19)
        Me.mtb体重.TabIndex = 4
        Me.mtb体重.Tag = "体重,varchar,15"
        Me.mtb体重.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(98, 17)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "cm"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "身長"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox4)
        Me.GroupBox11.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(421, 177)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "※要介護状態に関係がある既往症および現症"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox4.Location = New System.Drawing.Point(6, 18)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(406, 151)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "既往歴,varchar,792"
        '
        'cmb認定調査実施日
        '
        Me.cmb認定調査実施日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認定調査実施日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb認定調査実施日.FormattingEnabled = True
        Me.cmb認定調査実施日.Location = New System.Drawing.Point(815, 129)
        Me.cmb認定調査実施日.Name = "cmb認定調査実施日"
        Me.cmb認定調査実施日.Size = New System.Drawing.Size(146, 20)
        Me.cmb認定調査実施日.TabIndex = 5
        Me.cmb認定調査実施日.Tag = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(813, 114)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 12)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "認定調査実施日"
        '
        'Myガイドラインボタン1
        '
        Me.Myガイドラインボタン1.Location = New System.Drawing.Point(16, 101)
        Me.Myガイドラインボタン1.Name = "Myガイドラインボタン1"
        Me.Myガイドラインボタン1.Size = New System.Drawing.Size(522, 61)
        Me.Myガイドラインボタン1.TabIndex = 7
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.アセスメント
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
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
        'fガイドライン05_健康状態
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmb認定調査実施日)
        Me.Controls.Add(Me.Myガイドラインボタン1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fガイドライン05_健康状態"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
