<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f施設利用管理_空床管理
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
        Me.components = New System.ComponentModel.Container()
        Me.lbl件数_全スケジュール = New System.Windows.Forms.Label()
        Me.baseビュー_日常業務 = New System.Windows.Forms.Panel()
        Me.Myビュー_日常業務デイ1 = New TelmeVik.Myビュー_施設利用管理_空床管理()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.dateカレンダー = New TelmeVik.MyCalendar()
        Me.cmbフロア = New System.Windows.Forms.ComboBox()
        Me.cmb性別 = New System.Windows.Forms.ComboBox()
        Me.hist期間 = New TelmeVik.MyHistoryCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル()
        Me.baseビュー_日常業務.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl件数_全スケジュール
        '
        Me.lbl件数_全スケジュール.AutoSize = True
        Me.lbl件数_全スケジュール.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lbl件数_全スケジュール.Location = New System.Drawing.Point(433, 73)
        Me.lbl件数_全スケジュール.Name = "lbl件数_全スケジュール"
        Me.lbl件数_全スケジュール.Size = New System.Drawing.Size(93, 12)
        Me.lbl件数_全スケジュール.TabIndex = 293
        Me.lbl件数_全スケジュール.Text = "部屋件数：xxx 件"
        '
        'baseビュー_日常業務
        '
        Me.baseビュー_日常業務.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.baseビュー_日常業務.Controls.Add(Me.Myビュー_日常業務デイ1)
        Me.baseビュー_日常業務.Location = New System.Drawing.Point(38, 224)
        Me.baseビュー_日常業務.Name = "baseビュー_日常業務"
        Me.baseビュー_日常業務.Size = New System.Drawing.Size(918, 418)
        Me.baseビュー_日常業務.TabIndex = 312
        '
        'Myビュー_日常業務デイ1
        '
        Me.Myビュー_日常業務デイ1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Myビュー_日常業務デイ1.Clickスケジュール = Nothing
        Me.Myビュー_日常業務デイ1.Click利用者 = Nothing
        Me.Myビュー_日常業務デイ1.Items = Nothing
        Me.Myビュー_日常業務デイ1.Location = New System.Drawing.Point(0, -2)
        Me.Myビュー_日常業務デイ1.Name = "Myビュー_日常業務デイ1"
        Me.Myビュー_日常業務デイ1.Size = New System.Drawing.Size(915, 417)
        Me.Myビュー_日常業務デイ1.TabIndex = 312
        Me.Myビュー_日常業務デイ1.対象日 = New Date(2008, 9, 2, 0, 0, 0, 0)
        Me.Myビュー_日常業務デイ1.表示用_Items = Nothing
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
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'dateカレンダー
        '
        Me.dateカレンダー._MyIsExtraデータ表示 = False
        Me.dateカレンダー._MyIsクローズボタン = False
        Me.dateカレンダー._MyIs前月_前年ボタン表示 = True
        Me.dateカレンダー._MyIs日付複数選択可 = False
        Me.dateカレンダー._MyIs月固定 = False
        Me.dateカレンダー._MyIs月移動時にクリックイベントを発生させる = False
        Me.dateカレンダー._MyIs次月_翌年ボタン表示 = True
        Me.dateカレンダー._Myデフォルト年月 = New Date(2007, 8, 19, 0, 0, 0, 0)
        Me.dateカレンダー._Myデフォルト日付 = 0
        Me.dateカレンダー._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.dateカレンダー._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dateカレンダー._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー._My当日_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.dateカレンダー._My文字フォント = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.dateカレンダー._My無効_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dateカレンダー._My無効_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My無効日付リスト = Nothing
        Me.dateカレンダー._My通常_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー._My通常_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー._My通常_表面色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.dateカレンダー._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.dateカレンダー._My選択中_文字色 = System.Drawing.Color.White
        Me.dateカレンダー._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.dateカレンダー._My選択日リスト = New Boolean() {True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
        Me.dateカレンダー.Is選択済みの日付の再クリックを無視 = False
        Me.dateカレンダー.Location = New System.Drawing.Point(739, 49)
        Me.dateカレンダー.Name = "dateカレンダー"
        Me.dateカレンダー.Size = New System.Drawing.Size(185, 150)
        Me.dateカレンダー.TabIndex = 341
        Me.dateカレンダー.Visible = False
        '
        'cmbフロア
        '
        Me.cmbフロア.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbフロア.FormattingEnabled = True
        Me.cmbフロア.Location = New System.Drawing.Point(40, 169)
        Me.cmbフロア.Name = "cmbフロア"
        Me.cmbフロア.Size = New System.Drawing.Size(121, 20)
        Me.cmbフロア.TabIndex = 343
        '
        'cmb性別
        '
        Me.cmb性別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb性別.FormattingEnabled = True
        Me.cmb性別.Location = New System.Drawing.Point(417, 169)
        Me.cmb性別.Name = "cmb性別"
        Me.cmb性別.Size = New System.Drawing.Size(99, 20)
        Me.cmb性別.TabIndex = 344
        '
        'hist期間
        '
        Me.hist期間._MyMax漢字文字数 = 3
        Me.hist期間._Myかな漢字モード = False
        Me.hist期間._Myツールチップ = Nothing
        Me.hist期間._Myデータ取得または設定 = ""
        Me.hist期間._Myヒストリ項目名 = "施設系_絞込み_期間数"
        Me.hist期間.BackColor = System.Drawing.Color.White
        Me.hist期間.Location = New System.Drawing.Point(261, 169)
        Me.hist期間.Name = "hist期間"
        Me.hist期間.Size = New System.Drawing.Size(54, 20)
        Me.hist期間.TabIndex = 345
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(190, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 346
        Me.Label2.Text = "空部屋期間"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(321, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 347
        Me.Label3.Text = "日"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(382, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 348
        Me.Label4.Text = "性別"
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(40, 197)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 349
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(189, 12)
        Me.Label5.TabIndex = 350
        Me.Label5.Text = "※契約上での期間を登録してください。"
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.アセスメント
        Me.My日付表示パネル1._My日付 = New Date(2010, 2, 11, 10, 58, 24, 48)
        Me.My日付表示パネル1._My表示パターン = TelmeVik.My日付表示パネル.en日付表示パネル_表示パターン.年月日_曜日_時分秒
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 352
        '
        'f施設利用管理_空床管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MySelectYomi1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.hist期間)
        Me.Controls.Add(Me.cmb性別)
        Me.Controls.Add(Me.cmbフロア)
        Me.Controls.Add(Me.dateカレンダー)
        Me.Controls.Add(Me.baseビュー_日常業務)
        Me.Controls.Add(Me.lbl件数_全スケジュール)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f施設利用管理_空床管理"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        Me.baseビュー_日常業務.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl件数_全スケジュール As System.Windows.Forms.Label
    Friend WithEvents baseビュー_日常業務 As System.Windows.Forms.Panel
    Friend WithEvents Myビュー_日常業務デイ1 As TelmeVik.Myビュー_施設利用管理_空床管理
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents dateカレンダー As TelmeVik.MyCalendar
    Friend WithEvents cmbフロア As System.Windows.Forms.ComboBox
    Friend WithEvents cmb性別 As System.Windows.Forms.ComboBox
    Friend WithEvents hist期間 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
End Class
