<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f日常業務_デイスケジュール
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f日常業務_デイスケジュール))
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbl件数_全イベント = New System.Windows.Forms.Label
        Me.lbl件数_全スケジュール = New System.Windows.Forms.Label
        Me.baseビュー_日常業務 = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.mark報告連絡 = New System.Windows.Forms.Panel
        Me.lbl件数_ヒヤリハット = New System.Windows.Forms.Label
        Me.markヒヤリハット = New System.Windows.Forms.Panel
        Me.lbl件数_クレーム = New System.Windows.Forms.Label
        Me.markクレーム = New System.Windows.Forms.Panel
        Me.lbl件数_アクシデント = New System.Windows.Forms.Label
        Me.markアクシデント = New System.Windows.Forms.Panel
        Me.lbl件数_報告と連絡 = New System.Windows.Forms.Label
        Me.btn報告と連絡 = New System.Windows.Forms.Button
        Me.btnクレーム = New System.Windows.Forms.Button
        Me.btnアクシデント = New System.Windows.Forms.Button
        Me.btnヒヤリハット = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btn文字色説明設定 = New System.Windows.Forms.Button
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbl_黒色 = New System.Windows.Forms.Label
        Me.lbl_青色 = New System.Windows.Forms.Label
        Me.lbl_緑色 = New System.Windows.Forms.Label
        Me.lbl_赤色 = New System.Windows.Forms.Label
        Me.zBase支援用検索条件 = New System.Windows.Forms.Panel
        Me.cmbサービス提供事業者 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmb担当者 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.zBase居住検索条件 = New System.Windows.Forms.Panel
        Me.cmbフロア情報 = New System.Windows.Forms.ComboBox
        Me.zBase表示順 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb表示順 = New System.Windows.Forms.ComboBox
        Me.My対象年月日1 = New TelmeVik.My対象年月日
        Me.Myビュー_日常業務デイ1 = New TelmeVik.Myビュー_日常業務デイ
        Me.MyGradSelectList1 = New TelmeVik.MyGradSelectList
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル
        Me.Myサービス種類ボタン1 = New TelmeVik.Myサービス種類ボタン
        Me.baseビュー_日常業務.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase支援用検索条件.SuspendLayout()
        Me.zBase居住検索条件.SuspendLayout()
        Me.zBase表示順.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(841, 164)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "【登録内容】"
        '
        'lbl件数_全イベント
        '
        Me.lbl件数_全イベント.AutoSize = True
        Me.lbl件数_全イベント.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl件数_全イベント.Location = New System.Drawing.Point(924, 164)
        Me.lbl件数_全イベント.Name = "lbl件数_全イベント"
        Me.lbl件数_全イベント.Size = New System.Drawing.Size(47, 12)
        Me.lbl件数_全イベント.TabIndex = 288
        Me.lbl件数_全イベント.Text = "計xxx件"
        '
        'lbl件数_全スケジュール
        '
        Me.lbl件数_全スケジュール.AutoSize = True
        Me.lbl件数_全スケジュール.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.lbl件数_全スケジュール.Location = New System.Drawing.Point(433, 73)
        Me.lbl件数_全スケジュール.Name = "lbl件数_全スケジュール"
        Me.lbl件数_全スケジュール.Size = New System.Drawing.Size(125, 12)
        Me.lbl件数_全スケジュール.TabIndex = 293
        Me.lbl件数_全スケジュール.Text = "スケジュール件数：xxx 件"
        '
        'baseビュー_日常業務
        '
        Me.baseビュー_日常業務.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.baseビュー_日常業務.Controls.Add(Me.Myビュー_日常業務デイ1)
        Me.baseビュー_日常業務.Location = New System.Drawing.Point(23, 160)
        Me.baseビュー_日常業務.Name = "baseビュー_日常業務"
        Me.baseビュー_日常業務.Size = New System.Drawing.Size(790, 482)
        Me.baseビュー_日常業務.TabIndex = 312
        '
        'Timer1
        '
        '
        'mark報告連絡
        '
        Me.mark報告連絡.BackColor = System.Drawing.Color.Silver
        Me.mark報告連絡.Location = New System.Drawing.Point(841, 142)
        Me.mark報告連絡.Name = "mark報告連絡"
        Me.mark報告連絡.Size = New System.Drawing.Size(7, 7)
        Me.mark報告連絡.TabIndex = 324
        '
        'lbl件数_ヒヤリハット
        '
        Me.lbl件数_ヒヤリハット.AutoSize = True
        Me.lbl件数_ヒヤリハット.Location = New System.Drawing.Point(664, 119)
        Me.lbl件数_ヒヤリハット.Name = "lbl件数_ヒヤリハット"
        Me.lbl件数_ヒヤリハット.Size = New System.Drawing.Size(39, 12)
        Me.lbl件数_ヒヤリハット.TabIndex = 323
        Me.lbl件数_ヒヤリハット.Text = "xxx 件"
        Me.lbl件数_ヒヤリハット.Visible = False
        '
        'markヒヤリハット
        '
        Me.markヒヤリハット.BackColor = System.Drawing.Color.Yellow
        Me.markヒヤリハット.Location = New System.Drawing.Point(586, 120)
        Me.markヒヤリハット.Name = "markヒヤリハット"
        Me.markヒヤリハット.Size = New System.Drawing.Size(7, 7)
        Me.markヒヤリハット.TabIndex = 322
        Me.markヒヤリハット.Visible = False
        '
        'lbl件数_クレーム
        '
        Me.lbl件数_クレーム.AutoSize = True
        Me.lbl件数_クレーム.Location = New System.Drawing.Point(673, 143)
        Me.lbl件数_クレーム.Name = "lbl件数_クレーム"
        Me.lbl件数_クレーム.Size = New System.Drawing.Size(39, 12)
        Me.lbl件数_クレーム.TabIndex = 321
        Me.lbl件数_クレーム.Text = "xxx 件"
        Me.lbl件数_クレーム.Visible = False
        '
        'markクレーム
        '
        Me.markクレーム.BackColor = System.Drawing.Color.Blue
        Me.markクレーム.Location = New System.Drawing.Point(594, 142)
        Me.markクレーム.Name = "markクレーム"
        Me.markクレーム.Size = New System.Drawing.Size(7, 7)
        Me.markクレーム.TabIndex = 320
        Me.markクレーム.Visible = False
        '
        'lbl件数_アクシデント
        '
        Me.lbl件数_アクシデント.AutoSize = True
        Me.lbl件数_アクシデント.Location = New System.Drawing.Point(665, 98)
        Me.lbl件数_アクシデント.Name = "lbl件数_アクシデント"
        Me.lbl件数_アクシデント.Size = New System.Drawing.Size(39, 12)
        Me.lbl件数_アクシデント.TabIndex = 319
        Me.lbl件数_アクシデント.Text = "xxx 件"
        Me.lbl件数_アクシデント.Visible = False
        '
        'markアクシデント
        '
        Me.markアクシデント.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.markアクシデント.Location = New System.Drawing.Point(583, 100)
        Me.markアクシデント.Name = "markアクシデント"
        Me.markアクシデント.Size = New System.Drawing.Size(7, 7)
        Me.markアクシデント.TabIndex = 318
        Me.markアクシデント.Visible = False
        '
        'lbl件数_報告と連絡
        '
        Me.lbl件数_報告と連絡.AutoSize = True
        Me.lbl件数_報告と連絡.Location = New System.Drawing.Point(932, 138)
        Me.lbl件数_報告と連絡.Name = "lbl件数_報告と連絡"
        Me.lbl件数_報告と連絡.Size = New System.Drawing.Size(39, 12)
        Me.lbl件数_報告と連絡.TabIndex = 317
        Me.lbl件数_報告と連絡.Text = "xxx 件"
        '
        'btn報告と連絡
        '
        Me.btn報告と連絡.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btn報告と連絡.Location = New System.Drawing.Point(832, 136)
        Me.btn報告と連絡.Name = "btn報告と連絡"
        Me.btn報告と連絡.Size = New System.Drawing.Size(92, 19)
        Me.btn報告と連絡.TabIndex = 313
        Me.btn報告と連絡.Text = "　報告・連絡"
        Me.btn報告と連絡.UseVisualStyleBackColor = True
        '
        'btnクレーム
        '
        Me.btnクレーム.Location = New System.Drawing.Point(573, 136)
        Me.btnクレーム.Name = "btnクレーム"
        Me.btnクレーム.Size = New System.Drawing.Size(92, 19)
        Me.btnクレーム.TabIndex = 316
        Me.btnクレーム.Text = "　クレーム"
        Me.btnクレーム.UseVisualStyleBackColor = True
        Me.btnクレーム.Visible = False
        '
        'btnアクシデント
        '
        Me.btnアクシデント.Location = New System.Drawing.Point(572, 94)
        Me.btnアクシデント.Name = "btnアクシデント"
        Me.btnアクシデント.Size = New System.Drawing.Size(92, 19)
        Me.btnアクシデント.TabIndex = 314
        Me.btnアクシデント.Text = "　アクシデント"
        Me.btnアクシデント.UseVisualStyleBackColor = True
        Me.btnアクシデント.Visible = False
        '
        'btnヒヤリハット
        '
        Me.btnヒヤリハット.Location = New System.Drawing.Point(572, 114)
        Me.btnヒヤリハット.Name = "btnヒヤリハット"
        Me.btnヒヤリハット.Size = New System.Drawing.Size(92, 19)
        Me.btnヒヤリハット.TabIndex = 315
        Me.btnヒヤリハット.Text = "　ヒヤリハット"
        Me.btnヒヤリハット.UseVisualStyleBackColor = True
        Me.btnヒヤリハット.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(604, 121)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(7, 7)
        Me.Panel2.TabIndex = 318
        Me.Panel2.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.Location = New System.Drawing.Point(705, 121)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(7, 7)
        Me.Panel4.TabIndex = 322
        Me.Panel4.Visible = False
        '
        'btn文字色説明設定
        '
        Me.btn文字色説明設定.Location = New System.Drawing.Point(819, 560)
        Me.btn文字色説明設定.Name = "btn文字色説明設定"
        Me.btn文字色説明設定.Size = New System.Drawing.Size(97, 21)
        Me.btn文字色説明設定.TabIndex = 325
        Me.btn文字色説明設定.Text = "文字色凡例"
        Me.btn文字色説明設定.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(814, 160)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(166, 21)
        Me.PictureBox5.TabIndex = 290
        Me.PictureBox5.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(834, 625)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 341
        Me.Label2.Text = "赤："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label5.Location = New System.Drawing.Point(834, 611)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 340
        Me.Label5.Text = "緑："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Location = New System.Drawing.Point(833, 597)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 12)
        Me.Label6.TabIndex = 339
        Me.Label6.Text = "青："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(833, 583)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 338
        Me.Label7.Text = "黒："
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.IndianRed
        Me.Panel3.Location = New System.Drawing.Point(826, 626)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(8, 8)
        Me.Panel3.TabIndex = 337
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel1.Location = New System.Drawing.Point(826, 612)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(8, 8)
        Me.Panel1.TabIndex = 336
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.RoyalBlue
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Location = New System.Drawing.Point(826, 598)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(8, 8)
        Me.Panel5.TabIndex = 335
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Location = New System.Drawing.Point(826, 584)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(8, 8)
        Me.Panel6.TabIndex = 334
        '
        'lbl_黒色
        '
        Me.lbl_黒色.AutoSize = True
        Me.lbl_黒色.ForeColor = System.Drawing.Color.Gray
        Me.lbl_黒色.Location = New System.Drawing.Point(852, 583)
        Me.lbl_黒色.Name = "lbl_黒色"
        Me.lbl_黒色.Size = New System.Drawing.Size(29, 12)
        Me.lbl_黒色.TabIndex = 342
        Me.lbl_黒色.Text = "通常"
        '
        'lbl_青色
        '
        Me.lbl_青色.AutoSize = True
        Me.lbl_青色.ForeColor = System.Drawing.Color.Gray
        Me.lbl_青色.Location = New System.Drawing.Point(852, 597)
        Me.lbl_青色.Name = "lbl_青色"
        Me.lbl_青色.Size = New System.Drawing.Size(41, 12)
        Me.lbl_青色.TabIndex = 343
        Me.lbl_青色.Text = "調整中"
        '
        'lbl_緑色
        '
        Me.lbl_緑色.AutoSize = True
        Me.lbl_緑色.ForeColor = System.Drawing.Color.Gray
        Me.lbl_緑色.Location = New System.Drawing.Point(852, 611)
        Me.lbl_緑色.Name = "lbl_緑色"
        Me.lbl_緑色.Size = New System.Drawing.Size(50, 12)
        Me.lbl_緑色.TabIndex = 344
        Me.lbl_緑色.Text = "連絡待ち"
        '
        'lbl_赤色
        '
        Me.lbl_赤色.AutoSize = True
        Me.lbl_赤色.ForeColor = System.Drawing.Color.Gray
        Me.lbl_赤色.Location = New System.Drawing.Point(852, 625)
        Me.lbl_赤色.Name = "lbl_赤色"
        Me.lbl_赤色.Size = New System.Drawing.Size(117, 12)
        Me.lbl_赤色.TabIndex = 345
        Me.lbl_赤色.Text = "担当者要確認ああああ"
        '
        'zBase支援用検索条件
        '
        Me.zBase支援用検索条件.Controls.Add(Me.cmbサービス提供事業者)
        Me.zBase支援用検索条件.Controls.Add(Me.Label4)
        Me.zBase支援用検索条件.Controls.Add(Me.cmb担当者)
        Me.zBase支援用検索条件.Controls.Add(Me.Label3)
        Me.zBase支援用検索条件.Location = New System.Drawing.Point(336, 112)
        Me.zBase支援用検索条件.Name = "zBase支援用検索条件"
        Me.zBase支援用検索条件.Size = New System.Drawing.Size(312, 43)
        Me.zBase支援用検索条件.TabIndex = 563
        '
        'cmbサービス提供事業者
        '
        Me.cmbサービス提供事業者.BackColor = System.Drawing.Color.White
        Me.cmbサービス提供事業者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbサービス提供事業者.FormattingEnabled = True
        Me.cmbサービス提供事業者.Location = New System.Drawing.Point(118, 23)
        Me.cmbサービス提供事業者.Name = "cmbサービス提供事業者"
        Me.cmbサービス提供事業者.Size = New System.Drawing.Size(185, 20)
        Me.cmbサービス提供事業者.TabIndex = 284
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 12)
        Me.Label4.TabIndex = 283
        Me.Label4.Text = "サービス提供事業所"
        '
        'cmb担当者
        '
        Me.cmb担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb担当者.FormattingEnabled = True
        Me.cmb担当者.Location = New System.Drawing.Point(118, 0)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(112, 20)
        Me.cmb担当者.TabIndex = 282
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(47, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 285
        Me.Label3.Text = "担当者指定"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(832, 109)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 22)
        Me.Button1.TabIndex = 565
        Me.Button1.Tag = ""
        Me.Button1.Text = "印刷"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'zBase居住検索条件
        '
        Me.zBase居住検索条件.Controls.Add(Me.cmbフロア情報)
        Me.zBase居住検索条件.Location = New System.Drawing.Point(663, 128)
        Me.zBase居住検索条件.Name = "zBase居住検索条件"
        Me.zBase居住検索条件.Size = New System.Drawing.Size(142, 26)
        Me.zBase居住検索条件.TabIndex = 567
        '
        'cmbフロア情報
        '
        Me.cmbフロア情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cmbフロア情報.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbフロア情報.FormattingEnabled = True
        Me.cmbフロア情報.Location = New System.Drawing.Point(54, 4)
        Me.cmbフロア情報.Name = "cmbフロア情報"
        Me.cmbフロア情報.Size = New System.Drawing.Size(85, 20)
        Me.cmbフロア情報.TabIndex = 396
        '
        'zBase表示順
        '
        Me.zBase表示順.Controls.Add(Me.Label1)
        Me.zBase表示順.Controls.Add(Me.cmb表示順)
        Me.zBase表示順.Location = New System.Drawing.Point(336, 90)
        Me.zBase表示順.Name = "zBase表示順"
        Me.zBase表示順.Size = New System.Drawing.Size(170, 20)
        Me.zBase表示順.TabIndex = 569
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 397
        Me.Label1.Text = "表示順"
        '
        'cmb表示順
        '
        Me.cmb表示順.BackColor = System.Drawing.Color.White
        Me.cmb表示順.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb表示順.FormattingEnabled = True
        Me.cmb表示順.Location = New System.Drawing.Point(57, 0)
        Me.cmb表示順.Name = "cmb表示順"
        Me.cmb表示順.Size = New System.Drawing.Size(110, 20)
        Me.cmb表示順.TabIndex = 396
        '
        'My対象年月日1
        '
        Me.My対象年月日1._My日付 = New Date(CType(0, Long))
        Me.My対象年月日1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My対象年月日1.Location = New System.Drawing.Point(25, 106)
        Me.My対象年月日1.Name = "My対象年月日1"
        Me.My対象年月日1.Size = New System.Drawing.Size(300, 21)
        Me.My対象年月日1.TabIndex = 570
        '
        'Myビュー_日常業務デイ1
        '
        Me.Myビュー_日常業務デイ1.Clickスケジュール = Nothing
        Me.Myビュー_日常業務デイ1.Click利用者 = Nothing
        Me.Myビュー_日常業務デイ1.Items = Nothing
        Me.Myビュー_日常業務デイ1.Location = New System.Drawing.Point(0, 0)
        Me.Myビュー_日常業務デイ1.Name = "Myビュー_日常業務デイ1"
        Me.Myビュー_日常業務デイ1.Size = New System.Drawing.Size(788, 479)
        Me.Myビュー_日常業務デイ1.TabIndex = 312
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
        Me.MyGradSelectList1.Location = New System.Drawing.Point(816, 181)
        Me.MyGradSelectList1.Name = "MyGradSelectList1"
        Me.MyGradSelectList1.Size = New System.Drawing.Size(164, 374)
        Me.MyGradSelectList1.TabIndex = 309
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(23, 138)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 308
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付 = New Date(2010, 2, 11, 11, 17, 28, 278)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日_時分秒
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 566
        '
        'Myサービス種類ボタン1
        '
        Me.Myサービス種類ボタン1._Is提供モード_デイスケジュール = True
        Me.Myサービス種類ボタン1._Is提供モード_保険外サービスボタンは非表示とする = False
        Me.Myサービス種類ボタン1._Is提供モード_加減算設定画面 = False
        Me.Myサービス種類ボタン1._Is提供モード_担当職員管理 = False
        Me.Myサービス種類ボタン1._選択済み_サービス種類 = 0
        Me.Myサービス種類ボタン1.Location = New System.Drawing.Point(750, 46)
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.Myサービス種類ボタン1.Size = New System.Drawing.Size(230, 108)
        Me.Myサービス種類ボタン1.TabIndex = 568
        '
        'f日常業務_デイスケジュール
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My対象年月日1)
        Me.Controls.Add(Me.zBase表示順)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.zBase支援用検索条件)
        Me.Controls.Add(Me.lbl_赤色)
        Me.Controls.Add(Me.lbl_緑色)
        Me.Controls.Add(Me.lbl_青色)
        Me.Controls.Add(Me.lbl_黒色)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.btn文字色説明設定)
        Me.Controls.Add(Me.mark報告連絡)
        Me.Controls.Add(Me.lbl件数_ヒヤリハット)
        Me.Controls.Add(Me.markヒヤリハット)
        Me.Controls.Add(Me.lbl件数_クレーム)
        Me.Controls.Add(Me.markクレーム)
        Me.Controls.Add(Me.lbl件数_アクシデント)
        Me.Controls.Add(Me.markアクシデント)
        Me.Controls.Add(Me.lbl件数_報告と連絡)
        Me.Controls.Add(Me.btn報告と連絡)
        Me.Controls.Add(Me.btnクレーム)
        Me.Controls.Add(Me.btnアクシデント)
        Me.Controls.Add(Me.btnヒヤリハット)
        Me.Controls.Add(Me.baseビュー_日常業務)
        Me.Controls.Add(Me.MyGradSelectList1)
        Me.Controls.Add(Me.MySelectYomi1)
        Me.Controls.Add(Me.lbl件数_全スケジュール)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lbl件数_全イベント)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.zBase居住検索条件)
        Me.Controls.Add(Me.Myサービス種類ボタン1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f日常業務_デイスケジュール"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.baseビュー_日常業務.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase支援用検索条件.ResumeLayout(False)
        Me.zBase支援用検索条件.PerformLayout()
        Me.zBase居住検索条件.ResumeLayout(False)
        Me.zBase表示順.ResumeLayout(False)
        Me.zBase表示順.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl件数_全イベント As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl件数_全スケジュール As System.Windows.Forms.Label
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents MyGradSelectList1 As TelmeVik.MyGradSelectList
    Friend WithEvents baseビュー_日常業務 As System.Windows.Forms.Panel
    Friend WithEvents Myビュー_日常業務デイ1 As TelmeVik.Myビュー_日常業務デイ
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mark報告連絡 As System.Windows.Forms.Panel
    Friend WithEvents lbl件数_ヒヤリハット As System.Windows.Forms.Label
    Friend WithEvents markヒヤリハット As System.Windows.Forms.Panel
    Friend WithEvents lbl件数_クレーム As System.Windows.Forms.Label
    Friend WithEvents markクレーム As System.Windows.Forms.Panel
    Friend WithEvents lbl件数_アクシデント As System.Windows.Forms.Label
    Friend WithEvents markアクシデント As System.Windows.Forms.Panel
    Friend WithEvents lbl件数_報告と連絡 As System.Windows.Forms.Label
    Friend WithEvents btn報告と連絡 As System.Windows.Forms.Button
    Friend WithEvents btnクレーム As System.Windows.Forms.Button
    Friend WithEvents btnアクシデント As System.Windows.Forms.Button
    Friend WithEvents btnヒヤリハット As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn文字色説明設定 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbl_黒色 As System.Windows.Forms.Label
    Friend WithEvents lbl_青色 As System.Windows.Forms.Label
    Friend WithEvents lbl_緑色 As System.Windows.Forms.Label
    Friend WithEvents lbl_赤色 As System.Windows.Forms.Label
    Friend WithEvents zBase支援用検索条件 As System.Windows.Forms.Panel
    Friend WithEvents cmbサービス提供事業者 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    Friend WithEvents zBase居住検索条件 As System.Windows.Forms.Panel
    Friend WithEvents cmbフロア情報 As System.Windows.Forms.ComboBox
    Friend WithEvents Myサービス種類ボタン1 As TelmeVik.Myサービス種類ボタン
    Friend WithEvents zBase表示順 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb表示順 As System.Windows.Forms.ComboBox
    Friend WithEvents My対象年月日1 As TelmeVik.My対象年月日
End Class
