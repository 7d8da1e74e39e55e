<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f提供サービス計画書_訪問看護記録書Ⅱ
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
        Me.components = New System.ComponentModel.Container()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmb記録書Ⅱリスト = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.pnl訪問看護指示書 = New System.Windows.Forms.Panel()
        Me.lbl指示書種類_表示用 = New System.Windows.Forms.Label()
        Me.lbl指示期間_表示用 = New System.Windows.Forms.Label()
        Me.My訪問看護記録書Ⅱ_提供S計画 = New TelmeVik.My訪問看護記録書Ⅱ()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.My提供サービス計画書ページ切り替え_訪問看護1 = New TelmeVik.My提供サービス計画書ページ切り替え_訪問看護()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl訪問看護指示書.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(745, 103)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "訪問日"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1010, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb記録書Ⅱリスト
        '
        Me.cmb記録書Ⅱリスト.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb記録書Ⅱリスト.FormattingEnabled = True
        Me.cmb記録書Ⅱリスト.Location = New System.Drawing.Point(789, 99)
        Me.cmb記録書Ⅱリスト.Name = "cmb記録書Ⅱリスト"
        Me.cmb記録書Ⅱリスト.Size = New System.Drawing.Size(193, 20)
        Me.cmb記録書Ⅱリスト.TabIndex = 5
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'pnl訪問看護指示書
        '
        Me.pnl訪問看護指示書.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl訪問看護指示書.Controls.Add(Me.lbl指示書種類_表示用)
        Me.pnl訪問看護指示書.Controls.Add(Me.lbl指示期間_表示用)
        Me.pnl訪問看護指示書.Controls.Add(Me.My訪問看護記録書Ⅱ_提供S計画)
        Me.pnl訪問看護指示書.Location = New System.Drawing.Point(18, 168)
        Me.pnl訪問看護指示書.Name = "pnl訪問看護指示書"
        Me.pnl訪問看護指示書.Size = New System.Drawing.Size(964, 472)
        Me.pnl訪問看護指示書.TabIndex = 6
        '
        'lbl指示書種類_表示用
        '
        Me.lbl指示書種類_表示用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl指示書種類_表示用.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl指示書種類_表示用.Location = New System.Drawing.Point(726, 40)
        Me.lbl指示書種類_表示用.Name = "lbl指示書種類_表示用"
        Me.lbl指示書種類_表示用.Size = New System.Drawing.Size(148, 24)
        Me.lbl指示書種類_表示用.TabIndex = 26
        Me.lbl指示書種類_表示用.Text = "指示書種類を表示"
        Me.lbl指示書種類_表示用.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl指示期間_表示用
        '
        Me.lbl指示期間_表示用.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl指示期間_表示用.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl指示期間_表示用.Location = New System.Drawing.Point(726, 12)
        Me.lbl指示期間_表示用.Name = "lbl指示期間_表示用"
        Me.lbl指示期間_表示用.Size = New System.Drawing.Size(228, 38)
        Me.lbl指示期間_表示用.TabIndex = 25
        Me.lbl指示期間_表示用.Text = "指示期間を表示"
        '
        'My訪問看護記録書Ⅱ_提供S計画
        '
        Me.My訪問看護記録書Ⅱ_提供S計画._DB_TBL_NAME = "T_サービス計画_提供_訪問看護記録書Ⅱ"
        Me.My訪問看護記録書Ⅱ_提供S計画._IsInvokeClear中 = False
        Me.My訪問看護記録書Ⅱ_提供S計画._IsInvokeData2Screen中 = False
        Me.My訪問看護記録書Ⅱ_提供S計画._IsMyプログラム開始中 = False
        Me.My訪問看護記録書Ⅱ_提供S計画._IsNew = False
        Me.My訪問看護記録書Ⅱ_提供S計画._Vital_TBL_NAME = "T_日常業務_バイタル"
        Me.My訪問看護記録書Ⅱ_提供S計画.AutoScroll = True
        Me.My訪問看護記録書Ⅱ_提供S計画.Location = New System.Drawing.Point(222, 3)
        Me.My訪問看護記録書Ⅱ_提供S計画.Name = "My訪問看護記録書Ⅱ_提供S計画"
        Me.My訪問看護記録書Ⅱ_提供S計画.Size = New System.Drawing.Size(498, 578)
        Me.My訪問看護記録書Ⅱ_提供S計画.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(803, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "年月指定"
        '
        'cmb対象年月
        '
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.Location = New System.Drawing.Point(862, 73)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(120, 20)
        Me.cmb対象年月.TabIndex = 4
        Me.cmb対象年月.Tag = ""
        Me.ToolTip1.SetToolTip(Me.cmb対象年月, "訪問日時" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "を対象に絞り込みます")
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
        Me.My利用者パネル1.TabIndex = 10
        Me.My利用者パネル1.TabStop = False
        '
        'My提供サービス計画書ページ切り替え_訪問看護1
        '
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Location = New System.Drawing.Point(28, 122)
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Name = "My提供サービス計画書ページ切り替え_訪問看護1"
        Me.My提供サービス計画書ページ切り替え_訪問看護1.Size = New System.Drawing.Size(954, 40)
        Me.My提供サービス計画書ページ切り替え_訪問看護1.TabIndex = 17
        Me.My提供サービス計画書ページ切り替え_訪問看護1.TabStop = False
        Me.My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = TelmeVik.en.タブシート_番号.提供サービス計画書_訪問看護
        '
        'f提供サービス計画書_訪問看護記録書Ⅱ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1010, 667)
        Me.Controls.Add(Me.My提供サービス計画書ページ切り替え_訪問看護1)
        Me.Controls.Add(Me.cmb記録書Ⅱリスト)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmb対象年月)
        Me.Controls.Add(Me.pnl訪問看護指示書)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f提供サービス計画書_訪問看護記録書Ⅱ"
        Me.ShowInTaskbar = False
        Me.Text = "f提供サービス計画書_訪問看護指示書画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl訪問看護指示書.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmb記録書Ⅱリスト As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents pnl訪問看護指示書 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents My訪問看護記録書Ⅱ_提供S計画 As TelmeVik.My訪問看護記録書Ⅱ
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbl指示期間_表示用 As System.Windows.Forms.Label
    Friend WithEvents lbl指示書種類_表示用 As System.Windows.Forms.Label
    Friend WithEvents My提供サービス計画書ページ切り替え_訪問看護1 As TelmeVik.My提供サービス計画書ページ切り替え_訪問看護
End Class
