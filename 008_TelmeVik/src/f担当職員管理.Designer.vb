<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f担当職員管理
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f担当職員管理))
        Me.zBase利用者別_基準年月 = New System.Windows.Forms.Panel
        Me.lbl基準年月 = New System.Windows.Forms.Label
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbl名 = New System.Windows.Forms.Label
        Me.lbl姓 = New System.Windows.Forms.Label
        Me.lbl名_かな = New System.Windows.Forms.Label
        Me.lbl姓_かな = New System.Windows.Forms.Label
        Me.pic氏名 = New System.Windows.Forms.PictureBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl利用者名_月日 = New System.Windows.Forms.Label
        Me.lbl介護保険サービス名称 = New System.Windows.Forms.Label
        Me.zBase合計 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl表示件数 = New System.Windows.Forms.Label
        Me.lbl開始時間 = New System.Windows.Forms.Label
        Me.cmb介護保険サービス名称6 = New System.Windows.Forms.ComboBox
        Me.cmb介護保険サービス名称4 = New System.Windows.Forms.ComboBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.cmb介護保険サービス名称5 = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmb介護保険サービス名称3 = New System.Windows.Forms.ComboBox
        Me.cmb介護保険サービス名称2 = New System.Windows.Forms.ComboBox
        Me.cmb介護保険サービス名称1 = New System.Windows.Forms.ComboBox
        Me.cmb担当職員一覧 = New System.Windows.Forms.ComboBox
        Me.zBase一括設定 = New System.Windows.Forms.Panel
        Me.radio一括解除 = New System.Windows.Forms.RadioButton
        Me.radio一括設定 = New System.Windows.Forms.RadioButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.btn一括設定1 = New System.Windows.Forms.Button
        Me.btn一括設定2 = New System.Windows.Forms.Button
        Me.btn一括設定3 = New System.Windows.Forms.Button
        Me.btn一括設定4 = New System.Windows.Forms.Button
        Me.btn一括設定5 = New System.Windows.Forms.Button
        Me.btn一括設定6 = New System.Windows.Forms.Button
        Me.My一覧SelectList_日常業務_付帯1 = New TelmeVik.My一覧SelectList_日常業務_付帯
        Me.Myサービス種類ボタン1 = New TelmeVik.Myサービス種類ボタン
        Me.zBase利用者別_基準年月.SuspendLayout()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase合計.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.zBase一括設定.SuspendLayout()
        Me.SuspendLayout()
        '
        'zBase利用者別_基準年月
        '
        Me.zBase利用者別_基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.zBase利用者別_基準年月.Controls.Add(Me.lbl基準年月)
        Me.zBase利用者別_基準年月.Controls.Add(Me.cmb基準年月)
        Me.zBase利用者別_基準年月.Controls.Add(Me.Label24)
        Me.zBase利用者別_基準年月.Controls.Add(Me.lbl名)
        Me.zBase利用者別_基準年月.Controls.Add(Me.lbl姓)
        Me.zBase利用者別_基準年月.Controls.Add(Me.lbl名_かな)
        Me.zBase利用者別_基準年月.Controls.Add(Me.lbl姓_かな)
        Me.zBase利用者別_基準年月.Controls.Add(Me.pic氏名)
        Me.zBase利用者別_基準年月.Location = New System.Drawing.Point(31, 54)
        Me.zBase利用者別_基準年月.Name = "zBase利用者別_基準年月"
        Me.zBase利用者別_基準年月.Size = New System.Drawing.Size(690, 35)
        Me.zBase利用者別_基準年月.TabIndex = 582
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.lbl基準年月.Location = New System.Drawing.Point(245, 16)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(53, 12)
        Me.lbl基準年月.TabIndex = 565
        Me.lbl基準年月.Text = "基準年月"
        '
        'cmb基準年月
        '
        Me.cmb基準年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb基準年月.DropDownHeight = 92
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.DropDownWidth = 110
        Me.cmb基準年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb基準年月.FormattingEnabled = True
        Me.cmb基準年月.IntegralHeight = False
        Me.cmb基準年月.Location = New System.Drawing.Point(301, 12)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(94, 20)
        Me.cmb基準年月.TabIndex = 564
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 13)
        Me.Label24.TabIndex = 526
        Me.Label24.Text = "氏名"
        '
        'lbl名
        '
        Me.lbl名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名.Location = New System.Drawing.Point(137, 18)
        Me.lbl名.Name = "lbl名"
        Me.lbl名.Size = New System.Drawing.Size(84, 18)
        Me.lbl名.TabIndex = 524
        Me.lbl名.Tag = ""
        '
        'lbl姓
        '
        Me.lbl姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl姓.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓.Location = New System.Drawing.Point(54, 18)
        Me.lbl姓.Name = "lbl姓"
        Me.lbl姓.Size = New System.Drawing.Size(82, 18)
        Me.lbl姓.TabIndex = 523
        Me.lbl姓.Tag = ""
        '
        'lbl名_かな
        '
        Me.lbl名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名_かな.Location = New System.Drawing.Point(137, 5)
        Me.lbl名_かな.Name = "lbl名_かな"
        Me.lbl名_かな.Size = New System.Drawing.Size(80, 12)
        Me.lbl名_かな.TabIndex = 522
        Me.lbl名_かな.Tag = ""
        '
        'lbl姓_かな
        '
        Me.lbl姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl姓_かな.Location = New System.Drawing.Point(55, 5)
        Me.lbl姓_かな.Name = "lbl姓_かな"
        Me.lbl姓_かな.Size = New System.Drawing.Size(78, 12)
        Me.lbl姓_かな.TabIndex = 521
        Me.lbl姓_かな.Tag = ""
        '
        'pic氏名
        '
        Me.pic氏名.Image = My.Resources.Resources.名前欄_4日常業務
        Me.pic氏名.Location = New System.Drawing.Point(44, -2)
        Me.pic氏名.Name = "pic氏名"
        Me.pic氏名.Size = New System.Drawing.Size(190, 38)
        Me.pic氏名.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic氏名.TabIndex = 525
        Me.pic氏名.TabStop = False
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(821, 46)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(74, 22)
        Me.btn印刷.TabIndex = 569
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(901, 46)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 568
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 583
        Me.PictureBox1.TabStop = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(859, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 12)
        Me.Label14.TabIndex = 510
        Me.Label14.Text = "計 999 件"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(753, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 12)
        Me.Label11.TabIndex = 509
        Me.Label11.Text = "計 999 件"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(647, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 12)
        Me.Label10.TabIndex = 508
        Me.Label10.Text = "計 999 件"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl利用者名_月日
        '
        Me.lbl利用者名_月日.AutoSize = True
        Me.lbl利用者名_月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl利用者名_月日.Location = New System.Drawing.Point(11, 7)
        Me.lbl利用者名_月日.Name = "lbl利用者名_月日"
        Me.lbl利用者名_月日.Size = New System.Drawing.Size(29, 12)
        Me.lbl利用者名_月日.TabIndex = 379
        Me.lbl利用者名_月日.Text = "月日"
        '
        'lbl介護保険サービス名称
        '
        Me.lbl介護保険サービス名称.AutoSize = True
        Me.lbl介護保険サービス名称.BackColor = System.Drawing.Color.Transparent
        Me.lbl介護保険サービス名称.Location = New System.Drawing.Point(184, 7)
        Me.lbl介護保険サービス名称.Name = "lbl介護保険サービス名称"
        Me.lbl介護保険サービス名称.Size = New System.Drawing.Size(66, 12)
        Me.lbl介護保険サービス名称.TabIndex = 384
        Me.lbl介護保険サービス名称.Text = "サービス名称"
        '
        'zBase合計
        '
        Me.zBase合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.zBase合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase合計.Controls.Add(Me.Label14)
        Me.zBase合計.Controls.Add(Me.Label11)
        Me.zBase合計.Controls.Add(Me.Label10)
        Me.zBase合計.Controls.Add(Me.Label6)
        Me.zBase合計.Controls.Add(Me.Label3)
        Me.zBase合計.Controls.Add(Me.Label1)
        Me.zBase合計.Controls.Add(Me.lbl表示件数)
        Me.zBase合計.Location = New System.Drawing.Point(27, 614)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(949, 35)
        Me.zBase合計.TabIndex = 558
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(545, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 12)
        Me.Label6.TabIndex = 507
        Me.Label6.Text = "計 999 件"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(441, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 12)
        Me.Label3.TabIndex = 506
        Me.Label3.Text = "計 999 件"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(338, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 12)
        Me.Label1.TabIndex = 505
        Me.Label1.Text = "計 999 件"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl表示件数
        '
        Me.lbl表示件数.Location = New System.Drawing.Point(26, 4)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 283
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        Me.lbl表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl開始時間
        '
        Me.lbl開始時間.AutoSize = True
        Me.lbl開始時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl開始時間.Location = New System.Drawing.Point(103, 7)
        Me.lbl開始時間.Name = "lbl開始時間"
        Me.lbl開始時間.Size = New System.Drawing.Size(77, 12)
        Me.lbl開始時間.TabIndex = 385
        Me.lbl開始時間.Text = "開始終了時間"
        '
        'cmb介護保険サービス名称6
        '
        Me.cmb介護保険サービス名称6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称6.FormattingEnabled = True
        Me.cmb介護保険サービス名称6.Location = New System.Drawing.Point(824, 1)
        Me.cmb介護保険サービス名称6.Name = "cmb介護保険サービス名称6"
        Me.cmb介護保険サービス名称6.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称6.TabIndex = 392
        Me.cmb介護保険サービス名称6.Tag = "担当者指定"
        '
        'cmb介護保険サービス名称4
        '
        Me.cmb介護保険サービス名称4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称4.FormattingEnabled = True
        Me.cmb介護保険サービス名称4.Location = New System.Drawing.Point(616, 1)
        Me.cmb介護保険サービス名称4.Name = "cmb介護保険サービス名称4"
        Me.cmb介護保険サービス名称4.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称4.TabIndex = 390
        Me.cmb介護保険サービス名称4.Tag = "担当者指定"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(25, 46)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(710, 54)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 560
        Me.PictureBox4.TabStop = False
        '
        'cmb介護保険サービス名称5
        '
        Me.cmb介護保険サービス名称5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称5.FormattingEnabled = True
        Me.cmb介護保険サービス名称5.Location = New System.Drawing.Point(720, 1)
        Me.cmb介護保険サービス名称5.Name = "cmb介護保険サービス名称5"
        Me.cmb介護保険サービス名称5.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称5.TabIndex = 391
        Me.cmb介護保険サービス名称5.Tag = "担当者指定"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.cmb介護保険サービス名称6)
        Me.Panel2.Controls.Add(Me.cmb介護保険サービス名称5)
        Me.Panel2.Controls.Add(Me.cmb介護保険サービス名称4)
        Me.Panel2.Controls.Add(Me.cmb介護保険サービス名称3)
        Me.Panel2.Controls.Add(Me.cmb介護保険サービス名称2)
        Me.Panel2.Controls.Add(Me.cmb介護保険サービス名称1)
        Me.Panel2.Controls.Add(Me.lbl利用者名_月日)
        Me.Panel2.Controls.Add(Me.lbl介護保険サービス名称)
        Me.Panel2.Controls.Add(Me.lbl開始時間)
        Me.Panel2.Location = New System.Drawing.Point(26, 138)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 26)
        Me.Panel2.TabIndex = 559
        '
        'cmb介護保険サービス名称3
        '
        Me.cmb介護保険サービス名称3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称3.FormattingEnabled = True
        Me.cmb介護保険サービス名称3.Location = New System.Drawing.Point(512, 1)
        Me.cmb介護保険サービス名称3.Name = "cmb介護保険サービス名称3"
        Me.cmb介護保険サービス名称3.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称3.TabIndex = 389
        Me.cmb介護保険サービス名称3.Tag = "担当者指定"
        '
        'cmb介護保険サービス名称2
        '
        Me.cmb介護保険サービス名称2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称2.FormattingEnabled = True
        Me.cmb介護保険サービス名称2.Location = New System.Drawing.Point(408, 1)
        Me.cmb介護保険サービス名称2.Name = "cmb介護保険サービス名称2"
        Me.cmb介護保険サービス名称2.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称2.TabIndex = 388
        Me.cmb介護保険サービス名称2.Tag = "担当者指定"
        '
        'cmb介護保険サービス名称1
        '
        Me.cmb介護保険サービス名称1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称1.FormattingEnabled = True
        Me.cmb介護保険サービス名称1.Location = New System.Drawing.Point(304, 1)
        Me.cmb介護保険サービス名称1.Name = "cmb介護保険サービス名称1"
        Me.cmb介護保険サービス名称1.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称1.TabIndex = 387
        Me.cmb介護保険サービス名称1.Tag = "担当者指定"
        '
        'cmb担当職員一覧
        '
        Me.cmb担当職員一覧.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当職員一覧.DropDownWidth = 250
        Me.cmb担当職員一覧.FormattingEnabled = True
        Me.cmb担当職員一覧.Location = New System.Drawing.Point(600, 48)
        Me.cmb担当職員一覧.Name = "cmb担当職員一覧"
        Me.cmb担当職員一覧.Size = New System.Drawing.Size(119, 20)
        Me.cmb担当職員一覧.TabIndex = 584
        Me.cmb担当職員一覧.Tag = "担当者指定"
        '
        'zBase一括設定
        '
        Me.zBase一括設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase一括設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase一括設定.Controls.Add(Me.radio一括解除)
        Me.zBase一括設定.Controls.Add(Me.radio一括設定)
        Me.zBase一括設定.Controls.Add(Me.Label25)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定1)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定2)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定3)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定4)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定5)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定6)
        Me.zBase一括設定.Location = New System.Drawing.Point(27, 590)
        Me.zBase一括設定.Name = "zBase一括設定"
        Me.zBase一括設定.Size = New System.Drawing.Size(949, 23)
        Me.zBase一括設定.TabIndex = 585
        '
        'radio一括解除
        '
        Me.radio一括解除.AutoSize = True
        Me.radio一括解除.Location = New System.Drawing.Point(233, 2)
        Me.radio一括解除.Name = "radio一括解除"
        Me.radio一括解除.Size = New System.Drawing.Size(71, 16)
        Me.radio一括解除.TabIndex = 547
        Me.radio一括解除.Text = "一括解除"
        Me.radio一括解除.UseVisualStyleBackColor = True
        '
        'radio一括設定
        '
        Me.radio一括設定.AutoSize = True
        Me.radio一括設定.Checked = True
        Me.radio一括設定.Location = New System.Drawing.Point(156, 2)
        Me.radio一括設定.Name = "radio一括設定"
        Me.radio一括設定.Size = New System.Drawing.Size(71, 16)
        Me.radio一括設定.TabIndex = 546
        Me.radio一括設定.TabStop = True
        Me.radio一括設定.Text = "一括設定"
        Me.radio一括設定.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(14, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(178, 12)
        Me.Label25.TabIndex = 543
        Me.Label25.Text = "金額欄は管理者のみ表示されます。"
        Me.Label25.Visible = False
        '
        'btn一括設定1
        '
        Me.btn一括設定1.Location = New System.Drawing.Point(303, 0)
        Me.btn一括設定1.Name = "btn一括設定1"
        Me.btn一括設定1.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定1.TabIndex = 499
        Me.btn一括設定1.Text = "一括設定"
        Me.btn一括設定1.UseVisualStyleBackColor = True
        '
        'btn一括設定2
        '
        Me.btn一括設定2.Location = New System.Drawing.Point(407, 0)
        Me.btn一括設定2.Name = "btn一括設定2"
        Me.btn一括設定2.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定2.TabIndex = 500
        Me.btn一括設定2.Text = "一括設定"
        Me.btn一括設定2.UseVisualStyleBackColor = True
        '
        'btn一括設定3
        '
        Me.btn一括設定3.Location = New System.Drawing.Point(511, 0)
        Me.btn一括設定3.Name = "btn一括設定3"
        Me.btn一括設定3.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定3.TabIndex = 501
        Me.btn一括設定3.Text = "一括設定"
        Me.btn一括設定3.UseVisualStyleBackColor = True
        '
        'btn一括設定4
        '
        Me.btn一括設定4.Location = New System.Drawing.Point(615, 0)
        Me.btn一括設定4.Name = "btn一括設定4"
        Me.btn一括設定4.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定4.TabIndex = 502
        Me.btn一括設定4.Text = "一括設定"
        Me.btn一括設定4.UseVisualStyleBackColor = True
        '
        'btn一括設定5
        '
        Me.btn一括設定5.Location = New System.Drawing.Point(719, 0)
        Me.btn一括設定5.Name = "btn一括設定5"
        Me.btn一括設定5.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定5.TabIndex = 503
        Me.btn一括設定5.Text = "一括設定"
        Me.btn一括設定5.UseVisualStyleBackColor = True
        '
        'btn一括設定6
        '
        Me.btn一括設定6.Location = New System.Drawing.Point(823, 0)
        Me.btn一括設定6.Name = "btn一括設定6"
        Me.btn一括設定6.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定6.TabIndex = 504
        Me.btn一括設定6.Text = "一括設定"
        Me.btn一括設定6.UseVisualStyleBackColor = True
        '
        'My一覧SelectList_日常業務_付帯1
        '
        Me.My一覧SelectList_日常業務_付帯1._Button_X = 0
        Me.My一覧SelectList_日常業務_付帯1.Location = New System.Drawing.Point(27, 165)
        Me.My一覧SelectList_日常業務_付帯1.Name = "My一覧SelectList_日常業務_付帯1"
        Me.My一覧SelectList_日常業務_付帯1.Size = New System.Drawing.Size(949, 425)
        Me.My一覧SelectList_日常業務_付帯1.TabIndex = 580
        '
        'Myサービス種類ボタン1
        '
        Me.Myサービス種類ボタン1._Is提供モード_加減算設定画面 = False
        Me.Myサービス種類ボタン1._Is提供モード_担当職員管理 = True
        Me.Myサービス種類ボタン1._選択済み_サービス種類 = 0
        Me.Myサービス種類ボタン1.Location = New System.Drawing.Point(745, 74)
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.Myサービス種類ボタン1.Size = New System.Drawing.Size(230, 108)
        Me.Myサービス種類ボタン1.TabIndex = 586
        '
        'f担当職員管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.zBase一括設定)
        Me.Controls.Add(Me.zBase利用者別_基準年月)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.My一覧SelectList_日常業務_付帯1)
        Me.Controls.Add(Me.zBase合計)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmb担当職員一覧)
        Me.Controls.Add(Me.Myサービス種類ボタン1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f担当職員管理"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        Me.zBase利用者別_基準年月.ResumeLayout(False)
        Me.zBase利用者別_基準年月.PerformLayout()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase合計.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.zBase一括設定.ResumeLayout(False)
        Me.zBase一括設定.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents zBase利用者別_基準年月 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents pic氏名 As System.Windows.Forms.PictureBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents My一覧SelectList_日常業務_付帯1 As TelmeVik.My一覧SelectList_日常業務_付帯
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名_月日 As System.Windows.Forms.Label
    Friend WithEvents lbl介護保険サービス名称 As System.Windows.Forms.Label
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents lbl開始時間 As System.Windows.Forms.Label
    Friend WithEvents cmb介護保険サービス名称6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称4 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents cmb介護保険サービス名称5 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmb介護保険サービス名称3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb担当職員一覧 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents zBase一括設定 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents btn一括設定1 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定2 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定3 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定4 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定5 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定6 As System.Windows.Forms.Button
    Friend WithEvents radio一括解除 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括設定 As System.Windows.Forms.RadioButton
    Friend WithEvents Myサービス種類ボタン1 As TelmeVik.Myサービス種類ボタン
End Class
