Partial Class f利用管理_居住利用_日単位_全利用者
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lbl開始時間 = New System.Windows.Forms.Label
        Me.lbl利用者名_月日 = New System.Windows.Forms.Label
        Me.zBase合計 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.lbl表示件数 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn一括設定6 = New System.Windows.Forms.Button
        Me.btn一括設定5 = New System.Windows.Forms.Button
        Me.btn一括設定4 = New System.Windows.Forms.Button
        Me.btn一括設定3 = New System.Windows.Forms.Button
        Me.btn一括設定2 = New System.Windows.Forms.Button
        Me.btn一括設定1 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmb介護保険サービス名称6 = New System.Windows.Forms.ComboBox
        Me.cmb介護保険サービス名称5 = New System.Windows.Forms.ComboBox
        Me.cmb介護保険サービス名称4 = New System.Windows.Forms.ComboBox
        Me.cmb介護保険サービス名称3 = New System.Windows.Forms.ComboBox
        Me.cmb介護保険サービス名称2 = New System.Windows.Forms.ComboBox
        Me.cmb介護保険サービス名称1 = New System.Windows.Forms.ComboBox
        Me.lblサービス種類数 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.lbl年月_タイトル_年号 = New System.Windows.Forms.Label
        Me.lbl年月_日 = New System.Windows.Forms.Label
        Me.lbl年月_タイトル_日 = New System.Windows.Forms.Label
        Me.lbl年月_タイトル_月 = New System.Windows.Forms.Label
        Me.lbl年月_月 = New System.Windows.Forms.Label
        Me.lbl年月_タイトル_年 = New System.Windows.Forms.Label
        Me.lbl年月_曜日 = New System.Windows.Forms.Label
        Me.lbl年月_年 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.zBase一括設定 = New System.Windows.Forms.Panel
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.radio一括解除 = New System.Windows.Forms.RadioButton
        Me.radio一括設定 = New System.Windows.Forms.RadioButton
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.lbl対象日 = New System.Windows.Forms.Label
        Me.zBase表示パネル = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl名 = New System.Windows.Forms.Label
        Me.lbl姓 = New System.Windows.Forms.Label
        Me.lbl名_かな = New System.Windows.Forms.Label
        Me.lbl姓_かな = New System.Windows.Forms.Label
        Me.date対象年月日 = New MyDate
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmb分類 = New System.Windows.Forms.ComboBox
        Me.lbl基準年月 = New System.Windows.Forms.Label
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb付帯サービス一覧 = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.MyButton6 = New TelmeVik.MyButton
        Me.MyButton5 = New TelmeVik.MyButton
        Me.MyButton4 = New TelmeVik.MyButton
        Me.MyButton3 = New TelmeVik.MyButton
        Me.MyButton2 = New TelmeVik.MyButton
        Me.MyButton1 = New TelmeVik.MyButton
        Me.btn種類_99 = New TelmeVik.MyButton
        Me.btn夜間訪問71 = New TelmeVik.MyButton
        Me.btn療養管理31 = New TelmeVik.MyButton
        Me.btn認知通所72 = New TelmeVik.MyButton
        Me.btn福祉用具17 = New TelmeVik.MyButton
        Me.btn通所リハ16 = New TelmeVik.MyButton
        Me.btn通所介護15 = New TelmeVik.MyButton
        Me.MyBtn居宅 = New TelmeVik.MyButton
        Me.MyBtn予防 = New TelmeVik.MyButton
        Me.btn訪問リハ14 = New TelmeVik.MyButton
        Me.btn訪問看護13 = New TelmeVik.MyButton
        Me.btn訪問入浴12 = New TelmeVik.MyButton
        Me.btn訪問介護11 = New TelmeVik.MyButton
        Me.btn月別表示_利用者毎 = New TelmeVik.MyButton
        Me.btn利用者別設定_基準年月 = New TelmeVik.MyButton
        Me.My一覧SelectList_日常業務_付帯1 = New TelmeVik.My一覧SelectList_日常業務_付帯
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.radio利用者名順 = New System.Windows.Forms.RadioButton
        Me.radio居室情報登録順 = New System.Windows.Forms.RadioButton
        Me.MyButton7 = New TelmeVik.MyButton
        Me.MyButton8 = New TelmeVik.MyButton
        Me.MyButton9 = New TelmeVik.MyButton
        Me.MyButton10 = New TelmeVik.MyButton
        Me.MyButton11 = New TelmeVik.MyButton
        Me.MyButton12 = New TelmeVik.MyButton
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
        Me.lbl開始時間.Location = New System.Drawing.Point(107, 7)
        Me.lbl開始時間.Name = "lbl開始時間"
        Me.lbl開始時間.Size = New System.Drawing.Size(53, 12)
        Me.lbl開始時間.TabIndex = 385
        Me.lbl開始時間.Text = "居室情報"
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
        Me.zBase合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.zBase合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase合計.Controls.Add(Me.Label1)
        Me.zBase合計.Controls.Add(Me.Label2)
        Me.zBase合計.Controls.Add(Me.Label41)
        Me.zBase合計.Controls.Add(Me.Label42)
        Me.zBase合計.Controls.Add(Me.Label38)
        Me.zBase合計.Controls.Add(Me.Label40)
        Me.zBase合計.Controls.Add(Me.lbl表示件数)
        Me.zBase合計.Controls.Add(Me.Label15)
        Me.zBase合計.Controls.Add(Me.Label16)
        Me.zBase合計.Controls.Add(Me.Label18)
        Me.zBase合計.Controls.Add(Me.Label21)
        Me.zBase合計.Controls.Add(Me.Label22)
        Me.zBase合計.Controls.Add(Me.Label11)
        Me.zBase合計.Controls.Add(Me.Label10)
        Me.zBase合計.Controls.Add(Me.Label6)
        Me.zBase合計.Controls.Add(Me.Label3)
        Me.zBase合計.Location = New System.Drawing.Point(27, 613)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(949, 35)
        Me.zBase合計.TabIndex = 458
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(187, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 12)
        Me.Label1.TabIndex = 566
        Me.Label1.Text = "\999,999,999"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(207, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 12)
        Me.Label2.TabIndex = 565
        Me.Label2.Text = "計 999 件"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(650, 17)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(75, 12)
        Me.Label41.TabIndex = 564
        Me.Label41.Text = "\999,999,999"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(670, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 12)
        Me.Label42.TabIndex = 563
        Me.Label42.Text = "計 999 件"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(560, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(75, 12)
        Me.Label38.TabIndex = 562
        Me.Label38.Text = "\999,999,999"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(580, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(55, 12)
        Me.Label40.TabIndex = 561
        Me.Label40.Text = "計 999 件"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl表示件数
        '
        Me.lbl表示件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.lbl表示件数.Location = New System.Drawing.Point(3, 3)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(93, 12)
        Me.lbl表示件数.TabIndex = 560
        Me.lbl表示件数.Text = "表示件数：xxx 件"
        Me.lbl表示件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(826, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 12)
        Me.Label15.TabIndex = 516
        Me.Label15.Text = "\999,999,999"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(755, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 12)
        Me.Label16.TabIndex = 515
        Me.Label16.Text = "\999,999,999"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(470, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 12)
        Me.Label18.TabIndex = 514
        Me.Label18.Text = "\999,999,999"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(380, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 12)
        Me.Label21.TabIndex = 513
        Me.Label21.Text = "\999,999,999"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(290, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 12)
        Me.Label22.TabIndex = 512
        Me.Label22.Text = "\999,999,999"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(775, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 12)
        Me.Label11.TabIndex = 509
        Me.Label11.Text = "計 999 件"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(490, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 12)
        Me.Label10.TabIndex = 508
        Me.Label10.Text = "計 999 件"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(400, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 12)
        Me.Label6.TabIndex = 507
        Me.Label6.Text = "計 999 件"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(310, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 12)
        Me.Label3.TabIndex = 506
        Me.Label3.Text = "計 999 件"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn一括設定6
        '
        Me.btn一括設定6.Location = New System.Drawing.Point(521, 4)
        Me.btn一括設定6.Name = "btn一括設定6"
        Me.btn一括設定6.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定6.TabIndex = 504
        Me.btn一括設定6.Text = "一括設定"
        Me.btn一括設定6.UseVisualStyleBackColor = True
        '
        'btn一括設定5
        '
        Me.btn一括設定5.Location = New System.Drawing.Point(521, 4)
        Me.btn一括設定5.Name = "btn一括設定5"
        Me.btn一括設定5.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定5.TabIndex = 503
        Me.btn一括設定5.Text = "一括設定"
        Me.btn一括設定5.UseVisualStyleBackColor = True
        '
        'btn一括設定4
        '
        Me.btn一括設定4.Location = New System.Drawing.Point(618, 0)
        Me.btn一括設定4.Name = "btn一括設定4"
        Me.btn一括設定4.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定4.TabIndex = 502
        Me.btn一括設定4.Text = "一括設定"
        Me.btn一括設定4.UseVisualStyleBackColor = True
        '
        'btn一括設定3
        '
        Me.btn一括設定3.Location = New System.Drawing.Point(618, 0)
        Me.btn一括設定3.Name = "btn一括設定3"
        Me.btn一括設定3.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定3.TabIndex = 501
        Me.btn一括設定3.Text = "一括設定"
        Me.btn一括設定3.UseVisualStyleBackColor = True
        '
        'btn一括設定2
        '
        Me.btn一括設定2.Location = New System.Drawing.Point(618, 5)
        Me.btn一括設定2.Name = "btn一括設定2"
        Me.btn一括設定2.Size = New System.Drawing.Size(102, 20)
        Me.btn一括設定2.TabIndex = 500
        Me.btn一括設定2.Text = "一括設定"
        Me.btn一括設定2.UseVisualStyleBackColor = True
        '
        'btn一括設定1
        '
        Me.btn一括設定1.Location = New System.Drawing.Point(614, 5)
        Me.btn一括設定1.Name = "btn一括設定1"
        Me.btn一括設定1.Size = New System.Drawing.Size(83, 20)
        Me.btn一括設定1.TabIndex = 499
        Me.btn一括設定1.Text = "一括設定"
        Me.btn一括設定1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.lbl利用者名_月日)
        Me.Panel2.Controls.Add(Me.lbl開始時間)
        Me.Panel2.Location = New System.Drawing.Point(26, 138)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 26)
        Me.Panel2.TabIndex = 459
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(734, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(17, 20)
        Me.Button2.TabIndex = 577
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(174, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(17, 20)
        Me.Button1.TabIndex = 576
        Me.Button1.Text = "<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(766, 7)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 12)
        Me.Label35.TabIndex = 578
        Me.Label35.Text = "【日／随時計】"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(465, 7)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(89, 12)
        Me.Label32.TabIndex = 575
        Me.Label32.Text = "[ 　不定１　 ]"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(645, 7)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 12)
        Me.Label33.TabIndex = 577
        Me.Label33.Text = "[あいうえおか]"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(555, 7)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 12)
        Me.Label34.TabIndex = 576
        Me.Label34.Text = "[　　食費　　]"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(195, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 12)
        Me.Label19.TabIndex = 570
        Me.Label19.Text = "[ 　固定１ 　]"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(375, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(89, 12)
        Me.Label29.TabIndex = 574
        Me.Label29.Text = "[ 建物管理費 ]"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(285, 7)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 12)
        Me.Label28.TabIndex = 573
        Me.Label28.Text = "[　 共益費 　]"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(842, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 12)
        Me.Label13.TabIndex = 566
        Me.Label13.Text = "【当月請求合計】"
        '
        'cmb介護保険サービス名称6
        '
        Me.cmb介護保険サービス名称6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称6.FormattingEnabled = True
        Me.cmb介護保険サービス名称6.Location = New System.Drawing.Point(726, 9)
        Me.cmb介護保険サービス名称6.Name = "cmb介護保険サービス名称6"
        Me.cmb介護保険サービス名称6.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称6.TabIndex = 392
        Me.cmb介護保険サービス名称6.Tag = "担当者指定"
        '
        'cmb介護保険サービス名称5
        '
        Me.cmb介護保険サービス名称5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称5.FormattingEnabled = True
        Me.cmb介護保険サービス名称5.Location = New System.Drawing.Point(703, 7)
        Me.cmb介護保険サービス名称5.Name = "cmb介護保険サービス名称5"
        Me.cmb介護保険サービス名称5.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称5.TabIndex = 391
        Me.cmb介護保険サービス名称5.Tag = "担当者指定"
        '
        'cmb介護保険サービス名称4
        '
        Me.cmb介護保険サービス名称4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称4.FormattingEnabled = True
        Me.cmb介護保険サービス名称4.Location = New System.Drawing.Point(657, 1)
        Me.cmb介護保険サービス名称4.Name = "cmb介護保険サービス名称4"
        Me.cmb介護保険サービス名称4.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称4.TabIndex = 390
        Me.cmb介護保険サービス名称4.Tag = "担当者指定"
        '
        'cmb介護保険サービス名称3
        '
        Me.cmb介護保険サービス名称3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称3.FormattingEnabled = True
        Me.cmb介護保険サービス名称3.Location = New System.Drawing.Point(600, 9)
        Me.cmb介護保険サービス名称3.Name = "cmb介護保険サービス名称3"
        Me.cmb介護保険サービス名称3.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称3.TabIndex = 389
        Me.cmb介護保険サービス名称3.Tag = "担当者指定"
        '
        'cmb介護保険サービス名称2
        '
        Me.cmb介護保険サービス名称2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称2.FormattingEnabled = True
        Me.cmb介護保険サービス名称2.Location = New System.Drawing.Point(651, 1)
        Me.cmb介護保険サービス名称2.Name = "cmb介護保険サービス名称2"
        Me.cmb介護保険サービス名称2.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称2.TabIndex = 388
        Me.cmb介護保険サービス名称2.Tag = "担当者指定"
        '
        'cmb介護保険サービス名称1
        '
        Me.cmb介護保険サービス名称1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb介護保険サービス名称1.FormattingEnabled = True
        Me.cmb介護保険サービス名称1.Location = New System.Drawing.Point(600, 6)
        Me.cmb介護保険サービス名称1.Name = "cmb介護保険サービス名称1"
        Me.cmb介護保険サービス名称1.Size = New System.Drawing.Size(102, 20)
        Me.cmb介護保険サービス名称1.TabIndex = 387
        Me.cmb介護保険サービス名称1.Tag = "担当者指定"
        '
        'lblサービス種類数
        '
        Me.lblサービス種類数.AutoSize = True
        Me.lblサービス種類数.BackColor = System.Drawing.Color.Transparent
        Me.lblサービス種類数.Location = New System.Drawing.Point(554, 9)
        Me.lblサービス種類数.Name = "lblサービス種類数"
        Me.lblサービス種類数.Size = New System.Drawing.Size(17, 12)
        Me.lblサービス種類数.TabIndex = 393
        Me.lblサービス種類数.Text = "数"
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
        Me.lbl年月_タイトル_年号.Size = New System.Drawing.Size(194, 15)
        Me.lbl年月_タイトル_年号.TabIndex = 472
        Me.lbl年月_タイトル_年号.Text = "平成２２年　１月　５日"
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
        Me.lbl年月_曜日.Location = New System.Drawing.Point(205, 18)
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
        Me.PictureBox7.Image = My.Resources.Resources.名前欄_実績管理_長393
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
        Me.zBase一括設定.Controls.Add(Me.Button8)
        Me.zBase一括設定.Controls.Add(Me.Button7)
        Me.zBase一括設定.Controls.Add(Me.radio一括解除)
        Me.zBase一括設定.Controls.Add(Me.radio一括設定)
        Me.zBase一括設定.Controls.Add(Me.Button3)
        Me.zBase一括設定.Controls.Add(Me.Button4)
        Me.zBase一括設定.Location = New System.Drawing.Point(27, 589)
        Me.zBase一括設定.Name = "zBase一括設定"
        Me.zBase一括設定.Size = New System.Drawing.Size(949, 23)
        Me.zBase一括設定.TabIndex = 505
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(195, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(89, 20)
        Me.Button8.TabIndex = 588
        Me.Button8.Text = "一括設定"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(645, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(89, 20)
        Me.Button7.TabIndex = 587
        Me.Button7.Text = "一括設定"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'radio一括解除
        '
        Me.radio一括解除.AutoSize = True
        Me.radio一括解除.Location = New System.Drawing.Point(85, 3)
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
        Me.radio一括設定.Location = New System.Drawing.Point(8, 3)
        Me.radio一括設定.Name = "radio一括設定"
        Me.radio一括設定.Size = New System.Drawing.Size(71, 16)
        Me.radio一括設定.TabIndex = 544
        Me.radio一括設定.TabStop = True
        Me.radio一括設定.Text = "一括設定"
        Me.radio一括設定.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(285, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 20)
        Me.Button3.TabIndex = 583
        Me.Button3.Text = "一括設定"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(375, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(89, 20)
        Me.Button4.TabIndex = 584
        Me.Button4.Text = "一括設定"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(600, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(89, 20)
        Me.Button6.TabIndex = 586
        Me.Button6.Text = "一括設定"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(556, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(89, 20)
        Me.Button5.TabIndex = 585
        Me.Button5.Text = "一括設定"
        Me.Button5.UseVisualStyleBackColor = True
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
        Me.lbl対象日.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.lbl対象日.Location = New System.Drawing.Point(399, 22)
        Me.lbl対象日.Name = "lbl対象日"
        Me.lbl対象日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象日.TabIndex = 473
        Me.lbl対象日.Text = "対象日"
        '
        'zBase表示パネル
        '
        Me.zBase表示パネル.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.zBase表示パネル.Controls.Add(Me.Label7)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_曜日)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_年号)
        Me.zBase表示パネル.Controls.Add(Me.lbl名)
        Me.zBase表示パネル.Controls.Add(Me.lbl姓)
        Me.zBase表示パネル.Controls.Add(Me.lbl名_かな)
        Me.zBase表示パネル.Controls.Add(Me.lbl姓_かな)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_年)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_年)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_月)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_月)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_タイトル_日)
        Me.zBase表示パネル.Controls.Add(Me.lbl年月_日)
        Me.zBase表示パネル.Controls.Add(Me.lbl対象日)
        Me.zBase表示パネル.Controls.Add(Me.date対象年月日)
        Me.zBase表示パネル.Controls.Add(Me.PictureBox7)
        Me.zBase表示パネル.Location = New System.Drawing.Point(30, 53)
        Me.zBase表示パネル.Name = "zBase表示パネル"
        Me.zBase表示パネル.Size = New System.Drawing.Size(690, 35)
        Me.zBase表示パネル.TabIndex = 554
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(255, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 15)
        Me.Label7.TabIndex = 580
        Me.Label7.Text = "（全利用者）"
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
        'date対象年月日
        '
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(CType(0, Long))
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.Location = New System.Drawing.Point(441, 17)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.date対象年月日.TabIndex = 474
        Me.date対象年月日.Tag = ""
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(452, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 567
        Me.Label31.Text = "分類"
        '
        'cmb分類
        '
        Me.cmb分類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb分類.FormattingEnabled = True
        Me.cmb分類.Location = New System.Drawing.Point(469, 5)
        Me.cmb分類.Name = "cmb分類"
        Me.cmb分類.Size = New System.Drawing.Size(102, 20)
        Me.cmb分類.TabIndex = 566
        Me.cmb分類.Tag = "担当者指定"
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.lbl基準年月.Location = New System.Drawing.Point(428, 73)
        Me.lbl基準年月.Name = "lbl基準年月"
        Me.lbl基準年月.Size = New System.Drawing.Size(41, 12)
        Me.lbl基準年月.TabIndex = 520
        Me.lbl基準年月.Text = "対象日"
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
        'cmb付帯サービス一覧
        '
        Me.cmb付帯サービス一覧.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb付帯サービス一覧.DropDownWidth = 250
        Me.cmb付帯サービス一覧.FormattingEnabled = True
        Me.cmb付帯サービス一覧.Location = New System.Drawing.Point(600, 48)
        Me.cmb付帯サービス一覧.Name = "cmb付帯サービス一覧"
        Me.cmb付帯サービス一覧.Size = New System.Drawing.Size(119, 20)
        Me.cmb付帯サービス一覧.TabIndex = 557
        Me.cmb付帯サービス一覧.Tag = "担当者指定"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(116, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 12)
        Me.Label4.TabIndex = 561
        Me.Label4.Text = "本館 ２階 205号室"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(30, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 12)
        Me.Label5.TabIndex = 562
        Me.Label5.Text = "fennezo　花子"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(350, 543)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(229, 43)
        Me.Label12.TabIndex = 565
        Me.Label12.Text = "↓一括設定は固定料金の場合のみ有効"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(885, 167)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 12)
        Me.Label30.TabIndex = 575
        Me.Label30.Text = "\9,999,999"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(804, 167)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 12)
        Me.Label39.TabIndex = 582
        Me.Label39.Text = "\999,999"
        '
        'MyButton6
        '
        Me.MyButton6._MyIs選択状態 = False
        Me.MyButton6._Myツールチップ = ""
        Me.MyButton6._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyButton6._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton6._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton6._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.MyButton6._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.MyButton6._My文字列 = "日単位／随時設定（個人別）"
        Me.MyButton6._My文字列フォント = Nothing
        Me.MyButton6._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton6._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton6._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton6._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton6._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton6._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton6._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.MyButton6._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton6._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton6._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton6._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton6.Location = New System.Drawing.Point(475, 109)
        Me.MyButton6.Name = "MyButton6"
        Me.MyButton6.Size = New System.Drawing.Size(204, 22)
        Me.MyButton6.TabIndex = 587
        '
        'MyButton5
        '
        Me.MyButton5._MyIs選択状態 = False
        Me.MyButton5._Myツールチップ = ""
        Me.MyButton5._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton5._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton5._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton5._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton5._My文字列 = "\999,999"
        Me.MyButton5._My文字列フォント = Nothing
        Me.MyButton5._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton5._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton5._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton5._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton5._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton5._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton5._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton5._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton5._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton5._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton5._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton5.Location = New System.Drawing.Point(496, 181)
        Me.MyButton5.Name = "MyButton5"
        Me.MyButton5.Size = New System.Drawing.Size(78, 18)
        Me.MyButton5.TabIndex = 581
        Me.MyButton5.Tag = "居宅ボタン"
        '
        'MyButton4
        '
        Me.MyButton4._MyIs選択状態 = False
        Me.MyButton4._Myツールチップ = ""
        Me.MyButton4._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton4._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton4._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton4._My文字列 = "  \9,999"
        Me.MyButton4._My文字列フォント = Nothing
        Me.MyButton4._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton4._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton4._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton4._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton4._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton4._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton4._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton4._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton4._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton4.Location = New System.Drawing.Point(587, 163)
        Me.MyButton4.Name = "MyButton4"
        Me.MyButton4.Size = New System.Drawing.Size(78, 18)
        Me.MyButton4.TabIndex = 580
        Me.MyButton4.Tag = "居宅ボタン"
        '
        'MyButton3
        '
        Me.MyButton3._MyIs選択状態 = False
        Me.MyButton3._Myツールチップ = ""
        Me.MyButton3._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton3._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton3._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton3._My文字列 = "該当"
        Me.MyButton3._My文字列フォント = Nothing
        Me.MyButton3._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton3._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton3._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton3._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton3._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton3._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton3._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton3._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton3.Location = New System.Drawing.Point(477, 5)
        Me.MyButton3.Name = "MyButton3"
        Me.MyButton3.Size = New System.Drawing.Size(102, 20)
        Me.MyButton3.TabIndex = 572
        Me.MyButton3.Tag = "居宅ボタン"
        '
        'MyButton2
        '
        Me.MyButton2._MyIs選択状態 = False
        Me.MyButton2._Myツールチップ = ""
        Me.MyButton2._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton2._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton2._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton2._My文字列 = "    \999"
        Me.MyButton2._My文字列フォント = Nothing
        Me.MyButton2._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton2._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton2._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton2._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton2._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton2._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton2._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton2._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton2.Location = New System.Drawing.Point(496, 163)
        Me.MyButton2.Name = "MyButton2"
        Me.MyButton2.Size = New System.Drawing.Size(78, 18)
        Me.MyButton2.TabIndex = 571
        Me.MyButton2.Tag = "居宅ボタン"
        '
        'MyButton1
        '
        Me.MyButton1._MyIs選択状態 = False
        Me.MyButton1._Myツールチップ = ""
        Me.MyButton1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyButton1._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton1._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.MyButton1._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.MyButton1._My文字列 = "月単位設定（全利用者）"
        Me.MyButton1._My文字列フォント = Nothing
        Me.MyButton1._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton1._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton1._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.MyButton1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton1.Location = New System.Drawing.Point(29, 109)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(204, 22)
        Me.MyButton1.TabIndex = 568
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
        Me.btn種類_99.Location = New System.Drawing.Point(658, 12)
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
        Me.btn夜間訪問71.Location = New System.Drawing.Point(726, 9)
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
        Me.btn療養管理31.Location = New System.Drawing.Point(705, 9)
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
        Me.btn認知通所72.Location = New System.Drawing.Point(705, 9)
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
        Me.btn福祉用具17.Location = New System.Drawing.Point(737, 9)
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
        Me.btn通所リハ16.Location = New System.Drawing.Point(679, 9)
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
        Me.btn通所介護15.Location = New System.Drawing.Point(737, 12)
        Me.btn通所介護15.Name = "btn通所介護15"
        Me.btn通所介護15.Size = New System.Drawing.Size(56, 18)
        Me.btn通所介護15.TabIndex = 547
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
        Me.MyBtn居宅._My文字列 = "\999,999"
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
        Me.MyBtn居宅.Location = New System.Drawing.Point(587, 181)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(78, 18)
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
        Me.MyBtn予防.Location = New System.Drawing.Point(584, 9)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(61, 20)
        Me.MyBtn予防.TabIndex = 364
        Me.MyBtn予防.Tag = "予防ボタン"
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
        Me.btn訪問リハ14.Location = New System.Drawing.Point(749, 12)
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
        Me.btn訪問看護13.Location = New System.Drawing.Point(690, 11)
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
        Me.btn訪問入浴12.Location = New System.Drawing.Point(675, 9)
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
        Me.btn訪問介護11.Location = New System.Drawing.Point(726, 9)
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
        Me.btn月別表示_利用者毎.Location = New System.Drawing.Point(748, 9)
        Me.btn月別表示_利用者毎.Name = "btn月別表示_利用者毎"
        Me.btn月別表示_利用者毎.Size = New System.Drawing.Size(144, 22)
        Me.btn月別表示_利用者毎.TabIndex = 530
        '
        'btn利用者別設定_基準年月
        '
        Me.btn利用者別設定_基準年月._MyIs選択状態 = True
        Me.btn利用者別設定_基準年月._Myツールチップ = ""
        Me.btn利用者別設定_基準年月._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別設定_基準年月._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定_基準年月._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定_基準年月._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定_基準年月._Myボタンタイプ = TelmeVik.en.ButtonType.コマンド_ボタン動作
        Me.btn利用者別設定_基準年月._My文字列 = "日単位／随時設定（全利用者）"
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
        Me.btn利用者別設定_基準年月.Location = New System.Drawing.Point(265, 109)
        Me.btn利用者別設定_基準年月.Name = "btn利用者別設定_基準年月"
        Me.btn利用者別設定_基準年月.Size = New System.Drawing.Size(204, 22)
        Me.btn利用者別設定_基準年月.TabIndex = 527
        '
        'My一覧SelectList_日常業務_付帯1
        '
        Me.My一覧SelectList_日常業務_付帯1._Button_X = 0
        Me.My一覧SelectList_日常業務_付帯1.Location = New System.Drawing.Point(27, 165)
        Me.My一覧SelectList_日常業務_付帯1.Name = "My一覧SelectList_日常業務_付帯1"
        Me.My一覧SelectList_日常業務_付帯1.Size = New System.Drawing.Size(949, 425)
        Me.My一覧SelectList_日常業務_付帯1.TabIndex = 553
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(30, 185)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 12)
        Me.Label23.TabIndex = 589
        Me.Label23.Text = "山田　太郎"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(116, 185)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(99, 12)
        Me.Label24.TabIndex = 588
        Me.Label24.Text = "本館 ２階 206号室"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(146, 224)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(275, 35)
        Me.Label43.TabIndex = 593
        Me.Label43.Text = "↑赤は外泊、青は外出を表す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マウスオーバーで期間、外出外泊先など" & _
            "詳細表示。"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(30, 202)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 12)
        Me.Label25.TabIndex = 595
        Me.Label25.Text = "平成　二郎"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(116, 202)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(99, 12)
        Me.Label26.TabIndex = 594
        Me.Label26.Text = "本館 ２階 206号室"
        '
        'radio利用者名順
        '
        Me.radio利用者名順.AutoSize = True
        Me.radio利用者名順.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.radio利用者名順.Location = New System.Drawing.Point(785, 116)
        Me.radio利用者名順.Name = "radio利用者名順"
        Me.radio利用者名順.Size = New System.Drawing.Size(83, 16)
        Me.radio利用者名順.TabIndex = 596
        Me.radio利用者名順.TabStop = True
        Me.radio利用者名順.Text = "利用者名順"
        Me.radio利用者名順.UseVisualStyleBackColor = False
        '
        'radio居室情報登録順
        '
        Me.radio居室情報登録順.AutoSize = True
        Me.radio居室情報登録順.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.radio居室情報登録順.Location = New System.Drawing.Point(871, 115)
        Me.radio居室情報登録順.Name = "radio居室情報登録順"
        Me.radio居室情報登録順.Size = New System.Drawing.Size(107, 16)
        Me.radio居室情報登録順.TabIndex = 597
        Me.radio居室情報登録順.TabStop = True
        Me.radio居室情報登録順.Text = "居室情報登録順"
        Me.radio居室情報登録順.UseVisualStyleBackColor = False
        '
        'MyButton7
        '
        Me.MyButton7._MyIs選択状態 = False
        Me.MyButton7._Myツールチップ = ""
        Me.MyButton7._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton7._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton7._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton7._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton7._My文字列 = "\999,999"
        Me.MyButton7._My文字列フォント = Nothing
        Me.MyButton7._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton7._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton7._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton7._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton7._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton7._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton7._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton7._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton7._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton7._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton7._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton7.Location = New System.Drawing.Point(225, 181)
        Me.MyButton7.Name = "MyButton7"
        Me.MyButton7.Size = New System.Drawing.Size(78, 18)
        Me.MyButton7.TabIndex = 601
        Me.MyButton7.Tag = "居宅ボタン"
        '
        'MyButton8
        '
        Me.MyButton8._MyIs選択状態 = False
        Me.MyButton8._Myツールチップ = ""
        Me.MyButton8._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton8._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton8._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton8._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton8._My文字列 = "  \9,999"
        Me.MyButton8._My文字列フォント = Nothing
        Me.MyButton8._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton8._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton8._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton8._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton8._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton8._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton8._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton8._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton8._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton8._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton8._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton8.Location = New System.Drawing.Point(316, 163)
        Me.MyButton8.Name = "MyButton8"
        Me.MyButton8.Size = New System.Drawing.Size(78, 18)
        Me.MyButton8.TabIndex = 600
        Me.MyButton8.Tag = "居宅ボタン"
        '
        'MyButton9
        '
        Me.MyButton9._MyIs選択状態 = False
        Me.MyButton9._Myツールチップ = ""
        Me.MyButton9._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton9._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton9._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton9._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton9._My文字列 = "    \999"
        Me.MyButton9._My文字列フォント = Nothing
        Me.MyButton9._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton9._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton9._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton9._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton9._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton9._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton9._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton9._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton9._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton9._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton9._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton9.Location = New System.Drawing.Point(225, 163)
        Me.MyButton9.Name = "MyButton9"
        Me.MyButton9.Size = New System.Drawing.Size(78, 18)
        Me.MyButton9.TabIndex = 599
        Me.MyButton9.Tag = "居宅ボタン"
        '
        'MyButton10
        '
        Me.MyButton10._MyIs選択状態 = False
        Me.MyButton10._Myツールチップ = ""
        Me.MyButton10._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton10._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton10._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton10._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton10._My文字列 = "\999,999"
        Me.MyButton10._My文字列フォント = Nothing
        Me.MyButton10._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton10._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton10._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton10._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton10._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton10._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton10._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton10._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton10._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton10._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton10._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton10.Location = New System.Drawing.Point(316, 181)
        Me.MyButton10.Name = "MyButton10"
        Me.MyButton10.Size = New System.Drawing.Size(78, 18)
        Me.MyButton10.TabIndex = 598
        Me.MyButton10.Tag = "居宅ボタン"
        '
        'MyButton11
        '
        Me.MyButton11._MyIs選択状態 = False
        Me.MyButton11._Myツールチップ = ""
        Me.MyButton11._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton11._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton11._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton11._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton11._My文字列 = "------"
        Me.MyButton11._My文字列フォント = Nothing
        Me.MyButton11._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton11._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton11._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton11._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton11._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton11._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton11._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton11._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton11._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton11._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton11._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton11.Location = New System.Drawing.Point(405, 163)
        Me.MyButton11.Name = "MyButton11"
        Me.MyButton11.Size = New System.Drawing.Size(78, 18)
        Me.MyButton11.TabIndex = 603
        Me.MyButton11.Tag = "居宅ボタン"
        '
        'MyButton12
        '
        Me.MyButton12._MyIs選択状態 = False
        Me.MyButton12._Myツールチップ = ""
        Me.MyButton12._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton12._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton12._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyButton12._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.MyButton12._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.MyButton12._My文字列 = "\999,999"
        Me.MyButton12._My文字列フォント = Nothing
        Me.MyButton12._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.MyButton12._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton12._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton12._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.MyButton12._My無効_表面色 = System.Drawing.Color.White
        Me.MyButton12._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.MyButton12._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton12._My通常_文字色 = System.Drawing.Color.Black
        Me.MyButton12._My通常_表面色 = System.Drawing.Color.White
        Me.MyButton12._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MyButton12._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MyButton12._My選択中_文字色 = System.Drawing.Color.White
        Me.MyButton12._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyButton12.Location = New System.Drawing.Point(405, 181)
        Me.MyButton12.Name = "MyButton12"
        Me.MyButton12.Size = New System.Drawing.Size(78, 18)
        Me.MyButton12.TabIndex = 602
        Me.MyButton12.Tag = "居宅ボタン"
        '
        'f利用管理_居住利用_日単位_全利用者
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.MyButton11)
        Me.Controls.Add(Me.MyButton12)
        Me.Controls.Add(Me.MyButton7)
        Me.Controls.Add(Me.MyButton8)
        Me.Controls.Add(Me.MyButton9)
        Me.Controls.Add(Me.MyButton10)
        Me.Controls.Add(Me.radio居室情報登録順)
        Me.Controls.Add(Me.radio利用者名順)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.MyButton6)
        Me.Controls.Add(Me.btn一括設定4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.cmb分類)
        Me.Controls.Add(Me.btn一括設定1)
        Me.Controls.Add(Me.btn一括設定3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.btn一括設定2)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.MyButton5)
        Me.Controls.Add(Me.MyButton4)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.MyButton3)
        Me.Controls.Add(Me.btn一括設定5)
        Me.Controls.Add(Me.MyButton2)
        Me.Controls.Add(Me.btn一括設定6)
        Me.Controls.Add(Me.cmb介護保険サービス名称6)
        Me.Controls.Add(Me.cmb介護保険サービス名称5)
        Me.Controls.Add(Me.cmb介護保険サービス名称4)
        Me.Controls.Add(Me.MyButton1)
        Me.Controls.Add(Me.cmb介護保険サービス名称3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmb介護保険サービス名称2)
        Me.Controls.Add(Me.cmb介護保険サービス名称1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblサービス種類数)
        Me.Controls.Add(Me.btn種類_99)
        Me.Controls.Add(Me.cmb付帯サービス一覧)
        Me.Controls.Add(Me.lbl基準年月)
        Me.Controls.Add(Me.cmb基準年月)
        Me.Controls.Add(Me.zBase表示パネル)
        Me.Controls.Add(Me.btn夜間訪問71)
        Me.Controls.Add(Me.btn療養管理31)
        Me.Controls.Add(Me.btn認知通所72)
        Me.Controls.Add(Me.btn福祉用具17)
        Me.Controls.Add(Me.btn通所リハ16)
        Me.Controls.Add(Me.btn通所介護15)
        Me.Controls.Add(Me.MyBtn居宅)
        Me.Controls.Add(Me.MyBtn予防)
        Me.Controls.Add(Me.btn訪問リハ14)
        Me.Controls.Add(Me.btn訪問看護13)
        Me.Controls.Add(Me.btn訪問入浴12)
        Me.Controls.Add(Me.btn訪問介護11)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn月別表示_利用者毎)
        Me.Controls.Add(Me.btn利用者別設定_基準年月)
        Me.Controls.Add(Me.zBase一括設定)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.zBase合計)
        Me.Controls.Add(Me.My一覧SelectList_日常業務_付帯1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用管理_居住利用_日単位_全利用者"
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
End Class
