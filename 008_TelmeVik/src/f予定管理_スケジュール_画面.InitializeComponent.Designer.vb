Partial Class f予定管理_スケジュール_画面

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.baseプラン状態 = New System.Windows.Forms.Panel()
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox()
        Me.grpショート関連情報 = New System.Windows.Forms.GroupBox()
        Me.lbl継続利用分 = New System.Windows.Forms.Label()
        Me.lbl当月初連続利用分 = New System.Windows.Forms.Label()
        Me.lbl前月末連続利用分 = New System.Windows.Forms.Label()
        Me.grp負担額情報 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.grp単位数情報 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lbl単位数情報_利用分 = New System.Windows.Forms.Label()
        Me.lbl単位数_11 = New System.Windows.Forms.Label()
        Me.lbl単位数_12 = New System.Windows.Forms.Label()
        Me.lbl単位数_14 = New System.Windows.Forms.Label()
        Me.lbl単位数_13 = New System.Windows.Forms.Label()
        Me.lbl単位数_17 = New System.Windows.Forms.Label()
        Me.lbl単位数_72 = New System.Windows.Forms.Label()
        Me.lbl単位数_16 = New System.Windows.Forms.Label()
        Me.lbl単位数_15 = New System.Windows.Forms.Label()
        Me.lbl単位数_23 = New System.Windows.Forms.Label()
        Me.lbl単位数_22 = New System.Windows.Forms.Label()
        Me.lbl単位数_21 = New System.Windows.Forms.Label()
        Me.lbl単位数_99 = New System.Windows.Forms.Label()
        Me.lbl単位数_73 = New System.Windows.Forms.Label()
        Me.lbl単位数_71 = New System.Windows.Forms.Label()
        Me.lbl単位数_31 = New System.Windows.Forms.Label()
        Me.btn種類_11 = New TelmeVik.MyButton()
        Me.btn種類_12 = New TelmeVik.MyButton()
        Me.btn種類_14 = New TelmeVik.MyButton()
        Me.btn種類_13 = New TelmeVik.MyButton()
        Me.btn種類_17 = New TelmeVik.MyButton()
        Me.btn種類_72 = New TelmeVik.MyButton()
        Me.btn種類_16 = New TelmeVik.MyButton()
        Me.btn種類_15 = New TelmeVik.MyButton()
        Me.btn種類_23 = New TelmeVik.MyButton()
        Me.btn種類_22 = New TelmeVik.MyButton()
        Me.btn種類_21 = New TelmeVik.MyButton()
        Me.btn種類_73 = New TelmeVik.MyButton()
        Me.btn種類_71 = New TelmeVik.MyButton()
        Me.btn種類_31 = New TelmeVik.MyButton()
        Me.btn種類_99 = New TelmeVik.MyButton()
        Me.btn状態_試算 = New TelmeVik.MyButton()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.picプラン状態_結合バー_1 = New System.Windows.Forms.PictureBox()
        Me.btn状態_確定 = New TelmeVik.MyButton()
        Me.btn状態_暫定 = New TelmeVik.MyButton()
        Me.picプラン状態_結合バー_2 = New System.Windows.Forms.PictureBox()
        Me.btn表示形式_週間 = New TelmeVik.MyButton()
        Me.btn表示形式_提供票 = New TelmeVik.MyButton()
        Me.btn表示形式_カレンダー = New TelmeVik.MyButton()
        Me.btn表示形式_月間 = New TelmeVik.MyButton()
        Me.chk計画書参照 = New System.Windows.Forms.CheckBox()
        Me.単位数_利用分 = New System.Windows.Forms.Label()
        Me.単位数_限度額 = New System.Windows.Forms.Label()
        Me.日数_継続利用分 = New System.Windows.Forms.Label()
        Me.日数_当月初からの連続利用分 = New System.Windows.Forms.Label()
        Me.日数_前月末までの連続利用分 = New System.Windows.Forms.Label()
        Me.金額_利用者負担分 = New System.Windows.Forms.Label()
        Me.金額_公費分 = New System.Windows.Forms.Label()
        Me.金額_保険分 = New System.Windows.Forms.Label()
        Me.baseビュー = New System.Windows.Forms.Panel()
        Me.My週間ビュー1 = New TelmeVik.Myビュー_週間_スケジュール()
        Me.pic曜日_日付ゲージ = New System.Windows.Forms.PictureBox()
        Me.lst週間活動_提供回数 = New TelmeVik.MyGradSelectList()
        Me.picゲージ_24時間 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.lst事業所別_単位数 = New TelmeVik.MyGradSelectList()
        Me.pic事業所別_単位数 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl自費優先 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pic計画活動_提供回数 = New System.Windows.Forms.PictureBox()
        Me.base事業所別_単位数 = New System.Windows.Forms.Panel()
        Me.pic月間_日単位 = New System.Windows.Forms.PictureBox()
        Me.base月間_スケジュール = New System.Windows.Forms.Panel()
        Me.lst種類別_月間スケジュール = New TelmeVik.MyGradSelectList()
        Me.lbl月間スケジュール_単位数 = New System.Windows.Forms.Label()
        Me.lbl月間スケジュール_件数 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pic種類別_月間スケジュール = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.My月間_スケジュールビュー1 = New TelmeVik.Myビュー_月間_スケジュール()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.My月間_短期系_福祉用具ビュー1 = New TelmeVik.Myビュー_月間_短期系_福祉用具()
        Me.lst月間_短期系_福祉用具 = New TelmeVik.MyGradSelectList()
        Me.Myビュー_月間_カレンダー1 = New TelmeVik.Myビュー_カレンダー()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Myビュー_提供票1 = New TelmeVik.Myビュー_提供票()
        Me.btn自費優先1 = New TelmeVik.MyButton()
        Me.btn自費優先3 = New TelmeVik.MyButton()
        Me.btn自費優先2 = New TelmeVik.MyButton()
        Me.btn自費優先4 = New TelmeVik.MyButton()
        Me.btnプランの一括削除 = New System.Windows.Forms.Button()
        Me.btn自費優先順位のクリア = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.btn種類_38 = New TelmeVik.MyButton()
        Me.lbl単位数_38 = New System.Windows.Forms.Label()
        Me.lbl請求対象外 = New System.Windows.Forms.Label()
        Me.lbl実施ﾁｪｯｸ = New System.Windows.Forms.Label()
        Me.btn制限給付4 = New TelmeVik.MyButton()
        Me.btn制限給付3 = New TelmeVik.MyButton()
        Me.btn制限給付2 = New TelmeVik.MyButton()
        Me.btn制限給付1 = New TelmeVik.MyButton()
        Me.btn実績からプラン = New System.Windows.Forms.Button()
        Me.lbl事業所別単位数_計画分 = New System.Windows.Forms.Label()
        Me.grp実績取り込み = New System.Windows.Forms.GroupBox()
        Me.btnスケジュール情報を反映 = New System.Windows.Forms.Button()
        Me.btn_療養費明細情報 = New TelmeVik.MyButton()
        Me.grp医療訪問看護情報 = New System.Windows.Forms.GroupBox()
        Me.lbl指示書期間 = New System.Windows.Forms.Label()
        Me.btn種類_73_11 = New TelmeVik.MyButton()
        Me.btn種類_73_21 = New TelmeVik.MyButton()
        Me.lbl単位数_73_21 = New System.Windows.Forms.Label()
        Me.lbl単位数_73_11 = New System.Windows.Forms.Label()
        Me.lbl単位数_73_15 = New System.Windows.Forms.Label()
        Me.lbl単位数_73_73 = New System.Windows.Forms.Label()
        Me.btn種類_73_73 = New TelmeVik.MyButton()
        Me.btn種類_73_15 = New TelmeVik.MyButton()
        Me.btn確定ロック中 = New TelmeVik.MyButton()
        Me.tab一覧や単位数情報 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btn種類_73_13 = New TelmeVik.MyButton()
        Me.lbl単位数_73_13 = New System.Windows.Forms.Label()
        Me.btn種類_76 = New TelmeVik.MyButton()
        Me.lbl単位数_76 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.baseプラン状態.SuspendLayout()
        Me.grpショート関連情報.SuspendLayout()
        Me.grp負担額情報.SuspendLayout()
        Me.grp単位数情報.SuspendLayout()
        Me.baseビュー.SuspendLayout()
        Me.base事業所別_単位数.SuspendLayout()
        Me.base月間_スケジュール.SuspendLayout()
        Me.grp実績取り込み.SuspendLayout()
        Me.grp医療訪問看護情報.SuspendLayout()
        Me.tab一覧や単位数情報.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 0
        '
        'cmb対象年月
        '
        Me.Controls.Add(Me.cmb対象年月)
        Me.cmb対象年月.Location = New System.Drawing.Point(744, 48)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(150, 20)
        Me.cmb対象年月.TabIndex = 1
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        '
        'btnプランの一括削除
        '
        Me.Controls.Add(Me.btnプランの一括削除)
        Me.btnプランの一括削除.Location = New System.Drawing.Point(744, 77)
        Me.btnプランの一括削除.Name = "btnプランの一括削除"
        Me.btnプランの一括削除.Size = New System.Drawing.Size(74, 22)
        Me.btnプランの一括削除.TabIndex = 2
        Me.btnプランの一括削除.Text = "一括削除"
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Location = New System.Drawing.Point(824, 77)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Size = New System.Drawing.Size(74, 22)
        Me.btn印刷.TabIndex = 3
        Me.btn印刷.Text = "印刷"
        '
        'btn保存
        '
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Location = New System.Drawing.Point(904, 77)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 4
        Me.btn保存.Text = "保存"
        Me.btn保存.Tag = "保存"
        '
        'Panel1
        '
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.Location = New System.Drawing.Point(32, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 30)
        Me.Panel1.TabIndex = 5
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        '
        'btn表示形式_週間
        '
        Me.Panel1.Controls.Add(Me.btn表示形式_週間)
        Me.btn表示形式_週間.Location = New System.Drawing.Point(4, 3)
        Me.btn表示形式_週間.Name = "btn表示形式_週間"
        Me.btn表示形式_週間.Size = New System.Drawing.Size(78, 24)
        Me.btn表示形式_週間.TabIndex = 6
        Me.btn表示形式_週間._My文字列 = "週間"
        '
        'btn表示形式_月間
        '
        Me.Panel1.Controls.Add(Me.btn表示形式_月間)
        Me.btn表示形式_月間.Location = New System.Drawing.Point(86, 3)
        Me.btn表示形式_月間.Name = "btn表示形式_月間"
        Me.btn表示形式_月間.Size = New System.Drawing.Size(78, 24)
        Me.btn表示形式_月間.TabIndex = 7
        Me.btn表示形式_月間._My文字列 = "月間"
        '
        'btn表示形式_カレンダー
        '
        Me.Panel1.Controls.Add(Me.btn表示形式_カレンダー)
        Me.btn表示形式_カレンダー.Location = New System.Drawing.Point(168, 3)
        Me.btn表示形式_カレンダー.Name = "btn表示形式_カレンダー"
        Me.btn表示形式_カレンダー.Size = New System.Drawing.Size(78, 24)
        Me.btn表示形式_カレンダー.TabIndex = 8
        Me.btn表示形式_カレンダー._My文字列 = "カレンダー"
        '
        'btn表示形式_提供票
        '
        Me.Panel1.Controls.Add(Me.btn表示形式_提供票)
        Me.btn表示形式_提供票.Location = New System.Drawing.Point(250, 3)
        Me.btn表示形式_提供票.Name = "btn表示形式_提供票"
        Me.btn表示形式_提供票.Size = New System.Drawing.Size(78, 24)
        Me.btn表示形式_提供票.TabIndex = 9
        Me.btn表示形式_提供票._My文字列 = "提供票"
        '
        'chk計画書参照
        '
        Me.Controls.Add(Me.chk計画書参照)
        Me.chk計画書参照.Location = New System.Drawing.Point(470, 114)
        Me.chk計画書参照.Name = "chk計画書参照"
        Me.chk計画書参照.Size = New System.Drawing.Size(200, 16)
        Me.chk計画書参照.TabIndex = 10
        Me.chk計画書参照.Text = "最新の居宅サービス計画書を参照"
        Me.chk計画書参照.AutoSize = True
        '
        'btn実績からプラン
        '
        Me.Controls.Add(Me.btn実績からプラン)
        Me.btn実績からプラン.Location = New System.Drawing.Point(680, 126)
        Me.btn実績からプラン.Name = "btn実績からプラン"
        Me.btn実績からプラン.Size = New System.Drawing.Size(100, 22)
        Me.btn実績からプラン.TabIndex = 11
        Me.btn実績からプラン.Text = "実績からプラン"
        '
        'baseプラン状態
        '
        Me.Controls.Add(Me.baseプラン状態)
        Me.baseプラン状態.Location = New System.Drawing.Point(790, 108)
        Me.baseプラン状態.Name = "baseプラン状態"
        Me.baseプラン状態.Size = New System.Drawing.Size(190, 30)
        Me.baseプラン状態.TabIndex = 12
        Me.baseプラン状態.BackColor = System.Drawing.Color.Transparent
        '
        'btn状態_試算
        '
        Me.baseプラン状態.Controls.Add(Me.btn状態_試算)
        Me.btn状態_試算.Location = New System.Drawing.Point(4, 3)
        Me.btn状態_試算.Name = "btn状態_試算"
        Me.btn状態_試算.Size = New System.Drawing.Size(38, 24)
        Me.btn状態_試算.TabIndex = 13
        Me.btn状態_試算._My文字列 = "試算"
        '
        'picプラン状態_結合バー_1
        '
        Me.baseプラン状態.Controls.Add(Me.picプラン状態_結合バー_1)
        Me.picプラン状態_結合バー_1.Location = New System.Drawing.Point(42, 13)
        Me.picプラン状態_結合バー_1.Name = "picプラン状態_結合バー_1"
        Me.picプラン状態_結合バー_1.Size = New System.Drawing.Size(6, 4)
        Me.picプラン状態_結合バー_1.TabIndex = 14
        Me.picプラン状態_結合バー_1.BackColor = System.Drawing.Color.Gray
        '
        'btn状態_暫定
        '
        Me.baseプラン状態.Controls.Add(Me.btn状態_暫定)
        Me.btn状態_暫定.Location = New System.Drawing.Point(48, 3)
        Me.btn状態_暫定.Name = "btn状態_暫定"
        Me.btn状態_暫定.Size = New System.Drawing.Size(38, 24)
        Me.btn状態_暫定.TabIndex = 15
        Me.btn状態_暫定._My文字列 = "暫定"
        '
        'picプラン状態_結合バー_2
        '
        Me.baseプラン状態.Controls.Add(Me.picプラン状態_結合バー_2)
        Me.picプラン状態_結合バー_2.Location = New System.Drawing.Point(86, 13)
        Me.picプラン状態_結合バー_2.Name = "picプラン状態_結合バー_2"
        Me.picプラン状態_結合バー_2.Size = New System.Drawing.Size(6, 4)
        Me.picプラン状態_結合バー_2.TabIndex = 16
        Me.picプラン状態_結合バー_2.BackColor = System.Drawing.Color.Gray
        '
        'btn状態_確定
        '
        Me.baseプラン状態.Controls.Add(Me.btn状態_確定)
        Me.btn状態_確定.Location = New System.Drawing.Point(92, 3)
        Me.btn状態_確定.Name = "btn状態_確定"
        Me.btn状態_確定.Size = New System.Drawing.Size(38, 24)
        Me.btn状態_確定.TabIndex = 17
        Me.btn状態_確定._My文字列 = "確定"
        '
        'btn確定ロック中
        '
        Me.baseプラン状態.Controls.Add(Me.btn確定ロック中)
        Me.btn確定ロック中.Location = New System.Drawing.Point(130, 3)
        Me.btn確定ロック中.Name = "btn確定ロック中"
        Me.btn確定ロック中.Size = New System.Drawing.Size(38, 24)
        Me.btn確定ロック中.TabIndex = 18
        Me.btn確定ロック中._My文字列 = "ロック"
        '
        'btn種類_11
        '
        Me.Controls.Add(Me.btn種類_11)
        Me.btn種類_11.Location = New System.Drawing.Point(36, 148)
        Me.btn種類_11.Name = "btn種類_11"
        Me.btn種類_11.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_11.TabIndex = 20
        Me.btn種類_11._My文字列 = "訪問介護"
        '
        'lbl単位数_11
        '
        Me.Controls.Add(Me.lbl単位数_11)
        Me.lbl単位数_11.Location = New System.Drawing.Point(36, 176)
        Me.lbl単位数_11.Name = "lbl単位数_11"
        Me.lbl単位数_11.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_11.TabIndex = 21
        Me.lbl単位数_11.Text = ""
        Me.lbl単位数_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_12
        '
        Me.Controls.Add(Me.btn種類_12)
        Me.btn種類_12.Location = New System.Drawing.Point(90, 148)
        Me.btn種類_12.Name = "btn種類_12"
        Me.btn種類_12.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_12.TabIndex = 22
        Me.btn種類_12._My文字列 = "訪問入浴"
        '
        'lbl単位数_12
        '
        Me.Controls.Add(Me.lbl単位数_12)
        Me.lbl単位数_12.Location = New System.Drawing.Point(90, 176)
        Me.lbl単位数_12.Name = "lbl単位数_12"
        Me.lbl単位数_12.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_12.TabIndex = 23
        Me.lbl単位数_12.Text = ""
        Me.lbl単位数_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_13
        '
        Me.Controls.Add(Me.btn種類_13)
        Me.btn種類_13.Location = New System.Drawing.Point(144, 148)
        Me.btn種類_13.Name = "btn種類_13"
        Me.btn種類_13.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_13.TabIndex = 24
        Me.btn種類_13._My文字列 = "訪問看護"
        '
        'lbl単位数_13
        '
        Me.Controls.Add(Me.lbl単位数_13)
        Me.lbl単位数_13.Location = New System.Drawing.Point(144, 176)
        Me.lbl単位数_13.Name = "lbl単位数_13"
        Me.lbl単位数_13.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_13.TabIndex = 25
        Me.lbl単位数_13.Text = ""
        Me.lbl単位数_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_14
        '
        Me.Controls.Add(Me.btn種類_14)
        Me.btn種類_14.Location = New System.Drawing.Point(198, 148)
        Me.btn種類_14.Name = "btn種類_14"
        Me.btn種類_14.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_14.TabIndex = 26
        Me.btn種類_14._My文字列 = "訪問リハ"
        '
        'lbl単位数_14
        '
        Me.Controls.Add(Me.lbl単位数_14)
        Me.lbl単位数_14.Location = New System.Drawing.Point(198, 176)
        Me.lbl単位数_14.Name = "lbl単位数_14"
        Me.lbl単位数_14.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_14.TabIndex = 27
        Me.lbl単位数_14.Text = ""
        Me.lbl単位数_14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_15
        '
        Me.Controls.Add(Me.btn種類_15)
        Me.btn種類_15.Location = New System.Drawing.Point(252, 148)
        Me.btn種類_15.Name = "btn種類_15"
        Me.btn種類_15.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_15.TabIndex = 28
        Me.btn種類_15._My文字列 = "通所介護"
        '
        'lbl単位数_15
        '
        Me.Controls.Add(Me.lbl単位数_15)
        Me.lbl単位数_15.Location = New System.Drawing.Point(252, 176)
        Me.lbl単位数_15.Name = "lbl単位数_15"
        Me.lbl単位数_15.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_15.TabIndex = 29
        Me.lbl単位数_15.Text = ""
        Me.lbl単位数_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_16
        '
        Me.Controls.Add(Me.btn種類_16)
        Me.btn種類_16.Location = New System.Drawing.Point(306, 148)
        Me.btn種類_16.Name = "btn種類_16"
        Me.btn種類_16.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_16.TabIndex = 30
        Me.btn種類_16._My文字列 = "通所リハ"
        '
        'lbl単位数_16
        '
        Me.Controls.Add(Me.lbl単位数_16)
        Me.lbl単位数_16.Location = New System.Drawing.Point(306, 176)
        Me.lbl単位数_16.Name = "lbl単位数_16"
        Me.lbl単位数_16.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_16.TabIndex = 31
        Me.lbl単位数_16.Text = ""
        Me.lbl単位数_16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_17
        '
        Me.Controls.Add(Me.btn種類_17)
        Me.btn種類_17.Location = New System.Drawing.Point(360, 148)
        Me.btn種類_17.Name = "btn種類_17"
        Me.btn種類_17.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_17.TabIndex = 32
        Me.btn種類_17._My文字列 = "福祉用具"
        '
        'lbl単位数_17
        '
        Me.Controls.Add(Me.lbl単位数_17)
        Me.lbl単位数_17.Location = New System.Drawing.Point(360, 176)
        Me.lbl単位数_17.Name = "lbl単位数_17"
        Me.lbl単位数_17.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_17.TabIndex = 33
        Me.lbl単位数_17.Text = ""
        Me.lbl単位数_17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_21
        '
        Me.Controls.Add(Me.btn種類_21)
        Me.btn種類_21.Location = New System.Drawing.Point(414, 148)
        Me.btn種類_21.Name = "btn種類_21"
        Me.btn種類_21.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_21.TabIndex = 34
        Me.btn種類_21._My文字列 = "短期生活"
        '
        'lbl単位数_21
        '
        Me.Controls.Add(Me.lbl単位数_21)
        Me.lbl単位数_21.Location = New System.Drawing.Point(414, 176)
        Me.lbl単位数_21.Name = "lbl単位数_21"
        Me.lbl単位数_21.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_21.TabIndex = 35
        Me.lbl単位数_21.Text = ""
        Me.lbl単位数_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_22
        '
        Me.Controls.Add(Me.btn種類_22)
        Me.btn種類_22.Location = New System.Drawing.Point(468, 148)
        Me.btn種類_22.Name = "btn種類_22"
        Me.btn種類_22.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_22.TabIndex = 36
        Me.btn種類_22._My文字列 = "短期老健"
        '
        'lbl単位数_22
        '
        Me.Controls.Add(Me.lbl単位数_22)
        Me.lbl単位数_22.Location = New System.Drawing.Point(468, 176)
        Me.lbl単位数_22.Name = "lbl単位数_22"
        Me.lbl単位数_22.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_22.TabIndex = 37
        Me.lbl単位数_22.Text = ""
        Me.lbl単位数_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_23
        '
        Me.Controls.Add(Me.btn種類_23)
        Me.btn種類_23.Location = New System.Drawing.Point(522, 148)
        Me.btn種類_23.Name = "btn種類_23"
        Me.btn種類_23.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_23.TabIndex = 38
        Me.btn種類_23._My文字列 = "短期医療"
        '
        'lbl単位数_23
        '
        Me.Controls.Add(Me.lbl単位数_23)
        Me.lbl単位数_23.Location = New System.Drawing.Point(522, 176)
        Me.lbl単位数_23.Name = "lbl単位数_23"
        Me.lbl単位数_23.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_23.TabIndex = 39
        Me.lbl単位数_23.Text = ""
        Me.lbl単位数_23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_31
        '
        Me.Controls.Add(Me.btn種類_31)
        Me.btn種類_31.Location = New System.Drawing.Point(576, 148)
        Me.btn種類_31.Name = "btn種類_31"
        Me.btn種類_31.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_31.TabIndex = 40
        Me.btn種類_31._My文字列 = "療養管理"
        '
        'lbl単位数_31
        '
        Me.Controls.Add(Me.lbl単位数_31)
        Me.lbl単位数_31.Location = New System.Drawing.Point(576, 176)
        Me.lbl単位数_31.Name = "lbl単位数_31"
        Me.lbl単位数_31.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_31.TabIndex = 41
        Me.lbl単位数_31.Text = ""
        Me.lbl単位数_31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_38
        '
        Me.Controls.Add(Me.btn種類_38)
        Me.btn種類_38.Location = New System.Drawing.Point(630, 148)
        Me.btn種類_38.Name = "btn種類_38"
        Me.btn種類_38.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_38.TabIndex = 42
        Me.btn種類_38._My文字列 = "GH短期"
        '
        'lbl単位数_38
        '
        Me.Controls.Add(Me.lbl単位数_38)
        Me.lbl単位数_38.Location = New System.Drawing.Point(630, 176)
        Me.lbl単位数_38.Name = "lbl単位数_38"
        Me.lbl単位数_38.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_38.TabIndex = 43
        Me.lbl単位数_38.Text = ""
        Me.lbl単位数_38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_71
        '
        Me.Controls.Add(Me.btn種類_71)
        Me.btn種類_71.Location = New System.Drawing.Point(684, 148)
        Me.btn種類_71.Name = "btn種類_71"
        Me.btn種類_71.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_71.TabIndex = 44
        Me.btn種類_71._My文字列 = "夜間訪問"
        '
        'lbl単位数_71
        '
        Me.Controls.Add(Me.lbl単位数_71)
        Me.lbl単位数_71.Location = New System.Drawing.Point(684, 176)
        Me.lbl単位数_71.Name = "lbl単位数_71"
        Me.lbl単位数_71.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_71.TabIndex = 45
        Me.lbl単位数_71.Text = ""
        Me.lbl単位数_71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_72
        '
        Me.Controls.Add(Me.btn種類_72)
        Me.btn種類_72.Location = New System.Drawing.Point(738, 148)
        Me.btn種類_72.Name = "btn種類_72"
        Me.btn種類_72.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_72.TabIndex = 46
        Me.btn種類_72._My文字列 = "地域通所"
        '
        'lbl単位数_72
        '
        Me.Controls.Add(Me.lbl単位数_72)
        Me.lbl単位数_72.Location = New System.Drawing.Point(738, 176)
        Me.lbl単位数_72.Name = "lbl単位数_72"
        Me.lbl単位数_72.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_72.TabIndex = 47
        Me.lbl単位数_72.Text = ""
        Me.lbl単位数_72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_73
        '
        Me.Controls.Add(Me.btn種類_73)
        Me.btn種類_73.Location = New System.Drawing.Point(792, 148)
        Me.btn種類_73.Name = "btn種類_73"
        Me.btn種類_73.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_73.TabIndex = 48
        Me.btn種類_73._My文字列 = "小規模"
        '
        'lbl単位数_73
        '
        Me.Controls.Add(Me.lbl単位数_73)
        Me.lbl単位数_73.Location = New System.Drawing.Point(792, 176)
        Me.lbl単位数_73.Name = "lbl単位数_73"
        Me.lbl単位数_73.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_73.TabIndex = 49
        Me.lbl単位数_73.Text = ""
        Me.lbl単位数_73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_76
        '
        Me.Controls.Add(Me.btn種類_76)
        Me.btn種類_76.Location = New System.Drawing.Point(846, 148)
        Me.btn種類_76.Name = "btn種類_76"
        Me.btn種類_76.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_76.TabIndex = 50
        Me.btn種類_76._My文字列 = "定期巡回"
        '
        'lbl単位数_76
        '
        Me.Controls.Add(Me.lbl単位数_76)
        Me.lbl単位数_76.Location = New System.Drawing.Point(846, 176)
        Me.lbl単位数_76.Name = "lbl単位数_76"
        Me.lbl単位数_76.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_76.TabIndex = 51
        Me.lbl単位数_76.Text = ""
        Me.lbl単位数_76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_99
        '
        Me.Controls.Add(Me.btn種類_99)
        Me.btn種類_99.Location = New System.Drawing.Point(900, 148)
        Me.btn種類_99.Name = "btn種類_99"
        Me.btn種類_99.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_99.TabIndex = 52
        Me.btn種類_99._My文字列 = "保険外"
        '
        'lbl単位数_99
        '
        Me.Controls.Add(Me.lbl単位数_99)
        Me.lbl単位数_99.Location = New System.Drawing.Point(900, 176)
        Me.lbl単位数_99.Name = "lbl単位数_99"
        Me.lbl単位数_99.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_99.TabIndex = 53
        Me.lbl単位数_99.Text = ""
        Me.lbl単位数_99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_73_73
        '
        Me.Controls.Add(Me.btn種類_73_73)
        Me.btn種類_73_73.Location = New System.Drawing.Point(954, 148)
        Me.btn種類_73_73.Name = "btn種類_73_73"
        Me.btn種類_73_73.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_73_73.TabIndex = 54
        Me.btn種類_73_73._My文字列 = "小規模"
        '
        'lbl単位数_73_73
        '
        Me.Controls.Add(Me.lbl単位数_73_73)
        Me.lbl単位数_73_73.Location = New System.Drawing.Point(954, 176)
        Me.lbl単位数_73_73.Name = "lbl単位数_73_73"
        Me.lbl単位数_73_73.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_73_73.TabIndex = 55
        Me.lbl単位数_73_73.Text = ""
        Me.lbl単位数_73_73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_73_11
        '
        Me.Controls.Add(Me.btn種類_73_11)
        Me.btn種類_73_11.Location = New System.Drawing.Point(1008, 148)
        Me.btn種類_73_11.Name = "btn種類_73_11"
        Me.btn種類_73_11.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_73_11.TabIndex = 56
        Me.btn種類_73_11._My文字列 = "訪問"
        '
        'lbl単位数_73_11
        '
        Me.Controls.Add(Me.lbl単位数_73_11)
        Me.lbl単位数_73_11.Location = New System.Drawing.Point(1008, 176)
        Me.lbl単位数_73_11.Name = "lbl単位数_73_11"
        Me.lbl単位数_73_11.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_73_11.TabIndex = 57
        Me.lbl単位数_73_11.Text = ""
        Me.lbl単位数_73_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_73_15
        '
        Me.Controls.Add(Me.btn種類_73_15)
        Me.btn種類_73_15.Location = New System.Drawing.Point(1062, 148)
        Me.btn種類_73_15.Name = "btn種類_73_15"
        Me.btn種類_73_15.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_73_15.TabIndex = 58
        Me.btn種類_73_15._My文字列 = "通い"
        '
        'lbl単位数_73_15
        '
        Me.Controls.Add(Me.lbl単位数_73_15)
        Me.lbl単位数_73_15.Location = New System.Drawing.Point(1062, 176)
        Me.lbl単位数_73_15.Name = "lbl単位数_73_15"
        Me.lbl単位数_73_15.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_73_15.TabIndex = 59
        Me.lbl単位数_73_15.Text = ""
        Me.lbl単位数_73_15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_73_21
        '
        Me.Controls.Add(Me.btn種類_73_21)
        Me.btn種類_73_21.Location = New System.Drawing.Point(1116, 148)
        Me.btn種類_73_21.Name = "btn種類_73_21"
        Me.btn種類_73_21.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_73_21.TabIndex = 60
        Me.btn種類_73_21._My文字列 = "泊り"
        '
        'lbl単位数_73_21
        '
        Me.Controls.Add(Me.lbl単位数_73_21)
        Me.lbl単位数_73_21.Location = New System.Drawing.Point(1116, 176)
        Me.lbl単位数_73_21.Name = "lbl単位数_73_21"
        Me.lbl単位数_73_21.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_73_21.TabIndex = 61
        Me.lbl単位数_73_21.Text = ""
        Me.lbl単位数_73_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn種類_73_13
        '
        Me.Controls.Add(Me.btn種類_73_13)
        Me.btn種類_73_13.Location = New System.Drawing.Point(1170, 148)
        Me.btn種類_73_13.Name = "btn種類_73_13"
        Me.btn種類_73_13.Size = New System.Drawing.Size(50, 24)
        Me.btn種類_73_13.TabIndex = 62
        Me.btn種類_73_13._My文字列 = "看護"
        '
        'lbl単位数_73_13
        '
        Me.Controls.Add(Me.lbl単位数_73_13)
        Me.lbl単位数_73_13.Location = New System.Drawing.Point(1170, 176)
        Me.lbl単位数_73_13.Name = "lbl単位数_73_13"
        Me.lbl単位数_73_13.Size = New System.Drawing.Size(50, 14)
        Me.lbl単位数_73_13.TabIndex = 63
        Me.lbl単位数_73_13.Text = ""
        Me.lbl単位数_73_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tab一覧や単位数情報
        '
        Me.Controls.Add(Me.tab一覧や単位数情報)
        Me.tab一覧や単位数情報.Location = New System.Drawing.Point(32, 210)
        Me.tab一覧や単位数情報.Name = "tab一覧や単位数情報"
        Me.tab一覧や単位数情報.Size = New System.Drawing.Size(208, 326)
        Me.tab一覧や単位数情報.TabIndex = 64
        '
        'TabPage1
        '
        Me.tab一覧や単位数情報.Controls.Add(Me.TabPage1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(200, 300)
        Me.TabPage1.TabIndex = 65
        Me.TabPage1.Text = "一覧"
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        '
        'TabPage2
        '
        Me.tab一覧や単位数情報.Controls.Add(Me.TabPage2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(200, 300)
        Me.TabPage2.TabIndex = 66
        Me.TabPage2.Text = "単位数"
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.AutoScroll = True
        '
        'base月間_スケジュール
        '
        Me.TabPage1.Controls.Add(Me.base月間_スケジュール)
        Me.base月間_スケジュール.Location = New System.Drawing.Point(0, 0)
        Me.base月間_スケジュール.Name = "base月間_スケジュール"
        Me.base月間_スケジュール.Size = New System.Drawing.Size(200, 300)
        Me.base月間_スケジュール.TabIndex = 67
        Me.base月間_スケジュール.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pic種類別_月間スケジュール
        '
        Me.base月間_スケジュール.Controls.Add(Me.pic種類別_月間スケジュール)
        Me.pic種類別_月間スケジュール.Location = New System.Drawing.Point(2, 2)
        Me.pic種類別_月間スケジュール.Name = "pic種類別_月間スケジュール"
        Me.pic種類別_月間スケジュール.Size = New System.Drawing.Size(194, 20)
        Me.pic種類別_月間スケジュール.TabIndex = 68
        '
        'Label1
        '
        Me.base月間_スケジュール.Controls.Add(Me.Label1)
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 12)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = ""
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        '
        'lst種類別_月間スケジュール
        '
        Me.base月間_スケジュール.Controls.Add(Me.lst種類別_月間スケジュール)
        Me.lst種類別_月間スケジュール.Location = New System.Drawing.Point(2, 24)
        Me.lst種類別_月間スケジュール.Name = "lst種類別_月間スケジュール"
        Me.lst種類別_月間スケジュール.Size = New System.Drawing.Size(194, 232)
        Me.lst種類別_月間スケジュール.TabIndex = 70
        '
        'Label15
        '
        Me.base月間_スケジュール.Controls.Add(Me.Label15)
        Me.Label15.Location = New System.Drawing.Point(4, 262)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 71
        Me.Label15.Text = "件数"
        Me.Label15.AutoSize = True
        '
        'lbl月間スケジュール_件数
        '
        Me.base月間_スケジュール.Controls.Add(Me.lbl月間スケジュール_件数)
        Me.lbl月間スケジュール_件数.Location = New System.Drawing.Point(50, 262)
        Me.lbl月間スケジュール_件数.Name = "lbl月間スケジュール_件数"
        Me.lbl月間スケジュール_件数.Size = New System.Drawing.Size(50, 12)
        Me.lbl月間スケジュール_件数.TabIndex = 72
        Me.lbl月間スケジュール_件数.Text = ""
        '
        'Label16
        '
        Me.base月間_スケジュール.Controls.Add(Me.Label16)
        Me.Label16.Location = New System.Drawing.Point(4, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 12)
        Me.Label16.TabIndex = 73
        Me.Label16.Text = "単位数"
        Me.Label16.AutoSize = True
        '
        'lbl月間スケジュール_単位数
        '
        Me.base月間_スケジュール.Controls.Add(Me.lbl月間スケジュール_単位数)
        Me.lbl月間スケジュール_単位数.Location = New System.Drawing.Point(50, 280)
        Me.lbl月間スケジュール_単位数.Name = "lbl月間スケジュール_単位数"
        Me.lbl月間スケジュール_単位数.Size = New System.Drawing.Size(70, 12)
        Me.lbl月間スケジュール_単位数.TabIndex = 74
        Me.lbl月間スケジュール_単位数.Text = ""
        '
        'Label17
        '
        Me.base月間_スケジュール.Controls.Add(Me.Label17)
        Me.Label17.Location = New System.Drawing.Point(124, 280)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 12)
        Me.Label17.TabIndex = 75
        Me.Label17.Text = "単位"
        Me.Label17.AutoSize = True
        '
        'grp単位数情報
        '
        Me.TabPage2.Controls.Add(Me.grp単位数情報)
        Me.grp単位数情報.Location = New System.Drawing.Point(4, 4)
        Me.grp単位数情報.Name = "grp単位数情報"
        Me.grp単位数情報.Size = New System.Drawing.Size(188, 118)
        Me.grp単位数情報.TabIndex = 76
        Me.grp単位数情報.Text = "単位数情報"
        Me.grp単位数情報.TabStop = False
        '
        'Label42
        '
        Me.grp単位数情報.Controls.Add(Me.Label42)
        Me.Label42.Location = New System.Drawing.Point(8, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 12)
        Me.Label42.TabIndex = 77
        Me.Label42.Text = "利用分"
        '
        'Label3
        '
        Me.grp単位数情報.Controls.Add(Me.Label3)
        Me.Label3.Location = New System.Drawing.Point(8, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 12)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "限度額"
        '
        'Label18
        '
        Me.grp単位数情報.Controls.Add(Me.Label18)
        Me.Label18.Location = New System.Drawing.Point(8, 66)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 12)
        Me.Label18.TabIndex = 79
        Me.Label18.Text = "限度額を超える分"
        '
        'Label4
        '
        Me.grp単位数情報.Controls.Add(Me.Label4)
        Me.Label4.Location = New System.Drawing.Point(8, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 12)
        Me.Label4.TabIndex = 80
        Me.Label4.Text = ""
        '
        '単位数_利用分
        '
        Me.grp単位数情報.Controls.Add(Me.単位数_利用分)
        Me.単位数_利用分.Location = New System.Drawing.Point(100, 18)
        Me.単位数_利用分.Name = "単位数_利用分"
        Me.単位数_利用分.Size = New System.Drawing.Size(80, 12)
        Me.単位数_利用分.TabIndex = 81
        Me.単位数_利用分.Text = ""
        Me.単位数_利用分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '単位数_限度額
        '
        Me.grp単位数情報.Controls.Add(Me.単位数_限度額)
        Me.単位数_限度額.Location = New System.Drawing.Point(100, 42)
        Me.単位数_限度額.Name = "単位数_限度額"
        Me.単位数_限度額.Size = New System.Drawing.Size(80, 12)
        Me.単位数_限度額.TabIndex = 82
        Me.単位数_限度額.Text = ""
        Me.単位数_限度額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl単位数情報_利用分
        '
        Me.grp単位数情報.Controls.Add(Me.lbl単位数情報_利用分)
        Me.lbl単位数情報_利用分.Location = New System.Drawing.Point(100, 66)
        Me.lbl単位数情報_利用分.Name = "lbl単位数情報_利用分"
        Me.lbl単位数情報_利用分.Size = New System.Drawing.Size(80, 12)
        Me.lbl単位数情報_利用分.TabIndex = 83
        Me.lbl単位数情報_利用分.Text = ""
        Me.lbl単位数情報_利用分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.grp単位数情報.Controls.Add(Me.Label6)
        Me.Label6.Location = New System.Drawing.Point(8, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(172, 12)
        Me.Label6.TabIndex = 84
        Me.Label6.Text = ""
        '
        'grp負担額情報
        '
        Me.TabPage2.Controls.Add(Me.grp負担額情報)
        Me.grp負担額情報.Location = New System.Drawing.Point(4, 128)
        Me.grp負担額情報.Name = "grp負担額情報"
        Me.grp負担額情報.Size = New System.Drawing.Size(188, 94)
        Me.grp負担額情報.TabIndex = 85
        Me.grp負担額情報.Text = "負担額情報"
        Me.grp負担額情報.TabStop = False
        '
        'Label7
        '
        Me.grp負担額情報.Controls.Add(Me.Label7)
        Me.Label7.Location = New System.Drawing.Point(8, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 12)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "保険分"
        '
        '金額_保険分
        '
        Me.grp負担額情報.Controls.Add(Me.金額_保険分)
        Me.金額_保険分.Location = New System.Drawing.Point(100, 18)
        Me.金額_保険分.Name = "金額_保険分"
        Me.金額_保険分.Size = New System.Drawing.Size(80, 12)
        Me.金額_保険分.TabIndex = 87
        Me.金額_保険分.Text = ""
        Me.金額_保険分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.grp負担額情報.Controls.Add(Me.Label8)
        Me.Label8.Location = New System.Drawing.Point(8, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 12)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "公費分"
        '
        '金額_公費分
        '
        Me.grp負担額情報.Controls.Add(Me.金額_公費分)
        Me.金額_公費分.Location = New System.Drawing.Point(100, 42)
        Me.金額_公費分.Name = "金額_公費分"
        Me.金額_公費分.Size = New System.Drawing.Size(80, 12)
        Me.金額_公費分.TabIndex = 89
        Me.金額_公費分.Text = ""
        Me.金額_公費分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.grp負担額情報.Controls.Add(Me.Label39)
        Me.Label39.Location = New System.Drawing.Point(8, 66)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 12)
        Me.Label39.TabIndex = 90
        Me.Label39.Text = "利用者負担"
        '
        '金額_利用者負担分
        '
        Me.grp負担額情報.Controls.Add(Me.金額_利用者負担分)
        Me.金額_利用者負担分.Location = New System.Drawing.Point(100, 66)
        Me.金額_利用者負担分.Name = "金額_利用者負担分"
        Me.金額_利用者負担分.Size = New System.Drawing.Size(80, 12)
        Me.金額_利用者負担分.TabIndex = 91
        Me.金額_利用者負担分.Text = ""
        Me.金額_利用者負担分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpショート関連情報
        '
        Me.TabPage2.Controls.Add(Me.grpショート関連情報)
        Me.grpショート関連情報.Location = New System.Drawing.Point(4, 228)
        Me.grpショート関連情報.Name = "grpショート関連情報"
        Me.grpショート関連情報.Size = New System.Drawing.Size(188, 94)
        Me.grpショート関連情報.TabIndex = 92
        Me.grpショート関連情報.Text = "ショート日数"
        Me.grpショート関連情報.TabStop = False
        '
        'lbl前月末連続利用分
        '
        Me.grpショート関連情報.Controls.Add(Me.lbl前月末連続利用分)
        Me.lbl前月末連続利用分.Location = New System.Drawing.Point(8, 18)
        Me.lbl前月末連続利用分.Name = "lbl前月末連続利用分"
        Me.lbl前月末連続利用分.Size = New System.Drawing.Size(110, 12)
        Me.lbl前月末連続利用分.TabIndex = 93
        Me.lbl前月末連続利用分.Text = "前月末までの連続"
        '
        '日数_前月末までの連続利用分
        '
        Me.grpショート関連情報.Controls.Add(Me.日数_前月末までの連続利用分)
        Me.日数_前月末までの連続利用分.Location = New System.Drawing.Point(120, 18)
        Me.日数_前月末までの連続利用分.Name = "日数_前月末までの連続利用分"
        Me.日数_前月末までの連続利用分.Size = New System.Drawing.Size(60, 12)
        Me.日数_前月末までの連続利用分.TabIndex = 94
        Me.日数_前月末までの連続利用分.Text = ""
        Me.日数_前月末までの連続利用分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl当月初連続利用分
        '
        Me.grpショート関連情報.Controls.Add(Me.lbl当月初連続利用分)
        Me.lbl当月初連続利用分.Location = New System.Drawing.Point(8, 42)
        Me.lbl当月初連続利用分.Name = "lbl当月初連続利用分"
        Me.lbl当月初連続利用分.Size = New System.Drawing.Size(110, 12)
        Me.lbl当月初連続利用分.TabIndex = 95
        Me.lbl当月初連続利用分.Text = "当月初からの連続"
        '
        '日数_当月初からの連続利用分
        '
        Me.grpショート関連情報.Controls.Add(Me.日数_当月初からの連続利用分)
        Me.日数_当月初からの連続利用分.Location = New System.Drawing.Point(120, 42)
        Me.日数_当月初からの連続利用分.Name = "日数_当月初からの連続利用分"
        Me.日数_当月初からの連続利用分.Size = New System.Drawing.Size(60, 12)
        Me.日数_当月初からの連続利用分.TabIndex = 96
        Me.日数_当月初からの連続利用分.Text = ""
        Me.日数_当月初からの連続利用分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl継続利用分
        '
        Me.grpショート関連情報.Controls.Add(Me.lbl継続利用分)
        Me.lbl継続利用分.Location = New System.Drawing.Point(8, 66)
        Me.lbl継続利用分.Name = "lbl継続利用分"
        Me.lbl継続利用分.Size = New System.Drawing.Size(110, 12)
        Me.lbl継続利用分.TabIndex = 97
        Me.lbl継続利用分.Text = "継続利用"
        '
        '日数_継続利用分
        '
        Me.grpショート関連情報.Controls.Add(Me.日数_継続利用分)
        Me.日数_継続利用分.Location = New System.Drawing.Point(120, 66)
        Me.日数_継続利用分.Name = "日数_継続利用分"
        Me.日数_継続利用分.Size = New System.Drawing.Size(60, 12)
        Me.日数_継続利用分.TabIndex = 98
        Me.日数_継続利用分.Text = ""
        Me.日数_継続利用分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.Label13.Location = New System.Drawing.Point(8, 328)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(180, 12)
        Me.Label13.TabIndex = 99
        Me.Label13.Text = ""
        '
        'Label19
        '
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.Label19.Location = New System.Drawing.Point(8, 346)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(180, 12)
        Me.Label19.TabIndex = 100
        Me.Label19.Text = ""
        '
        'Label43
        '
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.Label43.Location = New System.Drawing.Point(8, 364)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(180, 12)
        Me.Label43.TabIndex = 101
        Me.Label43.Text = ""
        '
        'LinkLabel1
        '
        Me.TabPage2.Controls.Add(Me.LinkLabel1)
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 384)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(120, 12)
        Me.LinkLabel1.TabIndex = 102
        Me.LinkLabel1.Text = "単位数の説明"
        Me.LinkLabel1.AutoSize = True
        '
        'baseビュー
        '
        Me.Controls.Add(Me.baseビュー)
        Me.baseビュー.Location = New System.Drawing.Point(246, 210)
        Me.baseビュー.Name = "baseビュー"
        Me.baseビュー.Size = New System.Drawing.Size(718, 444)
        Me.baseビュー.TabIndex = 103
        Me.baseビュー.BackColor = System.Drawing.Color.White
        '
        'pic曜日_日付ゲージ
        '
        Me.baseビュー.Controls.Add(Me.pic曜日_日付ゲージ)
        Me.pic曜日_日付ゲージ.Location = New System.Drawing.Point(18, 0)
        Me.pic曜日_日付ゲージ.Name = "pic曜日_日付ゲージ"
        Me.pic曜日_日付ゲージ.Size = New System.Drawing.Size(532, 34)
        Me.pic曜日_日付ゲージ.TabIndex = 104
        '
        'picゲージ_24時間
        '
        Me.baseビュー.Controls.Add(Me.picゲージ_24時間)
        Me.picゲージ_24時間.Location = New System.Drawing.Point(0, 34)
        Me.picゲージ_24時間.Name = "picゲージ_24時間"
        Me.picゲージ_24時間.Size = New System.Drawing.Size(18, 408)
        Me.picゲージ_24時間.TabIndex = 105
        '
        'My週間ビュー1
        '
        Me.baseビュー.Controls.Add(Me.My週間ビュー1)
        Me.My週間ビュー1.Location = New System.Drawing.Point(18, 34)
        Me.My週間ビュー1.Name = "My週間ビュー1"
        Me.My週間ビュー1.Size = New System.Drawing.Size(532, 408)
        Me.My週間ビュー1.TabIndex = 106
        '
        'pic計画活動_提供回数
        '
        Me.baseビュー.Controls.Add(Me.pic計画活動_提供回数)
        Me.pic計画活動_提供回数.Location = New System.Drawing.Point(566, 0)
        Me.pic計画活動_提供回数.Name = "pic計画活動_提供回数"
        Me.pic計画活動_提供回数.Size = New System.Drawing.Size(152, 34)
        Me.pic計画活動_提供回数.TabIndex = 107
        '
        'lst週間活動_提供回数
        '
        Me.baseビュー.Controls.Add(Me.lst週間活動_提供回数)
        Me.lst週間活動_提供回数.Location = New System.Drawing.Point(566, 34)
        Me.lst週間活動_提供回数.Name = "lst週間活動_提供回数"
        Me.lst週間活動_提供回数.Size = New System.Drawing.Size(152, 408)
        Me.lst週間活動_提供回数.TabIndex = 108
        '
        'My月間_スケジュールビュー1
        '
        Me.baseビュー.Controls.Add(Me.My月間_スケジュールビュー1)
        Me.My月間_スケジュールビュー1.Location = New System.Drawing.Point(18, 34)
        Me.My月間_スケジュールビュー1.Name = "My月間_スケジュールビュー1"
        Me.My月間_スケジュールビュー1.Size = New System.Drawing.Size(652, 272)
        Me.My月間_スケジュールビュー1.TabIndex = 109
        Me.My月間_スケジュールビュー1.Visible = False
        '
        'My月間_短期系_福祉用具ビュー1
        '
        Me.baseビュー.Controls.Add(Me.My月間_短期系_福祉用具ビュー1)
        Me.My月間_短期系_福祉用具ビュー1.Location = New System.Drawing.Point(18, 307)
        Me.My月間_短期系_福祉用具ビュー1.Name = "My月間_短期系_福祉用具ビュー1"
        Me.My月間_短期系_福祉用具ビュー1.Size = New System.Drawing.Size(652, 52)
        Me.My月間_短期系_福祉用具ビュー1.TabIndex = 110
        Me.My月間_短期系_福祉用具ビュー1.Visible = False
        '
        'lst月間_短期系_福祉用具
        '
        Me.baseビュー.Controls.Add(Me.lst月間_短期系_福祉用具)
        Me.lst月間_短期系_福祉用具.Location = New System.Drawing.Point(566, 307)
        Me.lst月間_短期系_福祉用具.Name = "lst月間_短期系_福祉用具"
        Me.lst月間_短期系_福祉用具.Size = New System.Drawing.Size(152, 51)
        Me.lst月間_短期系_福祉用具.TabIndex = 111
        Me.lst月間_短期系_福祉用具.Visible = False
        '
        'pic月間_日単位
        '
        Me.baseビュー.Controls.Add(Me.pic月間_日単位)
        Me.pic月間_日単位.Location = New System.Drawing.Point(34, 360)
        Me.pic月間_日単位.Name = "pic月間_日単位"
        Me.pic月間_日単位.Size = New System.Drawing.Size(652, 18)
        Me.pic月間_日単位.TabIndex = 112
        Me.pic月間_日単位.Visible = False
        '
        'Myビュー_月間_カレンダー1
        '
        Me.baseビュー.Controls.Add(Me.Myビュー_月間_カレンダー1)
        Me.Myビュー_月間_カレンダー1.Location = New System.Drawing.Point(0, 34)
        Me.Myビュー_月間_カレンダー1.Name = "Myビュー_月間_カレンダー1"
        Me.Myビュー_月間_カレンダー1.Size = New System.Drawing.Size(534, 346)
        Me.Myビュー_月間_カレンダー1.TabIndex = 113
        Me.Myビュー_月間_カレンダー1.Visible = False
        '
        'PictureBox7
        '
        Me.baseビュー.Controls.Add(Me.PictureBox7)
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(34, 34)
        Me.PictureBox7.TabIndex = 114
        '
        'Myビュー_提供票1
        '
        Me.Controls.Add(Me.Myビュー_提供票1)
        Me.Myビュー_提供票1.Location = New System.Drawing.Point(34, 214)
        Me.Myビュー_提供票1.Name = "Myビュー_提供票1"
        Me.Myビュー_提供票1.Size = New System.Drawing.Size(930, 300)
        Me.Myビュー_提供票1.TabIndex = 115
        Me.Myビュー_提供票1.Visible = False
        '
        'base事業所別_単位数
        '
        Me.Controls.Add(Me.base事業所別_単位数)
        Me.base事業所別_単位数.Location = New System.Drawing.Point(32, 542)
        Me.base事業所別_単位数.Name = "base事業所別_単位数"
        Me.base事業所別_単位数.Size = New System.Drawing.Size(934, 64)
        Me.base事業所別_単位数.TabIndex = 116
        Me.base事業所別_単位数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        '
        'pic事業所別_単位数
        '
        Me.base事業所別_単位数.Controls.Add(Me.pic事業所別_単位数)
        Me.pic事業所別_単位数.Location = New System.Drawing.Point(2, 2)
        Me.pic事業所別_単位数.Name = "pic事業所別_単位数"
        Me.pic事業所別_単位数.Size = New System.Drawing.Size(600, 18)
        Me.pic事業所別_単位数.TabIndex = 117
        '
        'Label2
        '
        Me.base事業所別_単位数.Controls.Add(Me.Label2)
        Me.Label2.Location = New System.Drawing.Point(6, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 12)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "事業所"
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        '
        'lbl事業所別単位数_計画分
        '
        Me.base事業所別_単位数.Controls.Add(Me.lbl事業所別単位数_計画分)
        Me.lbl事業所別単位数_計画分.Location = New System.Drawing.Point(200, 5)
        Me.lbl事業所別単位数_計画分.Name = "lbl事業所別単位数_計画分"
        Me.lbl事業所別単位数_計画分.Size = New System.Drawing.Size(100, 12)
        Me.lbl事業所別単位数_計画分.TabIndex = 119
        Me.lbl事業所別単位数_計画分.Text = ""
        Me.lbl事業所別単位数_計画分.BackColor = System.Drawing.Color.Transparent
        '
        'Label10
        '
        Me.base事業所別_単位数.Controls.Add(Me.Label10)
        Me.Label10.Location = New System.Drawing.Point(320, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 12)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "予定分"
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        '
        'Label14
        '
        Me.base事業所別_単位数.Controls.Add(Me.Label14)
        Me.Label14.Location = New System.Drawing.Point(380, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 12)
        Me.Label14.TabIndex = 121
        Me.Label14.Text = ""
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        '
        'lst事業所別_単位数
        '
        Me.base事業所別_単位数.Controls.Add(Me.lst事業所別_単位数)
        Me.lst事業所別_単位数.Location = New System.Drawing.Point(2, 22)
        Me.lst事業所別_単位数.Name = "lst事業所別_単位数"
        Me.lst事業所別_単位数.Size = New System.Drawing.Size(600, 40)
        Me.lst事業所別_単位数.TabIndex = 122
        '
        'lbl自費優先
        '
        Me.base事業所別_単位数.Controls.Add(Me.lbl自費優先)
        Me.lbl自費優先.Location = New System.Drawing.Point(610, 4)
        Me.lbl自費優先.Name = "lbl自費優先"
        Me.lbl自費優先.Size = New System.Drawing.Size(100, 12)
        Me.lbl自費優先.TabIndex = 123
        Me.lbl自費優先.Text = "自費優先"
        '
        'btn自費優先1
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn自費優先1)
        Me.btn自費優先1.Location = New System.Drawing.Point(610, 20)
        Me.btn自費優先1.Name = "btn自費優先1"
        Me.btn自費優先1.Size = New System.Drawing.Size(36, 20)
        Me.btn自費優先1.TabIndex = 124
        Me.btn自費優先1._My文字列 = "1"
        '
        'btn制限給付1
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn制限給付1)
        Me.btn制限給付1.Location = New System.Drawing.Point(610, 42)
        Me.btn制限給付1.Name = "btn制限給付1"
        Me.btn制限給付1.Size = New System.Drawing.Size(36, 20)
        Me.btn制限給付1.TabIndex = 125
        Me.btn制限給付1._My文字列 = "制1"
        '
        'btn自費優先2
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn自費優先2)
        Me.btn自費優先2.Location = New System.Drawing.Point(650, 20)
        Me.btn自費優先2.Name = "btn自費優先2"
        Me.btn自費優先2.Size = New System.Drawing.Size(36, 20)
        Me.btn自費優先2.TabIndex = 126
        Me.btn自費優先2._My文字列 = "2"
        '
        'btn制限給付2
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn制限給付2)
        Me.btn制限給付2.Location = New System.Drawing.Point(650, 42)
        Me.btn制限給付2.Name = "btn制限給付2"
        Me.btn制限給付2.Size = New System.Drawing.Size(36, 20)
        Me.btn制限給付2.TabIndex = 127
        Me.btn制限給付2._My文字列 = "制2"
        '
        'btn自費優先3
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn自費優先3)
        Me.btn自費優先3.Location = New System.Drawing.Point(690, 20)
        Me.btn自費優先3.Name = "btn自費優先3"
        Me.btn自費優先3.Size = New System.Drawing.Size(36, 20)
        Me.btn自費優先3.TabIndex = 128
        Me.btn自費優先3._My文字列 = "3"
        '
        'btn制限給付3
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn制限給付3)
        Me.btn制限給付3.Location = New System.Drawing.Point(690, 42)
        Me.btn制限給付3.Name = "btn制限給付3"
        Me.btn制限給付3.Size = New System.Drawing.Size(36, 20)
        Me.btn制限給付3.TabIndex = 129
        Me.btn制限給付3._My文字列 = "制3"
        '
        'btn自費優先4
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn自費優先4)
        Me.btn自費優先4.Location = New System.Drawing.Point(730, 20)
        Me.btn自費優先4.Name = "btn自費優先4"
        Me.btn自費優先4.Size = New System.Drawing.Size(36, 20)
        Me.btn自費優先4.TabIndex = 130
        Me.btn自費優先4._My文字列 = "4"
        '
        'btn制限給付4
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn制限給付4)
        Me.btn制限給付4.Location = New System.Drawing.Point(730, 42)
        Me.btn制限給付4.Name = "btn制限給付4"
        Me.btn制限給付4.Size = New System.Drawing.Size(36, 20)
        Me.btn制限給付4.TabIndex = 131
        Me.btn制限給付4._My文字列 = "制4"
        '
        'Label5
        '
        Me.base事業所別_単位数.Controls.Add(Me.Label5)
        Me.Label5.Location = New System.Drawing.Point(772, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 12)
        Me.Label5.TabIndex = 132
        Me.Label5.Text = "優先"
        '
        'Label9
        '
        Me.base事業所別_単位数.Controls.Add(Me.Label9)
        Me.Label9.Location = New System.Drawing.Point(772, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 12)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = ""
        '
        'Label11
        '
        Me.base事業所別_単位数.Controls.Add(Me.Label11)
        Me.Label11.Location = New System.Drawing.Point(772, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 12)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = ""
        '
        'Label12
        '
        Me.base事業所別_単位数.Controls.Add(Me.Label12)
        Me.Label12.Location = New System.Drawing.Point(772, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 12)
        Me.Label12.TabIndex = 135
        Me.Label12.Text = ""
        '
        'btn自費優先順位のクリア
        '
        Me.base事業所別_単位数.Controls.Add(Me.btn自費優先順位のクリア)
        Me.btn自費優先順位のクリア.Location = New System.Drawing.Point(840, 20)
        Me.btn自費優先順位のクリア.Name = "btn自費優先順位のクリア"
        Me.btn自費優先順位のクリア.Size = New System.Drawing.Size(88, 22)
        Me.btn自費優先順位のクリア.TabIndex = 136
        Me.btn自費優先順位のクリア.Text = "優先順位クリア"
        '
        'lbl請求対象外
        '
        Me.Controls.Add(Me.lbl請求対象外)
        Me.lbl請求対象外.Location = New System.Drawing.Point(470, 90)
        Me.lbl請求対象外.Name = "lbl請求対象外"
        Me.lbl請求対象外.Size = New System.Drawing.Size(100, 12)
        Me.lbl請求対象外.TabIndex = 137
        Me.lbl請求対象外.Text = "請求対象外"
        Me.lbl請求対象外.ForeColor = System.Drawing.Color.Red
        Me.lbl請求対象外.Visible = False
        '
        'lbl実施ﾁｪｯｸ
        '
        Me.Controls.Add(Me.lbl実施ﾁｪｯｸ)
        Me.lbl実施ﾁｪｯｸ.Location = New System.Drawing.Point(580, 90)
        Me.lbl実施ﾁｪｯｸ.Name = "lbl実施ﾁｪｯｸ"
        Me.lbl実施ﾁｪｯｸ.Size = New System.Drawing.Size(100, 12)
        Me.lbl実施ﾁｪｯｸ.TabIndex = 138
        Me.lbl実施ﾁｪｯｸ.Text = "実施ﾁｪｯｸ"
        '
        'grp医療訪問看護情報
        '
        Me.Controls.Add(Me.grp医療訪問看護情報)
        Me.grp医療訪問看護情報.Location = New System.Drawing.Point(744, 610)
        Me.grp医療訪問看護情報.Name = "grp医療訪問看護情報"
        Me.grp医療訪問看護情報.Size = New System.Drawing.Size(230, 50)
        Me.grp医療訪問看護情報.TabIndex = 139
        Me.grp医療訪問看護情報.Text = "医療訪問看護"
        Me.grp医療訪問看護情報.TabStop = False
        '
        'lbl指示書期間
        '
        Me.grp医療訪問看護情報.Controls.Add(Me.lbl指示書期間)
        Me.lbl指示書期間.Location = New System.Drawing.Point(8, 18)
        Me.lbl指示書期間.Name = "lbl指示書期間"
        Me.lbl指示書期間.Size = New System.Drawing.Size(130, 24)
        Me.lbl指示書期間.TabIndex = 140
        Me.lbl指示書期間.Text = ""
        '
        'btn_療養費明細情報
        '
        Me.grp医療訪問看護情報.Controls.Add(Me.btn_療養費明細情報)
        Me.btn_療養費明細情報.Location = New System.Drawing.Point(140, 16)
        Me.btn_療養費明細情報.Name = "btn_療養費明細情報"
        Me.btn_療養費明細情報.Size = New System.Drawing.Size(82, 24)
        Me.btn_療養費明細情報.TabIndex = 141
        Me.btn_療養費明細情報._My文字列 = "療養費明細"
        '
        'grp実績取り込み
        '
        Me.Controls.Add(Me.grp実績取り込み)
        Me.grp実績取り込み.Location = New System.Drawing.Point(32, 610)
        Me.grp実績取り込み.Name = "grp実績取り込み"
        Me.grp実績取り込み.Size = New System.Drawing.Size(260, 50)
        Me.grp実績取り込み.TabIndex = 142
        Me.grp実績取り込み.Text = "通所・短期スケジュール取込み"
        Me.grp実績取り込み.Visible = False
        Me.grp実績取り込み.TabStop = False
        '
        'btnスケジュール情報を反映
        '
        Me.grp実績取り込み.Controls.Add(Me.btnスケジュール情報を反映)
        Me.btnスケジュール情報を反映.Location = New System.Drawing.Point(8, 18)
        Me.btnスケジュール情報を反映.Name = "btnスケジュール情報を反映"
        Me.btnスケジュール情報を反映.Size = New System.Drawing.Size(160, 24)
        Me.btnスケジュール情報を反映.TabIndex = 143
        Me.btnスケジュール情報を反映.Text = "スケジュール情報を反映"
        '
        'PictureBox1
        '
        Me.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1014, 664)
        Me.PictureBox1.TabIndex = 144
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.TabStop = False
        '
        'f予定管理_スケジュール_画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f予定管理_スケジュール_画面"
        Me.Text = "スケジュール"
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.tab一覧や単位数情報.ResumeLayout(False)
        Me.tab一覧や単位数情報.PerformLayout()
        Me.grp医療訪問看護情報.ResumeLayout(False)
        Me.grp医療訪問看護情報.PerformLayout()
        Me.grp実績取り込み.ResumeLayout(False)
        Me.grp実績取り込み.PerformLayout()
        Me.base月間_スケジュール.ResumeLayout(False)
        Me.base月間_スケジュール.PerformLayout()
        Me.base事業所別_単位数.ResumeLayout(False)
        Me.base事業所別_単位数.PerformLayout()
        Me.baseビュー.ResumeLayout(False)
        Me.baseビュー.PerformLayout()
        Me.grp単位数情報.ResumeLayout(False)
        Me.grp単位数情報.PerformLayout()
        Me.grp負担額情報.ResumeLayout(False)
        Me.grp負担額情報.PerformLayout()
        Me.grpショート関連情報.ResumeLayout(False)
        Me.grpショート関連情報.PerformLayout()
        Me.baseプラン状態.ResumeLayout(False)
        Me.baseプラン状態.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
