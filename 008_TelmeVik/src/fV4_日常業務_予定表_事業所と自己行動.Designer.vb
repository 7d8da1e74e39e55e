<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常業務_予定表_事業所と自己行動
    Inherits System.Windows.Forms.Form

    'Form はコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_日常業務_予定表_事業所と自己行動))
        Me.Button2 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmb表示対象月 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt内容入力行 = New System.Windows.Forms.TextBox
        Me.My日常業務_予定表_PageButton1 = New TelmeVik.My日常業務_予定表_PageButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.radio赤色 = New System.Windows.Forms.RadioButton
        Me.radio黒色 = New System.Windows.Forms.RadioButton
        Me.btn色変更 = New System.Windows.Forms.Button
        Me.radio青色 = New System.Windows.Forms.RadioButton
        Me.radio緑色 = New System.Windows.Forms.RadioButton
        Me.Label70 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lbl予定内容2 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.lst日付_16日以降 = New TelmeVik.MyGradSelectList
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbl予定内容1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lst日付_15日まで = New TelmeVik.MyGradSelectList
        Me.grp月間予定表 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.MyGradSelectList1 = New TelmeVik.MyGradSelectList
        Me.txtお知らせ1 = New System.Windows.Forms.TextBox
        Me.txtお知らせ5 = New System.Windows.Forms.TextBox
        Me.txtお知らせ2 = New System.Windows.Forms.TextBox
        Me.txtお知らせ4 = New System.Windows.Forms.TextBox
        Me.txtお知らせ3 = New System.Windows.Forms.TextBox
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.radio非公開 = New System.Windows.Forms.RadioButton
        Me.radio指定グループ限定 = New System.Windows.Forms.RadioButton
        Me.radio公開する = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp月間予定表.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(796, 47)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 22)
        Me.Button2.TabIndex = 2
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(858, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 137
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(512, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 337
        Me.Label20.Text = "表示対象"
        '
        'cmb表示対象月
        '
        Me.cmb表示対象月.BackColor = System.Drawing.SystemColors.Window
        Me.cmb表示対象月.DropDownHeight = 110
        Me.cmb表示対象月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb表示対象月.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb表示対象月.FormattingEnabled = True
        Me.cmb表示対象月.IntegralHeight = False
        Me.cmb表示対象月.Location = New System.Drawing.Point(570, 58)
        Me.cmb表示対象月.Name = "cmb表示対象月"
        Me.cmb表示対象月.Size = New System.Drawing.Size(115, 23)
        Me.cmb表示対象月.TabIndex = 338
        Me.cmb表示対象月.Tag = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.txt内容入力行)
        Me.GroupBox2.Controls.Add(Me.My日常業務_予定表_PageButton1)
        Me.GroupBox2.Controls.Add(Me.Panel9)
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Location = New System.Drawing.Point(25, 113)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(928, 356)
        Me.GroupBox2.TabIndex = 586
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "【予定表】"
        '
        'txt内容入力行
        '
        Me.txt内容入力行.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容入力行.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容入力行.Location = New System.Drawing.Point(64, 332)
        Me.txt内容入力行.MaxLength = 100
        Me.txt内容入力行.Name = "txt内容入力行"
        Me.txt内容入力行.Size = New System.Drawing.Size(389, 19)
        Me.txt内容入力行.TabIndex = 581
        '
        'My日常業務_予定表_PageButton1
        '
        Me.My日常業務_予定表_PageButton1.Location = New System.Drawing.Point(10, 18)
        Me.My日常業務_予定表_PageButton1.Name = "My日常業務_予定表_PageButton1"
        Me.My日常業務_予定表_PageButton1.Size = New System.Drawing.Size(443, 24)
        Me.My日常業務_予定表_PageButton1.TabIndex = 580
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel9.Controls.Add(Me.radio赤色)
        Me.Panel9.Controls.Add(Me.radio黒色)
        Me.Panel9.Controls.Add(Me.btn色変更)
        Me.Panel9.Controls.Add(Me.radio青色)
        Me.Panel9.Controls.Add(Me.radio緑色)
        Me.Panel9.Controls.Add(Me.Label70)
        Me.Panel9.Location = New System.Drawing.Point(464, 21)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(196, 21)
        Me.Panel9.TabIndex = 578
        '
        'radio赤色
        '
        Me.radio赤色.AutoSize = True
        Me.radio赤色.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.radio赤色.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.radio赤色.Location = New System.Drawing.Point(159, 2)
        Me.radio赤色.Name = "radio赤色"
        Me.radio赤色.Size = New System.Drawing.Size(35, 16)
        Me.radio赤色.TabIndex = 329
        Me.radio赤色.TabStop = True
        Me.radio赤色.Text = "赤"
        Me.radio赤色.UseVisualStyleBackColor = False
        '
        'radio黒色
        '
        Me.radio黒色.AutoSize = True
        Me.radio黒色.ForeColor = System.Drawing.Color.Black
        Me.radio黒色.Location = New System.Drawing.Point(54, 2)
        Me.radio黒色.Name = "radio黒色"
        Me.radio黒色.Size = New System.Drawing.Size(35, 16)
        Me.radio黒色.TabIndex = 326
        Me.radio黒色.TabStop = True
        Me.radio黒色.Text = "黒"
        Me.radio黒色.UseVisualStyleBackColor = True
        '
        'btn色変更
        '
        Me.btn色変更.ForeColor = System.Drawing.Color.Black
        Me.btn色変更.Location = New System.Drawing.Point(212, 1)
        Me.btn色変更.Name = "btn色変更"
        Me.btn色変更.Size = New System.Drawing.Size(51, 20)
        Me.btn色変更.TabIndex = 579
        Me.btn色変更.Text = "色変更"
        Me.btn色変更.UseVisualStyleBackColor = True
        '
        'radio青色
        '
        Me.radio青色.AutoSize = True
        Me.radio青色.ForeColor = System.Drawing.Color.Blue
        Me.radio青色.Location = New System.Drawing.Point(89, 2)
        Me.radio青色.Name = "radio青色"
        Me.radio青色.Size = New System.Drawing.Size(35, 16)
        Me.radio青色.TabIndex = 327
        Me.radio青色.TabStop = True
        Me.radio青色.Text = "青"
        Me.radio青色.UseVisualStyleBackColor = True
        '
        'radio緑色
        '
        Me.radio緑色.AutoSize = True
        Me.radio緑色.ForeColor = System.Drawing.Color.Green
        Me.radio緑色.Location = New System.Drawing.Point(124, 2)
        Me.radio緑色.Name = "radio緑色"
        Me.radio緑色.Size = New System.Drawing.Size(35, 16)
        Me.radio緑色.TabIndex = 328
        Me.radio緑色.TabStop = True
        Me.radio緑色.Text = "緑"
        Me.radio緑色.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(3, 4)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(47, 12)
        Me.Label70.TabIndex = 577
        Me.Label70.Text = "表示色："
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel7.Controls.Add(Me.lbl予定内容2)
        Me.Panel7.Controls.Add(Me.PictureBox3)
        Me.Panel7.Controls.Add(Me.lst日付_16日以降)
        Me.Panel7.Location = New System.Drawing.Point(472, 48)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(446, 300)
        Me.Panel7.TabIndex = 576
        '
        'lbl予定内容2
        '
        Me.lbl予定内容2.AutoSize = True
        Me.lbl予定内容2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lbl予定内容2.ForeColor = System.Drawing.Color.Black
        Me.lbl予定内容2.Location = New System.Drawing.Point(163, 7)
        Me.lbl予定内容2.Name = "lbl予定内容2"
        Me.lbl予定内容2.Size = New System.Drawing.Size(145, 12)
        Me.lbl予定内容2.TabIndex = 466
        Me.lbl予定内容2.Text = "平成xx年xx月xx日 ～ xx日"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(440, 21)
        Me.PictureBox3.TabIndex = 464
        Me.PictureBox3.TabStop = False
        '
        'lst日付_16日以降
        '
        Me.lst日付_16日以降._MyIs有効_ホイール = False
        Me.lst日付_16日以降._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst日付_16日以降._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst日付_16日以降._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst日付_16日以降._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst日付_16日以降._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst日付_16日以降._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst日付_16日以降._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst日付_16日以降._My無効_表面色 = System.Drawing.Color.White
        Me.lst日付_16日以降._My行の高さ = 17
        Me.lst日付_16日以降._My行表示_無変化 = False
        Me.lst日付_16日以降._My行間 = 0
        Me.lst日付_16日以降._My行頭Index = -1
        Me.lst日付_16日以降._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst日付_16日以降._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst日付_16日以降._My通常_文字色 = System.Drawing.Color.Black
        Me.lst日付_16日以降._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst日付_16日以降._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst日付_16日以降._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst日付_16日以降._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst日付_16日以降._My選択中_文字色 = System.Drawing.Color.White
        Me.lst日付_16日以降._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst日付_16日以降.ListIndex = -1
        Me.lst日付_16日以降.ListIndexWithNoEvent = -1
        Me.lst日付_16日以降.Location = New System.Drawing.Point(3, 24)
        Me.lst日付_16日以降.Name = "lst日付_16日以降"
        Me.lst日付_16日以降.Size = New System.Drawing.Size(457, 272)
        Me.lst日付_16日以降.TabIndex = 467
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel6.Controls.Add(Me.lbl予定内容1)
        Me.Panel6.Controls.Add(Me.PictureBox2)
        Me.Panel6.Controls.Add(Me.lst日付_15日まで)
        Me.Panel6.Location = New System.Drawing.Point(10, 48)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(446, 282)
        Me.Panel6.TabIndex = 575
        '
        'lbl予定内容1
        '
        Me.lbl予定内容1.AutoSize = True
        Me.lbl予定内容1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lbl予定内容1.ForeColor = System.Drawing.Color.Black
        Me.lbl予定内容1.Location = New System.Drawing.Point(173, 7)
        Me.lbl予定内容1.Name = "lbl予定内容1"
        Me.lbl予定内容1.Size = New System.Drawing.Size(145, 12)
        Me.lbl予定内容1.TabIndex = 466
        Me.lbl予定内容1.Text = "平成xx年xx月xx日 ～ xx日"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(440, 21)
        Me.PictureBox2.TabIndex = 464
        Me.PictureBox2.TabStop = False
        '
        'lst日付_15日まで
        '
        Me.lst日付_15日まで._MyIs有効_ホイール = False
        Me.lst日付_15日まで._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst日付_15日まで._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst日付_15日まで._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst日付_15日まで._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst日付_15日まで._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst日付_15日まで._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst日付_15日まで._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst日付_15日まで._My無効_表面色 = System.Drawing.Color.White
        Me.lst日付_15日まで._My行の高さ = 17
        Me.lst日付_15日まで._My行表示_無変化 = False
        Me.lst日付_15日まで._My行間 = 0
        Me.lst日付_15日まで._My行頭Index = -1
        Me.lst日付_15日まで._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst日付_15日まで._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst日付_15日まで._My通常_文字色 = System.Drawing.Color.Black
        Me.lst日付_15日まで._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst日付_15日まで._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst日付_15日まで._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst日付_15日まで._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst日付_15日まで._My選択中_文字色 = System.Drawing.Color.White
        Me.lst日付_15日まで._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst日付_15日まで.ListIndex = -1
        Me.lst日付_15日まで.ListIndexWithNoEvent = -1
        Me.lst日付_15日まで.Location = New System.Drawing.Point(3, 24)
        Me.lst日付_15日まで.Name = "lst日付_15日まで"
        Me.lst日付_15日まで.Size = New System.Drawing.Size(457, 255)
        Me.lst日付_15日まで.TabIndex = 467
        '
        'grp月間予定表
        '
        Me.grp月間予定表.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp月間予定表.Controls.Add(Me.Label11)
        Me.grp月間予定表.Controls.Add(Me.Label9)
        Me.grp月間予定表.Controls.Add(Me.Label7)
        Me.grp月間予定表.Controls.Add(Me.Label8)
        Me.grp月間予定表.Controls.Add(Me.Label14)
        Me.grp月間予定表.Controls.Add(Me.Label13)
        Me.grp月間予定表.Controls.Add(Me.Label12)
        Me.grp月間予定表.Controls.Add(Me.Label6)
        Me.grp月間予定表.Controls.Add(Me.Label10)
        Me.grp月間予定表.Controls.Add(Me.Label1)
        Me.grp月間予定表.Controls.Add(Me.Label2)
        Me.grp月間予定表.Controls.Add(Me.PictureBox4)
        Me.grp月間予定表.Controls.Add(Me.MyGradSelectList1)
        Me.grp月間予定表.Location = New System.Drawing.Point(25, 478)
        Me.grp月間予定表.Name = "grp月間予定表"
        Me.grp月間予定表.Size = New System.Drawing.Size(929, 165)
        Me.grp月間予定表.TabIndex = 587
        Me.grp月間予定表.TabStop = False
        Me.grp月間予定表.Text = "【お知らせ】"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(108, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(749, 12)
        Me.Label7.TabIndex = 606
        Me.Label7.Text = "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.Silver
        Me.Label8.Location = New System.Drawing.Point(108, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(749, 12)
        Me.Label8.TabIndex = 605
        Me.Label8.Text = "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(15, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 12)
        Me.Label14.TabIndex = 604
        Me.Label14.Text = "xx月xx日 xx：xx"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(108, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(749, 12)
        Me.Label13.TabIndex = 603
        Me.Label13.Text = "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(108, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(749, 12)
        Me.Label12.TabIndex = 602
        Me.Label12.Text = "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(469, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 12)
        Me.Label6.TabIndex = 600
        Me.Label6.Text = "内　　　　容"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(880, 148)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 12)
        Me.Label10.TabIndex = 599
        Me.Label10.Text = "xxx 件"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 12)
        Me.Label1.TabIndex = 578
        Me.Label1.Text = "xx月xx日 xx：xx"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(17, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 577
        Me.Label2.Text = "登録更新日時"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(10, 17)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(864, 21)
        Me.PictureBox4.TabIndex = 576
        Me.PictureBox4.TabStop = False
        '
        'MyGradSelectList1
        '
        Me.MyGradSelectList1._MyIs有効_ホイール = False
        Me.MyGradSelectList1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyGradSelectList1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MyGradSelectList1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My無効_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyGradSelectList1._My無効_表面色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My行の高さ = 17
        Me.MyGradSelectList1._My行表示_無変化 = False
        Me.MyGradSelectList1._My行間 = 0
        Me.MyGradSelectList1._My行頭Index = -1
        Me.MyGradSelectList1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My通常_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyGradSelectList1._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.MyGradSelectList1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1.ListIndex = -1
        Me.MyGradSelectList1.ListIndexWithNoEvent = -1
        Me.MyGradSelectList1.Location = New System.Drawing.Point(10, 40)
        Me.MyGradSelectList1.Name = "MyGradSelectList1"
        Me.MyGradSelectList1.Size = New System.Drawing.Size(864, 120)
        Me.MyGradSelectList1.TabIndex = 468
        '
        'txtお知らせ1
        '
        Me.txtお知らせ1.BackColor = System.Drawing.Color.White
        Me.txtお知らせ1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtお知らせ1.ForeColor = System.Drawing.Color.Black
        Me.txtお知らせ1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtお知らせ1.Location = New System.Drawing.Point(843, 66)
        Me.txtお知らせ1.MaxLength = 500
        Me.txtお知らせ1.Multiline = True
        Me.txtお知らせ1.Name = "txtお知らせ1"
        Me.txtお知らせ1.Size = New System.Drawing.Size(17, 44)
        Me.txtお知らせ1.TabIndex = 575
        '
        'txtお知らせ5
        '
        Me.txtお知らせ5.BackColor = System.Drawing.Color.White
        Me.txtお知らせ5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtお知らせ5.ForeColor = System.Drawing.Color.Black
        Me.txtお知らせ5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtお知らせ5.Location = New System.Drawing.Point(936, 66)
        Me.txtお知らせ5.MaxLength = 500
        Me.txtお知らせ5.Multiline = True
        Me.txtお知らせ5.Name = "txtお知らせ5"
        Me.txtお知らせ5.Size = New System.Drawing.Size(17, 41)
        Me.txtお知らせ5.TabIndex = 583
        '
        'txtお知らせ2
        '
        Me.txtお知らせ2.BackColor = System.Drawing.Color.White
        Me.txtお知らせ2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtお知らせ2.ForeColor = System.Drawing.Color.Black
        Me.txtお知らせ2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtお知らせ2.Location = New System.Drawing.Point(866, 66)
        Me.txtお知らせ2.MaxLength = 500
        Me.txtお知らせ2.Multiline = True
        Me.txtお知らせ2.Name = "txtお知らせ2"
        Me.txtお知らせ2.Size = New System.Drawing.Size(17, 41)
        Me.txtお知らせ2.TabIndex = 577
        '
        'txtお知らせ4
        '
        Me.txtお知らせ4.BackColor = System.Drawing.Color.White
        Me.txtお知らせ4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtお知らせ4.ForeColor = System.Drawing.Color.Black
        Me.txtお知らせ4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtお知らせ4.Location = New System.Drawing.Point(913, 66)
        Me.txtお知らせ4.MaxLength = 500
        Me.txtお知らせ4.Multiline = True
        Me.txtお知らせ4.Name = "txtお知らせ4"
        Me.txtお知らせ4.Size = New System.Drawing.Size(17, 41)
        Me.txtお知らせ4.TabIndex = 581
        '
        'txtお知らせ3
        '
        Me.txtお知らせ3.BackColor = System.Drawing.Color.White
        Me.txtお知らせ3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtお知らせ3.ForeColor = System.Drawing.Color.Black
        Me.txtお知らせ3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtお知らせ3.Location = New System.Drawing.Point(890, 66)
        Me.txtお知らせ3.MaxLength = 500
        Me.txtお知らせ3.Multiline = True
        Me.txtお知らせ3.Name = "txtお知らせ3"
        Me.txtお知らせ3.Size = New System.Drawing.Size(17, 41)
        Me.txtお知らせ3.TabIndex = 579
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付 = New Date(2010, 4, 21, 21, 30, 25, 398)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.日常業務_予定表_年月
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 588
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.radio非公開)
        Me.Panel2.Controls.Add(Me.radio指定グループ限定)
        Me.Panel2.Controls.Add(Me.radio公開する)
        Me.Panel2.Location = New System.Drawing.Point(691, 131)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(256, 24)
        Me.Panel2.TabIndex = 589
        '
        'radio非公開
        '
        Me.radio非公開.AutoSize = True
        Me.radio非公開.ForeColor = System.Drawing.Color.Black
        Me.radio非公開.Location = New System.Drawing.Point(192, 6)
        Me.radio非公開.Name = "radio非公開"
        Me.radio非公開.Size = New System.Drawing.Size(59, 16)
        Me.radio非公開.TabIndex = 328
        Me.radio非公開.TabStop = True
        Me.radio非公開.Text = "非公開"
        Me.radio非公開.UseVisualStyleBackColor = True
        '
        'radio指定グループ限定
        '
        Me.radio指定グループ限定.AutoSize = True
        Me.radio指定グループ限定.ForeColor = System.Drawing.Color.Black
        Me.radio指定グループ限定.Location = New System.Drawing.Point(78, 5)
        Me.radio指定グループ限定.Name = "radio指定グループ限定"
        Me.radio指定グループ限定.Size = New System.Drawing.Size(109, 16)
        Me.radio指定グループ限定.TabIndex = 327
        Me.radio指定グループ限定.TabStop = True
        Me.radio指定グループ限定.Text = "所属グループ限定"
        Me.radio指定グループ限定.UseVisualStyleBackColor = True
        '
        'radio公開する
        '
        Me.radio公開する.AutoSize = True
        Me.radio公開する.ForeColor = System.Drawing.Color.Black
        Me.radio公開する.Location = New System.Drawing.Point(7, 5)
        Me.radio公開する.Name = "radio公開する"
        Me.radio公開する.Size = New System.Drawing.Size(66, 16)
        Me.radio公開する.TabIndex = 326
        Me.radio公開する.TabStop = True
        Me.radio公開する.Text = "公開する"
        Me.radio公開する.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(359, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 590
        Me.Label3.Text = "職員個人予定設定"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(208, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 591
        Me.Label4.Text = "職員予定表"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(103, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 592
        Me.Label5.Text = "施設予定表"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(15, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 12)
        Me.Label9.TabIndex = 607
        Me.Label9.Text = "xx月xx日 xx：xx"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(15, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 12)
        Me.Label11.TabIndex = 608
        Me.Label11.Text = "xx月xx日 xx：xx"
        '
        'fV4_日常業務_予定表_事業所と自己行動
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb表示対象月)
        Me.Controls.Add(Me.txtお知らせ5)
        Me.Controls.Add(Me.txtお知らせ2)
        Me.Controls.Add(Me.txtお知らせ1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtお知らせ4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtお知らせ3)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.grp月間予定表)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常業務_予定表_事業所と自己行動"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp月間予定表.ResumeLayout(False)
        Me.grp月間予定表.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmb表示対象月 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lbl予定内容2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lst日付_16日以降 As TelmeVik.MyGradSelectList
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbl予定内容1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lst日付_15日まで As TelmeVik.MyGradSelectList
    Friend WithEvents grp月間予定表 As System.Windows.Forms.GroupBox
    Friend WithEvents txtお知らせ1 As System.Windows.Forms.TextBox
    Friend WithEvents txtお知らせ5 As System.Windows.Forms.TextBox
    Friend WithEvents txtお知らせ2 As System.Windows.Forms.TextBox
    Friend WithEvents txtお知らせ4 As System.Windows.Forms.TextBox
    Friend WithEvents txtお知らせ3 As System.Windows.Forms.TextBox
    Friend WithEvents btn色変更 As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents radio赤色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio黒色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio青色 As System.Windows.Forms.RadioButton
    Friend WithEvents radio緑色 As System.Windows.Forms.RadioButton
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents My日常業務_予定表_PageButton1 As TelmeVik.My日常業務_予定表_PageButton
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    Friend WithEvents txt内容入力行 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents radio非公開 As System.Windows.Forms.RadioButton
    Friend WithEvents radio指定グループ限定 As System.Windows.Forms.RadioButton
    Friend WithEvents radio公開する As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents MyGradSelectList1 As TelmeVik.MyGradSelectList
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
