<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fサービス計画_TOP画面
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
        Dim Label19 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label57 As System.Windows.Forms.Label
        Dim Label58 As System.Windows.Forms.Label
        Dim Label59 As System.Windows.Forms.Label
        Dim Label62 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fサービス計画_TOP画面))
        Me.zBase統計情報 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.My円グラフ_居宅サービス計画書_3ヶ月 = New TelmeVik.My円グラフ()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.lbl要介護合計 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbl総合計 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.lbl不明合計 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.lbl要介護合計2 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.lbl要介護合計3 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.My円グラフ_支援経過記録 = New TelmeVik.My円グラフ()
        Me.My円グラフ_モニタリング_1ヶ月 = New TelmeVik.My円グラフ()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.My円グラフ_予防サービス計画書_3ヶ月 = New TelmeVik.My円グラフ()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.lbl要支援合計 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.zBase機能説明 = New System.Windows.Forms.Panel()
        Me.pic背景_機能説明 = New System.Windows.Forms.PictureBox()
        Me.zBase機能ボタン = New System.Windows.Forms.Panel()
        Me.btn表示内容_設定現況 = New TelmeVik.MyButton()
        Me.btn表示内容_機能説明 = New TelmeVik.MyButton()
        Label62 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label57 = New System.Windows.Forms.Label()
        Label58 = New System.Windows.Forms.Label()
        Label59 = New System.Windows.Forms.Label()
        Me.zBase統計情報.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel27.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase機能説明.SuspendLayout()
        CType(Me.pic背景_機能説明, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase機能ボタン.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label62
        '
        Label62.AutoSize = True
        Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label62.ForeColor = System.Drawing.SystemColors.ControlDark
        Label62.Location = New System.Drawing.Point(17, 90)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(52, 12)
        Label62.TabIndex = 476
        Label62.Text = "データなし"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label19.ForeColor = System.Drawing.SystemColors.ControlDark
        Label19.Location = New System.Drawing.Point(17, 56)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(57, 12)
        Label19.TabIndex = 443
        Label19.Text = "４ヶ月未満"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label22.ForeColor = System.Drawing.SystemColors.ControlDark
        Label22.Location = New System.Drawing.Point(17, 74)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(57, 12)
        Label22.TabIndex = 470
        Label22.Text = "４ヶ月以上"
        '
        'Label57
        '
        Label57.AutoSize = True
        Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label57.ForeColor = System.Drawing.SystemColors.ControlDark
        Label57.Location = New System.Drawing.Point(17, 3)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(57, 12)
        Label57.TabIndex = 408
        Label57.Text = "１ヶ月未満"
        '
        'Label58
        '
        Label58.AutoSize = True
        Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label58.ForeColor = System.Drawing.SystemColors.ControlDark
        Label58.Location = New System.Drawing.Point(17, 38)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(57, 12)
        Label58.TabIndex = 416
        Label58.Text = "３ヶ月未満"
        '
        'Label59
        '
        Label59.AutoSize = True
        Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Label59.ForeColor = System.Drawing.SystemColors.ControlDark
        Label59.Location = New System.Drawing.Point(17, 21)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(57, 12)
        Label59.TabIndex = 415
        Label59.Text = "２ヶ月未満"
        '
        'zBase統計情報
        '
        Me.zBase統計情報.Controls.Add(Me.Label18)
        Me.zBase統計情報.Controls.Add(Me.GroupBox3)
        Me.zBase統計情報.Controls.Add(Me.Panel3)
        Me.zBase統計情報.Controls.Add(Me.Panel29)
        Me.zBase統計情報.Controls.Add(Me.GroupBox1)
        Me.zBase統計情報.Controls.Add(Me.GroupBox2)
        Me.zBase統計情報.Controls.Add(Me.PictureBox1)
        Me.zBase統計情報.Dock = System.Windows.Forms.DockStyle.Fill
        Me.zBase統計情報.Location = New System.Drawing.Point(0, 0)
        Me.zBase統計情報.Name = "zBase統計情報"
        Me.zBase統計情報.Size = New System.Drawing.Size(1020, 667)
        Me.zBase統計情報.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(43, 578)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(484, 12)
        Me.Label18.TabIndex = 491
        Me.Label18.Text = "※介護給付者・予防給付者：無効の利用者、被保険者証の有効期間切れの利用者は含みません。"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.My円グラフ_居宅サービス計画書_3ヶ月)
        Me.GroupBox3.Controls.Add(Me.Panel18)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Panel28)
        Me.GroupBox3.Location = New System.Drawing.Point(75, 139)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(380, 190)
        Me.GroupBox3.TabIndex = 462
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "【介護給付者：作成経過状況】"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(16, 41)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(130, 12)
        Me.Label63.TabIndex = 494
        Me.Label63.Text = "（申請中の利用者を含む）"
        '
        'My円グラフ_居宅サービス計画書_3ヶ月
        '
        Me.My円グラフ_居宅サービス計画書_3ヶ月._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_居宅サービス計画書_3ヶ月.Items = Nothing
        Me.My円グラフ_居宅サービス計画書_3ヶ月.Location = New System.Drawing.Point(201, 18)
        Me.My円グラフ_居宅サービス計画書_3ヶ月.Name = "My円グラフ_居宅サービス計画書_3ヶ月"
        Me.My円グラフ_居宅サービス計画書_3ヶ月.Size = New System.Drawing.Size(165, 165)
        Me.My円グラフ_居宅サービス計画書_3ヶ月.TabIndex = 458
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel18.Controls.Add(Me.Label3)
        Me.Panel18.Controls.Add(Me.Label6)
        Me.Panel18.Controls.Add(Me.Label12)
        Me.Panel18.Controls.Add(Me.Label35)
        Me.Panel18.Controls.Add(Me.Label36)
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
        Me.Panel18.Location = New System.Drawing.Point(51, 76)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(152, 108)
        Me.Panel18.TabIndex = 459
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(72, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 480
        Me.Label3.Text = "999"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(92, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 479
        Me.Label6.Text = "名"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(108, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 12)
        Me.Label12.TabIndex = 478
        Me.Label12.Text = "999.9"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(138, 73)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(11, 12)
        Me.Label35.TabIndex = 477
        Me.Label35.Text = "%"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(17, 73)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 12)
        Me.Label36.TabIndex = 476
        Me.Label36.Text = "７ヶ月以上"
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
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel20.Location = New System.Drawing.Point(3, 3)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(12, 12)
        Me.Panel20.TabIndex = 410
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Panel21.Location = New System.Drawing.Point(3, 21)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(12, 12)
        Me.Panel21.TabIndex = 411
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(81, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 12)
        Me.Label4.TabIndex = 450
        Me.Label4.Text = "<居宅サービス計画書>"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(6, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 402
        Me.Label16.Text = "要介護者数"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.lbl要介護合計)
        Me.Panel28.Location = New System.Drawing.Point(75, 18)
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
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.lbl総合計)
        Me.Panel3.Location = New System.Drawing.Point(51, 593)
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
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel29.Controls.Add(Me.lbl不明合計)
        Me.Panel29.Location = New System.Drawing.Point(51, 619)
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
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Panel12)
        Me.GroupBox1.Controls.Add(Me.Panel25)
        Me.GroupBox1.Controls.Add(Me.Panel14)
        Me.GroupBox1.Controls.Add(Me.My円グラフ_支援経過記録)
        Me.GroupBox1.Controls.Add(Me.My円グラフ_モニタリング_1ヶ月)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Location = New System.Drawing.Point(75, 337)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(853, 194)
        Me.GroupBox1.TabIndex = 459
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "【介護給付者：作成経過状況】"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Location = New System.Drawing.Point(431, 27)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(2, 150)
        Me.Panel12.TabIndex = 462
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel25.Controls.Add(Me.lbl要介護合計2)
        Me.Panel25.Controls.Add(Me.Label31)
        Me.Panel25.Controls.Add(Me.Label5)
        Me.Panel25.Controls.Add(Me.Label45)
        Me.Panel25.Controls.Add(Me.Label46)
        Me.Panel25.Controls.Add(Me.Label47)
        Me.Panel25.Controls.Add(Me.Label48)
        Me.Panel25.Controls.Add(Me.Panel32)
        Me.Panel25.Controls.Add(Me.Label123)
        Me.Panel25.Controls.Add(Me.Label53)
        Me.Panel25.Controls.Add(Me.Label119)
        Me.Panel25.Controls.Add(Me.Panel26)
        Me.Panel25.Controls.Add(Me.Label120)
        Me.Panel25.Controls.Add(Me.Label54)
        Me.Panel25.Controls.Add(Me.Label117)
        Me.Panel25.Controls.Add(Me.Label55)
        Me.Panel25.Controls.Add(Me.Label118)
        Me.Panel25.Controls.Add(Me.Label56)
        Me.Panel25.Controls.Add(Me.Label108)
        Me.Panel25.Controls.Add(Me.Panel30)
        Me.Panel25.Controls.Add(Me.Label109)
        Me.Panel25.Controls.Add(Me.Label110)
        Me.Panel25.Controls.Add(Me.Label111)
        Me.Panel25.Controls.Add(Me.Label112)
        Me.Panel25.Controls.Add(Me.Label113)
        Me.Panel25.Controls.Add(Me.Label114)
        Me.Panel25.Controls.Add(Me.Panel31)
        Me.Panel25.Location = New System.Drawing.Point(183, 97)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(240, 88)
        Me.Panel25.TabIndex = 461
        '
        'lbl要介護合計2
        '
        Me.lbl要介護合計2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl要介護合計2.ForeColor = System.Drawing.Color.Maroon
        Me.lbl要介護合計2.Location = New System.Drawing.Point(156, 73)
        Me.lbl要介護合計2.Name = "lbl要介護合計2"
        Me.lbl要介護合計2.Size = New System.Drawing.Size(23, 12)
        Me.lbl要介護合計2.TabIndex = 489
        Me.lbl要介護合計2.Text = "999"
        Me.lbl要介護合計2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(176, 73)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 12)
        Me.Label31.TabIndex = 488
        Me.Label31.Text = "名"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(122, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 487
        Me.Label5.Text = "合計"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label45.ForeColor = System.Drawing.Color.Maroon
        Me.Label45.Location = New System.Drawing.Point(156, 56)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 12)
        Me.Label45.TabIndex = 486
        Me.Label45.Text = "999"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(176, 56)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 12)
        Me.Label46.TabIndex = 485
        Me.Label46.Text = "名"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label47.ForeColor = System.Drawing.Color.Maroon
        Me.Label47.Location = New System.Drawing.Point(191, 56)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 12)
        Me.Label47.TabIndex = 484
        Me.Label47.Text = "999.9"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(221, 56)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(11, 12)
        Me.Label48.TabIndex = 483
        Me.Label48.Text = "%"
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Panel32.Location = New System.Drawing.Point(3, 21)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(12, 12)
        Me.Panel32.TabIndex = 410
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(17, 21)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(137, 12)
        Me.Label123.TabIndex = 408
        Me.Label123.Text = "今月未作成（前月作成済）"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(17, 56)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(52, 12)
        Me.Label53.TabIndex = 482
        Me.Label53.Text = "データなし"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(221, 21)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(11, 12)
        Me.Label120.TabIndex = 447
        Me.Label120.Text = "%"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.White
        Me.Panel26.Location = New System.Drawing.Point(3, 56)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(12, 12)
        Me.Panel26.TabIndex = 481
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label119.ForeColor = System.Drawing.Color.Maroon
        Me.Label119.Location = New System.Drawing.Point(191, 21)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(31, 12)
        Me.Label119.TabIndex = 448
        Me.Label119.Text = "999.9"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label54.ForeColor = System.Drawing.Color.Maroon
        Me.Label54.Location = New System.Drawing.Point(156, 4)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(23, 12)
        Me.Label54.TabIndex = 480
        Me.Label54.Text = "999"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(176, 21)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(17, 12)
        Me.Label118.TabIndex = 461
        Me.Label118.Text = "名"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(176, 4)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(17, 12)
        Me.Label55.TabIndex = 479
        Me.Label55.Text = "名"
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label117.ForeColor = System.Drawing.Color.Maroon
        Me.Label117.Location = New System.Drawing.Point(156, 21)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(23, 12)
        Me.Label117.TabIndex = 462
        Me.Label117.Text = "999"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label56.ForeColor = System.Drawing.Color.Maroon
        Me.Label56.Location = New System.Drawing.Point(191, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(31, 12)
        Me.Label56.TabIndex = 478
        Me.Label56.Text = "999.9"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(221, 3)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(11, 12)
        Me.Label108.TabIndex = 477
        Me.Label108.Text = "%"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel30.Location = New System.Drawing.Point(3, 3)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(12, 12)
        Me.Panel30.TabIndex = 475
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(17, 3)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(65, 12)
        Me.Label109.TabIndex = 476
        Me.Label109.Text = "今月作成済"
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label110.ForeColor = System.Drawing.Color.Maroon
        Me.Label110.Location = New System.Drawing.Point(156, 39)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(23, 12)
        Me.Label110.TabIndex = 474
        Me.Label110.Text = "999"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(176, 39)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(17, 12)
        Me.Label111.TabIndex = 473
        Me.Label111.Text = "名"
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label112.ForeColor = System.Drawing.Color.Maroon
        Me.Label112.Location = New System.Drawing.Point(191, 39)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(31, 12)
        Me.Label112.TabIndex = 472
        Me.Label112.Text = "999.9"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(221, 39)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(11, 12)
        Me.Label113.TabIndex = 471
        Me.Label113.Text = "%"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(17, 39)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(89, 12)
        Me.Label114.TabIndex = 470
        Me.Label114.Text = "今月前月未作成"
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.LightGray
        Me.Panel31.Location = New System.Drawing.Point(3, 39)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(12, 12)
        Me.Panel31.TabIndex = 469
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel14.Controls.Add(Me.lbl要介護合計3)
        Me.Panel14.Controls.Add(Me.Label64)
        Me.Panel14.Controls.Add(Me.Label65)
        Me.Panel14.Controls.Add(Me.Label17)
        Me.Panel14.Controls.Add(Me.Label29)
        Me.Panel14.Controls.Add(Me.Label30)
        Me.Panel14.Controls.Add(Me.Label32)
        Me.Panel14.Controls.Add(Me.Panel16)
        Me.Panel14.Controls.Add(Me.Label81)
        Me.Panel14.Controls.Add(Me.Label34)
        Me.Panel14.Controls.Add(Me.Label77)
        Me.Panel14.Controls.Add(Me.Panel24)
        Me.Panel14.Controls.Add(Me.Label78)
        Me.Panel14.Controls.Add(Me.Label7)
        Me.Panel14.Controls.Add(Me.Label75)
        Me.Panel14.Controls.Add(Me.Label8)
        Me.Panel14.Controls.Add(Me.Label76)
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Controls.Add(Me.Label10)
        Me.Panel14.Controls.Add(Me.Panel2)
        Me.Panel14.Controls.Add(Me.Label11)
        Me.Panel14.Controls.Add(Me.Label68)
        Me.Panel14.Controls.Add(Me.Label69)
        Me.Panel14.Controls.Add(Me.Label70)
        Me.Panel14.Controls.Add(Me.Label71)
        Me.Panel14.Controls.Add(Me.Label72)
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Location = New System.Drawing.Point(607, 97)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(235, 88)
        Me.Panel14.TabIndex = 460
        '
        'lbl要介護合計3
        '
        Me.lbl要介護合計3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl要介護合計3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl要介護合計3.ForeColor = System.Drawing.Color.Maroon
        Me.lbl要介護合計3.Location = New System.Drawing.Point(156, 73)
        Me.lbl要介護合計3.Name = "lbl要介護合計3"
        Me.lbl要介護合計3.Size = New System.Drawing.Size(23, 13)
        Me.lbl要介護合計3.TabIndex = 492
        Me.lbl要介護合計3.Text = "999"
        Me.lbl要介護合計3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(176, 73)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(17, 12)
        Me.Label64.TabIndex = 491
        Me.Label64.Text = "名"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(122, 73)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 12)
        Me.Label65.TabIndex = 490
        Me.Label65.Text = "合計"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(156, 56)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 486
        Me.Label17.Text = "999"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(176, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 485
        Me.Label29.Text = "名"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label30.ForeColor = System.Drawing.Color.Maroon
        Me.Label30.Location = New System.Drawing.Point(191, 56)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(31, 12)
        Me.Label30.TabIndex = 484
        Me.Label30.Text = "999.9"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(221, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(11, 12)
        Me.Label32.TabIndex = 483
        Me.Label32.Text = "%"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Panel16.Location = New System.Drawing.Point(3, 21)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(12, 12)
        Me.Panel16.TabIndex = 410
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(17, 21)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(137, 12)
        Me.Label81.TabIndex = 408
        Me.Label81.Text = "今月未作成（前月作成済）"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(17, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(52, 12)
        Me.Label34.TabIndex = 482
        Me.Label34.Text = "データなし"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(221, 21)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(11, 12)
        Me.Label78.TabIndex = 447
        Me.Label78.Text = "%"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.White
        Me.Panel24.Location = New System.Drawing.Point(3, 56)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(12, 12)
        Me.Panel24.TabIndex = 481
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label77.ForeColor = System.Drawing.Color.Maroon
        Me.Label77.Location = New System.Drawing.Point(191, 21)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(31, 12)
        Me.Label77.TabIndex = 448
        Me.Label77.Text = "999.9"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(156, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 480
        Me.Label7.Text = "999"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(176, 21)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(17, 12)
        Me.Label76.TabIndex = 461
        Me.Label76.Text = "名"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(176, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 479
        Me.Label8.Text = "名"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label75.ForeColor = System.Drawing.Color.Maroon
        Me.Label75.Location = New System.Drawing.Point(156, 21)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(23, 12)
        Me.Label75.TabIndex = 462
        Me.Label75.Text = "999"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Location = New System.Drawing.Point(191, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 12)
        Me.Label9.TabIndex = 478
        Me.Label9.Text = "999.9"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(221, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 12)
        Me.Label10.TabIndex = 477
        Me.Label10.Text = "%"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(12, 12)
        Me.Panel2.TabIndex = 475
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(17, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 476
        Me.Label11.Text = "今月作成済"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label68.ForeColor = System.Drawing.Color.Maroon
        Me.Label68.Location = New System.Drawing.Point(156, 39)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(23, 12)
        Me.Label68.TabIndex = 474
        Me.Label68.Text = "999"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(176, 39)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(17, 12)
        Me.Label69.TabIndex = 473
        Me.Label69.Text = "名"
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label70.ForeColor = System.Drawing.Color.Maroon
        Me.Label70.Location = New System.Drawing.Point(191, 39)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(31, 12)
        Me.Label70.TabIndex = 472
        Me.Label70.Text = "999.9"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(221, 39)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(11, 12)
        Me.Label71.TabIndex = 471
        Me.Label71.Text = "%"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(17, 39)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(89, 12)
        Me.Label72.TabIndex = 470
        Me.Label72.Text = "今月前月未作成"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.LightGray
        Me.Panel15.Location = New System.Drawing.Point(3, 39)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(12, 12)
        Me.Panel15.TabIndex = 469
        '
        'My円グラフ_支援経過記録
        '
        Me.My円グラフ_支援経過記録._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_支援経過記録.Items = Nothing
        Me.My円グラフ_支援経過記録.Location = New System.Drawing.Point(440, 20)
        Me.My円グラフ_支援経過記録.Name = "My円グラフ_支援経過記録"
        Me.My円グラフ_支援経過記録.Size = New System.Drawing.Size(165, 165)
        Me.My円グラフ_支援経過記録.TabIndex = 458
        '
        'My円グラフ_モニタリング_1ヶ月
        '
        Me.My円グラフ_モニタリング_1ヶ月._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_モニタリング_1ヶ月.Items = Nothing
        Me.My円グラフ_モニタリング_1ヶ月.Location = New System.Drawing.Point(16, 22)
        Me.My円グラフ_モニタリング_1ヶ月.Name = "My円グラフ_モニタリング_1ヶ月"
        Me.My円グラフ_モニタリング_1ヶ月.Size = New System.Drawing.Size(165, 165)
        Me.My円グラフ_モニタリング_1ヶ月.TabIndex = 457
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(611, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 452
        Me.Label1.Text = "<介護支援経過記録>"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(187, 82)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(149, 12)
        Me.Label27.TabIndex = 450
        Me.Label27.Text = "<介護給付：ﾓﾆﾀﾘﾝｸﾞ＆評価>"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.My円グラフ_予防サービス計画書_3ヶ月)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Panel27)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.GroupBox2.Location = New System.Drawing.Point(523, 139)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(388, 190)
        Me.GroupBox2.TabIndex = 460
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "【予防給付者：作成経過状況】"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(31, 41)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(130, 12)
        Me.Label66.TabIndex = 494
        Me.Label66.Text = "（申請中の利用者を含む）"
        '
        'My円グラフ_予防サービス計画書_3ヶ月
        '
        Me.My円グラフ_予防サービス計画書_3ヶ月._MyBackColor = System.Drawing.Color.White
        Me.My円グラフ_予防サービス計画書_3ヶ月.Items = Nothing
        Me.My円グラフ_予防サービス計画書_3ヶ月.Location = New System.Drawing.Point(212, 15)
        Me.My円グラフ_予防サービス計画書_3ヶ月.Name = "My円グラフ_予防サービス計画書_3ヶ月"
        Me.My円グラフ_予防サービス計画書_3ヶ月.Size = New System.Drawing.Size(165, 165)
        Me.My円グラフ_予防サービス計画書_3ヶ月.TabIndex = 457
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label49)
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Controls.Add(Me.Label60)
        Me.Panel4.Controls.Add(Me.Label61)
        Me.Panel4.Controls.Add(Label62)
        Me.Panel4.Controls.Add(Me.Panel11)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Label22)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.Label42)
        Me.Panel4.Controls.Add(Me.Label43)
        Me.Panel4.Controls.Add(Me.Label44)
        Me.Panel4.Controls.Add(Me.Label51)
        Me.Panel4.Controls.Add(Me.Label52)
        Me.Panel4.Controls.Add(Label57)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Label58)
        Me.Panel4.Controls.Add(Label59)
        Me.Panel4.Controls.Add(Me.Panel9)
        Me.Panel4.Location = New System.Drawing.Point(45, 78)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(169, 107)
        Me.Panel4.TabIndex = 456
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label49.ForeColor = System.Drawing.Color.Maroon
        Me.Label49.Location = New System.Drawing.Point(78, 90)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(23, 12)
        Me.Label49.TabIndex = 480
        Me.Label49.Text = "999"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(99, 90)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 12)
        Me.Label50.TabIndex = 479
        Me.Label50.Text = "名"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label60.ForeColor = System.Drawing.Color.Maroon
        Me.Label60.Location = New System.Drawing.Point(121, 90)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(31, 12)
        Me.Label60.TabIndex = 478
        Me.Label60.Text = "999.9"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label61.Location = New System.Drawing.Point(154, 90)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(11, 12)
        Me.Label61.TabIndex = 477
        Me.Label61.Text = "%"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Location = New System.Drawing.Point(3, 90)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(12, 12)
        Me.Panel11.TabIndex = 475
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(78, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 12)
        Me.Label13.TabIndex = 474
        Me.Label13.Text = "999"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(99, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 473
        Me.Label14.Text = "名"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label20.ForeColor = System.Drawing.Color.Maroon
        Me.Label20.Location = New System.Drawing.Point(121, 74)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 12)
        Me.Label20.TabIndex = 472
        Me.Label20.Text = "999.9"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label21.Location = New System.Drawing.Point(154, 74)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 12)
        Me.Label21.TabIndex = 471
        Me.Label21.Text = "%"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Location = New System.Drawing.Point(3, 74)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(12, 12)
        Me.Panel5.TabIndex = 469
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label23.ForeColor = System.Drawing.Color.Maroon
        Me.Label23.Location = New System.Drawing.Point(78, 56)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 12)
        Me.Label23.TabIndex = 468
        Me.Label23.Text = "999"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(99, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 467
        Me.Label24.Text = "名"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label25.ForeColor = System.Drawing.Color.Maroon
        Me.Label25.Location = New System.Drawing.Point(78, 39)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 12)
        Me.Label25.TabIndex = 466
        Me.Label25.Text = "999"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(99, 39)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 12)
        Me.Label26.TabIndex = 465
        Me.Label26.Text = "名"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label28.ForeColor = System.Drawing.Color.Maroon
        Me.Label28.Location = New System.Drawing.Point(79, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(23, 12)
        Me.Label28.TabIndex = 464
        Me.Label28.Text = "999"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(100, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 463
        Me.Label33.Text = "名"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label37.ForeColor = System.Drawing.Color.Maroon
        Me.Label37.Location = New System.Drawing.Point(78, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(23, 12)
        Me.Label37.TabIndex = 462
        Me.Label37.Text = "999"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(99, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 12)
        Me.Label38.TabIndex = 461
        Me.Label38.Text = "名"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label39.ForeColor = System.Drawing.Color.Maroon
        Me.Label39.Location = New System.Drawing.Point(121, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(31, 12)
        Me.Label39.TabIndex = 448
        Me.Label39.Text = "999.9"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label40.Location = New System.Drawing.Point(154, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(11, 12)
        Me.Label40.TabIndex = 447
        Me.Label40.Text = "%"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label41.ForeColor = System.Drawing.Color.Maroon
        Me.Label41.Location = New System.Drawing.Point(121, 38)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(31, 12)
        Me.Label41.TabIndex = 442
        Me.Label41.Text = "999.9"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label42.Location = New System.Drawing.Point(154, 38)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(11, 12)
        Me.Label42.TabIndex = 441
        Me.Label42.Text = "%"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label43.ForeColor = System.Drawing.Color.Maroon
        Me.Label43.Location = New System.Drawing.Point(121, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(31, 12)
        Me.Label43.TabIndex = 436
        Me.Label43.Text = "999.9"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label44.Location = New System.Drawing.Point(154, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(11, 12)
        Me.Label44.TabIndex = 439
        Me.Label44.Text = "%"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label51.ForeColor = System.Drawing.Color.Maroon
        Me.Label51.Location = New System.Drawing.Point(121, 56)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(31, 12)
        Me.Label51.TabIndex = 438
        Me.Label51.Text = "999.9"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label52.Location = New System.Drawing.Point(154, 56)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(11, 12)
        Me.Label52.TabIndex = 437
        Me.Label52.Text = "%"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(12, 12)
        Me.Panel6.TabIndex = 410
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Panel7.Location = New System.Drawing.Point(3, 21)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(12, 12)
        Me.Panel7.TabIndex = 411
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Panel8.Location = New System.Drawing.Point(3, 38)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(12, 12)
        Me.Panel8.TabIndex = 412
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Panel9.Location = New System.Drawing.Point(3, 56)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(12, 12)
        Me.Panel9.TabIndex = 414
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(24, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 401
        Me.Label15.Text = "要支援者数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(90, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 12)
        Me.Label2.TabIndex = 454
        Me.Label2.Text = "<予防サービス計画書>"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel27.Controls.Add(Me.lbl要支援合計)
        Me.Panel27.Location = New System.Drawing.Point(93, 18)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(75, 20)
        Me.Panel27.TabIndex = 400
        '
        'lbl要支援合計
        '
        Me.lbl要支援合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.lbl要支援合計.Location = New System.Drawing.Point(9, 3)
        Me.lbl要支援合計.Name = "lbl要支援合計"
        Me.lbl要支援合計.Size = New System.Drawing.Size(47, 12)
        Me.lbl要支援合計.TabIndex = 431
        Me.lbl要支援合計.Text = "9,999 名"
        Me.lbl要支援合計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 458
        Me.PictureBox1.TabStop = False
        '
        'zBase機能説明
        '
        Me.zBase機能説明.Controls.Add(Me.pic背景_機能説明)
        Me.zBase機能説明.Location = New System.Drawing.Point(818, 565)
        Me.zBase機能説明.Name = "zBase機能説明"
        Me.zBase機能説明.Size = New System.Drawing.Size(200, 100)
        Me.zBase機能説明.TabIndex = 4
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
        'zBase機能ボタン
        '
        Me.zBase機能ボタン.BackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_設定現況)
        Me.zBase機能ボタン.Controls.Add(Me.btn表示内容_機能説明)
        Me.zBase機能ボタン.Location = New System.Drawing.Point(776, 64)
        Me.zBase機能ボタン.Name = "zBase機能ボタン"
        Me.zBase機能ボタン.Size = New System.Drawing.Size(174, 24)
        Me.zBase機能ボタン.TabIndex = 374
        '
        'btn表示内容_設定現況
        '
        Me.btn表示内容_設定現況._MyIs選択状態 = True
        Me.btn表示内容_設定現況._Myツールチップ = ""
        Me.btn表示内容_設定現況._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn表示内容_設定現況._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_設定現況._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_設定現況._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn表示内容_設定現況._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn表示内容_設定現況._My文字列 = "設定現況"
        Me.btn表示内容_設定現況._My文字列フォント = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.btn表示内容_設定現況._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn表示内容_設定現況._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_設定現況._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_設定現況._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn表示内容_設定現況._My無効_表面色 = System.Drawing.Color.White
        Me.btn表示内容_設定現況._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn表示内容_設定現況._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_設定現況._My通常_文字色 = System.Drawing.Color.Black
        Me.btn表示内容_設定現況._My通常_表面色 = System.Drawing.Color.White
        Me.btn表示内容_設定現況._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn表示内容_設定現況._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn表示内容_設定現況._My選択中_文字色 = System.Drawing.Color.White
        Me.btn表示内容_設定現況._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn表示内容_設定現況.Location = New System.Drawing.Point(5, 3)
        Me.btn表示内容_設定現況.Name = "btn表示内容_設定現況"
        Me.btn表示内容_設定現況.Size = New System.Drawing.Size(80, 18)
        Me.btn表示内容_設定現況.TabIndex = 369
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
        'fサービス計画_TOP画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.zBase機能ボタン)
        Me.Controls.Add(Me.zBase機能説明)
        Me.Controls.Add(Me.zBase統計情報)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fサービス計画_TOP画面"
        Me.ShowInTaskbar = False
        Me.Text = "cサービス計画_TOP画面"
        Me.zBase統計情報.ResumeLayout(False)
        Me.zBase統計情報.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase機能説明.ResumeLayout(False)
        CType(Me.pic背景_機能説明, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase機能ボタン.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents zBase統計情報 As System.Windows.Forms.Panel
    Friend WithEvents zBase機能説明 As System.Windows.Forms.Panel
    Friend WithEvents pic背景_機能説明 As System.Windows.Forms.PictureBox
    Friend WithEvents zBase機能ボタン As System.Windows.Forms.Panel
    Friend WithEvents btn表示内容_設定現況 As TelmeVik.MyButton
    Friend WithEvents btn表示内容_機能説明 As TelmeVik.MyButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl総合計 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents lbl要支援合計 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents lbl要介護合計 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents lbl不明合計 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My円グラフ_支援経過記録 As TelmeVik.My円グラフ
    Friend WithEvents My円グラフ_モニタリング_1ヶ月 As TelmeVik.My円グラフ
    Friend WithEvents My円グラフ_予防サービス計画書_3ヶ月 As TelmeVik.My円グラフ
    Friend WithEvents My円グラフ_居宅サービス計画書_3ヶ月 As TelmeVik.My円グラフ
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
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
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lbl要介護合計2 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl要介護合計3 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label

End Class
