<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_注意事項
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn上移動 = New System.Windows.Forms.Button
        Me.btn下移動 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn先頭 = New System.Windows.Forms.Button
        Me.btn前10件 = New System.Windows.Forms.Button
        Me.btn次10件 = New System.Windows.Forms.Button
        Me.btn末尾 = New System.Windows.Forms.Button
        Me.lbl現在表示件数 = New System.Windows.Forms.Label
        Me.rb番号順 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.rb昇順 = New System.Windows.Forms.RadioButton
        Me.rb降順 = New System.Windows.Forms.RadioButton
        Me.lbl登録件数 = New System.Windows.Forms.Label
        Me.Panel追加行ベース = New System.Windows.Forms.Panel
        Me.Panel追加行 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn行追加 = New System.Windows.Forms.Button
        Me.btn行削除 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.My日常業務_検索パネル1 = New TelmeVik.My記録系_検索パネル
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel追加行ベース.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 75
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 75
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_1_利用者
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'cmb対象年月
        '
        Me.cmb対象年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb対象年月.DropDownHeight = 92
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.DropDownWidth = 200
        Me.cmb対象年月.Enabled = False
        Me.cmb対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.IntegralHeight = False
        Me.cmb対象年月.Location = New System.Drawing.Point(793, 70)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(114, 20)
        Me.cmb対象年月.TabIndex = 290
        Me.cmb対象年月.Tag = ""
        Me.cmb対象年月.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(734, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 328
        Me.Label7.Text = "表示年月"
        Me.Label7.Visible = False
        '
        'btn上移動
        '
        Me.btn上移動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn上移動.Location = New System.Drawing.Point(721, 623)
        Me.btn上移動.Name = "btn上移動"
        Me.btn上移動.Size = New System.Drawing.Size(68, 22)
        Me.btn上移動.TabIndex = 281
        Me.btn上移動.Tag = ""
        Me.btn上移動.Text = "上へ移動"
        Me.btn上移動.UseVisualStyleBackColor = True
        '
        'btn下移動
        '
        Me.btn下移動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn下移動.Location = New System.Drawing.Point(791, 623)
        Me.btn下移動.Name = "btn下移動"
        Me.btn下移動.Size = New System.Drawing.Size(68, 22)
        Me.btn下移動.TabIndex = 283
        Me.btn下移動.Tag = ""
        Me.btn下移動.Text = "下へ移動"
        Me.btn下移動.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn先頭)
        Me.GroupBox1.Controls.Add(Me.btn前10件)
        Me.GroupBox1.Controls.Add(Me.btn次10件)
        Me.GroupBox1.Controls.Add(Me.btn末尾)
        Me.GroupBox1.Controls.Add(Me.lbl現在表示件数)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(455, 126)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 43)
        Me.GroupBox1.TabIndex = 338
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'btn先頭
        '
        Me.btn先頭.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn先頭.Location = New System.Drawing.Point(6, 14)
        Me.btn先頭.Name = "btn先頭"
        Me.btn先頭.Size = New System.Drawing.Size(41, 22)
        Me.btn先頭.TabIndex = 293
        Me.btn先頭.Tag = ""
        Me.btn先頭.Text = "先頭"
        Me.btn先頭.UseVisualStyleBackColor = True
        '
        'btn前10件
        '
        Me.btn前10件.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn前10件.Location = New System.Drawing.Point(49, 14)
        Me.btn前10件.Name = "btn前10件"
        Me.btn前10件.Size = New System.Drawing.Size(62, 22)
        Me.btn前10件.TabIndex = 291
        Me.btn前10件.Tag = ""
        Me.btn前10件.Text = "前の30件"
        Me.btn前10件.UseVisualStyleBackColor = True
        '
        'btn次10件
        '
        Me.btn次10件.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn次10件.Location = New System.Drawing.Point(114, 14)
        Me.btn次10件.Name = "btn次10件"
        Me.btn次10件.Size = New System.Drawing.Size(62, 22)
        Me.btn次10件.TabIndex = 292
        Me.btn次10件.Tag = ""
        Me.btn次10件.Text = "次の30件"
        Me.btn次10件.UseVisualStyleBackColor = True
        '
        'btn末尾
        '
        Me.btn末尾.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn末尾.Location = New System.Drawing.Point(178, 14)
        Me.btn末尾.Name = "btn末尾"
        Me.btn末尾.Size = New System.Drawing.Size(41, 22)
        Me.btn末尾.TabIndex = 294
        Me.btn末尾.Tag = ""
        Me.btn末尾.Text = "末尾"
        Me.btn末尾.UseVisualStyleBackColor = True
        '
        'lbl現在表示件数
        '
        Me.lbl現在表示件数.AutoSize = True
        Me.lbl現在表示件数.Location = New System.Drawing.Point(233, 20)
        Me.lbl現在表示件数.Name = "lbl現在表示件数"
        Me.lbl現在表示件数.Size = New System.Drawing.Size(53, 12)
        Me.lbl現在表示件数.TabIndex = 296
        Me.lbl現在表示件数.Text = "000～000"
        '
        'rb番号順
        '
        Me.rb番号順.AutoSize = True
        Me.rb番号順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb番号順.Location = New System.Drawing.Point(65, 4)
        Me.rb番号順.Name = "rb番号順"
        Me.rb番号順.Size = New System.Drawing.Size(59, 16)
        Me.rb番号順.TabIndex = 337
        Me.rb番号順.TabStop = True
        Me.rb番号順.Tag = ""
        Me.rb番号順.Text = "番号順"
        Me.rb番号順.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 336
        Me.Label1.Text = "表示順："
        '
        'rb昇順
        '
        Me.rb昇順.AutoSize = True
        Me.rb昇順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb昇順.Location = New System.Drawing.Point(205, 4)
        Me.rb昇順.Name = "rb昇順"
        Me.rb昇順.Size = New System.Drawing.Size(71, 16)
        Me.rb昇順.TabIndex = 335
        Me.rb昇順.TabStop = True
        Me.rb昇順.Tag = ""
        Me.rb昇順.Text = "日付昇順"
        Me.rb昇順.UseVisualStyleBackColor = True
        '
        'rb降順
        '
        Me.rb降順.AutoSize = True
        Me.rb降順.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb降順.Location = New System.Drawing.Point(130, 4)
        Me.rb降順.Name = "rb降順"
        Me.rb降順.Size = New System.Drawing.Size(71, 16)
        Me.rb降順.TabIndex = 334
        Me.rb降順.TabStop = True
        Me.rb降順.Tag = ""
        Me.rb降順.Text = "日付降順"
        Me.rb降順.UseVisualStyleBackColor = True
        '
        'lbl登録件数
        '
        Me.lbl登録件数.AutoSize = True
        Me.lbl登録件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録件数.Location = New System.Drawing.Point(869, 627)
        Me.lbl登録件数.Name = "lbl登録件数"
        Me.lbl登録件数.Size = New System.Drawing.Size(41, 12)
        Me.lbl登録件数.TabIndex = 333
        Me.lbl登録件数.Tag = ""
        Me.lbl登録件数.Text = "Label1"
        '
        'Panel追加行ベース
        '
        Me.Panel追加行ベース.AutoScroll = True
        Me.Panel追加行ベース.Controls.Add(Me.Panel追加行)
        Me.Panel追加行ベース.Location = New System.Drawing.Point(461, 113)
        Me.Panel追加行ベース.Name = "Panel追加行ベース"
        Me.Panel追加行ベース.Size = New System.Drawing.Size(517, 504)
        Me.Panel追加行ベース.TabIndex = 332
        Me.Panel追加行ベース.Tag = ""
        '
        'Panel追加行
        '
        Me.Panel追加行.AutoSize = True
        Me.Panel追加行.Location = New System.Drawing.Point(0, 0)
        Me.Panel追加行.Name = "Panel追加行"
        Me.Panel追加行.Size = New System.Drawing.Size(496, 189)
        Me.Panel追加行.TabIndex = 0
        Me.Panel追加行.Tag = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.rb降順)
        Me.Panel1.Controls.Add(Me.rb昇順)
        Me.Panel1.Controls.Add(Me.rb番号順)
        Me.Panel1.Location = New System.Drawing.Point(452, 626)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(278, 21)
        Me.Panel1.TabIndex = 339
        Me.Panel1.Visible = False
        '
        'btn行追加
        '
        Me.btn行追加.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行追加.Location = New System.Drawing.Point(736, 47)
        Me.btn行追加.Name = "btn行追加"
        Me.btn行追加.Size = New System.Drawing.Size(60, 22)
        Me.btn行追加.TabIndex = 282
        Me.btn行追加.Tag = ""
        Me.btn行追加.Text = "行追加"
        Me.btn行追加.UseVisualStyleBackColor = True
        '
        'btn行削除
        '
        Me.btn行削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn行削除.Location = New System.Drawing.Point(925, 47)
        Me.btn行削除.Name = "btn行削除"
        Me.btn行削除.Size = New System.Drawing.Size(59, 22)
        Me.btn行削除.TabIndex = 284
        Me.btn行削除.Tag = ""
        Me.btn行削除.Text = "行削除"
        Me.btn行削除.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(464, 111)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(486, 1)
        Me.Panel2.TabIndex = 342
        '
        'My日常業務_検索パネル1
        '
        Me.My日常業務_検索パネル1.Location = New System.Drawing.Point(25, 102)
        Me.My日常業務_検索パネル1.Name = "My日常業務_検索パネル1"
        Me.My日常業務_検索パネル1.Size = New System.Drawing.Size(424, 537)
        Me.My日常業務_検索パネル1.TabIndex = 298
        Me.My日常業務_検索パネル1.パネル種類 = TelmeVik.My記録系_検索パネル.eパネル種類.注意事項
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.利用者情報
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 265
        '
        'f利用者_注意事項
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btn行削除)
        Me.Controls.Add(Me.btn行追加)
        Me.Controls.Add(Me.Panel追加行ベース)
        Me.Controls.Add(Me.btn上移動)
        Me.Controls.Add(Me.btn下移動)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl登録件数)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.My日常業務_検索パネル1)
        Me.Controls.Add(Me.cmb対象年月)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用者_注意事項"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel追加行ベース.ResumeLayout(False)
        Me.Panel追加行ベース.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents My日常業務_検索パネル1 As TelmeVik.My記録系_検索パネル
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn上移動 As System.Windows.Forms.Button
    Friend WithEvents btn下移動 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn先頭 As System.Windows.Forms.Button
    Friend WithEvents btn前10件 As System.Windows.Forms.Button
    Friend WithEvents btn次10件 As System.Windows.Forms.Button
    Friend WithEvents btn末尾 As System.Windows.Forms.Button
    Friend WithEvents lbl現在表示件数 As System.Windows.Forms.Label
    Friend WithEvents rb番号順 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb昇順 As System.Windows.Forms.RadioButton
    Friend WithEvents rb降順 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl登録件数 As System.Windows.Forms.Label
    Friend WithEvents Panel追加行ベース As System.Windows.Forms.Panel
    Friend WithEvents Panel追加行 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn行追加 As System.Windows.Forms.Button
    Friend WithEvents btn行削除 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
