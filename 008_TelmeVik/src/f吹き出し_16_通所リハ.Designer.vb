<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_16_通所リハ
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(700, 9) : _lArea.Text = "地域内"
        Me.Panel5.Controls.Add(_lArea)
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton393 = New System.Windows.Forms.RadioButton
        Me.RadioButton394 = New System.Windows.Forms.RadioButton
        Me.RadioButton395 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.chkリハビリテーションマネジメント加算 = New System.Windows.Forms.CheckBox
        Me.chk入浴介助加算 = New System.Windows.Forms.CheckBox
        Me.chk口腔機能向上加算 = New System.Windows.Forms.CheckBox
        Me.chk日常生活上の世話 = New System.Windows.Forms.CheckBox
        Me.chk栄養マネジメント加算 = New System.Windows.Forms.CheckBox
        Me.chk療法士体制強化 = New System.Windows.Forms.CheckBox
        Me.chk老健での通所リハビリ計画の作成 = New System.Windows.Forms.CheckBox
        Me.chk若年性認知症ケア加算 = New System.Windows.Forms.CheckBox
        Me.chk認知症短期集中リハビリ加算 = New System.Windows.Forms.CheckBox
        Me.date退院日 = New TelmeVik.MyDate
        Me.lbl施設等の区分 = New System.Windows.Forms.Label
        Me.radio単位1_提供時間 = New System.Windows.Forms.RadioButton
        Me.radio単位2_提供時間 = New System.Windows.Forms.RadioButton
        Me.radio単位3_提供時間 = New System.Windows.Forms.RadioButton
        Me.radio減算_なし = New System.Windows.Forms.RadioButton
        Me.radio減算_定員超過 = New System.Windows.Forms.RadioButton
        Me.radio減算_職員欠員 = New System.Windows.Forms.RadioButton
        Me.radio短期集中加算_1月以内 = New System.Windows.Forms.RadioButton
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
        Me.CheckBox1.Text = "重度療養管理加算"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(288, 73)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "通所_送迎減算"
        Dim _l3 As New System.Windows.Forms.Label
        _l3.Location = New System.Drawing.Point(392, 75)
        _l3.Size = New System.Drawing.Size(75, 14)
        _l3.Text = "利用者の状態"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(467, 71)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 20)
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(162, 103)
        _l4.Size = New System.Drawing.Size(75, 14)
        _l4.Text = "個別リハ回数"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(237, 99)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(150, 20)
        Dim _l5 As New System.Windows.Forms.GroupBox
        _l5.Location = New System.Drawing.Point(391, 99)
        _l5.Size = New System.Drawing.Size(230, 38)
        _l5.Text = "介護職員処遇改善加算"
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
        Dim _l6 As New System.Windows.Forms.GroupBox
        _l6.Location = New System.Drawing.Point(162, 141)
        _l6.Size = New System.Drawing.Size(230, 38)
        _l6.Text = "サービス提供強化加算"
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
        'chkリハビリテーションマネジメント加算
        '
        Me.chkリハビリテーションマネジメント加算.Location = New System.Drawing.Point(398, 143)
        Me.chkリハビリテーションマネジメント加算.Name = "chkリハビリテーションマネジメント加算"
        Me.chkリハビリテーションマネジメント加算.AutoSize = True
        Me.chkリハビリテーションマネジメント加算.Text = "リハビリテーションマネジメント加算"
        '
        'chk入浴介助加算
        '
        Me.chk入浴介助加算.Location = New System.Drawing.Point(632, 143)
        Me.chk入浴介助加算.Name = "chk入浴介助加算"
        Me.chk入浴介助加算.AutoSize = True
        Me.chk入浴介助加算.Text = "入浴介助加算"
        '
        'chk口腔機能向上加算
        '
        Me.chk口腔機能向上加算.Location = New System.Drawing.Point(162, 185)
        Me.chk口腔機能向上加算.Name = "chk口腔機能向上加算"
        Me.chk口腔機能向上加算.AutoSize = True
        Me.chk口腔機能向上加算.Text = "口腔機能向上加算"
        '
        'chk栄養マネジメント加算
        '
        Me.chk栄養マネジメント加算.Location = New System.Drawing.Point(288, 185)
        Me.chk栄養マネジメント加算.Name = "chk栄養マネジメント加算"
        Me.chk栄養マネジメント加算.AutoSize = True
        Me.chk栄養マネジメント加算.Text = "栄養マネジメント加算"
        '
        'chk療法士体制強化
        '
        Me.chk療法士体制強化.Location = New System.Drawing.Point(438, 185)
        Me.chk療法士体制強化.Name = "chk療法士体制強化"
        Me.chk療法士体制強化.AutoSize = True
        Me.chk療法士体制強化.Text = "療法士体制強化"
        '
        'chk老健での通所リハビリ計画の作成
        '
        Me.chk老健での通所リハビリ計画の作成.Location = New System.Drawing.Point(162, 211)
        Me.chk老健での通所リハビリ計画の作成.Name = "chk老健での通所リハビリ計画の作成"
        Me.chk老健での通所リハビリ計画の作成.AutoSize = True
        Me.chk老健での通所リハビリ計画の作成.Text = "老健での通所リハビリ計画の作成"
        '
        'chk若年性認知症ケア加算
        '
        Me.chk若年性認知症ケア加算.Location = New System.Drawing.Point(372, 211)
        Me.chk若年性認知症ケア加算.Name = "chk若年性認知症ケア加算"
        Me.chk若年性認知症ケア加算.AutoSize = True
        Me.chk若年性認知症ケア加算.Text = "若年性認知症利用者受入加算"
        '
        'chk認知症短期集中リハビリ加算
        '
        Me.chk認知症短期集中リハビリ加算.Location = New System.Drawing.Point(558, 211)
        Me.chk認知症短期集中リハビリ加算.Name = "chk認知症短期集中リハビリ加算"
        Me.chk認知症短期集中リハビリ加算.AutoSize = True
        Me.chk認知症短期集中リハビリ加算.Text = "認知症短期集中リハビリ加算"
        Dim _l7 As New System.Windows.Forms.Label
        _l7.Location = New System.Drawing.Point(162, 239)
        _l7.Size = New System.Drawing.Size(42, 14)
        _l7.Text = "退院日"
        '
        'date退院日
        '
        Me.date退院日.Location = New System.Drawing.Point(204, 235)
        Me.date退院日.Name = "date退院日"
        Me.date退院日.Size = New System.Drawing.Size(126, 20)
        '
        'lbl施設等の区分
        '
        Me.lbl施設等の区分.Location = New System.Drawing.Point(340, 237)
        Me.lbl施設等の区分.Name = "lbl施設等の区分"
        Me.lbl施設等の区分.AutoSize = True
        Me.lbl施設等の区分.Text = "施設等の区分"
        Dim _l8 As New System.Windows.Forms.GroupBox
        _l8.Location = New System.Drawing.Point(428, 235)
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
        _l9.Location = New System.Drawing.Point(162, 277)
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
        _l10.Location = New System.Drawing.Point(398, 277)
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
        _l11.Location = New System.Drawing.Point(162, 319)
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
        _l12.Location = New System.Drawing.Point(398, 319)
        _l12.Size = New System.Drawing.Size(230, 38)
        _l12.Text = "短期集中加算"
        '
        'radio短期集中加算_1月以内
        '
        Me.radio短期集中加算_1月以内.Location = New System.Drawing.Point(8, 16)
        Me.radio短期集中加算_1月以内.Name = "radio短期集中加算_1月以内"
        Me.radio短期集中加算_1月以内.Size = New System.Drawing.Size(65, 18)
        Me.radio短期集中加算_1月以内.Text = "1月以内"
        '
        'radio短期集中加算_3月以内
        '
        Me.radio短期集中加算_3月以内.Location = New System.Drawing.Point(73, 16)
        Me.radio短期集中加算_3月以内.Name = "radio短期集中加算_3月以内"
        Me.radio短期集中加算_3月以内.Size = New System.Drawing.Size(65, 18)
        Me.radio短期集中加算_3月以内.Text = "3月以内"
        '
        'radio短期集中加算_なし
        '
        Me.radio短期集中加算_なし.Location = New System.Drawing.Point(138, 16)
        Me.radio短期集中加算_なし.Name = "radio短期集中加算_なし"
        Me.radio短期集中加算_なし.Size = New System.Drawing.Size(46, 18)
        Me.radio短期集中加算_なし.Text = "なし"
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
        Me.Panel5.Location = New System.Drawing.Point(6, 363)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(748, 32)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Panel7
        '
        '
        'chk日常生活上の世話
        '
        Me.chk日常生活上の世話.Location = New System.Drawing.Point(6, 6)
        Me.chk日常生活上の世話.Name = "chk日常生活上の世話"
        Me.chk日常生活上の世話.AutoSize = True
        Me.chk日常生活上の世話.Text = "日常生活上の世話"
        Me.Panel7.Location = New System.Drawing.Point(6, 399)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(748, 32)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l5.Controls.Add(Me.RadioButton1)
        _l5.Controls.Add(Me.RadioButton2)
        _l5.Controls.Add(Me.RadioButton3)
        _l5.Controls.Add(Me.RadioButton4)
        _l6.Controls.Add(Me.RadioButton393)
        _l6.Controls.Add(Me.RadioButton394)
        _l6.Controls.Add(Me.RadioButton395)
        _l8.Controls.Add(Me.radio単位1_提供時間)
        _l9.Controls.Add(Me.radio単位2_提供時間)
        _l10.Controls.Add(Me.radio単位3_提供時間)
        _l11.Controls.Add(Me.radio減算_なし)
        _l11.Controls.Add(Me.radio減算_定員超過)
        _l11.Controls.Add(Me.radio減算_職員欠員)
        _l12.Controls.Add(Me.radio短期集中加算_1月以内)
        _l12.Controls.Add(Me.radio短期集中加算_3月以内)
        _l12.Controls.Add(Me.radio短期集中加算_なし)
        Me.Panel5.Controls.Add(Me.CheckBox4)
        Me.Panel7.Controls.Add(Me.chk日常生活上の世話)
        '
        'f吹き出し_16_通所リハ
        '
        Me.ClientSize = New System.Drawing.Size(760, 483)
        Me.btn削除.Location = New System.Drawing.Point(509, 456)
        Me.btnOK.Location = New System.Drawing.Point(589, 456)
        Me.btnCancel.Location = New System.Drawing.Point(673, 456)
        Me.lblMsg.Location = New System.Drawing.Point(6, 443)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 460)
        Me.picタイトル.Size = New System.Drawing.Size(754, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(_l5)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.chkリハビリテーションマネジメント加算)
        Me.Controls.Add(Me.chk入浴介助加算)
        Me.Controls.Add(Me.chk口腔機能向上加算)
        Me.Controls.Add(Me.chk栄養マネジメント加算)
        Me.Controls.Add(Me.chk療法士体制強化)
        Me.Controls.Add(Me.chk老健での通所リハビリ計画の作成)
        Me.Controls.Add(Me.chk若年性認知症ケア加算)
        Me.Controls.Add(Me.chk認知症短期集中リハビリ加算)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.date退院日)
        Me.Controls.Add(Me.lbl施設等の区分)
        Me.Controls.Add(_l8)
        Me.Controls.Add(_l9)
        Me.Controls.Add(_l10)
        Me.Controls.Add(_l11)
        Me.Controls.Add(_l12)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "通所リハ"
        Me.Name = "f吹き出し_16_通所リハ"
        Me.Text = "f吹き出し_16_通所リハ"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton393 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton394 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton395 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents chkリハビリテーションマネジメント加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk入浴介助加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk口腔機能向上加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk日常生活上の世話 As System.Windows.Forms.CheckBox
    Friend WithEvents chk栄養マネジメント加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk療法士体制強化 As System.Windows.Forms.CheckBox
    Friend WithEvents chk老健での通所リハビリ計画の作成 As System.Windows.Forms.CheckBox
    Friend WithEvents chk若年性認知症ケア加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk認知症短期集中リハビリ加算 As System.Windows.Forms.CheckBox
    Friend WithEvents date退院日 As TelmeVik.MyDate
    Friend WithEvents lbl施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents radio単位1_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents radio単位2_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents radio単位3_提供時間 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_定員超過 As System.Windows.Forms.RadioButton
    Friend WithEvents radio減算_職員欠員 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期集中加算_1月以内 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期集中加算_3月以内 As System.Windows.Forms.RadioButton
    Friend WithEvents radio短期集中加算_なし As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
