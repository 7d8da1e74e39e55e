Partial Class fガイドラインN0601_基本動作
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.RadioButton71 = New System.Windows.Forms.RadioButton
        Me.RadioButton72 = New System.Windows.Forms.RadioButton
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.RadioButton69 = New System.Windows.Forms.RadioButton
        Me.RadioButton70 = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.RadioButton67 = New System.Windows.Forms.RadioButton
        Me.RadioButton68 = New System.Windows.Forms.RadioButton
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.MyToggleList29 = New TelmeVik.MyToggleList
        Me.MyToggleList30 = New TelmeVik.MyToggleList
        Me.MyToggleList31 = New TelmeVik.MyToggleList
        Me.MyToggleList32 = New TelmeVik.MyToggleList
        Me.MyToggleList33 = New TelmeVik.MyToggleList
        Me.MyToggleList34 = New TelmeVik.MyToggleList
        Me.MyToggleList35 = New TelmeVik.MyToggleList
        Me.MyToggleList36 = New TelmeVik.MyToggleList
        Me.MyToggleList37 = New TelmeVik.MyToggleList
        Me.MyToggleList38 = New TelmeVik.MyToggleList
        Me.MyToggleList39 = New TelmeVik.MyToggleList
        Me.MyToggleList40 = New TelmeVik.MyToggleList
        Me.MyToggleList41 = New TelmeVik.MyToggleList
        Me.MyToggleList42 = New TelmeVik.MyToggleList
        Me.MyToggleList43 = New TelmeVik.MyToggleList
        Me.MyToggleList44 = New TelmeVik.MyToggleList
        Me.MyToggleList45 = New TelmeVik.MyToggleList
        Me.MyToggleList46 = New TelmeVik.MyToggleList
        Me.MyToggleList47 = New TelmeVik.MyToggleList
        Me.MyToggleList48 = New TelmeVik.MyToggleList
        Me.MyToggleList49 = New TelmeVik.MyToggleList
        Me.MyToggleList50 = New TelmeVik.MyToggleList
        Me.MyToggleList51 = New TelmeVik.MyToggleList
        Me.MyToggleList52 = New TelmeVik.MyToggleList
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.MyToggleList23 = New TelmeVik.MyToggleList
        Me.MyToggleList24 = New TelmeVik.MyToggleList
        Me.MyToggleList17 = New TelmeVik.MyToggleList
        Me.MyToggleList18 = New TelmeVik.MyToggleList
        Me.MyToggleList11 = New TelmeVik.MyToggleList
        Me.MyToggleList12 = New TelmeVik.MyToggleList
        Me.MyToggleList2 = New TelmeVik.MyToggleList
        Me.MyToggleList1 = New TelmeVik.MyToggleList
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk1_14_6 = New System.Windows.Forms.CheckBox
        Me.chk1_14_5 = New System.Windows.Forms.CheckBox
        Me.chk1_14_7 = New System.Windows.Forms.CheckBox
        Me.chk1_14_4 = New System.Windows.Forms.CheckBox
        Me.chk1_14_3 = New System.Windows.Forms.CheckBox
        Me.chk1_14_2 = New System.Windows.Forms.CheckBox
        Me.chk1_14_1 = New System.Windows.Forms.CheckBox
        Me.lbl1_1 = New System.Windows.Forms.Label
        Me.lbl1_2 = New System.Windows.Forms.Label
        Me.lbl1_13 = New System.Windows.Forms.Label
        Me.lbl1_12 = New System.Windows.Forms.Label
        Me.lbl1_11 = New System.Windows.Forms.Label
        Me.lbl1_8 = New System.Windows.Forms.Label
        Me.lbl1_9 = New System.Windows.Forms.Label
        Me.lbl1_10 = New System.Windows.Forms.Label
        Me.lbl1_7 = New System.Windows.Forms.Label
        Me.lbl1_4 = New System.Windows.Forms.Label
        Me.lbl1_5 = New System.Windows.Forms.Label
        Me.lbl1_6 = New System.Windows.Forms.Label
        Me.lbl1_3 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.Label62 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox17)
        Me.Panel2.Controls.Add(Me.GroupBox16)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GroupBox15)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 1112)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label62)
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.Label59)
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Controls.Add(Me.Label56)
        Me.Panel3.Controls.Add(Me.Label55)
        Me.Panel3.Controls.Add(Me.Label54)
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Location = New System.Drawing.Point(10, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(920, 78)
        Me.Panel3.TabIndex = 23
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(19, 41)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(444, 12)
        Me.Label61.TabIndex = 7
        Me.Label61.Text = "先に≪利用者情報≫〈認定調査票〉を作成し、右上「認定調査実施日」を指定してください。"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(18, 24)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(315, 12)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "≪利用者情報≫〈認定調査票〉に登録された内容を表示します。"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(7, 26)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(0, 12)
        Me.Label59.TabIndex = 5
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(5, 7)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(447, 12)
        Me.Label57.TabIndex = 4
        Me.Label57.Text = "■「6-①基本（身体機能・起居）動作」から「6-⑥医療・健康関係」の「要介護認定項目」は、"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(480, 58)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(0, 12)
        Me.Label56.TabIndex = 3
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(480, 41)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(422, 12)
        Me.Label55.TabIndex = 2
        Me.Label55.Text = "右クリックでコピーして「特記・解決すべき課題」の入力欄の中で貼り付け（右クリック）ます。"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(480, 24)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(421, 12)
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "全社協ガイドラインの「特記・解決すべき課題」に転記するには、転記したい内容を選択し"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(466, 7)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(324, 12)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "■「特記事項」には、〈認定調査票〉の「特記」がまとめられています。"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(7, 103)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(197, 12)
        Me.Label53.TabIndex = 22
        Me.Label53.Text = "●6-①基本（身体機能・起居）動作"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(491, 971)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "→"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel50)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Panel49)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Panel48)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Panel47)
        Me.GroupBox3.Location = New System.Drawing.Point(77, 950)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(397, 151)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "コミュニケーションの状況（6-①1-12,1-13関係）"
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel50.Controls.Add(Me.TextBox5)
        Me.Panel50.Controls.Add(Me.RadioButton71)
        Me.Panel50.Controls.Add(Me.RadioButton72)
        Me.Panel50.Location = New System.Drawing.Point(97, 119)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(288, 22)
        Me.Panel50.TabIndex = 7
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(54, 0)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(129, 19)
        Me.TextBox5.TabIndex = 1
        Me.TextBox5.Tag = "支援機器_内容,varchar,20"
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(199, 1)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton71.TabIndex = 2
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Tag = "支援機器の使用,varchar,20,なし"
        Me.RadioButton71.Text = "なし"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton72.TabIndex = 0
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Tag = "支援機器の使用,varchar,20,あり"
        Me.RadioButton72.Text = "あり"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(13, 104)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(215, 12)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "エ.コミュニケーション支援機器の使用"
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel49.Controls.Add(Me.TextBox8)
        Me.Panel49.Controls.Add(Me.RadioButton69)
        Me.Panel49.Controls.Add(Me.RadioButton70)
        Me.Panel49.Location = New System.Drawing.Point(97, 73)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(288, 22)
        Me.Panel49.TabIndex = 5
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox8.Location = New System.Drawing.Point(54, 0)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(129, 19)
        Me.TextBox8.TabIndex = 1
        Me.TextBox8.Tag = "言語障害_内容,varchar,20"
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(199, 2)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton69.TabIndex = 2
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Tag = "言語障害,varchar,20,なし"
        Me.RadioButton69.Text = "なし"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton70.TabIndex = 0
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Tag = "言語障害,varchar,20,あり"
        Me.RadioButton70.Text = "あり"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(13, 79)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 12)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "ウ.言語障害"
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel48.Controls.Add(Me.RadioButton67)
        Me.Panel48.Controls.Add(Me.RadioButton68)
        Me.Panel48.Location = New System.Drawing.Point(97, 48)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(288, 22)
        Me.Panel48.TabIndex = 3
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(85, 2)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton67.TabIndex = 1
        Me.RadioButton67.TabStop = True
        Me.RadioButton67.Tag = "電話,varchar,20,なし"
        Me.RadioButton67.Text = "なし"
        Me.RadioButton67.UseVisualStyleBackColor = True
        '
        'RadioButton68
        '
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton68.TabIndex = 0
        Me.RadioButton68.TabStop = True
        Me.RadioButton68.Tag = "電話,varchar,20,あり"
        Me.RadioButton68.Text = "あり"
        Me.RadioButton68.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(13, 54)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 12)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "イ．電話"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 27)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 12)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "ア．視聴覚"
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel47.Controls.Add(Me.CheckBox20)
        Me.Panel47.Controls.Add(Me.CheckBox15)
        Me.Panel47.Controls.Add(Me.CheckBox21)
        Me.Panel47.Location = New System.Drawing.Point(97, 21)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(288, 25)
        Me.Panel47.TabIndex = 1
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(7, 3)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox20.TabIndex = 0
        Me.CheckBox20.Tag = "視聴覚_眼鏡"
        Me.CheckBox20.Text = "眼鏡使用"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(85, 3)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox15.TabIndex = 1
        Me.CheckBox15.Tag = "視聴覚_コンタクト使用"
        Me.CheckBox15.Text = "コンタクト使用"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(199, 3)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox21.TabIndex = 2
        Me.CheckBox21.Tag = "視聴覚_補聴器使用"
        Me.CheckBox21.Text = "補聴器使用"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.TextBox3)
        Me.GroupBox17.Location = New System.Drawing.Point(519, 951)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(412, 150)
        Me.GroupBox17.TabIndex = 8
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "特記・解決すべき課題"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(10, 16)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(392, 129)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Tag = "特記_コミュニケーション,varchar,640"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.TextBox2)
        Me.GroupBox16.Location = New System.Drawing.Point(519, 723)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(412, 151)
        Me.GroupBox16.TabIndex = 7
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "特記・解決すべき課題"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(10, 16)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(392, 129)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Tag = "特記_入浴,varchar,640"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.GroupBox12)
        Me.GroupBox9.Location = New System.Drawing.Point(719, 610)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(212, 96)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "洗身介助"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton41)
        Me.GroupBox10.Controls.Add(Me.RadioButton42)
        Me.GroupBox10.Location = New System.Drawing.Point(109, 24)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(97, 62)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "計　画"
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton41.TabIndex = 0
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "洗身介助_計画,varchar,15,見守り必要"
        Me.RadioButton41.Text = "見守り必要"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton42.TabIndex = 1
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "洗身介助_計画,varchar,15,介助必要"
        Me.RadioButton42.Text = "介助必要"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton43)
        Me.GroupBox12.Controls.Add(Me.RadioButton44)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 24)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(97, 62)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "現　状"
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton43.TabIndex = 0
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "洗身介助_現状,varchar,15,見守りのみ"
        Me.RadioButton43.Text = "見守りのみ"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "洗身介助_現状,varchar,15,介助あり"
        Me.RadioButton44.Text = "介助あり"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.GroupBox13)
        Me.GroupBox7.Location = New System.Drawing.Point(719, 505)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(212, 96)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "移乗移動介助"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton39)
        Me.GroupBox8.Controls.Add(Me.RadioButton40)
        Me.GroupBox8.Location = New System.Drawing.Point(109, 21)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(97, 62)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "計　画"
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton39.TabIndex = 0
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "移乗移動介助_計画,varchar,15,見守り必要"
        Me.RadioButton39.Text = "見守り必要"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton40.TabIndex = 1
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "移乗移動介助_計画,varchar,15,介助必要"
        Me.RadioButton40.Text = "介助必要"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.RadioButton1)
        Me.GroupBox13.Controls.Add(Me.RadioButton2)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(97, 62)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "現　状"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "移乗移動介助_現状,varchar,50,見守りのみ"
        Me.RadioButton1.Text = "見守りのみ"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "移乗移動介助_現状,varchar,50,介助あり"
        Me.RadioButton2.Text = "介助あり"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label32)
        Me.GroupBox15.Controls.Add(Me.MyToggleList29)
        Me.GroupBox15.Controls.Add(Me.MyToggleList30)
        Me.GroupBox15.Controls.Add(Me.MyToggleList31)
        Me.GroupBox15.Controls.Add(Me.MyToggleList32)
        Me.GroupBox15.Controls.Add(Me.MyToggleList33)
        Me.GroupBox15.Controls.Add(Me.MyToggleList34)
        Me.GroupBox15.Controls.Add(Me.MyToggleList35)
        Me.GroupBox15.Controls.Add(Me.MyToggleList36)
        Me.GroupBox15.Controls.Add(Me.MyToggleList37)
        Me.GroupBox15.Controls.Add(Me.MyToggleList38)
        Me.GroupBox15.Controls.Add(Me.MyToggleList39)
        Me.GroupBox15.Controls.Add(Me.MyToggleList40)
        Me.GroupBox15.Controls.Add(Me.MyToggleList41)
        Me.GroupBox15.Controls.Add(Me.MyToggleList42)
        Me.GroupBox15.Controls.Add(Me.MyToggleList43)
        Me.GroupBox15.Controls.Add(Me.MyToggleList44)
        Me.GroupBox15.Controls.Add(Me.MyToggleList45)
        Me.GroupBox15.Controls.Add(Me.MyToggleList46)
        Me.GroupBox15.Controls.Add(Me.MyToggleList47)
        Me.GroupBox15.Controls.Add(Me.MyToggleList48)
        Me.GroupBox15.Controls.Add(Me.MyToggleList49)
        Me.GroupBox15.Controls.Add(Me.MyToggleList50)
        Me.GroupBox15.Controls.Add(Me.MyToggleList51)
        Me.GroupBox15.Controls.Add(Me.MyToggleList52)
        Me.GroupBox15.Controls.Add(Me.Label1)
        Me.GroupBox15.Controls.Add(Me.Label11)
        Me.GroupBox15.Controls.Add(Me.Label7)
        Me.GroupBox15.Controls.Add(Me.Label13)
        Me.GroupBox15.Controls.Add(Me.Label14)
        Me.GroupBox15.Controls.Add(Me.Label15)
        Me.GroupBox15.Controls.Add(Me.Label21)
        Me.GroupBox15.Controls.Add(Me.Label22)
        Me.GroupBox15.Controls.Add(Me.Label24)
        Me.GroupBox15.Controls.Add(Me.Label25)
        Me.GroupBox15.Controls.Add(Me.Label26)
        Me.GroupBox15.Location = New System.Drawing.Point(342, 505)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(371, 212)
        Me.GroupBox15.TabIndex = 4
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "入浴"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(14, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 12)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "6-①1-10関係"
        '
        'MyToggleList29
        '
        Me.MyToggleList29._ComboSelect表示 = False
        Me.MyToggleList29._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList29._ツールチップ内容 = "項目"
        Me.MyToggleList29.Location = New System.Drawing.Point(308, 171)
        Me.MyToggleList29.Name = "MyToggleList29"
        Me.MyToggleList29.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList29.TabIndex = 37
        Me.MyToggleList29.TabStop = False
        Me.MyToggleList29.Tag = "P6_褥瘡_要援助,varchar,2"
        '
        'MyToggleList30
        '
        Me.MyToggleList30._ComboSelect表示 = False
        Me.MyToggleList30._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList30._ツールチップ内容 = "項目"
        Me.MyToggleList30.Location = New System.Drawing.Point(308, 148)
        Me.MyToggleList30.Name = "MyToggleList30"
        Me.MyToggleList30.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList30.TabIndex = 33
        Me.MyToggleList30.TabStop = False
        Me.MyToggleList30.Tag = "P5_清拭部分浴_要援助,varchar,2"
        '
        'MyToggleList31
        '
        Me.MyToggleList31._ComboSelect表示 = False
        Me.MyToggleList31._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList31._ツールチップ内容 = "項目"
        Me.MyToggleList31.Location = New System.Drawing.Point(308, 124)
        Me.MyToggleList31.Name = "MyToggleList31"
        Me.MyToggleList31.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList31.TabIndex = 29
        Me.MyToggleList31.TabStop = False
        Me.MyToggleList31.Tag = "P4_洗髪_要援助,varchar,2"
        '
        'MyToggleList32
        '
        Me.MyToggleList32._ComboSelect表示 = False
        Me.MyToggleList32._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList32._ツールチップ内容 = "項目"
        Me.MyToggleList32.Location = New System.Drawing.Point(308, 101)
        Me.MyToggleList32.Name = "MyToggleList32"
        Me.MyToggleList32.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList32.TabIndex = 25
        Me.MyToggleList32.TabStop = False
        Me.MyToggleList32.Tag = "P3_洗身介助_要援助,varchar,2"
        '
        'MyToggleList33
        '
        Me.MyToggleList33._ComboSelect表示 = False
        Me.MyToggleList33._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList33._ツールチップ内容 = "項目"
        Me.MyToggleList33.Location = New System.Drawing.Point(308, 78)
        Me.MyToggleList33.Name = "MyToggleList33"
        Me.MyToggleList33.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList33.TabIndex = 21
        Me.MyToggleList33.TabStop = False
        Me.MyToggleList33.Tag = "P2_移動移乗_要援助,varchar,2"
        '
        'MyToggleList34
        '
        Me.MyToggleList34._ComboSelect表示 = False
        Me.MyToggleList34._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList34._ツールチップ内容 = "項目"
        Me.MyToggleList34.Location = New System.Drawing.Point(308, 56)
        Me.MyToggleList34.Name = "MyToggleList34"
        Me.MyToggleList34.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList34.TabIndex = 17
        Me.MyToggleList34.TabStop = False
        Me.MyToggleList34.Tag = "P1_準備後始末_要援助,varchar,2"
        '
        'MyToggleList35
        '
        Me.MyToggleList35._ComboSelect表示 = False
        Me.MyToggleList35._ItemList = New String() {"", "○"}
        Me.MyToggleList35._ツールチップ内容 = "項目"
        Me.MyToggleList35.Location = New System.Drawing.Point(247, 171)
        Me.MyToggleList35.Name = "MyToggleList35"
        Me.MyToggleList35.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList35.TabIndex = 36
        Me.MyToggleList35.TabStop = False
        Me.MyToggleList35.Tag = "P6_褥瘡_希望,varchar,2"
        '
        'MyToggleList36
        '
        Me.MyToggleList36._ComboSelect表示 = False
        Me.MyToggleList36._ItemList = New String() {"", "○"}
        Me.MyToggleList36._ツールチップ内容 = "項目"
        Me.MyToggleList36.Location = New System.Drawing.Point(247, 148)
        Me.MyToggleList36.Name = "MyToggleList36"
        Me.MyToggleList36.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList36.TabIndex = 32
        Me.MyToggleList36.TabStop = False
        Me.MyToggleList36.Tag = "P5_清拭部分浴_希望,varchar,2"
        '
        'MyToggleList37
        '
        Me.MyToggleList37._ComboSelect表示 = False
        Me.MyToggleList37._ItemList = New String() {"", "○"}
        Me.MyToggleList37._ツールチップ内容 = "項目"
        Me.MyToggleList37.Location = New System.Drawing.Point(247, 124)
        Me.MyToggleList37.Name = "MyToggleList37"
        Me.MyToggleList37.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList37.TabIndex = 28
        Me.MyToggleList37.TabStop = False
        Me.MyToggleList37.Tag = "P4_洗髪_希望,varchar,2"
        '
        'MyToggleList38
        '
        Me.MyToggleList38._ComboSelect表示 = False
        Me.MyToggleList38._ItemList = New String() {"", "○"}
        Me.MyToggleList38._ツールチップ内容 = "項目"
        Me.MyToggleList38.Location = New System.Drawing.Point(247, 101)
        Me.MyToggleList38.Name = "MyToggleList38"
        Me.MyToggleList38.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList38.TabIndex = 24
        Me.MyToggleList38.TabStop = False
        Me.MyToggleList38.Tag = "P3_洗身介助_希望,varchar,2"
        '
        'MyToggleList39
        '
        Me.MyToggleList39._ComboSelect表示 = False
        Me.MyToggleList39._ItemList = New String() {"", "○"}
        Me.MyToggleList39._ツールチップ内容 = "項目"
        Me.MyToggleList39.Location = New System.Drawing.Point(247, 78)
        Me.MyToggleList39.Name = "MyToggleList39"
        Me.MyToggleList39.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList39.TabIndex = 20
        Me.MyToggleList39.TabStop = False
        Me.MyToggleList39.Tag = "P2_移動移乗_希望,varchar,2"
        '
        'MyToggleList40
        '
        Me.MyToggleList40._ComboSelect表示 = False
        Me.MyToggleList40._ItemList = New String() {"", "○"}
        Me.MyToggleList40._ツールチップ内容 = "項目"
        Me.MyToggleList40.Location = New System.Drawing.Point(247, 56)
        Me.MyToggleList40.Name = "MyToggleList40"
        Me.MyToggleList40.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList40.TabIndex = 16
        Me.MyToggleList40.TabStop = False
        Me.MyToggleList40.Tag = "P1_準備後始末_希望,varchar,2"
        '
        'MyToggleList41
        '
        Me.MyToggleList41._ComboSelect表示 = False
        Me.MyToggleList41._ItemList = New String() {"", "○"}
        Me.MyToggleList41._ツールチップ内容 = "項目"
        Me.MyToggleList41.Location = New System.Drawing.Point(187, 171)
        Me.MyToggleList41.Name = "MyToggleList41"
        Me.MyToggleList41.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList41.TabIndex = 35
        Me.MyToggleList41.TabStop = False
        Me.MyToggleList41.Tag = "P6_褥瘡_サービス,varchar,2"
        '
        'MyToggleList42
        '
        Me.MyToggleList42._ComboSelect表示 = False
        Me.MyToggleList42._ItemList = New String() {"", "○"}
        Me.MyToggleList42._ツールチップ内容 = "項目"
        Me.MyToggleList42.Location = New System.Drawing.Point(187, 148)
        Me.MyToggleList42.Name = "MyToggleList42"
        Me.MyToggleList42.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList42.TabIndex = 31
        Me.MyToggleList42.TabStop = False
        Me.MyToggleList42.Tag = "P5_清拭部分浴_サービス,varchar,2"
        '
        'MyToggleList43
        '
        Me.MyToggleList43._ComboSelect表示 = False
        Me.MyToggleList43._ItemList = New String() {"", "○"}
        Me.MyToggleList43._ツールチップ内容 = "項目"
        Me.MyToggleList43.Location = New System.Drawing.Point(187, 124)
        Me.MyToggleList43.Name = "MyToggleList43"
        Me.MyToggleList43.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList43.TabIndex = 27
        Me.MyToggleList43.TabStop = False
        Me.MyToggleList43.Tag = "P4_洗髪_サービス,varchar,2"
        '
        'MyToggleList44
        '
        Me.MyToggleList44._ComboSelect表示 = False
        Me.MyToggleList44._ItemList = New String() {"", "○"}
        Me.MyToggleList44._ツールチップ内容 = "項目"
        Me.MyToggleList44.Location = New System.Drawing.Point(187, 101)
        Me.MyToggleList44.Name = "MyToggleList44"
        Me.MyToggleList44.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList44.TabIndex = 23
        Me.MyToggleList44.TabStop = False
        Me.MyToggleList44.Tag = "P3_洗身介助_サービス,varchar,2"
        '
        'MyToggleList45
        '
        Me.MyToggleList45._ComboSelect表示 = False
        Me.MyToggleList45._ItemList = New String() {"", "○"}
        Me.MyToggleList45._ツールチップ内容 = "項目"
        Me.MyToggleList45.Location = New System.Drawing.Point(187, 78)
        Me.MyToggleList45.Name = "MyToggleList45"
        Me.MyToggleList45.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList45.TabIndex = 19
        Me.MyToggleList45.TabStop = False
        Me.MyToggleList45.Tag = "P2_移動移乗_サービス,varchar,2"
        '
        'MyToggleList46
        '
        Me.MyToggleList46._ComboSelect表示 = False
        Me.MyToggleList46._ItemList = New String() {"", "○"}
        Me.MyToggleList46._ツールチップ内容 = "項目"
        Me.MyToggleList46.Location = New System.Drawing.Point(187, 56)
        Me.MyToggleList46.Name = "MyToggleList46"
        Me.MyToggleList46.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList46.TabIndex = 15
        Me.MyToggleList46.TabStop = False
        Me.MyToggleList46.Tag = "P1_準備後始末_サービス,varchar,2"
        '
        'MyToggleList47
        '
        Me.MyToggleList47._ComboSelect表示 = False
        Me.MyToggleList47._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList47._ツールチップ内容 = "項目"
        Me.MyToggleList47.Location = New System.Drawing.Point(130, 171)
        Me.MyToggleList47.Name = "MyToggleList47"
        Me.MyToggleList47.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList47.TabIndex = 34
        Me.MyToggleList47.TabStop = False
        Me.MyToggleList47.Tag = "P6_褥瘡_家族,varchar,2"
        '
        'MyToggleList48
        '
        Me.MyToggleList48._ComboSelect表示 = False
        Me.MyToggleList48._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList48._ツールチップ内容 = "項目"
        Me.MyToggleList48.Location = New System.Drawing.Point(130, 148)
        Me.MyToggleList48.Name = "MyToggleList48"
        Me.MyToggleList48.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList48.TabIndex = 30
        Me.MyToggleList48.TabStop = False
        Me.MyToggleList48.Tag = "P5_清拭部分浴_家族,varchar,2"
        '
        'MyToggleList49
        '
        Me.MyToggleList49._ComboSelect表示 = False
        Me.MyToggleList49._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList49._ツールチップ内容 = "項目"
        Me.MyToggleList49.Location = New System.Drawing.Point(130, 124)
        Me.MyToggleList49.Name = "MyToggleList49"
        Me.MyToggleList49.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList49.TabIndex = 26
        Me.MyToggleList49.TabStop = False
        Me.MyToggleList49.Tag = "P4_洗髪_家族,varchar,2"
        '
        'MyToggleList50
        '
        Me.MyToggleList50._ComboSelect表示 = False
        Me.MyToggleList50._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList50._ツールチップ内容 = "項目"
        Me.MyToggleList50.Location = New System.Drawing.Point(130, 101)
        Me.MyToggleList50.Name = "MyToggleList50"
        Me.MyToggleList50.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList50.TabIndex = 22
        Me.MyToggleList50.TabStop = False
        Me.MyToggleList50.Tag = "P3_洗身介助_家族,varchar,2"
        '
        'MyToggleList51
        '
        Me.MyToggleList51._ComboSelect表示 = False
        Me.MyToggleList51._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList51._ツールチップ内容 = "項目"
        Me.MyToggleList51.Location = New System.Drawing.Point(130, 78)
        Me.MyToggleList51.Name = "MyToggleList51"
        Me.MyToggleList51.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList51.TabIndex = 18
        Me.MyToggleList51.TabStop = False
        Me.MyToggleList51.Tag = "P2_移動移乗_家族,varchar,2"
        '
        'MyToggleList52
        '
        Me.MyToggleList52._ComboSelect表示 = False
        Me.MyToggleList52._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList52._ツールチップ内容 = "項目"
        Me.MyToggleList52.Location = New System.Drawing.Point(130, 56)
        Me.MyToggleList52.Name = "MyToggleList52"
        Me.MyToggleList52.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList52.TabIndex = 14
        Me.MyToggleList52.TabStop = False
        Me.MyToggleList52.Tag = "P1_準備後始末_家族,varchar,2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "４）洗髪介助"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 12)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "５）清拭・部分浴"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "３）洗身介助"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "１）準備・後始末"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "２）移乗移動介助"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 177)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 24)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "６）褥瘡・皮膚疾患" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　の対応"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(184, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 12)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(149, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 12)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "援助の状況"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(128, 37)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "家族実施"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(255, 37)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "希望"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(310, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 36)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = vbCrLf & "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox1)
        Me.GroupBox11.Location = New System.Drawing.Point(342, 247)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(412, 152)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "特記・解決すべき課題"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(10, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(392, 129)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "特記_体位変換,varchar,640"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton37)
        Me.GroupBox6.Controls.Add(Me.RadioButton38)
        Me.GroupBox6.Location = New System.Drawing.Point(766, 126)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(115, 63)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "リハビリの必要性"
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(17, 41)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton37.TabIndex = 1
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "リハビリの必要性,varchar,10,なし"
        Me.RadioButton37.Text = "なし"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(17, 19)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "リハビリの必要性,varchar,10,あり"
        Me.RadioButton38.Text = "あり"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.MyToggleList23)
        Me.GroupBox5.Controls.Add(Me.MyToggleList24)
        Me.GroupBox5.Controls.Add(Me.MyToggleList17)
        Me.GroupBox5.Controls.Add(Me.MyToggleList18)
        Me.GroupBox5.Controls.Add(Me.MyToggleList11)
        Me.GroupBox5.Controls.Add(Me.MyToggleList12)
        Me.GroupBox5.Controls.Add(Me.MyToggleList2)
        Me.GroupBox5.Controls.Add(Me.MyToggleList1)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Location = New System.Drawing.Point(342, 126)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(378, 112)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "体位変換・起居"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(14, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 12)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "6-①1-1,1-2関係"
        '
        'MyToggleList23
        '
        Me.MyToggleList23._ComboSelect表示 = False
        Me.MyToggleList23._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList23._ツールチップ内容 = "項目"
        Me.MyToggleList23.Location = New System.Drawing.Point(308, 76)
        Me.MyToggleList23.Name = "MyToggleList23"
        Me.MyToggleList23.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList23.TabIndex = 20
        Me.MyToggleList23.TabStop = False
        Me.MyToggleList23.Tag = "P2_起居介助_要援助,varchar,2"
        '
        'MyToggleList24
        '
        Me.MyToggleList24._ComboSelect表示 = False
        Me.MyToggleList24._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList24._ツールチップ内容 = "項目"
        Me.MyToggleList24.Location = New System.Drawing.Point(308, 54)
        Me.MyToggleList24.Name = "MyToggleList24"
        Me.MyToggleList24.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList24.TabIndex = 16
        Me.MyToggleList24.TabStop = False
        Me.MyToggleList24.Tag = "P1_体位変換_要援助,varchar,2"
        '
        'MyToggleList17
        '
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17._ツールチップ内容 = "項目"
        Me.MyToggleList17.Location = New System.Drawing.Point(247, 77)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.TabIndex = 19
        Me.MyToggleList17.TabStop = False
        Me.MyToggleList17.Tag = "P2_起居介助_希望,varchar,2"
        '
        'MyToggleList18
        '
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18._ツールチップ内容 = "項目"
        Me.MyToggleList18.Location = New System.Drawing.Point(247, 55)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.TabIndex = 15
        Me.MyToggleList18.TabStop = False
        Me.MyToggleList18.Tag = "P1_体位変換_希望,varchar,2"
        '
        'MyToggleList11
        '
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11._ツールチップ内容 = "項目"
        Me.MyToggleList11.Location = New System.Drawing.Point(187, 78)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.TabIndex = 18
        Me.MyToggleList11.TabStop = False
        Me.MyToggleList11.Tag = "P2_起居介助_サービス,varchar,2"
        '
        'MyToggleList12
        '
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12._ツールチップ内容 = "項目"
        Me.MyToggleList12.Location = New System.Drawing.Point(187, 56)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.TabIndex = 14
        Me.MyToggleList12.TabStop = False
        Me.MyToggleList12.Tag = "P1_体位変換_サービス,varchar,2"
        '
        'MyToggleList2
        '
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList2._ツールチップ内容 = "項目"
        Me.MyToggleList2.Location = New System.Drawing.Point(130, 79)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.TabIndex = 17
        Me.MyToggleList2.TabStop = False
        Me.MyToggleList2.Tag = "P2_起居介助_家族,varchar,2"
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1._ツールチップ内容 = "項目"
        Me.MyToggleList1.Location = New System.Drawing.Point(130, 57)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.TabIndex = 13
        Me.MyToggleList1.TabStop = False
        Me.MyToggleList1.Tag = "P1_体位変換_家族,varchar,2"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 81)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(77, 12)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２）起居介助"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(179, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(149, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "援助の状況"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 58)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(101, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "１）体位変換介助"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(124, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "家族実施"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(252, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "希望"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(306, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 36)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "      " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk1_14_6)
        Me.GroupBox1.Controls.Add(Me.chk1_14_5)
        Me.GroupBox1.Controls.Add(Me.chk1_14_7)
        Me.GroupBox1.Controls.Add(Me.chk1_14_4)
        Me.GroupBox1.Controls.Add(Me.chk1_14_3)
        Me.GroupBox1.Controls.Add(Me.chk1_14_2)
        Me.GroupBox1.Controls.Add(Me.chk1_14_1)
        Me.GroupBox1.Controls.Add(Me.lbl1_1)
        Me.GroupBox1.Controls.Add(Me.lbl1_2)
        Me.GroupBox1.Controls.Add(Me.lbl1_13)
        Me.GroupBox1.Controls.Add(Me.lbl1_12)
        Me.GroupBox1.Controls.Add(Me.lbl1_11)
        Me.GroupBox1.Controls.Add(Me.lbl1_8)
        Me.GroupBox1.Controls.Add(Me.lbl1_9)
        Me.GroupBox1.Controls.Add(Me.lbl1_10)
        Me.GroupBox1.Controls.Add(Me.lbl1_7)
        Me.GroupBox1.Controls.Add(Me.lbl1_4)
        Me.GroupBox1.Controls.Add(Me.lbl1_5)
        Me.GroupBox1.Controls.Add(Me.lbl1_6)
        Me.GroupBox1.Controls.Add(Me.lbl1_3)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(3, 126)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(327, 805)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'chk1_14_6
        '
        Me.chk1_14_6.AutoSize = True
        Me.chk1_14_6.ForeColor = System.Drawing.Color.Black
        Me.chk1_14_6.Location = New System.Drawing.Point(99, 619)
        Me.chk1_14_6.Name = "chk1_14_6"
        Me.chk1_14_6.Size = New System.Drawing.Size(72, 16)
        Me.chk1_14_6.TabIndex = 54
        Me.chk1_14_6.Tag = "関節の動き6_足関節,varchar,1"
        Me.chk1_14_6.Text = "6.足関節"
        Me.chk1_14_6.UseVisualStyleBackColor = True
        '
        'chk1_14_5
        '
        Me.chk1_14_5.AutoSize = True
        Me.chk1_14_5.ForeColor = System.Drawing.Color.Black
        Me.chk1_14_5.Location = New System.Drawing.Point(27, 619)
        Me.chk1_14_5.Name = "chk1_14_5"
        Me.chk1_14_5.Size = New System.Drawing.Size(72, 16)
        Me.chk1_14_5.TabIndex = 53
        Me.chk1_14_5.Tag = "関節の動き5_膝関節,varchar,1"
        Me.chk1_14_5.Text = "5.膝関節"
        Me.chk1_14_5.UseVisualStyleBackColor = True
        '
        'chk1_14_7
        '
        Me.chk1_14_7.AutoSize = True
        Me.chk1_14_7.ForeColor = System.Drawing.Color.Black
        Me.chk1_14_7.Location = New System.Drawing.Point(171, 619)
        Me.chk1_14_7.Name = "chk1_14_7"
        Me.chk1_14_7.Size = New System.Drawing.Size(72, 16)
        Me.chk1_14_7.TabIndex = 52
        Me.chk1_14_7.Tag = "関節の動き7_その他,varchar,1"
        Me.chk1_14_7.Text = "7.その他"
        Me.chk1_14_7.UseVisualStyleBackColor = True
        '
        'chk1_14_4
        '
        Me.chk1_14_4.AutoSize = True
        Me.chk1_14_4.ForeColor = System.Drawing.Color.Black
        Me.chk1_14_4.Location = New System.Drawing.Point(243, 597)
        Me.chk1_14_4.Name = "chk1_14_4"
        Me.chk1_14_4.Size = New System.Drawing.Size(72, 16)
        Me.chk1_14_4.TabIndex = 51
        Me.chk1_14_4.Tag = "関節の動き4_股関節,varchar,1"
        Me.chk1_14_4.Text = "4.股関節"
        Me.chk1_14_4.UseVisualStyleBackColor = True
        '
        'chk1_14_3
        '
        Me.chk1_14_3.AutoSize = True
        Me.chk1_14_3.ForeColor = System.Drawing.Color.Black
        Me.chk1_14_3.Location = New System.Drawing.Point(171, 597)
        Me.chk1_14_3.Name = "chk1_14_3"
        Me.chk1_14_3.Size = New System.Drawing.Size(72, 16)
        Me.chk1_14_3.TabIndex = 50
        Me.chk1_14_3.Tag = "関節の動き3_肘関節,varchar,1"
        Me.chk1_14_3.Text = "3.肘関節"
        Me.chk1_14_3.UseVisualStyleBackColor = True
        '
        'chk1_14_2
        '
        Me.chk1_14_2.AutoSize = True
        Me.chk1_14_2.ForeColor = System.Drawing.Color.Black
        Me.chk1_14_2.Location = New System.Drawing.Point(99, 597)
        Me.chk1_14_2.Name = "chk1_14_2"
        Me.chk1_14_2.Size = New System.Drawing.Size(72, 16)
        Me.chk1_14_2.TabIndex = 49
        Me.chk1_14_2.Tag = "関節の動き2_肩関節,varchar,1"
        Me.chk1_14_2.Text = "2.肩関節"
        Me.chk1_14_2.UseVisualStyleBackColor = True
        '
        'chk1_14_1
        '
        Me.chk1_14_1.AutoSize = True
        Me.chk1_14_1.ForeColor = System.Drawing.Color.Black
        Me.chk1_14_1.Location = New System.Drawing.Point(27, 597)
        Me.chk1_14_1.Name = "chk1_14_1"
        Me.chk1_14_1.Size = New System.Drawing.Size(60, 16)
        Me.chk1_14_1.TabIndex = 48
        Me.chk1_14_1.Tag = "関節の動き1_ない,varchar,1"
        Me.chk1_14_1.Text = "1.ない"
        Me.chk1_14_1.UseVisualStyleBackColor = True
        '
        'lbl1_1
        '
        Me.lbl1_1.AutoSize = True
        Me.lbl1_1.Location = New System.Drawing.Point(49, 45)
        Me.lbl1_1.Name = "lbl1_1"
        Me.lbl1_1.Size = New System.Drawing.Size(269, 12)
        Me.lbl1_1.TabIndex = 46
        Me.lbl1_1.Text = "1.左上肢,1.左上肢,1.左上肢,1.左上肢,1.左上肢"
        '
        'lbl1_2
        '
        Me.lbl1_2.AutoSize = True
        Me.lbl1_2.Location = New System.Drawing.Point(50, 88)
        Me.lbl1_2.Name = "lbl1_2"
        Me.lbl1_2.Size = New System.Drawing.Size(215, 12)
        Me.lbl1_2.TabIndex = 45
        Me.lbl1_2.Text = "1.左上肢,1.左上肢,1.左上肢,1.左上肢"
        '
        'lbl1_13
        '
        Me.lbl1_13.AutoSize = True
        Me.lbl1_13.Location = New System.Drawing.Point(50, 553)
        Me.lbl1_13.Name = "lbl1_13"
        Me.lbl1_13.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_13.TabIndex = 44
        Me.lbl1_13.Text = "："
        '
        'lbl1_12
        '
        Me.lbl1_12.AutoSize = True
        Me.lbl1_12.Location = New System.Drawing.Point(50, 508)
        Me.lbl1_12.Name = "lbl1_12"
        Me.lbl1_12.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_12.TabIndex = 42
        Me.lbl1_12.Text = "："
        '
        'lbl1_11
        '
        Me.lbl1_11.AutoSize = True
        Me.lbl1_11.Location = New System.Drawing.Point(50, 465)
        Me.lbl1_11.Name = "lbl1_11"
        Me.lbl1_11.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_11.TabIndex = 41
        Me.lbl1_11.Text = "："
        '
        'lbl1_8
        '
        Me.lbl1_8.AutoSize = True
        Me.lbl1_8.Location = New System.Drawing.Point(50, 332)
        Me.lbl1_8.Name = "lbl1_8"
        Me.lbl1_8.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_8.TabIndex = 40
        Me.lbl1_8.Text = "："
        '
        'lbl1_9
        '
        Me.lbl1_9.AutoSize = True
        Me.lbl1_9.Location = New System.Drawing.Point(50, 379)
        Me.lbl1_9.Name = "lbl1_9"
        Me.lbl1_9.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_9.TabIndex = 39
        Me.lbl1_9.Text = "："
        '
        'lbl1_10
        '
        Me.lbl1_10.AutoSize = True
        Me.lbl1_10.Location = New System.Drawing.Point(50, 428)
        Me.lbl1_10.Name = "lbl1_10"
        Me.lbl1_10.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_10.TabIndex = 38
        Me.lbl1_10.Text = "："
        '
        'lbl1_7
        '
        Me.lbl1_7.AutoSize = True
        Me.lbl1_7.Location = New System.Drawing.Point(50, 294)
        Me.lbl1_7.Name = "lbl1_7"
        Me.lbl1_7.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_7.TabIndex = 37
        Me.lbl1_7.Text = "："
        '
        'lbl1_4
        '
        Me.lbl1_4.AutoSize = True
        Me.lbl1_4.Location = New System.Drawing.Point(49, 168)
        Me.lbl1_4.Name = "lbl1_4"
        Me.lbl1_4.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_4.TabIndex = 36
        Me.lbl1_4.Text = "："
        '
        'lbl1_5
        '
        Me.lbl1_5.AutoSize = True
        Me.lbl1_5.Location = New System.Drawing.Point(50, 211)
        Me.lbl1_5.Name = "lbl1_5"
        Me.lbl1_5.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_5.TabIndex = 35
        Me.lbl1_5.Text = "："
        '
        'lbl1_6
        '
        Me.lbl1_6.AutoSize = True
        Me.lbl1_6.Location = New System.Drawing.Point(49, 254)
        Me.lbl1_6.Name = "lbl1_6"
        Me.lbl1_6.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_6.TabIndex = 34
        Me.lbl1_6.Text = "："
        '
        'lbl1_3
        '
        Me.lbl1_3.AutoSize = True
        Me.lbl1_3.Location = New System.Drawing.Point(49, 127)
        Me.lbl1_3.Name = "lbl1_3"
        Me.lbl1_3.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_3.TabIndex = 33
        Me.lbl1_3.Text = "："
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(34, 45)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 12)
        Me.Label52.TabIndex = 32
        Me.Label52.Text = "："
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(34, 87)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 31
        Me.Label49.Text = "："
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(35, 553)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(17, 12)
        Me.Label47.TabIndex = 30
        Me.Label47.Text = "："
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(35, 508)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 12)
        Me.Label50.TabIndex = 27
        Me.Label50.Text = "："
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(35, 465)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(17, 12)
        Me.Label51.TabIndex = 26
        Me.Label51.Text = "："
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(35, 332)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(17, 12)
        Me.Label43.TabIndex = 25
        Me.Label43.Text = "："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(35, 379)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(17, 12)
        Me.Label44.TabIndex = 24
        Me.Label44.Text = "："
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(35, 428)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(17, 12)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "："
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(35, 294)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 12)
        Me.Label46.TabIndex = 22
        Me.Label46.Text = "："
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(34, 168)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(17, 12)
        Me.Label42.TabIndex = 21
        Me.Label42.Text = "："
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(34, 211)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(17, 12)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 254)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "："
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.Location = New System.Drawing.Point(11, 574)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(197, 12)
        Me.Label41.TabIndex = 17
        Me.Label41.Text = "1-14  関節の動く範囲の制限の有無"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(11, 532)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 12)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "1-13　聴力"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(11, 488)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(65, 12)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "1-12　視力"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(11, 449)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(89, 12)
        Me.Label37.TabIndex = 14
        Me.Label37.Text = "1-11　つめ切り"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(11, 405)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 12)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "1-10　洗身"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(11, 356)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(137, 12)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "1-9 　片足での立位保持"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(11, 314)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(101, 12)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "1-8 　立ち上がり"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 274)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 12)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "1-7 　歩行"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(11, 232)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(137, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "1-6 　両足での立位保持"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(11, 190)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "1-5 　座位保持"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 149)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 12)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "1-4 　起き上がり"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "1-3 　寝返り"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "1-2 　拘縮等"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt1)
        Me.GroupBox14.Location = New System.Drawing.Point(5, 641)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(313, 156)
        Me.GroupBox14.TabIndex = 3
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "特記事項"
        '
        'txt1
        '
        Me.txt1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt1.Location = New System.Drawing.Point(7, 16)
        Me.txt1.Multiline = True
        Me.txt1.Name = "txt1"
        Me.txt1.ReadOnly = True
        Me.txt1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt1.Size = New System.Drawing.Size(299, 134)
        Me.txt1.TabIndex = 0
        Me.txt1.TabStop = False
        Me.txt1.Tag = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "1-1 　麻痺等"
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
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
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
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(19, 58)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(212, 12)
        Me.Label62.TabIndex = 8
        Me.Label62.Text = "※本画面で直接入力することはできません。"
        '
        'fガイドラインN0601_基本動作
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
        Me.Name = "fガイドラインN0601_基本動作"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
