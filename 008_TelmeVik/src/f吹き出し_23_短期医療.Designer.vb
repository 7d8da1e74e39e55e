<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_23_短期医療
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel5 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 0) : _lArea.Text = "地域内"
        Me.Panel5.Controls.Add(_lArea)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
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
        Me.RadioButton91 = New System.Windows.Forms.RadioButton
        Me.chk30日超過スケジュール = New System.Windows.Forms.CheckBox
        Me.chkユニットケア体制未整備 = New System.Windows.Forms.CheckBox
        Me.chk日帰りショート = New System.Windows.Forms.CheckBox
        Me.chk療養食加算 = New System.Windows.Forms.CheckBox
        Me.chk緊急短期入所受入加算 = New System.Windows.Forms.CheckBox
        Me.chk若年性認知症ケア加算 = New System.Windows.Forms.CheckBox
        Me.chk認知症行動心理症状緊急対応加算 = New System.Windows.Forms.CheckBox
        Me.cmb居住の種類 = New System.Windows.Forms.ComboBox
        Me.lbl期間_終了日 = New _請求viewer.My3Dパネル
        Me.lbl期間_開始日 = New _請求viewer.My3Dパネル
        Me.radio減算_なし = New System.Windows.Forms.RadioButton
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton
        Me.radio送迎_なし = New System.Windows.Forms.RadioButton
        Me.radio送迎_迎えのみ = New System.Windows.Forms.RadioButton
        Me.radio送迎_送りのみ = New System.Windows.Forms.RadioButton
        Me.radio送迎_送迎 = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        Dim _l1 As New System.Windows.Forms.GroupBox
        _l1.Location = New System.Drawing.Point(162, 47)
        _l1.Size = New System.Drawing.Size(230, 38)
        _l1.Text = "短期_日帰り"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(60, 18)
        Me.RadioButton1.Text = "8H未満"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(68, 16)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(60, 18)
        Me.RadioButton3.Text = "6H未満"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(128, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(60, 18)
        Me.RadioButton4.Text = "4H未満"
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
        _l3.Size = New System.Drawing.Size(337, 58)
        _l3.Text = "短期_夜勤職員の勤務条件"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(58, 18)
        Me.RadioButton2.Text = "減算型"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(66, 16)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(58, 18)
        Me.RadioButton5.Text = "基準型"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(124, 16)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(70, 18)
        Me.RadioButton6.Text = "加算型Ⅰ"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(194, 16)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(70, 18)
        Me.RadioButton7.Text = "加算型Ⅱ"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(8, 36)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(70, 18)
        Me.RadioButton8.Text = "加算型Ⅲ"
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(78, 36)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(70, 18)
        Me.RadioButton9.Text = "加算型Ⅳ"
        Dim _l4 As New System.Windows.Forms.GroupBox
        _l4.Location = New System.Drawing.Point(162, 193)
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
        'RadioButton91
        '
        Me.RadioButton91.Location = New System.Drawing.Point(122, 16)
        Me.RadioButton91.Name = "RadioButton91"
        Me.RadioButton91.Size = New System.Drawing.Size(34, 18)
        Me.RadioButton91.Text = "Ⅲ"
        '
        'chk30日超過スケジュール
        '
        Me.chk30日超過スケジュール.Location = New System.Drawing.Point(162, 237)
        Me.chk30日超過スケジュール.Name = "chk30日超過スケジュール"
        Me.chk30日超過スケジュール.AutoSize = True
        Me.chk30日超過スケジュール.Text = "短期_30日超スケジュール"
        '
        'chkユニットケア体制未整備
        '
        Me.chkユニットケア体制未整備.Location = New System.Drawing.Point(333, 237)
        Me.chkユニットケア体制未整備.Name = "chkユニットケア体制未整備"
        Me.chkユニットケア体制未整備.AutoSize = True
        Me.chkユニットケア体制未整備.Text = "短期_ユニットケア未体制"
        '
        'chk日帰りショート
        '
        Me.chk日帰りショート.Location = New System.Drawing.Point(162, 263)
        Me.chk日帰りショート.Name = "chk日帰りショート"
        Me.chk日帰りショート.AutoSize = True
        Me.chk日帰りショート.Text = "短期_日帰りショート"
        '
        'chk療養食加算
        '
        Me.chk療養食加算.Location = New System.Drawing.Point(307, 263)
        Me.chk療養食加算.Name = "chk療養食加算"
        Me.chk療養食加算.AutoSize = True
        Me.chk療養食加算.Text = "短期_療養食加算"
        '
        'chk緊急短期入所受入加算
        '
        Me.chk緊急短期入所受入加算.Location = New System.Drawing.Point(162, 289)
        Me.chk緊急短期入所受入加算.Name = "chk緊急短期入所受入加算"
        Me.chk緊急短期入所受入加算.AutoSize = True
        Me.chk緊急短期入所受入加算.Text = "緊急短期入所受入加算"
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(312, 289)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        '
        'chk認知症行動心理症状緊急対応加算
        '
        Me.chk認知症行動心理症状緊急対応加算.Location = New System.Drawing.Point(162, 315)
        Me.chk認知症行動心理症状緊急対応加算.Name = "chk認知症行動心理症状緊急対応加算"
        Me.chk認知症行動心理症状緊急対応加算.AutoSize = True
        Me.chk認知症行動心理症状緊急対応加算.Text = "短期_認知症緊急対応加算"
        Dim _l5 As New System.Windows.Forms.Label
        _l5.Location = New System.Drawing.Point(162, 343)
        _l5.Size = New System.Drawing.Size(97, 14)
        _l5.Text = "短期_居住の種類"
        '
        'cmb居住の種類
        '
        Me.cmb居住の種類.Location = New System.Drawing.Point(259, 339)
        Me.cmb居住の種類.Name = "cmb居住の種類"
        Me.cmb居住の種類.Size = New System.Drawing.Size(150, 20)
        Dim _l6 As New System.Windows.Forms.Label
        _l6.Location = New System.Drawing.Point(162, 371)
        _l6.Size = New System.Drawing.Size(63, 14)
        _l6.Text = "終了日"
        '
        'lbl期間_終了日
        '
        Me.lbl期間_終了日.Location = New System.Drawing.Point(225, 367)
        Me.lbl期間_終了日.Name = "lbl期間_終了日"
        Me.lbl期間_終了日.Size = New System.Drawing.Size(120, 20)
        Dim _l7 As New System.Windows.Forms.Label
        _l7.Location = New System.Drawing.Point(162, 397)
        _l7.Size = New System.Drawing.Size(63, 14)
        _l7.Text = "開始日"
        '
        'lbl期間_開始日
        '
        Me.lbl期間_開始日.Location = New System.Drawing.Point(225, 393)
        Me.lbl期間_開始日.Name = "lbl期間_開始日"
        Me.lbl期間_開始日.Size = New System.Drawing.Size(120, 20)
        Dim _l8 As New System.Windows.Forms.GroupBox
        _l8.Location = New System.Drawing.Point(162, 419)
        _l8.Size = New System.Drawing.Size(230, 38)
        _l8.Text = "減算指定"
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
        Dim _l9 As New System.Windows.Forms.GroupBox
        _l9.Location = New System.Drawing.Point(162, 461)
        _l9.Size = New System.Drawing.Size(244, 38)
        _l9.Text = "送迎加算"
        '
        'radio送迎_なし
        '
        Me.radio送迎_なし.Location = New System.Drawing.Point(8, 16)
        Me.radio送迎_なし.Name = "radio送迎_なし"
        Me.radio送迎_なし.Size = New System.Drawing.Size(46, 18)
        Me.radio送迎_なし.Text = "なし"
        '
        'radio送迎_迎えのみ
        '
        Me.radio送迎_迎えのみ.Location = New System.Drawing.Point(54, 16)
        Me.radio送迎_迎えのみ.Name = "radio送迎_迎えのみ"
        Me.radio送迎_迎えのみ.Size = New System.Drawing.Size(70, 18)
        Me.radio送迎_迎えのみ.Text = "迎えのみ"
        '
        'radio送迎_送りのみ
        '
        Me.radio送迎_送りのみ.Location = New System.Drawing.Point(124, 16)
        Me.radio送迎_送りのみ.Name = "radio送迎_送りのみ"
        Me.radio送迎_送りのみ.Size = New System.Drawing.Size(70, 18)
        Me.radio送迎_送りのみ.Text = "送りのみ"
        '
        'radio送迎_送迎
        '
        Me.radio送迎_送迎.Location = New System.Drawing.Point(194, 16)
        Me.radio送迎_送迎.Name = "radio送迎_送迎"
        Me.radio送迎_送迎.Size = New System.Drawing.Size(46, 18)
        Me.radio送迎_送迎.Text = "送迎"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(6, 505)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(493, 14)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l1.Controls.Add(Me.RadioButton1)
        _l1.Controls.Add(Me.RadioButton3)
        _l1.Controls.Add(Me.RadioButton4)
        _l2.Controls.Add(Me.RadioButton10)
        _l2.Controls.Add(Me.RadioButton11)
        _l2.Controls.Add(Me.RadioButton12)
        _l2.Controls.Add(Me.RadioButton13)
        _l3.Controls.Add(Me.RadioButton2)
        _l3.Controls.Add(Me.RadioButton5)
        _l3.Controls.Add(Me.RadioButton6)
        _l3.Controls.Add(Me.RadioButton7)
        _l3.Controls.Add(Me.RadioButton8)
        _l3.Controls.Add(Me.RadioButton9)
        _l4.Controls.Add(Me.RadioButton393)
        _l4.Controls.Add(Me.RadioButton394)
        _l4.Controls.Add(Me.RadioButton395)
        _l4.Controls.Add(Me.RadioButton91)
        _l8.Controls.Add(Me.radio減算_なし)
        _l8.Controls.Add(Me.radio減算_定員超過)
        _l8.Controls.Add(Me.radio減算_職員欠員)
        _l9.Controls.Add(Me.radio送迎_なし)
        _l9.Controls.Add(Me.radio送迎_迎えのみ)
        _l9.Controls.Add(Me.radio送迎_送りのみ)
        _l9.Controls.Add(Me.radio送迎_送迎)
        '
        'f吹き出し_23_短期医療
        '
        Me.ClientSize = New System.Drawing.Size(505, 571)
        Me.btn削除.Location = New System.Drawing.Point(254, 544)
        Me.btnOK.Location = New System.Drawing.Point(334, 544)
        Me.btnCancel.Location = New System.Drawing.Point(418, 544)
        Me.lblMsg.Location = New System.Drawing.Point(6, 531)
        Me.lblDuration.Location = New System.Drawing.Point(351, 371)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 548)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(_l2)
        Me.Controls.Add(_l3)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.chk30日超過スケジュール)
        Me.Controls.Add(Me.chkユニットケア体制未整備)
        Me.Controls.Add(Me.chk日帰りショート)
        Me.Controls.Add(Me.chk療養食加算)
        Me.Controls.Add(Me.chk緊急短期入所受入加算)
        Me.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.Controls.Add(Me.chk認知症行動心理症状緊急対応加算)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.cmb居住の種類)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.lbl期間_終了日)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.lbl期間_開始日)
        Me.Controls.Add(_l8)
        Me.Controls.Add(_l9)
        Me.Controls.Add(Me.Panel5)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "短期医療"
        Me.Name = "f吹き出し_23_短期医療"
        Me.Text = "f吹き出し_23_短期医療"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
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
    Friend WithEvents RadioButton91 As System.Windows.Forms.RadioButton
    Friend WithEvents chk30日超過スケジュール As System.Windows.Forms.CheckBox
    Friend WithEvents chkユニットケア体制未整備 As System.Windows.Forms.CheckBox
    Friend WithEvents chk日帰りショート As System.Windows.Forms.CheckBox
    Friend WithEvents chk療養食加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk緊急短期入所受入加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk若年性認知症ケア加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk認知症行動心理症状緊急対応加算 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb居住の種類 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl期間_終了日 As _請求viewer.My3Dパネル
    Friend WithEvents lbl期間_開始日 As _請求viewer.My3Dパネル
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_迎えのみ As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_送りのみ As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎_送迎 As System.Windows.Forms.RadioButton
End Class
