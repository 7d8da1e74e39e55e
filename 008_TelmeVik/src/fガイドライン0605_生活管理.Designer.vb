<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドライン0605_生活管理
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MyToggleList29 = New TelmeVik.MyToggleList()
        Me.MyToggleList30 = New TelmeVik.MyToggleList()
        Me.MyToggleList31 = New TelmeVik.MyToggleList()
        Me.MyToggleList32 = New TelmeVik.MyToggleList()
        Me.MyToggleList33 = New TelmeVik.MyToggleList()
        Me.MyToggleList34 = New TelmeVik.MyToggleList()
        Me.MyToggleList35 = New TelmeVik.MyToggleList()
        Me.MyToggleList36 = New TelmeVik.MyToggleList()
        Me.MyToggleList37 = New TelmeVik.MyToggleList()
        Me.MyToggleList38 = New TelmeVik.MyToggleList()
        Me.MyToggleList39 = New TelmeVik.MyToggleList()
        Me.MyToggleList40 = New TelmeVik.MyToggleList()
        Me.MyToggleList25 = New TelmeVik.MyToggleList()
        Me.MyToggleList26 = New TelmeVik.MyToggleList()
        Me.MyToggleList27 = New TelmeVik.MyToggleList()
        Me.MyToggleList28 = New TelmeVik.MyToggleList()
        Me.MyToggleList19 = New TelmeVik.MyToggleList()
        Me.MyToggleList20 = New TelmeVik.MyToggleList()
        Me.MyToggleList21 = New TelmeVik.MyToggleList()
        Me.MyToggleList22 = New TelmeVik.MyToggleList()
        Me.MyToggleList23 = New TelmeVik.MyToggleList()
        Me.MyToggleList24 = New TelmeVik.MyToggleList()
        Me.MyToggleList13 = New TelmeVik.MyToggleList()
        Me.MyToggleList14 = New TelmeVik.MyToggleList()
        Me.MyToggleList15 = New TelmeVik.MyToggleList()
        Me.MyToggleList16 = New TelmeVik.MyToggleList()
        Me.MyToggleList17 = New TelmeVik.MyToggleList()
        Me.MyToggleList18 = New TelmeVik.MyToggleList()
        Me.MyToggleList7 = New TelmeVik.MyToggleList()
        Me.MyToggleList8 = New TelmeVik.MyToggleList()
        Me.MyToggleList9 = New TelmeVik.MyToggleList()
        Me.MyToggleList10 = New TelmeVik.MyToggleList()
        Me.MyToggleList11 = New TelmeVik.MyToggleList()
        Me.MyToggleList12 = New TelmeVik.MyToggleList()
        Me.MyToggleList5 = New TelmeVik.MyToggleList()
        Me.MyToggleList6 = New TelmeVik.MyToggleList()
        Me.MyToggleList3 = New TelmeVik.MyToggleList()
        Me.MyToggleList4 = New TelmeVik.MyToggleList()
        Me.MyToggleList2 = New TelmeVik.MyToggleList()
        Me.MyToggleList1 = New TelmeVik.MyToggleList()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbl5_6 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbl5_5 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbl5_4 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbl5_3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl5_2イ = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl5_2ア = New System.Windows.Forms.Label()
        Me.lbl5_1ウ = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl5_1エ = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl5_1ア = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lbl5_1イ = New System.Windows.Forms.Label()
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 0
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbアセスメント作成日.FormattingEnabled = True
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmbアセスメント作成日.TabIndex = 3
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 1
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_6_アセス
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 263
        Me.PictureBox1.TabStop = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(725, 88)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(113, 12)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "アセスメント作成日"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(16, 165)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(966, 476)
        Me.Panel1.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 467)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(736, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(173, 296)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "特記事項"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(10, 24)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(154, 258)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "生活管理_特記事項,varchar,504"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.MyToggleList29)
        Me.GroupBox5.Controls.Add(Me.MyToggleList30)
        Me.GroupBox5.Controls.Add(Me.MyToggleList31)
        Me.GroupBox5.Controls.Add(Me.MyToggleList32)
        Me.GroupBox5.Controls.Add(Me.MyToggleList33)
        Me.GroupBox5.Controls.Add(Me.MyToggleList34)
        Me.GroupBox5.Controls.Add(Me.MyToggleList35)
        Me.GroupBox5.Controls.Add(Me.MyToggleList36)
        Me.GroupBox5.Controls.Add(Me.MyToggleList37)
        Me.GroupBox5.Controls.Add(Me.MyToggleList38)
        Me.GroupBox5.Controls.Add(Me.MyToggleList39)
        Me.GroupBox5.Controls.Add(Me.MyToggleList40)
        Me.GroupBox5.Controls.Add(Me.MyToggleList25)
        Me.GroupBox5.Controls.Add(Me.MyToggleList26)
        Me.GroupBox5.Controls.Add(Me.MyToggleList27)
        Me.GroupBox5.Controls.Add(Me.MyToggleList28)
        Me.GroupBox5.Controls.Add(Me.MyToggleList19)
        Me.GroupBox5.Controls.Add(Me.MyToggleList20)
        Me.GroupBox5.Controls.Add(Me.MyToggleList21)
        Me.GroupBox5.Controls.Add(Me.MyToggleList22)
        Me.GroupBox5.Controls.Add(Me.MyToggleList23)
        Me.GroupBox5.Controls.Add(Me.MyToggleList24)
        Me.GroupBox5.Controls.Add(Me.MyToggleList13)
        Me.GroupBox5.Controls.Add(Me.MyToggleList14)
        Me.GroupBox5.Controls.Add(Me.MyToggleList15)
        Me.GroupBox5.Controls.Add(Me.MyToggleList16)
        Me.GroupBox5.Controls.Add(Me.MyToggleList17)
        Me.GroupBox5.Controls.Add(Me.MyToggleList18)
        Me.GroupBox5.Controls.Add(Me.MyToggleList7)
        Me.GroupBox5.Controls.Add(Me.MyToggleList8)
        Me.GroupBox5.Controls.Add(Me.MyToggleList9)
        Me.GroupBox5.Controls.Add(Me.MyToggleList10)
        Me.GroupBox5.Controls.Add(Me.MyToggleList11)
        Me.GroupBox5.Controls.Add(Me.MyToggleList12)
        Me.GroupBox5.Controls.Add(Me.MyToggleList5)
        Me.GroupBox5.Controls.Add(Me.MyToggleList6)
        Me.GroupBox5.Controls.Add(Me.MyToggleList3)
        Me.GroupBox5.Controls.Add(Me.MyToggleList4)
        Me.GroupBox5.Controls.Add(Me.MyToggleList2)
        Me.GroupBox5.Controls.Add(Me.MyToggleList1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Location = New System.Drawing.Point(318, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(402, 296)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'MyToggleList29
        '
        Me.MyToggleList29._ComboSelect表示 = False
        Me.MyToggleList29._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList29.Location = New System.Drawing.Point(332, 262)
        Me.MyToggleList29.Name = "MyToggleList29"
        Me.MyToggleList29.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList29.TabIndex = 56
        Me.MyToggleList29.TabStop = False
        Me.MyToggleList29.Tag = "生活管理_要援助_9,varchar,20"
        '
        'MyToggleList30
        '
        Me.MyToggleList30._ComboSelect表示 = False
        Me.MyToggleList30._ItemList = New String() {"", "○"}
        Me.MyToggleList30.Location = New System.Drawing.Point(271, 262)
        Me.MyToggleList30.Name = "MyToggleList30"
        Me.MyToggleList30.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList30.TabIndex = 55
        Me.MyToggleList30.TabStop = False
        Me.MyToggleList30.Tag = "生活管理_希望_9,varchar,20"
        '
        'MyToggleList31
        '
        Me.MyToggleList31._ComboSelect表示 = False
        Me.MyToggleList31._ItemList = New String() {"", "○"}
        Me.MyToggleList31.Location = New System.Drawing.Point(211, 262)
        Me.MyToggleList31.Name = "MyToggleList31"
        Me.MyToggleList31.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList31.TabIndex = 54
        Me.MyToggleList31.TabStop = False
        Me.MyToggleList31.Tag = "生活管理_サービス実施_9,varchar,20"
        '
        'MyToggleList32
        '
        Me.MyToggleList32._ComboSelect表示 = False
        Me.MyToggleList32._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList32.Location = New System.Drawing.Point(154, 262)
        Me.MyToggleList32.Name = "MyToggleList32"
        Me.MyToggleList32.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList32.TabIndex = 53
        Me.MyToggleList32.TabStop = False
        Me.MyToggleList32.Tag = "生活管理_家族実施_9,varchar,20"
        '
        'MyToggleList33
        '
        Me.MyToggleList33._ComboSelect表示 = False
        Me.MyToggleList33._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList33.Location = New System.Drawing.Point(332, 239)
        Me.MyToggleList33.Name = "MyToggleList33"
        Me.MyToggleList33.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList33.TabIndex = 52
        Me.MyToggleList33.TabStop = False
        Me.MyToggleList33.Tag = "生活管理_要援助_8,varchar,20"
        '
        'MyToggleList34
        '
        Me.MyToggleList34._ComboSelect表示 = False
        Me.MyToggleList34._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList34.Location = New System.Drawing.Point(332, 216)
        Me.MyToggleList34.Name = "MyToggleList34"
        Me.MyToggleList34.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList34.TabIndex = 48
        Me.MyToggleList34.TabStop = False
        Me.MyToggleList34.Tag = "生活管理_要援助_7,varchar,20"
        '
        'MyToggleList35
        '
        Me.MyToggleList35._ComboSelect表示 = False
        Me.MyToggleList35._ItemList = New String() {"", "○"}
        Me.MyToggleList35.Location = New System.Drawing.Point(271, 239)
        Me.MyToggleList35.Name = "MyToggleList35"
        Me.MyToggleList35.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList35.TabIndex = 51
        Me.MyToggleList35.TabStop = False
        Me.MyToggleList35.Tag = "生活管理_希望_8,varchar,20"
        '
        'MyToggleList36
        '
        Me.MyToggleList36._ComboSelect表示 = False
        Me.MyToggleList36._ItemList = New String() {"", "○"}
        Me.MyToggleList36.Location = New System.Drawing.Point(271, 216)
        Me.MyToggleList36.Name = "MyToggleList36"
        Me.MyToggleList36.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList36.TabIndex = 47
        Me.MyToggleList36.TabStop = False
        Me.MyToggleList36.Tag = "生活管理_希望_7,varchar,20"
        '
        'MyToggleList37
        '
        Me.MyToggleList37._ComboSelect表示 = False
        Me.MyToggleList37._ItemList = New String() {"", "○"}
        Me.MyToggleList37.Location = New System.Drawing.Point(211, 239)
        Me.MyToggleList37.Name = "MyToggleList37"
        Me.MyToggleList37.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList37.TabIndex = 50
        Me.MyToggleList37.TabStop = False
        Me.MyToggleList37.Tag = "生活管理_サービス実施_8,varchar,20"
        '
        'MyToggleList38
        '
        Me.MyToggleList38._ComboSelect表示 = False
        Me.MyToggleList38._ItemList = New String() {"", "○"}
        Me.MyToggleList38.Location = New System.Drawing.Point(211, 216)
        Me.MyToggleList38.Name = "MyToggleList38"
        Me.MyToggleList38.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList38.TabIndex = 46
        Me.MyToggleList38.TabStop = False
        Me.MyToggleList38.Tag = "生活管理_サービス実施_7,varchar,20"
        '
        'MyToggleList39
        '
        Me.MyToggleList39._ComboSelect表示 = False
        Me.MyToggleList39._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList39.Location = New System.Drawing.Point(154, 239)
        Me.MyToggleList39.Name = "MyToggleList39"
        Me.MyToggleList39.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList39.TabIndex = 49
        Me.MyToggleList39.TabStop = False
        Me.MyToggleList39.Tag = "生活管理_家族実施_8,varchar,20"
        '
        'MyToggleList40
        '
        Me.MyToggleList40._ComboSelect表示 = False
        Me.MyToggleList40._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList40.Location = New System.Drawing.Point(154, 216)
        Me.MyToggleList40.Name = "MyToggleList40"
        Me.MyToggleList40.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList40.TabIndex = 45
        Me.MyToggleList40.TabStop = False
        Me.MyToggleList40.Tag = "生活管理_家族実施_7,varchar,20"
        '
        'MyToggleList25
        '
        Me.MyToggleList25._ComboSelect表示 = False
        Me.MyToggleList25._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList25.Location = New System.Drawing.Point(332, 192)
        Me.MyToggleList25.Name = "MyToggleList25"
        Me.MyToggleList25.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList25.TabIndex = 44
        Me.MyToggleList25.TabStop = False
        Me.MyToggleList25.Tag = "生活管理_要援助_6,varchar,20"
        '
        'MyToggleList26
        '
        Me.MyToggleList26._ComboSelect表示 = False
        Me.MyToggleList26._ItemList = New String() {"", "○"}
        Me.MyToggleList26.Location = New System.Drawing.Point(271, 192)
        Me.MyToggleList26.Name = "MyToggleList26"
        Me.MyToggleList26.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList26.TabIndex = 43
        Me.MyToggleList26.TabStop = False
        Me.MyToggleList26.Tag = "生活管理_希望_6,varchar,20"
        '
        'MyToggleList27
        '
        Me.MyToggleList27._ComboSelect表示 = False
        Me.MyToggleList27._ItemList = New String() {"", "○"}
        Me.MyToggleList27.Location = New System.Drawing.Point(211, 192)
        Me.MyToggleList27.Name = "MyToggleList27"
        Me.MyToggleList27.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList27.TabIndex = 42
        Me.MyToggleList27.TabStop = False
        Me.MyToggleList27.Tag = "生活管理_サービス実施_6,varchar,20"
        '
        'MyToggleList28
        '
        Me.MyToggleList28._ComboSelect表示 = False
        Me.MyToggleList28._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList28.Location = New System.Drawing.Point(154, 192)
        Me.MyToggleList28.Name = "MyToggleList28"
        Me.MyToggleList28.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList28.TabIndex = 41
        Me.MyToggleList28.TabStop = False
        Me.MyToggleList28.Tag = "生活管理_家族実施_6,varchar,20"
        '
        'MyToggleList19
        '
        Me.MyToggleList19._ComboSelect表示 = False
        Me.MyToggleList19._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList19.Location = New System.Drawing.Point(332, 169)
        Me.MyToggleList19.Name = "MyToggleList19"
        Me.MyToggleList19.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList19.TabIndex = 40
        Me.MyToggleList19.TabStop = False
        Me.MyToggleList19.Tag = "生活管理_要援助_5,varchar,20"
        '
        'MyToggleList20
        '
        Me.MyToggleList20._ComboSelect表示 = False
        Me.MyToggleList20._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList20.Location = New System.Drawing.Point(332, 146)
        Me.MyToggleList20.Name = "MyToggleList20"
        Me.MyToggleList20.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList20.TabIndex = 36
        Me.MyToggleList20.TabStop = False
        Me.MyToggleList20.Tag = "生活管理_要援助_4,varchar,20"
        '
        'MyToggleList21
        '
        Me.MyToggleList21._ComboSelect表示 = False
        Me.MyToggleList21._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList21.Location = New System.Drawing.Point(332, 122)
        Me.MyToggleList21.Name = "MyToggleList21"
        Me.MyToggleList21.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList21.TabIndex = 32
        Me.MyToggleList21.TabStop = False
        Me.MyToggleList21.Tag = "生活管理_要援助_3,varchar,20"
        '
        'MyToggleList22
        '
        Me.MyToggleList22._ComboSelect表示 = False
        Me.MyToggleList22._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList22.Location = New System.Drawing.Point(332, 99)
        Me.MyToggleList22.Name = "MyToggleList22"
        Me.MyToggleList22.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList22.TabIndex = 28
        Me.MyToggleList22.TabStop = False
        Me.MyToggleList22.Tag = "生活管理_要援助_2,varchar,20"
        '
        'MyToggleList23
        '
        Me.MyToggleList23._ComboSelect表示 = False
        Me.MyToggleList23._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList23.Location = New System.Drawing.Point(332, 76)
        Me.MyToggleList23.Name = "MyToggleList23"
        Me.MyToggleList23.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList23.TabIndex = 24
        Me.MyToggleList23.TabStop = False
        Me.MyToggleList23.Tag = "生活管理_要援助_1,varchar,20"
        '
        'MyToggleList24
        '
        Me.MyToggleList24._ComboSelect表示 = False
        Me.MyToggleList24._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList24.Location = New System.Drawing.Point(332, 54)
        Me.MyToggleList24.Name = "MyToggleList24"
        Me.MyToggleList24.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList24.TabIndex = 20
        Me.MyToggleList24.TabStop = False
        Me.MyToggleList24.Tag = "生活管理_要援助_0,varchar,20"
        '
        'MyToggleList13
        '
        Me.MyToggleList13._ComboSelect表示 = False
        Me.MyToggleList13._ItemList = New String() {"", "○"}
        Me.MyToggleList13.Location = New System.Drawing.Point(271, 169)
        Me.MyToggleList13.Name = "MyToggleList13"
        Me.MyToggleList13.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList13.TabIndex = 39
        Me.MyToggleList13.TabStop = False
        Me.MyToggleList13.Tag = "生活管理_希望_5,varchar,20"
        '
        'MyToggleList14
        '
        Me.MyToggleList14._ComboSelect表示 = False
        Me.MyToggleList14._ItemList = New String() {"", "○"}
        Me.MyToggleList14.Location = New System.Drawing.Point(271, 146)
        Me.MyToggleList14.Name = "MyToggleList14"
        Me.MyToggleList14.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList14.TabIndex = 35
        Me.MyToggleList14.TabStop = False
        Me.MyToggleList14.Tag = "生活管理_希望_4,varchar,20"
        '
        'MyToggleList15
        '
        Me.MyToggleList15._ComboSelect表示 = False
        Me.MyToggleList15._ItemList = New String() {"", "○"}
        Me.MyToggleList15.Location = New System.Drawing.Point(271, 122)
        Me.MyToggleList15.Name = "MyToggleList15"
        Me.MyToggleList15.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList15.TabIndex = 31
        Me.MyToggleList15.TabStop = False
        Me.MyToggleList15.Tag = "生活管理_希望_3,varchar,20"
        '
        'MyToggleList16
        '
        Me.MyToggleList16._ComboSelect表示 = False
        Me.MyToggleList16._ItemList = New String() {"", "○"}
        Me.MyToggleList16.Location = New System.Drawing.Point(271, 99)
        Me.MyToggleList16.Name = "MyToggleList16"
        Me.MyToggleList16.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList16.TabIndex = 27
        Me.MyToggleList16.TabStop = False
        Me.MyToggleList16.Tag = "生活管理_希望_2,varchar,20"
        '
        'MyToggleList17
        '
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17.Location = New System.Drawing.Point(271, 76)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.TabIndex = 23
        Me.MyToggleList17.TabStop = False
        Me.MyToggleList17.Tag = "生活管理_希望_1,varchar,20"
        '
        'MyToggleList18
        '
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18.Location = New System.Drawing.Point(271, 54)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.TabIndex = 19
        Me.MyToggleList18.TabStop = False
        Me.MyToggleList18.Tag = "生活管理_希望_0,varchar,20"
        '
        'MyToggleList7
        '
        Me.MyToggleList7._ComboSelect表示 = False
        Me.MyToggleList7._ItemList = New String() {"", "○"}
        Me.MyToggleList7.Location = New System.Drawing.Point(211, 169)
        Me.MyToggleList7.Name = "MyToggleList7"
        Me.MyToggleList7.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList7.TabIndex = 38
        Me.MyToggleList7.TabStop = False
        Me.MyToggleList7.Tag = "生活管理_サービス実施_5,varchar,20"
        '
        'MyToggleList8
        '
        Me.MyToggleList8._ComboSelect表示 = False
        Me.MyToggleList8._ItemList = New String() {"", "○"}
        Me.MyToggleList8.Location = New System.Drawing.Point(211, 146)
        Me.MyToggleList8.Name = "MyToggleList8"
        Me.MyToggleList8.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList8.TabIndex = 34
        Me.MyToggleList8.TabStop = False
        Me.MyToggleList8.Tag = "生活管理_サービス実施_4,varchar,20"
        '
        'MyToggleList9
        '
        Me.MyToggleList9._ComboSelect表示 = False
        Me.MyToggleList9._ItemList = New String() {"", "○"}
        Me.MyToggleList9.Location = New System.Drawing.Point(211, 122)
        Me.MyToggleList9.Name = "MyToggleList9"
        Me.MyToggleList9.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList9.TabIndex = 30
        Me.MyToggleList9.TabStop = False
        Me.MyToggleList9.Tag = "生活管理_サービス実施_3,varchar,20"
        '
        'MyToggleList10
        '
        Me.MyToggleList10._ComboSelect表示 = False
        Me.MyToggleList10._ItemList = New String() {"", "○"}
        Me.MyToggleList10.Location = New System.Drawing.Point(211, 99)
        Me.MyToggleList10.Name = "MyToggleList10"
        Me.MyToggleList10.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList10.TabIndex = 26
        Me.MyToggleList10.TabStop = False
        Me.MyToggleList10.Tag = "生活管理_サービス実施_2,varchar,20"
        '
        'MyToggleList11
        '
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11.Location = New System.Drawing.Point(211, 76)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.TabIndex = 22
        Me.MyToggleList11.TabStop = False
        Me.MyToggleList11.Tag = "生活管理_サービス実施_1,varchar,20"
        '
        'MyToggleList12
        '
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12.Location = New System.Drawing.Point(211, 54)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.TabIndex = 18
        Me.MyToggleList12.TabStop = False
        Me.MyToggleList12.Tag = "生活管理_サービス実施_0,varchar,20"
        '
        'MyToggleList5
        '
        Me.MyToggleList5._ComboSelect表示 = False
        Me.MyToggleList5._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList5.Location = New System.Drawing.Point(154, 169)
        Me.MyToggleList5.Name = "MyToggleList5"
        Me.MyToggleList5.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList5.TabIndex = 37
        Me.MyToggleList5.TabStop = False
        Me.MyToggleList5.Tag = "生活管理_家族実施_5,varchar,20"
        '
        'MyToggleList6
        '
        Me.MyToggleList6._ComboSelect表示 = False
        Me.MyToggleList6._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList6.Location = New System.Drawing.Point(154, 146)
        Me.MyToggleList6.Name = "MyToggleList6"
        Me.MyToggleList6.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList6.TabIndex = 33
        Me.MyToggleList6.TabStop = False
        Me.MyToggleList6.Tag = "生活管理_家族実施_4,varchar,20"
        '
        'MyToggleList3
        '
        Me.MyToggleList3._ComboSelect表示 = False
        Me.MyToggleList3._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList3.Location = New System.Drawing.Point(154, 122)
        Me.MyToggleList3.Name = "MyToggleList3"
        Me.MyToggleList3.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList3.TabIndex = 29
        Me.MyToggleList3.TabStop = False
        Me.MyToggleList3.Tag = "生活管理_家族実施_3,varchar,20"
        '
        'MyToggleList4
        '
        Me.MyToggleList4._ComboSelect表示 = False
        Me.MyToggleList4._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList4.Location = New System.Drawing.Point(154, 99)
        Me.MyToggleList4.Name = "MyToggleList4"
        Me.MyToggleList4.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList4.TabIndex = 25
        Me.MyToggleList4.TabStop = False
        Me.MyToggleList4.Tag = "生活管理_家族実施_2,varchar,20"
        '
        'MyToggleList2
        '
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList2.Location = New System.Drawing.Point(154, 76)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.TabIndex = 21
        Me.MyToggleList2.TabStop = False
        Me.MyToggleList2.Tag = "生活管理_家族実施_1,varchar,20"
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1.Location = New System.Drawing.Point(154, 54)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.TabIndex = 17
        Me.MyToggleList1.TabStop = False
        Me.MyToggleList1.Tag = "生活管理_家族実施_0,varchar,20"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(208, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(173, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "援助の状況"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(152, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "家族実施"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(279, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "希望"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(334, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 36)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = vbCrLf & "要援助" & vbCrLf & "→計画"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(19, 175)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "６．洗濯"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 153)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "５．掃除"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 220)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 12)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "８．金銭管理"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(68, 263)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(67, 19)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.Tag = "生活管理_他2,varchar,10"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "７．買い物"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(19, 81)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(77, 12)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２．洗面介助"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(19, 59)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(101, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "１．口腔清潔介助"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "４．更衣介助"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(19, 105)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 12)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "３．整容介助"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(68, 239)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(67, 19)
        Me.TextBox2.TabIndex = 9
        Me.TextBox2.Tag = "生活管理_他1,varchar,10"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(19, 243)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 8
        Me.Label67.Text = "９．他"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(7, 266)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 12)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "１０．他"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(309, 461)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt5)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 291)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(297, 164)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "特記事項"
        '
        'txt5
        '
        Me.txt5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt5.Location = New System.Drawing.Point(9, 16)
        Me.txt5.Multiline = True
        Me.txt5.Name = "txt5"
        Me.txt5.ReadOnly = True
        Me.txt5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt5.Size = New System.Drawing.Size(282, 142)
        Me.txt5.TabIndex = 0
        Me.txt5.TabStop = False
        Me.txt5.Tag = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl5_6)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.lbl5_5)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.lbl5_4)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.lbl5_3)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.lbl5_2イ)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.lbl5_2ア)
        Me.GroupBox4.Controls.Add(Me.lbl5_1ウ)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.lbl5_1エ)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.lbl5_1ア)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.lbl5_1イ)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(297, 263)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "第５群　身の回り"
        '
        'lbl5_6
        '
        Me.lbl5_6.AutoSize = True
        Me.lbl5_6.Location = New System.Drawing.Point(132, 239)
        Me.lbl5_6.Name = "lbl5_6"
        Me.lbl5_6.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_6.TabIndex = 21
        Me.lbl5_6.Text = "："
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(7, 239)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(119, 12)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "5-6　日常の意思決定"
        '
        'lbl5_5
        '
        Me.lbl5_5.AutoSize = True
        Me.lbl5_5.Location = New System.Drawing.Point(132, 220)
        Me.lbl5_5.Name = "lbl5_5"
        Me.lbl5_5.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_5.TabIndex = 19
        Me.lbl5_5.Text = "："
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 220)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 12)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "5-5　電話の利用"
        '
        'lbl5_4
        '
        Me.lbl5_4.AutoSize = True
        Me.lbl5_4.Location = New System.Drawing.Point(132, 200)
        Me.lbl5_4.Name = "lbl5_4"
        Me.lbl5_4.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_4.TabIndex = 17
        Me.lbl5_4.Text = "："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 200)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 12)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "5-4　金銭の管理"
        '
        'lbl5_3
        '
        Me.lbl5_3.AutoSize = True
        Me.lbl5_3.Location = New System.Drawing.Point(132, 180)
        Me.lbl5_3.Name = "lbl5_3"
        Me.lbl5_3.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_3.TabIndex = 15
        Me.lbl5_3.Text = "："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 180)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 12)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "5-3　薬の内服"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(57, 156)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(143, 12)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "イ.ズボン、パンツの着脱"
        '
        'lbl5_2イ
        '
        Me.lbl5_2イ.AutoSize = True
        Me.lbl5_2イ.Location = New System.Drawing.Point(204, 156)
        Me.lbl5_2イ.Name = "lbl5_2イ"
        Me.lbl5_2イ.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_2イ.TabIndex = 13
        Me.lbl5_2イ.Text = "："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(57, 138)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 12)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "ア.上着の着脱"
        '
        'lbl5_2ア
        '
        Me.lbl5_2ア.AutoSize = True
        Me.lbl5_2ア.Location = New System.Drawing.Point(204, 138)
        Me.lbl5_2ア.Name = "lbl5_2ア"
        Me.lbl5_2ア.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_2ア.TabIndex = 11
        Me.lbl5_2ア.Text = "："
        '
        'lbl5_1ウ
        '
        Me.lbl5_1ウ.AutoSize = True
        Me.lbl5_1ウ.Location = New System.Drawing.Point(154, 74)
        Me.lbl5_1ウ.Name = "lbl5_1ウ"
        Me.lbl5_1ウ.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_1ウ.TabIndex = 6
        Me.lbl5_1ウ.Text = "："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(57, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "エ.つめ切り"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(57, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 12)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "ウ.整髪"
        '
        'lbl5_1エ
        '
        Me.lbl5_1エ.AutoSize = True
        Me.lbl5_1エ.Location = New System.Drawing.Point(154, 92)
        Me.lbl5_1エ.Name = "lbl5_1エ"
        Me.lbl5_1エ.Size = New System.Drawing.Size(65, 12)
        Me.lbl5_1エ.TabIndex = 8
        Me.lbl5_1エ.Text = "：できない"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(57, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "イ.洗顔"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(57, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ア.口腔清潔"
        '
        'lbl5_1ア
        '
        Me.lbl5_1ア.AutoSize = True
        Me.lbl5_1ア.Location = New System.Drawing.Point(154, 38)
        Me.lbl5_1ア.Name = "lbl5_1ア"
        Me.lbl5_1ア.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_1ア.TabIndex = 2
        Me.lbl5_1ア.Text = "："
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 115)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(83, 12)
        Me.Label59.TabIndex = 9
        Me.Label59.Text = "5-2　衣服着脱"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 22)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(59, 12)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "5-1　清潔"
        '
        'lbl5_1イ
        '
        Me.lbl5_1イ.AutoSize = True
        Me.lbl5_1イ.Location = New System.Drawing.Point(154, 56)
        Me.lbl5_1イ.Name = "lbl5_1イ"
        Me.lbl5_1イ.Size = New System.Drawing.Size(65, 12)
        Me.lbl5_1イ.TabIndex = 4
        Me.lbl5_1イ.Text = "：できない"
        '
        'cmb認定調査実施日
        '
        Me.cmb認定調査実施日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認定調査実施日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb認定調査実施日.FormattingEnabled = True
        Me.cmb認定調査実施日.Location = New System.Drawing.Point(815, 129)
        Me.cmb認定調査実施日.Name = "cmb認定調査実施日"
        Me.cmb認定調査実施日.Size = New System.Drawing.Size(146, 20)
        Me.cmb認定調査実施日.TabIndex = 5
        Me.cmb認定調査実施日.Tag = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(813, 114)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 12)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "認定調査実施日"
        '
        'Myガイドラインボタン1
        '
        Me.Myガイドラインボタン1.Location = New System.Drawing.Point(16, 101)
        Me.Myガイドラインボタン1.Name = "Myガイドラインボタン1"
        Me.Myガイドラインボタン1.Size = New System.Drawing.Size(777, 61)
        Me.Myガイドラインボタン1.TabIndex = 7
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.アセスメント
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 8
        '
        'fガイドライン0605_生活管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cmb認定調査実施日)
        Me.Controls.Add(Me.Myガイドラインボタン1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fガイドライン0605_生活管理"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Myガイドラインボタン1 As TelmeVik.Myガイドラインボタン
    Friend WithEvents cmb認定調査実施日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl5_1ア As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lbl5_1イ As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl5_1エ As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl5_1ウ As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl5_2イ As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl5_2ア As System.Windows.Forms.Label
    Friend WithEvents lbl5_5 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lbl5_4 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl5_3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl5_6 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents MyToggleList25 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList26 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList27 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList28 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList19 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList20 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList21 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList22 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList23 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList24 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList13 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList14 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList15 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList16 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList17 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList18 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList7 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList8 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList9 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList10 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList11 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList12 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList5 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList6 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList3 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList4 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList2 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList1 As TelmeVik.MyToggleList
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MyToggleList29 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList30 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList31 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList32 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList33 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList34 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList35 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList36 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList37 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList38 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList39 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList40 As TelmeVik.MyToggleList
End Class
