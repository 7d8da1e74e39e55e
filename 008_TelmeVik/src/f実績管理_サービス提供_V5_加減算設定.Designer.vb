<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f実績管理_サービス提供_V5_加減算設定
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
        Me.components = New System.ComponentModel.Container
        Me.lbl開始時間 = New System.Windows.Forms.Label
        Me.lbl介護保険サービス名称 = New System.Windows.Forms.Label
        Me.lbl利用者名_月日 = New System.Windows.Forms.Label
        Me.zBase合計 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbl表示件数 = New System.Windows.Forms.Label
        Me.lbl画面別_対象XX件数 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn一括設定6 = New System.Windows.Forms.Button
        Me.btn一括設定5 = New System.Windows.Forms.Button
        Me.btn一括設定4 = New System.Windows.Forms.Button
        Me.btn一括設定3 = New System.Windows.Forms.Button
        Me.btn一括設定2 = New System.Windows.Forms.Button
        Me.btn一括設定1 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.zBase一括設定 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.radio一括解除 = New System.Windows.Forms.RadioButton
        Me.radio一括設定 = New System.Windows.Forms.RadioButton
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.lbl対象日 = New System.Windows.Forms.Label
        Me.lbl基準年月 = New System.Windows.Forms.Label
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblその他日付 = New System.Windows.Forms.Label
        Me.My提供_加減算設定V5_PageButton1 = New TelmeVik.My提供_加減算設定V5_PageButton
        Me.MyBtn居宅 = New TelmeVik.MyButton
        Me.date対象年月日 = New TelmeVik.MyDate
        Me.My一覧SelectList_加減算設定_MyComboButton1 = New TelmeVik.My一覧SelectList_V5_MyComboButton
        Me.MyBtn予防 = New TelmeVik.MyButton
        Me.dateその他日付 = New TelmeVik.MyDate
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.Label19 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Myサービス種類ボタン1 = New TelmeVik.Myサービス種類ボタン
        Me.zBase合計.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.zBase一括設定.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl開始時間
        '
        Me.lbl開始時間.AutoSize = True
        Me.lbl開始時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl開始時間.Location = New System.Drawing.Point(93, 6)
        Me.lbl開始時間.Name = "lbl開始時間"
        Me.lbl開始時間.Size = New System.Drawing.Size(77, 12)
        Me.lbl開始時間.TabIndex = 385
        Me.lbl開始時間.Text = "開始終了時間"
        '
        'lbl介護保険サービス名称
        '
        Me.lbl介護保険サービス名称.AutoSize = True
        Me.lbl介護保険サービス名称.BackColor = System.Drawing.Color.Transparent
        Me.lbl介護保険サービス名称.Location = New System.Drawing.Point(169, 6)
        Me.lbl介護保険サービス名称.Name = "lbl介護保険サービス名称"
        Me.lbl介護保険サービス名称.Size = New System.Drawing.Size(114, 12)
        Me.lbl介護保険サービス名称.TabIndex = 384
        Me.lbl介護保険サービス名称.Text = "介護保険サービス名称"
        '
        'lbl利用者名_月日
        '
        Me.lbl利用者名_月日.AutoSize = True
        Me.lbl利用者名_月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl利用者名_月日.Location = New System.Drawing.Point(11, 6)
        Me.lbl利用者名_月日.Name = "lbl利用者名_月日"
        Me.lbl利用者名_月日.Size = New System.Drawing.Size(53, 12)
        Me.lbl利用者名_月日.TabIndex = 379
        Me.lbl利用者名_月日.Text = "利用者名"
        '
        'zBase合計
        '
        Me.zBase合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.zBase合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase合計.Controls.Add(Me.Label17)
        Me.zBase合計.Controls.Add(Me.Label18)
        Me.zBase合計.Controls.Add(Me.Label13)
        Me.zBase合計.Controls.Add(Me.lbl表示件数)
        Me.zBase合計.Controls.Add(Me.lbl画面別_対象XX件数)
        Me.zBase合計.Controls.Add(Me.Label14)
        Me.zBase合計.Controls.Add(Me.Label11)
        Me.zBase合計.Controls.Add(Me.Label10)
        Me.zBase合計.Controls.Add(Me.Label6)
        Me.zBase合計.Controls.Add(Me.Label3)
        Me.zBase合計.Controls.Add(Me.Label1)
        Me.zBase合計.Location = New System.Drawing.Point(27, 615)
        Me.zBase合計.Name = "zBase合計"
        Me.zBase合計.Size = New System.Drawing.Size(949, 21)
        Me.zBase合計.TabIndex = 458
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(863, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 12)
        Me.Label17.TabIndex = 563
        Me.Label17.Text = "計 999 件"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(794, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 12)
        Me.Label18.TabIndex = 562
        Me.Label18.Text = "計 999 件"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(725, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 12)
        Me.Label13.TabIndex = 561
        Me.Label13.Text = "計 999 件"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Label14.Location = New System.Drawing.Point(656, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 12)
        Me.Label14.TabIndex = 510
        Me.Label14.Text = "計 999 件"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(587, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 12)
        Me.Label11.TabIndex = 509
        Me.Label11.Text = "計 999 件"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(518, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 12)
        Me.Label10.TabIndex = 508
        Me.Label10.Text = "計 999 件"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(449, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 12)
        Me.Label6.TabIndex = 507
        Me.Label6.Text = "計 999 件"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(380, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 12)
        Me.Label3.TabIndex = 506
        Me.Label3.Text = "計 999 件"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(311, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 12)
        Me.Label1.TabIndex = 505
        Me.Label1.Text = "計 999 件"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn一括設定6
        '
        Me.btn一括設定6.Location = New System.Drawing.Point(656, 0)
        Me.btn一括設定6.Name = "btn一括設定6"
        Me.btn一括設定6.Size = New System.Drawing.Size(68, 20)
        Me.btn一括設定6.TabIndex = 504
        Me.btn一括設定6.Text = "一括設定"
        Me.btn一括設定6.UseVisualStyleBackColor = True
        '
        'btn一括設定5
        '
        Me.btn一括設定5.Location = New System.Drawing.Point(587, 0)
        Me.btn一括設定5.Name = "btn一括設定5"
        Me.btn一括設定5.Size = New System.Drawing.Size(68, 20)
        Me.btn一括設定5.TabIndex = 503
        Me.btn一括設定5.Text = "一括設定"
        Me.btn一括設定5.UseVisualStyleBackColor = True
        '
        'btn一括設定4
        '
        Me.btn一括設定4.Location = New System.Drawing.Point(518, 0)
        Me.btn一括設定4.Name = "btn一括設定4"
        Me.btn一括設定4.Size = New System.Drawing.Size(68, 20)
        Me.btn一括設定4.TabIndex = 502
        Me.btn一括設定4.Text = "一括設定"
        Me.btn一括設定4.UseVisualStyleBackColor = True
        '
        'btn一括設定3
        '
        Me.btn一括設定3.Location = New System.Drawing.Point(449, 0)
        Me.btn一括設定3.Name = "btn一括設定3"
        Me.btn一括設定3.Size = New System.Drawing.Size(68, 20)
        Me.btn一括設定3.TabIndex = 501
        Me.btn一括設定3.Text = "一括設定"
        Me.btn一括設定3.UseVisualStyleBackColor = True
        '
        'btn一括設定2
        '
        Me.btn一括設定2.Location = New System.Drawing.Point(380, 0)
        Me.btn一括設定2.Name = "btn一括設定2"
        Me.btn一括設定2.Size = New System.Drawing.Size(68, 20)
        Me.btn一括設定2.TabIndex = 500
        Me.btn一括設定2.Text = "一括設定"
        Me.btn一括設定2.UseVisualStyleBackColor = True
        '
        'btn一括設定1
        '
        Me.btn一括設定1.Location = New System.Drawing.Point(311, 0)
        Me.btn一括設定1.Name = "btn一括設定1"
        Me.btn一括設定1.Size = New System.Drawing.Size(68, 20)
        Me.btn一括設定1.TabIndex = 499
        Me.btn一括設定1.Text = "一括設定"
        Me.btn一括設定1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lbl利用者名_月日)
        Me.Panel2.Controls.Add(Me.lbl介護保険サービス名称)
        Me.Panel2.Controls.Add(Me.lbl開始時間)
        Me.Panel2.Location = New System.Drawing.Point(26, 138)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(949, 26)
        Me.Panel2.TabIndex = 459
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(859, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 12)
        Me.Label16.TabIndex = 514
        Me.Label16.Text = "加減算9"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(791, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 12)
        Me.Label15.TabIndex = 513
        Me.Label15.Text = "加減算8"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(723, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 12)
        Me.Label12.TabIndex = 512
        Me.Label12.Text = "加減算7"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(655, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 12)
        Me.Label9.TabIndex = 511
        Me.Label9.Text = "加減算6"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(587, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 12)
        Me.Label8.TabIndex = 510
        Me.Label8.Text = "加減算5"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(519, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 12)
        Me.Label7.TabIndex = 509
        Me.Label7.Text = "加減算4"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(451, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 12)
        Me.Label5.TabIndex = 508
        Me.Label5.Text = "加減算3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(383, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 12)
        Me.Label4.TabIndex = 507
        Me.Label4.Text = "加減算2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(315, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 12)
        Me.Label2.TabIndex = 506
        Me.Label2.Text = "加減算1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'zBase一括設定
        '
        Me.zBase一括設定.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.zBase一括設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zBase一括設定.Controls.Add(Me.Button2)
        Me.zBase一括設定.Controls.Add(Me.Button3)
        Me.zBase一括設定.Controls.Add(Me.Button1)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定1)
        Me.zBase一括設定.Controls.Add(Me.radio一括解除)
        Me.zBase一括設定.Controls.Add(Me.radio一括設定)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定2)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定3)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定4)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定5)
        Me.zBase一括設定.Controls.Add(Me.btn一括設定6)
        Me.zBase一括設定.Location = New System.Drawing.Point(27, 592)
        Me.zBase一括設定.Name = "zBase一括設定"
        Me.zBase一括設定.Size = New System.Drawing.Size(949, 23)
        Me.zBase一括設定.TabIndex = 505
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(863, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 20)
        Me.Button2.TabIndex = 548
        Me.Button2.Text = "一括設定"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(794, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(68, 20)
        Me.Button3.TabIndex = 547
        Me.Button3.Text = "一括設定"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(725, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 20)
        Me.Button1.TabIndex = 546
        Me.Button1.Text = "一括設定"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.lbl対象日.Location = New System.Drawing.Point(430, 69)
        Me.lbl対象日.Name = "lbl対象日"
        Me.lbl対象日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象日.TabIndex = 473
        Me.lbl対象日.Text = "対象日"
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.lbl基準年月.Location = New System.Drawing.Point(430, 70)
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
        Me.cmb基準年月.Location = New System.Drawing.Point(486, 65)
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
        'My提供_加減算設定V5_PageButton1
        '
        Me.My提供_加減算設定V5_PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My提供_加減算設定V5_PageButton1.Location = New System.Drawing.Point(26, 103)
        Me.My提供_加減算設定V5_PageButton1.Name = "My提供_加減算設定V5_PageButton1"
        Me.My提供_加減算設定V5_PageButton1.Size = New System.Drawing.Size(690, 28)
        Me.My提供_加減算設定V5_PageButton1.TabIndex = 624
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
        Me.MyBtn居宅.Location = New System.Drawing.Point(613, 65)
        Me.MyBtn居宅.Name = "MyBtn居宅"
        Me.MyBtn居宅.Size = New System.Drawing.Size(51, 20)
        Me.MyBtn居宅.TabIndex = 363
        Me.MyBtn居宅.Tag = "居宅ボタン"
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsReadOnly = False
        Me.date対象年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(CType(0, Long))
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date対象年月日.Location = New System.Drawing.Point(478, 65)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(128, 19)
        Me.date対象年月日.TabIndex = 474
        Me.date対象年月日.Tag = ""
        '
        'My一覧SelectList_加減算設定_MyComboButton1
        '
        Me.My一覧SelectList_加減算設定_MyComboButton1._Button_X = 0
        Me.My一覧SelectList_加減算設定_MyComboButton1.Location = New System.Drawing.Point(27, 165)
        Me.My一覧SelectList_加減算設定_MyComboButton1.Name = "My一覧SelectList_加減算設定_MyComboButton1"
        Me.My一覧SelectList_加減算設定_MyComboButton1.Size = New System.Drawing.Size(949, 425)
        Me.My一覧SelectList_加減算設定_MyComboButton1.TabIndex = 623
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
        Me.MyBtn予防.Location = New System.Drawing.Point(665, 65)
        Me.MyBtn予防.Name = "MyBtn予防"
        Me.MyBtn予防.Size = New System.Drawing.Size(51, 20)
        Me.MyBtn予防.TabIndex = 364
        Me.MyBtn予防.Tag = "予防ボタン"
        '
        'dateその他日付
        '
        Me.dateその他日付._MyIsReadOnly = False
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
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.実績管理
        Me.My日付表示パネル1._My日付 = New Date(2012, 4, 30, 22, 20, 57, 282)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 475
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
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
        Me.My利用者パネル1.TabIndex = 625
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(25, 639)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(891, 12)
        Me.Label19.TabIndex = 626
        Me.Label19.Text = "【加減算設定】では利用者の要件に該当する加算の設定を行います。保存内容は【月間個人実績】に反映します。※本画面に表示されない加算については【月間個人実績】で設定します。"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(915, 639)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(67, 12)
        Me.LinkLabel1.TabIndex = 627
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "詳しくはこちら"
        '
        'Myサービス種類ボタン1
        '
        Me.Myサービス種類ボタン1._Is提供モード_保険外サービスボタンは非表示とする = True
        Me.Myサービス種類ボタン1._Is提供モード_加減算設定画面 = True
        Me.Myサービス種類ボタン1._選択済み_サービス種類 = 0
        Me.Myサービス種類ボタン1.Location = New System.Drawing.Point(745, 74)
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.Myサービス種類ボタン1.Size = New System.Drawing.Size(230, 108)
        Me.Myサービス種類ボタン1.TabIndex = 628
        '
        'f実績管理_サービス提供_V5_加減算設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.My一覧SelectList_加減算設定_MyComboButton1)
        Me.Controls.Add(Me.Myサービス種類ボタン1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.My提供_加減算設定V5_PageButton1)
        Me.Controls.Add(Me.lbl対象日)
        Me.Controls.Add(Me.MyBtn居宅)
        Me.Controls.Add(Me.date対象年月日)
        Me.Controls.Add(Me.MyBtn予防)
        Me.Controls.Add(Me.lblその他日付)
        Me.Controls.Add(Me.dateその他日付)
        Me.Controls.Add(Me.lbl基準年月)
        Me.Controls.Add(Me.cmb基準年月)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.zBase一括設定)
        Me.Controls.Add(Me.zBase合計)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f実績管理_サービス提供_V5_加減算設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        Me.zBase合計.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.zBase一括設定.ResumeLayout(False)
        Me.zBase一括設定.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyBtn予防 As TelmeVik.MyButton
    Friend WithEvents MyBtn居宅 As TelmeVik.MyButton
    Friend WithEvents lbl開始時間 As System.Windows.Forms.Label
    Friend WithEvents lbl介護保険サービス名称 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名_月日 As System.Windows.Forms.Label
    Friend WithEvents zBase合計 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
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
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents lbl対象日 As System.Windows.Forms.Label
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents radio一括設定 As System.Windows.Forms.RadioButton
    Friend WithEvents radio一括解除 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl画面別_対象XX件数 As System.Windows.Forms.Label
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents dateその他日付 As TelmeVik.MyDate
    Friend WithEvents lblその他日付 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents My一覧SelectList_加減算設定_MyComboButton1 As TelmeVik.My一覧SelectList_V5_MyComboButton
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents My提供_加減算設定V5_PageButton1 As TelmeVik.My提供_加減算設定V5_PageButton
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Myサービス種類ボタン1 As TelmeVik.Myサービス種類ボタン
End Class
