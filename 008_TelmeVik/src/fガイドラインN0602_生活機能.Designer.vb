Partial Class fガイドラインN0602_生活機能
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
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.MyToggleList47 = New MyToggleList
        Me.MyToggleList50 = New MyToggleList
        Me.MyToggleList53 = New MyToggleList
        Me.MyToggleList56 = New MyToggleList
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.RadioButton47 = New System.Windows.Forms.RadioButton
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.RadioButton50 = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.RadioButton45 = New System.Windows.Forms.RadioButton
        Me.RadioButton46 = New System.Windows.Forms.RadioButton
        Me.RadioButton49 = New System.Windows.Forms.RadioButton
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.CheckBox38 = New System.Windows.Forms.CheckBox
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.CheckBox40 = New System.Windows.Forms.CheckBox
        Me.CheckBox41 = New System.Windows.Forms.CheckBox
        Me.CheckBox42 = New System.Windows.Forms.CheckBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.MyToggleList37 = New MyToggleList
        Me.MyToggleList38 = New MyToggleList
        Me.MyToggleList39 = New MyToggleList
        Me.MyToggleList40 = New MyToggleList
        Me.MyToggleList41 = New MyToggleList
        Me.MyToggleList42 = New MyToggleList
        Me.MyToggleList43 = New MyToggleList
        Me.MyToggleList44 = New MyToggleList
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.MyToggleList19 = New MyToggleList
        Me.MyToggleList20 = New MyToggleList
        Me.MyToggleList21 = New MyToggleList
        Me.MyToggleList3 = New MyToggleList
        Me.MyToggleList5 = New MyToggleList
        Me.MyToggleList6 = New MyToggleList
        Me.MyToggleList13 = New MyToggleList
        Me.MyToggleList14 = New MyToggleList
        Me.MyToggleList15 = New MyToggleList
        Me.MyToggleList7 = New MyToggleList
        Me.MyToggleList8 = New MyToggleList
        Me.MyToggleList9 = New MyToggleList
        Me.MyToggleList25 = New MyToggleList
        Me.MyToggleList26 = New MyToggleList
        Me.MyToggleList27 = New MyToggleList
        Me.MyToggleList28 = New MyToggleList
        Me.MyToggleList29 = New MyToggleList
        Me.MyToggleList30 = New MyToggleList
        Me.MyToggleList31 = New MyToggleList
        Me.MyToggleList32 = New MyToggleList
        Me.MyToggleList33 = New MyToggleList
        Me.MyToggleList34 = New MyToggleList
        Me.MyToggleList35 = New MyToggleList
        Me.MyToggleList36 = New MyToggleList
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.lbl2_1 = New System.Windows.Forms.Label
        Me.lbl2_2 = New System.Windows.Forms.Label
        Me.lbl2_12 = New System.Windows.Forms.Label
        Me.lbl2_11 = New System.Windows.Forms.Label
        Me.lbl2_8 = New System.Windows.Forms.Label
        Me.lbl2_9 = New System.Windows.Forms.Label
        Me.lbl2_10 = New System.Windows.Forms.Label
        Me.lbl2_7 = New System.Windows.Forms.Label
        Me.lbl2_4 = New System.Windows.Forms.Label
        Me.lbl2_5 = New System.Windows.Forms.Label
        Me.lbl2_6 = New System.Windows.Forms.Label
        Me.lbl2_3 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.RadioButton35 = New System.Windows.Forms.RadioButton
        Me.RadioButton36 = New System.Windows.Forms.RadioButton
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.MyToggleList22 = New MyToggleList
        Me.MyToggleList23 = New MyToggleList
        Me.MyToggleList24 = New MyToggleList
        Me.MyToggleList16 = New MyToggleList
        Me.MyToggleList17 = New MyToggleList
        Me.MyToggleList18 = New MyToggleList
        Me.MyToggleList10 = New MyToggleList
        Me.MyToggleList11 = New MyToggleList
        Me.MyToggleList12 = New MyToggleList
        Me.MyToggleList4 = New MyToggleList
        Me.MyToggleList2 = New MyToggleList
        Me.MyToggleList1 = New MyToggleList
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Myガイドラインボタン1 = New Myガイドラインボタン
        Me.My利用者パネル1 = New My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.GroupBox26)
        Me.Panel2.Controls.Add(Me.GroupBox29)
        Me.Panel2.Controls.Add(Me.GroupBox28)
        Me.Panel2.Controls.Add(Me.GroupBox27)
        Me.Panel2.Controls.Add(Me.GroupBox16)
        Me.Panel2.Controls.Add(Me.GroupBox21)
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox15)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 1314)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.TextBox2)
        Me.GroupBox26.Location = New System.Drawing.Point(289, 799)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(411, 79)
        Me.GroupBox26.TabIndex = 29
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "特記、解決すべき課題など"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(7, 16)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(397, 56)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Tag = "特記_排泄,varchar,256"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.TextBox3)
        Me.GroupBox29.Location = New System.Drawing.Point(345, 1098)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(414, 68)
        Me.GroupBox29.TabIndex = 31
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "特記、解決すべき課題など"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(7, 16)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(397, 45)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Tag = "特記_移送外出,varchar,192"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label66)
        Me.GroupBox28.Controls.Add(Me.MyToggleList47)
        Me.GroupBox28.Controls.Add(Me.MyToggleList50)
        Me.GroupBox28.Controls.Add(Me.MyToggleList53)
        Me.GroupBox28.Controls.Add(Me.MyToggleList56)
        Me.GroupBox28.Controls.Add(Me.Label54)
        Me.GroupBox28.Controls.Add(Me.Label56)
        Me.GroupBox28.Controls.Add(Me.Label57)
        Me.GroupBox28.Controls.Add(Me.Label59)
        Me.GroupBox28.Controls.Add(Me.Label62)
        Me.GroupBox28.Controls.Add(Me.Label64)
        Me.GroupBox28.Location = New System.Drawing.Point(345, 1003)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(364, 89)
        Me.GroupBox28.TabIndex = 30
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "外出"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(12, 23)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(77, 12)
        Me.Label66.TabIndex = 48
        Me.Label66.Text = "6-②2-12関係"
        '
        'MyToggleList47
        '
        Me.MyToggleList47._ComboSelect表示 = False
        Me.MyToggleList47._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList47._ツールチップ内容 = "項目"
        Me.MyToggleList47.Location = New System.Drawing.Point(306, 57)
        Me.MyToggleList47.Name = "MyToggleList47"
        Me.MyToggleList47.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList47.TabIndex = 15
        Me.MyToggleList47.TabStop = False
        Me.MyToggleList47.Tag = "G1_移送外出_要援助,varchar,2"
        '
        'MyToggleList50
        '
        Me.MyToggleList50._ComboSelect表示 = False
        Me.MyToggleList50._ItemList = New String() {"", "○"}
        Me.MyToggleList50._ツールチップ内容 = "項目"
        Me.MyToggleList50.Location = New System.Drawing.Point(247, 57)
        Me.MyToggleList50.Name = "MyToggleList50"
        Me.MyToggleList50.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList50.TabIndex = 14
        Me.MyToggleList50.TabStop = False
        Me.MyToggleList50.Tag = "G1_移送外出_希望,varchar,2"
        '
        'MyToggleList53
        '
        Me.MyToggleList53._ComboSelect表示 = False
        Me.MyToggleList53._ItemList = New String() {"", "○"}
        Me.MyToggleList53._ツールチップ内容 = "項目"
        Me.MyToggleList53.Location = New System.Drawing.Point(185, 57)
        Me.MyToggleList53.Name = "MyToggleList53"
        Me.MyToggleList53.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList53.TabIndex = 13
        Me.MyToggleList53.TabStop = False
        Me.MyToggleList53.Tag = "G1_移送外出_サービス,varchar,2"
        '
        'MyToggleList56
        '
        Me.MyToggleList56._ComboSelect表示 = False
        Me.MyToggleList56._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList56._ツールチップ内容 = "項目"
        Me.MyToggleList56.Location = New System.Drawing.Point(128, 57)
        Me.MyToggleList56.Name = "MyToggleList56"
        Me.MyToggleList56.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList56.TabIndex = 12
        Me.MyToggleList56.TabStop = False
        Me.MyToggleList56.Tag = "G1_移送外出_家族,varchar,2"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 60)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(113, 12)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "１）移送・外出介助"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(181, 37)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(59, 12)
        Me.Label56.TabIndex = 10
        Me.Label56.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(146, 18)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(65, 12)
        Me.Label57.TabIndex = 7
        Me.Label57.Text = "援助の状況"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(122, 37)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 12)
        Me.Label59.TabIndex = 9
        Me.Label59.Text = "家族実施"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(252, 37)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(29, 12)
        Me.Label62.TabIndex = 11
        Me.Label62.Text = "希望"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(306, 25)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(41, 24)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Panel27)
        Me.GroupBox27.Controls.Add(Me.Panel3)
        Me.GroupBox27.Controls.Add(Me.Label32)
        Me.GroupBox27.Controls.Add(Me.Label41)
        Me.GroupBox27.Location = New System.Drawing.Point(9, 1221)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(378, 76)
        Me.GroupBox27.TabIndex = 28
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "その他排泄の状況"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel27.Controls.Add(Me.RadioButton47)
        Me.Panel27.Controls.Add(Me.RadioButton48)
        Me.Panel27.Controls.Add(Me.RadioButton50)
        Me.Panel27.Location = New System.Drawing.Point(79, 44)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(275, 22)
        Me.Panel27.TabIndex = 2
        '
        'RadioButton47
        '
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(199, 1)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton47.TabIndex = 2
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Tag = "便意,varchar,20,ない"
        Me.RadioButton47.Text = "ない"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'RadioButton48
        '
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(94, 1)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton48.TabIndex = 1
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Tag = "便意,varchar,20,ときどきある"
        Me.RadioButton48.Text = "ときどきある"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(25, 1)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton50.TabIndex = 0
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Tag = "便意,varchar,20,ある"
        Me.RadioButton50.Text = "ある"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.RadioButton45)
        Me.Panel3.Controls.Add(Me.RadioButton46)
        Me.Panel3.Controls.Add(Me.RadioButton49)
        Me.Panel3.Location = New System.Drawing.Point(79, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(275, 22)
        Me.Panel3.TabIndex = 1
        '
        'RadioButton45
        '
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(198, 2)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton45.TabIndex = 2
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Tag = "尿意,varchar,20,ない"
        Me.RadioButton45.Text = "ない"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton46
        '
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(93, 2)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton46.TabIndex = 1
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Tag = "尿意,varchar,20,ときどきある"
        Me.RadioButton46.Text = "ときどきある"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(24, 2)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton49.TabIndex = 0
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Tag = "尿意,varchar,20,ある"
        Me.RadioButton49.Text = "ある"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(8, 50)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 12)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "イ．便意"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 24)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 12)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "ア．尿意"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.GroupBox17)
        Me.GroupBox16.Controls.Add(Me.GroupBox18)
        Me.GroupBox16.Controls.Add(Me.GroupBox19)
        Me.GroupBox16.Controls.Add(Me.GroupBox20)
        Me.GroupBox16.Location = New System.Drawing.Point(706, 753)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(228, 236)
        Me.GroupBox16.TabIndex = 27
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "排便介助"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.CheckBox15)
        Me.GroupBox17.Controls.Add(Me.CheckBox20)
        Me.GroupBox17.Controls.Add(Me.CheckBox21)
        Me.GroupBox17.Controls.Add(Me.CheckBox22)
        Me.GroupBox17.Controls.Add(Me.CheckBox23)
        Me.GroupBox17.Controls.Add(Me.CheckBox24)
        Me.GroupBox17.Controls.Add(Me.CheckBox25)
        Me.GroupBox17.Location = New System.Drawing.Point(117, 86)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(104, 142)
        Me.GroupBox17.TabIndex = 3
        Me.GroupBox17.TabStop = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox15.TabIndex = 0
        Me.CheckBox15.Tag = "排便介助_計画_トイレ,varchar,1"
        Me.CheckBox15.Text = "トイレ"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(6, 98)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox20.TabIndex = 5
        Me.CheckBox20.Tag = "排便介助_計画_浣腸,varchar,1"
        Me.CheckBox20.Text = "浣腸"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(6, 82)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox21.TabIndex = 4
        Me.CheckBox21.Tag = "排便介助_計画_摘便,varchar,1"
        Me.CheckBox21.Text = "摘便"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(6, 114)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox22.TabIndex = 6
        Me.CheckBox22.Tag = "排便介助_計画_人工肛門,varchar,1"
        Me.CheckBox22.Text = "人工肛門"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(6, 66)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox23.TabIndex = 3
        Me.CheckBox23.Tag = "排便介助_計画_おむつ,varchar,1"
        Me.CheckBox23.Text = "おむつ"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(6, 34)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox24.TabIndex = 1
        Me.CheckBox24.Tag = "排便介助_計画_ポータブルトイレ,varchar,1"
        Me.CheckBox24.Text = "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(6, 50)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox25.TabIndex = 2
        Me.CheckBox25.Tag = "排便介助_計画_差し込み便器,varchar,1"
        Me.CheckBox25.Text = "差し込み便器"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBox26)
        Me.GroupBox18.Controls.Add(Me.CheckBox27)
        Me.GroupBox18.Controls.Add(Me.CheckBox28)
        Me.GroupBox18.Controls.Add(Me.CheckBox29)
        Me.GroupBox18.Controls.Add(Me.CheckBox30)
        Me.GroupBox18.Controls.Add(Me.CheckBox31)
        Me.GroupBox18.Controls.Add(Me.CheckBox32)
        Me.GroupBox18.Location = New System.Drawing.Point(8, 86)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(104, 142)
        Me.GroupBox18.TabIndex = 1
        Me.GroupBox18.TabStop = False
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox26.TabIndex = 0
        Me.CheckBox26.Tag = "排便介助_現状_トイレ,varchar,1"
        Me.CheckBox26.Text = "トイレ"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(6, 98)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox27.TabIndex = 5
        Me.CheckBox27.Tag = "排便介助_現状_浣腸,varchar,1"
        Me.CheckBox27.Text = "浣腸"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(6, 82)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox28.TabIndex = 4
        Me.CheckBox28.Tag = "排便介助_現状_摘便,varchar,1"
        Me.CheckBox28.Text = "摘便"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(6, 114)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox29.TabIndex = 6
        Me.CheckBox29.Tag = "排便介助_現状_人工肛門,varchar,1"
        Me.CheckBox29.Text = "人工肛門"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(6, 66)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox30.TabIndex = 3
        Me.CheckBox30.Tag = "排便介助_現状_おむつ,varchar,1"
        Me.CheckBox30.Text = "おむつ"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(6, 34)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox31.TabIndex = 1
        Me.CheckBox31.Tag = "排便介助_現状_ポータブルトイレ,varchar,1"
        Me.CheckBox31.Text = "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(6, 50)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox32.TabIndex = 2
        Me.CheckBox32.Tag = "排便介助_現状_差し込み便器,varchar,1"
        Me.CheckBox32.Text = "差し込み便器"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.RadioButton11)
        Me.GroupBox19.Controls.Add(Me.RadioButton12)
        Me.GroupBox19.Location = New System.Drawing.Point(117, 24)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(104, 62)
        Me.GroupBox19.TabIndex = 2
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "計　画"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "排便介助_計画,varchar,20,見守り必要"
        Me.RadioButton11.Text = "見守り必要"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton12.TabIndex = 1
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "排便介助_計画,varchar,20,介助必要"
        Me.RadioButton12.Text = "介助必要"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RadioButton13)
        Me.GroupBox20.Controls.Add(Me.RadioButton14)
        Me.GroupBox20.Location = New System.Drawing.Point(7, 24)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(104, 62)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "現　状"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "排便介助_現状,varchar,20,見守りのみ"
        Me.RadioButton13.Text = "見守りのみ"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "排便介助_現状,varchar,20,介助あり"
        Me.RadioButton14.Text = "介助あり"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Controls.Add(Me.GroupBox23)
        Me.GroupBox21.Controls.Add(Me.GroupBox24)
        Me.GroupBox21.Controls.Add(Me.GroupBox25)
        Me.GroupBox21.Location = New System.Drawing.Point(706, 537)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(228, 210)
        Me.GroupBox21.TabIndex = 26
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "排尿介助"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox33)
        Me.GroupBox22.Controls.Add(Me.CheckBox34)
        Me.GroupBox22.Controls.Add(Me.CheckBox35)
        Me.GroupBox22.Controls.Add(Me.CheckBox36)
        Me.GroupBox22.Controls.Add(Me.CheckBox37)
        Me.GroupBox22.Location = New System.Drawing.Point(117, 83)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(102, 100)
        Me.GroupBox22.TabIndex = 3
        Me.GroupBox22.TabStop = False
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(6, 13)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox33.TabIndex = 0
        Me.CheckBox33.Tag = "排尿介助_計画_トイレ,varchar,1"
        Me.CheckBox33.Text = "トイレ"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(6, 77)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox34.TabIndex = 4
        Me.CheckBox34.Tag = "排尿介助_計画_おむつ,varchar,1"
        Me.CheckBox34.Text = "おむつ"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(6, 61)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox35.TabIndex = 3
        Me.CheckBox35.Tag = "排尿介助_計画_導尿,varchar,1"
        Me.CheckBox35.Text = "導尿"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(6, 29)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox36.TabIndex = 1
        Me.CheckBox36.Tag = "排尿介助_計画_ポータブルトイレ,varchar,1"
        Me.CheckBox36.Text = "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox37.TabIndex = 2
        Me.CheckBox37.Tag = "排尿介助_計画_尿収器,varchar,1"
        Me.CheckBox37.Text = "尿収器"
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.CheckBox38)
        Me.GroupBox23.Controls.Add(Me.CheckBox39)
        Me.GroupBox23.Controls.Add(Me.CheckBox40)
        Me.GroupBox23.Controls.Add(Me.CheckBox41)
        Me.GroupBox23.Controls.Add(Me.CheckBox42)
        Me.GroupBox23.Location = New System.Drawing.Point(6, 83)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(105, 100)
        Me.GroupBox23.TabIndex = 1
        Me.GroupBox23.TabStop = False
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Location = New System.Drawing.Point(6, 13)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox38.TabIndex = 0
        Me.CheckBox38.Tag = "排尿介助_現状_トイレ,varchar,1"
        Me.CheckBox38.Text = "トイレ"
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.Location = New System.Drawing.Point(6, 77)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox39.TabIndex = 4
        Me.CheckBox39.Tag = "排尿介助_現状_おむつ,varchar,1"
        Me.CheckBox39.Text = "おむつ"
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Location = New System.Drawing.Point(6, 61)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox40.TabIndex = 3
        Me.CheckBox40.Tag = "排尿介助_現状_導尿,varchar,1"
        Me.CheckBox40.Text = "導尿"
        Me.CheckBox40.UseVisualStyleBackColor = True
        '
        'CheckBox41
        '
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.Location = New System.Drawing.Point(6, 29)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox41.TabIndex = 1
        Me.CheckBox41.Tag = "排尿介助_現状_ポータブルトイレ,varchar,1"
        Me.CheckBox41.Text = "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ"
        Me.CheckBox41.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        Me.CheckBox42.AutoSize = True
        Me.CheckBox42.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox42.TabIndex = 2
        Me.CheckBox42.Tag = "排尿介助_現状_尿収器,varchar,1"
        Me.CheckBox42.Text = "尿収器"
        Me.CheckBox42.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RadioButton39)
        Me.GroupBox24.Controls.Add(Me.RadioButton40)
        Me.GroupBox24.Location = New System.Drawing.Point(117, 21)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(102, 62)
        Me.GroupBox24.TabIndex = 2
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "計　画"
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton39.TabIndex = 0
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "排尿介助_計画,varchar,20,見守り必要"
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
        Me.RadioButton40.Tag = "排尿介助_計画,varchar,20,介助必要"
        Me.RadioButton40.Text = "介助必要"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadioButton38)
        Me.GroupBox25.Controls.Add(Me.RadioButton15)
        Me.GroupBox25.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(104, 62)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "現　状"
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "排尿介助_現状,varchar,20,見守りのみ"
        Me.RadioButton38.Text = "見守りのみ"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "排尿介助_現状,varchar,20,介助あり"
        Me.RadioButton15.Text = "介助あり"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label55)
        Me.GroupBox13.Controls.Add(Me.MyToggleList37)
        Me.GroupBox13.Controls.Add(Me.MyToggleList38)
        Me.GroupBox13.Controls.Add(Me.MyToggleList39)
        Me.GroupBox13.Controls.Add(Me.MyToggleList40)
        Me.GroupBox13.Controls.Add(Me.MyToggleList41)
        Me.GroupBox13.Controls.Add(Me.MyToggleList42)
        Me.GroupBox13.Controls.Add(Me.MyToggleList43)
        Me.GroupBox13.Controls.Add(Me.MyToggleList44)
        Me.GroupBox13.Controls.Add(Me.Label29)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.MyToggleList19)
        Me.GroupBox13.Controls.Add(Me.MyToggleList20)
        Me.GroupBox13.Controls.Add(Me.MyToggleList21)
        Me.GroupBox13.Controls.Add(Me.MyToggleList3)
        Me.GroupBox13.Controls.Add(Me.MyToggleList5)
        Me.GroupBox13.Controls.Add(Me.MyToggleList6)
        Me.GroupBox13.Controls.Add(Me.MyToggleList13)
        Me.GroupBox13.Controls.Add(Me.MyToggleList14)
        Me.GroupBox13.Controls.Add(Me.MyToggleList15)
        Me.GroupBox13.Controls.Add(Me.MyToggleList7)
        Me.GroupBox13.Controls.Add(Me.MyToggleList8)
        Me.GroupBox13.Controls.Add(Me.MyToggleList9)
        Me.GroupBox13.Controls.Add(Me.MyToggleList25)
        Me.GroupBox13.Controls.Add(Me.MyToggleList26)
        Me.GroupBox13.Controls.Add(Me.MyToggleList27)
        Me.GroupBox13.Controls.Add(Me.MyToggleList28)
        Me.GroupBox13.Controls.Add(Me.MyToggleList29)
        Me.GroupBox13.Controls.Add(Me.MyToggleList30)
        Me.GroupBox13.Controls.Add(Me.MyToggleList31)
        Me.GroupBox13.Controls.Add(Me.MyToggleList32)
        Me.GroupBox13.Controls.Add(Me.MyToggleList33)
        Me.GroupBox13.Controls.Add(Me.MyToggleList34)
        Me.GroupBox13.Controls.Add(Me.MyToggleList35)
        Me.GroupBox13.Controls.Add(Me.MyToggleList36)
        Me.GroupBox13.Controls.Add(Me.Label15)
        Me.GroupBox13.Controls.Add(Me.Label20)
        Me.GroupBox13.Controls.Add(Me.Label22)
        Me.GroupBox13.Controls.Add(Me.Label24)
        Me.GroupBox13.Controls.Add(Me.Label25)
        Me.GroupBox13.Controls.Add(Me.Label60)
        Me.GroupBox13.Controls.Add(Me.Label26)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.Label28)
        Me.GroupBox13.Controls.Add(Me.Label67)
        Me.GroupBox13.Controls.Add(Me.Label63)
        Me.GroupBox13.Location = New System.Drawing.Point(336, 536)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(364, 257)
        Me.GroupBox13.TabIndex = 25
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "排泄等"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(10, 25)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(107, 12)
        Me.Label55.TabIndex = 47
        Me.Label55.Text = "6-②2-5～2-11関係"
        '
        'MyToggleList37
        '
        Me.MyToggleList37._ComboSelect表示 = False
        Me.MyToggleList37._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList37._ツールチップ内容 = "項目"
        Me.MyToggleList37.Location = New System.Drawing.Point(316, 223)
        Me.MyToggleList37.Name = "MyToggleList37"
        Me.MyToggleList37.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList37.TabIndex = 46
        Me.MyToggleList37.TabStop = False
        Me.MyToggleList37.Tag = "H8_更衣介助_要援助,varchar,2"
        '
        'MyToggleList38
        '
        Me.MyToggleList38._ComboSelect表示 = False
        Me.MyToggleList38._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList38._ツールチップ内容 = "項目"
        Me.MyToggleList38.Location = New System.Drawing.Point(316, 199)
        Me.MyToggleList38.Name = "MyToggleList38"
        Me.MyToggleList38.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList38.TabIndex = 42
        Me.MyToggleList38.TabStop = False
        Me.MyToggleList38.Tag = "H7_整容介助_要援助,varchar,2"
        '
        'MyToggleList39
        '
        Me.MyToggleList39._ComboSelect表示 = False
        Me.MyToggleList39._ItemList = New String() {"", "○"}
        Me.MyToggleList39._ツールチップ内容 = "項目"
        Me.MyToggleList39.Location = New System.Drawing.Point(255, 223)
        Me.MyToggleList39.Name = "MyToggleList39"
        Me.MyToggleList39.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList39.TabIndex = 45
        Me.MyToggleList39.TabStop = False
        Me.MyToggleList39.Tag = "H8_更衣介助_希望,varchar,2"
        '
        'MyToggleList40
        '
        Me.MyToggleList40._ComboSelect表示 = False
        Me.MyToggleList40._ItemList = New String() {"", "○"}
        Me.MyToggleList40._ツールチップ内容 = "項目"
        Me.MyToggleList40.Location = New System.Drawing.Point(255, 199)
        Me.MyToggleList40.Name = "MyToggleList40"
        Me.MyToggleList40.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList40.TabIndex = 41
        Me.MyToggleList40.TabStop = False
        Me.MyToggleList40.Tag = "H7_整容介助_希望,varchar,2"
        '
        'MyToggleList41
        '
        Me.MyToggleList41._ComboSelect表示 = False
        Me.MyToggleList41._ItemList = New String() {"", "○"}
        Me.MyToggleList41._ツールチップ内容 = "項目"
        Me.MyToggleList41.Location = New System.Drawing.Point(195, 223)
        Me.MyToggleList41.Name = "MyToggleList41"
        Me.MyToggleList41.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList41.TabIndex = 44
        Me.MyToggleList41.TabStop = False
        Me.MyToggleList41.Tag = "H8_更衣介助_サービス,varchar,2"
        '
        'MyToggleList42
        '
        Me.MyToggleList42._ComboSelect表示 = False
        Me.MyToggleList42._ItemList = New String() {"", "○"}
        Me.MyToggleList42._ツールチップ内容 = "項目"
        Me.MyToggleList42.Location = New System.Drawing.Point(195, 199)
        Me.MyToggleList42.Name = "MyToggleList42"
        Me.MyToggleList42.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList42.TabIndex = 40
        Me.MyToggleList42.TabStop = False
        Me.MyToggleList42.Tag = "H7_整容介助_サービス,varchar,2"
        '
        'MyToggleList43
        '
        Me.MyToggleList43._ComboSelect表示 = False
        Me.MyToggleList43._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList43._ツールチップ内容 = "項目"
        Me.MyToggleList43.Location = New System.Drawing.Point(138, 223)
        Me.MyToggleList43.Name = "MyToggleList43"
        Me.MyToggleList43.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList43.TabIndex = 43
        Me.MyToggleList43.TabStop = False
        Me.MyToggleList43.Tag = "H8_更衣介助_家族,varchar,2"
        '
        'MyToggleList44
        '
        Me.MyToggleList44._ComboSelect表示 = False
        Me.MyToggleList44._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList44._ツールチップ内容 = "項目"
        Me.MyToggleList44.Location = New System.Drawing.Point(138, 199)
        Me.MyToggleList44.Name = "MyToggleList44"
        Me.MyToggleList44.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList44.TabIndex = 39
        Me.MyToggleList44.TabStop = False
        Me.MyToggleList44.Tag = "H7_整容介助_家族,varchar,2"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(7, 203)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(77, 12)
        Me.Label29.TabIndex = 37
        Me.Label29.Text = "７）整容介助"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 227)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 12)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "８）更衣介助"
        '
        'MyToggleList19
        '
        Me.MyToggleList19._ComboSelect表示 = False
        Me.MyToggleList19._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList19._ツールチップ内容 = "項目"
        Me.MyToggleList19.Location = New System.Drawing.Point(315, 175)
        Me.MyToggleList19.Name = "MyToggleList19"
        Me.MyToggleList19.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList19.TabIndex = 36
        Me.MyToggleList19.TabStop = False
        Me.MyToggleList19.Tag = "H6_洗面介助_要援助,varchar,2"
        '
        'MyToggleList20
        '
        Me.MyToggleList20._ComboSelect表示 = False
        Me.MyToggleList20._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList20._ツールチップ内容 = "項目"
        Me.MyToggleList20.Location = New System.Drawing.Point(315, 152)
        Me.MyToggleList20.Name = "MyToggleList20"
        Me.MyToggleList20.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList20.TabIndex = 32
        Me.MyToggleList20.TabStop = False
        Me.MyToggleList20.Tag = "H5_口腔清潔介助_要援助,varchar,2"
        '
        'MyToggleList21
        '
        Me.MyToggleList21._ComboSelect表示 = False
        Me.MyToggleList21._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList21._ツールチップ内容 = "項目"
        Me.MyToggleList21.Location = New System.Drawing.Point(315, 128)
        Me.MyToggleList21.Name = "MyToggleList21"
        Me.MyToggleList21.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList21.TabIndex = 28
        Me.MyToggleList21.TabStop = False
        Me.MyToggleList21.Tag = "H4_排便介助_要援助,varchar,2"
        '
        'MyToggleList3
        '
        Me.MyToggleList3._ComboSelect表示 = False
        Me.MyToggleList3._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList3._ツールチップ内容 = "項目"
        Me.MyToggleList3.Location = New System.Drawing.Point(315, 105)
        Me.MyToggleList3.Name = "MyToggleList3"
        Me.MyToggleList3.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList3.TabIndex = 24
        Me.MyToggleList3.TabStop = False
        Me.MyToggleList3.Tag = "H3_排尿介助_要援助,varchar,2"
        '
        'MyToggleList5
        '
        Me.MyToggleList5._ComboSelect表示 = False
        Me.MyToggleList5._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList5._ツールチップ内容 = "項目"
        Me.MyToggleList5.Location = New System.Drawing.Point(315, 82)
        Me.MyToggleList5.Name = "MyToggleList5"
        Me.MyToggleList5.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList5.TabIndex = 20
        Me.MyToggleList5.TabStop = False
        Me.MyToggleList5.Tag = "H2_移乗移動_要援助,varchar,2"
        '
        'MyToggleList6
        '
        Me.MyToggleList6._ComboSelect表示 = False
        Me.MyToggleList6._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList6._ツールチップ内容 = "項目"
        Me.MyToggleList6.Location = New System.Drawing.Point(315, 60)
        Me.MyToggleList6.Name = "MyToggleList6"
        Me.MyToggleList6.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList6.TabIndex = 16
        Me.MyToggleList6.TabStop = False
        Me.MyToggleList6.Tag = "H1_準備後始末_要援助,varchar,2"
        '
        'MyToggleList13
        '
        Me.MyToggleList13._ComboSelect表示 = False
        Me.MyToggleList13._ItemList = New String() {"", "○"}
        Me.MyToggleList13._ツールチップ内容 = "項目"
        Me.MyToggleList13.Location = New System.Drawing.Point(254, 175)
        Me.MyToggleList13.Name = "MyToggleList13"
        Me.MyToggleList13.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList13.TabIndex = 35
        Me.MyToggleList13.TabStop = False
        Me.MyToggleList13.Tag = "H6_洗面介助_希望,varchar,2"
        '
        'MyToggleList14
        '
        Me.MyToggleList14._ComboSelect表示 = False
        Me.MyToggleList14._ItemList = New String() {"", "○"}
        Me.MyToggleList14._ツールチップ内容 = "項目"
        Me.MyToggleList14.Location = New System.Drawing.Point(254, 152)
        Me.MyToggleList14.Name = "MyToggleList14"
        Me.MyToggleList14.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList14.TabIndex = 31
        Me.MyToggleList14.TabStop = False
        Me.MyToggleList14.Tag = "H5_口腔清潔介助_希望,varchar,2"
        '
        'MyToggleList15
        '
        Me.MyToggleList15._ComboSelect表示 = False
        Me.MyToggleList15._ItemList = New String() {"", "○"}
        Me.MyToggleList15._ツールチップ内容 = "項目"
        Me.MyToggleList15.Location = New System.Drawing.Point(254, 128)
        Me.MyToggleList15.Name = "MyToggleList15"
        Me.MyToggleList15.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList15.TabIndex = 27
        Me.MyToggleList15.TabStop = False
        Me.MyToggleList15.Tag = "H4_排便介助_希望,varchar,2"
        '
        'MyToggleList7
        '
        Me.MyToggleList7._ComboSelect表示 = False
        Me.MyToggleList7._ItemList = New String() {"", "○"}
        Me.MyToggleList7._ツールチップ内容 = "項目"
        Me.MyToggleList7.Location = New System.Drawing.Point(254, 105)
        Me.MyToggleList7.Name = "MyToggleList7"
        Me.MyToggleList7.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList7.TabIndex = 23
        Me.MyToggleList7.TabStop = False
        Me.MyToggleList7.Tag = "H3_排尿介助_希望,varchar,2"
        '
        'MyToggleList8
        '
        Me.MyToggleList8._ComboSelect表示 = False
        Me.MyToggleList8._ItemList = New String() {"", "○"}
        Me.MyToggleList8._ツールチップ内容 = "項目"
        Me.MyToggleList8.Location = New System.Drawing.Point(254, 82)
        Me.MyToggleList8.Name = "MyToggleList8"
        Me.MyToggleList8.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList8.TabIndex = 19
        Me.MyToggleList8.TabStop = False
        Me.MyToggleList8.Tag = "H2_移乗移動_希望,varchar,2"
        '
        'MyToggleList9
        '
        Me.MyToggleList9._ComboSelect表示 = False
        Me.MyToggleList9._ItemList = New String() {"", "○"}
        Me.MyToggleList9._ツールチップ内容 = "項目"
        Me.MyToggleList9.Location = New System.Drawing.Point(254, 60)
        Me.MyToggleList9.Name = "MyToggleList9"
        Me.MyToggleList9.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList9.TabIndex = 15
        Me.MyToggleList9.TabStop = False
        Me.MyToggleList9.Tag = "H1_準備後始末_希望,varchar,2"
        '
        'MyToggleList25
        '
        Me.MyToggleList25._ComboSelect表示 = False
        Me.MyToggleList25._ItemList = New String() {"", "○"}
        Me.MyToggleList25._ツールチップ内容 = "項目"
        Me.MyToggleList25.Location = New System.Drawing.Point(194, 175)
        Me.MyToggleList25.Name = "MyToggleList25"
        Me.MyToggleList25.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList25.TabIndex = 34
        Me.MyToggleList25.TabStop = False
        Me.MyToggleList25.Tag = "H6_洗面介助_サービス,varchar,2"
        '
        'MyToggleList26
        '
        Me.MyToggleList26._ComboSelect表示 = False
        Me.MyToggleList26._ItemList = New String() {"", "○"}
        Me.MyToggleList26._ツールチップ内容 = "項目"
        Me.MyToggleList26.Location = New System.Drawing.Point(194, 152)
        Me.MyToggleList26.Name = "MyToggleList26"
        Me.MyToggleList26.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList26.TabIndex = 30
        Me.MyToggleList26.TabStop = False
        Me.MyToggleList26.Tag = "H5_口腔清潔介助_サービス,varchar,2"
        '
        'MyToggleList27
        '
        Me.MyToggleList27._ComboSelect表示 = False
        Me.MyToggleList27._ItemList = New String() {"", "○"}
        Me.MyToggleList27._ツールチップ内容 = "項目"
        Me.MyToggleList27.Location = New System.Drawing.Point(194, 128)
        Me.MyToggleList27.Name = "MyToggleList27"
        Me.MyToggleList27.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList27.TabIndex = 26
        Me.MyToggleList27.TabStop = False
        Me.MyToggleList27.Tag = "H4_排便介助_サービス,varchar,2"
        '
        'MyToggleList28
        '
        Me.MyToggleList28._ComboSelect表示 = False
        Me.MyToggleList28._ItemList = New String() {"", "○"}
        Me.MyToggleList28._ツールチップ内容 = "項目"
        Me.MyToggleList28.Location = New System.Drawing.Point(194, 105)
        Me.MyToggleList28.Name = "MyToggleList28"
        Me.MyToggleList28.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList28.TabIndex = 22
        Me.MyToggleList28.TabStop = False
        Me.MyToggleList28.Tag = "H3_排尿介助_サービス,varchar,2"
        '
        'MyToggleList29
        '
        Me.MyToggleList29._ComboSelect表示 = False
        Me.MyToggleList29._ItemList = New String() {"", "○"}
        Me.MyToggleList29._ツールチップ内容 = "項目"
        Me.MyToggleList29.Location = New System.Drawing.Point(194, 82)
        Me.MyToggleList29.Name = "MyToggleList29"
        Me.MyToggleList29.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList29.TabIndex = 18
        Me.MyToggleList29.TabStop = False
        Me.MyToggleList29.Tag = "H2_移乗移動_サービス,varchar,2"
        '
        'MyToggleList30
        '
        Me.MyToggleList30._ComboSelect表示 = False
        Me.MyToggleList30._ItemList = New String() {"", "○"}
        Me.MyToggleList30._ツールチップ内容 = "項目"
        Me.MyToggleList30.Location = New System.Drawing.Point(194, 60)
        Me.MyToggleList30.Name = "MyToggleList30"
        Me.MyToggleList30.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList30.TabIndex = 14
        Me.MyToggleList30.TabStop = False
        Me.MyToggleList30.Tag = "H1_準備後始末_サービス,varchar,2"
        '
        'MyToggleList31
        '
        Me.MyToggleList31._ComboSelect表示 = False
        Me.MyToggleList31._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList31._ツールチップ内容 = "項目"
        Me.MyToggleList31.Location = New System.Drawing.Point(137, 175)
        Me.MyToggleList31.Name = "MyToggleList31"
        Me.MyToggleList31.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList31.TabIndex = 33
        Me.MyToggleList31.TabStop = False
        Me.MyToggleList31.Tag = "H6_洗面介助_家族,varchar,2"
        '
        'MyToggleList32
        '
        Me.MyToggleList32._ComboSelect表示 = False
        Me.MyToggleList32._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList32._ツールチップ内容 = "項目"
        Me.MyToggleList32.Location = New System.Drawing.Point(137, 152)
        Me.MyToggleList32.Name = "MyToggleList32"
        Me.MyToggleList32.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList32.TabIndex = 29
        Me.MyToggleList32.TabStop = False
        Me.MyToggleList32.Tag = "H5_口腔清潔介助_家族,varchar,2"
        '
        'MyToggleList33
        '
        Me.MyToggleList33._ComboSelect表示 = False
        Me.MyToggleList33._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList33._ツールチップ内容 = "項目"
        Me.MyToggleList33.Location = New System.Drawing.Point(137, 128)
        Me.MyToggleList33.Name = "MyToggleList33"
        Me.MyToggleList33.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList33.TabIndex = 25
        Me.MyToggleList33.TabStop = False
        Me.MyToggleList33.Tag = "H4_排便介助_家族,varchar,2"
        '
        'MyToggleList34
        '
        Me.MyToggleList34._ComboSelect表示 = False
        Me.MyToggleList34._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList34._ツールチップ内容 = "項目"
        Me.MyToggleList34.Location = New System.Drawing.Point(137, 105)
        Me.MyToggleList34.Name = "MyToggleList34"
        Me.MyToggleList34.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList34.TabIndex = 21
        Me.MyToggleList34.TabStop = False
        Me.MyToggleList34.Tag = "H3_排尿介助_家族,varchar,2"
        '
        'MyToggleList35
        '
        Me.MyToggleList35._ComboSelect表示 = False
        Me.MyToggleList35._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList35._ツールチップ内容 = "項目"
        Me.MyToggleList35.Location = New System.Drawing.Point(137, 82)
        Me.MyToggleList35.Name = "MyToggleList35"
        Me.MyToggleList35.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList35.TabIndex = 17
        Me.MyToggleList35.TabStop = False
        Me.MyToggleList35.Tag = "H2_移乗移動_家族,varchar,2"
        '
        'MyToggleList36
        '
        Me.MyToggleList36._ComboSelect表示 = False
        Me.MyToggleList36._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList36._ツールチップ内容 = "項目"
        Me.MyToggleList36.Location = New System.Drawing.Point(137, 60)
        Me.MyToggleList36.Name = "MyToggleList36"
        Me.MyToggleList36.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList36.TabIndex = 13
        Me.MyToggleList36.TabStop = False
        Me.MyToggleList36.Tag = "H1_準備後始末_家族,varchar,2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(191, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 12)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(156, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "援助の状況"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(135, 41)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "家族実施"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(262, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "希望"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(317, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 36)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 132)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(77, 12)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "４）排便介助"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 110)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "３）排尿介助"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 66)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(101, 12)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "１）準備・後始末"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(101, 12)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "２）移乗移動介助"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(6, 156)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(101, 12)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "５）口腔清潔介助"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 179)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(77, 12)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = "６）洗面介助"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(7, 5)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(173, 12)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "6-②生活機能（食事・排泄等）"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton23)
        Me.GroupBox1.Controls.Add(Me.RadioButton27)
        Me.GroupBox1.Controls.Add(Me.RadioButton28)
        Me.GroupBox1.Controls.Add(Me.RadioButton29)
        Me.GroupBox1.Controls.Add(Me.lbl2_1)
        Me.GroupBox1.Controls.Add(Me.lbl2_2)
        Me.GroupBox1.Controls.Add(Me.lbl2_12)
        Me.GroupBox1.Controls.Add(Me.lbl2_11)
        Me.GroupBox1.Controls.Add(Me.lbl2_8)
        Me.GroupBox1.Controls.Add(Me.lbl2_9)
        Me.GroupBox1.Controls.Add(Me.lbl2_10)
        Me.GroupBox1.Controls.Add(Me.lbl2_7)
        Me.GroupBox1.Controls.Add(Me.lbl2_4)
        Me.GroupBox1.Controls.Add(Me.lbl2_5)
        Me.GroupBox1.Controls.Add(Me.lbl2_6)
        Me.GroupBox1.Controls.Add(Me.lbl2_3)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(3, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(327, 765)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.ForeColor = System.Drawing.Color.Black
        Me.RadioButton23.Location = New System.Drawing.Point(251, 551)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton23.TabIndex = 50
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "N2_13_飲水,varchar,1,4"
        Me.RadioButton23.Text = "4.全介助"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton27.Location = New System.Drawing.Point(162, 551)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton27.TabIndex = 49
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "N2_13_飲水,varchar,1,3"
        Me.RadioButton27.Text = "3.一部介助"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.ForeColor = System.Drawing.Color.Black
        Me.RadioButton28.Location = New System.Drawing.Point(77, 551)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton28.TabIndex = 48
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "N2_13_飲水,varchar,1,2"
        Me.RadioButton28.Text = "2.見守り等"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.ForeColor = System.Drawing.Color.Black
        Me.RadioButton29.Location = New System.Drawing.Point(12, 551)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton29.TabIndex = 47
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "N2_13_飲水,varchar,1,1"
        Me.RadioButton29.Text = "1.自立"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'lbl2_1
        '
        Me.lbl2_1.AutoSize = True
        Me.lbl2_1.Location = New System.Drawing.Point(49, 45)
        Me.lbl2_1.Name = "lbl2_1"
        Me.lbl2_1.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_1.TabIndex = 46
        Me.lbl2_1.Text = "："
        '
        'lbl2_2
        '
        Me.lbl2_2.AutoSize = True
        Me.lbl2_2.Location = New System.Drawing.Point(50, 88)
        Me.lbl2_2.Name = "lbl2_2"
        Me.lbl2_2.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_2.TabIndex = 45
        Me.lbl2_2.Text = "："
        '
        'lbl2_12
        '
        Me.lbl2_12.AutoSize = True
        Me.lbl2_12.Location = New System.Drawing.Point(50, 508)
        Me.lbl2_12.Name = "lbl2_12"
        Me.lbl2_12.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_12.TabIndex = 42
        Me.lbl2_12.Text = "："
        '
        'lbl2_11
        '
        Me.lbl2_11.AutoSize = True
        Me.lbl2_11.Location = New System.Drawing.Point(50, 465)
        Me.lbl2_11.Name = "lbl2_11"
        Me.lbl2_11.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_11.TabIndex = 41
        Me.lbl2_11.Text = "："
        '
        'lbl2_8
        '
        Me.lbl2_8.AutoSize = True
        Me.lbl2_8.Location = New System.Drawing.Point(50, 332)
        Me.lbl2_8.Name = "lbl2_8"
        Me.lbl2_8.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_8.TabIndex = 40
        Me.lbl2_8.Text = "："
        '
        'lbl2_9
        '
        Me.lbl2_9.AutoSize = True
        Me.lbl2_9.Location = New System.Drawing.Point(50, 379)
        Me.lbl2_9.Name = "lbl2_9"
        Me.lbl2_9.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_9.TabIndex = 39
        Me.lbl2_9.Text = "："
        '
        'lbl2_10
        '
        Me.lbl2_10.AutoSize = True
        Me.lbl2_10.Location = New System.Drawing.Point(50, 428)
        Me.lbl2_10.Name = "lbl2_10"
        Me.lbl2_10.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_10.TabIndex = 38
        Me.lbl2_10.Text = "："
        '
        'lbl2_7
        '
        Me.lbl2_7.AutoSize = True
        Me.lbl2_7.Location = New System.Drawing.Point(50, 294)
        Me.lbl2_7.Name = "lbl2_7"
        Me.lbl2_7.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_7.TabIndex = 37
        Me.lbl2_7.Text = "："
        '
        'lbl2_4
        '
        Me.lbl2_4.AutoSize = True
        Me.lbl2_4.Location = New System.Drawing.Point(49, 168)
        Me.lbl2_4.Name = "lbl2_4"
        Me.lbl2_4.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_4.TabIndex = 36
        Me.lbl2_4.Text = "："
        '
        'lbl2_5
        '
        Me.lbl2_5.AutoSize = True
        Me.lbl2_5.Location = New System.Drawing.Point(50, 211)
        Me.lbl2_5.Name = "lbl2_5"
        Me.lbl2_5.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_5.TabIndex = 35
        Me.lbl2_5.Text = "："
        '
        'lbl2_6
        '
        Me.lbl2_6.AutoSize = True
        Me.lbl2_6.Location = New System.Drawing.Point(49, 254)
        Me.lbl2_6.Name = "lbl2_6"
        Me.lbl2_6.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_6.TabIndex = 34
        Me.lbl2_6.Text = "："
        '
        'lbl2_3
        '
        Me.lbl2_3.AutoSize = True
        Me.lbl2_3.Location = New System.Drawing.Point(49, 127)
        Me.lbl2_3.Name = "lbl2_3"
        Me.lbl2_3.Size = New System.Drawing.Size(17, 12)
        Me.lbl2_3.TabIndex = 33
        Me.lbl2_3.Text = "："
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 254)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "："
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
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.Location = New System.Drawing.Point(11, 532)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(113, 12)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "2-13　飲水について"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(11, 488)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(89, 12)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "2-12　外出頻度"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(11, 449)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(125, 12)
        Me.Label37.TabIndex = 14
        Me.Label37.Text = "2-11　ズボン等の着脱"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(11, 405)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(101, 12)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "2-10　上衣の着脱"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(11, 356)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "2-9 　整髪"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(11, 314)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 12)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "2-8 　洗顔"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 274)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 12)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "2-7 　口腔清潔"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(11, 232)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "2-6 　排便"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "2-5 　排尿"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 149)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 12)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "2-4 　食事摂取"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "2-3 　えん下"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "2-2 　移動"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 590)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(313, 156)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "特記事項"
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
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "2-1 　移乗"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Panel25)
        Me.GroupBox15.Controls.Add(Me.Label7)
        Me.GroupBox15.Controls.Add(Me.Panel45)
        Me.GroupBox15.Controls.Add(Me.Panel24)
        Me.GroupBox15.Controls.Add(Me.Panel42)
        Me.GroupBox15.Controls.Add(Me.Label21)
        Me.GroupBox15.Controls.Add(Me.Label19)
        Me.GroupBox15.Controls.Add(Me.Label17)
        Me.GroupBox15.Controls.Add(Me.Label12)
        Me.GroupBox15.Controls.Add(Me.Panel23)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 905)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(325, 303)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "その他の食事の現状"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.RadioButton10)
        Me.Panel25.Controls.Add(Me.RadioButton9)
        Me.Panel25.Controls.Add(Me.RadioButton8)
        Me.Panel25.Controls.Add(Me.RadioButton7)
        Me.Panel25.Controls.Add(Me.RadioButton6)
        Me.Panel25.Controls.Add(Me.TextBox11)
        Me.Panel25.Controls.Add(Me.TextBox10)
        Me.Panel25.Controls.Add(Me.Label11)
        Me.Panel25.Controls.Add(Me.Label10)
        Me.Panel25.Controls.Add(Me.TextBox9)
        Me.Panel25.Location = New System.Drawing.Point(21, 222)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(289, 68)
        Me.Panel25.TabIndex = 9
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(3, 45)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton10.TabIndex = 14
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "食事の内容,varchar,20,その他"
        Me.RadioButton10.Text = "その他"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(146, 23)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton9.TabIndex = 13
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "食事の内容,varchar,20,抗潰瘍食"
        Me.RadioButton9.Text = "抗潰瘍食"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(3, 25)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton8.TabIndex = 12
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "食事の内容,varchar,20,高血圧食"
        Me.RadioButton8.Text = "高血圧食"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(146, 4)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton7.TabIndex = 11
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "食事の内容,varchar,20,糖尿食"
        Me.RadioButton7.Text = "糖尿食"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(3, 4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton6.TabIndex = 10
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "食事の内容,varchar,20,一般食"
        Me.RadioButton6.Text = "一般食"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(87, 22)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(36, 19)
        Me.TextBox11.TabIndex = 5
        Me.TextBox11.Tag = "食事の内容_グラム,varchar,5"
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(211, 1)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(36, 19)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Tag = "食事の内容_キロカロリー,varchar,5"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(250, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Kｶﾛﾘｰ"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(123, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "ｇ"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox9.Location = New System.Drawing.Point(72, 44)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(129, 19)
        Me.TextBox9.TabIndex = 9
        Me.TextBox9.Tag = "食事の内容_その他_内容,varchar,20"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "→"
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel45.Controls.Add(Me.RadioButton35)
        Me.Panel45.Controls.Add(Me.RadioButton36)
        Me.Panel45.Controls.Add(Me.RadioButton37)
        Me.Panel45.Location = New System.Drawing.Point(96, 150)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(214, 43)
        Me.Panel45.TabIndex = 6
        '
        'RadioButton35
        '
        Me.RadioButton35.AutoSize = True
        Me.RadioButton35.Location = New System.Drawing.Point(7, 20)
        Me.RadioButton35.Name = "RadioButton35"
        Me.RadioButton35.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton35.TabIndex = 2
        Me.RadioButton35.TabStop = True
        Me.RadioButton35.Tag = "咀嚼の状況_内容,varchar,16,とても噛みにくい"
        Me.RadioButton35.Text = "とても噛みにくい"
        Me.RadioButton35.UseVisualStyleBackColor = True
        '
        'RadioButton36
        '
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(96, 2)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton36.TabIndex = 1
        Me.RadioButton36.TabStop = True
        Me.RadioButton36.Tag = "咀嚼の状況_内容,varchar,16,時々噛みにくい"
        Me.RadioButton36.Text = "時々噛みにくい"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton37.TabIndex = 0
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "咀嚼の状況_内容,varchar,16,噛みにくい"
        Me.RadioButton37.Text = "噛みにくい"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel24.Controls.Add(Me.RadioButton33)
        Me.Panel24.Controls.Add(Me.RadioButton34)
        Me.Panel24.Location = New System.Drawing.Point(127, 121)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(183, 22)
        Me.Panel24.TabIndex = 5
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(110, 1)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton33.TabIndex = 1
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "咀嚼の状況,varchar,20,問題あり"
        Me.RadioButton33.Text = "問題あり"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(24, 1)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton34.TabIndex = 0
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "咀嚼の状況,varchar,20,問題なし"
        Me.RadioButton34.Text = "問題なし"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel42.Controls.Add(Me.RadioButton31)
        Me.Panel42.Controls.Add(Me.RadioButton32)
        Me.Panel42.Location = New System.Drawing.Point(127, 94)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(183, 22)
        Me.Panel42.TabIndex = 3
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(110, 2)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton31.TabIndex = 1
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "食堂までの段差,varchar,20,なし"
        Me.RadioButton31.Text = "なし"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(24, 2)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton32.TabIndex = 0
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "食堂までの段差,varchar,20,あり"
        Me.RadioButton32.Text = "あり"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 207)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 12)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "エ．食事の内容"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 124)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 12)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "ウ．咀嚼の状況"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 12)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "イ．食堂までの段差"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "ア．食事場所"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel23.Controls.Add(Me.RadioButton5)
        Me.Panel23.Controls.Add(Me.RadioButton4)
        Me.Panel23.Controls.Add(Me.RadioButton3)
        Me.Panel23.Controls.Add(Me.RadioButton2)
        Me.Panel23.Controls.Add(Me.RadioButton1)
        Me.Panel23.Controls.Add(Me.TextBox8)
        Me.Panel23.Location = New System.Drawing.Point(86, 20)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(224, 72)
        Me.Panel23.TabIndex = 1
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(11, 44)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton5.TabIndex = 10
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "食事場所,varchar,20,その他"
        Me.RadioButton5.Text = "その他"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(77, 23)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton4.TabIndex = 9
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "食事場所,varchar,20,その他居室内"
        Me.RadioButton4.Text = "その他居室内"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(11, 23)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton3.TabIndex = 8
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "食事場所,varchar,20,布団上"
        Me.RadioButton3.Text = "布団上"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(76, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton2.TabIndex = 7
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "食事場所,varchar,20,居室ベッド上"
        Me.RadioButton2.Text = "居室ベッド上"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(11, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "食事場所,varchar,20,食堂"
        Me.RadioButton1.Text = "食堂"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox8.Location = New System.Drawing.Point(76, 43)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(130, 19)
        Me.TextBox8.TabIndex = 5
        Me.TextBox8.Tag = "食事場所_その他_内容,varchar,20"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox8)
        Me.GroupBox4.Controls.Add(Me.GroupBox14)
        Me.GroupBox4.Location = New System.Drawing.Point(706, 278)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(228, 138)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "副　食"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox11)
        Me.GroupBox8.Controls.Add(Me.CheckBox12)
        Me.GroupBox8.Controls.Add(Me.CheckBox13)
        Me.GroupBox8.Controls.Add(Me.TextBox6)
        Me.GroupBox8.Controls.Add(Me.CheckBox14)
        Me.GroupBox8.Location = New System.Drawing.Point(118, 21)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(103, 108)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "計　画"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(13, 18)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox11.TabIndex = 0
        Me.CheckBox11.Tag = "副食_計画_普通食,varchar,1"
        Me.CheckBox11.Text = "普通食"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(13, 50)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox12.TabIndex = 2
        Me.CheckBox12.Tag = "副食_計画_ミキサー食,varchar,1"
        Me.CheckBox12.Text = "ミキサー食"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(13, 34)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox13.TabIndex = 1
        Me.CheckBox13.Tag = "副食_計画_刻み食,varchar,1"
        Me.CheckBox13.Text = "刻み食"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(12, 82)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(68, 19)
        Me.TextBox6.TabIndex = 4
        Me.TextBox6.Tag = "副食_計画_その他_内容,varchar,10"
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(13, 66)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox14.TabIndex = 3
        Me.CheckBox14.Tag = "副食_計画_その他,varchar,1"
        Me.CheckBox14.Text = "その他"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.CheckBox16)
        Me.GroupBox14.Controls.Add(Me.CheckBox18)
        Me.GroupBox14.Controls.Add(Me.CheckBox19)
        Me.GroupBox14.Controls.Add(Me.TextBox7)
        Me.GroupBox14.Controls.Add(Me.CheckBox17)
        Me.GroupBox14.Location = New System.Drawing.Point(9, 21)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(103, 108)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "現　状"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(13, 18)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox16.TabIndex = 0
        Me.CheckBox16.Tag = "副食_現状_普通食,varchar,1"
        Me.CheckBox16.Text = "普通食"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(13, 50)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox18.TabIndex = 2
        Me.CheckBox18.Tag = "副食_現状_ミキサー食,varchar,1"
        Me.CheckBox18.Text = "ミキサー食"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(13, 34)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox19.TabIndex = 1
        Me.CheckBox19.Tag = "副食_現状_刻み食,varchar,1"
        Me.CheckBox19.Text = "刻み食"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(12, 82)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(68, 19)
        Me.TextBox7.TabIndex = 4
        Me.TextBox7.Tag = "副食_現状_その他_内容,varchar,10"
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(13, 66)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox17.TabIndex = 3
        Me.CheckBox17.Tag = "副食_現状_その他,varchar,1"
        Me.CheckBox17.Text = "その他"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.GroupBox12)
        Me.GroupBox9.Location = New System.Drawing.Point(706, 422)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(228, 96)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "摂取介助"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton41)
        Me.GroupBox10.Controls.Add(Me.RadioButton42)
        Me.GroupBox10.Location = New System.Drawing.Point(118, 24)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(103, 62)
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
        Me.RadioButton41.Tag = "摂食介助_計画,varchar,20,見守り必要"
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
        Me.RadioButton42.Tag = "摂食介助_計画,varchar,20,介助必要"
        Me.RadioButton42.Text = "介助必要"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton43)
        Me.GroupBox12.Controls.Add(Me.RadioButton44)
        Me.GroupBox12.Location = New System.Drawing.Point(9, 24)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(103, 62)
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
        Me.RadioButton43.Tag = "摂食介助_現状,varchar,20,見守りのみ"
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
        Me.RadioButton44.Tag = "摂食介助_現状,varchar,20,介助あり"
        Me.RadioButton44.Text = "介助あり"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox1)
        Me.GroupBox11.Location = New System.Drawing.Point(336, 177)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(281, 250)
        Me.GroupBox11.TabIndex = 3
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "特記、解決すべき課題など"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(12, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(254, 226)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "特記_食事,varchar,720"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox3)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Location = New System.Drawing.Point(706, 117)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(228, 155)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "主　食"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.CheckBox7)
        Me.GroupBox3.Controls.Add(Me.CheckBox8)
        Me.GroupBox3.Controls.Add(Me.CheckBox9)
        Me.GroupBox3.Controls.Add(Me.CheckBox10)
        Me.GroupBox3.Location = New System.Drawing.Point(118, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(103, 125)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "計　画"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(12, 100)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(68, 19)
        Me.TextBox5.TabIndex = 5
        Me.TextBox5.Tag = "主食_計画_その他_内容,varchar,10"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(13, 18)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Tag = "主食_計画_普通食,varchar,1"
        Me.CheckBox6.Text = "普通食"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(13, 82)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox7.TabIndex = 4
        Me.CheckBox7.Tag = "主食_計画_その他,varchar,1"
        Me.CheckBox7.Text = "その他"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(13, 66)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox8.TabIndex = 3
        Me.CheckBox8.Tag = "主食_計画_経管栄養,varchar,1"
        Me.CheckBox8.Text = "経管栄養"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(13, 34)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox9.TabIndex = 1
        Me.CheckBox9.Tag = "主食_計画_粥食,varchar,1"
        Me.CheckBox9.Text = "粥食"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(13, 50)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox10.TabIndex = 2
        Me.CheckBox10.Tag = "主食_計画_経口栄養,varchar,1"
        Me.CheckBox10.Text = "経口栄養"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox4)
        Me.GroupBox7.Controls.Add(Me.CheckBox1)
        Me.GroupBox7.Controls.Add(Me.CheckBox4)
        Me.GroupBox7.Controls.Add(Me.CheckBox5)
        Me.GroupBox7.Controls.Add(Me.CheckBox2)
        Me.GroupBox7.Controls.Add(Me.CheckBox3)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 21)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(103, 125)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "現　状"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(12, 100)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(68, 19)
        Me.TextBox4.TabIndex = 5
        Me.TextBox4.Tag = "主食_現状_その他_内容,varchar,10"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(13, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Tag = "主食_現状_普通食,varchar,1"
        Me.CheckBox1.Text = "普通食"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(13, 82)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Tag = "主食_現状_その他,varchar,1"
        Me.CheckBox4.Text = "その他"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(13, 66)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox5.TabIndex = 3
        Me.CheckBox5.Tag = "主食_現状_経管栄養,varchar,1"
        Me.CheckBox5.Text = "経管栄養"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(13, 34)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Tag = "主食_現状_粥食,varchar,1"
        Me.CheckBox2.Text = "粥食"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(13, 50)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Tag = "主食_現状_経口栄養,varchar,1"
        Me.CheckBox3.Text = "経口栄養"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.MyToggleList22)
        Me.GroupBox5.Controls.Add(Me.MyToggleList23)
        Me.GroupBox5.Controls.Add(Me.MyToggleList24)
        Me.GroupBox5.Controls.Add(Me.MyToggleList16)
        Me.GroupBox5.Controls.Add(Me.MyToggleList17)
        Me.GroupBox5.Controls.Add(Me.MyToggleList18)
        Me.GroupBox5.Controls.Add(Me.MyToggleList10)
        Me.GroupBox5.Controls.Add(Me.MyToggleList11)
        Me.GroupBox5.Controls.Add(Me.MyToggleList12)
        Me.GroupBox5.Controls.Add(Me.MyToggleList4)
        Me.GroupBox5.Controls.Add(Me.MyToggleList2)
        Me.GroupBox5.Controls.Add(Me.MyToggleList1)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Location = New System.Drawing.Point(336, 28)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(364, 140)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "食事"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(101, 12)
        Me.Label48.TabIndex = 24
        Me.Label48.Text = "6-②2-1～2-4関係"
        '
        'MyToggleList22
        '
        Me.MyToggleList22._ComboSelect表示 = False
        Me.MyToggleList22._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList22._ツールチップ内容 = "項目"
        Me.MyToggleList22.Location = New System.Drawing.Point(306, 102)
        Me.MyToggleList22.Name = "MyToggleList22"
        Me.MyToggleList22.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList22.TabIndex = 23
        Me.MyToggleList22.TabStop = False
        Me.MyToggleList22.Tag = "S3_摂食介助_要援助,varchar,2"
        '
        'MyToggleList23
        '
        Me.MyToggleList23._ComboSelect表示 = False
        Me.MyToggleList23._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList23._ツールチップ内容 = "項目"
        Me.MyToggleList23.Location = New System.Drawing.Point(306, 79)
        Me.MyToggleList23.Name = "MyToggleList23"
        Me.MyToggleList23.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList23.TabIndex = 19
        Me.MyToggleList23.TabStop = False
        Me.MyToggleList23.Tag = "S2_移動介助_要援助,varchar,2"
        '
        'MyToggleList24
        '
        Me.MyToggleList24._ComboSelect表示 = False
        Me.MyToggleList24._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList24._ツールチップ内容 = "項目"
        Me.MyToggleList24.Location = New System.Drawing.Point(306, 57)
        Me.MyToggleList24.Name = "MyToggleList24"
        Me.MyToggleList24.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList24.TabIndex = 15
        Me.MyToggleList24.TabStop = False
        Me.MyToggleList24.Tag = "S1_移乗介助_要援助,varchar,2"
        '
        'MyToggleList16
        '
        Me.MyToggleList16._ComboSelect表示 = False
        Me.MyToggleList16._ItemList = New String() {"", "○"}
        Me.MyToggleList16._ツールチップ内容 = "項目"
        Me.MyToggleList16.Location = New System.Drawing.Point(247, 102)
        Me.MyToggleList16.Name = "MyToggleList16"
        Me.MyToggleList16.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList16.TabIndex = 22
        Me.MyToggleList16.TabStop = False
        Me.MyToggleList16.Tag = "S3_摂食介助_希望,varchar,2"
        '
        'MyToggleList17
        '
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17._ツールチップ内容 = "項目"
        Me.MyToggleList17.Location = New System.Drawing.Point(247, 79)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.TabIndex = 18
        Me.MyToggleList17.TabStop = False
        Me.MyToggleList17.Tag = "S2_移動介助_希望,varchar,2"
        '
        'MyToggleList18
        '
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18._ツールチップ内容 = "項目"
        Me.MyToggleList18.Location = New System.Drawing.Point(247, 57)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.TabIndex = 14
        Me.MyToggleList18.TabStop = False
        Me.MyToggleList18.Tag = "S1_移乗介助_希望,varchar,2"
        '
        'MyToggleList10
        '
        Me.MyToggleList10._ComboSelect表示 = False
        Me.MyToggleList10._ItemList = New String() {"", "○"}
        Me.MyToggleList10._ツールチップ内容 = "項目"
        Me.MyToggleList10.Location = New System.Drawing.Point(185, 102)
        Me.MyToggleList10.Name = "MyToggleList10"
        Me.MyToggleList10.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList10.TabIndex = 21
        Me.MyToggleList10.TabStop = False
        Me.MyToggleList10.Tag = "S3_摂食介助_サービス,varchar,2"
        '
        'MyToggleList11
        '
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11._ツールチップ内容 = "項目"
        Me.MyToggleList11.Location = New System.Drawing.Point(185, 79)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.TabIndex = 17
        Me.MyToggleList11.TabStop = False
        Me.MyToggleList11.Tag = "S2_移動介助_サービス,varchar,2"
        '
        'MyToggleList12
        '
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12._ツールチップ内容 = "項目"
        Me.MyToggleList12.Location = New System.Drawing.Point(185, 57)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.TabIndex = 13
        Me.MyToggleList12.TabStop = False
        Me.MyToggleList12.Tag = "S1_移乗介助_サービス,varchar,2"
        '
        'MyToggleList4
        '
        Me.MyToggleList4._ComboSelect表示 = False
        Me.MyToggleList4._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList4._ツールチップ内容 = "項目"
        Me.MyToggleList4.Location = New System.Drawing.Point(128, 102)
        Me.MyToggleList4.Name = "MyToggleList4"
        Me.MyToggleList4.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList4.TabIndex = 20
        Me.MyToggleList4.TabStop = False
        Me.MyToggleList4.Tag = "S3_摂食介助_家族,varchar,2"
        '
        'MyToggleList2
        '
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList2._ツールチップ内容 = "項目"
        Me.MyToggleList2.Location = New System.Drawing.Point(128, 79)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.TabIndex = 16
        Me.MyToggleList2.TabStop = False
        Me.MyToggleList2.Tag = "S2_移動介助_家族,varchar,2"
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1._ツールチップ内容 = "項目"
        Me.MyToggleList1.Location = New System.Drawing.Point(128, 57)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.TabIndex = 12
        Me.MyToggleList1.TabStop = False
        Me.MyToggleList1.Tag = "S1_移乗介助_家族,varchar,2"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(7, 106)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 12)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "３）摂取介助"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 60)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(77, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "１）移乗介助"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 82)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(77, 12)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２）移動介助"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(181, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(146, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "援助の状況"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(122, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "家族実施"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(252, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "希望"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(306, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 24)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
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
        'fガイドラインN0602_生活機能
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
        Me.Name = "fガイドラインN0602_生活機能"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
