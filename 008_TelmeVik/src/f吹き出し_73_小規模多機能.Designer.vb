<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_73_小規模多機能
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 0) : _lArea.Text = "地域内"
        Me.Panel5.Controls.Add(_lArea)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton393 = New System.Windows.Forms.RadioButton
        Me.RadioButton394 = New System.Windows.Forms.RadioButton
        Me.RadioButton395 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.cmb市町村独自加算 = New System.Windows.Forms.ComboBox
        Me.cmb日割_終了日 = New System.Windows.Forms.ComboBox
        Me.cmb日割_開始日 = New System.Windows.Forms.ComboBox
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lbl提供期間 = New System.Windows.Forms.Label
        Me.lbl日割り期間 = New System.Windows.Forms.Label
        Me.radioサービス種別_初期加算 = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_宿泊サービス = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_訪問サービス = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_通所サービス = New System.Windows.Forms.RadioButton
        Me.radio減算_なし = New System.Windows.Forms.RadioButton
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton
        Me.radio給付単位_日割り = New System.Windows.Forms.RadioButton
        Me.radio給付単位_１ヶ月 = New System.Windows.Forms.RadioButton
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
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(162, 73)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "過少サービス減算"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(330, 369)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Text = "事業開始時支援加算"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(348, 73)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "同一建物居住減算"
        Dim _l3 As New System.Windows.Forms.GroupBox
        _l3.Location = New System.Drawing.Point(162, 97)
        _l3.Size = New System.Drawing.Size(330, 38)
        _l3.Text = "認知症加算"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(106, 18)
        Me.RadioButton1.Text = "Ⅱ"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(114, 16)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(106, 18)
        Me.RadioButton6.Text = "Ⅰ"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(220, 16)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(106, 18)
        Me.RadioButton7.Text = "なし"
        Dim _l4 As New System.Windows.Forms.GroupBox
        _l4.Location = New System.Drawing.Point(162, 139)
        _l4.Size = New System.Drawing.Size(230, 38)
        _l4.Text = "介護職員処遇改善加算"
        '
        'RadioButton10
        '
        Me.RadioButton10.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton10.Text = "Ⅰ"
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(42, 16)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton11.Text = "なし"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(88, 16)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton8.Text = "Ⅲ"
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(122, 16)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton9.Text = "Ⅱ"
        Dim _l5 As New System.Windows.Forms.GroupBox
        _l5.Location = New System.Drawing.Point(162, 181)
        _l5.Size = New System.Drawing.Size(230, 38)
        _l5.Text = "サービス提供強化加算"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton2.Text = "Ⅲ"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(42, 16)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton3.Text = "Ⅱ"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(76, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton4.Text = "Ⅰ"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(110, 16)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton5.Text = "なし"
        Dim _l6 As New System.Windows.Forms.GroupBox
        _l6.Location = New System.Drawing.Point(162, 223)
        _l6.Size = New System.Drawing.Size(337, 58)
        _l6.Text = "看護職員配置加算"
        '
        'RadioButton393
        '
        Me.RadioButton393.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton393.Name = "RadioButton393"
        Me.RadioButton393.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton393.Text = "Ⅱ"
        '
        'RadioButton394
        '
        Me.RadioButton394.Location = New System.Drawing.Point(128, 16)
        Me.RadioButton394.Name = "RadioButton394"
        Me.RadioButton394.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton394.Text = "Ⅰ"
        '
        'RadioButton395
        '
        Me.RadioButton395.Location = New System.Drawing.Point(8, 36)
        Me.RadioButton395.Name = "RadioButton395"
        Me.RadioButton395.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton395.Text = "なし"
        Dim _l7 As New System.Windows.Forms.Label
        _l7.Location = New System.Drawing.Point(162, 289)
        _l7.Size = New System.Drawing.Size(90, 14)
        _l7.Text = "市町村独自加算"
        '
        'cmb市町村独自加算
        '
        Me.cmb市町村独自加算.Location = New System.Drawing.Point(252, 285)
        Me.cmb市町村独自加算.Name = "cmb市町村独自加算"
        Me.cmb市町村独自加算.Size = New System.Drawing.Size(150, 20)
        Dim _l8 As New System.Windows.Forms.Label
        _l8.Location = New System.Drawing.Point(162, 317)
        _l8.Size = New System.Drawing.Size(94, 14)
        _l8.Text = "日割終了日"
        '
        'cmb日割_終了日
        '
        Me.cmb日割_終了日.Location = New System.Drawing.Point(256, 313)
        Me.cmb日割_終了日.Name = "cmb日割_終了日"
        Me.cmb日割_終了日.Size = New System.Drawing.Size(150, 20)
        Dim _l9 As New System.Windows.Forms.Label
        _l9.Location = New System.Drawing.Point(162, 345)
        _l9.Size = New System.Drawing.Size(94, 14)
        _l9.Text = "日割開始日"
        '
        'cmb日割_開始日
        '
        Me.cmb日割_開始日.Location = New System.Drawing.Point(256, 341)
        Me.cmb日割_開始日.Name = "cmb日割_開始日"
        Me.cmb日割_開始日.Size = New System.Drawing.Size(150, 20)
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(416, 343)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Text = "From"
        '
        'lbl提供期間
        '
        Me.lbl提供期間.Location = New System.Drawing.Point(162, 371)
        Me.lbl提供期間.Name = "lbl提供期間"
        Me.lbl提供期間.AutoSize = True
        Me.lbl提供期間.Text = "提供期間"
        '
        'lbl日割り期間
        '
        Me.lbl日割り期間.Location = New System.Drawing.Point(226, 371)
        Me.lbl日割り期間.Name = "lbl日割り期間"
        Me.lbl日割り期間.Size = New System.Drawing.Size(90, 14)
        Me.lbl日割り期間.Text = ""
        Dim _l10 As New System.Windows.Forms.GroupBox
        _l10.Location = New System.Drawing.Point(162, 389)
        _l10.Size = New System.Drawing.Size(337, 58)
        _l10.Text = "サービス種別"
        '
        'radioサービス種別_初期加算
        '
        Me.radioサービス種別_初期加算.Location = New System.Drawing.Point(8, 16)
        Me.radioサービス種別_初期加算.Name = "radioサービス種別_初期加算"
        Me.radioサービス種別_初期加算.Size = New System.Drawing.Size(70, 18)
        Me.radioサービス種別_初期加算.Text = "初期加算"
        '
        'radioサービス種別_宿泊サービス
        '
        Me.radioサービス種別_宿泊サービス.Location = New System.Drawing.Point(78, 16)
        Me.radioサービス種別_宿泊サービス.Name = "radioサービス種別_宿泊サービス"
        Me.radioサービス種別_宿泊サービス.Size = New System.Drawing.Size(94, 18)
        Me.radioサービス種別_宿泊サービス.Text = "宿泊サービス"
        '
        'radioサービス種別_訪問サービス
        '
        Me.radioサービス種別_訪問サービス.Location = New System.Drawing.Point(172, 16)
        Me.radioサービス種別_訪問サービス.Name = "radioサービス種別_訪問サービス"
        Me.radioサービス種別_訪問サービス.Size = New System.Drawing.Size(94, 18)
        Me.radioサービス種別_訪問サービス.Text = "訪問サービス"
        '
        'radioサービス種別_通所サービス
        '
        Me.radioサービス種別_通所サービス.Location = New System.Drawing.Point(8, 36)
        Me.radioサービス種別_通所サービス.Name = "radioサービス種別_通所サービス"
        Me.radioサービス種別_通所サービス.Size = New System.Drawing.Size(94, 18)
        Me.radioサービス種別_通所サービス.Text = "通所サービス"
        Dim _l11 As New System.Windows.Forms.GroupBox
        _l11.Location = New System.Drawing.Point(162, 451)
        _l11.Size = New System.Drawing.Size(230, 38)
        _l11.Text = "減算指定"
        '
        'radio減算_なし
        '
        Me.radio減算_なし.Location = New System.Drawing.Point(8, 16)
        Me.radio減算_なし.Name = "radio減算_なし"
        Me.radio減算_なし.Size = New System.Drawing.Size(46, 18)
        Me.radio減算_なし.Text = "なし"
        '
        'radio減算_定員超過
        '
        Me.radio減算_定員超過.Location = New System.Drawing.Point(54, 16)
        Me.radio減算_定員超過.Name = "radio減算_定員超過"
        Me.radio減算_定員超過.Size = New System.Drawing.Size(70, 18)
        Me.radio減算_定員超過.Text = "定員超過"
        '
        'radio減算_職員欠員
        '
        Me.radio減算_職員欠員.Location = New System.Drawing.Point(124, 16)
        Me.radio減算_職員欠員.Name = "radio減算_職員欠員"
        Me.radio減算_職員欠員.Size = New System.Drawing.Size(70, 18)
        Me.radio減算_職員欠員.Text = "職員欠員"
        Dim _l12 As New System.Windows.Forms.GroupBox
        _l12.Location = New System.Drawing.Point(162, 493)
        _l12.Size = New System.Drawing.Size(230, 38)
        _l12.Text = "給付単位"
        '
        'radio給付単位_日割り
        '
        Me.radio給付単位_日割り.Location = New System.Drawing.Point(8, 16)
        Me.radio給付単位_日割り.Name = "radio給付単位_日割り"
        Me.radio給付単位_日割り.Size = New System.Drawing.Size(58, 18)
        Me.radio給付単位_日割り.Text = "日割り"
        '
        'radio給付単位_１ヶ月
        '
        Me.radio給付単位_１ヶ月.Location = New System.Drawing.Point(66, 16)
        Me.radio給付単位_１ヶ月.Name = "radio給付単位_１ヶ月"
        Me.radio給付単位_１ヶ月.Size = New System.Drawing.Size(58, 18)
        Me.radio給付単位_１ヶ月.Text = "１ヶ月"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(6, 537)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(493, 14)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton1)
        _l3.Controls.Add(Me.RadioButton6)
        _l3.Controls.Add(Me.RadioButton7)
        _l4.Controls.Add(Me.RadioButton10)
        _l4.Controls.Add(Me.RadioButton11)
        _l4.Controls.Add(Me.RadioButton8)
        _l4.Controls.Add(Me.RadioButton9)
        _l5.Controls.Add(Me.RadioButton2)
        _l5.Controls.Add(Me.RadioButton3)
        _l5.Controls.Add(Me.RadioButton4)
        _l5.Controls.Add(Me.RadioButton5)
        _l6.Controls.Add(Me.RadioButton393)
        _l6.Controls.Add(Me.RadioButton394)
        _l6.Controls.Add(Me.RadioButton395)
        _l10.Controls.Add(Me.radioサービス種別_初期加算)
        _l10.Controls.Add(Me.radioサービス種別_宿泊サービス)
        _l10.Controls.Add(Me.radioサービス種別_訪問サービス)
        _l10.Controls.Add(Me.radioサービス種別_通所サービス)
        _l11.Controls.Add(Me.radio減算_なし)
        _l11.Controls.Add(Me.radio減算_定員超過)
        _l11.Controls.Add(Me.radio減算_職員欠員)
        _l12.Controls.Add(Me.radio給付単位_日割り)
        _l12.Controls.Add(Me.radio給付単位_１ヶ月)
        '
        'f吹き出し_73_小規模多機能
        '
        Me.ClientSize = New System.Drawing.Size(505, 603)
        Me.btn削除.Location = New System.Drawing.Point(254, 576)
        Me.btnOK.Location = New System.Drawing.Point(334, 576)
        Me.btnCancel.Location = New System.Drawing.Point(418, 576)
        Me.lblMsg.Location = New System.Drawing.Point(6, 563)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 580)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(_l4)
        Me.Controls.Add(_l5)
        Me.Controls.Add(_l6)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.cmb市町村独自加算)
        Me.Controls.Add(_l8)
        Me.Controls.Add(Me.cmb日割_終了日)
        Me.Controls.Add(_l9)
        Me.Controls.Add(Me.cmb日割_開始日)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.lbl提供期間)
        Me.Controls.Add(Me.lbl日割り期間)
        Me.Controls.Add(_l10)
        Me.Controls.Add(_l11)
        Me.Controls.Add(_l12)
        Me.Controls.Add(Me.Panel5)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "小規模多機能"
        Me.Name = "f吹き出し_73_小規模多機能"
        Me.Text = "f吹き出し_73_小規模多機能"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton393 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton394 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton395 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb市町村独自加算 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_終了日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_開始日 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lbl提供期間 As System.Windows.Forms.Label
    Friend WithEvents lbl日割り期間 As System.Windows.Forms.Label
    Friend WithEvents radioサービス種別_初期加算 As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_宿泊サービス As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_訪問サービス As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_通所サービス As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_日割り As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_１ヶ月 As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
