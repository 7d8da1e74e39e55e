<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fガイドライン0601_基本動作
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
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MyToggleList19 = New MyToggleList()
        Me.MyToggleList20 = New MyToggleList()
        Me.MyToggleList21 = New MyToggleList()
        Me.MyToggleList22 = New MyToggleList()
        Me.MyToggleList23 = New MyToggleList()
        Me.MyToggleList24 = New MyToggleList()
        Me.MyToggleList13 = New MyToggleList()
        Me.MyToggleList14 = New MyToggleList()
        Me.MyToggleList15 = New MyToggleList()
        Me.MyToggleList16 = New MyToggleList()
        Me.MyToggleList17 = New MyToggleList()
        Me.MyToggleList18 = New MyToggleList()
        Me.MyToggleList7 = New MyToggleList()
        Me.MyToggleList8 = New MyToggleList()
        Me.MyToggleList9 = New MyToggleList()
        Me.MyToggleList10 = New MyToggleList()
        Me.MyToggleList11 = New MyToggleList()
        Me.MyToggleList12 = New MyToggleList()
        Me.MyToggleList5 = New MyToggleList()
        Me.MyToggleList6 = New MyToggleList()
        Me.MyToggleList3 = New MyToggleList()
        Me.MyToggleList4 = New MyToggleList()
        Me.MyToggleList2 = New MyToggleList()
        Me.MyToggleList1 = New MyToggleList()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbl3_1 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lbl3_2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbl2_7 = New System.Windows.Forms.Label()
        Me.lbl2_6 = New System.Windows.Forms.Label()
        Me.lbl2_4 = New System.Windows.Forms.Label()
        Me.lbl2_2 = New System.Windows.Forms.Label()
        Me.lbl2_5 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lbl2_3 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lbl2_1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbl1_2足関節 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl1_2_肩関節 = New System.Windows.Forms.Label()
        Me.lbl1_2_股関節 = New System.Windows.Forms.Label()
        Me.lbl1_2_膝関節 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lbl1_2_その他 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lbl1_2_肘関節 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl1_1_その他 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbl1_1_右下肢 = New System.Windows.Forms.Label()
        Me.lbl1_1_左下肢 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl1_1_右上肢 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl1_1_左上肢 = New System.Windows.Forms.Label()
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Myガイドラインボタン1 = New Myガイドラインボタン()
        Me.My利用者パネル1 = New My利用者パネル()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(940, 467)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox1)
        Me.GroupBox11.Location = New System.Drawing.Point(342, 213)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(412, 113)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "特記事項"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox1.Location = New System.Drawing.Point(10, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(392, 90)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "基本動作_特記事項,varchar,448"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton37)
        Me.GroupBox6.Controls.Add(Me.RadioButton38)
        Me.GroupBox6.Location = New System.Drawing.Point(766, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(115, 63)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "リハビリの必要性"
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(17, 41)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton37.TabIndex = 1
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Tag = "リハビリ,varchar,10,なし"
        Me.RadioButton37.Text = "なし"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(17, 19)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Tag = "リハビリ,varchar,10,あり"
        Me.RadioButton38.Text = "あり"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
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
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Location = New System.Drawing.Point(342, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(378, 205)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'MyToggleList19
        '
        Me.MyToggleList19._ComboSelect表示 = False
        Me.MyToggleList19._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList19.Location = New System.Drawing.Point(308, 169)
        Me.MyToggleList19.Name = "MyToggleList19"
        Me.MyToggleList19.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList19.TabIndex = 36
        Me.MyToggleList19.TabStop = False
        Me.MyToggleList19.Tag = "基本動作_要援助_5,varchar,20"
        '
        'MyToggleList20
        '
        Me.MyToggleList20._ComboSelect表示 = False
        Me.MyToggleList20._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList20.Location = New System.Drawing.Point(308, 146)
        Me.MyToggleList20.Name = "MyToggleList20"
        Me.MyToggleList20.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList20.TabIndex = 32
        Me.MyToggleList20.TabStop = False
        Me.MyToggleList20.Tag = "基本動作_要援助_4,varchar,20"
        '
        'MyToggleList21
        '
        Me.MyToggleList21._ComboSelect表示 = False
        Me.MyToggleList21._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList21.Location = New System.Drawing.Point(308, 122)
        Me.MyToggleList21.Name = "MyToggleList21"
        Me.MyToggleList21.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList21.TabIndex = 28
        Me.MyToggleList21.TabStop = False
        Me.MyToggleList21.Tag = "基本動作_要援助_3,varchar,20"
        '
        'MyToggleList22
        '
        Me.MyToggleList22._ComboSelect表示 = False
        Me.MyToggleList22._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList22.Location = New System.Drawing.Point(308, 99)
        Me.MyToggleList22.Name = "MyToggleList22"
        Me.MyToggleList22.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList22.TabIndex = 24
        Me.MyToggleList22.TabStop = False
        Me.MyToggleList22.Tag = "基本動作_要援助_2,varchar,20"
        '
        'MyToggleList23
        '
        Me.MyToggleList23._ComboSelect表示 = False
        Me.MyToggleList23._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList23.Location = New System.Drawing.Point(308, 76)
        Me.MyToggleList23.Name = "MyToggleList23"
        Me.MyToggleList23.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList23.TabIndex = 20
        Me.MyToggleList23.TabStop = False
        Me.MyToggleList23.Tag = "基本動作_要援助_1,varchar,20"
        '
        'MyToggleList24
        '
        Me.MyToggleList24._ComboSelect表示 = False
        Me.MyToggleList24._ItemList = New String() {"", "●", "○"}
        Me.MyToggleList24.Location = New System.Drawing.Point(308, 54)
        Me.MyToggleList24.Name = "MyToggleList24"
        Me.MyToggleList24.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList24.TabIndex = 16
        Me.MyToggleList24.TabStop = False
        Me.MyToggleList24.Tag = "基本動作_要援助_0,varchar,20"
        '
        'MyToggleList13
        '
        Me.MyToggleList13._ComboSelect表示 = False
        Me.MyToggleList13._ItemList = New String() {"", "○"}
        Me.MyToggleList13.Location = New System.Drawing.Point(247, 170)
        Me.MyToggleList13.Name = "MyToggleList13"
        Me.MyToggleList13.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList13.TabIndex = 35
        Me.MyToggleList13.TabStop = False
        Me.MyToggleList13.Tag = "基本動作_希望_5,varchar,20"
        '
        'MyToggleList14
        '
        Me.MyToggleList14._ComboSelect表示 = False
        Me.MyToggleList14._ItemList = New String() {"", "○"}
        Me.MyToggleList14.Location = New System.Drawing.Point(247, 147)
        Me.MyToggleList14.Name = "MyToggleList14"
        Me.MyToggleList14.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList14.TabIndex = 31
        Me.MyToggleList14.TabStop = False
        Me.MyToggleList14.Tag = "基本動作_希望_4,varchar,20"
        '
        'MyToggleList15
        '
        Me.MyToggleList15._ComboSelect表示 = False
        Me.MyToggleList15._ItemList = New String() {"", "○"}
        Me.MyToggleList15.Location = New System.Drawing.Point(247, 123)
        Me.MyToggleList15.Name = "MyToggleList15"
        Me.MyToggleList15.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList15.TabIndex = 27
        Me.MyToggleList15.TabStop = False
        Me.MyToggleList15.Tag = "基本動作_希望_3,varchar,20"
        '
        'MyToggleList16
        '
        Me.MyToggleList16._ComboSelect表示 = False
        Me.MyToggleList16._ItemList = New String() {"", "○"}
        Me.MyToggleList16.Location = New System.Drawing.Point(247, 100)
        Me.MyToggleList16.Name = "MyToggleList16"
        Me.MyToggleList16.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList16.TabIndex = 23
        Me.MyToggleList16.TabStop = False
        Me.MyToggleList16.Tag = "基本動作_希望_2,varchar,20"
        '
        'MyToggleList17
        '
        Me.MyToggleList17._ComboSelect表示 = False
        Me.MyToggleList17._ItemList = New String() {"", "○"}
        Me.MyToggleList17.Location = New System.Drawing.Point(247, 77)
        Me.MyToggleList17.Name = "MyToggleList17"
        Me.MyToggleList17.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList17.TabIndex = 19
        Me.MyToggleList17.TabStop = False
        Me.MyToggleList17.Tag = "基本動作_希望_1,varchar,20"
        '
        'MyToggleList18
        '
        Me.MyToggleList18._ComboSelect表示 = False
        Me.MyToggleList18._ItemList = New String() {"", "○"}
        Me.MyToggleList18.Location = New System.Drawing.Point(247, 55)
        Me.MyToggleList18.Name = "MyToggleList18"
        Me.MyToggleList18.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList18.TabIndex = 15
        Me.MyToggleList18.TabStop = False
        Me.MyToggleList18.Tag = "基本動作_希望_0,varchar,20"
        '
        'MyToggleList7
        '
        Me.MyToggleList7._ComboSelect表示 = False
        Me.MyToggleList7._ItemList = New String() {"", "○"}
        Me.MyToggleList7.Location = New System.Drawing.Point(187, 171)
        Me.MyToggleList7.Name = "MyToggleList7"
        Me.MyToggleList7.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList7.TabIndex = 34
        Me.MyToggleList7.TabStop = False
        Me.MyToggleList7.Tag = "基本動作_サービス実施_5,varchar,20"
        '
        'MyToggleList8
        '
        Me.MyToggleList8._ComboSelect表示 = False
        Me.MyToggleList8._ItemList = New String() {"", "○"}
        Me.MyToggleList8.Location = New System.Drawing.Point(187, 148)
        Me.MyToggleList8.Name = "MyToggleList8"
        Me.MyToggleList8.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList8.TabIndex = 30
        Me.MyToggleList8.TabStop = False
        Me.MyToggleList8.Tag = "基本動作_サービス実施_4,varchar,20"
        '
        'MyToggleList9
        '
        Me.MyToggleList9._ComboSelect表示 = False
        Me.MyToggleList9._ItemList = New String() {"", "○"}
        Me.MyToggleList9.Location = New System.Drawing.Point(187, 124)
        Me.MyToggleList9.Name = "MyToggleList9"
        Me.MyToggleList9.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList9.TabIndex = 26
        Me.MyToggleList9.TabStop = False
        Me.MyToggleList9.Tag = "基本動作_サービス実施_3,varchar,20"
        '
        'MyToggleList10
        '
        Me.MyToggleList10._ComboSelect表示 = False
        Me.MyToggleList10._ItemList = New String() {"", "○"}
        Me.MyToggleList10.Location = New System.Drawing.Point(187, 101)
        Me.MyToggleList10.Name = "MyToggleList10"
        Me.MyToggleList10.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList10.TabIndex = 22
        Me.MyToggleList10.TabStop = False
        Me.MyToggleList10.Tag = "基本動作_サービス実施_2,varchar,20"
        '
        'MyToggleList11
        '
        Me.MyToggleList11._ComboSelect表示 = False
        Me.MyToggleList11._ItemList = New String() {"", "○"}
        Me.MyToggleList11.Location = New System.Drawing.Point(187, 78)
        Me.MyToggleList11.Name = "MyToggleList11"
        Me.MyToggleList11.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList11.TabIndex = 18
        Me.MyToggleList11.TabStop = False
        Me.MyToggleList11.Tag = "基本動作_サービス実施_1,varchar,20"
        '
        'MyToggleList12
        '
        Me.MyToggleList12._ComboSelect表示 = False
        Me.MyToggleList12._ItemList = New String() {"", "○"}
        Me.MyToggleList12.Location = New System.Drawing.Point(187, 56)
        Me.MyToggleList12.Name = "MyToggleList12"
        Me.MyToggleList12.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList12.TabIndex = 14
        Me.MyToggleList12.TabStop = False
        Me.MyToggleList12.Tag = "基本動作_サービス実施_0,varchar,20"
        '
        'MyToggleList5
        '
        Me.MyToggleList5._ComboSelect表示 = False
        Me.MyToggleList5._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList5.Location = New System.Drawing.Point(130, 172)
        Me.MyToggleList5.Name = "MyToggleList5"
        Me.MyToggleList5.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList5.TabIndex = 33
        Me.MyToggleList5.TabStop = False
        Me.MyToggleList5.Tag = "基本動作_家族実施_5,varchar,20"
        '
        'MyToggleList6
        '
        Me.MyToggleList6._ComboSelect表示 = False
        Me.MyToggleList6._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList6.Location = New System.Drawing.Point(130, 149)
        Me.MyToggleList6.Name = "MyToggleList6"
        Me.MyToggleList6.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList6.TabIndex = 29
        Me.MyToggleList6.TabStop = False
        Me.MyToggleList6.Tag = "基本動作_家族実施_4,varchar,20"
        '
        'MyToggleList3
        '
        Me.MyToggleList3._ComboSelect表示 = False
        Me.MyToggleList3._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList3.Location = New System.Drawing.Point(130, 125)
        Me.MyToggleList3.Name = "MyToggleList3"
        Me.MyToggleList3.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList3.TabIndex = 25
        Me.MyToggleList3.TabStop = False
        Me.MyToggleList3.Tag = "基本動作_家族実施_3,varchar,20"
        '
        'MyToggleList4
        '
        Me.MyToggleList4._ComboSelect表示 = False
        Me.MyToggleList4._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList4.Location = New System.Drawing.Point(130, 102)
        Me.MyToggleList4.Name = "MyToggleList4"
        Me.MyToggleList4.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList4.TabIndex = 21
        Me.MyToggleList4.TabStop = False
        Me.MyToggleList4.Tag = "基本動作_家族実施_2,varchar,20"
        '
        'MyToggleList2
        '
        Me.MyToggleList2._ComboSelect表示 = False
        Me.MyToggleList2._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList2.Location = New System.Drawing.Point(130, 79)
        Me.MyToggleList2.Name = "MyToggleList2"
        Me.MyToggleList2.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList2.TabIndex = 17
        Me.MyToggleList2.TabStop = False
        Me.MyToggleList2.Tag = "基本動作_家族実施_1,varchar,20"
        '
        'MyToggleList1
        '
        Me.MyToggleList1._ComboSelect表示 = False
        Me.MyToggleList1._ItemList = New String() {"", "○", "△"}
        Me.MyToggleList1.Location = New System.Drawing.Point(130, 57)
        Me.MyToggleList1.Name = "MyToggleList1"
        Me.MyToggleList1.Size = New System.Drawing.Size(41, 21)
        Me.MyToggleList1.TabIndex = 13
        Me.MyToggleList1.TabStop = False
        Me.MyToggleList1.Tag = "基本動作_家族実施_0,varchar,20"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(53, 173)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(67, 19)
        Me.TextBox3.TabIndex = 7
        Me.TextBox3.Tag = "基本動作_他2,varchar,10"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox2.Location = New System.Drawing.Point(53, 149)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(67, 19)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Tag = "基本動作_他1,varchar,10"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 176)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(41, 12)
        Me.Label67.TabIndex = 6
        Me.Label67.Text = "６．他"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(8, 153)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 12)
        Me.Label63.TabIndex = 4
        Me.Label63.Text = "５．他"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 106)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 12)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "３．移動介助"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 129)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(77, 12)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "４．移乗介助"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 81)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(77, 12)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "２．起居介助"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(179, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "ｻｰﾋﾞｽ実施"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(149, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "援助の状況"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 58)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(101, 12)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "１．体位変換介助"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(124, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "家族実施"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(252, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "希望"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(306, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 36)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "      ※" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要援助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→計画"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(327, 460)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "要介護認定項目"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txt1)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 363)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(313, 91)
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
        Me.txt1.Size = New System.Drawing.Size(299, 68)
        Me.txt1.TabIndex = 0
        Me.txt1.TabStop = False
        Me.txt1.Tag = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbl3_1)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label62)
        Me.GroupBox4.Controls.Add(Me.lbl3_2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(6, 302)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(313, 58)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "第３群　複雑動作"
        '
        'lbl3_1
        '
        Me.lbl3_1.AutoSize = True
        Me.lbl3_1.Location = New System.Drawing.Point(143, 22)
        Me.lbl3_1.Name = "lbl3_1"
        Me.lbl3_1.Size = New System.Drawing.Size(17, 12)
        Me.lbl3_1.TabIndex = 1
        Me.lbl3_1.Text = "："
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 38)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(131, 12)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "3-2　片足での立位保持"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(6, 22)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(95, 12)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "3-1　立ち上がり"
        '
        'lbl3_2
        '
        Me.lbl3_2.AutoSize = True
        Me.lbl3_2.Location = New System.Drawing.Point(143, 38)
        Me.lbl3_2.Name = "lbl3_2"
        Me.lbl3_2.Size = New System.Drawing.Size(65, 12)
        Me.lbl3_2.TabIndex = 3
        Me.lbl3_2.Text = "：できない"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbl2_7)
        Me.GroupBox3.Controls.Add(Me.lbl2_6)
        Me.GroupBox3.Controls.Add(Me.lbl2_4)
        Me.GroupBox3.Controls.Add(Me.lbl2_2)
        Me.GroupBox3.Controls.Add(Me.lbl2_5)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.lbl2_3)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.lbl2_1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(6, 170)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(313, 126)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "第２群　移動"
        '
        'lbl2_7
        '
        Me.lbl2_7.AutoSize = True
        Me.lbl2_7.Location = New System.Drawing.Point(143, 106)
        Me.lbl2_7.Name = "lbl2_7"
        Me.lbl2_7.Size = New System.Drawing.Size(65, 12)
        Me.lbl2_7.TabIndex = 13
        Me.lbl2_7.Text = "：一部介助"
        '
        'lbl2_6
        '
        Me.lbl2_6.AutoSize = True
        Me.lbl2_6.Location = New System.Drawing.Point(143, 94)
        Me.lbl2_6.Name = "lbl2_6"
        Me.lbl2_6.Size = New System.Drawing.Size(65, 12)
        Me.lbl2_6.TabIndex = 11
        Me.lbl2_6.Text = "：一部介助"
        '
        'lbl2_4
        '
        Me.lbl2_4.AutoSize = True
        Me.lbl2_4.Location = New System.Drawing.Point(143, 67)
        Me.lbl2_4.Name = "lbl2_4"
        Me.lbl2_4.Size = New System.Drawing.Size(149, 12)
        Me.lbl2_4.TabIndex = 7
        Me.lbl2_4.Text = "：何か支えがあればできる"
        '
        'lbl2_2
        '
        Me.lbl2_2.AutoSize = True
        Me.lbl2_2.Location = New System.Drawing.Point(143, 40)
        Me.lbl2_2.Name = "lbl2_2"
        Me.lbl2_2.Size = New System.Drawing.Size(65, 12)
        Me.lbl2_2.TabIndex = 3
        Me.lbl2_2.Text = "：できない"
        '
        'lbl2_5
        '
        Me.lbl2_5.AutoSize = True
        Me.lbl2_5.Location = New System.Drawing.Point(143, 80)
        Me.lbl2_5.Name = "lbl2_5"
        Me.lbl2_5.Size = New System.Drawing.Size(149, 12)
        Me.lbl2_5.TabIndex = 9
        Me.lbl2_5.Text = "：何かにつかまればできる"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 106)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 12)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "2-7　移動"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 40)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(95, 12)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "2-2　起き上がり"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(6, 67)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(131, 12)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "2-4　両足での立位保持"
        '
        'lbl2_3
        '
        Me.lbl2_3.AutoSize = True
        Me.lbl2_3.Location = New System.Drawing.Point(143, 54)
        Me.lbl2_3.Name = "lbl2_3"
        Me.lbl2_3.Size = New System.Drawing.Size(137, 12)
        Me.lbl2_3.TabIndex = 5
        Me.lbl2_3.Text = "：支えてもらえばできる"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 26)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(71, 12)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "2-1　寝返り"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 93)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(59, 12)
        Me.Label49.TabIndex = 10
        Me.Label49.Text = "2-6　移乗"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(59, 12)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "2-5　歩行"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 54)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(83, 12)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "2-3　座位保持"
        '
        'lbl2_1
        '
        Me.lbl2_1.AutoSize = True
        Me.lbl2_1.Location = New System.Drawing.Point(143, 26)
        Me.lbl2_1.Name = "lbl2_1"
        Me.lbl2_1.Size = New System.Drawing.Size(149, 12)
        Me.lbl2_1.TabIndex = 1
        Me.lbl2_1.Text = "：何かにつかまればできる"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl1_2足関節)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lbl1_2_肩関節)
        Me.GroupBox2.Controls.Add(Me.lbl1_2_股関節)
        Me.GroupBox2.Controls.Add(Me.lbl1_2_膝関節)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.lbl1_2_その他)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.lbl1_2_肘関節)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lbl1_1_その他)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.lbl1_1_右下肢)
        Me.GroupBox2.Controls.Add(Me.lbl1_1_左下肢)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lbl1_1_右上肢)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.lbl1_1_左上肢)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(313, 146)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "第１群　麻痺拘縮"
        '
        'lbl1_2足関節
        '
        Me.lbl1_2足関節.AutoSize = True
        Me.lbl1_2足関節.Location = New System.Drawing.Point(229, 108)
        Me.lbl1_2足関節.Name = "lbl1_2足関節"
        Me.lbl1_2足関節.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_2足関節.TabIndex = 21
        Me.lbl1_2足関節.Text = "："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(175, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "5.足関節"
        '
        'lbl1_2_肩関節
        '
        Me.lbl1_2_肩関節.AutoSize = True
        Me.lbl1_2_肩関節.Location = New System.Drawing.Point(229, 43)
        Me.lbl1_2_肩関節.Name = "lbl1_2_肩関節"
        Me.lbl1_2_肩関節.Size = New System.Drawing.Size(41, 12)
        Me.lbl1_2_肩関節.TabIndex = 13
        Me.lbl1_2_肩関節.Text = "：あり"
        '
        'lbl1_2_股関節
        '
        Me.lbl1_2_股関節.AutoSize = True
        Me.lbl1_2_股関節.Location = New System.Drawing.Point(229, 75)
        Me.lbl1_2_股関節.Name = "lbl1_2_股関節"
        Me.lbl1_2_股関節.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_2_股関節.TabIndex = 17
        Me.lbl1_2_股関節.Text = "："
        '
        'lbl1_2_膝関節
        '
        Me.lbl1_2_膝関節.AutoSize = True
        Me.lbl1_2_膝関節.Location = New System.Drawing.Point(229, 91)
        Me.lbl1_2_膝関節.Name = "lbl1_2_膝関節"
        Me.lbl1_2_膝関節.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_2_膝関節.TabIndex = 19
        Me.lbl1_2_膝関節.Text = "："
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(175, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 12)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "1.肩関節"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(175, 75)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 12)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "3.股関節"
        '
        'lbl1_2_その他
        '
        Me.lbl1_2_その他.AutoSize = True
        Me.lbl1_2_その他.Location = New System.Drawing.Point(229, 124)
        Me.lbl1_2_その他.Name = "lbl1_2_その他"
        Me.lbl1_2_その他.Size = New System.Drawing.Size(41, 12)
        Me.lbl1_2_その他.TabIndex = 23
        Me.lbl1_2_その他.Text = "：あり"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(143, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(95, 12)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "1-2　関節の動き"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(175, 124)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 12)
        Me.Label38.TabIndex = 22
        Me.Label38.Text = "6.その他"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(175, 91)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "4.膝関節"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(175, 59)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 12)
        Me.Label40.TabIndex = 14
        Me.Label40.Text = "2.肘関節"
        '
        'lbl1_2_肘関節
        '
        Me.lbl1_2_肘関節.AutoSize = True
        Me.lbl1_2_肘関節.Location = New System.Drawing.Point(229, 59)
        Me.lbl1_2_肘関節.Name = "lbl1_2_肘関節"
        Me.lbl1_2_肘関節.Size = New System.Drawing.Size(17, 12)
        Me.lbl1_2_肘関節.TabIndex = 15
        Me.lbl1_2_肘関節.Text = "："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "1.左上肢"
        '
        'lbl1_1_その他
        '
        Me.lbl1_1_その他.AutoSize = True
        Me.lbl1_1_その他.Location = New System.Drawing.Point(88, 124)
        Me.lbl1_1_その他.Name = "lbl1_1_その他"
        Me.lbl1_1_その他.Size = New System.Drawing.Size(41, 12)
        Me.lbl1_1_その他.TabIndex = 10
        Me.lbl1_1_その他.Text = "：なし"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(36, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "3.左下肢"
        '
        'lbl1_1_右下肢
        '
        Me.lbl1_1_右下肢.AutoSize = True
        Me.lbl1_1_右下肢.Location = New System.Drawing.Point(88, 103)
        Me.lbl1_1_右下肢.Name = "lbl1_1_右下肢"
        Me.lbl1_1_右下肢.Size = New System.Drawing.Size(41, 12)
        Me.lbl1_1_右下肢.TabIndex = 8
        Me.lbl1_1_右下肢.Text = "：なし"
        '
        'lbl1_1_左下肢
        '
        Me.lbl1_1_左下肢.AutoSize = True
        Me.lbl1_1_左下肢.Location = New System.Drawing.Point(88, 82)
        Me.lbl1_1_左下肢.Name = "lbl1_1_左下肢"
        Me.lbl1_1_左下肢.Size = New System.Drawing.Size(41, 12)
        Me.lbl1_1_左下肢.TabIndex = 6
        Me.lbl1_1_左下肢.Text = "：なし"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "1-1　麻痺等"
        '
        'lbl1_1_右上肢
        '
        Me.lbl1_1_右上肢.AutoSize = True
        Me.lbl1_1_右上肢.Location = New System.Drawing.Point(88, 63)
        Me.lbl1_1_右上肢.Name = "lbl1_1_右上肢"
        Me.lbl1_1_右上肢.Size = New System.Drawing.Size(41, 12)
        Me.lbl1_1_右上肢.TabIndex = 4
        Me.lbl1_1_右上肢.Text = "：なし"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(36, 124)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "5.その他"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(36, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "4.右下肢"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(36, 63)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "2.右上肢"
        '
        'lbl1_1_左上肢
        '
        Me.lbl1_1_左上肢.AutoSize = True
        Me.lbl1_1_左上肢.Location = New System.Drawing.Point(88, 43)
        Me.lbl1_1_左上肢.Name = "lbl1_1_左上肢"
        Me.lbl1_1_左上肢.Size = New System.Drawing.Size(41, 12)
        Me.lbl1_1_左上肢.TabIndex = 2
        Me.lbl1_1_左上肢.Text = "：なし"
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
        Me.My利用者パネル1._MyMajorNo = en.タブボタン_番号.アセスメント
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My性別 = ""
        Me.My利用者パネル1._My氏名_名 = ""
        Me.My利用者パネル1._My氏名_名_カナ = ""
        Me.My利用者パネル1._My氏名_姓 = ""
        Me.My利用者パネル1._My氏名_姓_カナ = ""
        Me.My利用者パネル1._My生年月日 = New Date(0)
        Me.My利用者パネル1._My申請区分 = "　----"
        Me.My利用者パネル1._My要介護度 = ""
        Me.My利用者パネル1._My認定有効期間_終了日 = New Date(0)
        Me.My利用者パネル1._My認定有効期間_開始日 = New Date(0)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 8
        '
        'fガイドライン0601_基本動作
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
        Me.Name = "fガイドライン0601_基本動作"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl1_1_その他 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl1_1_右下肢 As System.Windows.Forms.Label
    Friend WithEvents lbl1_1_左下肢 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl1_1_右上肢 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl1_1_左上肢 As System.Windows.Forms.Label
    Friend WithEvents lbl1_2_肩関節 As System.Windows.Forms.Label
    Friend WithEvents lbl1_2_股関節 As System.Windows.Forms.Label
    Friend WithEvents lbl1_2_膝関節 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbl1_2_その他 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl1_2_肘関節 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl2_7 As System.Windows.Forms.Label
    Friend WithEvents lbl2_6 As System.Windows.Forms.Label
    Friend WithEvents lbl2_4 As System.Windows.Forms.Label
    Friend WithEvents lbl2_2 As System.Windows.Forms.Label
    Friend WithEvents lbl2_5 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lbl2_3 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lbl2_1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl3_1 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lbl3_2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents MyToggleList1 As MyToggleList
    Friend WithEvents MyToggleList3 As MyToggleList
    Friend WithEvents MyToggleList4 As MyToggleList
    Friend WithEvents MyToggleList2 As MyToggleList
    Friend WithEvents MyToggleList5 As MyToggleList
    Friend WithEvents MyToggleList6 As MyToggleList
    Friend WithEvents MyToggleList19 As MyToggleList
    Friend WithEvents MyToggleList20 As MyToggleList
    Friend WithEvents MyToggleList21 As MyToggleList
    Friend WithEvents MyToggleList22 As MyToggleList
    Friend WithEvents MyToggleList23 As MyToggleList
    Friend WithEvents MyToggleList24 As MyToggleList
    Friend WithEvents MyToggleList13 As MyToggleList
    Friend WithEvents MyToggleList14 As MyToggleList
    Friend WithEvents MyToggleList15 As MyToggleList
    Friend WithEvents MyToggleList16 As MyToggleList
    Friend WithEvents MyToggleList17 As MyToggleList
    Friend WithEvents MyToggleList18 As MyToggleList
    Friend WithEvents MyToggleList7 As MyToggleList
    Friend WithEvents MyToggleList8 As MyToggleList
    Friend WithEvents MyToggleList9 As MyToggleList
    Friend WithEvents MyToggleList10 As MyToggleList
    Friend WithEvents MyToggleList11 As MyToggleList
    Friend WithEvents MyToggleList12 As MyToggleList
    Friend WithEvents lbl1_2足関節 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
