<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f提供サービス計画書_通所リハビリ計画書
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Label34 = New System.Windows.Forms.Label
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.DateS計画変更日 = New TelmeVik.MyDate
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.gb援助目標 = New System.Windows.Forms.GroupBox
        Me.gbお願い = New System.Windows.Forms.GroupBox
        Me.tbお願い = New TelmeVik.TransTextbox
        Me.gb本人及び家族の希望 = New System.Windows.Forms.GroupBox
        Me.tb本人及び家族の希望 = New TelmeVik.TransTextbox
        Me.gb短期目標 = New System.Windows.Forms.GroupBox
        Me.tb短期目標 = New TelmeVik.TransTextbox
        Me.gb長期目標 = New System.Windows.Forms.GroupBox
        Me.tb長期目標 = New TelmeVik.TransTextbox
        Me.gb解決すべき課題 = New System.Windows.Forms.GroupBox
        Me.tb解決すべき課題 = New TelmeVik.TransTextbox
        Me.gb評価 = New System.Windows.Forms.GroupBox
        Me.tb評価 = New TelmeVik.TransTextbox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.MyDate1 = New TelmeVik.MyDate
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.time終了 = New TelmeVik.MyTime
        Me.time開始 = New TelmeVik.MyTime
        Me.gb個別援助内容 = New System.Windows.Forms.GroupBox
        Me.tb留意事項3 = New TelmeVik.TransTextbox
        Me.tb内容3 = New TelmeVik.TransTextbox
        Me.tb項目3 = New TelmeVik.TransTextbox
        Me.tb留意事項2 = New TelmeVik.TransTextbox
        Me.tb内容2 = New TelmeVik.TransTextbox
        Me.tb項目2 = New TelmeVik.TransTextbox
        Me.tb留意事項1 = New TelmeVik.TransTextbox
        Me.tb内容1 = New TelmeVik.TransTextbox
        Me.tb項目1 = New TelmeVik.TransTextbox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl午後 = New System.Windows.Forms.Label
        Me.lbl日中 = New System.Windows.Forms.Label
        Me.lbl午前 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.time16 = New TelmeVik.MyTime
        Me.time15 = New TelmeVik.MyTime
        Me.MyHistoryCombo10 = New TelmeVik.MyHistoryCombo
        Me.time14 = New TelmeVik.MyTime
        Me.MyHistoryCombo11 = New TelmeVik.MyHistoryCombo
        Me.time13 = New TelmeVik.MyTime
        Me.MyHistoryCombo12 = New TelmeVik.MyHistoryCombo
        Me.time12 = New TelmeVik.MyTime
        Me.MyHistoryCombo13 = New TelmeVik.MyHistoryCombo
        Me.time11 = New TelmeVik.MyTime
        Me.MyHistoryCombo6 = New TelmeVik.MyHistoryCombo
        Me.time10 = New TelmeVik.MyTime
        Me.MyHistoryCombo7 = New TelmeVik.MyHistoryCombo
        Me.time9 = New TelmeVik.MyTime
        Me.MyHistoryCombo8 = New TelmeVik.MyHistoryCombo
        Me.time8 = New TelmeVik.MyTime
        Me.MyHistoryCombo9 = New TelmeVik.MyHistoryCombo
        Me.time7 = New TelmeVik.MyTime
        Me.time6 = New TelmeVik.MyTime
        Me.MyHistoryCombo5 = New TelmeVik.MyHistoryCombo
        Me.time5 = New TelmeVik.MyTime
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo
        Me.time4 = New TelmeVik.MyTime
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo
        Me.Time3 = New TelmeVik.MyTime
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.time2 = New TelmeVik.MyTime
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.time1 = New TelmeVik.MyTime
        Me.My提供_計画書PageButton1 = New TelmeVik.My提供_計画書PageButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.MyHistoryCombo14 = New TelmeVik.MyHistoryCombo
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb援助目標.SuspendLayout()
        Me.gbお願い.SuspendLayout()
        Me.gb本人及び家族の希望.SuspendLayout()
        Me.gb短期目標.SuspendLayout()
        Me.gb長期目標.SuspendLayout()
        Me.gb解決すべき課題.SuspendLayout()
        Me.gb評価.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.gb個別援助内容.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(764, 88)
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
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 74
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        Me.btn新規.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(837, 83)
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
        Me.btn印刷.UseVisualStyleBackColor = True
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
        Me.btn削除.UseVisualStyleBackColor = True
        Me.btn削除.Visible = False
        '
        'DateS計画変更日
        '
        Me.DateS計画変更日._MyIsReadOnly = False
        Me.DateS計画変更日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.DateS計画変更日._MyIsボタン表示 = True
        Me.DateS計画変更日._My日付 = New Date(CType(0, Long))
        Me.DateS計画変更日.BackColor = System.Drawing.Color.White
        Me.DateS計画変更日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DateS計画変更日.Location = New System.Drawing.Point(19, 19)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.DateS計画変更日.TabIndex = 130
        Me.DateS計画変更日.Tag = "作成年月日,datetime"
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
        Me.My利用者パネル1.TabIndex = 257
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DateS計画変更日)
        Me.GroupBox3.Location = New System.Drawing.Point(28, 149)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox3.TabIndex = 316
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "作成日"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(190, 149)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox1.TabIndex = 317
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "作成者"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(19, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.Tag = "作成者名,varchar,24"
        '
        'gb援助目標
        '
        Me.gb援助目標.Controls.Add(Me.gbお願い)
        Me.gb援助目標.Controls.Add(Me.gb本人及び家族の希望)
        Me.gb援助目標.Controls.Add(Me.gb短期目標)
        Me.gb援助目標.Controls.Add(Me.gb長期目標)
        Me.gb援助目標.Controls.Add(Me.gb解決すべき課題)
        Me.gb援助目標.Location = New System.Drawing.Point(6, 6)
        Me.gb援助目標.Name = "gb援助目標"
        Me.gb援助目標.Size = New System.Drawing.Size(767, 227)
        Me.gb援助目標.TabIndex = 318
        Me.gb援助目標.TabStop = False
        Me.gb援助目標.Text = "【援助目標】"
        '
        'gbお願い
        '
        Me.gbお願い.Controls.Add(Me.tbお願い)
        Me.gbお願い.Location = New System.Drawing.Point(344, 123)
        Me.gbお願い.Name = "gbお願い"
        Me.gbお願い.Size = New System.Drawing.Size(321, 94)
        Me.gbお願い.TabIndex = 5
        Me.gbお願い.TabStop = False
        Me.gbお願い.Text = "お願い（サービス提供上の留意点）"
        '
        'tbお願い
        '
        Me.tbお願い._BackColor = System.Drawing.SystemColors.Window
        Me.tbお願い._hasMaxHeight = False
        Me.tbお願い._MyText = ""
        Me.tbお願い._ReadOnly = False
        Me.tbお願い.Location = New System.Drawing.Point(10, 16)
        Me.tbお願い.MaxLength = 32767
        Me.tbお願い.Name = "tbお願い"
        Me.tbお願い.Size = New System.Drawing.Size(299, 72)
        Me.tbお願い.TabIndex = 321
        Me.tbお願い.Tag = "お願い,varchar"
        Me.tbお願い.入力行数 = 2
        Me.tbお願い.行数 = 5
        '
        'gb本人及び家族の希望
        '
        Me.gb本人及び家族の希望.Controls.Add(Me.tb本人及び家族の希望)
        Me.gb本人及び家族の希望.Location = New System.Drawing.Point(17, 123)
        Me.gb本人及び家族の希望.Name = "gb本人及び家族の希望"
        Me.gb本人及び家族の希望.Size = New System.Drawing.Size(321, 94)
        Me.gb本人及び家族の希望.TabIndex = 4
        Me.gb本人及び家族の希望.TabStop = False
        Me.gb本人及び家族の希望.Text = "本人及び家族の希望"
        '
        'tb本人及び家族の希望
        '
        Me.tb本人及び家族の希望._BackColor = System.Drawing.SystemColors.Window
        Me.tb本人及び家族の希望._hasMaxHeight = False
        Me.tb本人及び家族の希望._MyText = ""
        Me.tb本人及び家族の希望._ReadOnly = False
        Me.tb本人及び家族の希望.Location = New System.Drawing.Point(10, 16)
        Me.tb本人及び家族の希望.MaxLength = 32767
        Me.tb本人及び家族の希望.Name = "tb本人及び家族の希望"
        Me.tb本人及び家族の希望.Size = New System.Drawing.Size(299, 72)
        Me.tb本人及び家族の希望.TabIndex = 320
        Me.tb本人及び家族の希望.Tag = "本人家族の希望,varchar"
        Me.tb本人及び家族の希望.入力行数 = 2
        Me.tb本人及び家族の希望.行数 = 5
        '
        'gb短期目標
        '
        Me.gb短期目標.Controls.Add(Me.tb短期目標)
        Me.gb短期目標.Location = New System.Drawing.Point(524, 23)
        Me.gb短期目標.Name = "gb短期目標"
        Me.gb短期目標.Size = New System.Drawing.Size(174, 94)
        Me.gb短期目標.TabIndex = 3
        Me.gb短期目標.TabStop = False
        Me.gb短期目標.Text = "短期目標"
        '
        'tb短期目標
        '
        Me.tb短期目標._BackColor = System.Drawing.SystemColors.Window
        Me.tb短期目標._hasMaxHeight = False
        Me.tb短期目標._MyText = ""
        Me.tb短期目標._ReadOnly = False
        Me.tb短期目標.Location = New System.Drawing.Point(10, 16)
        Me.tb短期目標.MaxLength = 32767
        Me.tb短期目標.Name = "tb短期目標"
        Me.tb短期目標.Size = New System.Drawing.Size(154, 72)
        Me.tb短期目標.TabIndex = 321
        Me.tb短期目標.Tag = "短期目標,varchar"
        Me.tb短期目標.入力行数 = 2
        Me.tb短期目標.行数 = 5
        '
        'gb長期目標
        '
        Me.gb長期目標.Controls.Add(Me.tb長期目標)
        Me.gb長期目標.Location = New System.Drawing.Point(344, 23)
        Me.gb長期目標.Name = "gb長期目標"
        Me.gb長期目標.Size = New System.Drawing.Size(174, 94)
        Me.gb長期目標.TabIndex = 2
        Me.gb長期目標.TabStop = False
        Me.gb長期目標.Text = "長期目標"
        '
        'tb長期目標
        '
        Me.tb長期目標._BackColor = System.Drawing.SystemColors.Window
        Me.tb長期目標._hasMaxHeight = False
        Me.tb長期目標._MyText = ""
        Me.tb長期目標._ReadOnly = False
        Me.tb長期目標.Location = New System.Drawing.Point(10, 16)
        Me.tb長期目標.MaxLength = 32767
        Me.tb長期目標.Name = "tb長期目標"
        Me.tb長期目標.Size = New System.Drawing.Size(154, 72)
        Me.tb長期目標.TabIndex = 320
        Me.tb長期目標.Tag = "長期目標,varchar"
        Me.tb長期目標.入力行数 = 2
        Me.tb長期目標.行数 = 5
        '
        'gb解決すべき課題
        '
        Me.gb解決すべき課題.Controls.Add(Me.tb解決すべき課題)
        Me.gb解決すべき課題.Location = New System.Drawing.Point(17, 23)
        Me.gb解決すべき課題.Name = "gb解決すべき課題"
        Me.gb解決すべき課題.Size = New System.Drawing.Size(321, 94)
        Me.gb解決すべき課題.TabIndex = 1
        Me.gb解決すべき課題.TabStop = False
        Me.gb解決すべき課題.Text = "解決すべき課題"
        '
        'tb解決すべき課題
        '
        Me.tb解決すべき課題._BackColor = System.Drawing.SystemColors.Window
        Me.tb解決すべき課題._hasMaxHeight = False
        Me.tb解決すべき課題._MyText = ""
        Me.tb解決すべき課題._ReadOnly = False
        Me.tb解決すべき課題.Location = New System.Drawing.Point(10, 16)
        Me.tb解決すべき課題.MaxLength = 32767
        Me.tb解決すべき課題.Name = "tb解決すべき課題"
        Me.tb解決すべき課題.Size = New System.Drawing.Size(299, 72)
        Me.tb解決すべき課題.TabIndex = 319
        Me.tb解決すべき課題.Tag = "解決すべき課題,varchar"
        Me.tb解決すべき課題.入力行数 = 2
        Me.tb解決すべき課題.行数 = 5
        '
        'gb評価
        '
        Me.gb評価.Controls.Add(Me.tb評価)
        Me.gb評価.Controls.Add(Me.GroupBox18)
        Me.gb評価.Controls.Add(Me.GroupBox19)
        Me.gb評価.Location = New System.Drawing.Point(427, 8)
        Me.gb評価.Name = "gb評価"
        Me.gb評価.Size = New System.Drawing.Size(399, 126)
        Me.gb評価.TabIndex = 331
        Me.gb評価.TabStop = False
        Me.gb評価.Text = "【評価】"
        '
        'tb評価
        '
        Me.tb評価._BackColor = System.Drawing.SystemColors.Window
        Me.tb評価._hasMaxHeight = False
        Me.tb評価._MyText = ""
        Me.tb評価._ReadOnly = False
        Me.tb評価.Location = New System.Drawing.Point(27, 73)
        Me.tb評価.MaxLength = 32767
        Me.tb評価.Name = "tb評価"
        Me.tb評価.Size = New System.Drawing.Size(358, 48)
        Me.tb評価.TabIndex = 332
        Me.tb評価.Tag = "評価,varchar,2000"
        Me.tb評価.入力行数 = 2
        Me.tb評価.行数 = 3
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.MyDate1)
        Me.GroupBox18.Location = New System.Drawing.Point(27, 18)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox18.TabIndex = 318
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "評価年月日"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(19, 19)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 130
        Me.MyDate1.Tag = "評価年月日,datetime"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.ComboBox4)
        Me.GroupBox19.Location = New System.Drawing.Point(189, 18)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(156, 47)
        Me.GroupBox19.TabIndex = 319
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "評価者"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(19, 18)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox4.TabIndex = 0
        Me.ComboBox4.Tag = "評価者名,varchar,14"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.GroupBox16)
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(399, 126)
        Me.GroupBox13.TabIndex = 330
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "【週間予定表】"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox22)
        Me.GroupBox16.Controls.Add(Me.CheckBox23)
        Me.GroupBox16.Controls.Add(Me.CheckBox24)
        Me.GroupBox16.Controls.Add(Me.CheckBox25)
        Me.GroupBox16.Controls.Add(Me.CheckBox26)
        Me.GroupBox16.Controls.Add(Me.CheckBox27)
        Me.GroupBox16.Controls.Add(Me.CheckBox28)
        Me.GroupBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(16, 73)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(302, 47)
        Me.GroupBox16.TabIndex = 308
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "利用予定"
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(55, 18)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox22.TabIndex = 221
        Me.CheckBox22.Tag = "Is利用予定_火"
        Me.CheckBox22.Text = "火"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(96, 18)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox23.TabIndex = 223
        Me.CheckBox23.Tag = "Is利用予定_水"
        Me.CheckBox23.Text = "水"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.ForeColor = System.Drawing.Color.Red
        Me.CheckBox24.Location = New System.Drawing.Point(258, 18)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox24.TabIndex = 222
        Me.CheckBox24.Tag = "Is利用予定_日"
        Me.CheckBox24.Text = "日"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(14, 18)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox25.TabIndex = 217
        Me.CheckBox25.Tag = "Is利用予定_月"
        Me.CheckBox25.Text = "月"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox26.Location = New System.Drawing.Point(219, 18)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox26.TabIndex = 220
        Me.CheckBox26.Tag = "Is利用予定_土"
        Me.CheckBox26.Text = "土"
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(180, 18)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox27.TabIndex = 219
        Me.CheckBox27.Tag = "Is利用予定_金"
        Me.CheckBox27.Text = "金"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(138, 18)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(36, 16)
        Me.CheckBox28.TabIndex = 218
        Me.CheckBox28.Tag = "Is利用予定_木"
        Me.CheckBox28.Text = "木"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label14)
        Me.GroupBox15.Controls.Add(Me.ComboBox3)
        Me.GroupBox15.Controls.Add(Me.Label13)
        Me.GroupBox15.Controls.Add(Me.ComboBox2)
        Me.GroupBox15.Location = New System.Drawing.Point(161, 22)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(226, 47)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "報酬区分"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(163, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 129
        Me.Label14.Text = "時間未満"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox3.Location = New System.Drawing.Point(118, 18)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox3.TabIndex = 128
        Me.ComboBox3.Tag = "報酬区分_最高時間,varchar,2"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(61, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 127
        Me.Label13.Text = "時間以上"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Location = New System.Drawing.Point(16, 18)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(39, 20)
        Me.ComboBox2.TabIndex = 0
        Me.ComboBox2.Tag = "報酬区分_最低時間,varchar,2"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label12)
        Me.GroupBox14.Controls.Add(Me.time終了)
        Me.GroupBox14.Controls.Add(Me.time開始)
        Me.GroupBox14.Location = New System.Drawing.Point(16, 22)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(139, 47)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "提供時間"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(64, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "～"
        '
        'time終了
        '
        Me.time終了.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time終了.Location = New System.Drawing.Point(89, 19)
        Me.time終了.Name = "time終了"
        Me.time終了.Size = New System.Drawing.Size(38, 19)
        Me.time終了.TabIndex = 34
        Me.time終了.Tag = "提供終了時刻,datetime"
        '
        'time開始
        '
        Me.time開始.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time開始.Location = New System.Drawing.Point(18, 19)
        Me.time開始.Name = "time開始"
        Me.time開始.Size = New System.Drawing.Size(38, 19)
        Me.time開始.TabIndex = 33
        Me.time開始.Tag = "提供開始時刻,datetime"
        '
        'gb個別援助内容
        '
        Me.gb個別援助内容.Controls.Add(Me.tb留意事項3)
        Me.gb個別援助内容.Controls.Add(Me.tb内容3)
        Me.gb個別援助内容.Controls.Add(Me.tb項目3)
        Me.gb個別援助内容.Controls.Add(Me.tb留意事項2)
        Me.gb個別援助内容.Controls.Add(Me.tb内容2)
        Me.gb個別援助内容.Controls.Add(Me.tb項目2)
        Me.gb個別援助内容.Controls.Add(Me.tb留意事項1)
        Me.gb個別援助内容.Controls.Add(Me.tb内容1)
        Me.gb個別援助内容.Controls.Add(Me.tb項目1)
        Me.gb個別援助内容.Controls.Add(Me.Label11)
        Me.gb個別援助内容.Controls.Add(Me.Label10)
        Me.gb個別援助内容.Controls.Add(Me.lbl午後)
        Me.gb個別援助内容.Controls.Add(Me.lbl日中)
        Me.gb個別援助内容.Controls.Add(Me.lbl午前)
        Me.gb個別援助内容.Controls.Add(Me.Label4)
        Me.gb個別援助内容.Location = New System.Drawing.Point(303, 8)
        Me.gb個別援助内容.Name = "gb個別援助内容"
        Me.gb個別援助内容.Size = New System.Drawing.Size(480, 387)
        Me.gb個別援助内容.TabIndex = 329
        Me.gb個別援助内容.TabStop = False
        Me.gb個別援助内容.Text = "【個別援助内容】"
        '
        'tb留意事項3
        '
        Me.tb留意事項3._BackColor = System.Drawing.SystemColors.Window
        Me.tb留意事項3._hasMaxHeight = False
        Me.tb留意事項3._MyText = ""
        Me.tb留意事項3._ReadOnly = False
        Me.tb留意事項3.Location = New System.Drawing.Point(254, 200)
        Me.tb留意事項3.MaxLength = 32767
        Me.tb留意事項3.Name = "tb留意事項3"
        Me.tb留意事項3.Size = New System.Drawing.Size(178, 72)
        Me.tb留意事項3.TabIndex = 338
        Me.tb留意事項3.Tag = "留意事項_午後,varchar"
        Me.tb留意事項3.入力行数 = 2
        Me.tb留意事項3.行数 = 5
        '
        'tb内容3
        '
        Me.tb内容3._BackColor = System.Drawing.SystemColors.Window
        Me.tb内容3._hasMaxHeight = False
        Me.tb内容3._MyText = ""
        Me.tb内容3._ReadOnly = False
        Me.tb内容3.Location = New System.Drawing.Point(146, 200)
        Me.tb内容3.MaxLength = 32767
        Me.tb内容3.Name = "tb内容3"
        Me.tb内容3.Size = New System.Drawing.Size(108, 72)
        Me.tb内容3.TabIndex = 337
        Me.tb内容3.Tag = "内容_午後,varchar"
        Me.tb内容3.入力行数 = 2
        Me.tb内容3.行数 = 5
        '
        'tb項目3
        '
        Me.tb項目3._BackColor = System.Drawing.SystemColors.Window
        Me.tb項目3._hasMaxHeight = False
        Me.tb項目3._MyText = ""
        Me.tb項目3._ReadOnly = False
        Me.tb項目3.Location = New System.Drawing.Point(75, 200)
        Me.tb項目3.MaxLength = 32767
        Me.tb項目3.Name = "tb項目3"
        Me.tb項目3.Size = New System.Drawing.Size(71, 72)
        Me.tb項目3.TabIndex = 336
        Me.tb項目3.Tag = "項目_午後,varchar"
        Me.tb項目3.入力行数 = 2
        Me.tb項目3.行数 = 5
        '
        'tb留意事項2
        '
        Me.tb留意事項2._BackColor = System.Drawing.SystemColors.Window
        Me.tb留意事項2._hasMaxHeight = False
        Me.tb留意事項2._MyText = ""
        Me.tb留意事項2._ReadOnly = False
        Me.tb留意事項2.Location = New System.Drawing.Point(254, 128)
        Me.tb留意事項2.MaxLength = 32767
        Me.tb留意事項2.Name = "tb留意事項2"
        Me.tb留意事項2.Size = New System.Drawing.Size(178, 72)
        Me.tb留意事項2.TabIndex = 335
        Me.tb留意事項2.Tag = "留意事項_日中,varchar"
        Me.tb留意事項2.入力行数 = 2
        Me.tb留意事項2.行数 = 5
        '
        'tb内容2
        '
        Me.tb内容2._BackColor = System.Drawing.SystemColors.Window
        Me.tb内容2._hasMaxHeight = False
        Me.tb内容2._MyText = ""
        Me.tb内容2._ReadOnly = False
        Me.tb内容2.Location = New System.Drawing.Point(146, 128)
        Me.tb内容2.MaxLength = 32767
        Me.tb内容2.Name = "tb内容2"
        Me.tb内容2.Size = New System.Drawing.Size(108, 72)
        Me.tb内容2.TabIndex = 334
        Me.tb内容2.Tag = "内容_日中,varchar"
        Me.tb内容2.入力行数 = 2
        Me.tb内容2.行数 = 5
        '
        'tb項目2
        '
        Me.tb項目2._BackColor = System.Drawing.SystemColors.Window
        Me.tb項目2._hasMaxHeight = False
        Me.tb項目2._MyText = ""
        Me.tb項目2._ReadOnly = False
        Me.tb項目2.Location = New System.Drawing.Point(75, 128)
        Me.tb項目2.MaxLength = 32767
        Me.tb項目2.Name = "tb項目2"
        Me.tb項目2.Size = New System.Drawing.Size(71, 72)
        Me.tb項目2.TabIndex = 333
        Me.tb項目2.Tag = "項目_日中,varchar"
        Me.tb項目2.入力行数 = 2
        Me.tb項目2.行数 = 5
        '
        'tb留意事項1
        '
        Me.tb留意事項1._BackColor = System.Drawing.SystemColors.Window
        Me.tb留意事項1._hasMaxHeight = False
        Me.tb留意事項1._MyText = ""
        Me.tb留意事項1._ReadOnly = False
        Me.tb留意事項1.Location = New System.Drawing.Point(254, 56)
        Me.tb留意事項1.MaxLength = 32767
        Me.tb留意事項1.Name = "tb留意事項1"
        Me.tb留意事項1.Size = New System.Drawing.Size(178, 72)
        Me.tb留意事項1.TabIndex = 332
        Me.tb留意事項1.Tag = "留意事項_午前,varchar"
        Me.tb留意事項1.入力行数 = 2
        Me.tb留意事項1.行数 = 5
        '
        'tb内容1
        '
        Me.tb内容1._BackColor = System.Drawing.SystemColors.Window
        Me.tb内容1._hasMaxHeight = False
        Me.tb内容1._MyText = ""
        Me.tb内容1._ReadOnly = False
        Me.tb内容1.Location = New System.Drawing.Point(146, 56)
        Me.tb内容1.MaxLength = 32767
        Me.tb内容1.Name = "tb内容1"
        Me.tb内容1.Size = New System.Drawing.Size(108, 72)
        Me.tb内容1.TabIndex = 331
        Me.tb内容1.Tag = "内容_午前,varchar"
        Me.tb内容1.入力行数 = 2
        Me.tb内容1.行数 = 5
        '
        'tb項目1
        '
        Me.tb項目1._BackColor = System.Drawing.SystemColors.Window
        Me.tb項目1._hasMaxHeight = False
        Me.tb項目1._MyText = ""
        Me.tb項目1._ReadOnly = False
        Me.tb項目1.Location = New System.Drawing.Point(75, 56)
        Me.tb項目1.MaxLength = 32767
        Me.tb項目1.Name = "tb項目1"
        Me.tb項目1.Size = New System.Drawing.Size(71, 72)
        Me.tb項目1.TabIndex = 330
        Me.tb項目1.Tag = "項目_午前,varchar"
        Me.tb項目1.入力行数 = 2
        Me.tb項目1.行数 = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(311, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "留意事項"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(182, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "内　容"
        '
        'lbl午後
        '
        Me.lbl午後.AutoSize = True
        Me.lbl午後.Location = New System.Drawing.Point(22, 236)
        Me.lbl午後.Name = "lbl午後"
        Me.lbl午後.Size = New System.Drawing.Size(29, 12)
        Me.lbl午後.TabIndex = 11
        Me.lbl午後.Text = "午後"
        '
        'lbl日中
        '
        Me.lbl日中.AutoSize = True
        Me.lbl日中.Location = New System.Drawing.Point(22, 164)
        Me.lbl日中.Name = "lbl日中"
        Me.lbl日中.Size = New System.Drawing.Size(29, 12)
        Me.lbl日中.TabIndex = 10
        Me.lbl日中.Text = "日中"
        '
        'lbl午前
        '
        Me.lbl午前.AutoSize = True
        Me.lbl午前.Location = New System.Drawing.Point(22, 92)
        Me.lbl午前.Name = "lbl午前"
        Me.lbl午前.Size = New System.Drawing.Size(29, 12)
        Me.lbl午前.TabIndex = 9
        Me.lbl午前.Text = "午前"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(90, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "項　目"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo14)
        Me.GroupBox5.Controls.Add(Me.GroupBox12)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.time16)
        Me.GroupBox5.Controls.Add(Me.time15)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo10)
        Me.GroupBox5.Controls.Add(Me.time14)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo11)
        Me.GroupBox5.Controls.Add(Me.time13)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo12)
        Me.GroupBox5.Controls.Add(Me.time12)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo13)
        Me.GroupBox5.Controls.Add(Me.time11)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo6)
        Me.GroupBox5.Controls.Add(Me.time10)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo7)
        Me.GroupBox5.Controls.Add(Me.time9)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo8)
        Me.GroupBox5.Controls.Add(Me.time8)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo9)
        Me.GroupBox5.Controls.Add(Me.time7)
        Me.GroupBox5.Controls.Add(Me.time6)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo5)
        Me.GroupBox5.Controls.Add(Me.time5)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox5.Controls.Add(Me.time4)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox5.Controls.Add(Me.Time3)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.time2)
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.time1)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(281, 477)
        Me.GroupBox5.TabIndex = 327
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "【援助内容】"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label6)
        Me.GroupBox12.Controls.Add(Me.RadioButton1)
        Me.GroupBox12.Controls.Add(Me.RadioButton2)
        Me.GroupBox12.Location = New System.Drawing.Point(68, 438)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(193, 30)
        Me.GroupBox12.TabIndex = 35
        Me.GroupBox12.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 126
        Me.Label6.Text = "送り"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(74, 11)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 124
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "送り_有無,varchar,10,有"
        Me.RadioButton1.Text = "有"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(133, 11)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 125
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "送り_有無,varchar,10,無"
        Me.RadioButton2.Text = "無"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(112, 422)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "サービス提供終了"
        '
        'time16
        '
        Me.time16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time16.Location = New System.Drawing.Point(27, 417)
        Me.time16.Name = "time16"
        Me.time16.Size = New System.Drawing.Size(38, 19)
        Me.time16.TabIndex = 33
        Me.time16.Tag = "プログラム_時刻16,datetime"
        '
        'time15
        '
        Me.time15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time15.Location = New System.Drawing.Point(27, 392)
        Me.time15.Name = "time15"
        Me.time15.Size = New System.Drawing.Size(38, 19)
        Me.time15.TabIndex = 32
        Me.time15.Tag = "プログラム_時刻15,datetime"
        '
        'MyHistoryCombo10
        '
        Me.MyHistoryCombo10._MyMax漢字文字数 = 14
        Me.MyHistoryCombo10._Myかな漢字モード = True
        Me.MyHistoryCombo10._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo10._Myツールチップ = Nothing
        Me.MyHistoryCombo10._Myデータ取得または設定 = ""
        Me.MyHistoryCombo10._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo10.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo10.Location = New System.Drawing.Point(68, 392)
        Me.MyHistoryCombo10.Name = "MyHistoryCombo10"
        Me.MyHistoryCombo10.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo10.TabIndex = 31
        Me.MyHistoryCombo10.Tag = "プログラム_内容13,varchar,28"
        '
        'time14
        '
        Me.time14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time14.Location = New System.Drawing.Point(27, 368)
        Me.time14.Name = "time14"
        Me.time14.Size = New System.Drawing.Size(38, 19)
        Me.time14.TabIndex = 30
        Me.time14.Tag = "プログラム_時刻14,datetime"
        '
        'MyHistoryCombo11
        '
        Me.MyHistoryCombo11._MyMax漢字文字数 = 14
        Me.MyHistoryCombo11._Myかな漢字モード = True
        Me.MyHistoryCombo11._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo11._Myツールチップ = Nothing
        Me.MyHistoryCombo11._Myデータ取得または設定 = ""
        Me.MyHistoryCombo11._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo11.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo11.Location = New System.Drawing.Point(68, 368)
        Me.MyHistoryCombo11.Name = "MyHistoryCombo11"
        Me.MyHistoryCombo11.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo11.TabIndex = 29
        Me.MyHistoryCombo11.Tag = "プログラム_内容12,varchar,28"
        '
        'time13
        '
        Me.time13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time13.Location = New System.Drawing.Point(27, 345)
        Me.time13.Name = "time13"
        Me.time13.Size = New System.Drawing.Size(38, 19)
        Me.time13.TabIndex = 28
        Me.time13.Tag = "プログラム_時刻13,datetime"
        '
        'MyHistoryCombo12
        '
        Me.MyHistoryCombo12._MyMax漢字文字数 = 14
        Me.MyHistoryCombo12._Myかな漢字モード = True
        Me.MyHistoryCombo12._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo12._Myツールチップ = Nothing
        Me.MyHistoryCombo12._Myデータ取得または設定 = ""
        Me.MyHistoryCombo12._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo12.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo12.Location = New System.Drawing.Point(68, 345)
        Me.MyHistoryCombo12.Name = "MyHistoryCombo12"
        Me.MyHistoryCombo12.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo12.TabIndex = 27
        Me.MyHistoryCombo12.Tag = "プログラム_内容11,varchar,28"
        '
        'time12
        '
        Me.time12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time12.Location = New System.Drawing.Point(27, 322)
        Me.time12.Name = "time12"
        Me.time12.Size = New System.Drawing.Size(38, 19)
        Me.time12.TabIndex = 26
        Me.time12.Tag = "プログラム_時刻12,datetime"
        '
        'MyHistoryCombo13
        '
        Me.MyHistoryCombo13._MyMax漢字文字数 = 14
        Me.MyHistoryCombo13._Myかな漢字モード = True
        Me.MyHistoryCombo13._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo13._Myツールチップ = Nothing
        Me.MyHistoryCombo13._Myデータ取得または設定 = ""
        Me.MyHistoryCombo13._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo13.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo13.Location = New System.Drawing.Point(68, 322)
        Me.MyHistoryCombo13.Name = "MyHistoryCombo13"
        Me.MyHistoryCombo13.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo13.TabIndex = 25
        Me.MyHistoryCombo13.Tag = "プログラム_内容10,varchar,28"
        '
        'time11
        '
        Me.time11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time11.Location = New System.Drawing.Point(27, 297)
        Me.time11.Name = "time11"
        Me.time11.Size = New System.Drawing.Size(38, 19)
        Me.time11.TabIndex = 23
        Me.time11.Tag = "プログラム_時刻11,datetime"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6._MyMax漢字文字数 = 14
        Me.MyHistoryCombo6._Myかな漢字モード = True
        Me.MyHistoryCombo6._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo6._Myツールチップ = Nothing
        Me.MyHistoryCombo6._Myデータ取得または設定 = ""
        Me.MyHistoryCombo6._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo6.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(68, 297)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo6.TabIndex = 22
        Me.MyHistoryCombo6.Tag = "プログラム_内容9,varchar,28"
        '
        'time10
        '
        Me.time10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time10.Location = New System.Drawing.Point(27, 273)
        Me.time10.Name = "time10"
        Me.time10.Size = New System.Drawing.Size(38, 19)
        Me.time10.TabIndex = 21
        Me.time10.Tag = "プログラム_時刻10,datetime"
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7._MyMax漢字文字数 = 14
        Me.MyHistoryCombo7._Myかな漢字モード = True
        Me.MyHistoryCombo7._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo7._Myツールチップ = Nothing
        Me.MyHistoryCombo7._Myデータ取得または設定 = ""
        Me.MyHistoryCombo7._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo7.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(68, 273)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo7.TabIndex = 20
        Me.MyHistoryCombo7.Tag = "プログラム_内容8,varchar,28"
        '
        'time9
        '
        Me.time9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time9.Location = New System.Drawing.Point(27, 250)
        Me.time9.Name = "time9"
        Me.time9.Size = New System.Drawing.Size(38, 19)
        Me.time9.TabIndex = 19
        Me.time9.Tag = "プログラム_時刻9,datetime"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8._MyMax漢字文字数 = 14
        Me.MyHistoryCombo8._Myかな漢字モード = True
        Me.MyHistoryCombo8._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo8._Myツールチップ = Nothing
        Me.MyHistoryCombo8._Myデータ取得または設定 = ""
        Me.MyHistoryCombo8._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo8.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(68, 250)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo8.TabIndex = 18
        Me.MyHistoryCombo8.Tag = "プログラム_内容7,varchar,28"
        '
        'time8
        '
        Me.time8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time8.Location = New System.Drawing.Point(27, 227)
        Me.time8.Name = "time8"
        Me.time8.Size = New System.Drawing.Size(38, 19)
        Me.time8.TabIndex = 17
        Me.time8.Tag = "プログラム_時刻8,datetime"
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9._MyMax漢字文字数 = 14
        Me.MyHistoryCombo9._Myかな漢字モード = True
        Me.MyHistoryCombo9._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo9._Myツールチップ = Nothing
        Me.MyHistoryCombo9._Myデータ取得または設定 = ""
        Me.MyHistoryCombo9._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo9.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(68, 227)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo9.TabIndex = 16
        Me.MyHistoryCombo9.Tag = "プログラム_内容6,varchar,28"
        '
        'time7
        '
        Me.time7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time7.Location = New System.Drawing.Point(27, 204)
        Me.time7.Name = "time7"
        Me.time7.Size = New System.Drawing.Size(38, 19)
        Me.time7.TabIndex = 15
        Me.time7.Tag = "プログラム_時刻7,datetime"
        '
        'time6
        '
        Me.time6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time6.Location = New System.Drawing.Point(27, 181)
        Me.time6.Name = "time6"
        Me.time6.Size = New System.Drawing.Size(38, 19)
        Me.time6.TabIndex = 13
        Me.time6.Tag = "プログラム_時刻6,datetime"
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5._MyMax漢字文字数 = 14
        Me.MyHistoryCombo5._Myかな漢字モード = True
        Me.MyHistoryCombo5._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo5._Myツールチップ = Nothing
        Me.MyHistoryCombo5._Myデータ取得または設定 = ""
        Me.MyHistoryCombo5._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo5.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(68, 181)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo5.TabIndex = 12
        Me.MyHistoryCombo5.Tag = "プログラム_内容5,varchar,28"
        '
        'time5
        '
        Me.time5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time5.Location = New System.Drawing.Point(27, 157)
        Me.time5.Name = "time5"
        Me.time5.Size = New System.Drawing.Size(38, 19)
        Me.time5.TabIndex = 11
        Me.time5.Tag = "プログラム_時刻5,datetime"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 14
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(68, 157)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo3.TabIndex = 10
        Me.MyHistoryCombo3.Tag = "プログラム_内容4,varchar,28"
        '
        'time4
        '
        Me.time4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time4.Location = New System.Drawing.Point(27, 134)
        Me.time4.Name = "time4"
        Me.time4.Size = New System.Drawing.Size(38, 19)
        Me.time4.TabIndex = 9
        Me.time4.Tag = "プログラム_時刻4,datetime"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 14
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(68, 134)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo4.TabIndex = 8
        Me.MyHistoryCombo4.Tag = "プログラム_内容3,varchar,28"
        '
        'Time3
        '
        Me.Time3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Time3.Location = New System.Drawing.Point(27, 111)
        Me.Time3.Name = "Time3"
        Me.Time3.Size = New System.Drawing.Size(38, 19)
        Me.Time3.TabIndex = 7
        Me.Time3.Tag = "プログラム_時刻3,datetime"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 14
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(68, 111)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo2.TabIndex = 6
        Me.MyHistoryCombo2.Tag = "プログラム_内容2,varchar,28"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(108, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "サービス提供開始"
        '
        'time2
        '
        Me.time2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time2.Location = New System.Drawing.Point(27, 88)
        Me.time2.Name = "time2"
        Me.time2.Size = New System.Drawing.Size(38, 19)
        Me.time2.TabIndex = 4
        Me.time2.Tag = "プログラム_時刻2,datetime"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 14
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(68, 88)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo1.TabIndex = 3
        Me.MyHistoryCombo1.Tag = "プログラム_内容1,varchar,28"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.RadioButton24)
        Me.GroupBox6.Controls.Add(Me.RadioButton27)
        Me.GroupBox6.Location = New System.Drawing.Point(68, 25)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(193, 32)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "迎え"
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.ForeColor = System.Drawing.Color.Black
        Me.RadioButton24.Location = New System.Drawing.Point(74, 12)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton24.TabIndex = 124
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "迎え_有無,varchar,10,有"
        Me.RadioButton24.Text = "有"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.ForeColor = System.Drawing.Color.Black
        Me.RadioButton27.Location = New System.Drawing.Point(133, 12)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton27.TabIndex = 125
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "迎え_有無,varchar,10,無"
        Me.RadioButton27.Text = "無"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'time1
        '
        Me.time1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time1.Location = New System.Drawing.Point(27, 66)
        Me.time1.Name = "time1"
        Me.time1.Size = New System.Drawing.Size(38, 19)
        Me.time1.TabIndex = 0
        Me.time1.Tag = "プログラム_時刻1,datetime"
        '
        'My提供_計画書PageButton1
        '
        Me.My提供_計画書PageButton1._タブシート_番号 = TelmeVik.en.タブシート_番号.TOP
        Me.My提供_計画書PageButton1.Location = New System.Drawing.Point(28, 101)
        Me.My提供_計画書PageButton1.Name = "My提供_計画書PageButton1"
        Me.My提供_計画書PageButton1.Size = New System.Drawing.Size(516, 42)
        Me.My提供_計画書PageButton1.TabIndex = 324
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(28, 202)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(946, 438)
        Me.TabControl1.TabIndex = 325
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.gb援助目標)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(938, 412)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "援助目標"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.gb個別援助内容)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(938, 412)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "援助内容"
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.gb評価)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(938, 412)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "予定・評価"
        '
        'MyHistoryCombo14
        '
        Me.MyHistoryCombo14._MyMax漢字文字数 = 14
        Me.MyHistoryCombo14._Myかな漢字モード = True
        Me.MyHistoryCombo14._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo14._Myツールチップ = Nothing
        Me.MyHistoryCombo14._Myデータ取得または設定 = ""
        Me.MyHistoryCombo14._Myヒストリ項目名 = "通リハ計画書_プログラム_内容"
        Me.MyHistoryCombo14.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo14.Location = New System.Drawing.Point(68, 204)
        Me.MyHistoryCombo14.Name = "MyHistoryCombo14"
        Me.MyHistoryCombo14.Size = New System.Drawing.Size(193, 20)
        Me.MyHistoryCombo14.TabIndex = 36
        Me.MyHistoryCombo14.Tag = "プログラム_内容14_旧昼食,varchar,28"
        '
        'f提供サービス計画書_通所リハビリ計画書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.My提供_計画書PageButton1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f提供サービス計画書_通所リハビリ計画書"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gb援助目標.ResumeLayout(False)
        Me.gbお願い.ResumeLayout(False)
        Me.gb本人及び家族の希望.ResumeLayout(False)
        Me.gb短期目標.ResumeLayout(False)
        Me.gb長期目標.ResumeLayout(False)
        Me.gb解決すべき課題.ResumeLayout(False)
        Me.gb評価.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.gb個別援助内容.ResumeLayout(False)
        Me.gb個別援助内容.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents DateS計画変更日 As TelmeVik.MyDate
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents gb援助目標 As System.Windows.Forms.GroupBox
    Friend WithEvents gb個別援助内容 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents gb短期目標 As System.Windows.Forms.GroupBox
    Friend WithEvents gb長期目標 As System.Windows.Forms.GroupBox
    Friend WithEvents gb解決すべき課題 As System.Windows.Forms.GroupBox
    Friend WithEvents gbお願い As System.Windows.Forms.GroupBox
    Friend WithEvents gb本人及び家族の希望 As System.Windows.Forms.GroupBox
    Friend WithEvents time1 As TelmeVik.MyTime
    Friend WithEvents time5 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo3 As TelmeVik.MyHistoryCombo
    Friend WithEvents time4 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo4 As TelmeVik.MyHistoryCombo
    Friend WithEvents Time3 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo2 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents time2 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents time11 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo6 As TelmeVik.MyHistoryCombo
    Friend WithEvents time10 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo7 As TelmeVik.MyHistoryCombo
    Friend WithEvents time9 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo8 As TelmeVik.MyHistoryCombo
    Friend WithEvents time8 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo9 As TelmeVik.MyHistoryCombo
    Friend WithEvents time7 As TelmeVik.MyTime
    Friend WithEvents time6 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo5 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents time16 As TelmeVik.MyTime
    Friend WithEvents time15 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo10 As TelmeVik.MyHistoryCombo
    Friend WithEvents time14 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo11 As TelmeVik.MyHistoryCombo
    Friend WithEvents time13 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo12 As TelmeVik.MyHistoryCombo
    Friend WithEvents time12 As TelmeVik.MyTime
    Friend WithEvents MyHistoryCombo13 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl午後 As System.Windows.Forms.Label
    Friend WithEvents lbl日中 As System.Windows.Forms.Label
    Friend WithEvents lbl午前 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents time終了 As TelmeVik.MyTime
    Friend WithEvents time開始 As TelmeVik.MyTime
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents gb評価 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents My提供_計画書PageButton1 As TelmeVik.My提供_計画書PageButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents tb解決すべき課題 As TelmeVik.TransTextbox
    Friend WithEvents tb本人及び家族の希望 As TelmeVik.TransTextbox
    Friend WithEvents tb長期目標 As TelmeVik.TransTextbox
    Friend WithEvents tb短期目標 As TelmeVik.TransTextbox
    Friend WithEvents tb留意事項1 As TelmeVik.TransTextbox
    Friend WithEvents tb内容1 As TelmeVik.TransTextbox
    Friend WithEvents tb項目1 As TelmeVik.TransTextbox
    Friend WithEvents tb項目2 As TelmeVik.TransTextbox
    Friend WithEvents tb内容2 As TelmeVik.TransTextbox
    Friend WithEvents tb留意事項2 As TelmeVik.TransTextbox
    Friend WithEvents tb項目3 As TelmeVik.TransTextbox
    Friend WithEvents tb内容3 As TelmeVik.TransTextbox
    Friend WithEvents tb留意事項3 As TelmeVik.TransTextbox
    Friend WithEvents tbお願い As TelmeVik.TransTextbox
    Friend WithEvents tb評価 As TelmeVik.TransTextbox
    Friend WithEvents MyHistoryCombo14 As TelmeVik.MyHistoryCombo
End Class
