<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_27_短期特定
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.chk30日超過スケジュール = New System.Windows.Forms.CheckBox
        Me.lbl期間_終了日 = New _請求viewer.My3Dパネル
        Me.lbl期間_開始日 = New _請求viewer.My3Dパネル
        Me.radio減算_なし = New System.Windows.Forms.RadioButton
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(320, 133)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "夜間看護体制加算"
        Dim _l1 As New System.Windows.Forms.GroupBox
        _l1.Location = New System.Drawing.Point(255, 47)
        _l1.Size = New System.Drawing.Size(230, 38)
        _l1.Text = "減算指定"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(70, 18)
        Me.RadioButton1.Text = "定員超過"
        '
        'radio減算_なし
        '
        Me.radio減算_なし.Location = New System.Drawing.Point(78, 16)
        Me.radio減算_なし.Name = "radio減算_なし"
        Me.radio減算_なし.Size = New System.Drawing.Size(46, 18)
        Me.radio減算_なし.Text = "なし"
        '
        'radio減算_職員欠員
        '
        Me.radio減算_職員欠員.Location = New System.Drawing.Point(124, 16)
        Me.radio減算_職員欠員.Name = "radio減算_職員欠員"
        Me.radio減算_職員欠員.Size = New System.Drawing.Size(70, 18)
        Me.radio減算_職員欠員.Text = "職員欠員"
        Dim _l2 As New System.Windows.Forms.GroupBox
        _l2.Location = New System.Drawing.Point(162, 89)
        _l2.Size = New System.Drawing.Size(230, 38)
        _l2.Text = "介護職員処遇改善加算"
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
        '
        'chk30日超過スケジュール
        '
        Me.chk30日超過スケジュール.Location = New System.Drawing.Point(162, 133)
        Me.chk30日超過スケジュール.Name = "chk30日超過スケジュール"
        Me.chk30日超過スケジュール.AutoSize = True
        Me.chk30日超過スケジュール.Text = "短期_30日超スケジュール"
        Dim _l3 As New System.Windows.Forms.Label
        _l3.Location = New System.Drawing.Point(162, 161)
        _l3.Size = New System.Drawing.Size(63, 14)
        _l3.Text = "終了日"
        '
        'lbl期間_終了日
        '
        Me.lbl期間_終了日.Location = New System.Drawing.Point(225, 157)
        Me.lbl期間_終了日.Name = "lbl期間_終了日"
        Me.lbl期間_終了日.Size = New System.Drawing.Size(120, 20)
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(162, 187)
        _l4.Size = New System.Drawing.Size(63, 14)
        _l4.Text = "開始日"
        '
        'lbl期間_開始日
        '
        Me.lbl期間_開始日.Location = New System.Drawing.Point(225, 183)
        Me.lbl期間_開始日.Name = "lbl期間_開始日"
        Me.lbl期間_開始日.Size = New System.Drawing.Size(120, 20)
        _l1.Controls.Add(Me.RadioButton1)
        _l1.Controls.Add(Me.radio減算_なし)
        _l1.Controls.Add(Me.radio減算_職員欠員)
        _l2.Controls.Add(Me.RadioButton10)
        _l2.Controls.Add(Me.RadioButton11)
        _l2.Controls.Add(Me.RadioButton8)
        _l2.Controls.Add(Me.RadioButton9)
        '
        'f吹き出し_27_短期特定
        '
        Me.ClientSize = New System.Drawing.Size(505, 300)
        Me.btn削除.Location = New System.Drawing.Point(254, 273)
        Me.btnOK.Location = New System.Drawing.Point(334, 273)
        Me.btnCancel.Location = New System.Drawing.Point(418, 273)
        Me.lblMsg.Location = New System.Drawing.Point(6, 260)
        Me.lblDuration.Location = New System.Drawing.Point(351, 161)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 277)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(_l1)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.chk30日超過スケジュール)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.lbl期間_終了日)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.lbl期間_開始日)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "短期特定"
        Me.Name = "f吹き出し_27_短期特定"
        Me.Text = "f吹き出し_27_短期特定"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents chk30日超過スケジュール As System.Windows.Forms.CheckBox
    Friend WithEvents lbl期間_終了日 As _請求viewer.My3Dパネル
    Friend WithEvents lbl期間_開始日 As _請求viewer.My3Dパネル
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
End Class
