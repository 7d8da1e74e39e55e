<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_76_定期巡回随時訪問介護看護
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(700, 9) : _lArea.Text = "地域内"
        Me.Panel5.Controls.Add(_lArea)
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.btn介護保険情報 = New System.Windows.Forms.Button
        Me.chkターミナルケア = New System.Windows.Forms.CheckBox
        Me.chk特別管理加算 = New System.Windows.Forms.CheckBox
        Me.chk緊急時訪問加算 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算_1回目 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算_2回目 = New System.Windows.Forms.CheckBox
        Me.cmb市町村独自加算 = New System.Windows.Forms.ComboBox
        Me.cmb日割_終了日 = New System.Windows.Forms.ComboBox
        Me.cmb日割_開始日 = New System.Windows.Forms.ComboBox
        Me.cmb資格者区分 = New System.Windows.Forms.ComboBox
        Me.date死亡日 = New TelmeVik.MyDate
        Me.date退院時共同指導加算1回目_指導日 = New TelmeVik.MyDate
        Me.date退院時共同指導加算2回目_指導日 = New TelmeVik.MyDate
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lbl提供期間 = New System.Windows.Forms.Label
        Me.lbl日割り期間 = New System.Windows.Forms.Label
        Me.panelターミナルケア = New System.Windows.Forms.Panel
        Me.radioサービス種別_初期加算 = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_通常サービス = New System.Windows.Forms.RadioButton
        Me.radioサービス種別_通所利用減算 = New System.Windows.Forms.RadioButton
        Me.radio給付単位_日割り = New System.Windows.Forms.RadioButton
        Me.radio給付単位_１ヶ月 = New System.Windows.Forms.RadioButton
        Me.rdo特別管理加算Ⅰ = New System.Windows.Forms.RadioButton
        Me.rdo特別管理加算Ⅱ = New System.Windows.Forms.RadioButton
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
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(162, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 14)
        Me.Label16.Text = ""
        Dim _l3 As New System.Windows.Forms.GroupBox
        _l3.Location = New System.Drawing.Point(227, 71)
        _l3.Size = New System.Drawing.Size(230, 38)
        _l3.Text = "介護職員処遇改善加算"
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
        Dim _l4 As New System.Windows.Forms.GroupBox
        _l4.Location = New System.Drawing.Point(463, 71)
        _l4.Size = New System.Drawing.Size(230, 38)
        _l4.Text = "サービス提供強化加算"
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
        Dim _l5 As New System.Windows.Forms.GroupBox
        _l5.Location = New System.Drawing.Point(162, 113)
        _l5.Size = New System.Drawing.Size(592, 58)
        _l5.Text = "サービス種別"
        '
        'RadioButton16
        '
        Me.RadioButton16.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(113, 18)
        Me.RadioButton16.Text = "随時対応"
        '
        'RadioButton17
        '
        Me.RadioButton17.Location = New System.Drawing.Point(121, 16)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(113, 18)
        Me.RadioButton17.Text = "随時訪問"
        '
        'RadioButton20
        '
        Me.RadioButton20.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(113, 18)
        Me.RadioButton20.Text = "介護サービス"
        '
        'RadioButton21
        '
        Me.RadioButton21.Location = New System.Drawing.Point(114, 16)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(113, 18)
        Me.RadioButton21.Text = "看護サービス"
        '
        'radioサービス種別_初期加算
        '
        Me.radioサービス種別_初期加算.Location = New System.Drawing.Point(460, 16)
        Me.radioサービス種別_初期加算.Name = "radioサービス種別_初期加算"
        Me.radioサービス種別_初期加算.Size = New System.Drawing.Size(70, 18)
        Me.radioサービス種別_初期加算.Text = "初期加算"
        '
        'radioサービス種別_通常サービス
        '
        Me.radioサービス種別_通常サービス.Location = New System.Drawing.Point(114, 16)
        Me.radioサービス種別_通常サービス.Name = "radioサービス種別_通常サービス"
        Me.radioサービス種別_通常サービス.Size = New System.Drawing.Size(94, 18)
        Me.radioサービス種別_通常サービス.Text = "通常サービス"
        '
        'radioサービス種別_通所利用減算
        '
        Me.radioサービス種別_通所利用減算.Location = New System.Drawing.Point(347, 16)
        Me.radioサービス種別_通所利用減算.Name = "radioサービス種別_通所利用減算"
        Me.radioサービス種別_通所利用減算.Size = New System.Drawing.Size(94, 18)
        Me.radioサービス種別_通所利用減算.Text = "通所利用減算"
        Dim _l6 As New System.Windows.Forms.GroupBox
        _l6.Location = New System.Drawing.Point(162, 175)
        _l6.Size = New System.Drawing.Size(231, 38)
        _l6.Text = "訪問介護看護費区分"
        '
        'RadioButton23
        '
        Me.RadioButton23.Location = New System.Drawing.Point(148, 16)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(70, 18)
        Me.RadioButton23.Text = "Ⅱ"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(70, 18)
        Me.RadioButton7.Text = "Ⅰ（１）"
        '
        'btn介護保険情報
        '
        Me.btn介護保険情報.Location = New System.Drawing.Point(399, 175)
        Me.btn介護保険情報.Name = "btn介護保険情報"
        Me.btn介護保険情報.Size = New System.Drawing.Size(92, 22)
        Me.btn介護保険情報.Text = "介護保険情報"
        '
        'chk特別管理加算
        '
        Me.chk特別管理加算.Location = New System.Drawing.Point(497, 177)
        Me.chk特別管理加算.Name = "chk特別管理加算"
        Me.chk特別管理加算.AutoSize = True
        Me.chk特別管理加算.Text = "特別管理加算"
        '
        'chk緊急時訪問加算
        '
        Me.chk緊急時訪問加算.Location = New System.Drawing.Point(599, 177)
        Me.chk緊急時訪問加算.Name = "chk緊急時訪問加算"
        Me.chk緊急時訪問加算.AutoSize = True
        Me.chk緊急時訪問加算.Text = "緊急時訪問加算"
        '
        'chk退院時共同指導加算
        '
        Me.chk退院時共同指導加算.Location = New System.Drawing.Point(162, 219)
        Me.chk退院時共同指導加算.Name = "chk退院時共同指導加算"
        Me.chk退院時共同指導加算.AutoSize = True
        Me.chk退院時共同指導加算.Text = "退院時共同指導加算"
        '
        'chk退院時共同指導加算_1回目
        '
        Me.chk退院時共同指導加算_1回目.Location = New System.Drawing.Point(300, 219)
        Me.chk退院時共同指導加算_1回目.Name = "chk退院時共同指導加算_1回目"
        Me.chk退院時共同指導加算_1回目.AutoSize = True
        Me.chk退院時共同指導加算_1回目.Text = "退院時共同指導加算_1回目"
        '
        'chk退院時共同指導加算_2回目
        '
        Me.chk退院時共同指導加算_2回目.Location = New System.Drawing.Point(476, 219)
        Me.chk退院時共同指導加算_2回目.Name = "chk退院時共同指導加算_2回目"
        Me.chk退院時共同指導加算_2回目.AutoSize = True
        Me.chk退院時共同指導加算_2回目.Text = "退院時共同指導加算_2回目"
        Dim _l7 As New System.Windows.Forms.Label
        _l7.Location = New System.Drawing.Point(162, 247)
        _l7.Size = New System.Drawing.Size(90, 14)
        _l7.Text = "市町村独自加算"
        '
        'cmb市町村独自加算
        '
        Me.cmb市町村独自加算.Location = New System.Drawing.Point(252, 243)
        Me.cmb市町村独自加算.Name = "cmb市町村独自加算"
        Me.cmb市町村独自加算.Size = New System.Drawing.Size(150, 20)
        Dim _l8 As New System.Windows.Forms.Label
        _l8.Location = New System.Drawing.Point(412, 247)
        _l8.Size = New System.Drawing.Size(94, 14)
        _l8.Text = "日割終了日"
        '
        'cmb日割_終了日
        '
        Me.cmb日割_終了日.Location = New System.Drawing.Point(506, 243)
        Me.cmb日割_終了日.Name = "cmb日割_終了日"
        Me.cmb日割_終了日.Size = New System.Drawing.Size(150, 20)
        Dim _l9 As New System.Windows.Forms.Label
        _l9.Location = New System.Drawing.Point(162, 275)
        _l9.Size = New System.Drawing.Size(94, 14)
        _l9.Text = "日割開始日"
        '
        'cmb日割_開始日
        '
        Me.cmb日割_開始日.Location = New System.Drawing.Point(256, 271)
        Me.cmb日割_開始日.Name = "cmb日割_開始日"
        Me.cmb日割_開始日.Size = New System.Drawing.Size(150, 20)
        Dim _l10 As New System.Windows.Forms.Label
        _l10.Location = New System.Drawing.Point(416, 275)
        _l10.Size = New System.Drawing.Size(66, 14)
        _l10.Text = "資格者区分"
        '
        'cmb資格者区分
        '
        Me.cmb資格者区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb資格者区分.Items.AddRange(New Object() {"", "00.正看護師", "01.准看護師", "02.理学/作業療法士"})
        Me.cmb資格者区分.Location = New System.Drawing.Point(482, 271)
        Me.cmb資格者区分.Name = "cmb資格者区分"
        Me.cmb資格者区分.Size = New System.Drawing.Size(150, 20)
        Dim _l11 As New System.Windows.Forms.Label
        _l11.Location = New System.Drawing.Point(162, 303)
        _l11.Size = New System.Drawing.Size(42, 14)
        _l11.Text = "死亡日"
        '
        'date死亡日
        '
        Me.date死亡日.Location = New System.Drawing.Point(204, 299)
        Me.date死亡日.Name = "date死亡日"
        Me.date死亡日.Size = New System.Drawing.Size(126, 20)
        Dim _l12 As New System.Windows.Forms.Label
        _l12.Location = New System.Drawing.Point(340, 303)
        _l12.Size = New System.Drawing.Size(188, 14)
        _l12.Text = "退院時共同指導加算1回目_指導日"
        '
        'date退院時共同指導加算1回目_指導日
        '
        Me.date退院時共同指導加算1回目_指導日.Location = New System.Drawing.Point(528, 299)
        Me.date退院時共同指導加算1回目_指導日.Name = "date退院時共同指導加算1回目_指導日"
        Me.date退院時共同指導加算1回目_指導日.Size = New System.Drawing.Size(126, 20)
        Dim _l13 As New System.Windows.Forms.Label
        _l13.Location = New System.Drawing.Point(162, 331)
        _l13.Size = New System.Drawing.Size(188, 14)
        _l13.Text = "退院時共同指導加算2回目_指導日"
        '
        'date退院時共同指導加算2回目_指導日
        '
        Me.date退院時共同指導加算2回目_指導日.Location = New System.Drawing.Point(350, 327)
        Me.date退院時共同指導加算2回目_指導日.Name = "date退院時共同指導加算2回目_指導日"
        Me.date退院時共同指導加算2回目_指導日.Size = New System.Drawing.Size(126, 20)
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(486, 329)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Text = "From"
        '
        'lbl提供期間
        '
        Me.lbl提供期間.Location = New System.Drawing.Point(530, 329)
        Me.lbl提供期間.Name = "lbl提供期間"
        Me.lbl提供期間.AutoSize = True
        Me.lbl提供期間.Text = "提供期間"
        '
        'lbl日割り期間
        '
        Me.lbl日割り期間.Location = New System.Drawing.Point(594, 329)
        Me.lbl日割り期間.Name = "lbl日割り期間"
        Me.lbl日割り期間.Size = New System.Drawing.Size(90, 14)
        Me.lbl日割り期間.Text = ""
        Dim _l14 As New System.Windows.Forms.GroupBox
        _l14.Location = New System.Drawing.Point(162, 355)
        _l14.Size = New System.Drawing.Size(230, 38)
        _l14.Text = "給付単位"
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
        Dim _l15 As New System.Windows.Forms.GroupBox
        _l15.Location = New System.Drawing.Point(398, 355)
        _l15.Size = New System.Drawing.Size(230, 38)
        _l15.Text = "特別管理加算"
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
        Me.GroupBox1.Location = New System.Drawing.Point(6, 399)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(748, 60)
        Me.GroupBox1.Text = "介護サービス・看護サービス"
        '
        'GroupBox3
        '
        Dim _l16 As New System.Windows.Forms.GroupBox
        _l16.Location = New System.Drawing.Point(6, 16)
        _l16.Size = New System.Drawing.Size(230, 38)
        _l16.Text = "定期巡回"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(106, 18)
        Me.RadioButton1.Text = "看護サービス"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(234, 16)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(106, 18)
        Me.RadioButton6.Text = "定期巡回"
        Dim _l17 As New System.Windows.Forms.GroupBox
        _l17.Location = New System.Drawing.Point(242, 16)
        _l17.Size = New System.Drawing.Size(230, 38)
        _l17.Text = "随時訪問"
        '
        'RadioButton22
        '
        Me.RadioButton22.Location = New System.Drawing.Point(78, 16)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(70, 18)
        Me.RadioButton22.Text = "Ⅰ（２）"
        Me.GroupBox3.Location = New System.Drawing.Point(6, 463)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(748, 26)
        Me.GroupBox3.Text = "看護サービス"
        '
        'Panel16
        '
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 14)
        Me.Label13.Text = ""
        Me.Panel16.Location = New System.Drawing.Point(6, 493)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(748, 26)
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Panel5
        '
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "中山間地域事業所"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(132, 6)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Text = "中山間地域利用者"
        Me.Panel5.Location = New System.Drawing.Point(6, 523)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(748, 32)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Panel8
        '
        Me.Panel8.Location = New System.Drawing.Point(6, 559)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(748, 14)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.panelターミナルケア.Location = New System.Drawing.Point(6, 577)
        Me.panelターミナルケア.Name = "panelターミナルケア"
        Me.panelターミナルケア.Size = New System.Drawing.Size(748, 32)
        Me.panelターミナルケア.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton10)
        _l3.Controls.Add(Me.RadioButton11)
        _l3.Controls.Add(Me.RadioButton8)
        _l3.Controls.Add(Me.RadioButton9)
        _l4.Controls.Add(Me.RadioButton12)
        _l4.Controls.Add(Me.RadioButton13)
        _l4.Controls.Add(Me.RadioButton14)
        _l4.Controls.Add(Me.RadioButton15)
        _l5.Controls.Add(Me.RadioButton16)
        _l5.Controls.Add(Me.RadioButton17)
        _l17.Controls.Add(Me.RadioButton20)
        _l17.Controls.Add(Me.RadioButton21)
        _l5.Controls.Add(Me.radioサービス種別_初期加算)
        _l16.Controls.Add(Me.radioサービス種別_通常サービス)
        _l5.Controls.Add(Me.radioサービス種別_通所利用減算)
        _l6.Controls.Add(Me.RadioButton23)
        _l6.Controls.Add(Me.RadioButton7)
        _l6.Controls.Add(Me.RadioButton22)
        _l14.Controls.Add(Me.radio給付単位_日割り)
        _l14.Controls.Add(Me.radio給付単位_１ヶ月)
        _l15.Controls.Add(Me.rdo特別管理加算Ⅰ)
        _l15.Controls.Add(Me.rdo特別管理加算Ⅱ)
        Me.GroupBox1.Controls.Add(_l16)
        Me.GroupBox1.Controls.Add(_l17)
        _l16.Controls.Add(Me.RadioButton1)
        _l5.Controls.Add(Me.RadioButton6)
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.CheckBox1)
        Me.Panel5.Controls.Add(Me.CheckBox4)
        Me.panelターミナルケア.Controls.Add(Me.chkターミナルケア)
        '
        'f吹き出し_76_定期巡回随時訪問介護看護
        '
        Me.ClientSize = New System.Drawing.Size(760, 661)
        Me.btn削除.Location = New System.Drawing.Point(509, 634)
        Me.btnOK.Location = New System.Drawing.Point(589, 634)
        Me.btnCancel.Location = New System.Drawing.Point(673, 634)
        Me.lblMsg.Location = New System.Drawing.Point(6, 621)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 638)
        Me.picタイトル.Size = New System.Drawing.Size(754, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(_l3)
        Me.Controls.Add(_l4)
        Me.Controls.Add(_l5)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.btn介護保険情報)
        Me.Controls.Add(Me.chk特別管理加算)
        Me.Controls.Add(Me.chk緊急時訪問加算)
        Me.Controls.Add(Me.chk退院時共同指導加算)
        Me.Controls.Add(Me.chk退院時共同指導加算_1回目)
        Me.Controls.Add(Me.chk退院時共同指導加算_2回目)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.cmb市町村独自加算)
        Me.Controls.Add(_l8)
        Me.Controls.Add(Me.cmb日割_終了日)
        Me.Controls.Add(_l9)
        Me.Controls.Add(Me.cmb日割_開始日)
        Me.Controls.Add(_l10)
        Me.Controls.Add(Me.cmb資格者区分)
        Me.Controls.Add(_l11)
        Me.Controls.Add(Me.date死亡日)
        Me.Controls.Add(_l12)
        Me.Controls.Add(Me.date退院時共同指導加算1回目_指導日)
        Me.Controls.Add(_l13)
        Me.Controls.Add(Me.date退院時共同指導加算2回目_指導日)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.lbl提供期間)
        Me.Controls.Add(Me.lbl日割り期間)
        Me.Controls.Add(_l14)
        Me.Controls.Add(_l15)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.panelターミナルケア)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "定期巡回随時訪問介護看護"
        Me.Name = "f吹き出し_76_定期巡回随時訪問介護看護"
        Me.Text = "f吹き出し_76_定期巡回随時訪問介護看護"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents btn介護保険情報 As System.Windows.Forms.Button
    Friend WithEvents chkターミナルケア As System.Windows.Forms.CheckBox
    Friend WithEvents chk特別管理加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk緊急時訪問加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算_1回目 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算_2回目 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb市町村独自加算 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_終了日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_開始日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb資格者区分 As System.Windows.Forms.ComboBox
    Friend WithEvents date死亡日 As TelmeVik.MyDate
    Friend WithEvents date退院時共同指導加算1回目_指導日 As TelmeVik.MyDate
    Friend WithEvents date退院時共同指導加算2回目_指導日 As TelmeVik.MyDate
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lbl提供期間 As System.Windows.Forms.Label
    Friend WithEvents lbl日割り期間 As System.Windows.Forms.Label
    Friend WithEvents panelターミナルケア As System.Windows.Forms.Panel
    Friend WithEvents radioサービス種別_初期加算 As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_通常サービス As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス種別_通所利用減算 As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_日割り As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_１ヶ月 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo特別管理加算Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents rdo特別管理加算Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
