<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F吹き出し_64_予防訪問リハ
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
        Me.date退院日 = New TelmeVik.MyDate
        Me.radio短期集中加算_3月以内 = New System.Windows.Forms.RadioButton
        Me.radio短期集中加算_なし = New System.Windows.Forms.RadioButton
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
        Me.CheckBox1.Text = "訪問介護連携加算"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(288, 73)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Text = "サービス提供強化加算"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(162, 99)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "同一建物居住減算"
        Dim _l3 As New System.Windows.Forms.Label
        _l3.Location = New System.Drawing.Point(288, 101)
        _l3.Size = New System.Drawing.Size(42, 14)
        _l3.Text = "退院日"
        '
        'date退院日
        '
        Me.date退院日.Location = New System.Drawing.Point(330, 97)
        Me.date退院日.Name = "date退院日"
        Me.date退院日.Size = New System.Drawing.Size(126, 20)
        Dim _l4 As New System.Windows.Forms.GroupBox
        _l4.Location = New System.Drawing.Point(162, 125)
        _l4.Size = New System.Drawing.Size(230, 38)
        _l4.Text = "短期集中加算"
        '
        'radio短期集中加算_3月以内
        '
        Me.radio短期集中加算_3月以内.Location = New System.Drawing.Point(8, 16)
        Me.radio短期集中加算_3月以内.Name = "radio短期集中加算_3月以内"
        Me.radio短期集中加算_3月以内.Size = New System.Drawing.Size(65, 18)
        Me.radio短期集中加算_3月以内.Text = "3月以内"
        '
        'radio短期集中加算_なし
        '
        Me.radio短期集中加算_なし.Location = New System.Drawing.Point(73, 16)
        Me.radio短期集中加算_なし.Name = "radio短期集中加算_なし"
        Me.radio短期集中加算_なし.Size = New System.Drawing.Size(46, 18)
        Me.radio短期集中加算_なし.Text = "なし"
        '
        'Panel2
        '
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(6, 6)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Text = "中山間地域利用者"
        Me.Panel2.Location = New System.Drawing.Point(6, 204)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(493, 32)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l4.Controls.Add(Me.radio短期集中加算_3月以内)
        _l4.Controls.Add(Me.radio短期集中加算_なし)
        Me.Panel2.Controls.Add(Me.CheckBox4)
        '
        'F吹き出し_64_予防訪問リハ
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
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.date退院日)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.Panel2)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "予防訪問リハ"
        Me.Name = "F吹き出し_64_予防訪問リハ"
        Me.Text = "F吹き出し_64_予防訪問リハ"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents date退院日 As TelmeVik.MyDate
    Friend WithEvents radio短期集中加算_3月以内 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期集中加算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
