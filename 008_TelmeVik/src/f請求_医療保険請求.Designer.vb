<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f請求_医療保険請求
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f請求_医療保険請求))
        Me.Label11 = New System.Windows.Forms.Label
        Me.grp請求計算対象の登録と計算 = New System.Windows.Forms.GroupBox
        Me.grpオプション = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.grpオプション_第四 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk訪問開始日_同保険種別での区別 = New System.Windows.Forms.CheckBox
        Me.chk給付率 = New System.Windows.Forms.CheckBox
        Me.chk訪問日 = New System.Windows.Forms.CheckBox
        Me.chk実日数 = New System.Windows.Forms.CheckBox
        Me.chk負担金額_公費 = New System.Windows.Forms.CheckBox
        Me.chk後期高齢者 = New System.Windows.Forms.CheckBox
        Me.chk国保 = New System.Windows.Forms.CheckBox
        Me.btn請求計算 = New System.Windows.Forms.Button
        Me.cmb請求対象年月 = New System.Windows.Forms.ComboBox
        Me.grp対象者 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl選択数 = New System.Windows.Forms.Label
        Me.lbl社保件数 = New System.Windows.Forms.Label
        Me.lbl国保件数 = New System.Windows.Forms.Label
        Me.lbl後期高齢者件数 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.base1 = New System.Windows.Forms.Panel
        Me.lbl保険者番号01 = New System.Windows.Forms.Label
        Me.lbl保険種類01 = New System.Windows.Forms.Label
        Me.scrl対象者リスト = New System.Windows.Forms.VScrollBar
        Me.lbl記号番号01 = New System.Windows.Forms.Label
        Me.lbl氏名01 = New System.Windows.Forms.Label
        Me.base対象者リスト = New System.Windows.Forms.PictureBox
        Me.lbl表示利用者数 = New System.Windows.Forms.Label
        Me.MySelectYomi1 = New MySelectYomi
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.radio個別 = New System.Windows.Forms.RadioButton
        Me.radio一括 = New System.Windows.Forms.RadioButton
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.lst請求JOB = New MyGradSelectList
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn削除 = New System.Windows.Forms.Button
        Me.btn請求対象として登録 = New System.Windows.Forms.Button
        Me.chk社保 = New System.Windows.Forms.CheckBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.grp印刷時自社情報 = New System.Windows.Forms.GroupBox
        Me.hist都道府県 = New MyHistoryCombo
        Me.Label20 = New System.Windows.Forms.Label
        Me.hist市区町村 = New MyHistoryCombo
        Me.zip自社 = New cMy郵便番号
        Me.txt医療印刷用_ステーション所在地１ = New System.Windows.Forms.TextBox
        Me.txt医療印刷用_ステーション所在地２ = New System.Windows.Forms.TextBox
        Me.txt医療印刷用_法人名 = New System.Windows.Forms.TextBox
        Me.tel医療印刷用_TEL = New MyTel
        Me.txt医療印刷用_ステーション名称 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btn医療_自社情報を取得 = New System.Windows.Forms.Button
        Me.txt医療印刷用_事業者氏名 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.chk訪問開始日_変更後の訪問初日を記載 = New System.Windows.Forms.CheckBox
        Me.chk負担金額 = New System.Windows.Forms.CheckBox
        Me.btn_csv読込保守 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpStep2 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chk負担金額_公費_0円でも記載 = New System.Windows.Forms.CheckBox
        Me.grp請求計算対象の登録と計算.SuspendLayout()
        Me.grpオプション.SuspendLayout()
        Me.grpオプション_第四.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grp対象者.SuspendLayout()
        Me.base1.SuspendLayout()
        CType(Me.base対象者リスト, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp印刷時自社情報.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(144, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 13)
        Me.Label11.TabIndex = 286
        Me.Label11.Text = "→"
        '
        'grp請求計算対象の登録と計算
        '
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.grpオプション)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.chk後期高齢者)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.chk国保)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn請求計算)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.cmb請求対象年月)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.grp対象者)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.lst請求JOB)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.Label7)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.Label8)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.PictureBox7)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.Label3)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn削除)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.btn請求対象として登録)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.chk社保)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.Label34)
        Me.grp請求計算対象の登録と計算.Controls.Add(Me.grp印刷時自社情報)
        Me.grp請求計算対象の登録と計算.ForeColor = System.Drawing.Color.Blue
        Me.grp請求計算対象の登録と計算.Location = New System.Drawing.Point(24, 47)
        Me.grp請求計算対象の登録と計算.Name = "grp請求計算対象の登録と計算"
        Me.grp請求計算対象の登録と計算.Size = New System.Drawing.Size(953, 597)
        Me.grp請求計算対象の登録と計算.TabIndex = 0
        Me.grp請求計算対象の登録と計算.TabStop = False
        Me.grp請求計算対象の登録と計算.Text = "請求計算対象の登録と計算"
        '
        'grpオプション
        '
        Me.grpオプション.Controls.Add(Me.Label18)
        Me.grpオプション.Controls.Add(Me.grpオプション_第四)
        Me.grpオプション.Location = New System.Drawing.Point(17, 245)
        Me.grpオプション.Name = "grpオプション"
        Me.grpオプション.Size = New System.Drawing.Size(360, 233)
        Me.grpオプション.TabIndex = 5
        Me.grpオプション.TabStop = False
        Me.grpオプション.Text = "印刷オプション"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 213)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(337, 12)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = " ※印刷オプションについては、都道府県に確認の上、設定してください。"
        '
        'grpオプション_第四
        '
        Me.grpオプション_第四.Controls.Add(Me.chk負担金額_公費_0円でも記載)
        Me.grpオプション_第四.Controls.Add(Me.GroupBox1)
        Me.grpオプション_第四.Controls.Add(Me.chk給付率)
        Me.grpオプション_第四.Controls.Add(Me.chk訪問日)
        Me.grpオプション_第四.Controls.Add(Me.chk実日数)
        Me.grpオプション_第四.Controls.Add(Me.chk負担金額_公費)
        Me.grpオプション_第四.Location = New System.Drawing.Point(10, 22)
        Me.grpオプション_第四.Name = "grpオプション_第四"
        Me.grpオプション_第四.Size = New System.Drawing.Size(344, 185)
        Me.grpオプション_第四.TabIndex = 5
        Me.grpオプション_第四.TabStop = False
        Me.grpオプション_第四.Text = "様式第四"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk訪問開始日_同保険種別での区別)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 142)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 36)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "月途中での保険者番号変更時の設定"
        '
        'chk訪問開始日_同保険種別での区別
        '
        Me.chk訪問開始日_同保険種別での区別.AutoSize = True
        Me.chk訪問開始日_同保険種別での区別.ForeColor = System.Drawing.Color.Black
        Me.chk訪問開始日_同保険種別での区別.Location = New System.Drawing.Point(6, 16)
        Me.chk訪問開始日_同保険種別での区別.Name = "chk訪問開始日_同保険種別での区別"
        Me.chk訪問開始日_同保険種別での区別.Size = New System.Drawing.Size(306, 16)
        Me.chk訪問開始日_同保険種別での区別.TabIndex = 4
        Me.chk訪問開始日_同保険種別での区別.Text = "同じ保険種別でも「訪問開始年月日」欄の記載を変更する"
        Me.chk訪問開始日_同保険種別での区別.UseVisualStyleBackColor = True
        '
        'chk給付率
        '
        Me.chk給付率.AutoSize = True
        Me.chk給付率.ForeColor = System.Drawing.Color.Black
        Me.chk給付率.Location = New System.Drawing.Point(6, 116)
        Me.chk給付率.Name = "chk給付率"
        Me.chk給付率.Size = New System.Drawing.Size(278, 16)
        Me.chk給付率.TabIndex = 3
        Me.chk給付率.Text = "公費単独の場合、「給付割合」欄の10割に○をつける"
        Me.chk給付率.UseVisualStyleBackColor = True
        '
        'chk訪問日
        '
        Me.chk訪問日.AutoSize = True
        Me.chk訪問日.ForeColor = System.Drawing.Color.Black
        Me.chk訪問日.Location = New System.Drawing.Point(6, 82)
        Me.chk訪問日.Name = "chk訪問日"
        Me.chk訪問日.Size = New System.Drawing.Size(334, 28)
        Me.chk訪問日.TabIndex = 2
        Me.chk訪問日.Text = "「訪問日」欄に ▲(特別訪問看護指示書に基づき1日に2回以上)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "と ×(緊急時訪問看護加算" & _
            ") を使用する"
        Me.chk訪問日.UseVisualStyleBackColor = True
        '
        'chk実日数
        '
        Me.chk実日数.AutoSize = True
        Me.chk実日数.ForeColor = System.Drawing.Color.Black
        Me.chk実日数.Location = New System.Drawing.Point(6, 60)
        Me.chk実日数.Name = "chk実日数"
        Me.chk実日数.Size = New System.Drawing.Size(306, 16)
        Me.chk実日数.TabIndex = 1
        Me.chk実日数.Text = "「実日数」欄の公費分が保険分と同日数の場合も記載する"
        Me.chk実日数.UseVisualStyleBackColor = True
        '
        'chk負担金額_公費
        '
        Me.chk負担金額_公費.AutoSize = True
        Me.chk負担金額_公費.ForeColor = System.Drawing.Color.Black
        Me.chk負担金額_公費.Location = New System.Drawing.Point(6, 18)
        Me.chk負担金額_公費.Name = "chk負担金額_公費"
        Me.chk負担金額_公費.Size = New System.Drawing.Size(260, 16)
        Me.chk負担金額_公費.TabIndex = 0
        Me.chk負担金額_公費.Text = "「合計」欄の「公費」に係る「負担金額」を記載する"
        Me.chk負担金額_公費.UseVisualStyleBackColor = True
        '
        'chk後期高齢者
        '
        Me.chk後期高齢者.AutoSize = True
        Me.chk後期高齢者.ForeColor = System.Drawing.Color.Black
        Me.chk後期高齢者.Location = New System.Drawing.Point(33, 86)
        Me.chk後期高齢者.Name = "chk後期高齢者"
        Me.chk後期高齢者.Size = New System.Drawing.Size(176, 16)
        Me.chk後期高齢者.TabIndex = 3
        Me.chk後期高齢者.Tag = "医療_請求区分_後期高齢者"
        Me.chk後期高齢者.Text = "後期高齢者(様式第三／第四)"
        Me.chk後期高齢者.UseVisualStyleBackColor = True
        '
        'chk国保
        '
        Me.chk国保.AutoSize = True
        Me.chk国保.ForeColor = System.Drawing.Color.Black
        Me.chk国保.Location = New System.Drawing.Point(33, 64)
        Me.chk国保.Name = "chk国保"
        Me.chk国保.Size = New System.Drawing.Size(140, 16)
        Me.chk国保.TabIndex = 2
        Me.chk国保.Tag = "医療_請求区分_国保"
        Me.chk国保.Text = "国保(様式第二／第四)"
        Me.chk国保.UseVisualStyleBackColor = True
        '
        'btn請求計算
        '
        Me.btn請求計算.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btn請求計算.ForeColor = System.Drawing.Color.Black
        Me.btn請求計算.Location = New System.Drawing.Point(17, 569)
        Me.btn請求計算.Name = "btn請求計算"
        Me.btn請求計算.Size = New System.Drawing.Size(105, 20)
        Me.btn請求計算.TabIndex = 5
        Me.btn請求計算.Text = "様式印刷"
        Me.btn請求計算.UseVisualStyleBackColor = True
        '
        'cmb請求対象年月
        '
        Me.cmb請求対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb請求対象年月.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb請求対象年月.ForeColor = System.Drawing.Color.Black
        Me.cmb請求対象年月.FormattingEnabled = True
        Me.cmb請求対象年月.Location = New System.Drawing.Point(117, 15)
        Me.cmb請求対象年月.Name = "cmb請求対象年月"
        Me.cmb請求対象年月.Size = New System.Drawing.Size(121, 23)
        Me.cmb請求対象年月.TabIndex = 0
        '
        'grp対象者
        '
        Me.grp対象者.Controls.Add(Me.Label5)
        Me.grp対象者.Controls.Add(Me.lbl選択数)
        Me.grp対象者.Controls.Add(Me.lbl社保件数)
        Me.grp対象者.Controls.Add(Me.lbl国保件数)
        Me.grp対象者.Controls.Add(Me.lbl後期高齢者件数)
        Me.grp対象者.Controls.Add(Me.Label19)
        Me.grp対象者.Controls.Add(Me.Label17)
        Me.grp対象者.Controls.Add(Me.Label12)
        Me.grp対象者.Controls.Add(Me.Label4)
        Me.grp対象者.Controls.Add(Me.Label1)
        Me.grp対象者.Controls.Add(Me.Label2)
        Me.grp対象者.Controls.Add(Me.base1)
        Me.grp対象者.Controls.Add(Me.lbl表示利用者数)
        Me.grp対象者.Controls.Add(Me.MySelectYomi1)
        Me.grp対象者.Controls.Add(Me.Label21)
        Me.grp対象者.Controls.Add(Me.Panel3)
        Me.grp対象者.Controls.Add(Me.PictureBox5)
        Me.grp対象者.ForeColor = System.Drawing.Color.Green
        Me.grp対象者.Location = New System.Drawing.Point(387, 14)
        Me.grp対象者.Name = "grp対象者"
        Me.grp対象者.Size = New System.Drawing.Size(549, 390)
        Me.grp対象者.TabIndex = 335
        Me.grp対象者.TabStop = False
        Me.grp対象者.Text = "対象件数"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(215, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 356
        Me.Label5.Text = "保険者番号"
        '
        'lbl選択数
        '
        Me.lbl選択数.AutoSize = True
        Me.lbl選択数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl選択数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl選択数.ForeColor = System.Drawing.Color.Black
        Me.lbl選択数.Location = New System.Drawing.Point(58, 0)
        Me.lbl選択数.Name = "lbl選択数"
        Me.lbl選択数.Size = New System.Drawing.Size(44, 12)
        Me.lbl選択数.TabIndex = 344
        Me.lbl選択数.Text = " 999名"
        '
        'lbl社保件数
        '
        Me.lbl社保件数.AutoSize = True
        Me.lbl社保件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl社保件数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl社保件数.ForeColor = System.Drawing.Color.Black
        Me.lbl社保件数.Location = New System.Drawing.Point(142, 0)
        Me.lbl社保件数.Name = "lbl社保件数"
        Me.lbl社保件数.Size = New System.Drawing.Size(44, 12)
        Me.lbl社保件数.TabIndex = 351
        Me.lbl社保件数.Text = " 999名"
        '
        'lbl国保件数
        '
        Me.lbl国保件数.AutoSize = True
        Me.lbl国保件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl国保件数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl国保件数.ForeColor = System.Drawing.Color.Black
        Me.lbl国保件数.Location = New System.Drawing.Point(215, 0)
        Me.lbl国保件数.Name = "lbl国保件数"
        Me.lbl国保件数.Size = New System.Drawing.Size(44, 12)
        Me.lbl国保件数.TabIndex = 353
        Me.lbl国保件数.Text = " 999名"
        '
        'lbl後期高齢者件数
        '
        Me.lbl後期高齢者件数.AutoSize = True
        Me.lbl後期高齢者件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl後期高齢者件数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl後期高齢者件数.ForeColor = System.Drawing.Color.Black
        Me.lbl後期高齢者件数.Location = New System.Drawing.Point(329, 0)
        Me.lbl後期高齢者件数.Name = "lbl後期高齢者件数"
        Me.lbl後期高齢者件数.Size = New System.Drawing.Size(44, 12)
        Me.lbl後期高齢者件数.TabIndex = 355
        Me.lbl後期高齢者件数.Text = " 999名"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(228, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 12)
        Me.Label19.TabIndex = 354
        Me.Label19.Text = "　　　　後期高齢者："
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(162, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 12)
        Me.Label17.TabIndex = 352
        Me.Label17.Text = "　　　国保："
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(80, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 12)
        Me.Label12.TabIndex = 350
        Me.Label12.Text = "　　　（ 社保："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(151, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 349
        Me.Label4.Text = "保険種類"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 336
        Me.Label1.Text = "利用者氏名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(310, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 342
        Me.Label2.Text = "記号・番号"
        '
        'base1
        '
        Me.base1.Controls.Add(Me.lbl保険者番号01)
        Me.base1.Controls.Add(Me.lbl保険種類01)
        Me.base1.Controls.Add(Me.scrl対象者リスト)
        Me.base1.Controls.Add(Me.lbl記号番号01)
        Me.base1.Controls.Add(Me.lbl氏名01)
        Me.base1.Controls.Add(Me.base対象者リスト)
        Me.base1.Location = New System.Drawing.Point(10, 59)
        Me.base1.Name = "base1"
        Me.base1.Size = New System.Drawing.Size(531, 320)
        Me.base1.TabIndex = 335
        '
        'lbl保険者番号01
        '
        Me.lbl保険者番号01.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lbl保険者番号01.ForeColor = System.Drawing.Color.Black
        Me.lbl保険者番号01.Location = New System.Drawing.Point(205, 5)
        Me.lbl保険者番号01.Name = "lbl保険者番号01"
        Me.lbl保険者番号01.Size = New System.Drawing.Size(80, 16)
        Me.lbl保険者番号01.TabIndex = 344
        Me.lbl保険者番号01.Text = "12345678"
        '
        'lbl保険種類01
        '
        Me.lbl保険種類01.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lbl保険種類01.ForeColor = System.Drawing.Color.Black
        Me.lbl保険種類01.Location = New System.Drawing.Point(140, 5)
        Me.lbl保険種類01.Name = "lbl保険種類01"
        Me.lbl保険種類01.Size = New System.Drawing.Size(69, 16)
        Me.lbl保険種類01.TabIndex = 343
        Me.lbl保険種類01.Text = "公費単独"
        '
        'scrl対象者リスト
        '
        Me.scrl対象者リスト.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrl対象者リスト.Location = New System.Drawing.Point(514, 0)
        Me.scrl対象者リスト.Name = "scrl対象者リスト"
        Me.scrl対象者リスト.Size = New System.Drawing.Size(17, 320)
        Me.scrl対象者リスト.TabIndex = 341
        '
        'lbl記号番号01
        '
        Me.lbl記号番号01.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lbl記号番号01.ForeColor = System.Drawing.Color.Black
        Me.lbl記号番号01.Location = New System.Drawing.Point(282, 5)
        Me.lbl記号番号01.Name = "lbl記号番号01"
        Me.lbl記号番号01.Size = New System.Drawing.Size(230, 16)
        Me.lbl記号番号01.TabIndex = 339
        Me.lbl記号番号01.Text = "012345678901234567890123456789"
        '
        'lbl氏名01
        '
        Me.lbl氏名01.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lbl氏名01.ForeColor = System.Drawing.Color.Black
        Me.lbl氏名01.Location = New System.Drawing.Point(4, 5)
        Me.lbl氏名01.Name = "lbl氏名01"
        Me.lbl氏名01.Size = New System.Drawing.Size(137, 16)
        Me.lbl氏名01.TabIndex = 338
        Me.lbl氏名01.Text = "山田　太郎"
        '
        'base対象者リスト
        '
        Me.base対象者リスト.Location = New System.Drawing.Point(0, 0)
        Me.base対象者リスト.Name = "base対象者リスト"
        Me.base対象者リスト.Size = New System.Drawing.Size(531, 320)
        Me.base対象者リスト.TabIndex = 337
        Me.base対象者リスト.TabStop = False
        '
        'lbl表示利用者数
        '
        Me.lbl表示利用者数.AutoSize = True
        Me.lbl表示利用者数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl表示利用者数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示利用者数.ForeColor = System.Drawing.Color.Black
        Me.lbl表示利用者数.Location = New System.Drawing.Point(431, 0)
        Me.lbl表示利用者数.Name = "lbl表示利用者数"
        Me.lbl表示利用者数.Size = New System.Drawing.Size(44, 12)
        Me.lbl表示利用者数.TabIndex = 348
        Me.lbl表示利用者数.Text = " 999名"
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(152, 21)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 329
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(359, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 12)
        Me.Label21.TabIndex = 347
        Me.Label21.Text = "　　）／ 全体："
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radio個別)
        Me.Panel3.Controls.Add(Me.radio一括)
        Me.Panel3.Location = New System.Drawing.Point(12, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(139, 20)
        Me.Panel3.TabIndex = 0
        '
        'radio個別
        '
        Me.radio個別.AutoSize = True
        Me.radio個別.ForeColor = System.Drawing.Color.Black
        Me.radio個別.Location = New System.Drawing.Point(90, 3)
        Me.radio個別.Name = "radio個別"
        Me.radio個別.Size = New System.Drawing.Size(47, 16)
        Me.radio個別.TabIndex = 1
        Me.radio個別.TabStop = True
        Me.radio個別.Tag = "一括または特定,varchar,10,特定"
        Me.radio個別.Text = "個別"
        Me.radio個別.UseVisualStyleBackColor = True
        '
        'radio一括
        '
        Me.radio一括.AutoSize = True
        Me.radio一括.ForeColor = System.Drawing.Color.Black
        Me.radio一括.Location = New System.Drawing.Point(3, 3)
        Me.radio一括.Name = "radio一括"
        Me.radio一括.Size = New System.Drawing.Size(47, 16)
        Me.radio一括.TabIndex = 0
        Me.radio一括.TabStop = True
        Me.radio一括.Tag = "一括または特定,varchar,10,一括"
        Me.radio一括.Text = "一括"
        Me.radio一括.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(10, 40)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(531, 21)
        Me.PictureBox5.TabIndex = 290
        Me.PictureBox5.TabStop = False
        '
        'lst請求JOB
        '
        Me.lst請求JOB._MyIs有効_ホイール = False
        Me.lst請求JOB._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst請求JOB._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst請求JOB._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst請求JOB._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst請求JOB._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst請求JOB._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst請求JOB._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst請求JOB._My無効_表面色 = System.Drawing.Color.White
        Me.lst請求JOB._My行の高さ = 17
        Me.lst請求JOB._My行表示_無変化 = False
        Me.lst請求JOB._My行間 = 0
        Me.lst請求JOB._My行頭Index = -1
        Me.lst請求JOB._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst請求JOB._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst請求JOB._My通常_文字色 = System.Drawing.Color.Black
        Me.lst請求JOB._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst請求JOB._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst請求JOB._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst請求JOB._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst請求JOB._My選択中_文字色 = System.Drawing.Color.White
        Me.lst請求JOB._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst請求JOB.ListIndex = -1
        Me.lst請求JOB.ListIndexWithNoEvent = -1
        Me.lst請求JOB.Location = New System.Drawing.Point(17, 172)
        Me.lst請求JOB.Name = "lst請求JOB"
        Me.lst請求JOB.Size = New System.Drawing.Size(353, 67)
        Me.lst請求JOB.TabIndex = 334
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(177, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 333
        Me.Label7.Text = "対象者数"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(19, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 332
        Me.Label8.Text = "請求対象年月"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(17, 151)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(353, 21)
        Me.PictureBox7.TabIndex = 331
        Me.PictureBox7.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(34, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(257, 12)
        Me.Label3.TabIndex = 330
        Me.Label3.Text = "※対象者は右の「対象者一覧」より選択してください。"
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(144, 126)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(48, 20)
        Me.btn削除.TabIndex = 10
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'btn請求対象として登録
        '
        Me.btn請求対象として登録.ForeColor = System.Drawing.Color.Black
        Me.btn請求対象として登録.Location = New System.Drawing.Point(17, 126)
        Me.btn請求対象として登録.Name = "btn請求対象として登録"
        Me.btn請求対象として登録.Size = New System.Drawing.Size(121, 20)
        Me.btn請求対象として登録.TabIndex = 4
        Me.btn請求対象として登録.Tag = ""
        Me.btn請求対象として登録.Text = "請求対象として登録"
        Me.btn請求対象として登録.UseVisualStyleBackColor = True
        '
        'chk社保
        '
        Me.chk社保.AutoSize = True
        Me.chk社保.ForeColor = System.Drawing.Color.Black
        Me.chk社保.Location = New System.Drawing.Point(33, 42)
        Me.chk社保.Name = "chk社保"
        Me.chk社保.Size = New System.Drawing.Size(140, 16)
        Me.chk社保.TabIndex = 1
        Me.chk社保.Tag = "医療_請求区分_社保"
        Me.chk社保.Text = "社保(様式第一／第四)"
        Me.chk社保.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(34, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 12)
        Me.Label34.TabIndex = 326
        Me.Label34.Text = "請求対象年月"
        '
        'grp印刷時自社情報
        '
        Me.grp印刷時自社情報.Controls.Add(Me.hist都道府県)
        Me.grp印刷時自社情報.Controls.Add(Me.Label20)
        Me.grp印刷時自社情報.Controls.Add(Me.hist市区町村)
        Me.grp印刷時自社情報.Controls.Add(Me.zip自社)
        Me.grp印刷時自社情報.Controls.Add(Me.txt医療印刷用_ステーション所在地１)
        Me.grp印刷時自社情報.Controls.Add(Me.txt医療印刷用_ステーション所在地２)
        Me.grp印刷時自社情報.Controls.Add(Me.txt医療印刷用_法人名)
        Me.grp印刷時自社情報.Controls.Add(Me.tel医療印刷用_TEL)
        Me.grp印刷時自社情報.Controls.Add(Me.txt医療印刷用_ステーション名称)
        Me.grp印刷時自社情報.Controls.Add(Me.Label15)
        Me.grp印刷時自社情報.Controls.Add(Me.Label16)
        Me.grp印刷時自社情報.Controls.Add(Me.Label6)
        Me.grp印刷時自社情報.Controls.Add(Me.Label10)
        Me.grp印刷時自社情報.Controls.Add(Me.btn医療_自社情報を取得)
        Me.grp印刷時自社情報.Controls.Add(Me.txt医療印刷用_事業者氏名)
        Me.grp印刷時自社情報.Controls.Add(Me.Label13)
        Me.grp印刷時自社情報.Controls.Add(Me.Label9)
        Me.grp印刷時自社情報.Controls.Add(Me.Label14)
        Me.grp印刷時自社情報.Location = New System.Drawing.Point(387, 446)
        Me.grp印刷時自社情報.Name = "grp印刷時自社情報"
        Me.grp印刷時自社情報.Size = New System.Drawing.Size(549, 144)
        Me.grp印刷時自社情報.TabIndex = 7
        Me.grp印刷時自社情報.TabStop = False
        Me.grp印刷時自社情報.Text = "印刷時自社情報"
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
        Me.hist都道府県.Location = New System.Drawing.Point(313, 12)
        Me.hist都道府県.Name = "hist都道府県"
        Me.hist都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県.TabIndex = 337
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(222, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 370
        Me.Label20.Text = "〒"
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
        Me.hist市区町村.ImeMode = System.Windows.Forms.ImeMode.On
        Me.hist市区町村.Location = New System.Drawing.Point(402, 12)
        Me.hist市区町村.Name = "hist市区町村"
        Me.hist市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村.TabIndex = 336
        '
        'zip自社
        '
        Me.zip自社._My郵便番号 = ""
        Me.zip自社._p入力_住所 = Me.txt医療印刷用_ステーション所在地１
        Me.zip自社._p入力_市区町村 = Me.hist市区町村
        Me.zip自社._p入力_都道府県 = Me.hist都道府県
        Me.zip自社.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip自社.is郵便番号住所取得可能 = False
        Me.zip自社.Location = New System.Drawing.Point(244, 12)
        Me.zip自社.Name = "zip自社"
        Me.zip自社.Size = New System.Drawing.Size(63, 20)
        Me.zip自社.TabIndex = 369
        '
        'txt医療印刷用_ステーション所在地１
        '
        Me.txt医療印刷用_ステーション所在地１.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt医療印刷用_ステーション所在地１.Location = New System.Drawing.Point(220, 35)
        Me.txt医療印刷用_ステーション所在地１.MaxLength = 32
        Me.txt医療印刷用_ステーション所在地１.Name = "txt医療印刷用_ステーション所在地１"
        Me.txt医療印刷用_ステーション所在地１.Size = New System.Drawing.Size(320, 19)
        Me.txt医療印刷用_ステーション所在地１.TabIndex = 6
        Me.txt医療印刷用_ステーション所在地１.Tag = ""
        '
        'txt医療印刷用_ステーション所在地２
        '
        Me.txt医療印刷用_ステーション所在地２.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt医療印刷用_ステーション所在地２.Location = New System.Drawing.Point(220, 56)
        Me.txt医療印刷用_ステーション所在地２.MaxLength = 32
        Me.txt医療印刷用_ステーション所在地２.Name = "txt医療印刷用_ステーション所在地２"
        Me.txt医療印刷用_ステーション所在地２.Size = New System.Drawing.Size(320, 19)
        Me.txt医療印刷用_ステーション所在地２.TabIndex = 7
        '
        'txt医療印刷用_法人名
        '
        Me.txt医療印刷用_法人名.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt医療印刷用_法人名.Location = New System.Drawing.Point(220, 99)
        Me.txt医療印刷用_法人名.MaxLength = 32
        Me.txt医療印刷用_法人名.Name = "txt医療印刷用_法人名"
        Me.txt医療印刷用_法人名.Size = New System.Drawing.Size(320, 19)
        Me.txt医療印刷用_法人名.TabIndex = 9
        Me.txt医療印刷用_法人名.Tag = ""
        '
        'tel医療印刷用_TEL
        '
        Me.tel医療印刷用_TEL._My電話番号 = ""
        Me.tel医療印刷用_TEL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel医療印刷用_TEL.Location = New System.Drawing.Point(455, 120)
        Me.tel医療印刷用_TEL.Name = "tel医療印刷用_TEL"
        Me.tel医療印刷用_TEL.Size = New System.Drawing.Size(85, 19)
        Me.tel医療印刷用_TEL.TabIndex = 1
        '
        'txt医療印刷用_ステーション名称
        '
        Me.txt医療印刷用_ステーション名称.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt医療印刷用_ステーション名称.Location = New System.Drawing.Point(220, 77)
        Me.txt医療印刷用_ステーション名称.MaxLength = 32
        Me.txt医療印刷用_ステーション名称.Name = "txt医療印刷用_ステーション名称"
        Me.txt医療印刷用_ステーション名称.Size = New System.Drawing.Size(320, 19)
        Me.txt医療印刷用_ステーション名称.TabIndex = 8
        Me.txt医療印刷用_ステーション名称.Tag = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(55, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 12)
        Me.Label15.TabIndex = 367
        Me.Label15.Text = "の所在地および名称"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(173, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 12)
        Me.Label16.TabIndex = 368
        Me.Label16.Text = "(名称)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(55, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 12)
        Me.Label6.TabIndex = 360
        Me.Label6.Text = "訪問看護ステーション"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(162, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 363
        Me.Label10.Text = "(所在地)"
        '
        'btn医療_自社情報を取得
        '
        Me.btn医療_自社情報を取得.ForeColor = System.Drawing.Color.Black
        Me.btn医療_自社情報を取得.Location = New System.Drawing.Point(7, 118)
        Me.btn医療_自社情報を取得.Name = "btn医療_自社情報を取得"
        Me.btn医療_自社情報を取得.Size = New System.Drawing.Size(108, 23)
        Me.btn医療_自社情報を取得.TabIndex = 2
        Me.btn医療_自社情報を取得.Text = "自社情報を取得"
        Me.btn医療_自社情報を取得.UseVisualStyleBackColor = True
        '
        'txt医療印刷用_事業者氏名
        '
        Me.txt医療印刷用_事業者氏名.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt医療印刷用_事業者氏名.Location = New System.Drawing.Point(220, 120)
        Me.txt医療印刷用_事業者氏名.MaxLength = 32
        Me.txt医療印刷用_事業者氏名.Name = "txt医療印刷用_事業者氏名"
        Me.txt医療印刷用_事業者氏名.Size = New System.Drawing.Size(188, 19)
        Me.txt医療印刷用_事業者氏名.TabIndex = 0
        Me.txt医療印刷用_事業者氏名.Tag = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(146, 123)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 364
        Me.Label13.Text = "事業者氏名"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(170, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 362
        Me.Label9.Text = "法人名"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(421, 123)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 12)
        Me.Label14.TabIndex = 366
        Me.Label14.Text = "TEL"
        '
        'chk訪問開始日_変更後の訪問初日を記載
        '
        Me.chk訪問開始日_変更後の訪問初日を記載.AutoSize = True
        Me.chk訪問開始日_変更後の訪問初日を記載.ForeColor = System.Drawing.Color.Black
        Me.chk訪問開始日_変更後の訪問初日を記載.Location = New System.Drawing.Point(1032, 139)
        Me.chk訪問開始日_変更後の訪問初日を記載.Name = "chk訪問開始日_変更後の訪問初日を記載"
        Me.chk訪問開始日_変更後の訪問初日を記載.Size = New System.Drawing.Size(304, 28)
        Me.chk訪問開始日_変更後の訪問初日を記載.TabIndex = 5
        Me.chk訪問開始日_変更後の訪問初日を記載.Text = "「訪問開始年月日」の記載を変更する場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「保険種別変更日」でなく「変更後の訪問初日」" & _
            "を記載する"
        Me.chk訪問開始日_変更後の訪問初日を記載.UseVisualStyleBackColor = True
        '
        'chk負担金額
        '
        Me.chk負担金額.AutoSize = True
        Me.chk負担金額.Enabled = False
        Me.chk負担金額.ForeColor = System.Drawing.Color.Black
        Me.chk負担金額.Location = New System.Drawing.Point(1032, 82)
        Me.chk負担金額.Name = "chk負担金額"
        Me.chk負担金額.Size = New System.Drawing.Size(260, 16)
        Me.chk負担金額.TabIndex = 0
        Me.chk負担金額.TabStop = False
        Me.chk負担金額.Text = "「合計」欄の「保険」に係る「負担金額」を記載する"
        Me.chk負担金額.UseVisualStyleBackColor = True
        Me.chk負担金額.Visible = False
        '
        'btn_csv読込保守
        '
        Me.btn_csv読込保守.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btn_csv読込保守.Enabled = False
        Me.btn_csv読込保守.ForeColor = System.Drawing.Color.Black
        Me.btn_csv読込保守.Location = New System.Drawing.Point(1032, 108)
        Me.btn_csv読込保守.Name = "btn_csv読込保守"
        Me.btn_csv読込保守.Size = New System.Drawing.Size(105, 20)
        Me.btn_csv読込保守.TabIndex = 354
        Me.btn_csv読込保守.TabStop = False
        Me.btn_csv読込保守.Text = "読込保守"
        Me.btn_csv読込保守.UseVisualStyleBackColor = True
        Me.btn_csv読込保守.Visible = False
        '
        'grpStep2
        '
        Me.grpStep2.Location = New System.Drawing.Point(6, 135)
        Me.grpStep2.Name = "grpStep2"
        Me.grpStep2.Size = New System.Drawing.Size(331, 174)
        Me.grpStep2.TabIndex = 323
        Me.grpStep2.TabStop = False
        Me.grpStep2.Text = "ステップ２（請求計算対象の選択）"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(17, 40)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(160, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "包括支援センターデータ出力"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_7_請求
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1014, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'ToolTip2
        '
        Me.ToolTip2.AutoPopDelay = 10000
        Me.ToolTip2.InitialDelay = 500
        Me.ToolTip2.ReshowDelay = 100
        '
        'chk負担金額_公費_0円でも記載
        '
        Me.chk負担金額_公費_0円でも記載.AutoSize = True
        Me.chk負担金額_公費_0円でも記載.ForeColor = System.Drawing.Color.Black
        Me.chk負担金額_公費_0円でも記載.Location = New System.Drawing.Point(26, 37)
        Me.chk負担金額_公費_0円でも記載.Name = "chk公費負担額_0円でも記載"
        Me.chk負担金額_公費_0円でも記載.Size = New System.Drawing.Size(174, 16)
        Me.chk負担金額_公費_0円でも記載.TabIndex = 7
        Me.chk負担金額_公費_0円でも記載.Text = "「負担金額」が0円でも記載する"
        Me.chk負担金額_公費_0円でも記載.UseVisualStyleBackColor = True
        '
        'f請求_医療保険請求
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 667)
        Me.Controls.Add(Me.chk訪問開始日_変更後の訪問初日を記載)
        Me.Controls.Add(Me.btn_csv読込保守)
        Me.Controls.Add(Me.grp請求計算対象の登録と計算)
        Me.Controls.Add(Me.chk負担金額)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f請求_医療保険請求"
        Me.ShowInTaskbar = False
        Me.Text = "f請求_医療保険請求"
        Me.grp請求計算対象の登録と計算.ResumeLayout(False)
        Me.grp請求計算対象の登録と計算.PerformLayout()
        Me.grpオプション.ResumeLayout(False)
        Me.grpオプション.PerformLayout()
        Me.grpオプション_第四.ResumeLayout(False)
        Me.grpオプション_第四.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grp対象者.ResumeLayout(False)
        Me.grp対象者.PerformLayout()
        Me.base1.ResumeLayout(False)
        CType(Me.base対象者リスト, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp印刷時自社情報.ResumeLayout(False)
        Me.grp印刷時自社情報.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents grpStep2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn請求対象として登録 As System.Windows.Forms.Button
    Friend WithEvents chk社保 As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grp請求計算対象の登録と計算 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents lst請求JOB As TelmeVik.MyGradSelectList
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents grp対象者 As System.Windows.Forms.GroupBox
    Friend WithEvents base1 As System.Windows.Forms.Panel
    Friend WithEvents scrl対象者リスト As System.Windows.Forms.VScrollBar
    Friend WithEvents lbl記号番号01 As System.Windows.Forms.Label
    Friend WithEvents lbl氏名01 As System.Windows.Forms.Label
    Friend WithEvents base対象者リスト As System.Windows.Forms.PictureBox
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents radio個別 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents cmb請求対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl表示利用者数 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btn請求計算 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk国保 As System.Windows.Forms.CheckBox
    Friend WithEvents chk後期高齢者 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl保険種類01 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl社保件数 As System.Windows.Forms.Label
    Friend WithEvents lbl国保件数 As System.Windows.Forms.Label
    Friend WithEvents lbl後期高齢者件数 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl選択数 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl保険者番号01 As System.Windows.Forms.Label
    Friend WithEvents btn_csv読込保守 As System.Windows.Forms.Button
    Friend WithEvents grpオプション As System.Windows.Forms.GroupBox
    Friend WithEvents chk負担金額 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問日 As System.Windows.Forms.CheckBox
    Friend WithEvents txt医療印刷用_法人名 As System.Windows.Forms.TextBox
    Friend WithEvents txt医療印刷用_ステーション所在地２ As System.Windows.Forms.TextBox
    Friend WithEvents txt医療印刷用_ステーション所在地１ As System.Windows.Forms.TextBox
    Friend WithEvents txt医療印刷用_ステーション名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt医療印刷用_事業者氏名 As System.Windows.Forms.TextBox
    Friend WithEvents btn医療_自社情報を取得 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents grp印刷時自社情報 As System.Windows.Forms.GroupBox
    Friend WithEvents tel医療印刷用_TEL As TelmeVik.MyTel
    Friend WithEvents chk負担金額_公費 As System.Windows.Forms.CheckBox
    Friend WithEvents chk実日数 As System.Windows.Forms.CheckBox
    Friend WithEvents chk給付率 As System.Windows.Forms.CheckBox
    Friend WithEvents grpオプション_第四 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk訪問開始日_変更後の訪問初日を記載 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問開始日_同保険種別での区別 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents zip自社 As TelmeVik.cMy郵便番号
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents hist都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents chk負担金額_公費_0円でも記載 As System.Windows.Forms.CheckBox
End Class
