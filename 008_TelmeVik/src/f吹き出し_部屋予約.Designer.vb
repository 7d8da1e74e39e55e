<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_部屋予約
    Inherits f吹き出し_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.chk予約確定 = New System.Windows.Forms.CheckBox
        Me.chk初期加算 = New System.Windows.Forms.CheckBox
        Me.chk氏名を直接入力 = New System.Windows.Forms.CheckBox
        Me.cmb多床室摘要理由 = New System.Windows.Forms.ComboBox
        Me.cmb性別 = New System.Windows.Forms.ComboBox
        Me.dateカレンダー_終了日 = New TelmeVik.MyCalendar
        Me.dateカレンダー_開始日 = New TelmeVik.MyCalendar
        Me.date予約有効期限 = New TelmeVik.MyDate
        Me.histケアマネ氏名 = New TelmeVik.MyHistoryCombo
        Me.hist予約担当者 = New TelmeVik.MyHistoryCombo
        Me.hist居宅介護支援事業所名 = New TelmeVik.MyHistoryCombo
        Me.lbl期間_終了日 = New _請求viewer.My3Dパネル
        Me.lbl期間_開始日 = New _請求viewer.My3Dパネル
        Me.radioなし = New System.Windows.Forms.RadioButton
        Me.radioショート用 = New System.Windows.Forms.RadioButton
        Me.radio個室 = New System.Windows.Forms.RadioButton
        Me.radio多床室 = New System.Windows.Forms.RadioButton
        Me.radio老健用 = New System.Windows.Forms.RadioButton
        Me.radio迎えのみ = New System.Windows.Forms.RadioButton
        Me.radio送りのみ = New System.Windows.Forms.RadioButton
        Me.radio送迎 = New System.Windows.Forms.RadioButton
        Me.txt予約者氏名 = New System.Windows.Forms.TextBox
        Me.txt保険者番号 = New System.Windows.Forms.TextBox
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox
        Me.zBaseベッド関連 = New System.Windows.Forms.Panel
        Me.zBase保険者情報 = New System.Windows.Forms.Panel
        Me.zBase送迎からケアマネ氏名まで = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 14)
        Me.Label3.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(64, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.Text = ""
        '
        'chk予約確定
        '
        Me.chk予約確定.Location = New System.Drawing.Point(122, 30)
        Me.chk予約確定.Name = "chk予約確定"
        Me.chk予約確定.AutoSize = True
        Me.chk予約確定.Text = "予約確定"
        '
        'chk初期加算
        '
        Me.chk初期加算.Location = New System.Drawing.Point(200, 30)
        Me.chk初期加算.Name = "chk初期加算"
        Me.chk初期加算.AutoSize = True
        Me.chk初期加算.Text = "初期加算"
        '
        'chk氏名を直接入力
        '
        Me.chk氏名を直接入力.Location = New System.Drawing.Point(278, 30)
        Me.chk氏名を直接入力.Name = "chk氏名を直接入力"
        Me.chk氏名を直接入力.AutoSize = True
        Me.chk氏名を直接入力.Text = "氏名を直接入力"
        Dim _l1 As New System.Windows.Forms.Label
        _l1.Location = New System.Drawing.Point(392, 32)
        _l1.Size = New System.Drawing.Size(90, 14)
        _l1.Text = "多床室摘要理由"
        '
        'cmb多床室摘要理由
        '
        Me.cmb多床室摘要理由.Location = New System.Drawing.Point(482, 28)
        Me.cmb多床室摘要理由.Name = "cmb多床室摘要理由"
        Me.cmb多床室摘要理由.Size = New System.Drawing.Size(150, 20)
        Dim _l2 As New System.Windows.Forms.Label
        _l2.Location = New System.Drawing.Point(6, 60)
        _l2.Size = New System.Drawing.Size(30, 14)
        _l2.Text = "性別"
        '
        'cmb性別
        '
        Me.cmb性別.Location = New System.Drawing.Point(36, 56)
        Me.cmb性別.Name = "cmb性別"
        Me.cmb性別.Size = New System.Drawing.Size(150, 20)
        Dim _l3 As New System.Windows.Forms.Label
        _l3.Location = New System.Drawing.Point(196, 60)
        _l3.Size = New System.Drawing.Size(109, 14)
        _l3.Text = "終了日"
        '
        'dateカレンダー_終了日
        '
        Me.dateカレンダー_終了日.Location = New System.Drawing.Point(305, 56)
        Me.dateカレンダー_終了日.Name = "dateカレンダー_終了日"
        Me.dateカレンダー_終了日.Size = New System.Drawing.Size(150, 150)
        Dim _l4 As New System.Windows.Forms.Label
        _l4.Location = New System.Drawing.Point(465, 60)
        _l4.Size = New System.Drawing.Size(94, 14)
        _l4.Text = "開始日"
        '
        'dateカレンダー_開始日
        '
        Me.dateカレンダー_開始日.Location = New System.Drawing.Point(559, 56)
        Me.dateカレンダー_開始日.Name = "dateカレンダー_開始日"
        Me.dateカレンダー_開始日.Size = New System.Drawing.Size(150, 150)
        Dim _l5 As New System.Windows.Forms.Label
        _l5.Location = New System.Drawing.Point(6, 216)
        _l5.Size = New System.Drawing.Size(78, 14)
        _l5.Text = "予約有効期限"
        '
        'date予約有効期限
        '
        Me.date予約有効期限.Location = New System.Drawing.Point(84, 212)
        Me.date予約有効期限.Name = "date予約有効期限"
        Me.date予約有効期限.Size = New System.Drawing.Size(126, 20)
        Dim _l6 As New System.Windows.Forms.Label
        _l6.Location = New System.Drawing.Point(220, 216)
        _l6.Size = New System.Drawing.Size(78, 14)
        _l6.Text = "ケアマネ氏名"
        '
        'histケアマネ氏名
        '
        Me.histケアマネ氏名.Location = New System.Drawing.Point(298, 212)
        Me.histケアマネ氏名.Name = "histケアマネ氏名"
        Me.histケアマネ氏名.Size = New System.Drawing.Size(150, 20)
        Dim _l7 As New System.Windows.Forms.Label
        _l7.Location = New System.Drawing.Point(458, 216)
        _l7.Size = New System.Drawing.Size(66, 14)
        _l7.Text = "予約担当者"
        '
        'hist予約担当者
        '
        Me.hist予約担当者.Location = New System.Drawing.Point(524, 212)
        Me.hist予約担当者.Name = "hist予約担当者"
        Me.hist予約担当者.Size = New System.Drawing.Size(150, 20)
        Dim _l8 As New System.Windows.Forms.Label
        _l8.Location = New System.Drawing.Point(6, 244)
        _l8.Size = New System.Drawing.Size(126, 14)
        _l8.Text = "居宅介護支援事業所名"
        '
        'hist居宅介護支援事業所名
        '
        Me.hist居宅介護支援事業所名.Location = New System.Drawing.Point(132, 240)
        Me.hist居宅介護支援事業所名.Name = "hist居宅介護支援事業所名"
        Me.hist居宅介護支援事業所名.Size = New System.Drawing.Size(150, 20)
        Dim _l9 As New System.Windows.Forms.Label
        _l9.Location = New System.Drawing.Point(292, 244)
        _l9.Size = New System.Drawing.Size(73, 14)
        _l9.Text = "期間_終了日"
        '
        'lbl期間_終了日
        '
        Me.lbl期間_終了日.Location = New System.Drawing.Point(365, 240)
        Me.lbl期間_終了日.Name = "lbl期間_終了日"
        Me.lbl期間_終了日.Size = New System.Drawing.Size(120, 20)
        Dim _l10 As New System.Windows.Forms.Label
        _l10.Location = New System.Drawing.Point(495, 244)
        _l10.Size = New System.Drawing.Size(73, 14)
        _l10.Text = "期間_開始日"
        '
        'lbl期間_開始日
        '
        Me.lbl期間_開始日.Location = New System.Drawing.Point(568, 240)
        Me.lbl期間_開始日.Name = "lbl期間_開始日"
        Me.lbl期間_開始日.Size = New System.Drawing.Size(120, 20)
        Dim _l11 As New System.Windows.Forms.GroupBox
        _l11.Location = New System.Drawing.Point(6, 268)
        _l11.Size = New System.Drawing.Size(230, 38)
        _l11.Text = "なし"
        '
        'radioなし
        '
        Me.radioなし.Location = New System.Drawing.Point(8, 16)
        Me.radioなし.Name = "radioなし"
        Me.radioなし.Size = New System.Drawing.Size(46, 18)
        Me.radioなし.Text = "なし"
        Dim _l12 As New System.Windows.Forms.GroupBox
        _l12.Location = New System.Drawing.Point(242, 268)
        _l12.Size = New System.Drawing.Size(230, 38)
        _l12.Text = "ショート用"
        '
        'radioショート用
        '
        Me.radioショート用.Location = New System.Drawing.Point(8, 16)
        Me.radioショート用.Name = "radioショート用"
        Me.radioショート用.Size = New System.Drawing.Size(82, 18)
        Me.radioショート用.Text = "ショート用"
        Dim _l13 As New System.Windows.Forms.GroupBox
        _l13.Location = New System.Drawing.Point(478, 268)
        _l13.Size = New System.Drawing.Size(230, 38)
        _l13.Text = "個室"
        '
        'radio個室
        '
        Me.radio個室.Location = New System.Drawing.Point(8, 16)
        Me.radio個室.Name = "radio個室"
        Me.radio個室.Size = New System.Drawing.Size(46, 18)
        Me.radio個室.Text = "個室"
        Dim _l14 As New System.Windows.Forms.GroupBox
        _l14.Location = New System.Drawing.Point(6, 310)
        _l14.Size = New System.Drawing.Size(230, 38)
        _l14.Text = "多床室"
        '
        'radio多床室
        '
        Me.radio多床室.Location = New System.Drawing.Point(8, 16)
        Me.radio多床室.Name = "radio多床室"
        Me.radio多床室.Size = New System.Drawing.Size(58, 18)
        Me.radio多床室.Text = "多床室"
        Dim _l15 As New System.Windows.Forms.GroupBox
        _l15.Location = New System.Drawing.Point(242, 310)
        _l15.Size = New System.Drawing.Size(230, 38)
        _l15.Text = "老健用"
        '
        'radio老健用
        '
        Me.radio老健用.Location = New System.Drawing.Point(8, 16)
        Me.radio老健用.Name = "radio老健用"
        Me.radio老健用.Size = New System.Drawing.Size(58, 18)
        Me.radio老健用.Text = "老健用"
        Dim _l16 As New System.Windows.Forms.GroupBox
        _l16.Location = New System.Drawing.Point(478, 310)
        _l16.Size = New System.Drawing.Size(230, 38)
        _l16.Text = "迎えのみ"
        '
        'radio迎えのみ
        '
        Me.radio迎えのみ.Location = New System.Drawing.Point(8, 16)
        Me.radio迎えのみ.Name = "radio迎えのみ"
        Me.radio迎えのみ.Size = New System.Drawing.Size(70, 18)
        Me.radio迎えのみ.Text = "迎えのみ"
        Dim _l17 As New System.Windows.Forms.GroupBox
        _l17.Location = New System.Drawing.Point(6, 352)
        _l17.Size = New System.Drawing.Size(230, 38)
        _l17.Text = "送りのみ"
        '
        'radio送りのみ
        '
        Me.radio送りのみ.Location = New System.Drawing.Point(8, 16)
        Me.radio送りのみ.Name = "radio送りのみ"
        Me.radio送りのみ.Size = New System.Drawing.Size(70, 18)
        Me.radio送りのみ.Text = "送りのみ"
        Dim _l18 As New System.Windows.Forms.GroupBox
        _l18.Location = New System.Drawing.Point(242, 352)
        _l18.Size = New System.Drawing.Size(230, 38)
        _l18.Text = "送迎"
        '
        'radio送迎
        '
        Me.radio送迎.Location = New System.Drawing.Point(8, 16)
        Me.radio送迎.Name = "radio送迎"
        Me.radio送迎.Size = New System.Drawing.Size(46, 18)
        Me.radio送迎.Text = "送迎"
        Dim _l19 As New System.Windows.Forms.Label
        _l19.Location = New System.Drawing.Point(478, 356)
        _l19.Size = New System.Drawing.Size(66, 14)
        _l19.Text = "予約者氏名"
        '
        'txt予約者氏名
        '
        Me.txt予約者氏名.Location = New System.Drawing.Point(544, 352)
        Me.txt予約者氏名.Name = "txt予約者氏名"
        Me.txt予約者氏名.Size = New System.Drawing.Size(150, 20)
        Dim _l20 As New System.Windows.Forms.Label
        _l20.Location = New System.Drawing.Point(6, 398)
        _l20.Size = New System.Drawing.Size(66, 14)
        _l20.Text = "保険者番号"
        '
        'txt保険者番号
        '
        Me.txt保険者番号.Location = New System.Drawing.Point(72, 394)
        Me.txt保険者番号.Name = "txt保険者番号"
        Me.txt保険者番号.Size = New System.Drawing.Size(150, 20)
        Dim _l21 As New System.Windows.Forms.Label
        _l21.Location = New System.Drawing.Point(232, 398)
        _l21.Size = New System.Drawing.Size(78, 14)
        _l21.Text = "被保険者番号"
        '
        'txt被保険者番号
        '
        Me.txt被保険者番号.Location = New System.Drawing.Point(310, 394)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(150, 20)
        '
        'zBaseベッド関連
        '
        Me.zBaseベッド関連.Location = New System.Drawing.Point(6, 424)
        Me.zBaseベッド関連.Name = "zBaseベッド関連"
        Me.zBaseベッド関連.Size = New System.Drawing.Size(748, 14)
        Me.zBaseベッド関連.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'zBase保険者情報
        '
        Me.zBase保険者情報.Location = New System.Drawing.Point(6, 442)
        Me.zBase保険者情報.Name = "zBase保険者情報"
        Me.zBase保険者情報.Size = New System.Drawing.Size(748, 14)
        Me.zBase保険者情報.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'zBase送迎からケアマネ氏名まで
        '
        Me.zBase送迎からケアマネ氏名まで.Location = New System.Drawing.Point(6, 460)
        Me.zBase送迎からケアマネ氏名まで.Name = "zBase送迎からケアマネ氏名まで"
        Me.zBase送迎からケアマネ氏名まで.Size = New System.Drawing.Size(748, 14)
        Me.zBase送迎からケアマネ氏名まで.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        _l11.Controls.Add(Me.radioなし)
        _l12.Controls.Add(Me.radioショート用)
        _l13.Controls.Add(Me.radio個室)
        _l14.Controls.Add(Me.radio多床室)
        _l15.Controls.Add(Me.radio老健用)
        _l16.Controls.Add(Me.radio迎えのみ)
        _l17.Controls.Add(Me.radio送りのみ)
        _l18.Controls.Add(Me.radio送迎)
        '
        'f吹き出し_部屋予約
        '
        Me.ClientSize = New System.Drawing.Size(760, 526)
        Me.btn削除.Location = New System.Drawing.Point(509, 499)
        Me.btnOK.Location = New System.Drawing.Point(589, 499)
        Me.btnCancel.Location = New System.Drawing.Point(673, 499)
        Me.picタイトル.Size = New System.Drawing.Size(754, 18)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chk予約確定)
        Me.Controls.Add(Me.chk初期加算)
        Me.Controls.Add(Me.chk氏名を直接入力)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.cmb多床室摘要理由)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.cmb性別)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.dateカレンダー_終了日)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.dateカレンダー_開始日)
        Me.Controls.Add(_l5)
        Me.Controls.Add(Me.date予約有効期限)
        Me.Controls.Add(_l6)
        Me.Controls.Add(Me.histケアマネ氏名)
        Me.Controls.Add(_l7)
        Me.Controls.Add(Me.hist予約担当者)
        Me.Controls.Add(_l8)
        Me.Controls.Add(Me.hist居宅介護支援事業所名)
        Me.Controls.Add(_l9)
        Me.Controls.Add(Me.lbl期間_終了日)
        Me.Controls.Add(_l10)
        Me.Controls.Add(Me.lbl期間_開始日)
        Me.Controls.Add(_l11)
        Me.Controls.Add(_l12)
        Me.Controls.Add(_l13)
        Me.Controls.Add(_l14)
        Me.Controls.Add(_l15)
        Me.Controls.Add(_l16)
        Me.Controls.Add(_l17)
        Me.Controls.Add(_l18)
        Me.Controls.Add(_l19)
        Me.Controls.Add(Me.txt予約者氏名)
        Me.Controls.Add(_l20)
        Me.Controls.Add(Me.txt保険者番号)
        Me.Controls.Add(_l21)
        Me.Controls.Add(Me.txt被保険者番号)
        Me.Controls.Add(Me.zBaseベッド関連)
        Me.Controls.Add(Me.zBase保険者情報)
        Me.Controls.Add(Me.zBase送迎からケアマネ氏名まで)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "部屋予約"
        Me.Name = "f吹き出し_部屋予約"
        Me.Text = "f吹き出し_部屋予約"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chk予約確定 As System.Windows.Forms.CheckBox
    Friend WithEvents chk初期加算 As System.Windows.Forms.CheckBox
    Friend WithEvents chk氏名を直接入力 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb多床室摘要理由 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb性別 As System.Windows.Forms.ComboBox
    Friend WithEvents dateカレンダー_終了日 As TelmeVik.MyCalendar
    Friend WithEvents dateカレンダー_開始日 As TelmeVik.MyCalendar
    Friend WithEvents date予約有効期限 As TelmeVik.MyDate
    Friend WithEvents histケアマネ氏名 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist予約担当者 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist居宅介護支援事業所名 As TelmeVik.MyHistoryCombo
    Friend WithEvents lbl期間_終了日 As _請求viewer.My3Dパネル
    Friend WithEvents lbl期間_開始日 As _請求viewer.My3Dパネル
    Friend WithEvents radioなし As System.Windows.Forms.RadioButton
    Friend WithEvents radioショート用 As System.Windows.Forms.RadioButton
    Friend WithEvents radio個室 As System.Windows.Forms.RadioButton
    Friend WithEvents radio多床室 As System.Windows.Forms.RadioButton
    Friend WithEvents radio老健用 As System.Windows.Forms.RadioButton
    Friend WithEvents radio迎えのみ As System.Windows.Forms.RadioButton
    Friend WithEvents radio送りのみ As System.Windows.Forms.RadioButton
    Friend WithEvents radio送迎 As System.Windows.Forms.RadioButton
    Friend WithEvents txt予約者氏名 As System.Windows.Forms.TextBox
    Friend WithEvents txt保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents txt被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents zBaseベッド関連 As System.Windows.Forms.Panel
    Friend WithEvents zBase保険者情報 As System.Windows.Forms.Panel
    Friend WithEvents zBase送迎からケアマネ氏名まで As System.Windows.Forms.Panel
End Class
