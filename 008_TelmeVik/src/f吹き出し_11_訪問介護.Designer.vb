<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_11_訪問介護
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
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
        Me.chk2人訪問 = New System.Windows.Forms.CheckBox
        Me.chk初回加算 = New System.Windows.Forms.CheckBox
        Me.chk実サービス時間数の強制設定 = New System.Windows.Forms.CheckBox
        Me.chk緊急時訪問加算 = New System.Windows.Forms.CheckBox
        Me.cmbサービスコード = New System.Windows.Forms.ComboBox
        Me.lblFrom = New System.Windows.Forms.Label
        Me.lbl事業所加算 = New System.Windows.Forms.Label
        Me.lbl実サービス時間数 = New System.Windows.Forms.Label
        Me.radioサービス区分_乗降 = New System.Windows.Forms.RadioButton
        Me.radioサービス区分_身体 = New System.Windows.Forms.RadioButton
        Me.radio事業所加算_Ⅰ = New System.Windows.Forms.RadioButton
        Me.radio事業所加算_Ⅱ = New System.Windows.Forms.RadioButton
        Me.radio事業所加算_Ⅲ = New System.Windows.Forms.RadioButton
        Me.radio事業所加算_なし = New System.Windows.Forms.RadioButton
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
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(162, 71)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(69, 22)
        Me.Button1.Text = "Button1"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(237, 73)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "CheckBox1"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(330, 73)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Text = "CheckBox2"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(162, 99)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "同一建物居住減算"
        Dim _l3 As New System.Windows.Forms.GroupBox
        _l3.Location = New System.Drawing.Point(162, 123)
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
        'chk2人訪問
        '
        Me.chk2人訪問.Location = New System.Drawing.Point(398, 125)
        Me.chk2人訪問.Name = "chk2人訪問"
        Me.chk2人訪問.AutoSize = True
        Me.chk2人訪問.Text = "2人訪問"
        '
        'chk初回加算
        '
        Me.chk初回加算.Location = New System.Drawing.Point(162, 167)
        Me.chk初回加算.Name = "chk初回加算"
        Me.chk初回加算.AutoSize = True
        Me.chk初回加算.Text = "初回加算"
        '
        'chk実サービス時間数の強制設定
        '
        Me.chk実サービス時間数の強制設定.Location = New System.Drawing.Point(240, 167)
        Me.chk実サービス時間数の強制設定.Name = "chk実サービス時間数の強制設定"
        Me.chk実サービス時間数の強制設定.AutoSize = True
        Me.chk実サービス時間数の強制設定.Text = "実サービス時間数の強制設定"
        '
        'chk緊急時訪問加算
        '
        Me.chk緊急時訪問加算.Location = New System.Drawing.Point(162, 193)
        Me.chk緊急時訪問加算.Name = "chk緊急時訪問加算"
        Me.chk緊急時訪問加算.AutoSize = True
        Me.chk緊急時訪問加算.Text = "緊急時訪問加算"
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(162, 221)
        _l4.Size = New System.Drawing.Size(90, 14)
        _l4.Text = "サービスコード"
        '
        'cmbサービスコード
        '
        Me.cmbサービスコード.Location = New System.Drawing.Point(252, 217)
        Me.cmbサービスコード.Name = "cmbサービスコード"
        Me.cmbサービスコード.Size = New System.Drawing.Size(150, 20)
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(412, 219)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Text = "From"
        '
        'lbl事業所加算
        '
        Me.lbl事業所加算.Location = New System.Drawing.Point(162, 247)
        Me.lbl事業所加算.Name = "lbl事業所加算"
        Me.lbl事業所加算.AutoSize = True
        Me.lbl事業所加算.Text = "事業所加算"
        '
        'lbl実サービス時間数
        '
        Me.lbl実サービス時間数.Location = New System.Drawing.Point(238, 247)
        Me.lbl実サービス時間数.Name = "lbl実サービス時間数"
        Me.lbl実サービス時間数.AutoSize = True
        Me.lbl実サービス時間数.Text = "実サービス時間数"
        Dim _l5 As New System.Windows.Forms.GroupBox
        _l5.Location = New System.Drawing.Point(162, 265)
        _l5.Size = New System.Drawing.Size(230, 38)
        _l5.Text = "サービス区分"
        '
        'radioサービス区分_乗降
        '
        Me.radioサービス区分_乗降.Location = New System.Drawing.Point(8, 16)
        Me.radioサービス区分_乗降.Name = "radioサービス区分_乗降"
        Me.radioサービス区分_乗降.Size = New System.Drawing.Size(46, 18)
        Me.radioサービス区分_乗降.Text = "乗降"
        '
        'radioサービス区分_身体
        '
        Me.radioサービス区分_身体.Location = New System.Drawing.Point(54, 16)
        Me.radioサービス区分_身体.Name = "radioサービス区分_身体"
        Me.radioサービス区分_身体.Size = New System.Drawing.Size(46, 18)
        Me.radioサービス区分_身体.Text = "身体"
        Dim _l6 As New System.Windows.Forms.GroupBox
        _l6.Location = New System.Drawing.Point(162, 307)
        _l6.Size = New System.Drawing.Size(230, 38)
        _l6.Text = "事業所加算"
        '
        'radio事業所加算_Ⅰ
        '
        Me.radio事業所加算_Ⅰ.Location = New System.Drawing.Point(8, 16)
        Me.radio事業所加算_Ⅰ.Name = "radio事業所加算_Ⅰ"
        Me.radio事業所加算_Ⅰ.Size = New System.Drawing.Size(34, 18)
        Me.radio事業所加算_Ⅰ.Text = "Ⅰ"
        '
        'radio事業所加算_Ⅱ
        '
        Me.radio事業所加算_Ⅱ.Location = New System.Drawing.Point(42, 16)
        Me.radio事業所加算_Ⅱ.Name = "radio事業所加算_Ⅱ"
        Me.radio事業所加算_Ⅱ.Size = New System.Drawing.Size(34, 18)
        Me.radio事業所加算_Ⅱ.Text = "Ⅱ"
        '
        'radio事業所加算_Ⅲ
        '
        Me.radio事業所加算_Ⅲ.Location = New System.Drawing.Point(76, 16)
        Me.radio事業所加算_Ⅲ.Name = "radio事業所加算_Ⅲ"
        Me.radio事業所加算_Ⅲ.Size = New System.Drawing.Size(34, 18)
        Me.radio事業所加算_Ⅲ.Text = "Ⅲ"
        '
        'radio事業所加算_なし
        '
        Me.radio事業所加算_なし.Location = New System.Drawing.Point(110, 16)
        Me.radio事業所加算_なし.Name = "radio事業所加算_なし"
        Me.radio事業所加算_なし.Size = New System.Drawing.Size(46, 18)
        Me.radio事業所加算_なし.Text = "なし"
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
        Me.Panel2.Location = New System.Drawing.Point(6, 351)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(493, 32)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton1)
        _l3.Controls.Add(Me.RadioButton2)
        _l3.Controls.Add(Me.RadioButton3)
        _l3.Controls.Add(Me.RadioButton4)
        _l5.Controls.Add(Me.radioサービス区分_乗降)
        _l5.Controls.Add(Me.radioサービス区分_身体)
        _l6.Controls.Add(Me.radio事業所加算_Ⅰ)
        _l6.Controls.Add(Me.radio事業所加算_Ⅱ)
        _l6.Controls.Add(Me.radio事業所加算_Ⅲ)
        _l6.Controls.Add(Me.radio事業所加算_なし)
        Me.Panel2.Controls.Add(Me.CheckBox3)
        Me.Panel2.Controls.Add(Me.CheckBox4)
        '
        'f吹き出し_11_訪問介護
        '
        Me.ClientSize = New System.Drawing.Size(505, 435)
        Me.btn削除.Location = New System.Drawing.Point(254, 408)
        Me.btnOK.Location = New System.Drawing.Point(334, 408)
        Me.btnCancel.Location = New System.Drawing.Point(418, 408)
        Me.lblMsg.Location = New System.Drawing.Point(6, 395)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 412)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.chk2人訪問)
        Me.Controls.Add(Me.chk初回加算)
        Me.Controls.Add(Me.chk実サービス時間数の強制設定)
        Me.Controls.Add(Me.chk緊急時訪問加算)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.cmbサービスコード)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.lbl事業所加算)
        Me.Controls.Add(Me.lbl実サービス時間数)
        Me.Controls.Add(_l5)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.Panel2)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "訪問介護"
        Me.Name = "f吹き出し_11_訪問介護"
        Me.Text = "f吹き出し_11_訪問介護"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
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
    Friend WithEvents chk2人訪問 As System.Windows.Forms.CheckBox
    Friend WithEvents chk初回加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk実サービス時間数の強制設定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk緊急時訪問加算 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbサービスコード As System.Windows.Forms.ComboBox
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents lbl事業所加算 As System.Windows.Forms.Label
    Friend WithEvents lbl実サービス時間数 As System.Windows.Forms.Label
    Friend WithEvents radioサービス区分_乗降 As System.Windows.Forms.RadioButton
    Friend WithEvents radioサービス区分_身体 As System.Windows.Forms.RadioButton
    Friend WithEvents radio事業所加算_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents radio事業所加算_Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents radio事業所加算_Ⅲ As System.Windows.Forms.RadioButton
    Friend WithEvents radio事業所加算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
