Partial Class My訪問看護記録書Ⅱ
    Inherits System.Windows.Forms.UserControl

    'コンポーネント デザイナーを使用して変更します。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.訪問看護 = New System.Windows.Forms.TabControl
        Me.TabPage日程 = New System.Windows.Forms.TabPage
        Me.grp訪問者 = New System.Windows.Forms.GroupBox
        Me.cmb訪問者 = New System.Windows.Forms.ComboBox
        Me.grp施設名 = New System.Windows.Forms.GroupBox
        Me.hist精神_施設名 = New TelmeVik.MyHistoryCombo
        Me.grp加算 = New System.Windows.Forms.GroupBox
        Me.chk長時間訪問 = New System.Windows.Forms.CheckBox
        Me.chk緊急訪問 = New System.Windows.Forms.CheckBox
        Me.grp作成日 = New System.Windows.Forms.GroupBox
        Me.Date作成日 = New TelmeVik.MyDate
        Me.grp作成者 = New System.Windows.Forms.GroupBox
        Me.cmb作成者 = New System.Windows.Forms.ComboBox
        Me.grp保険区分 = New System.Windows.Forms.GroupBox
        Me.chk精神_記録書Ⅱ = New System.Windows.Forms.CheckBox
        Me.rdo介護_記録書Ⅱ = New System.Windows.Forms.RadioButton
        Me.rdo医療_記録書Ⅱ = New System.Windows.Forms.RadioButton
        Me.grp訪問日時 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Time訪問日時_終了 = New TelmeVik.MyTime
        Me.Time訪問日時_開始 = New TelmeVik.MyTime
        Me.Date訪問日 = New TelmeVik.MyDate
        Me.TabPage実施項目 = New System.Windows.Forms.TabPage
        Me.pnl実施内容 = New TelmeVik.MyPanel
        Me.grp看護リハの内容 = New System.Windows.Forms.GroupBox
        Me.Ttxt実施内容_看護リハの内容 = New TelmeVik.TransTextbox
        Me.chk実施項目その他４ = New System.Windows.Forms.CheckBox
        Me.chk実施項目その他２ = New System.Windows.Forms.CheckBox
        Me.chk実施項目その他３ = New System.Windows.Forms.CheckBox
        Me.chk実施項目その他１ = New System.Windows.Forms.CheckBox
        Me.hist実施項目_その他４ = New TelmeVik.MyHistoryCombo
        Me.hist実施項目_その他２ = New TelmeVik.MyHistoryCombo
        Me.hist実施項目_その他３ = New TelmeVik.MyHistoryCombo
        Me.hist実施項目_その他１ = New TelmeVik.MyHistoryCombo
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.rdo気管_吸引 = New System.Windows.Forms.RadioButton
        Me.rdo口腔_吸引 = New System.Windows.Forms.RadioButton
        Me.chk服薬介助管理 = New System.Windows.Forms.CheckBox
        Me.chk留置カテーテル管理 = New System.Windows.Forms.CheckBox
        Me.chkHOT管理 = New System.Windows.Forms.CheckBox
        Me.chk軟膏塗布 = New System.Windows.Forms.CheckBox
        Me.chkBSチェック = New System.Windows.Forms.CheckBox
        Me.chk創褥瘡処置 = New System.Windows.Forms.CheckBox
        Me.chk点滴注射 = New System.Windows.Forms.CheckBox
        Me.chkIVHポート = New System.Windows.Forms.CheckBox
        Me.chk胃瘻部管理 = New System.Windows.Forms.CheckBox
        Me.chk湿布貼用 = New System.Windows.Forms.CheckBox
        Me.chk気切部処置 = New System.Windows.Forms.CheckBox
        Me.chk会話相談助言 = New System.Windows.Forms.CheckBox
        Me.chk介護指導 = New System.Windows.Forms.CheckBox
        Me.chk呼吸リハビリ = New System.Windows.Forms.CheckBox
        Me.chkリハビリ = New System.Windows.Forms.CheckBox
        Me.chk呼吸器管理 = New System.Windows.Forms.CheckBox
        Me.chk疼痛管理 = New System.Windows.Forms.CheckBox
        Me.chkターミナルケア = New System.Windows.Forms.CheckBox
        Me.chk吸引 = New System.Windows.Forms.CheckBox
        Me.chkバイタルサイン = New System.Windows.Forms.CheckBox
        Me.chk清拭 = New System.Windows.Forms.CheckBox
        Me.chk入浴介助 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.rdo全身_清拭 = New System.Windows.Forms.RadioButton
        Me.rdo部分_清拭 = New System.Windows.Forms.RadioButton
        Me.chk足浴手浴 = New System.Windows.Forms.CheckBox
        Me.chk陰部臀部洗浄 = New System.Windows.Forms.CheckBox
        Me.chk爪切り髭剃り = New System.Windows.Forms.CheckBox
        Me.chk洗髪散髪 = New System.Windows.Forms.CheckBox
        Me.chk口腔ケア = New System.Windows.Forms.CheckBox
        Me.chk寝衣寝具交換 = New System.Windows.Forms.CheckBox
        Me.chk睡眠指導 = New System.Windows.Forms.CheckBox
        Me.chk環境整備 = New System.Windows.Forms.CheckBox
        Me.chk栄養指導 = New System.Windows.Forms.CheckBox
        Me.chk排尿排便介助 = New System.Windows.Forms.CheckBox
        Me.chk水分補給 = New System.Windows.Forms.CheckBox
        Me.chk食事介助 = New System.Windows.Forms.CheckBox
        Me.chk導尿膀胱洗浄 = New System.Windows.Forms.CheckBox
        Me.chkストーマ管理 = New System.Windows.Forms.CheckBox
        Me.chkSPO2 = New System.Windows.Forms.CheckBox
        Me.chk浣腸摘便 = New System.Windows.Forms.CheckBox
        Me.chk膀胱瘻腎臓瘻 = New System.Windows.Forms.CheckBox
        Me.chk座薬注入 = New System.Windows.Forms.CheckBox
        Me.TabPageバイタル = New System.Windows.Forms.TabPage
        Me.pnlバイタル = New TelmeVik.MyPanel
        Me.grpバイタル = New System.Windows.Forms.GroupBox
        Me.cmb体重_小数点第一位 = New System.Windows.Forms.ComboBox
        Me.Ttxtコメント_バイタル = New TelmeVik.TransTextbox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmb体重 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb酸素 = New System.Windows.Forms.ComboBox
        Me.cmb体温 = New System.Windows.Forms.ComboBox
        Me.cmb血圧_低 = New System.Windows.Forms.ComboBox
        Me.cmb血圧_高 = New System.Windows.Forms.ComboBox
        Me.cmb呼吸 = New System.Windows.Forms.ComboBox
        Me.cmb脈拍 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage観察 = New System.Windows.Forms.TabPage
        Me.pnl状態 = New TelmeVik.MyPanel
        Me.grp睡眠休養 = New System.Windows.Forms.GroupBox
        Me.Ttxt観察事項_睡眠休養 = New TelmeVik.TransTextbox
        Me.grp精神状態 = New System.Windows.Forms.GroupBox
        Me.Ttxt観察事項_精神状態 = New TelmeVik.TransTextbox
        Me.grp皮膚の状態 = New System.Windows.Forms.GroupBox
        Me.Ttxt観察事項_皮膚の状態 = New TelmeVik.TransTextbox
        Me.grp排泄 = New System.Windows.Forms.GroupBox
        Me.Ttxt観察事項_排泄 = New TelmeVik.TransTextbox
        Me.grp食事水分 = New System.Windows.Forms.GroupBox
        Me.Ttxt観察事項_食事水分 = New TelmeVik.TransTextbox
        Me.TabPage記録１ = New System.Windows.Forms.TabPage
        Me.pnl医療処置 = New TelmeVik.MyPanel
        Me.grp人体 = New System.Windows.Forms.GroupBox
        Me.Ttxtフィジカル_人体図部分_処置内容 = New TelmeVik.TransTextbox
        Me.Label22 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.grpフェイス = New System.Windows.Forms.GroupBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdoフェイス3 = New System.Windows.Forms.RadioButton
        Me.rdoフェイス4 = New System.Windows.Forms.RadioButton
        Me.rdoフェイス5 = New System.Windows.Forms.RadioButton
        Me.rdoフェイス1 = New System.Windows.Forms.RadioButton
        Me.rdoフェイス2 = New System.Windows.Forms.RadioButton
        Me.rdoフェイス0 = New System.Windows.Forms.RadioButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TabPageケア = New System.Windows.Forms.TabPage
        Me.pnl緩和ケア = New TelmeVik.MyPanel
        Me.grp緩和ケア = New System.Windows.Forms.GroupBox
        Me.Ttxt緩和ケア_緩和ケア = New TelmeVik.TransTextbox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TrackBarペインスケール = New System.Windows.Forms.TrackBar
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TabPage記録２ = New System.Windows.Forms.TabPage
        Me.pnl療養指導 = New TelmeVik.MyPanel
        Me.grp問題点 = New System.Windows.Forms.GroupBox
        Me.grp問題点_その他 = New System.Windows.Forms.GroupBox
        Me.Ttxt状況記録_問題点_その他 = New TelmeVik.TransTextbox
        Me.grp服薬状況 = New System.Windows.Forms.GroupBox
        Me.Ttxt状況記録_問題点_服薬状況 = New TelmeVik.TransTextbox
        Me.grp睡眠状況 = New System.Windows.Forms.GroupBox
        Me.Ttxt状況記録_問題点_睡眠状況 = New TelmeVik.TransTextbox
        Me.grp食事状況 = New System.Windows.Forms.GroupBox
        Me.Ttxt状況記録_問題点_食事状況 = New TelmeVik.TransTextbox
        Me.grp介護者 = New System.Windows.Forms.GroupBox
        Me.Ttxt状況記録_介護者の状況 = New TelmeVik.TransTextbox
        Me.TabPageその他 = New System.Windows.Forms.TabPage
        Me.pnl連絡次回 = New TelmeVik.MyPanel
        Me.grp次回訪問予定 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Ttxtその他タブ_次回用意するもの = New TelmeVik.TransTextbox
        Me.Label16 = New System.Windows.Forms.Label
        Me.time次回訪問予定時間_終了 = New TelmeVik.MyTime
        Me.time次回訪問予定時間_開始 = New TelmeVik.MyTime
        Me.date次回訪問予定日 = New TelmeVik.MyDate
        Me.grpケアマネへの連絡 = New System.Windows.Forms.GroupBox
        Me.Ttxtその他タブ_ケアマネへの連絡 = New TelmeVik.TransTextbox
        Me.grp主治医への連絡 = New System.Windows.Forms.GroupBox
        Me.Ttxtその他タブ_主治医への連絡 = New TelmeVik.TransTextbox
        Me.訪問看護.SuspendLayout()
        Me.TabPage日程.SuspendLayout()
        Me.grp訪問者.SuspendLayout()
        Me.grp施設名.SuspendLayout()
        Me.grp加算.SuspendLayout()
        Me.grp作成日.SuspendLayout()
        Me.grp作成者.SuspendLayout()
        Me.grp保険区分.SuspendLayout()
        Me.grp訪問日時.SuspendLayout()
        Me.TabPage実施項目.SuspendLayout()
        Me.pnl実施内容.SuspendLayout()
        Me.grp看護リハの内容.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPageバイタル.SuspendLayout()
        Me.pnlバイタル.SuspendLayout()
        Me.grpバイタル.SuspendLayout()
        Me.TabPage観察.SuspendLayout()
        Me.pnl状態.SuspendLayout()
        Me.grp睡眠休養.SuspendLayout()
        Me.grp精神状態.SuspendLayout()
        Me.grp皮膚の状態.SuspendLayout()
        Me.grp排泄.SuspendLayout()
        Me.grp食事水分.SuspendLayout()
        Me.TabPage記録１.SuspendLayout()
        Me.pnl医療処置.SuspendLayout()
        Me.grp人体.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpフェイス.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageケア.SuspendLayout()
        Me.pnl緩和ケア.SuspendLayout()
        Me.grp緩和ケア.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.TrackBarペインスケール, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage記録２.SuspendLayout()
        Me.pnl療養指導.SuspendLayout()
        Me.grp問題点.SuspendLayout()
        Me.grp問題点_その他.SuspendLayout()
        Me.grp服薬状況.SuspendLayout()
        Me.grp睡眠状況.SuspendLayout()
        Me.grp食事状況.SuspendLayout()
        Me.grp介護者.SuspendLayout()
        Me.TabPageその他.SuspendLayout()
        Me.pnl連絡次回.SuspendLayout()
        Me.grp次回訪問予定.SuspendLayout()
        Me.grpケアマネへの連絡.SuspendLayout()
        Me.grp主治医への連絡.SuspendLayout()
        Me.SuspendLayout()
        '
        '訪問看護
        '
        Me.訪問看護.Controls.Add(Me.TabPage日程)
        Me.訪問看護.Controls.Add(Me.TabPage実施項目)
        Me.訪問看護.Controls.Add(Me.TabPageバイタル)
        Me.訪問看護.Controls.Add(Me.TabPage観察)
        Me.訪問看護.Controls.Add(Me.TabPage記録１)
        Me.訪問看護.Controls.Add(Me.TabPageケア)
        Me.訪問看護.Controls.Add(Me.TabPage記録２)
        Me.訪問看護.Controls.Add(Me.TabPageその他)
        Me.訪問看護.Dock = System.Windows.Forms.DockStyle.Fill
        Me.訪問看護.Location = New System.Drawing.Point(0, 0)
        Me.訪問看護.Multiline = True
        Me.訪問看護.Name = "訪問看護"
        Me.訪問看護.SelectedIndex = 0
        Me.訪問看護.Size = New System.Drawing.Size(498, 578)
        Me.訪問看護.TabIndex = 0
        '
        'TabPage日程
        '
        Me.TabPage日程.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage日程.Controls.Add(Me.grp訪問者)
        Me.TabPage日程.Controls.Add(Me.grp施設名)
        Me.TabPage日程.Controls.Add(Me.grp加算)
        Me.TabPage日程.Controls.Add(Me.grp作成日)
        Me.TabPage日程.Controls.Add(Me.grp作成者)
        Me.TabPage日程.Controls.Add(Me.grp保険区分)
        Me.TabPage日程.Controls.Add(Me.grp訪問日時)
        Me.TabPage日程.Location = New System.Drawing.Point(4, 22)
        Me.TabPage日程.Name = "TabPage日程"
        Me.TabPage日程.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage日程.Size = New System.Drawing.Size(490, 552)
        Me.TabPage日程.TabIndex = 6
        Me.TabPage日程.Text = "訪問日等"
        '
        'grp訪問者
        '
        Me.grp訪問者.Controls.Add(Me.cmb訪問者)
        Me.grp訪問者.Location = New System.Drawing.Point(6, 116)
        Me.grp訪問者.Name = "grp訪問者"
        Me.grp訪問者.Size = New System.Drawing.Size(156, 44)
        Me.grp訪問者.TabIndex = 3
        Me.grp訪問者.TabStop = False
        Me.grp訪問者.Text = "訪問者"
        '
        'cmb訪問者
        '
        Me.cmb訪問者.BackColor = System.Drawing.Color.Honeydew
        Me.cmb訪問者.FormattingEnabled = True
        Me.cmb訪問者.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb訪問者.Location = New System.Drawing.Point(19, 18)
        Me.cmb訪問者.Name = "cmb訪問者"
        Me.cmb訪問者.Size = New System.Drawing.Size(121, 20)
        Me.cmb訪問者.TabIndex = 0
        Me.cmb訪問者.Tag = "訪問者,varchar,25"
        '
        'grp施設名
        '
        Me.grp施設名.Controls.Add(Me.hist精神_施設名)
        Me.grp施設名.Location = New System.Drawing.Point(6, 219)
        Me.grp施設名.Name = "grp施設名"
        Me.grp施設名.Size = New System.Drawing.Size(427, 48)
        Me.grp施設名.TabIndex = 5
        Me.grp施設名.TabStop = False
        Me.grp施設名.Text = "施設名"
        '
        'hist精神_施設名
        '
        Me.hist精神_施設名._MyMax漢字文字数 = 18
        Me.hist精神_施設名._Myかな漢字モード = True
        Me.hist精神_施設名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist精神_施設名._Myツールチップ = Nothing
        Me.hist精神_施設名._Myデータ取得または設定 = ""
        Me.hist精神_施設名._Myヒストリ項目名 = "施設名_精神訪問看護指示書"
        Me.hist精神_施設名.BackColor = System.Drawing.Color.White
        Me.hist精神_施設名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist精神_施設名.Location = New System.Drawing.Point(19, 17)
        Me.hist精神_施設名.Name = "hist精神_施設名"
        Me.hist精神_施設名.Size = New System.Drawing.Size(240, 20)
        Me.hist精神_施設名.TabIndex = 0
        Me.hist精神_施設名.Tag = "精神_施設名,varchar,36"
        '
        'grp加算
        '
        Me.grp加算.Controls.Add(Me.chk長時間訪問)
        Me.grp加算.Controls.Add(Me.chk緊急訪問)
        Me.grp加算.Location = New System.Drawing.Point(6, 166)
        Me.grp加算.Name = "grp加算"
        Me.grp加算.Size = New System.Drawing.Size(427, 47)
        Me.grp加算.TabIndex = 4
        Me.grp加算.TabStop = False
        Me.grp加算.Text = "加算"
        '
        'chk長時間訪問
        '
        Me.chk長時間訪問.AutoSize = True
        Me.chk長時間訪問.Location = New System.Drawing.Point(19, 21)
        Me.chk長時間訪問.Name = "chk長時間訪問"
        Me.chk長時間訪問.Size = New System.Drawing.Size(132, 16)
        Me.chk長時間訪問.TabIndex = 0
        Me.chk長時間訪問.Tag = "Is長時間訪問,varchar,8,2.あり"
        Me.chk長時間訪問.Text = "長時間訪問看護加算"
        Me.chk長時間訪問.UseVisualStyleBackColor = True
        '
        'chk緊急訪問
        '
        Me.chk緊急訪問.AutoSize = True
        Me.chk緊急訪問.Location = New System.Drawing.Point(161, 21)
        Me.chk緊急訪問.Name = "chk緊急訪問"
        Me.chk緊急訪問.Size = New System.Drawing.Size(120, 16)
        Me.chk緊急訪問.TabIndex = 1
        Me.chk緊急訪問.Tag = "Is緊急訪問,varchar,8,2.あり"
        Me.chk緊急訪問.Text = "緊急訪問看護加算"
        Me.chk緊急訪問.UseVisualStyleBackColor = True
        '
        'grp作成日
        '
        Me.grp作成日.Controls.Add(Me.Date作成日)
        Me.grp作成日.Location = New System.Drawing.Point(6, 6)
        Me.grp作成日.Name = "grp作成日"
        Me.grp作成日.Size = New System.Drawing.Size(156, 44)
        Me.grp作成日.TabIndex = 0
        Me.grp作成日.TabStop = False
        Me.grp作成日.Text = "作成日"
        '
        'Date作成日
        '
        Me.Date作成日._MyIsReadOnly = False
        Me.Date作成日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date作成日._MyIsボタン表示 = True
        Me.Date作成日._My日付 = New Date(CType(0, Long))
        Me.Date作成日.BackColor = System.Drawing.Color.White
        Me.Date作成日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date作成日.Location = New System.Drawing.Point(19, 19)
        Me.Date作成日.Name = "Date作成日"
        Me.Date作成日.Size = New System.Drawing.Size(125, 19)
        Me.Date作成日.TabIndex = 0
        Me.Date作成日.Tag = "作成日,datetime"
        '
        'grp作成者
        '
        Me.grp作成者.Controls.Add(Me.cmb作成者)
        Me.grp作成者.Location = New System.Drawing.Point(277, 6)
        Me.grp作成者.Name = "grp作成者"
        Me.grp作成者.Size = New System.Drawing.Size(156, 44)
        Me.grp作成者.TabIndex = 1
        Me.grp作成者.TabStop = False
        Me.grp作成者.Text = "作成者"
        '
        'cmb作成者
        '
        Me.cmb作成者.FormattingEnabled = True
        Me.cmb作成者.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.cmb作成者.Location = New System.Drawing.Point(19, 18)
        Me.cmb作成者.Name = "cmb作成者"
        Me.cmb作成者.Size = New System.Drawing.Size(121, 20)
        Me.cmb作成者.TabIndex = 0
        Me.cmb作成者.Tag = "作成者,varchar,25"
        '
        'grp保険区分
        '
        Me.grp保険区分.Controls.Add(Me.chk精神_記録書Ⅱ)
        Me.grp保険区分.Controls.Add(Me.rdo介護_記録書Ⅱ)
        Me.grp保険区分.Controls.Add(Me.rdo医療_記録書Ⅱ)
        Me.grp保険区分.Location = New System.Drawing.Point(6, 499)
        Me.grp保険区分.Name = "grp保険区分"
        Me.grp保険区分.Size = New System.Drawing.Size(427, 47)
        Me.grp保険区分.TabIndex = 6
        Me.grp保険区分.TabStop = False
        Me.grp保険区分.Text = "区分"
        Me.grp保険区分.Visible = False
        '
        'chk精神_記録書Ⅱ
        '
        Me.chk精神_記録書Ⅱ.AutoSize = True
        Me.chk精神_記録書Ⅱ.Location = New System.Drawing.Point(289, 18)
        Me.chk精神_記録書Ⅱ.Name = "chk精神_記録書Ⅱ"
        Me.chk精神_記録書Ⅱ.Size = New System.Drawing.Size(104, 16)
        Me.chk精神_記録書Ⅱ.TabIndex = 2
        Me.chk精神_記録書Ⅱ.Tag = "Is精神,varchar,8,2.あり"
        Me.chk精神_記録書Ⅱ.Text = "精神(療養費Ⅱ)"
        Me.chk精神_記録書Ⅱ.UseVisualStyleBackColor = True
        '
        'rdo介護_記録書Ⅱ
        '
        Me.rdo介護_記録書Ⅱ.AutoSize = True
        Me.rdo介護_記録書Ⅱ.Location = New System.Drawing.Point(29, 19)
        Me.rdo介護_記録書Ⅱ.Name = "rdo介護_記録書Ⅱ"
        Me.rdo介護_記録書Ⅱ.Size = New System.Drawing.Size(71, 16)
        Me.rdo介護_記録書Ⅱ.TabIndex = 0
        Me.rdo介護_記録書Ⅱ.TabStop = True
        Me.rdo介護_記録書Ⅱ.Tag = "保険区分,varchar,16,介護"
        Me.rdo介護_記録書Ⅱ.Text = "介護保険"
        Me.rdo介護_記録書Ⅱ.UseVisualStyleBackColor = True
        '
        'rdo医療_記録書Ⅱ
        '
        Me.rdo医療_記録書Ⅱ.AutoSize = True
        Me.rdo医療_記録書Ⅱ.Location = New System.Drawing.Point(159, 18)
        Me.rdo医療_記録書Ⅱ.Name = "rdo医療_記録書Ⅱ"
        Me.rdo医療_記録書Ⅱ.Size = New System.Drawing.Size(71, 16)
        Me.rdo医療_記録書Ⅱ.TabIndex = 1
        Me.rdo医療_記録書Ⅱ.TabStop = True
        Me.rdo医療_記録書Ⅱ.Tag = "保険区分,varchar,16,医療"
        Me.rdo医療_記録書Ⅱ.Text = "医療保険"
        Me.rdo医療_記録書Ⅱ.UseVisualStyleBackColor = True
        '
        'grp訪問日時
        '
        Me.grp訪問日時.Controls.Add(Me.Label21)
        Me.grp訪問日時.Controls.Add(Me.Time訪問日時_終了)
        Me.grp訪問日時.Controls.Add(Me.Time訪問日時_開始)
        Me.grp訪問日時.Controls.Add(Me.Date訪問日)
        Me.grp訪問日時.Location = New System.Drawing.Point(6, 56)
        Me.grp訪問日時.Name = "grp訪問日時"
        Me.grp訪問日時.Size = New System.Drawing.Size(427, 54)
        Me.grp訪問日時.TabIndex = 2
        Me.grp訪問日時.TabStop = False
        Me.grp訪問日時.Text = "訪問日時"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(207, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 397
        Me.Label21.Text = "～"
        '
        'Time訪問日時_終了
        '
        Me.Time訪問日時_終了.BackColor = System.Drawing.Color.Honeydew
        Me.Time訪問日時_終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Time訪問日時_終了.Location = New System.Drawing.Point(230, 18)
        Me.Time訪問日時_終了.Name = "Time訪問日時_終了"
        Me.Time訪問日時_終了.Size = New System.Drawing.Size(38, 19)
        Me.Time訪問日時_終了.TabIndex = 2
        Me.Time訪問日時_終了.Tag = ""
        '
        'Time訪問日時_開始
        '
        Me.Time訪問日時_開始.BackColor = System.Drawing.Color.Honeydew
        Me.Time訪問日時_開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Time訪問日時_開始.Location = New System.Drawing.Point(161, 18)
        Me.Time訪問日時_開始.Name = "Time訪問日時_開始"
        Me.Time訪問日時_開始.Size = New System.Drawing.Size(38, 19)
        Me.Time訪問日時_開始.TabIndex = 1
        Me.Time訪問日時_開始.Tag = ""
        '
        'Date訪問日
        '
        Me.Date訪問日._MyIsReadOnly = False
        Me.Date訪問日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.Date訪問日._MyIsボタン表示 = True
        Me.Date訪問日._My日付 = New Date(CType(0, Long))
        Me.Date訪問日.BackColor = System.Drawing.Color.Honeydew
        Me.Date訪問日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Date訪問日.Location = New System.Drawing.Point(19, 18)
        Me.Date訪問日.Name = "Date訪問日"
        Me.Date訪問日.Size = New System.Drawing.Size(126, 19)
        Me.Date訪問日.TabIndex = 0
        Me.Date訪問日.Tag = "訪問日時,datetime"
        '
        'TabPage実施項目
        '
        Me.TabPage実施項目.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage実施項目.Controls.Add(Me.pnl実施内容)
        Me.TabPage実施項目.Location = New System.Drawing.Point(4, 22)
        Me.TabPage実施項目.Name = "TabPage実施項目"
        Me.TabPage実施項目.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage実施項目.Size = New System.Drawing.Size(490, 552)
        Me.TabPage実施項目.TabIndex = 0
        Me.TabPage実施項目.Text = "実施内容"
        '
        'pnl実施内容
        '
        Me.pnl実施内容._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl実施内容.AutoScroll = True
        Me.pnl実施内容.Controls.Add(Me.grp看護リハの内容)
        Me.pnl実施内容.Controls.Add(Me.chk実施項目その他４)
        Me.pnl実施内容.Controls.Add(Me.chk実施項目その他２)
        Me.pnl実施内容.Controls.Add(Me.chk実施項目その他３)
        Me.pnl実施内容.Controls.Add(Me.chk実施項目その他１)
        Me.pnl実施内容.Controls.Add(Me.hist実施項目_その他４)
        Me.pnl実施内容.Controls.Add(Me.hist実施項目_その他２)
        Me.pnl実施内容.Controls.Add(Me.hist実施項目_その他３)
        Me.pnl実施内容.Controls.Add(Me.hist実施項目_その他１)
        Me.pnl実施内容.Controls.Add(Me.Panel3)
        Me.pnl実施内容.Controls.Add(Me.chk服薬介助管理)
        Me.pnl実施内容.Controls.Add(Me.chk留置カテーテル管理)
        Me.pnl実施内容.Controls.Add(Me.chkHOT管理)
        Me.pnl実施内容.Controls.Add(Me.chk軟膏塗布)
        Me.pnl実施内容.Controls.Add(Me.chkBSチェック)
        Me.pnl実施内容.Controls.Add(Me.chk創褥瘡処置)
        Me.pnl実施内容.Controls.Add(Me.chk点滴注射)
        Me.pnl実施内容.Controls.Add(Me.chkIVHポート)
        Me.pnl実施内容.Controls.Add(Me.chk胃瘻部管理)
        Me.pnl実施内容.Controls.Add(Me.chk湿布貼用)
        Me.pnl実施内容.Controls.Add(Me.chk気切部処置)
        Me.pnl実施内容.Controls.Add(Me.chk会話相談助言)
        Me.pnl実施内容.Controls.Add(Me.chk介護指導)
        Me.pnl実施内容.Controls.Add(Me.chk呼吸リハビリ)
        Me.pnl実施内容.Controls.Add(Me.chkリハビリ)
        Me.pnl実施内容.Controls.Add(Me.chk呼吸器管理)
        Me.pnl実施内容.Controls.Add(Me.chk疼痛管理)
        Me.pnl実施内容.Controls.Add(Me.chkターミナルケア)
        Me.pnl実施内容.Controls.Add(Me.chk吸引)
        Me.pnl実施内容.Controls.Add(Me.chkバイタルサイン)
        Me.pnl実施内容.Controls.Add(Me.chk清拭)
        Me.pnl実施内容.Controls.Add(Me.chk入浴介助)
        Me.pnl実施内容.Controls.Add(Me.Panel2)
        Me.pnl実施内容.Controls.Add(Me.chk足浴手浴)
        Me.pnl実施内容.Controls.Add(Me.chk陰部臀部洗浄)
        Me.pnl実施内容.Controls.Add(Me.chk爪切り髭剃り)
        Me.pnl実施内容.Controls.Add(Me.chk洗髪散髪)
        Me.pnl実施内容.Controls.Add(Me.chk口腔ケア)
        Me.pnl実施内容.Controls.Add(Me.chk寝衣寝具交換)
        Me.pnl実施内容.Controls.Add(Me.chk睡眠指導)
        Me.pnl実施内容.Controls.Add(Me.chk環境整備)
        Me.pnl実施内容.Controls.Add(Me.chk栄養指導)
        Me.pnl実施内容.Controls.Add(Me.chk排尿排便介助)
        Me.pnl実施内容.Controls.Add(Me.chk水分補給)
        Me.pnl実施内容.Controls.Add(Me.chk食事介助)
        Me.pnl実施内容.Controls.Add(Me.chk導尿膀胱洗浄)
        Me.pnl実施内容.Controls.Add(Me.chkストーマ管理)
        Me.pnl実施内容.Controls.Add(Me.chkSPO2)
        Me.pnl実施内容.Controls.Add(Me.chk浣腸摘便)
        Me.pnl実施内容.Controls.Add(Me.chk膀胱瘻腎臓瘻)
        Me.pnl実施内容.Controls.Add(Me.chk座薬注入)
        Me.pnl実施内容.Location = New System.Drawing.Point(3, 3)
        Me.pnl実施内容.Name = "pnl実施内容"
        Me.pnl実施内容.Size = New System.Drawing.Size(485, 435)
        Me.pnl実施内容.TabIndex = 0
        '
        'grp看護リハの内容
        '
        Me.grp看護リハの内容.Controls.Add(Me.Ttxt実施内容_看護リハの内容)
        Me.grp看護リハの内容.Location = New System.Drawing.Point(5, 454)
        Me.grp看護リハの内容.Name = "grp看護リハの内容"
        Me.grp看護リハの内容.Size = New System.Drawing.Size(455, 80)
        Me.grp看護リハの内容.TabIndex = 50
        Me.grp看護リハの内容.TabStop = False
        Me.grp看護リハの内容.Text = "看護・リハビリテーションの内容"
        '
        'Ttxt実施内容_看護リハの内容
        '
        Me.Ttxt実施内容_看護リハの内容._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt実施内容_看護リハの内容._hasMaxHeight = False
        Me.Ttxt実施内容_看護リハの内容._MyText = ""
        Me.Ttxt実施内容_看護リハの内容._ReadOnly = False
        Me.Ttxt実施内容_看護リハの内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt実施内容_看護リハの内容.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt実施内容_看護リハの内容.MaxLength = 1000
        Me.Ttxt実施内容_看護リハの内容.Name = "Ttxt実施内容_看護リハの内容"
        Me.Ttxt実施内容_看護リハの内容.Size = New System.Drawing.Size(439, 48)
        Me.Ttxt実施内容_看護リハの内容.TabIndex = 0
        Me.Ttxt実施内容_看護リハの内容.Tag = "看護_リハビリテーション内容,varchar,2000"
        Me.Ttxt実施内容_看護リハの内容.入力行数 = 2
        Me.Ttxt実施内容_看護リハの内容.行数 = 3
        '
        'chk実施項目その他４
        '
        Me.chk実施項目その他４.AutoSize = True
        Me.chk実施項目その他４.Location = New System.Drawing.Point(226, 425)
        Me.chk実施項目その他４.Name = "chk実施項目その他４"
        Me.chk実施項目その他４.Size = New System.Drawing.Size(55, 16)
        Me.chk実施項目その他４.TabIndex = 48
        Me.chk実施項目その他４.Tag = "実施項目_その他４,varchar,8,2.あり"
        Me.chk実施項目その他４.Text = "その他"
        Me.chk実施項目その他４.UseVisualStyleBackColor = True
        '
        'chk実施項目その他２
        '
        Me.chk実施項目その他２.AutoSize = True
        Me.chk実施項目その他２.Location = New System.Drawing.Point(226, 398)
        Me.chk実施項目その他２.Name = "chk実施項目その他２"
        Me.chk実施項目その他２.Size = New System.Drawing.Size(55, 16)
        Me.chk実施項目その他２.TabIndex = 44
        Me.chk実施項目その他２.Tag = "実施項目_その他２,varchar,8,2.あり"
        Me.chk実施項目その他２.Text = "その他"
        Me.chk実施項目その他２.UseVisualStyleBackColor = True
        '
        'chk実施項目その他３
        '
        Me.chk実施項目その他３.AutoSize = True
        Me.chk実施項目その他３.Location = New System.Drawing.Point(5, 425)
        Me.chk実施項目その他３.Name = "chk実施項目その他３"
        Me.chk実施項目その他３.Size = New System.Drawing.Size(55, 16)
        Me.chk実施項目その他３.TabIndex = 46
        Me.chk実施項目その他３.Tag = "実施項目_その他３,varchar,8,2.あり"
        Me.chk実施項目その他３.Text = "その他"
        Me.chk実施項目その他３.UseVisualStyleBackColor = True
        '
        'chk実施項目その他１
        '
        Me.chk実施項目その他１.AutoSize = True
        Me.chk実施項目その他１.Location = New System.Drawing.Point(5, 398)
        Me.chk実施項目その他１.Name = "chk実施項目その他１"
        Me.chk実施項目その他１.Size = New System.Drawing.Size(55, 16)
        Me.chk実施項目その他１.TabIndex = 42
        Me.chk実施項目その他１.Tag = "実施項目_その他１,varchar,8,2.あり"
        Me.chk実施項目その他１.Text = "その他"
        Me.chk実施項目その他１.UseVisualStyleBackColor = True
        '
        'hist実施項目_その他４
        '
        Me.hist実施項目_その他４._MyMax漢字文字数 = 9
        Me.hist実施項目_その他４._Myかな漢字モード = True
        Me.hist実施項目_その他４._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist実施項目_その他４._Myツールチップ = Nothing
        Me.hist実施項目_その他４._Myデータ取得または設定 = ""
        Me.hist実施項目_その他４._Myヒストリ項目名 = "訪問看護記録書Ⅱ_実施記録その他項目"
        Me.hist実施項目_その他４.BackColor = System.Drawing.Color.White
        Me.hist実施項目_その他４.Location = New System.Drawing.Point(287, 421)
        Me.hist実施項目_その他４.Name = "hist実施項目_その他４"
        Me.hist実施項目_その他４.Size = New System.Drawing.Size(150, 20)
        Me.hist実施項目_その他４.TabIndex = 49
        Me.hist実施項目_その他４.Tag = "実施項目_その他４_テキスト,varchar,18"
        '
        'hist実施項目_その他２
        '
        Me.hist実施項目_その他２._MyMax漢字文字数 = 9
        Me.hist実施項目_その他２._Myかな漢字モード = True
        Me.hist実施項目_その他２._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist実施項目_その他２._Myツールチップ = Nothing
        Me.hist実施項目_その他２._Myデータ取得または設定 = ""
        Me.hist実施項目_その他２._Myヒストリ項目名 = "訪問看護記録書Ⅱ_実施記録その他項目"
        Me.hist実施項目_その他２.BackColor = System.Drawing.Color.White
        Me.hist実施項目_その他２.Location = New System.Drawing.Point(287, 396)
        Me.hist実施項目_その他２.Name = "hist実施項目_その他２"
        Me.hist実施項目_その他２.Size = New System.Drawing.Size(150, 20)
        Me.hist実施項目_その他２.TabIndex = 45
        Me.hist実施項目_その他２.Tag = "実施項目_その他２_テキスト,varchar,18"
        '
        'hist実施項目_その他３
        '
        Me.hist実施項目_その他３._MyMax漢字文字数 = 9
        Me.hist実施項目_その他３._Myかな漢字モード = True
        Me.hist実施項目_その他３._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist実施項目_その他３._Myツールチップ = Nothing
        Me.hist実施項目_その他３._Myデータ取得または設定 = ""
        Me.hist実施項目_その他３._Myヒストリ項目名 = "訪問看護記録書Ⅱ_実施記録その他項目"
        Me.hist実施項目_その他３.BackColor = System.Drawing.Color.White
        Me.hist実施項目_その他３.Location = New System.Drawing.Point(65, 421)
        Me.hist実施項目_その他３.Name = "hist実施項目_その他３"
        Me.hist実施項目_その他３.Size = New System.Drawing.Size(150, 20)
        Me.hist実施項目_その他３.TabIndex = 47
        Me.hist実施項目_その他３.Tag = "実施項目_その他３_テキスト,varchar,18"
        '
        'hist実施項目_その他１
        '
        Me.hist実施項目_その他１._MyMax漢字文字数 = 9
        Me.hist実施項目_その他１._Myかな漢字モード = True
        Me.hist実施項目_その他１._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist実施項目_その他１._Myツールチップ = Nothing
        Me.hist実施項目_その他１._Myデータ取得または設定 = ""
        Me.hist実施項目_その他１._Myヒストリ項目名 = "訪問看護記録書Ⅱ_実施記録その他項目"
        Me.hist実施項目_その他１.BackColor = System.Drawing.Color.White
        Me.hist実施項目_その他１.Location = New System.Drawing.Point(65, 396)
        Me.hist実施項目_その他１.Name = "hist実施項目_その他１"
        Me.hist実施項目_その他１.Size = New System.Drawing.Size(150, 20)
        Me.hist実施項目_その他１.TabIndex = 43
        Me.hist実施項目_その他１.Tag = "実施項目_その他１_テキスト,varchar,18"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.rdo気管_吸引)
        Me.Panel3.Controls.Add(Me.rdo口腔_吸引)
        Me.Panel3.Location = New System.Drawing.Point(216, 245)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(117, 25)
        Me.Panel3.TabIndex = 33
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(103, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "）"
        '
        'rdo気管_吸引
        '
        Me.rdo気管_吸引.AutoSize = True
        Me.rdo気管_吸引.Location = New System.Drawing.Point(54, 4)
        Me.rdo気管_吸引.Name = "rdo気管_吸引"
        Me.rdo気管_吸引.Size = New System.Drawing.Size(47, 16)
        Me.rdo気管_吸引.TabIndex = 1
        Me.rdo気管_吸引.TabStop = True
        Me.rdo気管_吸引.Tag = "実施項目_吸引_分類,varchar,8,気管"
        Me.rdo気管_吸引.Text = "気管"
        Me.rdo気管_吸引.UseVisualStyleBackColor = True
        '
        'rdo口腔_吸引
        '
        Me.rdo口腔_吸引.AutoSize = True
        Me.rdo口腔_吸引.Location = New System.Drawing.Point(4, 4)
        Me.rdo口腔_吸引.Name = "rdo口腔_吸引"
        Me.rdo口腔_吸引.Size = New System.Drawing.Size(47, 16)
        Me.rdo口腔_吸引.TabIndex = 0
        Me.rdo口腔_吸引.TabStop = True
        Me.rdo口腔_吸引.Tag = "実施項目_吸引_分類,varchar,8,口腔"
        Me.rdo口腔_吸引.Text = "口腔"
        Me.rdo口腔_吸引.UseVisualStyleBackColor = True
        '
        'chk服薬介助管理
        '
        Me.chk服薬介助管理.AutoSize = True
        Me.chk服薬介助管理.Location = New System.Drawing.Point(5, 276)
        Me.chk服薬介助管理.Name = "chk服薬介助管理"
        Me.chk服薬介助管理.Size = New System.Drawing.Size(102, 16)
        Me.chk服薬介助管理.TabIndex = 35
        Me.chk服薬介助管理.Tag = "実施項目_服薬介助・管理,varchar,8,2.あり"
        Me.chk服薬介助管理.Text = "服薬介助・管理"
        Me.chk服薬介助管理.UseVisualStyleBackColor = True
        '
        'chk留置カテーテル管理
        '
        Me.chk留置カテーテル管理.AutoSize = True
        Me.chk留置カテーテル管理.Location = New System.Drawing.Point(335, 188)
        Me.chk留置カテーテル管理.Name = "chk留置カテーテル管理"
        Me.chk留置カテーテル管理.Size = New System.Drawing.Size(119, 16)
        Me.chk留置カテーテル管理.TabIndex = 24
        Me.chk留置カテーテル管理.Tag = "実施項目_留置カテーテル管理,varchar,8,2.あり"
        Me.chk留置カテーテル管理.Text = "留置カテーテル管理"
        Me.chk留置カテーテル管理.UseVisualStyleBackColor = True
        '
        'chkHOT管理
        '
        Me.chkHOT管理.AutoSize = True
        Me.chkHOT管理.Location = New System.Drawing.Point(335, 209)
        Me.chkHOT管理.Name = "chkHOT管理"
        Me.chkHOT管理.Size = New System.Drawing.Size(71, 16)
        Me.chkHOT管理.TabIndex = 27
        Me.chkHOT管理.Tag = "実施項目_HOT管理,varchar,8,2.あり"
        Me.chkHOT管理.Text = "HOT管理"
        Me.chkHOT管理.UseVisualStyleBackColor = True
        '
        'chk軟膏塗布
        '
        Me.chk軟膏塗布.AutoSize = True
        Me.chk軟膏塗布.Location = New System.Drawing.Point(5, 209)
        Me.chk軟膏塗布.Name = "chk軟膏塗布"
        Me.chk軟膏塗布.Size = New System.Drawing.Size(72, 16)
        Me.chk軟膏塗布.TabIndex = 25
        Me.chk軟膏塗布.Tag = "実施項目_軟膏塗布,varchar,8,2.あり"
        Me.chk軟膏塗布.Text = "軟膏塗布"
        Me.chk軟膏塗布.UseVisualStyleBackColor = True
        '
        'chkBSチェック
        '
        Me.chkBSチェック.AutoSize = True
        Me.chkBSチェック.Location = New System.Drawing.Point(335, 230)
        Me.chkBSチェック.Name = "chkBSチェック"
        Me.chkBSチェック.Size = New System.Drawing.Size(70, 16)
        Me.chkBSチェック.TabIndex = 30
        Me.chkBSチェック.Tag = "実施項目_BSチェック,varchar,8,2.あり"
        Me.chkBSチェック.Text = "BSチェック"
        Me.chkBSチェック.UseVisualStyleBackColor = True
        '
        'chk創褥瘡処置
        '
        Me.chk創褥瘡処置.AutoSize = True
        Me.chk創褥瘡処置.Location = New System.Drawing.Point(5, 251)
        Me.chk創褥瘡処置.Name = "chk創褥瘡処置"
        Me.chk創褥瘡処置.Size = New System.Drawing.Size(90, 16)
        Me.chk創褥瘡処置.TabIndex = 31
        Me.chk創褥瘡処置.Tag = "実施項目_創・褥瘡処置,varchar,8,2.あり"
        Me.chk創褥瘡処置.Text = "創・褥瘡処置"
        Me.chk創褥瘡処置.UseVisualStyleBackColor = True
        '
        'chk点滴注射
        '
        Me.chk点滴注射.AutoSize = True
        Me.chk点滴注射.Location = New System.Drawing.Point(162, 188)
        Me.chk点滴注射.Name = "chk点滴注射"
        Me.chk点滴注射.Size = New System.Drawing.Size(78, 16)
        Me.chk点滴注射.TabIndex = 23
        Me.chk点滴注射.Tag = "実施項目_点滴・注射,varchar,8,2.あり"
        Me.chk点滴注射.Text = "点滴・注射"
        Me.chk点滴注射.UseVisualStyleBackColor = True
        '
        'chkIVHポート
        '
        Me.chkIVHポート.AutoSize = True
        Me.chkIVHポート.Location = New System.Drawing.Point(162, 209)
        Me.chkIVHポート.Name = "chkIVHポート"
        Me.chkIVHポート.Size = New System.Drawing.Size(71, 16)
        Me.chkIVHポート.TabIndex = 26
        Me.chkIVHポート.Tag = "実施項目_IVHポート,varchar,8,2.あり"
        Me.chkIVHポート.Text = "IVHポート"
        Me.chkIVHポート.UseVisualStyleBackColor = True
        '
        'chk胃瘻部管理
        '
        Me.chk胃瘻部管理.AutoSize = True
        Me.chk胃瘻部管理.Location = New System.Drawing.Point(162, 230)
        Me.chk胃瘻部管理.Name = "chk胃瘻部管理"
        Me.chk胃瘻部管理.Size = New System.Drawing.Size(84, 16)
        Me.chk胃瘻部管理.TabIndex = 29
        Me.chk胃瘻部管理.Tag = "実施項目_胃瘻部管理,varchar,8,2.あり"
        Me.chk胃瘻部管理.Text = "胃瘻部管理"
        Me.chk胃瘻部管理.UseVisualStyleBackColor = True
        '
        'chk湿布貼用
        '
        Me.chk湿布貼用.AutoSize = True
        Me.chk湿布貼用.Location = New System.Drawing.Point(5, 188)
        Me.chk湿布貼用.Name = "chk湿布貼用"
        Me.chk湿布貼用.Size = New System.Drawing.Size(72, 16)
        Me.chk湿布貼用.TabIndex = 22
        Me.chk湿布貼用.Tag = "実施項目_湿布貼用,varchar,8,2.あり"
        Me.chk湿布貼用.Text = "湿布貼用"
        Me.chk湿布貼用.UseVisualStyleBackColor = True
        '
        'chk気切部処置
        '
        Me.chk気切部処置.AutoSize = True
        Me.chk気切部処置.Location = New System.Drawing.Point(5, 230)
        Me.chk気切部処置.Name = "chk気切部処置"
        Me.chk気切部処置.Size = New System.Drawing.Size(84, 16)
        Me.chk気切部処置.TabIndex = 28
        Me.chk気切部処置.Tag = "実施項目_気切部処置,varchar,8,2.あり"
        Me.chk気切部処置.Text = "気切部処置"
        Me.chk気切部処置.UseVisualStyleBackColor = True
        '
        'chk会話相談助言
        '
        Me.chk会話相談助言.AutoSize = True
        Me.chk会話相談助言.Location = New System.Drawing.Point(162, 351)
        Me.chk会話相談助言.Name = "chk会話相談助言"
        Me.chk会話相談助言.Size = New System.Drawing.Size(108, 16)
        Me.chk会話相談助言.TabIndex = 40
        Me.chk会話相談助言.Tag = "実施項目_会話・相談・助言,varchar,8,2.あり"
        Me.chk会話相談助言.Text = "会話・相談・助言"
        Me.chk会話相談助言.UseVisualStyleBackColor = True
        '
        'chk介護指導
        '
        Me.chk介護指導.AutoSize = True
        Me.chk介護指導.Location = New System.Drawing.Point(5, 351)
        Me.chk介護指導.Name = "chk介護指導"
        Me.chk介護指導.Size = New System.Drawing.Size(72, 16)
        Me.chk介護指導.TabIndex = 39
        Me.chk介護指導.Tag = "実施項目_介護指導,varchar,8,2.あり"
        Me.chk介護指導.Text = "介護指導"
        Me.chk介護指導.UseVisualStyleBackColor = True
        '
        'chk呼吸リハビリ
        '
        Me.chk呼吸リハビリ.AutoSize = True
        Me.chk呼吸リハビリ.Location = New System.Drawing.Point(162, 326)
        Me.chk呼吸リハビリ.Name = "chk呼吸リハビリ"
        Me.chk呼吸リハビリ.Size = New System.Drawing.Size(80, 16)
        Me.chk呼吸リハビリ.TabIndex = 38
        Me.chk呼吸リハビリ.Tag = "実施項目_呼吸リハビリ,varchar,8,2.あり"
        Me.chk呼吸リハビリ.Text = "呼吸リハビリ"
        Me.chk呼吸リハビリ.UseVisualStyleBackColor = True
        '
        'chkリハビリ
        '
        Me.chkリハビリ.AutoSize = True
        Me.chkリハビリ.Location = New System.Drawing.Point(5, 326)
        Me.chkリハビリ.Name = "chkリハビリ"
        Me.chkリハビリ.Size = New System.Drawing.Size(56, 16)
        Me.chkリハビリ.TabIndex = 37
        Me.chkリハビリ.Tag = "実施項目_リハビリ,varchar,8,2.あり"
        Me.chkリハビリ.Text = "リハビリ"
        Me.chkリハビリ.UseVisualStyleBackColor = True
        '
        'chk呼吸器管理
        '
        Me.chk呼吸器管理.AutoSize = True
        Me.chk呼吸器管理.Location = New System.Drawing.Point(335, 251)
        Me.chk呼吸器管理.Name = "chk呼吸器管理"
        Me.chk呼吸器管理.Size = New System.Drawing.Size(84, 16)
        Me.chk呼吸器管理.TabIndex = 34
        Me.chk呼吸器管理.Tag = "実施項目_呼吸器管理,varchar,8,2.あり"
        Me.chk呼吸器管理.Text = "呼吸器管理"
        Me.chk呼吸器管理.UseVisualStyleBackColor = True
        '
        'chk疼痛管理
        '
        Me.chk疼痛管理.AutoSize = True
        Me.chk疼痛管理.Location = New System.Drawing.Point(5, 301)
        Me.chk疼痛管理.Name = "chk疼痛管理"
        Me.chk疼痛管理.Size = New System.Drawing.Size(72, 16)
        Me.chk疼痛管理.TabIndex = 36
        Me.chk疼痛管理.Tag = "実施項目_疼痛管理,varchar,8,2.あり"
        Me.chk疼痛管理.Text = "疼痛管理"
        Me.chk疼痛管理.UseVisualStyleBackColor = True
        '
        'chkターミナルケア
        '
        Me.chkターミナルケア.AutoSize = True
        Me.chkターミナルケア.Location = New System.Drawing.Point(5, 376)
        Me.chkターミナルケア.Name = "chkターミナルケア"
        Me.chkターミナルケア.Size = New System.Drawing.Size(87, 16)
        Me.chkターミナルケア.TabIndex = 41
        Me.chkターミナルケア.Tag = "実施項目_ターミナルケア,varchar,8,2.あり"
        Me.chkターミナルケア.Text = "ターミナルケア"
        Me.chkターミナルケア.UseVisualStyleBackColor = True
        '
        'chk吸引
        '
        Me.chk吸引.AutoSize = True
        Me.chk吸引.Location = New System.Drawing.Point(162, 251)
        Me.chk吸引.Name = "chk吸引"
        Me.chk吸引.Size = New System.Drawing.Size(54, 16)
        Me.chk吸引.TabIndex = 32
        Me.chk吸引.Tag = "実施項目_吸引,varchar,8,2.あり"
        Me.chk吸引.Text = "吸引（"
        Me.chk吸引.UseVisualStyleBackColor = True
        '
        'chkバイタルサイン
        '
        Me.chkバイタルサイン.AutoSize = True
        Me.chkバイタルサイン.Location = New System.Drawing.Point(5, 3)
        Me.chkバイタルサイン.Name = "chkバイタルサイン"
        Me.chkバイタルサイン.Size = New System.Drawing.Size(89, 16)
        Me.chkバイタルサイン.TabIndex = 0
        Me.chkバイタルサイン.Tag = "実施項目_バイタルサイン,varchar,8,2.あり"
        Me.chkバイタルサイン.Text = "バイタルサイン"
        Me.chkバイタルサイン.UseVisualStyleBackColor = True
        '
        'chk清拭
        '
        Me.chk清拭.AutoSize = True
        Me.chk清拭.Location = New System.Drawing.Point(162, 53)
        Me.chk清拭.Name = "chk清拭"
        Me.chk清拭.Size = New System.Drawing.Size(54, 16)
        Me.chk清拭.TabIndex = 6
        Me.chk清拭.Tag = "実施項目_清拭,varchar,8,2.あり"
        Me.chk清拭.Text = "清拭（"
        Me.chk清拭.UseVisualStyleBackColor = True
        '
        'chk入浴介助
        '
        Me.chk入浴介助.AutoSize = True
        Me.chk入浴介助.Location = New System.Drawing.Point(5, 53)
        Me.chk入浴介助.Name = "chk入浴介助"
        Me.chk入浴介助.Size = New System.Drawing.Size(72, 16)
        Me.chk入浴介助.TabIndex = 5
        Me.chk入浴介助.Tag = "実施項目_入浴介助,varchar,8,2.あり"
        Me.chk入浴介助.Text = "入浴介助"
        Me.chk入浴介助.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.rdo全身_清拭)
        Me.Panel2.Controls.Add(Me.rdo部分_清拭)
        Me.Panel2.Location = New System.Drawing.Point(219, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(117, 23)
        Me.Panel2.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(101, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "）"
        '
        'rdo全身_清拭
        '
        Me.rdo全身_清拭.AutoSize = True
        Me.rdo全身_清拭.Location = New System.Drawing.Point(4, 4)
        Me.rdo全身_清拭.Name = "rdo全身_清拭"
        Me.rdo全身_清拭.Size = New System.Drawing.Size(47, 16)
        Me.rdo全身_清拭.TabIndex = 0
        Me.rdo全身_清拭.TabStop = True
        Me.rdo全身_清拭.Tag = "実施項目_清拭_分類,varchar,8,全身"
        Me.rdo全身_清拭.Text = "全身"
        Me.rdo全身_清拭.UseVisualStyleBackColor = True
        '
        'rdo部分_清拭
        '
        Me.rdo部分_清拭.AutoSize = True
        Me.rdo部分_清拭.Location = New System.Drawing.Point(53, 4)
        Me.rdo部分_清拭.Name = "rdo部分_清拭"
        Me.rdo部分_清拭.Size = New System.Drawing.Size(47, 16)
        Me.rdo部分_清拭.TabIndex = 1
        Me.rdo部分_清拭.TabStop = True
        Me.rdo部分_清拭.Tag = "実施項目_清拭_分類,varchar,8,部分"
        Me.rdo部分_清拭.Text = "部分"
        Me.rdo部分_清拭.UseVisualStyleBackColor = True
        '
        'chk足浴手浴
        '
        Me.chk足浴手浴.AutoSize = True
        Me.chk足浴手浴.Location = New System.Drawing.Point(5, 74)
        Me.chk足浴手浴.Name = "chk足浴手浴"
        Me.chk足浴手浴.Size = New System.Drawing.Size(78, 16)
        Me.chk足浴手浴.TabIndex = 8
        Me.chk足浴手浴.Tag = "実施項目_足浴・手浴,varchar,8,2.あり"
        Me.chk足浴手浴.Text = "足浴・手浴"
        Me.chk足浴手浴.UseVisualStyleBackColor = True
        '
        'chk陰部臀部洗浄
        '
        Me.chk陰部臀部洗浄.AutoSize = True
        Me.chk陰部臀部洗浄.Location = New System.Drawing.Point(162, 74)
        Me.chk陰部臀部洗浄.Name = "chk陰部臀部洗浄"
        Me.chk陰部臀部洗浄.Size = New System.Drawing.Size(102, 16)
        Me.chk陰部臀部洗浄.TabIndex = 9
        Me.chk陰部臀部洗浄.Tag = "実施項目_陰部・臀部洗浄,varchar,8,2.あり"
        Me.chk陰部臀部洗浄.Text = "陰部・臀部洗浄"
        Me.chk陰部臀部洗浄.UseVisualStyleBackColor = True
        '
        'chk爪切り髭剃り
        '
        Me.chk爪切り髭剃り.AutoSize = True
        Me.chk爪切り髭剃り.Location = New System.Drawing.Point(5, 145)
        Me.chk爪切り髭剃り.Name = "chk爪切り髭剃り"
        Me.chk爪切り髭剃り.Size = New System.Drawing.Size(94, 16)
        Me.chk爪切り髭剃り.TabIndex = 16
        Me.chk爪切り髭剃り.Tag = "実施項目_爪切り・髭剃り,varchar,8,2.あり"
        Me.chk爪切り髭剃り.Text = "爪切り・髭剃り"
        Me.chk爪切り髭剃り.UseVisualStyleBackColor = True
        '
        'chk洗髪散髪
        '
        Me.chk洗髪散髪.AutoSize = True
        Me.chk洗髪散髪.Location = New System.Drawing.Point(5, 166)
        Me.chk洗髪散髪.Name = "chk洗髪散髪"
        Me.chk洗髪散髪.Size = New System.Drawing.Size(78, 16)
        Me.chk洗髪散髪.TabIndex = 19
        Me.chk洗髪散髪.Tag = "実施項目_洗髪・散髪,varchar,8,2.あり"
        Me.chk洗髪散髪.Text = "洗髪・散髪"
        Me.chk洗髪散髪.UseVisualStyleBackColor = True
        '
        'chk口腔ケア
        '
        Me.chk口腔ケア.AutoSize = True
        Me.chk口腔ケア.Location = New System.Drawing.Point(162, 145)
        Me.chk口腔ケア.Name = "chk口腔ケア"
        Me.chk口腔ケア.Size = New System.Drawing.Size(66, 16)
        Me.chk口腔ケア.TabIndex = 17
        Me.chk口腔ケア.Tag = "実施項目_口腔ケア,varchar,8,2.あり"
        Me.chk口腔ケア.Text = "口腔ケア"
        Me.chk口腔ケア.UseVisualStyleBackColor = True
        '
        'chk寝衣寝具交換
        '
        Me.chk寝衣寝具交換.AutoSize = True
        Me.chk寝衣寝具交換.Location = New System.Drawing.Point(162, 166)
        Me.chk寝衣寝具交換.Name = "chk寝衣寝具交換"
        Me.chk寝衣寝具交換.Size = New System.Drawing.Size(102, 16)
        Me.chk寝衣寝具交換.TabIndex = 20
        Me.chk寝衣寝具交換.Tag = "実施項目_寝衣・寝具交換,varchar,8,2.あり"
        Me.chk寝衣寝具交換.Text = "寝衣・寝具交換"
        Me.chk寝衣寝具交換.UseVisualStyleBackColor = True
        '
        'chk睡眠指導
        '
        Me.chk睡眠指導.AutoSize = True
        Me.chk睡眠指導.Location = New System.Drawing.Point(335, 145)
        Me.chk睡眠指導.Name = "chk睡眠指導"
        Me.chk睡眠指導.Size = New System.Drawing.Size(92, 16)
        Me.chk睡眠指導.TabIndex = 18
        Me.chk睡眠指導.Tag = "実施項目_睡眠指導,varchar,8,2.あり"
        Me.chk睡眠指導.Text = "睡眠への指導"
        Me.chk睡眠指導.UseVisualStyleBackColor = True
        '
        'chk環境整備
        '
        Me.chk環境整備.AutoSize = True
        Me.chk環境整備.Location = New System.Drawing.Point(335, 166)
        Me.chk環境整備.Name = "chk環境整備"
        Me.chk環境整備.Size = New System.Drawing.Size(72, 16)
        Me.chk環境整備.TabIndex = 21
        Me.chk環境整備.Tag = "実施項目_環境整備,varchar,8,2.あり"
        Me.chk環境整備.Text = "環境整備"
        Me.chk環境整備.UseVisualStyleBackColor = True
        '
        'chk栄養指導
        '
        Me.chk栄養指導.AutoSize = True
        Me.chk栄養指導.Location = New System.Drawing.Point(335, 28)
        Me.chk栄養指導.Name = "chk栄養指導"
        Me.chk栄養指導.Size = New System.Drawing.Size(72, 16)
        Me.chk栄養指導.TabIndex = 4
        Me.chk栄養指導.Tag = "実施項目_栄養指導,varchar,8,2.あり"
        Me.chk栄養指導.Text = "栄養指導"
        Me.chk栄養指導.UseVisualStyleBackColor = True
        '
        'chk排尿排便介助
        '
        Me.chk排尿排便介助.AutoSize = True
        Me.chk排尿排便介助.Location = New System.Drawing.Point(5, 99)
        Me.chk排尿排便介助.Name = "chk排尿排便介助"
        Me.chk排尿排便介助.Size = New System.Drawing.Size(102, 16)
        Me.chk排尿排便介助.TabIndex = 10
        Me.chk排尿排便介助.Tag = "実施項目_排尿・排便介助,varchar,8,2.あり"
        Me.chk排尿排便介助.Text = "排尿・排便介助"
        Me.chk排尿排便介助.UseVisualStyleBackColor = True
        '
        'chk水分補給
        '
        Me.chk水分補給.AutoSize = True
        Me.chk水分補給.Location = New System.Drawing.Point(5, 28)
        Me.chk水分補給.Name = "chk水分補給"
        Me.chk水分補給.Size = New System.Drawing.Size(72, 16)
        Me.chk水分補給.TabIndex = 2
        Me.chk水分補給.Tag = "実施項目_水分補給,varchar,8,2.あり"
        Me.chk水分補給.Text = "水分補給"
        Me.chk水分補給.UseVisualStyleBackColor = True
        '
        'chk食事介助
        '
        Me.chk食事介助.AutoSize = True
        Me.chk食事介助.Location = New System.Drawing.Point(162, 28)
        Me.chk食事介助.Name = "chk食事介助"
        Me.chk食事介助.Size = New System.Drawing.Size(72, 16)
        Me.chk食事介助.TabIndex = 3
        Me.chk食事介助.Tag = "実施項目_食事介助,varchar,8,2.あり"
        Me.chk食事介助.Text = "食事介助"
        Me.chk食事介助.UseVisualStyleBackColor = True
        '
        'chk導尿膀胱洗浄
        '
        Me.chk導尿膀胱洗浄.AutoSize = True
        Me.chk導尿膀胱洗浄.Location = New System.Drawing.Point(162, 120)
        Me.chk導尿膀胱洗浄.Name = "chk導尿膀胱洗浄"
        Me.chk導尿膀胱洗浄.Size = New System.Drawing.Size(102, 16)
        Me.chk導尿膀胱洗浄.TabIndex = 14
        Me.chk導尿膀胱洗浄.Tag = "実施項目_導尿・膀胱洗浄,varchar,8,2.あり"
        Me.chk導尿膀胱洗浄.Text = "導尿・膀胱洗浄"
        Me.chk導尿膀胱洗浄.UseVisualStyleBackColor = True
        '
        'chkストーマ管理
        '
        Me.chkストーマ管理.AutoSize = True
        Me.chkストーマ管理.Location = New System.Drawing.Point(335, 99)
        Me.chkストーマ管理.Name = "chkストーマ管理"
        Me.chkストーマ管理.Size = New System.Drawing.Size(84, 16)
        Me.chkストーマ管理.TabIndex = 12
        Me.chkストーマ管理.Tag = "実施項目_ストーマ管理,varchar,8,2.あり"
        Me.chkストーマ管理.Text = "ストーマ管理"
        Me.chkストーマ管理.UseVisualStyleBackColor = True
        '
        'chkSPO2
        '
        Me.chkSPO2.AutoSize = True
        Me.chkSPO2.Location = New System.Drawing.Point(162, 3)
        Me.chkSPO2.Name = "chkSPO2"
        Me.chkSPO2.Size = New System.Drawing.Size(76, 16)
        Me.chkSPO2.TabIndex = 1
        Me.chkSPO2.Tag = "実施項目_SPO2,varchar,8,2.あり"
        Me.chkSPO2.Text = "SPO2測定"
        Me.chkSPO2.UseVisualStyleBackColor = True
        '
        'chk浣腸摘便
        '
        Me.chk浣腸摘便.AutoSize = True
        Me.chk浣腸摘便.Location = New System.Drawing.Point(5, 120)
        Me.chk浣腸摘便.Name = "chk浣腸摘便"
        Me.chk浣腸摘便.Size = New System.Drawing.Size(78, 16)
        Me.chk浣腸摘便.TabIndex = 13
        Me.chk浣腸摘便.Tag = "実施項目_浣腸・摘便,varchar,8,2.あり"
        Me.chk浣腸摘便.Text = "浣腸・摘便"
        Me.chk浣腸摘便.UseVisualStyleBackColor = True
        '
        'chk膀胱瘻腎臓瘻
        '
        Me.chk膀胱瘻腎臓瘻.AutoSize = True
        Me.chk膀胱瘻腎臓瘻.Location = New System.Drawing.Point(335, 120)
        Me.chk膀胱瘻腎臓瘻.Name = "chk膀胱瘻腎臓瘻"
        Me.chk膀胱瘻腎臓瘻.Size = New System.Drawing.Size(102, 16)
        Me.chk膀胱瘻腎臓瘻.TabIndex = 15
        Me.chk膀胱瘻腎臓瘻.Tag = "実施項目_膀胱瘻・腎臓瘻,varchar,8,2.あり"
        Me.chk膀胱瘻腎臓瘻.Text = "膀胱瘻・腎臓瘻"
        Me.chk膀胱瘻腎臓瘻.UseVisualStyleBackColor = True
        '
        'chk座薬注入
        '
        Me.chk座薬注入.AutoSize = True
        Me.chk座薬注入.Location = New System.Drawing.Point(162, 99)
        Me.chk座薬注入.Name = "chk座薬注入"
        Me.chk座薬注入.Size = New System.Drawing.Size(72, 16)
        Me.chk座薬注入.TabIndex = 11
        Me.chk座薬注入.Tag = "実施項目_座薬注入,varchar,8,2.あり"
        Me.chk座薬注入.Text = "座薬注入"
        Me.chk座薬注入.UseVisualStyleBackColor = True
        '
        'TabPageバイタル
        '
        Me.TabPageバイタル.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageバイタル.Controls.Add(Me.pnlバイタル)
        Me.TabPageバイタル.Location = New System.Drawing.Point(4, 22)
        Me.TabPageバイタル.Name = "TabPageバイタル"
        Me.TabPageバイタル.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageバイタル.Size = New System.Drawing.Size(490, 552)
        Me.TabPageバイタル.TabIndex = 1
        Me.TabPageバイタル.Text = "バイタル"
        '
        'pnlバイタル
        '
        Me.pnlバイタル._IsマウスクリックによるAutoScroll不可 = True
        Me.pnlバイタル.AutoScroll = True
        Me.pnlバイタル.Controls.Add(Me.grpバイタル)
        Me.pnlバイタル.Location = New System.Drawing.Point(3, 3)
        Me.pnlバイタル.Name = "pnlバイタル"
        Me.pnlバイタル.Size = New System.Drawing.Size(485, 435)
        Me.pnlバイタル.TabIndex = 2
        '
        'grpバイタル
        '
        Me.grpバイタル.Controls.Add(Me.cmb体重_小数点第一位)
        Me.grpバイタル.Controls.Add(Me.Ttxtコメント_バイタル)
        Me.grpバイタル.Controls.Add(Me.Label18)
        Me.grpバイタル.Controls.Add(Me.cmb体重)
        Me.grpバイタル.Controls.Add(Me.Label2)
        Me.grpバイタル.Controls.Add(Me.Label17)
        Me.grpバイタル.Controls.Add(Me.Label15)
        Me.grpバイタル.Controls.Add(Me.Label3)
        Me.grpバイタル.Controls.Add(Me.cmb酸素)
        Me.grpバイタル.Controls.Add(Me.cmb体温)
        Me.grpバイタル.Controls.Add(Me.cmb血圧_低)
        Me.grpバイタル.Controls.Add(Me.cmb血圧_高)
        Me.grpバイタル.Controls.Add(Me.cmb呼吸)
        Me.grpバイタル.Controls.Add(Me.cmb脈拍)
        Me.grpバイタル.Controls.Add(Me.Label14)
        Me.grpバイタル.Controls.Add(Me.Label13)
        Me.grpバイタル.Controls.Add(Me.Label12)
        Me.grpバイタル.Controls.Add(Me.Label11)
        Me.grpバイタル.Controls.Add(Me.Label10)
        Me.grpバイタル.Controls.Add(Me.Label9)
        Me.grpバイタル.Controls.Add(Me.Label8)
        Me.grpバイタル.Controls.Add(Me.Label7)
        Me.grpバイタル.Controls.Add(Me.Label6)
        Me.grpバイタル.Controls.Add(Me.Label5)
        Me.grpバイタル.Controls.Add(Me.Label4)
        Me.grpバイタル.Controls.Add(Me.Label1)
        Me.grpバイタル.Location = New System.Drawing.Point(1, 1)
        Me.grpバイタル.Name = "grpバイタル"
        Me.grpバイタル.Size = New System.Drawing.Size(461, 300)
        Me.grpバイタル.TabIndex = 0
        Me.grpバイタル.TabStop = False
        Me.grpバイタル.Text = "バイタル情報"
        '
        'cmb体重_小数点第一位
        '
        Me.cmb体重_小数点第一位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重_小数点第一位.FormattingEnabled = True
        Me.cmb体重_小数点第一位.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重_小数点第一位.Location = New System.Drawing.Point(170, 176)
        Me.cmb体重_小数点第一位.MaxLength = 1
        Me.cmb体重_小数点第一位.Name = "cmb体重_小数点第一位"
        Me.cmb体重_小数点第一位.Size = New System.Drawing.Size(34, 23)
        Me.cmb体重_小数点第一位.TabIndex = 13
        '
        'Ttxtコメント_バイタル
        '
        Me.Ttxtコメント_バイタル._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxtコメント_バイタル._hasMaxHeight = False
        Me.Ttxtコメント_バイタル._MyText = ""
        Me.Ttxtコメント_バイタル._ReadOnly = False
        Me.Ttxtコメント_バイタル.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxtコメント_バイタル.Location = New System.Drawing.Point(98, 212)
        Me.Ttxtコメント_バイタル.MaxLength = 400
        Me.Ttxtコメント_バイタル.Name = "Ttxtコメント_バイタル"
        Me.Ttxtコメント_バイタル.Size = New System.Drawing.Size(339, 48)
        Me.Ttxtコメント_バイタル.TabIndex = 15
        Me.Ttxtコメント_バイタル.入力行数 = 2
        Me.Ttxtコメント_バイタル.行数 = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(157, 187)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "．"
        '
        'cmb体重
        '
        Me.cmb体重.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体重.FormattingEnabled = True
        Me.cmb体重.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体重.Location = New System.Drawing.Point(98, 176)
        Me.cmb体重.MaxLength = 3
        Me.cmb体重.Name = "cmb体重"
        Me.cmb体重.Size = New System.Drawing.Size(53, 23)
        Me.cmb体重.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Kg"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(40, 182)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 12)
        Me.Label17.TabIndex = 374
        Me.Label17.Text = "体重："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(187, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 12)
        Me.Label15.TabIndex = 368
        Me.Label15.Text = "回/分"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(187, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 367
        Me.Label3.Text = "回/分"
        '
        'cmb酸素
        '
        Me.cmb酸素.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb酸素.FormattingEnabled = True
        Me.cmb酸素.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb酸素.Location = New System.Drawing.Point(98, 146)
        Me.cmb酸素.MaxLength = 3
        Me.cmb酸素.Name = "cmb酸素"
        Me.cmb酸素.Size = New System.Drawing.Size(70, 23)
        Me.cmb酸素.TabIndex = 10
        '
        'cmb体温
        '
        Me.cmb体温.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体温.FormattingEnabled = True
        Me.cmb体温.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb体温.Location = New System.Drawing.Point(98, 116)
        Me.cmb体温.MaxLength = 4
        Me.cmb体温.Name = "cmb体温"
        Me.cmb体温.Size = New System.Drawing.Size(70, 23)
        Me.cmb体温.TabIndex = 9
        '
        'cmb血圧_低
        '
        Me.cmb血圧_低.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_低.FormattingEnabled = True
        Me.cmb血圧_低.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb血圧_低.Location = New System.Drawing.Point(279, 86)
        Me.cmb血圧_低.MaxLength = 3
        Me.cmb血圧_低.Name = "cmb血圧_低"
        Me.cmb血圧_低.Size = New System.Drawing.Size(70, 23)
        Me.cmb血圧_低.TabIndex = 7
        '
        'cmb血圧_高
        '
        Me.cmb血圧_高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_高.FormattingEnabled = True
        Me.cmb血圧_高.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb血圧_高.Location = New System.Drawing.Point(125, 86)
        Me.cmb血圧_高.MaxLength = 3
        Me.cmb血圧_高.Name = "cmb血圧_高"
        Me.cmb血圧_高.Size = New System.Drawing.Size(70, 23)
        Me.cmb血圧_高.TabIndex = 4
        '
        'cmb呼吸
        '
        Me.cmb呼吸.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb呼吸.FormattingEnabled = True
        Me.cmb呼吸.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb呼吸.Location = New System.Drawing.Point(98, 56)
        Me.cmb呼吸.MaxLength = 3
        Me.cmb呼吸.Name = "cmb呼吸"
        Me.cmb呼吸.Size = New System.Drawing.Size(70, 23)
        Me.cmb呼吸.TabIndex = 1
        '
        'cmb脈拍
        '
        Me.cmb脈拍.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb脈拍.FormattingEnabled = True
        Me.cmb脈拍.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb脈拍.Location = New System.Drawing.Point(98, 26)
        Me.cmb脈拍.MaxLength = 3
        Me.cmb脈拍.Name = "cmb脈拍"
        Me.cmb脈拍.Size = New System.Drawing.Size(70, 23)
        Me.cmb脈拍.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(187, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 366
        Me.Label14.Text = "％"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(201, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 12)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "mmHg"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(355, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 12)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "mmHg"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(187, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 363
        Me.Label11.Text = "℃"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(250, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "低："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(96, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "高："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(40, 212)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 12)
        Me.Label8.TabIndex = 359
        Me.Label8.Text = "メモ："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(40, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "SPO2："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(40, 122)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "体温："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "血圧："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(40, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "呼吸："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(40, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "脈拍："
        '
        'TabPage観察
        '
        Me.TabPage観察.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage観察.Controls.Add(Me.pnl状態)
        Me.TabPage観察.Location = New System.Drawing.Point(4, 22)
        Me.TabPage観察.Name = "TabPage観察"
        Me.TabPage観察.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage観察.Size = New System.Drawing.Size(490, 552)
        Me.TabPage観察.TabIndex = 2
        Me.TabPage観察.Text = " 状態 "
        '
        'pnl状態
        '
        Me.pnl状態._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl状態.AutoScroll = True
        Me.pnl状態.Controls.Add(Me.grp睡眠休養)
        Me.pnl状態.Controls.Add(Me.grp精神状態)
        Me.pnl状態.Controls.Add(Me.grp皮膚の状態)
        Me.pnl状態.Controls.Add(Me.grp排泄)
        Me.pnl状態.Controls.Add(Me.grp食事水分)
        Me.pnl状態.Location = New System.Drawing.Point(3, 3)
        Me.pnl状態.Name = "pnl状態"
        Me.pnl状態.Size = New System.Drawing.Size(485, 435)
        Me.pnl状態.TabIndex = 14
        '
        'grp睡眠休養
        '
        Me.grp睡眠休養.Controls.Add(Me.Ttxt観察事項_睡眠休養)
        Me.grp睡眠休養.Location = New System.Drawing.Point(3, 349)
        Me.grp睡眠休養.Name = "grp睡眠休養"
        Me.grp睡眠休養.Size = New System.Drawing.Size(455, 80)
        Me.grp睡眠休養.TabIndex = 4
        Me.grp睡眠休養.TabStop = False
        Me.grp睡眠休養.Text = "睡眠・休養"
        '
        'Ttxt観察事項_睡眠休養
        '
        Me.Ttxt観察事項_睡眠休養._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt観察事項_睡眠休養._hasMaxHeight = False
        Me.Ttxt観察事項_睡眠休養._MyText = ""
        Me.Ttxt観察事項_睡眠休養._ReadOnly = False
        Me.Ttxt観察事項_睡眠休養.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt観察事項_睡眠休養.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt観察事項_睡眠休養.MaxLength = 1000
        Me.Ttxt観察事項_睡眠休養.Name = "Ttxt観察事項_睡眠休養"
        Me.Ttxt観察事項_睡眠休養.Size = New System.Drawing.Size(439, 48)
        Me.Ttxt観察事項_睡眠休養.TabIndex = 0
        Me.Ttxt観察事項_睡眠休養.Tag = "観察事項_睡眠休養,varchar,2000"
        Me.Ttxt観察事項_睡眠休養.入力行数 = 2
        Me.Ttxt観察事項_睡眠休養.行数 = 3
        '
        'grp精神状態
        '
        Me.grp精神状態.Controls.Add(Me.Ttxt観察事項_精神状態)
        Me.grp精神状態.Location = New System.Drawing.Point(3, 263)
        Me.grp精神状態.Name = "grp精神状態"
        Me.grp精神状態.Size = New System.Drawing.Size(455, 80)
        Me.grp精神状態.TabIndex = 3
        Me.grp精神状態.TabStop = False
        Me.grp精神状態.Text = "精神状態"
        '
        'Ttxt観察事項_精神状態
        '
        Me.Ttxt観察事項_精神状態._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt観察事項_精神状態._hasMaxHeight = False
        Me.Ttxt観察事項_精神状態._MyText = ""
        Me.Ttxt観察事項_精神状態._ReadOnly = False
        Me.Ttxt観察事項_精神状態.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt観察事項_精神状態.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt観察事項_精神状態.MaxLength = 1000
        Me.Ttxt観察事項_精神状態.Name = "Ttxt観察事項_精神状態"
        Me.Ttxt観察事項_精神状態.Size = New System.Drawing.Size(439, 48)
        Me.Ttxt観察事項_精神状態.TabIndex = 0
        Me.Ttxt観察事項_精神状態.Tag = "観察事項_精神状態,varchar,2000"
        Me.Ttxt観察事項_精神状態.入力行数 = 2
        Me.Ttxt観察事項_精神状態.行数 = 3
        '
        'grp皮膚の状態
        '
        Me.grp皮膚の状態.Controls.Add(Me.Ttxt観察事項_皮膚の状態)
        Me.grp皮膚の状態.Location = New System.Drawing.Point(3, 177)
        Me.grp皮膚の状態.Name = "grp皮膚の状態"
        Me.grp皮膚の状態.Size = New System.Drawing.Size(455, 80)
        Me.grp皮膚の状態.TabIndex = 2
        Me.grp皮膚の状態.TabStop = False
        Me.grp皮膚の状態.Text = "皮膚の状態"
        '
        'Ttxt観察事項_皮膚の状態
        '
        Me.Ttxt観察事項_皮膚の状態._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt観察事項_皮膚の状態._hasMaxHeight = False
        Me.Ttxt観察事項_皮膚の状態._MyText = ""
        Me.Ttxt観察事項_皮膚の状態._ReadOnly = False
        Me.Ttxt観察事項_皮膚の状態.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt観察事項_皮膚の状態.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt観察事項_皮膚の状態.MaxLength = 1000
        Me.Ttxt観察事項_皮膚の状態.Name = "Ttxt観察事項_皮膚の状態"
        Me.Ttxt観察事項_皮膚の状態.Size = New System.Drawing.Size(439, 48)
        Me.Ttxt観察事項_皮膚の状態.TabIndex = 0
        Me.Ttxt観察事項_皮膚の状態.Tag = "観察事項_皮膚の状態,varchar,2000"
        Me.Ttxt観察事項_皮膚の状態.入力行数 = 2
        Me.Ttxt観察事項_皮膚の状態.行数 = 3
        '
        'grp排泄
        '
        Me.grp排泄.Controls.Add(Me.Ttxt観察事項_排泄)
        Me.grp排泄.Location = New System.Drawing.Point(3, 91)
        Me.grp排泄.Name = "grp排泄"
        Me.grp排泄.Size = New System.Drawing.Size(455, 80)
        Me.grp排泄.TabIndex = 1
        Me.grp排泄.TabStop = False
        Me.grp排泄.Text = "排泄"
        '
        'Ttxt観察事項_排泄
        '
        Me.Ttxt観察事項_排泄._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt観察事項_排泄._hasMaxHeight = False
        Me.Ttxt観察事項_排泄._MyText = ""
        Me.Ttxt観察事項_排泄._ReadOnly = False
        Me.Ttxt観察事項_排泄.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt観察事項_排泄.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt観察事項_排泄.MaxLength = 1000
        Me.Ttxt観察事項_排泄.Name = "Ttxt観察事項_排泄"
        Me.Ttxt観察事項_排泄.Size = New System.Drawing.Size(439, 48)
        Me.Ttxt観察事項_排泄.TabIndex = 0
        Me.Ttxt観察事項_排泄.Tag = "観察事項_排泄,varchar,2000"
        Me.Ttxt観察事項_排泄.入力行数 = 2
        Me.Ttxt観察事項_排泄.行数 = 3
        '
        'grp食事水分
        '
        Me.grp食事水分.Controls.Add(Me.Ttxt観察事項_食事水分)
        Me.grp食事水分.Location = New System.Drawing.Point(3, 5)
        Me.grp食事水分.Name = "grp食事水分"
        Me.grp食事水分.Size = New System.Drawing.Size(455, 80)
        Me.grp食事水分.TabIndex = 0
        Me.grp食事水分.TabStop = False
        Me.grp食事水分.Text = "食事・水分"
        '
        'Ttxt観察事項_食事水分
        '
        Me.Ttxt観察事項_食事水分._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt観察事項_食事水分._hasMaxHeight = False
        Me.Ttxt観察事項_食事水分._MyText = ""
        Me.Ttxt観察事項_食事水分._ReadOnly = False
        Me.Ttxt観察事項_食事水分.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt観察事項_食事水分.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt観察事項_食事水分.MaxLength = 1000
        Me.Ttxt観察事項_食事水分.Name = "Ttxt観察事項_食事水分"
        Me.Ttxt観察事項_食事水分.Size = New System.Drawing.Size(439, 48)
        Me.Ttxt観察事項_食事水分.TabIndex = 0
        Me.Ttxt観察事項_食事水分.Tag = "観察事項_食事水分,varchar,2000"
        Me.Ttxt観察事項_食事水分.入力行数 = 2
        Me.Ttxt観察事項_食事水分.行数 = 3
        '
        'TabPage記録１
        '
        Me.TabPage記録１.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage記録１.Controls.Add(Me.pnl医療処置)
        Me.TabPage記録１.Location = New System.Drawing.Point(4, 22)
        Me.TabPage記録１.Name = "TabPage記録１"
        Me.TabPage記録１.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage記録１.Size = New System.Drawing.Size(490, 552)
        Me.TabPage記録１.TabIndex = 4
        Me.TabPage記録１.Text = "医療処置"
        '
        'pnl医療処置
        '
        Me.pnl医療処置._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl医療処置.AutoScroll = True
        Me.pnl医療処置.Controls.Add(Me.grp人体)
        Me.pnl医療処置.Controls.Add(Me.grpフェイス)
        Me.pnl医療処置.Location = New System.Drawing.Point(3, 3)
        Me.pnl医療処置.Name = "pnl医療処置"
        Me.pnl医療処置.Size = New System.Drawing.Size(485, 435)
        Me.pnl医療処置.TabIndex = 8
        '
        'grp人体
        '
        Me.grp人体.Controls.Add(Me.Ttxtフィジカル_人体図部分_処置内容)
        Me.grp人体.Controls.Add(Me.Label22)
        Me.grp人体.Controls.Add(Me.PictureBox1)
        Me.grp人体.Location = New System.Drawing.Point(3, 169)
        Me.grp人体.Name = "grp人体"
        Me.grp人体.Size = New System.Drawing.Size(464, 154)
        Me.grp人体.TabIndex = 8
        Me.grp人体.TabStop = False
        Me.grp人体.Text = "麻痺・浮腫・褥瘡・創　等"
        '
        'Ttxtフィジカル_人体図部分_処置内容
        '
        Me.Ttxtフィジカル_人体図部分_処置内容._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxtフィジカル_人体図部分_処置内容._hasMaxHeight = False
        Me.Ttxtフィジカル_人体図部分_処置内容._MyText = ""
        Me.Ttxtフィジカル_人体図部分_処置内容._ReadOnly = False
        Me.Ttxtフィジカル_人体図部分_処置内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxtフィジカル_人体図部分_処置内容.Location = New System.Drawing.Point(130, 31)
        Me.Ttxtフィジカル_人体図部分_処置内容.MaxLength = 1000
        Me.Ttxtフィジカル_人体図部分_処置内容.Name = "Ttxtフィジカル_人体図部分_処置内容"
        Me.Ttxtフィジカル_人体図部分_処置内容.Size = New System.Drawing.Size(326, 108)
        Me.Ttxtフィジカル_人体図部分_処置内容.TabIndex = 0
        Me.Ttxtフィジカル_人体図部分_処置内容.Tag = "記録事項_人体図部分_処置内容,varchar,2000"
        Me.Ttxtフィジカル_人体図部分_処置内容.入力行数 = 2
        Me.Ttxtフィジカル_人体図部分_処置内容.行数 = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(130, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "処置内容"
        '
        'PictureBox1
        '
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Image = My.Resources.Resources.人体図
        Me.PictureBox1.Location = New System.Drawing.Point(10, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(114, 110)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'grpフェイス
        '
        Me.grpフェイス.Controls.Add(Me.PictureBox4)
        Me.grpフェイス.Controls.Add(Me.PictureBox9)
        Me.grpフェイス.Controls.Add(Me.PictureBox8)
        Me.grpフェイス.Controls.Add(Me.PictureBox7)
        Me.grpフェイス.Controls.Add(Me.PictureBox6)
        Me.grpフェイス.Controls.Add(Me.PictureBox5)
        Me.grpフェイス.Controls.Add(Me.PictureBox3)
        Me.grpフェイス.Controls.Add(Me.Label26)
        Me.grpフェイス.Controls.Add(Me.Label30)
        Me.grpフェイス.Controls.Add(Me.Label29)
        Me.grpフェイス.Controls.Add(Me.Label28)
        Me.grpフェイス.Controls.Add(Me.Label27)
        Me.grpフェイス.Controls.Add(Me.Label25)
        Me.grpフェイス.Controls.Add(Me.Panel1)
        Me.grpフェイス.Controls.Add(Me.PictureBox2)
        Me.grpフェイス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpフェイス.Location = New System.Drawing.Point(3, 3)
        Me.grpフェイス.Name = "grpフェイス"
        Me.grpフェイス.Size = New System.Drawing.Size(464, 148)
        Me.grpフェイス.TabIndex = 7
        Me.grpフェイス.TabStop = False
        Me.grpフェイス.Text = "フェイス判断　[Wong-Baker FACES Pain Rating Scale]"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PictureBox4.Location = New System.Drawing.Point(36, 13)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(1, 14)
        Me.PictureBox4.TabIndex = 16
        Me.PictureBox4.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PictureBox9.Location = New System.Drawing.Point(415, 13)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(1, 14)
        Me.PictureBox9.TabIndex = 15
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PictureBox8.Location = New System.Drawing.Point(338, 13)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(1, 14)
        Me.PictureBox8.TabIndex = 14
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PictureBox7.Location = New System.Drawing.Point(265, 13)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(1, 14)
        Me.PictureBox7.TabIndex = 13
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PictureBox6.Location = New System.Drawing.Point(190, 13)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(1, 14)
        Me.PictureBox6.TabIndex = 12
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PictureBox5.Location = New System.Drawing.Point(116, 13)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(1, 14)
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PictureBox3.Location = New System.Drawing.Point(36, 20)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(380, 1)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label26.Location = New System.Drawing.Point(147, 28)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 12)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "いくらか痛い"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label30.Location = New System.Drawing.Point(231, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 12)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "かなり痛い"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label29.Location = New System.Drawing.Point(371, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 12)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "この上なく痛い"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label28.Location = New System.Drawing.Point(303, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "ひどく痛い"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label27.Location = New System.Drawing.Point(85, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "少し痛い"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label25.Location = New System.Drawing.Point(13, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "痛くない"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdoフェイス3)
        Me.Panel1.Controls.Add(Me.rdoフェイス4)
        Me.Panel1.Controls.Add(Me.rdoフェイス5)
        Me.Panel1.Controls.Add(Me.rdoフェイス1)
        Me.Panel1.Controls.Add(Me.rdoフェイス2)
        Me.Panel1.Controls.Add(Me.rdoフェイス0)
        Me.Panel1.Location = New System.Drawing.Point(10, 116)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 25)
        Me.Panel1.TabIndex = 1
        '
        'rdoフェイス3
        '
        Me.rdoフェイス3.AutoSize = True
        Me.rdoフェイス3.Location = New System.Drawing.Point(251, 6)
        Me.rdoフェイス3.Name = "rdoフェイス3"
        Me.rdoフェイス3.Size = New System.Drawing.Size(14, 13)
        Me.rdoフェイス3.TabIndex = 3
        Me.rdoフェイス3.TabStop = True
        Me.rdoフェイス3.Tag = "記録事項_フェイス,varchar,16,フェイス3"
        Me.rdoフェイス3.UseVisualStyleBackColor = True
        '
        'rdoフェイス4
        '
        Me.rdoフェイス4.AutoSize = True
        Me.rdoフェイス4.Location = New System.Drawing.Point(325, 6)
        Me.rdoフェイス4.Name = "rdoフェイス4"
        Me.rdoフェイス4.Size = New System.Drawing.Size(14, 13)
        Me.rdoフェイス4.TabIndex = 4
        Me.rdoフェイス4.TabStop = True
        Me.rdoフェイス4.Tag = "記録事項_フェイス,varchar,16,フェイス4"
        Me.rdoフェイス4.UseVisualStyleBackColor = True
        '
        'rdoフェイス5
        '
        Me.rdoフェイス5.AutoSize = True
        Me.rdoフェイス5.Location = New System.Drawing.Point(400, 6)
        Me.rdoフェイス5.Name = "rdoフェイス5"
        Me.rdoフェイス5.Size = New System.Drawing.Size(14, 13)
        Me.rdoフェイス5.TabIndex = 5
        Me.rdoフェイス5.TabStop = True
        Me.rdoフェイス5.Tag = "記録事項_フェイス,varchar,16,フェイス5"
        Me.rdoフェイス5.UseVisualStyleBackColor = True
        '
        'rdoフェイス1
        '
        Me.rdoフェイス1.AutoSize = True
        Me.rdoフェイス1.Location = New System.Drawing.Point(101, 6)
        Me.rdoフェイス1.Name = "rdoフェイス1"
        Me.rdoフェイス1.Size = New System.Drawing.Size(14, 13)
        Me.rdoフェイス1.TabIndex = 1
        Me.rdoフェイス1.TabStop = True
        Me.rdoフェイス1.Tag = "記録事項_フェイス,varchar,16,フェイス1"
        Me.rdoフェイス1.UseVisualStyleBackColor = True
        '
        'rdoフェイス2
        '
        Me.rdoフェイス2.AutoSize = True
        Me.rdoフェイス2.Location = New System.Drawing.Point(176, 6)
        Me.rdoフェイス2.Name = "rdoフェイス2"
        Me.rdoフェイス2.Size = New System.Drawing.Size(14, 13)
        Me.rdoフェイス2.TabIndex = 2
        Me.rdoフェイス2.TabStop = True
        Me.rdoフェイス2.Tag = "記録事項_フェイス,varchar,16,フェイス2"
        Me.rdoフェイス2.UseVisualStyleBackColor = True
        '
        'rdoフェイス0
        '
        Me.rdoフェイス0.AutoSize = True
        Me.rdoフェイス0.Location = New System.Drawing.Point(26, 6)
        Me.rdoフェイス0.Name = "rdoフェイス0"
        Me.rdoフェイス0.Size = New System.Drawing.Size(14, 13)
        Me.rdoフェイス0.TabIndex = 0
        Me.rdoフェイス0.TabStop = True
        Me.rdoフェイス0.Tag = "記録事項_フェイス,varchar,16,フェイス0"
        Me.rdoフェイス0.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.WongBakerFaceScale_all
        Me.PictureBox2.Location = New System.Drawing.Point(10, 43)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(440, 70)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'TabPageケア
        '
        Me.TabPageケア.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageケア.Controls.Add(Me.pnl緩和ケア)
        Me.TabPageケア.Location = New System.Drawing.Point(4, 22)
        Me.TabPageケア.Name = "TabPageケア"
        Me.TabPageケア.Size = New System.Drawing.Size(490, 552)
        Me.TabPageケア.TabIndex = 8
        Me.TabPageケア.Text = "緩和ケア"
        '
        'pnl緩和ケア
        '
        Me.pnl緩和ケア._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl緩和ケア.AutoScroll = True
        Me.pnl緩和ケア.Controls.Add(Me.grp緩和ケア)
        Me.pnl緩和ケア.Location = New System.Drawing.Point(3, 3)
        Me.pnl緩和ケア.Name = "pnl緩和ケア"
        Me.pnl緩和ケア.Size = New System.Drawing.Size(485, 435)
        Me.pnl緩和ケア.TabIndex = 9
        '
        'grp緩和ケア
        '
        Me.grp緩和ケア.Controls.Add(Me.Ttxt緩和ケア_緩和ケア)
        Me.grp緩和ケア.Controls.Add(Me.GroupBox11)
        Me.grp緩和ケア.Location = New System.Drawing.Point(3, 3)
        Me.grp緩和ケア.Name = "grp緩和ケア"
        Me.grp緩和ケア.Size = New System.Drawing.Size(464, 141)
        Me.grp緩和ケア.TabIndex = 0
        Me.grp緩和ケア.TabStop = False
        Me.grp緩和ケア.Text = "緩和ケア・ターミナルケアの状況"
        '
        'Ttxt緩和ケア_緩和ケア
        '
        Me.Ttxt緩和ケア_緩和ケア._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt緩和ケア_緩和ケア._hasMaxHeight = False
        Me.Ttxt緩和ケア_緩和ケア._MyText = ""
        Me.Ttxt緩和ケア_緩和ケア._ReadOnly = False
        Me.Ttxt緩和ケア_緩和ケア.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt緩和ケア_緩和ケア.Location = New System.Drawing.Point(12, 79)
        Me.Ttxt緩和ケア_緩和ケア.MaxLength = 1000
        Me.Ttxt緩和ケア_緩和ケア.Name = "Ttxt緩和ケア_緩和ケア"
        Me.Ttxt緩和ケア_緩和ケア.Size = New System.Drawing.Size(439, 48)
        Me.Ttxt緩和ケア_緩和ケア.TabIndex = 1
        Me.Ttxt緩和ケア_緩和ケア.Tag = "記録事項_緩和ケア,varchar,2000"
        Me.Ttxt緩和ケア_緩和ケア.入力行数 = 2
        Me.Ttxt緩和ケア_緩和ケア.行数 = 3
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label24)
        Me.GroupBox11.Controls.Add(Me.TrackBarペインスケール)
        Me.GroupBox11.Controls.Add(Me.Label46)
        Me.GroupBox11.Controls.Add(Me.Label45)
        Me.GroupBox11.Controls.Add(Me.Label44)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Controls.Add(Me.Label42)
        Me.GroupBox11.Controls.Add(Me.Label41)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.Label38)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.Label36)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(450, 55)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "ペインスケール"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "対象外"
        '
        'TrackBarペインスケール
        '
        Me.TrackBarペインスケール.AutoSize = False
        Me.TrackBarペインスケール.LargeChange = 1
        Me.TrackBarペインスケール.Location = New System.Drawing.Point(17, 11)
        Me.TrackBarペインスケール.Maximum = 11
        Me.TrackBarペインスケール.Name = "TrackBarペインスケール"
        Me.TrackBarペインスケール.Size = New System.Drawing.Size(413, 21)
        Me.TrackBarペインスケール.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(93, 35)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(11, 12)
        Me.Label46.TabIndex = 11
        Me.Label46.Text = "1"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(165, 35)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(11, 12)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "3"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(343, 35)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(11, 12)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "8"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(271, 35)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(11, 12)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "6"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(200, 35)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(11, 12)
        Me.Label42.TabIndex = 7
        Me.Label42.Text = "4"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(129, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 12)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "2"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(378, 35)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(11, 12)
        Me.Label40.TabIndex = 5
        Me.Label40.Text = "9"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(307, 35)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(11, 12)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "7"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(236, 35)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "5"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(411, 35)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "10"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(58, 35)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(11, 12)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "0"
        '
        'TabPage記録２
        '
        Me.TabPage記録２.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPage記録２.Controls.Add(Me.pnl療養指導)
        Me.TabPage記録２.Location = New System.Drawing.Point(4, 22)
        Me.TabPage記録２.Name = "TabPage記録２"
        Me.TabPage記録２.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage記録２.Size = New System.Drawing.Size(490, 552)
        Me.TabPage記録２.TabIndex = 5
        Me.TabPage記録２.Text = "療養指導"
        '
        'pnl療養指導
        '
        Me.pnl療養指導._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl療養指導.AutoScroll = True
        Me.pnl療養指導.Controls.Add(Me.grp問題点)
        Me.pnl療養指導.Controls.Add(Me.grp介護者)
        Me.pnl療養指導.Location = New System.Drawing.Point(3, 3)
        Me.pnl療養指導.Name = "pnl療養指導"
        Me.pnl療養指導.Size = New System.Drawing.Size(485, 435)
        Me.pnl療養指導.TabIndex = 6
        '
        'grp問題点
        '
        Me.grp問題点.Controls.Add(Me.grp問題点_その他)
        Me.grp問題点.Controls.Add(Me.grp服薬状況)
        Me.grp問題点.Controls.Add(Me.grp睡眠状況)
        Me.grp問題点.Controls.Add(Me.grp食事状況)
        Me.grp問題点.Location = New System.Drawing.Point(3, 5)
        Me.grp問題点.Name = "grp問題点"
        Me.grp問題点.Size = New System.Drawing.Size(464, 371)
        Me.grp問題点.TabIndex = 0
        Me.grp問題点.TabStop = False
        Me.grp問題点.Text = "問題点及びニード"
        '
        'grp問題点_その他
        '
        Me.grp問題点_その他.Controls.Add(Me.Ttxt状況記録_問題点_その他)
        Me.grp問題点_その他.Location = New System.Drawing.Point(8, 277)
        Me.grp問題点_その他.Name = "grp問題点_その他"
        Me.grp問題点_その他.Size = New System.Drawing.Size(450, 78)
        Me.grp問題点_その他.TabIndex = 3
        Me.grp問題点_その他.TabStop = False
        Me.grp問題点_その他.Text = "その他"
        '
        'Ttxt状況記録_問題点_その他
        '
        Me.Ttxt状況記録_問題点_その他._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt状況記録_問題点_その他._hasMaxHeight = False
        Me.Ttxt状況記録_問題点_その他._MyText = ""
        Me.Ttxt状況記録_問題点_その他._ReadOnly = False
        Me.Ttxt状況記録_問題点_その他.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt状況記録_問題点_その他.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt状況記録_問題点_その他.MaxLength = 400
        Me.Ttxt状況記録_問題点_その他.Name = "Ttxt状況記録_問題点_その他"
        Me.Ttxt状況記録_問題点_その他.Size = New System.Drawing.Size(434, 48)
        Me.Ttxt状況記録_問題点_その他.TabIndex = 0
        Me.Ttxt状況記録_問題点_その他.Tag = "記録事項_問題点_その他,varchar,800"
        Me.Ttxt状況記録_問題点_その他.入力行数 = 2
        Me.Ttxt状況記録_問題点_その他.行数 = 3
        '
        'grp服薬状況
        '
        Me.grp服薬状況.Controls.Add(Me.Ttxt状況記録_問題点_服薬状況)
        Me.grp服薬状況.Location = New System.Drawing.Point(8, 191)
        Me.grp服薬状況.Name = "grp服薬状況"
        Me.grp服薬状況.Size = New System.Drawing.Size(450, 80)
        Me.grp服薬状況.TabIndex = 2
        Me.grp服薬状況.TabStop = False
        Me.grp服薬状況.Text = "服薬状況"
        '
        'Ttxt状況記録_問題点_服薬状況
        '
        Me.Ttxt状況記録_問題点_服薬状況._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt状況記録_問題点_服薬状況._hasMaxHeight = False
        Me.Ttxt状況記録_問題点_服薬状況._MyText = ""
        Me.Ttxt状況記録_問題点_服薬状況._ReadOnly = False
        Me.Ttxt状況記録_問題点_服薬状況.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt状況記録_問題点_服薬状況.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt状況記録_問題点_服薬状況.MaxLength = 400
        Me.Ttxt状況記録_問題点_服薬状況.Name = "Ttxt状況記録_問題点_服薬状況"
        Me.Ttxt状況記録_問題点_服薬状況.Size = New System.Drawing.Size(434, 48)
        Me.Ttxt状況記録_問題点_服薬状況.TabIndex = 0
        Me.Ttxt状況記録_問題点_服薬状況.Tag = "記録事項_問題点_服薬状況,varchar,800"
        Me.Ttxt状況記録_問題点_服薬状況.入力行数 = 2
        Me.Ttxt状況記録_問題点_服薬状況.行数 = 3
        '
        'grp睡眠状況
        '
        Me.grp睡眠状況.Controls.Add(Me.Ttxt状況記録_問題点_睡眠状況)
        Me.grp睡眠状況.Location = New System.Drawing.Point(8, 106)
        Me.grp睡眠状況.Name = "grp睡眠状況"
        Me.grp睡眠状況.Size = New System.Drawing.Size(450, 79)
        Me.grp睡眠状況.TabIndex = 1
        Me.grp睡眠状況.TabStop = False
        Me.grp睡眠状況.Text = "睡眠状況"
        '
        'Ttxt状況記録_問題点_睡眠状況
        '
        Me.Ttxt状況記録_問題点_睡眠状況._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt状況記録_問題点_睡眠状況._hasMaxHeight = False
        Me.Ttxt状況記録_問題点_睡眠状況._MyText = ""
        Me.Ttxt状況記録_問題点_睡眠状況._ReadOnly = False
        Me.Ttxt状況記録_問題点_睡眠状況.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt状況記録_問題点_睡眠状況.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt状況記録_問題点_睡眠状況.MaxLength = 400
        Me.Ttxt状況記録_問題点_睡眠状況.Name = "Ttxt状況記録_問題点_睡眠状況"
        Me.Ttxt状況記録_問題点_睡眠状況.Size = New System.Drawing.Size(434, 48)
        Me.Ttxt状況記録_問題点_睡眠状況.TabIndex = 0
        Me.Ttxt状況記録_問題点_睡眠状況.Tag = "記録事項_問題点_睡眠状況,varchar,800"
        Me.Ttxt状況記録_問題点_睡眠状況.入力行数 = 2
        Me.Ttxt状況記録_問題点_睡眠状況.行数 = 3
        '
        'grp食事状況
        '
        Me.grp食事状況.Controls.Add(Me.Ttxt状況記録_問題点_食事状況)
        Me.grp食事状況.Location = New System.Drawing.Point(8, 18)
        Me.grp食事状況.Name = "grp食事状況"
        Me.grp食事状況.Size = New System.Drawing.Size(450, 79)
        Me.grp食事状況.TabIndex = 0
        Me.grp食事状況.TabStop = False
        Me.grp食事状況.Text = "食事状況"
        '
        'Ttxt状況記録_問題点_食事状況
        '
        Me.Ttxt状況記録_問題点_食事状況._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt状況記録_問題点_食事状況._hasMaxHeight = False
        Me.Ttxt状況記録_問題点_食事状況._MyText = ""
        Me.Ttxt状況記録_問題点_食事状況._ReadOnly = False
        Me.Ttxt状況記録_問題点_食事状況.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt状況記録_問題点_食事状況.Location = New System.Drawing.Point(6, 18)
        Me.Ttxt状況記録_問題点_食事状況.MaxLength = 400
        Me.Ttxt状況記録_問題点_食事状況.Name = "Ttxt状況記録_問題点_食事状況"
        Me.Ttxt状況記録_問題点_食事状況.Size = New System.Drawing.Size(434, 48)
        Me.Ttxt状況記録_問題点_食事状況.TabIndex = 0
        Me.Ttxt状況記録_問題点_食事状況.Tag = "記録事項_問題点_食事状況,varchar,800"
        Me.Ttxt状況記録_問題点_食事状況.入力行数 = 2
        Me.Ttxt状況記録_問題点_食事状況.行数 = 3
        '
        'grp介護者
        '
        Me.grp介護者.Controls.Add(Me.Ttxt状況記録_介護者の状況)
        Me.grp介護者.Location = New System.Drawing.Point(3, 393)
        Me.grp介護者.Name = "grp介護者"
        Me.grp介護者.Size = New System.Drawing.Size(464, 91)
        Me.grp介護者.TabIndex = 1
        Me.grp介護者.TabStop = False
        Me.grp介護者.Text = "介護者の状況及び指導内容"
        '
        'Ttxt状況記録_介護者の状況
        '
        Me.Ttxt状況記録_介護者の状況._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt状況記録_介護者の状況._hasMaxHeight = False
        Me.Ttxt状況記録_介護者の状況._MyText = ""
        Me.Ttxt状況記録_介護者の状況._ReadOnly = False
        Me.Ttxt状況記録_介護者の状況.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxt状況記録_介護者の状況.Location = New System.Drawing.Point(12, 18)
        Me.Ttxt状況記録_介護者の状況.MaxLength = 1000
        Me.Ttxt状況記録_介護者の状況.Name = "Ttxt状況記録_介護者の状況"
        Me.Ttxt状況記録_介護者の状況.Size = New System.Drawing.Size(439, 60)
        Me.Ttxt状況記録_介護者の状況.TabIndex = 0
        Me.Ttxt状況記録_介護者の状況.Tag = "記録事項_介護者の状況,varchar,2000"
        Me.Ttxt状況記録_介護者の状況.入力行数 = 2
        Me.Ttxt状況記録_介護者の状況.行数 = 4
        '
        'TabPageその他
        '
        Me.TabPageその他.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabPageその他.Controls.Add(Me.pnl連絡次回)
        Me.TabPageその他.Location = New System.Drawing.Point(4, 22)
        Me.TabPageその他.Name = "TabPageその他"
        Me.TabPageその他.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageその他.Size = New System.Drawing.Size(490, 552)
        Me.TabPageその他.TabIndex = 7
        Me.TabPageその他.Text = "連絡・次回"
        '
        'pnl連絡次回
        '
        Me.pnl連絡次回._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl連絡次回.AutoScroll = True
        Me.pnl連絡次回.Controls.Add(Me.grp次回訪問予定)
        Me.pnl連絡次回.Controls.Add(Me.grpケアマネへの連絡)
        Me.pnl連絡次回.Controls.Add(Me.grp主治医への連絡)
        Me.pnl連絡次回.Location = New System.Drawing.Point(3, 3)
        Me.pnl連絡次回.Name = "pnl連絡次回"
        Me.pnl連絡次回.Size = New System.Drawing.Size(485, 435)
        Me.pnl連絡次回.TabIndex = 418
        '
        'grp次回訪問予定
        '
        Me.grp次回訪問予定.Controls.Add(Me.Label23)
        Me.grp次回訪問予定.Controls.Add(Me.Ttxtその他タブ_次回用意するもの)
        Me.grp次回訪問予定.Controls.Add(Me.Label16)
        Me.grp次回訪問予定.Controls.Add(Me.time次回訪問予定時間_終了)
        Me.grp次回訪問予定.Controls.Add(Me.time次回訪問予定時間_開始)
        Me.grp次回訪問予定.Controls.Add(Me.date次回訪問予定日)
        Me.grp次回訪問予定.Location = New System.Drawing.Point(3, 223)
        Me.grp次回訪問予定.Name = "grp次回訪問予定"
        Me.grp次回訪問予定.Size = New System.Drawing.Size(456, 155)
        Me.grp次回訪問予定.TabIndex = 2
        Me.grp次回訪問予定.TabStop = False
        Me.grp次回訪問予定.Text = "次回訪問予定"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 12)
        Me.Label23.TabIndex = 412
        Me.Label23.Text = "準備するものなど"
        '
        'Ttxtその他タブ_次回用意するもの
        '
        Me.Ttxtその他タブ_次回用意するもの._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxtその他タブ_次回用意するもの._hasMaxHeight = False
        Me.Ttxtその他タブ_次回用意するもの._MyText = ""
        Me.Ttxtその他タブ_次回用意するもの._ReadOnly = False
        Me.Ttxtその他タブ_次回用意するもの.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxtその他タブ_次回用意するもの.Location = New System.Drawing.Point(27, 77)
        Me.Ttxtその他タブ_次回用意するもの.MaxLength = 1000
        Me.Ttxtその他タブ_次回用意するもの.Name = "Ttxtその他タブ_次回用意するもの"
        Me.Ttxtその他タブ_次回用意するもの.Size = New System.Drawing.Size(410, 72)
        Me.Ttxtその他タブ_次回用意するもの.TabIndex = 4
        Me.Ttxtその他タブ_次回用意するもの.Tag = "次回用意するもの,varchar,2000"
        Me.Ttxtその他タブ_次回用意するもの.入力行数 = 2
        Me.Ttxtその他タブ_次回用意するもの.行数 = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(218, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "～"
        '
        'time次回訪問予定時間_終了
        '
        Me.time次回訪問予定時間_終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time次回訪問予定時間_終了.Location = New System.Drawing.Point(241, 18)
        Me.time次回訪問予定時間_終了.Name = "time次回訪問予定時間_終了"
        Me.time次回訪問予定時間_終了.Size = New System.Drawing.Size(38, 19)
        Me.time次回訪問予定時間_終了.TabIndex = 3
        Me.time次回訪問予定時間_終了.Tag = ""
        '
        'time次回訪問予定時間_開始
        '
        Me.time次回訪問予定時間_開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time次回訪問予定時間_開始.Location = New System.Drawing.Point(172, 18)
        Me.time次回訪問予定時間_開始.Name = "time次回訪問予定時間_開始"
        Me.time次回訪問予定時間_開始.Size = New System.Drawing.Size(38, 19)
        Me.time次回訪問予定時間_開始.TabIndex = 1
        Me.time次回訪問予定時間_開始.Tag = ""
        '
        'date次回訪問予定日
        '
        Me.date次回訪問予定日._MyIsReadOnly = False
        Me.date次回訪問予定日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date次回訪問予定日._MyIsボタン表示 = True
        Me.date次回訪問予定日._My日付 = New Date(CType(0, Long))
        Me.date次回訪問予定日.BackColor = System.Drawing.Color.White
        Me.date次回訪問予定日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date次回訪問予定日.Location = New System.Drawing.Point(27, 18)
        Me.date次回訪問予定日.Name = "date次回訪問予定日"
        Me.date次回訪問予定日.Size = New System.Drawing.Size(126, 19)
        Me.date次回訪問予定日.TabIndex = 0
        Me.date次回訪問予定日.Tag = "次回訪問予定日,datetime"
        '
        'grpケアマネへの連絡
        '
        Me.grpケアマネへの連絡.Controls.Add(Me.Ttxtその他タブ_ケアマネへの連絡)
        Me.grpケアマネへの連絡.Location = New System.Drawing.Point(3, 113)
        Me.grpケアマネへの連絡.Name = "grpケアマネへの連絡"
        Me.grpケアマネへの連絡.Size = New System.Drawing.Size(456, 104)
        Me.grpケアマネへの連絡.TabIndex = 1
        Me.grpケアマネへの連絡.TabStop = False
        Me.grpケアマネへの連絡.Text = "ケアマネジャーへの連絡"
        '
        'Ttxtその他タブ_ケアマネへの連絡
        '
        Me.Ttxtその他タブ_ケアマネへの連絡._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxtその他タブ_ケアマネへの連絡._hasMaxHeight = False
        Me.Ttxtその他タブ_ケアマネへの連絡._MyText = ""
        Me.Ttxtその他タブ_ケアマネへの連絡._ReadOnly = False
        Me.Ttxtその他タブ_ケアマネへの連絡.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxtその他タブ_ケアマネへの連絡.Location = New System.Drawing.Point(27, 18)
        Me.Ttxtその他タブ_ケアマネへの連絡.MaxLength = 1000
        Me.Ttxtその他タブ_ケアマネへの連絡.Name = "Ttxtその他タブ_ケアマネへの連絡"
        Me.Ttxtその他タブ_ケアマネへの連絡.Size = New System.Drawing.Size(410, 72)
        Me.Ttxtその他タブ_ケアマネへの連絡.TabIndex = 0
        Me.Ttxtその他タブ_ケアマネへの連絡.Tag = "ケアマネへの連絡,varchar,2000"
        Me.Ttxtその他タブ_ケアマネへの連絡.入力行数 = 2
        Me.Ttxtその他タブ_ケアマネへの連絡.行数 = 5
        '
        'grp主治医への連絡
        '
        Me.grp主治医への連絡.Controls.Add(Me.Ttxtその他タブ_主治医への連絡)
        Me.grp主治医への連絡.Location = New System.Drawing.Point(3, 3)
        Me.grp主治医への連絡.Name = "grp主治医への連絡"
        Me.grp主治医への連絡.Size = New System.Drawing.Size(456, 104)
        Me.grp主治医への連絡.TabIndex = 0
        Me.grp主治医への連絡.TabStop = False
        Me.grp主治医への連絡.Text = "主治医・他機関への連絡"
        '
        'Ttxtその他タブ_主治医への連絡
        '
        Me.Ttxtその他タブ_主治医への連絡._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxtその他タブ_主治医への連絡._hasMaxHeight = False
        Me.Ttxtその他タブ_主治医への連絡._MyText = ""
        Me.Ttxtその他タブ_主治医への連絡._ReadOnly = False
        Me.Ttxtその他タブ_主治医への連絡.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Ttxtその他タブ_主治医への連絡.Location = New System.Drawing.Point(27, 18)
        Me.Ttxtその他タブ_主治医への連絡.MaxLength = 1000
        Me.Ttxtその他タブ_主治医への連絡.Name = "Ttxtその他タブ_主治医への連絡"
        Me.Ttxtその他タブ_主治医への連絡.Size = New System.Drawing.Size(410, 72)
        Me.Ttxtその他タブ_主治医への連絡.TabIndex = 0
        Me.Ttxtその他タブ_主治医への連絡.Tag = "主治医への連絡,varchar,2000"
        Me.Ttxtその他タブ_主治医への連絡.入力行数 = 2
        Me.Ttxtその他タブ_主治医への連絡.行数 = 5
        '
        'My訪問看護記録書Ⅱ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.訪問看護)
        Me.Name = "My訪問看護記録書Ⅱ"
        Me.Size = New System.Drawing.Size(498, 578)
        Me.訪問看護.ResumeLayout(False)
        Me.TabPage日程.ResumeLayout(False)
        Me.grp訪問者.ResumeLayout(False)
        Me.grp施設名.ResumeLayout(False)
        Me.grp加算.ResumeLayout(False)
        Me.grp加算.PerformLayout()
        Me.grp作成日.ResumeLayout(False)
        Me.grp作成者.ResumeLayout(False)
        Me.grp保険区分.ResumeLayout(False)
        Me.grp保険区分.PerformLayout()
        Me.grp訪問日時.ResumeLayout(False)
        Me.grp訪問日時.PerformLayout()
        Me.TabPage実施項目.ResumeLayout(False)
        Me.pnl実施内容.ResumeLayout(False)
        Me.pnl実施内容.PerformLayout()
        Me.grp看護リハの内容.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPageバイタル.ResumeLayout(False)
        Me.pnlバイタル.ResumeLayout(False)
        Me.grpバイタル.ResumeLayout(False)
        Me.grpバイタル.PerformLayout()
        Me.TabPage観察.ResumeLayout(False)
        Me.pnl状態.ResumeLayout(False)
        Me.grp睡眠休養.ResumeLayout(False)
        Me.grp精神状態.ResumeLayout(False)
        Me.grp皮膚の状態.ResumeLayout(False)
        Me.grp排泄.ResumeLayout(False)
        Me.grp食事水分.ResumeLayout(False)
        Me.TabPage記録１.ResumeLayout(False)
        Me.pnl医療処置.ResumeLayout(False)
        Me.grp人体.ResumeLayout(False)
        Me.grp人体.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpフェイス.ResumeLayout(False)
        Me.grpフェイス.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageケア.ResumeLayout(False)
        Me.pnl緩和ケア.ResumeLayout(False)
        Me.grp緩和ケア.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.TrackBarペインスケール, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage記録２.ResumeLayout(False)
        Me.pnl療養指導.ResumeLayout(False)
        Me.grp問題点.ResumeLayout(False)
        Me.grp問題点_その他.ResumeLayout(False)
        Me.grp服薬状況.ResumeLayout(False)
        Me.grp睡眠状況.ResumeLayout(False)
        Me.grp食事状況.ResumeLayout(False)
        Me.grp介護者.ResumeLayout(False)
        Me.TabPageその他.ResumeLayout(False)
        Me.pnl連絡次回.ResumeLayout(False)
        Me.grp次回訪問予定.ResumeLayout(False)
        Me.grp次回訪問予定.PerformLayout()
        Me.grpケアマネへの連絡.ResumeLayout(False)
        Me.grp主治医への連絡.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
