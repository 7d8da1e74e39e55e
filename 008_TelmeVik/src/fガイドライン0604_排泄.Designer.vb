<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドライン0604_排泄
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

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
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.RadioButton47 = New System.Windows.Forms.RadioButton
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.RadioButton50 = New System.Windows.Forms.RadioButton
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.RadioButton45 = New System.Windows.Forms.RadioButton
        Me.RadioButton46 = New System.Windows.Forms.RadioButton
        Me.RadioButton49 = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.MyToggleList19 = New TelmeVik.MyToggleList
        Me.MyToggleList20 = New TelmeVik.MyToggleList
        Me.MyToggleList21 = New TelmeVik.MyToggleList
        Me.MyToggleList22 = New TelmeVik.MyToggleList
        Me.MyToggleList23 = New TelmeVik.MyToggleList
        Me.MyToggleList24 = New TelmeVik.MyToggleList
        Me.MyToggleList13 = New TelmeVik.MyToggleList
        Me.MyToggleList14 = New TelmeVik.MyToggleList
        Me.MyToggleList15 = New TelmeVik.MyToggleList
        Me.MyToggleList16 = New TelmeVik.MyToggleList
        Me.MyToggleList17 = New TelmeVik.MyToggleList
        Me.MyToggleList18 = New TelmeVik.MyToggleList
        Me.MyToggleList7 = New TelmeVik.MyToggleList
        Me.MyToggleList8 = New TelmeVik.MyToggleList
        Me.MyToggleList9 = New TelmeVik.MyToggleList
        Me.MyToggleList10 = New TelmeVik.MyToggleList
        Me.MyToggleList11 = New TelmeVik.MyToggleList
        Me.MyToggleList12 = New TelmeVik.MyToggleList
        Me.MyToggleList5 = New TelmeVik.MyToggleList
        Me.MyToggleList6 = New TelmeVik.MyToggleList
        Me.MyToggleList3 = New TelmeVik.MyToggleList
        Me.MyToggleList4 = New TelmeVik.MyToggleList
        Me.MyToggleList2 = New TelmeVik.MyToggleList
        Me.MyToggleList1 = New TelmeVik.MyToggleList
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl4_6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl4_5 = New System.Windows.Forms.Label
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 467)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox16)
        Me.GroupBox9.Controls.Add(Me.GroupBox15)
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.GroupBox12)
        Me.GroupBox9.Location = New System.Drawing.Point(684, 219)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(228, 236)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "排便介助"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox11)
        Me.GroupBox16.Controls.Add(Me.CheckBox12)
        Me.GroupBox16.Controls.Add(Me.CheckBox13)
        Me.GroupBox16.Controls.Add(Me.CheckBox14)
        Me.GroupBox16.Controls.Add(Me.CheckBox15)
        Me.GroupBox16.Controls.Add(Me.CheckBox16)
        Me.GroupBox16.Controls.Add(Me.CheckBox18)
        Me.GroupBox16.Location = New System.Drawing.Point(117, 86)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(104, 142)
        Me.GroupBox16.TabIndex = 3
        Me.GroupBox16.TabStop = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox11.TabIndex = 0
        Me.CheckBox11.Tag = "chk_排便介助_計画_0"
        Me.CheckBox11.Text = "トイレ"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(6, 98)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox12.TabIndex = 5
        Me.CheckBox12.Tag = "chk_排便介助_計画_5"
        Me.CheckBox12.Text = "浣腸"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(6, 82)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox13.TabIndex = 4
        Me.CheckBox13.Tag = "chk_排便介助_計画_4"
        Me.CheckBox13.Text = "摘便"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(6, 114)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox14.TabIndex = 6
        Me.CheckBox14.Tag = "chk_排便介助_計画_6"
        Me.CheckBox14.Text = "人工肛門"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(6, 66)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox15.TabIndex = 3
        Me.CheckBox15.Tag = "chk_排便介助_計画_3"
        Me.CheckBox15.Text = "おむつ"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(6, 34)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox16.TabIndex = 1
        Me.CheckBox16.Tag = "chk_排便介助_計画_1"
        Me.CheckBox16.Text = "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(6, 50)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox18.TabIndex = 2
        Me.CheckBox18.Tag = "chk_排便介助_計画_2"
        Me.CheckBox18.Text = "差し込み便器"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.CheckBox24)
        Me.GroupBox15.Controls.Add(Me.CheckBox17)
        Me.GroupBox15.Controls.Add(Me.CheckBox25)
        Me.GroupBox15.Controls.Add(Me.CheckBox19)
        Me.GroupBox15.Controls.Add(Me.CheckBox26)
        Me.GroupBox15.Controls.Add(Me.CheckBox27)
        Me.GroupBox15.Controls.Add(Me.CheckBox28)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 86)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(104, 142)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(6, 18)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox24.TabIndex = 0
        Me.CheckBox24.Tag = "chk_排便介助_現状_0"
        Me.CheckBox24.Text = "トイレ"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(6, 98)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox17.TabIndex = 5
        Me.CheckBox17.Tag = "chk_排便介助_現状_5"
        Me.CheckBox17.Text = "浣腸"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(6, 82)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox25.TabIndex = 4
        Me.CheckBox25.Tag = "chk_排便介助_現状_4"
        Me.CheckBox25.Text = "摘便"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(6, 114)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox19.TabIndex = 6
        Me.CheckBox19.Tag = "chk_排便介助_現状_6"
        Me.CheckBox19.Text = "人工肛門"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Location = New System.Drawing.Point(6, 66)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox26.TabIndex = 3
        Me.CheckBox26.Tag = "chk_排便介助_現状_3"
        Me.CheckBox26.Text = "おむつ"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(6, 34)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox27.TabIndex = 1
        Me.CheckBox27.Tag = "chk_排便介助_現状_1"
        Me.CheckBox27.Text = "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(6, 50)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox28.TabIndex = 2
        Me.CheckBox28.Tag = "chk_排便介助_現状_2"
        Me.CheckBox28.Text = "差し込み便器"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton41)
        Me.GroupBox10.Controls.Add(Me.RadioButton42)
        Me.GroupBox10.Location = New System.Drawing.Point(117, 24)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(104, 62)
        Me.GroupBox10.TabIndex = 2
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
        Me.RadioButton41.Tag = "op_排便介助_計画,varchar,15,見守り必要"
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
        Me.RadioButton42.Tag = "op_排便介助_計画,varchar,15,介助必要"
        Me.RadioButton42.Text = "介助必要"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton43)
        Me.GroupBox12.Controls.Add(Me.RadioButton44)
        Me.GroupBox12.Location = New System.Drawing.Point(7, 24)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(104, 62)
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
        Me.RadioButton43.Tag = "op_排便介助_現状,varchar,15,見守りのみ"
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
        Me.RadioButton44.Tag = "op_排便介助_現状,varchar,15,介助有り"
        Me.RadioButton44.Text = "介助有り"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(286, 301)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(295, 119)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "特記事項"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(10, 16)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(275, 90)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "排泄_特記事項,varchar,308"
        Me.TextBox4.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５" & _
            "６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３" & _
            "４５６７８９０"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel27)
        Me.GroupBox11.Controls.Add(Me.Panel42)
        Me.GroupBox11.Controls.Add(Me.Label19)
        Me.GroupBox11.Controls.Add(Me.Label17)
        Me.GroupBox11.Location = New System.Drawing.Point(286, 219)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(378, 76)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "その他排泄の状況"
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
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel42.Controls.Add(Me.RadioButton45)
        Me.Panel42.Controls.Add(Me.RadioButton46)
        Me.Panel42.Controls.Add(Me.RadioButton49)
        Me.Panel42.Location = New System.Drawing.Point(79, 18)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(275, 22)
        Me.Panel42.TabIndex = 1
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
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "イ．便意"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "ア．尿意"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox13)
        Me.GroupBox6.Controls.Add(Me.GroupBox2)
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Location = New System.Drawing.Point(684, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(228, 210)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "排尿介助"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBox6)
        Me.GroupBox13.Controls.Add(Me.CheckBox7)
        Me.GroupBox13.Controls.Add(Me.CheckBox8)
        Me.GroupBox13.Controls.Add(Me.CheckBox9)
        Me.GroupBox13.Controls.Add(Me.CheckBox10)
        Me.GroupBox13.Location = New System.Drawing.Point(117, 83)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(102, 100)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(6, 13)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Tag = "chk_排尿介助_計画_0"
        Me.CheckBox6.Text = "トイレ"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(6, 77)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox7.TabIndex = 4
        Me.CheckBox7.Tag = "chk_排尿介助_計画_4"
        Me.CheckBox7.Text = "おむつ"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(6, 61)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox8.TabIndex = 3
        Me.CheckBox8.Tag = "chk_排尿介助_計画_3"
        Me.CheckBox8.Text = "導尿"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(6, 29)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox9.TabIndex = 1
        Me.CheckBox9.Tag = "chk_排尿介助_計画_1"
        Me.CheckBox9.Text = "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox10.TabIndex = 2
        Me.CheckBox10.Tag = "chk_排尿介助_計画_2"
        Me.CheckBox10.Text = "尿収器"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 83)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(105, 100)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(6, 13)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Tag = "chk_排尿介助_現状_0"
        Me.CheckBox1.Text = "トイレ"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(6, 77)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Tag = "chk_排尿介助_現状_4"
        Me.CheckBox4.Text = "おむつ"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(6, 61)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox5.TabIndex = 3
        Me.CheckBox5.Tag = "chk_排尿介助_現状_3"
        Me.CheckBox5.Text = "導尿"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(6, 29)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Tag = "chk_排尿介助_現状_1"
        Me.CheckBox2.Text = "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Tag = "chk_排尿介助_現状_2"
        Me.CheckBox3.Text = "尿収器"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton39)
        Me.GroupBox8.Controls.Add(Me.RadioButton40)
        Me.GroupBox8.Location = New System.Drawing.Point(117, 21)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(102, 62)
        Me.GroupBox8.TabIndex = 2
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
        Me.RadioButton39.Tag = "op_排尿介助_計画,varchar,15,見守り必要"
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
        Me.RadioButton40.Tag = "op_排尿介助_計画,varchar,15,介助必要"
        Me.RadioButton40.Text = "介助必要"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton38)
        Me.GroupBox7.Controls.Add(Me.RadioButton37)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(104, 62)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "現　状"
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "op_排尿介助_現状,varchar,15,見守りのみ"
        Me.RadioButton38.Text = "見守りのみ"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton37.TabIndex = 1
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "op_排尿介助_現状,varchar,15,介助有り"
        Me.RadioButton37.Text = "介助有り"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MyToggleList19)
        Me.GroupBox5.Controls.Add(Me.MyToggleList20)
        Me.GroupBox5.Controls.Add(Me.MyToggleList21)
        Me.GroupBox5.Controls.Add(Me.MyToggleList22)
        Me.GroupBox5.Controls.Add(Me.MyToggleList23)
        Me.GroupBox5.Controls.Add(Me.MyToggleList24)
        Me.GroupBox5.Controls.Add(Me.MyToggleList13)
        Me.GroupBox5.Controls.Add(Me.MyToggleList14)
        Me.GroupBox5.Controls.Add(Me.MyToggleList15)
        Me.GroupBox5.Controls.Add(Me.MyToggleList16)
        Me.GroupBox5.Controls.Add(Me.MyToggleList17)
        Me.GroupBox5.Controls.Add(Me.MyToggleList18)
        Me.GroupBox5.Controls.Add(Me.MyToggleList7)
        Me.GroupBox5.Controls.Add(Me.MyToggleList8)
        Me.GroupBox5.Controls.Add(Me.MyToggleList9)
        Me.GroupBox5.Controls.Add(Me.MyToggleList10)
        Me.GroupBox5.Controls.Add(Me.MyToggleList11)
        Me.GroupBox5.Controls.Add(Me.MyToggleList12)
        Me.GroupBox5.Controls.Add(Me.MyToggleList5)
        Me.GroupBox5.Controls.Add(Me.MyToggleList6)
        Me.GroupBox5.Controls.Add(Me.MyToggleList3)
        Me.GroupBox5.Controls.Add(Me.MyToggleList4)
        Me.GroupBox5.Controls.Add(Me.MyToggleList2)
        Me.GroupBox5.Controls.Add(Me.MyToggleList1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Location = New System.Drawing.Point(286, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(378, 210)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'MyToggleList19
        '
        Me.MyToggleList19._ComboSelect表示 = False
        Me.MyToggleList19._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList19.Location = New System.Drawing.Point(315, 175)
        Me.MyToggleList19.Name = "MyToggleList19"
        Me.MyToggleList19.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList19.TabIndex = 36
        Me.MyToggleList19.TabStop = False
        Me.MyToggleList19.Tag = "排泄_要援助_5,varchar,20"
        '
        'MyToggleList20
        '
        Me.MyToggleList20._ComboSelect表示 = False
        Me.MyToggleList20._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList20.Location = New System.Drawing.Point(315, 152)
        Me.MyToggleList20.Name = "MyToggleList20"
        Me.MyToggleList20.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList20.TabIndex = 32
        Me.MyToggleList20.TabStop = False
        Me.MyToggleList20.Tag = "排泄_要援助_4,varchar,20"
        '
        'MyToggleList21
        '
        Me.MyToggleList21._ComboSelect表示 = False
        Me.MyToggleList21._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList21.Location = New System.Drawing.Point(315, 128)
        Me.MyToggleList21.Name = "MyToggleList21"
        Me.MyToggleList21.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList21.TabIndex = 28
        Me.MyToggleList21.TabStop = False
        Me.MyToggleList21.Tag = "排泄_要援助_3,varchar,20"
        '
        'MyToggleList22
        '
        Me.MyToggleList22._ComboSelect表示 = False
        Me.MyToggleList22._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList22.Location = New System.Drawing.Point(315, 105)
        Me.MyToggleList22.Name = "MyToggleList22"
        Me.MyToggleList22.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList22.TabIndex = 24
        Me.MyToggleList22.TabStop = False
        Me.MyToggleList22.Tag = "排泄_要援助_2,varchar,20"
        '
        'MyToggleList23
        '
        Me.MyToggleList23._ComboSelect表示 = False
        Me.MyToggleList23._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList23.Location = New System.Drawing.Point(315, 82)
        Me.MyToggleList23.Name = "MyToggleList23"
        Me.MyToggleList23.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList23.TabIndex = 20
        Me.MyToggleList23.TabStop = False
        Me.MyToggleList23.Tag = "排泄_要援助_1,varchar,20"
        '
        'MyToggleList24
        '
        Me.MyToggleList24._ComboSelect表示 = False
        Me.MyToggleList24._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList24.Location = New System.Drawing.Point(315, 60)
        Me.MyToggleList24.Name = "MyToggleList24"
        Me.MyToggleList24.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList24.TabIndex = 16
        Me.MyToggleList24.TabStop = False
        Me.MyToggleList24.Tag = "排泄_要援助_0,varchar,20"
        '
        'MyToggleList13
        '
        Me.MyToggleList13._ComboSelect表示 = False
        Me.MyToggleList13._ItemList = New String() {"", "○"}
        Me.MyToggleList13.Location = New System.Drawing.Point(254, 175)
        Me.MyToggleList13.Name = "MyToggleList13"
        Me.MyToggleList13.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList13.TabIndex = 35
        Me.MyToggleList13.TabStop = False
        Me.MyToggleList13.Tag = "排泄_希望_5,varchar,20"
        '
        'MyToggleList14
        '
        Me.MyToggleList14._ComboSelect表示 = False
        Me.MyToggleList14._ItemList = New String() {"", "○"}
        Me.MyToggleList14.Location = New System.Drawing.Point(254, 152)
        Me.MyToggleList14.Name = "MyToggleList14"
        Me.MyToggleList14.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList14.TabIndex = 31
        Me.MyToggleList14.TabStop = False
        Me.MyToggleList14.Tag = "排泄_希望_4,varchar,20"
        '
        'MyToggleList15
        '
        Me.MyToggleList15._ComboSelect表示 = False
        Me.MyToggleList15._ItemList = New String() {"", "○"}
        Me.MyToggleList15.Location = New System.Drawing.Point(254, 128)
        Me.MyToggleList15.Name = "MyToggleList15"
        Me.MyToggleList15.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList15.TabIndex = 27
        Me.MyToggleList15.TabStop = False
        Me.MyToggleList15.Tag = "排泄_希望_3,varchar,20"
        '
        'MyToggleList16
        '
        Me.MyToggleList16._ComboSelect表示 = False
        Me.MyToggleList16._ItemList = New String() {"", "○"}
        Me.MyToggleList16.Location = New System.Drawing.Point(254, 105)
        Me.MyToggleList16.Name = "MyToggleList16"
        Me.MyToggleList16.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList16.TabIndex = 23
        Me.MyToggleList16.TabStop = False
        Me.MyToggleList16.Tag = "排泄_希望_2,varchar,20"
        '
        'MyToggleList17
        '
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17.Location = New System.Drawing.Point(254, 82)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.TabIndex = 19
        Me.MyToggleList17.TabStop = False
        Me.MyToggleList17.Tag = "排泄_希望_1,varchar,20"
        '
        'MyToggleList18
        '
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18.Location = New System.Drawing.Point(254, 60)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.TabIndex = 15
        Me.MyToggleList18.TabStop = False
        Me.MyToggleList18.Tag = "排泄_希望_0,varchar,20"
        '
        'MyToggleList7
        '
        Me.MyToggleList7._ComboSelect表示 = False
        Me.MyToggleList7._ItemList = New String() {"", "○"}
        Me.MyToggleList7.Location = New System.Drawing.Point(194, 175)
        Me.MyToggleList7.Name = "MyToggleList7"
        Me.MyToggleList7.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList7.TabIndex = 34
        Me.MyToggleList7.TabStop = False
        Me.MyToggleList7.Tag = "排泄_サービス実施_5,varchar,20"
        '
        'MyToggleList8
        '
        Me.MyToggleList8._ComboSelect表示 = False
        Me.MyToggleList8._ItemList = New String() {"", "○"}
        Me.MyToggleList8.Location = New System.Drawing.Point(194, 152)
        Me.MyToggleList8.Name = "MyToggleList8"
        Me.MyToggleList8.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList8.TabIndex = 30
        Me.MyToggleList8.TabStop = False
        Me.MyToggleList8.Tag = "排泄_サービス実施_4,varchar,20"
        '
        'MyToggleList9
        '
        Me.MyToggleList9._ComboSelect表示 = False
        Me.MyToggleList9._ItemList = New String() {"", "○"}
        Me.MyToggleList9.Location = New System.Drawing.Point(194, 128)
        Me.MyToggleList9.Name = "MyToggleList9"
        Me.MyToggleList9.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList9.TabIndex = 26
        Me.MyToggleList9.TabStop = False
        Me.MyToggleList9.Tag = "排泄_サービス実施_3,varchar,20"
        '
        'MyToggleList10
        '
        Me.MyToggleList10._ComboSelect表示 = False
        Me.MyToggleList10._ItemList = New String() {"", "○"}
        Me.MyToggleList10.Location = New System.Drawing.Point(194, 105)
        Me.MyToggleList10.Name = "MyToggleList10"
        Me.MyToggleList10.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList10.TabIndex = 22
        Me.MyToggleList10.TabStop = False
        Me.MyToggleList10.Tag = "排泄_サービス実施_2,varchar,20"
        '
        'MyToggleList11
        '
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11.Location = New System.Drawing.Point(194, 82)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.TabIndex = 18
        Me.MyToggleList11.TabStop = False
        Me.MyToggleList11.Tag = "排泄_サービス実施_1,varchar,20"
        '
        'MyToggleList12
        '
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12.Location = New System.Drawing.Point(194, 60)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.TabIndex = 14
        Me.MyToggleList12.TabStop = False
        Me.MyToggleList12.Tag = "排泄_サービス実施_0,varchar,20"
        '
        'MyToggleList5
        '
        Me.MyToggleList5._ComboSelect表示 = False
        Me.MyToggleList5._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList5.Location = New System.Drawing.Point(137, 175)
        Me.MyToggleList5.Name = "MyToggleList5"
        Me.MyToggleList5.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList5.TabIndex = 33
        Me.MyToggleList5.TabStop = False
        Me.MyToggleList5.Tag = "排泄_家族実施_5,varchar,20"
        '
        'MyToggleList6
        '
        Me.MyToggleList6._ComboSelect表示 = False
        Me.MyToggleList6._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList6.Location = New System.Drawing.Point(137, 152)
        Me.MyToggleList6.Name = "MyToggleList6"
        Me.MyToggleList6.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList6.TabIndex = 29
        Me.MyToggleList6.TabStop = False
        Me.MyToggleList6.Tag = "排泄_家族実施_4,varchar,20"
        '
        'MyToggleList3
        '
        Me.MyToggleList3._ComboSelect表示 = False
        Me.MyToggleList3._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList3.Location = New System.Drawing.Point(137, 128)
        Me.MyToggleList3.Name = "MyToggleList3"
        Me.MyToggleList3.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList3.TabIndex = 25
        Me.MyToggleList3.TabStop = False
        Me.MyToggleList3.Tag = "排泄_家族実施_3,varchar,20"
        '
        'MyToggleList4
        '
        Me.MyToggleList4._ComboSelect表示 = False
        Me.MyToggleList4._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList4.Location = New System.Drawing.Point(137, 105)
        Me.MyToggleList4.Name = "MyToggleList4"
        Me.MyToggleList4.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList4.TabIndex = 21
        Me.MyToggleList4.TabStop = False
        Me.MyToggleList4.Tag = "排泄_家族実施_2,varchar,20"
        '
        'MyToggleList2
        '
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList2.Location = New System.Drawing.Point(137, 82)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.TabIndex = 17
        Me.MyToggleList2.TabStop = False
        Me.MyToggleList2.Tag = "排泄_家族実施_1,varchar,20"
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1.Location = New System.Drawing.Point(137, 60)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.TabIndex = 13
        Me.MyToggleList1.TabStop = False
        Me.MyToggleList1.Tag = "排泄_家族実施_0,varchar,20"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(191, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(156, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "援助の状況"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(135, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "家族実施"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(262, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "希望"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(317, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 36)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = vbCrLf & "要援助" & vbCrLf & "→計画"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 132)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(77, 12)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "４．排便介助"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 110)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 12)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "３．排尿介助"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 66)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(101, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "１．準備・後始末"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 88)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(101, 12)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２．移乗移動介護"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(56, 176)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(67, 19)
        Me.TextBox3.TabIndex = 7
        Me.TextBox3.Tag = "排泄_他2,varchar,10"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(56, 153)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(67, 19)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Tag = "排泄_他1,varchar,10"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(6, 156)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "５．他"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 179)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 12)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = "６．他"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(277, 229)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt4)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 89)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(265, 124)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "特記事項"
        '
        'txt4
        '
        Me.txt4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt4.Location = New System.Drawing.Point(9, 16)
        Me.txt4.Multiline = True
        Me.txt4.Name = "txt4"
        Me.txt4.ReadOnly = True
        Me.txt4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt4.Size = New System.Drawing.Size(249, 102)
        Me.txt4.TabIndex = 0
        Me.txt4.TabStop = False
        Me.txt4.Tag = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl4_6)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.lbl4_5)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(265, 62)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "第４群　特別介護"
        '
        'lbl4_6
        '
        Me.lbl4_6.AutoSize = True
        Me.lbl4_6.Location = New System.Drawing.Point(83, 38)
        Me.lbl4_6.Name = "lbl4_6"
        Me.lbl4_6.Size = New System.Drawing.Size(53, 12)
        Me.lbl4_6.TabIndex = 3
        Me.lbl4_6.Text = "：全介助"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "4-6　排便"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "4-5　排尿"
        '
        'lbl4_5
        '
        Me.lbl4_5.AutoSize = True
        Me.lbl4_5.Location = New System.Drawing.Point(83, 20)
        Me.lbl4_5.Name = "lbl4_5"
        Me.lbl4_5.Size = New System.Drawing.Size(53, 12)
        Me.lbl4_5.TabIndex = 1
        Me.lbl4_5.Text = "：全介助"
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
        Me.Myガイドラインボタン1.Size = New System.Drawing.Size(777, 61)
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
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 8
        '
        'fガイドライン0604_排泄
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
        Me.Name = "fガイドライン0604_排泄"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Myガイドラインボタン1 As TelmeVik.Myガイドラインボタン
    Friend WithEvents cmb認定調査実施日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton43 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton44 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl4_6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl4_5 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton47 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton48 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton50 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton45 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton46 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton49 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents MyToggleList19 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList20 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList21 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList22 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList23 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList24 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList13 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList14 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList15 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList16 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList17 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList18 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList7 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList8 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList9 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList10 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList11 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList12 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList5 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList6 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList3 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList4 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList2 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList1 As TelmeVik.MyToggleList
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
