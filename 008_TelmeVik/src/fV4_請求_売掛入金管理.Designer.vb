<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fV4_請求_売掛入金管理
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.My一覧SelectListコントロール付き1 = New TelmeVik.My一覧SelectListコントロール付き()
        Me.MySelectYomi1 = New TelmeVik.MySelectYomi()
        Me.lbl表示件数 = New System.Windows.Forms.Label()
        Me.btn一覧印刷 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.cmb請求対象年月 = New System.Windows.Forms.ComboBox()
        Me.cmb検索_支払い方法 = New System.Windows.Forms.ComboBox()
        Me.cmb検索_状態 = New System.Windows.Forms.ComboBox()
        Me.cmb検索_振替結果 = New System.Windows.Forms.ComboBox()
        Me.lblコメント_自動引落し = New System.Windows.Forms.Label()
        Me.lblコメント_現金集金 = New System.Windows.Forms.Label()
        Me.lblコメント_口座振込 = New System.Windows.Forms.Label()
        Me.lblコメント_その他 = New System.Windows.Forms.Label()
        Me.lblコメント_未設定 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl合計_未収分累計 = New System.Windows.Forms.Label()
        Me.lbl合計_前月繰越分 = New System.Windows.Forms.Label()
        Me.lbl合計_介護保険分 = New System.Windows.Forms.Label()
        Me.lbl合計_保険外分 = New System.Windows.Forms.Label()
        Me.lbl合計_調整分 = New System.Windows.Forms.Label()
        Me.lbl合計_合計 = New System.Windows.Forms.Label()
        Me.lbl合計_当月回収金額 = New System.Windows.Forms.Label()
        Me.lbl合計_次月繰越分 = New System.Windows.Forms.Label()
        Me.btn年額レポート印刷 = New System.Windows.Forms.Button()
        Me.btn振替依頼情報出力 = New System.Windows.Forms.Button()
        Me.btn振替結果情報取得 = New System.Windows.Forms.Button()
        Me.btn情報リセット = New System.Windows.Forms.Button()
        Me.btn保留状態お知らせ = New System.Windows.Forms.Button()
        Me.chk無効利用者も表示 = New System.Windows.Forms.CheckBox()
        Me.chk合計0円も表示 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Text = "保存"
        '
        'My一覧SelectListコントロール付き1
        '
        Me.Controls.Add(Me.My一覧SelectListコントロール付き1)
        Me.My一覧SelectListコントロール付き1.Location = New System.Drawing.Point(10, 150)
        Me.My一覧SelectListコントロール付き1.Name = "My一覧SelectListコントロール付き1"
        Me.My一覧SelectListコントロール付き1.Size = New System.Drawing.Size(150, 20)
        '
        'MySelectYomi1
        '
        Me.Controls.Add(Me.MySelectYomi1)
        Me.MySelectYomi1.Location = New System.Drawing.Point(168, 150)
        Me.MySelectYomi1.Name = "MySelectYomi1"
        Me.MySelectYomi1.Size = New System.Drawing.Size(150, 20)
        '
        'lbl表示件数
        '
        Me.Controls.Add(Me.lbl表示件数)
        Me.lbl表示件数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl表示件数.AutoSize = True
        Me.lbl表示件数.Location = New System.Drawing.Point(326, 150)
        Me.lbl表示件数.Name = "lbl表示件数"
        Me.lbl表示件数.Size = New System.Drawing.Size(120, 12)
        Me.lbl表示件数.Text = "表示件数"
        '
        'btn一覧印刷
        '
        Me.Controls.Add(Me.btn一覧印刷)
        Me.btn一覧印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn一覧印刷.Location = New System.Drawing.Point(454, 150)
        Me.btn一覧印刷.Name = "btn一覧印刷"
        Me.btn一覧印刷.Size = New System.Drawing.Size(90, 22)
        Me.btn一覧印刷.Text = "一覧印刷"
        '
        'cmb請求対象年月
        '
        Me.Controls.Add(Me.cmb請求対象年月)
        Me.cmb請求対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb請求対象年月.Location = New System.Drawing.Point(552, 150)
        Me.cmb請求対象年月.Name = "cmb請求対象年月"
        Me.cmb請求対象年月.Size = New System.Drawing.Size(150, 20)
        '
        'cmb検索_支払い方法
        '
        Me.Controls.Add(Me.cmb検索_支払い方法)
        Me.cmb検索_支払い方法.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_支払い方法.Location = New System.Drawing.Point(710, 150)
        Me.cmb検索_支払い方法.Name = "cmb検索_支払い方法"
        Me.cmb検索_支払い方法.Size = New System.Drawing.Size(150, 20)
        '
        'cmb検索_状態
        '
        Me.Controls.Add(Me.cmb検索_状態)
        Me.cmb検索_状態.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_状態.Location = New System.Drawing.Point(10, 178)
        Me.cmb検索_状態.Name = "cmb検索_状態"
        Me.cmb検索_状態.Size = New System.Drawing.Size(150, 20)
        '
        'cmb検索_振替結果
        '
        Me.Controls.Add(Me.cmb検索_振替結果)
        Me.cmb検索_振替結果.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb検索_振替結果.Location = New System.Drawing.Point(168, 178)
        Me.cmb検索_振替結果.Name = "cmb検索_振替結果"
        Me.cmb検索_振替結果.Size = New System.Drawing.Size(150, 20)
        '
        'lblコメント_自動引落し
        '
        Me.Controls.Add(Me.lblコメント_自動引落し)
        Me.lblコメント_自動引落し.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblコメント_自動引落し.AutoSize = True
        Me.lblコメント_自動引落し.Location = New System.Drawing.Point(326, 178)
        Me.lblコメント_自動引落し.Name = "lblコメント_自動引落し"
        Me.lblコメント_自動引落し.Size = New System.Drawing.Size(120, 12)
        Me.lblコメント_自動引落し.Text = "コメント_自動引落し"
        '
        'lblコメント_現金集金
        '
        Me.Controls.Add(Me.lblコメント_現金集金)
        Me.lblコメント_現金集金.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblコメント_現金集金.AutoSize = True
        Me.lblコメント_現金集金.Location = New System.Drawing.Point(454, 178)
        Me.lblコメント_現金集金.Name = "lblコメント_現金集金"
        Me.lblコメント_現金集金.Size = New System.Drawing.Size(120, 12)
        Me.lblコメント_現金集金.Text = "コメント_現金集金"
        '
        'lblコメント_口座振込
        '
        Me.Controls.Add(Me.lblコメント_口座振込)
        Me.lblコメント_口座振込.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblコメント_口座振込.AutoSize = True
        Me.lblコメント_口座振込.Location = New System.Drawing.Point(582, 178)
        Me.lblコメント_口座振込.Name = "lblコメント_口座振込"
        Me.lblコメント_口座振込.Size = New System.Drawing.Size(120, 12)
        Me.lblコメント_口座振込.Text = "コメント_口座振込"
        '
        'lblコメント_その他
        '
        Me.Controls.Add(Me.lblコメント_その他)
        Me.lblコメント_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblコメント_その他.AutoSize = True
        Me.lblコメント_その他.Location = New System.Drawing.Point(710, 178)
        Me.lblコメント_その他.Name = "lblコメント_その他"
        Me.lblコメント_その他.Size = New System.Drawing.Size(120, 12)
        Me.lblコメント_その他.Text = "コメント_その他"
        '
        'lblコメント_未設定
        '
        Me.Controls.Add(Me.lblコメント_未設定)
        Me.lblコメント_未設定.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblコメント_未設定.AutoSize = True
        Me.lblコメント_未設定.Location = New System.Drawing.Point(10, 204)
        Me.lblコメント_未設定.Name = "lblコメント_未設定"
        Me.lblコメント_未設定.Size = New System.Drawing.Size(120, 12)
        Me.lblコメント_未設定.Text = "コメント_未設定"
        '
        'Label4
        '
        Me.Controls.Add(Me.Label4)
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(138, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 12)
        Me.Label4.Text = "Label4"
        '
        'Label8
        '
        Me.Controls.Add(Me.Label8)
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(266, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 12)
        Me.Label8.Text = "Label8"
        '
        'Label7
        '
        Me.Controls.Add(Me.Label7)
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(394, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 12)
        Me.Label7.Text = "Label7"
        '
        'Label13
        '
        Me.Controls.Add(Me.Label13)
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(522, 204)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 12)
        Me.Label13.Text = "Label13"
        '
        'Label6
        '
        Me.Controls.Add(Me.Label6)
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(650, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 12)
        Me.Label6.Text = "Label6"
        '
        'Label15
        '
        Me.Controls.Add(Me.Label15)
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(778, 204)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 12)
        Me.Label15.Text = "Label15"
        '
        'Label9
        '
        Me.Controls.Add(Me.Label9)
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 222)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 12)
        Me.Label9.Text = "Label9"
        '
        'Label10
        '
        Me.Controls.Add(Me.Label10)
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(138, 222)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 12)
        Me.Label10.Text = "Label10"
        '
        'Label1
        '
        Me.Controls.Add(Me.Label1)
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(266, 222)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 12)
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Controls.Add(Me.Label2)
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(394, 222)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 12)
        Me.Label2.Text = "Label2"
        '
        'Label11
        '
        Me.Controls.Add(Me.Label11)
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(522, 222)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 12)
        Me.Label11.Text = "Label11"
        '
        'Label14
        '
        Me.Controls.Add(Me.Label14)
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(650, 222)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 12)
        Me.Label14.Text = "Label14"
        '
        'lbl合計_未収分累計
        '
        Me.Controls.Add(Me.lbl合計_未収分累計)
        Me.lbl合計_未収分累計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_未収分累計.AutoSize = True
        Me.lbl合計_未収分累計.Location = New System.Drawing.Point(778, 222)
        Me.lbl合計_未収分累計.Name = "lbl合計_未収分累計"
        Me.lbl合計_未収分累計.Size = New System.Drawing.Size(120, 12)
        Me.lbl合計_未収分累計.Text = "合計_未収分累計"
        '
        'lbl合計_前月繰越分
        '
        Me.Controls.Add(Me.lbl合計_前月繰越分)
        Me.lbl合計_前月繰越分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_前月繰越分.AutoSize = True
        Me.lbl合計_前月繰越分.Location = New System.Drawing.Point(10, 240)
        Me.lbl合計_前月繰越分.Name = "lbl合計_前月繰越分"
        Me.lbl合計_前月繰越分.Size = New System.Drawing.Size(120, 12)
        Me.lbl合計_前月繰越分.Text = "合計_前月繰越分"
        '
        'lbl合計_介護保険分
        '
        Me.Controls.Add(Me.lbl合計_介護保険分)
        Me.lbl合計_介護保険分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_介護保険分.AutoSize = True
        Me.lbl合計_介護保険分.Location = New System.Drawing.Point(138, 240)
        Me.lbl合計_介護保険分.Name = "lbl合計_介護保険分"
        Me.lbl合計_介護保険分.Size = New System.Drawing.Size(120, 12)
        Me.lbl合計_介護保険分.Text = "合計_介護保険分"
        '
        'lbl合計_保険外分
        '
        Me.Controls.Add(Me.lbl合計_保険外分)
        Me.lbl合計_保険外分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_保険外分.AutoSize = True
        Me.lbl合計_保険外分.Location = New System.Drawing.Point(266, 240)
        Me.lbl合計_保険外分.Name = "lbl合計_保険外分"
        Me.lbl合計_保険外分.Size = New System.Drawing.Size(120, 12)
        Me.lbl合計_保険外分.Text = "合計_保険外分"
        '
        'lbl合計_調整分
        '
        Me.Controls.Add(Me.lbl合計_調整分)
        Me.lbl合計_調整分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_調整分.AutoSize = True
        Me.lbl合計_調整分.Location = New System.Drawing.Point(394, 240)
        Me.lbl合計_調整分.Name = "lbl合計_調整分"
        Me.lbl合計_調整分.Size = New System.Drawing.Size(120, 12)
        Me.lbl合計_調整分.Text = "合計_調整分"
        '
        'lbl合計_合計
        '
        Me.Controls.Add(Me.lbl合計_合計)
        Me.lbl合計_合計.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_合計.AutoSize = True
        Me.lbl合計_合計.Location = New System.Drawing.Point(522, 240)
        Me.lbl合計_合計.Name = "lbl合計_合計"
        Me.lbl合計_合計.Size = New System.Drawing.Size(120, 12)
        Me.lbl合計_合計.Text = "合計_合計"
        '
        'lbl合計_当月回収金額
        '
        Me.Controls.Add(Me.lbl合計_当月回収金額)
        Me.lbl合計_当月回収金額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_当月回収金額.AutoSize = True
        Me.lbl合計_当月回収金額.Location = New System.Drawing.Point(650, 240)
        Me.lbl合計_当月回収金額.Name = "lbl合計_当月回収金額"
        Me.lbl合計_当月回収金額.Size = New System.Drawing.Size(120, 12)
        Me.lbl合計_当月回収金額.Text = "合計_当月回収金額"
        '
        'lbl合計_次月繰越分
        '
        Me.Controls.Add(Me.lbl合計_次月繰越分)
        Me.lbl合計_次月繰越分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl合計_次月繰越分.AutoSize = True
        Me.lbl合計_次月繰越分.Location = New System.Drawing.Point(778, 240)
        Me.lbl合計_次月繰越分.Name = "lbl合計_次月繰越分"
        Me.lbl合計_次月繰越分.Size = New System.Drawing.Size(120, 12)
        Me.lbl合計_次月繰越分.Text = "合計_次月繰越分"
        '
        'btn年額レポート印刷
        '
        Me.Controls.Add(Me.btn年額レポート印刷)
        Me.btn年額レポート印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn年額レポート印刷.Location = New System.Drawing.Point(10, 258)
        Me.btn年額レポート印刷.Name = "btn年額レポート印刷"
        Me.btn年額レポート印刷.Size = New System.Drawing.Size(90, 22)
        Me.btn年額レポート印刷.Text = "年額レポート印刷"
        '
        'btn振替依頼情報出力
        '
        Me.Controls.Add(Me.btn振替依頼情報出力)
        Me.btn振替依頼情報出力.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn振替依頼情報出力.Location = New System.Drawing.Point(108, 258)
        Me.btn振替依頼情報出力.Name = "btn振替依頼情報出力"
        Me.btn振替依頼情報出力.Size = New System.Drawing.Size(90, 22)
        Me.btn振替依頼情報出力.Text = "振替依頼情報出力"
        '
        'btn振替結果情報取得
        '
        Me.Controls.Add(Me.btn振替結果情報取得)
        Me.btn振替結果情報取得.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn振替結果情報取得.Location = New System.Drawing.Point(206, 258)
        Me.btn振替結果情報取得.Name = "btn振替結果情報取得"
        Me.btn振替結果情報取得.Size = New System.Drawing.Size(90, 22)
        Me.btn振替結果情報取得.Text = "振替結果情報取得"
        '
        'btn情報リセット
        '
        Me.Controls.Add(Me.btn情報リセット)
        Me.btn情報リセット.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn情報リセット.Location = New System.Drawing.Point(304, 258)
        Me.btn情報リセット.Name = "btn情報リセット"
        Me.btn情報リセット.Size = New System.Drawing.Size(90, 22)
        Me.btn情報リセット.Text = "情報リセット"
        '
        'btn保留状態お知らせ
        '
        Me.Controls.Add(Me.btn保留状態お知らせ)
        Me.btn保留状態お知らせ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保留状態お知らせ.Location = New System.Drawing.Point(402, 258)
        Me.btn保留状態お知らせ.Name = "btn保留状態お知らせ"
        Me.btn保留状態お知らせ.Size = New System.Drawing.Size(90, 22)
        Me.btn保留状態お知らせ.Text = "保留状態お知らせ"
        '
        'chk無効利用者も表示
        '
        Me.Controls.Add(Me.chk無効利用者も表示)
        Me.chk無効利用者も表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk無効利用者も表示.AutoSize = True
        Me.chk無効利用者も表示.Location = New System.Drawing.Point(500, 258)
        Me.chk無効利用者も表示.Name = "chk無効利用者も表示"
        Me.chk無効利用者も表示.Size = New System.Drawing.Size(180, 16)
        Me.chk無効利用者も表示.Text = "無効利用者も表示"
        '
        'chk合計0円も表示
        '
        Me.Controls.Add(Me.chk合計0円も表示)
        Me.chk合計0円も表示.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk合計0円も表示.AutoSize = True
        Me.chk合計0円も表示.Location = New System.Drawing.Point(688, 258)
        Me.chk合計0円も表示.Name = "chk合計0円も表示"
        Me.chk合計0円も表示.Size = New System.Drawing.Size(180, 16)
        Me.chk合計0円も表示.Text = "合計0円も表示"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fV4_請求_売掛入金管理"
        Me.Text = "fV4_請求_売掛入金管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My一覧SelectListコントロール付き1 As TelmeVik.My一覧SelectListコントロール付き
    Friend WithEvents MySelectYomi1 As TelmeVik.MySelectYomi
    Friend WithEvents lbl表示件数 As System.Windows.Forms.Label
    Friend WithEvents btn一覧印刷 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents cmb請求対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_支払い方法 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_状態 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb検索_振替結果 As System.Windows.Forms.ComboBox
    Friend WithEvents lblコメント_自動引落し As System.Windows.Forms.Label
    Friend WithEvents lblコメント_現金集金 As System.Windows.Forms.Label
    Friend WithEvents lblコメント_口座振込 As System.Windows.Forms.Label
    Friend WithEvents lblコメント_その他 As System.Windows.Forms.Label
    Friend WithEvents lblコメント_未設定 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_未収分累計 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_前月繰越分 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_介護保険分 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_保険外分 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_調整分 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_合計 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_当月回収金額 As System.Windows.Forms.Label
    Friend WithEvents lbl合計_次月繰越分 As System.Windows.Forms.Label
    Friend WithEvents btn年額レポート印刷 As System.Windows.Forms.Button
    Friend WithEvents btn振替依頼情報出力 As System.Windows.Forms.Button
    Friend WithEvents btn振替結果情報取得 As System.Windows.Forms.Button
    Friend WithEvents btn情報リセット As System.Windows.Forms.Button
    Friend WithEvents btn保留状態お知らせ As System.Windows.Forms.Button
    Friend WithEvents chk無効利用者も表示 As System.Windows.Forms.CheckBox
    Friend WithEvents chk合計0円も表示 As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
