<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_74_予防認知症通所介護
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 0) : _lArea.Text = "地域内"
        Me.Panel3.Controls.Add(_lArea)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton393 = New System.Windows.Forms.RadioButton
        Me.RadioButton394 = New System.Windows.Forms.RadioButton
        Me.RadioButton395 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.chk個別機能訓練加算 = New System.Windows.Forms.CheckBox
        Me.chk入浴介助加算 = New System.Windows.Forms.CheckBox
        Me.chk口腔機能向上加算 = New System.Windows.Forms.CheckBox
        Me.chk日常生活上の世話 = New System.Windows.Forms.CheckBox
        Me.chk栄養マネジメント加算 = New System.Windows.Forms.CheckBox
        Me.chk若年性認知症ケア加算 = New System.Windows.Forms.CheckBox
        Me.radio減算_なし = New System.Windows.Forms.RadioButton
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton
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
        '
        'chk個別機能訓練加算
        '
        Me.chk個別機能訓練加算.Location = New System.Drawing.Point(162, 183)
        Me.chk個別機能訓練加算.Name = "chk個別機能訓練加算"
        Me.chk個別機能訓練加算.AutoSize = True
        Me.chk個別機能訓練加算.Text = "個別機能訓練加算"
        '
        'chk入浴介助加算
        '
        Me.chk入浴介助加算.Location = New System.Drawing.Point(288, 183)
        Me.chk入浴介助加算.Name = "chk入浴介助加算"
        Me.chk入浴介助加算.AutoSize = True
        Me.chk入浴介助加算.Text = "入浴介助加算"
        '
        'chk口腔機能向上加算
        '
        Me.chk口腔機能向上加算.Location = New System.Drawing.Point(162, 209)
        Me.chk口腔機能向上加算.Name = "chk口腔機能向上加算"
        Me.chk口腔機能向上加算.AutoSize = True
        Me.chk口腔機能向上加算.Text = "口腔機能向上加算"
        '
        'chk日常生活上の世話
        '
        Me.chk日常生活上の世話.Location = New System.Drawing.Point(288, 209)
        Me.chk日常生活上の世話.Name = "chk日常生活上の世話"
        Me.chk日常生活上の世話.AutoSize = True
        Me.chk日常生活上の世話.Text = "日常生活上の世話"
        '
        'chk栄養マネジメント加算
        '
        Me.chk栄養マネジメント加算.Location = New System.Drawing.Point(162, 235)
        Me.chk栄養マネジメント加算.Name = "chk栄養マネジメント加算"
        Me.chk栄養マネジメント加算.AutoSize = True
        Me.chk栄養マネジメント加算.Text = "栄養マネジメント加算"
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(312, 235)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        Dim _l5 As New System.Windows.Forms.GroupBox
        _l5.Location = New System.Drawing.Point(162, 259)
        _l5.Size = New System.Drawing.Size(230, 38)
        _l5.Text = "減算指定"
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
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(6, 303)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(493, 14)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l3.Controls.Add(Me.RadioButton1)
        _l3.Controls.Add(Me.RadioButton2)
        _l3.Controls.Add(Me.RadioButton3)
        _l3.Controls.Add(Me.RadioButton4)
        _l4.Controls.Add(Me.RadioButton393)
        _l4.Controls.Add(Me.RadioButton394)
        _l4.Controls.Add(Me.RadioButton395)
        _l5.Controls.Add(Me.radio減算_なし)
        _l5.Controls.Add(Me.radio減算_定員超過)
        _l5.Controls.Add(Me.radio減算_職員欠員)
        '
        'f吹き出し_74_予防認知症通所介護
        '
        Me.ClientSize = New System.Drawing.Size(505, 369)
        Me.btn削除.Location = New System.Drawing.Point(254, 342)
        Me.btnOK.Location = New System.Drawing.Point(334, 342)
        Me.btnCancel.Location = New System.Drawing.Point(418, 342)
        Me.lblMsg.Location = New System.Drawing.Point(6, 329)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 346)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.chk個別機能訓練加算)
        Me.Controls.Add(Me.chk入浴介助加算)
        Me.Controls.Add(Me.chk口腔機能向上加算)
        Me.Controls.Add(Me.chk日常生活上の世話)
        Me.Controls.Add(Me.chk栄養マネジメント加算)
        Me.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.Panel3)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "予防認知症通所介護"
        Me.Name = "f吹き出し_74_予防認知症通所介護"
        Me.Text = "f吹き出し_74_予防認知症通所介護"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton393 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton394 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton395 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents chk個別機能訓練加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk入浴介助加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔機能向上加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk日常生活上の世話 As System.Windows.Forms.CheckBox
    Friend WithEvents chk栄養マネジメント加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk若年性認知症ケア加算 As System.Windows.Forms.CheckBox
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
