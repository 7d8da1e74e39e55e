<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f居宅療養管理指導計画書_薬学的管理報告書
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします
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
        Me.Label34 = New System.Windows.Forms.Label
        Me.btn保存 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.gb4 = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.hist保管_管理者 = New TelmeVik.MyHistoryCombo
        Me.Label8 = New System.Windows.Forms.Label
        Me.rb保管_良好 = New System.Windows.Forms.RadioButton
        Me.rb保管_不安 = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.hist服薬_管理者 = New TelmeVik.MyHistoryCombo
        Me.Label7 = New System.Windows.Forms.Label
        Me.rb服薬_良好 = New System.Windows.Forms.RadioButton
        Me.rb服薬_不安 = New System.Windows.Forms.RadioButton
        Me.gb1 = New System.Windows.Forms.GroupBox
        Me.btn月間スケジュール取得 = New System.Windows.Forms.Button
        Me.txt訪問日 = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txt訪問回数 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.My訪問看護報告書_訪問日1 = New TelmeVik.My訪問看護報告書_訪問日
        Me.gb8 = New System.Windows.Forms.GroupBox
        Me.tb8 = New TelmeVik.TransTextbox
        Me.gb3 = New System.Windows.Forms.GroupBox
        Me.tb3 = New TelmeVik.TransTextbox
        Me.gb2 = New System.Windows.Forms.GroupBox
        Me.tb2 = New TelmeVik.TransTextbox
        Me.gb9 = New System.Windows.Forms.GroupBox
        Me.rb栄養薬無 = New System.Windows.Forms.RadioButton
        Me.rb栄養薬有 = New System.Windows.Forms.RadioButton
        Me.gb7 = New System.Windows.Forms.GroupBox
        Me.tb7 = New TelmeVik.TransTextbox
        Me.gb5 = New System.Windows.Forms.GroupBox
        Me.tb5 = New TelmeVik.TransTextbox
        Me.gb6 = New System.Windows.Forms.GroupBox
        Me.tb6 = New TelmeVik.TransTextbox
        Me.Label6 = New System.Windows.Forms.Label
        Me.MyDate3 = New TelmeVik.MyDate
        Me.My居宅療養管理指導_計画書PageButton1 = New TelmeVik.My居宅療養管理指導_計画書PageButton
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        Me.MyDate1 = New TelmeVik.MyDate
        Me.MyDate2 = New TelmeVik.MyDate
        Me.btn取得 = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.gb4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.gb1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.gb8.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.gb2.SuspendLayout()
        Me.gb9.SuspendLayout()
        Me.gb7.SuspendLayout()
        Me.gb5.SuspendLayout()
        Me.gb6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(735, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "作成状況"
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 0
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_2_計画
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1020, 667)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成日.FormattingEnabled = True
        Me.cmb計画作成日.Location = New System.Drawing.Point(794, 78)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(182, 20)
        Me.cmb計画作成日.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(226, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 141
        Me.Label5.Text = "～"
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 1
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(14, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 163
        Me.Label2.Text = "被保険者番号"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "保険者番号"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(95, 42)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(170, 20)
        Me.ComboBox2.TabIndex = 165
        Me.ComboBox2.Tag = "保険者番号,varchar,50"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox1.Location = New System.Drawing.Point(95, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(75, 20)
        Me.TextBox1.TabIndex = 164
        Me.TextBox1.Tag = "被保険者番号,varchar,10"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(95, 68)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox3.TabIndex = 143
        Me.ComboBox3.Tag = "要介護度,varchar,50"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(36, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 142
        Me.Label3.Text = "要介護度"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "認定有効期間"
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.gb4)
        Me.Panel3.Controls.Add(Me.gb1)
        Me.Panel3.Controls.Add(Me.gb8)
        Me.Panel3.Controls.Add(Me.gb3)
        Me.Panel3.Controls.Add(Me.gb2)
        Me.Panel3.Controls.Add(Me.gb9)
        Me.Panel3.Controls.Add(Me.gb7)
        Me.Panel3.Controls.Add(Me.gb5)
        Me.Panel3.Controls.Add(Me.gb6)
        Me.Panel3.Location = New System.Drawing.Point(20, 184)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(964, 456)
        Me.Panel3.TabIndex = 5
        '
        'gb4
        '
        Me.gb4.Controls.Add(Me.GroupBox11)
        Me.gb4.Controls.Add(Me.GroupBox12)
        Me.gb4.Location = New System.Drawing.Point(472, 6)
        Me.gb4.Name = "gb4"
        Me.gb4.Size = New System.Drawing.Size(458, 114)
        Me.gb4.TabIndex = 3
        Me.gb4.TabStop = False
        Me.gb4.Text = "４．服薬・保管状況"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.hist保管_管理者)
        Me.GroupBox11.Controls.Add(Me.Label8)
        Me.GroupBox11.Controls.Add(Me.rb保管_良好)
        Me.GroupBox11.Controls.Add(Me.rb保管_不安)
        Me.GroupBox11.Location = New System.Drawing.Point(9, 65)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(440, 41)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "保管状況"
        '
        'hist保管_管理者
        '
        Me.hist保管_管理者._MyMax漢字文字数 = 0
        Me.hist保管_管理者._Myかな漢字モード = True
        Me.hist保管_管理者._Myツールチップ = Nothing
        Me.hist保管_管理者._Myデータ取得または設定 = ""
        Me.hist保管_管理者._Myヒストリ項目名 = "服薬_管理者"
        Me.hist保管_管理者.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.hist保管_管理者.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist保管_管理者.Location = New System.Drawing.Point(186, 13)
        Me.hist保管_管理者.Name = "hist保管_管理者"
        Me.hist保管_管理者.Size = New System.Drawing.Size(150, 20)
        Me.hist保管_管理者.TabIndex = 2
        Me.hist保管_管理者.Tag = "保管状況_管理者,varchar,50"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(139, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 338
        Me.Label8.Text = "管理者"
        '
        'rb保管_良好
        '
        Me.rb保管_良好.AutoSize = True
        Me.rb保管_良好.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb保管_良好.Location = New System.Drawing.Point(19, 16)
        Me.rb保管_良好.Name = "rb保管_良好"
        Me.rb保管_良好.Size = New System.Drawing.Size(47, 16)
        Me.rb保管_良好.TabIndex = 0
        Me.rb保管_良好.TabStop = True
        Me.rb保管_良好.Tag = "保管状況,varchar,10,良好"
        Me.rb保管_良好.Text = "良好"
        Me.rb保管_良好.UseVisualStyleBackColor = False
        '
        'rb保管_不安
        '
        Me.rb保管_不安.AutoSize = True
        Me.rb保管_不安.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb保管_不安.Location = New System.Drawing.Point(72, 16)
        Me.rb保管_不安.Name = "rb保管_不安"
        Me.rb保管_不安.Size = New System.Drawing.Size(47, 16)
        Me.rb保管_不安.TabIndex = 1
        Me.rb保管_不安.TabStop = True
        Me.rb保管_不安.Tag = "保管状況,varchar,10,不安"
        Me.rb保管_不安.Text = "不安"
        Me.rb保管_不安.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.hist服薬_管理者)
        Me.GroupBox12.Controls.Add(Me.Label7)
        Me.GroupBox12.Controls.Add(Me.rb服薬_良好)
        Me.GroupBox12.Controls.Add(Me.rb服薬_不安)
        Me.GroupBox12.Location = New System.Drawing.Point(9, 18)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(440, 41)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "服薬状況"
        '
        'hist服薬_管理者
        '
        Me.hist服薬_管理者._MyMax漢字文字数 = 0
        Me.hist服薬_管理者._Myかな漢字モード = True
        Me.hist服薬_管理者._Myツールチップ = Nothing
        Me.hist服薬_管理者._Myデータ取得または設定 = ""
        Me.hist服薬_管理者._Myヒストリ項目名 = "服薬_管理者"
        Me.hist服薬_管理者.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.hist服薬_管理者.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist服薬_管理者.Location = New System.Drawing.Point(186, 15)
        Me.hist服薬_管理者.Name = "hist服薬_管理者"
        Me.hist服薬_管理者.Size = New System.Drawing.Size(150, 20)
        Me.hist服薬_管理者.TabIndex = 2
        Me.hist服薬_管理者.Tag = "服薬状況_管理者,varchar,50"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(139, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 338
        Me.Label7.Text = "管理者"
        '
        'rb服薬_良好
        '
        Me.rb服薬_良好.AutoSize = True
        Me.rb服薬_良好.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb服薬_良好.Location = New System.Drawing.Point(19, 18)
        Me.rb服薬_良好.Name = "rb服薬_良好"
        Me.rb服薬_良好.Size = New System.Drawing.Size(47, 16)
        Me.rb服薬_良好.TabIndex = 0
        Me.rb服薬_良好.TabStop = True
        Me.rb服薬_良好.Tag = "服薬状況,varchar,10,良好"
        Me.rb服薬_良好.Text = "良好"
        Me.rb服薬_良好.UseVisualStyleBackColor = False
        '
        'rb服薬_不安
        '
        Me.rb服薬_不安.AutoSize = True
        Me.rb服薬_不安.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb服薬_不安.Location = New System.Drawing.Point(72, 18)
        Me.rb服薬_不安.Name = "rb服薬_不安"
        Me.rb服薬_不安.Size = New System.Drawing.Size(47, 16)
        Me.rb服薬_不安.TabIndex = 1
        Me.rb服薬_不安.TabStop = True
        Me.rb服薬_不安.Tag = "服薬状況,varchar,10,不安"
        Me.rb服薬_不安.Text = "不安"
        Me.rb服薬_不安.UseVisualStyleBackColor = False
        '
        'gb1
        '
        Me.gb1.Controls.Add(Me.btn月間スケジュール取得)
        Me.gb1.Controls.Add(Me.txt訪問日)
        Me.gb1.Controls.Add(Me.GroupBox8)
        Me.gb1.Controls.Add(Me.GroupBox5)
        Me.gb1.Controls.Add(Me.My訪問看護報告書_訪問日1)
        Me.gb1.Location = New System.Drawing.Point(8, 6)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(458, 314)
        Me.gb1.TabIndex = 0
        Me.gb1.TabStop = False
        Me.gb1.Text = "１．訪問日"
        '
        'btn月間スケジュール取得
        '
        Me.btn月間スケジュール取得.Location = New System.Drawing.Point(191, 89)
        Me.btn月間スケジュール取得.Name = "btn月間スケジュール取得"
        Me.btn月間スケジュール取得.Size = New System.Drawing.Size(169, 23)
        Me.btn月間スケジュール取得.TabIndex = 3
        Me.btn月間スケジュール取得.Text = "スケジュール実績から取得"
        Me.btn月間スケジュール取得.UseVisualStyleBackColor = True
        '
        'txt訪問日
        '
        Me.txt訪問日.Location = New System.Drawing.Point(343, 36)
        Me.txt訪問日.Name = "txt訪問日"
        Me.txt訪問日.Size = New System.Drawing.Size(100, 19)
        Me.txt訪問日.TabIndex = 2
        Me.txt訪問日.Tag = "訪問日,varchar,200"
        Me.txt訪問日.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txt訪問回数)
        Me.GroupBox8.Controls.Add(Me.Label9)
        Me.GroupBox8.Location = New System.Drawing.Point(191, 17)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(139, 48)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        '
        'txt訪問回数
        '
        Me.txt訪問回数.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txt訪問回数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt訪問回数.Location = New System.Drawing.Point(46, 18)
        Me.txt訪問回数.Name = "txt訪問回数"
        Me.txt訪問回数.Size = New System.Drawing.Size(41, 19)
        Me.txt訪問回数.TabIndex = 0
        Me.txt訪問回数.Tag = "訪問回数,varchar,10"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(17, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 12)
        Me.Label9.TabIndex = 339
        Me.Label9.Text = "月　　　　　　回"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Location = New System.Drawing.Point(9, 174)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(440, 130)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "特記事項"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(9, 18)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(425, 104)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Tag = "訪問備考,varchar,544"
        '
        'My訪問看護報告書_訪問日1
        '
        Me.My訪問看護報告書_訪問日1._Isチェックのみ = True
        Me.My訪問看護報告書_訪問日1._MyIsクローズボタン = False
        Me.My訪問看護報告書_訪問日1._MyIs前月_前年ボタン表示 = True
        Me.My訪問看護報告書_訪問日1._MyIs日付複数選択可 = False
        Me.My訪問看護報告書_訪問日1._MyIs月固定 = True
        Me.My訪問看護報告書_訪問日1._MyIs次月_翌年ボタン表示 = True
        Me.My訪問看護報告書_訪問日1._Myデフォルト年月 = New Date(2008, 6, 23, 0, 0, 0, 0)
        Me.My訪問看護報告書_訪問日1._Myデフォルト日付 = 0
        Me.My訪問看護報告書_訪問日1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.My訪問看護報告書_訪問日1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.My訪問看護報告書_訪問日1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.My訪問看護報告書_訪問日1._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.My訪問看護報告書_訪問日1._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.My訪問看護報告書_訪問日1._My当日_文字色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.My訪問看護報告書_訪問日1._My文字フォント = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.My訪問看護報告書_訪問日1._My無効_右下枠色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._My無効_左上枠色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.My訪問看護報告書_訪問日1._My無効_表面色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._My無効日付リスト = Nothing
        Me.My訪問看護報告書_訪問日1._My通常_右下枠色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._My通常_左上枠色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._My通常_文字色 = System.Drawing.Color.Black
        Me.My訪問看護報告書_訪問日1._My通常_表面色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.My訪問看護報告書_訪問日1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.My訪問看護報告書_訪問日1._My選択中_文字色 = System.Drawing.Color.White
        Me.My訪問看護報告書_訪問日1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.My訪問看護報告書_訪問日1._My選択日リスト = New Boolean() {True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
        Me.My訪問看護報告書_訪問日1.Is選択済みの日付の再クリックを無視 = False
        Me.My訪問看護報告書_訪問日1.Location = New System.Drawing.Point(28, 18)
        Me.My訪問看護報告書_訪問日1.Name = "My訪問看護報告書_訪問日1"
        Me.My訪問看護報告書_訪問日1.Size = New System.Drawing.Size(150, 150)
        Me.My訪問看護報告書_訪問日1.TabIndex = 0
        '
        'gb8
        '
        Me.gb8.Controls.Add(Me.tb8)
        Me.gb8.Location = New System.Drawing.Point(472, 434)
        Me.gb8.Name = "gb8"
        Me.gb8.Size = New System.Drawing.Size(458, 100)
        Me.gb8.TabIndex = 7
        Me.gb8.TabStop = False
        Me.gb8.Text = "８．定時処方内容"
        '
        'tb8
        '
        Me.tb8._BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.tb8._MyText = ""
        Me.tb8._ReadOnly = False
        Me.tb8.Location = New System.Drawing.Point(9, 18)
        Me.tb8.MaxLength = 32767
        Me.tb8.Name = "tb8"
        Me.tb8.Size = New System.Drawing.Size(440, 72)
        Me.tb8.TabIndex = 0
        Me.tb8.Tag = "処方内容,varchar,1000"
        Me.tb8.入力行数 = 2
        Me.tb8.行数 = 5
        '
        'gb3
        '
        Me.gb3.Controls.Add(Me.tb3)
        Me.gb3.Location = New System.Drawing.Point(8, 431)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(458, 100)
        Me.gb3.TabIndex = 2
        Me.gb3.TabStop = False
        Me.gb3.Text = "３．症状・治療の経過状況"
        '
        'tb3
        '
        Me.tb3._BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.tb3._MyText = ""
        Me.tb3._ReadOnly = False
        Me.tb3.Location = New System.Drawing.Point(9, 18)
        Me.tb3.MaxLength = 32767
        Me.tb3.Name = "tb3"
        Me.tb3.Size = New System.Drawing.Size(440, 72)
        Me.tb3.TabIndex = 0
        Me.tb3.Tag = "経過状況,varchar,2400"
        Me.tb3.入力行数 = 2
        Me.tb3.行数 = 5
        '
        'gb2
        '
        Me.gb2.Controls.Add(Me.tb2)
        Me.gb2.Location = New System.Drawing.Point(8, 326)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(458, 99)
        Me.gb2.TabIndex = 1
        Me.gb2.TabStop = False
        Me.gb2.Text = "２.傷病名"
        '
        'tb2
        '
        Me.tb2._BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.tb2._MyText = ""
        Me.tb2._ReadOnly = False
        Me.tb2.Location = New System.Drawing.Point(9, 18)
        Me.tb2.MaxLength = 32767
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(440, 72)
        Me.tb2.TabIndex = 0
        Me.tb2.Tag = "傷病名,varchar,600"
        Me.tb2.入力行数 = 2
        Me.tb2.行数 = 5
        '
        'gb9
        '
        Me.gb9.Controls.Add(Me.rb栄養薬無)
        Me.gb9.Controls.Add(Me.rb栄養薬有)
        Me.gb9.Location = New System.Drawing.Point(472, 542)
        Me.gb9.Name = "gb9"
        Me.gb9.Size = New System.Drawing.Size(458, 47)
        Me.gb9.TabIndex = 8
        Me.gb9.TabStop = False
        Me.gb9.Text = "９．栄養薬（ＯＴＣ・サプリメント・健康食品等）"
        '
        'rb栄養薬無
        '
        Me.rb栄養薬無.AutoSize = True
        Me.rb栄養薬無.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb栄養薬無.Location = New System.Drawing.Point(79, 22)
        Me.rb栄養薬無.Name = "rb栄養薬無"
        Me.rb栄養薬無.Size = New System.Drawing.Size(35, 16)
        Me.rb栄養薬無.TabIndex = 9
        Me.rb栄養薬無.TabStop = True
        Me.rb栄養薬無.Tag = "栄養薬有無,varchar,10,無"
        Me.rb栄養薬無.Text = "無"
        Me.rb栄養薬無.UseVisualStyleBackColor = False
        '
        'rb栄養薬有
        '
        Me.rb栄養薬有.AutoSize = True
        Me.rb栄養薬有.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb栄養薬有.Location = New System.Drawing.Point(28, 22)
        Me.rb栄養薬有.Name = "rb栄養薬有"
        Me.rb栄養薬有.Size = New System.Drawing.Size(35, 16)
        Me.rb栄養薬有.TabIndex = 8
        Me.rb栄養薬有.TabStop = True
        Me.rb栄養薬有.Tag = "栄養薬有無,varchar,10,有"
        Me.rb栄養薬有.Text = "有"
        Me.rb栄養薬有.UseVisualStyleBackColor = False
        '
        'gb7
        '
        Me.gb7.Controls.Add(Me.tb7)
        Me.gb7.Location = New System.Drawing.Point(472, 335)
        Me.gb7.Name = "gb7"
        Me.gb7.Size = New System.Drawing.Size(458, 93)
        Me.gb7.TabIndex = 6
        Me.gb7.TabStop = False
        Me.gb7.Text = "７．医師への連絡"
        '
        'tb7
        '
        Me.tb7._BackColor = System.Drawing.SystemColors.Window
        Me.tb7._MyText = ""
        Me.tb7._ReadOnly = False
        Me.tb7.Location = New System.Drawing.Point(9, 15)
        Me.tb7.MaxLength = 32767
        Me.tb7.Name = "tb7"
        Me.tb7.Size = New System.Drawing.Size(440, 72)
        Me.tb7.TabIndex = 0
        Me.tb7.Tag = "医師への連絡,varchar,1000"
        Me.tb7.入力行数 = 2
        Me.tb7.行数 = 5
        '
        'gb5
        '
        Me.gb5.Controls.Add(Me.tb5)
        Me.gb5.Location = New System.Drawing.Point(472, 126)
        Me.gb5.Name = "gb5"
        Me.gb5.Size = New System.Drawing.Size(458, 100)
        Me.gb5.TabIndex = 4
        Me.gb5.TabStop = False
        Me.gb5.Text = "５．訪問時の状況・状態"
        '
        'tb5
        '
        Me.tb5._BackColor = System.Drawing.SystemColors.Window
        Me.tb5._MyText = ""
        Me.tb5._ReadOnly = False
        Me.tb5.Location = New System.Drawing.Point(9, 18)
        Me.tb5.MaxLength = 32767
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(440, 72)
        Me.tb5.TabIndex = 0
        Me.tb5.Tag = "訪問時状況,varchar,1000"
        Me.tb5.入力行数 = 2
        Me.tb5.行数 = 5
        '
        'gb6
        '
        Me.gb6.Controls.Add(Me.tb6)
        Me.gb6.Location = New System.Drawing.Point(472, 232)
        Me.gb6.Name = "gb6"
        Me.gb6.Size = New System.Drawing.Size(458, 93)
        Me.gb6.TabIndex = 5
        Me.gb6.TabStop = False
        Me.gb6.Text = "６．薬剤から考えられる問題点と対策（副作用・相互作用・その他）"
        '
        'tb6
        '
        Me.tb6._BackColor = System.Drawing.SystemColors.Window
        Me.tb6._MyText = ""
        Me.tb6._ReadOnly = False
        Me.tb6.Location = New System.Drawing.Point(9, 15)
        Me.tb6.MaxLength = 32767
        Me.tb6.Name = "tb6"
        Me.tb6.Size = New System.Drawing.Size(440, 72)
        Me.tb6.TabIndex = 0
        Me.tb6.Tag = "問題点と対策,varchar,2400"
        Me.tb6.入力行数 = 2
        Me.tb6.行数 = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(28, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 337
        Me.Label6.Text = "作成年月日"
        '
        'MyDate3
        '
        Me.MyDate3._MyIsボタン表示 = True
        Me.MyDate3._My日付 = New Date(CType(0, Long))
        Me.MyDate3.BackColor = System.Drawing.Color.White
        Me.MyDate3.Location = New System.Drawing.Point(99, 154)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.MyDate3.TabIndex = 3
        Me.MyDate3.Tag = "作成年月日,datetime"
        '
        'My居宅療養管理指導_計画書PageButton1
        '
        Me.My居宅療養管理指導_計画書PageButton1._タブシート_番号 = TelmeVik.en.タブシート_番号.TOP
        Me.My居宅療養管理指導_計画書PageButton1.Location = New System.Drawing.Point(20, 101)
        Me.My居宅療養管理指導_計画書PageButton1.Name = "My居宅療養管理指導_計画書PageButton1"
        Me.My居宅療養管理指導_計画書PageButton1.Size = New System.Drawing.Size(767, 42)
        Me.My居宅療養管理指導_計画書PageButton1.TabIndex = 330
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.居宅サービス計画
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
        Me.My利用者パネル1.TabIndex = 15
        '
        'MyDate1
        '
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(249, 97)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        Me.MyDate1.TabIndex = 150
        Me.MyDate1.Tag = "認定有効期間終了,datetime"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.Location = New System.Drawing.Point(95, 97)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.MyDate2.TabIndex = 148
        Me.MyDate2.Tag = "認定有効期間開始,datetime"
        '
        'btn取得
        '
        Me.btn取得.Location = New System.Drawing.Point(799, 150)
        Me.btn取得.Name = "btn取得"
        Me.btn取得.Size = New System.Drawing.Size(153, 23)
        Me.btn取得.TabIndex = 4
        Me.btn取得.Text = "計画書から取得"
        Me.btn取得.UseVisualStyleBackColor = True
        '
        'f居宅療養管理指導計画書_薬学的管理報告書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Controls.Add(Me.btn取得)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.MyDate3)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.My居宅療養管理指導_計画書PageButton1)
        Me.Controls.Add(Me.My利用者パネル1)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.cmb計画作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f居宅療養管理指導計画書_薬学的管理報告書"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.gb4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.gb8.ResumeLayout(False)
        Me.gb3.ResumeLayout(False)
        Me.gb2.ResumeLayout(False)
        Me.gb9.ResumeLayout(False)
        Me.gb9.PerformLayout()
        Me.gb7.ResumeLayout(False)
        Me.gb5.ResumeLayout(False)
        Me.gb6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MyDate2 As TelmeVik.MyDate
    Friend WithEvents My居宅療養管理指導_計画書PageButton1 As TelmeVik.My居宅療養管理指導_計画書PageButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MyDate3 As TelmeVik.MyDate
    Friend WithEvents gb6 As System.Windows.Forms.GroupBox
    Friend WithEvents tb6 As TelmeVik.TransTextbox
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents My訪問看護報告書_訪問日1 As TelmeVik.My訪問看護報告書_訪問日
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents gb5 As System.Windows.Forms.GroupBox
    Friend WithEvents tb5 As TelmeVik.TransTextbox
    Friend WithEvents gb7 As System.Windows.Forms.GroupBox
    Friend WithEvents tb7 As TelmeVik.TransTextbox
    Friend WithEvents txt訪問回数 As System.Windows.Forms.TextBox
    Friend WithEvents txt訪問日 As System.Windows.Forms.TextBox
    Friend WithEvents btn取得 As System.Windows.Forms.Button
    Friend WithEvents gb9 As System.Windows.Forms.GroupBox
    Friend WithEvents rb栄養薬無 As System.Windows.Forms.RadioButton
    Friend WithEvents rb栄養薬有 As System.Windows.Forms.RadioButton
    Friend WithEvents gb4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents hist保管_管理者 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rb保管_良好 As System.Windows.Forms.RadioButton
    Friend WithEvents rb保管_不安 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents hist服薬_管理者 As TelmeVik.MyHistoryCombo
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rb服薬_良好 As System.Windows.Forms.RadioButton
    Friend WithEvents rb服薬_不安 As System.Windows.Forms.RadioButton
    Friend WithEvents gb8 As System.Windows.Forms.GroupBox
    Friend WithEvents tb8 As TelmeVik.TransTextbox
    Friend WithEvents gb3 As System.Windows.Forms.GroupBox
    Friend WithEvents tb3 As TelmeVik.TransTextbox
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb2 As TelmeVik.TransTextbox
    Friend WithEvents btn月間スケジュール取得 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
