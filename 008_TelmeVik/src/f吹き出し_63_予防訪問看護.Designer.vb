<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_63_予防訪問看護
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 9) : _lArea.Text = "地域内"
        Me.Panel2.Controls.Add(_lArea)
        Me.chk1時間30分以上 = New System.Windows.Forms.CheckBox
        Me.chkサービス提供体制強化加算 = New System.Windows.Forms.CheckBox
        Me.chkリハビリ2超 = New System.Windows.Forms.CheckBox
        Me.chk初回加算 = New System.Windows.Forms.CheckBox
        Me.chk特別管理加算 = New System.Windows.Forms.CheckBox
        Me.chk緊急時訪問_夜朝加算 = New System.Windows.Forms.CheckBox
        Me.chk緊急時訪問加算 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算_1回目 = New System.Windows.Forms.CheckBox
        Me.chk退院時共同指導加算_2回目 = New System.Windows.Forms.CheckBox
        Me.cmb資格者区分 = New System.Windows.Forms.ComboBox
        Me.date退院時共同指導加算1回目_指導日 = New TelmeVik.MyDate
        Me.date退院時共同指導加算2回目_指導日 = New TelmeVik.MyDate
        Me.radio複数名訪問_30分以上 = New System.Windows.Forms.RadioButton
        Me.radio複数名訪問_30分未満 = New System.Windows.Forms.RadioButton
        Me.radio複数名訪問_なし = New System.Windows.Forms.RadioButton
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
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(162, 73)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "同一建物居住減算"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(288, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 14)
        Me.Label16.Text = ""
        '
        'chk1時間30分以上
        '
        Me.chk1時間30分以上.Location = New System.Drawing.Point(353, 73)
        Me.chk1時間30分以上.Name = "chk1時間30分以上"
        Me.chk1時間30分以上.AutoSize = True
        Me.chk1時間30分以上.Text = "1時間30分以上"
        '
        'chkサービス提供体制強化加算
        '
        Me.chkサービス提供体制強化加算.Location = New System.Drawing.Point(162, 99)
        Me.chkサービス提供体制強化加算.Name = "chkサービス提供体制強化加算"
        Me.chkサービス提供体制強化加算.AutoSize = True
        Me.chkサービス提供体制強化加算.Text = "サービス提供強化加算"
        '
        'chkリハビリ2超
        '
        Me.chkリハビリ2超.Location = New System.Drawing.Point(312, 99)
        Me.chkリハビリ2超.Name = "chkリハビリ2超"
        Me.chkリハビリ2超.AutoSize = True
        Me.chkリハビリ2超.Text = "リハビリ2超"
        '
        'chk初回加算
        '
        Me.chk初回加算.Location = New System.Drawing.Point(409, 99)
        Me.chk初回加算.Name = "chk初回加算"
        Me.chk初回加算.AutoSize = True
        Me.chk初回加算.Text = "初回加算"
        '
        'chk特別管理加算
        '
        Me.chk特別管理加算.Location = New System.Drawing.Point(162, 125)
        Me.chk特別管理加算.Name = "chk特別管理加算"
        Me.chk特別管理加算.AutoSize = True
        Me.chk特別管理加算.Text = "特別管理加算"
        '
        'chk緊急時訪問_夜朝加算
        '
        Me.chk緊急時訪問_夜朝加算.Location = New System.Drawing.Point(264, 125)
        Me.chk緊急時訪問_夜朝加算.Name = "chk緊急時訪問_夜朝加算"
        Me.chk緊急時訪問_夜朝加算.AutoSize = True
        Me.chk緊急時訪問_夜朝加算.Text = "緊急時訪問_夜朝加算"
        '
        'chk緊急時訪問加算
        '
        Me.chk緊急時訪問加算.Location = New System.Drawing.Point(162, 151)
        Me.chk緊急時訪問加算.Name = "chk緊急時訪問加算"
        Me.chk緊急時訪問加算.AutoSize = True
        Me.chk緊急時訪問加算.Text = "緊急時訪問加算"
        '
        'chk退院時共同指導加算
        '
        Me.chk退院時共同指導加算.Location = New System.Drawing.Point(276, 151)
        Me.chk退院時共同指導加算.Name = "chk退院時共同指導加算"
        Me.chk退院時共同指導加算.AutoSize = True
        Me.chk退院時共同指導加算.Text = "退院時共同指導加算"
        '
        'chk退院時共同指導加算_1回目
        '
        Me.chk退院時共同指導加算_1回目.Location = New System.Drawing.Point(162, 177)
        Me.chk退院時共同指導加算_1回目.Name = "chk退院時共同指導加算_1回目"
        Me.chk退院時共同指導加算_1回目.AutoSize = True
        Me.chk退院時共同指導加算_1回目.Text = "退院時共同指導加算_1回目"
        '
        'chk退院時共同指導加算_2回目
        '
        Me.chk退院時共同指導加算_2回目.Location = New System.Drawing.Point(162, 203)
        Me.chk退院時共同指導加算_2回目.Name = "chk退院時共同指導加算_2回目"
        Me.chk退院時共同指導加算_2回目.AutoSize = True
        Me.chk退院時共同指導加算_2回目.Text = "退院時共同指導加算_2回目"
        Dim _l3 As New System.Windows.Forms.Label
        _l3.Location = New System.Drawing.Point(162, 231)
        _l3.Size = New System.Drawing.Size(66, 14)
        _l3.Text = "資格者区分"
        '
        'cmb資格者区分
        '
        Me.cmb資格者区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb資格者区分.Items.AddRange(New Object() {"", "00.正看護師", "01.准看護師", "02.理学/作業療法士"})
        Me.cmb資格者区分.Location = New System.Drawing.Point(228, 227)
        Me.cmb資格者区分.Name = "cmb資格者区分"
        Me.cmb資格者区分.Size = New System.Drawing.Size(150, 20)
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(162, 259)
        _l4.Size = New System.Drawing.Size(188, 14)
        _l4.Text = "退院時共同指導加算1回目_指導日"
        '
        'date退院時共同指導加算1回目_指導日
        '
        Me.date退院時共同指導加算1回目_指導日.Location = New System.Drawing.Point(350, 255)
        Me.date退院時共同指導加算1回目_指導日.Name = "date退院時共同指導加算1回目_指導日"
        Me.date退院時共同指導加算1回目_指導日.Size = New System.Drawing.Size(126, 20)
        Dim _l5 As New System.Windows.Forms.Label
        _l5.Location = New System.Drawing.Point(162, 287)
        _l5.Size = New System.Drawing.Size(188, 14)
        _l5.Text = "退院時共同指導加算2回目_指導日"
        '
        'date退院時共同指導加算2回目_指導日
        '
        Me.date退院時共同指導加算2回目_指導日.Location = New System.Drawing.Point(350, 283)
        Me.date退院時共同指導加算2回目_指導日.Name = "date退院時共同指導加算2回目_指導日"
        Me.date退院時共同指導加算2回目_指導日.Size = New System.Drawing.Size(126, 20)
        Dim _l6 As New System.Windows.Forms.GroupBox
        _l6.Location = New System.Drawing.Point(162, 311)
        _l6.Size = New System.Drawing.Size(230, 38)
        _l6.Text = "複数名訪問"
        '
        'radio複数名訪問_30分以上
        '
        Me.radio複数名訪問_30分以上.Location = New System.Drawing.Point(8, 16)
        Me.radio複数名訪問_30分以上.Name = "radio複数名訪問_30分以上"
        Me.radio複数名訪問_30分以上.Size = New System.Drawing.Size(72, 18)
        Me.radio複数名訪問_30分以上.Text = "30分以上"
        '
        'radio複数名訪問_30分未満
        '
        Me.radio複数名訪問_30分未満.Location = New System.Drawing.Point(80, 16)
        Me.radio複数名訪問_30分未満.Name = "radio複数名訪問_30分未満"
        Me.radio複数名訪問_30分未満.Size = New System.Drawing.Size(72, 18)
        Me.radio複数名訪問_30分未満.Text = "30分未満"
        '
        'radio複数名訪問_なし
        '
        Me.radio複数名訪問_なし.Location = New System.Drawing.Point(152, 16)
        Me.radio複数名訪問_なし.Name = "radio複数名訪問_なし"
        Me.radio複数名訪問_なし.Size = New System.Drawing.Size(46, 18)
        Me.radio複数名訪問_なし.Text = "なし"
        Dim _l7 As New System.Windows.Forms.GroupBox
        _l7.Location = New System.Drawing.Point(162, 353)
        _l7.Size = New System.Drawing.Size(230, 38)
        _l7.Text = "特別管理加算"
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
        'Panel2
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
        Me.Panel2.Location = New System.Drawing.Point(6, 397)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(493, 32)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l6.Controls.Add(Me.radio複数名訪問_30分以上)
        _l6.Controls.Add(Me.radio複数名訪問_30分未満)
        _l6.Controls.Add(Me.radio複数名訪問_なし)
        _l7.Controls.Add(Me.rdo特別管理加算Ⅰ)
        _l7.Controls.Add(Me.rdo特別管理加算Ⅱ)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.CheckBox4)
        '
        'f吹き出し_63_予防訪問看護
        '
        Me.ClientSize = New System.Drawing.Size(505, 481)
        Me.btn削除.Location = New System.Drawing.Point(254, 454)
        Me.btnOK.Location = New System.Drawing.Point(334, 454)
        Me.btnCancel.Location = New System.Drawing.Point(418, 454)
        Me.lblMsg.Location = New System.Drawing.Point(6, 441)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 458)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.chk1時間30分以上)
        Me.Controls.Add(Me.chkサービス提供体制強化加算)
        Me.Controls.Add(Me.chkリハビリ2超)
        Me.Controls.Add(Me.chk初回加算)
        Me.Controls.Add(Me.chk特別管理加算)
        Me.Controls.Add(Me.chk緊急時訪問_夜朝加算)
        Me.Controls.Add(Me.chk緊急時訪問加算)
        Me.Controls.Add(Me.chk退院時共同指導加算)
        Me.Controls.Add(Me.chk退院時共同指導加算_1回目)
        Me.Controls.Add(Me.chk退院時共同指導加算_2回目)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.cmb資格者区分)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.date退院時共同指導加算1回目_指導日)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.date退院時共同指導加算2回目_指導日)
        Me.Controls.Add(_l6)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.Panel2)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "予防訪問看護"
        Me.Name = "f吹き出し_63_予防訪問看護"
        Me.Text = "f吹き出し_63_予防訪問看護"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chk1時間30分以上 As System.Windows.Forms.CheckBox
    Friend WithEvents chkサービス提供体制強化加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chkリハビリ2超 As System.Windows.Forms.CheckBox
    Friend WithEvents chk初回加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk特別管理加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk緊急時訪問_夜朝加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk緊急時訪問加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算_1回目 As System.Windows.Forms.CheckBox
    Friend WithEvents chk退院時共同指導加算_2回目 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb資格者区分 As System.Windows.Forms.ComboBox
    Friend WithEvents date退院時共同指導加算1回目_指導日 As TelmeVik.MyDate
    Friend WithEvents date退院時共同指導加算2回目_指導日 As TelmeVik.MyDate
    Friend WithEvents radio複数名訪問_30分以上 As System.Windows.Forms.RadioButton
    Friend WithEvents radio複数名訪問_30分未満 As System.Windows.Forms.RadioButton
    Friend WithEvents radio複数名訪問_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rdo特別管理加算Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents rdo特別管理加算Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
