<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_負担額減額画面
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Me.lst負担額減額 = New TelmeVik.MyGradSelectList()
        Me.cmb被保険者番号 = New System.Windows.Forms.ComboBox()
        Me.cmb保険者番号 = New System.Windows.Forms.ComboBox()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.date有効期間_開始 = New TelmeVik.MyDate()
        Me.date有効期間_終了 = New TelmeVik.MyDate()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.lbl給付方法 = New System.Windows.Forms.Label()
        Me.txt割合_小数点付き = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.num社福_食費のみ_軽減率 = New TelmeVik.MyNumeric()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.num社福_居住費のみ_軽減率 = New TelmeVik.MyNumeric()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.lbl単位 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.pnl_lst負担額減額 = New System.Windows.Forms.Panel()
        Me.pnl_cmb被保険者番号 = New System.Windows.Forms.Panel()
        Me.pnl_cmb保険者番号 = New System.Windows.Forms.Panel()
        Me.pnl社福 = New System.Windows.Forms.Panel()
        Me.pnlサービス種類 = New System.Windows.Forms.Panel()
        Me.pnl選択_1 = New System.Windows.Forms.Panel()
        Me.pnl選択_2 = New System.Windows.Forms.Panel()
        Me.lbl見出し_1 = New System.Windows.Forms.Label()
        Me.lbl見出し_2 = New System.Windows.Forms.Label()
        Me.lbl見出し_3 = New System.Windows.Forms.Label()
        Me.lbl見出し_4 = New System.Windows.Forms.Label()
        Me.lbl見出し_5 = New System.Windows.Forms.Label()
        Me.lbl見出し_6 = New System.Windows.Forms.Label()
        Me.lbl見出し_7 = New System.Windows.Forms.Label()
        Me.lbl見出し_8 = New System.Windows.Forms.Label()
        Me.lbl見出し_9 = New System.Windows.Forms.Label()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.pnl_lst負担額減額.SuspendLayout()
        Me.pnl_cmb被保険者番号.SuspendLayout()
        Me.pnl_cmb保険者番号.SuspendLayout()
        Me.pnl社福.SuspendLayout()
        Me.pnlサービス種類.SuspendLayout()
        Me.pnl選択_1.SuspendLayout()
        Me.pnl選択_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 1
        Me.Controls.Add(Me.My利用者パネル1)
        '
        'btn新規作成
        '
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Location = New System.Drawing.Point(760, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 2
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn新規作成)
        '
        'btn保存
        '
        Me.btn保存.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn保存.Location = New System.Drawing.Point(840, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(74, 22)
        Me.btn保存.TabIndex = 3
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn保存)
        '
        'btn削除
        '
        Me.btn削除.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn削除.Location = New System.Drawing.Point(920, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(74, 22)
        Me.btn削除.TabIndex = 4
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn削除)
        '
        'pnl_lst負担額減額
        '
        Me.pnl_lst負担額減額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_lst負担額減額.Location = New System.Drawing.Point(18, 110)
        Me.pnl_lst負担額減額.Name = "pnl_lst負担額減額"
        Me.pnl_lst負担額減額.Size = New System.Drawing.Size(290, 530)
        Me.pnl_lst負担額減額.TabIndex = 5
        Me.Controls.Add(Me.pnl_lst負担額減額)
        '
        'lst負担額減額
        '
        Me.lst負担額減額.Location = New System.Drawing.Point(0, 0)
        Me.lst負担額減額.Name = "lst負担額減額"
        Me.lst負担額減額.Size = New System.Drawing.Size(290, 530)
        Me.lst負担額減額.TabIndex = 6
        Me.lst負担額減額.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_lst負担額減額.Controls.Add(Me.lst負担額減額)
        '
        'lbl見出し_1
        '
        Me.lbl見出し_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_1.AutoSize = True
        Me.lbl見出し_1.Location = New System.Drawing.Point(323, 113)
        Me.lbl見出し_1.Name = "lbl見出し_1"
        Me.lbl見出し_1.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_1.TabIndex = 7
        Me.lbl見出し_1.Text = "有効期間_開始"
        Me.Controls.Add(Me.lbl見出し_1)
        '
        'date有効期間_開始
        '
        Me.date有効期間_開始.Location = New System.Drawing.Point(413, 110)
        Me.date有効期間_開始.Name = "date有効期間_開始"
        Me.date有効期間_開始.Size = New System.Drawing.Size(125, 19)
        Me.date有効期間_開始.TabIndex = 8
        Me.date有効期間_開始.Tag = "有効期間_開始,datetime"
        Me.Controls.Add(Me.date有効期間_開始)
        '
        'lbl見出し_2
        '
        Me.lbl見出し_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_2.AutoSize = True
        Me.lbl見出し_2.Location = New System.Drawing.Point(548, 113)
        Me.lbl見出し_2.Name = "lbl見出し_2"
        Me.lbl見出し_2.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_2.TabIndex = 9
        Me.lbl見出し_2.Text = "有効期間_終了"
        Me.Controls.Add(Me.lbl見出し_2)
        '
        'date有効期間_終了
        '
        Me.date有効期間_終了.Location = New System.Drawing.Point(638, 110)
        Me.date有効期間_終了.Name = "date有効期間_終了"
        Me.date有効期間_終了.Size = New System.Drawing.Size(125, 19)
        Me.date有効期間_終了.TabIndex = 10
        Me.date有効期間_終了.Tag = "有効期間_終了,datetime"
        Me.Controls.Add(Me.date有効期間_終了)
        '
        'lbl給付方法
        '
        Me.lbl給付方法.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl給付方法.AutoSize = True
        Me.lbl給付方法.Location = New System.Drawing.Point(773, 113)
        Me.lbl給付方法.Name = "lbl給付方法"
        Me.lbl給付方法.Size = New System.Drawing.Size(90, 15)
        Me.lbl給付方法.TabIndex = 11
        Me.lbl給付方法.Text = "利用者負担割合"
        Me.Controls.Add(Me.lbl給付方法)
        '
        'txt割合_小数点付き
        '
        Me.txt割合_小数点付き.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt割合_小数点付き.Location = New System.Drawing.Point(863, 110)
        Me.txt割合_小数点付き.Name = "txt割合_小数点付き"
        Me.txt割合_小数点付き.Size = New System.Drawing.Size(60, 19)
        Me.txt割合_小数点付き.TabIndex = 12
        Me.txt割合_小数点付き.Tag = "利用者負担割合_小数点付き,varchar,255"
        Me.Controls.Add(Me.txt割合_小数点付き)
        '
        'lbl単位
        '
        Me.lbl単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl単位.AutoSize = True
        Me.lbl単位.Location = New System.Drawing.Point(323, 135)
        Me.lbl単位.Name = "lbl単位"
        Me.lbl単位.Size = New System.Drawing.Size(110, 15)
        Me.lbl単位.TabIndex = 13
        Me.lbl単位.Text = "%"
        Me.Controls.Add(Me.lbl単位)
        '
        'GroupBox7
        '
        Me.GroupBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(443, 135)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(320, 42)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.Text = "軽減額の算定"
        Me.Controls.Add(Me.GroupBox7)
        '
        'RadioButton14
        '
        Me.RadioButton14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton14.TabIndex = 15
        Me.RadioButton14.Tag = "軽減額の算定方法,varchar,255,1.単位数から算定"
        Me.RadioButton14.Text = "1.単位数から算定"
        Me.GroupBox7.Controls.Add(Me.RadioButton14)
        '
        'RadioButton15
        '
        Me.RadioButton15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(138, 18)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton15.TabIndex = 16
        Me.RadioButton15.Tag = "軽減額の算定方法,varchar,255,2.費用額から算定"
        Me.RadioButton15.Text = "2.費用額から算定"
        Me.GroupBox7.Controls.Add(Me.RadioButton15)
        '
        'lbl見出し_3
        '
        Me.lbl見出し_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_3.AutoSize = True
        Me.lbl見出し_3.Location = New System.Drawing.Point(323, 186)
        Me.lbl見出し_3.Name = "lbl見出し_3"
        Me.lbl見出し_3.Size = New System.Drawing.Size(78, 15)
        Me.lbl見出し_3.TabIndex = 17
        Me.lbl見出し_3.Text = "限度額 食費"
        Me.Controls.Add(Me.lbl見出し_3)
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox2.Location = New System.Drawing.Point(401, 183)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox2.TabIndex = 18
        Me.ComboBox2.Tag = "特定負担限度額_食費,int"
        Me.Controls.Add(Me.ComboBox2)
        '
        'lbl見出し_4
        '
        Me.lbl見出し_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_4.AutoSize = True
        Me.lbl見出し_4.Location = New System.Drawing.Point(611, 186)
        Me.lbl見出し_4.Name = "lbl見出し_4"
        Me.lbl見出し_4.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_4.TabIndex = 19
        Me.lbl見出し_4.Text = "従来型個室"
        Me.Controls.Add(Me.lbl見出し_4)
        '
        'ComboBox6
        '
        Me.ComboBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox6.Location = New System.Drawing.Point(677, 183)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox6.TabIndex = 20
        Me.ComboBox6.Tag = "特定負担限度額_従来型個室,int"
        Me.Controls.Add(Me.ComboBox6)
        '
        'lbl見出し_5
        '
        Me.lbl見出し_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_5.AutoSize = True
        Me.lbl見出し_5.Location = New System.Drawing.Point(323, 212)
        Me.lbl見出し_5.Name = "lbl見出し_5"
        Me.lbl見出し_5.Size = New System.Drawing.Size(50, 15)
        Me.lbl見出し_5.TabIndex = 21
        Me.lbl見出し_5.Text = "多床室"
        Me.Controls.Add(Me.lbl見出し_5)
        '
        'ComboBox5
        '
        Me.ComboBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox5.Location = New System.Drawing.Point(373, 209)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox5.TabIndex = 22
        Me.ComboBox5.Tag = "特定負担限度額_多床室,int"
        Me.Controls.Add(Me.ComboBox5)
        '
        'lbl見出し_6
        '
        Me.lbl見出し_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_6.AutoSize = True
        Me.lbl見出し_6.Location = New System.Drawing.Point(583, 212)
        Me.lbl見出し_6.Name = "lbl見出し_6"
        Me.lbl見出し_6.Size = New System.Drawing.Size(90, 15)
        Me.lbl見出し_6.TabIndex = 23
        Me.lbl見出し_6.Text = "ユニット型個室"
        Me.Controls.Add(Me.lbl見出し_6)
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.Location = New System.Drawing.Point(673, 209)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox3.TabIndex = 24
        Me.ComboBox3.Tag = "特定負担限度額_ユニット型個室,int"
        Me.Controls.Add(Me.ComboBox3)
        '
        'lbl見出し_7
        '
        Me.lbl見出し_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_7.AutoSize = True
        Me.lbl見出し_7.Location = New System.Drawing.Point(323, 238)
        Me.lbl見出し_7.Name = "lbl見出し_7"
        Me.lbl見出し_7.Size = New System.Drawing.Size(102, 15)
        Me.lbl見出し_7.TabIndex = 25
        Me.lbl見出し_7.Text = "ユニット型準個室"
        Me.Controls.Add(Me.lbl見出し_7)
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox4.Location = New System.Drawing.Point(425, 235)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(200, 20)
        Me.ComboBox4.TabIndex = 26
        Me.ComboBox4.Tag = "特定負担限度額_ユニット型準個室,int"
        Me.Controls.Add(Me.ComboBox4)
        '
        'GroupBox5
        '
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(323, 261)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(406, 42)
        Me.GroupBox5.TabIndex = 27
        Me.GroupBox5.Text = "小数点以下の調整"
        Me.Controls.Add(Me.GroupBox5)
        '
        'RadioButton10
        '
        Me.RadioButton10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton10.TabIndex = 28
        Me.RadioButton10.Tag = "小数点以下の調整方法,varchar,255,2.切捨て"
        Me.RadioButton10.Text = "2.切捨て"
        Me.GroupBox5.Controls.Add(Me.RadioButton10)
        '
        'RadioButton11
        '
        Me.RadioButton11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(138, 18)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton11.TabIndex = 29
        Me.RadioButton11.Tag = "小数点以下の調整方法,varchar,255,1.四捨五入"
        Me.RadioButton11.Text = "1.四捨五入"
        Me.GroupBox5.Controls.Add(Me.RadioButton11)
        '
        'RadioButton12
        '
        Me.RadioButton12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(268, 18)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton12.TabIndex = 30
        Me.RadioButton12.Tag = "小数点以下の調整方法,varchar,255,3.切上げ"
        Me.RadioButton12.Text = "3.切上げ"
        Me.GroupBox5.Controls.Add(Me.RadioButton12)
        '
        'pnl_cmb被保険者番号
        '
        Me.pnl_cmb被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_cmb被保険者番号.Location = New System.Drawing.Point(323, 309)
        Me.pnl_cmb被保険者番号.Name = "pnl_cmb被保険者番号"
        Me.pnl_cmb被保険者番号.Size = New System.Drawing.Size(304, 30)
        Me.pnl_cmb被保険者番号.TabIndex = 31
        Me.Controls.Add(Me.pnl_cmb被保険者番号)
        '
        'lbl見出し_8
        '
        Me.lbl見出し_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_8.AutoSize = True
        Me.lbl見出し_8.Location = New System.Drawing.Point(8, 7)
        Me.lbl見出し_8.Name = "lbl見出し_8"
        Me.lbl見出し_8.Size = New System.Drawing.Size(78, 15)
        Me.lbl見出し_8.TabIndex = 32
        Me.lbl見出し_8.Text = "被保険者番号"
        Me.pnl_cmb被保険者番号.Controls.Add(Me.lbl見出し_8)
        '
        'cmb被保険者番号
        '
        Me.cmb被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb被保険者番号.Location = New System.Drawing.Point(86, 4)
        Me.cmb被保険者番号.Name = "cmb被保険者番号"
        Me.cmb被保険者番号.Size = New System.Drawing.Size(200, 20)
        Me.cmb被保険者番号.TabIndex = 33
        Me.cmb被保険者番号.Tag = "被保険者番号,varchar,255"
        Me.pnl_cmb被保険者番号.Controls.Add(Me.cmb被保険者番号)
        '
        'pnl_cmb保険者番号
        '
        Me.pnl_cmb保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl_cmb保険者番号.Location = New System.Drawing.Point(637, 309)
        Me.pnl_cmb保険者番号.Name = "pnl_cmb保険者番号"
        Me.pnl_cmb保険者番号.Size = New System.Drawing.Size(292, 30)
        Me.pnl_cmb保険者番号.TabIndex = 34
        Me.Controls.Add(Me.pnl_cmb保険者番号)
        '
        'lbl見出し_9
        '
        Me.lbl見出し_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl見出し_9.AutoSize = True
        Me.lbl見出し_9.Location = New System.Drawing.Point(8, 7)
        Me.lbl見出し_9.Name = "lbl見出し_9"
        Me.lbl見出し_9.Size = New System.Drawing.Size(66, 15)
        Me.lbl見出し_9.TabIndex = 35
        Me.lbl見出し_9.Text = "保険者番号"
        Me.pnl_cmb保険者番号.Controls.Add(Me.lbl見出し_9)
        '
        'cmb保険者番号
        '
        Me.cmb保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb保険者番号.Location = New System.Drawing.Point(74, 4)
        Me.cmb保険者番号.Name = "cmb保険者番号"
        Me.cmb保険者番号.Size = New System.Drawing.Size(200, 20)
        Me.cmb保険者番号.TabIndex = 36
        Me.cmb保険者番号.Tag = "保険者番号,varchar,255"
        Me.pnl_cmb保険者番号.Controls.Add(Me.cmb保険者番号)
        '
        'pnl社福
        '
        Me.pnl社福.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl社福.Location = New System.Drawing.Point(323, 345)
        Me.pnl社福.Name = "pnl社福"
        Me.pnl社福.Size = New System.Drawing.Size(388, 29)
        Me.pnl社福.TabIndex = 37
        Me.Controls.Add(Me.pnl社福)
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 15)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "食費のみ軽減率"
        Me.pnl社福.Controls.Add(Me.Label7)
        '
        'num社福_食費のみ_軽減率
        '
        Me.num社福_食費のみ_軽減率.Location = New System.Drawing.Point(98, 4)
        Me.num社福_食費のみ_軽減率.Name = "num社福_食費のみ_軽減率"
        Me.num社福_食費のみ_軽減率.Size = New System.Drawing.Size(80, 19)
        Me.num社福_食費のみ_軽減率.TabIndex = 39
        Me.num社福_食費のみ_軽減率.Tag = "社福_食費のみ_軽減率,int"
        Me.pnl社福.Controls.Add(Me.num社福_食費のみ_軽減率)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(188, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 15)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "居住費のみ軽減率"
        Me.pnl社福.Controls.Add(Me.Label6)
        '
        'num社福_居住費のみ_軽減率
        '
        Me.num社福_居住費のみ_軽減率.Location = New System.Drawing.Point(290, 4)
        Me.num社福_居住費のみ_軽減率.Name = "num社福_居住費のみ_軽減率"
        Me.num社福_居住費のみ_軽減率.Size = New System.Drawing.Size(80, 19)
        Me.num社福_居住費のみ_軽減率.TabIndex = 41
        Me.num社福_居住費のみ_軽減率.Tag = "社福_居住費のみ_軽減率,int"
        Me.pnl社福.Controls.Add(Me.num社福_居住費のみ_軽減率)
        '
        'pnlサービス種類
        '
        Me.pnlサービス種類.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlサービス種類.Location = New System.Drawing.Point(323, 380)
        Me.pnlサービス種類.Name = "pnlサービス種類"
        Me.pnlサービス種類.Size = New System.Drawing.Size(646, 196)
        Me.pnlサービス種類.TabIndex = 42
        Me.Controls.Add(Me.pnlサービス種類)
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox1.TabIndex = 43
        Me.CheckBox1.Tag = "種類11_訪問介護"
        Me.CheckBox1.Text = "訪問介護"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox1)
        '
        'CheckBox2
        '
        Me.CheckBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(218, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox2.TabIndex = 44
        Me.CheckBox2.Tag = "種類12_訪問入浴"
        Me.CheckBox2.Text = "訪問入浴"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox2)
        '
        'CheckBox3
        '
        Me.CheckBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(428, 4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox3.TabIndex = 45
        Me.CheckBox3.Tag = "種類13_訪問看護"
        Me.CheckBox3.Text = "訪問看護"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox3)
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(8, 28)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox4.TabIndex = 46
        Me.CheckBox4.Tag = "種類14_訪問リハ"
        Me.CheckBox4.Text = "訪問リハ"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox4)
        '
        'CheckBox5
        '
        Me.CheckBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(218, 28)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox5.TabIndex = 47
        Me.CheckBox5.Tag = "種類15_通所介護"
        Me.CheckBox5.Text = "通所介護"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox5)
        '
        'CheckBox6
        '
        Me.CheckBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(428, 28)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox6.TabIndex = 48
        Me.CheckBox6.Tag = "種類16_通所リハ"
        Me.CheckBox6.Text = "通所リハ"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox6)
        '
        'CheckBox7
        '
        Me.CheckBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(8, 52)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox7.TabIndex = 49
        Me.CheckBox7.Tag = "種類17_用具貸与"
        Me.CheckBox7.Text = "用具貸与"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox7)
        '
        'CheckBox8
        '
        Me.CheckBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(218, 52)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox8.TabIndex = 50
        Me.CheckBox8.Tag = "種類21_短期生活"
        Me.CheckBox8.Text = "短期生活"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox8)
        '
        'CheckBox9
        '
        Me.CheckBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(428, 52)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox9.TabIndex = 51
        Me.CheckBox9.Tag = "種類22_短期老健"
        Me.CheckBox9.Text = "短期老健"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox9)
        '
        'CheckBox10
        '
        Me.CheckBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(8, 76)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox10.TabIndex = 52
        Me.CheckBox10.Tag = "種類23_短期医療"
        Me.CheckBox10.Text = "短期医療"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox10)
        '
        'CheckBox11
        '
        Me.CheckBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(218, 76)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox11.TabIndex = 53
        Me.CheckBox11.Tag = "種類31_療養指導"
        Me.CheckBox11.Text = "療養指導"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox11)
        '
        'CheckBox12
        '
        Me.CheckBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(428, 76)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox12.TabIndex = 54
        Me.CheckBox12.Tag = "種類32_痴呆共同"
        Me.CheckBox12.Text = "痴呆共同"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox12)
        '
        'CheckBox13
        '
        Me.CheckBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(8, 100)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox13.TabIndex = 55
        Me.CheckBox13.Tag = "種類33_特定施設"
        Me.CheckBox13.Text = "特定施設"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox13)
        '
        'CheckBox14
        '
        Me.CheckBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(218, 100)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox14.TabIndex = 56
        Me.CheckBox14.Tag = "種類51_老人福祉施設"
        Me.CheckBox14.Text = "老人福祉施設"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox14)
        '
        'CheckBox15
        '
        Me.CheckBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(428, 100)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox15.TabIndex = 57
        Me.CheckBox15.Tag = "種類52_老人保健施設"
        Me.CheckBox15.Text = "老人保健施設"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox15)
        '
        'CheckBox16
        '
        Me.CheckBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox16.TabIndex = 58
        Me.CheckBox16.Tag = "種類53_療養医療施設"
        Me.CheckBox16.Text = "療養医療施設"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox16)
        '
        'CheckBox17
        '
        Me.CheckBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(218, 124)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox17.TabIndex = 59
        Me.CheckBox17.Tag = "種類71_地域密着夜間対応訪問介護"
        Me.CheckBox17.Text = "地域密着夜間対応訪問介護"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox17)
        '
        'CheckBox18
        '
        Me.CheckBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(428, 124)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox18.TabIndex = 60
        Me.CheckBox18.Tag = "種類72_地域密着通所介護"
        Me.CheckBox18.Text = "地域密着通所介護"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox18)
        '
        'CheckBox19
        '
        Me.CheckBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(8, 148)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox19.TabIndex = 61
        Me.CheckBox19.Tag = "種類73_小規模多機能"
        Me.CheckBox19.Text = "小規模多機能"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox19)
        '
        'CheckBox20
        '
        Me.CheckBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(218, 148)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox20.TabIndex = 62
        Me.CheckBox20.Tag = "種類38_短期痴呆共同"
        Me.CheckBox20.Text = "短期痴呆共同"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox20)
        '
        'CheckBox21
        '
        Me.CheckBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(428, 148)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox21.TabIndex = 63
        Me.CheckBox21.Tag = "種類76_定期巡回随時訪問介護看護"
        Me.CheckBox21.Text = "定期巡回随時訪問介護看護"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox21)
        '
        'CheckBox22
        '
        Me.CheckBox22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(8, 172)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox22.TabIndex = 64
        Me.CheckBox22.Tag = "種類77_複合型サービス"
        Me.CheckBox22.Text = "複合型サービス"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox22)
        '
        'CheckBox23
        '
        Me.CheckBox23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(218, 172)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox23.TabIndex = 65
        Me.CheckBox23.Tag = "種類27_特定施設短期利用"
        Me.CheckBox23.Text = "特定施設短期利用"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox23)
        '
        'CheckBox24
        '
        Me.CheckBox24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(428, 172)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(200, 18)
        Me.CheckBox24.TabIndex = 66
        Me.CheckBox24.Tag = "種類28_地域特定施設短期利用"
        Me.CheckBox24.Text = "地域特定施設短期利用"
        Me.pnlサービス種類.Controls.Add(Me.CheckBox24)
        '
        'pnl選択_1
        '
        Me.pnl選択_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl選択_1.Location = New System.Drawing.Point(323, 582)
        Me.pnl選択_1.Name = "pnl選択_1"
        Me.pnl選択_1.Size = New System.Drawing.Size(666, 50)
        Me.pnl選択_1.TabIndex = 67
        Me.Controls.Add(Me.pnl選択_1)
        '
        'RadioButton4
        '
        Me.RadioButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(224, 26)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton4.TabIndex = 68
        Me.RadioButton4.Tag = "制度,varchar,255,4.特定入所者介護サービス費等"
        Me.RadioButton4.Text = "4.特定入所者介護サービス費等"
        Me.pnl選択_1.Controls.Add(Me.RadioButton4)
        '
        'RadioButton1
        '
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(4, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton1.TabIndex = 69
        Me.RadioButton1.Tag = "制度,varchar,255,1.旧措置入所者の利用者負担割合"
        Me.RadioButton1.Text = "1.旧措置入所者の利用者負担割合"
        Me.pnl選択_1.Controls.Add(Me.RadioButton1)
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(224, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton2.TabIndex = 70
        Me.RadioButton2.Tag = "制度,varchar,255,2.社会福祉法人等による利用者負担の減免措置"
        Me.RadioButton2.Text = "2.社会福祉法人等による利用者負担の減免措置"
        Me.pnl選択_1.Controls.Add(Me.RadioButton2)
        '
        'RadioButton3
        '
        Me.RadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(4, 26)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton3.TabIndex = 71
        Me.RadioButton3.Tag = "制度,varchar,255,3.利用者負担額減額・免除等"
        Me.RadioButton3.Text = "3.利用者負担額減額・免除等"
        Me.pnl選択_1.Controls.Add(Me.RadioButton3)
        '
        'RadioButton9
        '
        Me.RadioButton9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(424, 26)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton9.TabIndex = 72
        Me.RadioButton9.Tag = "制度,varchar,255,5.その他の利用者負担割合"
        Me.RadioButton9.Text = "5.その他の利用者負担割合"
        Me.pnl選択_1.Controls.Add(Me.RadioButton9)
        '
        'pnl選択_2
        '
        Me.pnl選択_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl選択_2.Location = New System.Drawing.Point(323, 636)
        Me.pnl選択_2.Name = "pnl選択_2"
        Me.pnl選択_2.Size = New System.Drawing.Size(406, 28)
        Me.pnl選択_2.TabIndex = 73
        Me.Controls.Add(Me.pnl選択_2)
        '
        'RadioButton5
        '
        Me.RadioButton5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(8, 4)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton5.TabIndex = 74
        Me.RadioButton5.Tag = "助成費の支給方法,varchar,255,受領委任払い (自社)"
        Me.RadioButton5.Text = "受領委任払い (自社)"
        Me.pnl選択_2.Controls.Add(Me.RadioButton5)
        '
        'RadioButton6
        '
        Me.RadioButton6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(190, 4)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton6.TabIndex = 75
        Me.RadioButton6.Tag = "助成費の支給方法,varchar,255,国保連"
        Me.RadioButton6.Text = "国保連"
        Me.pnl選択_2.Controls.Add(Me.RadioButton6)
        '
        'RadioButton7
        '
        Me.RadioButton7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(320, 4)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(120, 18)
        Me.RadioButton7.TabIndex = 76
        Me.RadioButton7.Tag = "助成費の支給方法,varchar,255,償還払い"
        Me.RadioButton7.Text = "償還払い"
        Me.pnl選択_2.Controls.Add(Me.RadioButton7)
        '
        'f利用者_負担額減額画面
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Name = "f利用者_負担額減額画面"
        Me.Text = "f利用者_負担額減額画面"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.pnl_lst負担額減額.ResumeLayout(False)
        Me.pnl_lst負担額減額.PerformLayout()
        Me.pnl_cmb被保険者番号.ResumeLayout(False)
        Me.pnl_cmb被保険者番号.PerformLayout()
        Me.pnl_cmb保険者番号.ResumeLayout(False)
        Me.pnl_cmb保険者番号.PerformLayout()
        Me.pnl社福.ResumeLayout(False)
        Me.pnl社福.PerformLayout()
        Me.pnlサービス種類.ResumeLayout(False)
        Me.pnlサービス種類.PerformLayout()
        Me.pnl選択_1.ResumeLayout(False)
        Me.pnl選択_1.PerformLayout()
        Me.pnl選択_2.ResumeLayout(False)
        Me.pnl選択_2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lst負担額減額 As TelmeVik.MyGradSelectList
    Friend WithEvents cmb被保険者番号 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb保険者番号 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents date有効期間_開始 As TelmeVik.MyDate
    Friend WithEvents date有効期間_終了 As TelmeVik.MyDate
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl給付方法 As System.Windows.Forms.Label
    Friend WithEvents txt割合_小数点付き As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents num社福_食費のみ_軽減率 As TelmeVik.MyNumeric
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents num社福_居住費のみ_軽減率 As TelmeVik.MyNumeric
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl単位 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents btn新規作成 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents pnl_lst負担額減額 As System.Windows.Forms.Panel
    Friend WithEvents pnl_cmb被保険者番号 As System.Windows.Forms.Panel
    Friend WithEvents pnl_cmb保険者番号 As System.Windows.Forms.Panel
    Friend WithEvents pnl社福 As System.Windows.Forms.Panel
    Friend WithEvents pnlサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents pnl選択_1 As System.Windows.Forms.Panel
    Friend WithEvents pnl選択_2 As System.Windows.Forms.Panel
    Friend WithEvents lbl見出し_1 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_2 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_3 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_4 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_5 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_6 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_7 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_8 As System.Windows.Forms.Label
    Friend WithEvents lbl見出し_9 As System.Windows.Forms.Label
End Class
