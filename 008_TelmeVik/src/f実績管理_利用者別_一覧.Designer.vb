<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f実績管理_利用者別_一覧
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
        Me.btnサービス計画証明書印刷 = New System.Windows.Forms.Button
        Me.grp絞込み条件 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.MyBtn予防 = New TelmeVik.MyButton
        Me.MyBtn居宅 = New TelmeVik.MyButton
        Me.chk無効 = New System.Windows.Forms.CheckBox
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi
        Me.lbl担当者指定 = New System.Windows.Forms.Label
        Me.cmb担当者 = New System.Windows.Forms.ComboBox
        Me.lbl表示件数 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbl見出し_加算_減算 = New System.Windows.Forms.Label
        Me.lbl見出し_担当者 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl見出し_更新日時 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btn特定事業所集中一覧表印刷 = New System.Windows.Forms.Button
        Me.btn利用票確定印刷 = New System.Windows.Forms.Button
        Me.btn実績データCSV出力 = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl合計 = New System.Windows.Forms.Label
        Me.lblTotal利用単位数 = New System.Windows.Forms.Label
        Me.lblTotal給付単位数 = New System.Windows.Forms.Label
        Me.lblTotal自費単位数 = New System.Windows.Forms.Label
        Me.lblTotal保険負担額 = New System.Windows.Forms.Label
        Me.lblTotal公費負担額 = New System.Windows.Forms.Label
        Me.lblTotal利用者負担額 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.zBaseサービス種類 = New System.Windows.Forms.Panel
        Me.btn実績集計表印刷 = New System.Windows.Forms.Button
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.My一覧SelectList1 = New TelmeVik.My一覧SelectList
        Me.btn事業所_利用者別一覧 = New TelmeVik.MyButton
        Me.btn利用者_事業所別一覧 = New TelmeVik.MyButton
        Me.btn利用者別一覧 = New TelmeVik.MyButton
        Me.grpNetFax = New System.Windows.Forms.GroupBox
        Me.btn提供票FAX送信 = New TelmeVik.MyPictureボタン
        Me.btnFAX送信履歴 = New TelmeVik.MyPictureボタン
        Me.Myサービス種類ボタン1 = New TelmeVik.Myサービス種類ボタン
        Me.grp絞込み条件.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.zBaseサービス種類.SuspendLayout()
        Me.grpNetFax.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnサービス計画証明書印刷
        '
        Me.btnサービス計画証明書印刷.Location = New System.Drawing.Point(618, 576)
        Me.btnサービス計画証明書印刷.Name = "btnサービス計画証明書印刷"
        Me.btnサービス計画証明書印刷.Size = New System.Drawing.Size(163, 33)
        Me.btnサービス計画証明書印刷.TabIndex = 378
        Me.btnサービス計画証明書印刷.Text = "サービス計画証明書印刷"
        Me.btnサービス計画証明書印刷.UseVisualStyleBackColor = True
        '
        'grp絞込み条件
        '
        Me.grp絞込み条件.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp絞込み条件.Controls.Add(Me.Label1)
        Me.grp絞込み条件.Controls.Add(Me.cmb対象年月)
        Me.grp絞込み条件.Controls.Add(Me.MyBtn予防)
        Me.grp絞込み条件.Controls.Add(Me.MyBtn居宅)
        Me.grp絞込み条件.Controls.Add(Me.chk無効)
        Me.grp絞込み条件.Controls.Add(Me.MySelectYomi1)
        Me.grp絞込み条件.Controls.Add(Me.lbl担当者指定)
        Me.grp絞込み条件.Controls.Add(Me.cmb担当者)
        Me.grp絞込み条件.Location = New System.Drawing.Point(23, 114)
        Me.grp絞込み条件.Name = "grp絞込み条件"
        Me.grp絞込み条件.Size = New System.Drawing.Size(949, 40)
        Me.grp絞込み条件.TabIndex = 376
        Me.grp絞込み条件.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 369
        Me.Label1.Text = "基準年月"
        '
        'cmb対象年月
        '
        Me.cmb対象年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb対象年月.DropDownHeight = 92
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.DropDownWidth = 110
        Me.cmb対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.IntegralHeight = False
        Me.cmb対象年月.Location = New System.Drawing.Point(67, 14)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(94, 20)
        Me.cmb対象年月.TabIndex = 368
        '
        'MyBtn予防
        '
        Me.MyBtn予防._MyIs選択中ダブルクリック不可 = False
        Me.MyBtn予防._MyIs選択状態 = False
        Me.MyBtn予防._Myツールチップ = ""
        Me.MyBtn予防._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
        Me.MyBtn予防._My文字列 = "予防"
        Me.MyBtn予防._My文字列フォント = Nothing
        Me.MyBtn予防._My文字表示位置 = en.文字列表示位置.センター
        Me.MyBtn予防._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn予防._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn予防._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn予防._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn予防.Location = New System.Drawing.Point(761, 14)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn予防.TabIndex = 364
        Me.MyBtn予防.Tag = "予防ボタン"
        '
        'MyBtn居宅
        '
        Me.MyBtn居宅._MyIs選択中ダブルクリック不可 = False
        Me.MyBtn居宅._MyIs選択状態 = False
        Me.MyBtn居宅._Myツールチップ = ""
        Me.MyBtn居宅._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._Myボタンタイプ = en.ButtonType.トグル_ボタン動作
        Me.MyBtn居宅._My文字列 = "居宅"
        Me.MyBtn居宅._My文字列フォント = Nothing
        Me.MyBtn居宅._My文字表示位置 = en.文字列表示位置.センター
        Me.MyBtn居宅._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyBtn居宅._My無効_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My通常_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._My通常_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyBtn居宅._My選択中_文字色 = System.Drawing.Color.White
        Me.MyBtn居宅._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyBtn居宅.Location = New System.Drawing.Point(700, 14)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn居宅.TabIndex = 363
        Me.MyBtn居宅.Tag = "居宅ボタン"
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(870, 18)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(72, 16)
        Me.chk無効.TabIndex = 362
        Me.chk無効.Tag = "無効"
        Me.chk無効.Text = "無効表示"
        Me.chk無効.UseVisualStyleBackColor = True
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(384, 14)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 287
        Me.MySelectYomi1.Tag = "五十音"
        '
        'lbl担当者指定
        '
        Me.lbl担当者指定.AutoSize = True
        Me.lbl担当者指定.Location = New System.Drawing.Point(178, 18)
        Me.lbl担当者指定.Name = "lbl担当者指定"
        Me.lbl担当者指定.Size = New System.Drawing.Size(65, 12)
        Me.lbl担当者指定.TabIndex = 281
        Me.lbl担当者指定.Text = "担当者指定"
        '
        'cmb担当者
        '
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(247, 14)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(112, 20)
        Me.cmb担当者.TabIndex = 278
        Me.cmb担当者.Tag = "担当者指定"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(4, 4)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 283
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(863, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 12)
        Me.Label31.TabIndex = 392
        Me.Label31.Text = "利用者負担"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(805, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 12)
        Me.Label30.TabIndex = 391
        Me.Label30.Text = "公費負担"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(748, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 12)
        Me.Label29.TabIndex = 390
        Me.Label29.Text = "保険負担"
        '
        'lbl見出し_加算_減算
        '
        Me.lbl見出し_加算_減算.AutoSize = True
        Me.lbl見出し_加算_減算.BackColor = System.Drawing.Color.Transparent
        Me.lbl見出し_加算_減算.Location = New System.Drawing.Point(503, 5)
        Me.lbl見出し_加算_減算.Name = "lbl見出し_加算_減算"
        Me.lbl見出し_加算_減算.Size = New System.Drawing.Size(65, 12)
        Me.lbl見出し_加算_減算.TabIndex = 388
        Me.lbl見出し_加算_減算.Text = "加算／減算"
        '
        'lbl見出し_担当者
        '
        Me.lbl見出し_担当者.AutoSize = True
        Me.lbl見出し_担当者.BackColor = System.Drawing.Color.Transparent
        Me.lbl見出し_担当者.Location = New System.Drawing.Point(335, 5)
        Me.lbl見出し_担当者.Name = "lbl見出し_担当者"
        Me.lbl見出し_担当者.Size = New System.Drawing.Size(41, 12)
        Me.lbl見出し_担当者.TabIndex = 387
        Me.lbl見出し_担当者.Text = "担当者"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(289, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 386
        Me.Label10.Text = "状態"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(232, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 385
        Me.Label9.Text = "要介護度"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(105, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 384
        Me.Label7.Text = "被保険者番号"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(694, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 383
        Me.Label6.Text = "超過分"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(632, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 382
        Me.Label5.Text = "国保請求"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(575, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 381
        Me.Label4.Text = "実績分"
        '
        'lbl見出し_更新日時
        '
        Me.lbl見出し_更新日時.AutoSize = True
        Me.lbl見出し_更新日時.BackColor = System.Drawing.Color.Transparent
        Me.lbl見出し_更新日時.Location = New System.Drawing.Point(415, 5)
        Me.lbl見出し_更新日時.Name = "lbl見出し_更新日時"
        Me.lbl見出し_更新日時.Size = New System.Drawing.Size(53, 12)
        Me.lbl見出し_更新日時.TabIndex = 380
        Me.lbl見出し_更新日時.Text = "更新日時"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(11, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 379
        Me.Label8.Text = "利用者名"
        '
        'btn特定事業所集中一覧表印刷
        '
        Me.btn特定事業所集中一覧表印刷.Location = New System.Drawing.Point(789, 576)
        Me.btn特定事業所集中一覧表印刷.Name = "btn特定事業所集中一覧表印刷"
        Me.btn特定事業所集中一覧表印刷.Size = New System.Drawing.Size(163, 33)
        Me.btn特定事業所集中一覧表印刷.TabIndex = 393
        Me.btn特定事業所集中一覧表印刷.Text = "特定事業所集中一覧表印刷"
        Me.btn特定事業所集中一覧表印刷.UseVisualStyleBackColor = True
        '
        'btn利用票確定印刷
        '
        Me.btn利用票確定印刷.Location = New System.Drawing.Point(618, 611)
        Me.btn利用票確定印刷.Name = "btn利用票確定印刷"
        Me.btn利用票確定印刷.Size = New System.Drawing.Size(163, 33)
        Me.btn利用票確定印刷.TabIndex = 394
        Me.btn利用票確定印刷.Text = "利用票（確定）印刷"
        Me.btn利用票確定印刷.UseVisualStyleBackColor = True
        '
        'btn実績データCSV出力
        '
        Me.btn実績データCSV出力.Location = New System.Drawing.Point(789, 611)
        Me.btn実績データCSV出力.Name = "btn実績データCSV出力"
        Me.btn実績データCSV出力.Size = New System.Drawing.Size(163, 33)
        Me.btn実績データCSV出力.TabIndex = 395
        Me.btn実績データCSV出力.Text = "実績データCSV出力"
        Me.btn実績データCSV出力.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.タイトル_6スケジュール実績_作成状況一覧
        Me.PictureBox2.Location = New System.Drawing.Point(39, 61)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(400, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 342
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_5_実績
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 341
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl合計)
        Me.Panel1.Controls.Add(Me.lbl表示件数)
        Me.Panel1.Controls.Add(Me.lblTotal利用単位数)
        Me.Panel1.Controls.Add(Me.lblTotal給付単位数)
        Me.Panel1.Controls.Add(Me.lblTotal自費単位数)
        Me.Panel1.Controls.Add(Me.lblTotal保険負担額)
        Me.Panel1.Controls.Add(Me.lblTotal公費負担額)
        Me.Panel1.Controls.Add(Me.lblTotal利用者負担額)
        Me.Panel1.Location = New System.Drawing.Point(26, 548)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 22)
        Me.Panel1.TabIndex = 458
        '
        'lbl合計
        '
        Me.lbl合計.Location = New System.Drawing.Point(490, 3)
        Me.lbl合計.Name = "lbl合計"
        Me.lbl合計.Size = New System.Drawing.Size(60, 12)
        Me.lbl合計.TabIndex = 290
        Me.lbl合計.Text = "合 計："
        Me.lbl合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl合計.Visible = False
        '
        'lblTotal利用単位数
        '
        Me.lblTotal利用単位数.Location = New System.Drawing.Point(555, 3)
        Me.lblTotal利用単位数.Name = "lblTotal利用単位数"
        Me.lblTotal利用単位数.Size = New System.Drawing.Size(60, 12)
        Me.lblTotal利用単位数.TabIndex = 284
        Me.lblTotal利用単位数.Text = "99,999,999"
        Me.lblTotal利用単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal利用単位数.Visible = False
        '
        'lblTotal給付単位数
        '
        Me.lblTotal給付単位数.Location = New System.Drawing.Point(616, 3)
        Me.lblTotal給付単位数.Name = "lblTotal給付単位数"
        Me.lblTotal給付単位数.Size = New System.Drawing.Size(60, 12)
        Me.lblTotal給付単位数.TabIndex = 285
        Me.lblTotal給付単位数.Text = "99,999,999"
        Me.lblTotal給付単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal給付単位数.Visible = False
        '
        'lblTotal自費単位数
        '
        Me.lblTotal自費単位数.Location = New System.Drawing.Point(674, 3)
        Me.lblTotal自費単位数.Name = "lblTotal自費単位数"
        Me.lblTotal自費単位数.Size = New System.Drawing.Size(60, 12)
        Me.lblTotal自費単位数.TabIndex = 286
        Me.lblTotal自費単位数.Text = "99,999,999"
        Me.lblTotal自費単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal自費単位数.Visible = False
        '
        'lblTotal保険負担額
        '
        Me.lblTotal保険負担額.Location = New System.Drawing.Point(733, 3)
        Me.lblTotal保険負担額.Name = "lblTotal保険負担額"
        Me.lblTotal保険負担額.Size = New System.Drawing.Size(68, 12)
        Me.lblTotal保険負担額.TabIndex = 287
        Me.lblTotal保険負担額.Text = "\99,999,999"
        Me.lblTotal保険負担額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal保険負担額.Visible = False
        '
        'lblTotal公費負担額
        '
        Me.lblTotal公費負担額.Location = New System.Drawing.Point(788, 3)
        Me.lblTotal公費負担額.Name = "lblTotal公費負担額"
        Me.lblTotal公費負担額.Size = New System.Drawing.Size(68, 12)
        Me.lblTotal公費負担額.TabIndex = 288
        Me.lblTotal公費負担額.Text = "\99,999,999"
        Me.lblTotal公費負担額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal公費負担額.Visible = False
        '
        'lblTotal利用者負担額
        '
        Me.lblTotal利用者負担額.Location = New System.Drawing.Point(855, 3)
        Me.lblTotal利用者負担額.Name = "lblTotal利用者負担額"
        Me.lblTotal利用者負担額.Size = New System.Drawing.Size(68, 12)
        Me.lblTotal利用者負担額.TabIndex = 289
        Me.lblTotal利用者負担額.Text = "\99,999,999"
        Me.lblTotal利用者負担額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal利用者負担額.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lbl見出し_更新日時)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.lbl見出し_担当者)
        Me.Panel2.Controls.Add(Me.lbl見出し_加算_減算)
        Me.Panel2.Location = New System.Drawing.Point(26, 171)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 459
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(181, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 461
        Me.Label11.Text = "申請区分"
        '
        'zBaseサービス種類
        '
        Me.zBaseサービス種類.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBaseサービス種類.Controls.Add(Me.Myサービス種類ボタン1)
        Me.zBaseサービス種類.Location = New System.Drawing.Point(789, 0)
        Me.zBaseサービス種類.Name = "zBaseサービス種類"
        Me.zBaseサービス種類.Size = New System.Drawing.Size(231, 59)
        Me.zBaseサービス種類.TabIndex = 464
        '
        'btn実績集計表印刷
        '
        Me.btn実績集計表印刷.Location = New System.Drawing.Point(449, 576)
        Me.btn実績集計表印刷.Name = "btn実績集計表印刷"
        Me.btn実績集計表印刷.Size = New System.Drawing.Size(163, 33)
        Me.btn実績集計表印刷.TabIndex = 465
        Me.btn実績集計表印刷.Text = "実績集計表印刷"
        Me.btn実績集計表印刷.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(869, 40)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(75, 23)
        Me.btn印刷.TabIndex = 466
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._Myチェックボックスを非表示にする = False
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(27, 192)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(949, 357)
        Me.My一覧SelectList1.TabIndex = 377
        '
        'btn事業所_利用者別一覧
        '
        Me.btn事業所_利用者別一覧._MyIs選択中ダブルクリック不可 = False
        Me.btn事業所_利用者別一覧._MyIs選択状態 = False
        Me.btn事業所_利用者別一覧._Myツールチップ = ""
        Me.btn事業所_利用者別一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn事業所_利用者別一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn事業所_利用者別一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn事業所_利用者別一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn事業所_利用者別一覧._My文字列 = "事業所／利用者別一覧"
        Me.btn事業所_利用者別一覧._My文字列フォント = Nothing
        Me.btn事業所_利用者別一覧._My文字表示位置 = en.文字列表示位置.センター
        Me.btn事業所_利用者別一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn事業所_利用者別一覧._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業所_利用者別一覧._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn事業所_利用者別一覧._My無効_表面色 = System.Drawing.Color.White
        Me.btn事業所_利用者別一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn事業所_利用者別一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業所_利用者別一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn事業所_利用者別一覧._My通常_表面色 = System.Drawing.Color.White
        Me.btn事業所_利用者別一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn事業所_利用者別一覧._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn事業所_利用者別一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn事業所_利用者別一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn事業所_利用者別一覧.Location = New System.Drawing.Point(787, 70)
        Me.btn事業所_利用者別一覧.Name = "btn事業所_利用者別一覧"
        Me.btn事業所_利用者別一覧.Size = New System.Drawing.Size(157, 29)
        Me.btn事業所_利用者別一覧.TabIndex = 345
        '
        'btn利用者_事業所別一覧
        '
        Me.btn利用者_事業所別一覧._MyIs選択中ダブルクリック不可 = False
        Me.btn利用者_事業所別一覧._MyIs選択状態 = False
        Me.btn利用者_事業所別一覧._Myツールチップ = ""
        Me.btn利用者_事業所別一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者_事業所別一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者_事業所別一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者_事業所別一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn利用者_事業所別一覧._My文字列 = "利用者／事業所別一覧"
        Me.btn利用者_事業所別一覧._My文字列フォント = Nothing
        Me.btn利用者_事業所別一覧._My文字表示位置 = en.文字列表示位置.センター
        Me.btn利用者_事業所別一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者_事業所別一覧._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者_事業所別一覧._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn利用者_事業所別一覧._My無効_表面色 = System.Drawing.Color.White
        Me.btn利用者_事業所別一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者_事業所別一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者_事業所別一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者_事業所別一覧._My通常_表面色 = System.Drawing.Color.White
        Me.btn利用者_事業所別一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者_事業所別一覧._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者_事業所別一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者_事業所別一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者_事業所別一覧.Location = New System.Drawing.Point(624, 70)
        Me.btn利用者_事業所別一覧.Name = "btn利用者_事業所別一覧"
        Me.btn利用者_事業所別一覧.Size = New System.Drawing.Size(157, 29)
        Me.btn利用者_事業所別一覧.TabIndex = 344
        '
        'btn利用者別一覧
        '
        Me.btn利用者別一覧._MyIs選択中ダブルクリック不可 = False
        Me.btn利用者別一覧._MyIs選択状態 = True
        Me.btn利用者別一覧._Myツールチップ = ""
        Me.btn利用者別一覧._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別一覧._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別一覧._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別一覧._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn利用者別一覧._My文字列 = "利用者別一覧"
        Me.btn利用者別一覧._My文字列フォント = Nothing
        Me.btn利用者別一覧._My文字表示位置 = en.文字列表示位置.センター
        Me.btn利用者別一覧._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別一覧._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn利用者別一覧._My無効_文字色 = System.Drawing.Color.White
        Me.btn利用者別一覧._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn利用者別一覧._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別一覧._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別一覧._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者別一覧._My通常_表面色 = System.Drawing.Color.White
        Me.btn利用者別一覧._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別一覧._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別一覧._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者別一覧._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者別一覧.Enabled = False
        Me.btn利用者別一覧.Location = New System.Drawing.Point(461, 70)
        Me.btn利用者別一覧.Name = "btn利用者別一覧"
        Me.btn利用者別一覧.Size = New System.Drawing.Size(157, 29)
        Me.btn利用者別一覧.TabIndex = 343
        '
        'grpNetFax
        '
        Me.grpNetFax.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grpNetFax.Controls.Add(Me.btn提供票FAX送信)
        Me.grpNetFax.Controls.Add(Me.btnFAX送信履歴)
        Me.grpNetFax.Location = New System.Drawing.Point(35, 588)
        Me.grpNetFax.Name = "grpNetFax"
        Me.grpNetFax.Size = New System.Drawing.Size(351, 60)
        Me.grpNetFax.TabIndex = 573
        Me.grpNetFax.TabStop = False
        Me.grpNetFax.Text = "楽らくNetFax"
        Me.grpNetFax.Visible = False
        '
        'btn提供票FAX送信
        '
        Me.btn提供票FAX送信._MyIs時刻表示 = False
        Me.btn提供票FAX送信._MyIs選択状態 = False
        Me.btn提供票FAX送信._MyTag = Nothing
        Me.btn提供票FAX送信._MyToolTip = Nothing
        Me.btn提供票FAX送信._Myイメージ_クリック = My.Resources.Resources.NetFax_button_active
        Me.btn提供票FAX送信._Myイメージ_フォーカス = My.Resources.Resources.NetFax_button_hover
        Me.btn提供票FAX送信._Myイメージ_無効 = Nothing
        Me.btn提供票FAX送信._Myイメージ_通常 = My.Resources.Resources.NetFax_button_normal
        Me.btn提供票FAX送信._Myイメージ_選択 = My.Resources.Resources.NetFax_button_visited
        Me.btn提供票FAX送信._Myキャプション_クリック色 = System.Drawing.Color.White
        Me.btn提供票FAX送信._Myキャプション_フォーカス色 = System.Drawing.Color.Black
        Me.btn提供票FAX送信._Myキャプション_フォントサイズ = 9
        Me.btn提供票FAX送信._Myキャプション_フォント名 = "ＭＳ Ｐゴシック"
        Me.btn提供票FAX送信._Myキャプション_微調整_x座標 = 0
        Me.btn提供票FAX送信._Myキャプション_微調整_y座標 = 0
        Me.btn提供票FAX送信._Myキャプション_無効色 = System.Drawing.Color.Gray
        Me.btn提供票FAX送信._Myキャプション_通常色 = System.Drawing.Color.Black
        Me.btn提供票FAX送信._Myキャプション_選択色 = System.Drawing.Color.Black
        Me.btn提供票FAX送信._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
        Me.btn提供票FAX送信._Myボタン現在状態 = en.ボタン_表示状態.通常
        Me.btn提供票FAX送信._My文字列 = "提供票（実績報告）FAX送信"
        Me.btn提供票FAX送信.Location = New System.Drawing.Point(181, 18)
        Me.btn提供票FAX送信.Name = "btn提供票FAX送信"
        Me.btn提供票FAX送信.Size = New System.Drawing.Size(160, 32)
        Me.btn提供票FAX送信.TabIndex = 1
        '
        'btnFAX送信履歴
        '
        Me.btnFAX送信履歴._MyIs時刻表示 = False
        Me.btnFAX送信履歴._MyIs選択状態 = False
        Me.btnFAX送信履歴._MyTag = Nothing
        Me.btnFAX送信履歴._MyToolTip = Nothing
        Me.btnFAX送信履歴._Myイメージ_クリック = My.Resources.Resources.NetFax_button_active
        Me.btnFAX送信履歴._Myイメージ_フォーカス = My.Resources.Resources.NetFax_button_hover
        Me.btnFAX送信履歴._Myイメージ_無効 = Nothing
        Me.btnFAX送信履歴._Myイメージ_通常 = My.Resources.Resources.NetFax_button_normal
        Me.btnFAX送信履歴._Myイメージ_選択 = My.Resources.Resources.NetFax_button_visited
        Me.btnFAX送信履歴._Myキャプション_クリック色 = System.Drawing.Color.White
        Me.btnFAX送信履歴._Myキャプション_フォーカス色 = System.Drawing.Color.Black
        Me.btnFAX送信履歴._Myキャプション_フォントサイズ = 9
        Me.btnFAX送信履歴._Myキャプション_フォント名 = "ＭＳ Ｐゴシック"
        Me.btnFAX送信履歴._Myキャプション_微調整_x座標 = 0
        Me.btnFAX送信履歴._Myキャプション_微調整_y座標 = 0
        Me.btnFAX送信履歴._Myキャプション_無効色 = System.Drawing.Color.Gray
        Me.btnFAX送信履歴._Myキャプション_通常色 = System.Drawing.Color.Black
        Me.btnFAX送信履歴._Myキャプション_選択色 = System.Drawing.Color.Black
        Me.btnFAX送信履歴._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
        Me.btnFAX送信履歴._Myボタン現在状態 = en.ボタン_表示状態.通常
        Me.btnFAX送信履歴._My文字列 = "FAX送信履歴"
        Me.btnFAX送信履歴.Location = New System.Drawing.Point(11, 18)
        Me.btnFAX送信履歴.Name = "btnFAX送信履歴"
        Me.btnFAX送信履歴.Size = New System.Drawing.Size(160, 32)
        Me.btnFAX送信履歴.TabIndex = 0
        '
        'Myサービス種類ボタン1
        '
        Me.Myサービス種類ボタン1._選択済み_サービス種類 = CType(0, Short)
        Me.Myサービス種類ボタン1.Location = New System.Drawing.Point(0, 0)
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.Myサービス種類ボタン1.Size = New System.Drawing.Size(230, 57)
        Me.Myサービス種類ボタン1.TabIndex = 573
        '
        'f実績管理_利用者別_一覧
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.grpNetFax)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn実績集計表印刷)
        Me.Controls.Add(Me.zBaseサービス種類)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn実績データCSV出力)
        Me.Controls.Add(Me.btn利用票確定印刷)
        Me.Controls.Add(Me.btn特定事業所集中一覧表印刷)
        Me.Controls.Add(Me.btnサービス計画証明書印刷)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.grp絞込み条件)
        Me.Controls.Add(Me.btn事業所_利用者別一覧)
        Me.Controls.Add(Me.btn利用者_事業所別一覧)
        Me.Controls.Add(Me.btn利用者別一覧)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f実績管理_利用者別_一覧"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        Me.grp絞込み条件.ResumeLayout(False)
        Me.grp絞込み条件.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.zBaseサービス種類.ResumeLayout(False)
        Me.grpNetFax.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn事業所_利用者別一覧 As TelmeVik.MyButton
    Friend WithEvents btn利用者_事業所別一覧 As TelmeVik.MyButton
    Friend WithEvents btn利用者別一覧 As TelmeVik.MyButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnサービス計画証明書印刷 As System.Windows.Forms.Button
    Friend WithEvents My一覧SelectList1 As TelmeVik.My一覧SelectList
    Friend WithEvents grp絞込み条件 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents MyBtn予防 As TelmeVik.MyButton
    Friend WithEvents MyBtn居宅 As TelmeVik.MyButton
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents lbl担当者指定 As System.Windows.Forms.Label
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_加算_減算 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_担当者 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_更新日時 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn特定事業所集中一覧表印刷 As System.Windows.Forms.Button
    Friend WithEvents btn利用票確定印刷 As System.Windows.Forms.Button
    Friend WithEvents btn実績データCSV出力 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents zBaseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents btn実績集計表印刷 As System.Windows.Forms.Button
    Friend WithEvents lblTotal保険負担額 As System.Windows.Forms.Label
    Friend WithEvents lblTotal自費単位数 As System.Windows.Forms.Label
    Friend WithEvents lblTotal給付単位数 As System.Windows.Forms.Label
    Friend WithEvents lblTotal利用単位数 As System.Windows.Forms.Label
    Friend WithEvents lblTotal利用者負担額 As System.Windows.Forms.Label
    Friend WithEvents lblTotal公費負担額 As System.Windows.Forms.Label
    Friend WithEvents lbl合計 As System.Windows.Forms.Label
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents grpNetFax As System.Windows.Forms.GroupBox
    Friend WithEvents btn提供票FAX送信 As TelmeVik.MyPictureボタン
    Friend WithEvents btnFAX送信履歴 As TelmeVik.MyPictureボタン
    Friend WithEvents Myサービス種類ボタン1 As TelmeVik.Myサービス種類ボタン
End Class
