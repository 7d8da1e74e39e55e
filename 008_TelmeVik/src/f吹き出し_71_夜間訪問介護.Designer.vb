<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_71_夜間訪問介護
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 0) : _lArea.Text = "地域内"
        Me.Panel5.Controls.Add(_lArea)
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.cmb市町村独自加算 = New System.Windows.Forms.ComboBox
        Me.cmb日割_終了日 = New System.Windows.Forms.ComboBox
        Me.cmb日割_開始日 = New System.Windows.Forms.ComboBox
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lbl提供時間 = New System.Windows.Forms.Label
        Me.lbl日割り期間 = New System.Windows.Forms.Label
        Me.radio基本のみ = New System.Windows.Forms.RadioButton
        Me.radio夜間対応型訪問介護費_Ⅰ = New System.Windows.Forms.RadioButton
        Me.radio夜間対応型訪問介護費_Ⅱ = New System.Windows.Forms.RadioButton
        Me.radio定期巡回 = New System.Windows.Forms.RadioButton
        Me.radio給付単位_日割り = New System.Windows.Forms.RadioButton
        Me.radio給付単位_１ヶ月 = New System.Windows.Forms.RadioButton
        Me.radio随時訪問サービス_Ⅰ = New System.Windows.Forms.RadioButton
        Me.radio随時訪問サービス_Ⅱ = New System.Windows.Forms.RadioButton
        Me.radio２４時間通報対応加算_対応不可 = New System.Windows.Forms.RadioButton
        Me.radio２４時間通報対応加算_対応可 = New System.Windows.Forms.RadioButton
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
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(162, 73)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Text = "サービス提供強化加算"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(312, 73)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "同一建物居住減算"
        Dim _l3 As New System.Windows.Forms.GroupBox
        _l3.Location = New System.Drawing.Point(162, 97)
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
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(162, 143)
        _l4.Size = New System.Drawing.Size(90, 14)
        _l4.Text = "市町村独自加算"
        '
        'cmb市町村独自加算
        '
        Me.cmb市町村独自加算.Location = New System.Drawing.Point(252, 139)
        Me.cmb市町村独自加算.Name = "cmb市町村独自加算"
        Me.cmb市町村独自加算.Size = New System.Drawing.Size(150, 20)
        Dim _l5 As New System.Windows.Forms.Label
        _l5.Location = New System.Drawing.Point(162, 171)
        _l5.Size = New System.Drawing.Size(94, 14)
        _l5.Text = "日割終了日"
        '
        'cmb日割_終了日
        '
        Me.cmb日割_終了日.Location = New System.Drawing.Point(256, 167)
        Me.cmb日割_終了日.Name = "cmb日割_終了日"
        Me.cmb日割_終了日.Size = New System.Drawing.Size(150, 20)
        Dim _l6 As New System.Windows.Forms.Label
        _l6.Location = New System.Drawing.Point(162, 199)
        _l6.Size = New System.Drawing.Size(94, 14)
        _l6.Text = "日割開始日"
        '
        'cmb日割_開始日
        '
        Me.cmb日割_開始日.Location = New System.Drawing.Point(256, 195)
        Me.cmb日割_開始日.Name = "cmb日割_開始日"
        Me.cmb日割_開始日.Size = New System.Drawing.Size(150, 20)
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(416, 197)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Text = "From"
        '
        'lbl提供時間
        '
        Me.lbl提供時間.Location = New System.Drawing.Point(162, 225)
        Me.lbl提供時間.Name = "lbl提供時間"
        Me.lbl提供時間.AutoSize = True
        Me.lbl提供時間.Text = "提供時間"
        '
        'lbl日割り期間
        '
        Me.lbl日割り期間.Location = New System.Drawing.Point(226, 225)
        Me.lbl日割り期間.Name = "lbl日割り期間"
        Me.lbl日割り期間.Size = New System.Drawing.Size(90, 14)
        Me.lbl日割り期間.Text = ""
        Dim _l7 As New System.Windows.Forms.GroupBox
        _l7.Location = New System.Drawing.Point(162, 243)
        _l7.Size = New System.Drawing.Size(230, 38)
        _l7.Text = "基本のみ"
        '
        'radio基本のみ
        '
        Me.radio基本のみ.Location = New System.Drawing.Point(8, 16)
        Me.radio基本のみ.Name = "radio基本のみ"
        Me.radio基本のみ.Size = New System.Drawing.Size(70, 18)
        Me.radio基本のみ.Text = "基本のみ"
        Dim _l8 As New System.Windows.Forms.GroupBox
        _l8.Location = New System.Drawing.Point(162, 285)
        _l8.Size = New System.Drawing.Size(230, 38)
        _l8.Text = "夜間対応型訪問介護費"
        '
        'radio夜間対応型訪問介護費_Ⅰ
        '
        Me.radio夜間対応型訪問介護費_Ⅰ.Location = New System.Drawing.Point(8, 16)
        Me.radio夜間対応型訪問介護費_Ⅰ.Name = "radio夜間対応型訪問介護費_Ⅰ"
        Me.radio夜間対応型訪問介護費_Ⅰ.Size = New System.Drawing.Size(34, 18)
        Me.radio夜間対応型訪問介護費_Ⅰ.Text = "Ⅰ"
        '
        'radio夜間対応型訪問介護費_Ⅱ
        '
        Me.radio夜間対応型訪問介護費_Ⅱ.Location = New System.Drawing.Point(42, 16)
        Me.radio夜間対応型訪問介護費_Ⅱ.Name = "radio夜間対応型訪問介護費_Ⅱ"
        Me.radio夜間対応型訪問介護費_Ⅱ.Size = New System.Drawing.Size(34, 18)
        Me.radio夜間対応型訪問介護費_Ⅱ.Text = "Ⅱ"
        Dim _l9 As New System.Windows.Forms.GroupBox
        _l9.Location = New System.Drawing.Point(162, 327)
        _l9.Size = New System.Drawing.Size(230, 38)
        _l9.Text = "定期巡回"
        '
        'radio定期巡回
        '
        Me.radio定期巡回.Location = New System.Drawing.Point(8, 16)
        Me.radio定期巡回.Name = "radio定期巡回"
        Me.radio定期巡回.Size = New System.Drawing.Size(70, 18)
        Me.radio定期巡回.Text = "定期巡回"
        Dim _l10 As New System.Windows.Forms.GroupBox
        _l10.Location = New System.Drawing.Point(162, 369)
        _l10.Size = New System.Drawing.Size(230, 38)
        _l10.Text = "給付単位"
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
        Dim _l11 As New System.Windows.Forms.GroupBox
        _l11.Location = New System.Drawing.Point(162, 411)
        _l11.Size = New System.Drawing.Size(230, 38)
        _l11.Text = "随時訪問サービス"
        '
        'radio随時訪問サービス_Ⅰ
        '
        Me.radio随時訪問サービス_Ⅰ.Location = New System.Drawing.Point(8, 16)
        Me.radio随時訪問サービス_Ⅰ.Name = "radio随時訪問サービス_Ⅰ"
        Me.radio随時訪問サービス_Ⅰ.Size = New System.Drawing.Size(34, 18)
        Me.radio随時訪問サービス_Ⅰ.Text = "Ⅰ"
        '
        'radio随時訪問サービス_Ⅱ
        '
        Me.radio随時訪問サービス_Ⅱ.Location = New System.Drawing.Point(42, 16)
        Me.radio随時訪問サービス_Ⅱ.Name = "radio随時訪問サービス_Ⅱ"
        Me.radio随時訪問サービス_Ⅱ.Size = New System.Drawing.Size(34, 18)
        Me.radio随時訪問サービス_Ⅱ.Text = "Ⅱ"
        Dim _l12 As New System.Windows.Forms.GroupBox
        _l12.Location = New System.Drawing.Point(162, 453)
        _l12.Size = New System.Drawing.Size(230, 38)
        _l12.Text = "２４時間通報対応加算"
        '
        'radio２４時間通報対応加算_対応不可
        '
        Me.radio２４時間通報対応加算_対応不可.Location = New System.Drawing.Point(8, 16)
        Me.radio２４時間通報対応加算_対応不可.Name = "radio２４時間通報対応加算_対応不可"
        Me.radio２４時間通報対応加算_対応不可.Size = New System.Drawing.Size(70, 18)
        Me.radio２４時間通報対応加算_対応不可.Text = "対応不可"
        '
        'radio２４時間通報対応加算_対応可
        '
        Me.radio２４時間通報対応加算_対応可.Location = New System.Drawing.Point(78, 16)
        Me.radio２４時間通報対応加算_対応可.Name = "radio２４時間通報対応加算_対応可"
        Me.radio２４時間通報対応加算_対応可.Size = New System.Drawing.Size(58, 18)
        Me.radio２４時間通報対応加算_対応可.Text = "対応可"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(6, 497)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(493, 14)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton10)
        _l3.Controls.Add(Me.RadioButton11)
        _l3.Controls.Add(Me.RadioButton8)
        _l3.Controls.Add(Me.RadioButton9)
        _l7.Controls.Add(Me.radio基本のみ)
        _l8.Controls.Add(Me.radio夜間対応型訪問介護費_Ⅰ)
        _l8.Controls.Add(Me.radio夜間対応型訪問介護費_Ⅱ)
        _l9.Controls.Add(Me.radio定期巡回)
        _l10.Controls.Add(Me.radio給付単位_日割り)
        _l10.Controls.Add(Me.radio給付単位_１ヶ月)
        _l11.Controls.Add(Me.radio随時訪問サービス_Ⅰ)
        _l11.Controls.Add(Me.radio随時訪問サービス_Ⅱ)
        _l12.Controls.Add(Me.radio２４時間通報対応加算_対応不可)
        _l12.Controls.Add(Me.radio２４時間通報対応加算_対応可)
        '
        'f吹き出し_71_夜間訪問介護
        '
        Me.ClientSize = New System.Drawing.Size(505, 563)
        Me.btn削除.Location = New System.Drawing.Point(254, 536)
        Me.btnOK.Location = New System.Drawing.Point(334, 536)
        Me.btnCancel.Location = New System.Drawing.Point(418, 536)
        Me.lblMsg.Location = New System.Drawing.Point(6, 523)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 540)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.cmb市町村独自加算)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.cmb日割_終了日)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.cmb日割_開始日)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.lbl提供時間)
        Me.Controls.Add(Me.lbl日割り期間)
        Me.Controls.Add(_l7)
        Me.Controls.Add(_l8)
        Me.Controls.Add(_l9)
        Me.Controls.Add(_l10)
        Me.Controls.Add(_l11)
        Me.Controls.Add(_l12)
        Me.Controls.Add(Me.Panel5)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "夜間訪問介護"
        Me.Name = "f吹き出し_71_夜間訪問介護"
        Me.Text = "f吹き出し_71_夜間訪問介護"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb市町村独自加算 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_終了日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_開始日 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lbl提供時間 As System.Windows.Forms.Label
    Friend WithEvents lbl日割り期間 As System.Windows.Forms.Label
    Friend WithEvents radio基本のみ As System.Windows.Forms.RadioButton
    Friend WithEvents radio夜間対応型訪問介護費_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents radio夜間対応型訪問介護費_Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents radio定期巡回 As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_日割り As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_１ヶ月 As System.Windows.Forms.RadioButton
    Friend WithEvents radio随時訪問サービス_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents radio随時訪問サービス_Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents radio２４時間通報対応加算_対応不可 As System.Windows.Forms.RadioButton
    Friend WithEvents radio２４時間通報対応加算_対応可 As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
