<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用管理_居住利用_共通_全利用者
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル
        Me.lblタイトル全利用者 = New System.Windows.Forms.Label
        Me.lbl基準年月 = New System.Windows.Forms.Label
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox
        Me.date対象年月日 = New TelmeVik.MyDate
        Me.btn前月からの一括展開 = New System.Windows.Forms.Button
        Me.Myサービス種類ボタン1 = New TelmeVik.Myサービス種類ボタン
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.radio利用者名順 = New System.Windows.Forms.RadioButton
        Me.radio居室情報登録順 = New System.Windows.Forms.RadioButton
        Me.radio一括設定 = New System.Windows.Forms.RadioButton
        Me.radio一括解除 = New System.Windows.Forms.RadioButton
        Me.lbl居住者名 = New System.Windows.Forms.Label
        Me.lbl居室情報 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lbl家賃 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.btn一括設定0 = New System.Windows.Forms.Button
        Me.btn一括設定1 = New System.Windows.Forms.Button
        Me.btn一括設定2 = New System.Windows.Forms.Button
        Me.btn一括設定3 = New System.Windows.Forms.Button
        Me.btn一括設定4 = New System.Windows.Forms.Button
        Me.btn一括設定5 = New System.Windows.Forms.Button
        Me.My一覧SelectListコントロール付き1 = New TelmeVik.My一覧SelectListコントロール付き
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.lbl表示件数 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.My利用管理_居住利用PageButton1 = New TelmeVik.My利用管理_居住利用PageButton
        Me.My利用管理_居住利用PageButton1.Location = New System.Drawing.Point(18, 628)
        Me.My利用管理_居住利用PageButton1.Name = "My利用管理_居住利用PageButton1"
        Me.My利用管理_居住利用PageButton1.Size = New System.Drawing.Size(722, 28)
        Me.Controls.Add(Me.My利用管理_居住利用PageButton1)
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.利用管理
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.年月
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 0
        '
        'lblタイトル全利用者
        '
        Me.lblタイトル全利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル全利用者.AutoSize = True
        Me.lblタイトル全利用者.Location = New System.Drawing.Point(200, 65)
        Me.lblタイトル全利用者.Name = "lblタイトル全利用者"
        Me.lblタイトル全利用者.Size = New System.Drawing.Size(76, 12)
        Me.lblタイトル全利用者.TabIndex = 1
        Me.lblタイトル全利用者.Text = "全利用者一覧"
        '
        'lbl基準年月
        '
        Me.lbl基準年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.Location = New System.Drawing.Point(440, 69)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(52, 12)
        Me.lbl基準年月.TabIndex = 2
        Me.lbl基準年月.Text = "基準年月"
        '
        'cmb基準年月
        '
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb基準年月.Location = New System.Drawing.Point(500, 65)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(120, 20)
        Me.cmb基準年月.TabIndex = 3
        '
        'date対象年月日
        '
        Me.date対象年月日.Location = New System.Drawing.Point(500, 65)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(128, 19)
        Me.date対象年月日.TabIndex = 4
        '
        'btn前月からの一括展開
        '
        Me.btn前月からの一括展開.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn前月からの一括展開.Location = New System.Drawing.Point(630, 64)
        Me.btn前月からの一括展開.Name = "btn前月からの一括展開"
        Me.btn前月からの一括展開.Size = New System.Drawing.Size(120, 22)
        Me.btn前月からの一括展開.TabIndex = 5
        Me.btn前月からの一括展開.Text = "前月からの一括展開"
        '
        'Myサービス種類ボタン1
        '
        Me.Myサービス種類ボタン1.Location = New System.Drawing.Point(745, 4)
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.Myサービス種類ボタン1.Size = New System.Drawing.Size(230, 108)
        Me.Myサービス種類ボタン1.TabIndex = 6
        '
        'btn保存
        '
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(599, 112)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 7
        Me.btn保存.Text = "保存"
        '
        'btn印刷
        '
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(660, 112)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 8
        Me.btn印刷.Text = "印刷"
        '
        'radio利用者名順
        '
        Me.radio利用者名順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio利用者名順.AutoSize = True
        Me.radio利用者名順.Location = New System.Drawing.Point(20, 122)
        Me.radio利用者名順.Name = "radio利用者名順"
        Me.radio利用者名順.Size = New System.Drawing.Size(64, 12)
        Me.radio利用者名順.TabIndex = 9
        Me.radio利用者名順.Text = "利用者名順"
        '
        'radio居室情報登録順
        '
        Me.radio居室情報登録順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio居室情報登録順.AutoSize = True
        Me.radio居室情報登録順.Location = New System.Drawing.Point(120, 122)
        Me.radio居室情報登録順.Name = "radio居室情報登録順"
        Me.radio居室情報登録順.Size = New System.Drawing.Size(88, 12)
        Me.radio居室情報登録順.TabIndex = 10
        Me.radio居室情報登録順.Text = "居室情報登録順"
        '
        'radio一括設定
        '
        Me.radio一括設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio一括設定.AutoSize = True
        Me.radio一括設定.Location = New System.Drawing.Point(280, 122)
        Me.radio一括設定.Name = "radio一括設定"
        Me.radio一括設定.Size = New System.Drawing.Size(52, 12)
        Me.radio一括設定.TabIndex = 11
        Me.radio一括設定.Text = "一括設定"
        '
        'radio一括解除
        '
        Me.radio一括解除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radio一括解除.AutoSize = True
        Me.radio一括解除.Location = New System.Drawing.Point(370, 122)
        Me.radio一括解除.Name = "radio一括解除"
        Me.radio一括解除.Size = New System.Drawing.Size(52, 12)
        Me.radio一括解除.TabIndex = 12
        Me.radio一括解除.Text = "一括解除"
        '
        'lbl居住者名
        '
        Me.lbl居住者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl居住者名.AutoSize = True
        Me.lbl居住者名.Location = New System.Drawing.Point(20, 146)
        Me.lbl居住者名.Name = "lbl居住者名"
        Me.lbl居住者名.Size = New System.Drawing.Size(52, 12)
        Me.lbl居住者名.TabIndex = 13
        Me.lbl居住者名.Text = "居住者名"
        '
        'lbl居室情報
        '
        Me.lbl居室情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl居室情報.AutoSize = True
        Me.lbl居室情報.Location = New System.Drawing.Point(110, 146)
        Me.lbl居室情報.Name = "lbl居室情報"
        Me.lbl居室情報.Size = New System.Drawing.Size(52, 12)
        Me.lbl居室情報.TabIndex = 14
        Me.lbl居室情報.Text = "居室情報"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(176, 141)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 22)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "<"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(975, 141)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 22)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = ">"
        '
        'lbl家賃
        '
        Me.lbl家賃.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl家賃.AutoSize = True
        Me.lbl家賃.Location = New System.Drawing.Point(280, 146)
        Me.lbl家賃.Name = "lbl家賃"
        Me.lbl家賃.Size = New System.Drawing.Size(90, 12)
        Me.lbl家賃.TabIndex = 17
        Me.lbl家賃.Text = "家賃"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(370, 146)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 12)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = ""
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(460, 146)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 12)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = ""
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(550, 146)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(90, 12)
        Me.Label32.TabIndex = 20
        Me.Label32.Text = ""
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(640, 146)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 12)
        Me.Label34.TabIndex = 21
        Me.Label34.Text = ""
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(730, 146)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(90, 12)
        Me.Label33.TabIndex = 22
        Me.Label33.Text = ""
        '
        'btn一括設定0
        '
        Me.btn一括設定0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn一括設定0.Location = New System.Drawing.Point(194, 162)
        Me.btn一括設定0.Name = "btn一括設定0"
        Me.btn一括設定0.Size = New System.Drawing.Size(78, 20)
        Me.btn一括設定0.TabIndex = 23
        Me.btn一括設定0.Text = "一括設定"
        '
        'btn一括設定1
        '
        Me.btn一括設定1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn一括設定1.Location = New System.Drawing.Point(284, 162)
        Me.btn一括設定1.Name = "btn一括設定1"
        Me.btn一括設定1.Size = New System.Drawing.Size(78, 20)
        Me.btn一括設定1.TabIndex = 24
        Me.btn一括設定1.Text = "一括設定"
        '
        'btn一括設定2
        '
        Me.btn一括設定2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn一括設定2.Location = New System.Drawing.Point(374, 162)
        Me.btn一括設定2.Name = "btn一括設定2"
        Me.btn一括設定2.Size = New System.Drawing.Size(78, 20)
        Me.btn一括設定2.TabIndex = 25
        Me.btn一括設定2.Text = "一括設定"
        '
        'btn一括設定3
        '
        Me.btn一括設定3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn一括設定3.Location = New System.Drawing.Point(464, 162)
        Me.btn一括設定3.Name = "btn一括設定3"
        Me.btn一括設定3.Size = New System.Drawing.Size(78, 20)
        Me.btn一括設定3.TabIndex = 26
        Me.btn一括設定3.Text = "一括設定"
        '
        'btn一括設定4
        '
        Me.btn一括設定4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn一括設定4.Location = New System.Drawing.Point(554, 162)
        Me.btn一括設定4.Name = "btn一括設定4"
        Me.btn一括設定4.Size = New System.Drawing.Size(78, 20)
        Me.btn一括設定4.TabIndex = 27
        Me.btn一括設定4.Text = "一括設定"
        '
        'btn一括設定5
        '
        Me.btn一括設定5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn一括設定5.Location = New System.Drawing.Point(644, 162)
        Me.btn一括設定5.Name = "btn一括設定5"
        Me.btn一括設定5.Size = New System.Drawing.Size(78, 20)
        Me.btn一括設定5.TabIndex = 28
        Me.btn一括設定5.Text = "一括設定"
        '
        'My一覧SelectListコントロール付き1
        '
        Me.My一覧SelectListコントロール付き1._Button_X = 0
        Me.My一覧SelectListコントロール付き1.Location = New System.Drawing.Point(16, 186)
        Me.My一覧SelectListコントロール付き1.Name = "My一覧SelectListコントロール付き1"
        Me.My一覧SelectListコントロール付き1.Size = New System.Drawing.Size(985, 398)
        Me.My一覧SelectListコントロール付き1.TabIndex = 29
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(20, 592)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 12)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "【月計】"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(110, 592)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 14)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = ""
        '
        'Label16
        '
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(110, 610)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 14)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = ""
        '
        'Label15
        '
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 610)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 14)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = ""
        '
        'Label1
        '
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(194, 592)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 14)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = ""
        '
        'Label3
        '
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(284, 592)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 14)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = ""
        '
        'Label6
        '
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(374, 592)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 14)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = ""
        '
        'Label10
        '
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(464, 592)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 14)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = ""
        '
        'Label40
        '
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(554, 592)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 14)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = ""
        '
        'Label42
        '
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(644, 592)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(78, 14)
        Me.Label42.TabIndex = 39
        Me.Label42.Text = ""
        '
        'Label23
        '
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(194, 610)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 14)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = ""
        '
        'Label22
        '
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(284, 610)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 14)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = ""
        '
        'Label21
        '
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(374, 610)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 14)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = ""
        '
        'Label18
        '
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(464, 610)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 14)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = ""
        '
        'Label38
        '
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(554, 610)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(78, 14)
        Me.Label38.TabIndex = 44
        Me.Label38.Text = ""
        '
        'Label41
        '
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(644, 610)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(78, 14)
        Me.Label41.TabIndex = 45
        Me.Label41.Text = ""
        '
        'lbl表示件数
        '
        Me.lbl表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(880, 592)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(88, 12)
        Me.lbl表示件数.TabIndex = 46
        Me.lbl表示件数.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.背景_5_実績
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1014, 664)
        Me.PictureBox1.TabIndex = 47
        Me.PictureBox1.TabStop = False
        '
        'f利用管理_居住利用_共通_全利用者
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.lblタイトル全利用者)
        Me.Controls.Add(Me.lbl基準年月)
        Me.Controls.Add(Me.cmb基準年月)
        Me.Controls.Add(Me.date対象年月日)
        Me.Controls.Add(Me.btn前月からの一括展開)
        Me.Controls.Add(Me.Myサービス種類ボタン1)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.radio利用者名順)
        Me.Controls.Add(Me.radio居室情報登録順)
        Me.Controls.Add(Me.radio一括設定)
        Me.Controls.Add(Me.radio一括解除)
        Me.Controls.Add(Me.lbl居住者名)
        Me.Controls.Add(Me.lbl居室情報)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.PictureBox1.Controls.Add(Me.lbl家賃)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.btn一括設定0)
        Me.Controls.Add(Me.btn一括設定1)
        Me.Controls.Add(Me.btn一括設定2)
        Me.Controls.Add(Me.btn一括設定3)
        Me.Controls.Add(Me.btn一括設定4)
        Me.Controls.Add(Me.btn一括設定5)
        Me.Controls.Add(Me.My一覧SelectListコントロール付き1)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.lbl表示件数)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用管理_居住利用_共通_全利用者"
        Me.Text = "利用管理_居住利用_全利用者"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents My利用管理_居住利用PageButton1 As TelmeVik.My利用管理_居住利用PageButton
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    Friend WithEvents lblタイトル全利用者 As System.Windows.Forms.Label
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents btn前月からの一括展開 As System.Windows.Forms.Button
    Friend WithEvents Myサービス種類ボタン1 As TelmeVik.Myサービス種類ボタン
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents radio利用者名順 As System.Windows.Forms.RadioButton
    Friend WithEvents radio居室情報登録順 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括設定 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括解除 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl居住者名 As System.Windows.Forms.Label
    Friend WithEvents lbl居室情報 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbl家賃 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btn一括設定0 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定1 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定2 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定3 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定4 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定5 As System.Windows.Forms.Button
    Friend WithEvents My一覧SelectListコントロール付き1 As TelmeVik.My一覧SelectListコントロール付き
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
