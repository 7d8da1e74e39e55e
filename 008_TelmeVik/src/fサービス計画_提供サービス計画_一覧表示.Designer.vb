<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fサービス計画_提供サービス計画_一覧表示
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fサービス計画_提供サービス計画_一覧表示))
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.MyBtn予防 = New TelmeVik.MyButton
        Me.MyBtn居宅 = New TelmeVik.MyButton
        Me.chk無効 = New System.Windows.Forms.CheckBox
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi
        Me.lbl表示件数 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.提供経過記録 = New System.Windows.Forms.Label
        Me.提供サービス計画 = New System.Windows.Forms.Label
        Me.提供サービス報告 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.訪問看護_指示書_終了 = New System.Windows.Forms.Label
        Me.訪問看護_情報提供書 = New System.Windows.Forms.Label
        Me.訪問看護_記録書Ⅱ = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.訪問看護_記録書Ⅰ = New System.Windows.Forms.Label
        Me.訪問看護_指示書 = New System.Windows.Forms.Label
        Me.btn提供印刷 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn夜間訪問71 = New TelmeVik.MyButton
        Me.btn療養管理31 = New TelmeVik.MyButton
        Me.btn認知通所72 = New TelmeVik.MyButton
        Me.btn福祉用具17 = New TelmeVik.MyButton
        Me.btn通所リハ16 = New TelmeVik.MyButton
        Me.btn通所介護15 = New TelmeVik.MyButton
        Me.btn訪問リハ14 = New TelmeVik.MyButton
        Me.btn訪問看護13 = New TelmeVik.MyButton
        Me.btn訪問入浴12 = New TelmeVik.MyButton
        Me.btn訪問介護11 = New TelmeVik.MyButton
        Me.My一覧SelectList1 = New TelmeVik.My一覧SelectList
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox21.Controls.Add(Me.cmb対象年月)
        Me.GroupBox21.Controls.Add(Me.MyBtn予防)
        Me.GroupBox21.Controls.Add(Me.MyBtn居宅)
        Me.GroupBox21.Controls.Add(Me.chk無効)
        Me.GroupBox21.Controls.Add(Me.MySelectYomi1)
        Me.GroupBox21.Location = New System.Drawing.Point(25, 105)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(694, 40)
        Me.GroupBox21.TabIndex = 265
        Me.GroupBox21.TabStop = False
        '
        'cmb対象年月
        '
        Me.cmb対象年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb対象年月.DropDownHeight = 92
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.DropDownWidth = 200
        Me.cmb対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.IntegralHeight = False
        Me.cmb対象年月.Location = New System.Drawing.Point(382, 14)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(114, 20)
        Me.cmb対象年月.TabIndex = 366
        Me.cmb対象年月.Visible = False
        '
        'MyBtn予防
        '
        Me.MyBtn予防._MyIs選択状態 = False
        Me.MyBtn予防._Myツールチップ = ""
        Me.MyBtn予防._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn予防._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn予防._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn予防._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyBtn予防._My文字列 = "予防"
        Me.MyBtn予防._My文字列フォント = Nothing
        Me.MyBtn予防._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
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
        Me.MyBtn予防.Location = New System.Drawing.Point(304, 14)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn予防.TabIndex = 364
        Me.MyBtn予防.Tag = "予防ボタン"
        '
        'MyBtn居宅
        '
        Me.MyBtn居宅._MyIs選択状態 = False
        Me.MyBtn居宅._Myツールチップ = ""
        Me.MyBtn居宅._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyBtn居宅._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyBtn居宅._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyBtn居宅._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyBtn居宅._My文字列 = "居宅"
        Me.MyBtn居宅._My文字列フォント = Nothing
        Me.MyBtn居宅._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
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
        Me.MyBtn居宅.Location = New System.Drawing.Point(243, 14)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn居宅.TabIndex = 363
        Me.MyBtn居宅.Tag = "居宅ボタン"
        '
        'chk無効
        '
        Me.chk無効.AutoSize = True
        Me.chk無効.Location = New System.Drawing.Point(613, 17)
        Me.chk無効.Name = "chk無効"
        Me.chk無効.Size = New System.Drawing.Size(72, 16)
        Me.chk無効.TabIndex = 362
        Me.chk無効.Tag = "無効"
        Me.chk無効.Text = "無効表示"
        Me.chk無効.UseVisualStyleBackColor = True
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(9, 15)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 287
        Me.MySelectYomi1.Tag = "五十音"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(850, 4)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 283
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.CheckBox10)
        Me.GroupBox1.Controls.Add(Me.CheckBox9)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(407, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(538, 36)
        Me.GroupBox1.TabIndex = 322
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(6, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 12)
        Me.Label24.TabIndex = 359
        Me.Label24.Text = "全員："
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(41, 14)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 358
        Me.CheckBox10.Tag = "全員"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(481, 13)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox9.TabIndex = 357
        Me.CheckBox9.Tag = "未定"
        Me.CheckBox9.Text = "未定"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(73, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 12)
        Me.Label12.TabIndex = 348
        Me.Label12.Text = "要支援："
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(409, 13)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox8.TabIndex = 356
        Me.CheckBox8.Tag = "経過介護"
        Me.CheckBox8.Text = "経過介護"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(121, 13)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox1.TabIndex = 347
        Me.CheckBox1.Tag = "要支援1"
        Me.CheckBox1.Text = "１"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(375, 13)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox7.TabIndex = 355
        Me.CheckBox7.Tag = "要介護5"
        Me.CheckBox7.Text = "５"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(153, 13)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox2.TabIndex = 349
        Me.CheckBox2.Tag = "要支援2"
        Me.CheckBox2.Text = "２"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(342, 13)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox6.TabIndex = 354
        Me.CheckBox6.Tag = "要介護4"
        Me.CheckBox6.Text = "４"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(197, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 12)
        Me.Label11.TabIndex = 350
        Me.Label11.Text = "要介護："
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(310, 13)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox5.TabIndex = 353
        Me.CheckBox5.Tag = "要介護3"
        Me.CheckBox5.Text = "３"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(245, 13)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox4.TabIndex = 351
        Me.CheckBox4.Tag = "要介護1"
        Me.CheckBox4.Text = "１"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(277, 13)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(32, 16)
        Me.CheckBox3.TabIndex = 352
        Me.CheckBox3.Tag = "要介護2"
        Me.CheckBox3.Text = "２"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(39, 61)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(298, 38)
        Me.PictureBox2.TabIndex = 305
        Me.PictureBox2.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(343, 87)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(129, 12)
        Me.Label20.TabIndex = 315
        Me.Label20.Text = "（各最新の作成・更新日）"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(287, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 12)
        Me.Label10.TabIndex = 333
        Me.Label10.Text = "被保険者証有効期限"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(233, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 332
        Me.Label9.Text = "要介護度"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(104, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 331
        Me.Label7.Text = "被保険者番号"
        '
        '提供経過記録
        '
        Me.提供経過記録.AutoSize = True
        Me.提供経過記録.BackColor = System.Drawing.Color.Transparent
        Me.提供経過記録.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.提供経過記録.Location = New System.Drawing.Point(849, 4)
        Me.提供経過記録.Name = "提供経過記録"
        Me.提供経過記録.Size = New System.Drawing.Size(77, 12)
        Me.提供経過記録.TabIndex = 330
        Me.提供経過記録.Text = "提供経過記録"
        '
        '提供サービス計画
        '
        Me.提供サービス計画.AutoSize = True
        Me.提供サービス計画.BackColor = System.Drawing.Color.Transparent
        Me.提供サービス計画.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.提供サービス計画.Location = New System.Drawing.Point(452, 4)
        Me.提供サービス計画.Name = "提供サービス計画"
        Me.提供サービス計画.Size = New System.Drawing.Size(90, 12)
        Me.提供サービス計画.TabIndex = 327
        Me.提供サービス計画.Text = "提供サービス計画"
        '
        '提供サービス報告
        '
        Me.提供サービス報告.AutoSize = True
        Me.提供サービス報告.BackColor = System.Drawing.Color.Transparent
        Me.提供サービス報告.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.提供サービス報告.Location = New System.Drawing.Point(558, 4)
        Me.提供サービス報告.Name = "提供サービス報告"
        Me.提供サービス報告.Size = New System.Drawing.Size(90, 12)
        Me.提供サービス報告.TabIndex = 326
        Me.提供サービス報告.Text = "提供サービス報告"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(10, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 324
        Me.Label8.Text = "利用者名"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lbl表示件数)
        Me.Panel1.Location = New System.Drawing.Point(26, 548)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(949, 22)
        Me.Panel1.TabIndex = 460
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.訪問看護_指示書_終了)
        Me.Panel2.Controls.Add(Me.訪問看護_情報提供書)
        Me.Panel2.Controls.Add(Me.訪問看護_記録書Ⅱ)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.訪問看護_記録書Ⅰ)
        Me.Panel2.Controls.Add(Me.提供サービス報告)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.訪問看護_指示書)
        Me.Panel2.Controls.Add(Me.提供サービス計画)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.提供経過記録)
        Me.Panel2.Location = New System.Drawing.Point(26, 171)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 22)
        Me.Panel2.TabIndex = 461
        '
        '訪問看護_指示書_終了
        '
        Me.訪問看護_指示書_終了.AutoSize = True
        Me.訪問看護_指示書_終了.BackColor = System.Drawing.Color.Transparent
        Me.訪問看護_指示書_終了.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.訪問看護_指示書_終了.Location = New System.Drawing.Point(701, 4)
        Me.訪問看護_指示書_終了.Name = "訪問看護_指示書_終了"
        Me.訪問看護_指示書_終了.Size = New System.Drawing.Size(69, 12)
        Me.訪問看護_指示書_終了.TabIndex = 339
        Me.訪問看護_指示書_終了.Text = "指示書_終了"
        Me.訪問看護_指示書_終了.Visible = False
        '
        '訪問看護_情報提供書
        '
        Me.訪問看護_情報提供書.AutoSize = True
        Me.訪問看護_情報提供書.BackColor = System.Drawing.Color.Transparent
        Me.訪問看護_情報提供書.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.訪問看護_情報提供書.Location = New System.Drawing.Point(752, 4)
        Me.訪問看護_情報提供書.Name = "訪問看護_情報提供書"
        Me.訪問看護_情報提供書.Size = New System.Drawing.Size(65, 12)
        Me.訪問看護_情報提供書.TabIndex = 338
        Me.訪問看護_情報提供書.Text = "情報提供書"
        Me.訪問看護_情報提供書.Visible = False
        '
        '訪問看護_記録書Ⅱ
        '
        Me.訪問看護_記録書Ⅱ.AutoSize = True
        Me.訪問看護_記録書Ⅱ.BackColor = System.Drawing.Color.Transparent
        Me.訪問看護_記録書Ⅱ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.訪問看護_記録書Ⅱ.Location = New System.Drawing.Point(786, 4)
        Me.訪問看護_記録書Ⅱ.Name = "訪問看護_記録書Ⅱ"
        Me.訪問看護_記録書Ⅱ.Size = New System.Drawing.Size(53, 12)
        Me.訪問看護_記録書Ⅱ.TabIndex = 337
        Me.訪問看護_記録書Ⅱ.Text = "記録書Ⅱ"
        Me.訪問看護_記録書Ⅱ.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(181, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 334
        Me.Label13.Text = "申請区分"
        '
        '訪問看護_記録書Ⅰ
        '
        Me.訪問看護_記録書Ⅰ.AutoSize = True
        Me.訪問看護_記録書Ⅰ.BackColor = System.Drawing.Color.Transparent
        Me.訪問看護_記録書Ⅰ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.訪問看護_記録書Ⅰ.Location = New System.Drawing.Point(737, 4)
        Me.訪問看護_記録書Ⅰ.Name = "訪問看護_記録書Ⅰ"
        Me.訪問看護_記録書Ⅰ.Size = New System.Drawing.Size(53, 12)
        Me.訪問看護_記録書Ⅰ.TabIndex = 336
        Me.訪問看護_記録書Ⅰ.Text = "記録書Ⅰ"
        Me.訪問看護_記録書Ⅰ.Visible = False
        '
        '訪問看護_指示書
        '
        Me.訪問看護_指示書.AutoSize = True
        Me.訪問看護_指示書.BackColor = System.Drawing.Color.Transparent
        Me.訪問看護_指示書.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.訪問看護_指示書.Location = New System.Drawing.Point(654, 4)
        Me.訪問看護_指示書.Name = "訪問看護_指示書"
        Me.訪問看護_指示書.Size = New System.Drawing.Size(69, 12)
        Me.訪問看護_指示書.TabIndex = 335
        Me.訪問看護_指示書.Text = "指示書_開始"
        Me.訪問看護_指示書.Visible = False
        '
        'btn提供印刷
        '
        Me.btn提供印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn提供印刷.Location = New System.Drawing.Point(801, 596)
        Me.btn提供印刷.Name = "btn提供印刷"
        Me.btn提供印刷.Size = New System.Drawing.Size(163, 33)
        Me.btn提供印刷.TabIndex = 463
        Me.btn提供印刷.Text = "提供サービス計画書印刷"
        Me.btn提供印刷.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 576)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(351, 12)
        Me.Label1.TabIndex = 464
        Me.Label1.Text = "※色付きのタイトルをクリックすると、日付順（昇順・降順）で並び替えます。"
        '
        'btn夜間訪問71
        '
        Me.btn夜間訪問71._MyIs選択状態 = False
        Me.btn夜間訪問71._Myツールチップ = ""
        Me.btn夜間訪問71._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn夜間訪問71._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn夜間訪問71._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn夜間訪問71._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn夜間訪問71._My文字列 = "夜間訪問"
        Me.btn夜間訪問71._My文字列フォント = Nothing
        Me.btn夜間訪問71._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn夜間訪問71._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn夜間訪問71._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn夜間訪問71._My無効_表面色 = System.Drawing.Color.White
        Me.btn夜間訪問71._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn夜間訪問71._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn夜間訪問71._My通常_文字色 = System.Drawing.Color.Black
        Me.btn夜間訪問71._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn夜間訪問71._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn夜間訪問71._My選択中_文字色 = System.Drawing.Color.White
        Me.btn夜間訪問71._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn夜間訪問71.Location = New System.Drawing.Point(800, 140)
        Me.btn夜間訪問71.Name = "btn夜間訪問71"
        Me.btn夜間訪問71.Size = New System.Drawing.Size(56, 18)
        Me.btn夜間訪問71.TabIndex = 569
        Me.btn夜間訪問71.Tag = ""
        '
        'btn療養管理31
        '
        Me.btn療養管理31._MyIs選択状態 = False
        Me.btn療養管理31._Myツールチップ = ""
        Me.btn療養管理31._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn療養管理31._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn療養管理31._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn療養管理31._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn療養管理31._My文字列 = "療養管理"
        Me.btn療養管理31._My文字列フォント = Nothing
        Me.btn療養管理31._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn療養管理31._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn療養管理31._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn療養管理31._My無効_表面色 = System.Drawing.Color.White
        Me.btn療養管理31._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btn療養管理31._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btn療養管理31._My通常_文字色 = System.Drawing.Color.Black
        Me.btn療養管理31._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.btn療養管理31._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn療養管理31._My選択中_文字色 = System.Drawing.Color.White
        Me.btn療養管理31._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn療養管理31.Location = New System.Drawing.Point(916, 120)
        Me.btn療養管理31.Name = "btn療養管理31"
        Me.btn療養管理31.Size = New System.Drawing.Size(56, 18)
        Me.btn療養管理31.TabIndex = 568
        Me.btn療養管理31.Tag = ""
        '
        'btn認知通所72
        '
        Me.btn認知通所72._MyIs選択状態 = False
        Me.btn認知通所72._Myツールチップ = ""
        Me.btn認知通所72._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn認知通所72._My文字列 = "認知通所"
        Me.btn認知通所72._My文字列フォント = Nothing
        Me.btn認知通所72._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn認知通所72._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn認知通所72._My無効_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn認知通所72._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn認知通所72._My通常_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn認知通所72._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn認知通所72._My選択中_文字色 = System.Drawing.Color.White
        Me.btn認知通所72._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn認知通所72.Location = New System.Drawing.Point(742, 140)
        Me.btn認知通所72.Name = "btn認知通所72"
        Me.btn認知通所72.Size = New System.Drawing.Size(56, 18)
        Me.btn認知通所72.TabIndex = 567
        Me.btn認知通所72.Tag = ""
        '
        'btn福祉用具17
        '
        Me.btn福祉用具17._MyIs選択状態 = False
        Me.btn福祉用具17._Myツールチップ = ""
        Me.btn福祉用具17._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具17._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具17._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn福祉用具17._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn福祉用具17._My文字列 = "福祉用具"
        Me.btn福祉用具17._My文字列フォント = Nothing
        Me.btn福祉用具17._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn福祉用具17._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具17._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn福祉用具17._My無効_表面色 = System.Drawing.Color.White
        Me.btn福祉用具17._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btn福祉用具17._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btn福祉用具17._My通常_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具17._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btn福祉用具17._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn福祉用具17._My選択中_文字色 = System.Drawing.Color.White
        Me.btn福祉用具17._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn福祉用具17.Location = New System.Drawing.Point(858, 120)
        Me.btn福祉用具17.Name = "btn福祉用具17"
        Me.btn福祉用具17.Size = New System.Drawing.Size(56, 18)
        Me.btn福祉用具17.TabIndex = 566
        Me.btn福祉用具17.Tag = "17"
        '
        'btn通所リハ16
        '
        Me.btn通所リハ16._MyIs選択状態 = False
        Me.btn通所リハ16._Myツールチップ = ""
        Me.btn通所リハ16._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn通所リハ16._My文字列 = "通所リハ"
        Me.btn通所リハ16._My文字列フォント = Nothing
        Me.btn通所リハ16._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn通所リハ16._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通所リハ16._My無効_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btn通所リハ16._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所リハ16._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.btn通所リハ16._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通所リハ16._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通所リハ16._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通所リハ16.Location = New System.Drawing.Point(800, 120)
        Me.btn通所リハ16.Name = "btn通所リハ16"
        Me.btn通所リハ16.Size = New System.Drawing.Size(56, 18)
        Me.btn通所リハ16.TabIndex = 565
        Me.btn通所リハ16.Tag = "16"
        '
        'btn通所介護15
        '
        Me.btn通所介護15._MyIs選択状態 = False
        Me.btn通所介護15._Myツールチップ = ""
        Me.btn通所介護15._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn通所介護15._My文字列 = "通所介護"
        Me.btn通所介護15._My文字列フォント = Nothing
        Me.btn通所介護15._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn通所介護15._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn通所介護15._My無効_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn通所介護15._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所介護15._My通常_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn通所介護15._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn通所介護15._My選択中_文字色 = System.Drawing.Color.White
        Me.btn通所介護15._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn通所介護15.Location = New System.Drawing.Point(742, 120)
        Me.btn通所介護15.Name = "btn通所介護15"
        Me.btn通所介護15.Size = New System.Drawing.Size(56, 18)
        Me.btn通所介護15.TabIndex = 564
        Me.btn通所介護15.Tag = "15"
        '
        'btn訪問リハ14
        '
        Me.btn訪問リハ14._MyIs選択状態 = False
        Me.btn訪問リハ14._Myツールチップ = ""
        Me.btn訪問リハ14._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問リハ14._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問リハ14._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問リハ14._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn訪問リハ14._My文字列 = "訪問リハ"
        Me.btn訪問リハ14._My文字列フォント = Nothing
        Me.btn訪問リハ14._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn訪問リハ14._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問リハ14._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問リハ14._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問リハ14._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.btn訪問リハ14._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn訪問リハ14._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問リハ14._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.btn訪問リハ14._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問リハ14._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問リハ14._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問リハ14.Location = New System.Drawing.Point(916, 100)
        Me.btn訪問リハ14.Name = "btn訪問リハ14"
        Me.btn訪問リハ14.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問リハ14.TabIndex = 563
        Me.btn訪問リハ14.Tag = ""
        '
        'btn訪問看護13
        '
        Me.btn訪問看護13._MyIs選択状態 = False
        Me.btn訪問看護13._Myツールチップ = ""
        Me.btn訪問看護13._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護13._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護13._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護13._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn訪問看護13._My文字列 = "訪問看護"
        Me.btn訪問看護13._My文字列フォント = Nothing
        Me.btn訪問看護13._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn訪問看護13._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護13._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問看護13._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問看護13._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btn訪問看護13._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.btn訪問看護13._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護13._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.btn訪問看護13._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問看護13._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問看護13._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問看護13.Location = New System.Drawing.Point(858, 100)
        Me.btn訪問看護13.Name = "btn訪問看護13"
        Me.btn訪問看護13.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問看護13.TabIndex = 562
        Me.btn訪問看護13.Tag = "13"
        '
        'btn訪問入浴12
        '
        Me.btn訪問入浴12._MyIs選択状態 = False
        Me.btn訪問入浴12._Myツールチップ = ""
        Me.btn訪問入浴12._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問入浴12._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問入浴12._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問入浴12._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn訪問入浴12._My文字列 = "訪問入浴"
        Me.btn訪問入浴12._My文字列フォント = Nothing
        Me.btn訪問入浴12._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn訪問入浴12._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問入浴12._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問入浴12._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問入浴12._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn訪問入浴12._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn訪問入浴12._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問入浴12._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btn訪問入浴12._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問入浴12._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問入浴12._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問入浴12.Location = New System.Drawing.Point(800, 100)
        Me.btn訪問入浴12.Name = "btn訪問入浴12"
        Me.btn訪問入浴12.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問入浴12.TabIndex = 561
        Me.btn訪問入浴12.Tag = ""
        '
        'btn訪問介護11
        '
        Me.btn訪問介護11._MyIs選択状態 = False
        Me.btn訪問介護11._Myツールチップ = ""
        Me.btn訪問介護11._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問介護11._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問介護11._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問介護11._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn訪問介護11._My文字列 = "訪問介護"
        Me.btn訪問介護11._My文字列フォント = Nothing
        Me.btn訪問介護11._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn訪問介護11._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問介護11._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn訪問介護11._My無効_表面色 = System.Drawing.Color.White
        Me.btn訪問介護11._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.btn訪問介護11._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn訪問介護11._My通常_文字色 = System.Drawing.Color.Black
        Me.btn訪問介護11._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btn訪問介護11._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn訪問介護11._My選択中_文字色 = System.Drawing.Color.White
        Me.btn訪問介護11._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn訪問介護11.Location = New System.Drawing.Point(742, 100)
        Me.btn訪問介護11.Name = "btn訪問介護11"
        Me.btn訪問介護11.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問介護11.TabIndex = 560
        Me.btn訪問介護11.Tag = "11"
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(27, 192)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(948, 357)
        Me.My一覧SelectList1.TabIndex = 462
        '
        'fサービス計画_提供サービス計画_一覧表示
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn夜間訪問71)
        Me.Controls.Add(Me.btn療養管理31)
        Me.Controls.Add(Me.btn認知通所72)
        Me.Controls.Add(Me.btn福祉用具17)
        Me.Controls.Add(Me.btn通所リハ16)
        Me.Controls.Add(Me.btn通所介護15)
        Me.Controls.Add(Me.btn訪問リハ14)
        Me.Controls.Add(Me.btn訪問看護13)
        Me.Controls.Add(Me.btn訪問入浴12)
        Me.Controls.Add(Me.btn訪問介護11)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn提供印刷)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fサービス計画_提供サービス計画_一覧表示"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk無効 As System.Windows.Forms.CheckBox
    Friend WithEvents MyBtn予防 As TelmeVik.MyButton
    Friend WithEvents MyBtn居宅 As TelmeVik.MyButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 提供経過記録 As System.Windows.Forms.Label
    Friend WithEvents 提供サービス計画 As System.Windows.Forms.Label
    Friend WithEvents 提供サービス報告 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents My一覧SelectList1 As TelmeVik.My一覧SelectList
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btn提供印刷 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn夜間訪問71 As TelmeVik.MyButton
    Friend WithEvents btn療養管理31 As TelmeVik.MyButton
    Friend WithEvents btn認知通所72 As TelmeVik.MyButton
    Friend WithEvents btn福祉用具17 As TelmeVik.MyButton
    Friend WithEvents btn通所リハ16 As TelmeVik.MyButton
    Friend WithEvents btn通所介護15 As TelmeVik.MyButton
    Friend WithEvents btn訪問リハ14 As TelmeVik.MyButton
    Friend WithEvents btn訪問看護13 As TelmeVik.MyButton
    Friend WithEvents btn訪問入浴12 As TelmeVik.MyButton
    Friend WithEvents btn訪問介護11 As TelmeVik.MyButton
    Friend WithEvents 訪問看護_情報提供書 As System.Windows.Forms.Label
    Friend WithEvents 訪問看護_記録書Ⅱ As System.Windows.Forms.Label
    Friend WithEvents 訪問看護_記録書Ⅰ As System.Windows.Forms.Label
    Friend WithEvents 訪問看護_指示書 As System.Windows.Forms.Label
    Friend WithEvents 訪問看護_指示書_終了 As System.Windows.Forms.Label
End Class
