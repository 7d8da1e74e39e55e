<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgサービス開始終了設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgサービス開始終了設定))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btn全員を選択 = New System.Windows.Forms.Button()
        Me.btn最初に戻す = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.lbl出欠席 = New System.Windows.Forms.Label()
        Me.lbl氏名 = New System.Windows.Forms.Label()
        Me.lbl開始終了時間 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lbl件数 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtメモ = New System.Windows.Forms.TextBox()
        Me.radio終了 = New System.Windows.Forms.RadioButton()
        Me.radio開始 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.grp関連情報への登録 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txt内容 = New System.Windows.Forms.TextBox()
        Me.btnサービス開始終了入力内容複写 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chk連絡メールで通知 = New System.Windows.Forms.CheckBox()
        Me.cmb連絡メール_グループ = New System.Windows.Forms.ComboBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.lbl対象年月日 = New System.Windows.Forms.Label()
        Me.MyCombo職員情報1 = New TelmeVik.MyCombo職員情報()
        Me.time記録日時 = New TelmeVik.MyTime()
        Me.date記録日時 = New TelmeVik.MyDate()
        Me.My一覧SelectList1 = New TelmeVik.My一覧SelectList()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grp関連情報への登録.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.68539!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.5618!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.20749!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.05475!))
        Me.TableLayoutPanel1.Controls.Add(Me.btn全員を選択, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn最初に戻す, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 4, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(18, 599)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(435, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btn全員を選択
        '
        Me.btn全員を選択.Location = New System.Drawing.Point(3, 3)
        Me.btn全員を選択.Name = "btn全員を選択"
        Me.btn全員を選択.Size = New System.Drawing.Size(84, 21)
        Me.btn全員を選択.TabIndex = 1
        Me.btn全員を選択.Text = "チェックをはずす"
        Me.btn全員を選択.UseVisualStyleBackColor = True
        '
        'btn最初に戻す
        '
        Me.btn最初に戻す.Location = New System.Drawing.Point(94, 3)
        Me.btn最初に戻す.Name = "btn最初に戻す"
        Me.btn最初に戻す.Size = New System.Drawing.Size(81, 21)
        Me.btn最初に戻す.TabIndex = 2
        Me.btn最初に戻す.Text = "最初に戻す"
        Me.btn最初に戻す.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(279, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(361, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.lbl出欠席)
        Me.Panel14.Controls.Add(Me.My一覧SelectList1)
        Me.Panel14.Controls.Add(Me.lbl氏名)
        Me.Panel14.Controls.Add(Me.lbl開始終了時間)
        Me.Panel14.Controls.Add(Me.PictureBox3)
        Me.Panel14.Location = New System.Drawing.Point(23, 160)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(432, 228)
        Me.Panel14.TabIndex = 196
        '
        'lbl出欠席
        '
        Me.lbl出欠席.AutoSize = True
        Me.lbl出欠席.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl出欠席.Location = New System.Drawing.Point(256, 4)
        Me.lbl出欠席.Name = "lbl出欠席"
        Me.lbl出欠席.Size = New System.Drawing.Size(41, 12)
        Me.lbl出欠席.TabIndex = 184
        Me.lbl出欠席.Text = "出欠席"
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl氏名.Location = New System.Drawing.Point(24, 4)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(29, 12)
        Me.lbl氏名.TabIndex = 181
        Me.lbl氏名.Text = "氏名"
        '
        'lbl開始終了時間
        '
        Me.lbl開始終了時間.AutoSize = True
        Me.lbl開始終了時間.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl開始終了時間.Location = New System.Drawing.Point(131, 4)
        Me.lbl開始終了時間.Name = "lbl開始終了時間"
        Me.lbl開始終了時間.Size = New System.Drawing.Size(83, 12)
        Me.lbl開始終了時間.TabIndex = 180
        Me.lbl開始終了時間.Text = "開始・終了時間"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(430, 19)
        Me.PictureBox3.TabIndex = 182
        Me.PictureBox3.TabStop = False
        '
        'lbl件数
        '
        Me.lbl件数.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl件数.Location = New System.Drawing.Point(87, 391)
        Me.lbl件数.Name = "lbl件数"
        Me.lbl件数.Size = New System.Drawing.Size(368, 12)
        Me.lbl件数.TabIndex = 1
        Me.lbl件数.Text = "1/1 件"
        Me.lbl件数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtメモ)
        Me.Panel1.Controls.Add(Me.radio終了)
        Me.Panel1.Controls.Add(Me.radio開始)
        Me.Panel1.Location = New System.Drawing.Point(23, 98)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 56)
        Me.Panel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 12)
        Me.Label3.TabIndex = 200
        Me.Label3.Text = "メモ："
        '
        'txtメモ
        '
        Me.txtメモ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtメモ.Location = New System.Drawing.Point(47, 28)
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.Size = New System.Drawing.Size(365, 19)
        Me.txtメモ.TabIndex = 3
        '
        'radio終了
        '
        Me.radio終了.AutoSize = True
        Me.radio終了.Location = New System.Drawing.Point(113, 6)
        Me.radio終了.Name = "radio終了"
        Me.radio終了.Size = New System.Drawing.Size(47, 16)
        Me.radio終了.TabIndex = 2
        Me.radio終了.TabStop = True
        Me.radio終了.Text = "終了"
        Me.radio終了.UseVisualStyleBackColor = True
        '
        'radio開始
        '
        Me.radio開始.AutoSize = True
        Me.radio開始.Location = New System.Drawing.Point(49, 6)
        Me.radio開始.Name = "radio開始"
        Me.radio開始.Size = New System.Drawing.Size(47, 16)
        Me.radio開始.TabIndex = 1
        Me.radio開始.TabStop = True
        Me.radio開始.Text = "開始"
        Me.radio開始.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.MyCombo職員情報1)
        Me.GroupBox2.Controls.Add(Me.time記録日時)
        Me.GroupBox2.Controls.Add(Me.date記録日時)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Location = New System.Drawing.Point(23, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 44)
        Me.GroupBox2.TabIndex = 197
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "記録日時"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(225, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 391
        Me.Label26.Text = "報告者名"
        '
        'grp関連情報への登録
        '
        Me.grp関連情報への登録.Controls.Add(Me.Panel3)
        Me.grp関連情報への登録.Location = New System.Drawing.Point(18, 409)
        Me.grp関連情報への登録.Name = "grp関連情報への登録"
        Me.grp関連情報への登録.Size = New System.Drawing.Size(435, 186)
        Me.grp関連情報への登録.TabIndex = 198
        Me.grp関連情報への登録.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.txt内容)
        Me.Panel3.Controls.Add(Me.btnサービス開始終了入力内容複写)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Location = New System.Drawing.Point(11, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(406, 158)
        Me.Panel3.TabIndex = 396
        '
        'txt内容
        '
        Me.txt内容.AcceptsReturn = True
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt内容.Location = New System.Drawing.Point(20, 83)
        Me.txt内容.MaxLength = 400
        Me.txt内容.Multiline = True
        Me.txt内容.Name = "txt内容"
        Me.txt内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt内容.Size = New System.Drawing.Size(360, 66)
        Me.txt内容.TabIndex = 393
        Me.txt内容.Text = "あ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "い" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "う" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "え" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "か"
        '
        'btnサービス開始終了入力内容複写
        '
        Me.btnサービス開始終了入力内容複写.Location = New System.Drawing.Point(20, 55)
        Me.btnサービス開始終了入力内容複写.Name = "btnサービス開始終了入力内容複写"
        Me.btnサービス開始終了入力内容複写.Size = New System.Drawing.Size(168, 22)
        Me.btnサービス開始終了入力内容複写.TabIndex = 394
        Me.btnサービス開始終了入力内容複写.Text = "入力内容を複写"
        Me.btnサービス開始終了入力内容複写.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.chk連絡メールで通知)
        Me.Panel2.Controls.Add(Me.cmb連絡メール_グループ)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(396, 48)
        Me.Panel2.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(26, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 12)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "送信先の職員グループ："
        '
        'chk連絡メールで通知
        '
        Me.chk連絡メールで通知.AutoSize = True
        Me.chk連絡メールで通知.Location = New System.Drawing.Point(5, 3)
        Me.chk連絡メールで通知.Name = "chk連絡メールで通知"
        Me.chk連絡メールで通知.Size = New System.Drawing.Size(353, 16)
        Me.chk連絡メールで通知.TabIndex = 9
        Me.chk連絡メールで通知.Text = "保存時に「連絡メール」を送信する（タイトル：サービス開始・終了記録）"
        Me.chk連絡メールで通知.UseVisualStyleBackColor = True
        '
        'cmb連絡メール_グループ
        '
        Me.cmb連絡メール_グループ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb連絡メール_グループ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb連絡メール_グループ.FormattingEnabled = True
        Me.cmb連絡メール_グループ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb連絡メール_グループ.Location = New System.Drawing.Point(151, 21)
        Me.cmb連絡メール_グループ.MaxLength = 3
        Me.cmb連絡メール_グループ.Name = "cmb連絡メール_グループ"
        Me.cmb連絡メール_グループ.Size = New System.Drawing.Size(182, 23)
        Me.cmb連絡メール_グループ.TabIndex = 10
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.lbl対象年月日)
        Me.Panel13.Location = New System.Drawing.Point(23, 7)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(430, 37)
        Me.Panel13.TabIndex = 544
        '
        'lbl対象年月日
        '
        Me.lbl対象年月日.AutoSize = True
        Me.lbl対象年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl対象年月日.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl対象年月日.ForeColor = System.Drawing.Color.White
        Me.lbl対象年月日.Location = New System.Drawing.Point(6, 8)
        Me.lbl対象年月日.Name = "lbl対象年月日"
        Me.lbl対象年月日.Size = New System.Drawing.Size(136, 16)
        Me.lbl対象年月日.TabIndex = 515
        Me.lbl対象年月日.Text = "平成23年10月11日"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1._Isリスト先頭に空行あり = True
        Me.MyCombo職員情報1._Selected職員Key = ""
        Me.MyCombo職員情報1._指定サービス種類 = CType(0, Short)
        Me.MyCombo職員情報1._空行のキャプション = ""
        Me.MyCombo職員情報1.BackColor = System.Drawing.Color.White
        Me.MyCombo職員情報1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MyCombo職員情報1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.MyCombo職員情報1.FormattingEnabled = True
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(285, 14)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(129, 23)
        Me.MyCombo職員情報1.TabIndex = 395
        Me.MyCombo職員情報1.Tag = ""
        '
        'time記録日時
        '
        Me.time記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time記録日時.Location = New System.Drawing.Point(170, 18)
        Me.time記録日時.Name = "time記録日時"
        Me.time記録日時.Size = New System.Drawing.Size(38, 19)
        Me.time記録日時.TabIndex = 1
        '
        'date記録日時
        '
        Me.date記録日時._MyIsReadOnly = False
        Me.date記録日時._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date記録日時._MyIsボタン表示 = True
        Me.date記録日時._My日付 = New Date(CType(0, Long))
        Me.date記録日時.BackColor = System.Drawing.Color.White
        Me.date記録日時.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date記録日時.Location = New System.Drawing.Point(36, 18)
        Me.date記録日時.Name = "date記録日時"
        Me.date記録日時.Size = New System.Drawing.Size(126, 19)
        Me.date記録日時.TabIndex = 0
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 0
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(1, 20)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(429, 204)
        Me.My一覧SelectList1.TabIndex = 183
        '
        'dlgサービス開始終了設定
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(465, 637)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.grp関連情報への登録)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lbl件数)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgサービス開始終了設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "通所介護　出欠席　一括設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grp関連情報への登録.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents My一覧SelectList1 As My一覧SelectList
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents lbl開始終了時間 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btn全員を選択 As System.Windows.Forms.Button
    Friend WithEvents btn最初に戻す As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lbl件数 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents radio終了 As System.Windows.Forms.RadioButton
    Friend WithEvents radio開始 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtメモ As System.Windows.Forms.TextBox
    Friend WithEvents lbl出欠席 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MyCombo職員情報1 As TelmeVik.MyCombo職員情報
    Friend WithEvents time記録日時 As TelmeVik.MyTime
    Friend WithEvents date記録日時 As TelmeVik.MyDate
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents grp関連情報への登録 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chk連絡メールで通知 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb連絡メール_グループ As System.Windows.Forms.ComboBox
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents btnサービス開始終了入力内容複写 As System.Windows.Forms.Button
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents lbl対象年月日 As System.Windows.Forms.Label

End Class
