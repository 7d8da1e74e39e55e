<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常業務_職員行動予定表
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_日常業務_職員行動予定表))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb職員グループ = New System.Windows.Forms.ComboBox
        Me.radio全員 = New System.Windows.Forms.RadioButton
        Me.radio職員グループ指定 = New System.Windows.Forms.RadioButton
        Me.My日常業務_予定表_PageButton1 = New TelmeVik.My日常業務_予定表_PageButton
        Me.lbl対象者_合計 = New System.Windows.Forms.Label
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lbl翌日 = New System.Windows.Forms.Label
        Me.lbl当日行動予定 = New System.Windows.Forms.Label
        Me.lbl前日 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lst行動予定 = New TelmeVik.MyGradSelectList
        Me.lbl対象日 = New System.Windows.Forms.Label
        Me.btn前日へ = New System.Windows.Forms.Button
        Me.btn翌日へ = New System.Windows.Forms.Button
        Me.date対象年月日 = New TelmeVik.MyDate
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル
        Me.My日常業務_報告連絡PageButton1 = New TelmeVik.My日常業務_報告連絡PageButton
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.My日常業務_予定表_PageButton1)
        Me.GroupBox2.Controls.Add(Me.lbl対象者_合計)
        Me.GroupBox2.Controls.Add(Me.MySelectYomi1)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Location = New System.Drawing.Point(25, 113)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(928, 530)
        Me.GroupBox2.TabIndex = 586
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "【事業所予定表・職員行動予定表・自己行動予定表】"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmb職員グループ)
        Me.Panel1.Controls.Add(Me.radio全員)
        Me.Panel1.Controls.Add(Me.radio職員グループ指定)
        Me.Panel1.Location = New System.Drawing.Point(34, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 27)
        Me.Panel1.TabIndex = 591
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 590
        Me.Label1.Text = "表示選択"
        '
        'cmb職員グループ
        '
        Me.cmb職員グループ.BackColor = System.Drawing.Color.White
        Me.cmb職員グループ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb職員グループ.FormattingEnabled = True
        Me.cmb職員グループ.Location = New System.Drawing.Point(253, 2)
        Me.cmb職員グループ.Name = "cmb職員グループ"
        Me.cmb職員グループ.Size = New System.Drawing.Size(185, 20)
        Me.cmb職員グループ.TabIndex = 581
        '
        'radio全員
        '
        Me.radio全員.AutoSize = True
        Me.radio全員.Location = New System.Drawing.Point(78, 5)
        Me.radio全員.Name = "radio全員"
        Me.radio全員.Size = New System.Drawing.Size(47, 16)
        Me.radio全員.TabIndex = 584
        Me.radio全員.TabStop = True
        Me.radio全員.Text = "全員"
        Me.radio全員.UseVisualStyleBackColor = True
        '
        'radio職員グループ指定
        '
        Me.radio職員グループ指定.AutoSize = True
        Me.radio職員グループ指定.Location = New System.Drawing.Point(139, 5)
        Me.radio職員グループ指定.Name = "radio職員グループ指定"
        Me.radio職員グループ指定.Size = New System.Drawing.Size(109, 16)
        Me.radio職員グループ指定.TabIndex = 583
        Me.radio職員グループ指定.TabStop = True
        Me.radio職員グループ指定.Text = "職員グループ指定"
        Me.radio職員グループ指定.UseVisualStyleBackColor = True
        '
        'My日常業務_予定表_PageButton1
        '
        Me.My日常業務_予定表_PageButton1.Location = New System.Drawing.Point(10, 23)
        Me.My日常業務_予定表_PageButton1.Name = "My日常業務_予定表_PageButton1"
        Me.My日常業務_予定表_PageButton1.Size = New System.Drawing.Size(443, 24)
        Me.My日常業務_予定表_PageButton1.TabIndex = 589
        '
        'lbl対象者_合計
        '
        Me.lbl対象者_合計.AutoSize = True
        Me.lbl対象者_合計.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl対象者_合計.Location = New System.Drawing.Point(38, 512)
        Me.lbl対象者_合計.Name = "lbl対象者_合計"
        Me.lbl対象者_合計.Size = New System.Drawing.Size(71, 12)
        Me.lbl対象者_合計.TabIndex = 586
        Me.lbl対象者_合計.Text = "対象者999名"
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(484, 64)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 582
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel6.Controls.Add(Me.lbl翌日)
        Me.Panel6.Controls.Add(Me.lbl当日行動予定)
        Me.Panel6.Controls.Add(Me.lbl前日)
        Me.Panel6.Controls.Add(Me.Label36)
        Me.Panel6.Controls.Add(Me.PictureBox2)
        Me.Panel6.Controls.Add(Me.lst行動予定)
        Me.Panel6.Location = New System.Drawing.Point(33, 89)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(872, 418)
        Me.Panel6.TabIndex = 575
        '
        'lbl翌日
        '
        Me.lbl翌日.AutoSize = True
        Me.lbl翌日.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lbl翌日.ForeColor = System.Drawing.Color.Black
        Me.lbl翌日.Location = New System.Drawing.Point(696, 7)
        Me.lbl翌日.Name = "lbl翌日"
        Me.lbl翌日.Size = New System.Drawing.Size(105, 12)
        Me.lbl翌日.TabIndex = 469
        Me.lbl翌日.Text = "翌日（xx月xx日 月）"
        '
        'lbl当日行動予定
        '
        Me.lbl当日行動予定.AutoSize = True
        Me.lbl当日行動予定.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lbl当日行動予定.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl当日行動予定.Location = New System.Drawing.Point(385, 7)
        Me.lbl当日行動予定.Name = "lbl当日行動予定"
        Me.lbl当日行動予定.Size = New System.Drawing.Size(157, 12)
        Me.lbl当日行動予定.TabIndex = 468
        Me.lbl当日行動予定.Text = "当日行動予定（XX月XX日 日）"
        '
        'lbl前日
        '
        Me.lbl前日.AutoSize = True
        Me.lbl前日.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lbl前日.ForeColor = System.Drawing.Color.Blue
        Me.lbl前日.Location = New System.Drawing.Point(135, 7)
        Me.lbl前日.Name = "lbl前日"
        Me.lbl前日.Size = New System.Drawing.Size(105, 12)
        Me.lbl前日.TabIndex = 466
        Me.lbl前日.Text = "前日（xx月xx日 土）"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(30, 7)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 12)
        Me.Label36.TabIndex = 465
        Me.Label36.Text = "職員名"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(866, 21)
        Me.PictureBox2.TabIndex = 464
        Me.PictureBox2.TabStop = False
        '
        'lst行動予定
        '
        Me.lst行動予定._MyIs有効_ホイール = False
        Me.lst行動予定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lst行動予定._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.lst行動予定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.lst行動予定._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.lst行動予定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst行動予定._My無効_左上枠色 = System.Drawing.Color.White
        Me.lst行動予定._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lst行動予定._My無効_表面色 = System.Drawing.Color.White
        Me.lst行動予定._My行の高さ = 17
        Me.lst行動予定._My行表示_無変化 = False
        Me.lst行動予定._My行間 = 0
        Me.lst行動予定._My行頭Index = -1
        Me.lst行動予定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.lst行動予定._My通常_左上枠色 = System.Drawing.Color.White
        Me.lst行動予定._My通常_文字色 = System.Drawing.Color.Black
        Me.lst行動予定._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lst行動予定._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lst行動予定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst行動予定._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.lst行動予定._My選択中_文字色 = System.Drawing.Color.White
        Me.lst行動予定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.lst行動予定.ListIndex = -1
        Me.lst行動予定.ListIndexWithNoEvent = -1
        Me.lst行動予定.Location = New System.Drawing.Point(3, 24)
        Me.lst行動予定.Name = "lst行動予定"
        Me.lst行動予定.Size = New System.Drawing.Size(866, 393)
        Me.lst行動予定.TabIndex = 467
        '
        'lbl対象日
        '
        Me.lbl対象日.AutoSize = True
        Me.lbl対象日.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.lbl対象日.Location = New System.Drawing.Point(442, 70)
        Me.lbl対象日.Name = "lbl対象日"
        Me.lbl対象日.Size = New System.Drawing.Size(41, 12)
        Me.lbl対象日.TabIndex = 578
        Me.lbl対象日.Text = "対象日"
        '
        'btn前日へ
        '
        Me.btn前日へ.Location = New System.Drawing.Point(620, 63)
        Me.btn前日へ.Name = "btn前日へ"
        Me.btn前日へ.Size = New System.Drawing.Size(19, 23)
        Me.btn前日へ.TabIndex = 592
        Me.btn前日へ.Text = "←"
        Me.btn前日へ.UseVisualStyleBackColor = True
        '
        'btn翌日へ
        '
        Me.btn翌日へ.Location = New System.Drawing.Point(642, 63)
        Me.btn翌日へ.Name = "btn翌日へ"
        Me.btn翌日へ.Size = New System.Drawing.Size(19, 23)
        Me.btn翌日へ.TabIndex = 593
        Me.btn翌日へ.Text = "→"
        Me.btn翌日へ.UseVisualStyleBackColor = True
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(CType(0, Long))
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.Location = New System.Drawing.Point(489, 65)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.date対象年月日.TabIndex = 579
        Me.date対象年月日.Tag = ""
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付 = New Date(2010, 4, 21, 21, 2, 8, 581)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.日常業務_予定表_年月日_本日表示あり
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 590
        '
        'My日常業務_報告連絡PageButton1
        '
        Me.My日常業務_報告連絡PageButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.My日常業務_報告連絡PageButton1.Location = New System.Drawing.Point(431, 45)
        Me.My日常業務_報告連絡PageButton1.Name = "My日常業務_報告連絡PageButton1"
        Me.My日常業務_報告連絡PageButton1.Size = New System.Drawing.Size(260, 38)
        Me.My日常業務_報告連絡PageButton1.TabIndex = 138
        '
        'fV4_日常業務_職員行動予定表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn翌日へ)
        Me.Controls.Add(Me.date対象年月日)
        Me.Controls.Add(Me.btn前日へ)
        Me.Controls.Add(Me.lbl対象日)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.My日常業務_報告連絡PageButton1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常業務_職員行動予定表"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My日常業務_報告連絡PageButton1 As My日常業務_報告連絡PageButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbl前日 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lst行動予定 As MyGradSelectList
    Friend WithEvents date対象年月日 As MyDate
    Friend WithEvents lbl対象日 As System.Windows.Forms.Label
    Friend WithEvents cmb職員グループ As System.Windows.Forms.ComboBox
    Friend WithEvents MySelectYomi1 As MySelectYomi
    Friend WithEvents radio全員 As System.Windows.Forms.RadioButton
    Friend WithEvents radio職員グループ指定 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl対象者_合計 As System.Windows.Forms.Label
    Friend WithEvents My日常業務_予定表_PageButton1 As My日常業務_予定表_PageButton
    Friend WithEvents My日付表示パネル1 As My日付表示パネル
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl翌日 As System.Windows.Forms.Label
    Friend WithEvents lbl当日行動予定 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn翌日へ As System.Windows.Forms.Button
    Friend WithEvents btn前日へ As System.Windows.Forms.Button
End Class
