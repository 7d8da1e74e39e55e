<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常生活_食事摂取_一覧設定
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbl主食 = New System.Windows.Forms.Label()
        Me.lbl副食 = New System.Windows.Forms.Label()
        Me.lbl利用者名_月日 = New System.Windows.Forms.Label()
        Me.zBase合計 = New System.Windows.Forms.Panel()
        Me.lbl目安 = New System.Windows.Forms.Label()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.zBase見出し = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblお茶等 = New System.Windows.Forms.Label()
        Me.lbl汁物 = New System.Windows.Forms.Label()
        Me.zBase一括設定 = New System.Windows.Forms.Panel()
        Me.lblお茶等_喫飲量 = New System.Windows.Forms.Label()
        Me.lbl汁物_喫飲量 = New System.Windows.Forms.Label()
        Me.lbl副食_喫食率 = New System.Windows.Forms.Label()
        Me.lbl主食_喫食率 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grp検索条件 = New System.Windows.Forms.GroupBox()
        Me.zBaseスケジュール区分 = New System.Windows.Forms.Panel()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btn食事_夕食 = New TelmeVik.MyButton()
        Me.btn食事_pmおやつ = New TelmeVik.MyButton()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.btn食事_昼食 = New TelmeVik.MyButton()
        Me.btn食事_amおやつ = New TelmeVik.MyButton()
        Me.btn食事_朝食 = New TelmeVik.MyButton()
        Me.date対象年月日 = New TelmeVik.MyDate()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmb建物区分 = New System.Windows.Forms.ComboBox()
        Me.btn完食一括設定 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル()
        Me.btn利用者別設定 = New TelmeVik.MyButton()
        Me.btn一覧設定 = New TelmeVik.MyButton()
        Me.My一覧SelectListコントロール付き1 = New TelmeVik.My一覧SelectListコントロール付き()
        Me.zBase合計.SuspendLayout()
        Me.zBase見出し.SuspendLayout()
        Me.zBase一括設定.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp検索条件.SuspendLayout()
        Me.zBaseスケジュール区分.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl主食
        '
        Me.lbl主食.AutoSize = True
        Me.lbl主食.BackColor = System.Drawing.Color.Transparent
        Me.lbl主食.Location = New System.Drawing.Point(104, 12)
        Me.lbl主食.Name = "lbl主食"
        Me.lbl主食.Size = New System.Drawing.Size(41, 12)
        Me.lbl主食.TabIndex = 385
        Me.lbl主食.Text = "【主食】"
        '
        'lbl副食
        '
        Me.lbl副食.AutoSize = True
        Me.lbl副食.BackColor = System.Drawing.Color.Transparent
        Me.lbl副食.Location = New System.Drawing.Point(152, 12)
        Me.lbl副食.Name = "lbl副食"
        Me.lbl副食.Size = New System.Drawing.Size(41, 12)
        Me.lbl副食.TabIndex = 384
        Me.lbl副食.Text = "【副食】"
        '
        'lbl利用者名_月日
        '
        Me.lbl利用者名_月日.AutoSize = True
        Me.lbl利用者名_月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl利用者名_月日.Location = New System.Drawing.Point(11, 12)
        Me.lbl利用者名_月日.Name = "lbl利用者名_月日"
        Me.lbl利用者名_月日.Size = New System.Drawing.Size(53, 12)
        Me.lbl利用者名_月日.TabIndex = 379
        Me.lbl利用者名_月日.Text = "利用者名"
        '
        'zBase合計
        '
        Me.zBase合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.zBase合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase合計.Controls.Add(Me.lbl目安)
        Me.zBase合計.Location = New System.Drawing.Point(27, 600)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(949, 35)
        Me.zBase合計.TabIndex = 458
        '
        'lbl目安
        '
        Me.lbl目安.AutoSize = True
        Me.lbl目安.Location = New System.Drawing.Point(2, 17)
        Me.lbl目安.Name = "lbl目安"
        Me.lbl目安.Size = New System.Drawing.Size(410, 12)
        Me.lbl目安.TabIndex = 584
        Me.lbl目安.Text = "※目安：汁物　150 ml　　お茶　100 ml  <-----当コメントは初期値情報で変更可能"
        '
        'lbl表示件数
        '
        Me.lbl表示件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl表示件数.Location = New System.Drawing.Point(774, 6)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(156, 12)
        Me.lbl表示件数.TabIndex = 560
        Me.lbl表示件数.Text = "表示利用者数：xxx 名"
        Me.lbl表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zBase見出し
        '
        Me.zBase見出し.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.zBase見出し.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase見出し.Controls.Add(Me.Label36)
        Me.zBase見出し.Controls.Add(Me.Label46)
        Me.zBase見出し.Controls.Add(Me.Label29)
        Me.zBase見出し.Controls.Add(Me.Label20)
        Me.zBase見出し.Controls.Add(Me.Label13)
        Me.zBase見出し.Controls.Add(Me.Label12)
        Me.zBase見出し.Controls.Add(Me.Label9)
        Me.zBase見出し.Controls.Add(Me.Label8)
        Me.zBase見出し.Controls.Add(Me.lblお茶等)
        Me.zBase見出し.Controls.Add(Me.lbl汁物)
        Me.zBase見出し.Controls.Add(Me.lbl利用者名_月日)
        Me.zBase見出し.Controls.Add(Me.lbl副食)
        Me.zBase見出し.Controls.Add(Me.lbl主食)
        Me.zBase見出し.Location = New System.Drawing.Point(26, 171)
        Me.zBase見出し.Name = "zBase見出し"
        Me.zBase見出し.Size = New System.Drawing.Size(949, 33)
        Me.zBase見出し.TabIndex = 459
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(330, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(603, 12)
        Me.Label36.TabIndex = 602
        Me.Label36.Text = "┌------------------------------------　食事箋・食事連絡票情報　------------------------------------┐"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(304, 12)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(22, 12)
        Me.Label46.TabIndex = 616
        Me.Label46.Text = "メモ"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(792, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 12)
        Me.Label29.TabIndex = 601
        Me.Label29.Text = "備　　考"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(514, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 600
        Me.Label20.Text = "主食量"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(629, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 398
        Me.Label13.Text = "使用道具"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(563, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 397
        Me.Label12.Text = "副食形態"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(404, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 396
        Me.Label9.Text = "主食区分"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(337, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 395
        Me.Label8.Text = "食種区分"
        '
        'lblお茶等
        '
        Me.lblお茶等.AutoSize = True
        Me.lblお茶等.BackColor = System.Drawing.Color.Transparent
        Me.lblお茶等.Location = New System.Drawing.Point(245, 12)
        Me.lblお茶等.Name = "lblお茶等"
        Me.lblお茶等.Size = New System.Drawing.Size(51, 12)
        Me.lblお茶等.TabIndex = 394
        Me.lblお茶等.Text = "【お茶類】"
        '
        'lbl汁物
        '
        Me.lbl汁物.AutoSize = True
        Me.lbl汁物.BackColor = System.Drawing.Color.Transparent
        Me.lbl汁物.Location = New System.Drawing.Point(201, 12)
        Me.lbl汁物.Name = "lbl汁物"
        Me.lbl汁物.Size = New System.Drawing.Size(41, 12)
        Me.lbl汁物.TabIndex = 393
        Me.lbl汁物.Text = "【汁物】"
        '
        'zBase一括設定
        '
        Me.zBase一括設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase一括設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase一括設定.Controls.Add(Me.lblお茶等_喫飲量)
        Me.zBase一括設定.Controls.Add(Me.lbl汁物_喫飲量)
        Me.zBase一括設定.Controls.Add(Me.lbl副食_喫食率)
        Me.zBase一括設定.Controls.Add(Me.lbl主食_喫食率)
        Me.zBase一括設定.Controls.Add(Me.Label37)
        Me.zBase一括設定.Controls.Add(Me.lbl表示件数)
        Me.zBase一括設定.Location = New System.Drawing.Point(27, 576)
        Me.zBase一括設定.Name = "zBase一括設定"
        Me.zBase一括設定.Size = New System.Drawing.Size(949, 23)
        Me.zBase一括設定.TabIndex = 505
        '
        'lblお茶等_喫飲量
        '
        Me.lblお茶等_喫飲量.AutoSize = True
        Me.lblお茶等_喫飲量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblお茶等_喫飲量.Location = New System.Drawing.Point(249, 6)
        Me.lblお茶等_喫飲量.Name = "lblお茶等_喫飲量"
        Me.lblお茶等_喫飲量.Size = New System.Drawing.Size(41, 12)
        Me.lblお茶等_喫飲量.TabIndex = 589
        Me.lblお茶等_喫飲量.Text = "100 ml"
        '
        'lbl汁物_喫飲量
        '
        Me.lbl汁物_喫飲量.AutoSize = True
        Me.lbl汁物_喫飲量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl汁物_喫飲量.Location = New System.Drawing.Point(203, 6)
        Me.lbl汁物_喫飲量.Name = "lbl汁物_喫飲量"
        Me.lbl汁物_喫飲量.Size = New System.Drawing.Size(35, 12)
        Me.lbl汁物_喫飲量.TabIndex = 588
        Me.lbl汁物_喫飲量.Text = "50 ml"
        '
        'lbl副食_喫食率
        '
        Me.lbl副食_喫食率.AutoSize = True
        Me.lbl副食_喫食率.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl副食_喫食率.Location = New System.Drawing.Point(155, 6)
        Me.lbl副食_喫食率.Name = "lbl副食_喫食率"
        Me.lbl副食_喫食率.Size = New System.Drawing.Size(35, 12)
        Me.lbl副食_喫食率.TabIndex = 587
        Me.lbl副食_喫食率.Text = "100 %"
        '
        'lbl主食_喫食率
        '
        Me.lbl主食_喫食率.AutoSize = True
        Me.lbl主食_喫食率.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl主食_喫食率.Location = New System.Drawing.Point(114, 6)
        Me.lbl主食_喫食率.Name = "lbl主食_喫食率"
        Me.lbl主食_喫食率.Size = New System.Drawing.Size(29, 12)
        Me.lbl主食_喫食率.TabIndex = 586
        Me.lbl主食_喫食率.Text = "60 %"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(2, 6)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(107, 12)
        Me.Label37.TabIndex = 585
        Me.Label37.Text = "喫食率・平均喫飲量"
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(821, 46)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(74, 22)
        Me.btn印刷.TabIndex = 542
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(901, 46)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 541
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 556
        Me.PictureBox1.TabStop = False
        '
        'grp検索条件
        '
        Me.grp検索条件.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.grp検索条件.Controls.Add(Me.zBaseスケジュール区分)
        Me.grp検索条件.Controls.Add(Me.btn食事_夕食)
        Me.grp検索条件.Controls.Add(Me.btn食事_pmおやつ)
        Me.grp検索条件.Controls.Add(Me.CheckBox4)
        Me.grp検索条件.Controls.Add(Me.btn食事_昼食)
        Me.grp検索条件.Controls.Add(Me.btn食事_amおやつ)
        Me.grp検索条件.Controls.Add(Me.btn食事_朝食)
        Me.grp検索条件.Controls.Add(Me.date対象年月日)
        Me.grp検索条件.Controls.Add(Me.Label35)
        Me.grp検索条件.Controls.Add(Me.cmb建物区分)
        Me.grp検索条件.Location = New System.Drawing.Point(26, 126)
        Me.grp検索条件.Name = "grp検索条件"
        Me.grp検索条件.Size = New System.Drawing.Size(949, 40)
        Me.grp検索条件.TabIndex = 608
        Me.grp検索条件.TabStop = False
        '
        'zBaseスケジュール区分
        '
        Me.zBaseスケジュール区分.Controls.Add(Me.CheckBox3)
        Me.zBaseスケジュール区分.Controls.Add(Me.CheckBox2)
        Me.zBaseスケジュール区分.Controls.Add(Me.CheckBox1)
        Me.zBaseスケジュール区分.Location = New System.Drawing.Point(666, 13)
        Me.zBaseスケジュール区分.Name = "zBaseスケジュール区分"
        Me.zBaseスケジュール区分.Size = New System.Drawing.Size(169, 19)
        Me.zBaseスケジュール区分.TabIndex = 601
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox3.Location = New System.Drawing.Point(123, 3)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox3.TabIndex = 569
        Me.CheckBox3.Text = "入所"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox2.Location = New System.Drawing.Point(62, 3)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(58, 16)
        Me.CheckBox2.TabIndex = 568
        Me.CheckBox2.Text = "ショート"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(11, 3)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 567
        Me.CheckBox1.Text = "通所"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'btn食事_夕食
        '
        Me.btn食事_夕食._MyIs選択状態 = False
        Me.btn食事_夕食._Myツールチップ = ""
        Me.btn食事_夕食._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_夕食._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_夕食._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_夕食._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_夕食._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn食事_夕食._My文字列 = "夕食"
        Me.btn食事_夕食._My文字列フォント = Nothing
        Me.btn食事_夕食._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn食事_夕食._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_夕食._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_夕食._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_夕食._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_夕食._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_夕食._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_夕食._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_夕食._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_夕食._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_夕食._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn食事_夕食._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_夕食._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn食事_夕食.Location = New System.Drawing.Point(430, 15)
        Me.btn食事_夕食.Name = "btn食事_夕食"
        Me.btn食事_夕食.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_夕食.TabIndex = 600
        Me.btn食事_夕食.Tag = "居宅ボタン"
        '
        'btn食事_pmおやつ
        '
        Me.btn食事_pmおやつ._MyIs選択状態 = False
        Me.btn食事_pmおやつ._Myツールチップ = ""
        Me.btn食事_pmおやつ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_pmおやつ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_pmおやつ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_pmおやつ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_pmおやつ._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn食事_pmおやつ._My文字列 = "pmおやつ"
        Me.btn食事_pmおやつ._My文字列フォント = Nothing
        Me.btn食事_pmおやつ._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn食事_pmおやつ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_pmおやつ._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_pmおやつ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_pmおやつ._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_pmおやつ._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_pmおやつ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_pmおやつ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_pmおやつ._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_pmおやつ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_pmおやつ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn食事_pmおやつ._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_pmおやつ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn食事_pmおやつ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn食事_pmおやつ.Location = New System.Drawing.Point(368, 15)
        Me.btn食事_pmおやつ.Name = "btn食事_pmおやつ"
        Me.btn食事_pmおやつ.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_pmおやつ.TabIndex = 599
        Me.btn食事_pmおやつ.Tag = "居宅ボタン"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox4.Location = New System.Drawing.Point(496, 17)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(168, 16)
        Me.CheckBox4.TabIndex = 598
        Me.CheckBox4.Text = "未入力のみ表示（中止を除く）"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'btn食事_昼食
        '
        Me.btn食事_昼食._MyIs選択状態 = False
        Me.btn食事_昼食._Myツールチップ = ""
        Me.btn食事_昼食._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_昼食._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_昼食._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_昼食._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_昼食._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn食事_昼食._My文字列 = "昼食"
        Me.btn食事_昼食._My文字列フォント = Nothing
        Me.btn食事_昼食._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn食事_昼食._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_昼食._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_昼食._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_昼食._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_昼食._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_昼食._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_昼食._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_昼食._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_昼食._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_昼食._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn食事_昼食._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_昼食._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn食事_昼食.Location = New System.Drawing.Point(306, 15)
        Me.btn食事_昼食.Name = "btn食事_昼食"
        Me.btn食事_昼食.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_昼食.TabIndex = 597
        Me.btn食事_昼食.Tag = "居宅ボタン"
        '
        'btn食事_amおやつ
        '
        Me.btn食事_amおやつ._MyIs選択状態 = False
        Me.btn食事_amおやつ._Myツールチップ = ""
        Me.btn食事_amおやつ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_amおやつ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_amおやつ._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_amおやつ._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_amおやつ._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn食事_amおやつ._My文字列 = "amおやつ"
        Me.btn食事_amおやつ._My文字列フォント = Nothing
        Me.btn食事_amおやつ._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn食事_amおやつ._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_amおやつ._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_amおやつ._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_amおやつ._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_amおやつ._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_amおやつ._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_amおやつ._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_amおやつ._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_amおやつ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_amおやつ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn食事_amおやつ._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_amおやつ._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn食事_amおやつ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn食事_amおやつ.Location = New System.Drawing.Point(244, 15)
        Me.btn食事_amおやつ.Name = "btn食事_amおやつ"
        Me.btn食事_amおやつ.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_amおやつ.TabIndex = 596
        Me.btn食事_amおやつ.Tag = "居宅ボタン"
        '
        'btn食事_朝食
        '
        Me.btn食事_朝食._MyIs選択状態 = True
        Me.btn食事_朝食._Myツールチップ = ""
        Me.btn食事_朝食._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_朝食._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_朝食._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn食事_朝食._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn食事_朝食._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn食事_朝食._My文字列 = "朝食"
        Me.btn食事_朝食._My文字列フォント = Nothing
        Me.btn食事_朝食._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn食事_朝食._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_朝食._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_朝食._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn食事_朝食._My無効_表面色 = System.Drawing.Color.White
        Me.btn食事_朝食._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn食事_朝食._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_朝食._My通常_文字色 = System.Drawing.Color.Black
        Me.btn食事_朝食._My通常_表面色 = System.Drawing.Color.White
        Me.btn食事_朝食._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn食事_朝食._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn食事_朝食._My選択中_文字色 = System.Drawing.Color.White
        Me.btn食事_朝食._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn食事_朝食.Location = New System.Drawing.Point(182, 15)
        Me.btn食事_朝食.Name = "btn食事_朝食"
        Me.btn食事_朝食.Size = New System.Drawing.Size(59, 18)
        Me.btn食事_朝食.TabIndex = 595
        Me.btn食事_朝食.Tag = "居宅ボタン"
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(0L)
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.Location = New System.Drawing.Point(52, 15)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.date対象年月日.TabIndex = 581
        Me.date対象年月日.Tag = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(10, 19)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 12)
        Me.Label35.TabIndex = 580
        Me.Label35.Text = "対象日"
        '
        'cmb建物区分
        '
        Me.cmb建物区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb建物区分.FormattingEnabled = True
        Me.cmb建物区分.Location = New System.Drawing.Point(843, 14)
        Me.cmb建物区分.Name = "cmb建物区分"
        Me.cmb建物区分.Size = New System.Drawing.Size(96, 20)
        Me.cmb建物区分.TabIndex = 579
        Me.cmb建物区分.Tag = "担当者指定"
        '
        'btn完食一括設定
        '
        Me.btn完食一括設定.Location = New System.Drawing.Point(0, 0)
        Me.btn完食一括設定.Name = "btn完食一括設定"
        Me.btn完食一括設定.Size = New System.Drawing.Size(143, 22)
        Me.btn完食一括設定.TabIndex = 636
        Me.btn完食一括設定.Tag = ""
        Me.btn完食一括設定.Text = "完食一括設定"
        Me.btn完食一括設定.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btn完食一括設定)
        Me.Panel1.Location = New System.Drawing.Point(822, 95)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(145, 25)
        Me.Panel1.TabIndex = 637
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.予定管理
        Me.My日付表示パネル1._My日付 = New Date(2010, 2, 11, 11, 7, 1, 544)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 650
        '
        'btn利用者別設定
        '
        Me.btn利用者別設定._MyIs選択状態 = False
        Me.btn利用者別設定._Myツールチップ = ""
        Me.btn利用者別設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn利用者別設定._My文字列 = "利用者別設定"
        Me.btn利用者別設定._My文字列フォント = Nothing
        Me.btn利用者別設定._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn利用者別設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn利用者別設定._My無効_表面色 = System.Drawing.Color.White
        Me.btn利用者別設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者別設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者別設定.Location = New System.Drawing.Point(225, 105)
        Me.btn利用者別設定.Name = "btn利用者別設定"
        Me.btn利用者別設定.Size = New System.Drawing.Size(180, 22)
        Me.btn利用者別設定.TabIndex = 635
        '
        'btn一覧設定
        '
        Me.btn一覧設定._MyIs選択状態 = True
        Me.btn一覧設定._Myツールチップ = ""
        Me.btn一覧設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn一覧設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn一覧設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn一覧設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn一覧設定._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn一覧設定._My文字列 = "一覧設定"
        Me.btn一覧設定._My文字列フォント = Nothing
        Me.btn一覧設定._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn一覧設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn一覧設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn一覧設定._My無効_表面色 = System.Drawing.Color.White
        Me.btn一覧設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn一覧設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn一覧設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn一覧設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn一覧設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn一覧設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn一覧設定.Location = New System.Drawing.Point(39, 105)
        Me.btn一覧設定.Name = "btn一覧設定"
        Me.btn一覧設定.Size = New System.Drawing.Size(180, 22)
        Me.btn一覧設定.TabIndex = 528
        '
        'My一覧SelectListコントロール付き1
        '
        Me.My一覧SelectListコントロール付き1._Button_X = 0
        Me.My一覧SelectListコントロール付き1.Location = New System.Drawing.Point(27, 204)
        Me.My一覧SelectListコントロール付き1.Name = "My一覧SelectListコントロール付き1"
        Me.My一覧SelectListコントロール付き1.Size = New System.Drawing.Size(949, 374)
        Me.My一覧SelectListコントロール付き1.TabIndex = 620
        '
        'fV4_日常生活_食事摂取_一覧設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn利用者別設定)
        Me.Controls.Add(Me.grp検索条件)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn一覧設定)
        Me.Controls.Add(Me.zBase一括設定)
        Me.Controls.Add(Me.zBase見出し)
        Me.Controls.Add(Me.zBase合計)
        Me.Controls.Add(Me.My一覧SelectListコントロール付き1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常生活_食事摂取_一覧設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        Me.zBase合計.ResumeLayout(False)
        Me.zBase合計.PerformLayout()
        Me.zBase見出し.ResumeLayout(False)
        Me.zBase見出し.PerformLayout()
        Me.zBase一括設定.ResumeLayout(False)
        Me.zBase一括設定.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp検索条件.ResumeLayout(False)
        Me.grp検索条件.PerformLayout()
        Me.zBaseスケジュール区分.ResumeLayout(False)
        Me.zBaseスケジュール区分.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl主食 As System.Windows.Forms.Label
    Friend WithEvents lbl副食 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名_月日 As System.Windows.Forms.Label
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents zBase見出し As System.Windows.Forms.Panel
    Friend WithEvents zBase一括設定 As System.Windows.Forms.Panel
    Friend WithEvents btn一覧設定 As TelmeVik.MyButton
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents lbl目安 As System.Windows.Forms.Label
    Friend WithEvents lblお茶等 As System.Windows.Forms.Label
    Friend WithEvents lbl汁物 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents grp検索条件 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb建物区分 As System.Windows.Forms.ComboBox
    Friend WithEvents btn食事_昼食 As TelmeVik.MyButton
    Friend WithEvents btn食事_amおやつ As TelmeVik.MyButton
    Friend WithEvents btn食事_朝食 As TelmeVik.MyButton
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblお茶等_喫飲量 As System.Windows.Forms.Label
    Friend WithEvents lbl汁物_喫飲量 As System.Windows.Forms.Label
    Friend WithEvents lbl副食_喫食率 As System.Windows.Forms.Label
    Friend WithEvents lbl主食_喫食率 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents btn食事_夕食 As TelmeVik.MyButton
    Friend WithEvents btn食事_pmおやつ As TelmeVik.MyButton
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents My一覧SelectListコントロール付き1 As TelmeVik.My一覧SelectListコントロール付き
    Friend WithEvents btn利用者別設定 As TelmeVik.MyButton
    Friend WithEvents btn完食一括設定 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    Friend WithEvents zBaseスケジュール区分 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
