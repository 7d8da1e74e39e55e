<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fアセスメント_TOP画面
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fアセスメント_TOP画面))
        Me.zBase機能ボタン = New System.Windows.Forms.Panel()
        Me.btn表示内容_統計情報 = New TelmeVik.MyButton()
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton()
        Me.zBase統計情報 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.My円グラフ_アセスメント_介護給付 = New TelmeVik.My円グラフ()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.lbl要介護合計 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.lbl要支援合計 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.lbl不明合計 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbl総合計 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl要介護合計2 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.My円グラフ_作成経過状況 = New TelmeVik.My円グラフ()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.zBase機能説明 = New System.Windows.Forms.Panel()
        Me.pic背景_機能説明 = New System.Windows.Forms.PictureBox()
        Me.zBase機能ボタン.SuspendLayout()
        Me.zBase統計情報.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase機能説明.SuspendLayout()
        CType(Me.pic背景_機能説明, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'zBase機能ボタン
        '
        Me.zBase機能ボタン.BackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_統計情報)
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_機能説明)
        Me.zBase機能ボタン.Location = New System.Drawing.Point(777, 64)
        Me.zBase機能ボタン.Name = "zBase機能ボタン"
        Me.zBase機能ボタン.Size = New System.Drawing.Size(174, 24)
        Me.zBase機能ボタン.TabIndex = 372
        '
        'btn表示内容_統計情報
        '
        Me.btn表示内容_統計情報._MyIs選択状態 = True
        Me.btn表示内容_統計情報._Myツールチップ = ""
        Me.btn表示内容_統計情報._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_統計情報._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_統計情報._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_統計情報._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_統計情報._My文字列 = "統計情報"
        Me.btn表示内容_統計情報._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_統計情報._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_統計情報._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_統計情報._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_統計情報._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_統計情報._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_統計情報._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_統計情報._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_統計情報._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_統計情報.Location = New System.Drawing.Point(5, 3)
        Me.btn表示内容_統計情報.Name = "btn表示内容_統計情報"
        Me.btn表示内容_統計情報.Size = New System.Drawing.Size(80, 18)
        Me.btn表示内容_統計情報.TabIndex = 369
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
        Me.btn表示内容_機能説明._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_機能説明._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_機能説明._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_機能説明._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_機能説明._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_機能説明._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_機能説明._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_機能説明.Location = New System.Drawing.Point(91, 3)
        Me.btn表示内容_機能説明.Name = "btn表示内容_機能説明"
        Me.btn表示内容_機能説明.Size = New System.Drawing.Size(80, 18)
        Me.btn表示内容_機能説明.TabIndex = 368
        '
        'zBase統計情報
        '
        Me.zBase統計情報.Controls.Add(Me.Label18)
        Me.zBase統計情報.Controls.Add(Me.GroupBox2)
        Me.zBase統計情報.Controls.Add(Me.Panel27)
        Me.zBase統計情報.Controls.Add(Me.Panel29)
        Me.zBase統計情報.Controls.Add(Me.Panel3)
        Me.zBase統計情報.Controls.Add(Me.GroupBox1)
        Me.zBase統計情報.Controls.Add(Me.PictureBox1)
        Me.zBase統計情報.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zBase統計情報.Location = New System.Drawing.Point(0, 0)
        Me.zBase統計情報.Name = "zBase統計情報"
        Me.zBase統計情報.Size = New System.Drawing.Size(1020, 667)
        Me.zBase統計情報.TabIndex = 373
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(35, 574)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(418, 12)
        Me.Label18.TabIndex = 492
        Me.Label18.Text = "※介護給付者：無効の利用者、被保険者証の有効期間切れの利用者は含みません。"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.My円グラフ_アセスメント_介護給付)
        Me.GroupBox2.Controls.Add(Me.Panel28)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Location = New System.Drawing.Point(84, 154)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(417, 347)
        Me.GroupBox2.TabIndex = 484
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "【介護給付者：アセスメント利用比率】"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(29, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 12)
        Me.Label3.TabIndex = 493
        Me.Label3.Text = "（申請中の利用者を含む）"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(51, 235)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(118, 12)
        Me.Label27.TabIndex = 467
        Me.Label27.Text = "<アセスメント利用状況>"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(15, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 402
        Me.Label16.Text = "要介護者計"
        '
        'My円グラフ_アセスメント_介護給付
        '
        Me.My円グラフ_アセスメント_介護給付._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_アセスメント_介護給付.Items = Nothing
        Me.My円グラフ_アセスメント_介護給付.Location = New System.Drawing.Point(218, 43)
        Me.My円グラフ_アセスメント_介護給付.Name = "My円グラフ_アセスメント_介護給付"
        Me.My円グラフ_アセスメント_介護給付.Size = New System.Drawing.Size(184, 184)
        Me.My円グラフ_アセスメント_介護給付.TabIndex = 478
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.lbl要介護合計)
        Me.Panel28.Location = New System.Drawing.Point(84, 24)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(75, 20)
        Me.Panel28.TabIndex = 403
        '
        'lbl要介護合計
        '
        Me.lbl要介護合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.lbl要介護合計.Location = New System.Drawing.Point(9, 3)
        Me.lbl要介護合計.Name = "lbl要介護合計"
        Me.lbl要介護合計.Size = New System.Drawing.Size(47, 12)
        Me.lbl要介護合計.TabIndex = 432
        Me.lbl要介護合計.Text = "9,999 名"
        Me.lbl要介護合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.Label52)
        Me.Panel4.Controls.Add(Me.Label54)
        Me.Panel4.Controls.Add(Me.Label55)
        Me.Panel4.Controls.Add(Me.Label56)
        Me.Panel4.Controls.Add(Me.Label57)
        Me.Panel4.Controls.Add(Me.Label58)
        Me.Panel4.Controls.Add(Me.Label59)
        Me.Panel4.Controls.Add(Me.Label60)
        Me.Panel4.Controls.Add(Me.Label61)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Controls.Add(Me.Label63)
        Me.Panel4.Controls.Add(Me.Label64)
        Me.Panel4.Controls.Add(Me.Label65)
        Me.Panel4.Controls.Add(Me.Label66)
        Me.Panel4.Controls.Add(Me.Label67)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Label68)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.Label69)
        Me.Panel4.Controls.Add(Me.Label70)
        Me.Panel4.Controls.Add(Me.Label71)
        Me.Panel4.Location = New System.Drawing.Point(17, 253)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(197, 76)
        Me.Panel4.TabIndex = 481
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label32.ForeColor = System.Drawing.Color.Maroon
        Me.Label32.Location = New System.Drawing.Point(96, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 12)
        Me.Label32.TabIndex = 476
        Me.Label32.Text = "999"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(117, 56)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 12)
        Me.Label52.TabIndex = 475
        Me.Label52.Text = "名"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label54.ForeColor = System.Drawing.Color.Maroon
        Me.Label54.Location = New System.Drawing.Point(96, 39)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(23, 12)
        Me.Label54.TabIndex = 474
        Me.Label54.Text = "999"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(117, 39)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(17, 12)
        Me.Label55.TabIndex = 473
        Me.Label55.Text = "名"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label56.ForeColor = System.Drawing.Color.Maroon
        Me.Label56.Location = New System.Drawing.Point(97, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(23, 12)
        Me.Label56.TabIndex = 472
        Me.Label56.Text = "999"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(118, 21)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(17, 12)
        Me.Label57.TabIndex = 471
        Me.Label57.Text = "名"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label58.ForeColor = System.Drawing.Color.Maroon
        Me.Label58.Location = New System.Drawing.Point(96, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(23, 12)
        Me.Label58.TabIndex = 470
        Me.Label58.Text = "999"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(117, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(17, 12)
        Me.Label59.TabIndex = 469
        Me.Label59.Text = "名"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label60.ForeColor = System.Drawing.Color.Maroon
        Me.Label60.Location = New System.Drawing.Point(134, 57)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(31, 12)
        Me.Label60.TabIndex = 436
        Me.Label60.Text = "999.9"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(167, 57)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(11, 12)
        Me.Label61.TabIndex = 439
        Me.Label61.Text = "%"
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label62.ForeColor = System.Drawing.Color.Maroon
        Me.Label62.Location = New System.Drawing.Point(134, 39)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(31, 12)
        Me.Label62.TabIndex = 438
        Me.Label62.Text = "999.9"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(167, 39)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(11, 12)
        Me.Label63.TabIndex = 437
        Me.Label63.Text = "%"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label64.ForeColor = System.Drawing.Color.Maroon
        Me.Label64.Location = New System.Drawing.Point(134, 21)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(31, 12)
        Me.Label64.TabIndex = 432
        Me.Label64.Text = "999.9"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(167, 21)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(11, 12)
        Me.Label65.TabIndex = 435
        Me.Label65.Text = "%"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label66.ForeColor = System.Drawing.Color.Maroon
        Me.Label66.Location = New System.Drawing.Point(134, 3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(31, 12)
        Me.Label66.TabIndex = 434
        Me.Label66.Text = "999.9"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(167, 3)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(11, 12)
        Me.Label67.TabIndex = 433
        Me.Label67.Text = "%"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(4, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(12, 12)
        Me.Panel5.TabIndex = 407
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(18, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(62, 12)
        Me.Label68.TabIndex = 408
        Me.Label68.Text = "簡易版のみ"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(4, 21)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(12, 12)
        Me.Panel6.TabIndex = 409
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Panel7.Location = New System.Drawing.Point(4, 39)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(12, 12)
        Me.Panel7.TabIndex = 410
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Location = New System.Drawing.Point(4, 57)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(12, 12)
        Me.Panel8.TabIndex = 411
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(18, 57)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 12)
        Me.Label69.TabIndex = 417
        Me.Label69.Text = "不明"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(18, 39)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(29, 12)
        Me.Label70.TabIndex = 416
        Me.Label70.Text = "混在"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(18, 21)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(80, 12)
        Me.Label71.TabIndex = 415
        Me.Label71.Text = "ガイドラインのみ"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel27.Controls.Add(Me.lbl要支援合計)
        Me.Panel27.Location = New System.Drawing.Point(124, 594)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(75, 20)
        Me.Panel27.TabIndex = 400
        Me.Panel27.Visible = False
        '
        'lbl要支援合計
        '
        Me.lbl要支援合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl要支援合計.ForeColor = System.Drawing.Color.DarkGray
        Me.lbl要支援合計.Location = New System.Drawing.Point(9, 3)
        Me.lbl要支援合計.Name = "lbl要支援合計"
        Me.lbl要支援合計.Size = New System.Drawing.Size(47, 12)
        Me.lbl要支援合計.TabIndex = 431
        Me.lbl要支援合計.Text = "9,999 名"
        Me.lbl要支援合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl要支援合計.Visible = False
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel29.Controls.Add(Me.lbl不明合計)
        Me.Panel29.Location = New System.Drawing.Point(37, 594)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(75, 20)
        Me.Panel29.TabIndex = 405
        Me.Panel29.Visible = False
        '
        'lbl不明合計
        '
        Me.lbl不明合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.lbl不明合計.Location = New System.Drawing.Point(9, 3)
        Me.lbl不明合計.Name = "lbl不明合計"
        Me.lbl不明合計.Size = New System.Drawing.Size(47, 12)
        Me.lbl不明合計.TabIndex = 432
        Me.lbl不明合計.Text = "9,999 名"
        Me.lbl不明合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl不明合計.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.lbl総合計)
        Me.Panel3.Location = New System.Drawing.Point(37, 617)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(75, 20)
        Me.Panel3.TabIndex = 407
        Me.Panel3.Visible = False
        '
        'lbl総合計
        '
        Me.lbl総合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.lbl総合計.Location = New System.Drawing.Point(9, 3)
        Me.lbl総合計.Name = "lbl総合計"
        Me.lbl総合計.Size = New System.Drawing.Size(47, 12)
        Me.lbl総合計.TabIndex = 432
        Me.lbl総合計.Text = "9,999 名"
        Me.lbl総合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl総合計.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel18)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.My円グラフ_作成経過状況)
        Me.GroupBox1.Location = New System.Drawing.Point(524, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(386, 347)
        Me.GroupBox1.TabIndex = 483
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "【介護給付者：作成経過比率】"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(229, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 12)
        Me.Label4.TabIndex = 494
        Me.Label4.Text = "（申請中の利用者を含む）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(226, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 483
        Me.Label2.Text = "要介護者計"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lbl要介護合計2)
        Me.Panel2.Location = New System.Drawing.Point(295, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(75, 20)
        Me.Panel2.TabIndex = 484
        '
        'lbl要介護合計2
        '
        Me.lbl要介護合計2.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.lbl要介護合計2.Location = New System.Drawing.Point(9, 3)
        Me.lbl要介護合計2.Name = "lbl要介護合計2"
        Me.lbl要介護合計2.Size = New System.Drawing.Size(47, 12)
        Me.lbl要介護合計2.TabIndex = 432
        Me.lbl要介護合計2.Text = "9,999 名"
        Me.lbl要介護合計2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel18.Controls.Add(Me.Label12)
        Me.Panel18.Controls.Add(Me.Label13)
        Me.Panel18.Controls.Add(Me.Label14)
        Me.Panel18.Controls.Add(Me.Label17)
        Me.Panel18.Controls.Add(Me.Label19)
        Me.Panel18.Controls.Add(Me.Panel10)
        Me.Panel18.Controls.Add(Me.Label83)
        Me.Panel18.Controls.Add(Me.Label84)
        Me.Panel18.Controls.Add(Me.Label85)
        Me.Panel18.Controls.Add(Me.Label86)
        Me.Panel18.Controls.Add(Me.Label87)
        Me.Panel18.Controls.Add(Me.Label88)
        Me.Panel18.Controls.Add(Me.Panel19)
        Me.Panel18.Controls.Add(Me.Label89)
        Me.Panel18.Controls.Add(Me.Label90)
        Me.Panel18.Controls.Add(Me.Label91)
        Me.Panel18.Controls.Add(Me.Label92)
        Me.Panel18.Controls.Add(Me.Label93)
        Me.Panel18.Controls.Add(Me.Label94)
        Me.Panel18.Controls.Add(Me.Label95)
        Me.Panel18.Controls.Add(Me.Label96)
        Me.Panel18.Controls.Add(Me.Label97)
        Me.Panel18.Controls.Add(Me.Label98)
        Me.Panel18.Controls.Add(Me.Label99)
        Me.Panel18.Controls.Add(Me.Label100)
        Me.Panel18.Controls.Add(Me.Label101)
        Me.Panel18.Controls.Add(Me.Label102)
        Me.Panel18.Controls.Add(Me.Label103)
        Me.Panel18.Controls.Add(Me.Label104)
        Me.Panel18.Controls.Add(Me.Label105)
        Me.Panel18.Controls.Add(Me.Panel20)
        Me.Panel18.Controls.Add(Me.Panel21)
        Me.Panel18.Controls.Add(Me.Panel22)
        Me.Panel18.Controls.Add(Me.Label106)
        Me.Panel18.Controls.Add(Me.Label107)
        Me.Panel18.Controls.Add(Me.Panel23)
        Me.Panel18.Location = New System.Drawing.Point(220, 235)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(152, 108)
        Me.Panel18.TabIndex = 482
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(72, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 12)
        Me.Label12.TabIndex = 480
        Me.Label12.Text = "999"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(92, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 479
        Me.Label13.Text = "名"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Location = New System.Drawing.Point(108, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 12)
        Me.Label14.TabIndex = 478
        Me.Label14.Text = "999.9"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(138, 73)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(11, 12)
        Me.Label17.TabIndex = 477
        Me.Label17.Text = "%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(17, 73)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 12)
        Me.Label19.TabIndex = 476
        Me.Label19.Text = "７ヶ月以上"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightGray
        Me.Panel10.Location = New System.Drawing.Point(3, 73)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(12, 12)
        Me.Panel10.TabIndex = 475
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label83.ForeColor = System.Drawing.Color.Maroon
        Me.Label83.Location = New System.Drawing.Point(72, 89)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(23, 12)
        Me.Label83.TabIndex = 474
        Me.Label83.Text = "999"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(92, 89)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(17, 12)
        Me.Label84.TabIndex = 473
        Me.Label84.Text = "名"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(17, 56)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(57, 12)
        Me.Label85.TabIndex = 443
        Me.Label85.Text = "７ヶ月未満"
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label86.ForeColor = System.Drawing.Color.Maroon
        Me.Label86.Location = New System.Drawing.Point(108, 89)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(31, 12)
        Me.Label86.TabIndex = 472
        Me.Label86.Text = "999.9"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(138, 89)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(11, 12)
        Me.Label87.TabIndex = 471
        Me.Label87.Text = "%"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(17, 89)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(52, 12)
        Me.Label88.TabIndex = 470
        Me.Label88.Text = "データなし"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.Location = New System.Drawing.Point(3, 89)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(12, 12)
        Me.Panel19.TabIndex = 469
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label89.ForeColor = System.Drawing.Color.Maroon
        Me.Label89.Location = New System.Drawing.Point(72, 56)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(23, 12)
        Me.Label89.TabIndex = 468
        Me.Label89.Text = "999"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(92, 56)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(17, 12)
        Me.Label90.TabIndex = 467
        Me.Label90.Text = "名"
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label91.ForeColor = System.Drawing.Color.Maroon
        Me.Label91.Location = New System.Drawing.Point(72, 39)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(23, 12)
        Me.Label91.TabIndex = 466
        Me.Label91.Text = "999"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(92, 39)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(17, 12)
        Me.Label92.TabIndex = 465
        Me.Label92.Text = "名"
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label93.ForeColor = System.Drawing.Color.Maroon
        Me.Label93.Location = New System.Drawing.Point(72, 21)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(23, 12)
        Me.Label93.TabIndex = 464
        Me.Label93.Text = "999"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(92, 21)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(17, 12)
        Me.Label94.TabIndex = 463
        Me.Label94.Text = "名"
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label95.ForeColor = System.Drawing.Color.Maroon
        Me.Label95.Location = New System.Drawing.Point(72, 3)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(23, 12)
        Me.Label95.TabIndex = 462
        Me.Label95.Text = "999"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(92, 3)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(17, 12)
        Me.Label96.TabIndex = 461
        Me.Label96.Text = "名"
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label97.ForeColor = System.Drawing.Color.Maroon
        Me.Label97.Location = New System.Drawing.Point(108, 3)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(31, 12)
        Me.Label97.TabIndex = 448
        Me.Label97.Text = "999.9"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(138, 3)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(11, 12)
        Me.Label98.TabIndex = 447
        Me.Label98.Text = "%"
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label99.ForeColor = System.Drawing.Color.Maroon
        Me.Label99.Location = New System.Drawing.Point(108, 38)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(31, 12)
        Me.Label99.TabIndex = 442
        Me.Label99.Text = "999.9"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(138, 38)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(11, 12)
        Me.Label100.TabIndex = 441
        Me.Label100.Text = "%"
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label101.ForeColor = System.Drawing.Color.Maroon
        Me.Label101.Location = New System.Drawing.Point(108, 21)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(31, 12)
        Me.Label101.TabIndex = 436
        Me.Label101.Text = "999.9"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(138, 21)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(11, 12)
        Me.Label102.TabIndex = 439
        Me.Label102.Text = "%"
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label103.ForeColor = System.Drawing.Color.Maroon
        Me.Label103.Location = New System.Drawing.Point(108, 56)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(31, 12)
        Me.Label103.TabIndex = 438
        Me.Label103.Text = "999.9"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(138, 56)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(11, 12)
        Me.Label104.TabIndex = 437
        Me.Label104.Text = "%"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(17, 3)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(57, 12)
        Me.Label105.TabIndex = 408
        Me.Label105.Text = "４ヶ月未満"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Panel20.Location = New System.Drawing.Point(3, 3)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(12, 12)
        Me.Panel20.TabIndex = 410
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel21.Location = New System.Drawing.Point(3, 21)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(12, 12)
        Me.Panel21.TabIndex = 411
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Panel22.Location = New System.Drawing.Point(3, 38)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(12, 12)
        Me.Panel22.TabIndex = 412
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(17, 38)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(57, 12)
        Me.Label106.TabIndex = 416
        Me.Label106.Text = "６ヶ月未満"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(17, 21)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(57, 12)
        Me.Label107.TabIndex = 415
        Me.Label107.Text = "５ヶ月未満"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Panel23.Location = New System.Drawing.Point(3, 56)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(12, 12)
        Me.Panel23.TabIndex = 414
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(221, 215)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 12)
        Me.Label1.TabIndex = 469
        Me.Label1.Text = "<アセスメント作成経過状況>"
        '
        'My円グラフ_作成経過状況
        '
        Me.My円グラフ_作成経過状況._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_作成経過状況.Items = Nothing
        Me.My円グラフ_作成経過状況.Location = New System.Drawing.Point(11, 43)
        Me.My円グラフ_作成経過状況.Name = "My円グラフ_作成経過状況"
        Me.My円グラフ_作成経過状況.Size = New System.Drawing.Size(184, 184)
        Me.My円グラフ_作成経過状況.TabIndex = 479
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 464
        Me.PictureBox1.TabStop = False
        '
        'zBase機能説明
        '
        Me.zBase機能説明.Controls.Add(Me.pic背景_機能説明)
        Me.zBase機能説明.Location = New System.Drawing.Point(950, 283)
        Me.zBase機能説明.Name = "zBase機能説明"
        Me.zBase機能説明.Size = New System.Drawing.Size(200, 100)
        Me.zBase機能説明.TabIndex = 374
        '
        'pic背景_機能説明
        '
        Me.pic背景_機能説明.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic背景_機能説明.Image = Nothing
        Me.pic背景_機能説明.Location = New System.Drawing.Point(0, 0)
        Me.pic背景_機能説明.Name = "pic背景_機能説明"
        Me.pic背景_機能説明.Size = New System.Drawing.Size(200, 100)
        Me.pic背景_機能説明.TabIndex = 3
        Me.pic背景_機能説明.TabStop = False
        '
        'fアセスメント_TOP画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.zBase機能説明)
        Me.Controls.Add(Me.zBase機能ボタン)
        Me.Controls.Add(Me.zBase統計情報)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fアセスメント_TOP画面"
        Me.ShowInTaskbar = False
        Me.Text = "fアセスメント_TOP画面"
        Me.zBase機能ボタン.ResumeLayout(False)
        Me.zBase統計情報.ResumeLayout(False)
        Me.zBase統計情報.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase機能説明.ResumeLayout(False)
        CType(Me.pic背景_機能説明, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents zBase機能ボタン As System.Windows.Forms.Panel
    Friend WithEvents btn表示内容_統計情報 As TelmeVik.MyButton
    Friend WithEvents btn表示内容_機能説明 As TelmeVik.MyButton
    Friend WithEvents zBase統計情報 As System.Windows.Forms.Panel
    Friend WithEvents My円グラフ_アセスメント_介護給付 As TelmeVik.My円グラフ
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My円グラフ_作成経過状況 As TelmeVik.My円グラフ
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl総合計 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents lbl要支援合計 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents lbl要介護合計 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents lbl不明合計 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl要介護合計2 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents zBase機能説明 As System.Windows.Forms.Panel
    Friend WithEvents pic背景_機能説明 As System.Windows.Forms.PictureBox
End Class
