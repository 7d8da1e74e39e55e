<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドライン08_一日の予定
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
        Me.btn保存 = New System.Windows.Forms.Button
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PanelScroll = New System.Windows.Forms.Panel
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.My3Dパネル19 = New _請求viewer.My3Dパネル
        Me.My3Dパネル20 = New _請求viewer.My3Dパネル
        Me.My3Dパネル4 = New _請求viewer.My3Dパネル
        Me.My3Dパネル1 = New _請求viewer.My3Dパネル
        Me.My3Dパネル2 = New _請求viewer.My3Dパネル
        Me.My3Dパネル3 = New _請求viewer.My3Dパネル
        Me.txt01_本人の生活リズム = New System.Windows.Forms.TextBox
        Me.txt02_本人が自分でしていること = New System.Windows.Forms.TextBox
        Me.txt04_サービス実施 = New System.Windows.Forms.TextBox
        Me.txt03_家族実施 = New System.Windows.Forms.TextBox
        Me.txt05_要援助 = New System.Windows.Forms.TextBox
        Me.txt05_サービスリスト = New System.Windows.Forms.TextBox
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelScroll.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 0
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbアセスメント作成日.FormattingEnabled = True
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmbアセスメント作成日.TabIndex = 3
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 1
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(725, 88)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(113, 12)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "アセスメント作成日"
        '
        'cmb認定調査実施日
        '
        Me.cmb認定調査実施日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認定調査実施日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb認定調査実施日.FormattingEnabled = True
        Me.cmb認定調査実施日.Location = New System.Drawing.Point(815, 129)
        Me.cmb認定調査実施日.Name = "cmb認定調査実施日"
        Me.cmb認定調査実施日.Size = New System.Drawing.Size(146, 20)
        Me.cmb認定調査実施日.TabIndex = 5
        Me.cmb認定調査実施日.Tag = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(813, 114)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 12)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "認定調査実施日"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(434, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "援助の現状"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(45, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 12)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "本人の生活リズム"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(391, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "家族実施"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(476, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "サービス実施"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(202, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "本人が自分でしていること"
        '
        'PanelScroll
        '
        Me.PanelScroll.AutoScroll = True
        Me.PanelScroll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelScroll.Controls.Add(Me.PanelMain)
        Me.PanelScroll.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PanelScroll.Location = New System.Drawing.Point(38, 217)
        Me.PanelScroll.Name = "PanelScroll"
        Me.PanelScroll.Size = New System.Drawing.Size(767, 425)
        Me.PanelScroll.TabIndex = 14
        '
        'PanelMain
        '
        Me.PanelMain.AutoSize = True
        Me.PanelMain.Location = New System.Drawing.Point(65, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(681, 473)
        Me.PanelMain.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Location = New System.Drawing.Point(652, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "※"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(605, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "→計画"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(605, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "要援助"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.My3Dパネル19)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.My3Dパネル20)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.My3Dパネル4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.My3Dパネル1)
        Me.Panel3.Controls.Add(Me.My3Dパネル2)
        Me.Panel3.Controls.Add(Me.My3Dパネル3)
        Me.Panel3.Location = New System.Drawing.Point(105, 168)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(701, 48)
        Me.Panel3.TabIndex = 6
        '
        'My3Dパネル19
        '
        Me.My3Dパネル19._Myツールチップ = ""
        Me.My3Dパネル19._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル19._My文字列 = ""
        Me.My3Dパネル19._My文字列フォント = Nothing
        Me.My3Dパネル19._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル19._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル19._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル19._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル19._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル19.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル19.Location = New System.Drawing.Point(1, 1)
        Me.My3Dパネル19.Name = "My3Dパネル19"
        Me.My3Dパネル19.Size = New System.Drawing.Size(186, 46)
        Me.My3Dパネル19.TabIndex = 0
        '
        'My3Dパネル20
        '
        Me.My3Dパネル20._Myツールチップ = ""
        Me.My3Dパネル20._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル20._My文字列 = ""
        Me.My3Dパネル20._My文字列フォント = Nothing
        Me.My3Dパネル20._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル20._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル20._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル20._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル20._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル20.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル20.Location = New System.Drawing.Point(370, 1)
        Me.My3Dパネル20.Name = "My3Dパネル20"
        Me.My3Dパネル20.Size = New System.Drawing.Size(192, 23)
        Me.My3Dパネル20.TabIndex = 4
        '
        'My3Dパネル4
        '
        Me.My3Dパネル4._Myツールチップ = ""
        Me.My3Dパネル4._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル4._My文字列 = ""
        Me.My3Dパネル4._My文字列フォント = Nothing
        Me.My3Dパネル4._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル4._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル4._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル4._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル4._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル4.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル4.Location = New System.Drawing.Point(562, 1)
        Me.My3Dパネル4.Name = "My3Dパネル4"
        Me.My3Dパネル4.Size = New System.Drawing.Size(138, 46)
        Me.My3Dパネル4.TabIndex = 10
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル1._My文字列 = ""
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル1.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル1.Location = New System.Drawing.Point(370, 24)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(97, 23)
        Me.My3Dパネル1.TabIndex = 6
        '
        'My3Dパネル2
        '
        Me.My3Dパネル2._Myツールチップ = ""
        Me.My3Dパネル2._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル2._My文字列 = ""
        Me.My3Dパネル2._My文字列フォント = Nothing
        Me.My3Dパネル2._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル2._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル2._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル2._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル2._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル2.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル2.Location = New System.Drawing.Point(466, 24)
        Me.My3Dパネル2.Name = "My3Dパネル2"
        Me.My3Dパネル2.Size = New System.Drawing.Size(96, 23)
        Me.My3Dパネル2.TabIndex = 8
        '
        'My3Dパネル3
        '
        Me.My3Dパネル3._Myツールチップ = ""
        Me.My3Dパネル3._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル3._My文字列 = ""
        Me.My3Dパネル3._My文字列フォント = Nothing
        Me.My3Dパネル3._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル3._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル3._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル3._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル3._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル3.BackColor = System.Drawing.SystemColors.Info
        Me.My3Dパネル3.Location = New System.Drawing.Point(186, 1)
        Me.My3Dパネル3.Name = "My3Dパネル3"
        Me.My3Dパネル3.Size = New System.Drawing.Size(184, 46)
        Me.My3Dパネル3.TabIndex = 2
        '
        'txt01_本人の生活リズム
        '
        Me.txt01_本人の生活リズム.Location = New System.Drawing.Point(24, 184)
        Me.txt01_本人の生活リズム.Name = "txt01_本人の生活リズム"
        Me.txt01_本人の生活リズム.Size = New System.Drawing.Size(10, 19)
        Me.txt01_本人の生活リズム.TabIndex = 8
        Me.txt01_本人の生活リズム.Tag = "本人の生活リズム,varchar,1500"
        Me.txt01_本人の生活リズム.Visible = False
        '
        'txt02_本人が自分でしていること
        '
        Me.txt02_本人が自分でしていること.Location = New System.Drawing.Point(38, 184)
        Me.txt02_本人が自分でしていること.Name = "txt02_本人が自分でしていること"
        Me.txt02_本人が自分でしていること.Size = New System.Drawing.Size(10, 19)
        Me.txt02_本人が自分でしていること.TabIndex = 9
        Me.txt02_本人が自分でしていること.Tag = "一日の予定_希望,varchar,1500"
        Me.txt02_本人が自分でしていること.Visible = False
        '
        'txt04_サービス実施
        '
        Me.txt04_サービス実施.Location = New System.Drawing.Point(66, 184)
        Me.txt04_サービス実施.Name = "txt04_サービス実施"
        Me.txt04_サービス実施.Size = New System.Drawing.Size(10, 19)
        Me.txt04_サービス実施.TabIndex = 11
        Me.txt04_サービス実施.Tag = "一日の予定_サービス実施,varchar,1500"
        Me.txt04_サービス実施.Visible = False
        '
        'txt03_家族実施
        '
        Me.txt03_家族実施.Location = New System.Drawing.Point(52, 184)
        Me.txt03_家族実施.Name = "txt03_家族実施"
        Me.txt03_家族実施.Size = New System.Drawing.Size(10, 19)
        Me.txt03_家族実施.TabIndex = 10
        Me.txt03_家族実施.Tag = "一日の予定_家族実施,varchar,1500"
        Me.txt03_家族実施.Visible = False
        '
        'txt05_要援助
        '
        Me.txt05_要援助.Location = New System.Drawing.Point(79, 184)
        Me.txt05_要援助.Name = "txt05_要援助"
        Me.txt05_要援助.Size = New System.Drawing.Size(10, 19)
        Me.txt05_要援助.TabIndex = 12
        Me.txt05_要援助.Tag = "一日の予定_要援助,varchar,1500"
        Me.txt05_要援助.Visible = False
        '
        'txt05_サービスリスト
        '
        Me.txt05_サービスリスト.Location = New System.Drawing.Point(93, 184)
        Me.txt05_サービスリスト.Name = "txt05_サービスリスト"
        Me.txt05_サービスリスト.Size = New System.Drawing.Size(10, 19)
        Me.txt05_サービスリスト.TabIndex = 13
        Me.txt05_サービスリスト.Tag = "サービスリスト,varchar,300"
        Me.txt05_サービスリスト.Visible = False
        '
        'Myガイドラインボタン1
        '
        Me.Myガイドラインボタン1.Location = New System.Drawing.Point(16, 101)
        Me.Myガイドラインボタン1.Name = "Myガイドラインボタン1"
        Me.Myガイドラインボタン1.Size = New System.Drawing.Size(522, 61)
        Me.Myガイドラインボタン1.TabIndex = 15
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.アセスメント
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(0)
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(0)
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(0)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 16
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(811, 161)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(173, 64)
        Me.GroupBox10.TabIndex = 7
        Me.GroupBox10.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(161, 36)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "※" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●：要援助と判断された場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "○：計画した場合(確認)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'fガイドライン08_一日の予定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.txt05_サービスリスト)
        Me.Controls.Add(Me.txt05_要援助)
        Me.Controls.Add(Me.txt04_サービス実施)
        Me.Controls.Add(Me.txt03_家族実施)
        Me.Controls.Add(Me.txt02_本人が自分でしていること)
        Me.Controls.Add(Me.txt01_本人の生活リズム)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PanelScroll)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmb認定調査実施日)
        Me.Controls.Add(Me.Myガイドラインボタン1)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fガイドライン08_一日の予定"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelScroll.ResumeLayout(False)
        Me.PanelScroll.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Myガイドラインボタン1 As TelmeVik.Myガイドラインボタン
    Friend WithEvents cmb認定調査実施日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル20 As _請求viewer.My3Dパネル
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル19 As _請求viewer.My3Dパネル
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル1 As _請求viewer.My3Dパネル
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル2 As _請求viewer.My3Dパネル
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents My3Dパネル3 As _請求viewer.My3Dパネル
    Friend WithEvents PanelScroll As System.Windows.Forms.Panel
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents My3Dパネル4 As _請求viewer.My3Dパネル
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txt01_本人の生活リズム As System.Windows.Forms.TextBox
    Friend WithEvents txt02_本人が自分でしていること As System.Windows.Forms.TextBox
    Friend WithEvents txt04_サービス実施 As System.Windows.Forms.TextBox
    Friend WithEvents txt03_家族実施 As System.Windows.Forms.TextBox
    Friend WithEvents txt05_要援助 As System.Windows.Forms.TextBox
    Friend WithEvents txt05_サービスリスト As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
