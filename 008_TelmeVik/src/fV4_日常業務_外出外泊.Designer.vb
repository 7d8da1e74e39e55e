<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常業務_外出外泊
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_日常業務_外出外泊))
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbl件数_外出外泊 = New System.Windows.Forms.Label
        Me.lbl件数_全スケジュール = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.zBase支援用検索条件 = New System.Windows.Forms.Panel
        Me.cmbフロア = New System.Windows.Forms.ComboBox
        Me.baseビュー_日常業務 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.Myビュー_日常業務_外出外泊 = New Myビュー_日常業務_外出外泊管理
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MyGradSelectList1 = New MyGradSelectList
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.radio面会 = New System.Windows.Forms.RadioButton
        Me.radio受診 = New System.Windows.Forms.RadioButton
        Me.radioなし = New System.Windows.Forms.RadioButton
        Me.radio外泊 = New System.Windows.Forms.RadioButton
        Me.radio外出 = New System.Windows.Forms.RadioButton
        Me.MySelectYomi1 = New MySelectYomi
        Me.btn保存 = New System.Windows.Forms.Button
        Me.My日付表示パネル1 = New My日付表示パネル
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zBase支援用検索条件.SuspendLayout()
        Me.baseビュー_日常業務.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(79, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "期　　　間"
        '
        'lbl件数_外出外泊
        '
        Me.lbl件数_外出外泊.AutoSize = True
        Me.lbl件数_外出外泊.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl件数_外出外泊.Location = New System.Drawing.Point(931, 635)
        Me.lbl件数_外出外泊.Name = "lbl件数_外出外泊"
        Me.lbl件数_外出外泊.Size = New System.Drawing.Size(47, 12)
        Me.lbl件数_外出外泊.TabIndex = 288
        Me.lbl件数_外出外泊.Text = "計xxx件"
        '
        'lbl件数_全スケジュール
        '
        Me.lbl件数_全スケジュール.AutoSize = True
        Me.lbl件数_全スケジュール.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.lbl件数_全スケジュール.Location = New System.Drawing.Point(433, 73)
        Me.lbl件数_全スケジュール.Name = "lbl件数_全スケジュール"
        Me.lbl件数_全スケジュール.Size = New System.Drawing.Size(83, 12)
        Me.lbl件数_全スケジュール.TabIndex = 293
        Me.lbl件数_全スケジュール.Text = "ベッド数：xxx 床"
        '
        'Timer1
        '
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(604, 121)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(7, 7)
        Me.Panel2.TabIndex = 318
        Me.Panel2.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.Location = New System.Drawing.Point(705, 121)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(7, 7)
        Me.Panel4.TabIndex = 322
        Me.Panel4.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(0, 1)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(881, 21)
        Me.PictureBox5.TabIndex = 290
        Me.PictureBox5.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'zBase支援用検索条件
        '
        Me.zBase支援用検索条件.Controls.Add(Me.cmbフロア)
        Me.zBase支援用検索条件.Location = New System.Drawing.Point(47, 105)
        Me.zBase支援用検索条件.Name = "zBase支援用検索条件"
        Me.zBase支援用検索条件.Size = New System.Drawing.Size(118, 32)
        Me.zBase支援用検索条件.TabIndex = 563
        '
        'cmbフロア
        '
        Me.cmbフロア.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbフロア.FormattingEnabled = True
        Me.cmbフロア.Location = New System.Drawing.Point(3, 3)
        Me.cmbフロア.Name = "cmbフロア"
        Me.cmbフロア.Size = New System.Drawing.Size(112, 20)
        Me.cmbフロア.TabIndex = 282
        '
        'baseビュー_日常業務
        '
        Me.baseビュー_日常業務.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.baseビュー_日常業務.Controls.Add(Me.Label34)
        Me.baseビュー_日常業務.Controls.Add(Me.cmb対象年月)
        Me.baseビュー_日常業務.Controls.Add(Me.Myビュー_日常業務_外出外泊)
        Me.baseビュー_日常業務.Location = New System.Drawing.Point(44, 131)
        Me.baseビュー_日常業務.Name = "baseビュー_日常業務"
        Me.baseビュー_日常業務.Size = New System.Drawing.Size(918, 300)
        Me.baseビュー_日常業務.TabIndex = 564
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(8, 13)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 569
        Me.Label34.Text = "対象年月"
        '
        'cmb対象年月
        '
        Me.cmb対象年月.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb対象年月.DropDownHeight = 92
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.DropDownWidth = 200
        Me.cmb対象年月.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb対象年月.FormattingEnabled = True
        Me.cmb対象年月.IntegralHeight = False
        Me.cmb対象年月.Location = New System.Drawing.Point(67, 7)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(114, 23)
        Me.cmb対象年月.TabIndex = 568
        '
        'Myビュー_日常業務_外出外泊
        '
        Me.Myビュー_日常業務_外出外泊.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Myビュー_日常業務_外出外泊.Clickスケジュール = Nothing
        Me.Myビュー_日常業務_外出外泊.Click利用者 = Nothing
        Me.Myビュー_日常業務_外出外泊.Click外出外泊 = Nothing
        Me.Myビュー_日常業務_外出外泊.Items = Nothing
        Me.Myビュー_日常業務_外出外泊.Items_外出外泊 = Nothing
        Me.Myビュー_日常業務_外出外泊.Location = New System.Drawing.Point(0, 0)
        Me.Myビュー_日常業務_外出外泊.Name = "Myビュー_日常業務_外出外泊"
        Me.Myビュー_日常業務_外出外泊.Size = New System.Drawing.Size(914, 296)
        Me.Myビュー_日常業務_外出外泊.TabIndex = 0
        Me.Myビュー_日常業務_外出外泊.対象日 = New Date(2009, 8, 27, 0, 0, 0, 0)
        Me.Myビュー_日常業務_外出外泊.表示用_Items = Nothing
        Me.Myビュー_日常業務_外出外泊.表示用Items_外出外泊 = Nothing
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.MyGradSelectList1)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Location = New System.Drawing.Point(42, 453)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(885, 195)
        Me.Panel1.TabIndex = 565
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(792, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 313
        Me.Label6.Text = "記録日時"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(449, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 12)
        Me.Label5.TabIndex = 312
        Me.Label5.Text = "コメント"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(308, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 311
        Me.Label4.Text = "外出外泊先"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(207, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 310
        Me.Label2.Text = "利用者名"
        '
        'MyGradSelectList1
        '
        Me.MyGradSelectList1._MyIs有効_ホイール = False
        Me.MyGradSelectList1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyGradSelectList1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MyGradSelectList1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My無効_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyGradSelectList1._My無効_表面色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My行の高さ = 17
        Me.MyGradSelectList1._My行表示_無変化 = False
        Me.MyGradSelectList1._My行間 = 0
        Me.MyGradSelectList1._My行頭Index = -1
        Me.MyGradSelectList1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My通常_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyGradSelectList1._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.MyGradSelectList1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1.ListIndex = -1
        Me.MyGradSelectList1.ListIndexWithNoEvent = -1
        Me.MyGradSelectList1.Location = New System.Drawing.Point(1, 22)
        Me.MyGradSelectList1.Name = "MyGradSelectList1"
        Me.MyGradSelectList1.Size = New System.Drawing.Size(880, 170)
        Me.MyGradSelectList1.TabIndex = 309
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.radio面会)
        Me.Panel3.Controls.Add(Me.radio受診)
        Me.Panel3.Controls.Add(Me.radioなし)
        Me.Panel3.Controls.Add(Me.radio外泊)
        Me.Panel3.Controls.Add(Me.radio外出)
        Me.Panel3.Location = New System.Drawing.Point(44, 434)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(314, 17)
        Me.Panel3.TabIndex = 566
        '
        'radio面会
        '
        Me.radio面会.AutoSize = True
        Me.radio面会.Location = New System.Drawing.Point(202, 2)
        Me.radio面会.Name = "radio面会"
        Me.radio面会.Size = New System.Drawing.Size(47, 16)
        Me.radio面会.TabIndex = 393
        Me.radio面会.TabStop = True
        Me.radio面会.Text = "面会"
        Me.radio面会.UseVisualStyleBackColor = True
        '
        'radio受診
        '
        Me.radio受診.AutoSize = True
        Me.radio受診.Location = New System.Drawing.Point(137, 2)
        Me.radio受診.Name = "radio受診"
        Me.radio受診.Size = New System.Drawing.Size(47, 16)
        Me.radio受診.TabIndex = 392
        Me.radio受診.TabStop = True
        Me.radio受診.Text = "受診"
        Me.radio受診.UseVisualStyleBackColor = True
        '
        'radioなし
        '
        Me.radioなし.AutoSize = True
        Me.radioなし.Location = New System.Drawing.Point(267, 2)
        Me.radioなし.Name = "radioなし"
        Me.radioなし.Size = New System.Drawing.Size(42, 16)
        Me.radioなし.TabIndex = 391
        Me.radioなし.TabStop = True
        Me.radioなし.Text = "なし"
        Me.radioなし.UseVisualStyleBackColor = True
        '
        'radio外泊
        '
        Me.radio外泊.AutoSize = True
        Me.radio外泊.Location = New System.Drawing.Point(72, 2)
        Me.radio外泊.Name = "radio外泊"
        Me.radio外泊.Size = New System.Drawing.Size(47, 16)
        Me.radio外泊.TabIndex = 390
        Me.radio外泊.TabStop = True
        Me.radio外泊.Text = "外泊"
        Me.radio外泊.UseVisualStyleBackColor = True
        '
        'radio外出
        '
        Me.radio外出.AutoSize = True
        Me.radio外出.Location = New System.Drawing.Point(7, 2)
        Me.radio外出.Name = "radio外出"
        Me.radio外出.Size = New System.Drawing.Size(47, 16)
        Me.radio外出.TabIndex = 389
        Me.radio外出.TabStop = True
        Me.radio外出.Text = "外出"
        Me.radio外出.UseVisualStyleBackColor = True
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(171, 109)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 24)
        Me.MySelectYomi1.TabIndex = 308
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(809, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(54, 22)
        Me.btn保存.TabIndex = 567
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.日常業務
        Me.My日付表示パネル1._My日付 = New Date(2010, 4, 14, 17, 31, 25, 437)
        Me.My日付表示パネル1._My日付情報_表示 = True
        Me.My日付表示パネル1._My表示パターン = My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日_時分秒
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 569
        '
        'fV4_日常業務_外出外泊
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lbl件数_外出外泊)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.baseビュー_日常業務)
        Me.Controls.Add(Me.zBase支援用検索条件)
        Me.Controls.Add(Me.MySelectYomi1)
        Me.Controls.Add(Me.lbl件数_全スケジュール)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常業務_外出外泊"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zBase支援用検索条件.ResumeLayout(False)
        Me.baseビュー_日常業務.ResumeLayout(False)
        Me.baseビュー_日常業務.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl件数_外出外泊 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl件数_全スケジュール As System.Windows.Forms.Label
    Friend WithEvents MySelectYomi1 As MySelectYomi
    Friend WithEvents MyGradSelectList1 As MyGradSelectList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents zBase支援用検索条件 As System.Windows.Forms.Panel
    Friend WithEvents cmbフロア As System.Windows.Forms.ComboBox
    Friend WithEvents baseビュー_日常業務 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents radio外出 As System.Windows.Forms.RadioButton
    Friend WithEvents radioなし As System.Windows.Forms.RadioButton
    Friend WithEvents radio外泊 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Myビュー_日常業務_外出外泊 As Myビュー_日常業務_外出外泊管理
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents My日付表示パネル1 As My日付表示パネル
    Friend WithEvents radio面会 As System.Windows.Forms.RadioButton
    Friend WithEvents radio受診 As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
End Class
