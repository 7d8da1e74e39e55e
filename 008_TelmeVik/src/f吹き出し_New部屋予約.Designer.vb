<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f吹き出し_New部屋予約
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.baseサービス種類 = New System.Windows.Forms.Panel()
        Me.btn退所日の設定 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.My部屋吹き出し_居住サービス一覧リスト1 = New TelmeVik.My部屋吹き出し_居住サービス一覧リスト()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk予約確定 = New System.Windows.Forms.CheckBox()
        Me.cmb性別 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chk氏名を直接入力 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt予約者氏名 = New System.Windows.Forms.TextBox()
        Me.zBase保険者情報 = New System.Windows.Forms.Panel()
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox()
        Me.txt保険者番号 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dateカレンダー_終了日 = New TelmeVik.MyCalendar()
        Me.lbl期間_終了日 = New _請求viewer.My3Dパネル()
        Me.lbl期間_開始日 = New _請求viewer.My3Dパネル()
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.dateカレンダー_開始日 = New TelmeVik.MyCalendar()
        Me.picタイトル = New System.Windows.Forms.PictureBox()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.base背景 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.baseサービス種類.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.zBase保険者情報.SuspendLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.btn退所日の設定)
        Me.baseサービス種類.Controls.Add(Me.GroupBox4)
        Me.baseサービス種類.Controls.Add(Me.Panel1)
        Me.baseサービス種類.Controls.Add(Me.Label1)
        Me.baseサービス種類.Controls.Add(Me.dateカレンダー_終了日)
        Me.baseサービス種類.Controls.Add(Me.lbl期間_終了日)
        Me.baseサービス種類.Controls.Add(Me.lbl期間_開始日)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類タイトル)
        Me.baseサービス種類.Controls.Add(Me.btn削除)
        Me.baseサービス種類.Controls.Add(Me.dateカレンダー_開始日)
        Me.baseサービス種類.Controls.Add(Me.picタイトル)
        Me.baseサービス種類.Controls.Add(Me.lblDuration)
        Me.baseサービス種類.Controls.Add(Me.lblFrom)
        Me.baseサービス種類.Controls.Add(Me.btnOK)
        Me.baseサービス種類.Controls.Add(Me.btnCancel)
        Me.baseサービス種類.Controls.Add(Me.Label35)
        Me.baseサービス種類.Controls.Add(Me.Label10)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Dock = System.Windows.Forms.DockStyle.Fill
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 0)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(459, 650)
        Me.baseサービス種類.TabIndex = 0
        '
        'btn退所日の設定
        '
        Me.btn退所日の設定.Location = New System.Drawing.Point(334, 36)
        Me.btn退所日の設定.Name = "btn退所日の設定"
        Me.btn退所日の設定.Size = New System.Drawing.Size(103, 19)
        Me.btn退所日の設定.TabIndex = 417
        Me.btn退所日の設定.Text = "退所日を設定"
        Me.btn退所日の設定.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel13)
        Me.GroupBox4.Location = New System.Drawing.Point(21, 336)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(411, 264)
        Me.GroupBox4.TabIndex = 415
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "居住サービス"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.My部屋吹き出し_居住サービス一覧リスト1)
        Me.Panel13.Controls.Add(Me.Label12)
        Me.Panel13.Location = New System.Drawing.Point(7, 20)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(398, 236)
        Me.Panel13.TabIndex = 16
        '
        'My部屋吹き出し_居住サービス一覧リスト1
        '
        Me.My部屋吹き出し_居住サービス一覧リスト1.Items = Nothing
        Me.My部屋吹き出し_居住サービス一覧リスト1.Location = New System.Drawing.Point(0, 0)
        Me.My部屋吹き出し_居住サービス一覧リスト1.Name = "My部屋吹き出し_居住サービス一覧リスト1"
        Me.My部屋吹き出し_居住サービス一覧リスト1.Size = New System.Drawing.Size(397, 234)
        Me.My部屋吹き出し_居住サービス一覧リスト1.TabIndex = 437
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Gainsboro
        Me.Label12.Location = New System.Drawing.Point(2, 284)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(133, 12)
        Me.Label12.TabIndex = 436
        Me.Label12.Text = "　　　　　　　　　　　　　　　　"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.chk予約確定)
        Me.Panel1.Controls.Add(Me.cmb性別)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.chk氏名を直接入力)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt予約者氏名)
        Me.Panel1.Controls.Add(Me.zBase保険者情報)
        Me.Panel1.Location = New System.Drawing.Point(20, 229)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(411, 99)
        Me.Panel1.TabIndex = 2
        '
        'chk予約確定
        '
        Me.chk予約確定.AutoSize = True
        Me.chk予約確定.Location = New System.Drawing.Point(82, 72)
        Me.chk予約確定.Name = "chk予約確定"
        Me.chk予約確定.Size = New System.Drawing.Size(72, 16)
        Me.chk予約確定.TabIndex = 10
        Me.chk予約確定.Text = "予約確定"
        Me.chk予約確定.UseVisualStyleBackColor = True
        '
        'cmb性別
        '
        Me.cmb性別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb性別.FormattingEnabled = True
        Me.cmb性別.Location = New System.Drawing.Point(82, 40)
        Me.cmb性別.Name = "cmb性別"
        Me.cmb性別.Size = New System.Drawing.Size(51, 20)
        Me.cmb性別.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Location = New System.Drawing.Point(52, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 426
        Me.Label9.Text = "性別"
        '
        'chk氏名を直接入力
        '
        Me.chk氏名を直接入力.AutoSize = True
        Me.chk氏名を直接入力.Location = New System.Drawing.Point(239, 14)
        Me.chk氏名を直接入力.Name = "chk氏名を直接入力"
        Me.chk氏名を直接入力.Size = New System.Drawing.Size(105, 16)
        Me.chk氏名を直接入力.TabIndex = 1
        Me.chk氏名を直接入力.Text = "氏名を直接入力"
        Me.chk氏名を直接入力.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(16, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 408
        Me.Label2.Text = "予約者氏名"
        '
        'txt予約者氏名
        '
        Me.txt予約者氏名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt予約者氏名.Location = New System.Drawing.Point(82, 11)
        Me.txt予約者氏名.MaxLength = 15
        Me.txt予約者氏名.Name = "txt予約者氏名"
        Me.txt予約者氏名.Size = New System.Drawing.Size(148, 19)
        Me.txt予約者氏名.TabIndex = 0
        '
        'zBase保険者情報
        '
        Me.zBase保険者情報.Controls.Add(Me.txt被保険者番号)
        Me.zBase保険者情報.Controls.Add(Me.txt保険者番号)
        Me.zBase保険者情報.Controls.Add(Me.Label5)
        Me.zBase保険者情報.Controls.Add(Me.Label6)
        Me.zBase保険者情報.Location = New System.Drawing.Point(139, 36)
        Me.zBase保険者情報.Name = "zBase保険者情報"
        Me.zBase保険者情報.Size = New System.Drawing.Size(251, 28)
        Me.zBase保険者情報.TabIndex = 440
        '
        'txt被保険者番号
        '
        Me.txt被保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt被保険者番号.Location = New System.Drawing.Point(178, 4)
        Me.txt被保険者番号.MaxLength = 10
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(69, 19)
        Me.txt被保険者番号.TabIndex = 4
        '
        'txt保険者番号
        '
        Me.txt保険者番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt保険者番号.Location = New System.Drawing.Point(46, 4)
        Me.txt保険者番号.MaxLength = 6
        Me.txt保険者番号.Name = "txt保険者番号"
        Me.txt保険者番号.Size = New System.Drawing.Size(45, 19)
        Me.txt保険者番号.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Location = New System.Drawing.Point(3, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 414
        Me.Label5.Text = "保険者"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Location = New System.Drawing.Point(98, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 417
        Me.Label6.Text = "被保険者番号"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(214, 139)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 407
        Me.Label1.Text = "～"
        '
        'dateカレンダー_終了日
        '
        Me.dateカレンダー_終了日._MyIsExtraデータ表示 = False
        Me.dateカレンダー_終了日._MyIsクローズボタン = False
        Me.dateカレンダー_終了日._MyIs前月_前年ボタン表示 = True
        Me.dateカレンダー_終了日._MyIs日付複数選択可 = False
        Me.dateカレンダー_終了日._MyIs月固定 = False
        Me.dateカレンダー_終了日._MyIs月移動時にクリックイベントを発生させる = False
        Me.dateカレンダー_終了日._MyIs次月_翌年ボタン表示 = True
        Me.dateカレンダー_終了日._Myデフォルト年月 = New Date(2007, 8, 19, 0, 0, 0, 0)
        Me.dateカレンダー_終了日._Myデフォルト日付 = 0
        Me.dateカレンダー_終了日._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.dateカレンダー_終了日._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー_終了日._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dateカレンダー_終了日._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー_終了日._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー_終了日._My当日_文字色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.dateカレンダー_終了日._My文字フォント = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.dateカレンダー_終了日._My無効_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._My無効_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dateカレンダー_終了日._My無効_表面色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._My無効日付リスト = Nothing
        Me.dateカレンダー_終了日._My通常_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._My通常_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._My通常_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー_終了日._My通常_表面色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.dateカレンダー_終了日._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.dateカレンダー_終了日._My選択中_文字色 = System.Drawing.Color.White
        Me.dateカレンダー_終了日._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.dateカレンダー_終了日._My選択日リスト = New Boolean() {True, _
            False, False, False, False, False, False, False, False, False, False, _
            False, False, False, False, False, False, False, False, False, False, _
            False, False, False, False, False, False, False, False, False, False, _
            False}
        Me.dateカレンダー_終了日.Is選択済みの日付の再クリックを無視 = False
        Me.dateカレンダー_終了日.Location = New System.Drawing.Point(240, 65)
        Me.dateカレンダー_終了日.Name = "dateカレンダー_終了日"
        Me.dateカレンダー_終了日.Size = New System.Drawing.Size(179, 150)
        Me.dateカレンダー_終了日.TabIndex = 1
        Me.dateカレンダー_終了日.Visible = False
        '
        'lbl期間_終了日
        '
        Me.lbl期間_終了日._Myツールチップ = ""
        Me.lbl期間_終了日._Myパネル形状 = TelmeVik.en.PanelType.凹み
        Me.lbl期間_終了日._My文字列 = ""
        Me.lbl期間_終了日._My文字列フォント = Nothing
        Me.lbl期間_終了日._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.lbl期間_終了日._My通常_右下枠色 = System.Drawing.Color.Black
        Me.lbl期間_終了日._My通常_左上枠色 = System.Drawing.Color.Black
        Me.lbl期間_終了日._My通常_文字色 = System.Drawing.Color.Black
        Me.lbl期間_終了日._My通常_表面色 = System.Drawing.Color.White
        Me.lbl期間_終了日.Location = New System.Drawing.Point(181, 36)
        Me.lbl期間_終了日.Name = "lbl期間_終了日"
        Me.lbl期間_終了日.Size = New System.Drawing.Size(60, 17)
        Me.lbl期間_終了日.TabIndex = 405
        '
        'lbl期間_開始日
        '
        Me.lbl期間_開始日._Myツールチップ = ""
        Me.lbl期間_開始日._Myパネル形状 = TelmeVik.en.PanelType.凹み
        Me.lbl期間_開始日._My文字列 = ""
        Me.lbl期間_開始日._My文字列フォント = Nothing
        Me.lbl期間_開始日._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.lbl期間_開始日._My通常_右下枠色 = System.Drawing.Color.Black
        Me.lbl期間_開始日._My通常_左上枠色 = System.Drawing.Color.Black
        Me.lbl期間_開始日._My通常_文字色 = System.Drawing.Color.Black
        Me.lbl期間_開始日._My通常_表面色 = System.Drawing.Color.White
        Me.lbl期間_開始日.Location = New System.Drawing.Point(83, 36)
        Me.lbl期間_開始日.Name = "lbl期間_開始日"
        Me.lbl期間_開始日.Size = New System.Drawing.Size(60, 17)
        Me.lbl期間_開始日.TabIndex = 404
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(57, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "部屋予約"
        Me.lblサービス種類タイトル.UseWaitCursor = True
        Me.lblサービス種類タイトル.Visible = False
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(183, 615)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(54, 21)
        Me.btn削除.TabIndex = 5
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'dateカレンダー_開始日
        '
        Me.dateカレンダー_開始日._MyIsExtraデータ表示 = False
        Me.dateカレンダー_開始日._MyIsクローズボタン = False
        Me.dateカレンダー_開始日._MyIs前月_前年ボタン表示 = True
        Me.dateカレンダー_開始日._MyIs日付複数選択可 = False
        Me.dateカレンダー_開始日._MyIs月固定 = True
        Me.dateカレンダー_開始日._MyIs月移動時にクリックイベントを発生させる = False
        Me.dateカレンダー_開始日._MyIs次月_翌年ボタン表示 = True
        Me.dateカレンダー_開始日._Myデフォルト年月 = New Date(2007, 8, 19, 0, 0, 0, 0)
        Me.dateカレンダー_開始日._Myデフォルト日付 = 0
        Me.dateカレンダー_開始日._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.dateカレンダー_開始日._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー_開始日._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dateカレンダー_開始日._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー_開始日._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.dateカレンダー_開始日._My当日_文字色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.dateカレンダー_開始日._My文字フォント = New System.Drawing.Font("ＭＳ 明朝", 9.0!)
        Me.dateカレンダー_開始日._My無効_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._My無効_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dateカレンダー_開始日._My無効_表面色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._My無効日付リスト = Nothing
        Me.dateカレンダー_開始日._My通常_右下枠色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._My通常_左上枠色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._My通常_文字色 = System.Drawing.Color.Black
        Me.dateカレンダー_開始日._My通常_表面色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.dateカレンダー_開始日._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.dateカレンダー_開始日._My選択中_文字色 = System.Drawing.Color.White
        Me.dateカレンダー_開始日._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.dateカレンダー_開始日._My選択日リスト = New Boolean() {True, _
            False, False, False, False, False, False, False, False, False, False, _
            False, False, False, False, False, False, False, False, False, False, _
            False, False, False, False, False, False, False, False, False, False, _
            False}
        Me.dateカレンダー_開始日.Is選択済みの日付の再クリックを無視 = False
        Me.dateカレンダー_開始日.Location = New System.Drawing.Point(20, 65)
        Me.dateカレンダー_開始日.Name = "dateカレンダー_開始日"
        Me.dateカレンダー_開始日.Size = New System.Drawing.Size(179, 150)
        Me.dateカレンダー_開始日.TabIndex = 0
        Me.dateカレンダー_開始日.Visible = False
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(865, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDuration.Location = New System.Drawing.Point(257, 38)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(65, 12)
        Me.lblDuration.TabIndex = 18
        Me.lblDuration.Text = "【　　　日間】"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.BackColor = System.Drawing.Color.Gainsboro
        Me.lblFrom.Location = New System.Drawing.Point(154, 39)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(17, 12)
        Me.lblFrom.TabIndex = 17
        Me.lblFrom.Text = "～"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(271, 615)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 21)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(355, 615)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 21)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Gainsboro
        Me.Label35.Location = New System.Drawing.Point(19, 38)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "提供期間"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(259, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 418
        Me.Label10.Text = "(無期限)"
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(459, 650)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'f吹き出し_New部屋予約
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 650)
        Me.Controls.Add(Me.baseサービス種類)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.[None]
        Me.Name = "f吹き出し_New部屋予約"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f吹き出し_21_短期生活"
        Me.TopMost = True
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.zBase保険者情報.ResumeLayout(False)
        Me.zBase保険者情報.PerformLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents dateカレンダー_開始日 As TelmeVik.MyCalendar
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbl期間_開始日 As _請求viewer.My3Dパネル
    Friend WithEvents lbl期間_終了日 As _請求viewer.My3Dパネル
    Friend WithEvents dateカレンダー_終了日 As TelmeVik.MyCalendar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt予約者氏名 As System.Windows.Forms.TextBox
    Friend WithEvents chk氏名を直接入力 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb性別 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chk予約確定 As System.Windows.Forms.CheckBox
    Friend WithEvents zBase保険者情報 As System.Windows.Forms.Panel
    Friend WithEvents txt被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents txt保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents My部屋吹き出し_居住サービス一覧リスト1 As TelmeVik.My部屋吹き出し_居住サービス一覧リスト
    Friend WithEvents btn退所日の設定 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
