<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f吹き出し_34_予防療養指導
    Inherits f吹き出し_月間_共通

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Dim _lArea As New System.Windows.Forms.Label
        _lArea.AutoSize = True : _lArea.Location = New System.Drawing.Point(445, 0) : _lArea.Text = "地域内"
        Me.Panel2.Controls.Add(_lArea)
        Me.chk末期がん患者 = New System.Windows.Forms.CheckBox
        Me.chk薬学的管理指導加算 = New System.Windows.Forms.CheckBox
        Me.cmb資格者区分 = New System.Windows.Forms.ComboBox
        Me.grp医師まはた歯科医師 = New System.Windows.Forms.GroupBox
        Me.grp薬剤師 = New System.Windows.Forms.GroupBox
        Me.radio居宅療養管理指導費_Ⅰ = New System.Windows.Forms.RadioButton
        Me.radio居宅療養管理指導費_Ⅱ = New System.Windows.Forms.RadioButton
        Me.radio薬剤師_在宅の利用者 = New System.Windows.Forms.RadioButton
        Me.radio薬剤師_施設入所者 = New System.Windows.Forms.RadioButton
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
        Me.CheckBox1.Text = "准看護師"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(255, 73)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "同一建物居住減算"
        '
        'chk末期がん患者
        '
        Me.chk末期がん患者.Location = New System.Drawing.Point(381, 73)
        Me.chk末期がん患者.Name = "chk末期がん患者"
        Me.chk末期がん患者.AutoSize = True
        Me.chk末期がん患者.Text = "末期がん患者"
        '
        'chk薬学的管理指導加算
        '
        Me.chk薬学的管理指導加算.Location = New System.Drawing.Point(162, 99)
        Me.chk薬学的管理指導加算.Name = "chk薬学的管理指導加算"
        Me.chk薬学的管理指導加算.AutoSize = True
        Me.chk薬学的管理指導加算.Text = "薬学的管理指導加算"
        Dim _l3 As New System.Windows.Forms.Label
        _l3.Location = New System.Drawing.Point(162, 127)
        _l3.Size = New System.Drawing.Size(66, 14)
        _l3.Text = "資格者区分"
        '
        'cmb資格者区分
        '
        Me.cmb資格者区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb資格者区分.Items.AddRange(New Object() {"", "1.医師", "2.歯科医師", "3.薬剤師", "4.管理栄養士", "5.歯科衛生士等", "6.看護職員"})
        Me.cmb資格者区分.Location = New System.Drawing.Point(228, 123)
        Me.cmb資格者区分.Name = "cmb資格者区分"
        Me.cmb資格者区分.Size = New System.Drawing.Size(150, 20)
        Dim _l4 As New System.Windows.Forms.GroupBox
        _l4.Location = New System.Drawing.Point(162, 151)
        _l4.Size = New System.Drawing.Size(230, 38)
        _l4.Text = "居宅療養管理指導費"
        '
        'radio居宅療養管理指導費_Ⅰ
        '
        Me.radio居宅療養管理指導費_Ⅰ.Location = New System.Drawing.Point(8, 16)
        Me.radio居宅療養管理指導費_Ⅰ.Name = "radio居宅療養管理指導費_Ⅰ"
        Me.radio居宅療養管理指導費_Ⅰ.Size = New System.Drawing.Size(34, 18)
        Me.radio居宅療養管理指導費_Ⅰ.Text = "Ⅰ"
        '
        'radio居宅療養管理指導費_Ⅱ
        '
        Me.radio居宅療養管理指導費_Ⅱ.Location = New System.Drawing.Point(42, 16)
        Me.radio居宅療養管理指導費_Ⅱ.Name = "radio居宅療養管理指導費_Ⅱ"
        Me.radio居宅療養管理指導費_Ⅱ.Size = New System.Drawing.Size(34, 18)
        Me.radio居宅療養管理指導費_Ⅱ.Text = "Ⅱ"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(6, 204)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(493, 26)
        Me.GroupBox2.Text = "看護職員"
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(6, 234)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(493, 14)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'grp医師まはた歯科医師
        '
        Me.grp医師まはた歯科医師.Location = New System.Drawing.Point(6, 252)
        Me.grp医師まはた歯科医師.Name = "grp医師まはた歯科医師"
        Me.grp医師まはた歯科医師.Size = New System.Drawing.Size(493, 26)
        Me.grp医師まはた歯科医師.Text = "医師まはた歯科医師"
        '
        'grp薬剤師
        '
        Dim _l5 As New System.Windows.Forms.GroupBox
        _l5.Location = New System.Drawing.Point(6, 16)
        _l5.Size = New System.Drawing.Size(230, 38)
        _l5.Text = "薬剤師"
        '
        'radio薬剤師_在宅の利用者
        '
        Me.radio薬剤師_在宅の利用者.Location = New System.Drawing.Point(8, 16)
        Me.radio薬剤師_在宅の利用者.Name = "radio薬剤師_在宅の利用者"
        Me.radio薬剤師_在宅の利用者.Size = New System.Drawing.Size(94, 18)
        Me.radio薬剤師_在宅の利用者.Text = "在宅の利用者"
        '
        'radio薬剤師_施設入所者
        '
        Me.radio薬剤師_施設入所者.Location = New System.Drawing.Point(102, 16)
        Me.radio薬剤師_施設入所者.Name = "radio薬剤師_施設入所者"
        Me.radio薬剤師_施設入所者.Size = New System.Drawing.Size(82, 18)
        Me.radio薬剤師_施設入所者.Text = "施設入所者"
        Me.grp薬剤師.Location = New System.Drawing.Point(6, 282)
        Me.grp薬剤師.Name = "grp薬剤師"
        Me.grp薬剤師.Size = New System.Drawing.Size(493, 60)
        Me.grp薬剤師.Text = "薬剤師"
        _l4.Controls.Add(Me.radio居宅療養管理指導費_Ⅰ)
        _l4.Controls.Add(Me.radio居宅療養管理指導費_Ⅱ)
        Me.grp薬剤師.Controls.Add(_l5)
        _l5.Controls.Add(Me.radio薬剤師_在宅の利用者)
        _l5.Controls.Add(Me.radio薬剤師_施設入所者)
        '
        'f吹き出し_34_予防療養指導
        '
        Me.ClientSize = New System.Drawing.Size(505, 394)
        Me.btn削除.Location = New System.Drawing.Point(254, 367)
        Me.btnOK.Location = New System.Drawing.Point(334, 367)
        Me.btnCancel.Location = New System.Drawing.Point(418, 367)
        Me.lblMsg.Location = New System.Drawing.Point(6, 354)
        Me.lbl単位数.Location = New System.Drawing.Point(6, 371)
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.Controls.Add(_l1)
        Me.Controls.Add(Me.time開始時間)
        Me.Controls.Add(_l2)
        Me.Controls.Add(Me.time終了時間)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.chk末期がん患者)
        Me.Controls.Add(Me.chk薬学的管理指導加算)
        Me.Controls.Add(_l3)
        Me.Controls.Add(Me.cmb資格者区分)
        Me.Controls.Add(_l4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.grp医師まはた歯科医師)
        Me.Controls.Add(Me.grp薬剤師)
        Me.base背景.SendToBack()
        Me.lblサービス種類タイトル.Text = "予防療養指導"
        Me.Name = "f吹き出し_34_予防療養指導"
        Me.Text = "f吹き出し_34_予防療養指導"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chk末期がん患者 As System.Windows.Forms.CheckBox
    Friend WithEvents chk薬学的管理指導加算 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb資格者区分 As System.Windows.Forms.ComboBox
    Friend WithEvents grp医師まはた歯科医師 As System.Windows.Forms.GroupBox
    Friend WithEvents grp薬剤師 As System.Windows.Forms.GroupBox
    Friend WithEvents radio居宅療養管理指導費_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents radio居宅療養管理指導費_Ⅱ As System.Windows.Forms.RadioButton
    Friend WithEvents radio薬剤師_在宅の利用者 As System.Windows.Forms.RadioButton
    Friend WithEvents radio薬剤師_施設入所者 As System.Windows.Forms.RadioButton
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
End Class
