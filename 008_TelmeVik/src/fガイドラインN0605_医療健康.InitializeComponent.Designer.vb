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
        Me.RadioButton36 = New System.Windows.Forms.RadioButton()
        Me.CheckBox87 = New System.Windows.Forms.CheckBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.CheckBox86 = New System.Windows.Forms.CheckBox()
        Me.CheckBox85 = New System.Windows.Forms.CheckBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.CheckBox59 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.CheckBox78 = New System.Windows.Forms.CheckBox()
        Me.CheckBox79 = New System.Windows.Forms.CheckBox()
        Me.CheckBox80 = New System.Windows.Forms.CheckBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.CheckBox92 = New System.Windows.Forms.CheckBox()
        Me.CheckBox91 = New System.Windows.Forms.CheckBox()
        Me.CheckBox90 = New System.Windows.Forms.CheckBox()
        Me.CheckBox89 = New System.Windows.Forms.CheckBox()
        Me.CheckBox88 = New System.Windows.Forms.CheckBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox74 = New System.Windows.Forms.CheckBox()
        Me.CheckBox73 = New System.Windows.Forms.CheckBox()
        Me.CheckBox72 = New System.Windows.Forms.CheckBox()
        Me.CheckBox68 = New System.Windows.Forms.CheckBox()
        Me.CheckBox69 = New System.Windows.Forms.CheckBox()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox71 = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.RadioButton84 = New System.Windows.Forms.RadioButton()
        Me.RadioButton85 = New System.Windows.Forms.RadioButton()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.RadioButton67 = New System.Windows.Forms.RadioButton()
        Me.RadioButton68 = New System.Windows.Forms.RadioButton()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.RadioButton65 = New System.Windows.Forms.RadioButton()
        Me.RadioButton66 = New System.Windows.Forms.RadioButton()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RadioButton61 = New System.Windows.Forms.RadioButton()
        Me.RadioButton64 = New System.Windows.Forms.RadioButton()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RadioButton62 = New System.Windows.Forms.RadioButton()
        Me.RadioButton63 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.RadioButton71 = New System.Windows.Forms.RadioButton()
        Me.RadioButton69 = New System.Windows.Forms.RadioButton()
        Me.RadioButton70 = New System.Windows.Forms.RadioButton()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox()
        Me.lbl8_1 = New System.Windows.Forms.Label()
        Me.lbl8_2 = New System.Windows.Forms.Label()
        Me.lbl8_3 = New System.Windows.Forms.Label()
        Me.lbl8_4 = New System.Windows.Forms.Label()
        Me.lbl8_5 = New System.Windows.Forms.Label()
        Me.lbl8_6 = New System.Windows.Forms.Label()
        Me.lbl8_7 = New System.Windows.Forms.Label()
        Me.lbl8_8 = New System.Windows.Forms.Label()
        Me.lbl8_9 = New System.Windows.Forms.Label()
        Me.lbl8_10 = New System.Windows.Forms.Label()
        Me.lbl8_11 = New System.Windows.Forms.Label()
        Me.lbl8_12 = New System.Windows.Forms.Label()
        Me.txt8 = New TelmeVik.TransTextbox()
        Me.Panel18.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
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
        'RadioButton36
        '
        Me.Controls.Add(Me.RadioButton36)
        Me.RadioButton36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton36.AutoSize = True
        Me.RadioButton36.Location = New System.Drawing.Point(10, 150)
        Me.RadioButton36.Name = "RadioButton36"
        Me.RadioButton36.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton36.Text = "RadioButton36"
        '
        'CheckBox87
        '
        Me.Controls.Add(Me.CheckBox87)
        Me.CheckBox87.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox87.AutoSize = True
        Me.CheckBox87.Location = New System.Drawing.Point(138, 150)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox87.Tag = "G01_バイタルサインのチェック_現状,varchar"
        Me.CheckBox87.Text = "G01_バイタルサインのチェック_現状"
        '
        'Panel18
        '
        Me.Controls.Add(Me.Panel18)
        '
        'RadioButton6
        '
        Me.Panel18.Controls.Add(Me.RadioButton6)
        Me.RadioButton6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton6.Text = "RadioButton6"
        '
        'RadioButton8
        '
        Me.Panel18.Controls.Add(Me.RadioButton8)
        Me.RadioButton8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(136, 18)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton8.Text = "RadioButton8"
        '
        'RadioButton7
        '
        Me.Panel18.Controls.Add(Me.RadioButton7)
        Me.RadioButton7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(264, 18)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton7.Text = "RadioButton7"
        '
        'CheckBox86
        '
        Me.Panel18.Controls.Add(Me.CheckBox86)
        Me.CheckBox86.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox86.AutoSize = True
        Me.CheckBox86.Location = New System.Drawing.Point(8, 40)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox86.Tag = "G01_バイタルサインのチェック_計画,varchar"
        Me.CheckBox86.Text = "G01_バイタルサインのチェック_計画"
        '
        'CheckBox85
        '
        Me.Panel18.Controls.Add(Me.CheckBox85)
        Me.CheckBox85.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox85.AutoSize = True
        Me.CheckBox85.Location = New System.Drawing.Point(196, 40)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox85.Tag = "G02_定期的な症状観察_現状,varchar"
        Me.CheckBox85.Text = "G02_定期的な症状観察_現状"
        '
        'Label74
        '
        Me.Panel18.Controls.Add(Me.Label74)
        Me.Label74.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(8, 62)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(120, 12)
        Me.Label74.Text = "Label74"
        '
        'Label73
        '
        Me.Panel18.Controls.Add(Me.Label73)
        Me.Label73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(136, 62)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(120, 12)
        Me.Label73.Text = "Label73"
        '
        'Label72
        '
        Me.Panel18.Controls.Add(Me.Label72)
        Me.Label72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(264, 62)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(120, 12)
        Me.Label72.Text = "Label72"
        Me.Panel18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel18.Location = New System.Drawing.Point(10, 176)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(465, 82)
        '
        'GroupBox21
        '
        Me.Controls.Add(Me.GroupBox21)
        '
        'CheckBox45
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox45)
        Me.CheckBox45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.Location = New System.Drawing.Point(8, 18)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox45.Tag = "G02_定期的な症状観察_計画,varchar"
        Me.CheckBox45.Text = "G02_定期的な症状観察_計画"
        '
        'CheckBox59
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox59)
        Me.CheckBox59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox59.AutoSize = True
        Me.CheckBox59.Location = New System.Drawing.Point(196, 18)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox59.Tag = "G03_内服薬_現状,varchar"
        Me.CheckBox59.Text = "G03_内服薬_現状"
        '
        'CheckBox61
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox61)
        Me.CheckBox61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Location = New System.Drawing.Point(8, 40)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox61.Tag = "G03_内服薬_計画,varchar"
        Me.CheckBox61.Text = "G03_内服薬_計画"
        '
        'CheckBox62
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox62)
        Me.CheckBox62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(196, 40)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox62.Tag = "G04_坐薬_現状,varchar"
        Me.CheckBox62.Text = "G04_坐薬_現状"
        '
        'CheckBox63
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox63)
        Me.CheckBox63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(8, 62)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox63.Tag = "G04_坐薬_計画,varchar"
        Me.CheckBox63.Text = "G04_坐薬_計画"
        '
        'CheckBox64
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox64)
        Me.CheckBox64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(196, 62)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox64.Tag = "G05_眼耳鼻外用薬使用_現状,varchar"
        Me.CheckBox64.Text = "G05_眼耳鼻外用薬使用_現状"
        '
        'TextBox15
        '
        Me.GroupBox21.Controls.Add(Me.TextBox15)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(8, 84)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(300, 19)
        Me.TextBox15.Tag = "K1_測定観察_要援助,varchar"
        '
        'Label7
        '
        Me.GroupBox21.Controls.Add(Me.Label7)
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(316, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 12)
        Me.Label7.Text = "Label7"
        '
        'CheckBox65
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox65)
        Me.CheckBox65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(8, 109)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox65.Tag = "G05_眼耳鼻外用薬使用_計画,varchar"
        Me.CheckBox65.Text = "G05_眼耳鼻外用薬使用_計画"
        '
        'CheckBox66
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox66)
        Me.CheckBox66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Location = New System.Drawing.Point(196, 109)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox66.Tag = "G06_温冷あん法_現状,varchar"
        Me.CheckBox66.Text = "G06_温冷あん法_現状"
        '
        'CheckBox78
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox78)
        Me.CheckBox78.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox78.AutoSize = True
        Me.CheckBox78.Location = New System.Drawing.Point(8, 131)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox78.Tag = "G06_温冷あん法_計画,varchar"
        Me.CheckBox78.Text = "G06_温冷あん法_計画"
        '
        'CheckBox79
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox79)
        Me.CheckBox79.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox79.AutoSize = True
        Me.CheckBox79.Location = New System.Drawing.Point(196, 131)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox79.Tag = "G07_注射_現状,varchar"
        Me.CheckBox79.Text = "G07_注射_現状"
        '
        'CheckBox80
        '
        Me.GroupBox21.Controls.Add(Me.CheckBox80)
        Me.CheckBox80.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.Location = New System.Drawing.Point(8, 153)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox80.Tag = "G07_注射_計画,varchar"
        Me.CheckBox80.Text = "G07_注射_計画"
        Me.GroupBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox21.Location = New System.Drawing.Point(485, 176)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(465, 177)
        Me.GroupBox21.Text = "GroupBox21"
        '
        'GroupBox20
        '
        Me.Controls.Add(Me.GroupBox20)
        '
        'Label82
        '
        Me.GroupBox20.Controls.Add(Me.Label82)
        Me.Label82.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(8, 18)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(120, 12)
        Me.Label82.Text = "Label82"
        '
        'TextBox8
        '
        Me.GroupBox20.Controls.Add(Me.TextBox8)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(136, 18)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(300, 19)
        Me.TextBox8.Tag = "K2_薬剤の管理_要援助,varchar"
        '
        'CheckBox92
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox92)
        Me.CheckBox92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox92.AutoSize = True
        Me.CheckBox92.Location = New System.Drawing.Point(8, 43)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox92.Tag = "G08_吸引_現状,varchar"
        Me.CheckBox92.Text = "G08_吸引_現状"
        '
        'CheckBox91
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox91)
        Me.CheckBox91.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox91.AutoSize = True
        Me.CheckBox91.Location = New System.Drawing.Point(196, 43)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox91.Tag = "G08_吸引_計画,varchar"
        Me.CheckBox91.Text = "G08_吸引_計画"
        '
        'CheckBox90
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox90)
        Me.CheckBox90.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox90.AutoSize = True
        Me.CheckBox90.Location = New System.Drawing.Point(8, 65)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox90.Tag = "G09_吸入_現状,varchar"
        Me.CheckBox90.Text = "G09_吸入_現状"
        '
        'CheckBox89
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox89)
        Me.CheckBox89.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox89.AutoSize = True
        Me.CheckBox89.Location = New System.Drawing.Point(196, 65)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox89.Tag = "G09_吸入_計画,varchar"
        Me.CheckBox89.Text = "G09_吸入_計画"
        '
        'CheckBox88
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox88)
        Me.CheckBox88.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox88.AutoSize = True
        Me.CheckBox88.Location = New System.Drawing.Point(8, 87)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox88.Tag = "G10_自己注射_現状,varchar"
        Me.CheckBox88.Text = "G10_自己注射_現状"
        '
        'TextBox9
        '
        Me.GroupBox20.Controls.Add(Me.TextBox9)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(8, 109)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(300, 19)
        Me.TextBox9.Tag = "K3_薬剤の使用_要援助,varchar"
        '
        'CheckBox67
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox67)
        Me.CheckBox67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Location = New System.Drawing.Point(8, 134)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox67.Tag = "G10_自己注射_計画,varchar"
        Me.CheckBox67.Text = "G10_自己注射_計画"
        '
        'Label14
        '
        Me.GroupBox20.Controls.Add(Me.Label14)
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(196, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 12)
        Me.Label14.Text = "Label14"
        '
        'Label15
        '
        Me.GroupBox20.Controls.Add(Me.Label15)
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(324, 134)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 12)
        Me.Label15.Text = "Label15"
        '
        'Label16
        '
        Me.GroupBox20.Controls.Add(Me.Label16)
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 156)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 12)
        Me.Label16.Text = "Label16"
        '
        'CheckBox77
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox77)
        Me.CheckBox77.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Location = New System.Drawing.Point(136, 156)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox77.Tag = "G11_経管栄養法_現状,varchar"
        Me.CheckBox77.Text = "G11_経管栄養法_現状"
        '
        'CheckBox74
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox74)
        Me.CheckBox74.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox74.AutoSize = True
        Me.CheckBox74.Location = New System.Drawing.Point(8, 178)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox74.Tag = "G11_経管栄養法_計画,varchar"
        Me.CheckBox74.Text = "G11_経管栄養法_計画"
        '
        'CheckBox73
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox73)
        Me.CheckBox73.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox73.AutoSize = True
        Me.CheckBox73.Location = New System.Drawing.Point(196, 178)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox73.Tag = "G12_中心静脈栄養法_現状,varchar"
        Me.CheckBox73.Text = "G12_中心静脈栄養法_現状"
        '
        'CheckBox72
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox72)
        Me.CheckBox72.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox72.AutoSize = True
        Me.CheckBox72.Location = New System.Drawing.Point(8, 200)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox72.Tag = "G12_中心静脈栄養法_計画,varchar"
        Me.CheckBox72.Text = "G12_中心静脈栄養法_計画"
        '
        'CheckBox68
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox68)
        Me.CheckBox68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Location = New System.Drawing.Point(196, 200)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox68.Tag = "G13_酸素療法_現状,varchar"
        Me.CheckBox68.Text = "G13_酸素療法_現状"
        '
        'CheckBox69
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox69)
        Me.CheckBox69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.Location = New System.Drawing.Point(8, 222)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox69.Tag = "G13_酸素療法_計画,varchar"
        Me.CheckBox69.Text = "G13_酸素療法_計画"
        '
        'CheckBox70
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox70)
        Me.CheckBox70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.Location = New System.Drawing.Point(196, 222)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox70.Tag = "G14_人工呼吸療法_現状,varchar"
        Me.CheckBox70.Text = "G14_人工呼吸療法_現状"
        '
        'CheckBox71
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox71)
        Me.CheckBox71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(8, 244)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox71.Tag = "G14_人工呼吸療法_計画,varchar"
        Me.CheckBox71.Text = "G14_人工呼吸療法_計画"
        Me.GroupBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(10, 266)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(465, 268)
        Me.GroupBox20.Text = "GroupBox20"
        '
        'GroupBox6
        '
        Me.Controls.Add(Me.GroupBox6)
        Me.GroupBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(485, 361)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(465, 24)
        Me.GroupBox6.Text = "GroupBox6"
        '
        'GroupBox22
        '
        Me.Controls.Add(Me.GroupBox22)
        '
        'TextBox10
        '
        Me.GroupBox22.Controls.Add(Me.TextBox10)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(8, 18)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(300, 19)
        Me.TextBox10.Tag = "K4_受診検査介助_要援助,varchar"
        '
        'Label19
        '
        Me.GroupBox22.Controls.Add(Me.Label19)
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(316, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 12)
        Me.Label19.Text = "Label19"
        '
        'Label20
        '
        Me.GroupBox22.Controls.Add(Me.Label20)
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 43)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 12)
        Me.Label20.Text = "Label20"
        Me.GroupBox22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox22.Location = New System.Drawing.Point(485, 393)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(465, 63)
        Me.GroupBox22.Text = "GroupBox22"
        '
        'Panel22
        '
        Me.Controls.Add(Me.Panel22)
        '
        'RadioButton84
        '
        Me.Panel22.Controls.Add(Me.RadioButton84)
        Me.RadioButton84.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton84.AutoSize = True
        Me.RadioButton84.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton84.Name = "RadioButton84"
        Me.RadioButton84.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton84.Text = "RadioButton84"
        '
        'RadioButton85
        '
        Me.Panel22.Controls.Add(Me.RadioButton85)
        Me.RadioButton85.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton85.AutoSize = True
        Me.RadioButton85.Location = New System.Drawing.Point(136, 18)
        Me.RadioButton85.Name = "RadioButton85"
        Me.RadioButton85.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton85.Text = "RadioButton85"
        '
        'TextBox17
        '
        Me.Panel22.Controls.Add(Me.TextBox17)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(8, 40)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(300, 19)
        Me.TextBox17.Tag = "K5_リハビリ_要援助,varchar"
        '
        'Label64
        '
        Me.Panel22.Controls.Add(Me.Label64)
        Me.Label64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(316, 40)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(120, 12)
        Me.Label64.Text = "Label64"
        '
        'Label25
        '
        Me.Panel22.Controls.Add(Me.Label25)
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 65)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 12)
        Me.Label25.Text = "Label25"
        '
        'TextBox16
        '
        Me.Panel22.Controls.Add(Me.TextBox16)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(136, 65)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(300, 19)
        Me.TextBox16.Tag = "K6_医療処置の管理_要援助,varchar"
        '
        'Label27
        '
        Me.Panel22.Controls.Add(Me.Label27)
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 90)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 12)
        Me.Label27.Text = "Label27"
        '
        'Label30
        '
        Me.Panel22.Controls.Add(Me.Label30)
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(136, 90)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 12)
        Me.Label30.Text = "Label30"
        Me.Panel22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel22.Location = New System.Drawing.Point(485, 464)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(465, 110)
        '
        'Panel14
        '
        Me.Controls.Add(Me.Panel14)
        '
        'RadioButton67
        '
        Me.Panel14.Controls.Add(Me.RadioButton67)
        Me.RadioButton67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton67.AutoSize = True
        Me.RadioButton67.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton67.Name = "RadioButton67"
        Me.RadioButton67.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton67.Text = "RadioButton67"
        '
        'RadioButton68
        '
        Me.Panel14.Controls.Add(Me.RadioButton68)
        Me.RadioButton68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton68.AutoSize = True
        Me.RadioButton68.Location = New System.Drawing.Point(136, 18)
        Me.RadioButton68.Name = "RadioButton68"
        Me.RadioButton68.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton68.Text = "RadioButton68"
        '
        'TextBox14
        '
        Me.Panel14.Controls.Add(Me.TextBox14)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(8, 40)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(300, 19)
        Me.TextBox14.Tag = "介護サービス_その他,varchar"
        '
        'Label36
        '
        Me.Panel14.Controls.Add(Me.Label36)
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(316, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(120, 12)
        Me.Label36.Text = "Label36"
        '
        'Label42
        '
        Me.Panel14.Controls.Add(Me.Label42)
        Me.Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 65)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(120, 12)
        Me.Label42.Text = "Label42"
        Me.Panel14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel14.Location = New System.Drawing.Point(10, 542)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(465, 85)
        '
        'Panel13
        '
        Me.Controls.Add(Me.Panel13)
        '
        'RadioButton65
        '
        Me.Panel13.Controls.Add(Me.RadioButton65)
        Me.RadioButton65.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton65.AutoSize = True
        Me.RadioButton65.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton65.Text = "RadioButton65"
        '
        'RadioButton66
        '
        Me.Panel13.Controls.Add(Me.RadioButton66)
        Me.RadioButton66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton66.AutoSize = True
        Me.RadioButton66.Location = New System.Drawing.Point(136, 18)
        Me.RadioButton66.Name = "RadioButton66"
        Me.RadioButton66.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton66.Text = "RadioButton66"
        '
        'TextBox13
        '
        Me.Panel13.Controls.Add(Me.TextBox13)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(8, 40)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(300, 19)
        Me.TextBox13.Tag = "介護サービス_嚥下_内容,varchar"
        '
        'Label66
        '
        Me.Panel13.Controls.Add(Me.Label66)
        Me.Label66.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(316, 40)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(120, 12)
        Me.Label66.Text = "Label66"
        '
        'Label67
        '
        Me.Panel13.Controls.Add(Me.Label67)
        Me.Label67.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 65)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(120, 12)
        Me.Label67.Text = "Label67"
        Me.Panel13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel13.Location = New System.Drawing.Point(485, 582)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(465, 85)
        '
        'Panel12
        '
        Me.Controls.Add(Me.Panel12)
        '
        'RadioButton61
        '
        Me.Panel12.Controls.Add(Me.RadioButton61)
        Me.RadioButton61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton61.Text = "RadioButton61"
        '
        'RadioButton64
        '
        Me.Panel12.Controls.Add(Me.RadioButton64)
        Me.RadioButton64.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton64.AutoSize = True
        Me.RadioButton64.Location = New System.Drawing.Point(136, 18)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton64.Text = "RadioButton64"
        '
        'TextBox12
        '
        Me.Panel12.Controls.Add(Me.TextBox12)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(8, 40)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(300, 19)
        Me.TextBox12.Tag = "介護サービス_摂食_内容,varchar"
        '
        'Label68
        '
        Me.Panel12.Controls.Add(Me.Label68)
        Me.Label68.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(316, 40)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(120, 12)
        Me.Label68.Text = "Label68"
        '
        'Label69
        '
        Me.Panel12.Controls.Add(Me.Label69)
        Me.Label69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 65)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(120, 12)
        Me.Label69.Text = "Label69"
        Me.Panel12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel12.Location = New System.Drawing.Point(10, 635)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(465, 85)
        '
        'Panel11
        '
        Me.Controls.Add(Me.Panel11)
        '
        'RadioButton62
        '
        Me.Panel11.Controls.Add(Me.RadioButton62)
        Me.RadioButton62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton62.AutoSize = True
        Me.RadioButton62.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton62.Text = "RadioButton62"
        '
        'RadioButton63
        '
        Me.Panel11.Controls.Add(Me.RadioButton63)
        Me.RadioButton63.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton63.AutoSize = True
        Me.RadioButton63.Location = New System.Drawing.Point(136, 18)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton63.Text = "RadioButton63"
        Me.Panel11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel11.Location = New System.Drawing.Point(485, 675)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(465, 42)
        '
        'GroupBox23
        '
        Me.Controls.Add(Me.GroupBox23)
        '
        'TextBox18
        '
        Me.GroupBox23.Controls.Add(Me.TextBox18)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(8, 18)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(300, 19)
        Me.TextBox18.Tag = "介護サービス_移動_内容,varchar"
        '
        'Label70
        '
        Me.GroupBox23.Controls.Add(Me.Label70)
        Me.Label70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(316, 18)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 12)
        Me.Label70.Text = "Label70"
        '
        'RadioButton71
        '
        Me.GroupBox23.Controls.Add(Me.RadioButton71)
        Me.RadioButton71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(8, 43)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton71.Text = "RadioButton71"
        '
        'RadioButton69
        '
        Me.GroupBox23.Controls.Add(Me.RadioButton69)
        Me.RadioButton69.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(136, 43)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton69.Text = "RadioButton69"
        '
        'RadioButton70
        '
        Me.GroupBox23.Controls.Add(Me.RadioButton70)
        Me.RadioButton70.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(264, 43)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton70.Text = "RadioButton70"
        '
        'Label71
        '
        Me.GroupBox23.Controls.Add(Me.Label71)
        Me.Label71.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(8, 65)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(120, 12)
        Me.Label71.Text = "Label71"
        '
        'lbl8_1
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_1)
        Me.lbl8_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_1.AutoSize = True
        Me.lbl8_1.Location = New System.Drawing.Point(136, 65)
        Me.lbl8_1.Name = "lbl8_1"
        Me.lbl8_1.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_1.Text = "8_1"
        '
        'lbl8_2
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_2)
        Me.lbl8_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_2.AutoSize = True
        Me.lbl8_2.Location = New System.Drawing.Point(264, 65)
        Me.lbl8_2.Name = "lbl8_2"
        Me.lbl8_2.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_2.Text = "8_2"
        '
        'lbl8_3
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_3)
        Me.lbl8_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_3.AutoSize = True
        Me.lbl8_3.Location = New System.Drawing.Point(8, 83)
        Me.lbl8_3.Name = "lbl8_3"
        Me.lbl8_3.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_3.Text = "8_3"
        '
        'lbl8_4
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_4)
        Me.lbl8_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_4.AutoSize = True
        Me.lbl8_4.Location = New System.Drawing.Point(136, 83)
        Me.lbl8_4.Name = "lbl8_4"
        Me.lbl8_4.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_4.Text = "8_4"
        '
        'lbl8_5
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_5)
        Me.lbl8_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_5.AutoSize = True
        Me.lbl8_5.Location = New System.Drawing.Point(264, 83)
        Me.lbl8_5.Name = "lbl8_5"
        Me.lbl8_5.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_5.Text = "8_5"
        '
        'lbl8_6
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_6)
        Me.lbl8_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_6.AutoSize = True
        Me.lbl8_6.Location = New System.Drawing.Point(8, 101)
        Me.lbl8_6.Name = "lbl8_6"
        Me.lbl8_6.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_6.Text = "8_6"
        '
        'lbl8_7
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_7)
        Me.lbl8_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_7.AutoSize = True
        Me.lbl8_7.Location = New System.Drawing.Point(136, 101)
        Me.lbl8_7.Name = "lbl8_7"
        Me.lbl8_7.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_7.Text = "8_7"
        '
        'lbl8_8
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_8)
        Me.lbl8_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_8.AutoSize = True
        Me.lbl8_8.Location = New System.Drawing.Point(264, 101)
        Me.lbl8_8.Name = "lbl8_8"
        Me.lbl8_8.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_8.Text = "8_8"
        '
        'lbl8_9
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_9)
        Me.lbl8_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_9.AutoSize = True
        Me.lbl8_9.Location = New System.Drawing.Point(8, 119)
        Me.lbl8_9.Name = "lbl8_9"
        Me.lbl8_9.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_9.Text = "8_9"
        '
        'lbl8_10
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_10)
        Me.lbl8_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_10.AutoSize = True
        Me.lbl8_10.Location = New System.Drawing.Point(136, 119)
        Me.lbl8_10.Name = "lbl8_10"
        Me.lbl8_10.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_10.Text = "8_10"
        '
        'lbl8_11
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_11)
        Me.lbl8_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_11.AutoSize = True
        Me.lbl8_11.Location = New System.Drawing.Point(264, 119)
        Me.lbl8_11.Name = "lbl8_11"
        Me.lbl8_11.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_11.Text = "8_11"
        '
        'lbl8_12
        '
        Me.GroupBox23.Controls.Add(Me.lbl8_12)
        Me.lbl8_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8_12.AutoSize = True
        Me.lbl8_12.Location = New System.Drawing.Point(8, 137)
        Me.lbl8_12.Name = "lbl8_12"
        Me.lbl8_12.Size = New System.Drawing.Size(120, 12)
        Me.lbl8_12.Text = "8_12"
        '
        'txt8
        '
        Me.GroupBox23.Controls.Add(Me.txt8)
        Me.txt8.Location = New System.Drawing.Point(8, 155)
        Me.txt8.Name = "txt8"
        Me.txt8.Size = New System.Drawing.Size(420, 60)
        Me.txt8.Tag = "介護サービス_血圧_内容,varchar"
        Me.GroupBox23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox23.Location = New System.Drawing.Point(485, 725)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(465, 223)
        Me.GroupBox23.Text = "GroupBox23"
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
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
    Friend WithEvents txt8 As TelmeVik.TransTextbox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
End Class
