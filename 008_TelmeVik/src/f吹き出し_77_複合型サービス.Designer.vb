<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_77_複合型サービス
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(700, 0) : _lArea.Text = "地域内"
        Me.Panel5.Controls.Add(_lArea)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.chkターミナルケア = New System.Windows.Forms.CheckBox
        Me.chk医療訪問看護減算 = New System.Windows.Forms.CheckBox
        Me.chk特別管理加算 = New System.Windows.Forms.CheckBox
        Me.chk緊急時訪問加算 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算_1回目 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算_2回目 = New System.Windows.Forms.CheckBox
        Me.cmb市町村独自加算 = New System.Windows.Forms.ComboBox
        Me.cmb日割_終了日 = New System.Windows.Forms.ComboBox
        Me.cmb日割_開始日 = New System.Windows.Forms.ComboBox
        Me.date死亡日 = New TelmeVik.MyDate
        Me.date退院時共同指導加算1回目_指導日 = New TelmeVik.MyDate
        Me.date退院時共同指導加算2回目_指導日 = New TelmeVik.MyDate
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lbl提供期間 = New System.Windows.Forms.Label
        Me.lbl日割り期間 = New System.Windows.Forms.Label
        Me.panelターミナルケア = New System.Windows.Forms.Panel
        Me.radioサービス種別_初期加算 = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_宿泊サービス = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_特別指示減算 = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_訪問介護サービス = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_訪問看護サービス = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_通所サービス = New System.Windows.Forms.RadioButton
        Me.radio減算_なし = New System.Windows.Forms.RadioButton
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton
        Me.radio給付単位_日割り = New System.Windows.Forms.RadioButton
        Me.radio給付単位_１ヶ月 = New System.Windows.Forms.RadioButton
        Me.rdo特別管理加算Ⅰ = New System.Windows.Forms.RadioButton
        Me.rdo特別管理加算Ⅱ = New System.Windows.Forms.RadioButton
        Me.time終了時間 = New TelmeVik.MyTime
        Me.time開始時間 = New TelmeVik.MyTime
        Me.zBase退院時共同指導加算_回数など = New System.Windows.Forms.Panel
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
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(255, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 14)
        Me.Label3.Text = ""
        Dim _l3 As New System.Windows.Forms.GroupBox
        _l3.Location = New System.Drawing.Point(313, 71)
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
        _l4.Location = New System.Drawing.Point(162, 113)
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
        _l5.Location = New System.Drawing.Point(398, 113)
        _l5.Size = New System.Drawing.Size(230, 38)
        _l5.Text = "サービス提供強化加算"
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton12.Text = "Ⅲ"
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(42, 16)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton13.Text = "Ⅱ"
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(76, 16)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton14.Text = "Ⅰ"
        '
        'RadioButton15
        '
        Me.RadioButton15.Location = New System.Drawing.Point(110, 16)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton15.Text = "なし"
        '
        'chk緊急時訪問加算
        '
        Me.chk緊急時訪問加算.Location = New System.Drawing.Point(634, 115)
        Me.chk緊急時訪問加算.Name = "chk緊急時訪問加算"
        Me.chk緊急時訪問加算.AutoSize = True
        Me.chk緊急時訪問加算.Text = "緊急時訪問加算"
        Dim _l6 As New System.Windows.Forms.Label
        _l6.Location = New System.Drawing.Point(162, 159)
        _l6.Size = New System.Drawing.Size(90, 14)
        _l6.Text = "市町村独自加算"
        '
        'cmb市町村独自加算
        '
        Me.cmb市町村独自加算.Location = New System.Drawing.Point(252, 155)
        Me.cmb市町村独自加算.Name = "cmb市町村独自加算"
        Me.cmb市町村独自加算.Size = New System.Drawing.Size(150, 20)
        Dim _l7 As New System.Windows.Forms.Label
        _l7.Location = New System.Drawing.Point(412, 159)
        _l7.Size = New System.Drawing.Size(94, 14)
        _l7.Text = "日割終了日"
        '
        'cmb日割_終了日
        '
        Me.cmb日割_終了日.Location = New System.Drawing.Point(506, 155)
        Me.cmb日割_終了日.Name = "cmb日割_終了日"
        Me.cmb日割_終了日.Size = New System.Drawing.Size(150, 20)
        Dim _l8 As New System.Windows.Forms.Label
        _l8.Location = New System.Drawing.Point(162, 187)
        _l8.Size = New System.Drawing.Size(94, 14)
        _l8.Text = "日割開始日"
        '
        'cmb日割_開始日
        '
        Me.cmb日割_開始日.Location = New System.Drawing.Point(256, 183)
        Me.cmb日割_開始日.Name = "cmb日割_開始日"
        Me.cmb日割_開始日.Size = New System.Drawing.Size(150, 20)
        Dim _l9 As New System.Windows.Forms.Label
        _l9.Location = New System.Drawing.Point(416, 187)
        _l9.Size = New System.Drawing.Size(42, 14)
        _l9.Text = "死亡日"
        '
        'date死亡日
        '
        Me.date死亡日.Location = New System.Drawing.Point(458, 183)
        Me.date死亡日.Name = "date死亡日"
        Me.date死亡日.Size = New System.Drawing.Size(126, 20)
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(594, 185)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Text = "From"
        '
        'lbl提供期間
        '
        Me.lbl提供期間.Location = New System.Drawing.Point(638, 185)
        Me.lbl提供期間.Name = "lbl提供期間"
        Me.lbl提供期間.AutoSize = True
        Me.lbl提供期間.Text = "提供期間"
        '
        'lbl日割り期間
        '
        Me.lbl日割り期間.Location = New System.Drawing.Point(162, 213)
        Me.lbl日割り期間.Name = "lbl日割り期間"
        Me.lbl日割り期間.Size = New System.Drawing.Size(90, 14)
        Me.lbl日割り期間.Text = ""
        Dim _l10 As New System.Windows.Forms.GroupBox
        _l10.Location = New System.Drawing.Point(254, 211)
        _l10.Size = New System.Drawing.Size(436, 38)
        _l10.Text = "サービス種別"
        '
        'radioサービス種別_宿泊サービス
        '
        Me.radioサービス種別_宿泊サービス.Location = New System.Drawing.Point(8, 16)
        Me.radioサービス種別_宿泊サービス.Name = "radioサービス種別_宿泊サービス"
        Me.radioサービス種別_宿泊サービス.Size = New System.Drawing.Size(94, 18)
        Me.radioサービス種別_宿泊サービス.Text = "宿泊サービス"
        '
        'radioサービス種別_訪問介護サービス
        '
        Me.radioサービス種別_訪問介護サービス.Location = New System.Drawing.Point(102, 16)
        Me.radioサービス種別_訪問介護サービス.Name = "radioサービス種別_訪問介護サービス"
        Me.radioサービス種別_訪問介護サービス.Size = New System.Drawing.Size(118, 18)
        Me.radioサービス種別_訪問介護サービス.Text = "訪問介護サービス"
        '
        'radioサービス種別_訪問看護サービス
        '
        Me.radioサービス種別_訪問看護サービス.Location = New System.Drawing.Point(220, 16)
        Me.radioサービス種別_訪問看護サービス.Name = "radioサービス種別_訪問看護サービス"
        Me.radioサービス種別_訪問看護サービス.Size = New System.Drawing.Size(118, 18)
        Me.radioサービス種別_訪問看護サービス.Text = "訪問看護サービス"
        '
        'radioサービス種別_通所サービス
        '
        Me.radioサービス種別_通所サービス.Location = New System.Drawing.Point(338, 16)
        Me.radioサービス種別_通所サービス.Name = "radioサービス種別_通所サービス"
        Me.radioサービス種別_通所サービス.Size = New System.Drawing.Size(94, 18)
        Me.radioサービス種別_通所サービス.Text = "通所サービス"
        Dim _l11 As New System.Windows.Forms.GroupBox
        _l11.Location = New System.Drawing.Point(162, 253)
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
        _l12.Location = New System.Drawing.Point(398, 253)
        _l12.Size = New System.Drawing.Size(230, 38)
        _l12.Text = "給付単位"
        '
        'radio給付単位_日割り
        '
        Me.radio給付単位_日割り.Location = New System.Drawing.Point(8, 16)
        Me.radio給付単位_日割り.Name = "radio給付単位_日割り"
        Me.radio給付単位_日割り.Size = New System.Drawing.Size(58, 18)
        Me.radio給付単位_日割り.Text = "日割り"
        Dim _l13 As New System.Windows.Forms.GroupBox
        _l13.Location = New System.Drawing.Point(162, 295)
        _l13.Size = New System.Drawing.Size(230, 38)
        _l13.Text = "特別管理加算"
        '
        'rdo特別管理加算Ⅰ
        '
        Me.rdo特別管理加算Ⅰ.Location = New System.Drawing.Point(8, 16)
        Me.rdo特別管理加算Ⅰ.Name = "rdo特別管理加算Ⅰ"
        Me.rdo特別管理加算Ⅰ.Size = New System.Drawing.Size(106, 18)
        Me.rdo特別管理加算Ⅰ.Text = "特別管理加算Ⅰ"
        '
        'rdo特別管理加算Ⅱ
        '
        Me.rdo特別管理加算Ⅱ.Location = New System.Drawing.Point(114, 16)
        Me.rdo特別管理加算Ⅱ.Name = "rdo特別管理加算Ⅱ"
        Me.rdo特別管理加算Ⅱ.Size = New System.Drawing.Size(106, 18)
        Me.rdo特別管理加算Ⅱ.Text = "特別管理加算Ⅱ"
        '
        'GroupBox1
        '
        Dim _l14 As New System.Windows.Forms.GroupBox
        _l14.Location = New System.Drawing.Point(6, 16)
        _l14.Size = New System.Drawing.Size(230, 38)
        _l14.Text = "サービス種別"
        '
        'radioサービス種別_初期加算
        '
        Me.radioサービス種別_初期加算.Location = New System.Drawing.Point(8, 16)
        Me.radioサービス種別_初期加算.Name = "radioサービス種別_初期加算"
        Me.radioサービス種別_初期加算.Size = New System.Drawing.Size(70, 18)
        Me.radioサービス種別_初期加算.Text = "初期加算"
        Me.GroupBox1.Location = New System.Drawing.Point(6, 339)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(748, 60)
        Me.GroupBox1.Text = "初期加算"
        '
        'GroupBox3
        '
        '
        'chk医療訪問看護減算
        '
        Me.chk医療訪問看護減算.Location = New System.Drawing.Point(6, 18)
        Me.chk医療訪問看護減算.Name = "chk医療訪問看護減算"
        Me.chk医療訪問看護減算.AutoSize = True
        Me.chk医療訪問看護減算.Text = "医療訪問看護減算"
        Dim _l15 As New System.Windows.Forms.GroupBox
        _l15.Location = New System.Drawing.Point(132, 16)
        _l15.Size = New System.Drawing.Size(230, 38)
        _l15.Text = "サービス種別"
        '
        'radioサービス種別_特別指示減算
        '
        Me.radioサービス種別_特別指示減算.Location = New System.Drawing.Point(8, 16)
        Me.radioサービス種別_特別指示減算.Name = "radioサービス種別_特別指示減算"
        Me.radioサービス種別_特別指示減算.Size = New System.Drawing.Size(94, 18)
        Me.radioサービス種別_特別指示減算.Text = "特別指示減算"
        Me.GroupBox3.Location = New System.Drawing.Point(6, 403)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(748, 60)
        Me.GroupBox3.Text = "訪問看護減算"
        '
        'Panel10
        '
        Me.Panel10.Location = New System.Drawing.Point(6, 467)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(748, 14)
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Panel13
        '
        '
        'chk特別管理加算
        '
        Me.chk特別管理加算.Location = New System.Drawing.Point(6, 6)
        Me.chk特別管理加算.Name = "chk特別管理加算"
        Me.chk特別管理加算.AutoSize = True
        Me.chk特別管理加算.Text = "特別管理加算"
        Me.Panel13.Location = New System.Drawing.Point(6, 485)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(748, 32)
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Panel2
        '
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Text = "事業開始時支援加算"
        Me.Panel2.Location = New System.Drawing.Point(6, 521)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(748, 32)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Panel3
        '
        Dim _l16 As New System.Windows.Forms.GroupBox
        _l16.Location = New System.Drawing.Point(6, 4)
        _l16.Size = New System.Drawing.Size(230, 38)
        _l16.Text = "給付単位"
        '
        'radio給付単位_１ヶ月
        '
        Me.radio給付単位_１ヶ月.Location = New System.Drawing.Point(8, 16)
        Me.radio給付単位_１ヶ月.Name = "radio給付単位_１ヶ月"
        Me.radio給付単位_１ヶ月.Size = New System.Drawing.Size(58, 18)
        Me.radio給付単位_１ヶ月.Text = "１ヶ月"
        Me.Panel3.Location = New System.Drawing.Point(6, 557)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(748, 48)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(6, 609)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(748, 14)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'panelターミナルケア
        '
        '
        'chkターミナルケア
        '
        Me.chkターミナルケア.Location = New System.Drawing.Point(6, 6)
        Me.chkターミナルケア.Name = "chkターミナルケア"
        Me.chkターミナルケア.AutoSize = True
        Me.chkターミナルケア.Text = "ターミナルケア"
        Me.panelターミナルケア.Location = New System.Drawing.Point(6, 627)
        Me.panelターミナルケア.Name = "panelターミナルケア"
        Me.panelターミナルケア.Size = New System.Drawing.Size(748, 32)
        Me.panelターミナルケア.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'zBase退院時共同指導加算_回数など
        '
        '
        'chk退院時共同指導加算
        '
        Me.chk退院時共同指導加算.Location = New System.Drawing.Point(6, 6)
        Me.chk退院時共同指導加算.Name = "chk退院時共同指導加算"
        Me.chk退院時共同指導加算.AutoSize = True
        Me.chk退院時共同指導加算.Text = "退院時共同指導加算"
        '
        'chk退院時共同指導加算_1回目
        '
        Me.chk退院時共同指導加算_1回目.Location = New System.Drawing.Point(144, 6)
        Me.chk退院時共同指導加算_1回目.Name = "chk退院時共同指導加算_1回目"
        Me.chk退院時共同指導加算_1回目.AutoSize = True
        Me.chk退院時共同指導加算_1回目.Text = "退院時共同指導加算_1回目"
        '
        'chk退院時共同指導加算_2回目
        '
        Me.chk退院時共同指導加算_2回目.Location = New System.Drawing.Point(320, 6)
        Me.chk退院時共同指導加算_2回目.Name = "chk退院時共同指導加算_2回目"
        Me.chk退院時共同指導加算_2回目.AutoSize = True
        Me.chk退院時共同指導加算_2回目.Text = "退院時共同指導加算_2回目"
        Dim _l17 As New System.Windows.Forms.Label
        _l17.Location = New System.Drawing.Point(6, 34)
        _l17.Size = New System.Drawing.Size(188, 14)
        _l17.Text = "退院時共同指導加算1回目_指導日"
        '
        'date退院時共同指導加算1回目_指導日
        '
        Me.date退院時共同指導加算1回目_指導日.Location = New System.Drawing.Point(194, 30)
        Me.date退院時共同指導加算1回目_指導日.Name = "date退院時共同指導加算1回目_指導日"
        Me.date退院時共同指導加算1回目_指導日.Size = New System.Drawing.Size(126, 20)
        Dim _l18 As New System.Windows.Forms.Label
        _l18.Location = New System.Drawing.Point(330, 34)
        _l18.Size = New System.Drawing.Size(188, 14)
        _l18.Text = "退院時共同指導加算2回目_指導日"
        '
        'date退院時共同指導加算2回目_指導日
        '
        Me.date退院時共同指導加算2回目_指導日.Location = New System.Drawing.Point(518, 30)
        Me.date退院時共同指導加算2回目_指導日.Name = "date退院時共同指導加算2回目_指導日"
        Me.date退院時共同指導加算2回目_指導日.Size = New System.Drawing.Size(126, 20)
        Me.zBase退院時共同指導加算_回数など.Location = New System.Drawing.Point(6, 663)
        Me.zBase退院時共同指導加算_回数など.Name = "zBase退院時共同指導加算_回数など"
        Me.zBase退院時共同指導加算_回数など.Size = New System.Drawing.Size(748, 60)
        Me.zBase退院時共同指導加算_回数など.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton1)
        _l3.Controls.Add(Me.RadioButton6)
        _l3.Controls.Add(Me.RadioButton7)
        _l4.Controls.Add(Me.RadioButton10)
        _l4.Controls.Add(Me.RadioButton11)
        _l4.Controls.Add(Me.RadioButton8)
        _l4.Controls.Add(Me.RadioButton9)
        _l5.Controls.Add(Me.RadioButton12)
        _l5.Controls.Add(Me.RadioButton13)
        _l5.Controls.Add(Me.RadioButton14)
        _l5.Controls.Add(Me.RadioButton15)
        _l10.Controls.Add(Me.radioサービス種別_宿泊サービス)
        _l10.Controls.Add(Me.radioサービス種別_訪問介護サービス)
        _l10.Controls.Add(Me.radioサービス種別_訪問看護サービス)
        _l10.Controls.Add(Me.radioサービス種別_通所サービス)
        _l11.Controls.Add(Me.radio減算_なし)
        _l11.Controls.Add(Me.radio減算_定員超過)
        _l11.Controls.Add(Me.radio減算_職員欠員)
        _l12.Controls.Add(Me.radio給付単位_日割り)
        _l13.Controls.Add(Me.rdo特別管理加算Ⅰ)
        _l13.Controls.Add(Me.rdo特別管理加算Ⅱ)
        Me.GroupBox1.Controls.Add(_l14)
        _l14.Controls.Add(Me.radioサービス種別_初期加算)
        Me.GroupBox3.Controls.Add(Me.chk医療訪問看護減算)
        Me.GroupBox3.Controls.Add(_l15)
        _l15.Controls.Add(Me.radioサービス種別_特別指示減算)
        Me.Panel13.Controls.Add(Me.chk特別管理加算)
        Me.Panel2.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(_l16)
        _l16.Controls.Add(Me.radio給付単位_１ヶ月)
        Me.panelターミナルケア.Controls.Add(Me.chkターミナルケア)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.chk退院時共同指導加算)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.chk退院時共同指導加算_1回目)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.chk退院時共同指導加算_2回目)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(_l17)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.date退院時共同指導加算1回目_指導日)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(_l18)
        Me.zBase退院時共同指導加算_回数など.Controls.Add(Me.date退院時共同指導加算2回目_指導日)
        '
        'f吹き出し_77_複合型サービス
        '
        Me.ClientSize = New System.Drawing.Size(760, 775)
        Me.btn削除.Location = New System.Drawing.Point(509, 748)
        Me.btnOK.Location = New System.Drawing.Point(589, 748)
        Me.btnCancel.Location = New System.Drawing.Point(673, 748)
        Me.lblMsg.Location = New System.Drawing.Point(6, 735)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 752)
        Me.picタイトル.Size = New System.Drawing.Size(754, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(_l3)
        Me.Controls.Add(_l4)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.chk緊急時訪問加算)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.cmb市町村独自加算)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.cmb日割_終了日)
        Me.Controls.Add(_l8)
        Me.Controls.Add(Me.cmb日割_開始日)
        Me.Controls.Add(_l9)
        Me.Controls.Add(Me.date死亡日)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.lbl提供期間)
        Me.Controls.Add(Me.lbl日割り期間)
        Me.Controls.Add(_l10)
        Me.Controls.Add(_l11)
        Me.Controls.Add(_l12)
        Me.Controls.Add(_l13)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.panelターミナルケア)
        Me.Controls.Add(Me.zBase退院時共同指導加算_回数など)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "複合型サービス"
        Me.Name = "f吹き出し_77_複合型サービス"
        Me.Text = "f吹き出し_77_複合型サービス"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents chkターミナルケア As System.Windows.Forms.CheckBox
    Friend WithEvents chk医療訪問看護減算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特別管理加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk緊急時訪問加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算_1回目 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算_2回目 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb市町村独自加算 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_終了日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_開始日 As System.Windows.Forms.ComboBox
    Friend WithEvents date死亡日 As TelmeVik.MyDate
    Friend WithEvents date退院時共同指導加算1回目_指導日 As TelmeVik.MyDate
    Friend WithEvents date退院時共同指導加算2回目_指導日 As TelmeVik.MyDate
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lbl提供期間 As System.Windows.Forms.Label
    Friend WithEvents lbl日割り期間 As System.Windows.Forms.Label
    Friend WithEvents panelターミナルケア As System.Windows.Forms.Panel
    Friend WithEvents radioサービス種別_初期加算 As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_宿泊サービス As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_特別指示減算 As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_訪問介護サービス As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_訪問看護サービス As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_通所サービス As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_日割り As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_１ヶ月 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo特別管理加算Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents rdo特別管理加算Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
    Friend WithEvents zBase退院時共同指導加算_回数など As System.Windows.Forms.Panel
End Class
