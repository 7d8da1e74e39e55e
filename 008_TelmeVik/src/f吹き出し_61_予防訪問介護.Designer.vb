<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_61_予防訪問介護
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 9) : _lArea.Text = "地域内"
        Me.Panel2.Controls.Add(_lArea)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.chk初回加算 = New System.Windows.Forms.CheckBox
        Me.cmb日割_終了日 = New System.Windows.Forms.ComboBox
        Me.cmb日割_開始日 = New System.Windows.Forms.ComboBox
        Me.lbl日割り期間 = New System.Windows.Forms.Label
        Me.radio給付単位_日割り = New System.Windows.Forms.RadioButton
        Me.radio給付単位_１ヶ月 = New System.Windows.Forms.RadioButton
        Me.radio訪問介護費区分_1 = New System.Windows.Forms.RadioButton
        Me.radio訪問介護費区分_2 = New System.Windows.Forms.RadioButton
        Me.radio訪問介護費区分_3 = New System.Windows.Forms.RadioButton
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
        Me.CheckBox1.Text = "CheckBox1"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(255, 73)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Text = "CheckBox2"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(348, 73)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "同一建物居住減算"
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
        '
        'chk初回加算
        '
        Me.chk初回加算.Location = New System.Drawing.Point(398, 99)
        Me.chk初回加算.Name = "chk初回加算"
        Me.chk初回加算.AutoSize = True
        Me.chk初回加算.Text = "初回加算"
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(162, 143)
        _l4.Size = New System.Drawing.Size(94, 14)
        _l4.Text = "cmb日割_終了日"
        '
        'cmb日割_終了日
        '
        Me.cmb日割_終了日.Location = New System.Drawing.Point(256, 139)
        Me.cmb日割_終了日.Name = "cmb日割_終了日"
        Me.cmb日割_終了日.Size = New System.Drawing.Size(150, 20)
        Dim _l5 As New System.Windows.Forms.Label
        _l5.Location = New System.Drawing.Point(162, 171)
        _l5.Size = New System.Drawing.Size(94, 14)
        _l5.Text = "cmb日割_開始日"
        '
        'cmb日割_開始日
        '
        Me.cmb日割_開始日.Location = New System.Drawing.Point(256, 167)
        Me.cmb日割_開始日.Name = "cmb日割_開始日"
        Me.cmb日割_開始日.Size = New System.Drawing.Size(150, 20)
        '
        'lbl日割り期間
        '
        Me.lbl日割り期間.Location = New System.Drawing.Point(162, 197)
        Me.lbl日割り期間.Name = "lbl日割り期間"
        Me.lbl日割り期間.AutoSize = True
        Me.lbl日割り期間.Text = "lbl日割_期間"
        Dim _l6 As New System.Windows.Forms.GroupBox
        _l6.Location = New System.Drawing.Point(254, 195)
        _l6.Size = New System.Drawing.Size(230, 38)
        _l6.Text = "給付単位"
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
        Dim _l7 As New System.Windows.Forms.GroupBox
        _l7.Location = New System.Drawing.Point(162, 237)
        _l7.Size = New System.Drawing.Size(230, 38)
        _l7.Text = "訪問介護費区分"
        '
        'radio訪問介護費区分_1
        '
        Me.radio訪問介護費区分_1.Location = New System.Drawing.Point(8, 16)
        Me.radio訪問介護費区分_1.Name = "radio訪問介護費区分_1"
        Me.radio訪問介護費区分_1.Size = New System.Drawing.Size(29, 18)
        Me.radio訪問介護費区分_1.Text = "1"
        '
        'radio訪問介護費区分_2
        '
        Me.radio訪問介護費区分_2.Location = New System.Drawing.Point(37, 16)
        Me.radio訪問介護費区分_2.Name = "radio訪問介護費区分_2"
        Me.radio訪問介護費区分_2.Size = New System.Drawing.Size(29, 18)
        Me.radio訪問介護費区分_2.Text = "2"
        '
        'radio訪問介護費区分_3
        '
        Me.radio訪問介護費区分_3.Location = New System.Drawing.Point(66, 16)
        Me.radio訪問介護費区分_3.Name = "radio訪問介護費区分_3"
        Me.radio訪問介護費区分_3.Size = New System.Drawing.Size(29, 18)
        Me.radio訪問介護費区分_3.Text = "3"
        '
        'Panel2
        '
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Text = "中山間地域事業所"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(132, 6)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Text = "中山間地域利用者"
        Me.Panel2.Location = New System.Drawing.Point(6, 281)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(493, 32)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton1)
        _l3.Controls.Add(Me.RadioButton2)
        _l3.Controls.Add(Me.RadioButton3)
        _l3.Controls.Add(Me.RadioButton4)
        _l6.Controls.Add(Me.radio給付単位_日割り)
        _l6.Controls.Add(Me.radio給付単位_１ヶ月)
        _l7.Controls.Add(Me.radio訪問介護費区分_1)
        _l7.Controls.Add(Me.radio訪問介護費区分_2)
        _l7.Controls.Add(Me.radio訪問介護費区分_3)
        Me.Panel2.Controls.Add(Me.CheckBox3)
        Me.Panel2.Controls.Add(Me.CheckBox4)
        '
        'f吹き出し_61_予防訪問介護
        '
        Me.ClientSize = New System.Drawing.Size(505, 365)
        Me.btn削除.Location = New System.Drawing.Point(254, 338)
        Me.btnOK.Location = New System.Drawing.Point(334, 338)
        Me.btnCancel.Location = New System.Drawing.Point(418, 338)
        Me.lblMsg.Location = New System.Drawing.Point(6, 325)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 342)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.chk初回加算)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.cmb日割_終了日)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.cmb日割_開始日)
        Me.Controls.Add(Me.lbl日割り期間)
        Me.Controls.Add(_l6)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.Panel2)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "予防訪問介護"
        Me.Name = "f吹き出し_61_予防訪問介護"
        Me.Text = "f吹き出し_61_予防訪問介護"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents chk初回加算 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb日割_終了日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb日割_開始日 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl日割り期間 As System.Windows.Forms.Label
    Friend WithEvents radio給付単位_日割り As System.Windows.Forms.RadioButton
    Friend WithEvents radio給付単位_１ヶ月 As System.Windows.Forms.RadioButton
    Friend WithEvents radio訪問介護費区分_1 As System.Windows.Forms.RadioButton
    Friend WithEvents radio訪問介護費区分_2 As System.Windows.Forms.RadioButton
    Friend WithEvents radio訪問介護費区分_3 As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
