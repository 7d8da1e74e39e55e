<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f吹き出し_17_福祉用具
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
        Me.components = New System.ComponentModel.Container
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblDuration = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblMsg = New System.Windows.Forms.Label
        Me.lbl単位数 = New System.Windows.Forms.Label
        Me.btn削除 = New System.Windows.Forms.Button
        Me.baseサービス種類 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl事業所名称 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb貸与品の種類 = New System.Windows.Forms.ComboBox
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label
        Me.lbl終了日 = New _請求viewer.My3Dパネル
        Me.lbl開始日 = New _請求viewer.My3Dパネル
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.dateカレンダー = New TelmeVik.MyCalendar
        Me.picタイトル = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.base福祉用具貸与マスター用 = New System.Windows.Forms.Panel
        Me.hist商品コード = New TelmeVik.MyHistoryCombo
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.hist運搬費 = New TelmeVik.MyHistoryCombo
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.hist貸与品の価格 = New TelmeVik.MyHistoryCombo
        Me.line = New System.Windows.Forms.Panel
        Me.line_gray = New System.Windows.Forms.PictureBox
        Me.line_white = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmb商品名 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.base背景 = New System.Windows.Forms.PictureBox
        Me.baseサービス種類.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.base福祉用具貸与マスター用.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(337, 156)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 21)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(421, 156)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 21)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDuration.Location = New System.Drawing.Point(372, 83)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(77, 12)
        Me.lblDuration.TabIndex = 18
        Me.lblDuration.Text = "【計　　　日間】"
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsg.Location = New System.Drawing.Point(9, 145)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(197, 12)
        Me.lblMsg.TabIndex = 337
        Me.lblMsg.Text = "カレンダーから対象日を指定してください。"
        '
        'lbl単位数
        '
        Me.lbl単位数.AutoSize = True
        Me.lbl単位数.Location = New System.Drawing.Point(9, 165)
        Me.lbl単位数.Name = "lbl単位数"
        Me.lbl単位数.Size = New System.Drawing.Size(217, 12)
        Me.lbl単位数.TabIndex = 334
        Me.lbl単位数.Text = "基本単位数 1,234単位×　2日= 2,468単位"
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(257, 156)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(54, 21)
        Me.btn削除.TabIndex = 342
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.GroupBox2)
        Me.baseサービス種類.Controls.Add(Me.cmb貸与品の種類)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類タイトル)
        Me.baseサービス種類.Controls.Add(Me.lbl終了日)
        Me.baseサービス種類.Controls.Add(Me.lbl開始日)
        Me.baseサービス種類.Controls.Add(Me.Label11)
        Me.baseサービス種類.Controls.Add(Me.Label8)
        Me.baseサービス種類.Controls.Add(Me.Label10)
        Me.baseサービス種類.Controls.Add(Me.dateカレンダー)
        Me.baseサービス種類.Controls.Add(Me.picタイトル)
        Me.baseサービス種類.Controls.Add(Me.Label12)
        Me.baseサービス種類.Controls.Add(Me.lblDuration)
        Me.baseサービス種類.Controls.Add(Me.base福祉用具貸与マスター用)
        Me.baseサービス種類.Controls.Add(Me.cmb商品名)
        Me.baseサービス種類.Controls.Add(Me.Label3)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 0)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(505, 340)
        Me.baseサービス種類.TabIndex = 328
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(164, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(338, 46)
        Me.GroupBox2.TabIndex = 404
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "提供事業所名称"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl事業所名称)
        Me.Panel1.Location = New System.Drawing.Point(11, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(270, 19)
        Me.Panel1.TabIndex = 342
        '
        'lbl事業所名称
        '
        Me.lbl事業所名称.ForeColor = System.Drawing.Color.Blue
        Me.lbl事業所名称.Location = New System.Drawing.Point(2, 3)
        Me.lbl事業所名称.Name = "lbl事業所名称"
        Me.lbl事業所名称.Size = New System.Drawing.Size(235, 12)
        Me.lbl事業所名称.TabIndex = 0
        Me.lbl事業所名称.Text = "事業所一覧からお選び下さい"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(284, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(45, 19)
        Me.Panel2.TabIndex = 403
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 399
        Me.Label2.Text = "地域内"
        '
        'cmb貸与品の種類
        '
        Me.cmb貸与品の種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb貸与品の種類.FormattingEnabled = True
        Me.cmb貸与品の種類.Items.AddRange(New Object() {"1.車いす", "2.車いす付属品", "3.特殊寝台", "4.特殊寝台付属品", "5.床ずれ防止用具", "6.体位変換器", "7.手すり", "8.スロープ", "9.歩行器", "10.歩行補助つえ", "11.徘徊感知機器", "12.移動用リフト", "13.自動排泄処理装置"})
        Me.cmb貸与品の種類.Location = New System.Drawing.Point(240, 102)
        Me.cmb貸与品の種類.Name = "cmb貸与品の種類"
        Me.cmb貸与品の種類.Size = New System.Drawing.Size(172, 20)
        Me.cmb貸与品の種類.TabIndex = 346
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(124, 12)
        Me.lblサービス種類タイトル.TabIndex = 356
        Me.lblサービス種類タイトル.Text = "福祉用具貸与サービス"
        Me.lblサービス種類タイトル.Visible = False
        '
        'lbl終了日
        '
        Me.lbl終了日._Myツールチップ = ""
        Me.lbl終了日._Myパネル形状 = TelmeVik.en.PanelType.凹み
        Me.lbl終了日._My文字列 = ""
        Me.lbl終了日._My文字列フォント = Nothing
        Me.lbl終了日._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.lbl終了日._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lbl終了日._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lbl終了日._My通常_文字色 = System.Drawing.Color.Black
        Me.lbl終了日._My通常_表面色 = System.Drawing.Color.White
        Me.lbl終了日.Location = New System.Drawing.Point(296, 79)
        Me.lbl終了日.Name = "lbl終了日"
        Me.lbl終了日.Size = New System.Drawing.Size(32, 17)
        Me.lbl終了日.TabIndex = 355
        '
        'lbl開始日
        '
        Me.lbl開始日._Myツールチップ = ""
        Me.lbl開始日._Myパネル形状 = TelmeVik.en.PanelType.凹み
        Me.lbl開始日._My文字列 = ""
        Me.lbl開始日._My文字列フォント = Nothing
        Me.lbl開始日._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.lbl開始日._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lbl開始日._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lbl開始日._My通常_文字色 = System.Drawing.Color.Black
        Me.lbl開始日._My通常_表面色 = System.Drawing.Color.White
        Me.lbl開始日.Location = New System.Drawing.Point(224, 79)
        Me.lbl開始日.Name = "lbl開始日"
        Me.lbl開始日.Size = New System.Drawing.Size(32, 17)
        Me.lbl開始日.TabIndex = 354
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.Location = New System.Drawing.Point(334, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 345
        Me.Label11.Text = "日"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Location = New System.Drawing.Point(262, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 344
        Me.Label8.Text = "日～"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(161, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 343
        Me.Label10.Text = "提供期間"
        '
        'dateカレンダー
        '
        Me.dateカレンダー._MyIsExtraデータ表示 = False
        Me.dateカレンダー._MyIsクローズボタン = False
        Me.dateカレンダー._MyIs前月_前年ボタン表示 = True
        Me.dateカレンダー._MyIs日付複数選択可 = False
        Me.dateカレンダー._MyIs月固定 = True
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
        Me.dateカレンダー.Location = New System.Drawing.Point(5, 47)
        Me.dateカレンダー.Name = "dateカレンダー"
        Me.dateカレンダー.Size = New System.Drawing.Size(150, 150)
        Me.dateカレンダー.TabIndex = 340
        Me.dateカレンダー.Visible = False
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(497, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Gainsboro
        Me.Label12.Location = New System.Drawing.Point(162, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 12)
        Me.Label12.TabIndex = 347
        Me.Label12.Text = "貸与品の種類"
        '
        'base福祉用具貸与マスター用
        '
        Me.base福祉用具貸与マスター用.BackColor = System.Drawing.Color.Gainsboro
        Me.base福祉用具貸与マスター用.Controls.Add(Me.btnCancel)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.btnOK)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.hist商品コード)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.GroupBox1)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.hist貸与品の価格)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.line)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.Label27)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.lbl単位数)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.Label14)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.lblMsg)
        Me.base福祉用具貸与マスター用.Controls.Add(Me.btn削除)
        Me.base福祉用具貸与マスター用.Location = New System.Drawing.Point(3, 153)
        Me.base福祉用具貸与マスター用.Name = "base福祉用具貸与マスター用"
        Me.base福祉用具貸与マスター用.Size = New System.Drawing.Size(499, 184)
        Me.base福祉用具貸与マスター用.TabIndex = 357
        '
        'hist商品コード
        '
        Me.hist商品コード._MyMax漢字文字数 = 0
        Me.hist商品コード._Myかな漢字モード = False
        Me.hist商品コード._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist商品コード._Myツールチップ = Nothing
        Me.hist商品コード._Myデータ取得または設定 = ""
        Me.hist商品コード._Myヒストリ項目名 = Nothing
        Me.hist商品コード.BackColor = System.Drawing.Color.White
        Me.hist商品コード.Location = New System.Drawing.Point(237, 31)
        Me.hist商品コード.Name = "hist商品コード"
        Me.hist商品コード.Size = New System.Drawing.Size(172, 20)
        Me.hist商品コード.TabIndex = 353
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.hist運搬費)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(161, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(334, 79)
        Me.GroupBox1.TabIndex = 331
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "提供事業所情報"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.CheckBox4)
        Me.Panel4.Controls.Add(Me.CheckBox1)
        Me.Panel4.Location = New System.Drawing.Point(120, 40)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(206, 35)
        Me.Panel4.TabIndex = 400
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 394
        Me.Label1.Text = "中山間地域等："
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox4.Location = New System.Drawing.Point(86, 17)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(121, 16)
        Me.CheckBox4.TabIndex = 396
        Me.CheckBox4.Text = "居住者サービス加算"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBox1.Location = New System.Drawing.Point(86, 1)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1.TabIndex = 395
        Me.CheckBox1.Text = "小規模事業所加算"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'hist運搬費
        '
        Me.hist運搬費._MyMax漢字文字数 = 0
        Me.hist運搬費._Myかな漢字モード = False
        Me.hist運搬費._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist運搬費._Myツールチップ = Nothing
        Me.hist運搬費._Myデータ取得または設定 = ""
        Me.hist運搬費._Myヒストリ項目名 = Nothing
        Me.hist運搬費.BackColor = System.Drawing.Color.White
        Me.hist運搬費.Location = New System.Drawing.Point(106, 15)
        Me.hist運搬費.Name = "hist運搬費"
        Me.hist運搬費.Size = New System.Drawing.Size(65, 20)
        Me.hist運搬費.TabIndex = 353
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Gainsboro
        Me.Label19.Location = New System.Drawing.Point(174, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 12)
        Me.Label19.TabIndex = 345
        Me.Label19.Text = "（開始月のみ）"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Location = New System.Drawing.Point(14, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 343
        Me.Label5.Text = "特地加算運搬費"
        '
        'hist貸与品の価格
        '
        Me.hist貸与品の価格._MyMax漢字文字数 = 0
        Me.hist貸与品の価格._Myかな漢字モード = False
        Me.hist貸与品の価格._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist貸与品の価格._Myツールチップ = Nothing
        Me.hist貸与品の価格._Myデータ取得または設定 = ""
        Me.hist貸与品の価格._Myヒストリ項目名 = Nothing
        Me.hist貸与品の価格.BackColor = System.Drawing.Color.White
        Me.hist貸与品の価格.Location = New System.Drawing.Point(237, 6)
        Me.hist貸与品の価格.Name = "hist貸与品の価格"
        Me.hist貸与品の価格.Size = New System.Drawing.Size(127, 20)
        Me.hist貸与品の価格.TabIndex = 352
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(9, 140)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(480, 2)
        Me.line.TabIndex = 333
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, 0)
        Me.line_gray.Name = "line_gray"
        Me.line_gray.Size = New System.Drawing.Size(480, 1)
        Me.line_gray.TabIndex = 331
        Me.line_gray.TabStop = False
        '
        'line_white
        '
        Me.line_white.BackColor = System.Drawing.Color.White
        Me.line_white.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(480, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Location = New System.Drawing.Point(159, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 12)
        Me.Label27.TabIndex = 351
        Me.Label27.Text = "商品コード"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Gainsboro
        Me.Label14.Location = New System.Drawing.Point(159, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 12)
        Me.Label14.TabIndex = 349
        Me.Label14.Text = "貸与品の価格"
        '
        'cmb商品名
        '
        Me.cmb商品名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb商品名.FormattingEnabled = True
        Me.cmb商品名.Items.AddRange(New Object() {"1.車いす", "2.車いす付属品", "3.特殊寝台", "4.特殊寝台付属品", "5.床ずれ防止用具", "6.体位変換器", "7.手すり", "8.スロープ", "9.歩行器", "10.歩行補助つえ", "11.徘徊感知機器", "12.移動用リフト"})
        Me.cmb商品名.Location = New System.Drawing.Point(240, 127)
        Me.cmb商品名.Name = "cmb商品名"
        Me.cmb商品名.Size = New System.Drawing.Size(253, 20)
        Me.cmb商品名.TabIndex = 358
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(164, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 359
        Me.Label3.Text = "商品名"
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(505, 340)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'f吹き出し_17_福祉用具
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 340)
        Me.Controls.Add(Me.baseサービス種類)
        Me.CancelButton = Me.btnCancel
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_17_福祉用具"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f吹き出し_17_福祉用具"
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        Me.base福祉用具貸与マスター用.ResumeLayout(False)
        Me.base福祉用具貸与マスター用.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents lbl単位数 As System.Windows.Forms.Label
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents dateカレンダー As TelmeVik.MyCalendar
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl事業所名称 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmb貸与品の種類 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents hist貸与品の価格 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist商品コード As TelmeVik.MyHistoryCombo
    Friend WithEvents hist運搬費 As TelmeVik.MyHistoryCombo
    Friend WithEvents lbl終了日 As _請求viewer.My3Dパネル
    Friend WithEvents lbl開始日 As _請求viewer.My3Dパネル
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb商品名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents base福祉用具貸与マスター用 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
