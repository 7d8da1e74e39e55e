<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_12_訪問入浴
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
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
        Me.chk清拭 = New System.Windows.Forms.CheckBox
        Me.chk職員３人 = New System.Windows.Forms.CheckBox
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
        'chk清拭
        '
        Me.chk清拭.Location = New System.Drawing.Point(398, 99)
        Me.chk清拭.Name = "chk清拭"
        Me.chk清拭.AutoSize = True
        Me.chk清拭.Text = "清拭"
        '
        'chk職員３人
        '
        Me.chk職員３人.Location = New System.Drawing.Point(162, 141)
        Me.chk職員３人.Name = "chk職員３人"
        Me.chk職員３人.AutoSize = True
        Me.chk職員３人.Text = "職員３人"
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
        Me.Panel2.Location = New System.Drawing.Point(6, 204)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(493, 32)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton1)
        _l3.Controls.Add(Me.RadioButton2)
        _l3.Controls.Add(Me.RadioButton3)
        _l3.Controls.Add(Me.RadioButton4)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Controls.Add(Me.CheckBox4)
        '
        'f吹き出し_12_訪問入浴
        '
        Me.ClientSize = New System.Drawing.Size(505, 300)
        Me.btn削除.Location = New System.Drawing.Point(254, 273)
        Me.btnOK.Location = New System.Drawing.Point(334, 273)
        Me.btnCancel.Location = New System.Drawing.Point(418, 273)
        Me.lblMsg.Location = New System.Drawing.Point(6, 260)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 277)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.chk清拭)
        Me.Controls.Add(Me.chk職員３人)
        Me.Controls.Add(Me.Panel2)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "訪問入浴"
        Me.Name = "f吹き出し_12_訪問入浴"
        Me.Text = "f吹き出し_12_訪問入浴"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents chk清拭 As System.Windows.Forms.CheckBox
    Friend WithEvents chk職員３人 As System.Windows.Forms.CheckBox
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
