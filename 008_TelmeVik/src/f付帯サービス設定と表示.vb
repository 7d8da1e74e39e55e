''' <summary>
''' Form of the paid-extras screen (c付帯サービス設定と表示): date or month header, four page buttons,
''' the bulk-set strip (six service combos with their set buttons), the count and amount totals and
''' the list.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f付帯サービス設定と表示
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disposes the component container when called with disposing True, then lets the base form
    ''' dispose its controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing until InitializeComponent runs, and managed objects are touched
        ' only when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form disposes every control in Controls, including those nested in the three
        ' panels.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The container created in InitializeComponent; ToolTip1 is the only component constructed
    ''' with it, so disposing it disposes ToolTip1.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.lbl対象日 = New System.Windows.Forms.Label()
        Me.date対象年月日 = New TelmeVik.MyDate()
        Me.lbl基準年月 = New System.Windows.Forms.Label()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmb分類 = New System.Windows.Forms.ComboBox()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn日付別設定_全利用者 = New TelmeVik.MyButton()
        Me.btn利用者別設定_基準年月 = New TelmeVik.MyButton()
        Me.btn月別表示_日付毎 = New TelmeVik.MyButton()
        Me.btn月別表示_利用者毎 = New TelmeVik.MyButton()
        Me.MyBtn居宅 = New TelmeVik.MyButton()
        Me.MyBtn予防 = New TelmeVik.MyButton()
        Me.Myサービス種類ボタン1 = New TelmeVik.Myサービス種類ボタン()
        Me.cmb付帯サービス一覧 = New System.Windows.Forms.ComboBox()
        Me.zBase一括設定 = New System.Windows.Forms.Panel()
        Me.radio一括設定 = New System.Windows.Forms.RadioButton()
        Me.radio一括解除 = New System.Windows.Forms.RadioButton()
        Me.cmb介護保険サービス名称1 = New System.Windows.Forms.ComboBox()
        Me.btn一括設定1 = New System.Windows.Forms.Button()
        Me.cmb介護保険サービス名称2 = New System.Windows.Forms.ComboBox()
        Me.btn一括設定2 = New System.Windows.Forms.Button()
        Me.cmb介護保険サービス名称3 = New System.Windows.Forms.ComboBox()
        Me.btn一括設定3 = New System.Windows.Forms.Button()
        Me.cmb介護保険サービス名称4 = New System.Windows.Forms.ComboBox()
        Me.btn一括設定4 = New System.Windows.Forms.Button()
        Me.cmb介護保険サービス名称5 = New System.Windows.Forms.ComboBox()
        Me.btn一括設定5 = New System.Windows.Forms.Button()
        Me.cmb介護保険サービス名称6 = New System.Windows.Forms.ComboBox()
        Me.btn一括設定6 = New System.Windows.Forms.Button()
        Me.zBase合計 = New System.Windows.Forms.Panel()
        Me.lbl画面別_対象XX件数 = New System.Windows.Forms.Label()
        Me.lbl画面別_対象XX合計 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.lbl利用者名_月日 = New System.Windows.Forms.Label()
        Me.lbl開始時間 = New System.Windows.Forms.Label()
        Me.lbl介護保険サービス名称 = New System.Windows.Forms.Label()
        Me.lblサービス種類数 = New System.Windows.Forms.Label()
        Me.My一覧SelectList_日常業務_付帯1 = New TelmeVik.My一覧SelectList_日常業務_付帯()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.zBase一括設定.SuspendLayout()
        Me.zBase合計.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl対象日
        '
        Me.Controls.Add(Me.lbl対象日)
        Me.lbl対象日.AutoSize = True
        Me.lbl対象日.Location = New System.Drawing.Point(417, 69)
        Me.lbl対象日.Name = "lbl対象日"
        Me.lbl対象日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象日.TabIndex = 2
        Me.lbl対象日.Text = "対象日"
        '
        'date対象年月日
        '
        Me.Controls.Add(Me.date対象年月日)
        Me.date対象年月日.Location = New System.Drawing.Point(459, 65)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(128, 19)
        Me.date対象年月日.TabIndex = 3
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        '
        'lbl基準年月
        '
        Me.Controls.Add(Me.lbl基準年月)
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.Location = New System.Drawing.Point(420, 73)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(53, 12)
        Me.lbl基準年月.TabIndex = 4
        Me.lbl基準年月.Text = "基準年月"
        '
        'cmb基準年月
        '
        Me.Controls.Add(Me.cmb基準年月)
        Me.cmb基準年月.Location = New System.Drawing.Point(478, 70)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(130, 20)
        Me.cmb基準年月.TabIndex = 5
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label31
        '
        Me.Controls.Add(Me.Label31)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(614, 68)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "分類"
        '
        'cmb分類
        '
        Me.Controls.Add(Me.cmb分類)
        Me.cmb分類.Location = New System.Drawing.Point(646, 65)
        Me.cmb分類.Name = "cmb分類"
        Me.cmb分類.Size = New System.Drawing.Size(84, 20)
        Me.cmb分類.TabIndex = 7
        Me.cmb分類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btn保存
        '
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Location = New System.Drawing.Point(740, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(108, 22)
        Me.btn保存.TabIndex = 8
        Me.btn保存.Text = "保存"
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Location = New System.Drawing.Point(854, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(112, 22)
        Me.btn印刷.TabIndex = 9
        Me.btn印刷.Text = "印刷"
        '
        'btn日付別設定_全利用者
        '
        Me.Controls.Add(Me.btn日付別設定_全利用者)
        Me.btn日付別設定_全利用者.Location = New System.Drawing.Point(740, 72)
        Me.btn日付別設定_全利用者.Name = "btn日付別設定_全利用者"
        Me.btn日付別設定_全利用者.Size = New System.Drawing.Size(112, 22)
        Me.btn日付別設定_全利用者.TabIndex = 10
        Me.btn日付別設定_全利用者._My文字列 = "日付別設定"
        '
        'btn利用者別設定_基準年月
        '
        Me.Controls.Add(Me.btn利用者別設定_基準年月)
        Me.btn利用者別設定_基準年月.Location = New System.Drawing.Point(854, 72)
        Me.btn利用者別設定_基準年月.Name = "btn利用者別設定_基準年月"
        Me.btn利用者別設定_基準年月.Size = New System.Drawing.Size(112, 22)
        Me.btn利用者別設定_基準年月.TabIndex = 11
        Me.btn利用者別設定_基準年月._My文字列 = "利用者別設定"
        '
        'btn月別表示_日付毎
        '
        Me.Controls.Add(Me.btn月別表示_日付毎)
        Me.btn月別表示_日付毎.Location = New System.Drawing.Point(740, 96)
        Me.btn月別表示_日付毎.Name = "btn月別表示_日付毎"
        Me.btn月別表示_日付毎.Size = New System.Drawing.Size(112, 22)
        Me.btn月別表示_日付毎.TabIndex = 12
        Me.btn月別表示_日付毎._My文字列 = "月別表示(日付毎)"
        '
        'btn月別表示_利用者毎
        '
        Me.Controls.Add(Me.btn月別表示_利用者毎)
        Me.btn月別表示_利用者毎.Location = New System.Drawing.Point(854, 96)
        Me.btn月別表示_利用者毎.Name = "btn月別表示_利用者毎"
        Me.btn月別表示_利用者毎.Size = New System.Drawing.Size(112, 22)
        Me.btn月別表示_利用者毎.TabIndex = 13
        Me.btn月別表示_利用者毎._My文字列 = "月別表示(利用者毎)"
        '
        'Myサービス種類ボタン1
        '
        Me.Controls.Add(Me.Myサービス種類ボタン1)
        Me.Myサービス種類ボタン1.Location = New System.Drawing.Point(18, 106)
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.Myサービス種類ボタン1.Size = New System.Drawing.Size(240, 22)
        Me.Myサービス種類ボタン1.TabIndex = 14
        '
        'MyBtn居宅
        '
        Me.Controls.Add(Me.MyBtn居宅)
        Me.MyBtn居宅.Location = New System.Drawing.Point(260, 106)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(51, 20)
        Me.MyBtn居宅.TabIndex = 15
        Me.MyBtn居宅._My文字列 = "居宅"
        Me.MyBtn居宅._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        '
        'MyBtn予防
        '
        Me.Controls.Add(Me.MyBtn予防)
        Me.MyBtn予防.Location = New System.Drawing.Point(312, 106)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(51, 20)
        Me.MyBtn予防.TabIndex = 16
        Me.MyBtn予防._My文字列 = "予防"
        Me.MyBtn予防._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        '
        'cmb付帯サービス一覧
        '
        Me.Controls.Add(Me.cmb付帯サービス一覧)
        Me.cmb付帯サービス一覧.Location = New System.Drawing.Point(370, 106)
        Me.cmb付帯サービス一覧.Name = "cmb付帯サービス一覧"
        Me.cmb付帯サービス一覧.Size = New System.Drawing.Size(360, 20)
        Me.cmb付帯サービス一覧.TabIndex = 17
        Me.cmb付帯サービス一覧.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb付帯サービス一覧.Visible = False
        '
        'zBase一括設定
        '
        Me.Controls.Add(Me.zBase一括設定)
        Me.zBase一括設定.Location = New System.Drawing.Point(18, 132)
        Me.zBase一括設定.Name = "zBase一括設定"
        Me.zBase一括設定.Size = New System.Drawing.Size(948, 50)
        Me.zBase一括設定.TabIndex = 18
        Me.zBase一括設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        '
        'radio一括設定
        '
        Me.zBase一括設定.Controls.Add(Me.radio一括設定)
        Me.radio一括設定.AutoSize = True
        Me.radio一括設定.Location = New System.Drawing.Point(8, 6)
        Me.radio一括設定.Name = "radio一括設定"
        Me.radio一括設定.Size = New System.Drawing.Size(71, 16)
        Me.radio一括設定.TabIndex = 19
        Me.radio一括設定.Text = "一括設定"
        Me.radio一括設定.Checked = True
        '
        'radio一括解除
        '
        Me.zBase一括設定.Controls.Add(Me.radio一括解除)
        Me.radio一括解除.AutoSize = True
        Me.radio一括解除.Location = New System.Drawing.Point(8, 28)
        Me.radio一括解除.Name = "radio一括解除"
        Me.radio一括解除.Size = New System.Drawing.Size(71, 16)
        Me.radio一括解除.TabIndex = 20
        Me.radio一括解除.Text = "一括解除"
        '
        'cmb介護保険サービス名称1
        '
        Me.zBase一括設定.Controls.Add(Me.cmb介護保険サービス名称1)
        Me.cmb介護保険サービス名称1.Location = New System.Drawing.Point(330, 4)
        Me.cmb介護保険サービス名称1.Name = "cmb介護保険サービス名称1"
        Me.cmb介護保険サービス名称1.Size = New System.Drawing.Size(96, 20)
        Me.cmb介護保険サービス名称1.TabIndex = 21
        Me.cmb介護保険サービス名称1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btn一括設定1
        '
        Me.zBase一括設定.Controls.Add(Me.btn一括設定1)
        Me.btn一括設定1.Location = New System.Drawing.Point(330, 26)
        Me.btn一括設定1.Name = "btn一括設定1"
        Me.btn一括設定1.Size = New System.Drawing.Size(48, 22)
        Me.btn一括設定1.TabIndex = 22
        Me.btn一括設定1.Text = "設定"
        '
        'cmb介護保険サービス名称2
        '
        Me.zBase一括設定.Controls.Add(Me.cmb介護保険サービス名称2)
        Me.cmb介護保険サービス名称2.Location = New System.Drawing.Point(429, 4)
        Me.cmb介護保険サービス名称2.Name = "cmb介護保険サービス名称2"
        Me.cmb介護保険サービス名称2.Size = New System.Drawing.Size(96, 20)
        Me.cmb介護保険サービス名称2.TabIndex = 23
        Me.cmb介護保険サービス名称2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btn一括設定2
        '
        Me.zBase一括設定.Controls.Add(Me.btn一括設定2)
        Me.btn一括設定2.Location = New System.Drawing.Point(429, 26)
        Me.btn一括設定2.Name = "btn一括設定2"
        Me.btn一括設定2.Size = New System.Drawing.Size(48, 22)
        Me.btn一括設定2.TabIndex = 24
        Me.btn一括設定2.Text = "設定"
        '
        'cmb介護保険サービス名称3
        '
        Me.zBase一括設定.Controls.Add(Me.cmb介護保険サービス名称3)
        Me.cmb介護保険サービス名称3.Location = New System.Drawing.Point(528, 4)
        Me.cmb介護保険サービス名称3.Name = "cmb介護保険サービス名称3"
        Me.cmb介護保険サービス名称3.Size = New System.Drawing.Size(96, 20)
        Me.cmb介護保険サービス名称3.TabIndex = 25
        Me.cmb介護保険サービス名称3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btn一括設定3
        '
        Me.zBase一括設定.Controls.Add(Me.btn一括設定3)
        Me.btn一括設定3.Location = New System.Drawing.Point(528, 26)
        Me.btn一括設定3.Name = "btn一括設定3"
        Me.btn一括設定3.Size = New System.Drawing.Size(48, 22)
        Me.btn一括設定3.TabIndex = 26
        Me.btn一括設定3.Text = "設定"
        '
        'cmb介護保険サービス名称4
        '
        Me.zBase一括設定.Controls.Add(Me.cmb介護保険サービス名称4)
        Me.cmb介護保険サービス名称4.Location = New System.Drawing.Point(627, 4)
        Me.cmb介護保険サービス名称4.Name = "cmb介護保険サービス名称4"
        Me.cmb介護保険サービス名称4.Size = New System.Drawing.Size(96, 20)
        Me.cmb介護保険サービス名称4.TabIndex = 27
        Me.cmb介護保険サービス名称4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btn一括設定4
        '
        Me.zBase一括設定.Controls.Add(Me.btn一括設定4)
        Me.btn一括設定4.Location = New System.Drawing.Point(627, 26)
        Me.btn一括設定4.Name = "btn一括設定4"
        Me.btn一括設定4.Size = New System.Drawing.Size(48, 22)
        Me.btn一括設定4.TabIndex = 28
        Me.btn一括設定4.Text = "設定"
        '
        'cmb介護保険サービス名称5
        '
        Me.zBase一括設定.Controls.Add(Me.cmb介護保険サービス名称5)
        Me.cmb介護保険サービス名称5.Location = New System.Drawing.Point(726, 4)
        Me.cmb介護保険サービス名称5.Name = "cmb介護保険サービス名称5"
        Me.cmb介護保険サービス名称5.Size = New System.Drawing.Size(96, 20)
        Me.cmb介護保険サービス名称5.TabIndex = 29
        Me.cmb介護保険サービス名称5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btn一括設定5
        '
        Me.zBase一括設定.Controls.Add(Me.btn一括設定5)
        Me.btn一括設定5.Location = New System.Drawing.Point(726, 26)
        Me.btn一括設定5.Name = "btn一括設定5"
        Me.btn一括設定5.Size = New System.Drawing.Size(48, 22)
        Me.btn一括設定5.TabIndex = 30
        Me.btn一括設定5.Text = "設定"
        '
        'cmb介護保険サービス名称6
        '
        Me.zBase一括設定.Controls.Add(Me.cmb介護保険サービス名称6)
        Me.cmb介護保険サービス名称6.Location = New System.Drawing.Point(825, 4)
        Me.cmb介護保険サービス名称6.Name = "cmb介護保険サービス名称6"
        Me.cmb介護保険サービス名称6.Size = New System.Drawing.Size(96, 20)
        Me.cmb介護保険サービス名称6.TabIndex = 31
        Me.cmb介護保険サービス名称6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'btn一括設定6
        '
        Me.zBase一括設定.Controls.Add(Me.btn一括設定6)
        Me.btn一括設定6.Location = New System.Drawing.Point(825, 26)
        Me.btn一括設定6.Name = "btn一括設定6"
        Me.btn一括設定6.Size = New System.Drawing.Size(48, 22)
        Me.btn一括設定6.TabIndex = 32
        Me.btn一括設定6.Text = "設定"
        '
        'zBase合計
        '
        Me.Controls.Add(Me.zBase合計)
        Me.zBase合計.Location = New System.Drawing.Point(18, 184)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(948, 44)
        Me.zBase合計.TabIndex = 33
        Me.zBase合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        '
        'lbl画面別_対象XX件数
        '
        Me.zBase合計.Controls.Add(Me.lbl画面別_対象XX件数)
        Me.lbl画面別_対象XX件数.AutoSize = True
        Me.lbl画面別_対象XX件数.Location = New System.Drawing.Point(8, 6)
        Me.lbl画面別_対象XX件数.Name = "lbl画面別_対象XX件数"
        Me.lbl画面別_対象XX件数.Size = New System.Drawing.Size(29, 12)
        Me.lbl画面別_対象XX件数.TabIndex = 34
        Me.lbl画面別_対象XX件数.Text = "件数"
        '
        'lbl画面別_対象XX合計
        '
        Me.zBase合計.Controls.Add(Me.lbl画面別_対象XX合計)
        Me.lbl画面別_対象XX合計.AutoSize = True
        Me.lbl画面別_対象XX合計.Location = New System.Drawing.Point(8, 24)
        Me.lbl画面別_対象XX合計.Name = "lbl画面別_対象XX合計"
        Me.lbl画面別_対象XX合計.Size = New System.Drawing.Size(29, 12)
        Me.lbl画面別_対象XX合計.TabIndex = 35
        Me.lbl画面別_対象XX合計.Text = "合計"
        '
        'Label1
        '
        Me.zBase合計.Controls.Add(Me.Label1)
        Me.Label1.Location = New System.Drawing.Point(330, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 12)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "0"
        Me.Label1.AutoSize = False
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.zBase合計.Controls.Add(Me.Label23)
        Me.Label23.Location = New System.Drawing.Point(330, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 12)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "0"
        Me.Label23.AutoSize = False
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.zBase合計.Controls.Add(Me.Label3)
        Me.Label3.Location = New System.Drawing.Point(429, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 12)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "0"
        Me.Label3.AutoSize = False
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.zBase合計.Controls.Add(Me.Label22)
        Me.Label22.Location = New System.Drawing.Point(429, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 12)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "0"
        Me.Label22.AutoSize = False
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.zBase合計.Controls.Add(Me.Label6)
        Me.Label6.Location = New System.Drawing.Point(528, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 12)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "0"
        Me.Label6.AutoSize = False
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.zBase合計.Controls.Add(Me.Label21)
        Me.Label21.Location = New System.Drawing.Point(528, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 12)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "0"
        Me.Label21.AutoSize = False
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.zBase合計.Controls.Add(Me.Label10)
        Me.Label10.Location = New System.Drawing.Point(627, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 12)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "0"
        Me.Label10.AutoSize = False
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.zBase合計.Controls.Add(Me.Label18)
        Me.Label18.Location = New System.Drawing.Point(627, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 12)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "0"
        Me.Label18.AutoSize = False
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.zBase合計.Controls.Add(Me.Label11)
        Me.Label11.Location = New System.Drawing.Point(726, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 12)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "0"
        Me.Label11.AutoSize = False
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.zBase合計.Controls.Add(Me.Label16)
        Me.Label16.Location = New System.Drawing.Point(726, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 12)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "0"
        Me.Label16.AutoSize = False
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.zBase合計.Controls.Add(Me.Label14)
        Me.Label14.Location = New System.Drawing.Point(825, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 12)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "0"
        Me.Label14.AutoSize = False
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.zBase合計.Controls.Add(Me.Label15)
        Me.Label15.Location = New System.Drawing.Point(825, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 12)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "0"
        Me.Label15.AutoSize = False
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Controls.Add(Me.Panel2)
        Me.Panel2.Location = New System.Drawing.Point(18, 232)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(948, 22)
        Me.Panel2.TabIndex = 48
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        '
        'lbl表示件数
        '
        Me.Panel2.Controls.Add(Me.lbl表示件数)
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(840, 5)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(51, 12)
        Me.lbl表示件数.TabIndex = 49
        Me.lbl表示件数.Text = ""
        '
        'lbl利用者名_月日
        '
        Me.Panel2.Controls.Add(Me.lbl利用者名_月日)
        Me.lbl利用者名_月日.AutoSize = True
        Me.lbl利用者名_月日.Location = New System.Drawing.Point(4, 5)
        Me.lbl利用者名_月日.Name = "lbl利用者名_月日"
        Me.lbl利用者名_月日.Size = New System.Drawing.Size(53, 12)
        Me.lbl利用者名_月日.TabIndex = 50
        Me.lbl利用者名_月日.Text = "利用者名"
        '
        'lbl開始時間
        '
        Me.Panel2.Controls.Add(Me.lbl開始時間)
        Me.lbl開始時間.AutoSize = True
        Me.lbl開始時間.Location = New System.Drawing.Point(80, 5)
        Me.lbl開始時間.Name = "lbl開始時間"
        Me.lbl開始時間.Size = New System.Drawing.Size(53, 12)
        Me.lbl開始時間.TabIndex = 51
        Me.lbl開始時間.Text = "開始時間"
        '
        'lbl介護保険サービス名称
        '
        Me.Panel2.Controls.Add(Me.lbl介護保険サービス名称)
        Me.lbl介護保険サービス名称.AutoSize = True
        Me.lbl介護保険サービス名称.Location = New System.Drawing.Point(160, 5)
        Me.lbl介護保険サービス名称.Name = "lbl介護保険サービス名称"
        Me.lbl介護保険サービス名称.Size = New System.Drawing.Size(89, 12)
        Me.lbl介護保険サービス名称.TabIndex = 52
        Me.lbl介護保険サービス名称.Text = "サービス名称"
        '
        'lblサービス種類数
        '
        Me.Panel2.Controls.Add(Me.lblサービス種類数)
        Me.lblサービス種類数.AutoSize = True
        Me.lblサービス種類数.Location = New System.Drawing.Point(284, 5)
        Me.lblサービス種類数.Name = "lblサービス種類数"
        Me.lblサービス種類数.Size = New System.Drawing.Size(65, 12)
        Me.lblサービス種類数.TabIndex = 53
        Me.lblサービス種類数.Text = ""
        '
        'My一覧SelectList_日常業務_付帯1
        '
        Me.Controls.Add(Me.My一覧SelectList_日常業務_付帯1)
        Me.My一覧SelectList_日常業務_付帯1.Location = New System.Drawing.Point(18, 256)
        Me.My一覧SelectList_日常業務_付帯1.Name = "My一覧SelectList_日常業務_付帯1"
        Me.My一覧SelectList_日常業務_付帯1.Size = New System.Drawing.Size(948, 400)
        Me.My一覧SelectList_日常業務_付帯1.TabIndex = 54
        '
        'My日付表示パネル1
        '
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 0
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 1
        Me.My利用者パネル1.Visible = False
        '
        'PictureBox1
        '
        Me.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1014, 664)
        Me.PictureBox1.TabIndex = 55
        Me.PictureBox1.AutoSize = False
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.TabStop = False
        '
        'f付帯サービス設定と表示
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f付帯サービス設定と表示"
        Me.Text = "付帯サービス"
        Me.zBase一括設定.ResumeLayout(False)
        Me.zBase一括設定.PerformLayout()
        Me.zBase合計.ResumeLayout(False)
        Me.zBase合計.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Docked Fill over the whole 1014x664 client area and added to Controls last, so it sits
    ''' behind every other control as background.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    ''' <summary>
    ''' Shares the date panel's location and size and starts hidden, so visibility decides which of
    ''' the two is seen.
    ''' </summary>
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents lbl対象日 As System.Windows.Forms.Label
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    ''' <summary>
    ''' Overlaps lbl対象日 and date対象年月日 at almost the same spot, like the cmb基準年月 pair.
    ''' </summary>
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmb分類 As System.Windows.Forms.ComboBox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn日付別設定_全利用者 As TelmeVik.MyButton
    Friend WithEvents btn利用者別設定_基準年月 As TelmeVik.MyButton
    Friend WithEvents btn月別表示_日付毎 As TelmeVik.MyButton
    Friend WithEvents btn月別表示_利用者毎 As TelmeVik.MyButton
    Friend WithEvents MyBtn居宅 As TelmeVik.MyButton
    Friend WithEvents MyBtn予防 As TelmeVik.MyButton
    Friend WithEvents Myサービス種類ボタン1 As TelmeVik.Myサービス種類ボタン
    Friend WithEvents cmb付帯サービス一覧 As System.Windows.Forms.ComboBox
    Friend WithEvents zBase一括設定 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Both radios sit in zBase一括設定, so they form one exclusive group; radio一括設定 starts checked.
    ''' </summary>
    Friend WithEvents radio一括設定 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括解除 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each combo and its button share a column, and the columns step 99 pixels from x 330 to 825.
    ''' </summary>
    Friend WithEvents cmb介護保険サービス名称1 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定1 As System.Windows.Forms.Button
    Friend WithEvents cmb介護保険サービス名称2 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定2 As System.Windows.Forms.Button
    Friend WithEvents cmb介護保険サービス名称3 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定3 As System.Windows.Forms.Button
    Friend WithEvents cmb介護保険サービス名称4 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定4 As System.Windows.Forms.Button
    Friend WithEvents cmb介護保険サービス名称5 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定5 As System.Windows.Forms.Button
    Friend WithEvents cmb介護保険サービス名称6 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定6 As System.Windows.Forms.Button
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents lbl画面別_対象XX件数 As System.Windows.Forms.Label
    Friend WithEvents lbl画面別_対象XX合計 As System.Windows.Forms.Label
    ''' <summary>
    ''' These twelve labels line up in those same six columns, starting as "0". Label1/23, 3/22,
    ''' 6/21, 10/18, 11/16 and 14/15 are the top (件数) and bottom (合計) rows.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Starts empty.
    ''' </summary>
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名_月日 As System.Windows.Forms.Label
    Friend WithEvents lbl開始時間 As System.Windows.Forms.Label
    Friend WithEvents lbl介護保険サービス名称 As System.Windows.Forms.Label
    Friend WithEvents lblサービス種類数 As System.Windows.Forms.Label
    ''' <summary>
    ''' Placed at y 256, directly below the Panel2 header strip.
    ''' </summary>
    Friend WithEvents My一覧SelectList_日常業務_付帯1 As TelmeVik.My一覧SelectList_日常業務_付帯
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
