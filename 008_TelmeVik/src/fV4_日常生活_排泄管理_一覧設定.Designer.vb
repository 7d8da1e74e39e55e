<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_日常生活_排泄管理_一覧設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fV4_日常生活_排泄管理_一覧設定))
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn保存 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmb建物区分 = New System.Windows.Forms.ComboBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.btn新規 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.MyGradSelectList1 = New TelmeVik.MyGradSelectList
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl氏名 = New System.Windows.Forms.Label
        Me.警告List = New TelmeVik.MyGradSelectList
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Myビュー_日常業務_排泄一覧1 = New TelmeVik.Myビュー_日常業務_排泄一覧
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi
        Me.date対象年月日 = New TelmeVik.MyDate
        Me.btn利用者別設定 = New TelmeVik.MyButton
        Me.btn一覧設定 = New TelmeVik.MyButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.My日付表示パネル1 = New TelmeVik.My日付表示パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(866, 46)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(54, 22)
        Me.btn印刷.TabIndex = 542
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(807, 46)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(54, 22)
        Me.btn保存.TabIndex = 541
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_4_日常業務
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 556
        Me.PictureBox1.TabStop = False
        '
        'cmb建物区分
        '
        Me.cmb建物区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb建物区分.FormattingEnabled = True
        Me.cmb建物区分.Location = New System.Drawing.Point(586, 106)
        Me.cmb建物区分.Name = "cmb建物区分"
        Me.cmb建物区分.Size = New System.Drawing.Size(96, 20)
        Me.cmb建物区分.TabIndex = 579
        Me.cmb建物区分.Tag = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(422, 109)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 567
        Me.CheckBox1.Text = "通所"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox2.Location = New System.Drawing.Point(473, 109)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(58, 16)
        Me.CheckBox2.TabIndex = 568
        Me.CheckBox2.Text = "ショート"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox3.Location = New System.Drawing.Point(534, 109)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox3.TabIndex = 569
        Me.CheckBox3.Text = "入所"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(747, 46)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(54, 22)
        Me.btn新規.TabIndex = 636
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(925, 46)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(54, 22)
        Me.btn削除.TabIndex = 637
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(798, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(41, 12)
        Me.Label34.TabIndex = 638
        Me.Label34.Text = "対象日"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.MyGradSelectList1)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Location = New System.Drawing.Point(795, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 467)
        Me.Panel1.TabIndex = 699
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(41, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "登録情報一覧"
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
        Me.MyGradSelectList1.Location = New System.Drawing.Point(1, 22)
        Me.MyGradSelectList1.Name = "MyGradSelectList1"
        Me.MyGradSelectList1.Size = New System.Drawing.Size(157, 442)
        Me.MyGradSelectList1.TabIndex = 309
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(156, 21)
        Me.PictureBox5.TabIndex = 290
        Me.PictureBox5.TabStop = False
        '
        'Timer1
        '
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lbl氏名)
        Me.Panel2.Controls.Add(Me.警告List)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(3, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(885, 477)
        Me.Panel2.TabIndex = 700
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(120, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 312
        Me.Label2.Text = "警告"
        '
        'lbl氏名
        '
        Me.lbl氏名.AutoSize = True
        Me.lbl氏名.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.lbl氏名.ForeColor = System.Drawing.Color.Black
        Me.lbl氏名.Location = New System.Drawing.Point(4, 4)
        Me.lbl氏名.Name = "lbl氏名"
        Me.lbl氏名.Size = New System.Drawing.Size(37, 12)
        Me.lbl氏名.TabIndex = 310
        Me.lbl氏名.Text = "氏　名"
        '
        '警告List
        '
        Me.警告List._MyIs有効_ホイール = False
        Me.警告List._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.警告List._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.警告List._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.警告List._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.警告List._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.警告List._My無効_左上枠色 = System.Drawing.Color.White
        Me.警告List._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.警告List._My無効_表面色 = System.Drawing.Color.White
        Me.警告List._My行の高さ = 17
        Me.警告List._My行表示_無変化 = False
        Me.警告List._My行間 = 0
        Me.警告List._My行頭Index = -1
        Me.警告List._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.警告List._My通常_左上枠色 = System.Drawing.Color.White
        Me.警告List._My通常_文字色 = System.Drawing.Color.Black
        Me.警告List._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.警告List._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.警告List._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.警告List._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.警告List._My選択中_文字色 = System.Drawing.Color.White
        Me.警告List._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.警告List.ListIndex = -1
        Me.警告List.Location = New System.Drawing.Point(1, 22)
        Me.警告List.Name = "警告List"
        Me.警告List.Size = New System.Drawing.Size(880, 448)
        Me.警告List.TabIndex = 309
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(881, 21)
        Me.PictureBox2.TabIndex = 290
        Me.PictureBox2.TabStop = False
        '
        'Myビュー_日常業務_排泄一覧1
        '
        Me.Myビュー_日常業務_排泄一覧1.Clickスケジュール = Nothing
        Me.Myビュー_日常業務_排泄一覧1.Click利用者 = Nothing
        Me.Myビュー_日常業務_排泄一覧1.Items = Nothing
        Me.Myビュー_日常業務_排泄一覧1.Location = New System.Drawing.Point(3, 4)
        Me.Myビュー_日常業務_排泄一覧1.Name = "Myビュー_日常業務_排泄一覧1"
        Me.Myビュー_日常業務_排泄一覧1.Size = New System.Drawing.Size(788, 479)
        Me.Myビュー_日常業務_排泄一覧1.TabIndex = 641
        '
        'MySelectYomi1
        '
        Me.MySelectYomi1.Location = New System.Drawing.Point(697, 107)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(223, 19)
        Me.MySelectYomi1.TabIndex = 640
        '
        'date対象年月日
        '
        Me.date対象年月日._MyIsボタン表示 = True
        Me.date対象年月日._My日付 = New Date(CType(0, Long))
        Me.date対象年月日.BackColor = System.Drawing.Color.White
        Me.date対象年月日.Location = New System.Drawing.Point(839, 79)
        Me.date対象年月日.Name = "date対象年月日"
        Me.date対象年月日.Size = New System.Drawing.Size(125, 19)
        Me.date対象年月日.TabIndex = 639
        Me.date対象年月日.Tag = ""
        '
        'btn利用者別設定
        '
        Me.btn利用者別設定._MyIs選択状態 = False
        Me.btn利用者別設定._Myツールチップ = ""
        Me.btn利用者別設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn利用者別設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn利用者別設定._My文字列 = "利用者別設定"
        Me.btn利用者別設定._My文字列フォント = Nothing
        Me.btn利用者別設定._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn利用者別設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn利用者別設定._My無効_表面色 = System.Drawing.Color.White
        Me.btn利用者別設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn利用者別設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn利用者別設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn利用者別設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn利用者別設定._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn利用者別設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn利用者別設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn利用者別設定.Location = New System.Drawing.Point(225, 105)
        Me.btn利用者別設定.Name = "btn利用者別設定"
        Me.btn利用者別設定.Size = New System.Drawing.Size(180, 22)
        Me.btn利用者別設定.TabIndex = 635
        '
        'btn一覧設定
        '
        Me.btn一覧設定._MyIs選択状態 = True
        Me.btn一覧設定._Myツールチップ = ""
        Me.btn一覧設定._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn一覧設定._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn一覧設定._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn一覧設定._Myフォーカス_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn一覧設定._Myボタンタイプ = TelmeVik.en.ButtonType.トグル_ボタン動作
        Me.btn一覧設定._My文字列 = "一覧設定"
        Me.btn一覧設定._My文字列フォント = Nothing
        Me.btn一覧設定._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn一覧設定._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn一覧設定._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.btn一覧設定._My無効_表面色 = System.Drawing.Color.White
        Me.btn一覧設定._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn一覧設定._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My通常_文字色 = System.Drawing.Color.Black
        Me.btn一覧設定._My通常_表面色 = System.Drawing.Color.PapayaWhip
        Me.btn一覧設定._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn一覧設定._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn一覧設定._My選択中_文字色 = System.Drawing.Color.White
        Me.btn一覧設定._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn一覧設定.Location = New System.Drawing.Point(39, 105)
        Me.btn一覧設定.Name = "btn一覧設定"
        Me.btn一覧設定.Size = New System.Drawing.Size(180, 22)
        Me.btn一覧設定.TabIndex = 528
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(19, 131)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(965, 515)
        Me.TabControl1.TabIndex = 701
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(957, 489)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "警告表示"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Myビュー_日常業務_排泄一覧1)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(957, 489)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "一覧表示"
        '
        'My日付表示パネル1
        '
        Me.My日付表示パネル1._My日付 = New Date(2010, 1, 12, 16, 56, 10, 417)
        Me.My日付表示パネル1.Location = New System.Drawing.Point(18, 46)
        Me.My日付表示パネル1.Name = "My日付表示パネル1"
        Me.My日付表示パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My日付表示パネル1.TabIndex = 702
        '
        'fV4_日常生活_排泄管理_一覧設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.My日付表示パネル1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MySelectYomi1)
        Me.Controls.Add(Me.date対象年月日)
        Me.Controls.Add(Me.cmb建物区分)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.btn利用者別設定)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn一覧設定)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_日常生活_排泄管理_一覧設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "fケア実績_一覧"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn一覧設定 As TelmeVik.MyButton
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmb建物区分 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents btn利用者別設定 As TelmeVik.MyButton
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents date対象年月日 As TelmeVik.MyDate
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Myビュー_日常業務_排泄一覧1 As TelmeVik.Myビュー_日常業務_排泄一覧
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MyGradSelectList1 As TelmeVik.MyGradSelectList
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents 警告List As TelmeVik.MyGradSelectList
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl氏名 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents My日付表示パネル1 As TelmeVik.My日付表示パネル
End Class
