<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドラインN0603_認知精神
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
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton177 = New System.Windows.Forms.RadioButton()
        Me.RadioButton176 = New System.Windows.Forms.RadioButton()
        Me.RadioButton178 = New System.Windows.Forms.RadioButton()
        Me.lbl4_14 = New System.Windows.Forms.Label()
        Me.lbl4_15 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblyyyy = New System.Windows.Forms.Label()
        Me.lblvvv = New System.Windows.Forms.Label()
        Me.lbl4_1 = New System.Windows.Forms.Label()
        Me.lbl4_2 = New System.Windows.Forms.Label()
        Me.lbl4_13 = New System.Windows.Forms.Label()
        Me.lbl4_12 = New System.Windows.Forms.Label()
        Me.lbl4_11 = New System.Windows.Forms.Label()
        Me.lbl4_8 = New System.Windows.Forms.Label()
        Me.lbl4_9 = New System.Windows.Forms.Label()
        Me.lbl4_10 = New System.Windows.Forms.Label()
        Me.lbl4_7 = New System.Windows.Forms.Label()
        Me.lbl4_4 = New System.Windows.Forms.Label()
        Me.lbl4_5 = New System.Windows.Forms.Label()
        Me.lbl4_6 = New System.Windows.Forms.Label()
        Me.lbl4_3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblwww = New System.Windows.Forms.Label()
        Me.lblbbb = New System.Windows.Forms.Label()
        Me.lblggg = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.txt特記_精神 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.lbl3_1 = New System.Windows.Forms.Label()
        Me.lbl3_2 = New System.Windows.Forms.Label()
        Me.lbl3_8 = New System.Windows.Forms.Label()
        Me.lbl3_9 = New System.Windows.Forms.Label()
        Me.lbl3_7 = New System.Windows.Forms.Label()
        Me.lbl3_4 = New System.Windows.Forms.Label()
        Me.lbl3_5 = New System.Windows.Forms.Label()
        Me.lbl3_6 = New System.Windows.Forms.Label()
        Me.lbl3_3 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt特記_認知 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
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
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_6_アセス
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
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 1868)
        Me.Panel2.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(7, 736)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(113, 12)
        Me.Label37.TabIndex = 28
        Me.Label37.Text = "6-④精神・行動障害"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel8)
        Me.GroupBox4.Controls.Add(Me.Panel7)
        Me.GroupBox4.Controls.Add(Me.Panel6)
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.lbl4_14)
        Me.GroupBox4.Controls.Add(Me.lbl4_15)
        Me.GroupBox4.Controls.Add(Me.Label81)
        Me.GroupBox4.Controls.Add(Me.Label82)
        Me.GroupBox4.Controls.Add(Me.Label85)
        Me.GroupBox4.Controls.Add(Me.Label86)
        Me.GroupBox4.Controls.Add(Me.Label87)
        Me.GroupBox4.Controls.Add(Me.Label88)
        Me.GroupBox4.Controls.Add(Me.Label89)
        Me.GroupBox4.Controls.Add(Me.Label90)
        Me.GroupBox4.Controls.Add(Me.lblyyyy)
        Me.GroupBox4.Controls.Add(Me.lblvvv)
        Me.GroupBox4.Controls.Add(Me.lbl4_1)
        Me.GroupBox4.Controls.Add(Me.lbl4_2)
        Me.GroupBox4.Controls.Add(Me.lbl4_13)
        Me.GroupBox4.Controls.Add(Me.lbl4_12)
        Me.GroupBox4.Controls.Add(Me.lbl4_11)
        Me.GroupBox4.Controls.Add(Me.lbl4_8)
        Me.GroupBox4.Controls.Add(Me.lbl4_9)
        Me.GroupBox4.Controls.Add(Me.lbl4_10)
        Me.GroupBox4.Controls.Add(Me.lbl4_7)
        Me.GroupBox4.Controls.Add(Me.lbl4_4)
        Me.GroupBox4.Controls.Add(Me.lbl4_5)
        Me.GroupBox4.Controls.Add(Me.lbl4_6)
        Me.GroupBox4.Controls.Add(Me.lbl4_3)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.lblwww)
        Me.GroupBox4.Controls.Add(Me.lblbbb)
        Me.GroupBox4.Controls.Add(Me.lblggg)
        Me.GroupBox4.Controls.Add(Me.Label58)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.Label65)
        Me.GroupBox4.Controls.Add(Me.Label66)
        Me.GroupBox4.Controls.Add(Me.GroupBox12)
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(3, 758)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(327, 1091)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "要介護認定項目"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RadioButton13)
        Me.Panel8.Controls.Add(Me.RadioButton14)
        Me.Panel8.Controls.Add(Me.RadioButton15)
        Me.Panel8.Location = New System.Drawing.Point(36, 893)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(247, 24)
        Me.Panel8.TabIndex = 77
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.ForeColor = System.Drawing.Color.Black
        Me.RadioButton13.Location = New System.Drawing.Point(7, 5)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton13.TabIndex = 73
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "N4_21_異食行動,varchar,1,1"
        Me.RadioButton13.Text = "1.ない"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.ForeColor = System.Drawing.Color.Black
        Me.RadioButton14.Location = New System.Drawing.Point(185, 5)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton14.TabIndex = 75
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "N4_21_異食行動,varchar,1,3"
        Me.RadioButton14.Text = "3.ある"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton15.Location = New System.Drawing.Point(72, 5)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton15.TabIndex = 74
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "N4_21_異食行動,varchar,1,2"
        Me.RadioButton15.Text = "2.ときどきある"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton10)
        Me.Panel7.Controls.Add(Me.RadioButton11)
        Me.Panel7.Controls.Add(Me.RadioButton12)
        Me.Panel7.Location = New System.Drawing.Point(36, 845)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(247, 24)
        Me.Panel7.TabIndex = 76
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton10.Location = New System.Drawing.Point(7, 5)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton10.TabIndex = 73
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "N4_20_不潔行為,varchar,1,1"
        Me.RadioButton10.Text = "1.ない"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.ForeColor = System.Drawing.Color.Black
        Me.RadioButton11.Location = New System.Drawing.Point(185, 5)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton11.TabIndex = 75
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "N4_20_不潔行為,varchar,1,3"
        Me.RadioButton11.Text = "3.ある"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.ForeColor = System.Drawing.Color.Black
        Me.RadioButton12.Location = New System.Drawing.Point(72, 5)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton12.TabIndex = 74
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "N4_20_不潔行為,varchar,1,2"
        Me.RadioButton12.Text = "2.ときどきある"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton7)
        Me.Panel6.Controls.Add(Me.RadioButton8)
        Me.Panel6.Controls.Add(Me.RadioButton9)
        Me.Panel6.Location = New System.Drawing.Point(36, 798)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(247, 24)
        Me.Panel6.TabIndex = 75
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.ForeColor = System.Drawing.Color.Black
        Me.RadioButton7.Location = New System.Drawing.Point(7, 5)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton7.TabIndex = 73
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "N4_19_火の始末,varchar,1,1"
        Me.RadioButton7.Text = "1.ない"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton8.Location = New System.Drawing.Point(185, 5)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton8.TabIndex = 75
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "N4_19_火の始末,varchar,1,3"
        Me.RadioButton8.Text = "3.ある"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.ForeColor = System.Drawing.Color.Black
        Me.RadioButton9.Location = New System.Drawing.Point(72, 5)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton9.TabIndex = 74
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "N4_19_火の始末,varchar,1,2"
        Me.RadioButton9.Text = "2.ときどきある"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton4)
        Me.Panel5.Controls.Add(Me.RadioButton5)
        Me.Panel5.Controls.Add(Me.RadioButton6)
        Me.Panel5.Location = New System.Drawing.Point(36, 756)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(247, 24)
        Me.Panel5.TabIndex = 74
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(7, 5)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton4.TabIndex = 73
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "N4_18_徘徊,varchar,1,1"
        Me.RadioButton4.Text = "1.ない"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Location = New System.Drawing.Point(185, 5)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton5.TabIndex = 75
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "N4_18_徘徊,varchar,1,3"
        Me.RadioButton5.Text = "3.ある"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton6.Location = New System.Drawing.Point(72, 5)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton6.TabIndex = 74
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "N4_18_徘徊,varchar,1,2"
        Me.RadioButton6.Text = "2.ときどきある"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton1)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.RadioButton3)
        Me.Panel4.Location = New System.Drawing.Point(36, 715)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(247, 24)
        Me.Panel4.TabIndex = 73
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(7, 5)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 73
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "N4_17_暴言暴行,varchar,1,1"
        Me.RadioButton1.Text = "1.ない"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(185, 5)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton2.TabIndex = 75
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "N4_17_暴言暴行,varchar,1,3"
        Me.RadioButton2.Text = "3.ある"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(72, 5)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton3.TabIndex = 74
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "N4_17_暴言暴行,varchar,1,2"
        Me.RadioButton3.Text = "2.ときどきある"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton177)
        Me.Panel3.Controls.Add(Me.RadioButton176)
        Me.Panel3.Controls.Add(Me.RadioButton178)
        Me.Panel3.Location = New System.Drawing.Point(36, 673)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(247, 24)
        Me.Panel3.TabIndex = 29
        '
        'RadioButton177
        '
        Me.RadioButton177.AutoSize = True
        Me.RadioButton177.ForeColor = System.Drawing.Color.Black
        Me.RadioButton177.Location = New System.Drawing.Point(7, 5)
        Me.RadioButton177.Name = "RadioButton177"
        Me.RadioButton177.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton177.TabIndex = 73
        Me.RadioButton177.TabStop = True
        Me.RadioButton177.Tag = "N4_16_幻視幻聴,varchar,1,1"
        Me.RadioButton177.Text = "1.ない"
        Me.RadioButton177.UseVisualStyleBackColor = True
        '
        'RadioButton176
        '
        Me.RadioButton176.AutoSize = True
        Me.RadioButton176.ForeColor = System.Drawing.Color.Black
        Me.RadioButton176.Location = New System.Drawing.Point(185, 5)
        Me.RadioButton176.Name = "RadioButton176"
        Me.RadioButton176.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton176.TabIndex = 75
        Me.RadioButton176.TabStop = True
        Me.RadioButton176.Tag = "N4_16_幻視幻聴,varchar,1,3"
        Me.RadioButton176.Text = "3.ある"
        Me.RadioButton176.UseVisualStyleBackColor = True
        '
        'RadioButton178
        '
        Me.RadioButton178.AutoSize = True
        Me.RadioButton178.ForeColor = System.Drawing.Color.Black
        Me.RadioButton178.Location = New System.Drawing.Point(72, 5)
        Me.RadioButton178.Name = "RadioButton178"
        Me.RadioButton178.Size = New System.Drawing.Size(107, 16)
        Me.RadioButton178.TabIndex = 74
        Me.RadioButton178.TabStop = True
        Me.RadioButton178.Tag = "N4_16_幻視幻聴,varchar,1,2"
        Me.RadioButton178.Text = "2.ときどきある"
        Me.RadioButton178.UseVisualStyleBackColor = True
        '
        'lbl4_14
        '
        Me.lbl4_14.AutoSize = True
        Me.lbl4_14.Location = New System.Drawing.Point(49, 595)
        Me.lbl4_14.Name = "lbl4_14"
        Me.lbl4_14.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_14.TabIndex = 72
        Me.lbl4_14.Text = "："
        '
        'lbl4_15
        '
        Me.lbl4_15.AutoSize = True
        Me.lbl4_15.Location = New System.Drawing.Point(50, 638)
        Me.lbl4_15.Name = "lbl4_15"
        Me.lbl4_15.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_15.TabIndex = 71
        Me.lbl4_15.Text = "："
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(34, 595)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(17, 12)
        Me.Label81.TabIndex = 61
        Me.Label81.Text = "："
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(34, 638)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(17, 12)
        Me.Label82.TabIndex = 60
        Me.Label82.Text = "："
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.Blue
        Me.Label85.Location = New System.Drawing.Point(11, 876)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(89, 12)
        Me.Label85.TabIndex = 57
        Me.Label85.Text = "4-21　異食行動"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.Blue
        Me.Label86.Location = New System.Drawing.Point(11, 832)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(89, 12)
        Me.Label86.TabIndex = 56
        Me.Label86.Text = "4-20　不潔行為"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.ForeColor = System.Drawing.Color.Blue
        Me.Label87.Location = New System.Drawing.Point(11, 783)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(131, 12)
        Me.Label87.TabIndex = 55
        Me.Label87.Text = "4-19 　火の始末・管理"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.Blue
        Me.Label88.Location = New System.Drawing.Point(11, 741)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(143, 12)
        Me.Label88.TabIndex = 54
        Me.Label88.Text = "4-18 　目的なく動き回る"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.Color.Blue
        Me.Label89.Location = New System.Drawing.Point(11, 701)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(107, 12)
        Me.Label89.TabIndex = 53
        Me.Label89.Text = "4-17 　暴言・暴力"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.Blue
        Me.Label90.Location = New System.Drawing.Point(11, 659)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(107, 12)
        Me.Label90.TabIndex = 52
        Me.Label90.Text = "4-16 　幻視・幻聴"
        '
        'lblyyyy
        '
        Me.lblyyyy.AutoSize = True
        Me.lblyyyy.Location = New System.Drawing.Point(11, 617)
        Me.lblyyyy.Name = "lblyyyy"
        Me.lblyyyy.Size = New System.Drawing.Size(239, 12)
        Me.lblyyyy.TabIndex = 51
        Me.lblyyyy.Text = "4-15 　話がまとまらない、会話にならない"
        '
        'lblvvv
        '
        Me.lblvvv.AutoSize = True
        Me.lblvvv.Location = New System.Drawing.Point(11, 576)
        Me.lblvvv.Name = "lblvvv"
        Me.lblvvv.Size = New System.Drawing.Size(131, 12)
        Me.lblvvv.TabIndex = 50
        Me.lblvvv.Text = "4-14 　自分勝手な行動"
        '
        'lbl4_1
        '
        Me.lbl4_1.AutoSize = True
        Me.lbl4_1.Location = New System.Drawing.Point(49, 45)
        Me.lbl4_1.Name = "lbl4_1"
        Me.lbl4_1.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_1.TabIndex = 46
        Me.lbl4_1.Text = "："
        '
        'lbl4_2
        '
        Me.lbl4_2.AutoSize = True
        Me.lbl4_2.Location = New System.Drawing.Point(50, 88)
        Me.lbl4_2.Name = "lbl4_2"
        Me.lbl4_2.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_2.TabIndex = 45
        Me.lbl4_2.Text = "："
        '
        'lbl4_13
        '
        Me.lbl4_13.AutoSize = True
        Me.lbl4_13.Location = New System.Drawing.Point(50, 553)
        Me.lbl4_13.Name = "lbl4_13"
        Me.lbl4_13.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_13.TabIndex = 44
        Me.lbl4_13.Text = "："
        '
        'lbl4_12
        '
        Me.lbl4_12.AutoSize = True
        Me.lbl4_12.Location = New System.Drawing.Point(50, 508)
        Me.lbl4_12.Name = "lbl4_12"
        Me.lbl4_12.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_12.TabIndex = 42
        Me.lbl4_12.Text = "："
        '
        'lbl4_11
        '
        Me.lbl4_11.AutoSize = True
        Me.lbl4_11.Location = New System.Drawing.Point(50, 465)
        Me.lbl4_11.Name = "lbl4_11"
        Me.lbl4_11.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_11.TabIndex = 41
        Me.lbl4_11.Text = "："
        '
        'lbl4_8
        '
        Me.lbl4_8.AutoSize = True
        Me.lbl4_8.Location = New System.Drawing.Point(50, 332)
        Me.lbl4_8.Name = "lbl4_8"
        Me.lbl4_8.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_8.TabIndex = 40
        Me.lbl4_8.Text = "："
        '
        'lbl4_9
        '
        Me.lbl4_9.AutoSize = True
        Me.lbl4_9.Location = New System.Drawing.Point(50, 379)
        Me.lbl4_9.Name = "lbl4_9"
        Me.lbl4_9.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_9.TabIndex = 39
        Me.lbl4_9.Text = "："
        '
        'lbl4_10
        '
        Me.lbl4_10.AutoSize = True
        Me.lbl4_10.Location = New System.Drawing.Point(50, 428)
        Me.lbl4_10.Name = "lbl4_10"
        Me.lbl4_10.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_10.TabIndex = 38
        Me.lbl4_10.Text = "："
        '
        'lbl4_7
        '
        Me.lbl4_7.AutoSize = True
        Me.lbl4_7.Location = New System.Drawing.Point(50, 294)
        Me.lbl4_7.Name = "lbl4_7"
        Me.lbl4_7.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_7.TabIndex = 37
        Me.lbl4_7.Text = "："
        '
        'lbl4_4
        '
        Me.lbl4_4.AutoSize = True
        Me.lbl4_4.Location = New System.Drawing.Point(49, 168)
        Me.lbl4_4.Name = "lbl4_4"
        Me.lbl4_4.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_4.TabIndex = 36
        Me.lbl4_4.Text = "："
        '
        'lbl4_5
        '
        Me.lbl4_5.AutoSize = True
        Me.lbl4_5.Location = New System.Drawing.Point(50, 211)
        Me.lbl4_5.Name = "lbl4_5"
        Me.lbl4_5.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_5.TabIndex = 35
        Me.lbl4_5.Text = "："
        '
        'lbl4_6
        '
        Me.lbl4_6.AutoSize = True
        Me.lbl4_6.Location = New System.Drawing.Point(49, 254)
        Me.lbl4_6.Name = "lbl4_6"
        Me.lbl4_6.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_6.TabIndex = 34
        Me.lbl4_6.Text = "："
        '
        'lbl4_3
        '
        Me.lbl4_3.AutoSize = True
        Me.lbl4_3.Location = New System.Drawing.Point(49, 127)
        Me.lbl4_3.Name = "lbl4_3"
        Me.lbl4_3.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_3.TabIndex = 33
        Me.lbl4_3.Text = "："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(34, 45)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(34, 87)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(17, 12)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(35, 553)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(35, 508)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 27
        Me.Label25.Text = "："
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(35, 465)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 12)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "："
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(35, 332)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "："
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(35, 379)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "："
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(35, 428)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "："
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(35, 294)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "："
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(34, 168)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 12)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "："
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(34, 211)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 12)
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "："
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(34, 254)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(17, 12)
        Me.Label48.TabIndex = 19
        Me.Label48.Text = "："
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(34, 127)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(17, 12)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "："
        '
        'lblwww
        '
        Me.lblwww.AutoSize = True
        Me.lblwww.Location = New System.Drawing.Point(11, 532)
        Me.lblwww.Name = "lblwww"
        Me.lblwww.Size = New System.Drawing.Size(137, 12)
        Me.lblwww.TabIndex = 16
        Me.lblwww.Text = "4-13　独り言や独り笑い"
        '
        'lblbbb
        '
        Me.lblbbb.AutoSize = True
        Me.lblbbb.Location = New System.Drawing.Point(11, 488)
        Me.lblbbb.Name = "lblbbb"
        Me.lblbbb.Size = New System.Drawing.Size(113, 12)
        Me.lblbbb.TabIndex = 15
        Me.lblbbb.Text = "4-12　ひどい物忘れ"
        '
        'lblggg
        '
        Me.lblggg.AutoSize = True
        Me.lblggg.Location = New System.Drawing.Point(11, 449)
        Me.lblggg.Name = "lblggg"
        Me.lblggg.Size = New System.Drawing.Size(161, 12)
        Me.lblggg.TabIndex = 14
        Me.lblggg.Text = "4-11　物を壊す、衣類を破く"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(11, 405)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(221, 12)
        Me.Label58.TabIndex = 13
        Me.Label58.Text = "4-10　ものを集める、無断でもってくる"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(11, 356)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(185, 12)
        Me.Label59.TabIndex = 12
        Me.Label59.Text = "4-9 　外に出たがり目が離せない"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(11, 314)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(233, 12)
        Me.Label60.TabIndex = 11
        Me.Label60.Text = "4-8 　落ち着きがない（「家に帰る」等）"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(11, 274)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(125, 12)
        Me.Label61.TabIndex = 10
        Me.Label61.Text = "4-7 　介護に抵抗する"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(11, 232)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(101, 12)
        Me.Label62.TabIndex = 9
        Me.Label62.Text = "4-6 　大声を出す"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(11, 190)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(161, 12)
        Me.Label63.TabIndex = 8
        Me.Label63.Text = "4-5 　しつこく同じ話をする"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(11, 149)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(101, 12)
        Me.Label64.TabIndex = 7
        Me.Label64.Text = "4-4 　昼夜の逆転"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(11, 110)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(149, 12)
        Me.Label65.TabIndex = 6
        Me.Label65.Text = "4-3 　感情が不安定になる"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(11, 68)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(101, 12)
        Me.Label66.TabIndex = 4
        Me.Label66.Text = "4-2 　作話をする"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txt特記_精神)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 924)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(313, 156)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "特記事項"
        '
        'txt特記_精神
        '
        Me.txt特記_精神.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt特記_精神.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt特記_精神.Location = New System.Drawing.Point(7, 16)
        Me.txt特記_精神.Multiline = True
        Me.txt特記_精神.Name = "txt特記_精神"
        Me.txt特記_精神.ReadOnly = True
        Me.txt特記_精神.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt特記_精神.Size = New System.Drawing.Size(299, 134)
        Me.txt特記_精神.TabIndex = 0
        Me.txt特記_精神.TabStop = False
        Me.txt特記_精神.Tag = ""
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(11, 23)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(209, 12)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "4-1 　被害妄想（物を盗られたなど）"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(7, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(77, 12)
        Me.Label53.TabIndex = 26
        Me.Label53.Text = "6-②生活機能"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton27)
        Me.GroupBox1.Controls.Add(Me.RadioButton28)
        Me.GroupBox1.Controls.Add(Me.RadioButton29)
        Me.GroupBox1.Controls.Add(Me.lbl3_1)
        Me.GroupBox1.Controls.Add(Me.lbl3_2)
        Me.GroupBox1.Controls.Add(Me.lbl3_8)
        Me.GroupBox1.Controls.Add(Me.lbl3_9)
        Me.GroupBox1.Controls.Add(Me.lbl3_7)
        Me.GroupBox1.Controls.Add(Me.lbl3_4)
        Me.GroupBox1.Controls.Add(Me.lbl3_5)
        Me.GroupBox1.Controls.Add(Me.lbl3_6)
        Me.GroupBox1.Controls.Add(Me.lbl3_3)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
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
        Me.GroupBox1.Location = New System.Drawing.Point(3, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(327, 671)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton27.Location = New System.Drawing.Point(36, 474)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(227, 16)
        Me.RadioButton27.TabIndex = 52
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "N3_10_発言対応,varchar,1,3"
        Me.RadioButton27.Text = "3.介護者の言っていることが通じない"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.ForeColor = System.Drawing.Color.Black
        Me.RadioButton28.Location = New System.Drawing.Point(36, 452)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(263, 16)
        Me.RadioButton28.TabIndex = 51
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "N3_10_発言対応,varchar,1,2"
        Me.RadioButton28.Text = "2.介護者の言っていることがときどき通じる"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.ForeColor = System.Drawing.Color.Black
        Me.RadioButton29.Location = New System.Drawing.Point(36, 430)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(215, 16)
        Me.RadioButton29.TabIndex = 50
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "N3_10_発言対応,varchar,1,1"
        Me.RadioButton29.Text = "1.介護者の言っていることが通じる"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'lbl3_1
        '
        Me.lbl3_1.AutoSize = True
        Me.lbl3_1.Location = New System.Drawing.Point(49, 45)
        Me.lbl3_1.Name = "lbl3_1"
        Me.lbl3_1.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_1.TabIndex = 46
        Me.lbl3_1.Text = "："
        '
        'lbl3_2
        '
        Me.lbl3_2.AutoSize = True
        Me.lbl3_2.Location = New System.Drawing.Point(50, 88)
        Me.lbl3_2.Name = "lbl3_2"
        Me.lbl3_2.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_2.TabIndex = 45
        Me.lbl3_2.Text = "："
        '
        'lbl3_8
        '
        Me.lbl3_8.AutoSize = True
        Me.lbl3_8.Location = New System.Drawing.Point(50, 332)
        Me.lbl3_8.Name = "lbl3_8"
        Me.lbl3_8.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_8.TabIndex = 40
        Me.lbl3_8.Text = "："
        '
        'lbl3_9
        '
        Me.lbl3_9.AutoSize = True
        Me.lbl3_9.Location = New System.Drawing.Point(50, 379)
        Me.lbl3_9.Name = "lbl3_9"
        Me.lbl3_9.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_9.TabIndex = 39
        Me.lbl3_9.Text = "："
        '
        'lbl3_7
        '
        Me.lbl3_7.AutoSize = True
        Me.lbl3_7.Location = New System.Drawing.Point(50, 294)
        Me.lbl3_7.Name = "lbl3_7"
        Me.lbl3_7.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_7.TabIndex = 37
        Me.lbl3_7.Text = "："
        '
        'lbl3_4
        '
        Me.lbl3_4.AutoSize = True
        Me.lbl3_4.Location = New System.Drawing.Point(49, 168)
        Me.lbl3_4.Name = "lbl3_4"
        Me.lbl3_4.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_4.TabIndex = 36
        Me.lbl3_4.Text = "："
        '
        'lbl3_5
        '
        Me.lbl3_5.AutoSize = True
        Me.lbl3_5.Location = New System.Drawing.Point(50, 211)
        Me.lbl3_5.Name = "lbl3_5"
        Me.lbl3_5.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_5.TabIndex = 35
        Me.lbl3_5.Text = "："
        '
        'lbl3_6
        '
        Me.lbl3_6.AutoSize = True
        Me.lbl3_6.Location = New System.Drawing.Point(49, 254)
        Me.lbl3_6.Name = "lbl3_6"
        Me.lbl3_6.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_6.TabIndex = 34
        Me.lbl3_6.Text = "："
        '
        'lbl3_3
        '
        Me.lbl3_3.AutoSize = True
        Me.lbl3_3.Location = New System.Drawing.Point(49, 127)
        Me.lbl3_3.Name = "lbl3_3"
        Me.lbl3_3.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_3.TabIndex = 33
        Me.lbl3_3.Text = "："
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
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(11, 405)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(161, 12)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "3-10　介護者の発言への対応"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(11, 356)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(197, 12)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "3-9 　外出すると戻れない（迷子）"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(11, 314)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 12)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "3-8 　徘徊"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 274)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(173, 12)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "3-7 　自分のいる場所を答える"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(11, 232)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(149, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "3-6 　今の季節を理解する"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "3-5 　自分の名前を答える"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 149)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(149, 12)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "3-4 　面接調査の直前記憶"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(173, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "3-3 　生年月日や年齢を答える"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(161, 12)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "3-2 　毎日の日課を理解する"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt特記_認知)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 499)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(313, 156)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "特記事項"
        '
        'txt特記_認知
        '
        Me.txt特記_認知.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt特記_認知.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt特記_認知.Location = New System.Drawing.Point(7, 16)
        Me.txt特記_認知.Multiline = True
        Me.txt特記_認知.Name = "txt特記_認知"
        Me.txt特記_認知.ReadOnly = True
        Me.txt特記_認知.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt特記_認知.Size = New System.Drawing.Size(299, 134)
        Me.txt特記_認知.TabIndex = 0
        Me.txt特記_認知.TabStop = False
        Me.txt特記_認知.Tag = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "3-1 　意思の伝達"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Location = New System.Drawing.Point(352, 530)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(409, 83)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "援助の希望（家族）"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(10, 16)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(392, 58)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Tag = "援助の希望_家族,varchar,256"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox6)
        Me.GroupBox10.Location = New System.Drawing.Point(352, 754)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(434, 95)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "特記、解決すべき課題など"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(10, 16)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(415, 67)
        Me.TextBox6.TabIndex = 0
        Me.TextBox6.Tag = "特記_認知精神行動,varchar,340"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBox5)
        Me.GroupBox9.Location = New System.Drawing.Point(352, 620)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(409, 128)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "援助の計画"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(10, 16)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(392, 105)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.Tag = "援助の計画,varchar,512"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBox4)
        Me.GroupBox8.Location = New System.Drawing.Point(351, 394)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(410, 130)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "援助の希望（本人）"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(10, 16)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(392, 105)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "援助の希望_本人,varchar,512"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Location = New System.Drawing.Point(351, 242)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(466, 146)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "援助の現状"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox3)
        Me.GroupBox7.Location = New System.Drawing.Point(238, 19)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(220, 116)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "（サービス）"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(10, 16)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(201, 93)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Tag = "援助の現状_サービス,varchar,224"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBox2)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(225, 116)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "（家族）"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(10, 16)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(201, 93)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Tag = "援助の現状_家族,varchar,224"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox1)
        Me.GroupBox11.Location = New System.Drawing.Point(351, 31)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(410, 202)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "家族等からの情報と観察"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(10, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(392, 178)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "家族からの情報と観察,varchar,896"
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
        'fガイドラインN0603_認知精神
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
        Me.Name = "fガイドラインN0603_認知精神"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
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
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl4_1 As System.Windows.Forms.Label
    Friend WithEvents lbl4_2 As System.Windows.Forms.Label
    Friend WithEvents lbl4_13 As System.Windows.Forms.Label
    Friend WithEvents lbl4_12 As System.Windows.Forms.Label
    Friend WithEvents lbl4_11 As System.Windows.Forms.Label
    Friend WithEvents lbl4_8 As System.Windows.Forms.Label
    Friend WithEvents lbl4_9 As System.Windows.Forms.Label
    Friend WithEvents lbl4_10 As System.Windows.Forms.Label
    Friend WithEvents lbl4_7 As System.Windows.Forms.Label
    Friend WithEvents lbl4_4 As System.Windows.Forms.Label
    Friend WithEvents lbl4_5 As System.Windows.Forms.Label
    Friend WithEvents lbl4_6 As System.Windows.Forms.Label
    Friend WithEvents lbl4_3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lblwww As System.Windows.Forms.Label
    Friend WithEvents lblbbb As System.Windows.Forms.Label
    Friend WithEvents lblggg As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents txt特記_精神 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl3_1 As System.Windows.Forms.Label
    Friend WithEvents lbl3_2 As System.Windows.Forms.Label
    Friend WithEvents lbl3_8 As System.Windows.Forms.Label
    Friend WithEvents lbl3_9 As System.Windows.Forms.Label
    Friend WithEvents lbl3_7 As System.Windows.Forms.Label
    Friend WithEvents lbl3_4 As System.Windows.Forms.Label
    Friend WithEvents lbl3_5 As System.Windows.Forms.Label
    Friend WithEvents lbl3_6 As System.Windows.Forms.Label
    Friend WithEvents lbl3_3 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt特記_認知 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lbl4_14 As System.Windows.Forms.Label
    Friend WithEvents lbl4_15 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents lblyyyy As System.Windows.Forms.Label
    Friend WithEvents lblvvv As System.Windows.Forms.Label
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton177 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton176 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton178 As System.Windows.Forms.RadioButton
End Class
