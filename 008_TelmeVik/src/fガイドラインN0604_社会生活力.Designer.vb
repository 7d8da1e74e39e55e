<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドラインN0604_社会生活力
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
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.MyToggleList43 = New TelmeVik.MyToggleList()
        Me.MyToggleList44 = New TelmeVik.MyToggleList()
        Me.MyToggleList45 = New TelmeVik.MyToggleList()
        Me.MyToggleList46 = New TelmeVik.MyToggleList()
        Me.MyToggleList49 = New TelmeVik.MyToggleList()
        Me.MyToggleList50 = New TelmeVik.MyToggleList()
        Me.MyToggleList51 = New TelmeVik.MyToggleList()
        Me.MyToggleList52 = New TelmeVik.MyToggleList()
        Me.MyToggleList55 = New TelmeVik.MyToggleList()
        Me.MyToggleList56 = New TelmeVik.MyToggleList()
        Me.MyToggleList57 = New TelmeVik.MyToggleList()
        Me.MyToggleList58 = New TelmeVik.MyToggleList()
        Me.MyToggleList61 = New TelmeVik.MyToggleList()
        Me.MyToggleList62 = New TelmeVik.MyToggleList()
        Me.MyToggleList63 = New TelmeVik.MyToggleList()
        Me.MyToggleList64 = New TelmeVik.MyToggleList()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton142 = New System.Windows.Forms.RadioButton()
        Me.RadioButton143 = New System.Windows.Forms.RadioButton()
        Me.RadioButton144 = New System.Windows.Forms.RadioButton()
        Me.lbl5_1 = New System.Windows.Forms.Label()
        Me.lbl5_2 = New System.Windows.Forms.Label()
        Me.lbl5_4 = New System.Windows.Forms.Label()
        Me.lbl5_5 = New System.Windows.Forms.Label()
        Me.lbl5_6 = New System.Windows.Forms.Label()
        Me.lbl5_3 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.RadioButton73 = New System.Windows.Forms.RadioButton()
        Me.RadioButton74 = New System.Windows.Forms.RadioButton()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.RadioButton79 = New System.Windows.Forms.RadioButton()
        Me.RadioButton80 = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.RadioButton75 = New System.Windows.Forms.RadioButton()
        Me.RadioButton76 = New System.Windows.Forms.RadioButton()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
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
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Controls.Add(Me.GroupBox15)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 1088)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox1)
        Me.GroupBox10.Location = New System.Drawing.Point(293, 854)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(631, 214)
        Me.GroupBox10.TabIndex = 26
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "特記、解決すべき課題など"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(10, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(613, 189)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "特記_社会生活力,varchar,1500"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label32)
        Me.GroupBox15.Controls.Add(Me.MyToggleList43)
        Me.GroupBox15.Controls.Add(Me.MyToggleList44)
        Me.GroupBox15.Controls.Add(Me.MyToggleList45)
        Me.GroupBox15.Controls.Add(Me.MyToggleList46)
        Me.GroupBox15.Controls.Add(Me.MyToggleList49)
        Me.GroupBox15.Controls.Add(Me.MyToggleList50)
        Me.GroupBox15.Controls.Add(Me.MyToggleList51)
        Me.GroupBox15.Controls.Add(Me.MyToggleList52)
        Me.GroupBox15.Controls.Add(Me.MyToggleList55)
        Me.GroupBox15.Controls.Add(Me.MyToggleList56)
        Me.GroupBox15.Controls.Add(Me.MyToggleList57)
        Me.GroupBox15.Controls.Add(Me.MyToggleList58)
        Me.GroupBox15.Controls.Add(Me.MyToggleList61)
        Me.GroupBox15.Controls.Add(Me.MyToggleList62)
        Me.GroupBox15.Controls.Add(Me.MyToggleList63)
        Me.GroupBox15.Controls.Add(Me.MyToggleList64)
        Me.GroupBox15.Controls.Add(Me.Label3)
        Me.GroupBox15.Controls.Add(Me.Label17)
        Me.GroupBox15.Controls.Add(Me.Label20)
        Me.GroupBox15.Controls.Add(Me.Label21)
        Me.GroupBox15.Controls.Add(Me.Label26)
        Me.GroupBox15.Controls.Add(Me.Label28)
        Me.GroupBox15.Controls.Add(Me.Label29)
        Me.GroupBox15.Controls.Add(Me.Label30)
        Me.GroupBox15.Controls.Add(Me.Label36)
        Me.GroupBox15.Location = New System.Drawing.Point(359, 98)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(371, 156)
        Me.GroupBox15.TabIndex = 25
        Me.GroupBox15.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(14, 21)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 24)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "6-⑤5-2," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5-5～5-6関係"
        '
        'MyToggleList43
        '
        Me.MyToggleList43._ComboSelect表示 = False
        Me.MyToggleList43._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList43.Location = New System.Drawing.Point(308, 124)
        Me.MyToggleList43.Name = "MyToggleList43"
        Me.MyToggleList43.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList43.TabIndex = 29
        Me.MyToggleList43.TabStop = False
        Me.MyToggleList43.Tag = "H4_準備後始末_要援助,varchar,2"
        '
        'MyToggleList44
        '
        Me.MyToggleList44._ComboSelect表示 = False
        Me.MyToggleList44._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList44.Location = New System.Drawing.Point(308, 101)
        Me.MyToggleList44.Name = "MyToggleList44"
        Me.MyToggleList44.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList44.TabIndex = 25
        Me.MyToggleList44.TabStop = False
        Me.MyToggleList44.Tag = "H3_調理_要援助,varchar,2"
        '
        'MyToggleList45
        '
        Me.MyToggleList45._ComboSelect表示 = False
        Me.MyToggleList45._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList45.Location = New System.Drawing.Point(308, 78)
        Me.MyToggleList45.Name = "MyToggleList45"
        Me.MyToggleList45.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList45.TabIndex = 21
        Me.MyToggleList45.TabStop = False
        Me.MyToggleList45.Tag = "H2_買い物_要援助,varchar,2"
        '
        'MyToggleList46
        '
        Me.MyToggleList46._ComboSelect表示 = False
        Me.MyToggleList46._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList46.Location = New System.Drawing.Point(308, 56)
        Me.MyToggleList46.Name = "MyToggleList46"
        Me.MyToggleList46.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList46.TabIndex = 17
        Me.MyToggleList46.TabStop = False
        Me.MyToggleList46.Tag = "H1_金銭管理_要援助,varchar,2"
        '
        'MyToggleList49
        '
        Me.MyToggleList49._ComboSelect表示 = False
        Me.MyToggleList49._ItemList = New String() {"", "○"}
        Me.MyToggleList49.Location = New System.Drawing.Point(247, 124)
        Me.MyToggleList49.Name = "MyToggleList49"
        Me.MyToggleList49.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList49.TabIndex = 28
        Me.MyToggleList49.TabStop = False
        Me.MyToggleList49.Tag = "H4_準備後始末_希望,varchar,2"
        '
        'MyToggleList50
        '
        Me.MyToggleList50._ComboSelect表示 = False
        Me.MyToggleList50._ItemList = New String() {"", "○"}
        Me.MyToggleList50.Location = New System.Drawing.Point(247, 101)
        Me.MyToggleList50.Name = "MyToggleList50"
        Me.MyToggleList50.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList50.TabIndex = 24
        Me.MyToggleList50.TabStop = False
        Me.MyToggleList50.Tag = "H3_調理_希望,varchar,2"
        '
        'MyToggleList51
        '
        Me.MyToggleList51._ComboSelect表示 = False
        Me.MyToggleList51._ItemList = New String() {"", "○"}
        Me.MyToggleList51.Location = New System.Drawing.Point(247, 78)
        Me.MyToggleList51.Name = "MyToggleList51"
        Me.MyToggleList51.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList51.TabIndex = 20
        Me.MyToggleList51.TabStop = False
        Me.MyToggleList51.Tag = "H2_買い物_希望,varchar,2"
        '
        'MyToggleList52
        '
        Me.MyToggleList52._ComboSelect表示 = False
        Me.MyToggleList52._ItemList = New String() {"", "○"}
        Me.MyToggleList52.Location = New System.Drawing.Point(247, 56)
        Me.MyToggleList52.Name = "MyToggleList52"
        Me.MyToggleList52.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList52.TabIndex = 16
        Me.MyToggleList52.TabStop = False
        Me.MyToggleList52.Tag = "H1_金銭管理_希望,varchar,2"
        '
        'MyToggleList55
        '
        Me.MyToggleList55._ComboSelect表示 = False
        Me.MyToggleList55._ItemList = New String() {"", "○"}
        Me.MyToggleList55.Location = New System.Drawing.Point(187, 124)
        Me.MyToggleList55.Name = "MyToggleList55"
        Me.MyToggleList55.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList55.TabIndex = 27
        Me.MyToggleList55.TabStop = False
        Me.MyToggleList55.Tag = "H4_準備後始末_サービス,varchar,2"
        '
        'MyToggleList56
        '
        Me.MyToggleList56._ComboSelect表示 = False
        Me.MyToggleList56._ItemList = New String() {"", "○"}
        Me.MyToggleList56.Location = New System.Drawing.Point(187, 101)
        Me.MyToggleList56.Name = "MyToggleList56"
        Me.MyToggleList56.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList56.TabIndex = 23
        Me.MyToggleList56.TabStop = False
        Me.MyToggleList56.Tag = "H3_調理_サービス,varchar,2"
        '
        'MyToggleList57
        '
        Me.MyToggleList57._ComboSelect表示 = False
        Me.MyToggleList57._ItemList = New String() {"", "○"}
        Me.MyToggleList57.Location = New System.Drawing.Point(187, 78)
        Me.MyToggleList57.Name = "MyToggleList57"
        Me.MyToggleList57.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList57.TabIndex = 19
        Me.MyToggleList57.TabStop = False
        Me.MyToggleList57.Tag = "H2_買い物_サービス,varchar,2"
        '
        'MyToggleList58
        '
        Me.MyToggleList58._ComboSelect表示 = False
        Me.MyToggleList58._ItemList = New String() {"", "○"}
        Me.MyToggleList58.Location = New System.Drawing.Point(187, 56)
        Me.MyToggleList58.Name = "MyToggleList58"
        Me.MyToggleList58.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList58.TabIndex = 15
        Me.MyToggleList58.TabStop = False
        Me.MyToggleList58.Tag = "H1_金銭管理_サービス,varchar,2"
        '
        'MyToggleList61
        '
        Me.MyToggleList61._ComboSelect表示 = False
        Me.MyToggleList61._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList61.Location = New System.Drawing.Point(130, 124)
        Me.MyToggleList61.Name = "MyToggleList61"
        Me.MyToggleList61.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList61.TabIndex = 26
        Me.MyToggleList61.TabStop = False
        Me.MyToggleList61.Tag = "H4_準備後始末_家族,varchar,2"
        '
        'MyToggleList62
        '
        Me.MyToggleList62._ComboSelect表示 = False
        Me.MyToggleList62._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList62.Location = New System.Drawing.Point(130, 101)
        Me.MyToggleList62.Name = "MyToggleList62"
        Me.MyToggleList62.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList62.TabIndex = 22
        Me.MyToggleList62.TabStop = False
        Me.MyToggleList62.Tag = "H3_調理_家族,varchar,2"
        '
        'MyToggleList63
        '
        Me.MyToggleList63._ComboSelect表示 = False
        Me.MyToggleList63._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList63.Location = New System.Drawing.Point(130, 78)
        Me.MyToggleList63.Name = "MyToggleList63"
        Me.MyToggleList63.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList63.TabIndex = 18
        Me.MyToggleList63.TabStop = False
        Me.MyToggleList63.Tag = "H2_買い物_家族,varchar,2"
        '
        'MyToggleList64
        '
        Me.MyToggleList64._ComboSelect表示 = False
        Me.MyToggleList64._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList64.Location = New System.Drawing.Point(130, 56)
        Me.MyToggleList64.Name = "MyToggleList64"
        Me.MyToggleList64.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList64.TabIndex = 14
        Me.MyToggleList64.TabStop = False
        Me.MyToggleList64.Tag = "H1_金銭管理_家族,varchar,2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "４）準備・後始末"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 106)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "３）調理"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "１）金銭管理"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 82)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "２）買い物"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(184, 37)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 12)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(149, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "援助の状況"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(128, 37)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 12)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "家族実施"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(255, 37)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "希望"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(310, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 36)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(16, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(173, 12)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "●6-⑤社会生活（への適応）力"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.lbl5_1)
        Me.GroupBox1.Controls.Add(Me.lbl5_2)
        Me.GroupBox1.Controls.Add(Me.lbl5_4)
        Me.GroupBox1.Controls.Add(Me.lbl5_5)
        Me.GroupBox1.Controls.Add(Me.lbl5_6)
        Me.GroupBox1.Controls.Add(Me.lbl5_3)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(327, 635)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton4.Location = New System.Drawing.Point(80, 3)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton4.TabIndex = 54
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "N5_9_生活不活発化,varchar,1,2"
        Me.RadioButton4.Text = "2.ある"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton5.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton5.TabIndex = 53
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "N5_9_生活不活発化,varchar,1,1"
        Me.RadioButton5.Text = "1.ない"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(3, 47)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(179, 16)
        Me.RadioButton1.TabIndex = 52
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "N5_8_日中の活動,varchar,1,3"
        Me.RadioButton1.Text = "3.横になっていることが多い"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(3, 25)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton2.TabIndex = 51
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "N5_8_日中の活動,varchar,1,2"
        Me.RadioButton2.Text = "2.座っていることが多い"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton3.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton3.TabIndex = 50
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "N5_8_日中の活動,varchar,1,1"
        Me.RadioButton3.Text = "1.よく動いている"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton142
        '
        Me.RadioButton142.AutoSize = True
        Me.RadioButton142.ForeColor = System.Drawing.Color.Black
        Me.RadioButton142.Location = New System.Drawing.Point(185, 3)
        Me.RadioButton142.Name = "RadioButton142"
        Me.RadioButton142.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton142.TabIndex = 49
        Me.RadioButton142.TabStop = True
        Me.RadioButton142.Tag = "N5_7_電話,varchar,1,3"
        Me.RadioButton142.Text = "3.全介助"
        Me.RadioButton142.UseVisualStyleBackColor = True
        '
        'RadioButton143
        '
        Me.RadioButton143.AutoSize = True
        Me.RadioButton143.ForeColor = System.Drawing.Color.Black
        Me.RadioButton143.Location = New System.Drawing.Point(80, 3)
        Me.RadioButton143.Name = "RadioButton143"
        Me.RadioButton143.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton143.TabIndex = 48
        Me.RadioButton143.TabStop = True
        Me.RadioButton143.Tag = "N5_7_電話,varchar,1,2"
        Me.RadioButton143.Text = "2.一部介助"
        Me.RadioButton143.UseVisualStyleBackColor = True
        '
        'RadioButton144
        '
        Me.RadioButton144.AutoSize = True
        Me.RadioButton144.ForeColor = System.Drawing.Color.Black
        Me.RadioButton144.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton144.Name = "RadioButton144"
        Me.RadioButton144.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton144.TabIndex = 47
        Me.RadioButton144.TabStop = True
        Me.RadioButton144.Tag = "N5_7_電話,varchar,1,1"
        Me.RadioButton144.Text = "1.自立"
        Me.RadioButton144.UseVisualStyleBackColor = True
        '
        'lbl5_1
        '
        Me.lbl5_1.AutoSize = True
        Me.lbl5_1.Location = New System.Drawing.Point(49, 45)
        Me.lbl5_1.Name = "lbl5_1"
        Me.lbl5_1.Size = New System.Drawing.Size(269, 12)
        Me.lbl5_1.TabIndex = 46
        Me.lbl5_1.Text = "1.左上肢,1.左上肢,1.左上肢,1.左上肢,1.左上肢"
        '
        'lbl5_2
        '
        Me.lbl5_2.AutoSize = True
        Me.lbl5_2.Location = New System.Drawing.Point(50, 88)
        Me.lbl5_2.Name = "lbl5_2"
        Me.lbl5_2.Size = New System.Drawing.Size(215, 12)
        Me.lbl5_2.TabIndex = 45
        Me.lbl5_2.Text = "1.左上肢,1.左上肢,1.左上肢,1.左上肢"
        '
        'lbl5_4
        '
        Me.lbl5_4.AutoSize = True
        Me.lbl5_4.Location = New System.Drawing.Point(49, 168)
        Me.lbl5_4.Name = "lbl5_4"
        Me.lbl5_4.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_4.TabIndex = 36
        Me.lbl5_4.Text = "："
        '
        'lbl5_5
        '
        Me.lbl5_5.AutoSize = True
        Me.lbl5_5.Location = New System.Drawing.Point(50, 211)
        Me.lbl5_5.Name = "lbl5_5"
        Me.lbl5_5.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_5.TabIndex = 35
        Me.lbl5_5.Text = "："
        '
        'lbl5_6
        '
        Me.lbl5_6.AutoSize = True
        Me.lbl5_6.Location = New System.Drawing.Point(49, 254)
        Me.lbl5_6.Name = "lbl5_6"
        Me.lbl5_6.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_6.TabIndex = 34
        Me.lbl5_6.Text = "："
        '
        'lbl5_3
        '
        Me.lbl5_3.AutoSize = True
        Me.lbl5_3.Location = New System.Drawing.Point(49, 127)
        Me.lbl5_3.Name = "lbl5_3"
        Me.lbl5_3.Size = New System.Drawing.Size(17, 12)
        Me.lbl5_3.TabIndex = 33
        Me.lbl5_3.Text = "："
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(34, 45)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 12)
        Me.Label52.TabIndex = 32
        Me.Label52.Text = "："
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(34, 87)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 31
        Me.Label49.Text = "："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(34, 211)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 254)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(34, 127)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "："
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(8, 403)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(281, 12)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "5-9 　家族・居住環境、社会参加の状況などの変化"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(11, 314)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(185, 12)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "5-8 　日中の活動（生活）状況等"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(11, 274)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(101, 12)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "5-7 　電話の利用"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(11, 232)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "5-6 　簡単な調理"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(11, 190)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "5-5 　買い物"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 149)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(125, 12)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "5-4 　集団への不適応"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(125, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "5-3 　日常の意思決定"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 12)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "5-2 　金銭の管理"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt1)
        Me.GroupBox14.Location = New System.Drawing.Point(5, 463)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(313, 156)
        Me.GroupBox14.TabIndex = 3
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "特記事項"
        '
        'txt1
        '
        Me.txt1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt1.Location = New System.Drawing.Point(7, 16)
        Me.txt1.Multiline = True
        Me.txt1.Name = "txt1"
        Me.txt1.ReadOnly = True
        Me.txt1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt1.Size = New System.Drawing.Size(299, 134)
        Me.txt1.TabIndex = 0
        Me.txt1.TabStop = False
        Me.txt1.Tag = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "5-1 　薬の内服"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox11)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 854)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(269, 69)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "緊急連絡・見守りの方法"
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox11.Location = New System.Drawing.Point(10, 16)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(250, 46)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.Tag = "緊急連絡見守りの方法,varchar,120"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel51)
        Me.GroupBox6.Controls.Add(Me.Panel54)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Panel52)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 681)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(327, 158)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "＜社会活動の状況（6-⑤5-8,5-9関係）＞"
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel51.Controls.Add(Me.TextBox6)
        Me.Panel51.Controls.Add(Me.RadioButton73)
        Me.Panel51.Controls.Add(Me.RadioButton74)
        Me.Panel51.Location = New System.Drawing.Point(32, 84)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(227, 22)
        Me.Panel51.TabIndex = 5
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox6.Location = New System.Drawing.Point(54, 0)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(92, 19)
        Me.TextBox6.TabIndex = 1
        Me.TextBox6.Tag = "地域近隣との交流_内容,varchar,14"
        '
        'RadioButton73
        '
        Me.RadioButton73.AutoSize = True
        Me.RadioButton73.Location = New System.Drawing.Point(169, 1)
        Me.RadioButton73.Name = "RadioButton73"
        Me.RadioButton73.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton73.TabIndex = 2
        Me.RadioButton73.TabStop = True
        Me.RadioButton73.Tag = "地域近隣との交流,varchar,10,なし"
        Me.RadioButton73.Text = "なし"
        Me.RadioButton73.UseVisualStyleBackColor = True
        '
        'RadioButton74
        '
        Me.RadioButton74.AutoSize = True
        Me.RadioButton74.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton74.Name = "RadioButton74"
        Me.RadioButton74.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton74.TabIndex = 0
        Me.RadioButton74.TabStop = True
        Me.RadioButton74.Tag = "地域近隣との交流,varchar,10,あり"
        Me.RadioButton74.Text = "あり"
        Me.RadioButton74.UseVisualStyleBackColor = True
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel54.Controls.Add(Me.TextBox10)
        Me.Panel54.Controls.Add(Me.RadioButton79)
        Me.Panel54.Controls.Add(Me.RadioButton80)
        Me.Panel54.Location = New System.Drawing.Point(32, 127)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(227, 22)
        Me.Panel54.TabIndex = 7
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox10.Location = New System.Drawing.Point(54, 0)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(92, 19)
        Me.TextBox10.TabIndex = 1
        Me.TextBox10.Tag = "友人知人との交流_内容,varchar,14"
        '
        'RadioButton79
        '
        Me.RadioButton79.AutoSize = True
        Me.RadioButton79.Location = New System.Drawing.Point(169, 1)
        Me.RadioButton79.Name = "RadioButton79"
        Me.RadioButton79.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton79.TabIndex = 2
        Me.RadioButton79.TabStop = True
        Me.RadioButton79.Tag = "友人知人との交流,varchar,10,なし"
        Me.RadioButton79.Text = "なし"
        Me.RadioButton79.UseVisualStyleBackColor = True
        '
        'RadioButton80
        '
        Me.RadioButton80.AutoSize = True
        Me.RadioButton80.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton80.Name = "RadioButton80"
        Me.RadioButton80.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton80.TabIndex = 0
        Me.RadioButton80.TabStop = True
        Me.RadioButton80.Tag = "友人知人との交流,varchar,10,あり"
        Me.RadioButton80.Text = "あり"
        Me.RadioButton80.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(119, 12)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "ウ.友人知人との交流"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel52.Controls.Add(Me.TextBox7)
        Me.Panel52.Controls.Add(Me.RadioButton75)
        Me.Panel52.Controls.Add(Me.RadioButton76)
        Me.Panel52.Location = New System.Drawing.Point(32, 40)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(227, 22)
        Me.Panel52.TabIndex = 3
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox7.Location = New System.Drawing.Point(54, 0)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(92, 19)
        Me.TextBox7.TabIndex = 1
        Me.TextBox7.Tag = "家族等近親者との交流_内容,varchar,14"
        '
        'RadioButton75
        '
        Me.RadioButton75.AutoSize = True
        Me.RadioButton75.Location = New System.Drawing.Point(169, 1)
        Me.RadioButton75.Name = "RadioButton75"
        Me.RadioButton75.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton75.TabIndex = 2
        Me.RadioButton75.TabStop = True
        Me.RadioButton75.Tag = "家族等近親者との交流,varchar,10,なし"
        Me.RadioButton75.Text = "なし"
        Me.RadioButton75.UseVisualStyleBackColor = True
        '
        'RadioButton76
        '
        Me.RadioButton76.AutoSize = True
        Me.RadioButton76.Location = New System.Drawing.Point(7, 2)
        Me.RadioButton76.Name = "RadioButton76"
        Me.RadioButton76.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton76.TabIndex = 0
        Me.RadioButton76.TabStop = True
        Me.RadioButton76.Tag = "家族等近親者との交流,varchar,10,あり"
        Me.RadioButton76.Text = "あり"
        Me.RadioButton76.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(119, 12)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "イ.地域近隣との交流"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 25)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(143, 12)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "ア.家族等近親者との交流"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.Label14)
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
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Location = New System.Drawing.Point(359, 266)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(408, 298)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(16, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(101, 12)
        Me.Label48.TabIndex = 57
        Me.Label48.Text = "6-⑤5-7～5-8関係"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 126)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "４）移送・外出介助"
        '
        'MyToggleList29
        '
        Me.MyToggleList29._ComboSelect表示 = False
        Me.MyToggleList29._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList29.Location = New System.Drawing.Point(337, 261)
        Me.MyToggleList29.Name = "MyToggleList29"
        Me.MyToggleList29.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList29.TabIndex = 56
        Me.MyToggleList29.TabStop = False
        Me.MyToggleList29.Tag = "K10_社会活動_要援助,varchar,2"
        '
        'MyToggleList30
        '
        Me.MyToggleList30._ComboSelect表示 = False
        Me.MyToggleList30._ItemList = New String() {"", "○"}
        Me.MyToggleList30.Location = New System.Drawing.Point(276, 261)
        Me.MyToggleList30.Name = "MyToggleList30"
        Me.MyToggleList30.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList30.TabIndex = 55
        Me.MyToggleList30.TabStop = False
        Me.MyToggleList30.Tag = "K10_社会活動_希望,varchar,2"
        '
        'MyToggleList31
        '
        Me.MyToggleList31._ComboSelect表示 = False
        Me.MyToggleList31._ItemList = New String() {"", "○"}
        Me.MyToggleList31.Location = New System.Drawing.Point(216, 261)
        Me.MyToggleList31.Name = "MyToggleList31"
        Me.MyToggleList31.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList31.TabIndex = 54
        Me.MyToggleList31.TabStop = False
        Me.MyToggleList31.Tag = "K10_社会活動_サービス,varchar,2"
        '
        'MyToggleList32
        '
        Me.MyToggleList32._ComboSelect表示 = False
        Me.MyToggleList32._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList32.Location = New System.Drawing.Point(159, 261)
        Me.MyToggleList32.Name = "MyToggleList32"
        Me.MyToggleList32.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList32.TabIndex = 53
        Me.MyToggleList32.TabStop = False
        Me.MyToggleList32.Tag = "K10_社会活動_家族,varchar,2"
        '
        'MyToggleList33
        '
        Me.MyToggleList33._ComboSelect表示 = False
        Me.MyToggleList33._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList33.Location = New System.Drawing.Point(337, 238)
        Me.MyToggleList33.Name = "MyToggleList33"
        Me.MyToggleList33.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList33.TabIndex = 52
        Me.MyToggleList33.TabStop = False
        Me.MyToggleList33.Tag = "K9_家族連絡_要援助,varchar,2"
        '
        'MyToggleList34
        '
        Me.MyToggleList34._ComboSelect表示 = False
        Me.MyToggleList34._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList34.Location = New System.Drawing.Point(337, 215)
        Me.MyToggleList34.Name = "MyToggleList34"
        Me.MyToggleList34.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList34.TabIndex = 48
        Me.MyToggleList34.TabStop = False
        Me.MyToggleList34.Tag = "K8_緊急連絡_要援助,varchar,2"
        '
        'MyToggleList35
        '
        Me.MyToggleList35._ComboSelect表示 = False
        Me.MyToggleList35._ItemList = New String() {"", "○"}
        Me.MyToggleList35.Location = New System.Drawing.Point(276, 238)
        Me.MyToggleList35.Name = "MyToggleList35"
        Me.MyToggleList35.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList35.TabIndex = 51
        Me.MyToggleList35.TabStop = False
        Me.MyToggleList35.Tag = "K9_家族連絡_希望,varchar,2"
        '
        'MyToggleList36
        '
        Me.MyToggleList36._ComboSelect表示 = False
        Me.MyToggleList36._ItemList = New String() {"", "○"}
        Me.MyToggleList36.Location = New System.Drawing.Point(276, 215)
        Me.MyToggleList36.Name = "MyToggleList36"
        Me.MyToggleList36.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList36.TabIndex = 47
        Me.MyToggleList36.TabStop = False
        Me.MyToggleList36.Tag = "K8_緊急連絡_希望,varchar,2"
        '
        'MyToggleList37
        '
        Me.MyToggleList37._ComboSelect表示 = False
        Me.MyToggleList37._ItemList = New String() {"", "○"}
        Me.MyToggleList37.Location = New System.Drawing.Point(216, 238)
        Me.MyToggleList37.Name = "MyToggleList37"
        Me.MyToggleList37.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList37.TabIndex = 50
        Me.MyToggleList37.TabStop = False
        Me.MyToggleList37.Tag = "K9_家族連絡_サービス,varchar,2"
        '
        'MyToggleList38
        '
        Me.MyToggleList38._ComboSelect表示 = False
        Me.MyToggleList38._ItemList = New String() {"", "○"}
        Me.MyToggleList38.Location = New System.Drawing.Point(216, 215)
        Me.MyToggleList38.Name = "MyToggleList38"
        Me.MyToggleList38.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList38.TabIndex = 46
        Me.MyToggleList38.TabStop = False
        Me.MyToggleList38.Tag = "K8_緊急連絡_サービス,varchar,2"
        '
        'MyToggleList39
        '
        Me.MyToggleList39._ComboSelect表示 = False
        Me.MyToggleList39._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList39.Location = New System.Drawing.Point(159, 238)
        Me.MyToggleList39.Name = "MyToggleList39"
        Me.MyToggleList39.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList39.TabIndex = 49
        Me.MyToggleList39.TabStop = False
        Me.MyToggleList39.Tag = "K9_家族連絡_家族,varchar,2"
        '
        'MyToggleList40
        '
        Me.MyToggleList40._ComboSelect表示 = False
        Me.MyToggleList40._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList40.Location = New System.Drawing.Point(159, 215)
        Me.MyToggleList40.Name = "MyToggleList40"
        Me.MyToggleList40.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList40.TabIndex = 45
        Me.MyToggleList40.TabStop = False
        Me.MyToggleList40.Tag = "K8_緊急連絡_家族,varchar,2"
        '
        'MyToggleList25
        '
        Me.MyToggleList25._ComboSelect表示 = False
        Me.MyToggleList25._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList25.Location = New System.Drawing.Point(337, 191)
        Me.MyToggleList25.Name = "MyToggleList25"
        Me.MyToggleList25.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList25.TabIndex = 44
        Me.MyToggleList25.TabStop = False
        Me.MyToggleList25.Tag = "K7_安否確認_要援助,varchar,2"
        '
        'MyToggleList26
        '
        Me.MyToggleList26._ComboSelect表示 = False
        Me.MyToggleList26._ItemList = New String() {"", "○"}
        Me.MyToggleList26.Location = New System.Drawing.Point(276, 191)
        Me.MyToggleList26.Name = "MyToggleList26"
        Me.MyToggleList26.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList26.TabIndex = 43
        Me.MyToggleList26.TabStop = False
        Me.MyToggleList26.Tag = "K7_安否確認_希望,varchar,2"
        '
        'MyToggleList27
        '
        Me.MyToggleList27._ComboSelect表示 = False
        Me.MyToggleList27._ItemList = New String() {"", "○"}
        Me.MyToggleList27.Location = New System.Drawing.Point(216, 191)
        Me.MyToggleList27.Name = "MyToggleList27"
        Me.MyToggleList27.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList27.TabIndex = 42
        Me.MyToggleList27.TabStop = False
        Me.MyToggleList27.Tag = "K7_安否確認_サービス,varchar,2"
        '
        'MyToggleList28
        '
        Me.MyToggleList28._ComboSelect表示 = False
        Me.MyToggleList28._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList28.Location = New System.Drawing.Point(159, 191)
        Me.MyToggleList28.Name = "MyToggleList28"
        Me.MyToggleList28.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList28.TabIndex = 41
        Me.MyToggleList28.TabStop = False
        Me.MyToggleList28.Tag = "K7_安否確認_家族,varchar,2"
        '
        'MyToggleList19
        '
        Me.MyToggleList19._ComboSelect表示 = False
        Me.MyToggleList19._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList19.Location = New System.Drawing.Point(337, 168)
        Me.MyToggleList19.Name = "MyToggleList19"
        Me.MyToggleList19.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList19.TabIndex = 40
        Me.MyToggleList19.TabStop = False
        Me.MyToggleList19.Tag = "K6_話し相手_要援助,varchar,2"
        '
        'MyToggleList20
        '
        Me.MyToggleList20._ComboSelect表示 = False
        Me.MyToggleList20._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList20.Location = New System.Drawing.Point(337, 145)
        Me.MyToggleList20.Name = "MyToggleList20"
        Me.MyToggleList20.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList20.TabIndex = 36
        Me.MyToggleList20.TabStop = False
        Me.MyToggleList20.Tag = "K5_代読代筆_要援助,varchar,2"
        '
        'MyToggleList21
        '
        Me.MyToggleList21._ComboSelect表示 = False
        Me.MyToggleList21._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList21.Location = New System.Drawing.Point(337, 121)
        Me.MyToggleList21.Name = "MyToggleList21"
        Me.MyToggleList21.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList21.TabIndex = 32
        Me.MyToggleList21.TabStop = False
        Me.MyToggleList21.Tag = "K4_移送外出_要援助,varchar,2"
        '
        'MyToggleList22
        '
        Me.MyToggleList22._ComboSelect表示 = False
        Me.MyToggleList22._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList22.Location = New System.Drawing.Point(337, 98)
        Me.MyToggleList22.Name = "MyToggleList22"
        Me.MyToggleList22.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList22.TabIndex = 28
        Me.MyToggleList22.TabStop = False
        Me.MyToggleList22.Tag = "K3_余暇活動_要援助,varchar,2"
        '
        'MyToggleList23
        '
        Me.MyToggleList23._ComboSelect表示 = False
        Me.MyToggleList23._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList23.Location = New System.Drawing.Point(337, 75)
        Me.MyToggleList23.Name = "MyToggleList23"
        Me.MyToggleList23.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList23.TabIndex = 24
        Me.MyToggleList23.TabStop = False
        Me.MyToggleList23.Tag = "K2_書類代行_要援助,varchar,2"
        '
        'MyToggleList24
        '
        Me.MyToggleList24._ComboSelect表示 = False
        Me.MyToggleList24._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList24.Location = New System.Drawing.Point(337, 53)
        Me.MyToggleList24.Name = "MyToggleList24"
        Me.MyToggleList24.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList24.TabIndex = 20
        Me.MyToggleList24.TabStop = False
        Me.MyToggleList24.Tag = "K1_相談助言_要援助,varchar,2"
        '
        'MyToggleList13
        '
        Me.MyToggleList13._ComboSelect表示 = False
        Me.MyToggleList13._ItemList = New String() {"", "○"}
        Me.MyToggleList13.Location = New System.Drawing.Point(276, 168)
        Me.MyToggleList13.Name = "MyToggleList13"
        Me.MyToggleList13.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList13.TabIndex = 39
        Me.MyToggleList13.TabStop = False
        Me.MyToggleList13.Tag = "K6_話し相手_希望,varchar,2"
        '
        'MyToggleList14
        '
        Me.MyToggleList14._ComboSelect表示 = False
        Me.MyToggleList14._ItemList = New String() {"", "○"}
        Me.MyToggleList14.Location = New System.Drawing.Point(276, 145)
        Me.MyToggleList14.Name = "MyToggleList14"
        Me.MyToggleList14.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList14.TabIndex = 35
        Me.MyToggleList14.TabStop = False
        Me.MyToggleList14.Tag = "K5_代読代筆_希望,varchar,2"
        '
        'MyToggleList15
        '
        Me.MyToggleList15._ComboSelect表示 = False
        Me.MyToggleList15._ItemList = New String() {"", "○"}
        Me.MyToggleList15.Location = New System.Drawing.Point(276, 121)
        Me.MyToggleList15.Name = "MyToggleList15"
        Me.MyToggleList15.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList15.TabIndex = 31
        Me.MyToggleList15.TabStop = False
        Me.MyToggleList15.Tag = "K4_移送外出_希望,varchar,2"
        '
        'MyToggleList16
        '
        Me.MyToggleList16._ComboSelect表示 = False
        Me.MyToggleList16._ItemList = New String() {"", "○"}
        Me.MyToggleList16.Location = New System.Drawing.Point(276, 98)
        Me.MyToggleList16.Name = "MyToggleList16"
        Me.MyToggleList16.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList16.TabIndex = 27
        Me.MyToggleList16.TabStop = False
        Me.MyToggleList16.Tag = "K3_余暇活動_希望,varchar,2"
        '
        'MyToggleList17
        '
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17.Location = New System.Drawing.Point(276, 75)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.TabIndex = 23
        Me.MyToggleList17.TabStop = False
        Me.MyToggleList17.Tag = "K2_書類代行_希望,varchar,2"
        '
        'MyToggleList18
        '
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18.Location = New System.Drawing.Point(276, 53)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.TabIndex = 19
        Me.MyToggleList18.TabStop = False
        Me.MyToggleList18.Tag = "K1_相談助言_希望,varchar,2"
        '
        'MyToggleList7
        '
        Me.MyToggleList7._ComboSelect表示 = False
        Me.MyToggleList7._ItemList = New String() {"", "○"}
        Me.MyToggleList7.Location = New System.Drawing.Point(216, 168)
        Me.MyToggleList7.Name = "MyToggleList7"
        Me.MyToggleList7.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList7.TabIndex = 38
        Me.MyToggleList7.TabStop = False
        Me.MyToggleList7.Tag = "K6_話し相手_サービス,varchar,2"
        '
        'MyToggleList8
        '
        Me.MyToggleList8._ComboSelect表示 = False
        Me.MyToggleList8._ItemList = New String() {"", "○"}
        Me.MyToggleList8.Location = New System.Drawing.Point(216, 145)
        Me.MyToggleList8.Name = "MyToggleList8"
        Me.MyToggleList8.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList8.TabIndex = 34
        Me.MyToggleList8.TabStop = False
        Me.MyToggleList8.Tag = "K5_代読代筆_サービス,varchar,2"
        '
        'MyToggleList9
        '
        Me.MyToggleList9._ComboSelect表示 = False
        Me.MyToggleList9._ItemList = New String() {"", "○"}
        Me.MyToggleList9.Location = New System.Drawing.Point(216, 121)
        Me.MyToggleList9.Name = "MyToggleList9"
        Me.MyToggleList9.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList9.TabIndex = 30
        Me.MyToggleList9.TabStop = False
        Me.MyToggleList9.Tag = "K4_移送外出_サービス,varchar,2"
        '
        'MyToggleList10
        '
        Me.MyToggleList10._ComboSelect表示 = False
        Me.MyToggleList10._ItemList = New String() {"", "○"}
        Me.MyToggleList10.Location = New System.Drawing.Point(216, 98)
        Me.MyToggleList10.Name = "MyToggleList10"
        Me.MyToggleList10.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList10.TabIndex = 26
        Me.MyToggleList10.TabStop = False
        Me.MyToggleList10.Tag = "K3_余暇活動_サービス,varchar,2"
        '
        'MyToggleList11
        '
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11.Location = New System.Drawing.Point(216, 75)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.TabIndex = 22
        Me.MyToggleList11.TabStop = False
        Me.MyToggleList11.Tag = "K2_書類代行_サービス,varchar,2"
        '
        'MyToggleList12
        '
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12.Location = New System.Drawing.Point(216, 53)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.TabIndex = 18
        Me.MyToggleList12.TabStop = False
        Me.MyToggleList12.Tag = "K1_相談助言_サービス,varchar,2"
        '
        'MyToggleList5
        '
        Me.MyToggleList5._ComboSelect表示 = False
        Me.MyToggleList5._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList5.Location = New System.Drawing.Point(159, 168)
        Me.MyToggleList5.Name = "MyToggleList5"
        Me.MyToggleList5.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList5.TabIndex = 37
        Me.MyToggleList5.TabStop = False
        Me.MyToggleList5.Tag = "K6_話し相手_家族,varchar,2"
        '
        'MyToggleList6
        '
        Me.MyToggleList6._ComboSelect表示 = False
        Me.MyToggleList6._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList6.Location = New System.Drawing.Point(159, 145)
        Me.MyToggleList6.Name = "MyToggleList6"
        Me.MyToggleList6.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList6.TabIndex = 33
        Me.MyToggleList6.TabStop = False
        Me.MyToggleList6.Tag = "K5_代読代筆_家族,varchar,2"
        '
        'MyToggleList3
        '
        Me.MyToggleList3._ComboSelect表示 = False
        Me.MyToggleList3._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList3.Location = New System.Drawing.Point(159, 121)
        Me.MyToggleList3.Name = "MyToggleList3"
        Me.MyToggleList3.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList3.TabIndex = 29
        Me.MyToggleList3.TabStop = False
        Me.MyToggleList3.Tag = "K4_移送外出_家族,varchar,2"
        '
        'MyToggleList4
        '
        Me.MyToggleList4._ComboSelect表示 = False
        Me.MyToggleList4._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList4.Location = New System.Drawing.Point(159, 98)
        Me.MyToggleList4.Name = "MyToggleList4"
        Me.MyToggleList4.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList4.TabIndex = 25
        Me.MyToggleList4.TabStop = False
        Me.MyToggleList4.Tag = "K3_余暇活動_家族,varchar,2"
        '
        'MyToggleList2
        '
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList2.Location = New System.Drawing.Point(159, 75)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.TabIndex = 21
        Me.MyToggleList2.TabStop = False
        Me.MyToggleList2.Tag = "K2_書類代行_家族,varchar,2"
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1.Location = New System.Drawing.Point(159, 53)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.TabIndex = 17
        Me.MyToggleList1.TabStop = False
        Me.MyToggleList1.Tag = "K1_相談助言_家族,varchar,2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(213, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(178, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "援助の状況"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(157, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "家族実施"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(284, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "希望"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(339, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 36)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 150)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 12)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "５）代読・代筆"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 103)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(101, 12)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "３）余暇活動支援"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(16, 57)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(131, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "１）定期的な相談･助言"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(16, 79)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(125, 12)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２）各種書類作成代行"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(16, 241)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(113, 12)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "９）家族連絡の確保"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 266)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(137, 12)
        Me.Label63.TabIndex = 9
        Me.Label63.Text = "１０）社会活動への支援"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 219)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(137, 12)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = "８）緊急連絡手段の確保"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(16, 173)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 12)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "６）話し相手"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(16, 195)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(77, 12)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "７）安否確認"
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
        Me.Myガイドラインボタン1.Size = New System.Drawing.Size(522, 61)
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
        Me.My利用者パネル1._My認定有効期間_文字色 = System.Drawing.Color.Black
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(CType(0, Long))
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(CType(0, Long))
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton144)
        Me.Panel3.Controls.Add(Me.RadioButton143)
        Me.Panel3.Controls.Add(Me.RadioButton142)
        Me.Panel3.Location = New System.Drawing.Point(33, 288)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(259, 23)
        Me.Panel3.TabIndex = 27
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton3)
        Me.Panel4.Controls.Add(Me.RadioButton2)
        Me.Panel4.Controls.Add(Me.RadioButton1)
        Me.Panel4.Location = New System.Drawing.Point(33, 329)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(178, 65)
        Me.Panel4.TabIndex = 27
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton5)
        Me.Panel5.Controls.Add(Me.RadioButton4)
        Me.Panel5.Location = New System.Drawing.Point(33, 423)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(152, 24)
        Me.Panel5.TabIndex = 27
        '
        'fガイドラインN0604_社会生活力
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
        Me.Name = "fガイドラインN0604_社会生活力"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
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
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton75 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton76 As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton73 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton74 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton79 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton80 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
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
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl5_1 As System.Windows.Forms.Label
    Friend WithEvents lbl5_2 As System.Windows.Forms.Label
    Friend WithEvents lbl5_4 As System.Windows.Forms.Label
    Friend WithEvents lbl5_5 As System.Windows.Forms.Label
    Friend WithEvents lbl5_6 As System.Windows.Forms.Label
    Friend WithEvents lbl5_3 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents MyToggleList43 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList44 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList45 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList46 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList49 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList50 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList51 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList52 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList55 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList56 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList57 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList58 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList61 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList62 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList63 As TelmeVik.MyToggleList
    Friend WithEvents MyToggleList64 As TelmeVik.MyToggleList
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton142 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton143 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton144 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
