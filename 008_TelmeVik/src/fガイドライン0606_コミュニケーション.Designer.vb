<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドライン0606_コミュニケーション
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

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
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.RadioButton73 = New System.Windows.Forms.RadioButton
        Me.RadioButton74 = New System.Windows.Forms.RadioButton
        Me.Panel54 = New System.Windows.Forms.Panel
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.RadioButton79 = New System.Windows.Forms.RadioButton
        Me.RadioButton80 = New System.Windows.Forms.RadioButton
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.RadioButton77 = New System.Windows.Forms.RadioButton
        Me.RadioButton78 = New System.Windows.Forms.RadioButton
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.RadioButton75 = New System.Windows.Forms.RadioButton
        Me.RadioButton76 = New System.Windows.Forms.RadioButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.RadioButton71 = New System.Windows.Forms.RadioButton
        Me.RadioButton72 = New System.Windows.Forms.RadioButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.RadioButton69 = New System.Windows.Forms.RadioButton
        Me.RadioButton70 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.RadioButton67 = New System.Windows.Forms.RadioButton
        Me.RadioButton68 = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.MyToggleList41 = New TelmeVik.MyToggleList
        Me.MyToggleList42 = New TelmeVik.MyToggleList
        Me.MyToggleList43 = New TelmeVik.MyToggleList
        Me.MyToggleList44 = New TelmeVik.MyToggleList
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
        Me.MyToggleList25 = New TelmeVik.MyToggleList
        Me.MyToggleList26 = New TelmeVik.MyToggleList
        Me.MyToggleList27 = New TelmeVik.MyToggleList
        Me.MyToggleList28 = New TelmeVik.MyToggleList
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
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.txt6 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl6_5オ = New System.Windows.Forms.Label
        Me.lbl6_5カ = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lbl6_4 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbl6_3 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lbl6_2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbl6_1 = New System.Windows.Forms.Label
        Me.lbl6_5ウ = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl6_5エ = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl6_5ア = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lbl6_5イ = New System.Windows.Forms.Label
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 636)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox11)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 557)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(269, 69)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "緊急連絡・見守りの方法"
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox11.Location = New System.Drawing.Point(10, 16)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(250, 46)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.Tag = "緊急連絡,varchar,108"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel51)
        Me.GroupBox6.Controls.Add(Me.Panel54)
        Me.GroupBox6.Controls.Add(Me.Panel53)
        Me.GroupBox6.Controls.Add(Me.TextBox5)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Panel52)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 403)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(409, 148)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "社会活動の状況"
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel51.Controls.Add(Me.TextBox6)
        Me.Panel51.Controls.Add(Me.RadioButton73)
        Me.Panel51.Controls.Add(Me.RadioButton74)
        Me.Panel51.Location = New System.Drawing.Point(170, 73)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(227, 22)
        Me.Panel51.TabIndex = 5
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(54, 0)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(92, 19)
        Me.TextBox6.TabIndex = 1
        Me.TextBox6.Tag = "地域近隣との交流_その他,varchar,14"
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.Location = New System.Drawing.Point(169, 1)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton73.TabIndex = 2
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "地域近隣との交流,varchar,20,なし"
        Me.RadioButton73.Text = "なし"
        Me.RadioButton73.UseVisualStyleBackColor = True
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton74.TabIndex = 0
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "地域近隣との交流,varchar,20,あり"
        Me.RadioButton74.Text = "あり"
        Me.RadioButton74.UseVisualStyleBackColor = True
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel54.Controls.Add(Me.TextBox10)
        Me.Panel54.Controls.Add(Me.RadioButton79)
        Me.Panel54.Controls.Add(Me.RadioButton80)
        Me.Panel54.Location = New System.Drawing.Point(170, 98)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(227, 22)
        Me.Panel54.TabIndex = 7
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox10.Location = New System.Drawing.Point(54, 0)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(92, 19)
        Me.TextBox10.TabIndex = 1
        Me.TextBox10.Tag = "友人知人との交流_その他,varchar,14"
        '
        'RadioButton79
        '
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.Location = New System.Drawing.Point(169, 1)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton79.TabIndex = 2
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Tag = "友人知人との交流,varchar,20,なし"
        Me.RadioButton79.Text = "なし"
        Me.RadioButton79.UseVisualStyleBackColor = True
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton80.TabIndex = 0
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "友人知人との交流,varchar,20,あり"
        Me.RadioButton80.Text = "あり"
        Me.RadioButton80.UseVisualStyleBackColor = True
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel53.Controls.Add(Me.TextBox9)
        Me.Panel53.Controls.Add(Me.RadioButton77)
        Me.Panel53.Controls.Add(Me.RadioButton78)
        Me.Panel53.Location = New System.Drawing.Point(170, 23)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(227, 22)
        Me.Panel53.TabIndex = 1
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox9.Location = New System.Drawing.Point(54, 0)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(92, 19)
        Me.TextBox9.TabIndex = 1
        Me.TextBox9.Tag = "外出機会_その他,varchar,14"
        '
        'RadioButton77
        '
        Me.RadioButton77.AutoSize = True
        Me.RadioButton77.Location = New System.Drawing.Point(169, 1)
        Me.RadioButton77.Name = "RadioButton77"
        Me.RadioButton77.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton77.TabIndex = 2
        Me.RadioButton77.TabStop = True
        Me.RadioButton77.Tag = "外出機会,varchar,20,なし"
        Me.RadioButton77.Text = "なし"
        Me.RadioButton77.UseVisualStyleBackColor = True
        '
        'RadioButton78
        '
        Me.RadioButton78.AutoSize = True
        Me.RadioButton78.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton78.Name = "RadioButton78"
        Me.RadioButton78.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton78.TabIndex = 0
        Me.RadioButton78.TabStop = True
        Me.RadioButton78.Tag = "外出機会,varchar,20,あり"
        Me.RadioButton78.Text = "あり"
        Me.RadioButton78.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(47, 124)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(163, 19)
        Me.TextBox5.TabIndex = 9
        Me.TextBox5.Tag = "社会活動特記,varchar,26"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(13, 127)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "特記"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(13, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(119, 12)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "エ.友人知人との交流"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel52.Controls.Add(Me.TextBox7)
        Me.Panel52.Controls.Add(Me.RadioButton75)
        Me.Panel52.Controls.Add(Me.RadioButton76)
        Me.Panel52.Location = New System.Drawing.Point(170, 48)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(227, 22)
        Me.Panel52.TabIndex = 3
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(54, 0)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(92, 19)
        Me.TextBox7.TabIndex = 1
        Me.TextBox7.Tag = "家族等近親者_その他,varchar,14"
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.Location = New System.Drawing.Point(169, 1)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton75.TabIndex = 2
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "家族等近親者,varchar,20,なし"
        Me.RadioButton75.Text = "なし"
        Me.RadioButton75.UseVisualStyleBackColor = True
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton76.TabIndex = 0
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "家族等近親者,varchar,20,あり"
        Me.RadioButton76.Text = "あり"
        Me.RadioButton76.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(13, 79)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(119, 12)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "ウ.地域近隣との交流"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(13, 54)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(143, 12)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "イ.家族等近親者との交流"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 27)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 12)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "ア.外出の機会"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Panel50)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Panel49)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Panel48)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Panel47)
        Me.GroupBox2.Location = New System.Drawing.Point(418, 403)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(449, 148)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "コミュニケーションの状況"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(47, 124)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(261, 19)
        Me.TextBox2.TabIndex = 9
        Me.TextBox2.Tag = "コミュニケーション特記,varchar,42"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 127)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "特記"
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel50.Controls.Add(Me.TextBox1)
        Me.Panel50.Controls.Add(Me.RadioButton71)
        Me.Panel50.Controls.Add(Me.RadioButton72)
        Me.Panel50.Location = New System.Drawing.Point(240, 98)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(203, 22)
        Me.Panel50.TabIndex = 7
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(54, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(91, 19)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Tag = "コミュニケーション_その他,varchar,14"
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(152, 1)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton71.TabIndex = 2
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Tag = "コミュニケーション,varchar,20,なし"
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
        Me.RadioButton72.Tag = "コミュニケーション,varchar,20,あり"
        Me.RadioButton72.Text = "あり"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(215, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "エ.コミュニケーション支援機器の使用"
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
        Me.Panel49.Size = New System.Drawing.Size(218, 22)
        Me.Panel49.TabIndex = 5
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox8.Location = New System.Drawing.Point(54, 0)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(104, 19)
        Me.TextBox8.TabIndex = 1
        Me.TextBox8.Tag = "言語障害_その他,varchar,16"
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(169, 2)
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
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "ウ.言語障害"
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel48.Controls.Add(Me.RadioButton67)
        Me.Panel48.Controls.Add(Me.RadioButton68)
        Me.Panel48.Location = New System.Drawing.Point(97, 48)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(218, 22)
        Me.Panel48.TabIndex = 3
        '
        'RadioButton67
        '
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(169, 2)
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
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "イ．電話"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "ア．視聴覚"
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
        Me.CheckBox20.Tag = "視聴覚_0"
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
        Me.CheckBox15.Tag = "視聴覚_1"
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
        Me.CheckBox21.Tag = "視聴覚_2"
        Me.CheckBox21.Text = "補聴器使用"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(732, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(169, 223)
        Me.GroupBox3.TabIndex = 2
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
        Me.TextBox4.Size = New System.Drawing.Size(151, 199)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "コミュニケーション_特記事項,varchar,384"
        Me.TextBox4.Text = "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "３" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "４" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "５" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "６" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "７" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "８" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "９" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "０" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "１２３４５６７８９０１２"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.MyToggleList41)
        Me.GroupBox5.Controls.Add(Me.MyToggleList42)
        Me.GroupBox5.Controls.Add(Me.MyToggleList43)
        Me.GroupBox5.Controls.Add(Me.MyToggleList44)
        Me.GroupBox5.Controls.Add(Me.MyToggleList29)
        Me.GroupBox5.Controls.Add(Me.MyToggleList30)
        Me.GroupBox5.Controls.Add(Me.MyToggleList31)
        Me.GroupBox5.Controls.Add(Me.MyToggleList32)
        Me.GroupBox5.Controls.Add(Me.MyToggleList33)
        Me.GroupBox5.Controls.Add(Me.MyToggleList34)
        Me.GroupBox5.Controls.Add(Me.MyToggleList35)
        Me.GroupBox5.Controls.Add(Me.MyToggleList36)
        Me.GroupBox5.Controls.Add(Me.MyToggleList37)
        Me.GroupBox5.Controls.Add(Me.MyToggleList38)
        Me.GroupBox5.Controls.Add(Me.MyToggleList39)
        Me.GroupBox5.Controls.Add(Me.MyToggleList40)
        Me.GroupBox5.Controls.Add(Me.MyToggleList25)
        Me.GroupBox5.Controls.Add(Me.MyToggleList26)
        Me.GroupBox5.Controls.Add(Me.MyToggleList27)
        Me.GroupBox5.Controls.Add(Me.MyToggleList28)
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
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Location = New System.Drawing.Point(318, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(408, 320)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 126)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "４．移送・外出介助"
        '
        'MyToggleList41
        '
        Me.MyToggleList41._ComboSelect表示 = False
        Me.MyToggleList41._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList41.Location = New System.Drawing.Point(337, 285)
        Me.MyToggleList41.Name = "MyToggleList41"
        Me.MyToggleList41.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList41.TabIndex = 60
        Me.MyToggleList41.TabStop = False
        Me.MyToggleList41.Tag = "コミュニケーション_要援助_10,varchar,20"
        '
        'MyToggleList42
        '
        Me.MyToggleList42._ComboSelect表示 = False
        Me.MyToggleList42._ItemList = New String() {"", "○"}
        Me.MyToggleList42.Location = New System.Drawing.Point(276, 285)
        Me.MyToggleList42.Name = "MyToggleList42"
        Me.MyToggleList42.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList42.TabIndex = 59
        Me.MyToggleList42.TabStop = False
        Me.MyToggleList42.Tag = "コミュニケーション_希望_10,varchar,20"
        '
        'MyToggleList43
        '
        Me.MyToggleList43._ComboSelect表示 = False
        Me.MyToggleList43._ItemList = New String() {"", "○"}
        Me.MyToggleList43.Location = New System.Drawing.Point(216, 285)
        Me.MyToggleList43.Name = "MyToggleList43"
        Me.MyToggleList43.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList43.TabIndex = 58
        Me.MyToggleList43.TabStop = False
        Me.MyToggleList43.Tag = "コミュニケーション_サービス実施_10,varchar,20"
        '
        'MyToggleList44
        '
        Me.MyToggleList44._ComboSelect表示 = False
        Me.MyToggleList44._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList44.Location = New System.Drawing.Point(159, 285)
        Me.MyToggleList44.Name = "MyToggleList44"
        Me.MyToggleList44.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList44.TabIndex = 57
        Me.MyToggleList44.TabStop = False
        Me.MyToggleList44.Tag = "コミュニケーション_家族実施_10,varchar,20"
        '
        'MyToggleList29
        '
        Me.MyToggleList29._ComboSelect表示 = False
        Me.MyToggleList29._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList29.Location = New System.Drawing.Point(337, 261)
        Me.MyToggleList29.Name = "MyToggleList29"
        Me.MyToggleList29.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList29.TabIndex = 56
        Me.MyToggleList29.TabStop = False
        Me.MyToggleList29.Tag = "コミュニケーション_要援助_9,varchar,20"
        '
        'MyToggleList30
        '
        Me.MyToggleList30._ComboSelect表示 = False
        Me.MyToggleList30._ItemList = New String() {"", "○"}
        Me.MyToggleList30.Location = New System.Drawing.Point(276, 261)
        Me.MyToggleList30.Name = "MyToggleList30"
        Me.MyToggleList30.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList30.TabIndex = 55
        Me.MyToggleList30.TabStop = False
        Me.MyToggleList30.Tag = "コミュニケーション_希望_9,varchar,20"
        '
        'MyToggleList31
        '
        Me.MyToggleList31._ComboSelect表示 = False
        Me.MyToggleList31._ItemList = New String() {"", "○"}
        Me.MyToggleList31.Location = New System.Drawing.Point(216, 261)
        Me.MyToggleList31.Name = "MyToggleList31"
        Me.MyToggleList31.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList31.TabIndex = 54
        Me.MyToggleList31.TabStop = False
        Me.MyToggleList31.Tag = "コミュニケーション_サービス実施_9,varchar,20"
        '
        'MyToggleList32
        '
        Me.MyToggleList32._ComboSelect表示 = False
        Me.MyToggleList32._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList32.Location = New System.Drawing.Point(159, 261)
        Me.MyToggleList32.Name = "MyToggleList32"
        Me.MyToggleList32.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList32.TabIndex = 53
        Me.MyToggleList32.TabStop = False
        Me.MyToggleList32.Tag = "コミュニケーション_家族実施_9,varchar,20"
        '
        'MyToggleList33
        '
        Me.MyToggleList33._ComboSelect表示 = False
        Me.MyToggleList33._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList33.Location = New System.Drawing.Point(337, 238)
        Me.MyToggleList33.Name = "MyToggleList33"
        Me.MyToggleList33.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList33.TabIndex = 52
        Me.MyToggleList33.TabStop = False
        Me.MyToggleList33.Tag = "コミュニケーション_要援助_8,varchar,20"
        '
        'MyToggleList34
        '
        Me.MyToggleList34._ComboSelect表示 = False
        Me.MyToggleList34._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList34.Location = New System.Drawing.Point(337, 215)
        Me.MyToggleList34.Name = "MyToggleList34"
        Me.MyToggleList34.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList34.TabIndex = 48
        Me.MyToggleList34.TabStop = False
        Me.MyToggleList34.Tag = "コミュニケーション_要援助_7,varchar,20"
        '
        'MyToggleList35
        '
        Me.MyToggleList35._ComboSelect表示 = False
        Me.MyToggleList35._ItemList = New String() {"", "○"}
        Me.MyToggleList35.Location = New System.Drawing.Point(276, 238)
        Me.MyToggleList35.Name = "MyToggleList35"
        Me.MyToggleList35.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList35.TabIndex = 51
        Me.MyToggleList35.TabStop = False
        Me.MyToggleList35.Tag = "コミュニケーション_希望_8,varchar,20"
        '
        'MyToggleList36
        '
        Me.MyToggleList36._ComboSelect表示 = False
        Me.MyToggleList36._ItemList = New String() {"", "○"}
        Me.MyToggleList36.Location = New System.Drawing.Point(276, 215)
        Me.MyToggleList36.Name = "MyToggleList36"
        Me.MyToggleList36.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList36.TabIndex = 47
        Me.MyToggleList36.TabStop = False
        Me.MyToggleList36.Tag = "コミュニケーション_希望_7,varchar,20"
        '
        'MyToggleList37
        '
        Me.MyToggleList37._ComboSelect表示 = False
        Me.MyToggleList37._ItemList = New String() {"", "○"}
        Me.MyToggleList37.Location = New System.Drawing.Point(216, 238)
        Me.MyToggleList37.Name = "MyToggleList37"
        Me.MyToggleList37.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList37.TabIndex = 50
        Me.MyToggleList37.TabStop = False
        Me.MyToggleList37.Tag = "コミュニケーション_サービス実施_8,varchar,20"
        '
        'MyToggleList38
        '
        Me.MyToggleList38._ComboSelect表示 = False
        Me.MyToggleList38._ItemList = New String() {"", "○"}
        Me.MyToggleList38.Location = New System.Drawing.Point(216, 215)
        Me.MyToggleList38.Name = "MyToggleList38"
        Me.MyToggleList38.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList38.TabIndex = 46
        Me.MyToggleList38.TabStop = False
        Me.MyToggleList38.Tag = "コミュニケーション_サービス実施_7,varchar,20"
        '
        'MyToggleList39
        '
        Me.MyToggleList39._ComboSelect表示 = False
        Me.MyToggleList39._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList39.Location = New System.Drawing.Point(159, 238)
        Me.MyToggleList39.Name = "MyToggleList39"
        Me.MyToggleList39.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList39.TabIndex = 49
        Me.MyToggleList39.TabStop = False
        Me.MyToggleList39.Tag = "コミュニケーション_家族実施_8,varchar,20"
        '
        'MyToggleList40
        '
        Me.MyToggleList40._ComboSelect表示 = False
        Me.MyToggleList40._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList40.Location = New System.Drawing.Point(159, 215)
        Me.MyToggleList40.Name = "MyToggleList40"
        Me.MyToggleList40.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList40.TabIndex = 45
        Me.MyToggleList40.TabStop = False
        Me.MyToggleList40.Tag = "コミュニケーション_家族実施_7,varchar,20"
        '
        'MyToggleList25
        '
        Me.MyToggleList25._ComboSelect表示 = False
        Me.MyToggleList25._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList25.Location = New System.Drawing.Point(337, 191)
        Me.MyToggleList25.Name = "MyToggleList25"
        Me.MyToggleList25.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList25.TabIndex = 44
        Me.MyToggleList25.TabStop = False
        Me.MyToggleList25.Tag = "コミュニケーション_要援助_6,varchar,20"
        '
        'MyToggleList26
        '
        Me.MyToggleList26._ComboSelect表示 = False
        Me.MyToggleList26._ItemList = New String() {"", "○"}
        Me.MyToggleList26.Location = New System.Drawing.Point(276, 191)
        Me.MyToggleList26.Name = "MyToggleList26"
        Me.MyToggleList26.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList26.TabIndex = 43
        Me.MyToggleList26.TabStop = False
        Me.MyToggleList26.Tag = "コミュニケーション_希望_6,varchar,20"
        '
        'MyToggleList27
        '
        Me.MyToggleList27._ComboSelect表示 = False
        Me.MyToggleList27._ItemList = New String() {"", "○"}
        Me.MyToggleList27.Location = New System.Drawing.Point(216, 191)
        Me.MyToggleList27.Name = "MyToggleList27"
        Me.MyToggleList27.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList27.TabIndex = 42
        Me.MyToggleList27.TabStop = False
        Me.MyToggleList27.Tag = "コミュニケーション_サービス実施_6,varchar,20"
        '
        'MyToggleList28
        '
        Me.MyToggleList28._ComboSelect表示 = False
        Me.MyToggleList28._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList28.Location = New System.Drawing.Point(159, 191)
        Me.MyToggleList28.Name = "MyToggleList28"
        Me.MyToggleList28.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList28.TabIndex = 41
        Me.MyToggleList28.TabStop = False
        Me.MyToggleList28.Tag = "コミュニケーション_家族実施_6,varchar,20"
        '
        'MyToggleList19
        '
        Me.MyToggleList19._ComboSelect表示 = False
        Me.MyToggleList19._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList19.Location = New System.Drawing.Point(337, 168)
        Me.MyToggleList19.Name = "MyToggleList19"
        Me.MyToggleList19.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList19.TabIndex = 40
        Me.MyToggleList19.TabStop = False
        Me.MyToggleList19.Tag = "コミュニケーション_要援助_5,varchar,20"
        '
        'MyToggleList20
        '
        Me.MyToggleList20._ComboSelect表示 = False
        Me.MyToggleList20._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList20.Location = New System.Drawing.Point(337, 145)
        Me.MyToggleList20.Name = "MyToggleList20"
        Me.MyToggleList20.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList20.TabIndex = 36
        Me.MyToggleList20.TabStop = False
        Me.MyToggleList20.Tag = "コミュニケーション_要援助_4,varchar,20"
        '
        'MyToggleList21
        '
        Me.MyToggleList21._ComboSelect表示 = False
        Me.MyToggleList21._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList21.Location = New System.Drawing.Point(337, 121)
        Me.MyToggleList21.Name = "MyToggleList21"
        Me.MyToggleList21.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList21.TabIndex = 32
        Me.MyToggleList21.TabStop = False
        Me.MyToggleList21.Tag = "コミュニケーション_要援助_3,varchar,20"
        '
        'MyToggleList22
        '
        Me.MyToggleList22._ComboSelect表示 = False
        Me.MyToggleList22._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList22.Location = New System.Drawing.Point(337, 98)
        Me.MyToggleList22.Name = "MyToggleList22"
        Me.MyToggleList22.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList22.TabIndex = 28
        Me.MyToggleList22.TabStop = False
        Me.MyToggleList22.Tag = "コミュニケーション_要援助_2,varchar,20"
        '
        'MyToggleList23
        '
        Me.MyToggleList23._ComboSelect表示 = False
        Me.MyToggleList23._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList23.Location = New System.Drawing.Point(337, 75)
        Me.MyToggleList23.Name = "MyToggleList23"
        Me.MyToggleList23.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList23.TabIndex = 24
        Me.MyToggleList23.TabStop = False
        Me.MyToggleList23.Tag = "コミュニケーション_要援助_1,varchar,20"
        '
        'MyToggleList24
        '
        Me.MyToggleList24._ComboSelect表示 = False
        Me.MyToggleList24._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList24.Location = New System.Drawing.Point(337, 53)
        Me.MyToggleList24.Name = "MyToggleList24"
        Me.MyToggleList24.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList24.TabIndex = 20
        Me.MyToggleList24.TabStop = False
        Me.MyToggleList24.Tag = "コミュニケーション_要援助_0,varchar,20"
        '
        'MyToggleList13
        '
        Me.MyToggleList13._ComboSelect表示 = False
        Me.MyToggleList13._ItemList = New String() {"", "○"}
        Me.MyToggleList13.Location = New System.Drawing.Point(276, 168)
        Me.MyToggleList13.Name = "MyToggleList13"
        Me.MyToggleList13.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList13.TabIndex = 39
        Me.MyToggleList13.TabStop = False
        Me.MyToggleList13.Tag = "コミュニケーション_希望_5,varchar,20"
        '
        'MyToggleList14
        '
        Me.MyToggleList14._ComboSelect表示 = False
        Me.MyToggleList14._ItemList = New String() {"", "○"}
        Me.MyToggleList14.Location = New System.Drawing.Point(276, 145)
        Me.MyToggleList14.Name = "MyToggleList14"
        Me.MyToggleList14.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList14.TabIndex = 35
        Me.MyToggleList14.TabStop = False
        Me.MyToggleList14.Tag = "コミュニケーション_希望_4,varchar,20"
        '
        'MyToggleList15
        '
        Me.MyToggleList15._ComboSelect表示 = False
        Me.MyToggleList15._ItemList = New String() {"", "○"}
        Me.MyToggleList15.Location = New System.Drawing.Point(276, 121)
        Me.MyToggleList15.Name = "MyToggleList15"
        Me.MyToggleList15.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList15.TabIndex = 31
        Me.MyToggleList15.TabStop = False
        Me.MyToggleList15.Tag = "コミュニケーション_希望_3,varchar,20"
        '
        'MyToggleList16
        '
        Me.MyToggleList16._ComboSelect表示 = False
        Me.MyToggleList16._ItemList = New String() {"", "○"}
        Me.MyToggleList16.Location = New System.Drawing.Point(276, 98)
        Me.MyToggleList16.Name = "MyToggleList16"
        Me.MyToggleList16.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList16.TabIndex = 27
        Me.MyToggleList16.TabStop = False
        Me.MyToggleList16.Tag = "コミュニケーション_希望_2,varchar,20"
        '
        'MyToggleList17
        '
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17.Location = New System.Drawing.Point(276, 75)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.TabIndex = 23
        Me.MyToggleList17.TabStop = False
        Me.MyToggleList17.Tag = "コミュニケーション_希望_1,varchar,20"
        '
        'MyToggleList18
        '
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18.Location = New System.Drawing.Point(276, 53)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.TabIndex = 19
        Me.MyToggleList18.TabStop = False
        Me.MyToggleList18.Tag = "コミュニケーション_希望_0,varchar,20"
        '
        'MyToggleList7
        '
        Me.MyToggleList7._ComboSelect表示 = False
        Me.MyToggleList7._ItemList = New String() {"", "○"}
        Me.MyToggleList7.Location = New System.Drawing.Point(216, 168)
        Me.MyToggleList7.Name = "MyToggleList7"
        Me.MyToggleList7.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList7.TabIndex = 38
        Me.MyToggleList7.TabStop = False
        Me.MyToggleList7.Tag = "コミュニケーション_サービス実施_5,varchar,20"
        '
        'MyToggleList8
        '
        Me.MyToggleList8._ComboSelect表示 = False
        Me.MyToggleList8._ItemList = New String() {"", "○"}
        Me.MyToggleList8.Location = New System.Drawing.Point(216, 145)
        Me.MyToggleList8.Name = "MyToggleList8"
        Me.MyToggleList8.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList8.TabIndex = 34
        Me.MyToggleList8.TabStop = False
        Me.MyToggleList8.Tag = "コミュニケーション_サービス実施_4,varchar,20"
        '
        'MyToggleList9
        '
        Me.MyToggleList9._ComboSelect表示 = False
        Me.MyToggleList9._ItemList = New String() {"", "○"}
        Me.MyToggleList9.Location = New System.Drawing.Point(216, 121)
        Me.MyToggleList9.Name = "MyToggleList9"
        Me.MyToggleList9.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList9.TabIndex = 30
        Me.MyToggleList9.TabStop = False
        Me.MyToggleList9.Tag = "コミュニケーション_サービス実施_3,varchar,20"
        '
        'MyToggleList10
        '
        Me.MyToggleList10._ComboSelect表示 = False
        Me.MyToggleList10._ItemList = New String() {"", "○"}
        Me.MyToggleList10.Location = New System.Drawing.Point(216, 98)
        Me.MyToggleList10.Name = "MyToggleList10"
        Me.MyToggleList10.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList10.TabIndex = 26
        Me.MyToggleList10.TabStop = False
        Me.MyToggleList10.Tag = "コミュニケーション_サービス実施_2,varchar,20"
        '
        'MyToggleList11
        '
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11.Location = New System.Drawing.Point(216, 75)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.TabIndex = 22
        Me.MyToggleList11.TabStop = False
        Me.MyToggleList11.Tag = "コミュニケーション_サービス実施_1,varchar,20"
        '
        'MyToggleList12
        '
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12.Location = New System.Drawing.Point(216, 53)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.TabIndex = 18
        Me.MyToggleList12.TabStop = False
        Me.MyToggleList12.Tag = "コミュニケーション_サービス実施_0,varchar,20"
        '
        'MyToggleList5
        '
        Me.MyToggleList5._ComboSelect表示 = False
        Me.MyToggleList5._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList5.Location = New System.Drawing.Point(159, 168)
        Me.MyToggleList5.Name = "MyToggleList5"
        Me.MyToggleList5.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList5.TabIndex = 37
        Me.MyToggleList5.TabStop = False
        Me.MyToggleList5.Tag = "コミュニケーション_家族実施_5,varchar,20"
        '
        'MyToggleList6
        '
        Me.MyToggleList6._ComboSelect表示 = False
        Me.MyToggleList6._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList6.Location = New System.Drawing.Point(159, 145)
        Me.MyToggleList6.Name = "MyToggleList6"
        Me.MyToggleList6.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList6.TabIndex = 33
        Me.MyToggleList6.TabStop = False
        Me.MyToggleList6.Tag = "コミュニケーション_家族実施_4,varchar,20"
        '
        'MyToggleList3
        '
        Me.MyToggleList3._ComboSelect表示 = False
        Me.MyToggleList3._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList3.Location = New System.Drawing.Point(159, 121)
        Me.MyToggleList3.Name = "MyToggleList3"
        Me.MyToggleList3.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList3.TabIndex = 29
        Me.MyToggleList3.TabStop = False
        Me.MyToggleList3.Tag = "コミュニケーション_家族実施_3,varchar,20"
        '
        'MyToggleList4
        '
        Me.MyToggleList4._ComboSelect表示 = False
        Me.MyToggleList4._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList4.Location = New System.Drawing.Point(159, 98)
        Me.MyToggleList4.Name = "MyToggleList4"
        Me.MyToggleList4.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList4.TabIndex = 25
        Me.MyToggleList4.TabStop = False
        Me.MyToggleList4.Tag = "コミュニケーション_家族実施_2,varchar,20"
        '
        'MyToggleList2
        '
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList2.Location = New System.Drawing.Point(159, 75)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.TabIndex = 21
        Me.MyToggleList2.TabStop = False
        Me.MyToggleList2.Tag = "コミュニケーション_家族実施_1,varchar,20"
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1.Location = New System.Drawing.Point(159, 53)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.TabIndex = 17
        Me.MyToggleList1.TabStop = False
        Me.MyToggleList1.Tag = "コミュニケーション_家族実施_0,varchar,20"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(213, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(178, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "援助の状況"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(157, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "家族実施"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(284, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "希望"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(339, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 36)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 150)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 12)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "５．代読・代筆"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 103)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(101, 12)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "３．余暇活動支援"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(16, 57)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(131, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "１．定期的な相談･助言"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(16, 79)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(125, 12)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２．各種書類作成代行"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(16, 241)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(113, 12)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "９．家族連絡の確保"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 266)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(137, 12)
        Me.Label63.TabIndex = 9
        Me.Label63.Text = "１０．社会活動への支援"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 219)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(137, 12)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "８．緊急連絡手段の確保"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(16, 173)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 12)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "６．話し相手"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(16, 195)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(77, 12)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "７．安否確認"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "１１．他"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(62, 286)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(67, 19)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.Tag = "コミュニケーション_他,varchar,10"
        Me.TextBox3.Text = "１２３４５６７８"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(309, 391)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt6)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 291)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(297, 89)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "特記事項"
        '
        'txt6
        '
        Me.txt6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt6.Location = New System.Drawing.Point(9, 16)
        Me.txt6.Multiline = True
        Me.txt6.Name = "txt6"
        Me.txt6.ReadOnly = True
        Me.txt6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt6.Size = New System.Drawing.Size(282, 68)
        Me.txt6.TabIndex = 0
        Me.txt6.TabStop = False
        Me.txt6.Tag = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl6_5オ)
        Me.GroupBox4.Controls.Add(Me.lbl6_5カ)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.lbl6_4)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.lbl6_3)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.lbl6_2)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.lbl6_1)
        Me.GroupBox4.Controls.Add(Me.lbl6_5ウ)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.lbl6_5エ)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.lbl6_5ア)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.lbl6_5イ)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(297, 262)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "第６群　意思疎通"
        '
        'lbl6_5オ
        '
        Me.lbl6_5オ.AutoSize = True
        Me.lbl6_5オ.Location = New System.Drawing.Point(188, 220)
        Me.lbl6_5オ.Name = "lbl6_5オ"
        Me.lbl6_5オ.Size = New System.Drawing.Size(17, 12)
        Me.lbl6_5オ.TabIndex = 18
        Me.lbl6_5オ.Text = "："
        '
        'lbl6_5カ
        '
        Me.lbl6_5カ.AutoSize = True
        Me.lbl6_5カ.Location = New System.Drawing.Point(188, 238)
        Me.lbl6_5カ.Name = "lbl6_5カ"
        Me.lbl6_5カ.Size = New System.Drawing.Size(65, 12)
        Me.lbl6_5カ.TabIndex = 20
        Me.lbl6_5カ.Text = "：できない"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 127)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 12)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "6-5　記憶・理解"
        '
        'lbl6_4
        '
        Me.lbl6_4.AutoSize = True
        Me.lbl6_4.Location = New System.Drawing.Point(26, 107)
        Me.lbl6_4.Name = "lbl6_4"
        Me.lbl6_4.Size = New System.Drawing.Size(17, 12)
        Me.lbl6_4.TabIndex = 7
        Me.lbl6_4.Text = "："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 90)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(155, 12)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "6-4　介護者の支持への反応"
        '
        'lbl6_3
        '
        Me.lbl6_3.AutoSize = True
        Me.lbl6_3.Location = New System.Drawing.Point(25, 72)
        Me.lbl6_3.Name = "lbl6_3"
        Me.lbl6_3.Size = New System.Drawing.Size(17, 12)
        Me.lbl6_3.TabIndex = 5
        Me.lbl6_3.Text = "："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 12)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "6-3　意思の伝達"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(18, 164)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(155, 12)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "イ.生年月日・年齢を答える"
        '
        'lbl6_2
        '
        Me.lbl6_2.AutoSize = True
        Me.lbl6_2.Location = New System.Drawing.Point(61, 39)
        Me.lbl6_2.Name = "lbl6_2"
        Me.lbl6_2.Size = New System.Drawing.Size(17, 12)
        Me.lbl6_2.TabIndex = 3
        Me.lbl6_2.Text = "："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 146)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "ア.毎日の日課"
        '
        'lbl6_1
        '
        Me.lbl6_1.AutoSize = True
        Me.lbl6_1.Location = New System.Drawing.Point(61, 22)
        Me.lbl6_1.Name = "lbl6_1"
        Me.lbl6_1.Size = New System.Drawing.Size(17, 12)
        Me.lbl6_1.TabIndex = 1
        Me.lbl6_1.Text = "："
        '
        'lbl6_5ウ
        '
        Me.lbl6_5ウ.AutoSize = True
        Me.lbl6_5ウ.Location = New System.Drawing.Point(188, 183)
        Me.lbl6_5ウ.Name = "lbl6_5ウ"
        Me.lbl6_5ウ.Size = New System.Drawing.Size(17, 12)
        Me.lbl6_5ウ.TabIndex = 14
        Me.lbl6_5ウ.Text = "："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 201)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 12)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "エ.自分の名前を答える"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 183)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(167, 12)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "ウ.面接調査の直前記憶の有無"
        '
        'lbl6_5エ
        '
        Me.lbl6_5エ.AutoSize = True
        Me.lbl6_5エ.Location = New System.Drawing.Point(188, 201)
        Me.lbl6_5エ.Name = "lbl6_5エ"
        Me.lbl6_5エ.Size = New System.Drawing.Size(65, 12)
        Me.lbl6_5エ.TabIndex = 16
        Me.lbl6_5エ.Text = "：できない"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 12)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "カ.自分のいる場所を答える"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 220)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 12)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "オ.今の季節を理解する"
        '
        'lbl6_5ア
        '
        Me.lbl6_5ア.AutoSize = True
        Me.lbl6_5ア.Location = New System.Drawing.Point(188, 146)
        Me.lbl6_5ア.Name = "lbl6_5ア"
        Me.lbl6_5ア.Size = New System.Drawing.Size(17, 12)
        Me.lbl6_5ア.TabIndex = 10
        Me.lbl6_5ア.Text = "："
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 39)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(59, 12)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "6-2　聴力"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 22)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(59, 12)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "6-1　視力"
        '
        'lbl6_5イ
        '
        Me.lbl6_5イ.AutoSize = True
        Me.lbl6_5イ.Location = New System.Drawing.Point(188, 164)
        Me.lbl6_5イ.Name = "lbl6_5イ"
        Me.lbl6_5イ.Size = New System.Drawing.Size(65, 12)
        Me.lbl6_5イ.TabIndex = 12
        Me.lbl6_5イ.Text = "：できない"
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
        'fガイドライン0606_コミュニケーション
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
        Me.Name = "fガイドライン0606_コミュニケーション"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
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
    Friend WithEvents lbl6_5ア As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lbl6_5イ As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl6_5エ As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl6_5ウ As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl6_2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl6_1 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lbl6_4 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl6_3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl6_5オ As System.Windows.Forms.Label
    Friend WithEvents lbl6_5カ As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton67 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton68 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton69 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton70 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton71 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton72 As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton75 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton76 As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton73 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton74 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton79 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton80 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton77 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton78 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents MyToggleList41 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList42 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList43 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList44 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList29 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList30 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList31 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList32 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList33 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList34 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList35 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList36 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList37 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList38 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList39 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList40 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList25 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList26 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList27 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList28 As TelmeVik.MyToggleList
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
    Friend WithEvents Label14 As System.Windows.Forms.Label

End Class
