<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My居宅療養管理指導_訪問記録簿
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント登録リストをクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not (components Is Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb健康状態3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb健康状態2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb健康状態1 As System.Windows.Forms.RadioButton
    Friend WithEvents MyDate1 As TelmeVik.MyDate
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt特記事項 As TelmeVik.TransTextbox
    Friend WithEvents lbl特記事項 As System.Windows.Forms.Label
    Friend WithEvents gb服薬指導 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rb服薬状況2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb服薬状況1 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl服薬指導 As System.Windows.Forms.Label
    Friend WithEvents txt服薬指導 As TelmeVik.TransTextbox
    Friend WithEvents gb保管状況 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rb保管状況2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb保管状況1 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl指導事項 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb動作3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb動作2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb動作1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rb食欲3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb食欲2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb食欲1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rb睡眠3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb睡眠2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb睡眠1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb皮膚状態3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb皮膚状態2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb皮膚状態1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rb排泄状態3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb排泄状態2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb排泄状態1 As System.Windows.Forms.RadioButton
    Friend WithEvents txt指導事項 As TelmeVik.TransTextbox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rb健康状態3 = New System.Windows.Forms.RadioButton
        Me.rb健康状態2 = New System.Windows.Forms.RadioButton
        Me.rb健康状態1 = New System.Windows.Forms.RadioButton
        Me.MyDate1 = New TelmeVik.MyDate
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt特記事項 = New TelmeVik.TransTextbox
        Me.lbl特記事項 = New System.Windows.Forms.Label
        Me.gb服薬指導 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.rb服薬状況2 = New System.Windows.Forms.RadioButton
        Me.rb服薬状況1 = New System.Windows.Forms.RadioButton
        Me.lbl服薬指導 = New System.Windows.Forms.Label
        Me.txt服薬指導 = New TelmeVik.TransTextbox
        Me.gb保管状況 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.rb保管状況2 = New System.Windows.Forms.RadioButton
        Me.rb保管状況1 = New System.Windows.Forms.RadioButton
        Me.lbl指導事項 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rb動作3 = New System.Windows.Forms.RadioButton
        Me.rb動作2 = New System.Windows.Forms.RadioButton
        Me.rb動作1 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rb食欲3 = New System.Windows.Forms.RadioButton
        Me.rb食欲2 = New System.Windows.Forms.RadioButton
        Me.rb食欲1 = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rb睡眠3 = New System.Windows.Forms.RadioButton
        Me.rb睡眠2 = New System.Windows.Forms.RadioButton
        Me.rb睡眠1 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rb皮膚状態3 = New System.Windows.Forms.RadioButton
        Me.rb皮膚状態2 = New System.Windows.Forms.RadioButton
        Me.rb皮膚状態1 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rb排泄状態3 = New System.Windows.Forms.RadioButton
        Me.rb排泄状態2 = New System.Windows.Forms.RadioButton
        Me.rb排泄状態1 = New System.Windows.Forms.RadioButton
        Me.txt指導事項 = New TelmeVik.TransTextbox
        Me.GroupBox1.SuspendLayout()
        Me.gb服薬指導.SuspendLayout()
        Me.gb保管状況.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb健康状態3)
        Me.GroupBox1.Controls.Add(Me.rb健康状態2)
        Me.GroupBox1.Controls.Add(Me.rb健康状態1)
        Me.GroupBox1.Location = New System.Drawing.Point(63, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(171, 34)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "健康状態"
        '
        'rb健康状態3
        '
        Me.rb健康状態3.AutoSize = True
        Me.rb健康状態3.Location = New System.Drawing.Point(121, 13)
        Me.rb健康状態3.Name = "rb健康状態3"
        Me.rb健康状態3.Size = New System.Drawing.Size(47, 16)
        Me.rb健康状態3.TabIndex = 2
        Me.rb健康状態3.TabStop = True
        Me.rb健康状態3.Text = "不調"
        Me.rb健康状態3.UseVisualStyleBackColor = True
        '
        'rb健康状態2
        '
        Me.rb健康状態2.AutoSize = True
        Me.rb健康状態2.Location = New System.Drawing.Point(68, 13)
        Me.rb健康状態2.Name = "rb健康状態2"
        Me.rb健康状態2.Size = New System.Drawing.Size(47, 16)
        Me.rb健康状態2.TabIndex = 1
        Me.rb健康状態2.TabStop = True
        Me.rb健康状態2.Text = "普通"
        Me.rb健康状態2.UseVisualStyleBackColor = True
        '
        'rb健康状態1
        '
        Me.rb健康状態1.AutoSize = True
        Me.rb健康状態1.Location = New System.Drawing.Point(15, 13)
        Me.rb健康状態1.Name = "rb健康状態1"
        Me.rb健康状態1.Size = New System.Drawing.Size(47, 16)
        Me.rb健康状態1.TabIndex = 0
        Me.rb健康状態1.TabStop = True
        Me.rb健康状態1.Text = "良好"
        Me.rb健康状態1.UseVisualStyleBackColor = True
        '
        'MyDate1
        '
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.Location = New System.Drawing.Point(63, 10)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "訪問日"
        '
        'txt特記事項
        '
        Me.txt特記事項._BackColor = System.Drawing.SystemColors.Window
        Me.txt特記事項._MyText = ""
        Me.txt特記事項._ReadOnly = False
        Me.txt特記事項.Location = New System.Drawing.Point(63, 155)
        Me.txt特記事項.MaxLength = 600
        Me.txt特記事項.Name = "txt特記事項"
        Me.txt特記事項.Size = New System.Drawing.Size(368, 48)
        Me.txt特記事項.TabIndex = 7
        Me.txt特記事項.入力行数 = 2
        Me.txt特記事項.行数 = 3
        '
        'lbl特記事項
        '
        Me.lbl特記事項.AutoSize = True
        Me.lbl特記事項.Location = New System.Drawing.Point(6, 158)
        Me.lbl特記事項.Name = "lbl特記事項"
        Me.lbl特記事項.Size = New System.Drawing.Size(53, 12)
        Me.lbl特記事項.TabIndex = 9
        Me.lbl特記事項.Text = "特記事項"
        '
        'gb服薬指導
        '
        Me.gb服薬指導.Controls.Add(Me.Label9)
        Me.gb服薬指導.Controls.Add(Me.rb服薬状況2)
        Me.gb服薬指導.Controls.Add(Me.rb服薬状況1)
        Me.gb服薬指導.Location = New System.Drawing.Point(63, 203)
        Me.gb服薬指導.Name = "gb服薬指導"
        Me.gb服薬指導.Size = New System.Drawing.Size(180, 31)
        Me.gb服薬指導.TabIndex = 8
        Me.gb服薬指導.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "服薬状況"
        '
        'rb服薬状況2
        '
        Me.rb服薬状況2.AutoSize = True
        Me.rb服薬状況2.Location = New System.Drawing.Point(124, 11)
        Me.rb服薬状況2.Name = "rb服薬状況2"
        Me.rb服薬状況2.Size = New System.Drawing.Size(47, 16)
        Me.rb服薬状況2.TabIndex = 2
        Me.rb服薬状況2.TabStop = True
        Me.rb服薬状況2.Text = "不安"
        Me.rb服薬状況2.UseVisualStyleBackColor = True
        '
        'rb服薬状況1
        '
        Me.rb服薬状況1.AutoSize = True
        Me.rb服薬状況1.Location = New System.Drawing.Point(71, 11)
        Me.rb服薬状況1.Name = "rb服薬状況1"
        Me.rb服薬状況1.Size = New System.Drawing.Size(47, 16)
        Me.rb服薬状況1.TabIndex = 0
        Me.rb服薬状況1.TabStop = True
        Me.rb服薬状況1.Text = "良好"
        Me.rb服薬状況1.UseVisualStyleBackColor = True
        '
        'lbl服薬指導
        '
        Me.lbl服薬指導.AutoSize = True
        Me.lbl服薬指導.Location = New System.Drawing.Point(6, 244)
        Me.lbl服薬指導.Name = "lbl服薬指導"
        Me.lbl服薬指導.Size = New System.Drawing.Size(53, 12)
        Me.lbl服薬指導.TabIndex = 12
        Me.lbl服薬指導.Text = "服薬指導"
        '
        'txt服薬指導
        '
        Me.txt服薬指導._BackColor = System.Drawing.SystemColors.Window
        Me.txt服薬指導._MyText = ""
        Me.txt服薬指導._ReadOnly = False
        Me.txt服薬指導.Location = New System.Drawing.Point(63, 240)
        Me.txt服薬指導.MaxLength = 600
        Me.txt服薬指導.Name = "txt服薬指導"
        Me.txt服薬指導.Size = New System.Drawing.Size(368, 48)
        Me.txt服薬指導.TabIndex = 9
        Me.txt服薬指導.入力行数 = 2
        Me.txt服薬指導.行数 = 3
        '
        'gb保管状況
        '
        Me.gb保管状況.Controls.Add(Me.Label11)
        Me.gb保管状況.Controls.Add(Me.rb保管状況2)
        Me.gb保管状況.Controls.Add(Me.rb保管状況1)
        Me.gb保管状況.Location = New System.Drawing.Point(63, 289)
        Me.gb保管状況.Name = "gb保管状況"
        Me.gb保管状況.Size = New System.Drawing.Size(180, 31)
        Me.gb保管状況.TabIndex = 10
        Me.gb保管状況.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "保管状況"
        '
        'rb保管状況2
        '
        Me.rb保管状況2.AutoSize = True
        Me.rb保管状況2.Location = New System.Drawing.Point(124, 11)
        Me.rb保管状況2.Name = "rb保管状況2"
        Me.rb保管状況2.Size = New System.Drawing.Size(47, 16)
        Me.rb保管状況2.TabIndex = 2
        Me.rb保管状況2.TabStop = True
        Me.rb保管状況2.Text = "不安"
        Me.rb保管状況2.UseVisualStyleBackColor = True
        '
        'rb保管状況1
        '
        Me.rb保管状況1.AutoSize = True
        Me.rb保管状況1.Location = New System.Drawing.Point(71, 11)
        Me.rb保管状況1.Name = "rb保管状況1"
        Me.rb保管状況1.Size = New System.Drawing.Size(47, 16)
        Me.rb保管状況1.TabIndex = 0
        Me.rb保管状況1.TabStop = True
        Me.rb保管状況1.Text = "良好"
        Me.rb保管状況1.UseVisualStyleBackColor = True
        '
        'lbl指導事項
        '
        Me.lbl指導事項.AutoSize = True
        Me.lbl指導事項.Location = New System.Drawing.Point(6, 328)
        Me.lbl指導事項.Name = "lbl指導事項"
        Me.lbl指導事項.Size = New System.Drawing.Size(53, 12)
        Me.lbl指導事項.TabIndex = 15
        Me.lbl指導事項.Text = "指導事項"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rb動作3)
        Me.GroupBox2.Controls.Add(Me.rb動作2)
        Me.GroupBox2.Controls.Add(Me.rb動作1)
        Me.GroupBox2.Location = New System.Drawing.Point(63, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(171, 34)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "動作"
        '
        'rb動作3
        '
        Me.rb動作3.AutoSize = True
        Me.rb動作3.Location = New System.Drawing.Point(121, 13)
        Me.rb動作3.Name = "rb動作3"
        Me.rb動作3.Size = New System.Drawing.Size(47, 16)
        Me.rb動作3.TabIndex = 2
        Me.rb動作3.TabStop = True
        Me.rb動作3.Text = "不調"
        Me.rb動作3.UseVisualStyleBackColor = True
        '
        'rb動作2
        '
        Me.rb動作2.AutoSize = True
        Me.rb動作2.Location = New System.Drawing.Point(68, 13)
        Me.rb動作2.Name = "rb動作2"
        Me.rb動作2.Size = New System.Drawing.Size(47, 16)
        Me.rb動作2.TabIndex = 1
        Me.rb動作2.TabStop = True
        Me.rb動作2.Text = "普通"
        Me.rb動作2.UseVisualStyleBackColor = True
        '
        'rb動作1
        '
        Me.rb動作1.AutoSize = True
        Me.rb動作1.Location = New System.Drawing.Point(15, 13)
        Me.rb動作1.Name = "rb動作1"
        Me.rb動作1.Size = New System.Drawing.Size(47, 16)
        Me.rb動作1.TabIndex = 0
        Me.rb動作1.TabStop = True
        Me.rb動作1.Text = "良好"
        Me.rb動作1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rb食欲3)
        Me.GroupBox3.Controls.Add(Me.rb食欲2)
        Me.GroupBox3.Controls.Add(Me.rb食欲1)
        Me.GroupBox3.Location = New System.Drawing.Point(63, 112)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(171, 34)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "食欲"
        '
        'rb食欲3
        '
        Me.rb食欲3.AutoSize = True
        Me.rb食欲3.Location = New System.Drawing.Point(121, 13)
        Me.rb食欲3.Name = "rb食欲3"
        Me.rb食欲3.Size = New System.Drawing.Size(47, 16)
        Me.rb食欲3.TabIndex = 2
        Me.rb食欲3.TabStop = True
        Me.rb食欲3.Text = "不調"
        Me.rb食欲3.UseVisualStyleBackColor = True
        '
        'rb食欲2
        '
        Me.rb食欲2.AutoSize = True
        Me.rb食欲2.Location = New System.Drawing.Point(68, 13)
        Me.rb食欲2.Name = "rb食欲2"
        Me.rb食欲2.Size = New System.Drawing.Size(47, 16)
        Me.rb食欲2.TabIndex = 1
        Me.rb食欲2.TabStop = True
        Me.rb食欲2.Text = "普通"
        Me.rb食欲2.UseVisualStyleBackColor = True
        '
        'rb食欲1
        '
        Me.rb食欲1.AutoSize = True
        Me.rb食欲1.Location = New System.Drawing.Point(15, 13)
        Me.rb食欲1.Name = "rb食欲1"
        Me.rb食欲1.Size = New System.Drawing.Size(47, 16)
        Me.rb食欲1.TabIndex = 0
        Me.rb食欲1.TabStop = True
        Me.rb食欲1.Text = "良好"
        Me.rb食欲1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rb睡眠3)
        Me.GroupBox4.Controls.Add(Me.rb睡眠2)
        Me.GroupBox4.Controls.Add(Me.rb睡眠1)
        Me.GroupBox4.Location = New System.Drawing.Point(240, 112)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(171, 34)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "睡眠"
        '
        'rb睡眠3
        '
        Me.rb睡眠3.AutoSize = True
        Me.rb睡眠3.Location = New System.Drawing.Point(121, 13)
        Me.rb睡眠3.Name = "rb睡眠3"
        Me.rb睡眠3.Size = New System.Drawing.Size(47, 16)
        Me.rb睡眠3.TabIndex = 2
        Me.rb睡眠3.TabStop = True
        Me.rb睡眠3.Text = "不調"
        Me.rb睡眠3.UseVisualStyleBackColor = True
        '
        'rb睡眠2
        '
        Me.rb睡眠2.AutoSize = True
        Me.rb睡眠2.Location = New System.Drawing.Point(68, 13)
        Me.rb睡眠2.Name = "rb睡眠2"
        Me.rb睡眠2.Size = New System.Drawing.Size(47, 16)
        Me.rb睡眠2.TabIndex = 1
        Me.rb睡眠2.TabStop = True
        Me.rb睡眠2.Text = "普通"
        Me.rb睡眠2.UseVisualStyleBackColor = True
        '
        'rb睡眠1
        '
        Me.rb睡眠1.AutoSize = True
        Me.rb睡眠1.Location = New System.Drawing.Point(15, 13)
        Me.rb睡眠1.Name = "rb睡眠1"
        Me.rb睡眠1.Size = New System.Drawing.Size(47, 16)
        Me.rb睡眠1.TabIndex = 0
        Me.rb睡眠1.TabStop = True
        Me.rb睡眠1.Text = "良好"
        Me.rb睡眠1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rb皮膚状態3)
        Me.GroupBox5.Controls.Add(Me.rb皮膚状態2)
        Me.GroupBox5.Controls.Add(Me.rb皮膚状態1)
        Me.GroupBox5.Location = New System.Drawing.Point(240, 72)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(171, 34)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "皮膚状態"
        '
        'rb皮膚状態3
        '
        Me.rb皮膚状態3.AutoSize = True
        Me.rb皮膚状態3.Location = New System.Drawing.Point(121, 13)
        Me.rb皮膚状態3.Name = "rb皮膚状態3"
        Me.rb皮膚状態3.Size = New System.Drawing.Size(47, 16)
        Me.rb皮膚状態3.TabIndex = 2
        Me.rb皮膚状態3.TabStop = True
        Me.rb皮膚状態3.Text = "不調"
        Me.rb皮膚状態3.UseVisualStyleBackColor = True
        '
        'rb皮膚状態2
        '
        Me.rb皮膚状態2.AutoSize = True
        Me.rb皮膚状態2.Location = New System.Drawing.Point(68, 13)
        Me.rb皮膚状態2.Name = "rb皮膚状態2"
        Me.rb皮膚状態2.Size = New System.Drawing.Size(47, 16)
        Me.rb皮膚状態2.TabIndex = 1
        Me.rb皮膚状態2.TabStop = True
        Me.rb皮膚状態2.Text = "普通"
        Me.rb皮膚状態2.UseVisualStyleBackColor = True
        '
        'rb皮膚状態1
        '
        Me.rb皮膚状態1.AutoSize = True
        Me.rb皮膚状態1.Location = New System.Drawing.Point(15, 13)
        Me.rb皮膚状態1.Name = "rb皮膚状態1"
        Me.rb皮膚状態1.Size = New System.Drawing.Size(47, 16)
        Me.rb皮膚状態1.TabIndex = 0
        Me.rb皮膚状態1.TabStop = True
        Me.rb皮膚状態1.Text = "良好"
        Me.rb皮膚状態1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rb排泄状態3)
        Me.GroupBox6.Controls.Add(Me.rb排泄状態2)
        Me.GroupBox6.Controls.Add(Me.rb排泄状態1)
        Me.GroupBox6.Location = New System.Drawing.Point(240, 32)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(171, 34)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "排泄状態"
        '
        'rb排泄状態3
        '
        Me.rb排泄状態3.AutoSize = True
        Me.rb排泄状態3.Location = New System.Drawing.Point(121, 13)
        Me.rb排泄状態3.Name = "rb排泄状態3"
        Me.rb排泄状態3.Size = New System.Drawing.Size(47, 16)
        Me.rb排泄状態3.TabIndex = 2
        Me.rb排泄状態3.TabStop = True
        Me.rb排泄状態3.Text = "不調"
        Me.rb排泄状態3.UseVisualStyleBackColor = True
        '
        'rb排泄状態2
        '
        Me.rb排泄状態2.AutoSize = True
        Me.rb排泄状態2.Location = New System.Drawing.Point(68, 13)
        Me.rb排泄状態2.Name = "rb排泄状態2"
        Me.rb排泄状態2.Size = New System.Drawing.Size(47, 16)
        Me.rb排泄状態2.TabIndex = 1
        Me.rb排泄状態2.TabStop = True
        Me.rb排泄状態2.Text = "普通"
        Me.rb排泄状態2.UseVisualStyleBackColor = True
        '
        'rb排泄状態1
        '
        Me.rb排泄状態1.AutoSize = True
        Me.rb排泄状態1.Location = New System.Drawing.Point(15, 13)
        Me.rb排泄状態1.Name = "rb排泄状態1"
        Me.rb排泄状態1.Size = New System.Drawing.Size(47, 16)
        Me.rb排泄状態1.TabIndex = 0
        Me.rb排泄状態1.TabStop = True
        Me.rb排泄状態1.Text = "良好"
        Me.rb排泄状態1.UseVisualStyleBackColor = True
        '
        'txt指導事項
        '
        Me.txt指導事項._BackColor = System.Drawing.SystemColors.Window
        Me.txt指導事項._MyText = ""
        Me.txt指導事項._ReadOnly = False
        Me.txt指導事項.Location = New System.Drawing.Point(63, 326)
        Me.txt指導事項.MaxLength = 600
        Me.txt指導事項.Name = "txt指導事項"
        Me.txt指導事項.Size = New System.Drawing.Size(368, 48)
        Me.txt指導事項.TabIndex = 11
        Me.txt指導事項.入力行数 = 2
        Me.txt指導事項.行数 = 3
        '
        'My居宅療養管理指導_訪問記録簿
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lbl指導事項)
        Me.Controls.Add(Me.txt指導事項)
        Me.Controls.Add(Me.gb保管状況)
        Me.Controls.Add(Me.lbl服薬指導)
        Me.Controls.Add(Me.txt服薬指導)
        Me.Controls.Add(Me.gb服薬指導)
        Me.Controls.Add(Me.lbl特記事項)
        Me.Controls.Add(Me.txt特記事項)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MyDate1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "My居宅療養管理指導_訪問記録簿"
        Me.Size = New System.Drawing.Size(442, 386)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb服薬指導.ResumeLayout(False)
        Me.gb服薬指導.PerformLayout()
        Me.gb保管状況.ResumeLayout(False)
        Me.gb保管状況.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
