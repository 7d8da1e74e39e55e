<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f提供サービス計画書_機能訓練計画書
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
        Me.Label34 = New Label()
        Me.btn保存 = New Button()
        Me.btn新規 = New Button()
        Me.PictureBox1 = New PictureBox()
        Me.cmb計画作成日 = New ComboBox()
        Me.btn印刷 = New Button()
        Me.btn削除 = New Button()
        Me.Label7 = New Label()
        Me.Label8 = New Label()
        Me.Label9 = New Label()
        Me.Label15 = New Label()
        Me.TextBox1 = New TextBox()
        Me.TabControl1 = New TabControl()
        Me.TabPage1 = New TabPage()
        Me.TextBox2 = New TextBox()
        Me.TabPage2 = New TabPage()
        Me.pnl個別メニューHeader = New Panel()
        Me.tlp個別メニューHeader = New TableLayoutPanel()
        Me.Label3 = New Label()
        Me.Label4 = New Label()
        Me.Label5 = New Label()
        Me.Label6 = New Label()
        Me.Label10 = New Label()
        Me.Label11 = New Label()
        Me.lbl登録件数 = New Label()
        Me.btn行追加 = New Button()
        Me.Label12 = New Label()
        Me.btn上移動 = New Button()
        Me.btn行削除 = New Button()
        Me.panelプログラム = New Panel()
        Me.tableLayoutプログラム = New TableLayoutPanel()
        Me.btn下移動 = New Button()
        Me.TabPage3 = New TabPage()
        Me.MyCombo職員情報_検索1 = New MyCombo職員情報_検索()
        Me.MyDate3 = New MyDate()
        Me.MyDate2 = New MyDate()
        Me.DateS計画変更日 = New MyDate()
        Me.My提供サービス計画書ページ切り替え_通所介護1 = New My提供サービス計画書ページ切り替え_通所介護()
        Me.My利用者パネル1 = New My利用者パネル()
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabControl1.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.pnl個別メニューHeader.SuspendLayout
        Me.tlp個別メニューHeader.SuspendLayout
        Me.panelプログラム.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.SuspendLayout
        '
        'Label34
        '
        Me.Label34.AutoSize = true
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.Label34.Location = New System.Drawing.Point(756, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 12)
        Me.Label34.TabIndex = 85
        Me.Label34.Text = "計画作成日"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 75
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = true
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 74
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = true
        Me.btn新規.Visible = false
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = false
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = true
        Me.cmb計画作成日.Location = New System.Drawing.Point(829, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmb計画作成日.TabIndex = 86
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 75
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = true
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 175
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = true
        Me.btn削除.Visible = false
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.Label7.Location = New System.Drawing.Point(39, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 327
        Me.Label7.Text = "作成日"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.Label8.Location = New System.Drawing.Point(264, 166)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 328
        Me.Label8.Text = "作成者"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.Label9.Location = New System.Drawing.Point(39, 202)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 330
        Me.Label9.Text = "開始日"
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.Label15.Location = New System.Drawing.Point(264, 201)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 332
        Me.Label15.Text = "終了日"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(20, 20)
        Me.TextBox1.Multiline = true
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(511, 341)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Tag = "特記事項,varchar"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(39, 231)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(932, 407)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(924, 381)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "初回評価"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(20, 20)
        Me.TextBox2.Multiline = true
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(511, 341)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Tag = "初回評価,varchar"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.TabPage2.Controls.Add(Me.pnl個別メニューHeader)
        Me.TabPage2.Controls.Add(Me.lbl登録件数)
        Me.TabPage2.Controls.Add(Me.btn行追加)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.btn上移動)
        Me.TabPage2.Controls.Add(Me.btn行削除)
        Me.TabPage2.Controls.Add(Me.panelプログラム)
        Me.TabPage2.Controls.Add(Me.btn下移動)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(924, 381)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "個別メニュー"
        '
        'pnl個別メニューHeader
        '
        Me.pnl個別メニューHeader.Controls.Add(Me.tlp個別メニューHeader)
        Me.pnl個別メニューHeader.Location = New System.Drawing.Point(11, 38)
        Me.pnl個別メニューHeader.Name = "pnl個別メニューHeader"
        Me.pnl個別メニューHeader.Size = New System.Drawing.Size(905, 32)
        Me.pnl個別メニューHeader.TabIndex = 333
        '
        'tlp個別メニューHeader
        '
        Me.tlp個別メニューHeader.BackColor = System.Drawing.Color.LightGray
        Me.tlp個別メニューHeader.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.tlp個別メニューHeader.ColumnCount = 9
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26!))
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350!))
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72!))
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72!))
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72!))
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72!))
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72!))
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72!))
        Me.tlp個別メニューHeader.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 223!))
        Me.tlp個別メニューHeader.Controls.Add(Me.Label3, 1, 0)
        Me.tlp個別メニューHeader.Controls.Add(Me.Label4, 2, 0)
        Me.tlp個別メニューHeader.Controls.Add(Me.Label5, 3, 0)
        Me.tlp個別メニューHeader.Controls.Add(Me.Label6, 4, 0)
        Me.tlp個別メニューHeader.Controls.Add(Me.Label10, 5, 0)
        Me.tlp個別メニューHeader.Controls.Add(Me.Label11, 8, 0)
        Me.tlp個別メニューHeader.Location = New System.Drawing.Point(0, 0)
        Me.tlp個別メニューHeader.Name = "tlp個別メニューHeader"
        Me.tlp個別メニューHeader.RowCount = 1
        Me.tlp個別メニューHeader.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.tlp個別メニューHeader.Size = New System.Drawing.Size(1024, 32)
        Me.tlp個別メニューHeader.TabIndex = 391
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(31, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 30)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "内容"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(382, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 30)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "強度の目標"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(455, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 30)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "強度の単位"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(528, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 30)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "量の目標"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(601, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 30)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "量の単位"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(820, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(217, 30)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "個人の特記"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl登録件数
        '
        Me.lbl登録件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.lbl登録件数.ForeColor = System.Drawing.Color.Gray
        Me.lbl登録件数.Location = New System.Drawing.Point(833, 354)
        Me.lbl登録件数.Name = "lbl登録件数"
        Me.lbl登録件数.Size = New System.Drawing.Size(56, 12)
        Me.lbl登録件数.TabIndex = 393
        Me.lbl登録件数.Text = "4件"
        Me.lbl登録件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn行追加
        '
        Me.btn行追加.Location = New System.Drawing.Point(575, 9)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(74, 22)
        Me.btn行追加.TabIndex = 389
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = true
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(776, 354)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 392
        Me.Label12.Text = "登録件数"
        '
        'btn上移動
        '
        Me.btn上移動.Location = New System.Drawing.Point(655, 9)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(74, 22)
        Me.btn上移動.TabIndex = 387
        Me.btn上移動.Text = "上へ移動"
        Me.btn上移動.UseVisualStyleBackColor = true
        '
        'btn行削除
        '
        Me.btn行削除.Location = New System.Drawing.Point(815, 9)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(74, 22)
        Me.btn行削除.TabIndex = 390
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = true
        '
        'panelプログラム
        '
        Me.panelプログラム.AutoScroll = true
        Me.panelプログラム.BackColor = System.Drawing.Color.Gainsboro
        Me.panelプログラム.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelプログラム.Controls.Add(Me.tableLayoutプログラム)
        Me.panelプログラム.Location = New System.Drawing.Point(11, 70)
        Me.panelプログラム.Name = "panelプログラム"
        Me.panelプログラム.Size = New System.Drawing.Size(905, 272)
        Me.panelプログラム.TabIndex = 386
        '
        'tableLayoutプログラム
        '
        Me.tableLayoutプログラム.AutoSize = true
        Me.tableLayoutプログラム.ColumnCount = 1
        Me.tableLayoutプログラム.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1024!))
        Me.tableLayoutプログラム.Location = New System.Drawing.Point(0, 1)
        Me.tableLayoutプログラム.Margin = New System.Windows.Forms.Padding(0)
        Me.tableLayoutプログラム.Name = "tableLayoutプログラム"
        Me.tableLayoutプログラム.RowCount = 1
        Me.tableLayoutプログラム.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tableLayoutプログラム.Size = New System.Drawing.Size(1024, 45)
        Me.tableLayoutプログラム.TabIndex = 0
        '
        'btn下移動
        '
        Me.btn下移動.Location = New System.Drawing.Point(735, 9)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(74, 22)
        Me.btn下移動.TabIndex = 388
        Me.btn下移動.Text = "下へ移動"
        Me.btn下移動.UseVisualStyleBackColor = true
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.TabPage3.Controls.Add(Me.TextBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(924, 381)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "特記事項"
        '
        'MyCombo職員情報_検索1
        '
        Me.MyCombo職員情報_検索1._Isリスト先頭に空行あり = true
        Me.MyCombo職員情報_検索1._Selected職員Key = ""
        Me.MyCombo職員情報_検索1._指定サービス種類 = CType(0,Short)
        Me.MyCombo職員情報_検索1._空行のキャプション = ""
        Me.MyCombo職員情報_検索1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報_検索1.FormattingEnabled = true
        Me.MyCombo職員情報_検索1.Location = New System.Drawing.Point(337, 162)
        Me.MyCombo職員情報_検索1.Name = "MyCombo職員情報_検索1"
        Me.MyCombo職員情報_検索1.Size = New System.Drawing.Size(121, 20)
        Me.MyCombo職員情報_検索1.TabIndex = 1
        Me.MyCombo職員情報_検索1.Tag = "作成者,varchar,50"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsReadOnly = false
        Me.MyDate3._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = false
        Me.MyDate3._MyIsボタン表示 = true
        Me.MyDate3._My日付 = New Date(CType(0,Long))
        Me.MyDate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(232,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(232,Byte),Integer))
        Me.MyDate3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate3.Location = New System.Drawing.Point(337, 197)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.MyDate3.TabIndex = 3
        Me.MyDate3.Tag = "終了日,datetime"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = false
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = false
        Me.MyDate2._MyIsボタン表示 = true
        Me.MyDate2._My日付 = New Date(CType(0,Long))
        Me.MyDate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(232,Byte),Integer))
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(116, 197)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 2
        Me.MyDate2.Tag = "開始日,datetime"
        '
        'DateS計画変更日
        '
        Me.DateS計画変更日._MyIsReadOnly = false
        Me.DateS計画変更日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = false
        Me.DateS計画変更日._MyIsボタン表示 = true
        Me.DateS計画変更日._My日付 = New Date(CType(0,Long))
        Me.DateS計画変更日.BackColor = System.Drawing.Color.White
        Me.DateS計画変更日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateS計画変更日.Location = New System.Drawing.Point(116, 162)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.DateS計画変更日.TabIndex = 0
        Me.DateS計画変更日.Tag = "作成日,datetime"
        '
        'My提供サービス計画書ページ切り替え_通所介護1
        '
        Me.My提供サービス計画書ページ切り替え_通所介護1.Location = New System.Drawing.Point(28, 101)
        Me.My提供サービス計画書ページ切り替え_通所介護1.Name = "My提供サービス計画書ページ切り替え_通所介護1"
        Me.My提供サービス計画書ページ切り替え_通所介護1.Size = New System.Drawing.Size(478, 42)
        Me.My提供サービス計画書ページ切り替え_通所介護1.TabIndex = 326
        Me.My提供サービス計画書ページ切り替え_通所介護1.タブシート_番号 = en.タブシート_番号.提供サービス計画書_通所介護
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = false
        Me.My利用者パネル1._MyIs公費あり = false
        Me.My利用者パネル1._MyIs負担額減額あり = false
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.TOP画面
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
        Me.My利用者パネル1._My生年月日 = New Date(CType(0,Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0,Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0,Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 257
        '
        'f提供サービス計画書_機能訓練計画書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MyCombo職員情報_検索1)
        Me.Controls.Add(Me.MyDate3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.MyDate2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DateS計画変更日)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.My提供サービス計画書ページ切り替え_通所介護1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f提供サービス計画書_機能訓練計画書"
        Me.ShowInTaskbar = false
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        Me.pnl個別メニューHeader.ResumeLayout(false)
        Me.tlp個別メニューHeader.ResumeLayout(false)
        Me.tlp個別メニューHeader.PerformLayout
        Me.panelプログラム.ResumeLayout(false)
        Me.panelプログラム.PerformLayout
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage3.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents DateS計画変更日 As MyDate
    Friend WithEvents btn削除 As Button
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents My提供サービス計画書ページ切り替え_通所介護1 As My提供サービス計画書ページ切り替え_通所介護
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents MyDate2 As MyDate
    Friend WithEvents Label9 As Label
    Friend WithEvents MyDate3 As MyDate
    Friend WithEvents Label15 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents MyCombo職員情報_検索1 As MyCombo職員情報_検索
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents tlp個別メニューHeader As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lbl登録件数 As Label
    Friend WithEvents btn行追加 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents btn上移動 As Button
    Friend WithEvents btn行削除 As Button
    Friend WithEvents panelプログラム As Panel
    Friend WithEvents tableLayoutプログラム As TableLayoutPanel
    Friend WithEvents btn下移動 As Button
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents pnl個別メニューHeader As Panel
End Class
