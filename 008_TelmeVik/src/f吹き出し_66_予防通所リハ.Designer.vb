<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_66_予防通所リハ
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 9) : _lArea.Text = "地域内"
        Me.Panel5.Controls.Add(_lArea)
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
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
        Me.chk事業所評価加算 = New System.Windows.Forms.CheckBox
        Me.chk口腔機能向上加算 = New System.Windows.Forms.CheckBox
        Me.chk栄養改善加算 = New System.Windows.Forms.CheckBox
        Me.chk若年性認知症ケア加算 = New System.Windows.Forms.CheckBox
        Me.chk運動器機能向上加算 = New System.Windows.Forms.CheckBox
        Me.cmb日割_終了日 = New System.Windows.Forms.ComboBox
        Me.cmb日割_開始日 = New System.Windows.Forms.ComboBox
        Me.lbl日割り期間 = New System.Windows.Forms.Label
        Me.radio単位1_提供時間 = New System.Windows.Forms.RadioButton
        Me.radio単位2_提供時間 = New System.Windows.Forms.RadioButton
        Me.radio単位3_提供時間 = New System.Windows.Forms.RadioButton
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
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(162, 73)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "通所_送迎減算"
        Dim _l3 As New System.Windows.Forms.GroupBox
        _l3.Location = New System.Drawing.Point(162, 97)
        _l3.Size = New System.Drawing.Size(230, 38)
        _l3.Text = "介護職員処遇改善加算"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton1.Text = "なし"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(54, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton2.Text = "Ⅰ"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(88, 16)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton3.Text = "Ⅱ"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(122, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton4.Text = "Ⅲ"
        Dim _l4 As New System.Windows.Forms.GroupBox
        _l4.Location = New System.Drawing.Point(162, 139)
        _l4.Size = New System.Drawing.Size(230, 38)
        _l4.Text = "サービス提供強化加算"
        '
        'RadioButton393
        '
        Me.RadioButton393.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton393.Name = "RadioButton393"
        Me.RadioButton393.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton393.Text = "Ⅱ"
        '
        'RadioButton394
        '
        Me.RadioButton394.Location = New System.Drawing.Point(42, 16)
        Me.RadioButton394.Name = "RadioButton394"
        Me.RadioButton394.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton394.Text = "Ⅰ"
        '
        'RadioButton395
        '
        Me.RadioButton395.Location = New System.Drawing.Point(76, 16)
        Me.RadioButton395.Name = "RadioButton395"
        Me.RadioButton395.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton395.Text = "なし"
        Dim _l5 As New System.Windows.Forms.GroupBox
        _l5.Location = New System.Drawing.Point(162, 181)
        _l5.Size = New System.Drawing.Size(230, 38)
        _l5.Text = "選択的サービス複数実施加算"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton5.Text = "なし"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(54, 16)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton6.Text = "Ⅰ１"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(100, 16)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton7.Text = "Ⅰ２"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(146, 16)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton8.Text = "Ⅰ３"
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(192, 16)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton9.Text = "Ⅱ"
        '
        'chk事業所評価加算
        '
        Me.chk事業所評価加算.Location = New System.Drawing.Point(162, 225)
        Me.chk事業所評価加算.Name = "chk事業所評価加算"
        Me.chk事業所評価加算.AutoSize = True
        Me.chk事業所評価加算.Text = "事業所評価加算"
        '
        'chk口腔機能向上加算
        '
        Me.chk口腔機能向上加算.Location = New System.Drawing.Point(276, 225)
        Me.chk口腔機能向上加算.Name = "chk口腔機能向上加算"
        Me.chk口腔機能向上加算.AutoSize = True
        Me.chk口腔機能向上加算.Text = "口腔機能向上加算"
        '
        'chk栄養改善加算
        '
        Me.chk栄養改善加算.Location = New System.Drawing.Point(402, 225)
        Me.chk栄養改善加算.Name = "chk栄養改善加算"
        Me.chk栄養改善加算.AutoSize = True
        Me.chk栄養改善加算.Text = "栄養改善加算"
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(162, 251)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        '
        'chk運動器機能向上加算
        '
        Me.chk運動器機能向上加算.Location = New System.Drawing.Point(348, 251)
        Me.chk運動器機能向上加算.Name = "chk運動器機能向上加算"
        Me.chk運動器機能向上加算.AutoSize = True
        Me.chk運動器機能向上加算.Text = "運動器機能向上加算"
        Dim _l6 As New System.Windows.Forms.Label
        _l6.Location = New System.Drawing.Point(162, 279)
        _l6.Size = New System.Drawing.Size(94, 14)
        _l6.Text = "日割終了日"
        '
        'cmb日割_終了日
        '
        Me.cmb日割_終了日.Location = New System.Drawing.Point(256, 275)
        Me.cmb日割_終了日.Name = "cmb日割_終了日"
        Me.cmb日割_終了日.Size = New System.Drawing.Size(150, 20)
        Dim _l7 As New System.Windows.Forms.Label
        _l7.Location = New System.Drawing.Point(162, 307)
        _l7.Size = New System.Drawing.Size(94, 14)
        _l7.Text = "日割開始日"
        '
        'cmb日割_開始日
        '
        Me.cmb日割_開始日.Location = New System.Drawing.Point(256, 303)
        Me.cmb日割_開始日.Name = "cmb日割_開始日"
        Me.cmb日割_開始日.Size = New System.Drawing.Size(150, 20)
        '
        'lbl日割り期間
        '
        Me.lbl日割り期間.Location = New System.Drawing.Point(162, 333)
        Me.lbl日割り期間.Name = "lbl日割り期間"
        Me.lbl日割り期間.Size = New System.Drawing.Size(90, 14)
        Me.lbl日割り期間.Text = ""
        Dim _l8 As New System.Windows.Forms.GroupBox
        _l8.Location = New System.Drawing.Point(254, 331)
        _l8.Size = New System.Drawing.Size(230, 38)
        _l8.Text = "単位1"
        '
        'radio単位1_提供時間
        '
        Me.radio単位1_提供時間.Location = New System.Drawing.Point(8, 16)
        Me.radio単位1_提供時間.Name = "radio単位1_提供時間"
        Me.radio単位1_提供時間.Size = New System.Drawing.Size(70, 18)
        Me.radio単位1_提供時間.Text = "提供時間"
        Dim _l9 As New System.Windows.Forms.GroupBox
        _l9.Location = New System.Drawing.Point(162, 373)
        _l9.Size = New System.Drawing.Size(230, 38)
        _l9.Text = "単位2"
        '
        'radio単位2_提供時間
        '
        Me.radio単位2_提供時間.Location = New System.Drawing.Point(8, 16)
        Me.radio単位2_提供時間.Name = "radio単位2_提供時間"
        Me.radio単位2_提供時間.Size = New System.Drawing.Size(70, 18)
        Me.radio単位2_提供時間.Text = "提供時間"
        Dim _l10 As New System.Windows.Forms.GroupBox
        _l10.Location = New System.Drawing.Point(162, 415)
        _l10.Size = New System.Drawing.Size(230, 38)
        _l10.Text = "単位3"
        '
        'radio単位3_提供時間
        '
        Me.radio単位3_提供時間.Location = New System.Drawing.Point(8, 16)
        Me.radio単位3_提供時間.Name = "radio単位3_提供時間"
        Me.radio単位3_提供時間.Size = New System.Drawing.Size(70, 18)
        Me.radio単位3_提供時間.Text = "提供時間"
        Dim _l11 As New System.Windows.Forms.GroupBox
        _l11.Location = New System.Drawing.Point(162, 457)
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
        _l12.Location = New System.Drawing.Point(162, 499)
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
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Text = "中山間地域利用者"
        Me.Panel5.Location = New System.Drawing.Point(6, 543)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(493, 32)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(6, 579)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(493, 14)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton1)
        _l3.Controls.Add(Me.RadioButton2)
        _l3.Controls.Add(Me.RadioButton3)
        _l3.Controls.Add(Me.RadioButton4)
        _l4.Controls.Add(Me.RadioButton393)
        _l4.Controls.Add(Me.RadioButton394)
        _l4.Controls.Add(Me.RadioButton395)
        _l5.Controls.Add(Me.RadioButton5)
        _l5.Controls.Add(Me.RadioButton6)
        _l5.Controls.Add(Me.RadioButton7)
        _l5.Controls.Add(Me.RadioButton8)
        _l5.Controls.Add(Me.RadioButton9)
        _l8.Controls.Add(Me.radio単位1_提供時間)
        _l9.Controls.Add(Me.radio単位2_提供時間)
        _l10.Controls.Add(Me.radio単位3_提供時間)
        _l11.Controls.Add(Me.radio減算_なし)
        _l11.Controls.Add(Me.radio減算_定員超過)
        _l11.Controls.Add(Me.radio減算_職員欠員)
        _l12.Controls.Add(Me.radio給付単位_日割り)
        _l12.Controls.Add(Me.radio給付単位_１ヶ月)
        Me.Panel5.Controls.Add(Me.CheckBox4)
        '
        'f吹き出し_66_予防通所リハ
        '
        Me.ClientSize = New System.Drawing.Size(505, 645)
        Me.btn削除.Location = New System.Drawing.Point(254, 618)
        Me.btnOK.Location = New System.Drawing.Point(334, 618)
        Me.btnCancel.Location = New System.Drawing.Point(418, 618)
        Me.lblMsg.Location = New System.Drawing.Point(6, 605)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 622)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(_l4)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.chk事業所評価加算)
        Me.Controls.Add(Me.chk口腔機能向上加算)
        Me.Controls.Add(Me.chk栄養改善加算)
        Me.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.Controls.Add(Me.chk運動器機能向上加算)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.cmb日割_終了日)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.cmb日割_開始日)
        Me.Controls.Add(Me.lbl日割り期間)
        Me.Controls.Add(_l8)
        Me.Controls.Add(_l9)
        Me.Controls.Add(_l10)
        Me.Controls.Add(_l11)
        Me.Controls.Add(_l12)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "予防通所リハ"
        Me.Name = "f吹き出し_66_予防通所リハ"
        Me.Text = "f吹き出し_66_予防通所リハ"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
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
    Friend WithEvents chk事業所評価加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔機能向上加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk栄養改善加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk若年性認知症ケア加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk運動器機能向上加算 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb日割_終了日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_開始日 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl日割り期間 As System.Windows.Forms.Label
    Friend WithEvents radio単位1_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents radio単位2_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents radio単位3_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_日割り As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_１ヶ月 As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
