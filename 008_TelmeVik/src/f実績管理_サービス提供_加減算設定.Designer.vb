<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f実績管理_サービス提供_加減算設定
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
        Me.components = New System.ComponentModel.Container()
        Me.lbl開始時間 = New System.Windows.Forms.Label()
        Me.lbl介護保険サービス名称 = New System.Windows.Forms.Label()
        Me.lbl利用者名_月日 = New System.Windows.Forms.Label()
        Me.zBase合計 = New System.Windows.Forms.Panel()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.lbl画面別_対象XX件数 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn一括設定6 = New System.Windows.Forms.Button()
        Me.btn一括設定5 = New System.Windows.Forms.Button()
        Me.btn一括設定4 = New System.Windows.Forms.Button()
        Me.btn一括設定3 = New System.Windows.Forms.Button()
        Me.btn一括設定2 = New System.Windows.Forms.Button()
        Me.btn一括設定1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmb加減算6 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算5 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算4 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算3 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算2 = New System.Windows.Forms.ComboBox()
        Me.cmb加減算1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lbl年月_タイトル_年号 = New System.Windows.Forms.Label()
        Me.lbl年月_日 = New System.Windows.Forms.Label()
        Me.lbl年月_タイトル_日 = New System.Windows.Forms.Label()
        Me.lbl年月_タイトル_月 = New System.Windows.Forms.Label()
        Me.lbl年月_月 = New System.Windows.Forms.Label()
        Me.lbl年月_タイトル_年 = New System.Windows.Forms.Label()
        Me.lbl年月_曜日 = New System.Windows.Forms.Label()
        Me.lbl年月_年 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.zBase一括設定 = New System.Windows.Forms.Panel()
        Me.radio一括解除 = New System.Windows.Forms.RadioButton()
        Me.radio一括設定 = New System.Windows.Forms.RadioButton()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.lbl対象日 = New System.Windows.Forms.Label()
        Me.zBase表示パネル = New System.Windows.Forms.Panel()
        Me.lbl名 = New System.Windows.Forms.Label()
        Me.lbl姓 = New System.Windows.Forms.Label()
        Me.lbl名_かな = New System.Windows.Forms.Label()
        Me.lbl姓_かな = New System.Windows.Forms.Label()
        Me.MyBtn居宅 = New TelmeVik.MyButton()
        Me.MyBtn予防 = New TelmeVik.MyButton()
        Me.date対象年月日 = New TelmeVik.MyDate()
        Me.lbl基準年月 = New System.Windows.Forms.Label()
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblその他日付 = New System.Windows.Forms.Label()
        Me.zBase実績事象_項目無し = New System.Windows.Forms.Panel()
        Me.dateその他日付 = New TelmeVik.MyDate()
        Me.btn種類_99 = New TelmeVik.MyButton()
        Me.btn夜間訪問71 = New TelmeVik.MyButton()
        Me.btn療養管理31 = New TelmeVik.MyButton()
        Me.btn認知通所72 = New TelmeVik.MyButton()
        Me.btn福祉用具17 = New TelmeVik.MyButton()
        Me.btn通所リハ16 = New TelmeVik.MyButton()
        Me.btn通所介護15 = New TelmeVik.MyButton()
        Me.btn訪問リハ14 = New TelmeVik.MyButton()
        Me.btn訪問看護13 = New TelmeVik.MyButton()
        Me.btn訪問入浴12 = New TelmeVik.MyButton()
        Me.btn訪問介護11 = New TelmeVik.MyButton()
        Me.btn月別表示_利用者毎 = New TelmeVik.MyButton()
        Me.btn月別表示_日付毎 = New TelmeVik.MyButton()
        Me.btn日付別設定_全利用者 = New TelmeVik.MyButton()
        Me.btn利用者別設定_基準年月 = New TelmeVik.MyButton()
        Me.My一覧SelectList_日常業務_付帯1 = New TelmeVik.My一覧SelectList_日常業務_付帯()
        Me.btn種類_73 = New TelmeVik.MyButton()
        Me.zBase合計.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase一括設定.SuspendLayout()
        Me.zBase表示パネル.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl開始時間
        '
        Me.lbl開始時間.AutoSize = True
        Me.lbl開始時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl開始時間.Location = New System.Drawing.Point(93, 7)
        Me.lbl開始時間.Name = "lbl開始時間"
        Me.lbl開始時間.Size = New System.Drawing.Size(77, 12)
        Me.lbl開始時間.TabIndex = 385
        Me.lbl開始時間.Text = "開始終了時間"
        '
        'lbl介護保険サービス名称
        '
        Me.lbl介護保険サービス名称.AutoSize = True
        Me.lbl介護保険サービス名称.BackColor = System.Drawing.Color.Transparent
        Me.lbl介護保険サービス名称.Location = New System.Drawing.Point(169, 7)
        Me.lbl介護保険サービス名称.Name = "lbl介護保険サービス名称"
        Me.lbl介護保険サービス名称.Size = New System.Drawing.Size(114, 12)
        Me.lbl介護保険サービス名称.TabIndex = 384
        Me.lbl介護保険サービス名称.Text = "介護保険サービス名称"
        '
        'lbl利用者名_月日
        '
        Me.lbl利用者名_月日.AutoSize = True
        Me.lbl利用者名_月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl利用者名_月日.Location = New System.Drawing.Point(11, 7)
        Me.lbl利用者名_月日.Name = "lbl利用者名_月日"
        Me.lbl利用者名_月日.Size = New System.Drawing.Size(53, 12)
        Me.lbl利用者名_月日.TabIndex = 379
        Me.lbl利用者名_月日.Text = "利用者名"
        '
        'zBase合計
        '
        Me.zBase合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.zBase合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase合計.Controls.Add(Me.lbl表示件数)
        Me.zBase合計.Controls.Add(Me.lbl画面別_対象XX件数)
        Me.zBase合計.Controls.Add(Me.Label14)
        Me.zBase合計.Controls.Add(Me.Label11)
        Me.zBase合計.Controls.Add(Me.Label10)
        Me.zBase合計.Controls.Add(Me.Label6)
        Me.zBase合計.Controls.Add(Me.Label3)
        Me.zBase合計.Controls.Add(Me.Label1)
        Me.zBase合計.Location = New System.Drawing.Point(27, 545)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(949, 21)
        Me.zBase合計.TabIndex = 458
        '
        'lbl表示件数
        '
        Me.lbl表示件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl表示件数.Location = New System.Drawing.Point(3, 3)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 560
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        Me.lbl表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl画面別_対象XX件数
        '
        Me.lbl画面別_対象XX件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl画面別_対象XX件数.Location = New System.Drawing.Point(140, 3)
        Me.lbl画面別_対象XX件数.Name = "lbl画面別_対象XX件数"
        Me.lbl画面別_対象XX件数.Size = New System.Drawing.Size(130, 12)
        Me.lbl画面別_対象XX件数.TabIndex = 559
        Me.lbl画面別_対象XX件数.Text = "対象日件数：xxx 件"
        Me.lbl画面別_対象XX件数.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(859, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 12)
        Me.Label14.TabIndex = 510
        Me.Label14.Text = "計 999 件"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(753, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 12)
        Me.Label11.TabIndex = 509
        Me.Label11.Text = "計 999 件"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(647, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 12)
        Me.Label10.TabIndex = 508
        Me.Label10.Text = "計 999 件"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(545, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 12)
        Me.Label6.TabIndex = 507
        Me.Label6.Text = "計 999 件"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(441, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 12)
        Me.Label3.TabIndex = 506
        Me.Label3.Text = "計 999 件"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(338, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 12)
        Me.Label1.TabIndex = 505
        Me.Label1.Text = "計 999 件"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn一括設定6
        '
        Me.btn一括設定6.Location = New System.Drawing.Point(823, 0)
        Me.btn一括設定6.Name = "btn一括設定6"
        Me.btn一括設定6.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定6.TabIndex = 504
        Me.btn一括設定6.Text = "一括設定"
        Me.btn一括設定6.UseVisualStyleBackColor = True
        '
        'btn一括設定5
        '
        Me.btn一括設定5.Location = New System.Drawing.Point(719, 0)
        Me.btn一括設定5.Name = "btn一括設定5"
        Me.btn一括設定5.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定5.TabIndex = 503
        Me.btn一括設定5.Text = "一括設定"
        Me.btn一括設定5.UseVisualStyleBackColor = True
        '
        'btn一括設定4
        '
        Me.btn一括設定4.Location = New System.Drawing.Point(615, 0)
        Me.btn一括設定4.Name = "btn一括設定4"
        Me.btn一括設定4.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定4.TabIndex = 502
        Me.btn一括設定4.Text = "一括設定"
        Me.btn一括設定4.UseVisualStyleBackColor = True
        '
        'btn一括設定3
        '
        Me.btn一括設定3.Location = New System.Drawing.Point(511, 0)
        Me.btn一括設定3.Name = "btn一括設定3"
        Me.btn一括設定3.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定3.TabIndex = 501
        Me.btn一括設定3.Text = "一括設定"
        Me.btn一括設定3.UseVisualStyleBackColor = True
        '
        'btn一括設定2
        '
        Me.btn一括設定2.Location = New System.Drawing.Point(407, 0)
        Me.btn一括設定2.Name = "btn一括設定2"
        Me.btn一括設定2.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定2.TabIndex = 500
        Me.btn一括設定2.Text = "一括設定"
        Me.btn一括設定2.UseVisualStyleBackColor = True
        '
        'btn一括設定1
        '
        Me.btn一括設定1.Location = New System.Drawing.Point(303, 0)
        Me.btn一括設定1.Name = "btn一括設定1"
        Me.btn一括設定1.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定1.TabIndex = 499
        Me.btn一括設定1.Text = "一括設定"
        Me.btn一括設定1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.cmb加減算6)
        Me.Panel2.Controls.Add(Me.cmb加減算5)
        Me.Panel2.Controls.Add(Me.cmb加減算4)
        Me.Panel2.Controls.Add(Me.lbl利用者名_月日)
        Me.Panel2.Controls.Add(Me.cmb加減算3)
        Me.Panel2.Controls.Add(Me.lbl介護保険サービス名称)
        Me.Panel2.Controls.Add(Me.lbl開始時間)
        Me.Panel2.Controls.Add(Me.cmb加減算2)
        Me.Panel2.Controls.Add(Me.cmb加減算1)
        Me.Panel2.Location = New System.Drawing.Point(26, 138)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 26)
        Me.Panel2.TabIndex = 459
        '
        'cmb加減算6
        '
        Me.cmb加減算6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算6.FormattingEnabled = True
        Me.cmb加減算6.Location = New System.Drawing.Point(824, 2)
        Me.cmb加減算6.Name = "cmb加減算6"
        Me.cmb加減算6.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算6.TabIndex = 392
        Me.cmb加減算6.Tag = "担当者指定"
        '
        'cmb加減算5
        '
        Me.cmb加減算5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算5.FormattingEnabled = True
        Me.cmb加減算5.Location = New System.Drawing.Point(720, 2)
        Me.cmb加減算5.Name = "cmb加減算5"
        Me.cmb加減算5.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算5.TabIndex = 391
        Me.cmb加減算5.Tag = "担当者指定"
        '
        'cmb加減算4
        '
        Me.cmb加減算4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算4.FormattingEnabled = True
        Me.cmb加減算4.Location = New System.Drawing.Point(616, 2)
        Me.cmb加減算4.Name = "cmb加減算4"
        Me.cmb加減算4.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算4.TabIndex = 390
        Me.cmb加減算4.Tag = "担当者指定"
        '
        'cmb加減算3
        '
        Me.cmb加減算3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算3.FormattingEnabled = True
        Me.cmb加減算3.Location = New System.Drawing.Point(512, 2)
        Me.cmb加減算3.Name = "cmb加減算3"
        Me.cmb加減算3.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算3.TabIndex = 389
        Me.cmb加減算3.Tag = "担当者指定"
        '
        'cmb加減算2
        '
        Me.cmb加減算2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算2.FormattingEnabled = True
        Me.cmb加減算2.Location = New System.Drawing.Point(408, 2)
        Me.cmb加減算2.Name = "cmb加減算2"
        Me.cmb加減算2.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算2.TabIndex = 388
        Me.cmb加減算2.Tag = "担当者指定"
        '
        'cmb加減算1
        '
        Me.cmb加減算1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb加減算1.FormattingEnabled = True
        Me.cmb加減算1.Location = New System.Drawing.Point(304, 2)
        Me.cmb加減算1.Name = "cmb加減算1"
        Me.cmb加減算1.Size = New System.Drawing.Size(102, 20)
        Me.cmb加減算1.TabIndex = 387
        Me.cmb加減算1.Tag = "担当者指定"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox4.Image = My.Resources.Resources.ネームプレート_5_実績
        Me.PictureBox4.Location = New System.Drawing.Point(25, 46)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(710, 54)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 462
        Me.PictureBox4.TabStop = False
        '
        'lbl年月_タイトル_年号
        '
        Me.lbl年月_タイトル_年号.AutoSize = True
        Me.lbl年月_タイトル_年号.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_タイトル_年号.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_タイトル_年号.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_タイトル_年号.Location = New System.Drawing.Point(8, 16)
        Me.lbl年月_タイトル_年号.Name = "lbl年月_タイトル_年号"
        Me.lbl年月_タイトル_年号.Size = New System.Drawing.Size(41, 15)
        Me.lbl年月_タイトル_年号.TabIndex = 472
        Me.lbl年月_タイトル_年号.Text = "平成"
        '
        'lbl年月_日
        '
        Me.lbl年月_日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_日.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_日.Location = New System.Drawing.Point(137, 11)
        Me.lbl年月_日.Name = "lbl年月_日"
        Me.lbl年月_日.Size = New System.Drawing.Size(34, 21)
        Me.lbl年月_日.TabIndex = 471
        Me.lbl年月_日.Text = "24"
        Me.lbl年月_日.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl年月_タイトル_日
        '
        Me.lbl年月_タイトル_日.AutoSize = True
        Me.lbl年月_タイトル_日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_タイトル_日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_タイトル_日.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_タイトル_日.Location = New System.Drawing.Point(165, 17)
        Me.lbl年月_タイトル_日.Name = "lbl年月_タイトル_日"
        Me.lbl年月_タイトル_日.Size = New System.Drawing.Size(24, 15)
        Me.lbl年月_タイトル_日.TabIndex = 470
        Me.lbl年月_タイトル_日.Text = "日"
        '
        'lbl年月_タイトル_月
        '
        Me.lbl年月_タイトル_月.AutoSize = True
        Me.lbl年月_タイトル_月.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_タイトル_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_タイトル_月.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_タイトル_月.Location = New System.Drawing.Point(118, 17)
        Me.lbl年月_タイトル_月.Name = "lbl年月_タイトル_月"
        Me.lbl年月_タイトル_月.Size = New System.Drawing.Size(24, 15)
        Me.lbl年月_タイトル_月.TabIndex = 469
        Me.lbl年月_タイトル_月.Text = "月"
        '
        'lbl年月_月
        '
        Me.lbl年月_月.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_月.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_月.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_月.Location = New System.Drawing.Point(90, 11)
        Me.lbl年月_月.Name = "lbl年月_月"
        Me.lbl年月_月.Size = New System.Drawing.Size(34, 21)
        Me.lbl年月_月.TabIndex = 468
        Me.lbl年月_月.Text = "11"
        Me.lbl年月_月.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl年月_タイトル_年
        '
        Me.lbl年月_タイトル_年.AutoSize = True
        Me.lbl年月_タイトル_年.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_タイトル_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_タイトル_年.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_タイトル_年.Location = New System.Drawing.Point(71, 17)
        Me.lbl年月_タイトル_年.Name = "lbl年月_タイトル_年"
        Me.lbl年月_タイトル_年.Size = New System.Drawing.Size(24, 15)
        Me.lbl年月_タイトル_年.TabIndex = 467
        Me.lbl年月_タイトル_年.Text = "年"
        '
        'lbl年月_曜日
        '
        Me.lbl年月_曜日.AutoSize = True
        Me.lbl年月_曜日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_曜日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_曜日.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月_曜日.Location = New System.Drawing.Point(183, 19)
        Me.lbl年月_曜日.Name = "lbl年月_曜日"
        Me.lbl年月_曜日.Size = New System.Drawing.Size(52, 13)
        Me.lbl年月_曜日.TabIndex = 466
        Me.lbl年月_曜日.Text = "土曜日"
        '
        'lbl年月_年
        '
        Me.lbl年月_年.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl年月_年.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月_年.ForeColor = System.Drawing.Color.Gray
        Me.lbl年月_年.Location = New System.Drawing.Point(41, 11)
        Me.lbl年月_年.Name = "lbl年月_年"
        Me.lbl年月_年.Size = New System.Drawing.Size(34, 21)
        Me.lbl年月_年.TabIndex = 465
        Me.lbl年月_年.Text = "19"
        Me.lbl年月_年.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.PictureBox7.Image = My.Resources.Resources.名前欄_6実績長2
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(391, 38)
        Me.PictureBox7.TabIndex = 463
        Me.PictureBox7.TabStop = False
        '
        'zBase一括設定
        '
        Me.zBase一括設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase一括設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase一括設定.Controls.Add(Me.btn一括設定1)
        Me.zBase一括設定.Controls.Add(Me.radio一括解除)
        Me.zBase一括設定.Controls.Add(Me.radio一括設定)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定2)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定3)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定4)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定5)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定6)
        Me.zBase一括設定.Location = New System.Drawing.Point(27, 522)
        Me.zBase一括設定.Name = "zBase一括設定"
        Me.zBase一括設定.Size = New System.Drawing.Size(949, 23)
        Me.zBase一括設定.TabIndex = 505
        '
        'radio一括解除
        '
        Me.radio一括解除.AutoSize = True
        Me.radio一括解除.Location = New System.Drawing.Point(229, 3)
        Me.radio一括解除.Name = "radio一括解除"
        Me.radio一括解除.Size = New System.Drawing.Size(71, 16)
        Me.radio一括解除.TabIndex = 545
        Me.radio一括解除.Text = "一括解除"
        Me.radio一括解除.UseVisualStyleBackColor = True
        '
        'radio一括設定
        '
        Me.radio一括設定.AutoSize = True
        Me.radio一括設定.Checked = True
        Me.radio一括設定.Location = New System.Drawing.Point(152, 3)
        Me.radio一括設定.Name = "radio一括設定"
        Me.radio一括設定.Size = New System.Drawing.Size(71, 16)
        Me.radio一括設定.TabIndex = 544
        Me.radio一括設定.TabStop = True
        Me.radio一括設定.Text = "一括設定"
        Me.radio一括設定.UseVisualStyleBackColor = True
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
        'lbl対象日
        '
        Me.lbl対象日.AutoSize = True
        Me.lbl対象日.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl対象日.Location = New System.Drawing.Point(399, 22)
        Me.lbl対象日.Name = "lbl対象日"
        Me.lbl対象日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象日.TabIndex = 473
        Me.lbl対象日.Text = "対象日"
        '
        'zBase表示パネル
        '
        Me.zBase表示パネル.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.zBase表示パネル.Controls.Add(Me.lbl名)
        Me.zBase表示パネル.Controls.Add(Me.lbl姓)
        Me.zBase表示パネル.Controls.Add(Me.lbl名_かな)
        Me.zBase表示パネル.Controls.Add(Me.lbl姓_かな)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_年)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_曜日)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_年)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_月)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_月)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_日)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_日)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_年号)
        Me.zBase表示パネル.Controls.Add(Me.MyBtn居宅)
        Me.zBase表示パネル.Controls.Add(Me.lbl対象日)
        Me.zBase表示パネル.Controls.Add(Me.MyBtn予防)
        Me.zBase表示パネル.Controls.Add(Me.date対象年月日)
        Me.zBase表示パネル.Controls.Add(Me.PictureBox7)
        Me.zBase表示パネル.Location = New System.Drawing.Point(30, 53)
        Me.zBase表示パネル.Name = "zBase表示パネル"
        Me.zBase表示パネル.Size = New System.Drawing.Size(690, 35)
        Me.zBase表示パネル.TabIndex = 554
        '
        'lbl名
        '
        Me.lbl名.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名.Location = New System.Drawing.Point(119, 18)
        Me.lbl名.Name = "lbl名"
        Me.lbl名.Size = New System.Drawing.Size(84, 18)
        Me.lbl名.TabIndex = 579
        Me.lbl名.Tag = ""
        '
        'lbl姓
        '
        Me.lbl姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl姓.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓.Location = New System.Drawing.Point(36, 18)
        Me.lbl姓.Name = "lbl姓"
        Me.lbl姓.Size = New System.Drawing.Size(82, 18)
        Me.lbl姓.TabIndex = 578
        Me.lbl姓.Tag = ""
        '
        'lbl名_かな
        '
        Me.lbl名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl名_かな.Location = New System.Drawing.Point(119, 7)
        Me.lbl名_かな.Name = "lbl名_かな"
        Me.lbl名_かな.Size = New System.Drawing.Size(80, 12)
        Me.lbl名_かな.TabIndex = 577
        Me.lbl名_かな.Tag = ""
        '
        'lbl姓_かな
        '
        Me.lbl姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl姓_かな.Location = New System.Drawing.Point(37, 7)
        Me.lbl姓_かな.Name = "lbl姓_かな"
        Me.lbl姓_かな.Size = New System.Drawing.Size(78, 12)
        Me.lbl姓_かな.TabIndex = 576
        Me.lbl姓_かな.Tag = ""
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
        Me.MyBtn居宅.Location = New System.Drawing.Point(568, 17)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn居宅.TabIndex = 363
        Me.MyBtn居宅.Tag = "居宅ボタン"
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
        Me.MyBtn予防.Location = New System.Drawing.Point(629, 17)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn予防.TabIndex = 364
        Me.MyBtn予防.Tag = "予防ボタン"
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(CType(0, Long))
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date対象年月日.Location = New System.Drawing.Point(441, 17)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.date対象年月日.TabIndex = 474
        Me.date対象年月日.Tag = ""
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl基準年月.Location = New System.Drawing.Point(428, 73)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(53, 12)
        Me.lbl基準年月.TabIndex = 520
        Me.lbl基準年月.Text = "基準年月"
        '
        'cmb基準年月
        '
        Me.cmb基準年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb基準年月.DropDownHeight = 92
        Me.cmb基準年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb基準年月.DropDownWidth = 110
        Me.cmb基準年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb基準年月.FormattingEnabled = True
        Me.cmb基準年月.IntegralHeight = False
        Me.cmb基準年月.Location = New System.Drawing.Point(484, 68)
        Me.cmb基準年月.Name = "cmb基準年月"
        Me.cmb基準年月.Size = New System.Drawing.Size(94, 20)
        Me.cmb基準年月.TabIndex = 519
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_5_実績
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 556
        Me.PictureBox1.TabStop = False
        '
        'lblその他日付
        '
        Me.lblその他日付.AutoSize = True
        Me.lblその他日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lblその他日付.Location = New System.Drawing.Point(427, 10)
        Me.lblその他日付.Name = "lblその他日付"
        Me.lblその他日付.Size = New System.Drawing.Size(41, 12)
        Me.lblその他日付.TabIndex = 582
        Me.lblその他日付.Text = "退院日"
        '
        'zBase実績事象_項目無し
        '
        Me.zBase実績事象_項目無し.BackColor = System.Drawing.Color.Silver
        Me.zBase実績事象_項目無し.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase実績事象_項目無し.Location = New System.Drawing.Point(27, 566)
        Me.zBase実績事象_項目無し.Name = "zBase実績事象_項目無し"
        Me.zBase実績事象_項目無し.Size = New System.Drawing.Size(949, 78)
        Me.zBase実績事象_項目無し.TabIndex = 621
        '
        'dateその他日付
        '
        Me.dateその他日付._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.dateその他日付._MyIsボタン表示 = True
        Me.dateその他日付._My日付 = New Date(CType(0, Long))
        Me.dateその他日付.BackColor = System.Drawing.Color.White
        Me.dateその他日付.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dateその他日付.Location = New System.Drawing.Point(472, 6)
        Me.dateその他日付.Name = "dateその他日付"
        Me.dateその他日付.Size = New System.Drawing.Size(125, 19)
        Me.dateその他日付.TabIndex = 581
        Me.dateその他日付.Tag = ""
        '
        'btn種類_99
        '
        Me.btn種類_99._MyIs選択状態 = False
        Me.btn種類_99._Myツールチップ = ""
        Me.btn種類_99._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_99._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_99._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn種類_99._My文字列 = "保険外"
        Me.btn種類_99._My文字列フォント = Nothing
        Me.btn種類_99._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn種類_99._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_99._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn種類_99._My無効_表面色 = System.Drawing.Color.White
        Me.btn種類_99._My通常_右下枠色 = System.Drawing.Color.Gray
        Me.btn種類_99._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.btn種類_99._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_99._My通常_表面色 = System.Drawing.Color.White
        Me.btn種類_99._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_99._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_99._My選択中_文字色 = System.Drawing.Color.White
        Me.btn種類_99._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_99.Location = New System.Drawing.Point(923, 113)
        Me.btn種類_99.Name = "btn種類_99"
        Me.btn種類_99.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_99.TabIndex = 559
        '
        'btn夜間訪問71
        '
        Me.btn夜間訪問71._MyIs選択状態 = False
        Me.btn夜間訪問71._Myツールチップ = ""
        Me.btn夜間訪問71._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn夜間訪問71._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn夜間訪問71._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn夜間訪問71._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn夜間訪問71._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn夜間訪問71.Location = New System.Drawing.Point(807, 113)
        Me.btn夜間訪問71.Name = "btn夜間訪問71"
        Me.btn夜間訪問71.Size = New System.Drawing.Size(56, 18)
        Me.btn夜間訪問71.TabIndex = 552
        '
        'btn療養管理31
        '
        Me.btn療養管理31._MyIs選択状態 = False
        Me.btn療養管理31._Myツールチップ = ""
        Me.btn療養管理31._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn療養管理31._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn療養管理31._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn療養管理31._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn療養管理31._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn療養管理31.Location = New System.Drawing.Point(923, 93)
        Me.btn療養管理31.Name = "btn療養管理31"
        Me.btn療養管理31.Size = New System.Drawing.Size(56, 18)
        Me.btn療養管理31.TabIndex = 551
        '
        'btn認知通所72
        '
        Me.btn認知通所72._MyIs選択状態 = False
        Me.btn認知通所72._Myツールチップ = ""
        Me.btn認知通所72._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn認知通所72._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn認知通所72._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn認知通所72._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn認知通所72.Location = New System.Drawing.Point(749, 113)
        Me.btn認知通所72.Name = "btn認知通所72"
        Me.btn認知通所72.Size = New System.Drawing.Size(56, 18)
        Me.btn認知通所72.TabIndex = 550
        '
        'btn福祉用具17
        '
        Me.btn福祉用具17._MyIs選択状態 = False
        Me.btn福祉用具17._Myツールチップ = ""
        Me.btn福祉用具17._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn福祉用具17._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn福祉用具17._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn福祉用具17._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn福祉用具17._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn福祉用具17.Location = New System.Drawing.Point(865, 93)
        Me.btn福祉用具17.Name = "btn福祉用具17"
        Me.btn福祉用具17.Size = New System.Drawing.Size(56, 18)
        Me.btn福祉用具17.TabIndex = 549
        '
        'btn通所リハ16
        '
        Me.btn通所リハ16._MyIs選択状態 = False
        Me.btn通所リハ16._Myツールチップ = ""
        Me.btn通所リハ16._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所リハ16._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所リハ16._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所リハ16._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn通所リハ16.Location = New System.Drawing.Point(807, 93)
        Me.btn通所リハ16.Name = "btn通所リハ16"
        Me.btn通所リハ16.Size = New System.Drawing.Size(56, 18)
        Me.btn通所リハ16.TabIndex = 548
        '
        'btn通所介護15
        '
        Me.btn通所介護15._MyIs選択状態 = False
        Me.btn通所介護15._Myツールチップ = ""
        Me.btn通所介護15._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn通所介護15._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn通所介護15._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn通所介護15._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn通所介護15.Location = New System.Drawing.Point(749, 93)
        Me.btn通所介護15.Name = "btn通所介護15"
        Me.btn通所介護15.Size = New System.Drawing.Size(56, 18)
        Me.btn通所介護15.TabIndex = 547
        '
        'btn訪問リハ14
        '
        Me.btn訪問リハ14._MyIs選択状態 = False
        Me.btn訪問リハ14._Myツールチップ = ""
        Me.btn訪問リハ14._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問リハ14._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問リハ14._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問リハ14._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問リハ14._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn訪問リハ14.Location = New System.Drawing.Point(923, 73)
        Me.btn訪問リハ14.Name = "btn訪問リハ14"
        Me.btn訪問リハ14.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問リハ14.TabIndex = 546
        '
        'btn訪問看護13
        '
        Me.btn訪問看護13._MyIs選択状態 = False
        Me.btn訪問看護13._Myツールチップ = ""
        Me.btn訪問看護13._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問看護13._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問看護13._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問看護13._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問看護13._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn訪問看護13.Location = New System.Drawing.Point(865, 73)
        Me.btn訪問看護13.Name = "btn訪問看護13"
        Me.btn訪問看護13.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問看護13.TabIndex = 545
        '
        'btn訪問入浴12
        '
        Me.btn訪問入浴12._MyIs選択状態 = False
        Me.btn訪問入浴12._Myツールチップ = ""
        Me.btn訪問入浴12._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問入浴12._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問入浴12._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問入浴12._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問入浴12._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn訪問入浴12.Location = New System.Drawing.Point(807, 73)
        Me.btn訪問入浴12.Name = "btn訪問入浴12"
        Me.btn訪問入浴12.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問入浴12.TabIndex = 544
        '
        'btn訪問介護11
        '
        Me.btn訪問介護11._MyIs選択状態 = False
        Me.btn訪問介護11._Myツールチップ = ""
        Me.btn訪問介護11._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn訪問介護11._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn訪問介護11._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn訪問介護11._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn訪問介護11._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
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
        Me.btn訪問介護11.Location = New System.Drawing.Point(749, 73)
        Me.btn訪問介護11.Name = "btn訪問介護11"
        Me.btn訪問介護11.Size = New System.Drawing.Size(56, 18)
        Me.btn訪問介護11.TabIndex = 543
        '
        'btn月別表示_利用者毎
        '
        Me.btn月別表示_利用者毎._MyIs選択状態 = False
        Me.btn月別表示_利用者毎._Myツールチップ = ""
        Me.btn月別表示_利用者毎._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn月別表示_利用者毎._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_利用者毎._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_利用者毎._Myフォーカス_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_利用者毎._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn月別表示_利用者毎._My文字列 = "月別表示（利用者毎）"
        Me.btn月別表示_利用者毎._My文字列フォント = Nothing
        Me.btn月別表示_利用者毎._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn月別表示_利用者毎._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_利用者毎._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn月別表示_利用者毎._My無効_表面色 = System.Drawing.Color.White
        Me.btn月別表示_利用者毎._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_利用者毎._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My通常_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_利用者毎._My通常_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_利用者毎._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_利用者毎._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_利用者毎._My選択中_文字色 = System.Drawing.Color.White
        Me.btn月別表示_利用者毎._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn月別表示_利用者毎.Location = New System.Drawing.Point(589, 109)
        Me.btn月別表示_利用者毎.Name = "btn月別表示_利用者毎"
        Me.btn月別表示_利用者毎.Size = New System.Drawing.Size(144, 22)
        Me.btn月別表示_利用者毎.TabIndex = 530
        '
        'btn月別表示_日付毎
        '
        Me.btn月別表示_日付毎._MyIs選択状態 = False
        Me.btn月別表示_日付毎._Myツールチップ = ""
        Me.btn月別表示_日付毎._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn月別表示_日付毎._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_日付毎._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_日付毎._Myフォーカス_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_日付毎._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn月別表示_日付毎._My文字列 = "月別表示（日付毎）"
        Me.btn月別表示_日付毎._My文字列フォント = Nothing
        Me.btn月別表示_日付毎._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn月別表示_日付毎._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_日付毎._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn月別表示_日付毎._My無効_表面色 = System.Drawing.Color.White
        Me.btn月別表示_日付毎._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn月別表示_日付毎._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My通常_文字色 = System.Drawing.Color.Black
        Me.btn月別表示_日付毎._My通常_表面色 = System.Drawing.Color.AliceBlue
        Me.btn月別表示_日付毎._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn月別表示_日付毎._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn月別表示_日付毎._My選択中_文字色 = System.Drawing.Color.White
        Me.btn月別表示_日付毎._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn月別表示_日付毎.Location = New System.Drawing.Point(439, 109)
        Me.btn月別表示_日付毎.Name = "btn月別表示_日付毎"
        Me.btn月別表示_日付毎.Size = New System.Drawing.Size(144, 22)
        Me.btn月別表示_日付毎.TabIndex = 529
        '
        'btn日付別設定_全利用者
        '
        Me.btn日付別設定_全利用者._MyIs選択状態 = True
        Me.btn日付別設定_全利用者._Myツールチップ = ""
        Me.btn日付別設定_全利用者._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn日付別設定_全利用者._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn日付別設定_全利用者._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn日付別設定_全利用者._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日付別設定_全利用者._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn日付別設定_全利用者._My文字列 = "日付別設定（全利用者）"
        Me.btn日付別設定_全利用者._My文字列フォント = Nothing
        Me.btn日付別設定_全利用者._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn日付別設定_全利用者._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日付別設定_全利用者._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定_全利用者._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn日付別設定_全利用者._My無効_表面色 = System.Drawing.Color.White
        Me.btn日付別設定_全利用者._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn日付別設定_全利用者._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定_全利用者._My通常_文字色 = System.Drawing.Color.Black
        Me.btn日付別設定_全利用者._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn日付別設定_全利用者._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn日付別設定_全利用者._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn日付別設定_全利用者._My選択中_文字色 = System.Drawing.Color.White
        Me.btn日付別設定_全利用者._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn日付別設定_全利用者.Location = New System.Drawing.Point(39, 109)
        Me.btn日付別設定_全利用者.Name = "btn日付別設定_全利用者"
        Me.btn日付別設定_全利用者.Size = New System.Drawing.Size(180, 22)
        Me.btn日付別設定_全利用者.TabIndex = 528
        '
        'btn利用者別設定_基準年月
        '
        Me.btn利用者別設定_基準年月._MyIs選択状態 = False
        Me.btn利用者別設定_基準年月._Myツールチップ = ""
        Me.btn利用者別設定_基準年月._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別設定_基準年月._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定_基準年月._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定_基準年月._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定_基準年月._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn利用者別設定_基準年月._My文字列 = "利用者別設定（基準年月）"
        Me.btn利用者別設定_基準年月._My文字列フォント = Nothing
        Me.btn利用者別設定_基準年月._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn利用者別設定_基準年月._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定_基準年月._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定_基準年月._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn利用者別設定_基準年月._My無効_表面色 = System.Drawing.Color.White
        Me.btn利用者別設定_基準年月._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定_基準年月._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定_基準年月._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定_基準年月._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定_基準年月._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定_基準年月._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定_基準年月._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者別設定_基準年月._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者別設定_基準年月.Location = New System.Drawing.Point(225, 109)
        Me.btn利用者別設定_基準年月.Name = "btn利用者別設定_基準年月"
        Me.btn利用者別設定_基準年月.Size = New System.Drawing.Size(180, 22)
        Me.btn利用者別設定_基準年月.TabIndex = 527
        '
        'My一覧SelectList_日常業務_付帯1
        '
        Me.My一覧SelectList_日常業務_付帯1._Button_X = 0
        Me.My一覧SelectList_日常業務_付帯1.Location = New System.Drawing.Point(27, 165)
        Me.My一覧SelectList_日常業務_付帯1.Name = "My一覧SelectList_日常業務_付帯1"
        Me.My一覧SelectList_日常業務_付帯1.Size = New System.Drawing.Size(949, 357)
        Me.My一覧SelectList_日常業務_付帯1.TabIndex = 553
        '
        'btn種類_73
        '
        Me.btn種類_73._MyIs選択状態 = False
        Me.btn種類_73._Myツールチップ = ""
        Me.btn種類_73._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_73._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_73._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn種類_73._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn種類_73._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn種類_73._My文字列 = "小規模多"
        Me.btn種類_73._My文字列フォント = Nothing
        Me.btn種類_73._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn種類_73._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn種類_73._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_73._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn種類_73._My無効_表面色 = System.Drawing.Color.White
        Me.btn種類_73._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.btn種類_73._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.btn種類_73._My通常_文字色 = System.Drawing.Color.Black
        Me.btn種類_73._My通常_表面色 = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.btn種類_73._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn種類_73._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn種類_73._My選択中_文字色 = System.Drawing.Color.White
        Me.btn種類_73._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn種類_73.Location = New System.Drawing.Point(865, 113)
        Me.btn種類_73.Name = "btn種類_73"
        Me.btn種類_73.Size = New System.Drawing.Size(56, 18)
        Me.btn種類_73.TabIndex = 622
        '
        'f実績管理_サービス提供_加減算設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn種類_73)
        Me.Controls.Add(Me.zBase実績事象_項目無し)
        Me.Controls.Add(Me.lblその他日付)
        Me.Controls.Add(Me.dateその他日付)
        Me.Controls.Add(Me.btn種類_99)
        Me.Controls.Add(Me.lbl基準年月)
        Me.Controls.Add(Me.cmb基準年月)
        Me.Controls.Add(Me.zBase表示パネル)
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
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn月別表示_利用者毎)
        Me.Controls.Add(Me.btn月別表示_日付毎)
        Me.Controls.Add(Me.btn日付別設定_全利用者)
        Me.Controls.Add(Me.btn利用者別設定_基準年月)
        Me.Controls.Add(Me.zBase一括設定)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.zBase合計)
        Me.Controls.Add(Me.My一覧SelectList_日常業務_付帯1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f実績管理_サービス提供_加減算設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        Me.zBase合計.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase一括設定.ResumeLayout(False)
        Me.zBase一括設定.PerformLayout()
        Me.zBase表示パネル.ResumeLayout(False)
        Me.zBase表示パネル.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBtn予防 As MyButton
    Friend WithEvents MyBtn居宅 As MyButton
    Friend WithEvents lbl開始時間 As System.Windows.Forms.Label
    Friend WithEvents lbl介護保険サービス名称 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名_月日 As System.Windows.Forms.Label
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl年月_タイトル_年号 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_月 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_月 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_タイトル_年 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_曜日 As System.Windows.Forms.Label
    Friend WithEvents lbl年月_年 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents cmb加減算1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb加減算6 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定6 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定5 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定4 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定3 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定2 As System.Windows.Forms.Button
    Friend WithEvents btn一括設定1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents zBase一括設定 As System.Windows.Forms.Panel
    Friend WithEvents btn月別表示_利用者毎 As TelmeVik.MyButton
    Friend WithEvents btn月別表示_日付毎 As TelmeVik.MyButton
    Friend WithEvents btn日付別設定_全利用者 As TelmeVik.MyButton
    Friend WithEvents btn利用者別設定_基準年月 As TelmeVik.MyButton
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
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents My一覧SelectList_日常業務_付帯1 As TelmeVik.My一覧SelectList_日常業務_付帯
    Friend WithEvents lbl対象日 As System.Windows.Forms.Label
    Friend WithEvents zBase表示パネル As System.Windows.Forms.Panel
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl名 As System.Windows.Forms.Label
    Friend WithEvents lbl姓 As System.Windows.Forms.Label
    Friend WithEvents lbl名_かな As System.Windows.Forms.Label
    Friend WithEvents lbl姓_かな As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents radio一括設定 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括解除 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl画面別_対象XX件数 As System.Windows.Forms.Label
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents btn種類_99 As TelmeVik.MyButton
    Friend WithEvents dateその他日付 As TelmeVik.MyDate
    Friend WithEvents lblその他日付 As System.Windows.Forms.Label
    Friend WithEvents zBase実績事象_項目無し As System.Windows.Forms.Panel
    Friend WithEvents btn種類_73 As TelmeVik.MyButton
End Class
