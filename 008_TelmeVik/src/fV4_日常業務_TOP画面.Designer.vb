<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常業務_TOP画面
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_日常業務_TOP画面))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.zBase背景_サービス提供 = New System.Windows.Forms.PictureBox()
        Me.btnヘルパーアサインの起動 = New System.Windows.Forms.Button()
        Me.zBase機能ボタン = New System.Windows.Forms.Panel()
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton()
        Me.btn表示内容_連絡メール = New TelmeVik.MyButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.zBase連絡メール = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl送信ボックス_表示件数 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chk送信_30日以前のメールを非表示 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.lst送信ボックス = New TelmeVik.MyGradSelectList()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chk受信_30日以前のメールを非表示 = New System.Windows.Forms.CheckBox()
        Me.lbl受信ボックス_表示件数 = New System.Windows.Forms.Label()
        Me.lst受信ボックス = New TelmeVik.MyGradSelectList()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.zBase機能説明_支援 = New System.Windows.Forms.Panel()
        Me.zBase機能説明_提供 = New System.Windows.Forms.Panel()
        Me.zBase背景_機能説明_提供 = New System.Windows.Forms.PictureBox()
        CType(Me.zBase背景_サービス提供, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase機能ボタン.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase連絡メール.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase機能説明_支援.SuspendLayout()
        Me.zBase機能説明_提供.SuspendLayout()
        CType(Me.zBase背景_機能説明_提供, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(777, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(174, 24)
        Me.Panel1.TabIndex = 375
        '
        'zBase背景_サービス提供
        '
        Me.zBase背景_サービス提供.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zBase背景_サービス提供.Image = CType(resources.GetObject("zBase背景_サービス提供.Image"), System.Drawing.Image)
        Me.zBase背景_サービス提供.Location = New System.Drawing.Point(0, 0)
        Me.zBase背景_サービス提供.Name = "zBase背景_サービス提供"
        Me.zBase背景_サービス提供.Size = New System.Drawing.Size(1015, 666)
        Me.zBase背景_サービス提供.TabIndex = 376
        Me.zBase背景_サービス提供.TabStop = False
        '
        'btnヘルパーアサインの起動
        '
        Me.btnヘルパーアサインの起動.Location = New System.Drawing.Point(839, 3)
        Me.btnヘルパーアサインの起動.Name = "btnヘルパーアサインの起動"
        Me.btnヘルパーアサインの起動.Size = New System.Drawing.Size(151, 23)
        Me.btnヘルパーアサインの起動.TabIndex = 463
        Me.btnヘルパーアサインの起動.Text = "ヘルパーアサインの起動"
        Me.btnヘルパーアサインの起動.UseVisualStyleBackColor = True
        '
        'zBase機能ボタン
        '
        Me.zBase機能ボタン.BackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_機能説明)
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_連絡メール)
        Me.zBase機能ボタン.Location = New System.Drawing.Point(777, 62)
        Me.zBase機能ボタン.Name = "zBase機能ボタン"
        Me.zBase機能ボタン.Size = New System.Drawing.Size(174, 24)
        Me.zBase機能ボタン.TabIndex = 515
        '
        'btn表示内容_機能説明
        '
        Me.btn表示内容_機能説明._MyIs選択状態 = False
        Me.btn表示内容_機能説明._Myツールチップ = ""
        Me.btn表示内容_機能説明._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_機能説明._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_機能説明._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_機能説明._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_機能説明._My文字列 = "機能説明"
        Me.btn表示内容_機能説明._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_機能説明._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_機能説明._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_左上枠色 = System.Drawing.Color.Gray
        Me.btn表示内容_機能説明._My無効_文字色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn表示内容_機能説明._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_機能説明._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_機能説明._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_機能説明._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_機能説明.Enabled = False
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(91, 3)
        Me.btn表示内容_機能説明.Name = "btn表示内容_機能説明"
        Me.btn表示内容_機能説明.Size = New System.Drawing.Size(80, 18)
        Me.btn表示内容_機能説明.TabIndex = 370
        '
        'btn表示内容_連絡メール
        '
        Me.btn表示内容_連絡メール._MyIs選択状態 = True
        Me.btn表示内容_連絡メール._Myツールチップ = ""
        Me.btn表示内容_連絡メール._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_連絡メール._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_連絡メール._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_連絡メール._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_連絡メール._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_連絡メール._My文字列 = "連絡メール"
        Me.btn表示内容_連絡メール._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_連絡メール._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_連絡メール._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_連絡メール._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_連絡メール._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_連絡メール._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_連絡メール._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_連絡メール._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_連絡メール._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_連絡メール._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_連絡メール._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_連絡メール._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_連絡メール._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_連絡メール._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_連絡メール.Location = New System.Drawing.Point(5, 3)
        Me.btn表示内容_連絡メール.Name = "btn表示内容_連絡メール"
        Me.btn表示内容_連絡メール.Size = New System.Drawing.Size(80, 18)
        Me.btn表示内容_連絡メール.TabIndex = 369
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(344, 415)
        Me.PictureBox1.TabIndex = 516
        Me.PictureBox1.TabStop = False
        '
        'zBase連絡メール
        '
        Me.zBase連絡メール.Controls.Add(Me.Label15)
        Me.zBase連絡メール.Controls.Add(Me.Label16)
        Me.zBase連絡メール.Controls.Add(Me.Label14)
        Me.zBase連絡メール.Controls.Add(Me.Label13)
        Me.zBase連絡メール.Controls.Add(Me.Label12)
        Me.zBase連絡メール.Controls.Add(Me.Panel3)
        Me.zBase連絡メール.Controls.Add(Me.Panel2)
        Me.zBase連絡メール.Controls.Add(Me.Label10)
        Me.zBase連絡メール.Controls.Add(Me.btn新規作成)
        Me.zBase連絡メール.Controls.Add(Me.zBase背景_サービス提供)
        Me.zBase連絡メール.Location = New System.Drawing.Point(2, 3)
        Me.zBase連絡メール.Name = "zBase連絡メール"
        Me.zBase連絡メール.Size = New System.Drawing.Size(1015, 666)
        Me.zBase連絡メール.TabIndex = 517
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(777, 122)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 15)
        Me.Label15.TabIndex = 522
        Me.Label15.Text = "受信連絡メール"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(504, 373)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(108, 15)
        Me.Label16.TabIndex = 521
        Me.Label16.Text = "送信連絡メール"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.Color.Lavender
        Me.Label14.Location = New System.Drawing.Point(126, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(238, 12)
        Me.Label14.TabIndex = 520
        Me.Label14.Text = "・送信した連絡メールを取り消すことはできません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label13.ForeColor = System.Drawing.Color.Lavender
        Me.Label13.Location = New System.Drawing.Point(126, 125)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(309, 12)
        Me.Label13.TabIndex = 519
        Me.Label13.Text = "・受信した連絡メールの既読状態を未読に戻すことはできません。"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.Lavender
        Me.Label12.Location = New System.Drawing.Point(50, 111)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 518
        Me.Label12.Text = "※注意事項"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.lbl送信ボックス_表示件数)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.chk送信_30日以前のメールを非表示)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.lst送信ボックス)
        Me.Panel3.Location = New System.Drawing.Point(46, 369)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(454, 179)
        Me.Panel3.TabIndex = 517
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(144, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 12)
        Me.Label7.TabIndex = 466
        Me.Label7.Text = "タイトル"
        '
        'lbl送信ボックス_表示件数
        '
        Me.lbl送信ボックス_表示件数.AutoSize = True
        Me.lbl送信ボックス_表示件数.ForeColor = System.Drawing.Color.White
        Me.lbl送信ボックス_表示件数.Location = New System.Drawing.Point(249, 162)
        Me.lbl送信ボックス_表示件数.Name = "lbl送信ボックス_表示件数"
        Me.lbl送信ボックス_表示件数.Size = New System.Drawing.Size(35, 12)
        Me.lbl送信ボックス_表示件数.TabIndex = 503
        Me.lbl送信ボックス_表示件数.Text = "xxx件"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(380, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 474
        Me.Label6.Text = "既読状況"
        '
        'chk送信_30日以前のメールを非表示
        '
        Me.chk送信_30日以前のメールを非表示.AutoSize = True
        Me.chk送信_30日以前のメールを非表示.ForeColor = System.Drawing.Color.White
        Me.chk送信_30日以前のメールを非表示.Location = New System.Drawing.Point(4, 161)
        Me.chk送信_30日以前のメールを非表示.Name = "chk送信_30日以前のメールを非表示"
        Me.chk送信_30日以前のメールを非表示.Size = New System.Drawing.Size(179, 16)
        Me.chk送信_30日以前のメールを非表示.TabIndex = 499
        Me.chk送信_30日以前のメールを非表示.Text = "30日以前の連絡メールを非表示"
        Me.chk送信_30日以前のメールを非表示.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(303, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 472
        Me.Label4.Text = "送信先"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(190, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 502
        Me.Label5.Text = "表示件数"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(24, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 465
        Me.Label8.Text = "送信日時"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(447, 21)
        Me.PictureBox7.TabIndex = 464
        Me.PictureBox7.TabStop = False
        '
        'lst送信ボックス
        '
        Me.lst送信ボックス._MyIs有効_ホイール = False
        Me.lst送信ボックス._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst送信ボックス._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst送信ボックス._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst送信ボックス._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst送信ボックス._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst送信ボックス._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst送信ボックス._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst送信ボックス._My無効_表面色 = System.Drawing.Color.White
        Me.lst送信ボックス._My行の高さ = 17
        Me.lst送信ボックス._My行表示_無変化 = False
        Me.lst送信ボックス._My行間 = 0
        Me.lst送信ボックス._My行頭Index = -1
        Me.lst送信ボックス._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst送信ボックス._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst送信ボックス._My通常_文字色 = System.Drawing.Color.Black
        Me.lst送信ボックス._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst送信ボックス._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst送信ボックス._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst送信ボックス._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst送信ボックス._My選択中_文字色 = System.Drawing.Color.White
        Me.lst送信ボックス._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst送信ボックス.ListIndex = -1
        Me.lst送信ボックス.Location = New System.Drawing.Point(3, 24)
        Me.lst送信ボックス.Name = "lst送信ボックス"
        Me.lst送信ボックス.Size = New System.Drawing.Size(447, 134)
        Me.lst送信ボックス.TabIndex = 467
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.chk受信_30日以前のメールを非表示)
        Me.Panel2.Controls.Add(Me.lbl受信ボックス_表示件数)
        Me.Panel2.Controls.Add(Me.lst受信ボックス)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Location = New System.Drawing.Point(46, 143)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(843, 214)
        Me.Panel2.TabIndex = 516
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(614, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 502
        Me.Label2.Text = "内容（一部）"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(22, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 480
        Me.Label26.Text = "受信日時"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(143, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 12)
        Me.Label25.TabIndex = 481
        Me.Label25.Text = "タイトル"
        '
        'chk受信_30日以前のメールを非表示
        '
        Me.chk受信_30日以前のメールを非表示.AutoSize = True
        Me.chk受信_30日以前のメールを非表示.ForeColor = System.Drawing.Color.White
        Me.chk受信_30日以前のメールを非表示.Location = New System.Drawing.Point(4, 197)
        Me.chk受信_30日以前のメールを非表示.Name = "chk受信_30日以前のメールを非表示"
        Me.chk受信_30日以前のメールを非表示.Size = New System.Drawing.Size(179, 16)
        Me.chk受信_30日以前のメールを非表示.TabIndex = 500
        Me.chk受信_30日以前のメールを非表示.Text = "30日以前の連絡メールを非表示"
        Me.chk受信_30日以前のメールを非表示.UseVisualStyleBackColor = True
        '
        'lbl受信ボックス_表示件数
        '
        Me.lbl受信ボックス_表示件数.AutoSize = True
        Me.lbl受信ボックス_表示件数.ForeColor = System.Drawing.Color.White
        Me.lbl受信ボックス_表示件数.Location = New System.Drawing.Point(253, 198)
        Me.lbl受信ボックス_表示件数.Name = "lbl受信ボックス_表示件数"
        Me.lbl受信ボックス_表示件数.Size = New System.Drawing.Size(35, 12)
        Me.lbl受信ボックス_表示件数.TabIndex = 501
        Me.lbl受信ボックス_表示件数.Text = "xxx件"
        '
        'lst受信ボックス
        '
        Me.lst受信ボックス._MyIs有効_ホイール = False
        Me.lst受信ボックス._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst受信ボックス._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst受信ボックス._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst受信ボックス._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst受信ボックス._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst受信ボックス._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst受信ボックス._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst受信ボックス._My無効_表面色 = System.Drawing.Color.White
        Me.lst受信ボックス._My行の高さ = 17
        Me.lst受信ボックス._My行表示_無変化 = False
        Me.lst受信ボックス._My行間 = 0
        Me.lst受信ボックス._My行頭Index = -1
        Me.lst受信ボックス._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst受信ボックス._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst受信ボックス._My通常_文字色 = System.Drawing.Color.Black
        Me.lst受信ボックス._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst受信ボックス._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst受信ボックス._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst受信ボックス._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst受信ボックス._My選択中_文字色 = System.Drawing.Color.White
        Me.lst受信ボックス._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst受信ボックス.ListIndex = -1
        Me.lst受信ボックス.Location = New System.Drawing.Point(3, 24)
        Me.lst受信ボックス.Name = "lst受信ボックス"
        Me.lst受信ボックス.Size = New System.Drawing.Size(833, 170)
        Me.lst受信ボックス.TabIndex = 482
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(312, 7)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 12)
        Me.Label23.TabIndex = 484
        Me.Label23.Text = "送信元"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(194, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 500
        Me.Label1.Text = "表示件数"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(387, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 486
        Me.Label21.Text = "状況"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(833, 21)
        Me.PictureBox5.TabIndex = 479
        Me.PictureBox5.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(505, 523)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(196, 24)
        Me.Label10.TabIndex = 515
        Me.Label10.Text = "※送信済み連絡メールの相手先の受信" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　状況は「既読状況」で確認できます。"
        '
        'btn新規作成
        '
        Me.btn新規作成.ForeColor = System.Drawing.Color.Black
        Me.btn新規作成.Location = New System.Drawing.Point(629, 369)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(164, 26)
        Me.btn新規作成.TabIndex = 514
        Me.btn新規作成.Text = "連絡メール 新規作成"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'zBase機能説明_支援
        '
        Me.zBase機能説明_支援.Controls.Add(Me.PictureBox1)
        Me.zBase機能説明_支援.Location = New System.Drawing.Point(664, 94)
        Me.zBase機能説明_支援.Name = "zBase機能説明_支援"
        Me.zBase機能説明_支援.Size = New System.Drawing.Size(344, 415)
        Me.zBase機能説明_支援.TabIndex = 518
        '
        'zBase機能説明_提供
        '
        Me.zBase機能説明_提供.Controls.Add(Me.zBase背景_機能説明_提供)
        Me.zBase機能説明_提供.Location = New System.Drawing.Point(670, 226)
        Me.zBase機能説明_提供.Name = "zBase機能説明_提供"
        Me.zBase機能説明_提供.Size = New System.Drawing.Size(344, 415)
        Me.zBase機能説明_提供.TabIndex = 519
        '
        'zBase背景_機能説明_提供
        '
        Me.zBase背景_機能説明_提供.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zBase背景_機能説明_提供.Image = Nothing
        Me.zBase背景_機能説明_提供.Location = New System.Drawing.Point(0, 0)
        Me.zBase背景_機能説明_提供.Name = "zBase背景_機能説明_提供"
        Me.zBase背景_機能説明_提供.Size = New System.Drawing.Size(344, 415)
        Me.zBase背景_機能説明_提供.TabIndex = 516
        Me.zBase背景_機能説明_提供.TabStop = False
        '
        'fV4_日常業務_TOP画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.zBase機能説明_提供)
        Me.Controls.Add(Me.zBase機能ボタン)
        Me.Controls.Add(Me.zBase連絡メール)
        Me.Controls.Add(Me.zBase機能説明_支援)
        Me.Controls.Add(Me.btnヘルパーアサインの起動)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常業務_TOP画面"
        Me.ShowInTaskbar = False
        Me.Text = "f日常業務_TOP画面"
        CType(Me.zBase背景_サービス提供, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase機能ボタン.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase連絡メール.ResumeLayout(False)
        Me.zBase連絡メール.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase機能説明_支援.ResumeLayout(False)
        Me.zBase機能説明_提供.ResumeLayout(False)
        CType(Me.zBase背景_機能説明_提供, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents zBase背景_サービス提供 As System.Windows.Forms.PictureBox
    Friend WithEvents btnヘルパーアサインの起動 As System.Windows.Forms.Button
    Friend WithEvents zBase機能ボタン As System.Windows.Forms.Panel
    Friend WithEvents btn表示内容_連絡メール As MyButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents zBase連絡メール As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl送信ボックス_表示件数 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chk送信_30日以前のメールを非表示 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents lst送信ボックス As MyGradSelectList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chk受信_30日以前のメールを非表示 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl受信ボックス_表示件数 As System.Windows.Forms.Label
    Friend WithEvents lst受信ボックス As MyGradSelectList
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents zBase機能説明_支援 As System.Windows.Forms.Panel
    Friend WithEvents btn表示内容_機能説明 As MyButton
    Friend WithEvents zBase機能説明_提供 As System.Windows.Forms.Panel
    Friend WithEvents zBase背景_機能説明_提供 As System.Windows.Forms.PictureBox
End Class
