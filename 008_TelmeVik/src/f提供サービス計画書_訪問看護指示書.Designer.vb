Partial Class f提供サービス計画書_訪問看護指示書
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label34 = New System.Windows.Forms.Label
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb指示書リスト = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DateS計画変更日 = New TelmeVik.MyDate
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.chkドレーン = New System.Windows.Forms.CheckBox
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法 = New System.Windows.Forms.GroupBox
        Me.Ttxt4投薬中の薬剤の容量用法 = New TelmeVik.TransTextbox
        Me.grp保険区分 = New System.Windows.Forms.GroupBox
        Me.rdo介護_訪問看護指示書 = New System.Windows.Forms.RadioButton
        Me.rdo医療_訪問看護指示書 = New System.Windows.Forms.RadioButton
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神4_投薬中の薬剤の容量用法 = New TelmeVik.TransTextbox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.pnl区分選択 = New System.Windows.Forms.Panel
        Me.btn精神指示書 = New TelmeVik.MyButton
        Me.btn特別指示書 = New TelmeVik.MyButton
        Me.btn通常指示書 = New TelmeVik.MyButton
        Me.lbl区分 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn主治医情報取得 = New System.Windows.Forms.Button
        Me.My提供サービス計画書ページ切り替え_訪問看護1 = New TelmeVik.My提供サービス計画書ページ切り替え_訪問看護
        Me.pnl精神訪問看護指示書 = New TelmeVik.MyPanel
        Me.grp施設名 = New System.Windows.Forms.GroupBox
        Me.hist精神_施設名 = New TelmeVik.MyHistoryCombo
        Me.grp精神10_不在時の対応法 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神10_不在時の対応法 = New TelmeVik.TransTextbox
        Me.grp精神9_緊急時の連絡先 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神9_緊急時の連絡先 = New TelmeVik.TransTextbox
        Me.grp精神_現在の状況 = New System.Windows.Forms.GroupBox
        Me.grp精神6_日常生活自立度 = New System.Windows.Forms.GroupBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.grp精神5_病識 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神5_病識 = New TelmeVik.TransTextbox
        Me.grp精神3_病状治療状態 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神3_病状治療状態 = New TelmeVik.TransTextbox
        Me.grp精神8_留意事項及び指示事項 = New System.Windows.Forms.GroupBox
        Me.grp精神8_6_身体合併症の発症悪化の防止 = New System.Windows.Forms.GroupBox
        Me.TTxt精神8_6_身体合併症の発症悪化の防止 = New TelmeVik.TransTextbox
        Me.grp精神8_5_薬物療法継続への援助 = New System.Windows.Forms.GroupBox
        Me.TTxt精神8_5_薬物療法継続への援助 = New TelmeVik.TransTextbox
        Me.grp精神8_7_その他 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神8_7_その他 = New TelmeVik.TransTextbox
        Me.grp精神8_4_社会資源活用 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神8_4_社会資源活用 = New TelmeVik.TransTextbox
        Me.grp精神8_1_生活習慣リズム = New System.Windows.Forms.GroupBox
        Me.Ttxt精神8_1_生活習慣リズム = New TelmeVik.TransTextbox
        Me.grp精神8_3_対人関係 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神8_3_対人関係 = New TelmeVik.TransTextbox
        Me.grp精神8_2_生活技術等 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神8_2_生活技術等 = New TelmeVik.TransTextbox
        Me.grp精神7_治療の目標 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神7_治療の目標 = New TelmeVik.TransTextbox
        Me.grp精神11_特記すべき留意事項 = New System.Windows.Forms.GroupBox
        Me.Ttxt精神11_特記すべき留意事項 = New TelmeVik.TransTextbox
        Me.pnl特別訪問看護指示書 = New TelmeVik.MyPanel
        Me.grp特別5_緊急時の連絡先等 = New System.Windows.Forms.GroupBox
        Me.Ttxt特別5_緊急時の連絡先等 = New TelmeVik.TransTextbox
        Me.grp特別2_病状主訴 = New System.Windows.Forms.GroupBox
        Me.Ttxt特別2_病状主訴 = New TelmeVik.TransTextbox
        Me.grp特別4_点滴注射指示内容 = New System.Windows.Forms.GroupBox
        Me.Ttxt特別4_点滴注射指示内容 = New TelmeVik.TransTextbox
        Me.grp特別3_留意事項及び指示事項 = New System.Windows.Forms.GroupBox
        Me.Ttxt特別3_留意事項及び指示事項 = New TelmeVik.TransTextbox
        Me.pnl訪問看護指示書 = New TelmeVik.MyPanel
        Me.grp訪問介護事業所への指示 = New System.Windows.Forms.GroupBox
        Me.grp訪問介護事業所名 = New System.Windows.Forms.GroupBox
        Me.Ttxt訪問介護事業所名 = New TelmeVik.TransTextbox
        Me.rdo有り_介護事業所 = New System.Windows.Forms.RadioButton
        Me.rdo無し_介護事業所 = New System.Windows.Forms.RadioButton
        Me.grp14指示医師 = New System.Windows.Forms.GroupBox
        Me.zip主治医 = New TelmeVik.cMy郵便番号
        Me.txt指示医師_住所その他 = New System.Windows.Forms.TextBox
        Me.hist市区町村_主治医 = New TelmeVik.MyHistoryCombo
        Me.hist都道府県_主治医 = New TelmeVik.MyHistoryCombo
        Me.fax指示医師 = New TelmeVik.MyTel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.hist指示医師_病院名 = New TelmeVik.MyHistoryCombo
        Me.hist指示医師名 = New TelmeVik.MyHistoryCombo
        Me.tel指示医師 = New TelmeVik.MyTel
        Me.txt指示医師_病院名２ = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.My医療主たる傷病_指示書 = New TelmeVik.My医療主たる傷病
        Me.My訪問看護指示期間 = New TelmeVik.My訪問看護指示期間
        Me.grp9在宅患者点滴注射に関する指示 = New System.Windows.Forms.GroupBox
        Me.Ttxt9在宅患者点滴注射に関する指示 = New TelmeVik.TransTextbox
        Me.grp13他の訪問看護ステーションへの指示 = New System.Windows.Forms.GroupBox
        Me.grp13他のステーション名称 = New System.Windows.Forms.GroupBox
        Me.Ttxt13他のステーション名 = New TelmeVik.TransTextbox
        Me.rdo有り_他のステーション = New System.Windows.Forms.RadioButton
        Me.rdo無し_他のステーション = New System.Windows.Forms.RadioButton
        Me.grp12特記すべき留意事項 = New System.Windows.Forms.GroupBox
        Me.Ttxt12特記すべき留意事項_指示書 = New TelmeVik.TransTextbox
        Me.grp11不在時の対応法 = New System.Windows.Forms.GroupBox
        Me.Ttxt11不在時の対処法 = New TelmeVik.TransTextbox
        Me.grp10緊急時の連絡法 = New System.Windows.Forms.GroupBox
        Me.Ttxt10緊急時の連絡法 = New TelmeVik.TransTextbox
        Me.grp8留意事項及び指示事項 = New System.Windows.Forms.GroupBox
        Me.grp8I療養生活指導上の留意事項 = New System.Windows.Forms.GroupBox
        Me.Ttxt8留意事項_療養生活指導上 = New TelmeVik.TransTextbox
        Me.grp8Ⅱ全体 = New System.Windows.Forms.GroupBox
        Me.grp8II_1リハビリテーション = New System.Windows.Forms.GroupBox
        Me.Ttxt8留意事項_リハビリテーション = New TelmeVik.TransTextbox
        Me.grp8II_4その他 = New System.Windows.Forms.GroupBox
        Me.Ttxt8留意事項_その他 = New TelmeVik.TransTextbox
        Me.grp8II_3装着使用医療機器等の操作援助管理 = New System.Windows.Forms.GroupBox
        Me.Ttxt8留意事項_医療機器等の操作援助など = New TelmeVik.TransTextbox
        Me.grp8II_2褥瘡の処置等 = New System.Windows.Forms.GroupBox
        Me.Ttxt8留意事項_褥瘡の処置 = New TelmeVik.TransTextbox
        Me.grp通常_現在の状況 = New System.Windows.Forms.GroupBox
        Me.grp6to7褥瘡の深さ = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.grp4薬剤情報 = New System.Windows.Forms.GroupBox
        Me.lbl薬剤_最大行数 = New System.Windows.Forms.Label
        Me.lbl薬剤_行数 = New System.Windows.Forms.Label
        Me.grp4_4備考 = New System.Windows.Forms.GroupBox
        Me.lbl4_4備考 = New System.Windows.Forms.Label
        Me.Ttxt4_4備考 = New TelmeVik.TransTextbox
        Me.grp4_2用法 = New System.Windows.Forms.GroupBox
        Me.lbl4_2用法 = New System.Windows.Forms.Label
        Me.Ttxt4_2用法 = New TelmeVik.TransTextbox
        Me.lbl4_0薬剤名 = New System.Windows.Forms.Label
        Me.txt4_0薬剤名 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn編集_薬剤情報 = New System.Windows.Forms.Button
        Me.btn削除_薬剤情報 = New System.Windows.Forms.Button
        Me.lbl解決策 = New System.Windows.Forms.Label
        Me.grp4_3期間 = New System.Windows.Forms.GroupBox
        Me.lbl4_3期間 = New System.Windows.Forms.Label
        Me.Ttxt4_3期間 = New TelmeVik.TransTextbox
        Me.grp4_1用量 = New System.Windows.Forms.GroupBox
        Me.lbl4_1容量 = New System.Windows.Forms.Label
        Me.Ttxt4_1用量 = New TelmeVik.TransTextbox
        Me.btn登録_薬剤情報 = New System.Windows.Forms.Button
        Me.lbl問題点 = New System.Windows.Forms.Label
        Me.lbl年月日 = New System.Windows.Forms.Label
        Me.List登録済_薬剤情報 = New System.Windows.Forms.ListBox
        Me.lblNo = New System.Windows.Forms.Label
        Me.grp7装着使用医療機器等 = New System.Windows.Forms.GroupBox
        Me.MyNum酸素療法_値_範囲終了 = New TelmeVik.MyNumeric
        Me.Label8 = New System.Windows.Forms.Label
        Me.MyNum留置カテーテル_交換頻度 = New TelmeVik.MyNumeric
        Me.txt留置カテーテル_サイズ = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.MyNum経管栄養_値 = New TelmeVik.MyNumeric
        Me.MyNum酸素療法_値 = New TelmeVik.MyNumeric
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rdo陽圧式_人工呼吸器 = New System.Windows.Forms.RadioButton
        Me.rdo陰圧式_人工呼吸器 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdo胃瘻_経管栄養 = New System.Windows.Forms.RadioButton
        Me.rdo経鼻_経管栄養 = New System.Windows.Forms.RadioButton
        Me.txtその他_医療機器 = New System.Windows.Forms.TextBox
        Me.txtドレーン_部位 = New System.Windows.Forms.TextBox
        Me.txt器官カニューレ_サイズ = New System.Windows.Forms.TextBox
        Me.txt人工呼吸器_設定 = New System.Windows.Forms.TextBox
        Me.txt経管栄養_サイズ = New System.Windows.Forms.TextBox
        Me.chkその他_医療機器 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.chk器官カニューレ = New System.Windows.Forms.CheckBox
        Me.chk人工呼吸器 = New System.Windows.Forms.CheckBox
        Me.chk留置カテーテル = New System.Windows.Forms.CheckBox
        Me.chk経管栄養 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chk酸素療法 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.grp6認知障害の状況_指示書 = New System.Windows.Forms.GroupBox
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.grp3病状治療状態 = New System.Windows.Forms.GroupBox
        Me.Ttxt3病状治療状態 = New TelmeVik.TransTextbox
        Me.grp5寝たきり度_指示書 = New System.Windows.Forms.GroupBox
        Me.rdo正常_寝たきり度_指示書 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.rdoJ1_寝たきり度_指示書 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.SuspendLayout()
        Me.grp保険区分.SuspendLayout()
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.SuspendLayout()
        Me.pnl区分選択.SuspendLayout()
        Me.pnl精神訪問看護指示書.SuspendLayout()
        Me.grp施設名.SuspendLayout()
        Me.grp精神10_不在時の対応法.SuspendLayout()
        Me.grp精神9_緊急時の連絡先.SuspendLayout()
        Me.grp精神_現在の状況.SuspendLayout()
        Me.grp精神6_日常生活自立度.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.grp精神5_病識.SuspendLayout()
        Me.grp精神3_病状治療状態.SuspendLayout()
        Me.grp精神8_留意事項及び指示事項.SuspendLayout()
        Me.grp精神8_6_身体合併症の発症悪化の防止.SuspendLayout()
        Me.grp精神8_5_薬物療法継続への援助.SuspendLayout()
        Me.grp精神8_7_その他.SuspendLayout()
        Me.grp精神8_4_社会資源活用.SuspendLayout()
        Me.grp精神8_1_生活習慣リズム.SuspendLayout()
        Me.grp精神8_3_対人関係.SuspendLayout()
        Me.grp精神8_2_生活技術等.SuspendLayout()
        Me.grp精神7_治療の目標.SuspendLayout()
        Me.grp精神11_特記すべき留意事項.SuspendLayout()
        Me.pnl特別訪問看護指示書.SuspendLayout()
        Me.grp特別5_緊急時の連絡先等.SuspendLayout()
        Me.grp特別2_病状主訴.SuspendLayout()
        Me.grp特別4_点滴注射指示内容.SuspendLayout()
        Me.grp特別3_留意事項及び指示事項.SuspendLayout()
        Me.pnl訪問看護指示書.SuspendLayout()
        Me.grp訪問介護事業所への指示.SuspendLayout()
        Me.grp訪問介護事業所名.SuspendLayout()
        Me.grp14指示医師.SuspendLayout()
        Me.grp9在宅患者点滴注射に関する指示.SuspendLayout()
        Me.grp13他の訪問看護ステーションへの指示.SuspendLayout()
        Me.grp13他のステーション名称.SuspendLayout()
        Me.grp12特記すべき留意事項.SuspendLayout()
        Me.grp11不在時の対応法.SuspendLayout()
        Me.grp10緊急時の連絡法.SuspendLayout()
        Me.grp8留意事項及び指示事項.SuspendLayout()
        Me.grp8I療養生活指導上の留意事項.SuspendLayout()
        Me.grp8Ⅱ全体.SuspendLayout()
        Me.grp8II_1リハビリテーション.SuspendLayout()
        Me.grp8II_4その他.SuspendLayout()
        Me.grp8II_3装着使用医療機器等の操作援助管理.SuspendLayout()
        Me.grp8II_2褥瘡の処置等.SuspendLayout()
        Me.grp通常_現在の状況.SuspendLayout()
        Me.grp6to7褥瘡の深さ.SuspendLayout()
        Me.grp4薬剤情報.SuspendLayout()
        Me.grp4_4備考.SuspendLayout()
        Me.grp4_2用法.SuspendLayout()
        Me.grp4_3期間.SuspendLayout()
        Me.grp4_1用量.SuspendLayout()
        Me.grp7装着使用医療機器等.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grp6認知障害の状況_指示書.SuspendLayout()
        Me.grp3病状治療状態.SuspendLayout()
        Me.grp5寝たきり度_指示書.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(718, 103)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "指示期間"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 6
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 5
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(2273, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb指示書リスト
        '
        Me.cmb指示書リスト.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb指示書リスト.FormattingEnabled = True
        Me.cmb指示書リスト.Location = New System.Drawing.Point(771, 99)
        Me.cmb指示書リスト.Name = "cmb指示書リスト"
        Me.cmb指示書リスト.Size = New System.Drawing.Size(215, 20)
        Me.cmb指示書リスト.TabIndex = 10
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 7
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 8
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DateS計画変更日)
        Me.GroupBox3.Location = New System.Drawing.Point(28, 167)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "作成日"
        '
        'DateS計画変更日
        '
        Me.DateS計画変更日._MyIsReadOnly = False
        Me.DateS計画変更日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.DateS計画変更日._MyIsボタン表示 = True
        Me.DateS計画変更日._My日付 = New Date(CType(0, Long))
        Me.DateS計画変更日.BackColor = System.Drawing.Color.White
        Me.DateS計画変更日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateS計画変更日.Location = New System.Drawing.Point(18, 19)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.DateS計画変更日.TabIndex = 0
        Me.DateS計画変更日.Tag = "作成日,datetime"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(190, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "作成者"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(16, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.Tag = "作成者,varchar,25"
        '
        'chkドレーン
        '
        Me.chkドレーン.AutoSize = True
        Me.chkドレーン.Enabled = False
        Me.chkドレーン.Location = New System.Drawing.Point(1469, 85)
        Me.chkドレーン.Name = "chkドレーン"
        Me.chkドレーン.Size = New System.Drawing.Size(270, 16)
        Me.chkドレーン.TabIndex = 21
        Me.chkドレーン.Tag = "ドレーン,varchar,8,2.あり"
        Me.chkドレーン.Text = "11.ドレーン(部位：　　　　　　　　　　　)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chkドレーン.UseVisualStyleBackColor = True
        Me.chkドレーン.Visible = False
        '
        '___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法
        '
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.Controls.Add(Me.Ttxt4投薬中の薬剤の容量用法)
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.Enabled = False
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.Location = New System.Drawing.Point(1014, 30)
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.Name = "___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法"
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.Size = New System.Drawing.Size(441, 100)
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.TabIndex = 1
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.TabStop = False
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.Text = "４.投薬中の薬剤の用量・用法"
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.Visible = False
        '
        'Ttxt4投薬中の薬剤の容量用法
        '
        Me.Ttxt4投薬中の薬剤の容量用法._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt4投薬中の薬剤の容量用法._hasMaxHeight = False
        Me.Ttxt4投薬中の薬剤の容量用法._MyText = ""
        Me.Ttxt4投薬中の薬剤の容量用法._ReadOnly = False
        Me.Ttxt4投薬中の薬剤の容量用法.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt4投薬中の薬剤の容量用法.MaxLength = 32767
        Me.Ttxt4投薬中の薬剤の容量用法.Name = "Ttxt4投薬中の薬剤の容量用法"
        Me.Ttxt4投薬中の薬剤の容量用法.Size = New System.Drawing.Size(427, 72)
        Me.Ttxt4投薬中の薬剤の容量用法.TabIndex = 0
        Me.Ttxt4投薬中の薬剤の容量用法.Tag = ""
        Me.Ttxt4投薬中の薬剤の容量用法.入力行数 = 2
        Me.Ttxt4投薬中の薬剤の容量用法.行数 = 5
        '
        'grp保険区分
        '
        Me.grp保険区分.Controls.Add(Me.rdo介護_訪問看護指示書)
        Me.grp保険区分.Controls.Add(Me.rdo医療_訪問看護指示書)
        Me.grp保険区分.Location = New System.Drawing.Point(8, 7)
        Me.grp保険区分.Name = "grp保険区分"
        Me.grp保険区分.Size = New System.Drawing.Size(162, 37)
        Me.grp保険区分.TabIndex = 14
        Me.grp保険区分.TabStop = False
        Me.grp保険区分.Text = "区分"
        '
        'rdo介護_訪問看護指示書
        '
        Me.rdo介護_訪問看護指示書.AutoSize = True
        Me.rdo介護_訪問看護指示書.Location = New System.Drawing.Point(9, 15)
        Me.rdo介護_訪問看護指示書.Name = "rdo介護_訪問看護指示書"
        Me.rdo介護_訪問看護指示書.Size = New System.Drawing.Size(71, 16)
        Me.rdo介護_訪問看護指示書.TabIndex = 9
        Me.rdo介護_訪問看護指示書.TabStop = True
        Me.rdo介護_訪問看護指示書.Tag = "保険区分,varchar,16,介護"
        Me.rdo介護_訪問看護指示書.Text = "介護保険"
        Me.rdo介護_訪問看護指示書.UseVisualStyleBackColor = True
        '
        'rdo医療_訪問看護指示書
        '
        Me.rdo医療_訪問看護指示書.AutoSize = True
        Me.rdo医療_訪問看護指示書.Location = New System.Drawing.Point(86, 15)
        Me.rdo医療_訪問看護指示書.Name = "rdo医療_訪問看護指示書"
        Me.rdo医療_訪問看護指示書.Size = New System.Drawing.Size(71, 16)
        Me.rdo医療_訪問看護指示書.TabIndex = 10
        Me.rdo医療_訪問看護指示書.TabStop = True
        Me.rdo医療_訪問看護指示書.Tag = "保険区分,varchar,16,医療"
        Me.rdo医療_訪問看護指示書.Text = "医療保険"
        Me.rdo医療_訪問看護指示書.UseVisualStyleBackColor = True
        '
        '___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法
        '
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.Controls.Add(Me.Ttxt精神4_投薬中の薬剤の容量用法)
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.Enabled = False
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.Location = New System.Drawing.Point(2011, 30)
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.Name = "___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法"
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.Size = New System.Drawing.Size(441, 100)
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.TabIndex = 1
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.TabStop = False
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.Text = "４.投薬中の薬剤の用量・用法"
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.Visible = False
        '
        'Ttxt精神4_投薬中の薬剤の容量用法
        '
        Me.Ttxt精神4_投薬中の薬剤の容量用法._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神4_投薬中の薬剤の容量用法._hasMaxHeight = False
        Me.Ttxt精神4_投薬中の薬剤の容量用法._MyText = ""
        Me.Ttxt精神4_投薬中の薬剤の容量用法._ReadOnly = False
        Me.Ttxt精神4_投薬中の薬剤の容量用法.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt精神4_投薬中の薬剤の容量用法.MaxLength = 32767
        Me.Ttxt精神4_投薬中の薬剤の容量用法.Name = "Ttxt精神4_投薬中の薬剤の容量用法"
        Me.Ttxt精神4_投薬中の薬剤の容量用法.Size = New System.Drawing.Size(427, 72)
        Me.Ttxt精神4_投薬中の薬剤の容量用法.TabIndex = 0
        Me.Ttxt精神4_投薬中の薬剤の容量用法.Tag = ""
        Me.Ttxt精神4_投薬中の薬剤の容量用法.入力行数 = 2
        Me.Ttxt精神4_投薬中の薬剤の容量用法.行数 = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(807, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "年月指定"
        '
        'cmb対象年月
        '
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.Location = New System.Drawing.Point(866, 73)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(120, 20)
        Me.cmb対象年月.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.cmb対象年月, "指示期間・点滴指示期間" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "を対象に絞り込みます")
        '
        'pnl区分選択
        '
        Me.pnl区分選択.Controls.Add(Me.grp保険区分)
        Me.pnl区分選択.Controls.Add(Me.btn精神指示書)
        Me.pnl区分選択.Controls.Add(Me.btn特別指示書)
        Me.pnl区分選択.Controls.Add(Me.btn通常指示書)
        Me.pnl区分選択.Location = New System.Drawing.Point(1461, 30)
        Me.pnl区分選択.Name = "pnl区分選択"
        Me.pnl区分選択.Size = New System.Drawing.Size(440, 47)
        Me.pnl区分選択.TabIndex = 17
        Me.pnl区分選択.Visible = False
        '
        'btn精神指示書
        '
        Me.btn精神指示書._MyIs選択中ダブルクリック不可 = False
        Me.btn精神指示書._MyIs選択状態 = False
        Me.btn精神指示書._Myツールチップ = ""
        Me.btn精神指示書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn精神指示書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn精神指示書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn精神指示書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn精神指示書._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn精神指示書._My文字列 = "精神指示書"
        Me.btn精神指示書._My文字列フォント = Nothing
        Me.btn精神指示書._My文字表示位置 = en.文字列表示位置.センター
        Me.btn精神指示書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn精神指示書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn精神指示書._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn精神指示書._My無効_表面色 = System.Drawing.Color.White
        Me.btn精神指示書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn精神指示書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn精神指示書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn精神指示書._My通常_表面色 = System.Drawing.Color.White
        Me.btn精神指示書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn精神指示書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn精神指示書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn精神指示書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn精神指示書.Location = New System.Drawing.Point(350, 19)
        Me.btn精神指示書.Name = "btn精神指示書"
        Me.btn精神指示書.Size = New System.Drawing.Size(80, 19)
        Me.btn精神指示書.TabIndex = 13
        '
        'btn特別指示書
        '
        Me.btn特別指示書._MyIs選択中ダブルクリック不可 = False
        Me.btn特別指示書._MyIs選択状態 = False
        Me.btn特別指示書._Myツールチップ = ""
        Me.btn特別指示書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn特別指示書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn特別指示書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn特別指示書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn特別指示書._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn特別指示書._My文字列 = "特別指示書"
        Me.btn特別指示書._My文字列フォント = Nothing
        Me.btn特別指示書._My文字表示位置 = en.文字列表示位置.センター
        Me.btn特別指示書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn特別指示書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn特別指示書._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn特別指示書._My無効_表面色 = System.Drawing.Color.White
        Me.btn特別指示書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn特別指示書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn特別指示書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn特別指示書._My通常_表面色 = System.Drawing.Color.White
        Me.btn特別指示書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn特別指示書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn特別指示書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn特別指示書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn特別指示書.Location = New System.Drawing.Point(264, 19)
        Me.btn特別指示書.Name = "btn特別指示書"
        Me.btn特別指示書.Size = New System.Drawing.Size(80, 19)
        Me.btn特別指示書.TabIndex = 11
        '
        'btn通常指示書
        '
        Me.btn通常指示書._MyIs選択中ダブルクリック不可 = False
        Me.btn通常指示書._MyIs選択状態 = False
        Me.btn通常指示書._Myツールチップ = ""
        Me.btn通常指示書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通常指示書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通常指示書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通常指示書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通常指示書._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
        Me.btn通常指示書._My文字列 = "指示書"
        Me.btn通常指示書._My文字列フォント = Nothing
        Me.btn通常指示書._My文字表示位置 = en.文字列表示位置.センター
        Me.btn通常指示書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通常指示書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通常指示書._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通常指示書._My無効_表面色 = System.Drawing.Color.White
        Me.btn通常指示書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通常指示書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通常指示書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通常指示書._My通常_表面色 = System.Drawing.Color.White
        Me.btn通常指示書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通常指示書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通常指示書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通常指示書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通常指示書.Location = New System.Drawing.Point(178, 19)
        Me.btn通常指示書.Name = "btn通常指示書"
        Me.btn通常指示書.Size = New System.Drawing.Size(80, 19)
        Me.btn通常指示書.TabIndex = 12
        '
        'lbl区分
        '
        Me.lbl区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl区分.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl区分.Location = New System.Drawing.Point(762, 191)
        Me.lbl区分.Name = "lbl区分"
        Me.lbl区分.Size = New System.Drawing.Size(220, 26)
        Me.lbl区分.TabIndex = 18
        Me.lbl区分.Text = "指示書区分、保険区分を表示"
        '
        'btn主治医情報取得
        '
        Me.btn主治医情報取得.Location = New System.Drawing.Point(325, 11)
        Me.btn主治医情報取得.Name = "btn主治医情報取得"
        Me.btn主治医情報取得.Size = New System.Drawing.Size(126, 23)
        Me.btn主治医情報取得.TabIndex = 0
        Me.btn主治医情報取得.Text = "主治医連絡先を取得"
        Me.ToolTip1.SetToolTip(Me.btn主治医情報取得, "「基本情報」から「主治医連絡先」の情報を取得します")
        Me.btn主治医情報取得.UseVisualStyleBackColor = True
        '
        'My提供サービス計画書ページ切り替え_訪問看護1
        '
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Location = New System.Drawing.Point(28, 123)
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Name = "My提供サービス計画書ページ切り替え_訪問看護1"
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Size = New System.Drawing.Size(940, 42)
        Me.My提供サービス計画書ページ切り替え_訪問看護1.TabIndex = 11
        Me.My提供サービス計画書ページ切り替え_訪問看護1.TabStop = False
        Me.My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = en.タブシート_番号.提供サービス計画書_訪問看護
        '
        'pnl精神訪問看護指示書
        '
        Me.pnl精神訪問看護指示書._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl精神訪問看護指示書.AutoScroll = True
        Me.pnl精神訪問看護指示書.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl精神訪問看護指示書.Controls.Add(Me.grp施設名)
        Me.pnl精神訪問看護指示書.Controls.Add(Me.grp精神10_不在時の対応法)
        Me.pnl精神訪問看護指示書.Controls.Add(Me.grp精神9_緊急時の連絡先)
        Me.pnl精神訪問看護指示書.Controls.Add(Me.grp精神_現在の状況)
        Me.pnl精神訪問看護指示書.Controls.Add(Me.grp精神8_留意事項及び指示事項)
        Me.pnl精神訪問看護指示書.Controls.Add(Me.grp精神7_治療の目標)
        Me.pnl精神訪問看護指示書.Controls.Add(Me.grp精神11_特記すべき留意事項)
        Me.pnl精神訪問看護指示書.Location = New System.Drawing.Point(999, 218)
        Me.pnl精神訪問看護指示書.Name = "pnl精神訪問看護指示書"
        Me.pnl精神訪問看護指示書.Size = New System.Drawing.Size(964, 415)
        Me.pnl精神訪問看護指示書.TabIndex = 2
        '
        'grp施設名
        '
        Me.grp施設名.Controls.Add(Me.hist精神_施設名)
        Me.grp施設名.Location = New System.Drawing.Point(681, 8)
        Me.grp施設名.Name = "grp施設名"
        Me.grp施設名.Size = New System.Drawing.Size(259, 43)
        Me.grp施設名.TabIndex = 0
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
        Me.hist精神_施設名.ImeMode = System.Windows.Forms.ImeMode.On
        Me.hist精神_施設名.Location = New System.Drawing.Point(8, 17)
        Me.hist精神_施設名.Name = "hist精神_施設名"
        Me.hist精神_施設名.Size = New System.Drawing.Size(240, 20)
        Me.hist精神_施設名.TabIndex = 0
        Me.hist精神_施設名.Tag = "精神_施設名,varchar,36"
        '
        'grp精神10_不在時の対応法
        '
        Me.grp精神10_不在時の対応法.Controls.Add(Me.Ttxt精神10_不在時の対応法)
        Me.grp精神10_不在時の対応法.Location = New System.Drawing.Point(482, 681)
        Me.grp精神10_不在時の対応法.Name = "grp精神10_不在時の対応法"
        Me.grp精神10_不在時の対応法.Size = New System.Drawing.Size(458, 58)
        Me.grp精神10_不在時の対応法.TabIndex = 5
        Me.grp精神10_不在時の対応法.TabStop = False
        Me.grp精神10_不在時の対応法.Text = "１０．不在時の対応法"
        '
        'Ttxt精神10_不在時の対応法
        '
        Me.Ttxt精神10_不在時の対応法._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神10_不在時の対応法._hasMaxHeight = False
        Me.Ttxt精神10_不在時の対応法._MyText = ""
        Me.Ttxt精神10_不在時の対応法._ReadOnly = False
        Me.Ttxt精神10_不在時の対応法.Location = New System.Drawing.Point(8, 14)
        Me.Ttxt精神10_不在時の対応法.MaxLength = 1000
        Me.Ttxt精神10_不在時の対応法.Name = "Ttxt精神10_不在時の対応法"
        Me.Ttxt精神10_不在時の対応法.Size = New System.Drawing.Size(432, 36)
        Me.Ttxt精神10_不在時の対応法.TabIndex = 0
        Me.Ttxt精神10_不在時の対応法.Tag = "精神_不在時の対応法,varchar,2000"
        Me.Ttxt精神10_不在時の対応法.入力行数 = 2
        Me.Ttxt精神10_不在時の対応法.行数 = 2
        '
        'grp精神9_緊急時の連絡先
        '
        Me.grp精神9_緊急時の連絡先.Controls.Add(Me.Ttxt精神9_緊急時の連絡先)
        Me.grp精神9_緊急時の連絡先.Location = New System.Drawing.Point(482, 617)
        Me.grp精神9_緊急時の連絡先.Name = "grp精神9_緊急時の連絡先"
        Me.grp精神9_緊急時の連絡先.Size = New System.Drawing.Size(458, 58)
        Me.grp精神9_緊急時の連絡先.TabIndex = 4
        Me.grp精神9_緊急時の連絡先.TabStop = False
        Me.grp精神9_緊急時の連絡先.Text = "９．緊急時の連絡先"
        '
        'Ttxt精神9_緊急時の連絡先
        '
        Me.Ttxt精神9_緊急時の連絡先._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神9_緊急時の連絡先._hasMaxHeight = False
        Me.Ttxt精神9_緊急時の連絡先._MyText = ""
        Me.Ttxt精神9_緊急時の連絡先._ReadOnly = False
        Me.Ttxt精神9_緊急時の連絡先.Location = New System.Drawing.Point(8, 14)
        Me.Ttxt精神9_緊急時の連絡先.MaxLength = 1000
        Me.Ttxt精神9_緊急時の連絡先.Name = "Ttxt精神9_緊急時の連絡先"
        Me.Ttxt精神9_緊急時の連絡先.Size = New System.Drawing.Size(432, 36)
        Me.Ttxt精神9_緊急時の連絡先.TabIndex = 0
        Me.Ttxt精神9_緊急時の連絡先.Tag = "精神_緊急時の連絡先,varchar,2000"
        Me.Ttxt精神9_緊急時の連絡先.入力行数 = 2
        Me.Ttxt精神9_緊急時の連絡先.行数 = 2
        '
        'grp精神_現在の状況
        '
        Me.grp精神_現在の状況.Controls.Add(Me.grp精神6_日常生活自立度)
        Me.grp精神_現在の状況.Controls.Add(Me.grp精神5_病識)
        Me.grp精神_現在の状況.Controls.Add(Me.grp精神3_病状治療状態)
        Me.grp精神_現在の状況.Location = New System.Drawing.Point(15, 280)
        Me.grp精神_現在の状況.Name = "grp精神_現在の状況"
        Me.grp精神_現在の状況.Size = New System.Drawing.Size(458, 328)
        Me.grp精神_現在の状況.TabIndex = 1
        Me.grp精神_現在の状況.TabStop = False
        Me.grp精神_現在の状況.Text = "現在の状況"
        '
        'grp精神6_日常生活自立度
        '
        Me.grp精神6_日常生活自立度.Controls.Add(Me.GroupBox25)
        Me.grp精神6_日常生活自立度.Location = New System.Drawing.Point(13, 234)
        Me.grp精神6_日常生活自立度.Name = "grp精神6_日常生活自立度"
        Me.grp精神6_日常生活自立度.Size = New System.Drawing.Size(439, 82)
        Me.grp精神6_日常生活自立度.TabIndex = 2
        Me.grp精神6_日常生活自立度.TabStop = False
        Me.grp精神6_日常生活自立度.Text = "６．日常生活自立度"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadioButton3)
        Me.GroupBox25.Controls.Add(Me.RadioButton4)
        Me.GroupBox25.Controls.Add(Me.RadioButton19)
        Me.GroupBox25.Controls.Add(Me.RadioButton20)
        Me.GroupBox25.Controls.Add(Me.RadioButton29)
        Me.GroupBox25.Controls.Add(Me.RadioButton30)
        Me.GroupBox25.Controls.Add(Me.RadioButton31)
        Me.GroupBox25.Controls.Add(Me.RadioButton32)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 19)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(415, 57)
        Me.GroupBox25.TabIndex = 12
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "認知症の状況"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(329, 35)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton3.TabIndex = 7
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "精神_認知症の状況,varchar,8,M"
        Me.RadioButton3.Text = "Ｍ"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(278, 35)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton4.TabIndex = 6
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "精神_認知症の状況,varchar,8,Ⅳ"
        Me.RadioButton4.Text = "Ⅳ"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(227, 35)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton19.TabIndex = 5
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "精神_認知症の状況,varchar,8,Ⅲb"
        Me.RadioButton19.Text = "Ⅲｂ"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(176, 35)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton20.TabIndex = 4
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "精神_認知症の状況,varchar,8,Ⅲa"
        Me.RadioButton20.Text = "Ⅲａ"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(125, 35)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton29.TabIndex = 3
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "精神_認知症の状況,varchar,8,Ⅱb"
        Me.RadioButton29.Text = "Ⅱｂ"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(72, 35)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton30.TabIndex = 2
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Tag = "精神_認知症の状況,varchar,8,Ⅱa"
        Me.RadioButton30.Text = "Ⅱａ"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(19, 35)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton31.TabIndex = 1
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Tag = "精神_認知症の状況,varchar,8,Ⅰ"
        Me.RadioButton31.Text = "Ⅰ"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton32.TabIndex = 0
        Me.RadioButton32.TabStop = True
        Me.RadioButton32.Tag = "精神_認知症の状況,varchar,8,自立"
        Me.RadioButton32.Text = "自立"
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'grp精神5_病識
        '
        Me.grp精神5_病識.Controls.Add(Me.Ttxt精神5_病識)
        Me.grp精神5_病識.Location = New System.Drawing.Point(11, 128)
        Me.grp精神5_病識.Name = "grp精神5_病識"
        Me.grp精神5_病識.Size = New System.Drawing.Size(441, 100)
        Me.grp精神5_病識.TabIndex = 1
        Me.grp精神5_病識.TabStop = False
        Me.grp精神5_病識.Text = "５．病識"
        '
        'Ttxt精神5_病識
        '
        Me.Ttxt精神5_病識._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神5_病識._hasMaxHeight = False
        Me.Ttxt精神5_病識._MyText = ""
        Me.Ttxt精神5_病識._ReadOnly = False
        Me.Ttxt精神5_病識.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt精神5_病識.MaxLength = 1500
        Me.Ttxt精神5_病識.Name = "Ttxt精神5_病識"
        Me.Ttxt精神5_病識.Size = New System.Drawing.Size(427, 72)
        Me.Ttxt精神5_病識.TabIndex = 0
        Me.Ttxt精神5_病識.Tag = "精神_病識,varchar,3000"
        Me.Ttxt精神5_病識.入力行数 = 2
        Me.Ttxt精神5_病識.行数 = 5
        '
        'grp精神3_病状治療状態
        '
        Me.grp精神3_病状治療状態.Controls.Add(Me.Ttxt精神3_病状治療状態)
        Me.grp精神3_病状治療状態.Location = New System.Drawing.Point(8, 18)
        Me.grp精神3_病状治療状態.Name = "grp精神3_病状治療状態"
        Me.grp精神3_病状治療状態.Size = New System.Drawing.Size(441, 104)
        Me.grp精神3_病状治療状態.TabIndex = 0
        Me.grp精神3_病状治療状態.TabStop = False
        Me.grp精神3_病状治療状態.Text = "３．病状・治療状態"
        '
        'Ttxt精神3_病状治療状態
        '
        Me.Ttxt精神3_病状治療状態._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神3_病状治療状態._hasMaxHeight = False
        Me.Ttxt精神3_病状治療状態._MyText = ""
        Me.Ttxt精神3_病状治療状態._ReadOnly = False
        Me.Ttxt精神3_病状治療状態.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt精神3_病状治療状態.MaxLength = 1500
        Me.Ttxt精神3_病状治療状態.Name = "Ttxt精神3_病状治療状態"
        Me.Ttxt精神3_病状治療状態.Size = New System.Drawing.Size(427, 72)
        Me.Ttxt精神3_病状治療状態.TabIndex = 0
        Me.Ttxt精神3_病状治療状態.Tag = "精神_病状_治療状態,varchar,1500"
        Me.Ttxt精神3_病状治療状態.入力行数 = 2
        Me.Ttxt精神3_病状治療状態.行数 = 5
        '
        'grp精神8_留意事項及び指示事項
        '
        Me.grp精神8_留意事項及び指示事項.Controls.Add(Me.grp精神8_6_身体合併症の発症悪化の防止)
        Me.grp精神8_留意事項及び指示事項.Controls.Add(Me.grp精神8_5_薬物療法継続への援助)
        Me.grp精神8_留意事項及び指示事項.Controls.Add(Me.grp精神8_7_その他)
        Me.grp精神8_留意事項及び指示事項.Controls.Add(Me.grp精神8_4_社会資源活用)
        Me.grp精神8_留意事項及び指示事項.Controls.Add(Me.grp精神8_1_生活習慣リズム)
        Me.grp精神8_留意事項及び指示事項.Controls.Add(Me.grp精神8_3_対人関係)
        Me.grp精神8_留意事項及び指示事項.Controls.Add(Me.grp精神8_2_生活技術等)
        Me.grp精神8_留意事項及び指示事項.Location = New System.Drawing.Point(482, 130)
        Me.grp精神8_留意事項及び指示事項.Name = "grp精神8_留意事項及び指示事項"
        Me.grp精神8_留意事項及び指示事項.Size = New System.Drawing.Size(458, 478)
        Me.grp精神8_留意事項及び指示事項.TabIndex = 3
        Me.grp精神8_留意事項及び指示事項.TabStop = False
        Me.grp精神8_留意事項及び指示事項.Text = "８．精神訪問看護に関する留意事項及び指示事項"
        '
        'grp精神8_6_身体合併症の発症悪化の防止
        '
        Me.grp精神8_6_身体合併症の発症悪化の防止.Controls.Add(Me.TTxt精神8_6_身体合併症の発症悪化の防止)
        Me.grp精神8_6_身体合併症の発症悪化の防止.Location = New System.Drawing.Point(9, 341)
        Me.grp精神8_6_身体合併症の発症悪化の防止.Name = "grp精神8_6_身体合併症の発症悪化の防止"
        Me.grp精神8_6_身体合併症の発症悪化の防止.Size = New System.Drawing.Size(432, 58)
        Me.grp精神8_6_身体合併症の発症悪化の防止.TabIndex = 5
        Me.grp精神8_6_身体合併症の発症悪化の防止.TabStop = False
        Me.grp精神8_6_身体合併症の発症悪化の防止.Text = "６．身体合併症の発症・悪化の防止"
        '
        'TTxt精神8_6_身体合併症の発症悪化の防止
        '
        Me.TTxt精神8_6_身体合併症の発症悪化の防止._BackColor = System.Drawing.SystemColors.Window
        Me.TTxt精神8_6_身体合併症の発症悪化の防止._hasMaxHeight = False
        Me.TTxt精神8_6_身体合併症の発症悪化の防止._MyText = ""
        Me.TTxt精神8_6_身体合併症の発症悪化の防止._ReadOnly = False
        Me.TTxt精神8_6_身体合併症の発症悪化の防止.Location = New System.Drawing.Point(6, 14)
        Me.TTxt精神8_6_身体合併症の発症悪化の防止.MaxLength = 1500
        Me.TTxt精神8_6_身体合併症の発症悪化の防止.Name = "TTxt精神8_6_身体合併症の発症悪化の防止"
        Me.TTxt精神8_6_身体合併症の発症悪化の防止.Size = New System.Drawing.Size(418, 36)
        Me.TTxt精神8_6_身体合併症の発症悪化の防止.TabIndex = 0
        Me.TTxt精神8_6_身体合併症の発症悪化の防止.Tag = "精神_留意事項_身体合併症,varchar,3000"
        Me.TTxt精神8_6_身体合併症の発症悪化の防止.入力行数 = 2
        Me.TTxt精神8_6_身体合併症の発症悪化の防止.行数 = 2
        '
        'grp精神8_5_薬物療法継続への援助
        '
        Me.grp精神8_5_薬物療法継続への援助.Controls.Add(Me.TTxt精神8_5_薬物療法継続への援助)
        Me.grp精神8_5_薬物療法継続への援助.Location = New System.Drawing.Point(9, 275)
        Me.grp精神8_5_薬物療法継続への援助.Name = "grp精神8_5_薬物療法継続への援助"
        Me.grp精神8_5_薬物療法継続への援助.Size = New System.Drawing.Size(432, 58)
        Me.grp精神8_5_薬物療法継続への援助.TabIndex = 4
        Me.grp精神8_5_薬物療法継続への援助.TabStop = False
        Me.grp精神8_5_薬物療法継続への援助.Text = "５．薬物療法継続への援助"
        '
        'TTxt精神8_5_薬物療法継続への援助
        '
        Me.TTxt精神8_5_薬物療法継続への援助._BackColor = System.Drawing.SystemColors.Window
        Me.TTxt精神8_5_薬物療法継続への援助._hasMaxHeight = False
        Me.TTxt精神8_5_薬物療法継続への援助._MyText = ""
        Me.TTxt精神8_5_薬物療法継続への援助._ReadOnly = False
        Me.TTxt精神8_5_薬物療法継続への援助.Location = New System.Drawing.Point(6, 14)
        Me.TTxt精神8_5_薬物療法継続への援助.MaxLength = 1500
        Me.TTxt精神8_5_薬物療法継続への援助.Name = "TTxt精神8_5_薬物療法継続への援助"
        Me.TTxt精神8_5_薬物療法継続への援助.Size = New System.Drawing.Size(418, 36)
        Me.TTxt精神8_5_薬物療法継続への援助.TabIndex = 0
        Me.TTxt精神8_5_薬物療法継続への援助.Tag = "精神_留意事項_薬物療法,varchar,3000"
        Me.TTxt精神8_5_薬物療法継続への援助.入力行数 = 2
        Me.TTxt精神8_5_薬物療法継続への援助.行数 = 2
        '
        'grp精神8_7_その他
        '
        Me.grp精神8_7_その他.Controls.Add(Me.Ttxt精神8_7_その他)
        Me.grp精神8_7_その他.Location = New System.Drawing.Point(9, 407)
        Me.grp精神8_7_その他.Name = "grp精神8_7_その他"
        Me.grp精神8_7_その他.Size = New System.Drawing.Size(432, 58)
        Me.grp精神8_7_その他.TabIndex = 6
        Me.grp精神8_7_その他.TabStop = False
        Me.grp精神8_7_その他.Text = "７．その他"
        '
        'Ttxt精神8_7_その他
        '
        Me.Ttxt精神8_7_その他._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神8_7_その他._hasMaxHeight = False
        Me.Ttxt精神8_7_その他._MyText = ""
        Me.Ttxt精神8_7_その他._ReadOnly = False
        Me.Ttxt精神8_7_その他.Location = New System.Drawing.Point(6, 14)
        Me.Ttxt精神8_7_その他.MaxLength = 1500
        Me.Ttxt精神8_7_その他.Name = "Ttxt精神8_7_その他"
        Me.Ttxt精神8_7_その他.Size = New System.Drawing.Size(418, 36)
        Me.Ttxt精神8_7_その他.TabIndex = 0
        Me.Ttxt精神8_7_その他.Tag = "精神_留意事項_その他,varchar,3000"
        Me.Ttxt精神8_7_その他.入力行数 = 2
        Me.Ttxt精神8_7_その他.行数 = 2
        '
        'grp精神8_4_社会資源活用
        '
        Me.grp精神8_4_社会資源活用.Controls.Add(Me.Ttxt精神8_4_社会資源活用)
        Me.grp精神8_4_社会資源活用.Location = New System.Drawing.Point(9, 210)
        Me.grp精神8_4_社会資源活用.Name = "grp精神8_4_社会資源活用"
        Me.grp精神8_4_社会資源活用.Size = New System.Drawing.Size(432, 58)
        Me.grp精神8_4_社会資源活用.TabIndex = 3
        Me.grp精神8_4_社会資源活用.TabStop = False
        Me.grp精神8_4_社会資源活用.Text = "４．社会資源活用の支援"
        '
        'Ttxt精神8_4_社会資源活用
        '
        Me.Ttxt精神8_4_社会資源活用._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神8_4_社会資源活用._hasMaxHeight = False
        Me.Ttxt精神8_4_社会資源活用._MyText = ""
        Me.Ttxt精神8_4_社会資源活用._ReadOnly = False
        Me.Ttxt精神8_4_社会資源活用.Location = New System.Drawing.Point(6, 14)
        Me.Ttxt精神8_4_社会資源活用.MaxLength = 1500
        Me.Ttxt精神8_4_社会資源活用.Name = "Ttxt精神8_4_社会資源活用"
        Me.Ttxt精神8_4_社会資源活用.Size = New System.Drawing.Size(418, 36)
        Me.Ttxt精神8_4_社会資源活用.TabIndex = 0
        Me.Ttxt精神8_4_社会資源活用.Tag = "精神_留意事項_社会資源,varchar,3000"
        Me.Ttxt精神8_4_社会資源活用.入力行数 = 2
        Me.Ttxt精神8_4_社会資源活用.行数 = 2
        '
        'grp精神8_1_生活習慣リズム
        '
        Me.grp精神8_1_生活習慣リズム.Controls.Add(Me.Ttxt精神8_1_生活習慣リズム)
        Me.grp精神8_1_生活習慣リズム.Location = New System.Drawing.Point(9, 18)
        Me.grp精神8_1_生活習慣リズム.Name = "grp精神8_1_生活習慣リズム"
        Me.grp精神8_1_生活習慣リズム.Size = New System.Drawing.Size(432, 58)
        Me.grp精神8_1_生活習慣リズム.TabIndex = 0
        Me.grp精神8_1_生活習慣リズム.TabStop = False
        Me.grp精神8_1_生活習慣リズム.Text = "１．生活習慣、生活リズムの確立"
        '
        'Ttxt精神8_1_生活習慣リズム
        '
        Me.Ttxt精神8_1_生活習慣リズム._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神8_1_生活習慣リズム._hasMaxHeight = False
        Me.Ttxt精神8_1_生活習慣リズム._MyText = ""
        Me.Ttxt精神8_1_生活習慣リズム._ReadOnly = False
        Me.Ttxt精神8_1_生活習慣リズム.Location = New System.Drawing.Point(6, 14)
        Me.Ttxt精神8_1_生活習慣リズム.MaxLength = 1500
        Me.Ttxt精神8_1_生活習慣リズム.Name = "Ttxt精神8_1_生活習慣リズム"
        Me.Ttxt精神8_1_生活習慣リズム.Size = New System.Drawing.Size(418, 36)
        Me.Ttxt精神8_1_生活習慣リズム.TabIndex = 0
        Me.Ttxt精神8_1_生活習慣リズム.Tag = "精神_留意事項_生活習慣,varchar,3000"
        Me.Ttxt精神8_1_生活習慣リズム.入力行数 = 2
        Me.Ttxt精神8_1_生活習慣リズム.行数 = 2
        '
        'grp精神8_3_対人関係
        '
        Me.grp精神8_3_対人関係.Controls.Add(Me.Ttxt精神8_3_対人関係)
        Me.grp精神8_3_対人関係.Location = New System.Drawing.Point(9, 146)
        Me.grp精神8_3_対人関係.Name = "grp精神8_3_対人関係"
        Me.grp精神8_3_対人関係.Size = New System.Drawing.Size(432, 58)
        Me.grp精神8_3_対人関係.TabIndex = 2
        Me.grp精神8_3_対人関係.TabStop = False
        Me.grp精神8_3_対人関係.Text = "３．対人関係の改善"
        '
        'Ttxt精神8_3_対人関係
        '
        Me.Ttxt精神8_3_対人関係._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神8_3_対人関係._hasMaxHeight = False
        Me.Ttxt精神8_3_対人関係._MyText = ""
        Me.Ttxt精神8_3_対人関係._ReadOnly = False
        Me.Ttxt精神8_3_対人関係.Location = New System.Drawing.Point(4, 16)
        Me.Ttxt精神8_3_対人関係.MaxLength = 1500
        Me.Ttxt精神8_3_対人関係.Name = "Ttxt精神8_3_対人関係"
        Me.Ttxt精神8_3_対人関係.Size = New System.Drawing.Size(420, 36)
        Me.Ttxt精神8_3_対人関係.TabIndex = 0
        Me.Ttxt精神8_3_対人関係.Tag = "精神_留意事項_対人関係,varchar,3000"
        Me.Ttxt精神8_3_対人関係.入力行数 = 2
        Me.Ttxt精神8_3_対人関係.行数 = 2
        '
        'grp精神8_2_生活技術等
        '
        Me.grp精神8_2_生活技術等.Controls.Add(Me.Ttxt精神8_2_生活技術等)
        Me.grp精神8_2_生活技術等.Location = New System.Drawing.Point(9, 82)
        Me.grp精神8_2_生活技術等.Name = "grp精神8_2_生活技術等"
        Me.grp精神8_2_生活技術等.Size = New System.Drawing.Size(432, 58)
        Me.grp精神8_2_生活技術等.TabIndex = 1
        Me.grp精神8_2_生活技術等.TabStop = False
        Me.grp精神8_2_生活技術等.Text = "２．生活技術、家事能力、社会技能等の獲得"
        '
        'Ttxt精神8_2_生活技術等
        '
        Me.Ttxt精神8_2_生活技術等._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神8_2_生活技術等._hasMaxHeight = False
        Me.Ttxt精神8_2_生活技術等._MyText = ""
        Me.Ttxt精神8_2_生活技術等._ReadOnly = False
        Me.Ttxt精神8_2_生活技術等.Location = New System.Drawing.Point(6, 14)
        Me.Ttxt精神8_2_生活技術等.MaxLength = 1500
        Me.Ttxt精神8_2_生活技術等.Name = "Ttxt精神8_2_生活技術等"
        Me.Ttxt精神8_2_生活技術等.Size = New System.Drawing.Size(418, 36)
        Me.Ttxt精神8_2_生活技術等.TabIndex = 0
        Me.Ttxt精神8_2_生活技術等.Tag = "精神_留意事項_生活技術,varchar,3000"
        Me.Ttxt精神8_2_生活技術等.入力行数 = 2
        Me.Ttxt精神8_2_生活技術等.行数 = 2
        '
        'grp精神7_治療の目標
        '
        Me.grp精神7_治療の目標.Controls.Add(Me.Ttxt精神7_治療の目標)
        Me.grp精神7_治療の目標.Location = New System.Drawing.Point(482, 48)
        Me.grp精神7_治療の目標.Name = "grp精神7_治療の目標"
        Me.grp精神7_治療の目標.Size = New System.Drawing.Size(458, 76)
        Me.grp精神7_治療の目標.TabIndex = 2
        Me.grp精神7_治療の目標.TabStop = False
        Me.grp精神7_治療の目標.Text = "７．治療の目標"
        '
        'Ttxt精神7_治療の目標
        '
        Me.Ttxt精神7_治療の目標._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神7_治療の目標._hasMaxHeight = False
        Me.Ttxt精神7_治療の目標._MyText = ""
        Me.Ttxt精神7_治療の目標._ReadOnly = False
        Me.Ttxt精神7_治療の目標.Location = New System.Drawing.Point(9, 18)
        Me.Ttxt精神7_治療の目標.MaxLength = 1500
        Me.Ttxt精神7_治療の目標.Name = "Ttxt精神7_治療の目標"
        Me.Ttxt精神7_治療の目標.Size = New System.Drawing.Size(440, 48)
        Me.Ttxt精神7_治療の目標.TabIndex = 0
        Me.Ttxt精神7_治療の目標.Tag = "精神_治療の目標,varchar,3000"
        Me.Ttxt精神7_治療の目標.入力行数 = 2
        Me.Ttxt精神7_治療の目標.行数 = 3
        '
        'grp精神11_特記すべき留意事項
        '
        Me.grp精神11_特記すべき留意事項.Controls.Add(Me.Ttxt精神11_特記すべき留意事項)
        Me.grp精神11_特記すべき留意事項.Location = New System.Drawing.Point(482, 745)
        Me.grp精神11_特記すべき留意事項.Name = "grp精神11_特記すべき留意事項"
        Me.grp精神11_特記すべき留意事項.Size = New System.Drawing.Size(458, 90)
        Me.grp精神11_特記すべき留意事項.TabIndex = 6
        Me.grp精神11_特記すべき留意事項.TabStop = False
        Me.grp精神11_特記すべき留意事項.Text = "１１．特記すべき留意事項"
        '
        'Ttxt精神11_特記すべき留意事項
        '
        Me.Ttxt精神11_特記すべき留意事項._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt精神11_特記すべき留意事項._hasMaxHeight = False
        Me.Ttxt精神11_特記すべき留意事項._MyText = ""
        Me.Ttxt精神11_特記すべき留意事項._ReadOnly = False
        Me.Ttxt精神11_特記すべき留意事項.Location = New System.Drawing.Point(9, 18)
        Me.Ttxt精神11_特記すべき留意事項.MaxLength = 1500
        Me.Ttxt精神11_特記すべき留意事項.Name = "Ttxt精神11_特記すべき留意事項"
        Me.Ttxt精神11_特記すべき留意事項.Size = New System.Drawing.Size(432, 60)
        Me.Ttxt精神11_特記すべき留意事項.TabIndex = 0
        Me.Ttxt精神11_特記すべき留意事項.Tag = "精神_特記すべき留意事項,varchar,3000"
        Me.Ttxt精神11_特記すべき留意事項.入力行数 = 2
        Me.Ttxt精神11_特記すべき留意事項.行数 = 4
        '
        'pnl特別訪問看護指示書
        '
        Me.pnl特別訪問看護指示書._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl特別訪問看護指示書.AutoScroll = True
        Me.pnl特別訪問看護指示書.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl特別訪問看護指示書.Controls.Add(Me.grp特別5_緊急時の連絡先等)
        Me.pnl特別訪問看護指示書.Controls.Add(Me.grp特別2_病状主訴)
        Me.pnl特別訪問看護指示書.Controls.Add(Me.grp特別4_点滴注射指示内容)
        Me.pnl特別訪問看護指示書.Controls.Add(Me.grp特別3_留意事項及び指示事項)
        Me.pnl特別訪問看護指示書.Location = New System.Drawing.Point(1969, 218)
        Me.pnl特別訪問看護指示書.Name = "pnl特別訪問看護指示書"
        Me.pnl特別訪問看護指示書.Size = New System.Drawing.Size(964, 415)
        Me.pnl特別訪問看護指示書.TabIndex = 4
        '
        'grp特別5_緊急時の連絡先等
        '
        Me.grp特別5_緊急時の連絡先等.Controls.Add(Me.Ttxt特別5_緊急時の連絡先等)
        Me.grp特別5_緊急時の連絡先等.Location = New System.Drawing.Point(477, 121)
        Me.grp特別5_緊急時の連絡先等.Name = "grp特別5_緊急時の連絡先等"
        Me.grp特別5_緊急時の連絡先等.Size = New System.Drawing.Size(458, 100)
        Me.grp特別5_緊急時の連絡先等.TabIndex = 3
        Me.grp特別5_緊急時の連絡先等.TabStop = False
        Me.grp特別5_緊急時の連絡先等.Text = "５．緊急時の連絡先等"
        '
        'Ttxt特別5_緊急時の連絡先等
        '
        Me.Ttxt特別5_緊急時の連絡先等._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt特別5_緊急時の連絡先等._hasMaxHeight = False
        Me.Ttxt特別5_緊急時の連絡先等._MyText = ""
        Me.Ttxt特別5_緊急時の連絡先等._ReadOnly = False
        Me.Ttxt特別5_緊急時の連絡先等.Location = New System.Drawing.Point(9, 18)
        Me.Ttxt特別5_緊急時の連絡先等.MaxLength = 1000
        Me.Ttxt特別5_緊急時の連絡先等.Name = "Ttxt特別5_緊急時の連絡先等"
        Me.Ttxt特別5_緊急時の連絡先等.Size = New System.Drawing.Size(440, 72)
        Me.Ttxt特別5_緊急時の連絡先等.TabIndex = 0
        Me.Ttxt特別5_緊急時の連絡先等.Tag = "特別_緊急時の連絡先,varchar,2000"
        Me.Ttxt特別5_緊急時の連絡先等.入力行数 = 2
        Me.Ttxt特別5_緊急時の連絡先等.行数 = 5
        '
        'grp特別2_病状主訴
        '
        Me.grp特別2_病状主訴.Controls.Add(Me.Ttxt特別2_病状主訴)
        Me.grp特別2_病状主訴.Location = New System.Drawing.Point(8, 148)
        Me.grp特別2_病状主訴.Name = "grp特別2_病状主訴"
        Me.grp特別2_病状主訴.Size = New System.Drawing.Size(463, 102)
        Me.grp特別2_病状主訴.TabIndex = 0
        Me.grp特別2_病状主訴.TabStop = False
        Me.grp特別2_病状主訴.Text = "２．病状・主訴"
        '
        'Ttxt特別2_病状主訴
        '
        Me.Ttxt特別2_病状主訴._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt特別2_病状主訴._hasMaxHeight = False
        Me.Ttxt特別2_病状主訴._MyText = ""
        Me.Ttxt特別2_病状主訴._ReadOnly = False
        Me.Ttxt特別2_病状主訴.Location = New System.Drawing.Point(15, 18)
        Me.Ttxt特別2_病状主訴.MaxLength = 1500
        Me.Ttxt特別2_病状主訴.Name = "Ttxt特別2_病状主訴"
        Me.Ttxt特別2_病状主訴.Size = New System.Drawing.Size(440, 72)
        Me.Ttxt特別2_病状主訴.TabIndex = 0
        Me.Ttxt特別2_病状主訴.Tag = "特別_病状主訴,varchar,3000"
        Me.Ttxt特別2_病状主訴.入力行数 = 2
        Me.Ttxt特別2_病状主訴.行数 = 5
        '
        'grp特別4_点滴注射指示内容
        '
        Me.grp特別4_点滴注射指示内容.Controls.Add(Me.Ttxt特別4_点滴注射指示内容)
        Me.grp特別4_点滴注射指示内容.Location = New System.Drawing.Point(477, 8)
        Me.grp特別4_点滴注射指示内容.Name = "grp特別4_点滴注射指示内容"
        Me.grp特別4_点滴注射指示内容.Size = New System.Drawing.Size(458, 100)
        Me.grp特別4_点滴注射指示内容.TabIndex = 2
        Me.grp特別4_点滴注射指示内容.TabStop = False
        Me.grp特別4_点滴注射指示内容.Text = "４．点滴注射指示内容(投与薬剤・投与量・投与方法等)"
        '
        'Ttxt特別4_点滴注射指示内容
        '
        Me.Ttxt特別4_点滴注射指示内容._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt特別4_点滴注射指示内容._hasMaxHeight = False
        Me.Ttxt特別4_点滴注射指示内容._MyText = ""
        Me.Ttxt特別4_点滴注射指示内容._ReadOnly = False
        Me.Ttxt特別4_点滴注射指示内容.Location = New System.Drawing.Point(9, 18)
        Me.Ttxt特別4_点滴注射指示内容.MaxLength = 1000
        Me.Ttxt特別4_点滴注射指示内容.Name = "Ttxt特別4_点滴注射指示内容"
        Me.Ttxt特別4_点滴注射指示内容.Size = New System.Drawing.Size(440, 72)
        Me.Ttxt特別4_点滴注射指示内容.TabIndex = 0
        Me.Ttxt特別4_点滴注射指示内容.Tag = "特別_点滴注射指示内容,varchar,2000"
        Me.Ttxt特別4_点滴注射指示内容.入力行数 = 2
        Me.Ttxt特別4_点滴注射指示内容.行数 = 5
        '
        'grp特別3_留意事項及び指示事項
        '
        Me.grp特別3_留意事項及び指示事項.Controls.Add(Me.Ttxt特別3_留意事項及び指示事項)
        Me.grp特別3_留意事項及び指示事項.Location = New System.Drawing.Point(8, 256)
        Me.grp特別3_留意事項及び指示事項.Name = "grp特別3_留意事項及び指示事項"
        Me.grp特別3_留意事項及び指示事項.Size = New System.Drawing.Size(463, 102)
        Me.grp特別3_留意事項及び指示事項.TabIndex = 1
        Me.grp特別3_留意事項及び指示事項.TabStop = False
        Me.grp特別3_留意事項及び指示事項.Text = "３．留意事項及び指示事項"
        '
        'Ttxt特別3_留意事項及び指示事項
        '
        Me.Ttxt特別3_留意事項及び指示事項._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt特別3_留意事項及び指示事項._hasMaxHeight = False
        Me.Ttxt特別3_留意事項及び指示事項._MyText = ""
        Me.Ttxt特別3_留意事項及び指示事項._ReadOnly = False
        Me.Ttxt特別3_留意事項及び指示事項.Location = New System.Drawing.Point(14, 18)
        Me.Ttxt特別3_留意事項及び指示事項.MaxLength = 1500
        Me.Ttxt特別3_留意事項及び指示事項.Name = "Ttxt特別3_留意事項及び指示事項"
        Me.Ttxt特別3_留意事項及び指示事項.Size = New System.Drawing.Size(440, 72)
        Me.Ttxt特別3_留意事項及び指示事項.TabIndex = 0
        Me.Ttxt特別3_留意事項及び指示事項.Tag = "特別_留意事項及び指示事項,varchar,3000"
        Me.Ttxt特別3_留意事項及び指示事項.入力行数 = 2
        Me.Ttxt特別3_留意事項及び指示事項.行数 = 5
        '
        'pnl訪問看護指示書
        '
        Me.pnl訪問看護指示書._IsマウスクリックによるAutoScroll不可 = True
        Me.pnl訪問看護指示書.AutoScroll = True
        Me.pnl訪問看護指示書.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl訪問看護指示書.Controls.Add(Me.grp訪問介護事業所への指示)
        Me.pnl訪問看護指示書.Controls.Add(Me.grp14指示医師)
        Me.pnl訪問看護指示書.Controls.Add(Me.My医療主たる傷病_指示書)
        Me.pnl訪問看護指示書.Controls.Add(Me.My訪問看護指示期間)
        Me.pnl訪問看護指示書.Controls.Add(Me.grp9在宅患者点滴注射に関する指示)
        Me.pnl訪問看護指示書.Controls.Add(Me.grp13他の訪問看護ステーションへの指示)
        Me.pnl訪問看護指示書.Controls.Add(Me.grp12特記すべき留意事項)
        Me.pnl訪問看護指示書.Controls.Add(Me.grp11不在時の対応法)
        Me.pnl訪問看護指示書.Controls.Add(Me.grp10緊急時の連絡法)
        Me.pnl訪問看護指示書.Controls.Add(Me.grp8留意事項及び指示事項)
        Me.pnl訪問看護指示書.Controls.Add(Me.grp通常_現在の状況)
        Me.pnl訪問看護指示書.Location = New System.Drawing.Point(18, 218)
        Me.pnl訪問看護指示書.Name = "pnl訪問看護指示書"
        Me.pnl訪問看護指示書.Size = New System.Drawing.Size(964, 415)
        Me.pnl訪問看護指示書.TabIndex = 3
        '
        'grp訪問介護事業所への指示
        '
        Me.grp訪問介護事業所への指示.Controls.Add(Me.grp訪問介護事業所名)
        Me.grp訪問介護事業所への指示.Controls.Add(Me.rdo有り_介護事業所)
        Me.grp訪問介護事業所への指示.Controls.Add(Me.rdo無し_介護事業所)
        Me.grp訪問介護事業所への指示.Location = New System.Drawing.Point(471, 728)
        Me.grp訪問介護事業所への指示.Name = "grp訪問介護事業所への指示"
        Me.grp訪問介護事業所への指示.Size = New System.Drawing.Size(458, 95)
        Me.grp訪問介護事業所への指示.TabIndex = 9
        Me.grp訪問介護事業所への指示.TabStop = False
        Me.grp訪問介護事業所への指示.Text = "１５．たんの吸引等実施のための訪問介護事業所への指示"
        '
        'grp訪問介護事業所名
        '
        Me.grp訪問介護事業所名.Controls.Add(Me.Ttxt訪問介護事業所名)
        Me.grp訪問介護事業所名.Location = New System.Drawing.Point(49, 36)
        Me.grp訪問介護事業所名.Name = "grp訪問介護事業所名"
        Me.grp訪問介護事業所名.Size = New System.Drawing.Size(401, 47)
        Me.grp訪問介護事業所名.TabIndex = 15
        Me.grp訪問介護事業所名.TabStop = False
        Me.grp訪問介護事業所名.Text = "訪問介護事業所名"
        '
        'Ttxt訪問介護事業所名
        '
        Me.Ttxt訪問介護事業所名._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt訪問介護事業所名._hasMaxHeight = False
        Me.Ttxt訪問介護事業所名._MyText = ""
        Me.Ttxt訪問介護事業所名._ReadOnly = False
        Me.Ttxt訪問介護事業所名.Location = New System.Drawing.Point(11, 14)
        Me.Ttxt訪問介護事業所名.MaxLength = 100
        Me.Ttxt訪問介護事業所名.Name = "Ttxt訪問介護事業所名"
        Me.Ttxt訪問介護事業所名.Size = New System.Drawing.Size(380, 24)
        Me.Ttxt訪問介護事業所名.TabIndex = 0
        Me.Ttxt訪問介護事業所名.Tag = "介護事業所への指示_事業所名,varchar,200"
        Me.Ttxt訪問介護事業所名.入力行数 = 1
        Me.Ttxt訪問介護事業所名.行数 = 1
        '
        'rdo有り_介護事業所
        '
        Me.rdo有り_介護事業所.AutoSize = True
        Me.rdo有り_介護事業所.Location = New System.Drawing.Point(8, 40)
        Me.rdo有り_介護事業所.Name = "rdo有り_介護事業所"
        Me.rdo有り_介護事業所.Size = New System.Drawing.Size(35, 16)
        Me.rdo有り_介護事業所.TabIndex = 1
        Me.rdo有り_介護事業所.TabStop = True
        Me.rdo有り_介護事業所.Tag = "介護事業所への指示,varchar,16,2.あり"
        Me.rdo有り_介護事業所.Text = "有"
        Me.rdo有り_介護事業所.UseVisualStyleBackColor = True
        '
        'rdo無し_介護事業所
        '
        Me.rdo無し_介護事業所.AutoSize = True
        Me.rdo無し_介護事業所.Location = New System.Drawing.Point(8, 18)
        Me.rdo無し_介護事業所.Name = "rdo無し_介護事業所"
        Me.rdo無し_介護事業所.Size = New System.Drawing.Size(35, 16)
        Me.rdo無し_介護事業所.TabIndex = 0
        Me.rdo無し_介護事業所.TabStop = True
        Me.rdo無し_介護事業所.Tag = "介護事業所への指示,varchar,16,1.なし"
        Me.rdo無し_介護事業所.Text = "無"
        Me.rdo無し_介護事業所.UseVisualStyleBackColor = True
        '
        'grp14指示医師
        '
        Me.grp14指示医師.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp14指示医師.Controls.Add(Me.zip主治医)
        Me.grp14指示医師.Controls.Add(Me.hist市区町村_主治医)
        Me.grp14指示医師.Controls.Add(Me.btn主治医情報取得)
        Me.grp14指示医師.Controls.Add(Me.hist都道府県_主治医)
        Me.grp14指示医師.Controls.Add(Me.fax指示医師)
        Me.grp14指示医師.Controls.Add(Me.Label17)
        Me.grp14指示医師.Controls.Add(Me.txt指示医師_住所その他)
        Me.grp14指示医師.Controls.Add(Me.Label19)
        Me.grp14指示医師.Controls.Add(Me.hist指示医師_病院名)
        Me.grp14指示医師.Controls.Add(Me.hist指示医師名)
        Me.grp14指示医師.Controls.Add(Me.tel指示医師)
        Me.grp14指示医師.Controls.Add(Me.txt指示医師_病院名２)
        Me.grp14指示医師.Controls.Add(Me.Label13)
        Me.grp14指示医師.Controls.Add(Me.Label14)
        Me.grp14指示医師.Controls.Add(Me.Label16)
        Me.grp14指示医師.Location = New System.Drawing.Point(471, 829)
        Me.grp14指示医師.Name = "grp14指示医師"
        Me.grp14指示医師.Size = New System.Drawing.Size(459, 171)
        Me.grp14指示医師.TabIndex = 10
        Me.grp14指示医師.TabStop = False
        Me.grp14指示医師.Text = "１６．指示書発行元"
        '
        'zip主治医
        '
        Me.zip主治医._My郵便番号 = ""
        Me.zip主治医._p入力_住所 = Me.txt指示医師_住所その他
        Me.zip主治医._p入力_市区町村 = Me.hist市区町村_主治医
        Me.zip主治医._p入力_都道府県 = Me.hist都道府県_主治医
        Me.zip主治医.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip主治医.is郵便番号住所取得可能 = False
        Me.zip主治医.Location = New System.Drawing.Point(71, 89)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(63, 20)
        Me.zip主治医.TabIndex = 7
        Me.zip主治医.Tag = "主治医住所_郵便番号,varchar,8"
        '
        'txt指示医師_住所その他
        '
        Me.txt指示医師_住所その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt指示医師_住所その他.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt指示医師_住所その他.Location = New System.Drawing.Point(71, 115)
        Me.txt指示医師_住所その他.Name = "txt指示医師_住所その他"
        Me.txt指示医師_住所その他.Size = New System.Drawing.Size(379, 20)
        Me.txt指示医師_住所その他.TabIndex = 10
        Me.txt指示医師_住所その他.Tag = "主治医住所_その他,varchar,100"
        '
        'hist市区町村_主治医
        '
        Me.hist市区町村_主治医._MyMax漢字文字数 = 0
        Me.hist市区町村_主治医._Myかな漢字モード = True
        Me.hist市区町村_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_主治医._Myツールチップ = Nothing
        Me.hist市区町村_主治医._Myデータ取得または設定 = ""
        Me.hist市区町村_主治医._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_主治医.BackColor = System.Drawing.Color.White
        Me.hist市区町村_主治医.ImeMode = System.Windows.Forms.ImeMode.On
        Me.hist市区町村_主治医.Location = New System.Drawing.Point(226, 89)
        Me.hist市区町村_主治医.Name = "hist市区町村_主治医"
        Me.hist市区町村_主治医.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_主治医.TabIndex = 9
        Me.hist市区町村_主治医.Tag = "主治医住所_市区町村,varchar,25"
        '
        'hist都道府県_主治医
        '
        Me.hist都道府県_主治医._MyMax漢字文字数 = 0
        Me.hist都道府県_主治医._Myかな漢字モード = True
        Me.hist都道府県_主治医._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_主治医._Myツールチップ = Nothing
        Me.hist都道府県_主治医._Myデータ取得または設定 = ""
        Me.hist都道府県_主治医._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_主治医.BackColor = System.Drawing.Color.White
        Me.hist都道府県_主治医.ImeMode = System.Windows.Forms.ImeMode.On
        Me.hist都道府県_主治医.Location = New System.Drawing.Point(137, 89)
        Me.hist都道府県_主治医.Name = "hist都道府県_主治医"
        Me.hist都道府県_主治医.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_主治医.TabIndex = 8
        Me.hist都道府県_主治医.Tag = "主治医住所_都道府県,varchar,25"
        '
        'fax指示医師
        '
        Me.fax指示医師._My電話番号 = ""
        Me.fax指示医師.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fax指示医師.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.fax指示医師.Location = New System.Drawing.Point(206, 141)
        Me.fax指示医師.Name = "fax指示医師"
        Me.fax指示医師.Size = New System.Drawing.Size(85, 22)
        Me.fax指示医師.TabIndex = 14
        Me.fax指示医師.Tag = "主治医_FAX,varchar,18"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(177, 147)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "FAX"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(52, 92)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "〒"
        '
        'hist指示医師_病院名
        '
        Me.hist指示医師_病院名._MyMax漢字文字数 = 25
        Me.hist指示医師_病院名._Myかな漢字モード = True
        Me.hist指示医師_病院名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist指示医師_病院名._Myツールチップ = Nothing
        Me.hist指示医師_病院名._Myデータ取得または設定 = ""
        Me.hist指示医師_病院名._Myヒストリ項目名 = "主治医施設"
        Me.hist指示医師_病院名.BackColor = System.Drawing.Color.White
        Me.hist指示医師_病院名.Location = New System.Drawing.Point(71, 37)
        Me.hist指示医師_病院名.Name = "hist指示医師_病院名"
        Me.hist指示医師_病院名.Size = New System.Drawing.Size(230, 20)
        Me.hist指示医師_病院名.TabIndex = 2
        Me.hist指示医師_病院名.Tag = "主治医_病院名1,varchar,40"
        '
        'hist指示医師名
        '
        Me.hist指示医師名._MyMax漢字文字数 = 10
        Me.hist指示医師名._Myかな漢字モード = True
        Me.hist指示医師名._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist指示医師名._Myツールチップ = Nothing
        Me.hist指示医師名._Myデータ取得または設定 = ""
        Me.hist指示医師名._Myヒストリ項目名 = "主治医名"
        Me.hist指示医師名.BackColor = System.Drawing.Color.White
        Me.hist指示医師名.Location = New System.Drawing.Point(71, 63)
        Me.hist指示医師名.Name = "hist指示医師名"
        Me.hist指示医師名.Size = New System.Drawing.Size(170, 20)
        Me.hist指示医師名.TabIndex = 5
        Me.hist指示医師名.Tag = "主治医_医師名,varchar,24"
        '
        'tel指示医師
        '
        Me.tel指示医師._My電話番号 = ""
        Me.tel指示医師.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel指示医師.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel指示医師.Location = New System.Drawing.Point(71, 141)
        Me.tel指示医師.Name = "tel指示医師"
        Me.tel指示医師.Size = New System.Drawing.Size(85, 22)
        Me.tel指示医師.TabIndex = 12
        Me.tel指示医師.Tag = "主治医_TEL,varchar,18"
        '
        'txt指示医師_病院名２
        '
        Me.txt指示医師_病院名２.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt指示医師_病院名２.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt指示医師_病院名２.Location = New System.Drawing.Point(307, 37)
        Me.txt指示医師_病院名２.Name = "txt指示医師_病院名２"
        Me.txt指示医師_病院名２.Size = New System.Drawing.Size(143, 20)
        Me.txt指示医師_病院名２.TabIndex = 3
        Me.txt指示医師_病院名２.Tag = "主治医_病院名2,varchar,25"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "医療機関名"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "医師　氏名"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(45, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 12)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "TEL"
        '
        'My医療主たる傷病_指示書
        '
        Me.My医療主たる傷病_指示書.Location = New System.Drawing.Point(5, 143)
        Me.My医療主たる傷病_指示書.Name = "My医療主たる傷病_指示書"
        Me.My医療主たる傷病_指示書.Size = New System.Drawing.Size(464, 126)
        Me.My医療主たる傷病_指示書.TabIndex = 1
        '
        'My訪問看護指示期間
        '
        Me.My訪問看護指示期間._IsInvokeData2Screen処理中 = False
        Me.My訪問看護指示期間.Location = New System.Drawing.Point(5, 3)
        Me.My訪問看護指示期間.Name = "My訪問看護指示期間"
        Me.My訪問看護指示期間.Size = New System.Drawing.Size(466, 134)
        Me.My訪問看護指示期間.TabIndex = 0
        '
        'grp9在宅患者点滴注射に関する指示
        '
        Me.grp9在宅患者点滴注射に関する指示.Controls.Add(Me.Ttxt9在宅患者点滴注射に関する指示)
        Me.grp9在宅患者点滴注射に関する指示.Location = New System.Drawing.Point(471, 369)
        Me.grp9在宅患者点滴注射に関する指示.Name = "grp9在宅患者点滴注射に関する指示"
        Me.grp9在宅患者点滴注射に関する指示.Size = New System.Drawing.Size(458, 58)
        Me.grp9在宅患者点滴注射に関する指示.TabIndex = 4
        Me.grp9在宅患者点滴注射に関する指示.TabStop = False
        Me.grp9在宅患者点滴注射に関する指示.Text = "１０．在宅患者訪問点滴注射に関する指示(投与薬剤・投与量・投与方法等)"
        '
        'Ttxt9在宅患者点滴注射に関する指示
        '
        Me.Ttxt9在宅患者点滴注射に関する指示._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt9在宅患者点滴注射に関する指示._hasMaxHeight = False
        Me.Ttxt9在宅患者点滴注射に関する指示._MyText = ""
        Me.Ttxt9在宅患者点滴注射に関する指示._ReadOnly = False
        Me.Ttxt9在宅患者点滴注射に関する指示.Location = New System.Drawing.Point(8, 14)
        Me.Ttxt9在宅患者点滴注射に関する指示.MaxLength = 1000
        Me.Ttxt9在宅患者点滴注射に関する指示.Name = "Ttxt9在宅患者点滴注射に関する指示"
        Me.Ttxt9在宅患者点滴注射に関する指示.Size = New System.Drawing.Size(432, 36)
        Me.Ttxt9在宅患者点滴注射に関する指示.TabIndex = 0
        Me.Ttxt9在宅患者点滴注射に関する指示.Tag = "在宅患者点滴指示,varchar,2000"
        Me.Ttxt9在宅患者点滴注射に関する指示.入力行数 = 2
        Me.Ttxt9在宅患者点滴注射に関する指示.行数 = 2
        '
        'grp13他の訪問看護ステーションへの指示
        '
        Me.grp13他の訪問看護ステーションへの指示.Controls.Add(Me.grp13他のステーション名称)
        Me.grp13他の訪問看護ステーションへの指示.Controls.Add(Me.rdo有り_他のステーション)
        Me.grp13他の訪問看護ステーションへの指示.Controls.Add(Me.rdo無し_他のステーション)
        Me.grp13他の訪問看護ステーションへの指示.Location = New System.Drawing.Point(471, 627)
        Me.grp13他の訪問看護ステーションへの指示.Name = "grp13他の訪問看護ステーションへの指示"
        Me.grp13他の訪問看護ステーションへの指示.Size = New System.Drawing.Size(458, 95)
        Me.grp13他の訪問看護ステーションへの指示.TabIndex = 8
        Me.grp13他の訪問看護ステーションへの指示.TabStop = False
        Me.grp13他の訪問看護ステーションへの指示.Text = "１４．他の訪問看護ステーションへの指示"
        '
        'grp13他のステーション名称
        '
        Me.grp13他のステーション名称.Controls.Add(Me.Ttxt13他のステーション名)
        Me.grp13他のステーション名称.Location = New System.Drawing.Point(49, 36)
        Me.grp13他のステーション名称.Name = "grp13他のステーション名称"
        Me.grp13他のステーション名称.Size = New System.Drawing.Size(401, 47)
        Me.grp13他のステーション名称.TabIndex = 15
        Me.grp13他のステーション名称.TabStop = False
        Me.grp13他のステーション名称.Text = "指定訪問看護ステーション名"
        '
        'Ttxt13他のステーション名
        '
        Me.Ttxt13他のステーション名._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt13他のステーション名._hasMaxHeight = False
        Me.Ttxt13他のステーション名._MyText = ""
        Me.Ttxt13他のステーション名._ReadOnly = False
        Me.Ttxt13他のステーション名.Location = New System.Drawing.Point(11, 14)
        Me.Ttxt13他のステーション名.MaxLength = 100
        Me.Ttxt13他のステーション名.Name = "Ttxt13他のステーション名"
        Me.Ttxt13他のステーション名.Size = New System.Drawing.Size(380, 24)
        Me.Ttxt13他のステーション名.TabIndex = 0
        Me.Ttxt13他のステーション名.Tag = "他のステーションへの指示_ステーション名,varchar,200"
        Me.Ttxt13他のステーション名.入力行数 = 1
        Me.Ttxt13他のステーション名.行数 = 1
        '
        'rdo有り_他のステーション
        '
        Me.rdo有り_他のステーション.AutoSize = True
        Me.rdo有り_他のステーション.Location = New System.Drawing.Point(8, 40)
        Me.rdo有り_他のステーション.Name = "rdo有り_他のステーション"
        Me.rdo有り_他のステーション.Size = New System.Drawing.Size(35, 16)
        Me.rdo有り_他のステーション.TabIndex = 1
        Me.rdo有り_他のステーション.TabStop = True
        Me.rdo有り_他のステーション.Tag = "他のステーションへの指示,varchar,16,2.あり"
        Me.rdo有り_他のステーション.Text = "有"
        Me.rdo有り_他のステーション.UseVisualStyleBackColor = True
        '
        'rdo無し_他のステーション
        '
        Me.rdo無し_他のステーション.AutoSize = True
        Me.rdo無し_他のステーション.Location = New System.Drawing.Point(8, 18)
        Me.rdo無し_他のステーション.Name = "rdo無し_他のステーション"
        Me.rdo無し_他のステーション.Size = New System.Drawing.Size(35, 16)
        Me.rdo無し_他のステーション.TabIndex = 0
        Me.rdo無し_他のステーション.TabStop = True
        Me.rdo無し_他のステーション.Tag = "他のステーションへの指示,varchar,16,1.なし"
        Me.rdo無し_他のステーション.Text = "無"
        Me.rdo無し_他のステーション.UseVisualStyleBackColor = True
        '
        'grp12特記すべき留意事項
        '
        Me.grp12特記すべき留意事項.Controls.Add(Me.Ttxt12特記すべき留意事項_指示書)
        Me.grp12特記すべき留意事項.Location = New System.Drawing.Point(471, 563)
        Me.grp12特記すべき留意事項.Name = "grp12特記すべき留意事項"
        Me.grp12特記すべき留意事項.Size = New System.Drawing.Size(458, 58)
        Me.grp12特記すべき留意事項.TabIndex = 7
        Me.grp12特記すべき留意事項.TabStop = False
        Me.grp12特記すべき留意事項.Text = "１３．特記すべき留意事項"
        '
        'Ttxt12特記すべき留意事項_指示書
        '
        Me.Ttxt12特記すべき留意事項_指示書._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt12特記すべき留意事項_指示書._hasMaxHeight = False
        Me.Ttxt12特記すべき留意事項_指示書._MyText = ""
        Me.Ttxt12特記すべき留意事項_指示書._ReadOnly = False
        Me.Ttxt12特記すべき留意事項_指示書.Location = New System.Drawing.Point(8, 14)
        Me.Ttxt12特記すべき留意事項_指示書.MaxLength = 1500
        Me.Ttxt12特記すべき留意事項_指示書.Name = "Ttxt12特記すべき留意事項_指示書"
        Me.Ttxt12特記すべき留意事項_指示書.Size = New System.Drawing.Size(432, 36)
        Me.Ttxt12特記すべき留意事項_指示書.TabIndex = 0
        Me.Ttxt12特記すべき留意事項_指示書.Tag = "特記すべき留意事項,varchar,3000"
        Me.Ttxt12特記すべき留意事項_指示書.入力行数 = 2
        Me.Ttxt12特記すべき留意事項_指示書.行数 = 2
        '
        'grp11不在時の対応法
        '
        Me.grp11不在時の対応法.Controls.Add(Me.Ttxt11不在時の対処法)
        Me.grp11不在時の対応法.Location = New System.Drawing.Point(471, 499)
        Me.grp11不在時の対応法.Name = "grp11不在時の対応法"
        Me.grp11不在時の対応法.Size = New System.Drawing.Size(458, 58)
        Me.grp11不在時の対応法.TabIndex = 6
        Me.grp11不在時の対応法.TabStop = False
        Me.grp11不在時の対応法.Text = "１２．不在時の対応法"
        '
        'Ttxt11不在時の対処法
        '
        Me.Ttxt11不在時の対処法._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt11不在時の対処法._hasMaxHeight = False
        Me.Ttxt11不在時の対処法._MyText = ""
        Me.Ttxt11不在時の対処法._ReadOnly = False
        Me.Ttxt11不在時の対処法.Location = New System.Drawing.Point(8, 14)
        Me.Ttxt11不在時の対処法.MaxLength = 1000
        Me.Ttxt11不在時の対処法.Name = "Ttxt11不在時の対処法"
        Me.Ttxt11不在時の対処法.Size = New System.Drawing.Size(432, 36)
        Me.Ttxt11不在時の対処法.TabIndex = 0
        Me.Ttxt11不在時の対処法.Tag = "不在時の対応法,varchar,2000"
        Me.Ttxt11不在時の対処法.入力行数 = 2
        Me.Ttxt11不在時の対処法.行数 = 2
        '
        'grp10緊急時の連絡法
        '
        Me.grp10緊急時の連絡法.Controls.Add(Me.Ttxt10緊急時の連絡法)
        Me.grp10緊急時の連絡法.Location = New System.Drawing.Point(471, 435)
        Me.grp10緊急時の連絡法.Name = "grp10緊急時の連絡法"
        Me.grp10緊急時の連絡法.Size = New System.Drawing.Size(458, 58)
        Me.grp10緊急時の連絡法.TabIndex = 5
        Me.grp10緊急時の連絡法.TabStop = False
        Me.grp10緊急時の連絡法.Text = "１１．緊急時の連絡先"
        '
        'Ttxt10緊急時の連絡法
        '
        Me.Ttxt10緊急時の連絡法._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt10緊急時の連絡法._hasMaxHeight = False
        Me.Ttxt10緊急時の連絡法._MyText = ""
        Me.Ttxt10緊急時の連絡法._ReadOnly = False
        Me.Ttxt10緊急時の連絡法.Location = New System.Drawing.Point(8, 14)
        Me.Ttxt10緊急時の連絡法.MaxLength = 1000
        Me.Ttxt10緊急時の連絡法.Name = "Ttxt10緊急時の連絡法"
        Me.Ttxt10緊急時の連絡法.Size = New System.Drawing.Size(432, 36)
        Me.Ttxt10緊急時の連絡法.TabIndex = 0
        Me.Ttxt10緊急時の連絡法.Tag = "緊急時の連絡先,varchar,2000"
        Me.Ttxt10緊急時の連絡法.入力行数 = 2
        Me.Ttxt10緊急時の連絡法.行数 = 2
        '
        'grp8留意事項及び指示事項
        '
        Me.grp8留意事項及び指示事項.Controls.Add(Me.grp8I療養生活指導上の留意事項)
        Me.grp8留意事項及び指示事項.Controls.Add(Me.grp8Ⅱ全体)
        Me.grp8留意事項及び指示事項.Location = New System.Drawing.Point(471, 3)
        Me.grp8留意事項及び指示事項.Name = "grp8留意事項及び指示事項"
        Me.grp8留意事項及び指示事項.Size = New System.Drawing.Size(458, 360)
        Me.grp8留意事項及び指示事項.TabIndex = 3
        Me.grp8留意事項及び指示事項.TabStop = False
        Me.grp8留意事項及び指示事項.Text = "９．留意事項及び指示事項"
        '
        'grp8I療養生活指導上の留意事項
        '
        Me.grp8I療養生活指導上の留意事項.Controls.Add(Me.Ttxt8留意事項_療養生活指導上)
        Me.grp8I療養生活指導上の留意事項.Location = New System.Drawing.Point(6, 15)
        Me.grp8I療養生活指導上の留意事項.Name = "grp8I療養生活指導上の留意事項"
        Me.grp8I療養生活指導上の留意事項.Size = New System.Drawing.Size(444, 58)
        Me.grp8I療養生活指導上の留意事項.TabIndex = 0
        Me.grp8I療養生活指導上の留意事項.TabStop = False
        Me.grp8I療養生活指導上の留意事項.Text = "Ⅰ　療養生活指導上の留意事項"
        '
        'Ttxt8留意事項_療養生活指導上
        '
        Me.Ttxt8留意事項_療養生活指導上._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt8留意事項_療養生活指導上._hasMaxHeight = False
        Me.Ttxt8留意事項_療養生活指導上._MyText = ""
        Me.Ttxt8留意事項_療養生活指導上._ReadOnly = False
        Me.Ttxt8留意事項_療養生活指導上.Location = New System.Drawing.Point(8, 14)
        Me.Ttxt8留意事項_療養生活指導上.MaxLength = 1500
        Me.Ttxt8留意事項_療養生活指導上.Name = "Ttxt8留意事項_療養生活指導上"
        Me.Ttxt8留意事項_療養生活指導上.Size = New System.Drawing.Size(422, 36)
        Me.Ttxt8留意事項_療養生活指導上.TabIndex = 0
        Me.Ttxt8留意事項_療養生活指導上.Tag = "療養生活指導上の留意事項,varchar,3000"
        Me.Ttxt8留意事項_療養生活指導上.入力行数 = 2
        Me.Ttxt8留意事項_療養生活指導上.行数 = 2
        '
        'grp8Ⅱ全体
        '
        Me.grp8Ⅱ全体.Controls.Add(Me.grp8II_1リハビリテーション)
        Me.grp8Ⅱ全体.Controls.Add(Me.grp8II_4その他)
        Me.grp8Ⅱ全体.Controls.Add(Me.grp8II_3装着使用医療機器等の操作援助管理)
        Me.grp8Ⅱ全体.Controls.Add(Me.grp8II_2褥瘡の処置等)
        Me.grp8Ⅱ全体.Location = New System.Drawing.Point(6, 78)
        Me.grp8Ⅱ全体.Name = "grp8Ⅱ全体"
        Me.grp8Ⅱ全体.Size = New System.Drawing.Size(444, 272)
        Me.grp8Ⅱ全体.TabIndex = 0
        Me.grp8Ⅱ全体.TabStop = False
        Me.grp8Ⅱ全体.Text = "Ⅱ"
        '
        'grp8II_1リハビリテーション
        '
        Me.grp8II_1リハビリテーション.Controls.Add(Me.Ttxt8留意事項_リハビリテーション)
        Me.grp8II_1リハビリテーション.Location = New System.Drawing.Point(6, 13)
        Me.grp8II_1リハビリテーション.Name = "grp8II_1リハビリテーション"
        Me.grp8II_1リハビリテーション.Size = New System.Drawing.Size(432, 58)
        Me.grp8II_1リハビリテーション.TabIndex = 1
        Me.grp8II_1リハビリテーション.TabStop = False
        Me.grp8II_1リハビリテーション.Text = "１．リハビリテーション"
        '
        'Ttxt8留意事項_リハビリテーション
        '
        Me.Ttxt8留意事項_リハビリテーション._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt8留意事項_リハビリテーション._hasMaxHeight = False
        Me.Ttxt8留意事項_リハビリテーション._MyText = ""
        Me.Ttxt8留意事項_リハビリテーション._ReadOnly = False
        Me.Ttxt8留意事項_リハビリテーション.Location = New System.Drawing.Point(6, 14)
        Me.Ttxt8留意事項_リハビリテーション.MaxLength = 1500
        Me.Ttxt8留意事項_リハビリテーション.Name = "Ttxt8留意事項_リハビリテーション"
        Me.Ttxt8留意事項_リハビリテーション.Size = New System.Drawing.Size(418, 36)
        Me.Ttxt8留意事項_リハビリテーション.TabIndex = 0
        Me.Ttxt8留意事項_リハビリテーション.Tag = "留意事項_リハビリ,varchar,3000"
        Me.Ttxt8留意事項_リハビリテーション.入力行数 = 2
        Me.Ttxt8留意事項_リハビリテーション.行数 = 2
        '
        'grp8II_4その他
        '
        Me.grp8II_4その他.Controls.Add(Me.Ttxt8留意事項_その他)
        Me.grp8II_4その他.Location = New System.Drawing.Point(6, 205)
        Me.grp8II_4その他.Name = "grp8II_4その他"
        Me.grp8II_4その他.Size = New System.Drawing.Size(432, 58)
        Me.grp8II_4その他.TabIndex = 4
        Me.grp8II_4その他.TabStop = False
        Me.grp8II_4その他.Text = "４．その他"
        '
        'Ttxt8留意事項_その他
        '
        Me.Ttxt8留意事項_その他._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt8留意事項_その他._hasMaxHeight = False
        Me.Ttxt8留意事項_その他._MyText = ""
        Me.Ttxt8留意事項_その他._ReadOnly = False
        Me.Ttxt8留意事項_その他.Location = New System.Drawing.Point(6, 14)
        Me.Ttxt8留意事項_その他.MaxLength = 1500
        Me.Ttxt8留意事項_その他.Name = "Ttxt8留意事項_その他"
        Me.Ttxt8留意事項_その他.Size = New System.Drawing.Size(418, 36)
        Me.Ttxt8留意事項_その他.TabIndex = 0
        Me.Ttxt8留意事項_その他.Tag = "留意事項_その他,varchar,3000"
        Me.Ttxt8留意事項_その他.入力行数 = 2
        Me.Ttxt8留意事項_その他.行数 = 2
        '
        'grp8II_3装着使用医療機器等の操作援助管理
        '
        Me.grp8II_3装着使用医療機器等の操作援助管理.Controls.Add(Me.Ttxt8留意事項_医療機器等の操作援助など)
        Me.grp8II_3装着使用医療機器等の操作援助管理.Location = New System.Drawing.Point(6, 141)
        Me.grp8II_3装着使用医療機器等の操作援助管理.Name = "grp8II_3装着使用医療機器等の操作援助管理"
        Me.grp8II_3装着使用医療機器等の操作援助管理.Size = New System.Drawing.Size(432, 58)
        Me.grp8II_3装着使用医療機器等の操作援助管理.TabIndex = 3
        Me.grp8II_3装着使用医療機器等の操作援助管理.TabStop = False
        Me.grp8II_3装着使用医療機器等の操作援助管理.Text = "３．装着・使用医療機器等の操作援助・管理"
        '
        'Ttxt8留意事項_医療機器等の操作援助など
        '
        Me.Ttxt8留意事項_医療機器等の操作援助など._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt8留意事項_医療機器等の操作援助など._hasMaxHeight = False
        Me.Ttxt8留意事項_医療機器等の操作援助など._MyText = ""
        Me.Ttxt8留意事項_医療機器等の操作援助など._ReadOnly = False
        Me.Ttxt8留意事項_医療機器等の操作援助など.Location = New System.Drawing.Point(4, 16)
        Me.Ttxt8留意事項_医療機器等の操作援助など.MaxLength = 1500
        Me.Ttxt8留意事項_医療機器等の操作援助など.Name = "Ttxt8留意事項_医療機器等の操作援助など"
        Me.Ttxt8留意事項_医療機器等の操作援助など.Size = New System.Drawing.Size(420, 36)
        Me.Ttxt8留意事項_医療機器等の操作援助など.TabIndex = 0
        Me.Ttxt8留意事項_医療機器等の操作援助など.Tag = "留意事項_医療機器,varchar,3000"
        Me.Ttxt8留意事項_医療機器等の操作援助など.入力行数 = 2
        Me.Ttxt8留意事項_医療機器等の操作援助など.行数 = 2
        '
        'grp8II_2褥瘡の処置等
        '
        Me.grp8II_2褥瘡の処置等.Controls.Add(Me.Ttxt8留意事項_褥瘡の処置)
        Me.grp8II_2褥瘡の処置等.Location = New System.Drawing.Point(6, 77)
        Me.grp8II_2褥瘡の処置等.Name = "grp8II_2褥瘡の処置等"
        Me.grp8II_2褥瘡の処置等.Size = New System.Drawing.Size(432, 58)
        Me.grp8II_2褥瘡の処置等.TabIndex = 2
        Me.grp8II_2褥瘡の処置等.TabStop = False
        Me.grp8II_2褥瘡の処置等.Text = "２．褥瘡の処置等"
        '
        'Ttxt8留意事項_褥瘡の処置
        '
        Me.Ttxt8留意事項_褥瘡の処置._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt8留意事項_褥瘡の処置._hasMaxHeight = False
        Me.Ttxt8留意事項_褥瘡の処置._MyText = ""
        Me.Ttxt8留意事項_褥瘡の処置._ReadOnly = False
        Me.Ttxt8留意事項_褥瘡の処置.Location = New System.Drawing.Point(6, 14)
        Me.Ttxt8留意事項_褥瘡の処置.MaxLength = 1500
        Me.Ttxt8留意事項_褥瘡の処置.Name = "Ttxt8留意事項_褥瘡の処置"
        Me.Ttxt8留意事項_褥瘡の処置.Size = New System.Drawing.Size(418, 36)
        Me.Ttxt8留意事項_褥瘡の処置.TabIndex = 0
        Me.Ttxt8留意事項_褥瘡の処置.Tag = "留意事項_褥瘡の処置,varchar,3000"
        Me.Ttxt8留意事項_褥瘡の処置.入力行数 = 2
        Me.Ttxt8留意事項_褥瘡の処置.行数 = 2
        '
        'grp通常_現在の状況
        '
        Me.grp通常_現在の状況.Controls.Add(Me.grp6to7褥瘡の深さ)
        Me.grp通常_現在の状況.Controls.Add(Me.grp4薬剤情報)
        Me.grp通常_現在の状況.Controls.Add(Me.grp7装着使用医療機器等)
        Me.grp通常_現在の状況.Controls.Add(Me.grp6認知障害の状況_指示書)
        Me.grp通常_現在の状況.Controls.Add(Me.grp3病状治療状態)
        Me.grp通常_現在の状況.Controls.Add(Me.grp5寝たきり度_指示書)
        Me.grp通常_現在の状況.Location = New System.Drawing.Point(5, 274)
        Me.grp通常_現在の状況.Name = "grp通常_現在の状況"
        Me.grp通常_現在の状況.Size = New System.Drawing.Size(459, 837)
        Me.grp通常_現在の状況.TabIndex = 2
        Me.grp通常_現在の状況.TabStop = False
        Me.grp通常_現在の状況.Text = "現在の状況"
        '
        'grp6to7褥瘡の深さ
        '
        Me.grp6to7褥瘡の深さ.Controls.Add(Me.Label6)
        Me.grp6to7褥瘡の深さ.Controls.Add(Me.Label5)
        Me.grp6to7褥瘡の深さ.Controls.Add(Me.RadioButton7)
        Me.grp6to7褥瘡の深さ.Controls.Add(Me.RadioButton8)
        Me.grp6to7褥瘡の深さ.Controls.Add(Me.RadioButton17)
        Me.grp6to7褥瘡の深さ.Controls.Add(Me.RadioButton18)
        Me.grp6to7褥瘡の深さ.Controls.Add(Me.RadioButton33)
        Me.grp6to7褥瘡の深さ.Controls.Add(Me.RadioButton34)
        Me.grp6to7褥瘡の深さ.Location = New System.Drawing.Point(8, 500)
        Me.grp6to7褥瘡の深さ.Name = "grp6to7褥瘡の深さ"
        Me.grp6to7褥瘡の深さ.Size = New System.Drawing.Size(441, 83)
        Me.grp6to7褥瘡の深さ.TabIndex = 4
        Me.grp6to7褥瘡の深さ.TabStop = False
        Me.grp6to7褥瘡の深さ.Text = "７．褥瘡の深さ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "ＮＰＵＡＰ分類"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "ＤＥＳＩＧＮ分類"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(224, 59)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton7.TabIndex = 5
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "褥瘡の深さ,varchar,8,Ｄ５"
        Me.RadioButton7.Text = "Ｄ５"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(171, 59)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 4
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "褥瘡の深さ,varchar,8,Ｄ４"
        Me.RadioButton8.Text = "Ｄ４"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(118, 59)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton17.TabIndex = 3
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "褥瘡の深さ,varchar,8,Ｄ３"
        Me.RadioButton17.Text = "Ｄ３"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(171, 35)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton18.TabIndex = 2
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "褥瘡の深さ,varchar,8,Ⅳ"
        Me.RadioButton18.Text = "Ⅳ度"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.AutoSize = True
        Me.RadioButton33.Location = New System.Drawing.Point(118, 35)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton33.TabIndex = 1
        Me.RadioButton33.TabStop = True
        Me.RadioButton33.Tag = "褥瘡の深さ,varchar,8,Ⅲ"
        Me.RadioButton33.Text = "Ⅲ度"
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'RadioButton34
        '
        Me.RadioButton34.AutoSize = True
        Me.RadioButton34.Location = New System.Drawing.Point(118, 13)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton34.TabIndex = 0
        Me.RadioButton34.TabStop = True
        Me.RadioButton34.Tag = "褥瘡の深さ,varchar,8,非該当"
        Me.RadioButton34.Text = "非該当"
        Me.RadioButton34.UseVisualStyleBackColor = True
        '
        'grp4薬剤情報
        '
        Me.grp4薬剤情報.Controls.Add(Me.lbl薬剤_最大行数)
        Me.grp4薬剤情報.Controls.Add(Me.lbl薬剤_行数)
        Me.grp4薬剤情報.Controls.Add(Me.grp4_4備考)
        Me.grp4薬剤情報.Controls.Add(Me.grp4_2用法)
        Me.grp4薬剤情報.Controls.Add(Me.lbl4_0薬剤名)
        Me.grp4薬剤情報.Controls.Add(Me.txt4_0薬剤名)
        Me.grp4薬剤情報.Controls.Add(Me.Label4)
        Me.grp4薬剤情報.Controls.Add(Me.Label3)
        Me.grp4薬剤情報.Controls.Add(Me.btn編集_薬剤情報)
        Me.grp4薬剤情報.Controls.Add(Me.btn削除_薬剤情報)
        Me.grp4薬剤情報.Controls.Add(Me.lbl解決策)
        Me.grp4薬剤情報.Controls.Add(Me.grp4_3期間)
        Me.grp4薬剤情報.Controls.Add(Me.grp4_1用量)
        Me.grp4薬剤情報.Controls.Add(Me.btn登録_薬剤情報)
        Me.grp4薬剤情報.Controls.Add(Me.lbl問題点)
        Me.grp4薬剤情報.Controls.Add(Me.lbl年月日)
        Me.grp4薬剤情報.Controls.Add(Me.List登録済_薬剤情報)
        Me.grp4薬剤情報.Controls.Add(Me.lblNo)
        Me.grp4薬剤情報.Location = New System.Drawing.Point(8, 128)
        Me.grp4薬剤情報.Name = "grp4薬剤情報"
        Me.grp4薬剤情報.Size = New System.Drawing.Size(441, 240)
        Me.grp4薬剤情報.TabIndex = 1
        Me.grp4薬剤情報.TabStop = False
        Me.grp4薬剤情報.Text = "４．投薬中の薬剤の用量・用法"
        '
        'lbl薬剤_最大行数
        '
        Me.lbl薬剤_最大行数.AutoSize = True
        Me.lbl薬剤_最大行数.Location = New System.Drawing.Point(44, 96)
        Me.lbl薬剤_最大行数.Name = "lbl薬剤_最大行数"
        Me.lbl薬剤_最大行数.Size = New System.Drawing.Size(149, 12)
        Me.lbl薬剤_最大行数.TabIndex = 22
        Me.lbl薬剤_最大行数.Text = "/ ページ当たりの最大行数"
        '
        'lbl薬剤_行数
        '
        Me.lbl薬剤_行数.AutoSize = True
        Me.lbl薬剤_行数.Location = New System.Drawing.Point(11, 96)
        Me.lbl薬剤_行数.Name = "lbl薬剤_行数"
        Me.lbl薬剤_行数.Size = New System.Drawing.Size(29, 12)
        Me.lbl薬剤_行数.TabIndex = 21
        Me.lbl薬剤_行数.Text = "行数"
        '
        'grp4_4備考
        '
        Me.grp4_4備考.Controls.Add(Me.lbl4_4備考)
        Me.grp4_4備考.Controls.Add(Me.Ttxt4_4備考)
        Me.grp4_4備考.Location = New System.Drawing.Point(323, 150)
        Me.grp4_4備考.Name = "grp4_4備考"
        Me.grp4_4備考.Size = New System.Drawing.Size(115, 75)
        Me.grp4_4備考.TabIndex = 2
        Me.grp4_4備考.TabStop = False
        Me.grp4_4備考.Text = "備考"
        '
        'lbl4_4備考
        '
        Me.lbl4_4備考.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4_4備考.Location = New System.Drawing.Point(8, 20)
        Me.lbl4_4備考.Name = "lbl4_4備考"
        Me.lbl4_4備考.Size = New System.Drawing.Size(41, 12)
        Me.lbl4_4備考.TabIndex = 1
        Me.lbl4_4備考.Text = "Label4"
        Me.lbl4_4備考.Visible = False
        '
        'Ttxt4_4備考
        '
        Me.Ttxt4_4備考._BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Ttxt4_4備考._hasMaxHeight = False
        Me.Ttxt4_4備考._MyText = ""
        Me.Ttxt4_4備考._ReadOnly = False
        Me.Ttxt4_4備考.Enabled = False
        Me.Ttxt4_4備考.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt4_4備考.MaxLength = 32767
        Me.Ttxt4_4備考.Name = "Ttxt4_4備考"
        Me.Ttxt4_4備考.Size = New System.Drawing.Size(100, 48)
        Me.Ttxt4_4備考.TabIndex = 0
        Me.Ttxt4_4備考.TabStop = False
        Me.Ttxt4_4備考.Tag = ""
        Me.Ttxt4_4備考.入力行数 = 2
        Me.Ttxt4_4備考.行数 = 3
        '
        'grp4_2用法
        '
        Me.grp4_2用法.Controls.Add(Me.lbl4_2用法)
        Me.grp4_2用法.Controls.Add(Me.Ttxt4_2用法)
        Me.grp4_2用法.Location = New System.Drawing.Point(112, 150)
        Me.grp4_2用法.Name = "grp4_2用法"
        Me.grp4_2用法.Size = New System.Drawing.Size(100, 75)
        Me.grp4_2用法.TabIndex = 2
        Me.grp4_2用法.TabStop = False
        Me.grp4_2用法.Text = "用法"
        '
        'lbl4_2用法
        '
        Me.lbl4_2用法.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4_2用法.Location = New System.Drawing.Point(11, 21)
        Me.lbl4_2用法.Name = "lbl4_2用法"
        Me.lbl4_2用法.Size = New System.Drawing.Size(41, 12)
        Me.lbl4_2用法.TabIndex = 0
        Me.lbl4_2用法.Text = "Label2"
        Me.lbl4_2用法.Visible = False
        '
        'Ttxt4_2用法
        '
        Me.Ttxt4_2用法._BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Ttxt4_2用法._hasMaxHeight = False
        Me.Ttxt4_2用法._MyText = ""
        Me.Ttxt4_2用法._ReadOnly = False
        Me.Ttxt4_2用法.Enabled = False
        Me.Ttxt4_2用法.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt4_2用法.MaxLength = 32767
        Me.Ttxt4_2用法.Name = "Ttxt4_2用法"
        Me.Ttxt4_2用法.Size = New System.Drawing.Size(85, 48)
        Me.Ttxt4_2用法.TabIndex = 0
        Me.Ttxt4_2用法.TabStop = False
        Me.Ttxt4_2用法.Tag = ""
        Me.Ttxt4_2用法.入力行数 = 2
        Me.Ttxt4_2用法.行数 = 3
        '
        'lbl4_0薬剤名
        '
        Me.lbl4_0薬剤名.AutoSize = True
        Me.lbl4_0薬剤名.Location = New System.Drawing.Point(15, 126)
        Me.lbl4_0薬剤名.Name = "lbl4_0薬剤名"
        Me.lbl4_0薬剤名.Size = New System.Drawing.Size(41, 12)
        Me.lbl4_0薬剤名.TabIndex = 20
        Me.lbl4_0薬剤名.Text = "薬剤名"
        '
        'txt4_0薬剤名
        '
        Me.txt4_0薬剤名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txt4_0薬剤名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt4_0薬剤名.Location = New System.Drawing.Point(61, 122)
        Me.txt4_0薬剤名.Name = "txt4_0薬剤名"
        Me.txt4_0薬剤名.ReadOnly = True
        Me.txt4_0薬剤名.Size = New System.Drawing.Size(135, 19)
        Me.txt4_0薬剤名.TabIndex = 4
        Me.txt4_0薬剤名.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(342, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "備考"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(216, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "用法"
        '
        'btn編集_薬剤情報
        '
        Me.btn編集_薬剤情報.Location = New System.Drawing.Point(280, 91)
        Me.btn編集_薬剤情報.Name = "btn編集_薬剤情報"
        Me.btn編集_薬剤情報.Size = New System.Drawing.Size(75, 23)
        Me.btn編集_薬剤情報.TabIndex = 2
        Me.btn編集_薬剤情報.Text = "内容編集"
        Me.btn編集_薬剤情報.UseVisualStyleBackColor = True
        '
        'btn削除_薬剤情報
        '
        Me.btn削除_薬剤情報.Location = New System.Drawing.Point(360, 91)
        Me.btn削除_薬剤情報.Name = "btn削除_薬剤情報"
        Me.btn削除_薬剤情報.Size = New System.Drawing.Size(75, 23)
        Me.btn削除_薬剤情報.TabIndex = 3
        Me.btn削除_薬剤情報.Text = "削除"
        Me.btn削除_薬剤情報.UseVisualStyleBackColor = True
        '
        'lbl解決策
        '
        Me.lbl解決策.AutoSize = True
        Me.lbl解決策.Location = New System.Drawing.Point(282, 18)
        Me.lbl解決策.Name = "lbl解決策"
        Me.lbl解決策.Size = New System.Drawing.Size(29, 12)
        Me.lbl解決策.TabIndex = 13
        Me.lbl解決策.Text = "期間"
        '
        'grp4_3期間
        '
        Me.grp4_3期間.Controls.Add(Me.lbl4_3期間)
        Me.grp4_3期間.Controls.Add(Me.Ttxt4_3期間)
        Me.grp4_3期間.Location = New System.Drawing.Point(218, 150)
        Me.grp4_3期間.Name = "grp4_3期間"
        Me.grp4_3期間.Size = New System.Drawing.Size(102, 75)
        Me.grp4_3期間.TabIndex = 0
        Me.grp4_3期間.TabStop = False
        Me.grp4_3期間.Text = "期間"
        '
        'lbl4_3期間
        '
        Me.lbl4_3期間.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4_3期間.Location = New System.Drawing.Point(8, 20)
        Me.lbl4_3期間.Name = "lbl4_3期間"
        Me.lbl4_3期間.Size = New System.Drawing.Size(41, 12)
        Me.lbl4_3期間.TabIndex = 1
        Me.lbl4_3期間.Text = "Label3"
        Me.lbl4_3期間.Visible = False
        '
        'Ttxt4_3期間
        '
        Me.Ttxt4_3期間._BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Ttxt4_3期間._hasMaxHeight = False
        Me.Ttxt4_3期間._MyText = ""
        Me.Ttxt4_3期間._ReadOnly = False
        Me.Ttxt4_3期間.Enabled = False
        Me.Ttxt4_3期間.Location = New System.Drawing.Point(7, 18)
        Me.Ttxt4_3期間.MaxLength = 32767
        Me.Ttxt4_3期間.Name = "Ttxt4_3期間"
        Me.Ttxt4_3期間.Size = New System.Drawing.Size(90, 48)
        Me.Ttxt4_3期間.TabIndex = 0
        Me.Ttxt4_3期間.TabStop = False
        Me.Ttxt4_3期間.Tag = ""
        Me.Ttxt4_3期間.入力行数 = 2
        Me.Ttxt4_3期間.行数 = 3
        '
        'grp4_1用量
        '
        Me.grp4_1用量.Controls.Add(Me.lbl4_1容量)
        Me.grp4_1用量.Controls.Add(Me.Ttxt4_1用量)
        Me.grp4_1用量.Location = New System.Drawing.Point(6, 150)
        Me.grp4_1用量.Name = "grp4_1用量"
        Me.grp4_1用量.Size = New System.Drawing.Size(100, 75)
        Me.grp4_1用量.TabIndex = 1
        Me.grp4_1用量.TabStop = False
        Me.grp4_1用量.Text = "用量"
        '
        'lbl4_1容量
        '
        Me.lbl4_1容量.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4_1容量.Location = New System.Drawing.Point(11, 21)
        Me.lbl4_1容量.Name = "lbl4_1容量"
        Me.lbl4_1容量.Size = New System.Drawing.Size(41, 12)
        Me.lbl4_1容量.TabIndex = 0
        Me.lbl4_1容量.Text = "Label1"
        Me.lbl4_1容量.Visible = False
        '
        'Ttxt4_1用量
        '
        Me.Ttxt4_1用量._BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Ttxt4_1用量._hasMaxHeight = False
        Me.Ttxt4_1用量._MyText = ""
        Me.Ttxt4_1用量._ReadOnly = False
        Me.Ttxt4_1用量.Enabled = False
        Me.Ttxt4_1用量.Location = New System.Drawing.Point(10, 18)
        Me.Ttxt4_1用量.MaxLength = 32767
        Me.Ttxt4_1用量.Name = "Ttxt4_1用量"
        Me.Ttxt4_1用量.Size = New System.Drawing.Size(80, 48)
        Me.Ttxt4_1用量.TabIndex = 0
        Me.Ttxt4_1用量.TabStop = False
        Me.Ttxt4_1用量.Tag = ""
        Me.Ttxt4_1用量.入力行数 = 2
        Me.Ttxt4_1用量.行数 = 3
        '
        'btn登録_薬剤情報
        '
        Me.btn登録_薬剤情報.Location = New System.Drawing.Point(199, 91)
        Me.btn登録_薬剤情報.Name = "btn登録_薬剤情報"
        Me.btn登録_薬剤情報.Size = New System.Drawing.Size(75, 23)
        Me.btn登録_薬剤情報.TabIndex = 1
        Me.btn登録_薬剤情報.Text = "新規登録"
        Me.btn登録_薬剤情報.UseVisualStyleBackColor = True
        '
        'lbl問題点
        '
        Me.lbl問題点.AutoSize = True
        Me.lbl問題点.Location = New System.Drawing.Point(164, 18)
        Me.lbl問題点.Name = "lbl問題点"
        Me.lbl問題点.Size = New System.Drawing.Size(29, 12)
        Me.lbl問題点.TabIndex = 12
        Me.lbl問題点.Text = "用量"
        '
        'lbl年月日
        '
        Me.lbl年月日.AutoSize = True
        Me.lbl年月日.Location = New System.Drawing.Point(34, 18)
        Me.lbl年月日.Name = "lbl年月日"
        Me.lbl年月日.Size = New System.Drawing.Size(41, 12)
        Me.lbl年月日.TabIndex = 11
        Me.lbl年月日.Text = "薬剤名"
        '
        'List登録済_薬剤情報
        '
        Me.List登録済_薬剤情報.FormattingEnabled = True
        Me.List登録済_薬剤情報.ItemHeight = 12
        Me.List登録済_薬剤情報.Location = New System.Drawing.Point(8, 33)
        Me.List登録済_薬剤情報.Name = "List登録済_薬剤情報"
        Me.List登録済_薬剤情報.Size = New System.Drawing.Size(428, 52)
        Me.List登録済_薬剤情報.TabIndex = 0
        Me.List登録済_薬剤情報.Tag = ""
        '
        'lblNo
        '
        Me.lblNo.AutoSize = True
        Me.lblNo.Location = New System.Drawing.Point(11, 18)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(17, 12)
        Me.lblNo.TabIndex = 10
        Me.lblNo.Text = "No"
        '
        'grp7装着使用医療機器等
        '
        Me.grp7装着使用医療機器等.Controls.Add(Me.MyNum酸素療法_値_範囲終了)
        Me.grp7装着使用医療機器等.Controls.Add(Me.Label8)
        Me.grp7装着使用医療機器等.Controls.Add(Me.MyNum留置カテーテル_交換頻度)
        Me.grp7装着使用医療機器等.Controls.Add(Me.txt留置カテーテル_サイズ)
        Me.grp7装着使用医療機器等.Controls.Add(Me.Label7)
        Me.grp7装着使用医療機器等.Controls.Add(Me.MyNum経管栄養_値)
        Me.grp7装着使用医療機器等.Controls.Add(Me.MyNum酸素療法_値)
        Me.grp7装着使用医療機器等.Controls.Add(Me.Panel2)
        Me.grp7装着使用医療機器等.Controls.Add(Me.Panel1)
        Me.grp7装着使用医療機器等.Controls.Add(Me.txtその他_医療機器)
        Me.grp7装着使用医療機器等.Controls.Add(Me.txtドレーン_部位)
        Me.grp7装着使用医療機器等.Controls.Add(Me.txt器官カニューレ_サイズ)
        Me.grp7装着使用医療機器等.Controls.Add(Me.txt人工呼吸器_設定)
        Me.grp7装着使用医療機器等.Controls.Add(Me.txt経管栄養_サイズ)
        Me.grp7装着使用医療機器等.Controls.Add(Me.chkその他_医療機器)
        Me.grp7装着使用医療機器等.Controls.Add(Me.CheckBox13)
        Me.grp7装着使用医療機器等.Controls.Add(Me.CheckBox12)
        Me.grp7装着使用医療機器等.Controls.Add(Me.chk器官カニューレ)
        Me.grp7装着使用医療機器等.Controls.Add(Me.chk人工呼吸器)
        Me.grp7装着使用医療機器等.Controls.Add(Me.chk留置カテーテル)
        Me.grp7装着使用医療機器等.Controls.Add(Me.chk経管栄養)
        Me.grp7装着使用医療機器等.Controls.Add(Me.CheckBox6)
        Me.grp7装着使用医療機器等.Controls.Add(Me.CheckBox5)
        Me.grp7装着使用医療機器等.Controls.Add(Me.CheckBox4)
        Me.grp7装着使用医療機器等.Controls.Add(Me.Label2)
        Me.grp7装着使用医療機器等.Controls.Add(Me.chk酸素療法)
        Me.grp7装着使用医療機器等.Controls.Add(Me.CheckBox2)
        Me.grp7装着使用医療機器等.Controls.Add(Me.CheckBox1)
        Me.grp7装着使用医療機器等.Location = New System.Drawing.Point(8, 589)
        Me.grp7装着使用医療機器等.Name = "grp7装着使用医療機器等"
        Me.grp7装着使用医療機器等.Size = New System.Drawing.Size(441, 242)
        Me.grp7装着使用医療機器等.TabIndex = 5
        Me.grp7装着使用医療機器等.TabStop = False
        Me.grp7装着使用医療機器等.Text = "８．装着・使用医療機器等"
        '
        'MyNum酸素療法_値_範囲終了
        '
        Me.MyNum酸素療法_値_範囲終了._MyToolTip = ""
        Me.MyNum酸素療法_値_範囲終了.BackColor = System.Drawing.Color.White
        Me.MyNum酸素療法_値_範囲終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNum酸素療法_値_範囲終了.Isピリオドを許可する = True
        Me.MyNum酸素療法_値_範囲終了.Isマイナスを許可する = False
        Me.MyNum酸素療法_値_範囲終了.Location = New System.Drawing.Point(164, 37)
        Me.MyNum酸素療法_値_範囲終了.Name = "MyNum酸素療法_値_範囲終了"
        Me.MyNum酸素療法_値_範囲終了.Size = New System.Drawing.Size(40, 19)
        Me.MyNum酸素療法_値_範囲終了.TabIndex = 5
        Me.MyNum酸素療法_値_範囲終了.Tag = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(144, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "～"
        '
        'MyNum留置カテーテル_交換頻度
        '
        Me.MyNum留置カテーテル_交換頻度._MyToolTip = ""
        Me.MyNum留置カテーテル_交換頻度.BackColor = System.Drawing.Color.White
        Me.MyNum留置カテーテル_交換頻度.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNum留置カテーテル_交換頻度.Isピリオドを許可する = True
        Me.MyNum留置カテーテル_交換頻度.Isマイナスを許可する = False
        Me.MyNum留置カテーテル_交換頻度.Location = New System.Drawing.Point(261, 122)
        Me.MyNum留置カテーテル_交換頻度.Name = "MyNum留置カテーテル_交換頻度"
        Me.MyNum留置カテーテル_交換頻度.Size = New System.Drawing.Size(20, 19)
        Me.MyNum留置カテーテル_交換頻度.TabIndex = 17
        Me.MyNum留置カテーテル_交換頻度.Tag = "留置カテーテル_交換頻度,int"
        '
        'txt留置カテーテル_サイズ
        '
        Me.txt留置カテーテル_サイズ.Location = New System.Drawing.Point(174, 122)
        Me.txt留置カテーテル_サイズ.MaxLength = 10
        Me.txt留置カテーテル_サイズ.Name = "txt留置カテーテル_サイズ"
        Me.txt留置カテーテル_サイズ.Size = New System.Drawing.Size(74, 19)
        Me.txt留置カテーテル_サイズ.TabIndex = 16
        Me.txt留置カテーテル_サイズ.Tag = "留置カテーテル_サイズ,varchar,10"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(131, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(233, 12)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "サイズ　　　　　　　、　 日に１回交換)"
        '
        'MyNum経管栄養_値
        '
        Me.MyNum経管栄養_値._MyToolTip = ""
        Me.MyNum経管栄養_値.BackColor = System.Drawing.Color.White
        Me.MyNum経管栄養_値.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNum経管栄養_値.Isピリオドを許可する = True
        Me.MyNum経管栄養_値.Isマイナスを許可する = False
        Me.MyNum経管栄養_値.Location = New System.Drawing.Point(327, 79)
        Me.MyNum経管栄養_値.Name = "MyNum経管栄養_値"
        Me.MyNum経管栄養_値.Size = New System.Drawing.Size(20, 19)
        Me.MyNum経管栄養_値.TabIndex = 13
        Me.MyNum経管栄養_値.Tag = "経管栄養_交換頻度,int"
        '
        'MyNum酸素療法_値
        '
        Me.MyNum酸素療法_値._MyToolTip = ""
        Me.MyNum酸素療法_値.BackColor = System.Drawing.Color.White
        Me.MyNum酸素療法_値.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyNum酸素療法_値.Isピリオドを許可する = True
        Me.MyNum酸素療法_値.Isマイナスを許可する = False
        Me.MyNum酸素療法_値.Location = New System.Drawing.Point(102, 37)
        Me.MyNum酸素療法_値.Name = "MyNum酸素療法_値"
        Me.MyNum酸素療法_値.Size = New System.Drawing.Size(40, 19)
        Me.MyNum酸素療法_値.TabIndex = 3
        Me.MyNum酸素療法_値.Tag = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdo陽圧式_人工呼吸器)
        Me.Panel2.Controls.Add(Me.rdo陰圧式_人工呼吸器)
        Me.Panel2.Location = New System.Drawing.Point(110, 148)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(128, 21)
        Me.Panel2.TabIndex = 19
        '
        'rdo陽圧式_人工呼吸器
        '
        Me.rdo陽圧式_人工呼吸器.AutoSize = True
        Me.rdo陽圧式_人工呼吸器.Location = New System.Drawing.Point(4, 3)
        Me.rdo陽圧式_人工呼吸器.Name = "rdo陽圧式_人工呼吸器"
        Me.rdo陽圧式_人工呼吸器.Size = New System.Drawing.Size(59, 16)
        Me.rdo陽圧式_人工呼吸器.TabIndex = 0
        Me.rdo陽圧式_人工呼吸器.TabStop = True
        Me.rdo陽圧式_人工呼吸器.Tag = "人工呼吸器_種類,varchar,8,陽圧式"
        Me.rdo陽圧式_人工呼吸器.Text = "陽圧式"
        Me.rdo陽圧式_人工呼吸器.UseVisualStyleBackColor = True
        '
        'rdo陰圧式_人工呼吸器
        '
        Me.rdo陰圧式_人工呼吸器.AutoSize = True
        Me.rdo陰圧式_人工呼吸器.Location = New System.Drawing.Point(63, 3)
        Me.rdo陰圧式_人工呼吸器.Name = "rdo陰圧式_人工呼吸器"
        Me.rdo陰圧式_人工呼吸器.Size = New System.Drawing.Size(59, 16)
        Me.rdo陰圧式_人工呼吸器.TabIndex = 1
        Me.rdo陰圧式_人工呼吸器.TabStop = True
        Me.rdo陰圧式_人工呼吸器.Tag = "人工呼吸器_種類,varchar,8,陰圧式"
        Me.rdo陰圧式_人工呼吸器.Text = "陰圧式"
        Me.rdo陰圧式_人工呼吸器.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdo胃瘻_経管栄養)
        Me.Panel1.Controls.Add(Me.rdo経鼻_経管栄養)
        Me.Panel1.Location = New System.Drawing.Point(97, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 19)
        Me.Panel1.TabIndex = 11
        '
        'rdo胃瘻_経管栄養
        '
        Me.rdo胃瘻_経管栄養.AutoSize = True
        Me.rdo胃瘻_経管栄養.Location = New System.Drawing.Point(49, 2)
        Me.rdo胃瘻_経管栄養.Name = "rdo胃瘻_経管栄養"
        Me.rdo胃瘻_経管栄養.Size = New System.Drawing.Size(47, 16)
        Me.rdo胃瘻_経管栄養.TabIndex = 1
        Me.rdo胃瘻_経管栄養.TabStop = True
        Me.rdo胃瘻_経管栄養.Tag = "経管栄養_種類,varchar,8,胃瘻"
        Me.rdo胃瘻_経管栄養.Text = "胃瘻"
        Me.rdo胃瘻_経管栄養.UseVisualStyleBackColor = True
        '
        'rdo経鼻_経管栄養
        '
        Me.rdo経鼻_経管栄養.AutoSize = True
        Me.rdo経鼻_経管栄養.Location = New System.Drawing.Point(4, 2)
        Me.rdo経鼻_経管栄養.Name = "rdo経鼻_経管栄養"
        Me.rdo経鼻_経管栄養.Size = New System.Drawing.Size(47, 16)
        Me.rdo経鼻_経管栄養.TabIndex = 0
        Me.rdo経鼻_経管栄養.TabStop = True
        Me.rdo経鼻_経管栄養.Tag = "経管栄養_種類,varchar,8,経鼻"
        Me.rdo経鼻_経管栄養.Text = "経鼻"
        Me.rdo経鼻_経管栄養.UseVisualStyleBackColor = True
        '
        'txtその他_医療機器
        '
        Me.txtその他_医療機器.Location = New System.Drawing.Point(88, 216)
        Me.txtその他_医療機器.MaxLength = 15
        Me.txtその他_医療機器.Name = "txtその他_医療機器"
        Me.txtその他_医療機器.Size = New System.Drawing.Size(186, 19)
        Me.txtその他_医療機器.TabIndex = 26
        Me.txtその他_医療機器.Tag = "その他_内容,varchar,30"
        '
        'txtドレーン_部位
        '
        Me.txtドレーン_部位.Location = New System.Drawing.Point(174, 102)
        Me.txtドレーン_部位.MaxLength = 15
        Me.txtドレーン_部位.Name = "txtドレーン_部位"
        Me.txtドレーン_部位.Size = New System.Drawing.Size(128, 19)
        Me.txtドレーン_部位.TabIndex = 15
        Me.txtドレーン_部位.Tag = "ドレーン_部位,varchar,20"
        '
        'txt器官カニューレ_サイズ
        '
        Me.txt器官カニューレ_サイズ.Location = New System.Drawing.Point(173, 172)
        Me.txt器官カニューレ_サイズ.MaxLength = 10
        Me.txt器官カニューレ_サイズ.Name = "txt器官カニューレ_サイズ"
        Me.txt器官カニューレ_サイズ.Size = New System.Drawing.Size(76, 19)
        Me.txt器官カニューレ_サイズ.TabIndex = 22
        Me.txt器官カニューレ_サイズ.Tag = "気管カニューレ_サイズ,varchar,10"
        '
        'txt人工呼吸器_設定
        '
        Me.txt人工呼吸器_設定.Location = New System.Drawing.Point(273, 150)
        Me.txt人工呼吸器_設定.MaxLength = 24
        Me.txt人工呼吸器_設定.Name = "txt人工呼吸器_設定"
        Me.txt人工呼吸器_設定.Size = New System.Drawing.Size(149, 19)
        Me.txt人工呼吸器_設定.TabIndex = 20
        Me.txt人工呼吸器_設定.Tag = "人工呼吸器_設定,varchar,24"
        '
        'txt経管栄養_サイズ
        '
        Me.txt経管栄養_サイズ.Location = New System.Drawing.Point(244, 80)
        Me.txt経管栄養_サイズ.MaxLength = 10
        Me.txt経管栄養_サイズ.Name = "txt経管栄養_サイズ"
        Me.txt経管栄養_サイズ.Size = New System.Drawing.Size(76, 19)
        Me.txt経管栄養_サイズ.TabIndex = 12
        Me.txt経管栄養_サイズ.Tag = "経管栄養_サイズ,varchar,10"
        '
        'chkその他_医療機器
        '
        Me.chkその他_医療機器.AutoSize = True
        Me.chkその他_医療機器.Location = New System.Drawing.Point(8, 219)
        Me.chkその他_医療機器.Name = "chkその他_医療機器"
        Me.chkその他_医療機器.Size = New System.Drawing.Size(282, 16)
        Me.chkその他_医療機器.TabIndex = 25
        Me.chkその他_医療機器.Tag = "その他,varchar,8,2.あり"
        Me.chkその他_医療機器.Text = "13.その他(　　　　　　　　　　　　　　　　)"
        Me.chkその他_医療機器.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(278, 197)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(90, 16)
        Me.CheckBox13.TabIndex = 24
        Me.CheckBox13.Tag = "人工膀胱,varchar,8,2.あり"
        Me.CheckBox13.Text = "12.人工膀胱"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(8, 197)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(90, 16)
        Me.CheckBox12.TabIndex = 23
        Me.CheckBox12.Tag = "人工肛門,varchar,8,2.あり"
        Me.CheckBox12.Text = "11.人工肛門"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'chk器官カニューレ
        '
        Me.chk器官カニューレ.AutoSize = True
        Me.chk器官カニューレ.Location = New System.Drawing.Point(8, 175)
        Me.chk器官カニューレ.Name = "chk器官カニューレ"
        Me.chk器官カニューレ.Size = New System.Drawing.Size(258, 16)
        Me.chk器官カニューレ.TabIndex = 21
        Me.chk器官カニューレ.Tag = "気管カニューレ,varchar,8,2.あり"
        Me.chk器官カニューレ.Text = "10.気管カニューレ(サイズ　　　　　　　)"
        Me.chk器官カニューレ.UseVisualStyleBackColor = True
        '
        'chk人工呼吸器
        '
        Me.chk人工呼吸器.AutoSize = True
        Me.chk人工呼吸器.Location = New System.Drawing.Point(8, 153)
        Me.chk人工呼吸器.Name = "chk人工呼吸器"
        Me.chk人工呼吸器.Size = New System.Drawing.Size(426, 16)
        Me.chk人工呼吸器.TabIndex = 18
        Me.chk人工呼吸器.Tag = "人工呼吸器,varchar,8,2.あり"
        Me.chk人工呼吸器.Text = "９.人工呼吸器(　　　　　　　     　：設定　　　　　　　　 　      )"
        Me.chk人工呼吸器.UseVisualStyleBackColor = True
        '
        'chk留置カテーテル
        '
        Me.chk留置カテーテル.AutoSize = True
        Me.chk留置カテーテル.Location = New System.Drawing.Point(8, 105)
        Me.chk留置カテーテル.Name = "chk留置カテーテル"
        Me.chk留置カテーテル.Size = New System.Drawing.Size(168, 16)
        Me.chk留置カテーテル.TabIndex = 14
        Me.chk留置カテーテル.Tag = "留置カテーテル,varchar,8,2.あり"
        Me.chk留置カテーテル.Text = "８.留置カテーテル(部位："
        Me.chk留置カテーテル.UseVisualStyleBackColor = True
        '
        'chk経管栄養
        '
        Me.chk経管栄養.AutoSize = True
        Me.chk経管栄養.Location = New System.Drawing.Point(8, 83)
        Me.chk経管栄養.Name = "chk経管栄養"
        Me.chk経管栄養.Size = New System.Drawing.Size(426, 16)
        Me.chk経管栄養.TabIndex = 10
        Me.chk経管栄養.Tag = "経管栄養,varchar,8,2.あり"
        Me.chk経管栄養.Text = "７.経管栄養(　　 　　　 　　：サイズ 　　　　　　、 　日に１回交換)"
        Me.chk経管栄養.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(278, 61)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(102, 16)
        Me.CheckBox6.TabIndex = 9
        Me.CheckBox6.Tag = "輸液ポンプ,varchar,8,2.あり"
        Me.CheckBox6.Text = "６.輸液ポンプ"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(8, 61)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(114, 16)
        Me.CheckBox5.TabIndex = 8
        Me.CheckBox5.Tag = "中心静脈栄養,varchar,8,2.あり"
        Me.CheckBox5.Text = "５.中心静脈栄養"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(278, 39)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(78, 16)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Tag = "吸引器,varchar,8,2.あり"
        Me.CheckBox4.Text = "４.吸引器"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(207, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "ℓ/min)"
        '
        'chk酸素療法
        '
        Me.chk酸素療法.AutoSize = True
        Me.chk酸素療法.Location = New System.Drawing.Point(8, 39)
        Me.chk酸素療法.Name = "chk酸素療法"
        Me.chk酸素療法.Size = New System.Drawing.Size(96, 16)
        Me.chk酸素療法.TabIndex = 2
        Me.chk酸素療法.Tag = "酸素療法,varchar,8,2.あり"
        Me.chk酸素療法.Text = "３.酸素療法("
        Me.chk酸素療法.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(278, 19)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(126, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Tag = "透析液供給装置,varchar,8,2.あり"
        Me.CheckBox2.Text = "２.透析液供給装置"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(138, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Tag = "自動腹膜灌流装置,varchar,8,2.あり"
        Me.CheckBox1.Text = "１.自動腹膜灌流装置"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'grp6認知障害の状況_指示書
        '
        Me.grp6認知障害の状況_指示書.Controls.Add(Me.RadioButton28)
        Me.grp6認知障害の状況_指示書.Controls.Add(Me.RadioButton27)
        Me.grp6認知障害の状況_指示書.Controls.Add(Me.RadioButton25)
        Me.grp6認知障害の状況_指示書.Controls.Add(Me.RadioButton26)
        Me.grp6認知障害の状況_指示書.Controls.Add(Me.RadioButton24)
        Me.grp6認知障害の状況_指示書.Controls.Add(Me.RadioButton23)
        Me.grp6認知障害の状況_指示書.Controls.Add(Me.RadioButton22)
        Me.grp6認知障害の状況_指示書.Controls.Add(Me.RadioButton21)
        Me.grp6認知障害の状況_指示書.Location = New System.Drawing.Point(8, 437)
        Me.grp6認知障害の状況_指示書.Name = "grp6認知障害の状況_指示書"
        Me.grp6認知障害の状況_指示書.Size = New System.Drawing.Size(441, 57)
        Me.grp6認知障害の状況_指示書.TabIndex = 3
        Me.grp6認知障害の状況_指示書.TabStop = False
        Me.grp6認知障害の状況_指示書.Text = "６．認知症の状況"
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(329, 35)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton28.TabIndex = 7
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "認知障害の状況,varchar,8,M"
        Me.RadioButton28.Text = "Ｍ"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(278, 35)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton27.TabIndex = 6
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "認知障害の状況,varchar,8,Ⅳ"
        Me.RadioButton27.Text = "Ⅳ"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(227, 35)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton25.TabIndex = 5
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "認知障害の状況,varchar,8,Ⅲb"
        Me.RadioButton25.Text = "Ⅲｂ"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(176, 35)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton26.TabIndex = 4
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "認知障害の状況,varchar,8,Ⅲa"
        Me.RadioButton26.Text = "Ⅲａ"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(125, 35)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton24.TabIndex = 3
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "認知障害の状況,varchar,8,Ⅱb"
        Me.RadioButton24.Text = "Ⅱｂ"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(72, 35)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton23.TabIndex = 2
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "認知障害の状況,varchar,8,Ⅱa"
        Me.RadioButton23.Text = "Ⅱａ"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(19, 35)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "認知障害の状況,varchar,8,Ⅰ"
        Me.RadioButton22.Text = "Ⅰ"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(19, 18)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton21.TabIndex = 0
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "認知障害の状況,varchar,8,自立"
        Me.RadioButton21.Text = "自立"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'grp3病状治療状態
        '
        Me.grp3病状治療状態.Controls.Add(Me.Ttxt3病状治療状態)
        Me.grp3病状治療状態.Location = New System.Drawing.Point(8, 18)
        Me.grp3病状治療状態.Name = "grp3病状治療状態"
        Me.grp3病状治療状態.Size = New System.Drawing.Size(441, 104)
        Me.grp3病状治療状態.TabIndex = 0
        Me.grp3病状治療状態.TabStop = False
        Me.grp3病状治療状態.Text = "３．病状・治療状態"
        '
        'Ttxt3病状治療状態
        '
        Me.Ttxt3病状治療状態._BackColor = System.Drawing.SystemColors.Window
        Me.Ttxt3病状治療状態._hasMaxHeight = False
        Me.Ttxt3病状治療状態._MyText = ""
        Me.Ttxt3病状治療状態._ReadOnly = False
        Me.Ttxt3病状治療状態.Location = New System.Drawing.Point(8, 18)
        Me.Ttxt3病状治療状態.MaxLength = 1500
        Me.Ttxt3病状治療状態.Name = "Ttxt3病状治療状態"
        Me.Ttxt3病状治療状態.Size = New System.Drawing.Size(427, 72)
        Me.Ttxt3病状治療状態.TabIndex = 0
        Me.Ttxt3病状治療状態.Tag = "病状_治療状態,varchar,1500"
        Me.Ttxt3病状治療状態.入力行数 = 2
        Me.Ttxt3病状治療状態.行数 = 5
        '
        'grp5寝たきり度_指示書
        '
        Me.grp5寝たきり度_指示書.Controls.Add(Me.rdo正常_寝たきり度_指示書)
        Me.grp5寝たきり度_指示書.Controls.Add(Me.RadioButton5)
        Me.grp5寝たきり度_指示書.Controls.Add(Me.RadioButton6)
        Me.grp5寝たきり度_指示書.Controls.Add(Me.rdoJ1_寝たきり度_指示書)
        Me.grp5寝たきり度_指示書.Controls.Add(Me.RadioButton9)
        Me.grp5寝たきり度_指示書.Controls.Add(Me.RadioButton10)
        Me.grp5寝たきり度_指示書.Controls.Add(Me.RadioButton11)
        Me.grp5寝たきり度_指示書.Controls.Add(Me.RadioButton12)
        Me.grp5寝たきり度_指示書.Controls.Add(Me.RadioButton43)
        Me.grp5寝たきり度_指示書.Location = New System.Drawing.Point(8, 374)
        Me.grp5寝たきり度_指示書.Name = "grp5寝たきり度_指示書"
        Me.grp5寝たきり度_指示書.Size = New System.Drawing.Size(441, 57)
        Me.grp5寝たきり度_指示書.TabIndex = 2
        Me.grp5寝たきり度_指示書.TabStop = False
        Me.grp5寝たきり度_指示書.Text = "５．寝たきり度"
        '
        'rdo正常_寝たきり度_指示書
        '
        Me.rdo正常_寝たきり度_指示書.AutoSize = True
        Me.rdo正常_寝たきり度_指示書.Location = New System.Drawing.Point(19, 18)
        Me.rdo正常_寝たきり度_指示書.Name = "rdo正常_寝たきり度_指示書"
        Me.rdo正常_寝たきり度_指示書.Size = New System.Drawing.Size(47, 16)
        Me.rdo正常_寝たきり度_指示書.TabIndex = 0
        Me.rdo正常_寝たきり度_指示書.TabStop = True
        Me.rdo正常_寝たきり度_指示書.Tag = "寝たきり度,varchar,8,自立"
        Me.rdo正常_寝たきり度_指示書.Text = "自立"
        Me.rdo正常_寝たきり度_指示書.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(72, 37)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "寝たきり度,varchar,8,J2"
        Me.RadioButton5.Text = "Ｊ２"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(380, 37)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton6.TabIndex = 8
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "寝たきり度,varchar,8,C2"
        Me.RadioButton6.Text = "Ｃ２"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'rdoJ1_寝たきり度_指示書
        '
        Me.rdoJ1_寝たきり度_指示書.AutoSize = True
        Me.rdoJ1_寝たきり度_指示書.Location = New System.Drawing.Point(19, 37)
        Me.rdoJ1_寝たきり度_指示書.Name = "rdoJ1_寝たきり度_指示書"
        Me.rdoJ1_寝たきり度_指示書.Size = New System.Drawing.Size(47, 16)
        Me.rdoJ1_寝たきり度_指示書.TabIndex = 1
        Me.rdoJ1_寝たきり度_指示書.TabStop = True
        Me.rdoJ1_寝たきり度_指示書.Tag = "寝たきり度,varchar,8,J1"
        Me.rdoJ1_寝たきり度_指示書.Text = "Ｊ１"
        Me.rdoJ1_寝たきり度_指示書.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(125, 37)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton9.TabIndex = 3
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "寝たきり度,varchar,8,A1"
        Me.RadioButton9.Text = "Ａ１"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(176, 37)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton10.TabIndex = 4
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "寝たきり度,varchar,8,A2"
        Me.RadioButton10.Text = "Ａ２"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(329, 37)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton11.TabIndex = 7
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "寝たきり度,varchar,8,C1"
        Me.RadioButton11.Text = "Ｃ１"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(278, 37)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton12.TabIndex = 6
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "寝たきり度,varchar,8,B2"
        Me.RadioButton12.Text = "Ｂ２"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(227, 37)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton43.TabIndex = 5
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "寝たきり度,varchar,8,B1"
        Me.RadioButton43.Text = "Ｂ１"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.TOP画面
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
        Me.My利用者パネル1.TabIndex = 10
        Me.My利用者パネル1.TabStop = False
        '
        'f提供サービス計画書_訪問看護指示書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(2273, 667)
        Me.Controls.Add(Me.My提供サービス計画書ページ切り替え_訪問看護1)
        Me.Controls.Add(Me.lbl区分)
        Me.Controls.Add(Me.pnl区分選択)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb対象年月)
        Me.Controls.Add(Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法)
        Me.Controls.Add(Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法)
        Me.Controls.Add(Me.pnl精神訪問看護指示書)
        Me.Controls.Add(Me.pnl特別訪問看護指示書)
        Me.Controls.Add(Me.pnl訪問看護指示書)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkドレーン)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb指示書リスト)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f提供サービス計画書_訪問看護指示書"
        Me.ShowInTaskbar = False
        Me.Text = "f提供サービス計画書_訪問看護指示書画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.___仕様変更のためvisibleFalse___grp4投薬中の薬剤容量用法.ResumeLayout(False)
        Me.grp保険区分.ResumeLayout(False)
        Me.grp保険区分.PerformLayout()
        Me.___仕様変更のためvisibleFalse___grp精神4_投薬中の薬剤の容量用法.ResumeLayout(False)
        Me.pnl区分選択.ResumeLayout(False)
        Me.pnl精神訪問看護指示書.ResumeLayout(False)
        Me.grp施設名.ResumeLayout(False)
        Me.grp精神10_不在時の対応法.ResumeLayout(False)
        Me.grp精神9_緊急時の連絡先.ResumeLayout(False)
        Me.grp精神_現在の状況.ResumeLayout(False)
        Me.grp精神6_日常生活自立度.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.grp精神5_病識.ResumeLayout(False)
        Me.grp精神3_病状治療状態.ResumeLayout(False)
        Me.grp精神8_留意事項及び指示事項.ResumeLayout(False)
        Me.grp精神8_6_身体合併症の発症悪化の防止.ResumeLayout(False)
        Me.grp精神8_5_薬物療法継続への援助.ResumeLayout(False)
        Me.grp精神8_7_その他.ResumeLayout(False)
        Me.grp精神8_4_社会資源活用.ResumeLayout(False)
        Me.grp精神8_1_生活習慣リズム.ResumeLayout(False)
        Me.grp精神8_3_対人関係.ResumeLayout(False)
        Me.grp精神8_2_生活技術等.ResumeLayout(False)
        Me.grp精神7_治療の目標.ResumeLayout(False)
        Me.grp精神11_特記すべき留意事項.ResumeLayout(False)
        Me.pnl特別訪問看護指示書.ResumeLayout(False)
        Me.grp特別5_緊急時の連絡先等.ResumeLayout(False)
        Me.grp特別2_病状主訴.ResumeLayout(False)
        Me.grp特別4_点滴注射指示内容.ResumeLayout(False)
        Me.grp特別3_留意事項及び指示事項.ResumeLayout(False)
        Me.pnl訪問看護指示書.ResumeLayout(False)
        Me.grp訪問介護事業所への指示.ResumeLayout(False)
        Me.grp訪問介護事業所への指示.PerformLayout()
        Me.grp訪問介護事業所名.ResumeLayout(False)
        Me.grp14指示医師.ResumeLayout(False)
        Me.grp14指示医師.PerformLayout()
        Me.grp9在宅患者点滴注射に関する指示.ResumeLayout(False)
        Me.grp13他の訪問看護ステーションへの指示.ResumeLayout(False)
        Me.grp13他の訪問看護ステーションへの指示.PerformLayout()
        Me.grp13他のステーション名称.ResumeLayout(False)
        Me.grp12特記すべき留意事項.ResumeLayout(False)
        Me.grp11不在時の対応法.ResumeLayout(False)
        Me.grp10緊急時の連絡法.ResumeLayout(False)
        Me.grp8留意事項及び指示事項.ResumeLayout(False)
        Me.grp8I療養生活指導上の留意事項.ResumeLayout(False)
        Me.grp8Ⅱ全体.ResumeLayout(False)
        Me.grp8II_1リハビリテーション.ResumeLayout(False)
        Me.grp8II_4その他.ResumeLayout(False)
        Me.grp8II_3装着使用医療機器等の操作援助管理.ResumeLayout(False)
        Me.grp8II_2褥瘡の処置等.ResumeLayout(False)
        Me.grp通常_現在の状況.ResumeLayout(False)
        Me.grp6to7褥瘡の深さ.ResumeLayout(False)
        Me.grp6to7褥瘡の深さ.PerformLayout()
        Me.grp4薬剤情報.ResumeLayout(False)
        Me.grp4薬剤情報.PerformLayout()
        Me.grp4_4備考.ResumeLayout(False)
        Me.grp4_2用法.ResumeLayout(False)
        Me.grp4_3期間.ResumeLayout(False)
        Me.grp4_1用量.ResumeLayout(False)
        Me.grp7装着使用医療機器等.ResumeLayout(False)
        Me.grp7装着使用医療機器等.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grp6認知障害の状況_指示書.ResumeLayout(False)
        Me.grp6認知障害の状況_指示書.PerformLayout()
        Me.grp3病状治療状態.ResumeLayout(False)
        Me.grp5寝たきり度_指示書.ResumeLayout(False)
        Me.grp5寝たきり度_指示書.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
