<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_医療保険_公費画面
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f利用者_医療保険_公費画面))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmb負担者番号 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmb支払い額 = New System.Windows.Forms.ComboBox()
        Me.date有効期間_終了 = New TelmeVik.MyDate()
        Me.date有効期間_開始 = New TelmeVik.MyDate()
        Me.中止日付 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lst公費 = New TelmeVik.MyGradSelectList()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chk公費2時0円でも記載 = New System.Windows.Forms.CheckBox()
        Me.MyDate2 = New TelmeVik.MyDate()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cmb受給者番号 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hist医療公費_その他 = New TelmeVik.MyHistoryCombo()
        Me.txtその他 = New System.Windows.Forms.TextBox()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdo公費優先 = New System.Windows.Forms.RadioButton()
        Me.rdo医療保険優先 = New System.Windows.Forms.RadioButton()
        Me.txt公費の給付率 = New System.Windows.Forms.TextBox()
        Me.txt法別番号 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.btn優先度設定 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn切替_公費 = New TelmeVik.MyButton()
        Me.btn切替_被保 = New TelmeVik.MyButton()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.cmb負担者番号)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(26, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(143, 42)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "公費負担者番号"
        '
        'cmb負担者番号
        '
        Me.cmb負担者番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmb負担者番号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb負担者番号.FormattingEnabled = True
        Me.cmb負担者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb負担者番号.Location = New System.Drawing.Point(7, 16)
        Me.cmb負担者番号.Name = "cmb負担者番号"
        Me.cmb負担者番号.Size = New System.Drawing.Size(75, 20)
        Me.cmb負担者番号.TabIndex = 1
        Me.cmb負担者番号.Tag = "公費負担者番号,varchar,8"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(93, 20)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(35, 12)
        Me.Label33.TabIndex = 26
        Me.Label33.Text = "（8桁）"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(493, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "交付年月日"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.cmb支払い額)
        Me.GroupBox1.Controls.Add(Me.date有効期間_終了)
        Me.GroupBox1.Controls.Add(Me.date有効期間_開始)
        Me.GroupBox1.Controls.Add(Me.中止日付)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(23, 52)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 42)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "公費の有効期間・支払額"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(415, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 12)
        Me.Label32.TabIndex = 45
        Me.Label32.Text = "円"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(304, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(51, 12)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "支払い額"
        '
        'cmb支払い額
        '
        Me.cmb支払い額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支払い額.FormattingEnabled = True
        Me.cmb支払い額.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb支払い額.Location = New System.Drawing.Point(359, 16)
        Me.cmb支払い額.Name = "cmb支払い額"
        Me.cmb支払い額.Size = New System.Drawing.Size(53, 20)
        Me.cmb支払い額.TabIndex = 3
        Me.cmb支払い額.Tag = "利用者負担額,int"
        Me.cmb支払い額.Text = "0"
        '
        'date有効期間_終了
        '
        Me.date有効期間_終了._MyIsReadOnly = False
        Me.date有効期間_終了._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date有効期間_終了._MyIsボタン表示 = True
        Me.date有効期間_終了._My日付 = New Date(CType(0, Long))
        Me.date有効期間_終了.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date有効期間_終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date有効期間_終了.Location = New System.Drawing.Point(164, 17)
        Me.date有効期間_終了.Name = "date有効期間_終了"
        Me.date有効期間_終了.Size = New System.Drawing.Size(122, 19)
        Me.date有効期間_終了.TabIndex = 2
        Me.date有効期間_終了.Tag = "有効期間_終了,datetime"
        '
        'date有効期間_開始
        '
        Me.date有効期間_開始._MyIsReadOnly = False
        Me.date有効期間_開始._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date有効期間_開始._MyIsボタン表示 = True
        Me.date有効期間_開始._My日付 = New Date(CType(0, Long))
        Me.date有効期間_開始.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date有効期間_開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date有効期間_開始.Location = New System.Drawing.Point(15, 17)
        Me.date有効期間_開始.Name = "date有効期間_開始"
        Me.date有効期間_開始.Size = New System.Drawing.Size(122, 19)
        Me.date有効期間_開始.TabIndex = 1
        Me.date有効期間_開始.Tag = "有効期間_開始,datetime"
        '
        '中止日付
        '
        Me.中止日付.AutoSize = True
        Me.中止日付.ForeColor = System.Drawing.Color.Black
        Me.中止日付.Location = New System.Drawing.Point(143, 20)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(17, 12)
        Me.中止日付.TabIndex = 19
        Me.中止日付.Text = "～"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(154, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "有効期間"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lst公費)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Location = New System.Drawing.Point(28, 109)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel3.Size = New System.Drawing.Size(945, 142)
        Me.Panel3.TabIndex = 86
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(438, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "本人支払額"
        '
        'lst公費
        '
        Me.lst公費._MyIs有効_ホイール = False
        Me.lst公費._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst公費._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst公費._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst公費._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst公費._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst公費._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst公費._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst公費._My無効_表面色 = System.Drawing.Color.White
        Me.lst公費._My行の高さ = 17
        Me.lst公費._My行表示_無変化 = False
        Me.lst公費._My行間 = 0
        Me.lst公費._My行頭Index = -1
        Me.lst公費._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst公費._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst公費._My通常_文字色 = System.Drawing.Color.Black
        Me.lst公費._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst公費._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst公費._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst公費._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst公費._My選択中_文字色 = System.Drawing.Color.White
        Me.lst公費._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst公費.ListIndex = -1
        Me.lst公費.ListIndexWithNoEvent = -1
        Me.lst公費.Location = New System.Drawing.Point(35, 35)
        Me.lst公費.Name = "lst公費"
        Me.lst公費.Size = New System.Drawing.Size(875, 82)
        Me.lst公費.TabIndex = 40
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(300, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "法別番号"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(382, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "給付率"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(542, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 12)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "公費負担者／受給者番号"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(742, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "制度名称"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(35, 16)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(875, 19)
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(905, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 23
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(825, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 22
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(745, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 21
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.chk公費2時0円でも記載)
        Me.Panel2.Controls.Add(Me.MyDate2)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(29, 268)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(945, 372)
        Me.Panel2.TabIndex = 87
        '
        'chk公費2時0円でも記載
        '
        Me.chk公費2時0円でも記載.AutoSize = True
        Me.chk公費2時0円でも記載.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk公費2時0円でも記載.Location = New System.Drawing.Point(700, 68)
        Me.chk公費2時0円でも記載.Name = "chk公費2時0円でも記載"
        Me.chk公費2時0円でも記載.Size = New System.Drawing.Size(234, 28)
        Me.chk公費2時0円でも記載.TabIndex = 22
        Me.chk公費2時0円でも記載.Tag = "Is第二公費時0円でも明細書出力,varchar,1"
        Me.chk公費2時0円でも記載.Text = "公費②の場合に、金額が0円であっても" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "明細書に記載する"
        Me.chk公費2時0円でも記載.UseVisualStyleBackColor = True
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(556, 72)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(122, 19)
        Me.MyDate2.TabIndex = 4
        Me.MyDate2.Tag = "交付年月日,datetime"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.cmb受給者番号)
        Me.GroupBox8.Controls.Add(Me.Label34)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(193, 7)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(131, 42)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "公費受給者番号"
        '
        'cmb受給者番号
        '
        Me.cmb受給者番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmb受給者番号.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb受給者番号.FormattingEnabled = True
        Me.cmb受給者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb受給者番号.Location = New System.Drawing.Point(14, 16)
        Me.cmb受給者番号.Name = "cmb受給者番号"
        Me.cmb受給者番号.Size = New System.Drawing.Size(70, 20)
        Me.cmb受給者番号.TabIndex = 1
        Me.cmb受給者番号.Tag = "公費受給者番号,varchar,7"
        Me.cmb受給者番号.Text = "1234567"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(91, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 12)
        Me.Label34.TabIndex = 53
        Me.Label34.Text = "（7桁）"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.RadioButton19)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.hist医療公費_その他)
        Me.GroupBox3.Controls.Add(Me.txtその他)
        Me.GroupBox3.Controls.Add(Me.RadioButton16)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Controls.Add(Me.RadioButton18)
        Me.GroupBox3.Controls.Add(Me.RadioButton17)
        Me.GroupBox3.Controls.Add(Me.RadioButton15)
        Me.GroupBox3.Controls.Add(Me.RadioButton14)
        Me.GroupBox3.Controls.Add(Me.RadioButton13)
        Me.GroupBox3.Controls.Add(Me.RadioButton12)
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        Me.GroupBox3.Controls.Add(Me.RadioButton9)
        Me.GroupBox3.Controls.Add(Me.RadioButton8)
        Me.GroupBox3.Controls.Add(Me.RadioButton7)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Controls.Add(Me.RadioButton3)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Location = New System.Drawing.Point(28, 97)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(904, 268)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "制度"
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(16, 240)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(93, 16)
        Me.RadioButton19.TabIndex = 23
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "制度,varchar,10,54"
        Me.RadioButton19.Text = "12.難病法(54)"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(324, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "※青字は公費優先(全額公費)"
        '
        'hist医療公費_その他
        '
        Me.hist医療公費_その他._MyMax漢字文字数 = CType(0, Short)
        Me.hist医療公費_その他._Myかな漢字モード = True
        Me.hist医療公費_その他._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist医療公費_その他._Myツールチップ = Nothing
        Me.hist医療公費_その他._Myデータ取得または設定 = ""
        Me.hist医療公費_その他._Myヒストリ項目名 = "医療_公費_その他"
        Me.hist医療公費_その他.BackColor = System.Drawing.Color.White
        Me.hist医療公費_その他.Location = New System.Drawing.Point(408, 137)
        Me.hist医療公費_その他.Name = "hist医療公費_その他"
        Me.hist医療公費_その他.Size = New System.Drawing.Size(225, 19)
        Me.hist医療公費_その他.TabIndex = 21
        Me.hist医療公費_その他.Tag = ""
        '
        'txtその他
        '
        Me.txtその他.Enabled = False
        Me.txtその他.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtその他.Location = New System.Drawing.Point(673, 239)
        Me.txtその他.Name = "txtその他"
        Me.txtその他.Size = New System.Drawing.Size(225, 19)
        Me.txtその他.TabIndex = 19
        Me.txtその他.TabStop = False
        Me.txtその他.Tag = ""
        Me.txtその他.Visible = False
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(334, 100)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(141, 16)
        Me.RadioButton16.TabIndex = 16
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "制度,varchar,10,25"
        Me.RadioButton16.Text = "17.中国残留邦人等(25)"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.rdo公費優先)
        Me.Panel1.Controls.Add(Me.rdo医療保険優先)
        Me.Panel1.Controls.Add(Me.txt公費の給付率)
        Me.Panel1.Controls.Add(Me.txt法別番号)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(331, 162)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(307, 56)
        Me.Panel1.TabIndex = 20
        '
        'rdo公費優先
        '
        Me.rdo公費優先.AutoSize = True
        Me.rdo公費優先.Location = New System.Drawing.Point(139, 32)
        Me.rdo公費優先.Name = "rdo公費優先"
        Me.rdo公費優先.Size = New System.Drawing.Size(80, 16)
        Me.rdo公費優先.TabIndex = 5
        Me.rdo公費優先.TabStop = True
        Me.rdo公費優先.Tag = "優先_公費or医療保険,varchar,50,公費"
        Me.rdo公費優先.Text = "公費を優先"
        Me.rdo公費優先.UseVisualStyleBackColor = True
        '
        'rdo医療保険優先
        '
        Me.rdo医療保険優先.AutoSize = True
        Me.rdo医療保険優先.Location = New System.Drawing.Point(15, 33)
        Me.rdo医療保険優先.Name = "rdo医療保険優先"
        Me.rdo医療保険優先.Size = New System.Drawing.Size(104, 16)
        Me.rdo医療保険優先.TabIndex = 4
        Me.rdo医療保険優先.TabStop = True
        Me.rdo医療保険優先.Tag = "優先_公費or医療保険,varchar,50,医療保険"
        Me.rdo医療保険優先.Text = "医療保険を優先"
        Me.rdo医療保険優先.UseVisualStyleBackColor = True
        '
        'txt公費の給付率
        '
        Me.txt公費の給付率.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt公費の給付率.Location = New System.Drawing.Point(217, 7)
        Me.txt公費の給付率.Name = "txt公費の給付率"
        Me.txt公費の給付率.Size = New System.Drawing.Size(36, 19)
        Me.txt公費の給付率.TabIndex = 2
        Me.txt公費の給付率.Tag = "給付率,int"
        '
        'txt法別番号
        '
        Me.txt法別番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt法別番号.Location = New System.Drawing.Point(83, 6)
        Me.txt法別番号.Name = "txt法別番号"
        Me.txt法別番号.Size = New System.Drawing.Size(31, 19)
        Me.txt法別番号.TabIndex = 1
        Me.txt法別番号.Tag = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(259, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "%"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(136, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "公費の給付率"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "法別番号"
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(334, 140)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(68, 16)
        Me.RadioButton18.TabIndex = 18
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = ""
        Me.RadioButton18.Text = "19.その他"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(334, 120)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(177, 16)
        Me.RadioButton17.TabIndex = 17
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "制度,varchar,10,12"
        Me.RadioButton17.Text = "18.生活保護法「医療扶助」(12)"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(334, 80)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(81, 16)
        Me.RadioButton15.TabIndex = 15
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "制度,varchar,10,66"
        Me.RadioButton15.Text = "16.石綿(66)"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(334, 60)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(163, 16)
        Me.RadioButton14.TabIndex = 14
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "制度,varchar,10,53"
        Me.RadioButton14.Text = "15.児童福祉法の措置等(53)"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(16, 220)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(177, 16)
        Me.RadioButton13.TabIndex = 13
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "制度,varchar,10,52"
        Me.RadioButton13.Text = "11.小児慢性特定疾患治療(52)"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(334, 40)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(105, 16)
        Me.RadioButton12.TabIndex = 12
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "制度,varchar,10,38"
        Me.RadioButton12.Text = "14.肝炎治療(38)"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(334, 20)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(237, 16)
        Me.RadioButton11.TabIndex = 11
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "制度,varchar,10,51"
        Me.RadioButton11.Text = "13.特定疾患・先天性血液凝固・水俣病(51)"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(16, 200)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(195, 16)
        Me.RadioButton10.TabIndex = 10
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "制度,varchar,10,19"
        Me.RadioButton10.Text = "10.原爆被爆者・一般疾病医療(19)"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(16, 180)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(231, 16)
        Me.RadioButton9.TabIndex = 9
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "制度,varchar,10,24"
        Me.RadioButton9.Text = "09.障害者自立支援法・療養介護医療(24)"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(16, 160)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(207, 16)
        Me.RadioButton8.TabIndex = 8
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "制度,varchar,10,16"
        Me.RadioButton8.Text = "08.障害者自立支援法・育成医療(16)"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(16, 140)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(207, 16)
        Me.RadioButton7.TabIndex = 7
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "制度,varchar,10,15"
        Me.RadioButton7.Text = "07.障害者自立支援法・更生医療(15)"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(16, 120)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(207, 16)
        Me.RadioButton6.TabIndex = 6
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "制度,varchar,10,21"
        Me.RadioButton6.Text = "06.障害者自立支援法・精神通院(21)"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(16, 100)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(231, 16)
        Me.RadioButton5.TabIndex = 5
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "制度,varchar,10,11"
        Me.RadioButton5.Text = "05.感染症予防医療法・結核入院医療(11)"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton4.Location = New System.Drawing.Point(16, 80)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(117, 16)
        Me.RadioButton4.TabIndex = 4
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "制度,varchar,10,30"
        Me.RadioButton4.Text = "04.心神喪失等(30)"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton3.Location = New System.Drawing.Point(15, 60)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(195, 16)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "制度,varchar,10,18"
        Me.RadioButton3.Text = "03.原爆被爆者・認定疾病医療(18)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton2.Location = New System.Drawing.Point(16, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(219, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "制度,varchar,10,14"
        Me.RadioButton2.Text = "02.戦傷病者特別援護法・更生医療(14)"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.RadioButton1.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(229, 16)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "制度,varchar,10,13"
        Me.RadioButton1.Text = "01.戦傷病者特別援護法・療養の給付(13)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'btn優先度設定
        '
        Me.btn優先度設定.Location = New System.Drawing.Point(812, 276)
        Me.btn優先度設定.Name = "btn優先度設定"
        Me.btn優先度設定.Size = New System.Drawing.Size(150, 23)
        Me.btn優先度設定.TabIndex = 22
        Me.btn優先度設定.Text = "その他公費の優先度を設定"
        Me.btn優先度設定.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_1_利用者
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 666)
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'btn切替_公費
        '
        Me.btn切替_公費._MyIs選択中ダブルクリック不可 = False
        Me.btn切替_公費._MyIs選択状態 = True
        Me.btn切替_公費._Myツールチップ = ""
        Me.btn切替_公費._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切替_公費._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切替_公費._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn切替_公費._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn切替_公費._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn切替_公費._My文字列 = "公　費"
        Me.btn切替_公費._My文字列フォント = Nothing
        Me.btn切替_公費._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn切替_公費._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切替_公費._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切替_公費._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn切替_公費._My無効_表面色 = System.Drawing.Color.White
        Me.btn切替_公費._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切替_公費._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切替_公費._My通常_文字色 = System.Drawing.Color.Black
        Me.btn切替_公費._My通常_表面色 = System.Drawing.Color.White
        Me.btn切替_公費._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切替_公費._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn切替_公費._My選択中_文字色 = System.Drawing.Color.White
        Me.btn切替_公費._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn切替_公費.Location = New System.Drawing.Point(873, 74)
        Me.btn切替_公費.Name = "btn切替_公費"
        Me.btn切替_公費.Size = New System.Drawing.Size(90, 21)
        Me.btn切替_公費.TabIndex = 25
        '
        'btn切替_被保
        '
        Me.btn切替_被保._MyIs選択中ダブルクリック不可 = False
        Me.btn切替_被保._MyIs選択状態 = False
        Me.btn切替_被保._Myツールチップ = ""
        Me.btn切替_被保._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切替_被保._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切替_被保._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn切替_被保._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn切替_被保._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn切替_被保._My文字列 = "被保険者証"
        Me.btn切替_被保._My文字列フォント = Nothing
        Me.btn切替_被保._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn切替_被保._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切替_被保._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切替_被保._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn切替_被保._My無効_表面色 = System.Drawing.Color.White
        Me.btn切替_被保._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn切替_被保._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切替_被保._My通常_文字色 = System.Drawing.Color.Black
        Me.btn切替_被保._My通常_表面色 = System.Drawing.Color.White
        Me.btn切替_被保._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn切替_被保._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn切替_被保._My選択中_文字色 = System.Drawing.Color.White
        Me.btn切替_被保._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn切替_被保.Location = New System.Drawing.Point(770, 74)
        Me.btn切替_被保.Name = "btn切替_被保"
        Me.btn切替_被保.Size = New System.Drawing.Size(90, 21)
        Me.btn切替_被保.TabIndex = 24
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
        Me.My利用者パネル1.TabIndex = 154
        '
        'f利用者_医療保険_公費画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 666)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn優先度設定)
        Me.Controls.Add(Me.btn切替_公費)
        Me.Controls.Add(Me.btn切替_被保)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用者_医療保険_公費画面"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_公費画面"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents date有効期間_終了 As TelmeVik.MyDate
    Friend WithEvents date有効期間_開始 As TelmeVik.MyDate
    Friend WithEvents 中止日付 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lst公費 As TelmeVik.MyGradSelectList
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmb支払い額 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmb負担者番号 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb受給者番号 As System.Windows.Forms.ComboBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents btn切替_公費 As TelmeVik.MyButton
    Friend WithEvents btn切替_被保 As TelmeVik.MyButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtその他 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents txt公費の給付率 As System.Windows.Forms.TextBox
    Friend WithEvents txt法別番号 As System.Windows.Forms.TextBox
    Friend WithEvents hist医療公費_その他 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdo公費優先 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo医療保険優先 As System.Windows.Forms.RadioButton
    Friend WithEvents btn優先度設定 As System.Windows.Forms.Button
    Friend WithEvents chk公費2時0円でも記載 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
End Class
