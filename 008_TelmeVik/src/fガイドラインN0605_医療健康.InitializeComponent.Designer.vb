<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドラインN0605_医療健康

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.lbl8_1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl8_2 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.lbl8_3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl8_4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl8_5 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl8_6 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl8_7 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl8_8 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lbl8_9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lbl8_10 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbl8_11 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbl8_12 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.txt8 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.MyToggleList1 = New TelmeVik.MyToggleList()
        Me.MyToggleList2 = New TelmeVik.MyToggleList()
        Me.MyToggleList3 = New TelmeVik.MyToggleList()
        Me.TextBox15 = New TelmeVik.MyToggleList()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.MyToggleList4 = New TelmeVik.MyToggleList()
        Me.MyToggleList5 = New TelmeVik.MyToggleList()
        Me.MyToggleList6 = New TelmeVik.MyToggleList()
        Me.TextBox8 = New TelmeVik.MyToggleList()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.MyToggleList7 = New TelmeVik.MyToggleList()
        Me.MyToggleList8 = New TelmeVik.MyToggleList()
        Me.MyToggleList9 = New TelmeVik.MyToggleList()
        Me.TextBox9 = New TelmeVik.MyToggleList()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.MyToggleList10 = New TelmeVik.MyToggleList()
        Me.MyToggleList11 = New TelmeVik.MyToggleList()
        Me.MyToggleList12 = New TelmeVik.MyToggleList()
        Me.TextBox10 = New TelmeVik.MyToggleList()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.MyToggleList13 = New TelmeVik.MyToggleList()
        Me.MyToggleList14 = New TelmeVik.MyToggleList()
        Me.MyToggleList15 = New TelmeVik.MyToggleList()
        Me.TextBox17 = New TelmeVik.MyToggleList()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.MyToggleList16 = New TelmeVik.MyToggleList()
        Me.MyToggleList17 = New TelmeVik.MyToggleList()
        Me.MyToggleList18 = New TelmeVik.MyToggleList()
        Me.TextBox16 = New TelmeVik.MyToggleList()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.CheckBox87 = New System.Windows.Forms.CheckBox()
        Me.CheckBox86 = New System.Windows.Forms.CheckBox()
        Me.CheckBox85 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.CheckBox59 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.CheckBox78 = New System.Windows.Forms.CheckBox()
        Me.CheckBox79 = New System.Windows.Forms.CheckBox()
        Me.CheckBox80 = New System.Windows.Forms.CheckBox()
        Me.CheckBox92 = New System.Windows.Forms.CheckBox()
        Me.CheckBox91 = New System.Windows.Forms.CheckBox()
        Me.CheckBox90 = New System.Windows.Forms.CheckBox()
        Me.CheckBox89 = New System.Windows.Forms.CheckBox()
        Me.CheckBox88 = New System.Windows.Forms.CheckBox()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox74 = New System.Windows.Forms.CheckBox()
        Me.CheckBox73 = New System.Windows.Forms.CheckBox()
        Me.CheckBox72 = New System.Windows.Forms.CheckBox()
        Me.CheckBox68 = New System.Windows.Forms.CheckBox()
        Me.CheckBox69 = New System.Windows.Forms.CheckBox()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox71 = New System.Windows.Forms.CheckBox()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.CheckBox104 = New System.Windows.Forms.CheckBox()
        Me.CheckBox105 = New System.Windows.Forms.CheckBox()
        Me.CheckBox106 = New System.Windows.Forms.CheckBox()
        Me.CheckBox107 = New System.Windows.Forms.CheckBox()
        Me.CheckBox108 = New System.Windows.Forms.CheckBox()
        Me.CheckBox109 = New System.Windows.Forms.CheckBox()
        Me.CheckBox110 = New System.Windows.Forms.CheckBox()
        Me.CheckBox111 = New System.Windows.Forms.CheckBox()
        Me.CheckBox112 = New System.Windows.Forms.CheckBox()
        Me.CheckBox113 = New System.Windows.Forms.CheckBox()
        Me.CheckBox114 = New System.Windows.Forms.CheckBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton84 = New System.Windows.Forms.RadioButton()
        Me.RadioButton85 = New System.Windows.Forms.RadioButton()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.CheckBox115 = New System.Windows.Forms.CheckBox()
        Me.CheckBox116 = New System.Windows.Forms.CheckBox()
        Me.CheckBox117 = New System.Windows.Forms.CheckBox()
        Me.GroupBox101 = New System.Windows.Forms.GroupBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RadioButton67 = New System.Windows.Forms.RadioButton()
        Me.RadioButton68 = New System.Windows.Forms.RadioButton()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.RadioButton65 = New System.Windows.Forms.RadioButton()
        Me.RadioButton66 = New System.Windows.Forms.RadioButton()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.GroupBox102 = New System.Windows.Forms.GroupBox()
        Me.CheckBox118 = New System.Windows.Forms.CheckBox()
        Me.CheckBox119 = New System.Windows.Forms.CheckBox()
        Me.CheckBox120 = New System.Windows.Forms.CheckBox()
        Me.CheckBox121 = New System.Windows.Forms.CheckBox()
        Me.CheckBox122 = New System.Windows.Forms.CheckBox()
        Me.CheckBox123 = New System.Windows.Forms.CheckBox()
        Me.CheckBox124 = New System.Windows.Forms.CheckBox()
        Me.CheckBox125 = New System.Windows.Forms.CheckBox()
        Me.CheckBox126 = New System.Windows.Forms.CheckBox()
        Me.CheckBox127 = New System.Windows.Forms.CheckBox()
        Me.CheckBox128 = New System.Windows.Forms.CheckBox()
        Me.CheckBox129 = New System.Windows.Forms.CheckBox()
        Me.CheckBox130 = New System.Windows.Forms.CheckBox()
        Me.CheckBox131 = New System.Windows.Forms.CheckBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.GroupBox103 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton61 = New System.Windows.Forms.RadioButton()
        Me.RadioButton64 = New System.Windows.Forms.RadioButton()
        Me.RadioButton62 = New System.Windows.Forms.RadioButton()
        Me.GroupBox104 = New System.Windows.Forms.GroupBox()
        Me.CheckBox132 = New System.Windows.Forms.CheckBox()
        Me.CheckBox133 = New System.Windows.Forms.CheckBox()
        Me.CheckBox134 = New System.Windows.Forms.CheckBox()
        Me.CheckBox135 = New System.Windows.Forms.CheckBox()
        Me.CheckBox136 = New System.Windows.Forms.CheckBox()
        Me.CheckBox137 = New System.Windows.Forms.CheckBox()
        Me.CheckBox138 = New System.Windows.Forms.CheckBox()
        Me.CheckBox139 = New System.Windows.Forms.CheckBox()
        Me.CheckBox140 = New System.Windows.Forms.CheckBox()
        Me.CheckBox141 = New System.Windows.Forms.CheckBox()
        Me.CheckBox142 = New System.Windows.Forms.CheckBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.GroupBox105 = New System.Windows.Forms.GroupBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RadioButton63 = New System.Windows.Forms.RadioButton()
        Me.RadioButton71 = New System.Windows.Forms.RadioButton()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.RadioButton69 = New System.Windows.Forms.RadioButton()
        Me.RadioButton70 = New System.Windows.Forms.RadioButton()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.RadioButton101 = New System.Windows.Forms.RadioButton()
        Me.RadioButton102 = New System.Windows.Forms.RadioButton()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.RadioButton103 = New System.Windows.Forms.RadioButton()
        Me.RadioButton104 = New System.Windows.Forms.RadioButton()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.RadioButton105 = New System.Windows.Forms.RadioButton()
        Me.RadioButton106 = New System.Windows.Forms.RadioButton()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.GroupBox106 = New System.Windows.Forms.GroupBox()
        Me.Panel105 = New System.Windows.Forms.Panel()
        Me.RadioButton107 = New System.Windows.Forms.RadioButton()
        Me.RadioButton108 = New System.Windows.Forms.RadioButton()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.RadioButton109 = New System.Windows.Forms.RadioButton()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.GroupBox101.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox102.SuspendLayout()
        Me.GroupBox103.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox104.SuspendLayout()
        Me.GroupBox105.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.GroupBox106.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'btn保存
        '
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn保存)
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn印刷
        '
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'Myガイドラインボタン1
        '
        Me.Controls.Add(Me.Myガイドラインボタン1)
        Me.Myガイドラインボタン1.Location = New System.Drawing.Point(16, 101)
        Me.Myガイドラインボタン1.Name = "Myガイドラインボタン1"
        Me.Myガイドラインボタン1.Size = New System.Drawing.Size(522, 61)
        '
        'cmbアセスメント作成日
        '
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.cmbアセスメント作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        '
        'cmb認定調査実施日
        '
        Me.Controls.Add(Me.cmb認定調査実施日)
        Me.cmb認定調査実施日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb認定調査実施日.Location = New System.Drawing.Point(815, 129)
        Me.cmb認定調査実施日.Name = "cmb認定調査実施日"
        Me.cmb認定調査実施日.Size = New System.Drawing.Size(146, 20)
        '
        'Label90
        '
        Me.Controls.Add(Me.Label90)
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(725, 88)
        Me.Label90.Name = "Label90"
        Me.Label90.Text = "アセスメント作成日"
        '
        'Label91
        '
        Me.Controls.Add(Me.Label91)
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(813, 114)
        Me.Label91.Name = "Label91"
        Me.Label91.Text = "認定調査実施日"
        '
        'Panel1
        '
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(16, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(966, 476)
        '
        'Label74
        '
        Me.Panel1.Controls.Add(Me.Label74)
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(5, 5)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "●6-⑥医療・健康関係"
        '
        'Label73
        '
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(5, 24)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "※計画をする際には主治医の意見を求める必要あり"
        '
        'GroupBox21
        '
        Me.Panel1.Controls.Add(Me.GroupBox21)
        Me.GroupBox21.Location = New System.Drawing.Point(5, 44)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(460, 262)
        Me.GroupBox21.Text = "要介護認定項目（6-1～6-12）"
        '
        'Label72
        '
        Me.GroupBox21.Controls.Add(Me.Label72)
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(10, 20)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "6-1 点滴の管理"
        '
        'lbl8_1
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_1)
        Me.lbl8_1.AutoSize = True
        Me.lbl8_1.Location = New System.Drawing.Point(390, 20)
        Me.lbl8_1.Name = "lbl8_1"
        Me.lbl8_1.Text = "："
        '
        'Label7
        '
        Me.GroupBox21.Controls.Add(Me.Label7)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "6-2 中心静脈栄養"
        '
        'lbl8_2
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_2)
        Me.lbl8_2.AutoSize = True
        Me.lbl8_2.Location = New System.Drawing.Point(390, 38)
        Me.lbl8_2.Name = "lbl8_2"
        Me.lbl8_2.Text = "："
        '
        'Label82
        '
        Me.GroupBox21.Controls.Add(Me.Label82)
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(10, 56)
        Me.Label82.Name = "Label82"
        Me.Label82.Text = "6-3 透析"
        '
        'lbl8_3
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_3)
        Me.lbl8_3.AutoSize = True
        Me.lbl8_3.Location = New System.Drawing.Point(390, 56)
        Me.lbl8_3.Name = "lbl8_3"
        Me.lbl8_3.Text = "："
        '
        'Label14
        '
        Me.GroupBox21.Controls.Add(Me.Label14)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "6-4 ストーマ（人工肛門）の処置"
        '
        'lbl8_4
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_4)
        Me.lbl8_4.AutoSize = True
        Me.lbl8_4.Location = New System.Drawing.Point(390, 74)
        Me.lbl8_4.Name = "lbl8_4"
        Me.lbl8_4.Text = "："
        '
        'Label15
        '
        Me.GroupBox21.Controls.Add(Me.Label15)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "6-5 酸素療法"
        '
        'lbl8_5
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_5)
        Me.lbl8_5.AutoSize = True
        Me.lbl8_5.Location = New System.Drawing.Point(390, 92)
        Me.lbl8_5.Name = "lbl8_5"
        Me.lbl8_5.Text = "："
        '
        'Label16
        '
        Me.GroupBox21.Controls.Add(Me.Label16)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "6-6 レスピレーター（人工呼吸器）"
        '
        'lbl8_6
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_6)
        Me.lbl8_6.AutoSize = True
        Me.lbl8_6.Location = New System.Drawing.Point(390, 110)
        Me.lbl8_6.Name = "lbl8_6"
        Me.lbl8_6.Text = "："
        '
        'Label19
        '
        Me.GroupBox21.Controls.Add(Me.Label19)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 128)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "6-7 気管切開の処置"
        '
        'lbl8_7
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_7)
        Me.lbl8_7.AutoSize = True
        Me.lbl8_7.Location = New System.Drawing.Point(390, 128)
        Me.lbl8_7.Name = "lbl8_7"
        Me.lbl8_7.Text = "："
        '
        'Label20
        '
        Me.GroupBox21.Controls.Add(Me.Label20)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 146)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "6-8 疼痛の看護"
        '
        'lbl8_8
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_8)
        Me.lbl8_8.AutoSize = True
        Me.lbl8_8.Location = New System.Drawing.Point(390, 146)
        Me.lbl8_8.Name = "lbl8_8"
        Me.lbl8_8.Text = "："
        '
        'Label64
        '
        Me.GroupBox21.Controls.Add(Me.Label64)
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(10, 164)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "6-9 経管栄養"
        '
        'lbl8_9
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_9)
        Me.lbl8_9.AutoSize = True
        Me.lbl8_9.Location = New System.Drawing.Point(390, 164)
        Me.lbl8_9.Name = "lbl8_9"
        Me.lbl8_9.Text = "："
        '
        'Label25
        '
        Me.GroupBox21.Controls.Add(Me.Label25)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 182)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "6-10 モニター測定（血圧、心拍、酸素飽和度等）"
        '
        'lbl8_10
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_10)
        Me.lbl8_10.AutoSize = True
        Me.lbl8_10.Location = New System.Drawing.Point(390, 182)
        Me.lbl8_10.Name = "lbl8_10"
        Me.lbl8_10.Text = "："
        '
        'Label27
        '
        Me.GroupBox21.Controls.Add(Me.Label27)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 200)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "6-11 じょくそうの処置"
        '
        'lbl8_11
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_11)
        Me.lbl8_11.AutoSize = True
        Me.lbl8_11.Location = New System.Drawing.Point(390, 200)
        Me.lbl8_11.Name = "lbl8_11"
        Me.lbl8_11.Text = "："
        '
        'Label30
        '
        Me.GroupBox21.Controls.Add(Me.Label30)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 218)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "6-12 カテーテル（コンドームカテーテル、留置カテー" & vbCrLf & "　　　テル、ウロストーマ等）"
        '
        'lbl8_12
        '
        Me.GroupBox21.Controls.Add(Me.lbl8_12)
        Me.lbl8_12.AutoSize = True
        Me.lbl8_12.Location = New System.Drawing.Point(390, 218)
        Me.lbl8_12.Name = "lbl8_12"
        Me.lbl8_12.Text = "："
        '
        'GroupBox20
        '
        Me.Panel1.Controls.Add(Me.GroupBox20)
        Me.GroupBox20.Location = New System.Drawing.Point(5, 312)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(460, 130)
        Me.GroupBox20.Text = "特記事項（認定調査）"
        '
        'txt8
        '
        Me.GroupBox20.Controls.Add(Me.txt8)
        Me.txt8.Location = New System.Drawing.Point(7, 16)
        Me.txt8.Multiline = True
        Me.txt8.Name = "txt8"
        Me.txt8.ReadOnly = True
        Me.txt8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt8.Size = New System.Drawing.Size(446, 106)
        Me.txt8.Tag = ""
        '
        'GroupBox6
        '
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 448)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(460, 140)
        Me.GroupBox6.Text = "特記、解決すべき課題など"
        '
        'TextBox101
        '
        Me.GroupBox6.Controls.Add(Me.TextBox101)
        Me.TextBox101.Location = New System.Drawing.Point(7, 16)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(446, 116)
        Me.TextBox101.Tag = "特記_医療健康,varchar,4000"
        Me.TextBox101.Multiline = True
        Me.TextBox101.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Label36
        '
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(640, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "援助の状況"
        '
        'Label42
        '
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(640, 22)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "家族実施"
        '
        'Label66
        '
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(696, 22)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label67
        '
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(752, 22)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "希望"
        '
        'Label68
        '
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(808, 22)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "要援助" & vbCrLf & "→計画"
        '
        'Label69
        '
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(475, 56)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "１）測定・観察"
        '
        'MyToggleList1
        '
        Me.Panel1.Controls.Add(Me.MyToggleList1)
        Me.MyToggleList1.Location = New System.Drawing.Point(640, 52)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.Tag = "K1_測定観察_家族,varchar,2"
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1.TabStop = False
        '
        'MyToggleList2
        '
        Me.Panel1.Controls.Add(Me.MyToggleList2)
        Me.MyToggleList2.Location = New System.Drawing.Point(696, 52)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.Tag = "K1_測定観察_サービス,varchar,2"
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○"}
        Me.MyToggleList2.TabStop = False
        '
        'MyToggleList3
        '
        Me.Panel1.Controls.Add(Me.MyToggleList3)
        Me.MyToggleList3.Location = New System.Drawing.Point(752, 52)
        Me.MyToggleList3.Name = "MyToggleList3"
        Me.MyToggleList3.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList3.Tag = "K1_測定観察_希望,varchar,2"
        Me.MyToggleList3._ComboSelect表示 = False
        Me.MyToggleList3._ItemList = New String() {"", "○"}
        Me.MyToggleList3.TabStop = False
        '
        'TextBox15
        '
        Me.Panel1.Controls.Add(Me.TextBox15)
        Me.TextBox15.Location = New System.Drawing.Point(808, 52)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(41, 21)
        Me.TextBox15.Tag = "K1_測定観察_要援助,varchar,2"
        Me.TextBox15._ComboSelect表示 = False
        Me.TextBox15._ItemList = New String() {"", "●", "○"}
        Me.TextBox15.TabStop = False
        '
        'Label70
        '
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(475, 82)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "２）薬剤の管理"
        '
        'MyToggleList4
        '
        Me.Panel1.Controls.Add(Me.MyToggleList4)
        Me.MyToggleList4.Location = New System.Drawing.Point(640, 78)
        Me.MyToggleList4.Name = "MyToggleList4"
        Me.MyToggleList4.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList4.Tag = "K2_薬剤の管理_家族,varchar,2"
        Me.MyToggleList4._ComboSelect表示 = False
        Me.MyToggleList4._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList4.TabStop = False
        '
        'MyToggleList5
        '
        Me.Panel1.Controls.Add(Me.MyToggleList5)
        Me.MyToggleList5.Location = New System.Drawing.Point(696, 78)
        Me.MyToggleList5.Name = "MyToggleList5"
        Me.MyToggleList5.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList5.Tag = "K2_薬剤の管理_サービス,varchar,2"
        Me.MyToggleList5._ComboSelect表示 = False
        Me.MyToggleList5._ItemList = New String() {"", "○"}
        Me.MyToggleList5.TabStop = False
        '
        'MyToggleList6
        '
        Me.Panel1.Controls.Add(Me.MyToggleList6)
        Me.MyToggleList6.Location = New System.Drawing.Point(752, 78)
        Me.MyToggleList6.Name = "MyToggleList6"
        Me.MyToggleList6.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList6.Tag = "K2_薬剤の管理_希望,varchar,2"
        Me.MyToggleList6._ComboSelect表示 = False
        Me.MyToggleList6._ItemList = New String() {"", "○"}
        Me.MyToggleList6.TabStop = False
        '
        'TextBox8
        '
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.TextBox8.Location = New System.Drawing.Point(808, 78)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(41, 21)
        Me.TextBox8.Tag = "K2_薬剤の管理_要援助,varchar,2"
        Me.TextBox8._ComboSelect表示 = False
        Me.TextBox8._ItemList = New String() {"", "●", "○"}
        Me.TextBox8.TabStop = False
        '
        'Label71
        '
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(475, 108)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "３）薬剤の使用"
        '
        'MyToggleList7
        '
        Me.Panel1.Controls.Add(Me.MyToggleList7)
        Me.MyToggleList7.Location = New System.Drawing.Point(640, 104)
        Me.MyToggleList7.Name = "MyToggleList7"
        Me.MyToggleList7.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList7.Tag = "K3_薬剤の使用_家族,varchar,2"
        Me.MyToggleList7._ComboSelect表示 = False
        Me.MyToggleList7._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList7.TabStop = False
        '
        'MyToggleList8
        '
        Me.Panel1.Controls.Add(Me.MyToggleList8)
        Me.MyToggleList8.Location = New System.Drawing.Point(696, 104)
        Me.MyToggleList8.Name = "MyToggleList8"
        Me.MyToggleList8.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList8.Tag = "K3_薬剤の使用_サービス,varchar,2"
        Me.MyToggleList8._ComboSelect表示 = False
        Me.MyToggleList8._ItemList = New String() {"", "○"}
        Me.MyToggleList8.TabStop = False
        '
        'MyToggleList9
        '
        Me.Panel1.Controls.Add(Me.MyToggleList9)
        Me.MyToggleList9.Location = New System.Drawing.Point(752, 104)
        Me.MyToggleList9.Name = "MyToggleList9"
        Me.MyToggleList9.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList9.Tag = "K3_薬剤の使用_希望,varchar,2"
        Me.MyToggleList9._ComboSelect表示 = False
        Me.MyToggleList9._ItemList = New String() {"", "○"}
        Me.MyToggleList9.TabStop = False
        '
        'TextBox9
        '
        Me.Panel1.Controls.Add(Me.TextBox9)
        Me.TextBox9.Location = New System.Drawing.Point(808, 104)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(41, 21)
        Me.TextBox9.Tag = "K3_薬剤の使用_要援助,varchar,2"
        Me.TextBox9._ComboSelect表示 = False
        Me.TextBox9._ItemList = New String() {"", "●", "○"}
        Me.TextBox9.TabStop = False
        '
        'Label101
        '
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(475, 134)
        Me.Label101.Name = "Label101"
        Me.Label101.Text = "４）受診・検査介助"
        '
        'MyToggleList10
        '
        Me.Panel1.Controls.Add(Me.MyToggleList10)
        Me.MyToggleList10.Location = New System.Drawing.Point(640, 130)
        Me.MyToggleList10.Name = "MyToggleList10"
        Me.MyToggleList10.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList10.Tag = "K4_受診検査介助_家族,varchar,2"
        Me.MyToggleList10._ComboSelect表示 = False
        Me.MyToggleList10._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList10.TabStop = False
        '
        'MyToggleList11
        '
        Me.Panel1.Controls.Add(Me.MyToggleList11)
        Me.MyToggleList11.Location = New System.Drawing.Point(696, 130)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.Tag = "K4_受診検査介助_サービス,varchar,2"
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11.TabStop = False
        '
        'MyToggleList12
        '
        Me.Panel1.Controls.Add(Me.MyToggleList12)
        Me.MyToggleList12.Location = New System.Drawing.Point(752, 130)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.Tag = "K4_受診検査介助_希望,varchar,2"
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12.TabStop = False
        '
        'TextBox10
        '
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.TextBox10.Location = New System.Drawing.Point(808, 130)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(41, 21)
        Me.TextBox10.Tag = "K4_受診検査介助_要援助,varchar,2"
        Me.TextBox10._ComboSelect表示 = False
        Me.TextBox10._ItemList = New String() {"", "●", "○"}
        Me.TextBox10.TabStop = False
        '
        'Label102
        '
        Me.Panel1.Controls.Add(Me.Label102)
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(475, 160)
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "５）リハビリテーション"
        '
        'MyToggleList13
        '
        Me.Panel1.Controls.Add(Me.MyToggleList13)
        Me.MyToggleList13.Location = New System.Drawing.Point(640, 156)
        Me.MyToggleList13.Name = "MyToggleList13"
        Me.MyToggleList13.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList13.Tag = "K5_リハビリ_家族,varchar,2"
        Me.MyToggleList13._ComboSelect表示 = False
        Me.MyToggleList13._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList13.TabStop = False
        '
        'MyToggleList14
        '
        Me.Panel1.Controls.Add(Me.MyToggleList14)
        Me.MyToggleList14.Location = New System.Drawing.Point(696, 156)
        Me.MyToggleList14.Name = "MyToggleList14"
        Me.MyToggleList14.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList14.Tag = "K5_リハビリ_サービス,varchar,2"
        Me.MyToggleList14._ComboSelect表示 = False
        Me.MyToggleList14._ItemList = New String() {"", "○"}
        Me.MyToggleList14.TabStop = False
        '
        'MyToggleList15
        '
        Me.Panel1.Controls.Add(Me.MyToggleList15)
        Me.MyToggleList15.Location = New System.Drawing.Point(752, 156)
        Me.MyToggleList15.Name = "MyToggleList15"
        Me.MyToggleList15.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList15.Tag = "K5_リハビリ_希望,varchar,2"
        Me.MyToggleList15._ComboSelect表示 = False
        Me.MyToggleList15._ItemList = New String() {"", "○"}
        Me.MyToggleList15.TabStop = False
        '
        'TextBox17
        '
        Me.Panel1.Controls.Add(Me.TextBox17)
        Me.TextBox17.Location = New System.Drawing.Point(808, 156)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(41, 21)
        Me.TextBox17.Tag = "K5_リハビリ_要援助,varchar,2"
        Me.TextBox17._ComboSelect表示 = False
        Me.TextBox17._ItemList = New String() {"", "●", "○"}
        Me.TextBox17.TabStop = False
        '
        'Label103
        '
        Me.Panel1.Controls.Add(Me.Label103)
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(475, 186)
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "６）医療処置の管理"
        '
        'MyToggleList16
        '
        Me.Panel1.Controls.Add(Me.MyToggleList16)
        Me.MyToggleList16.Location = New System.Drawing.Point(640, 182)
        Me.MyToggleList16.Name = "MyToggleList16"
        Me.MyToggleList16.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList16.Tag = "K6_医療処置の管理_家族,varchar,2"
        Me.MyToggleList16._ComboSelect表示 = False
        Me.MyToggleList16._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList16.TabStop = False
        '
        'MyToggleList17
        '
        Me.Panel1.Controls.Add(Me.MyToggleList17)
        Me.MyToggleList17.Location = New System.Drawing.Point(696, 182)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.Tag = "K6_医療処置の管理_サービス,varchar,2"
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17.TabStop = False
        '
        'MyToggleList18
        '
        Me.Panel1.Controls.Add(Me.MyToggleList18)
        Me.MyToggleList18.Location = New System.Drawing.Point(752, 182)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.Tag = "K6_医療処置の管理_希望,varchar,2"
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18.TabStop = False
        '
        'TextBox16
        '
        Me.Panel1.Controls.Add(Me.TextBox16)
        Me.TextBox16.Location = New System.Drawing.Point(808, 182)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(41, 21)
        Me.TextBox16.Tag = "K6_医療処置の管理_要援助,varchar,2"
        Me.TextBox16._ComboSelect表示 = False
        Me.TextBox16._ItemList = New String() {"", "●", "○"}
        Me.TextBox16.TabStop = False
        '
        'GroupBox22
        '
        Me.Panel1.Controls.Add(Me.GroupBox22)
        Me.GroupBox22.Location = New System.Drawing.Point(475, 214)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(465, 262)
        Me.GroupBox22.Text = "医療処置の現状と計画"
        '
        'Label104
        '
        Me.GroupBox22.Controls.Add(Me.Label104)
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(8, 18)
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "現状"
        '
        'Label105
        '
        Me.GroupBox22.Controls.Add(Me.Label105)
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(38, 18)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "計画"
        '
        'Label106
        '
        Me.GroupBox22.Controls.Add(Me.Label106)
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(70, 18)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "具体的内容"
        '
        'Label107
        '
        Me.GroupBox22.Controls.Add(Me.Label107)
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(236, 18)
        Me.Label107.Name = "Label107"
        Me.Label107.Text = "現状"
        '
        'Label108
        '
        Me.GroupBox22.Controls.Add(Me.Label108)
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(266, 18)
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "計画"
        '
        'Label109
        '
        Me.GroupBox22.Controls.Add(Me.Label109)
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(298, 18)
        Me.Label109.Name = "Label109"
        Me.Label109.Text = "具体的内容"
        '
        'CheckBox87
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox87)
        Me.CheckBox87.Location = New System.Drawing.Point(16, 36)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox87.Tag = "G01_バイタルサインのチェック_現状,varchar,1"
        Me.CheckBox87.Text = ""
        Me.CheckBox87.UseVisualStyleBackColor = True
        '
        'CheckBox86
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox86)
        Me.CheckBox86.AutoSize = True
        Me.CheckBox86.Location = New System.Drawing.Point(46, 36)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Tag = "G01_バイタルサインのチェック_計画,varchar,1"
        Me.CheckBox86.Text = "バイタルサインのチェック"
        Me.CheckBox86.UseVisualStyleBackColor = True
        '
        'CheckBox85
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox85)
        Me.CheckBox85.Location = New System.Drawing.Point(16, 56)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox85.Tag = "G02_定期的な症状観察_現状,varchar,1"
        Me.CheckBox85.Text = ""
        Me.CheckBox85.UseVisualStyleBackColor = True
        '
        'CheckBox45
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox45)
        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.Location = New System.Drawing.Point(46, 56)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Tag = "G02_定期的な症状観察_計画,varchar,1"
        Me.CheckBox45.Text = "定期的な病状観察"
        Me.CheckBox45.UseVisualStyleBackColor = True
        '
        'CheckBox59
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox59)
        Me.CheckBox59.Location = New System.Drawing.Point(16, 76)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox59.Tag = "G03_内服薬_現状,varchar,1"
        Me.CheckBox59.Text = ""
        Me.CheckBox59.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox61)
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Location = New System.Drawing.Point(46, 76)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Tag = "G03_内服薬_計画,varchar,1"
        Me.CheckBox61.Text = "内服薬"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'CheckBox62
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox62)
        Me.CheckBox62.Location = New System.Drawing.Point(16, 96)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox62.Tag = "G04_坐薬_現状,varchar,1"
        Me.CheckBox62.Text = ""
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox63
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox63)
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(46, 96)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Tag = "G04_坐薬_計画,varchar,1"
        Me.CheckBox63.Text = "坐薬（緩下剤、解熱剤等）"
        Me.CheckBox63.UseVisualStyleBackColor = True
        '
        'CheckBox64
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox64)
        Me.CheckBox64.Location = New System.Drawing.Point(16, 116)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox64.Tag = "G05_眼耳鼻外用薬使用_現状,varchar,1"
        Me.CheckBox64.Text = ""
        Me.CheckBox64.UseVisualStyleBackColor = True
        '
        'CheckBox65
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox65)
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(46, 116)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Tag = "G05_眼耳鼻外用薬使用_計画,varchar,1"
        Me.CheckBox65.Text = "眼・耳・鼻等の外用薬の使用等"
        Me.CheckBox65.UseVisualStyleBackColor = True
        '
        'CheckBox66
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox66)
        Me.CheckBox66.Location = New System.Drawing.Point(16, 136)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox66.Tag = "G06_温冷あん法_現状,varchar,1"
        Me.CheckBox66.Text = ""
        Me.CheckBox66.UseVisualStyleBackColor = True
        '
        'CheckBox78
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox78)
        Me.CheckBox78.AutoSize = True
        Me.CheckBox78.Location = New System.Drawing.Point(46, 136)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Tag = "G06_温冷あん法_計画,varchar,1"
        Me.CheckBox78.Text = "温・冷あん法、湿布貼付等"
        Me.CheckBox78.UseVisualStyleBackColor = True
        '
        'CheckBox79
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox79)
        Me.CheckBox79.Location = New System.Drawing.Point(16, 156)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox79.Tag = "G07_注射_現状,varchar,1"
        Me.CheckBox79.Text = ""
        Me.CheckBox79.UseVisualStyleBackColor = True
        '
        'CheckBox80
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox80)
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.Location = New System.Drawing.Point(46, 156)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Tag = "G07_注射_計画,varchar,1"
        Me.CheckBox80.Text = "注射"
        Me.CheckBox80.UseVisualStyleBackColor = True
        '
        'CheckBox92
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox92)
        Me.CheckBox92.Location = New System.Drawing.Point(16, 176)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox92.Tag = "G08_吸引_現状,varchar,1"
        Me.CheckBox92.Text = ""
        Me.CheckBox92.UseVisualStyleBackColor = True
        '
        'CheckBox91
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox91)
        Me.CheckBox91.AutoSize = True
        Me.CheckBox91.Location = New System.Drawing.Point(46, 176)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Tag = "G08_吸引_計画,varchar,1"
        Me.CheckBox91.Text = "吸引"
        Me.CheckBox91.UseVisualStyleBackColor = True
        '
        'CheckBox90
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox90)
        Me.CheckBox90.Location = New System.Drawing.Point(16, 196)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox90.Tag = "G09_吸入_現状,varchar,1"
        Me.CheckBox90.Text = ""
        Me.CheckBox90.UseVisualStyleBackColor = True
        '
        'CheckBox89
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox89)
        Me.CheckBox89.AutoSize = True
        Me.CheckBox89.Location = New System.Drawing.Point(46, 196)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Tag = "G09_吸入_計画,varchar,1"
        Me.CheckBox89.Text = "吸入"
        Me.CheckBox89.UseVisualStyleBackColor = True
        '
        'CheckBox88
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox88)
        Me.CheckBox88.Location = New System.Drawing.Point(16, 216)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox88.Tag = "G10_自己注射_現状,varchar,1"
        Me.CheckBox88.Text = ""
        Me.CheckBox88.UseVisualStyleBackColor = True
        '
        'CheckBox67
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox67)
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Location = New System.Drawing.Point(46, 216)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Tag = "G10_自己注射_計画,varchar,1"
        Me.CheckBox67.Text = "自己注射（インスリン療法）"
        Me.CheckBox67.UseVisualStyleBackColor = True
        '
        'CheckBox77
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox77)
        Me.CheckBox77.Location = New System.Drawing.Point(16, 236)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox77.Tag = "G11_経管栄養法_現状,varchar,1"
        Me.CheckBox77.Text = ""
        Me.CheckBox77.UseVisualStyleBackColor = True
        '
        'CheckBox74
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox74)
        Me.CheckBox74.AutoSize = True
        Me.CheckBox74.Location = New System.Drawing.Point(46, 236)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Tag = "G11_経管栄養法_計画,varchar,1"
        Me.CheckBox74.Text = "経管栄養法"
        Me.CheckBox74.UseVisualStyleBackColor = True
        '
        'CheckBox73
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox73)
        Me.CheckBox73.Location = New System.Drawing.Point(244, 36)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox73.Tag = "G12_中心静脈栄養法_現状,varchar,1"
        Me.CheckBox73.Text = ""
        Me.CheckBox73.UseVisualStyleBackColor = True
        '
        'CheckBox72
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox72)
        Me.CheckBox72.AutoSize = True
        Me.CheckBox72.Location = New System.Drawing.Point(274, 36)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Tag = "G12_中心静脈栄養法_計画,varchar,1"
        Me.CheckBox72.Text = "中心静脈栄養法"
        Me.CheckBox72.UseVisualStyleBackColor = True
        '
        'CheckBox68
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox68)
        Me.CheckBox68.Location = New System.Drawing.Point(244, 56)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox68.Tag = "G13_酸素療法_現状,varchar,1"
        Me.CheckBox68.Text = ""
        Me.CheckBox68.UseVisualStyleBackColor = True
        '
        'CheckBox69
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox69)
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.Location = New System.Drawing.Point(274, 56)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Tag = "G13_酸素療法_計画,varchar,1"
        Me.CheckBox69.Text = "酸素療法"
        Me.CheckBox69.UseVisualStyleBackColor = True
        '
        'CheckBox70
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox70)
        Me.CheckBox70.Location = New System.Drawing.Point(244, 76)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox70.Tag = "G14_人工呼吸療法_現状,varchar,1"
        Me.CheckBox70.Text = ""
        Me.CheckBox70.UseVisualStyleBackColor = True
        '
        'CheckBox71
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox71)
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(274, 76)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Tag = "G14_人工呼吸療法_計画,varchar,1"
        Me.CheckBox71.Text = "人工呼吸療法"
        Me.CheckBox71.UseVisualStyleBackColor = True
        '
        'CheckBox101
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox101)
        Me.CheckBox101.Location = New System.Drawing.Point(244, 96)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox101.Tag = "G15_気管カニューレ管理_現状,varchar,1"
        Me.CheckBox101.Text = ""
        Me.CheckBox101.UseVisualStyleBackColor = True
        '
        'CheckBox102
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox102)
        Me.CheckBox102.AutoSize = True
        Me.CheckBox102.Location = New System.Drawing.Point(274, 96)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Tag = "G15_気管カニューレ管理_計画,varchar,1"
        Me.CheckBox102.Text = "気管カニューレ管理"
        Me.CheckBox102.UseVisualStyleBackColor = True
        '
        'CheckBox103
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox103)
        Me.CheckBox103.Location = New System.Drawing.Point(244, 116)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox103.Tag = "G16_自己導尿_現状,varchar,1"
        Me.CheckBox103.Text = ""
        Me.CheckBox103.UseVisualStyleBackColor = True
        '
        'CheckBox104
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox104)
        Me.CheckBox104.AutoSize = True
        Me.CheckBox104.Location = New System.Drawing.Point(274, 116)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Tag = "G16_自己導尿_計画,varchar,1"
        Me.CheckBox104.Text = "自己導尿"
        Me.CheckBox104.UseVisualStyleBackColor = True
        '
        'CheckBox105
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox105)
        Me.CheckBox105.Location = New System.Drawing.Point(244, 136)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox105.Tag = "G17_自己腹膜かん流_現状,varchar,1"
        Me.CheckBox105.Text = ""
        Me.CheckBox105.UseVisualStyleBackColor = True
        '
        'CheckBox106
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox106)
        Me.CheckBox106.AutoSize = True
        Me.CheckBox106.Location = New System.Drawing.Point(274, 136)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Tag = "G17_自己腹膜かん流_計画,varchar,1"
        Me.CheckBox106.Text = "自己腹膜灌流"
        Me.CheckBox106.UseVisualStyleBackColor = True
        '
        'CheckBox107
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox107)
        Me.CheckBox107.Location = New System.Drawing.Point(244, 156)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox107.Tag = "G18_膀胱留置カテーテル管理_現状,varchar,1"
        Me.CheckBox107.Text = ""
        Me.CheckBox107.UseVisualStyleBackColor = True
        '
        'CheckBox108
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox108)
        Me.CheckBox108.AutoSize = True
        Me.CheckBox108.Location = New System.Drawing.Point(274, 156)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Tag = "G18_膀胱留置カテーテル管理_計画,varchar,1"
        Me.CheckBox108.Text = "膀胱留置カテーテル管理"
        Me.CheckBox108.UseVisualStyleBackColor = True
        '
        'CheckBox109
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox109)
        Me.CheckBox109.Location = New System.Drawing.Point(244, 176)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox109.Tag = "G19_人工肛門膀胱_現状,varchar,1"
        Me.CheckBox109.Text = ""
        Me.CheckBox109.UseVisualStyleBackColor = True
        '
        'CheckBox110
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox110)
        Me.CheckBox110.AutoSize = True
        Me.CheckBox110.Location = New System.Drawing.Point(274, 176)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Tag = "G19_人工肛門膀胱_計画,varchar,1"
        Me.CheckBox110.Text = "人工肛門・人工膀胱管理"
        Me.CheckBox110.UseVisualStyleBackColor = True
        '
        'CheckBox111
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox111)
        Me.CheckBox111.Location = New System.Drawing.Point(244, 196)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox111.Tag = "G20_疼痛管理_現状,varchar,1"
        Me.CheckBox111.Text = ""
        Me.CheckBox111.UseVisualStyleBackColor = True
        '
        'CheckBox112
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox112)
        Me.CheckBox112.AutoSize = True
        Me.CheckBox112.Location = New System.Drawing.Point(274, 196)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Tag = "G20_疼痛管理_計画,varchar,1"
        Me.CheckBox112.Text = "疼痛管理"
        Me.CheckBox112.UseVisualStyleBackColor = True
        '
        'CheckBox113
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox113)
        Me.CheckBox113.Location = New System.Drawing.Point(244, 216)
        Me.CheckBox113.Name = "CheckBox113"
        Me.CheckBox113.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox113.Tag = "G21_褥瘡管理_現状,varchar,1"
        Me.CheckBox113.Text = ""
        Me.CheckBox113.UseVisualStyleBackColor = True
        '
        'CheckBox114
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox114)
        Me.CheckBox114.AutoSize = True
        Me.CheckBox114.Location = New System.Drawing.Point(274, 216)
        Me.CheckBox114.Name = "CheckBox114"
        Me.CheckBox114.Tag = "G21_褥瘡管理_計画,varchar,1"
        Me.CheckBox114.Text = "褥瘡管理"
        Me.CheckBox114.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Panel1.Controls.Add(Me.Label110)
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(5, 600)
        Me.Label110.Name = "Label110"
        Me.Label110.Text = "介護に関する医師の意見（「主治医意見書」を転記）"
        '
        'GroupBox23
        '
        Me.Panel1.Controls.Add(Me.GroupBox23)
        Me.GroupBox23.Location = New System.Drawing.Point(5, 620)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(935, 92)
        Me.GroupBox23.Text = "（１）移動"
        '
        'Label111
        '
        Me.GroupBox23.Controls.Add(Me.Label111)
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(10, 20)
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "屋外歩行"
        '
        'Panel18
        '
        Me.GroupBox23.Controls.Add(Me.Panel18)
        Me.Panel18.Location = New System.Drawing.Point(240, 17)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(600, 20)
        '
        'RadioButton36
        '
        Me.Panel18.Controls.Add(Me.RadioButton36)
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Tag = "移動_屋外歩行,varchar,10,1"
        Me.RadioButton36.Text = "自立"
        Me.RadioButton36.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.Panel18.Controls.Add(Me.RadioButton6)
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(120, 1)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Tag = "移動_屋外歩行,varchar,10,2"
        Me.RadioButton6.Text = "介助があればしている"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.Panel18.Controls.Add(Me.RadioButton8)
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(320, 1)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Tag = "移動_屋外歩行,varchar,10,3"
        Me.RadioButton8.Text = "していない"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.GroupBox23.Controls.Add(Me.Label112)
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(10, 44)
        Me.Label112.Name = "Label112"
        Me.Label112.Text = "車いすの使用"
        '
        'Panel22
        '
        Me.GroupBox23.Controls.Add(Me.Panel22)
        Me.Panel22.Location = New System.Drawing.Point(240, 41)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(600, 20)
        '
        'RadioButton7
        '
        Me.Panel22.Controls.Add(Me.RadioButton7)
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Tag = "移動_車いすの使用,varchar,10,1"
        Me.RadioButton7.Text = "用いていない"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton84
        '
        Me.Panel22.Controls.Add(Me.RadioButton84)
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.Location = New System.Drawing.Point(120, 1)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Tag = "移動_車いすの使用,varchar,10,2"
        Me.RadioButton84.Text = "主に自分で操作している"
        Me.RadioButton84.UseVisualStyleBackColor = True
        '
        'RadioButton85
        '
        Me.Panel22.Controls.Add(Me.RadioButton85)
        Me.RadioButton85.AutoSize = True
        Me.RadioButton85.Location = New System.Drawing.Point(320, 1)
        Me.RadioButton85.Name = "RadioButton85"
        Me.RadioButton85.Tag = "移動_車いすの使用,varchar,10,3"
        Me.RadioButton85.Text = "主に他人が操作している"
        Me.RadioButton85.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.GroupBox23.Controls.Add(Me.Label113)
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(10, 68)
        Me.Label113.Name = "Label113"
        Me.Label113.Text = "歩行補助具・装具の使用（複数選択可）"
        '
        'CheckBox115
        '
        Me.GroupBox23.Controls.Add(Me.CheckBox115)
        Me.CheckBox115.AutoSize = True
        Me.CheckBox115.Location = New System.Drawing.Point(240, 66)
        Me.CheckBox115.Name = "CheckBox115"
        Me.CheckBox115.Tag = "移動_装具使用_ない,varchar,1"
        Me.CheckBox115.Text = "用いていない"
        Me.CheckBox115.UseVisualStyleBackColor = True
        '
        'CheckBox116
        '
        Me.GroupBox23.Controls.Add(Me.CheckBox116)
        Me.CheckBox116.AutoSize = True
        Me.CheckBox116.Location = New System.Drawing.Point(360, 66)
        Me.CheckBox116.Name = "CheckBox116"
        Me.CheckBox116.Tag = "移動_装具使用_屋外,varchar,1"
        Me.CheckBox116.Text = "屋外で使用"
        Me.CheckBox116.UseVisualStyleBackColor = True
        '
        'CheckBox117
        '
        Me.GroupBox23.Controls.Add(Me.CheckBox117)
        Me.CheckBox117.AutoSize = True
        Me.CheckBox117.Location = New System.Drawing.Point(560, 66)
        Me.CheckBox117.Name = "CheckBox117"
        Me.CheckBox117.Tag = "移動_装具使用_屋内,varchar,1"
        Me.CheckBox117.Text = "屋内で使用"
        Me.CheckBox117.UseVisualStyleBackColor = True
        '
        'GroupBox101
        '
        Me.Panel1.Controls.Add(Me.GroupBox101)
        Me.GroupBox101.Location = New System.Drawing.Point(5, 718)
        Me.GroupBox101.Name = "GroupBox101"
        Me.GroupBox101.Size = New System.Drawing.Size(935, 92)
        Me.GroupBox101.Text = "（２）栄養・食生活"
        '
        'Label114
        '
        Me.GroupBox101.Controls.Add(Me.Label114)
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(10, 20)
        Me.Label114.Name = "Label114"
        Me.Label114.Text = "食事行為"
        '
        'Panel14
        '
        Me.GroupBox101.Controls.Add(Me.Panel14)
        Me.Panel14.Location = New System.Drawing.Point(240, 17)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(600, 20)
        '
        'RadioButton67
        '
        Me.Panel14.Controls.Add(Me.RadioButton67)
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Tag = "栄養_食事行為,varchar,10,1"
        Me.RadioButton67.Text = "自立ないし何とか自分で食べられる"
        Me.RadioButton67.UseVisualStyleBackColor = True
        '
        'RadioButton68
        '
        Me.Panel14.Controls.Add(Me.RadioButton68)
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.Location = New System.Drawing.Point(240, 1)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Tag = "栄養_食事行為,varchar,10,2"
        Me.RadioButton68.Text = "全面介助"
        Me.RadioButton68.UseVisualStyleBackColor = True
        '
        'Label115
        '
        Me.GroupBox101.Controls.Add(Me.Label115)
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(10, 44)
        Me.Label115.Name = "Label115"
        Me.Label115.Text = "現在の栄養状態"
        '
        'Panel13
        '
        Me.GroupBox101.Controls.Add(Me.Panel13)
        Me.Panel13.Location = New System.Drawing.Point(240, 41)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(600, 20)
        '
        'RadioButton65
        '
        Me.Panel13.Controls.Add(Me.RadioButton65)
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Tag = "栄養_栄養状態,varchar,10,1"
        Me.RadioButton65.Text = "良好"
        Me.RadioButton65.UseVisualStyleBackColor = True
        '
        'RadioButton66
        '
        Me.Panel13.Controls.Add(Me.RadioButton66)
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.Location = New System.Drawing.Point(120, 1)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Tag = "栄養_栄養状態,varchar,10,2"
        Me.RadioButton66.Text = "不良"
        Me.RadioButton66.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.GroupBox101.Controls.Add(Me.Label116)
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(10, 68)
        Me.Label116.Name = "Label116"
        Me.Label116.Text = "→　栄養・食生活上の留意点"
        '
        'TextBox102
        '
        Me.GroupBox101.Controls.Add(Me.TextBox102)
        Me.TextBox102.Location = New System.Drawing.Point(240, 65)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(680, 19)
        Me.TextBox102.Tag = "栄養_留意点,varchar,4000"
        '
        'GroupBox102
        '
        Me.Panel1.Controls.Add(Me.GroupBox102)
        Me.GroupBox102.Location = New System.Drawing.Point(5, 816)
        Me.GroupBox102.Name = "GroupBox102"
        Me.GroupBox102.Size = New System.Drawing.Size(935, 114)
        Me.GroupBox102.Text = "（３）現在あるかまたは今後発生の可能性の高い状態とその対処方針"
        '
        'CheckBox118
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox118)
        Me.CheckBox118.AutoSize = True
        Me.CheckBox118.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox118.Name = "CheckBox118"
        Me.CheckBox118.Tag = "対処方針_尿失禁,varchar,1"
        Me.CheckBox118.Text = "尿失禁"
        Me.CheckBox118.UseVisualStyleBackColor = True
        '
        'CheckBox119
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox119)
        Me.CheckBox119.AutoSize = True
        Me.CheckBox119.Location = New System.Drawing.Point(190, 18)
        Me.CheckBox119.Name = "CheckBox119"
        Me.CheckBox119.Tag = "対処方針_転倒骨折,varchar,1"
        Me.CheckBox119.Text = "転倒・骨折"
        Me.CheckBox119.UseVisualStyleBackColor = True
        '
        'CheckBox120
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox120)
        Me.CheckBox120.AutoSize = True
        Me.CheckBox120.Location = New System.Drawing.Point(370, 18)
        Me.CheckBox120.Name = "CheckBox120"
        Me.CheckBox120.Tag = "対処方針_移動能力低下,varchar,1"
        Me.CheckBox120.Text = "移動能力の低下"
        Me.CheckBox120.UseVisualStyleBackColor = True
        '
        'CheckBox121
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox121)
        Me.CheckBox121.AutoSize = True
        Me.CheckBox121.Location = New System.Drawing.Point(550, 18)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.Tag = "対処方針_褥瘡,varchar,1"
        Me.CheckBox121.Text = "褥瘡"
        Me.CheckBox121.UseVisualStyleBackColor = True
        '
        'CheckBox122
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox122)
        Me.CheckBox122.AutoSize = True
        Me.CheckBox122.Location = New System.Drawing.Point(730, 18)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.Tag = "対処方針_心肺機能低下,varchar,1"
        Me.CheckBox122.Text = "心肺機能の低下"
        Me.CheckBox122.UseVisualStyleBackColor = True
        '
        'CheckBox123
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox123)
        Me.CheckBox123.AutoSize = True
        Me.CheckBox123.Location = New System.Drawing.Point(10, 40)
        Me.CheckBox123.Name = "CheckBox123"
        Me.CheckBox123.Tag = "対処方針_閉じこもり,varchar,1"
        Me.CheckBox123.Text = "閉じこもり"
        Me.CheckBox123.UseVisualStyleBackColor = True
        '
        'CheckBox124
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox124)
        Me.CheckBox124.AutoSize = True
        Me.CheckBox124.Location = New System.Drawing.Point(190, 40)
        Me.CheckBox124.Name = "CheckBox124"
        Me.CheckBox124.Tag = "対処方針_意欲低下,varchar,1"
        Me.CheckBox124.Text = "意欲低下"
        Me.CheckBox124.UseVisualStyleBackColor = True
        '
        'CheckBox125
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox125)
        Me.CheckBox125.AutoSize = True
        Me.CheckBox125.Location = New System.Drawing.Point(370, 40)
        Me.CheckBox125.Name = "CheckBox125"
        Me.CheckBox125.Tag = "対処方針_徘徊,varchar,1"
        Me.CheckBox125.Text = "徘徊"
        Me.CheckBox125.UseVisualStyleBackColor = True
        '
        'CheckBox126
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox126)
        Me.CheckBox126.AutoSize = True
        Me.CheckBox126.Location = New System.Drawing.Point(550, 40)
        Me.CheckBox126.Name = "CheckBox126"
        Me.CheckBox126.Tag = "対処方針_低栄養,varchar,1"
        Me.CheckBox126.Text = "低栄養"
        Me.CheckBox126.UseVisualStyleBackColor = True
        '
        'CheckBox127
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox127)
        Me.CheckBox127.AutoSize = True
        Me.CheckBox127.Location = New System.Drawing.Point(730, 40)
        Me.CheckBox127.Name = "CheckBox127"
        Me.CheckBox127.Tag = "対処方針_摂食嚥下機能低下,varchar,1"
        Me.CheckBox127.Text = "摂食・嚥下機能低下"
        Me.CheckBox127.UseVisualStyleBackColor = True
        '
        'CheckBox128
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox128)
        Me.CheckBox128.AutoSize = True
        Me.CheckBox128.Location = New System.Drawing.Point(10, 62)
        Me.CheckBox128.Name = "CheckBox128"
        Me.CheckBox128.Tag = "対処方針_脱水,varchar,1"
        Me.CheckBox128.Text = "脱水"
        Me.CheckBox128.UseVisualStyleBackColor = True
        '
        'CheckBox129
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox129)
        Me.CheckBox129.AutoSize = True
        Me.CheckBox129.Location = New System.Drawing.Point(190, 62)
        Me.CheckBox129.Name = "CheckBox129"
        Me.CheckBox129.Tag = "対処方針_易感染症,varchar,1"
        Me.CheckBox129.Text = "易感染症"
        Me.CheckBox129.UseVisualStyleBackColor = True
        '
        'CheckBox130
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox130)
        Me.CheckBox130.AutoSize = True
        Me.CheckBox130.Location = New System.Drawing.Point(370, 62)
        Me.CheckBox130.Name = "CheckBox130"
        Me.CheckBox130.Tag = "対処方針_がん等による疼痛,varchar,1"
        Me.CheckBox130.Text = "がん等による疼痛"
        Me.CheckBox130.UseVisualStyleBackColor = True
        '
        'CheckBox131
        '
        Me.GroupBox102.Controls.Add(Me.CheckBox131)
        Me.CheckBox131.AutoSize = True
        Me.CheckBox131.Location = New System.Drawing.Point(550, 62)
        Me.CheckBox131.Name = "CheckBox131"
        Me.CheckBox131.Tag = "対処方針_その他,varchar,1"
        Me.CheckBox131.Text = "その他"
        Me.CheckBox131.UseVisualStyleBackColor = True
        '
        'TextBox103
        '
        Me.GroupBox102.Controls.Add(Me.TextBox103)
        Me.TextBox103.Location = New System.Drawing.Point(620, 62)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(310, 19)
        Me.TextBox103.Tag = "対処方針_その他内容,varchar,4000"
        '
        'Label117
        '
        Me.GroupBox102.Controls.Add(Me.Label117)
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(10, 90)
        Me.Label117.Name = "Label117"
        Me.Label117.Text = "→　対処方針"
        '
        'TextBox104
        '
        Me.GroupBox102.Controls.Add(Me.TextBox104)
        Me.TextBox104.Location = New System.Drawing.Point(240, 87)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(680, 19)
        Me.TextBox104.Tag = "対処方針_文章,varchar,4000"
        '
        'GroupBox103
        '
        Me.Panel1.Controls.Add(Me.GroupBox103)
        Me.GroupBox103.Location = New System.Drawing.Point(5, 936)
        Me.GroupBox103.Name = "GroupBox103"
        Me.GroupBox103.Size = New System.Drawing.Size(935, 46)
        Me.GroupBox103.Text = "（４）サービス利用による生活機能の維持・改善の見通し"
        '
        'Panel12
        '
        Me.GroupBox103.Controls.Add(Me.Panel12)
        Me.Panel12.Location = New System.Drawing.Point(10, 18)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(600, 20)
        '
        'RadioButton61
        '
        Me.Panel12.Controls.Add(Me.RadioButton61)
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Tag = "改善の見通し,varchar,10,1"
        Me.RadioButton61.Text = "期待できる"
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'RadioButton64
        '
        Me.Panel12.Controls.Add(Me.RadioButton64)
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(120, 1)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Tag = "改善の見通し,varchar,10,2"
        Me.RadioButton64.Text = "期待できない"
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'RadioButton62
        '
        Me.Panel12.Controls.Add(Me.RadioButton62)
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(240, 1)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Tag = "改善の見通し,varchar,10,3"
        Me.RadioButton62.Text = "不明"
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'GroupBox104
        '
        Me.Panel1.Controls.Add(Me.GroupBox104)
        Me.GroupBox104.Location = New System.Drawing.Point(5, 988)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Size = New System.Drawing.Size(935, 92)
        Me.GroupBox104.Text = "（５）医学的管理の必要性"
        '
        'CheckBox132
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox132)
        Me.CheckBox132.AutoSize = True
        Me.CheckBox132.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox132.Name = "CheckBox132"
        Me.CheckBox132.Tag = "医学的管理_訪問診療,varchar,1"
        Me.CheckBox132.Text = "訪問診療"
        Me.CheckBox132.UseVisualStyleBackColor = True
        '
        'CheckBox133
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox133)
        Me.CheckBox133.AutoSize = True
        Me.CheckBox133.Location = New System.Drawing.Point(190, 18)
        Me.CheckBox133.Name = "CheckBox133"
        Me.CheckBox133.Tag = "医学的管理_訪問看護,varchar,1"
        Me.CheckBox133.Text = "訪問看護"
        Me.CheckBox133.UseVisualStyleBackColor = True
        '
        'CheckBox134
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox134)
        Me.CheckBox134.AutoSize = True
        Me.CheckBox134.Location = New System.Drawing.Point(370, 18)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.Tag = "医学的管理_看護職員相談支援,varchar,1"
        Me.CheckBox134.Text = "看護職員による相談・支援"
        Me.CheckBox134.UseVisualStyleBackColor = True
        '
        'CheckBox135
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox135)
        Me.CheckBox135.AutoSize = True
        Me.CheckBox135.Location = New System.Drawing.Point(550, 18)
        Me.CheckBox135.Name = "CheckBox135"
        Me.CheckBox135.Tag = "医学的管理_訪問歯科診療,varchar,1"
        Me.CheckBox135.Text = "訪問歯科診療"
        Me.CheckBox135.UseVisualStyleBackColor = True
        '
        'CheckBox136
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox136)
        Me.CheckBox136.AutoSize = True
        Me.CheckBox136.Location = New System.Drawing.Point(730, 18)
        Me.CheckBox136.Name = "CheckBox136"
        Me.CheckBox136.Tag = "医学的管理_訪問薬剤管理指導,varchar,1"
        Me.CheckBox136.Text = "訪問薬剤管理指導"
        Me.CheckBox136.UseVisualStyleBackColor = True
        '
        'CheckBox137
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox137)
        Me.CheckBox137.AutoSize = True
        Me.CheckBox137.Location = New System.Drawing.Point(10, 40)
        Me.CheckBox137.Name = "CheckBox137"
        Me.CheckBox137.Tag = "医学的管理_訪問リハビリ,varchar,1"
        Me.CheckBox137.Text = "訪問リハビリテーション"
        Me.CheckBox137.UseVisualStyleBackColor = True
        '
        'CheckBox138
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox138)
        Me.CheckBox138.AutoSize = True
        Me.CheckBox138.Location = New System.Drawing.Point(190, 40)
        Me.CheckBox138.Name = "CheckBox138"
        Me.CheckBox138.Tag = "医学的管理_短期入所療養介護,varchar,1"
        Me.CheckBox138.Text = "短期入所療養介護"
        Me.CheckBox138.UseVisualStyleBackColor = True
        '
        'CheckBox139
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox139)
        Me.CheckBox139.AutoSize = True
        Me.CheckBox139.Location = New System.Drawing.Point(370, 40)
        Me.CheckBox139.Name = "CheckBox139"
        Me.CheckBox139.Tag = "医学的管理_訪問歯科衛生指導,varchar,1"
        Me.CheckBox139.Text = "訪問歯科衛生指導"
        Me.CheckBox139.UseVisualStyleBackColor = True
        '
        'CheckBox140
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox140)
        Me.CheckBox140.AutoSize = True
        Me.CheckBox140.Location = New System.Drawing.Point(550, 40)
        Me.CheckBox140.Name = "CheckBox140"
        Me.CheckBox140.Tag = "医学的管理_栄養食事指導,varchar,1"
        Me.CheckBox140.Text = "訪問栄養食事指導"
        Me.CheckBox140.UseVisualStyleBackColor = True
        '
        'CheckBox141
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox141)
        Me.CheckBox141.AutoSize = True
        Me.CheckBox141.Location = New System.Drawing.Point(730, 40)
        Me.CheckBox141.Name = "CheckBox141"
        Me.CheckBox141.Tag = "医学的管理_通所リハ,varchar,1"
        Me.CheckBox141.Text = "通所リハビリテーション"
        Me.CheckBox141.UseVisualStyleBackColor = True
        '
        'CheckBox142
        '
        Me.GroupBox104.Controls.Add(Me.CheckBox142)
        Me.CheckBox142.AutoSize = True
        Me.CheckBox142.Location = New System.Drawing.Point(10, 62)
        Me.CheckBox142.Name = "CheckBox142"
        Me.CheckBox142.Tag = "医学的管理_その他,varchar,1"
        Me.CheckBox142.Text = "その他の医療系サービス"
        Me.CheckBox142.UseVisualStyleBackColor = True
        '
        'TextBox105
        '
        Me.GroupBox104.Controls.Add(Me.TextBox105)
        Me.TextBox105.Location = New System.Drawing.Point(200, 62)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(400, 19)
        Me.TextBox105.Tag = "医学的管理_その他_内容,varchar,4000"
        '
        'GroupBox105
        '
        Me.Panel1.Controls.Add(Me.GroupBox105)
        Me.GroupBox105.Location = New System.Drawing.Point(5, 1086)
        Me.GroupBox105.Name = "GroupBox105"
        Me.GroupBox105.Size = New System.Drawing.Size(935, 98)
        Me.GroupBox105.Text = "（６）サービス提供時における医学的観点からの留意事項"
        '
        'Label118
        '
        Me.GroupBox105.Controls.Add(Me.Label118)
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(10, 23)
        Me.Label118.Name = "Label118"
        Me.Label118.Text = "・血圧"
        '
        'Panel11
        '
        Me.GroupBox105.Controls.Add(Me.Panel11)
        Me.Panel11.Location = New System.Drawing.Point(60, 20)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(160, 20)
        '
        'RadioButton63
        '
        Me.Panel11.Controls.Add(Me.RadioButton63)
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Tag = "介護サービス_血圧,varchar,10,特になし"
        Me.RadioButton63.Text = "特になし"
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'RadioButton71
        '
        Me.Panel11.Controls.Add(Me.RadioButton71)
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(110, 1)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Tag = "介護サービス_血圧,varchar,10,あり"
        Me.RadioButton71.Text = "あり"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'TextBox106
        '
        Me.GroupBox105.Controls.Add(Me.TextBox106)
        Me.TextBox106.Location = New System.Drawing.Point(225, 20)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(235, 19)
        Me.TextBox106.Tag = "介護サービス_血圧_内容,varchar,4000"
        '
        'Label119
        '
        Me.GroupBox105.Controls.Add(Me.Label119)
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(10, 47)
        Me.Label119.Name = "Label119"
        Me.Label119.Text = "・摂食"
        '
        'Panel101
        '
        Me.GroupBox105.Controls.Add(Me.Panel101)
        Me.Panel101.Location = New System.Drawing.Point(60, 44)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(160, 20)
        '
        'RadioButton69
        '
        Me.Panel101.Controls.Add(Me.RadioButton69)
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Tag = "介護サービス_摂食,varchar,10,特になし"
        Me.RadioButton69.Text = "特になし"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'RadioButton70
        '
        Me.Panel101.Controls.Add(Me.RadioButton70)
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(110, 1)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Tag = "介護サービス_摂食,varchar,10,あり"
        Me.RadioButton70.Text = "あり"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'TextBox12
        '
        Me.GroupBox105.Controls.Add(Me.TextBox12)
        Me.TextBox12.Location = New System.Drawing.Point(225, 44)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(235, 19)
        Me.TextBox12.Tag = "介護サービス_摂食_内容,varchar,4000"
        '
        'Label120
        '
        Me.GroupBox105.Controls.Add(Me.Label120)
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(10, 71)
        Me.Label120.Name = "Label120"
        Me.Label120.Text = "・嚥下"
        '
        'Panel102
        '
        Me.GroupBox105.Controls.Add(Me.Panel102)
        Me.Panel102.Location = New System.Drawing.Point(60, 68)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(160, 20)
        '
        'RadioButton101
        '
        Me.Panel102.Controls.Add(Me.RadioButton101)
        Me.RadioButton101.AutoSize = True
        Me.RadioButton101.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton101.Name = "RadioButton101"
        Me.RadioButton101.Tag = "介護サービス_嚥下,varchar,10,特になし"
        Me.RadioButton101.Text = "特になし"
        Me.RadioButton101.UseVisualStyleBackColor = True
        '
        'RadioButton102
        '
        Me.Panel102.Controls.Add(Me.RadioButton102)
        Me.RadioButton102.AutoSize = True
        Me.RadioButton102.Location = New System.Drawing.Point(110, 1)
        Me.RadioButton102.Name = "RadioButton102"
        Me.RadioButton102.Tag = "介護サービス_嚥下,varchar,10,あり"
        Me.RadioButton102.Text = "あり"
        Me.RadioButton102.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.GroupBox105.Controls.Add(Me.TextBox13)
        Me.TextBox13.Location = New System.Drawing.Point(225, 68)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(235, 19)
        Me.TextBox13.Tag = "介護サービス_嚥下_内容,varchar,4000"
        '
        'Label121
        '
        Me.GroupBox105.Controls.Add(Me.Label121)
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(470, 23)
        Me.Label121.Name = "Label121"
        Me.Label121.Text = "・移動"
        '
        'Panel103
        '
        Me.GroupBox105.Controls.Add(Me.Panel103)
        Me.Panel103.Location = New System.Drawing.Point(520, 20)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(160, 20)
        '
        'RadioButton103
        '
        Me.Panel103.Controls.Add(Me.RadioButton103)
        Me.RadioButton103.AutoSize = True
        Me.RadioButton103.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton103.Name = "RadioButton103"
        Me.RadioButton103.Tag = "介護サービス_移動,varchar,10,特になし"
        Me.RadioButton103.Text = "特になし"
        Me.RadioButton103.UseVisualStyleBackColor = True
        '
        'RadioButton104
        '
        Me.Panel103.Controls.Add(Me.RadioButton104)
        Me.RadioButton104.AutoSize = True
        Me.RadioButton104.Location = New System.Drawing.Point(110, 1)
        Me.RadioButton104.Name = "RadioButton104"
        Me.RadioButton104.Tag = "介護サービス_移動,varchar,10,あり"
        Me.RadioButton104.Text = "あり"
        Me.RadioButton104.UseVisualStyleBackColor = True
        '
        'TextBox18
        '
        Me.GroupBox105.Controls.Add(Me.TextBox18)
        Me.TextBox18.Location = New System.Drawing.Point(685, 20)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(235, 19)
        Me.TextBox18.Tag = "介護サービス_移動_内容,varchar,4000"
        '
        'Label122
        '
        Me.GroupBox105.Controls.Add(Me.Label122)
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(470, 47)
        Me.Label122.Name = "Label122"
        Me.Label122.Text = "・運動"
        '
        'Panel104
        '
        Me.GroupBox105.Controls.Add(Me.Panel104)
        Me.Panel104.Location = New System.Drawing.Point(520, 44)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(160, 20)
        '
        'RadioButton105
        '
        Me.Panel104.Controls.Add(Me.RadioButton105)
        Me.RadioButton105.AutoSize = True
        Me.RadioButton105.Location = New System.Drawing.Point(0, 1)
        Me.RadioButton105.Name = "RadioButton105"
        Me.RadioButton105.Tag = "介護サービス_運動,varchar,10,特になし"
        Me.RadioButton105.Text = "特になし"
        Me.RadioButton105.UseVisualStyleBackColor = True
        '
        'RadioButton106
        '
        Me.Panel104.Controls.Add(Me.RadioButton106)
        Me.RadioButton106.AutoSize = True
        Me.RadioButton106.Location = New System.Drawing.Point(110, 1)
        Me.RadioButton106.Name = "RadioButton106"
        Me.RadioButton106.Tag = "介護サービス_運動,varchar,10,あり"
        Me.RadioButton106.Text = "あり"
        Me.RadioButton106.UseVisualStyleBackColor = True
        '
        'TextBox107
        '
        Me.GroupBox105.Controls.Add(Me.TextBox107)
        Me.TextBox107.Location = New System.Drawing.Point(685, 44)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(235, 19)
        Me.TextBox107.Tag = "介護サービス_運動_内容,varchar,4000"
        '
        'Label123
        '
        Me.GroupBox105.Controls.Add(Me.Label123)
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(470, 71)
        Me.Label123.Name = "Label123"
        Me.Label123.Text = "・その他"
        '
        'TextBox14
        '
        Me.GroupBox105.Controls.Add(Me.TextBox14)
        Me.TextBox14.Location = New System.Drawing.Point(545, 68)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(375, 19)
        Me.TextBox14.Tag = "介護サービス_その他,varchar,4000"
        '
        'GroupBox106
        '
        Me.Panel1.Controls.Add(Me.GroupBox106)
        Me.GroupBox106.Location = New System.Drawing.Point(5, 1190)
        Me.GroupBox106.Name = "GroupBox106"
        Me.GroupBox106.Size = New System.Drawing.Size(935, 48)
        Me.GroupBox106.Text = "（７）感染症の有無（有の場合は具体的に記入してください）"
        '
        'Panel105
        '
        Me.GroupBox106.Controls.Add(Me.Panel105)
        Me.Panel105.Location = New System.Drawing.Point(10, 18)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(900, 24)
        '
        'RadioButton107
        '
        Me.Panel105.Controls.Add(Me.RadioButton107)
        Me.RadioButton107.AutoSize = True
        Me.RadioButton107.Location = New System.Drawing.Point(0, 2)
        Me.RadioButton107.Name = "RadioButton107"
        Me.RadioButton107.Tag = "感染症有無,varchar,10,無"
        Me.RadioButton107.Text = "無"
        Me.RadioButton107.UseVisualStyleBackColor = True
        '
        'RadioButton108
        '
        Me.Panel105.Controls.Add(Me.RadioButton108)
        Me.RadioButton108.AutoSize = True
        Me.RadioButton108.Location = New System.Drawing.Point(110, 2)
        Me.RadioButton108.Name = "RadioButton108"
        Me.RadioButton108.Tag = "感染症有無,varchar,10,有"
        Me.RadioButton108.Text = "有"
        Me.RadioButton108.UseVisualStyleBackColor = True
        '
        'TextBox108
        '
        Me.Panel105.Controls.Add(Me.TextBox108)
        Me.TextBox108.Location = New System.Drawing.Point(220, 1)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(400, 19)
        Me.TextBox108.Tag = "感染症有無_内容,varchar,4000"
        '
        'RadioButton109
        '
        Me.Panel105.Controls.Add(Me.RadioButton109)
        Me.RadioButton109.AutoSize = True
        Me.RadioButton109.Location = New System.Drawing.Point(640, 2)
        Me.RadioButton109.Name = "RadioButton109"
        Me.RadioButton109.Tag = "感染症有無,varchar,10,不明"
        Me.RadioButton109.Text = "不明"
        Me.RadioButton109.UseVisualStyleBackColor = True
        '
        'Label124
        '
        Me.Panel1.Controls.Add(Me.Label124)
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(5, 1244)
        Me.Label124.Name = "Label124"
        Me.Label124.Text = " "
        Me.Panel105.ResumeLayout(False)
        Me.Panel105.PerformLayout()
        Me.GroupBox106.ResumeLayout(False)
        Me.GroupBox106.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox105.ResumeLayout(False)
        Me.GroupBox105.PerformLayout()
        Me.GroupBox104.ResumeLayout(False)
        Me.GroupBox104.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupBox103.ResumeLayout(False)
        Me.GroupBox103.PerformLayout()
        Me.GroupBox102.ResumeLayout(False)
        Me.GroupBox102.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox101.ResumeLayout(False)
        Me.GroupBox101.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fガイドラインN0605_医療健康"
        Me.Text = "fガイドラインN0605_医療健康"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Myガイドラインボタン1 As TelmeVik.Myガイドラインボタン
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb認定調査実施日 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl8_1 As System.Windows.Forms.Label
    Friend WithEvents lbl8_2 As System.Windows.Forms.Label
    Friend WithEvents lbl8_3 As System.Windows.Forms.Label
    Friend WithEvents lbl8_4 As System.Windows.Forms.Label
    Friend WithEvents lbl8_5 As System.Windows.Forms.Label
    Friend WithEvents lbl8_6 As System.Windows.Forms.Label
    Friend WithEvents lbl8_7 As System.Windows.Forms.Label
    Friend WithEvents lbl8_8 As System.Windows.Forms.Label
    Friend WithEvents lbl8_9 As System.Windows.Forms.Label
    Friend WithEvents lbl8_10 As System.Windows.Forms.Label
    Friend WithEvents lbl8_11 As System.Windows.Forms.Label
    Friend WithEvents lbl8_12 As System.Windows.Forms.Label
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
End Class
