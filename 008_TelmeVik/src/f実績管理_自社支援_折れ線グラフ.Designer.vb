<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f実績管理_自社支援_折れ線グラフ
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f実績管理_自社支援_折れ線グラフ))
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.panel合計色 = New System.Windows.Forms.Panel
        Me.Label97 = New System.Windows.Forms.Label
        Me.panel色情報_グラフ線色 = New System.Windows.Forms.Panel
        Me.panel色_訪問介護_線色 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label41 = New System.Windows.Forms.Label
        Me.lbl名称ふりがな = New System.Windows.Forms.Label
        Me.lbl名称 = New System.Windows.Forms.Label
        Me.panel色情報リスト背景色 = New System.Windows.Forms.Panel
        Me.panel色_偶数行 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.panel色_奇数行 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.baseサービス種類別プロパティ = New System.Windows.Forms.Panel
        Me.lbl名称_見出し = New System.Windows.Forms.Label
        Me.pic氏名 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn自社実績推移 = New TelmeVik.MyButton
        Me.My折れ線グラフ1 = New TelmeVik.My折れ線グラフ
        Me.btn事業者別推移 = New TelmeVik.MyButton
        Me.btn利用者別推移 = New TelmeVik.MyButton
        Me.My一覧SelectList1 = New TelmeVik.My一覧SelectList
        Me.MyBtn予防 = New TelmeVik.MyButton
        Me.MyBtn居宅 = New TelmeVik.MyButton
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panel色情報_グラフ線色.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.panel色情報リスト背景色.SuspendLayout()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmb対象年月
        '
        Me.cmb対象年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb対象年月.DropDownHeight = 92
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.DropDownWidth = 110
        Me.cmb対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.IntegralHeight = False
        Me.cmb対象年月.Location = New System.Drawing.Point(153, 109)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(94, 20)
        Me.cmb対象年月.TabIndex = 368
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label110)
        Me.Panel1.Controls.Add(Me.Label109)
        Me.Panel1.Controls.Add(Me.Label108)
        Me.Panel1.Controls.Add(Me.Label107)
        Me.Panel1.Controls.Add(Me.Label106)
        Me.Panel1.Controls.Add(Me.Label105)
        Me.Panel1.Controls.Add(Me.Label104)
        Me.Panel1.Controls.Add(Me.Label103)
        Me.Panel1.Controls.Add(Me.Label102)
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Panel1.Controls.Add(Me.Label100)
        Me.Panel1.Controls.Add(Me.Label99)
        Me.Panel1.Controls.Add(Me.Label98)
        Me.Panel1.Location = New System.Drawing.Point(26, 568)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 22)
        Me.Panel1.TabIndex = 457
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(873, 3)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(62, 12)
        Me.Label110.TabIndex = 604
        Me.Label110.Text = "xx,xxx"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(808, 3)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(62, 12)
        Me.Label109.TabIndex = 603
        Me.Label109.Text = "xx,xxx"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(744, 3)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(62, 12)
        Me.Label108.TabIndex = 602
        Me.Label108.Text = "xx,xxx"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(678, 3)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(62, 12)
        Me.Label107.TabIndex = 601
        Me.Label107.Text = "xx,xxx"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(613, 3)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(62, 12)
        Me.Label106.TabIndex = 600
        Me.Label106.Text = "xx,xxx"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(549, 3)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(62, 12)
        Me.Label105.TabIndex = 599
        Me.Label105.Text = "xx,xxx"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(483, 3)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(62, 12)
        Me.Label104.TabIndex = 598
        Me.Label104.Text = "xx,xxx"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(418, 3)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(62, 12)
        Me.Label103.TabIndex = 597
        Me.Label103.Text = "xx,xxx"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(353, 3)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(62, 12)
        Me.Label102.TabIndex = 596
        Me.Label102.Text = "xx,xxx"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(288, 3)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(62, 12)
        Me.Label101.TabIndex = 595
        Me.Label101.Text = "xx,xxx"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(223, 4)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(62, 12)
        Me.Label100.TabIndex = 594
        Me.Label100.Text = "xx,xxx"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(158, 3)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(62, 12)
        Me.Label99.TabIndex = 593
        Me.Label99.Text = "xxx,xxx"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(75, 4)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(65, 12)
        Me.Label98.TabIndex = 592
        Me.Label98.Text = "合計単位数"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(26, 140)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 458
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(877, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 12)
        Me.Label15.TabIndex = 476
        Me.Label15.Text = "08年 1月"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(816, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 12)
        Me.Label14.TabIndex = 475
        Me.Label14.Text = "07年12月"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(753, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 12)
        Me.Label13.TabIndex = 474
        Me.Label13.Text = "07年11月"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(688, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 12)
        Me.Label12.TabIndex = 473
        Me.Label12.Text = "07年10月"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(624, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 12)
        Me.Label11.TabIndex = 472
        Me.Label11.Text = "07年 9月"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(559, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 12)
        Me.Label10.TabIndex = 471
        Me.Label10.Text = "07年 8月"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(493, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 12)
        Me.Label9.TabIndex = 470
        Me.Label9.Text = "07年 7月"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(429, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 12)
        Me.Label8.TabIndex = 469
        Me.Label8.Text = "07年 6月"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(364, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 12)
        Me.Label7.TabIndex = 468
        Me.Label7.Text = "07年 5月"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(296, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 12)
        Me.Label6.TabIndex = 467
        Me.Label6.Text = "07年 4月"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(235, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 12)
        Me.Label2.TabIndex = 466
        Me.Label2.Text = "07年 3月"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(77, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 421
        Me.Label21.Text = "年月"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(166, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 12)
        Me.Label5.TabIndex = 465
        Me.Label5.Text = "07年 2月"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(60, 239)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(0, 12)
        Me.Label27.TabIndex = 549
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(60, 258)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(0, 12)
        Me.Label28.TabIndex = 550
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(60, 296)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(0, 12)
        Me.Label29.TabIndex = 552
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(60, 277)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(0, 12)
        Me.Label30.TabIndex = 554
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(60, 315)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(0, 12)
        Me.Label62.TabIndex = 556
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(60, 334)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 12)
        Me.Label63.TabIndex = 558
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(151, 218)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(0, 12)
        Me.Label78.TabIndex = 573
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(151, 237)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(0, 12)
        Me.Label79.TabIndex = 575
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(151, 257)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(0, 12)
        Me.Label80.TabIndex = 577
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(151, 276)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(0, 12)
        Me.Label81.TabIndex = 579
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(151, 294)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(0, 12)
        Me.Label82.TabIndex = 581
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(151, 315)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(0, 12)
        Me.Label83.TabIndex = 583
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(151, 334)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(0, 12)
        Me.Label84.TabIndex = 585
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(116, 2)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(0, 12)
        Me.Label85.TabIndex = 587
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.LightGray
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(758, 4)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(49, 12)
        Me.Label94.TabIndex = 632
        Me.Label94.Text = "xxx 名"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.LightGray
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(366, 4)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(49, 12)
        Me.Label89.TabIndex = 631
        Me.Label89.Text = "xxx 名"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.LightGray
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(496, 4)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(49, 12)
        Me.Label90.TabIndex = 630
        Me.Label90.Text = "xxx 名"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.LightGray
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(300, 4)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(49, 12)
        Me.Label88.TabIndex = 635
        Me.Label88.Text = "xxx 名"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.LightGray
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(821, 4)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(49, 12)
        Me.Label95.TabIndex = 634
        Me.Label95.Text = "xxx 名"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.LightGray
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(563, 4)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(49, 12)
        Me.Label91.TabIndex = 633
        Me.Label91.Text = "xxx 名"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.LightGray
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(235, 4)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(49, 12)
        Me.Label87.TabIndex = 626
        Me.Label87.Text = "xxx 名"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.LightGray
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(431, 4)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(49, 12)
        Me.Label111.TabIndex = 625
        Me.Label111.Text = "xxx 名"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.LightGray
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(693, 4)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(49, 12)
        Me.Label93.TabIndex = 624
        Me.Label93.Text = "xxx 名"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.LightGray
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(172, 4)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(49, 12)
        Me.Label86.TabIndex = 629
        Me.Label86.Text = "xxx 名"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.LightGray
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(626, 4)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(49, 12)
        Me.Label92.TabIndex = 628
        Me.Label92.Text = "xxx 名"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.LightGray
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(885, 4)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(49, 12)
        Me.Label96.TabIndex = 627
        Me.Label96.Text = "xxx 名"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panel合計色
        '
        Me.panel合計色.BackColor = System.Drawing.Color.Gray
        Me.panel合計色.Location = New System.Drawing.Point(33, 345)
        Me.panel合計色.Name = "panel合計色"
        Me.panel合計色.Size = New System.Drawing.Size(10, 13)
        Me.panel合計色.TabIndex = 637
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(46, 346)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(29, 12)
        Me.Label97.TabIndex = 638
        Me.Label97.Text = "合計"
        '
        'panel色情報_グラフ線色
        '
        Me.panel色情報_グラフ線色.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.panel色情報_グラフ線色.Controls.Add(Me.panel色_訪問介護_線色)
        Me.panel色情報_グラフ線色.Controls.Add(Me.Label17)
        Me.panel色情報_グラフ線色.Location = New System.Drawing.Point(106, 617)
        Me.panel色情報_グラフ線色.Name = "panel色情報_グラフ線色"
        Me.panel色情報_グラフ線色.Size = New System.Drawing.Size(100, 30)
        Me.panel色情報_グラフ線色.TabIndex = 640
        '
        'panel色_訪問介護_線色
        '
        Me.panel色_訪問介護_線色.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.panel色_訪問介護_線色.Location = New System.Drawing.Point(6, 3)
        Me.panel色_訪問介護_線色.Name = "panel色_訪問介護_線色"
        Me.panel色_訪問介護_線色.Size = New System.Drawing.Size(10, 13)
        Me.panel色_訪問介護_線色.TabIndex = 484
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(18, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(81, 12)
        Me.Label17.TabIndex = 408
        Me.Label17.Text = "訪問介護_線色"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Location = New System.Drawing.Point(15, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "担当ケアマネ"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(46, 114)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(101, 12)
        Me.Label42.TabIndex = 647
        Me.Label42.Text = "年間実績基準年月"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label43.ForeColor = System.Drawing.Color.Gray
        Me.Label43.Location = New System.Drawing.Point(151, 165)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 12)
        Me.Label43.TabIndex = 648
        Me.Label43.Text = "単位数"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Controls.Add(Me.Label85)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(26, 380)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(125, 16)
        Me.Panel3.TabIndex = 649
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.Label96)
        Me.Panel4.Controls.Add(Me.Label92)
        Me.Panel4.Controls.Add(Me.Label86)
        Me.Panel4.Controls.Add(Me.Label93)
        Me.Panel4.Controls.Add(Me.Label111)
        Me.Panel4.Controls.Add(Me.Label87)
        Me.Panel4.Controls.Add(Me.Label91)
        Me.Panel4.Controls.Add(Me.Label95)
        Me.Panel4.Controls.Add(Me.Label88)
        Me.Panel4.Controls.Add(Me.Label90)
        Me.Panel4.Controls.Add(Me.Label89)
        Me.Panel4.Controls.Add(Me.Label94)
        Me.Panel4.Location = New System.Drawing.Point(26, 589)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(949, 22)
        Me.Panel4.TabIndex = 650
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(75, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(77, 12)
        Me.Label41.TabIndex = 592
        Me.Label41.Text = "合計利用者数"
        '
        'lbl名称ふりがな
        '
        Me.lbl名称ふりがな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名称ふりがな.Location = New System.Drawing.Point(75, 56)
        Me.lbl名称ふりがな.Name = "lbl名称ふりがな"
        Me.lbl名称ふりがな.Size = New System.Drawing.Size(284, 13)
        Me.lbl名称ふりがな.TabIndex = 654
        Me.lbl名称ふりがな.Tag = ""
        '
        'lbl名称
        '
        Me.lbl名称.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名称.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名称.Location = New System.Drawing.Point(74, 67)
        Me.lbl名称.Name = "lbl名称"
        Me.lbl名称.Size = New System.Drawing.Size(285, 16)
        Me.lbl名称.TabIndex = 655
        Me.lbl名称.Tag = ""
        '
        'panel色情報リスト背景色
        '
        Me.panel色情報リスト背景色.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.panel色情報リスト背景色.Controls.Add(Me.panel色_偶数行)
        Me.panel色情報リスト背景色.Controls.Add(Me.Label4)
        Me.panel色情報リスト背景色.Controls.Add(Me.panel色_奇数行)
        Me.panel色情報リスト背景色.Controls.Add(Me.Label3)
        Me.panel色情報リスト背景色.Location = New System.Drawing.Point(226, 617)
        Me.panel色情報リスト背景色.Name = "panel色情報リスト背景色"
        Me.panel色情報リスト背景色.Size = New System.Drawing.Size(100, 30)
        Me.panel色情報リスト背景色.TabIndex = 656
        '
        'panel色_偶数行
        '
        Me.panel色_偶数行.BackColor = System.Drawing.Color.LemonChiffon
        Me.panel色_偶数行.Location = New System.Drawing.Point(6, 17)
        Me.panel色_偶数行.Name = "panel色_偶数行"
        Me.panel色_偶数行.Size = New System.Drawing.Size(10, 13)
        Me.panel色_偶数行.TabIndex = 486
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(18, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 485
        Me.Label4.Text = "偶数行"
        '
        'panel色_奇数行
        '
        Me.panel色_奇数行.BackColor = System.Drawing.Color.MistyRose
        Me.panel色_奇数行.Location = New System.Drawing.Point(6, 3)
        Me.panel色_奇数行.Name = "panel色_奇数行"
        Me.panel色_奇数行.Size = New System.Drawing.Size(10, 13)
        Me.panel色_奇数行.TabIndex = 484
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(18, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 408
        Me.Label3.Text = "奇数行"
        '
        'baseサービス種類別プロパティ
        '
        Me.baseサービス種類別プロパティ.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.baseサービス種類別プロパティ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.baseサービス種類別プロパティ.Location = New System.Drawing.Point(397, 48)
        Me.baseサービス種類別プロパティ.Name = "baseサービス種類別プロパティ"
        Me.baseサービス種類別プロパティ.Size = New System.Drawing.Size(300, 34)
        Me.baseサービス種類別プロパティ.TabIndex = 657
        Me.baseサービス種類別プロパティ.Visible = False
        '
        'lbl名称_見出し
        '
        Me.lbl名称_見出し.AutoSize = True
        Me.lbl名称_見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lbl名称_見出し.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名称_見出し.Location = New System.Drawing.Point(25, 66)
        Me.lbl名称_見出し.Name = "lbl名称_見出し"
        Me.lbl名称_見出し.Size = New System.Drawing.Size(33, 13)
        Me.lbl名称_見出し.TabIndex = 658
        Me.lbl名称_見出し.Text = "名称"
        '
        'pic氏名
        '
        Me.pic氏名.Image = My.Resources.Resources.名前欄_6実績長2
        Me.pic氏名.Location = New System.Drawing.Point(63, 48)
        Me.pic氏名.Name = "pic氏名"
        Me.pic氏名.Size = New System.Drawing.Size(312, 37)
        Me.pic氏名.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic氏名.TabIndex = 653
        Me.pic氏名.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox3.Image = My.Resources.Resources.ネームプレート_5_実績
        Me.PictureBox3.Location = New System.Drawing.Point(18, 41)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(712, 57)
        Me.PictureBox3.TabIndex = 651
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(735, 53)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(218, 34)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 397
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_5_実績
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 396
        Me.PictureBox1.TabStop = False
        '
        'btn自社実績推移
        '
        Me.btn自社実績推移._MyIs選択状態 = True
        Me.btn自社実績推移._Myツールチップ = ""
        Me.btn自社実績推移._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn自社実績推移._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn自社実績推移._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn自社実績推移._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn自社実績推移._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
        Me.btn自社実績推移._My文字列 = "自社実績推移"
        Me.btn自社実績推移._My文字列フォント = Nothing
        Me.btn自社実績推移._My文字表示位置 = en.文字列表示位置.センター
        Me.btn自社実績推移._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn自社実績推移._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn自社実績推移._My無効_文字色 = System.Drawing.Color.White
        Me.btn自社実績推移._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn自社実績推移._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn自社実績推移._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn自社実績推移._My通常_文字色 = System.Drawing.Color.Black
        Me.btn自社実績推移._My通常_表面色 = System.Drawing.Color.White
        Me.btn自社実績推移._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn自社実績推移._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn自社実績推移._My選択中_文字色 = System.Drawing.Color.White
        Me.btn自社実績推移._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn自社実績推移.Enabled = False
        Me.btn自社実績推移.Location = New System.Drawing.Point(805, 105)
        Me.btn自社実績推移.Name = "btn自社実績推移"
        Me.btn自社実績推移.Size = New System.Drawing.Size(157, 29)
        Me.btn自社実績推移.TabIndex = 660
        '
        'My折れ線グラフ1
        '
        Me.My折れ線グラフ1._MyBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My折れ線グラフ1._MyTotalColor = System.Drawing.Color.Empty
        Me.My折れ線グラフ1._Myメモリ幅 = 40
        Me.My折れ線グラフ1._My最大数値 = 10000
        Me.My折れ線グラフ1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My折れ線グラフ1.Items = Nothing
        Me.My折れ線グラフ1.Location = New System.Drawing.Point(148, 180)
        Me.My折れ線グラフ1.Name = "My折れ線グラフ1"
        Me.My折れ線グラフ1.Size = New System.Drawing.Size(821, 216)
        Me.My折れ線グラフ1.TabIndex = 636
        '
        'btn事業者別推移
        '
        Me.btn事業者別推移._MyIs選択状態 = False
        Me.btn事業者別推移._Myツールチップ = ""
        Me.btn事業者別推移._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn事業者別推移._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn事業者別推移._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn事業者別推移._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn事業者別推移._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
        Me.btn事業者別推移._My文字列 = "事業者別推移"
        Me.btn事業者別推移._My文字列フォント = Nothing
        Me.btn事業者別推移._My文字表示位置 = en.文字列表示位置.センター
        Me.btn事業者別推移._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn事業者別推移._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業者別推移._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn事業者別推移._My無効_表面色 = System.Drawing.Color.White
        Me.btn事業者別推移._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn事業者別推移._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業者別推移._My通常_文字色 = System.Drawing.Color.Black
        Me.btn事業者別推移._My通常_表面色 = System.Drawing.Color.White
        Me.btn事業者別推移._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業者別推移._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn事業者別推移._My選択中_文字色 = System.Drawing.Color.White
        Me.btn事業者別推移._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn事業者別推移.Enabled = False
        Me.btn事業者別推移.Location = New System.Drawing.Point(641, 105)
        Me.btn事業者別推移.Name = "btn事業者別推移"
        Me.btn事業者別推移.Size = New System.Drawing.Size(157, 29)
        Me.btn事業者別推移.TabIndex = 643
        '
        'btn利用者別推移
        '
        Me.btn利用者別推移._MyIs選択状態 = False
        Me.btn利用者別推移._Myツールチップ = ""
        Me.btn利用者別推移._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別推移._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別推移._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別推移._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn利用者別推移._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
        Me.btn利用者別推移._My文字列 = "利用者別推移"
        Me.btn利用者別推移._My文字列フォント = Nothing
        Me.btn利用者別推移._My文字表示位置 = en.文字列表示位置.センター
        Me.btn利用者別推移._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別推移._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別推移._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn利用者別推移._My無効_表面色 = System.Drawing.Color.White
        Me.btn利用者別推移._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別推移._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別推移._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者別推移._My通常_表面色 = System.Drawing.Color.White
        Me.btn利用者別推移._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別推移._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別推移._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者別推移._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者別推移.Location = New System.Drawing.Point(477, 105)
        Me.btn利用者別推移.Name = "btn利用者別推移"
        Me.btn利用者別推移.Size = New System.Drawing.Size(157, 29)
        Me.btn利用者別推移.TabIndex = 642
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(27, 398)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(958, 170)
        Me.My一覧SelectList1.TabIndex = 402
        '
        'MyBtn予防
        '
        Me.MyBtn予防._MyIs選択状態 = False
        Me.MyBtn予防._Myツールチップ = ""
        Me.MyBtn予防._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
        Me.MyBtn予防._My文字列 = "予防"
        Me.MyBtn予防._My文字列フォント = Nothing
        Me.MyBtn予防._My文字表示位置 = en.文字列表示位置.センター
        Me.MyBtn予防._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn予防._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn予防._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn予防.Location = New System.Drawing.Point(341, 109)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn予防.TabIndex = 662
        Me.MyBtn予防.Tag = "予防ボタン"
        '
        'MyBtn居宅
        '
        Me.MyBtn居宅._MyIs選択状態 = False
        Me.MyBtn居宅._Myツールチップ = ""
        Me.MyBtn居宅._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
        Me.MyBtn居宅._My文字列 = "居宅"
        Me.MyBtn居宅._My文字列フォント = Nothing
        Me.MyBtn居宅._My文字表示位置 = en.文字列表示位置.センター
        Me.MyBtn居宅._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn居宅._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn居宅._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn居宅.Location = New System.Drawing.Point(280, 109)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn居宅.TabIndex = 661
        Me.MyBtn居宅.Tag = "居宅ボタン"
        '
        'f実績管理_自社支援_折れ線グラフ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.MyBtn予防)
        Me.Controls.Add(Me.MyBtn居宅)
        Me.Controls.Add(Me.btn自社実績推移)
        Me.Controls.Add(Me.lbl名称_見出し)
        Me.Controls.Add(Me.baseサービス種類別プロパティ)
        Me.Controls.Add(Me.panel色情報リスト背景色)
        Me.Controls.Add(Me.My折れ線グラフ1)
        Me.Controls.Add(Me.lbl名称ふりがな)
        Me.Controls.Add(Me.lbl名称)
        Me.Controls.Add(Me.pic氏名)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.panel色情報_グラフ線色)
        Me.Controls.Add(Me.btn事業者別推移)
        Me.Controls.Add(Me.btn利用者別推移)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.panel合計色)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmb対象年月)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f実績管理_自社支援_折れ線グラフ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_利用者_事業者別_一覧"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panel色情報_グラフ線色.ResumeLayout(False)
        Me.panel色情報_グラフ線色.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.panel色情報リスト背景色.ResumeLayout(False)
        Me.panel色情報リスト背景色.PerformLayout()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents My一覧SelectList1 As My一覧SelectList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents My折れ線グラフ1 As My折れ線グラフ
    Friend WithEvents panel合計色 As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents panel色情報_グラフ線色 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents panel色_訪問介護_線色 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn利用者別推移 As MyButton
    Friend WithEvents btn事業者別推移 As MyButton
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lbl名称ふりがな As System.Windows.Forms.Label
    Friend WithEvents lbl名称 As System.Windows.Forms.Label
    Friend WithEvents pic氏名 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents panel色情報リスト背景色 As System.Windows.Forms.Panel
    Friend WithEvents panel色_偶数行 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents panel色_奇数行 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents baseサービス種類別プロパティ As System.Windows.Forms.Panel
    Friend WithEvents lbl名称_見出し As System.Windows.Forms.Label
    Friend WithEvents btn自社実績推移 As MyButton
    Friend WithEvents MyBtn予防 As MyButton
    Friend WithEvents MyBtn居宅 As MyButton
End Class
