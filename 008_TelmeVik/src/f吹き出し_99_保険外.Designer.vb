<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_99_保険外
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chk時間重複 = New System.Windows.Forms.CheckBox
        Me.hist保険外事業所名 = New TelmeVik.MyHistoryCombo
        Me.lbl分類 = New System.Windows.Forms.Label
        Me.lbl単価 = New _請求viewer.My3Dパネル
        Me.lbl単価単位 = New System.Windows.Forms.Label
        Me.lbl提供者 = New System.Windows.Forms.Label
        Me.lbl料金 = New _請求viewer.My3Dパネル
        Me.lbl料金計算式 = New System.Windows.Forms.Label
        Me.lbl通所日付別コメント = New System.Windows.Forms.Label
        Me.num単価 = New TelmeVik.MyNumeric
        Me.radio指定あり = New System.Windows.Forms.RadioButton
        Me.radio指定なし = New System.Windows.Forms.RadioButton
        Me.time終了時間 = New TelmeVik.MyTime
        Me.time開始時間 = New TelmeVik.MyTime
        Me.SuspendLayout()
        Dim _l1 As New System.Windows.Forms.Label
        _l1.Location = New System.Drawing.Point(162, 51)
        _l1.Size = New System.Drawing.Size(30, 14)
        _l1.Text = "時間"
        '
        'time開始時間
        '
        Me.time開始時間.Location = New System.Drawing.Point(194, 47)
        Me.time開始時間.Name = "time開始時間"
        Me.time開始時間.Size = New System.Drawing.Size(38, 19)
        Dim _l2 As New System.Windows.Forms.Label
        _l2.Location = New System.Drawing.Point(236, 51)
        _l2.Size = New System.Drawing.Size(14, 14)
        _l2.Text = "～"
        '
        'time終了時間
        '
        Me.time終了時間.Location = New System.Drawing.Point(252, 47)
        Me.time終了時間.Name = "time終了時間"
        Me.time終了時間.Size = New System.Drawing.Size(38, 19)
        '
        'chk時間重複
        '
        Me.chk時間重複.Location = New System.Drawing.Point(162, 73)
        Me.chk時間重複.Name = "chk時間重複"
        Me.chk時間重複.AutoSize = True
        Me.chk時間重複.Text = "時間重複"
        Dim _l3 As New System.Windows.Forms.Label
        _l3.Location = New System.Drawing.Point(240, 75)
        _l3.Size = New System.Drawing.Size(90, 14)
        _l3.Text = "保険外事業所名"
        '
        'hist保険外事業所名
        '
        Me.hist保険外事業所名.Location = New System.Drawing.Point(330, 71)
        Me.hist保険外事業所名.Name = "hist保険外事業所名"
        Me.hist保険外事業所名.Size = New System.Drawing.Size(150, 20)
        '
        'lbl分類
        '
        Me.lbl分類.Location = New System.Drawing.Point(162, 101)
        Me.lbl分類.Name = "lbl分類"
        Me.lbl分類.AutoSize = True
        Me.lbl分類.Text = "分類"
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(202, 103)
        _l4.Size = New System.Drawing.Size(30, 14)
        _l4.Text = "単価"
        '
        'lbl単価
        '
        Me.lbl単価.Location = New System.Drawing.Point(232, 99)
        Me.lbl単価.Name = "lbl単価"
        Me.lbl単価.Size = New System.Drawing.Size(120, 20)
        '
        'lbl単価単位
        '
        Me.lbl単価単位.Location = New System.Drawing.Point(362, 101)
        Me.lbl単価単位.Name = "lbl単価単位"
        Me.lbl単価単位.AutoSize = True
        Me.lbl単価単位.Text = "単価単位"
        '
        'lbl提供者
        '
        Me.lbl提供者.Location = New System.Drawing.Point(426, 101)
        Me.lbl提供者.Name = "lbl提供者"
        Me.lbl提供者.AutoSize = True
        Me.lbl提供者.Text = "提供者"
        Dim _l5 As New System.Windows.Forms.Label
        _l5.Location = New System.Drawing.Point(162, 129)
        _l5.Size = New System.Drawing.Size(30, 14)
        _l5.Text = "料金"
        '
        'lbl料金
        '
        Me.lbl料金.Location = New System.Drawing.Point(192, 125)
        Me.lbl料金.Name = "lbl料金"
        Me.lbl料金.Size = New System.Drawing.Size(120, 20)
        '
        'lbl料金計算式
        '
        Me.lbl料金計算式.Location = New System.Drawing.Point(322, 127)
        Me.lbl料金計算式.Name = "lbl料金計算式"
        Me.lbl料金計算式.AutoSize = True
        Me.lbl料金計算式.Text = "料金計算式"
        '
        'lbl通所日付別コメント
        '
        Me.lbl通所日付別コメント.Location = New System.Drawing.Point(162, 153)
        Me.lbl通所日付別コメント.Name = "lbl通所日付別コメント"
        Me.lbl通所日付別コメント.AutoSize = True
        Me.lbl通所日付別コメント.Text = "通所日付別コメント"
        Dim _l6 As New System.Windows.Forms.Label
        _l6.Location = New System.Drawing.Point(286, 155)
        _l6.Size = New System.Drawing.Size(30, 14)
        _l6.Text = "単価"
        '
        'num単価
        '
        Me.num単価.Location = New System.Drawing.Point(316, 151)
        Me.num単価.Name = "num単価"
        Me.num単価.Size = New System.Drawing.Size(150, 20)
        Dim _l7 As New System.Windows.Forms.GroupBox
        _l7.Location = New System.Drawing.Point(162, 179)
        _l7.Size = New System.Drawing.Size(230, 38)
        _l7.Text = "指定あり"
        '
        'radio指定あり
        '
        Me.radio指定あり.Location = New System.Drawing.Point(8, 16)
        Me.radio指定あり.Name = "radio指定あり"
        Me.radio指定あり.Size = New System.Drawing.Size(70, 18)
        Me.radio指定あり.Text = "指定あり"
        Dim _l8 As New System.Windows.Forms.GroupBox
        _l8.Location = New System.Drawing.Point(162, 221)
        _l8.Size = New System.Drawing.Size(230, 38)
        _l8.Text = "指定なし"
        '
        'radio指定なし
        '
        Me.radio指定なし.Location = New System.Drawing.Point(8, 16)
        Me.radio指定なし.Name = "radio指定なし"
        Me.radio指定なし.Size = New System.Drawing.Size(70, 18)
        Me.radio指定なし.Text = "指定なし"
        _l7.Controls.Add(Me.radio指定あり)
        _l8.Controls.Add(Me.radio指定なし)
        '
        'f吹き出し_99_保険外
        '
        Me.ClientSize = New System.Drawing.Size(505, 313)
        Me.btn削除.Location = New System.Drawing.Point(254, 286)
        Me.btnOK.Location = New System.Drawing.Point(334, 286)
        Me.btnCancel.Location = New System.Drawing.Point(418, 286)
        Me.lblMsg.Location = New System.Drawing.Point(6, 273)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 290)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.chk時間重複)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.hist保険外事業所名)
        Me.Controls.Add(Me.lbl分類)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.lbl単価)
        Me.Controls.Add(Me.lbl単価単位)
        Me.Controls.Add(Me.lbl提供者)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.lbl料金)
        Me.Controls.Add(Me.lbl料金計算式)
        Me.Controls.Add(Me.lbl通所日付別コメント)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.num単価)
        Me.Controls.Add(_l7)
        Me.Controls.Add(_l8)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "保険外"
        Me.Name = "f吹き出し_99_保険外"
        Me.Text = "f吹き出し_99_保険外"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents chk時間重複 As System.Windows.Forms.CheckBox
    Friend WithEvents hist保険外事業所名 As TelmeVik.MyHistoryCombo
    Friend WithEvents lbl分類 As System.Windows.Forms.Label
    Friend WithEvents lbl単価 As _請求viewer.My3Dパネル
    Friend WithEvents lbl単価単位 As System.Windows.Forms.Label
    Friend WithEvents lbl提供者 As System.Windows.Forms.Label
    Friend WithEvents lbl料金 As _請求viewer.My3Dパネル
    Friend WithEvents lbl料金計算式 As System.Windows.Forms.Label
    Friend WithEvents lbl通所日付別コメント As System.Windows.Forms.Label
    Friend WithEvents num単価 As TelmeVik.MyNumeric
    Friend WithEvents radio指定あり As System.Windows.Forms.RadioButton
    Friend WithEvents radio指定なし As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
