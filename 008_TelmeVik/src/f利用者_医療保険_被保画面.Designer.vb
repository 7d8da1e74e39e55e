<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_医療保険_被保画面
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f利用者_医療保険_被保画面))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lst被保険者証 = New TelmeVik.MyGradSelectList()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.grp負担金減免 = New System.Windows.Forms.GroupBox()
        Me.pnl負担金減免_免除or支払猶予 = New System.Windows.Forms.Panel()
        Me.rdo減免_免除 = New System.Windows.Forms.RadioButton()
        Me.rdo減免_支払猶予 = New System.Windows.Forms.RadioButton()
        Me.pnl負担金減免の有無 = New System.Windows.Forms.Panel()
        Me.rdo減免なし = New System.Windows.Forms.RadioButton()
        Me.rdo減免あり = New System.Windows.Forms.RadioButton()
        Me.pnl負担金減免_割合or金額 = New System.Windows.Forms.Panel()
        Me.txt減免金額割合 = New System.Windows.Forms.TextBox()
        Me.rdo減免_割 = New System.Windows.Forms.RadioButton()
        Me.rdo減免_円 = New System.Windows.Forms.RadioButton()
        Me.grp有効期間 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.date有効期間_終了 = New TelmeVik.MyDate()
        Me.date有効期間_開始 = New TelmeVik.MyDate()
        Me.中止日付 = New System.Windows.Forms.Label()
        Me.date交付年月日 = New TelmeVik.MyDate()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grp住所 = New System.Windows.Forms.GroupBox()
        Me.zip住所 = New TelmeVik.cMy郵便番号()
        Me.txt住所１ = New System.Windows.Forms.TextBox()
        Me.hist市区町村 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県 = New TelmeVik.MyHistoryCombo()
        Me.txt住所2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grp給付割合 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt給付割合 = New System.Windows.Forms.TextBox()
        Me.grp記号番号 = New System.Windows.Forms.GroupBox()
        Me.txt記号_番号 = New System.Windows.Forms.TextBox()
        Me.grp保険者名 = New System.Windows.Forms.GroupBox()
        Me.txt保険者名 = New System.Windows.Forms.TextBox()
        Me.grp保険者番号 = New System.Windows.Forms.GroupBox()
        Me.txt保険者番号 = New System.Windows.Forms.TextBox()
        Me.grp本人_家族 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdo高齢７ = New System.Windows.Forms.RadioButton()
        Me.rdo高齢一 = New System.Windows.Forms.RadioButton()
        Me.rdo６歳 = New System.Windows.Forms.RadioButton()
        Me.rdo家族 = New System.Windows.Forms.RadioButton()
        Me.rdo本人 = New System.Windows.Forms.RadioButton()
        Me.grp保険種類 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rdo退職者 = New System.Windows.Forms.RadioButton()
        Me.rdo後期 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.rdo国保 = New System.Windows.Forms.RadioButton()
        Me.rdo社保 = New System.Windows.Forms.RadioButton()
        Me.date資格取得年月日 = New TelmeVik.MyDate()
        Me.date有効期限 = New TelmeVik.MyDate()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn切替_公費 = New TelmeVik.MyButton()
        Me.btn切替_被保 = New TelmeVik.MyButton()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.grp負担金減免.SuspendLayout()
        Me.pnl負担金減免_免除or支払猶予.SuspendLayout()
        Me.pnl負担金減免の有無.SuspendLayout()
        Me.pnl負担金減免_割合or金額.SuspendLayout()
        Me.grp有効期間.SuspendLayout()
        Me.grp住所.SuspendLayout()
        Me.grp給付割合.SuspendLayout()
        Me.grp記号番号.SuspendLayout()
        Me.grp保険者名.SuspendLayout()
        Me.grp保険者番号.SuspendLayout()
        Me.grp本人_家族.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grp保険種類.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.lst被保険者証)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Location = New System.Drawing.Point(28, 109)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(945, 142)
        Me.Panel3.TabIndex = 68
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(38, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(594, 12)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "※被保険者証は保険者から発行された都度、「新規」ボタンで追加登録してください。（古い被保険者証はそのまま残します。）"
        '
        'lst被保険者証
        '
        Me.lst被保険者証._MyIs有効_ホイール = False
        Me.lst被保険者証._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst被保険者証._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst被保険者証._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst被保険者証._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.lst被保険者証._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst被保険者証._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst被保険者証._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst被保険者証._My無効_表面色 = System.Drawing.Color.White
        Me.lst被保険者証._My行の高さ = 17
        Me.lst被保険者証._My行表示_無変化 = False
        Me.lst被保険者証._My行間 = 0
        Me.lst被保険者証._My行頭Index = -1
        Me.lst被保険者証._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst被保険者証._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst被保険者証._My通常_文字色 = System.Drawing.Color.Black
        Me.lst被保険者証._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst被保険者証._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst被保険者証._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst被保険者証._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst被保険者証._My選択中_文字色 = System.Drawing.Color.White
        Me.lst被保険者証._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst被保険者証.ListIndex = -1
        Me.lst被保険者証.ListIndexWithNoEvent = -1
        Me.lst被保険者証.Location = New System.Drawing.Point(35, 34)
        Me.lst被保険者証.Name = "lst被保険者証"
        Me.lst被保険者証.Size = New System.Drawing.Size(875, 82)
        Me.lst被保険者証.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(154, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "有効期間"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(340, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "保険種類"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(437, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 12)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "本人／家族"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(602, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "保険者名"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(525, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 12)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "保険者番号"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(762, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 12)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "記号・番号"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(35, 15)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(875, 19)
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.grp負担金減免)
        Me.Panel2.Controls.Add(Me.grp有効期間)
        Me.Panel2.Controls.Add(Me.date交付年月日)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.grp住所)
        Me.Panel2.Controls.Add(Me.grp給付割合)
        Me.Panel2.Controls.Add(Me.grp記号番号)
        Me.Panel2.Controls.Add(Me.grp保険者名)
        Me.Panel2.Controls.Add(Me.grp保険者番号)
        Me.Panel2.Controls.Add(Me.grp本人_家族)
        Me.Panel2.Controls.Add(Me.grp保険種類)
        Me.Panel2.Controls.Add(Me.date資格取得年月日)
        Me.Panel2.Controls.Add(Me.date有効期限)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(29, 268)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(944, 372)
        Me.Panel2.TabIndex = 69
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(40, 231)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(399, 55)
        Me.Label14.TabIndex = 79
        Me.Label14.Text = "・高齢受給者一般（負担割合:2割）の場合は、本人/家族で高齢一を選択し、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　給付割合を8割に設定してくだ" & _
            "さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・医療費助成制度により給付割合がかわる（負担割合:2割）場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　給付割合を8割に設定してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Location = New System.Drawing.Point(34, 305)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(751, 50)
        Me.Panel5.TabIndex = 78
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(636, 12)
        Me.Label12.TabIndex = 76
        Me.Label12.Text = "■同じ保険種別で更新された被保険者証を登録する場合、「資格取得年月日」の欄には「交付年月日」と同一の日付を登録します。"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(21, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(558, 12)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "特に給付割合の変更や、記号・番号の変更があった場合は変更内容の適用期間の判定に関わるためご注意ください。"
        '
        'grp負担金減免
        '
        Me.grp負担金減免.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp負担金減免.Controls.Add(Me.pnl負担金減免_免除or支払猶予)
        Me.grp負担金減免.Controls.Add(Me.pnl負担金減免の有無)
        Me.grp負担金減免.Controls.Add(Me.pnl負担金減免_割合or金額)
        Me.grp負担金減免.ForeColor = System.Drawing.Color.Black
        Me.grp負担金減免.Location = New System.Drawing.Point(469, 207)
        Me.grp負担金減免.Name = "grp負担金減免"
        Me.grp負担金減免.Size = New System.Drawing.Size(316, 92)
        Me.grp負担金減免.TabIndex = 75
        Me.grp負担金減免.TabStop = False
        Me.grp負担金減免.Text = "負担金額の減免"
        '
        'pnl負担金減免_免除or支払猶予
        '
        Me.pnl負担金減免_免除or支払猶予.Controls.Add(Me.rdo減免_免除)
        Me.pnl負担金減免_免除or支払猶予.Controls.Add(Me.rdo減免_支払猶予)
        Me.pnl負担金減免_免除or支払猶予.Location = New System.Drawing.Point(218, 39)
        Me.pnl負担金減免_免除or支払猶予.Name = "pnl負担金減免_免除or支払猶予"
        Me.pnl負担金減免_免除or支払猶予.Size = New System.Drawing.Size(84, 44)
        Me.pnl負担金減免_免除or支払猶予.TabIndex = 77
        '
        'rdo減免_免除
        '
        Me.rdo減免_免除.AutoSize = True
        Me.rdo減免_免除.Location = New System.Drawing.Point(3, 3)
        Me.rdo減免_免除.Name = "rdo減免_免除"
        Me.rdo減免_免除.Size = New System.Drawing.Size(47, 16)
        Me.rdo減免_免除.TabIndex = 54
        Me.rdo減免_免除.TabStop = True
        Me.rdo減免_免除.Tag = "減免_免除or猶予,varchar,25,免除"
        Me.rdo減免_免除.Text = "免除"
        Me.rdo減免_免除.UseVisualStyleBackColor = True
        '
        'rdo減免_支払猶予
        '
        Me.rdo減免_支払猶予.AutoSize = True
        Me.rdo減免_支払猶予.Location = New System.Drawing.Point(3, 24)
        Me.rdo減免_支払猶予.Name = "rdo減免_支払猶予"
        Me.rdo減免_支払猶予.Size = New System.Drawing.Size(71, 16)
        Me.rdo減免_支払猶予.TabIndex = 55
        Me.rdo減免_支払猶予.TabStop = True
        Me.rdo減免_支払猶予.Tag = "減免_免除or猶予,varchar,25,支払猶予"
        Me.rdo減免_支払猶予.Text = "支払猶予"
        Me.rdo減免_支払猶予.UseVisualStyleBackColor = True
        '
        'pnl負担金減免の有無
        '
        Me.pnl負担金減免の有無.Controls.Add(Me.rdo減免なし)
        Me.pnl負担金減免の有無.Controls.Add(Me.rdo減免あり)
        Me.pnl負担金減免の有無.Location = New System.Drawing.Point(6, 18)
        Me.pnl負担金減免の有無.Name = "pnl負担金減免の有無"
        Me.pnl負担金減免の有無.Size = New System.Drawing.Size(70, 44)
        Me.pnl負担金減免の有無.TabIndex = 63
        '
        'rdo減免なし
        '
        Me.rdo減免なし.AutoSize = True
        Me.rdo減免なし.Location = New System.Drawing.Point(2, 3)
        Me.rdo減免なし.Name = "rdo減免なし"
        Me.rdo減免なし.Size = New System.Drawing.Size(66, 16)
        Me.rdo減免なし.TabIndex = 48
        Me.rdo減免なし.TabStop = True
        Me.rdo減免なし.Tag = "減免_有無,varchar,25,減免なし"
        Me.rdo減免なし.Text = "減免なし"
        Me.rdo減免なし.UseVisualStyleBackColor = True
        '
        'rdo減免あり
        '
        Me.rdo減免あり.AutoSize = True
        Me.rdo減免あり.Location = New System.Drawing.Point(2, 22)
        Me.rdo減免あり.Name = "rdo減免あり"
        Me.rdo減免あり.Size = New System.Drawing.Size(47, 16)
        Me.rdo減免あり.TabIndex = 50
        Me.rdo減免あり.TabStop = True
        Me.rdo減免あり.Tag = "減免_有無,varchar,25,減額"
        Me.rdo減免あり.Text = "減額"
        Me.rdo減免あり.UseVisualStyleBackColor = True
        '
        'pnl負担金減免_割合or金額
        '
        Me.pnl負担金減免_割合or金額.Controls.Add(Me.txt減免金額割合)
        Me.pnl負担金減免_割合or金額.Controls.Add(Me.rdo減免_割)
        Me.pnl負担金減免_割合or金額.Controls.Add(Me.rdo減免_円)
        Me.pnl負担金減免_割合or金額.Location = New System.Drawing.Point(91, 39)
        Me.pnl負担金減免_割合or金額.Name = "pnl負担金減免_割合or金額"
        Me.pnl負担金減免_割合or金額.Size = New System.Drawing.Size(112, 44)
        Me.pnl負担金減免_割合or金額.TabIndex = 76
        '
        'txt減免金額割合
        '
        Me.txt減免金額割合.BackColor = System.Drawing.SystemColors.Window
        Me.txt減免金額割合.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt減免金額割合.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt減免金額割合.Location = New System.Drawing.Point(5, 3)
        Me.txt減免金額割合.Name = "txt減免金額割合"
        Me.txt減免金額割合.Size = New System.Drawing.Size(63, 20)
        Me.txt減免金額割合.TabIndex = 51
        Me.txt減免金額割合.Tag = "減免_金額or割合,int"
        '
        'rdo減免_割
        '
        Me.rdo減免_割.AutoSize = True
        Me.rdo減免_割.Location = New System.Drawing.Point(74, 3)
        Me.rdo減免_割.Name = "rdo減免_割"
        Me.rdo減免_割.Size = New System.Drawing.Size(35, 16)
        Me.rdo減免_割.TabIndex = 52
        Me.rdo減免_割.TabStop = True
        Me.rdo減免_割.Tag = "減免_割or円,varchar,25,割"
        Me.rdo減免_割.Text = "割"
        Me.rdo減免_割.UseVisualStyleBackColor = True
        '
        'rdo減免_円
        '
        Me.rdo減免_円.AutoSize = True
        Me.rdo減免_円.Location = New System.Drawing.Point(74, 25)
        Me.rdo減免_円.Name = "rdo減免_円"
        Me.rdo減免_円.Size = New System.Drawing.Size(35, 16)
        Me.rdo減免_円.TabIndex = 53
        Me.rdo減免_円.TabStop = True
        Me.rdo減免_円.Tag = "減免_割or円,varchar,25,円"
        Me.rdo減免_円.Text = "円"
        Me.rdo減免_円.UseVisualStyleBackColor = True
        '
        'grp有効期間
        '
        Me.grp有効期間.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp有効期間.Controls.Add(Me.Label9)
        Me.grp有効期間.Controls.Add(Me.Label8)
        Me.grp有効期間.Controls.Add(Me.date有効期間_終了)
        Me.grp有効期間.Controls.Add(Me.date有効期間_開始)
        Me.grp有効期間.Controls.Add(Me.中止日付)
        Me.grp有効期間.ForeColor = System.Drawing.Color.Black
        Me.grp有効期間.Location = New System.Drawing.Point(3, 309)
        Me.grp有効期間.Name = "grp有効期間"
        Me.grp有効期間.Size = New System.Drawing.Size(445, 45)
        Me.grp有効期間.TabIndex = 74
        Me.grp有効期間.TabStop = False
        Me.grp有効期間.Text = "有効期間"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(230, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "終了年月日"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "開始年月日"
        '
        'date有効期間_終了
        '
        Me.date有効期間_終了._MyIsReadOnly = False
        Me.date有効期間_終了._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date有効期間_終了._MyIsボタン表示 = True
        Me.date有効期間_終了._My日付 = New Date(CType(0, Long))
        Me.date有効期間_終了.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date有効期間_終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date有効期間_終了.Location = New System.Drawing.Point(301, 17)
        Me.date有効期間_終了.Name = "date有効期間_終了"
        Me.date有効期間_終了.Size = New System.Drawing.Size(122, 19)
        Me.date有効期間_終了.TabIndex = 29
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
        Me.date有効期間_開始.Location = New System.Drawing.Point(81, 17)
        Me.date有効期間_開始.Name = "date有効期間_開始"
        Me.date有効期間_開始.Size = New System.Drawing.Size(122, 19)
        Me.date有効期間_開始.TabIndex = 28
        Me.date有効期間_開始.Tag = "有効期間_開始,datetime"
        '
        '中止日付
        '
        Me.中止日付.AutoSize = True
        Me.中止日付.ForeColor = System.Drawing.Color.Black
        Me.中止日付.Location = New System.Drawing.Point(217, 20)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(17, 12)
        Me.中止日付.TabIndex = 19
        Me.中止日付.Text = "～"
        '
        'date交付年月日
        '
        Me.date交付年月日._MyIsReadOnly = False
        Me.date交付年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date交付年月日._MyIsボタン表示 = True
        Me.date交付年月日._My日付 = New Date(CType(0, Long))
        Me.date交付年月日.BackColor = System.Drawing.SystemColors.Window
        Me.date交付年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date交付年月日.Location = New System.Drawing.Point(357, 156)
        Me.date交付年月日.Name = "date交付年月日"
        Me.date交付年月日.Size = New System.Drawing.Size(122, 19)
        Me.date交付年月日.TabIndex = 73
        Me.date交付年月日.Tag = "交付年月日,datetime"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(283, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "交付年月日"
        '
        'grp住所
        '
        Me.grp住所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp住所.Controls.Add(Me.zip住所)
        Me.grp住所.Controls.Add(Me.hist市区町村)
        Me.grp住所.Controls.Add(Me.txt住所１)
        Me.grp住所.Controls.Add(Me.txt住所2)
        Me.grp住所.Controls.Add(Me.hist都道府県)
        Me.grp住所.Controls.Add(Me.Label3)
        Me.grp住所.Location = New System.Drawing.Point(469, 63)
        Me.grp住所.Name = "grp住所"
        Me.grp住所.Size = New System.Drawing.Size(332, 84)
        Me.grp住所.TabIndex = 71
        Me.grp住所.TabStop = False
        Me.grp住所.Text = "利用者住所"
        '
        'zip住所
        '
        Me.zip住所._My郵便番号 = ""
        Me.zip住所._p入力_住所 = Me.txt住所１
        Me.zip住所._p入力_市区町村 = Me.hist市区町村
        Me.zip住所._p入力_都道府県 = Me.hist都道府県
        Me.zip住所.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip住所.is郵便番号住所取得可能 = False
        Me.zip住所.Location = New System.Drawing.Point(27, 14)
        Me.zip住所.Name = "zip住所"
        Me.zip住所.Size = New System.Drawing.Size(63, 20)
        Me.zip住所.TabIndex = 76
        Me.zip住所.Tag = "住所_郵便番号,varchar,8"
        '
        'txt住所１
        '
        Me.txt住所１.BackColor = System.Drawing.SystemColors.Window
        Me.txt住所１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１.Location = New System.Drawing.Point(11, 36)
        Me.txt住所１.Name = "txt住所１"
        Me.txt住所１.Size = New System.Drawing.Size(314, 20)
        Me.txt住所１.TabIndex = 43
        Me.txt住所１.Tag = "住所_その他,varchar,100"
        '
        'hist市区町村
        '
        Me.hist市区町村._MyMax漢字文字数 = 25
        Me.hist市区町村._Myかな漢字モード = True
        Me.hist市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村._Myツールチップ = Nothing
        Me.hist市区町村._Myデータ取得または設定 = ""
        Me.hist市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村.BackColor = System.Drawing.Color.White
        Me.hist市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村.Location = New System.Drawing.Point(185, 14)
        Me.hist市区町村.Name = "hist市区町村"
        Me.hist市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村.TabIndex = 42
        Me.hist市区町村.Tag = "住所_市区町村,varchar,50"
        '
        'hist都道府県
        '
        Me.hist都道府県._MyMax漢字文字数 = 25
        Me.hist都道府県._Myかな漢字モード = True
        Me.hist都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県._Myツールチップ = Nothing
        Me.hist都道府県._Myデータ取得または設定 = ""
        Me.hist都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県.BackColor = System.Drawing.Color.White
        Me.hist都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県.Location = New System.Drawing.Point(93, 14)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県.TabIndex = 41
        Me.hist都道府県.Tag = "住所_都道府県,varchar,50"
        '
        'txt住所2
        '
        Me.txt住所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2.Location = New System.Drawing.Point(11, 58)
        Me.txt住所2.Name = "txt住所2"
        Me.txt住所2.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2.TabIndex = 44
        Me.txt住所2.Tag = "住所_その他2,varchar,100"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "〒"
        '
        'grp給付割合
        '
        Me.grp給付割合.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp給付割合.Controls.Add(Me.Label2)
        Me.grp給付割合.Controls.Add(Me.txt給付割合)
        Me.grp給付割合.ForeColor = System.Drawing.Color.Black
        Me.grp給付割合.Location = New System.Drawing.Point(34, 182)
        Me.grp給付割合.Name = "grp給付割合"
        Me.grp給付割合.Size = New System.Drawing.Size(91, 42)
        Me.grp給付割合.TabIndex = 70
        Me.grp給付割合.TabStop = False
        Me.grp給付割合.Text = "給付割合"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(61, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "割"
        '
        'txt給付割合
        '
        Me.txt給付割合.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt給付割合.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt給付割合.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt給付割合.Location = New System.Drawing.Point(8, 14)
        Me.txt給付割合.MaxLength = 10
        Me.txt給付割合.Name = "txt給付割合"
        Me.txt給付割合.Size = New System.Drawing.Size(43, 20)
        Me.txt給付割合.TabIndex = 52
        Me.txt給付割合.Tag = "給付割合,int"
        '
        'grp記号番号
        '
        Me.grp記号番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp記号番号.Controls.Add(Me.txt記号_番号)
        Me.grp記号番号.ForeColor = System.Drawing.Color.Black
        Me.grp記号番号.Location = New System.Drawing.Point(34, 108)
        Me.grp記号番号.Name = "grp記号番号"
        Me.grp記号番号.Size = New System.Drawing.Size(207, 42)
        Me.grp記号番号.TabIndex = 69
        Me.grp記号番号.TabStop = False
        Me.grp記号番号.Text = "記号・番号"
        '
        'txt記号_番号
        '
        Me.txt記号_番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt記号_番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt記号_番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt記号_番号.Location = New System.Drawing.Point(8, 14)
        Me.txt記号_番号.MaxLength = 10
        Me.txt記号_番号.Name = "txt記号_番号"
        Me.txt記号_番号.Size = New System.Drawing.Size(190, 20)
        Me.txt記号_番号.TabIndex = 52
        Me.txt記号_番号.Tag = "記号_番号,varchar,50"
        '
        'grp保険者名
        '
        Me.grp保険者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp保険者名.Controls.Add(Me.txt保険者名)
        Me.grp保険者名.ForeColor = System.Drawing.Color.Black
        Me.grp保険者名.Location = New System.Drawing.Point(131, 61)
        Me.grp保険者名.Name = "grp保険者名"
        Me.grp保険者名.Size = New System.Drawing.Size(282, 42)
        Me.grp保険者名.TabIndex = 68
        Me.grp保険者名.TabStop = False
        Me.grp保険者名.Text = "保険者名"
        '
        'txt保険者名
        '
        Me.txt保険者名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt保険者名.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt保険者名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt保険者名.Location = New System.Drawing.Point(12, 14)
        Me.txt保険者名.MaxLength = 50
        Me.txt保険者名.Name = "txt保険者名"
        Me.txt保険者名.Size = New System.Drawing.Size(257, 20)
        Me.txt保険者名.TabIndex = 52
        Me.txt保険者名.Tag = "保険者名,varchar,50"
        '
        'grp保険者番号
        '
        Me.grp保険者番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp保険者番号.Controls.Add(Me.txt保険者番号)
        Me.grp保険者番号.ForeColor = System.Drawing.Color.Black
        Me.grp保険者番号.Location = New System.Drawing.Point(34, 61)
        Me.grp保険者番号.Name = "grp保険者番号"
        Me.grp保険者番号.Size = New System.Drawing.Size(91, 42)
        Me.grp保険者番号.TabIndex = 67
        Me.grp保険者番号.TabStop = False
        Me.grp保険者番号.Text = "保険者番号"
        '
        'txt保険者番号
        '
        Me.txt保険者番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt保険者番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt保険者番号.Location = New System.Drawing.Point(15, 14)
        Me.txt保険者番号.MaxLength = 8
        Me.txt保険者番号.Name = "txt保険者番号"
        Me.txt保険者番号.Size = New System.Drawing.Size(63, 20)
        Me.txt保険者番号.TabIndex = 52
        Me.txt保険者番号.Tag = "保険者番号,varchar,8"
        '
        'grp本人_家族
        '
        Me.grp本人_家族.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp本人_家族.Controls.Add(Me.Panel1)
        Me.grp本人_家族.ForeColor = System.Drawing.Color.Black
        Me.grp本人_家族.Location = New System.Drawing.Point(469, 16)
        Me.grp本人_家族.Name = "grp本人_家族"
        Me.grp本人_家族.Size = New System.Drawing.Size(356, 42)
        Me.grp本人_家族.TabIndex = 66
        Me.grp本人_家族.TabStop = False
        Me.grp本人_家族.Text = "本人／家族"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdo高齢７)
        Me.Panel1.Controls.Add(Me.rdo高齢一)
        Me.Panel1.Controls.Add(Me.rdo６歳)
        Me.Panel1.Controls.Add(Me.rdo家族)
        Me.Panel1.Controls.Add(Me.rdo本人)
        Me.Panel1.Location = New System.Drawing.Point(17, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(329, 20)
        Me.Panel1.TabIndex = 63
        '
        'rdo高齢７
        '
        Me.rdo高齢７.AutoSize = True
        Me.rdo高齢７.Location = New System.Drawing.Point(241, 2)
        Me.rdo高齢７.Name = "rdo高齢７"
        Me.rdo高齢７.Size = New System.Drawing.Size(55, 16)
        Me.rdo高齢７.TabIndex = 52
        Me.rdo高齢７.TabStop = True
        Me.rdo高齢７.Tag = "本人_家族,varchar,25,高齢７"
        Me.rdo高齢７.Text = "高齢７"
        Me.rdo高齢７.UseVisualStyleBackColor = True
        '
        'rdo高齢一
        '
        Me.rdo高齢一.AutoSize = True
        Me.rdo高齢一.Location = New System.Drawing.Point(169, 2)
        Me.rdo高齢一.Name = "rdo高齢一"
        Me.rdo高齢一.Size = New System.Drawing.Size(59, 16)
        Me.rdo高齢一.TabIndex = 51
        Me.rdo高齢一.TabStop = True
        Me.rdo高齢一.Tag = "本人_家族,varchar,25,高齢"
        Me.rdo高齢一.Text = "高齢一"
        Me.rdo高齢一.UseVisualStyleBackColor = True
        '
        'rdo６歳
        '
        Me.rdo６歳.AutoSize = True
        Me.rdo６歳.Location = New System.Drawing.Point(110, 2)
        Me.rdo６歳.Name = "rdo６歳"
        Me.rdo６歳.Size = New System.Drawing.Size(43, 16)
        Me.rdo６歳.TabIndex = 50
        Me.rdo６歳.TabStop = True
        Me.rdo６歳.Tag = "本人_家族,varchar,25,６歳"
        Me.rdo６歳.Text = "６歳"
        Me.rdo６歳.UseVisualStyleBackColor = True
        '
        'rdo家族
        '
        Me.rdo家族.AutoSize = True
        Me.rdo家族.Location = New System.Drawing.Point(54, 2)
        Me.rdo家族.Name = "rdo家族"
        Me.rdo家族.Size = New System.Drawing.Size(47, 16)
        Me.rdo家族.TabIndex = 49
        Me.rdo家族.TabStop = True
        Me.rdo家族.Tag = "本人_家族,varchar,25,家族"
        Me.rdo家族.Text = "家族"
        Me.rdo家族.UseVisualStyleBackColor = True
        '
        'rdo本人
        '
        Me.rdo本人.AutoSize = True
        Me.rdo本人.Location = New System.Drawing.Point(3, 2)
        Me.rdo本人.Name = "rdo本人"
        Me.rdo本人.Size = New System.Drawing.Size(47, 16)
        Me.rdo本人.TabIndex = 48
        Me.rdo本人.TabStop = True
        Me.rdo本人.Tag = "本人_家族,varchar,25,本人"
        Me.rdo本人.Text = "本人"
        Me.rdo本人.UseVisualStyleBackColor = True
        '
        'grp保険種類
        '
        Me.grp保険種類.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp保険種類.Controls.Add(Me.Panel4)
        Me.grp保険種類.ForeColor = System.Drawing.Color.Black
        Me.grp保険種類.Location = New System.Drawing.Point(34, 16)
        Me.grp保険種類.Name = "grp保険種類"
        Me.grp保険種類.Size = New System.Drawing.Size(262, 42)
        Me.grp保険種類.TabIndex = 65
        Me.grp保険種類.TabStop = False
        Me.grp保険種類.Text = "保険種類"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rdo退職者)
        Me.Panel4.Controls.Add(Me.rdo後期)
        Me.Panel4.Controls.Add(Me.RadioButton3)
        Me.Panel4.Controls.Add(Me.rdo国保)
        Me.Panel4.Controls.Add(Me.rdo社保)
        Me.Panel4.Location = New System.Drawing.Point(17, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(236, 20)
        Me.Panel4.TabIndex = 49
        '
        'rdo退職者
        '
        Me.rdo退職者.AutoSize = True
        Me.rdo退職者.Location = New System.Drawing.Point(173, 2)
        Me.rdo退職者.Name = "rdo退職者"
        Me.rdo退職者.Size = New System.Drawing.Size(59, 16)
        Me.rdo退職者.TabIndex = 51
        Me.rdo退職者.TabStop = True
        Me.rdo退職者.Tag = "保険種類,varchar,25,退職者"
        Me.rdo退職者.Text = "退職者"
        Me.rdo退職者.UseVisualStyleBackColor = True
        '
        'rdo後期
        '
        Me.rdo後期.AutoSize = True
        Me.rdo後期.Location = New System.Drawing.Point(110, 2)
        Me.rdo後期.Name = "rdo後期"
        Me.rdo後期.Size = New System.Drawing.Size(47, 16)
        Me.rdo後期.TabIndex = 50
        Me.rdo後期.TabStop = True
        Me.rdo後期.Tag = "保険種類,varchar,25,後期"
        Me.rdo後期.Text = "後期"
        Me.rdo後期.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Enabled = False
        Me.RadioButton3.Location = New System.Drawing.Point(242, 2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton3.TabIndex = 52
        Me.RadioButton3.Tag = "保険種類,varchar,25,公費単独"
        Me.RadioButton3.Text = "公費単独"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.RadioButton3.Visible = False
        '
        'rdo国保
        '
        Me.rdo国保.AutoSize = True
        Me.rdo国保.Location = New System.Drawing.Point(54, 2)
        Me.rdo国保.Name = "rdo国保"
        Me.rdo国保.Size = New System.Drawing.Size(47, 16)
        Me.rdo国保.TabIndex = 49
        Me.rdo国保.TabStop = True
        Me.rdo国保.Tag = "保険種類,varchar,25,国保"
        Me.rdo国保.Text = "国保"
        Me.rdo国保.UseVisualStyleBackColor = True
        '
        'rdo社保
        '
        Me.rdo社保.AutoSize = True
        Me.rdo社保.Location = New System.Drawing.Point(3, 2)
        Me.rdo社保.Name = "rdo社保"
        Me.rdo社保.Size = New System.Drawing.Size(47, 16)
        Me.rdo社保.TabIndex = 48
        Me.rdo社保.TabStop = True
        Me.rdo社保.Tag = "保険種類,varchar,25,社保"
        Me.rdo社保.Text = "社保"
        Me.rdo社保.UseVisualStyleBackColor = True
        '
        'date資格取得年月日
        '
        Me.date資格取得年月日._MyIsReadOnly = False
        Me.date資格取得年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date資格取得年月日._MyIsボタン表示 = True
        Me.date資格取得年月日._My日付 = New Date(CType(0, Long))
        Me.date資格取得年月日.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.date資格取得年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date資格取得年月日.Location = New System.Drawing.Point(129, 156)
        Me.date資格取得年月日.Name = "date資格取得年月日"
        Me.date資格取得年月日.Size = New System.Drawing.Size(122, 19)
        Me.date資格取得年月日.TabIndex = 55
        Me.date資格取得年月日.Tag = "資格取得年月日,datetime"
        '
        'date有効期限
        '
        Me.date有効期限._MyIsReadOnly = False
        Me.date有効期限._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date有効期限._MyIsボタン表示 = True
        Me.date有効期限._My日付 = New Date(CType(0, Long))
        Me.date有効期限.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.date有効期限.BackColor = System.Drawing.SystemColors.Window
        Me.date有効期限.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date有効期限.Location = New System.Drawing.Point(568, 156)
        Me.date有効期限.Name = "date有効期限"
        Me.date有効期限.Size = New System.Drawing.Size(122, 19)
        Me.date有効期限.TabIndex = 54
        Me.date有効期限.Tag = "有効期限,datetime"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Location = New System.Drawing.Point(251, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(188, 12)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "記号と番号の間に ・ を入れてください。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(36, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "資格取得年月日"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(509, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "有効期限"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_1_利用者
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(905, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 139
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(825, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 138
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(745, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 137
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'btn切替_公費
        '
        Me.btn切替_公費._MyIs選択中ダブルクリック不可 = False
        Me.btn切替_公費._MyIs選択状態 = False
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
        Me.btn切替_公費.TabIndex = 349
        '
        'btn切替_被保
        '
        Me.btn切替_被保._MyIs選択中ダブルクリック不可 = False
        Me.btn切替_被保._MyIs選択状態 = True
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
        Me.btn切替_被保.TabIndex = 348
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
        Me.My利用者パネル1.TabIndex = 136
        '
        'f利用者_医療保険_被保画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn切替_公費)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.btn切替_被保)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規作成)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用者_医療保険_被保画面"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.grp負担金減免.ResumeLayout(False)
        Me.pnl負担金減免_免除or支払猶予.ResumeLayout(False)
        Me.pnl負担金減免_免除or支払猶予.PerformLayout()
        Me.pnl負担金減免の有無.ResumeLayout(False)
        Me.pnl負担金減免の有無.PerformLayout()
        Me.pnl負担金減免_割合or金額.ResumeLayout(False)
        Me.pnl負担金減免_割合or金額.PerformLayout()
        Me.grp有効期間.ResumeLayout(False)
        Me.grp有効期間.PerformLayout()
        Me.grp住所.ResumeLayout(False)
        Me.grp住所.PerformLayout()
        Me.grp給付割合.ResumeLayout(False)
        Me.grp給付割合.PerformLayout()
        Me.grp記号番号.ResumeLayout(False)
        Me.grp記号番号.PerformLayout()
        Me.grp保険者名.ResumeLayout(False)
        Me.grp保険者名.PerformLayout()
        Me.grp保険者番号.ResumeLayout(False)
        Me.grp保険者番号.PerformLayout()
        Me.grp本人_家族.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grp保険種類.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo国保 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo社保 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents date資格取得年月日 As MyDate
    Friend WithEvents date有効期限 As MyDate
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lst被保険者証 As MyGradSelectList
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn切替_公費 As TelmeVik.MyButton
    Friend WithEvents btn切替_被保 As TelmeVik.MyButton
    Friend WithEvents grp給付割合 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt給付割合 As System.Windows.Forms.TextBox
    Friend WithEvents grp記号番号 As System.Windows.Forms.GroupBox
    Friend WithEvents txt記号_番号 As System.Windows.Forms.TextBox
    Friend WithEvents grp保険者名 As System.Windows.Forms.GroupBox
    Friend WithEvents txt保険者名 As System.Windows.Forms.TextBox
    Friend WithEvents grp保険者番号 As System.Windows.Forms.GroupBox
    Friend WithEvents txt保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents grp本人_家族 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdo高齢７ As System.Windows.Forms.RadioButton
    Friend WithEvents rdo高齢一 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo６歳 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo家族 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo本人 As System.Windows.Forms.RadioButton
    Friend WithEvents grp保険種類 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo退職者 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo後期 As System.Windows.Forms.RadioButton
    Friend WithEvents grp住所 As System.Windows.Forms.GroupBox
    Friend WithEvents txt住所2 As System.Windows.Forms.TextBox
    Friend WithEvents txt住所１ As System.Windows.Forms.TextBox
    Friend WithEvents hist市区町村 As MyHistoryCombo
    Friend WithEvents hist都道府県 As MyHistoryCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents date交付年月日 As MyDate
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grp有効期間 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents date有効期間_終了 As MyDate
    Friend WithEvents date有効期間_開始 As MyDate
    Friend WithEvents 中止日付 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pnl負担金減免の有無 As System.Windows.Forms.Panel
    Friend WithEvents txt減免金額割合 As System.Windows.Forms.TextBox
    Friend WithEvents rdo減免なし As System.Windows.Forms.RadioButton
    Friend WithEvents rdo減免_支払猶予 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo減免_免除 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo減免_割 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo減免あり As System.Windows.Forms.RadioButton
    Friend WithEvents rdo減免_円 As System.Windows.Forms.RadioButton
    Friend WithEvents pnl負担金減免_免除or支払猶予 As System.Windows.Forms.Panel
    Friend WithEvents pnl負担金減免_割合or金額 As System.Windows.Forms.Panel
    Friend WithEvents grp負担金減免 As System.Windows.Forms.GroupBox
    Friend WithEvents zip住所 As TelmeVik.cMy郵便番号
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
