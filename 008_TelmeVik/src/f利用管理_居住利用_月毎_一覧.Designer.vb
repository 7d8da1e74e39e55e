<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用管理_居住利用_月毎_一覧
    Inherits System.Windows.Forms.Form

    'フォームはコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl基準年月 = New System.Windows.Forms.Label
        Me.cmb基準年月 = New System.Windows.Forms.ComboBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblタイトル全利用者 = New System.Windows.Forms.Label
        Me.pnlSort = New System.Windows.Forms.Panel
        Me.radio居室情報登録順 = New System.Windows.Forms.RadioButton
        Me.radio利用者名順 = New System.Windows.Forms.RadioButton
        Me.btnデータCSV出力 = New System.Windows.Forms.Button
        Me.sfdCSV出力用 = New System.Windows.Forms.SaveFileDialog
        Me.MyGridHeader = New TelmeVik.MyDataGridView(Me.components)
        Me.Myサービス種類ボタン1 = New TelmeVik.Myサービス種類ボタン
        Me.MyGridSum = New TelmeVik.MyDataGridView(Me.components)
        Me.MyGridDet = New TelmeVik.MyDataGridView(Me.components)
        Me.My利用管理_居住利用PageButton1 = New TelmeVik.My利用管理_居住利用PageButton
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSort.SuspendLayout()
        CType(Me.MyGridHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyGridSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyGridDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl基準年月
        '
        Me.lbl基準年月.AutoSize = True
        Me.lbl基準年月.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.lbl基準年月.Location = New System.Drawing.Point(437, 69)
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
        Me.cmb基準年月.Location = New System.Drawing.Point(495, 65)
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
        'lblタイトル全利用者
        '
        Me.lblタイトル全利用者.AutoSize = True
        Me.lblタイトル全利用者.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblタイトル全利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル全利用者.ForeColor = System.Drawing.Color.Gray
        Me.lblタイトル全利用者.Location = New System.Drawing.Point(231, 65)
        Me.lblタイトル全利用者.Name = "lblタイトル全利用者"
        Me.lblタイトル全利用者.Size = New System.Drawing.Size(109, 15)
        Me.lblタイトル全利用者.TabIndex = 630
        Me.lblタイトル全利用者.Text = "（全利用者）"
        '
        'pnlSort
        '
        Me.pnlSort.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlSort.Controls.Add(Me.radio居室情報登録順)
        Me.pnlSort.Controls.Add(Me.radio利用者名順)
        Me.pnlSort.Location = New System.Drawing.Point(754, 112)
        Me.pnlSort.Name = "pnlSort"
        Me.pnlSort.Size = New System.Drawing.Size(222, 23)
        Me.pnlSort.TabIndex = 632
        '
        'radio居室情報登録順
        '
        Me.radio居室情報登録順.AutoSize = True
        Me.radio居室情報登録順.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.radio居室情報登録順.Location = New System.Drawing.Point(112, 5)
        Me.radio居室情報登録順.Name = "radio居室情報登録順"
        Me.radio居室情報登録順.Size = New System.Drawing.Size(107, 16)
        Me.radio居室情報登録順.TabIndex = 624
        Me.radio居室情報登録順.Text = "居室情報登録順"
        Me.radio居室情報登録順.UseVisualStyleBackColor = False
        '
        'radio利用者名順
        '
        Me.radio利用者名順.AutoSize = True
        Me.radio利用者名順.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.radio利用者名順.Checked = True
        Me.radio利用者名順.Location = New System.Drawing.Point(26, 5)
        Me.radio利用者名順.Name = "radio利用者名順"
        Me.radio利用者名順.Size = New System.Drawing.Size(83, 16)
        Me.radio利用者名順.TabIndex = 623
        Me.radio利用者名順.TabStop = True
        Me.radio利用者名順.Text = "利用者名順"
        Me.radio利用者名順.UseVisualStyleBackColor = False
        '
        'btnデータCSV出力
        '
        Me.btnデータCSV出力.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnデータCSV出力.Location = New System.Drawing.Point(36, 622)
        Me.btnデータCSV出力.Name = "btnデータCSV出力"
        Me.btnデータCSV出力.Size = New System.Drawing.Size(153, 27)
        Me.btnデータCSV出力.TabIndex = 633
        Me.btnデータCSV出力.Text = "CSV出力"
        Me.btnデータCSV出力.UseVisualStyleBackColor = False
        '
        'MyGridHeader
        '
        Me.MyGridHeader._ColumnHeaderHeight = 26
        Me.MyGridHeader._ColumnWidth = 100
        Me.MyGridHeader._HeaderColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.MyGridHeader._IsFooter = False
        Me.MyGridHeader._IsShortRow = False
        Me.MyGridHeader.AllowUserToAddRows = False
        Me.MyGridHeader.AllowUserToResizeColumns = False
        Me.MyGridHeader.AllowUserToResizeRows = False
        Me.MyGridHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MyGridHeader.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.MyGridHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MyGridHeader.DefaultCellStyle = DataGridViewCellStyle27
        Me.MyGridHeader.EnableHeadersVisualStyles = False
        Me.MyGridHeader.Location = New System.Drawing.Point(28, 142)
        Me.MyGridHeader.Name = "MyGridHeader"
        Me.MyGridHeader.ReadOnly = True
        Me.MyGridHeader.RowHeadersVisible = False
        Me.MyGridHeader.RowTemplate.Height = 21
        Me.MyGridHeader.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MyGridHeader.Size = New System.Drawing.Size(947, 26)
        Me.MyGridHeader.TabIndex = 635
        Me.MyGridHeader.TabStop = False
        '
        'Myサービス種類ボタン1
        '
        Me.Myサービス種類ボタン1._Is提供モード_保険外サービスボタンは非表示とする = True
        Me.Myサービス種類ボタン1._Is提供モード_加減算設定画面 = False
        Me.Myサービス種類ボタン1._選択済み_サービス種類 = 0
        Me.Myサービス種類ボタン1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Myサービス種類ボタン1.Location = New System.Drawing.Point(744, 72)
        Me.Myサービス種類ボタン1.Name = "Myサービス種類ボタン1"
        Me.Myサービス種類ボタン1.Size = New System.Drawing.Size(230, 37)
        Me.Myサービス種類ボタン1.TabIndex = 634
        '
        'MyGridSum
        '
        Me.MyGridSum._ColumnHeaderHeight = 26
        Me.MyGridSum._ColumnWidth = 100
        Me.MyGridSum._HeaderColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.MyGridSum._IsFooter = True
        Me.MyGridSum._IsShortRow = False
        Me.MyGridSum.AllowUserToAddRows = False
        Me.MyGridSum.AllowUserToResizeColumns = False
        Me.MyGridSum.AllowUserToResizeRows = False
        Me.MyGridSum.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MyGridSum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.MyGridSum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.MyGridSum.ColumnHeadersVisible = False
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MyGridSum.DefaultCellStyle = DataGridViewCellStyle29
        Me.MyGridSum.EnableHeadersVisualStyles = False
        Me.MyGridSum.Location = New System.Drawing.Point(28, 563)
        Me.MyGridSum.Name = "MyGridSum"
        Me.MyGridSum.ReadOnly = True
        Me.MyGridSum.RowHeadersVisible = False
        Me.MyGridSum.RowTemplate.Height = 21
        Me.MyGridSum.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.MyGridSum.Size = New System.Drawing.Size(947, 54)
        Me.MyGridSum.TabIndex = 631
        Me.MyGridSum.TabStop = False
        '
        'MyGridDet
        '
        Me.MyGridDet._ColumnHeaderHeight = 26
        Me.MyGridDet._ColumnWidth = 100
        Me.MyGridDet._HeaderColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.MyGridDet._IsFooter = False
        Me.MyGridDet._IsShortRow = False
        Me.MyGridDet.AllowUserToAddRows = False
        Me.MyGridDet.AllowUserToResizeColumns = False
        Me.MyGridDet.AllowUserToResizeRows = False
        Me.MyGridDet.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MyGridDet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.MyGridDet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MyGridDet.DefaultCellStyle = DataGridViewCellStyle31
        Me.MyGridDet.EnableHeadersVisualStyles = False
        Me.MyGridDet.Location = New System.Drawing.Point(28, 142)
        Me.MyGridDet.Name = "MyGridDet"
        Me.MyGridDet.ReadOnly = True
        Me.MyGridDet.RowHeadersVisible = False
        Me.MyGridDet.RowTemplate.Height = 21
        Me.MyGridDet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MyGridDet.Size = New System.Drawing.Size(947, 421)
        Me.MyGridDet.TabIndex = 629
        Me.MyGridDet.TabStop = False
        '
        'My利用管理_居住利用PageButton1
        '
        Me.My利用管理_居住利用PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My利用管理_居住利用PageButton1.Location = New System.Drawing.Point(19, 107)
        Me.My利用管理_居住利用PageButton1.Name = "My利用管理_居住利用PageButton1"
        Me.My利用管理_居住利用PageButton1.Size = New System.Drawing.Size(737, 28)
        Me.My利用管理_居住利用PageButton1.TabIndex = 621
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.実績管理
        Me.My日付表示パネル1._My日付 = New Date(2010, 4, 25, 18, 11, 59, 959)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.年月
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 623
        '
        'f利用管理_居住利用_月毎_一覧
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.MyGridHeader)
        Me.Controls.Add(Me.Myサービス種類ボタン1)
        Me.Controls.Add(Me.btnデータCSV出力)
        Me.Controls.Add(Me.pnlSort)
        Me.Controls.Add(Me.MyGridSum)
        Me.Controls.Add(Me.lblタイトル全利用者)
        Me.Controls.Add(Me.MyGridDet)
        Me.Controls.Add(Me.My利用管理_居住利用PageButton1)
        Me.Controls.Add(Me.cmb基準年月)
        Me.Controls.Add(Me.lbl基準年月)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用管理_居住利用_月毎_一覧"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSort.ResumeLayout(False)
        Me.pnlSort.PerformLayout()
        CType(Me.MyGridHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyGridSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MyGridDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb介護保険サービス名称1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb介護保険サービス名称6 As System.Windows.Forms.ComboBox
    Friend WithEvents btn一括設定6 As System.Windows.Forms.Button
    Friend WithEvents lbl基準年月 As System.Windows.Forms.Label
    Friend WithEvents cmb基準年月 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblサービス種類数 As System.Windows.Forms.Label
    Friend WithEvents My利用管理_居住利用PageButton1 As TelmeVik.My利用管理_居住利用PageButton
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
    Friend WithEvents MyGridDet As TelmeVik.MyDataGridView
    Friend WithEvents lblタイトル全利用者 As System.Windows.Forms.Label
    Friend WithEvents MyGridSum As TelmeVik.MyDataGridView
    Friend WithEvents pnlSort As System.Windows.Forms.Panel
    Friend WithEvents radio居室情報登録順 As System.Windows.Forms.RadioButton
    Friend WithEvents radio利用者名順 As System.Windows.Forms.RadioButton
    Friend WithEvents btnデータCSV出力 As System.Windows.Forms.Button
    Friend WithEvents sfdCSV出力用 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Myサービス種類ボタン1 As TelmeVik.Myサービス種類ボタン
    Friend WithEvents MyGridHeader As TelmeVik.MyDataGridView
End Class
