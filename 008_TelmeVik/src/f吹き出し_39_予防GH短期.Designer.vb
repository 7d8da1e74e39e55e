<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_39_予防GH短期
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 0) : _lArea.Text = "地域内"
        Me.Panel1.Controls.Add(_lArea)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.chk30日超過スケジュール = New System.Windows.Forms.CheckBox
        Me.chk夜間ケア加算 = New System.Windows.Forms.CheckBox
        Me.chk若年性認知症ケア加算 = New System.Windows.Forms.CheckBox
        Me.chk認知症緊急対応加算 = New System.Windows.Forms.CheckBox
        Me.lbl期間_終了日 = New _請求viewer.My3Dパネル
        Me.lbl期間_開始日 = New _請求viewer.My3Dパネル
        Me.radio減算_なし = New System.Windows.Forms.RadioButton
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        Dim _l1 As New System.Windows.Forms.GroupBox
        _l1.Location = New System.Drawing.Point(162, 47)
        _l1.Size = New System.Drawing.Size(230, 38)
        _l1.Text = "サービス提供強化加算"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton1.Text = "Ⅲ"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(42, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton2.Text = "Ⅱ"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(76, 16)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton3.Text = "Ⅰ"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(110, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton4.Text = "なし"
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
        Me.RadioButton10.Text = "Ⅲ"
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(42, 16)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton11.Text = "Ⅱ"
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(76, 16)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton12.Text = "Ⅰ"
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(110, 16)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(46, 18)
        Me.RadioButton13.Text = "なし"
        Dim _l3 As New System.Windows.Forms.GroupBox
        _l3.Location = New System.Drawing.Point(162, 131)
        _l3.Size = New System.Drawing.Size(230, 38)
        _l3.Text = "短期_夜勤職員の勤務条件"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(58, 18)
        Me.RadioButton5.Text = "基準型"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(66, 16)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(58, 18)
        Me.RadioButton6.Text = "減算型"
        '
        'chk30日超過スケジュール
        '
        Me.chk30日超過スケジュール.Location = New System.Drawing.Point(162, 175)
        Me.chk30日超過スケジュール.Name = "chk30日超過スケジュール"
        Me.chk30日超過スケジュール.AutoSize = True
        Me.chk30日超過スケジュール.Text = "短期_30日超スケジュール"
        '
        'chk夜間ケア加算
        '
        Me.chk夜間ケア加算.Location = New System.Drawing.Point(333, 175)
        Me.chk夜間ケア加算.Name = "chk夜間ケア加算"
        Me.chk夜間ケア加算.AutoSize = True
        Me.chk夜間ケア加算.Text = "夜間ケア加算"
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(162, 201)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        '
        'chk認知症緊急対応加算
        '
        Me.chk認知症緊急対応加算.Location = New System.Drawing.Point(162, 227)
        Me.chk認知症緊急対応加算.Name = "chk認知症緊急対応加算"
        Me.chk認知症緊急対応加算.AutoSize = True
        Me.chk認知症緊急対応加算.Text = "短期_認知症緊急対応加算"
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(162, 255)
        _l4.Size = New System.Drawing.Size(63, 14)
        _l4.Text = "終了日"
        '
        'lbl期間_終了日
        '
        Me.lbl期間_終了日.Location = New System.Drawing.Point(225, 251)
        Me.lbl期間_終了日.Name = "lbl期間_終了日"
        Me.lbl期間_終了日.Size = New System.Drawing.Size(120, 20)
        Dim _l5 As New System.Windows.Forms.Label
        _l5.Location = New System.Drawing.Point(162, 281)
        _l5.Size = New System.Drawing.Size(63, 14)
        _l5.Text = "開始日"
        '
        'lbl期間_開始日
        '
        Me.lbl期間_開始日.Location = New System.Drawing.Point(225, 277)
        Me.lbl期間_開始日.Name = "lbl期間_開始日"
        Me.lbl期間_開始日.Size = New System.Drawing.Size(120, 20)
        Dim _l6 As New System.Windows.Forms.GroupBox
        _l6.Location = New System.Drawing.Point(162, 303)
        _l6.Size = New System.Drawing.Size(230, 38)
        _l6.Text = "減算指定"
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
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(6, 347)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 14)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l1.Controls.Add(Me.RadioButton1)
        _l1.Controls.Add(Me.RadioButton2)
        _l1.Controls.Add(Me.RadioButton3)
        _l1.Controls.Add(Me.RadioButton4)
        _l2.Controls.Add(Me.RadioButton10)
        _l2.Controls.Add(Me.RadioButton11)
        _l2.Controls.Add(Me.RadioButton12)
        _l2.Controls.Add(Me.RadioButton13)
        _l3.Controls.Add(Me.RadioButton5)
        _l3.Controls.Add(Me.RadioButton6)
        _l6.Controls.Add(Me.radio減算_なし)
        _l6.Controls.Add(Me.radio減算_定員超過)
        _l6.Controls.Add(Me.radio減算_職員欠員)
        '
        'f吹き出し_39_予防GH短期
        '
        Me.ClientSize = New System.Drawing.Size(505, 413)
        Me.btn削除.Location = New System.Drawing.Point(254, 386)
        Me.btnOK.Location = New System.Drawing.Point(334, 386)
        Me.btnCancel.Location = New System.Drawing.Point(418, 386)
        Me.lblMsg.Location = New System.Drawing.Point(6, 373)
        Me.lblDuration.Location = New System.Drawing.Point(351, 255)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 390)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(_l2)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.chk30日超過スケジュール)
        Me.Controls.Add(Me.chk夜間ケア加算)
        Me.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.Controls.Add(Me.chk認知症緊急対応加算)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.lbl期間_終了日)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.lbl期間_開始日)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.Panel1)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "予防GH短期"
        Me.Name = "f吹き出し_39_予防GH短期"
        Me.Text = "f吹き出し_39_予防GH短期"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents chk30日超過スケジュール As System.Windows.Forms.CheckBox
    Friend WithEvents chk夜間ケア加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk若年性認知症ケア加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk認知症緊急対応加算 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl期間_終了日 As _請求viewer.My3Dパネル
    Friend WithEvents lbl期間_開始日 As _請求viewer.My3Dパネル
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
End Class
