<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドライン0602_入浴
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
        Me.btn保存 = New System.Windows.Forms.Button
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.MyToggleList25 = New TelmeVik.MyToggleList
        Me.MyToggleList26 = New TelmeVik.MyToggleList
        Me.MyToggleList27 = New TelmeVik.MyToggleList
        Me.MyToggleList28 = New TelmeVik.MyToggleList
        Me.MyToggleList19 = New TelmeVik.MyToggleList
        Me.MyToggleList20 = New TelmeVik.MyToggleList
        Me.MyToggleList21 = New TelmeVik.MyToggleList
        Me.MyToggleList22 = New TelmeVik.MyToggleList
        Me.MyToggleList23 = New TelmeVik.MyToggleList
        Me.MyToggleList24 = New TelmeVik.MyToggleList
        Me.MyToggleList13 = New TelmeVik.MyToggleList
        Me.MyToggleList14 = New TelmeVik.MyToggleList
        Me.MyToggleList15 = New TelmeVik.MyToggleList
        Me.MyToggleList16 = New TelmeVik.MyToggleList
        Me.MyToggleList17 = New TelmeVik.MyToggleList
        Me.MyToggleList18 = New TelmeVik.MyToggleList
        Me.MyToggleList7 = New TelmeVik.MyToggleList
        Me.MyToggleList8 = New TelmeVik.MyToggleList
        Me.MyToggleList9 = New TelmeVik.MyToggleList
        Me.MyToggleList10 = New TelmeVik.MyToggleList
        Me.MyToggleList11 = New TelmeVik.MyToggleList
        Me.MyToggleList12 = New TelmeVik.MyToggleList
        Me.MyToggleList5 = New TelmeVik.MyToggleList
        Me.MyToggleList6 = New TelmeVik.MyToggleList
        Me.MyToggleList3 = New TelmeVik.MyToggleList
        Me.MyToggleList4 = New TelmeVik.MyToggleList
        Me.MyToggleList2 = New TelmeVik.MyToggleList
        Me.MyToggleList1 = New TelmeVik.MyToggleList
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.txt3_3 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl4_2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl4_1ア = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lbl4_1イ = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl3_3 = New System.Windows.Forms.Label
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        Me.PictureBox1.Image = Global.TelmeVik.My.Resources.Resources.背景_6_アセス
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
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 467)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.GroupBox12)
        Me.GroupBox9.Location = New System.Drawing.Point(663, 109)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(212, 96)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "洗身介助"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton41)
        Me.GroupBox10.Controls.Add(Me.RadioButton42)
        Me.GroupBox10.Location = New System.Drawing.Point(109, 24)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(97, 62)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "計　画"
        '
        'RadioButton41
        '
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton41.TabIndex = 0
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Tag = "洗身介助_計画,varchar,15,見守り必要"
        Me.RadioButton41.Text = "見守り必要"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton42.TabIndex = 1
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Tag = "洗身介助_計画,varchar,15,介助必要"
        Me.RadioButton42.Text = "介助必要"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton43)
        Me.GroupBox12.Controls.Add(Me.RadioButton44)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 24)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(97, 62)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "現　状"
        '
        'RadioButton43
        '
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton43.TabIndex = 0
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Tag = "洗身介助_現状,varchar,15,見守りのみ"
        Me.RadioButton43.Text = "見守りのみ"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Tag = "洗身介助_現状,varchar,15,介助有り"
        Me.RadioButton44.Text = "介助有り"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(286, 347)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(414, 93)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "じょくそう、嚥下等についての特記事項"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(10, 16)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(392, 69)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "入浴_特記事項2,varchar,320"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox1)
        Me.GroupBox11.Location = New System.Drawing.Point(286, 248)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(414, 93)
        Me.GroupBox11.TabIndex = 4
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "洗身についての特記事項"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(10, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(392, 69)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "入浴_特記事項1,varchar,320"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Location = New System.Drawing.Point(663, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(212, 96)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "移乗移動介助"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton39)
        Me.GroupBox8.Controls.Add(Me.RadioButton40)
        Me.GroupBox8.Location = New System.Drawing.Point(109, 21)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(97, 62)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "計　画"
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton39.TabIndex = 0
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Tag = "移乗移動介助_計画,varchar,15,見守り必要"
        Me.RadioButton39.Text = "見守り必要"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton40.TabIndex = 1
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Tag = "移乗移動介助_計画,varchar,15,介助必要"
        Me.RadioButton40.Text = "介助必要"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton38)
        Me.GroupBox7.Controls.Add(Me.RadioButton37)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(97, 62)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "現　状"
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(6, 18)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(83, 16)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "移乗移動介助_現状,varchar,15,見守りのみ"
        Me.RadioButton38.Text = "見守りのみ"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(6, 40)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton37.TabIndex = 1
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "移乗移動介助_現状,varchar,15,介助有り"
        Me.RadioButton37.Text = "介助有り"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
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
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Location = New System.Drawing.Point(286, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(371, 226)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'MyToggleList25
        '
        Me.MyToggleList25._ComboSelect表示 = False
        Me.MyToggleList25._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList25.Location = New System.Drawing.Point(308, 194)
        Me.MyToggleList25.Name = "MyToggleList25"
        Me.MyToggleList25.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList25.TabIndex = 41
        Me.MyToggleList25.TabStop = False
        Me.MyToggleList25.Tag = "入浴_要援助_6,varchar,20"
        '
        'MyToggleList26
        '
        Me.MyToggleList26._ComboSelect表示 = False
        Me.MyToggleList26._ItemList = New String() {"", "○"}
        Me.MyToggleList26.Location = New System.Drawing.Point(247, 194)
        Me.MyToggleList26.Name = "MyToggleList26"
        Me.MyToggleList26.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList26.TabIndex = 40
        Me.MyToggleList26.TabStop = False
        Me.MyToggleList26.Tag = "入浴_希望_6,varchar,20"
        '
        'MyToggleList27
        '
        Me.MyToggleList27._ComboSelect表示 = False
        Me.MyToggleList27._ItemList = New String() {"", "○"}
        Me.MyToggleList27.Location = New System.Drawing.Point(187, 194)
        Me.MyToggleList27.Name = "MyToggleList27"
        Me.MyToggleList27.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList27.TabIndex = 39
        Me.MyToggleList27.TabStop = False
        Me.MyToggleList27.Tag = "入浴_サービス実施_6,varchar,20"
        '
        'MyToggleList28
        '
        Me.MyToggleList28._ComboSelect表示 = False
        Me.MyToggleList28._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList28.Location = New System.Drawing.Point(130, 194)
        Me.MyToggleList28.Name = "MyToggleList28"
        Me.MyToggleList28.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList28.TabIndex = 38
        Me.MyToggleList28.TabStop = False
        Me.MyToggleList28.Tag = "入浴_家族実施_6,varchar,20"
        '
        'MyToggleList19
        '
        Me.MyToggleList19._ComboSelect表示 = False
        Me.MyToggleList19._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList19.Location = New System.Drawing.Point(308, 171)
        Me.MyToggleList19.Name = "MyToggleList19"
        Me.MyToggleList19.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList19.TabIndex = 37
        Me.MyToggleList19.TabStop = False
        Me.MyToggleList19.Tag = "入浴_要援助_5,varchar,20"
        '
        'MyToggleList20
        '
        Me.MyToggleList20._ComboSelect表示 = False
        Me.MyToggleList20._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList20.Location = New System.Drawing.Point(308, 148)
        Me.MyToggleList20.Name = "MyToggleList20"
        Me.MyToggleList20.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList20.TabIndex = 33
        Me.MyToggleList20.TabStop = False
        Me.MyToggleList20.Tag = "入浴_要援助_4,varchar,20"
        '
        'MyToggleList21
        '
        Me.MyToggleList21._ComboSelect表示 = False
        Me.MyToggleList21._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList21.Location = New System.Drawing.Point(308, 124)
        Me.MyToggleList21.Name = "MyToggleList21"
        Me.MyToggleList21.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList21.TabIndex = 29
        Me.MyToggleList21.TabStop = False
        Me.MyToggleList21.Tag = "入浴_要援助_3,varchar,20"
        '
        'MyToggleList22
        '
        Me.MyToggleList22._ComboSelect表示 = False
        Me.MyToggleList22._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList22.Location = New System.Drawing.Point(308, 101)
        Me.MyToggleList22.Name = "MyToggleList22"
        Me.MyToggleList22.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList22.TabIndex = 25
        Me.MyToggleList22.TabStop = False
        Me.MyToggleList22.Tag = "入浴_要援助_2,varchar,20"
        '
        'MyToggleList23
        '
        Me.MyToggleList23._ComboSelect表示 = False
        Me.MyToggleList23._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList23.Location = New System.Drawing.Point(308, 78)
        Me.MyToggleList23.Name = "MyToggleList23"
        Me.MyToggleList23.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList23.TabIndex = 21
        Me.MyToggleList23.TabStop = False
        Me.MyToggleList23.Tag = "入浴_要援助_1,varchar,20"
        '
        'MyToggleList24
        '
        Me.MyToggleList24._ComboSelect表示 = False
        Me.MyToggleList24._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList24.Location = New System.Drawing.Point(308, 56)
        Me.MyToggleList24.Name = "MyToggleList24"
        Me.MyToggleList24.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList24.TabIndex = 17
        Me.MyToggleList24.TabStop = False
        Me.MyToggleList24.Tag = "入浴_要援助_0,varchar,20"
        '
        'MyToggleList13
        '
        Me.MyToggleList13._ComboSelect表示 = False
        Me.MyToggleList13._ItemList = New String() {"", "○"}
        Me.MyToggleList13.Location = New System.Drawing.Point(247, 171)
        Me.MyToggleList13.Name = "MyToggleList13"
        Me.MyToggleList13.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList13.TabIndex = 36
        Me.MyToggleList13.TabStop = False
        Me.MyToggleList13.Tag = "入浴_希望_5,varchar,20"
        '
        'MyToggleList14
        '
        Me.MyToggleList14._ComboSelect表示 = False
        Me.MyToggleList14._ItemList = New String() {"", "○"}
        Me.MyToggleList14.Location = New System.Drawing.Point(247, 148)
        Me.MyToggleList14.Name = "MyToggleList14"
        Me.MyToggleList14.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList14.TabIndex = 32
        Me.MyToggleList14.TabStop = False
        Me.MyToggleList14.Tag = "入浴_希望_4,varchar,20"
        '
        'MyToggleList15
        '
        Me.MyToggleList15._ComboSelect表示 = False
        Me.MyToggleList15._ItemList = New String() {"", "○"}
        Me.MyToggleList15.Location = New System.Drawing.Point(247, 124)
        Me.MyToggleList15.Name = "MyToggleList15"
        Me.MyToggleList15.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList15.TabIndex = 28
        Me.MyToggleList15.TabStop = False
        Me.MyToggleList15.Tag = "入浴_希望_3,varchar,20"
        '
        'MyToggleList16
        '
        Me.MyToggleList16._ComboSelect表示 = False
        Me.MyToggleList16._ItemList = New String() {"", "○"}
        Me.MyToggleList16.Location = New System.Drawing.Point(247, 101)
        Me.MyToggleList16.Name = "MyToggleList16"
        Me.MyToggleList16.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList16.TabIndex = 24
        Me.MyToggleList16.TabStop = False
        Me.MyToggleList16.Tag = "入浴_希望_2,varchar,20"
        '
        'MyToggleList17
        '
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17.Location = New System.Drawing.Point(247, 78)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.TabIndex = 20
        Me.MyToggleList17.TabStop = False
        Me.MyToggleList17.Tag = "入浴_希望_1,varchar,20"
        '
        'MyToggleList18
        '
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18.Location = New System.Drawing.Point(247, 56)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.TabIndex = 16
        Me.MyToggleList18.TabStop = False
        Me.MyToggleList18.Tag = "入浴_希望_0,varchar,20"
        '
        'MyToggleList7
        '
        Me.MyToggleList7._ComboSelect表示 = False
        Me.MyToggleList7._ItemList = New String() {"", "○"}
        Me.MyToggleList7.Location = New System.Drawing.Point(187, 171)
        Me.MyToggleList7.Name = "MyToggleList7"
        Me.MyToggleList7.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList7.TabIndex = 35
        Me.MyToggleList7.TabStop = False
        Me.MyToggleList7.Tag = "入浴_サービス実施_5,varchar,20"
        '
        'MyToggleList8
        '
        Me.MyToggleList8._ComboSelect表示 = False
        Me.MyToggleList8._ItemList = New String() {"", "○"}
        Me.MyToggleList8.Location = New System.Drawing.Point(187, 148)
        Me.MyToggleList8.Name = "MyToggleList8"
        Me.MyToggleList8.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList8.TabIndex = 31
        Me.MyToggleList8.TabStop = False
        Me.MyToggleList8.Tag = "入浴_サービス実施_4,varchar,20"
        '
        'MyToggleList9
        '
        Me.MyToggleList9._ComboSelect表示 = False
        Me.MyToggleList9._ItemList = New String() {"", "○"}
        Me.MyToggleList9.Location = New System.Drawing.Point(187, 124)
        Me.MyToggleList9.Name = "MyToggleList9"
        Me.MyToggleList9.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList9.TabIndex = 27
        Me.MyToggleList9.TabStop = False
        Me.MyToggleList9.Tag = "入浴_サービス実施_3,varchar,20"
        '
        'MyToggleList10
        '
        Me.MyToggleList10._ComboSelect表示 = False
        Me.MyToggleList10._ItemList = New String() {"", "○"}
        Me.MyToggleList10.Location = New System.Drawing.Point(187, 101)
        Me.MyToggleList10.Name = "MyToggleList10"
        Me.MyToggleList10.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList10.TabIndex = 23
        Me.MyToggleList10.TabStop = False
        Me.MyToggleList10.Tag = "入浴_サービス実施_2,varchar,20"
        '
        'MyToggleList11
        '
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11.Location = New System.Drawing.Point(187, 78)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.TabIndex = 19
        Me.MyToggleList11.TabStop = False
        Me.MyToggleList11.Tag = "入浴_サービス実施_1,varchar,20"
        '
        'MyToggleList12
        '
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12.Location = New System.Drawing.Point(187, 56)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.TabIndex = 15
        Me.MyToggleList12.TabStop = False
        Me.MyToggleList12.Tag = "入浴_サービス実施_0,varchar,20"
        '
        'MyToggleList5
        '
        Me.MyToggleList5._ComboSelect表示 = False
        Me.MyToggleList5._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList5.Location = New System.Drawing.Point(130, 171)
        Me.MyToggleList5.Name = "MyToggleList5"
        Me.MyToggleList5.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList5.TabIndex = 34
        Me.MyToggleList5.TabStop = False
        Me.MyToggleList5.Tag = "入浴_家族実施_5,varchar,20"
        '
        'MyToggleList6
        '
        Me.MyToggleList6._ComboSelect表示 = False
        Me.MyToggleList6._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList6.Location = New System.Drawing.Point(130, 148)
        Me.MyToggleList6.Name = "MyToggleList6"
        Me.MyToggleList6.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList6.TabIndex = 30
        Me.MyToggleList6.TabStop = False
        Me.MyToggleList6.Tag = "入浴_家族実施_4,varchar,20"
        '
        'MyToggleList3
        '
        Me.MyToggleList3._ComboSelect表示 = False
        Me.MyToggleList3._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList3.Location = New System.Drawing.Point(130, 124)
        Me.MyToggleList3.Name = "MyToggleList3"
        Me.MyToggleList3.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList3.TabIndex = 26
        Me.MyToggleList3.TabStop = False
        Me.MyToggleList3.Tag = "入浴_家族実施_3,varchar,20"
        '
        'MyToggleList4
        '
        Me.MyToggleList4._ComboSelect表示 = False
        Me.MyToggleList4._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList4.Location = New System.Drawing.Point(130, 101)
        Me.MyToggleList4.Name = "MyToggleList4"
        Me.MyToggleList4.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList4.TabIndex = 22
        Me.MyToggleList4.TabStop = False
        Me.MyToggleList4.Tag = "入浴_家族実施_2,varchar,20"
        '
        'MyToggleList2
        '
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList2.Location = New System.Drawing.Point(130, 78)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.TabIndex = 18
        Me.MyToggleList2.TabStop = False
        Me.MyToggleList2.Tag = "入浴_家族実施_1,varchar,20"
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1.Location = New System.Drawing.Point(130, 56)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.TabIndex = 14
        Me.MyToggleList1.TabStop = False
        Me.MyToggleList1.Tag = "入浴_家族実施_0,varchar,20"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 128)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(77, 12)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "４．洗髪介助"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 12)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "５．清拭・部分浴"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(6, 106)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 12)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "３．洗身介助"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(6, 60)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(101, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "１．準備・後始末"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 82)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(101, 12)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２．移乗移動介護"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(53, 173)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(67, 19)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.Tag = "入浴_他2,varchar,10"
        Me.TextBox3.Text = "１２３４５６７８"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(53, 196)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(67, 19)
        Me.TextBox2.TabIndex = 8
        Me.TextBox2.Tag = "入浴_他1,varchar,10"
        Me.TextBox2.Text = "１２３４５６７８"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(6, 177)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "６．他"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(6, 199)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 12)
        Me.Label63.TabIndex = 7
        Me.Label63.Text = "７．他"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(184, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(149, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "援助の状況"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(128, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "家族実施"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(255, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "希望"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(310, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 36)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = vbCrLf & "要援助" & vbCrLf & "→計画"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.GroupBox13)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(277, 449)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt4)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 317)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(265, 124)
        Me.GroupBox14.TabIndex = 3
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "特記事項"
        '
        'txt4
        '
        Me.txt4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt4.Location = New System.Drawing.Point(9, 16)
        Me.txt4.Multiline = True
        Me.txt4.Name = "txt4"
        Me.txt4.ReadOnly = True
        Me.txt4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt4.Size = New System.Drawing.Size(249, 102)
        Me.txt4.TabIndex = 0
        Me.txt4.TabStop = False
        Me.txt4.Tag = ""
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.txt3_3)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 74)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(265, 124)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "特記事項"
        '
        'txt3_3
        '
        Me.txt3_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt3_3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt3_3.Location = New System.Drawing.Point(9, 16)
        Me.txt3_3.Multiline = True
        Me.txt3_3.Name = "txt3_3"
        Me.txt3_3.ReadOnly = True
        Me.txt3_3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt3_3.Size = New System.Drawing.Size(249, 102)
        Me.txt3_3.TabIndex = 0
        Me.txt3_3.TabStop = False
        Me.txt3_3.Tag = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl4_2)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.lbl4_1ア)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.lbl4_1イ)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(6, 205)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(265, 106)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "第４群　特別介護"
        '
        'lbl4_2
        '
        Me.lbl4_2.AutoSize = True
        Me.lbl4_2.Location = New System.Drawing.Point(83, 80)
        Me.lbl4_2.Name = "lbl4_2"
        Me.lbl4_2.Size = New System.Drawing.Size(65, 12)
        Me.lbl4_2.TabIndex = 6
        Me.lbl4_2.Text = "：できない"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(83, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "イ.皮膚疾患"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(83, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ア.じょくそう"
        '
        'lbl4_1ア
        '
        Me.lbl4_1ア.AutoSize = True
        Me.lbl4_1ア.Location = New System.Drawing.Point(172, 38)
        Me.lbl4_1ア.Name = "lbl4_1ア"
        Me.lbl4_1ア.Size = New System.Drawing.Size(17, 12)
        Me.lbl4_1ア.TabIndex = 2
        Me.lbl4_1ア.Text = "："
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 80)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(59, 12)
        Me.Label59.TabIndex = 5
        Me.Label59.Text = "4-2　嚥下"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 22)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(143, 12)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "4-1　じょくそう等の有無"
        '
        'lbl4_1イ
        '
        Me.lbl4_1イ.AutoSize = True
        Me.lbl4_1イ.Location = New System.Drawing.Point(172, 57)
        Me.lbl4_1イ.Name = "lbl4_1イ"
        Me.lbl4_1イ.Size = New System.Drawing.Size(65, 12)
        Me.lbl4_1イ.TabIndex = 4
        Me.lbl4_1イ.Text = "：できない"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lbl3_3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 50)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "第３群　複雑動作"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "3-3　洗身"
        '
        'lbl3_3
        '
        Me.lbl3_3.AutoSize = True
        Me.lbl3_3.Location = New System.Drawing.Point(83, 24)
        Me.lbl3_3.Name = "lbl3_3"
        Me.lbl3_3.Size = New System.Drawing.Size(41, 12)
        Me.lbl3_3.TabIndex = 1
        Me.lbl3_3.Text = "：なし"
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
        'fガイドライン0602_入浴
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
        Me.Name = "fガイドライン0602_入浴"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents cmbアセスメント作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Myガイドラインボタン1 As Myガイドラインボタン
    Friend WithEvents cmb認定調査実施日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl3_3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl4_1ア As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lbl4_1イ As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl4_2 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents txt3_3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton43 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton44 As System.Windows.Forms.RadioButton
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
End Class
