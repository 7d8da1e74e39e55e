<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f包括的自立支援プログラム_ケアチェック表2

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
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CheckBox98 = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CheckBox97 = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CheckBox99 = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.CheckBox106 = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.CheckBox105 = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.CheckBox104 = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.CheckBox107 = New System.Windows.Forms.CheckBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.CheckBox108 = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.CheckBox111 = New System.Windows.Forms.CheckBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox110 = New System.Windows.Forms.CheckBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.CheckBox109 = New System.Windows.Forms.CheckBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.CheckBox113 = New System.Windows.Forms.CheckBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.CheckBox112 = New System.Windows.Forms.CheckBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox119 = New System.Windows.Forms.CheckBox()
        Me.CheckBox118 = New System.Windows.Forms.CheckBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.CheckBox117 = New System.Windows.Forms.CheckBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.CheckBox116 = New System.Windows.Forms.CheckBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.CheckBox115 = New System.Windows.Forms.CheckBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.CheckBox114 = New System.Windows.Forms.CheckBox()
        Me.CheckBox121 = New System.Windows.Forms.CheckBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.CheckBox120 = New System.Windows.Forms.CheckBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.CheckBox124 = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CheckBox123 = New System.Windows.Forms.CheckBox()
        Me.CheckBox122 = New System.Windows.Forms.CheckBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.CheckBox125 = New System.Windows.Forms.CheckBox()
        Me.CheckBox127 = New System.Windows.Forms.CheckBox()
        Me.CheckBox126 = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.CheckBox129 = New System.Windows.Forms.CheckBox()
        Me.CheckBox128 = New System.Windows.Forms.CheckBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.CheckBox137 = New System.Windows.Forms.CheckBox()
        Me.CheckBox136 = New System.Windows.Forms.CheckBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.CheckBox135 = New System.Windows.Forms.CheckBox()
        Me.CheckBox134 = New System.Windows.Forms.CheckBox()
        Me.CheckBox133 = New System.Windows.Forms.CheckBox()
        Me.CheckBox132 = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.CheckBox131 = New System.Windows.Forms.CheckBox()
        Me.CheckBox130 = New System.Windows.Forms.CheckBox()
        Me.CheckBox142 = New System.Windows.Forms.CheckBox()
        Me.CheckBox143 = New System.Windows.Forms.CheckBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.CheckBox141 = New System.Windows.Forms.CheckBox()
        Me.CheckBox140 = New System.Windows.Forms.CheckBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.CheckBox139 = New System.Windows.Forms.CheckBox()
        Me.CheckBox138 = New System.Windows.Forms.CheckBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.My包括的自立支援プログラムPageButton1 = New TelmeVik.My包括的自立支援プログラムPageButton()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'cmbアセスメント作成日
        '
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.cmbアセスメント作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        '
        'My包括的自立支援プログラムPageButton1
        '
        Me.Controls.Add(Me.My包括的自立支援プログラムPageButton1)
        Me.My包括的自立支援プログラムPageButton1.Location = New System.Drawing.Point(29, 103)
        Me.My包括的自立支援プログラムPageButton1.Name = "My包括的自立支援プログラムPageButton1"
        Me.My包括的自立支援プログラムPageButton1.Size = New System.Drawing.Size(900, 42)
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(16, 150)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(985, 490)
        ' As the print and sheets 1 and 4: the care items under their headings with 提供/家族/予定, the place and
        ' utensil text the print shows, then the points with 有/立案 and the concrete content.
        '
        'Label41
        '
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(10, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 16)
        Me.Label41.Text = "ケアの内容"
        '
        'Label43
        '
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Label43.Location = New System.Drawing.Point(376, 4)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(30, 16)
        Me.Label43.Text = "提供"
        '
        'Label42
        '
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Label42.Location = New System.Drawing.Point(426, 4)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(30, 16)
        Me.Label42.Text = "家族"
        '
        'Label47
        '
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Label47.Location = New System.Drawing.Point(476, 4)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(30, 16)
        Me.Label47.Text = "予定"
        '
        'GroupBox10
        '
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.GroupBox10.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(500, 162)
        Me.GroupBox10.Text = "排尿"
        '
        'Label45
        '
        Me.GroupBox10.Controls.Add(Me.Label45)
        Me.Label45.Location = New System.Drawing.Point(8, 18)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(350, 16)
        Me.Label45.Text = "排尿時の見守り"
        '
        'CheckBox128
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox128)
        Me.CheckBox128.Location = New System.Drawing.Point(372, 19)
        Me.CheckBox128.Name = "CheckBox128"
        Me.CheckBox128.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox128.Tag = "排尿1_提供,varchar"
        Me.CheckBox128.Text = ""
        '
        'CheckBox129
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox129)
        Me.CheckBox129.Location = New System.Drawing.Point(422, 19)
        Me.CheckBox129.Name = "CheckBox129"
        Me.CheckBox129.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox129.Tag = "排尿1_家族,varchar"
        Me.CheckBox129.Text = ""
        '
        'CheckBox126
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox126)
        Me.CheckBox126.Location = New System.Drawing.Point(472, 19)
        Me.CheckBox126.Name = "CheckBox126"
        Me.CheckBox126.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox126.Tag = "排尿1_予定,varchar"
        Me.CheckBox126.Text = ""
        '
        'Label44
        '
        Me.GroupBox10.Controls.Add(Me.Label44)
        Me.Label44.Location = New System.Drawing.Point(8, 38)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(350, 16)
        Me.Label44.Text = "排尿動作援助（衣服の着脱は除く）"
        '
        'CheckBox135
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox135)
        Me.CheckBox135.Location = New System.Drawing.Point(372, 39)
        Me.CheckBox135.Name = "CheckBox135"
        Me.CheckBox135.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox135.Tag = "排尿2_提供,varchar"
        Me.CheckBox135.Text = ""
        '
        'CheckBox136
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox136)
        Me.CheckBox136.Location = New System.Drawing.Point(422, 39)
        Me.CheckBox136.Name = "CheckBox136"
        Me.CheckBox136.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox136.Tag = "排尿2_家族,varchar"
        Me.CheckBox136.Text = ""
        '
        'CheckBox137
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox137)
        Me.CheckBox137.Location = New System.Drawing.Point(472, 39)
        Me.CheckBox137.Name = "CheckBox137"
        Me.CheckBox137.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox137.Tag = "排尿2_予定,varchar"
        Me.CheckBox137.Text = ""
        '
        'Label52
        '
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.Label52.Location = New System.Drawing.Point(8, 58)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(350, 16)
        Me.Label52.Text = "排尿後の後始末"
        '
        'CheckBox132
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox132)
        Me.CheckBox132.Location = New System.Drawing.Point(372, 59)
        Me.CheckBox132.Name = "CheckBox132"
        Me.CheckBox132.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox132.Tag = "排尿3_提供,varchar"
        Me.CheckBox132.Text = ""
        '
        'CheckBox133
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox133)
        Me.CheckBox133.Location = New System.Drawing.Point(422, 59)
        Me.CheckBox133.Name = "CheckBox133"
        Me.CheckBox133.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox133.Tag = "排尿3_家族,varchar"
        Me.CheckBox133.Text = ""
        '
        'CheckBox134
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox134)
        Me.CheckBox134.Location = New System.Drawing.Point(472, 59)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox134.Tag = "排尿3_予定,varchar"
        Me.CheckBox134.Text = ""
        '
        'Label51
        '
        Me.GroupBox10.Controls.Add(Me.Label51)
        Me.Label51.Location = New System.Drawing.Point(8, 78)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(350, 16)
        Me.Label51.Text = "膀胱手圧排尿、叩打法"
        '
        'CheckBox142
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox142)
        Me.CheckBox142.Location = New System.Drawing.Point(372, 79)
        Me.CheckBox142.Name = "CheckBox142"
        Me.CheckBox142.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox142.Tag = "排尿4_提供,varchar"
        Me.CheckBox142.Text = ""
        '
        'CheckBox130
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox130)
        Me.CheckBox130.Location = New System.Drawing.Point(422, 79)
        Me.CheckBox130.Name = "CheckBox130"
        Me.CheckBox130.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox130.Tag = "排尿4_家族,varchar"
        Me.CheckBox130.Text = ""
        '
        'CheckBox131
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox131)
        Me.CheckBox131.Location = New System.Drawing.Point(472, 79)
        Me.CheckBox131.Name = "CheckBox131"
        Me.CheckBox131.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox131.Tag = "排尿4_予定,varchar"
        Me.CheckBox131.Text = ""
        '
        'Label50
        '
        Me.GroupBox10.Controls.Add(Me.Label50)
        Me.Label50.Location = New System.Drawing.Point(8, 98)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(350, 16)
        Me.Label50.Text = "導尿、留置カテーテル交換"
        '
        'CheckBox140
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox140)
        Me.CheckBox140.Location = New System.Drawing.Point(372, 99)
        Me.CheckBox140.Name = "CheckBox140"
        Me.CheckBox140.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox140.Tag = "排尿5_提供,varchar"
        Me.CheckBox140.Text = ""
        '
        'CheckBox141
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox141)
        Me.CheckBox141.Location = New System.Drawing.Point(422, 99)
        Me.CheckBox141.Name = "CheckBox141"
        Me.CheckBox141.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox141.Tag = "排尿5_家族,varchar"
        Me.CheckBox141.Text = ""
        '
        'CheckBox143
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox143)
        Me.CheckBox143.Location = New System.Drawing.Point(472, 99)
        Me.CheckBox143.Name = "CheckBox143"
        Me.CheckBox143.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox143.Tag = "排尿5_予定,varchar"
        Me.CheckBox143.Text = ""
        '
        'Label49
        '
        Me.GroupBox10.Controls.Add(Me.Label49)
        Me.Label49.Location = New System.Drawing.Point(8, 118)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(350, 16)
        Me.Label49.Text = "膀胱洗浄"
        '
        'CheckBox28
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox28)
        Me.CheckBox28.Location = New System.Drawing.Point(372, 119)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox28.Tag = "排尿6_提供,varchar"
        Me.CheckBox28.Text = ""
        '
        'CheckBox138
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox138)
        Me.CheckBox138.Location = New System.Drawing.Point(422, 119)
        Me.CheckBox138.Name = "CheckBox138"
        Me.CheckBox138.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox138.Tag = "排尿6_家族,varchar"
        Me.CheckBox138.Text = ""
        '
        'CheckBox139
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox139)
        Me.CheckBox139.Location = New System.Drawing.Point(472, 119)
        Me.CheckBox139.Name = "CheckBox139"
        Me.CheckBox139.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox139.Tag = "排尿6_予定,varchar"
        Me.CheckBox139.Text = ""
        '
        'Label48
        '
        Me.GroupBox10.Controls.Add(Me.Label48)
        Me.Label48.Location = New System.Drawing.Point(8, 138)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(350, 16)
        Me.Label48.Text = "留置カテーテル・尿量等のチェック"
        '
        'CheckBox61
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox61)
        Me.CheckBox61.Location = New System.Drawing.Point(472, 139)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox61.Tag = "排尿7_予定,varchar"
        Me.CheckBox61.Text = ""
        '
        'GroupBox11
        '
        Me.Panel1.Controls.Add(Me.GroupBox11)
        Me.GroupBox11.Location = New System.Drawing.Point(10, 188)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(500, 142)
        Me.GroupBox11.Text = "排便"
        '
        'Label55
        '
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.Label55.Location = New System.Drawing.Point(8, 18)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(350, 16)
        Me.Label55.Text = "排便時の見守り"
        '
        'CheckBox109
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox109)
        Me.CheckBox109.Location = New System.Drawing.Point(372, 19)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox109.Tag = "排便1_提供,varchar"
        Me.CheckBox109.Text = ""
        '
        'CheckBox110
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox110)
        Me.CheckBox110.Location = New System.Drawing.Point(422, 19)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox110.Tag = "排便1_家族,varchar"
        Me.CheckBox110.Text = ""
        '
        'CheckBox111
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox111)
        Me.CheckBox111.Location = New System.Drawing.Point(472, 19)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox111.Tag = "排便1_予定,varchar"
        Me.CheckBox111.Text = ""
        '
        'Label54
        '
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.Label54.Location = New System.Drawing.Point(8, 38)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(350, 16)
        Me.Label54.Text = "排便動作援助（衣服の着脱は除く）"
        '
        'CheckBox119
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox119)
        Me.CheckBox119.Location = New System.Drawing.Point(372, 39)
        Me.CheckBox119.Name = "CheckBox119"
        Me.CheckBox119.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox119.Tag = "排便2_提供,varchar"
        Me.CheckBox119.Text = ""
        '
        'CheckBox112
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox112)
        Me.CheckBox112.Location = New System.Drawing.Point(422, 39)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox112.Tag = "排便2_家族,varchar"
        Me.CheckBox112.Text = ""
        '
        'CheckBox113
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox113)
        Me.CheckBox113.Location = New System.Drawing.Point(472, 39)
        Me.CheckBox113.Name = "CheckBox113"
        Me.CheckBox113.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox113.Tag = "排便2_予定,varchar"
        Me.CheckBox113.Text = ""
        '
        'Label57
        '
        Me.GroupBox11.Controls.Add(Me.Label57)
        Me.Label57.Location = New System.Drawing.Point(8, 58)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(350, 16)
        Me.Label57.Text = "排便の後始末"
        '
        'CheckBox116
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox116)
        Me.CheckBox116.Location = New System.Drawing.Point(372, 59)
        Me.CheckBox116.Name = "CheckBox116"
        Me.CheckBox116.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox116.Tag = "排便3_提供,varchar"
        Me.CheckBox116.Text = ""
        '
        'CheckBox117
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox117)
        Me.CheckBox117.Location = New System.Drawing.Point(422, 59)
        Me.CheckBox117.Name = "CheckBox117"
        Me.CheckBox117.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox117.Tag = "排便3_家族,varchar"
        Me.CheckBox117.Text = ""
        '
        'CheckBox118
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox118)
        Me.CheckBox118.Location = New System.Drawing.Point(472, 59)
        Me.CheckBox118.Name = "CheckBox118"
        Me.CheckBox118.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox118.Tag = "排便3_予定,varchar"
        Me.CheckBox118.Text = ""
        '
        'Label56
        '
        Me.GroupBox11.Controls.Add(Me.Label56)
        Me.Label56.Location = New System.Drawing.Point(8, 78)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(350, 16)
        Me.Label56.Text = "摘便"
        '
        'CheckBox121
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox121)
        Me.CheckBox121.Location = New System.Drawing.Point(372, 79)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox121.Tag = "排便4_提供,varchar"
        Me.CheckBox121.Text = ""
        '
        'CheckBox114
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox114)
        Me.CheckBox114.Location = New System.Drawing.Point(422, 79)
        Me.CheckBox114.Name = "CheckBox114"
        Me.CheckBox114.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox114.Tag = "排便4_家族,varchar"
        Me.CheckBox114.Text = ""
        '
        'CheckBox115
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox115)
        Me.CheckBox115.Location = New System.Drawing.Point(472, 79)
        Me.CheckBox115.Name = "CheckBox115"
        Me.CheckBox115.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox115.Tag = "排便4_予定,varchar"
        Me.CheckBox115.Text = ""
        '
        'Label58
        '
        Me.GroupBox11.Controls.Add(Me.Label58)
        Me.Label58.Location = New System.Drawing.Point(8, 98)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(350, 16)
        Me.Label58.Text = "浣腸"
        '
        'CheckBox123
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox123)
        Me.CheckBox123.Location = New System.Drawing.Point(372, 99)
        Me.CheckBox123.Name = "CheckBox123"
        Me.CheckBox123.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox123.Tag = "排便5_提供,varchar"
        Me.CheckBox123.Text = ""
        '
        'CheckBox124
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox124)
        Me.CheckBox124.Location = New System.Drawing.Point(422, 99)
        Me.CheckBox124.Name = "CheckBox124"
        Me.CheckBox124.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox124.Tag = "排便5_家族,varchar"
        Me.CheckBox124.Text = ""
        '
        'CheckBox120
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox120)
        Me.CheckBox120.Location = New System.Drawing.Point(472, 99)
        Me.CheckBox120.Name = "CheckBox120"
        Me.CheckBox120.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox120.Tag = "排便5_予定,varchar"
        Me.CheckBox120.Text = ""
        '
        'Label60
        '
        Me.GroupBox11.Controls.Add(Me.Label60)
        Me.Label60.Location = New System.Drawing.Point(8, 118)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(350, 16)
        Me.Label60.Text = "人工肛門のケア"
        '
        'CheckBox127
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox127)
        Me.CheckBox127.Location = New System.Drawing.Point(372, 119)
        Me.CheckBox127.Name = "CheckBox127"
        Me.CheckBox127.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox127.Tag = "排便6_提供,varchar"
        Me.CheckBox127.Text = ""
        '
        'CheckBox125
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox125)
        Me.CheckBox125.Location = New System.Drawing.Point(422, 119)
        Me.CheckBox125.Name = "CheckBox125"
        Me.CheckBox125.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox125.Tag = "排便6_家族,varchar"
        Me.CheckBox125.Text = ""
        '
        'CheckBox122
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox122)
        Me.CheckBox122.Location = New System.Drawing.Point(472, 119)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox122.Tag = "排便6_予定,varchar"
        Me.CheckBox122.Text = ""
        '
        'GroupBox16
        '
        Me.Panel1.Controls.Add(Me.GroupBox16)
        Me.GroupBox16.Location = New System.Drawing.Point(10, 334)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(500, 102)
        Me.GroupBox16.Text = "おむつ交換"
        '
        'Label63
        '
        Me.GroupBox16.Controls.Add(Me.Label63)
        Me.Label63.Location = New System.Drawing.Point(8, 18)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(350, 16)
        Me.Label63.Text = "おむつ交換の必要物品準備"
        '
        'CheckBox101
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox101)
        Me.CheckBox101.Location = New System.Drawing.Point(372, 19)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox101.Tag = "おむつ交換1_提供,varchar"
        Me.CheckBox101.Text = ""
        '
        'CheckBox97
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox97)
        Me.CheckBox97.Location = New System.Drawing.Point(422, 19)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox97.Tag = "おむつ交換1_家族,varchar"
        Me.CheckBox97.Text = ""
        '
        'CheckBox98
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox98)
        Me.CheckBox98.Location = New System.Drawing.Point(472, 19)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox98.Tag = "おむつ交換1_予定,varchar"
        Me.CheckBox98.Text = ""
        '
        'Label62
        '
        Me.GroupBox16.Controls.Add(Me.Label62)
        Me.Label62.Location = New System.Drawing.Point(8, 38)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(350, 16)
        Me.Label62.Text = "おむつ交換の使用物品後始末"
        '
        'CheckBox106
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox106)
        Me.CheckBox106.Location = New System.Drawing.Point(372, 39)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox106.Tag = "おむつ交換2_提供,varchar"
        Me.CheckBox106.Text = ""
        '
        'CheckBox99
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox99)
        Me.CheckBox99.Location = New System.Drawing.Point(422, 39)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox99.Tag = "おむつ交換2_家族,varchar"
        Me.CheckBox99.Text = ""
        '
        'CheckBox100
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox100)
        Me.CheckBox100.Location = New System.Drawing.Point(472, 39)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox100.Tag = "おむつ交換2_予定,varchar"
        Me.CheckBox100.Text = ""
        '
        'Label61
        '
        Me.GroupBox16.Controls.Add(Me.Label61)
        Me.Label61.Location = New System.Drawing.Point(8, 58)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(350, 16)
        Me.Label61.Text = "おむつの点検・確認"
        '
        'CheckBox103
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox103)
        Me.CheckBox103.Location = New System.Drawing.Point(372, 59)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox103.Tag = "おむつ交換3_提供,varchar"
        Me.CheckBox103.Text = ""
        '
        'CheckBox104
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox104)
        Me.CheckBox104.Location = New System.Drawing.Point(422, 59)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox104.Tag = "おむつ交換3_家族,varchar"
        Me.CheckBox104.Text = ""
        '
        'CheckBox105
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox105)
        Me.CheckBox105.Location = New System.Drawing.Point(472, 59)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox105.Tag = "おむつ交換3_予定,varchar"
        Me.CheckBox105.Text = ""
        '
        'Label66
        '
        Me.GroupBox16.Controls.Add(Me.Label66)
        Me.Label66.Location = New System.Drawing.Point(8, 78)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(350, 16)
        Me.Label66.Text = "おむつの除去・装着"
        '
        'CheckBox108
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox108)
        Me.CheckBox108.Location = New System.Drawing.Point(372, 79)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox108.Tag = "おむつ交換4_提供,varchar"
        Me.CheckBox108.Text = ""
        '
        'CheckBox107
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox107)
        Me.CheckBox107.Location = New System.Drawing.Point(422, 79)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox107.Tag = "おむつ交換4_家族,varchar"
        Me.CheckBox107.Text = ""
        '
        'CheckBox102
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox102)
        Me.CheckBox102.Location = New System.Drawing.Point(472, 79)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox102.Tag = "おむつ交換4_予定,varchar"
        Me.CheckBox102.Text = ""
        '
        'Label46
        '
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(540, 4)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(200, 16)
        Me.Label46.Text = "ケア提供の場所／使用器具等"
        '
        'GroupBox4
        '
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.GroupBox4.Location = New System.Drawing.Point(540, 22)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(420, 44)
        Me.GroupBox4.Text = "排泄場所"
        '
        'Label53
        '
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.Label53.Location = New System.Drawing.Point(8, 20)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(66, 16)
        Me.Label53.Text = "その他："
        '
        'TextBox3
        '
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Location = New System.Drawing.Point(80, 17)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(330, 19)
        Me.TextBox3.Tag = "排泄場所_その他_内容,varchar"
        '
        'GroupBox5
        '
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.GroupBox5.Location = New System.Drawing.Point(540, 70)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(420, 329)
        Me.GroupBox5.Text = "排泄用具"
        '
        'Label59
        '
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.Label59.Location = New System.Drawing.Point(8, 20)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(66, 16)
        Me.Label59.Text = "自助具："
        '
        'TextBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Location = New System.Drawing.Point(80, 17)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(330, 19)
        Me.TextBox5.Tag = "排泄用具_自助具_内容,varchar"
        '
        'Label64
        '
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.Label64.Location = New System.Drawing.Point(8, 42)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(66, 16)
        Me.Label64.Text = "その他："
        '
        'TextBox9
        '
        Me.GroupBox5.Controls.Add(Me.TextBox9)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Location = New System.Drawing.Point(80, 39)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(330, 19)
        Me.TextBox9.Tag = "排泄用具_その他_内容,varchar"
        ' The spare rows hold aids the print lists by the name typed in.
        '
        'Label67
        '
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.Label67.Location = New System.Drawing.Point(8, 64)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(66, 16)
        Me.Label67.Text = "予備："
        '
        'TextBox8
        '
        Me.GroupBox5.Controls.Add(Me.TextBox8)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Location = New System.Drawing.Point(80, 61)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(330, 19)
        Me.TextBox8.Tag = "排泄用具_予備1_内容,varchar"
        '
        'TextBox7
        '
        Me.GroupBox5.Controls.Add(Me.TextBox7)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Location = New System.Drawing.Point(80, 83)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(330, 19)
        Me.TextBox7.Tag = "排泄用具_予備2_内容,varchar"
        '
        'TextBox14
        '
        Me.GroupBox5.Controls.Add(Me.TextBox14)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Location = New System.Drawing.Point(80, 105)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(330, 19)
        Me.TextBox14.Tag = "排泄用具_予備3_内容,varchar"
        '
        'TextBox13
        '
        Me.GroupBox5.Controls.Add(Me.TextBox13)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Location = New System.Drawing.Point(80, 127)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(330, 19)
        Me.TextBox13.Tag = "排泄用具_予備4_内容,varchar"
        '
        'TextBox12
        '
        Me.GroupBox5.Controls.Add(Me.TextBox12)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Location = New System.Drawing.Point(80, 149)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(330, 19)
        Me.TextBox12.Tag = "排泄用具_予備5_内容,varchar"
        '
        'TextBox11
        '
        Me.GroupBox5.Controls.Add(Me.TextBox11)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Location = New System.Drawing.Point(80, 171)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(330, 19)
        Me.TextBox11.Tag = "排泄用具_予備6_内容,varchar"
        '
        'TextBox4
        '
        Me.GroupBox5.Controls.Add(Me.TextBox4)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Location = New System.Drawing.Point(80, 193)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(330, 19)
        Me.TextBox4.Tag = "排泄用具_予備7_内容,varchar"
        '
        'TextBox6
        '
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Location = New System.Drawing.Point(80, 215)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(330, 19)
        Me.TextBox6.Tag = "排泄用具_予備8_内容,varchar"
        '
        'TextBox10
        '
        Me.GroupBox5.Controls.Add(Me.TextBox10)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Location = New System.Drawing.Point(80, 237)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(330, 19)
        Me.TextBox10.Tag = "排泄用具_予備9_内容,varchar"
        '
        'TextBox17
        '
        Me.GroupBox5.Controls.Add(Me.TextBox17)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Location = New System.Drawing.Point(80, 259)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(330, 19)
        Me.TextBox17.Tag = "排泄用具_予備10_内容,varchar"
        '
        'TextBox16
        '
        Me.GroupBox5.Controls.Add(Me.TextBox16)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Location = New System.Drawing.Point(80, 281)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(330, 19)
        Me.TextBox16.Tag = "排泄用具_予備11_内容,varchar"
        '
        'TextBox15
        '
        Me.GroupBox5.Controls.Add(Me.TextBox15)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Location = New System.Drawing.Point(80, 303)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(330, 19)
        Me.TextBox15.Tag = "排泄用具_予備12_内容,varchar"
        '
        'Label65
        '
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Label65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(10, 446)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(500, 16)
        Me.Label65.Text = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
        '
        'GroupBox6
        '
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.GroupBox6.Location = New System.Drawing.Point(540, 466)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(420, 272)
        Me.GroupBox6.Text = "具体的内容／対応するケア項目"
        '
        'TextBox2
        '
        Me.GroupBox6.Controls.Add(Me.TextBox2)
        Me.TextBox2.Multiline = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Location = New System.Drawing.Point(8, 18)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(404, 246)
        Me.TextBox2.Tag = "具体的内容,varchar"
        '
        'Label13
        '
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Label13.Location = New System.Drawing.Point(10, 746)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(700, 16)
        Me.Label13.Text = "※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
        '
        'GroupBox7
        '
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 766)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(10, 10)
        Me.GroupBox7.Text = ""
        Me.GroupBox7.Visible = False
        '
        'gb問題課題
        '
        Me.gb問題課題 = New System.Windows.Forms.GroupBox()
        Me.Panel1.Controls.Add(Me.gb問題課題)
        Me.gb問題課題.Location = New System.Drawing.Point(10, 466)
        Me.gb問題課題.Name = "gb問題課題"
        Me.gb問題課題.Size = New System.Drawing.Size(500, 272)
        Me.gb問題課題.Text = "問題点や解決すべき課題等（有・立案）"
        Me.chk問題課題_有_1 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_1)
        Me.chk問題課題_有_1.Location = New System.Drawing.Point(8, 18)
        Me.chk問題課題_有_1.Name = "chk問題課題_有_1"
        Me.chk問題課題_有_1.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_1.Tag = "問題課題_有_1"
        Me.chk問題課題_有_1.Text = "①本人の訴えや希望"
        Me.chk問題課題_立案_1 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_1)
        Me.chk問題課題_立案_1.Location = New System.Drawing.Point(330, 18)
        Me.chk問題課題_立案_1.Name = "chk問題課題_立案_1"
        Me.chk問題課題_立案_1.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_1.Tag = "問題課題_立案_1"
        Me.chk問題課題_立案_1.Text = "立案"
        Me.chk問題課題_有_2 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_2)
        Me.chk問題課題_有_2.Location = New System.Drawing.Point(8, 40)
        Me.chk問題課題_有_2.Name = "chk問題課題_有_2"
        Me.chk問題課題_有_2.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_2.Tag = "問題課題_有_2"
        Me.chk問題課題_有_2.Text = "②家族の訴えや希望"
        Me.chk問題課題_立案_2 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_2)
        Me.chk問題課題_立案_2.Location = New System.Drawing.Point(330, 40)
        Me.chk問題課題_立案_2.Name = "chk問題課題_立案_2"
        Me.chk問題課題_立案_2.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_2.Tag = "問題課題_立案_2"
        Me.chk問題課題_立案_2.Text = "立案"
        Me.chk問題課題_有_3 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_3)
        Me.chk問題課題_有_3.Location = New System.Drawing.Point(8, 62)
        Me.chk問題課題_有_3.Name = "chk問題課題_有_3"
        Me.chk問題課題_有_3.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_3.Tag = "問題課題_有_3"
        Me.chk問題課題_有_3.Text = "③医療面での指示・管理等"
        Me.chk問題課題_立案_3 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_3)
        Me.chk問題課題_立案_3.Location = New System.Drawing.Point(330, 62)
        Me.chk問題課題_立案_3.Name = "chk問題課題_立案_3"
        Me.chk問題課題_立案_3.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_3.Tag = "問題課題_立案_3"
        Me.chk問題課題_立案_3.Text = "立案"
        Me.chk問題課題_有_4 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_4)
        Me.chk問題課題_有_4.Location = New System.Drawing.Point(8, 84)
        Me.chk問題課題_有_4.Name = "chk問題課題_有_4"
        Me.chk問題課題_有_4.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_4.Tag = "問題課題_有_4"
        Me.chk問題課題_有_4.Text = "④代替ケアの可能性"
        Me.chk問題課題_立案_4 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_4)
        Me.chk問題課題_立案_4.Location = New System.Drawing.Point(330, 84)
        Me.chk問題課題_立案_4.Name = "chk問題課題_立案_4"
        Me.chk問題課題_立案_4.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_4.Tag = "問題課題_立案_4"
        Me.chk問題課題_立案_4.Text = "立案"
        Me.chk問題課題_有_5 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_5)
        Me.chk問題課題_有_5.Location = New System.Drawing.Point(8, 106)
        Me.chk問題課題_有_5.Name = "chk問題課題_有_5"
        Me.chk問題課題_有_5.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_5.Tag = "問題課題_有_5"
        Me.chk問題課題_有_5.Text = "⑤移乗・移動面での問題等"
        Me.chk問題課題_立案_5 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_5)
        Me.chk問題課題_立案_5.Location = New System.Drawing.Point(330, 106)
        Me.chk問題課題_立案_5.Name = "chk問題課題_立案_5"
        Me.chk問題課題_立案_5.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_5.Tag = "問題課題_立案_5"
        Me.chk問題課題_立案_5.Text = "立案"
        Me.chk問題課題_有_6 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_6)
        Me.chk問題課題_有_6.Location = New System.Drawing.Point(8, 128)
        Me.chk問題課題_有_6.Name = "chk問題課題_有_6"
        Me.chk問題課題_有_6.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_6.Tag = "問題課題_有_6"
        Me.chk問題課題_有_6.Text = "⑥排泄動作面での問題等"
        Me.chk問題課題_立案_6 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_6)
        Me.chk問題課題_立案_6.Location = New System.Drawing.Point(330, 128)
        Me.chk問題課題_立案_6.Name = "chk問題課題_立案_6"
        Me.chk問題課題_立案_6.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_6.Tag = "問題課題_立案_6"
        Me.chk問題課題_立案_6.Text = "立案"
        Me.chk問題課題_有_7 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_7)
        Me.chk問題課題_有_7.Location = New System.Drawing.Point(8, 150)
        Me.chk問題課題_有_7.Name = "chk問題課題_有_7"
        Me.chk問題課題_有_7.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_7.Tag = "問題課題_有_7"
        Me.chk問題課題_有_7.Text = "⑦尿意・便意面での問題等"
        Me.chk問題課題_立案_7 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_7)
        Me.chk問題課題_立案_7.Location = New System.Drawing.Point(330, 150)
        Me.chk問題課題_立案_7.Name = "chk問題課題_立案_7"
        Me.chk問題課題_立案_7.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_7.Tag = "問題課題_立案_7"
        Me.chk問題課題_立案_7.Text = "立案"
        Me.chk問題課題_有_8 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_8)
        Me.chk問題課題_有_8.Location = New System.Drawing.Point(8, 172)
        Me.chk問題課題_有_8.Name = "chk問題課題_有_8"
        Me.chk問題課題_有_8.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_8.Tag = "問題課題_有_8"
        Me.chk問題課題_有_8.Text = "⑧失禁面での問題等"
        Me.chk問題課題_立案_8 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_8)
        Me.chk問題課題_立案_8.Location = New System.Drawing.Point(330, 172)
        Me.chk問題課題_立案_8.Name = "chk問題課題_立案_8"
        Me.chk問題課題_立案_8.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_8.Tag = "問題課題_立案_8"
        Me.chk問題課題_立案_8.Text = "立案"
        Me.chk問題課題_有_9 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_9)
        Me.chk問題課題_有_9.Location = New System.Drawing.Point(8, 194)
        Me.chk問題課題_有_9.Name = "chk問題課題_有_9"
        Me.chk問題課題_有_9.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_9.Tag = "問題課題_有_9"
        Me.chk問題課題_有_9.Text = "⑨排尿量や回数面での問題等"
        Me.chk問題課題_立案_9 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_9)
        Me.chk問題課題_立案_9.Location = New System.Drawing.Point(330, 194)
        Me.chk問題課題_立案_9.Name = "chk問題課題_立案_9"
        Me.chk問題課題_立案_9.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_9.Tag = "問題課題_立案_9"
        Me.chk問題課題_立案_9.Text = "立案"
        Me.chk問題課題_有_10 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_10)
        Me.chk問題課題_有_10.Location = New System.Drawing.Point(8, 216)
        Me.chk問題課題_有_10.Name = "chk問題課題_有_10"
        Me.chk問題課題_有_10.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_10.Tag = "問題課題_有_10"
        Me.chk問題課題_有_10.Text = "⑩排便量や回数面での問題等"
        Me.chk問題課題_立案_10 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_10)
        Me.chk問題課題_立案_10.Location = New System.Drawing.Point(330, 216)
        Me.chk問題課題_立案_10.Name = "chk問題課題_立案_10"
        Me.chk問題課題_立案_10.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_10.Tag = "問題課題_立案_10"
        Me.chk問題課題_立案_10.Text = "立案"
        Me.chk問題課題_有_11 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_有_11)
        Me.chk問題課題_有_11.Location = New System.Drawing.Point(8, 238)
        Me.chk問題課題_有_11.Name = "chk問題課題_有_11"
        Me.chk問題課題_有_11.Size = New System.Drawing.Size(300, 18)
        Me.chk問題課題_有_11.Tag = "問題課題_有_11"
        Me.chk問題課題_有_11.Text = "⑪その他の問題等"
        Me.chk問題課題_立案_11 = New System.Windows.Forms.CheckBox()
        Me.gb問題課題.Controls.Add(Me.chk問題課題_立案_11)
        Me.chk問題課題_立案_11.Location = New System.Drawing.Point(330, 238)
        Me.chk問題課題_立案_11.Name = "chk問題課題_立案_11"
        Me.chk問題課題_立案_11.Size = New System.Drawing.Size(120, 18)
        Me.chk問題課題_立案_11.Tag = "問題課題_立案_11"
        Me.chk問題課題_立案_11.Text = "立案"
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f包括的自立支援プログラム_ケアチェック表2"
        Me.Text = "f包括的自立支援プログラム_ケアチェック表2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents My包括的自立支援プログラムPageButton1 As TelmeVik.My包括的自立支援プログラムPageButton
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox61 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gb問題課題 As System.Windows.Forms.GroupBox
    Friend WithEvents chk問題課題_有_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_有_11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk問題課題_立案_11 As System.Windows.Forms.CheckBox
End Class
