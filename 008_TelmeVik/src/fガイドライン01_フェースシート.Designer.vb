Partial Class fガイドライン01_フェースシート
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn保存 = New System.Windows.Forms.Button
        Me.btn新規 = New System.Windows.Forms.Button
        Me.cmbアセスメント作成日 = New System.Windows.Forms.ComboBox
        Me.btn印刷 = New System.Windows.Forms.Button
        Me.btn削除 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.MyDate4 = New MyDate
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txt住所_相談者 = New System.Windows.Forms.TextBox
        Me.zip相談者 = New TelmeVik.cMy郵便番号
        Me.hist相談者_市区町村 = New TelmeVik.MyHistoryCombo
        Me.hist相談者_都道府県 = New TelmeVik.MyHistoryCombo
        Me.btn連絡先2_相談者 = New System.Windows.Forms.Button
        Me.btn連絡先1_相談者 = New System.Windows.Forms.Button
        Me.cmb相談者_続柄 = New TelmeVik.MyHistoryCombo
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.MyDate相談者 = New MyDate
        Me.lbl_相談者年齢 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.rb相談者_男性 = New System.Windows.Forms.RadioButton
        Me.rb相談者_女性 = New System.Windows.Forms.RadioButton
        Me.tel相談者 = New TelmeVik.MyTel
        Me.txt相談者_氏名 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txt住所_連絡先 = New System.Windows.Forms.TextBox
        Me.zip連絡先 = New TelmeVik.cMy郵便番号
        Me.hist連絡先_市区町村 = New TelmeVik.MyHistoryCombo
        Me.hist連絡先_都道府県 = New TelmeVik.MyHistoryCombo
        Me.btn連絡先2_連絡先 = New System.Windows.Forms.Button
        Me.btn連絡先1_連絡先 = New System.Windows.Forms.Button
        Me.cmb連絡先_続柄 = New TelmeVik.MyHistoryCombo
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.lbl_連絡先年齢 = New System.Windows.Forms.Label
        Me.MyDate連絡先 = New MyDate
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rb連絡先_男性 = New System.Windows.Forms.RadioButton
        Me.rb連絡先_女性 = New System.Windows.Forms.RadioButton
        Me.tel連絡先 = New TelmeVik.MyTel
        Me.txt連絡先_氏名 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.gb9 = New System.Windows.Forms.GroupBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo
        Me.Label24 = New System.Windows.Forms.Label
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo
        Me.Label25 = New System.Windows.Forms.Label
        Me.MyDate10 = New MyDate
        Me.RadioButton187 = New System.Windows.Forms.RadioButton
        Me.RadioButton188 = New System.Windows.Forms.RadioButton
        Me.RadioButton189 = New System.Windows.Forms.RadioButton
        Me.RadioButton190 = New System.Windows.Forms.RadioButton
        Me.RadioButton191 = New System.Windows.Forms.RadioButton
        Me.RadioButton192 = New System.Windows.Forms.RadioButton
        Me.RadioButton193 = New System.Windows.Forms.RadioButton
        Me.RadioButton194 = New System.Windows.Forms.RadioButton
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo
        Me.Label21 = New System.Windows.Forms.Label
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.MyDate9 = New MyDate
        Me.RadioButton195 = New System.Windows.Forms.RadioButton
        Me.RadioButton196 = New System.Windows.Forms.RadioButton
        Me.RadioButton197 = New System.Windows.Forms.RadioButton
        Me.RadioButton198 = New System.Windows.Forms.RadioButton
        Me.RadioButton199 = New System.Windows.Forms.RadioButton
        Me.RadioButton200 = New System.Windows.Forms.RadioButton
        Me.RadioButton201 = New System.Windows.Forms.RadioButton
        Me.RadioButton202 = New System.Windows.Forms.RadioButton
        Me.RadioButton203 = New System.Windows.Forms.RadioButton
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.cmb障害程度区分 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.MyDate8 = New MyDate
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.MyDate2 = New MyDate
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.MyDate7 = New MyDate
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.MyDate6 = New MyDate
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.MyDate5 = New MyDate
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.NameKanaPanel = New System.Windows.Forms.Label
        Me.NamePanel = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbl_本人年齢 = New System.Windows.Forms.Label
        Me.MyDate本人 = New MyDate
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rb本人_男性 = New System.Windows.Forms.RadioButton
        Me.rb本人_女性 = New System.Windows.Forms.RadioButton
        Me.txt名_かな = New System.Windows.Forms.TextBox
        Me.txt姓_かな = New System.Windows.Forms.TextBox
        Me.txt名 = New System.Windows.Forms.TextBox
        Me.txt姓 = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.zip本人 = New TelmeVik.cMy郵便番号
        Me.txt住所１_本人 = New System.Windows.Forms.TextBox
        Me.hist本人_市区町村 = New TelmeVik.MyHistoryCombo
        Me.hist本人_都道府県 = New TelmeVik.MyHistoryCombo
        Me.MyTel_本人 = New TelmeVik.MyTel
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt住所2_本人 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn現在情報取得 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.MyDate1 = New MyDate
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmb認定調査実施日 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Myガイドラインボタン1 = New TelmeVik.Myガイドラインボタン
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.gb9.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(799, 47)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.TabIndex = 1
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        '
        'btn新規
        '
        Me.btn新規.Location = New System.Drawing.Point(736, 47)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.TabIndex = 0
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.btn新規.UseVisualStyleBackColor = True
        '
        'cmbアセスメント作成日
        '
        Me.cmbアセスメント作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbアセスメント作成日.FormattingEnabled = True
        Me.cmbアセスメント作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmbアセスメント作成日.Name = "cmbアセスメント作成日"
        Me.cmbアセスメント作成日.Size = New System.Drawing.Size(145, 20)
        Me.cmbアセスメント作成日.TabIndex = 5
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.TabIndex = 2
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        '
        'btn削除
        '
        Me.btn削除.ForeColor = System.Drawing.Color.Black
        Me.btn削除.Location = New System.Drawing.Point(925, 47)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.TabIndex = 3
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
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
        Me.Label92.TabIndex = 4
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
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox34)
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Controls.Add(Me.GroupBox15)
        Me.Panel2.Controls.Add(Me.GroupBox30)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.gb9)
        Me.Panel2.Controls.Add(Me.GroupBox28)
        Me.Panel2.Controls.Add(Me.GroupBox25)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.MyDate2)
        Me.Panel2.Controls.Add(Me.GroupBox22)
        Me.Panel2.Controls.Add(Me.GroupBox19)
        Me.Panel2.Controls.Add(Me.GroupBox16)
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.GroupBox12)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.btn現在情報取得)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(942, 1251)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.RadioButton4)
        Me.GroupBox34.Controls.Add(Me.RadioButton5)
        Me.GroupBox34.Location = New System.Drawing.Point(716, 920)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(215, 39)
        Me.GroupBox34.TabIndex = 18
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "自立支援医療受給者証の有無"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(120, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "自立支援受給者証_有無,varchar,10,無"
        Me.RadioButton4.Text = "無"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(48, 16)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "自立支援受給者証_有無,varchar,10,有"
        Me.RadioButton5.Text = "有"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.TextBox6)
        Me.GroupBox14.Location = New System.Drawing.Point(5, 368)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(504, 54)
        Me.GroupBox14.TabIndex = 5
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "相談経路（紹介者）"
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(11, 17)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(487, 32)
        Me.TextBox6.TabIndex = 0
        Me.TextBox6.Tag = "相談経路,varchar,160"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.MyDate4)
        Me.GroupBox15.Location = New System.Drawing.Point(515, 368)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(210, 54)
        Me.GroupBox15.TabIndex = 6
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "居宅サービス計画作成依頼の届出"
        '
        'MyDate4
        '
        Me.MyDate4._MyIsReadOnly = False
        Me.MyDate4._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate4._MyIsボタン表示 = True
        Me.MyDate4._My日付 = New Date(CType(0, Long))
        Me.MyDate4.BackColor = System.Drawing.Color.White
        Me.MyDate4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate4.Location = New System.Drawing.Point(18, 22)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(126, 19)
        Me.MyDate4.TabIndex = 0
        Me.MyDate4.Tag = "居宅サービス計画受付日,datetime"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.RadioButton26)
        Me.GroupBox30.Controls.Add(Me.RadioButton27)
        Me.GroupBox30.Location = New System.Drawing.Point(509, 920)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(201, 39)
        Me.GroupBox30.TabIndex = 0
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "障害福祉サービス受給者証の有無"
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(120, 16)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton26.TabIndex = 1
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Tag = "障害福祉受給者証_有無,varchar,10,無"
        Me.RadioButton26.Text = "無"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(48, 16)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Tag = "障害福祉受給者証_有無,varchar,10,有"
        Me.RadioButton27.Text = "有"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.zip相談者)
        Me.GroupBox8.Controls.Add(Me.txt住所_相談者)
        Me.GroupBox8.Controls.Add(Me.hist相談者_市区町村)
        Me.GroupBox8.Controls.Add(Me.hist相談者_都道府県)
        Me.GroupBox8.Controls.Add(Me.btn連絡先2_相談者)
        Me.GroupBox8.Controls.Add(Me.btn連絡先1_相談者)
        Me.GroupBox8.Controls.Add(Me.cmb相談者_続柄)
        Me.GroupBox8.Controls.Add(Me.GroupBox33)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.tel相談者)
        Me.GroupBox8.Controls.Add(Me.txt相談者_氏名)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Location = New System.Drawing.Point(474, 181)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(464, 181)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "相談者"
        '
        'txt住所_相談者
        '
        Me.txt住所_相談者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所_相談者.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所_相談者.Location = New System.Drawing.Point(44, 104)
        Me.txt住所_相談者.Name = "txt住所_相談者"
        Me.txt住所_相談者.Size = New System.Drawing.Size(366, 19)
        Me.txt住所_相談者.TabIndex = 7
        Me.txt住所_相談者.Tag = "相談者_住所,varchar,58"
        '
        'zip相談者
        '
        Me.zip相談者._My郵便番号 = ""
        Me.zip相談者._p入力_住所 = Me.txt住所_相談者
        Me.zip相談者._p入力_市区町村 = Me.hist相談者_市区町村
        Me.zip相談者._p入力_都道府県 = Me.hist相談者_都道府県
        Me.zip相談者.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip相談者.Location = New System.Drawing.Point(45, 77)
        Me.zip相談者.Name = "zip相談者"
        Me.zip相談者.Size = New System.Drawing.Size(63, 20)
        Me.zip相談者.TabIndex = 24
        Me.zip相談者.Tag = "相談者住所_郵便番号,varchar,8"
        '
        'hist相談者_市区町村
        '
        Me.hist相談者_市区町村._MyMax漢字文字数 = 14
        Me.hist相談者_市区町村._Myかな漢字モード = True
        Me.hist相談者_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist相談者_市区町村._Myツールチップ = Nothing
        Me.hist相談者_市区町村._Myデータ取得または設定 = ""
        Me.hist相談者_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist相談者_市区町村.BackColor = System.Drawing.Color.White
        Me.hist相談者_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist相談者_市区町村.Location = New System.Drawing.Point(204, 78)
        Me.hist相談者_市区町村.Name = "hist相談者_市区町村"
        Me.hist相談者_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist相談者_市区町村.TabIndex = 23
        Me.hist相談者_市区町村.Tag = "相談者住所_市区町村,varchar,28"
        '
        'hist相談者_都道府県
        '
        Me.hist相談者_都道府県._MyMax漢字文字数 = 10
        Me.hist相談者_都道府県._Myかな漢字モード = True
        Me.hist相談者_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist相談者_都道府県._Myツールチップ = Nothing
        Me.hist相談者_都道府県._Myデータ取得または設定 = ""
        Me.hist相談者_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist相談者_都道府県.BackColor = System.Drawing.Color.White
        Me.hist相談者_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist相談者_都道府県.Location = New System.Drawing.Point(114, 78)
        Me.hist相談者_都道府県.Name = "hist相談者_都道府県"
        Me.hist相談者_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist相談者_都道府県.TabIndex = 22
        Me.hist相談者_都道府県.Tag = "相談者住所_都道府県,varchar,20"
        '
        'btn連絡先2_相談者
        '
        Me.btn連絡先2_相談者.Location = New System.Drawing.Point(80, 18)
        Me.btn連絡先2_相談者.Name = "btn連絡先2_相談者"
        Me.btn連絡先2_相談者.Size = New System.Drawing.Size(63, 21)
        Me.btn連絡先2_相談者.TabIndex = 1
        Me.btn連絡先2_相談者.Text = "連絡先２"
        Me.btn連絡先2_相談者.UseVisualStyleBackColor = True
        '
        'btn連絡先1_相談者
        '
        Me.btn連絡先1_相談者.Location = New System.Drawing.Point(11, 18)
        Me.btn連絡先1_相談者.Name = "btn連絡先1_相談者"
        Me.btn連絡先1_相談者.Size = New System.Drawing.Size(63, 21)
        Me.btn連絡先1_相談者.TabIndex = 0
        Me.btn連絡先1_相談者.Text = "連絡先１"
        Me.btn連絡先1_相談者.UseVisualStyleBackColor = True
        '
        'cmb相談者_続柄
        '
        Me.cmb相談者_続柄._MyMax漢字文字数 = 8
        Me.cmb相談者_続柄._Myかな漢字モード = True
        Me.cmb相談者_続柄._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb相談者_続柄._Myツールチップ = Nothing
        Me.cmb相談者_続柄._Myデータ取得または設定 = ""
        Me.cmb相談者_続柄._Myヒストリ項目名 = "続柄"
        Me.cmb相談者_続柄.BackColor = System.Drawing.Color.White
        Me.cmb相談者_続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb相談者_続柄.Location = New System.Drawing.Point(88, 144)
        Me.cmb相談者_続柄.Name = "cmb相談者_続柄"
        Me.cmb相談者_続柄.Size = New System.Drawing.Size(99, 20)
        Me.cmb相談者_続柄.TabIndex = 9
        Me.cmb相談者_続柄.Tag = "相談者_本人との続柄,varchar,16"
        '
        'GroupBox33
        '
        Me.GroupBox33.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox33.Controls.Add(Me.MyDate相談者)
        Me.GroupBox33.Controls.Add(Me.lbl_相談者年齢)
        Me.GroupBox33.ForeColor = System.Drawing.Color.Black
        Me.GroupBox33.Location = New System.Drawing.Point(277, 34)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(180, 37)
        Me.GroupBox33.TabIndex = 5
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "生年月日・年齢"
        '
        'MyDate相談者
        '
        Me.MyDate相談者._MyIsReadOnly = False
        Me.MyDate相談者._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate相談者._MyIsボタン表示 = True
        Me.MyDate相談者._My日付 = New Date(CType(0, Long))
        Me.MyDate相談者.BackColor = System.Drawing.Color.White
        Me.MyDate相談者.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate相談者.Location = New System.Drawing.Point(8, 13)
        Me.MyDate相談者.Name = "MyDate相談者"
        Me.MyDate相談者.Size = New System.Drawing.Size(126, 19)
        Me.MyDate相談者.TabIndex = 0
        Me.MyDate相談者.Tag = "相談者_生年月日,datetime"
        '
        'lbl_相談者年齢
        '
        Me.lbl_相談者年齢.AutoSize = True
        Me.lbl_相談者年齢.ForeColor = System.Drawing.Color.Black
        Me.lbl_相談者年齢.Location = New System.Drawing.Point(139, 16)
        Me.lbl_相談者年齢.Name = "lbl_相談者年齢"
        Me.lbl_相談者年齢.Size = New System.Drawing.Size(35, 12)
        Me.lbl_相談者年齢.TabIndex = 1
        Me.lbl_相談者年齢.Text = "100歳"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.rb相談者_男性)
        Me.GroupBox9.Controls.Add(Me.rb相談者_女性)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(170, 34)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(104, 37)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "性別"
        '
        'rb相談者_男性
        '
        Me.rb相談者_男性.AutoSize = True
        Me.rb相談者_男性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb相談者_男性.ForeColor = System.Drawing.Color.Black
        Me.rb相談者_男性.Location = New System.Drawing.Point(6, 16)
        Me.rb相談者_男性.Name = "rb相談者_男性"
        Me.rb相談者_男性.Size = New System.Drawing.Size(47, 16)
        Me.rb相談者_男性.TabIndex = 0
        Me.rb相談者_男性.TabStop = True
        Me.rb相談者_男性.Tag = "相談者_性別,varchar,2,男性"
        Me.rb相談者_男性.Text = "男性"
        Me.rb相談者_男性.UseVisualStyleBackColor = False
        '
        'rb相談者_女性
        '
        Me.rb相談者_女性.AutoSize = True
        Me.rb相談者_女性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb相談者_女性.ForeColor = System.Drawing.Color.Black
        Me.rb相談者_女性.Location = New System.Drawing.Point(54, 16)
        Me.rb相談者_女性.Name = "rb相談者_女性"
        Me.rb相談者_女性.Size = New System.Drawing.Size(47, 16)
        Me.rb相談者_女性.TabIndex = 1
        Me.rb相談者_女性.TabStop = True
        Me.rb相談者_女性.Tag = "相談者_性別,varchar,2,女性"
        Me.rb相談者_女性.Text = "女性"
        Me.rb相談者_女性.UseVisualStyleBackColor = False
        '
        'tel相談者
        '
        Me.tel相談者._My電話番号 = ""
        Me.tel相談者.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel相談者.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel相談者.Location = New System.Drawing.Point(224, 145)
        Me.tel相談者.Name = "tel相談者"
        Me.tel相談者.Size = New System.Drawing.Size(85, 22)
        Me.tel相談者.TabIndex = 11
        Me.tel相談者.Tag = "相談者_TEL,varchar,18"
        '
        'txt相談者_氏名
        '
        Me.txt相談者_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt相談者_氏名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt相談者_氏名.Location = New System.Drawing.Point(44, 46)
        Me.txt相談者_氏名.Name = "txt相談者_氏名"
        Me.txt相談者_氏名.Size = New System.Drawing.Size(120, 19)
        Me.txt相談者_氏名.TabIndex = 3
        Me.txt相談者_氏名.Tag = "相談者_氏名,varchar,26"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "氏名"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(195, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "TEL"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "本人との続柄"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "住所"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txt住所_連絡先)
        Me.GroupBox6.Controls.Add(Me.zip連絡先)
        Me.GroupBox6.Controls.Add(Me.hist連絡先_市区町村)
        Me.GroupBox6.Controls.Add(Me.hist連絡先_都道府県)
        Me.GroupBox6.Controls.Add(Me.btn連絡先2_連絡先)
        Me.GroupBox6.Controls.Add(Me.btn連絡先1_連絡先)
        Me.GroupBox6.Controls.Add(Me.cmb連絡先_続柄)
        Me.GroupBox6.Controls.Add(Me.GroupBox32)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Controls.Add(Me.tel連絡先)
        Me.GroupBox6.Controls.Add(Me.txt連絡先_氏名)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 181)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(463, 181)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "緊急連絡先"
        '
        'txt住所_連絡先
        '
        Me.txt住所_連絡先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所_連絡先.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所_連絡先.Location = New System.Drawing.Point(44, 108)
        Me.txt住所_連絡先.Name = "txt住所_連絡先"
        Me.txt住所_連絡先.Size = New System.Drawing.Size(366, 19)
        Me.txt住所_連絡先.TabIndex = 7
        Me.txt住所_連絡先.Tag = "連絡先_住所,varchar,58"
        '
        'zip連絡先
        '
        Me.zip連絡先._My郵便番号 = ""
        Me.zip連絡先._p入力_住所 = Me.txt住所_連絡先
        Me.zip連絡先._p入力_市区町村 = Me.hist連絡先_市区町村
        Me.zip連絡先._p入力_都道府県 = Me.hist連絡先_都道府県
        Me.zip連絡先.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip連絡先.Location = New System.Drawing.Point(44, 81)
        Me.zip連絡先.Name = "zip連絡先"
        Me.zip連絡先.Size = New System.Drawing.Size(63, 28)
        Me.zip連絡先.TabIndex = 21
        Me.zip連絡先.Tag = "連絡先住所_郵便番号,varchar,8"
        '
        'hist連絡先_市区町村
        '
        Me.hist連絡先_市区町村._MyMax漢字文字数 = 14
        Me.hist連絡先_市区町村._Myかな漢字モード = True
        Me.hist連絡先_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist連絡先_市区町村._Myツールチップ = Nothing
        Me.hist連絡先_市区町村._Myデータ取得または設定 = ""
        Me.hist連絡先_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist連絡先_市区町村.BackColor = System.Drawing.Color.White
        Me.hist連絡先_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist連絡先_市区町村.Location = New System.Drawing.Point(203, 82)
        Me.hist連絡先_市区町村.Name = "hist連絡先_市区町村"
        Me.hist連絡先_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist連絡先_市区町村.TabIndex = 20
        Me.hist連絡先_市区町村.Tag = "連絡先住所_市区町村,varchar,28"
        '
        'hist連絡先_都道府県
        '
        Me.hist連絡先_都道府県._MyMax漢字文字数 = 10
        Me.hist連絡先_都道府県._Myかな漢字モード = True
        Me.hist連絡先_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist連絡先_都道府県._Myツールチップ = Nothing
        Me.hist連絡先_都道府県._Myデータ取得または設定 = ""
        Me.hist連絡先_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist連絡先_都道府県.BackColor = System.Drawing.Color.White
        Me.hist連絡先_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist連絡先_都道府県.Location = New System.Drawing.Point(113, 82)
        Me.hist連絡先_都道府県.Name = "hist連絡先_都道府県"
        Me.hist連絡先_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist連絡先_都道府県.TabIndex = 19
        Me.hist連絡先_都道府県.Tag = "連絡先住所_都道府県,varchar,20"
        '
        'btn連絡先2_連絡先
        '
        Me.btn連絡先2_連絡先.Location = New System.Drawing.Point(76, 18)
        Me.btn連絡先2_連絡先.Name = "btn連絡先2_連絡先"
        Me.btn連絡先2_連絡先.Size = New System.Drawing.Size(63, 21)
        Me.btn連絡先2_連絡先.TabIndex = 1
        Me.btn連絡先2_連絡先.Text = "連絡先２"
        Me.btn連絡先2_連絡先.UseVisualStyleBackColor = True
        '
        'btn連絡先1_連絡先
        '
        Me.btn連絡先1_連絡先.Location = New System.Drawing.Point(7, 18)
        Me.btn連絡先1_連絡先.Name = "btn連絡先1_連絡先"
        Me.btn連絡先1_連絡先.Size = New System.Drawing.Size(63, 21)
        Me.btn連絡先1_連絡先.TabIndex = 0
        Me.btn連絡先1_連絡先.Text = "連絡先１"
        Me.btn連絡先1_連絡先.UseVisualStyleBackColor = True
        '
        'cmb連絡先_続柄
        '
        Me.cmb連絡先_続柄._MyMax漢字文字数 = 6
        Me.cmb連絡先_続柄._Myかな漢字モード = True
        Me.cmb連絡先_続柄._Myかな漢字モード_半角カタカナ固定 = False
        Me.cmb連絡先_続柄._Myツールチップ = Nothing
        Me.cmb連絡先_続柄._Myデータ取得または設定 = ""
        Me.cmb連絡先_続柄._Myヒストリ項目名 = "続柄"
        Me.cmb連絡先_続柄.BackColor = System.Drawing.Color.White
        Me.cmb連絡先_続柄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb連絡先_続柄.Location = New System.Drawing.Point(90, 145)
        Me.cmb連絡先_続柄.Name = "cmb連絡先_続柄"
        Me.cmb連絡先_続柄.Size = New System.Drawing.Size(99, 20)
        Me.cmb連絡先_続柄.TabIndex = 9
        Me.cmb連絡先_続柄.Tag = "連絡先_本人との続柄,varchar,12"
        '
        'GroupBox32
        '
        Me.GroupBox32.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox32.Controls.Add(Me.lbl_連絡先年齢)
        Me.GroupBox32.Controls.Add(Me.MyDate連絡先)
        Me.GroupBox32.ForeColor = System.Drawing.Color.Black
        Me.GroupBox32.Location = New System.Drawing.Point(277, 36)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(180, 37)
        Me.GroupBox32.TabIndex = 5
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "生年月日・年齢"
        '
        'lbl_連絡先年齢
        '
        Me.lbl_連絡先年齢.AutoSize = True
        Me.lbl_連絡先年齢.ForeColor = System.Drawing.Color.Black
        Me.lbl_連絡先年齢.Location = New System.Drawing.Point(139, 16)
        Me.lbl_連絡先年齢.Name = "lbl_連絡先年齢"
        Me.lbl_連絡先年齢.Size = New System.Drawing.Size(35, 12)
        Me.lbl_連絡先年齢.TabIndex = 1
        Me.lbl_連絡先年齢.Text = "100歳"
        '
        'MyDate連絡先
        '
        Me.MyDate連絡先._MyIsReadOnly = False
        Me.MyDate連絡先._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate連絡先._MyIsボタン表示 = True
        Me.MyDate連絡先._My日付 = New Date(CType(0, Long))
        Me.MyDate連絡先.BackColor = System.Drawing.Color.White
        Me.MyDate連絡先.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate連絡先.Location = New System.Drawing.Point(8, 13)
        Me.MyDate連絡先.Name = "MyDate連絡先"
        Me.MyDate連絡先.Size = New System.Drawing.Size(126, 19)
        Me.MyDate連絡先.TabIndex = 0
        Me.MyDate連絡先.Tag = "連絡先_生年月日,datetime"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.rb連絡先_男性)
        Me.GroupBox7.Controls.Add(Me.rb連絡先_女性)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(170, 36)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(104, 37)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "性別"
        '
        'rb連絡先_男性
        '
        Me.rb連絡先_男性.AutoSize = True
        Me.rb連絡先_男性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb連絡先_男性.ForeColor = System.Drawing.Color.Black
        Me.rb連絡先_男性.Location = New System.Drawing.Point(6, 16)
        Me.rb連絡先_男性.Name = "rb連絡先_男性"
        Me.rb連絡先_男性.Size = New System.Drawing.Size(47, 16)
        Me.rb連絡先_男性.TabIndex = 0
        Me.rb連絡先_男性.TabStop = True
        Me.rb連絡先_男性.Tag = "連絡先_性別,varchar,2,男性"
        Me.rb連絡先_男性.Text = "男性"
        Me.rb連絡先_男性.UseVisualStyleBackColor = False
        '
        'rb連絡先_女性
        '
        Me.rb連絡先_女性.AutoSize = True
        Me.rb連絡先_女性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb連絡先_女性.ForeColor = System.Drawing.Color.Black
        Me.rb連絡先_女性.Location = New System.Drawing.Point(54, 16)
        Me.rb連絡先_女性.Name = "rb連絡先_女性"
        Me.rb連絡先_女性.Size = New System.Drawing.Size(47, 16)
        Me.rb連絡先_女性.TabIndex = 1
        Me.rb連絡先_女性.TabStop = True
        Me.rb連絡先_女性.Tag = "連絡先_性別,varchar,2,女性"
        Me.rb連絡先_女性.Text = "女性"
        Me.rb連絡先_女性.UseVisualStyleBackColor = False
        '
        'tel連絡先
        '
        Me.tel連絡先._My電話番号 = ""
        Me.tel連絡先.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel連絡先.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tel連絡先.Location = New System.Drawing.Point(224, 146)
        Me.tel連絡先.Name = "tel連絡先"
        Me.tel連絡先.Size = New System.Drawing.Size(85, 22)
        Me.tel連絡先.TabIndex = 11
        Me.tel連絡先.Tag = "連絡先_TEL,varchar,18"
        '
        'txt連絡先_氏名
        '
        Me.txt連絡先_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt連絡先_氏名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt連絡先_氏名.Location = New System.Drawing.Point(44, 48)
        Me.txt連絡先_氏名.Name = "txt連絡先_氏名"
        Me.txt連絡先_氏名.Size = New System.Drawing.Size(120, 19)
        Me.txt連絡先_氏名.TabIndex = 3
        Me.txt連絡先_氏名.Tag = "連絡先_氏名,varchar,26"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(9, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "氏名"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(195, 152)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(23, 12)
        Me.Label34.TabIndex = 10
        Me.Label34.Text = "TEL"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(9, 148)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 12)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "本人との続柄"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(9, 83)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 12)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "住所"
        '
        'gb9
        '
        Me.gb9.Controls.Add(Me.GroupBox29)
        Me.gb9.Controls.Add(Me.GroupBox31)
        Me.gb9.ForeColor = System.Drawing.Color.Black
        Me.gb9.Location = New System.Drawing.Point(5, 1010)
        Me.gb9.Name = "gb9"
        Me.gb9.Size = New System.Drawing.Size(926, 192)
        Me.gb9.TabIndex = 15
        Me.gb9.TabStop = False
        Me.gb9.Text = "日常生活自立度判定基準"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label27)
        Me.GroupBox29.Controls.Add(Me.MyHistoryCombo3)
        Me.GroupBox29.Controls.Add(Me.Label24)
        Me.GroupBox29.Controls.Add(Me.MyHistoryCombo4)
        Me.GroupBox29.Controls.Add(Me.Label25)
        Me.GroupBox29.Controls.Add(Me.MyDate10)
        Me.GroupBox29.Controls.Add(Me.RadioButton187)
        Me.GroupBox29.Controls.Add(Me.RadioButton188)
        Me.GroupBox29.Controls.Add(Me.RadioButton189)
        Me.GroupBox29.Controls.Add(Me.RadioButton190)
        Me.GroupBox29.Controls.Add(Me.RadioButton191)
        Me.GroupBox29.Controls.Add(Me.RadioButton192)
        Me.GroupBox29.Controls.Add(Me.RadioButton193)
        Me.GroupBox29.Controls.Add(Me.RadioButton194)
        Me.GroupBox29.Location = New System.Drawing.Point(18, 105)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(894, 73)
        Me.GroupBox29.TabIndex = 1
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "認知症"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(711, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 12)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "判定日"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3._MyMax漢字文字数 = 10
        Me.MyHistoryCombo3._Myかな漢字モード = True
        Me.MyHistoryCombo3._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo3._Myツールチップ = Nothing
        Me.MyHistoryCombo3._Myデータ取得または設定 = ""
        Me.MyHistoryCombo3._Myヒストリ項目名 = "ガイドライン_判定期間"
        Me.MyHistoryCombo3.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(551, 40)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(145, 20)
        Me.MyHistoryCombo3.TabIndex = 25
        Me.MyHistoryCombo3.Tag = "認知症_判定者_機関名,varchar,100"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(509, 45)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "機関名"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4._MyMax漢字文字数 = 10
        Me.MyHistoryCombo4._Myかな漢字モード = True
        Me.MyHistoryCombo4._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo4._Myツールチップ = Nothing
        Me.MyHistoryCombo4._Myデータ取得または設定 = ""
        Me.MyHistoryCombo4._Myヒストリ項目名 = "ガイドライン_判定者"
        Me.MyHistoryCombo4.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(342, 41)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(150, 20)
        Me.MyHistoryCombo4.TabIndex = 23
        Me.MyHistoryCombo4.Tag = "認知症_判定者_氏名,varchar,20"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(297, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 12)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "判定者"
        '
        'MyDate10
        '
        Me.MyDate10._MyIsReadOnly = False
        Me.MyDate10._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate10._MyIsボタン表示 = True
        Me.MyDate10._My日付 = New Date(CType(0, Long))
        Me.MyDate10.BackColor = System.Drawing.Color.White
        Me.MyDate10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate10.Location = New System.Drawing.Point(754, 40)
        Me.MyDate10.Name = "MyDate10"
        Me.MyDate10.Size = New System.Drawing.Size(126, 19)
        Me.MyDate10.TabIndex = 8
        Me.MyDate10.Tag = "日常生活_痴呆_年月日,datetime"
        '
        'RadioButton187
        '
        Me.RadioButton187.AutoSize = True
        Me.RadioButton187.ForeColor = System.Drawing.Color.Black
        Me.RadioButton187.Location = New System.Drawing.Point(340, 19)
        Me.RadioButton187.Name = "RadioButton187"
        Me.RadioButton187.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton187.TabIndex = 6
        Me.RadioButton187.TabStop = True
        Me.RadioButton187.Tag = "日常生活_痴呆,varchar,1,7"
        Me.RadioButton187.Text = "Ⅳ"
        Me.RadioButton187.UseVisualStyleBackColor = True
        '
        'RadioButton188
        '
        Me.RadioButton188.AutoSize = True
        Me.RadioButton188.ForeColor = System.Drawing.Color.Black
        Me.RadioButton188.Location = New System.Drawing.Point(385, 19)
        Me.RadioButton188.Name = "RadioButton188"
        Me.RadioButton188.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton188.TabIndex = 7
        Me.RadioButton188.TabStop = True
        Me.RadioButton188.Tag = "日常生活_痴呆,varchar,1,8"
        Me.RadioButton188.Text = "Ｍ"
        Me.RadioButton188.UseVisualStyleBackColor = True
        '
        'RadioButton189
        '
        Me.RadioButton189.AutoSize = True
        Me.RadioButton189.ForeColor = System.Drawing.Color.Black
        Me.RadioButton189.Location = New System.Drawing.Point(128, 19)
        Me.RadioButton189.Name = "RadioButton189"
        Me.RadioButton189.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton189.TabIndex = 2
        Me.RadioButton189.TabStop = True
        Me.RadioButton189.Tag = "日常生活_痴呆,varchar,1,3"
        Me.RadioButton189.Text = "Ⅱａ"
        Me.RadioButton189.UseVisualStyleBackColor = True
        '
        'RadioButton190
        '
        Me.RadioButton190.AutoSize = True
        Me.RadioButton190.ForeColor = System.Drawing.Color.Black
        Me.RadioButton190.Location = New System.Drawing.Point(33, 20)
        Me.RadioButton190.Name = "RadioButton190"
        Me.RadioButton190.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton190.TabIndex = 0
        Me.RadioButton190.TabStop = True
        Me.RadioButton190.Tag = "日常生活_痴呆,varchar,1,1"
        Me.RadioButton190.Text = "自立"
        Me.RadioButton190.UseVisualStyleBackColor = True
        '
        'RadioButton191
        '
        Me.RadioButton191.AutoSize = True
        Me.RadioButton191.ForeColor = System.Drawing.Color.Black
        Me.RadioButton191.Location = New System.Drawing.Point(285, 19)
        Me.RadioButton191.Name = "RadioButton191"
        Me.RadioButton191.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton191.TabIndex = 5
        Me.RadioButton191.TabStop = True
        Me.RadioButton191.Tag = "日常生活_痴呆,varchar,1,6"
        Me.RadioButton191.Text = "Ⅲｂ"
        Me.RadioButton191.UseVisualStyleBackColor = True
        '
        'RadioButton192
        '
        Me.RadioButton192.AutoSize = True
        Me.RadioButton192.ForeColor = System.Drawing.Color.Black
        Me.RadioButton192.Location = New System.Drawing.Point(181, 19)
        Me.RadioButton192.Name = "RadioButton192"
        Me.RadioButton192.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton192.TabIndex = 3
        Me.RadioButton192.TabStop = True
        Me.RadioButton192.Tag = "日常生活_痴呆,varchar,1,4"
        Me.RadioButton192.Text = "Ⅱｂ"
        Me.RadioButton192.UseVisualStyleBackColor = True
        '
        'RadioButton193
        '
        Me.RadioButton193.AutoSize = True
        Me.RadioButton193.ForeColor = System.Drawing.Color.Black
        Me.RadioButton193.Location = New System.Drawing.Point(86, 20)
        Me.RadioButton193.Name = "RadioButton193"
        Me.RadioButton193.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton193.TabIndex = 1
        Me.RadioButton193.TabStop = True
        Me.RadioButton193.Tag = "日常生活_痴呆,varchar,1,2"
        Me.RadioButton193.Text = "Ⅰ"
        Me.RadioButton193.UseVisualStyleBackColor = True
        '
        'RadioButton194
        '
        Me.RadioButton194.AutoSize = True
        Me.RadioButton194.ForeColor = System.Drawing.Color.Black
        Me.RadioButton194.Location = New System.Drawing.Point(233, 19)
        Me.RadioButton194.Name = "RadioButton194"
        Me.RadioButton194.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton194.TabIndex = 4
        Me.RadioButton194.TabStop = True
        Me.RadioButton194.Tag = "日常生活_痴呆,varchar,1,5"
        Me.RadioButton194.Text = "Ⅲａ"
        Me.RadioButton194.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.MyHistoryCombo2)
        Me.GroupBox31.Controls.Add(Me.Label21)
        Me.GroupBox31.Controls.Add(Me.MyHistoryCombo1)
        Me.GroupBox31.Controls.Add(Me.Label15)
        Me.GroupBox31.Controls.Add(Me.Label14)
        Me.GroupBox31.Controls.Add(Me.MyDate9)
        Me.GroupBox31.Controls.Add(Me.RadioButton195)
        Me.GroupBox31.Controls.Add(Me.RadioButton196)
        Me.GroupBox31.Controls.Add(Me.RadioButton197)
        Me.GroupBox31.Controls.Add(Me.RadioButton198)
        Me.GroupBox31.Controls.Add(Me.RadioButton199)
        Me.GroupBox31.Controls.Add(Me.RadioButton200)
        Me.GroupBox31.Controls.Add(Me.RadioButton201)
        Me.GroupBox31.Controls.Add(Me.RadioButton202)
        Me.GroupBox31.Controls.Add(Me.RadioButton203)
        Me.GroupBox31.Location = New System.Drawing.Point(18, 26)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(894, 73)
        Me.GroupBox31.TabIndex = 0
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "寝たきり"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2._MyMax漢字文字数 = 10
        Me.MyHistoryCombo2._Myかな漢字モード = True
        Me.MyHistoryCombo2._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo2._Myツールチップ = Nothing
        Me.MyHistoryCombo2._Myデータ取得または設定 = ""
        Me.MyHistoryCombo2._Myヒストリ項目名 = "ガイドライン_判定期間"
        Me.MyHistoryCombo2.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(551, 41)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(145, 20)
        Me.MyHistoryCombo2.TabIndex = 21
        Me.MyHistoryCombo2.Tag = "寝たきり_判定者_機関名,varchar,"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(509, 46)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "機関名"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1._MyMax漢字文字数 = 10
        Me.MyHistoryCombo1._Myかな漢字モード = True
        Me.MyHistoryCombo1._Myかな漢字モード_半角カタカナ固定 = False
        Me.MyHistoryCombo1._Myツールチップ = Nothing
        Me.MyHistoryCombo1._Myデータ取得または設定 = ""
        Me.MyHistoryCombo1._Myヒストリ項目名 = "ガイドライン_判定者"
        Me.MyHistoryCombo1.BackColor = System.Drawing.Color.White
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(342, 42)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(150, 20)
        Me.MyHistoryCombo1.TabIndex = 19
        Me.MyHistoryCombo1.Tag = "寝たきり_判定者_氏名,varchar,20"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(297, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "判定者"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(711, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "判定日"
        '
        'MyDate9
        '
        Me.MyDate9._MyIsReadOnly = False
        Me.MyDate9._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate9._MyIsボタン表示 = True
        Me.MyDate9._My日付 = New Date(CType(0, Long))
        Me.MyDate9.BackColor = System.Drawing.Color.White
        Me.MyDate9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate9.Location = New System.Drawing.Point(754, 42)
        Me.MyDate9.Name = "MyDate9"
        Me.MyDate9.Size = New System.Drawing.Size(126, 19)
        Me.MyDate9.TabIndex = 9
        Me.MyDate9.Tag = "日常生活_寝たきり_年月日,datetime"
        '
        'RadioButton195
        '
        Me.RadioButton195.AutoSize = True
        Me.RadioButton195.ForeColor = System.Drawing.Color.Black
        Me.RadioButton195.Location = New System.Drawing.Point(447, 18)
        Me.RadioButton195.Name = "RadioButton195"
        Me.RadioButton195.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton195.TabIndex = 8
        Me.RadioButton195.TabStop = True
        Me.RadioButton195.Tag = "日常生活_寝たきり,varchar,1,9"
        Me.RadioButton195.Text = "Ｃ２"
        Me.RadioButton195.UseVisualStyleBackColor = True
        '
        'RadioButton196
        '
        Me.RadioButton196.AutoSize = True
        Me.RadioButton196.ForeColor = System.Drawing.Color.Black
        Me.RadioButton196.Location = New System.Drawing.Point(397, 18)
        Me.RadioButton196.Name = "RadioButton196"
        Me.RadioButton196.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton196.TabIndex = 7
        Me.RadioButton196.TabStop = True
        Me.RadioButton196.Tag = "日常生活_寝たきり,varchar,1,8"
        Me.RadioButton196.Text = "Ｃ１"
        Me.RadioButton196.UseVisualStyleBackColor = True
        '
        'RadioButton197
        '
        Me.RadioButton197.AutoSize = True
        Me.RadioButton197.ForeColor = System.Drawing.Color.Black
        Me.RadioButton197.Location = New System.Drawing.Point(344, 18)
        Me.RadioButton197.Name = "RadioButton197"
        Me.RadioButton197.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton197.TabIndex = 6
        Me.RadioButton197.TabStop = True
        Me.RadioButton197.Tag = "日常生活_寝たきり,varchar,1,7"
        Me.RadioButton197.Text = "Ｂ２"
        Me.RadioButton197.UseVisualStyleBackColor = True
        '
        'RadioButton198
        '
        Me.RadioButton198.AutoSize = True
        Me.RadioButton198.ForeColor = System.Drawing.Color.Black
        Me.RadioButton198.Location = New System.Drawing.Point(296, 19)
        Me.RadioButton198.Name = "RadioButton198"
        Me.RadioButton198.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton198.TabIndex = 5
        Me.RadioButton198.TabStop = True
        Me.RadioButton198.Tag = "日常生活_寝たきり,varchar,1,6"
        Me.RadioButton198.Text = "Ｂ１"
        Me.RadioButton198.UseVisualStyleBackColor = True
        '
        'RadioButton199
        '
        Me.RadioButton199.AutoSize = True
        Me.RadioButton199.ForeColor = System.Drawing.Color.Black
        Me.RadioButton199.Location = New System.Drawing.Point(87, 19)
        Me.RadioButton199.Name = "RadioButton199"
        Me.RadioButton199.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton199.TabIndex = 1
        Me.RadioButton199.TabStop = True
        Me.RadioButton199.Tag = "日常生活_寝たきり,varchar,1,2"
        Me.RadioButton199.Text = "Ｊ１"
        Me.RadioButton199.UseVisualStyleBackColor = True
        '
        'RadioButton200
        '
        Me.RadioButton200.AutoSize = True
        Me.RadioButton200.ForeColor = System.Drawing.Color.Black
        Me.RadioButton200.Location = New System.Drawing.Point(246, 19)
        Me.RadioButton200.Name = "RadioButton200"
        Me.RadioButton200.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton200.TabIndex = 4
        Me.RadioButton200.TabStop = True
        Me.RadioButton200.Tag = "日常生活_寝たきり,varchar,1,5"
        Me.RadioButton200.Text = "Ａ２"
        Me.RadioButton200.UseVisualStyleBackColor = True
        '
        'RadioButton201
        '
        Me.RadioButton201.AutoSize = True
        Me.RadioButton201.ForeColor = System.Drawing.Color.Black
        Me.RadioButton201.Location = New System.Drawing.Point(197, 19)
        Me.RadioButton201.Name = "RadioButton201"
        Me.RadioButton201.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton201.TabIndex = 3
        Me.RadioButton201.TabStop = True
        Me.RadioButton201.Tag = "日常生活_寝たきり,varchar,1,4"
        Me.RadioButton201.Text = "Ａ１"
        Me.RadioButton201.UseVisualStyleBackColor = True
        '
        'RadioButton202
        '
        Me.RadioButton202.AutoSize = True
        Me.RadioButton202.ForeColor = System.Drawing.Color.Black
        Me.RadioButton202.Location = New System.Drawing.Point(32, 19)
        Me.RadioButton202.Name = "RadioButton202"
        Me.RadioButton202.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton202.TabIndex = 0
        Me.RadioButton202.TabStop = True
        Me.RadioButton202.Tag = "日常生活_寝たきり,varchar,1,1"
        Me.RadioButton202.Text = "自立"
        Me.RadioButton202.UseVisualStyleBackColor = True
        '
        'RadioButton203
        '
        Me.RadioButton203.AutoSize = True
        Me.RadioButton203.ForeColor = System.Drawing.Color.Black
        Me.RadioButton203.Location = New System.Drawing.Point(142, 19)
        Me.RadioButton203.Name = "RadioButton203"
        Me.RadioButton203.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton203.TabIndex = 2
        Me.RadioButton203.TabStop = True
        Me.RadioButton203.Tag = "日常生活_寝たきり,varchar,1,3"
        Me.RadioButton203.Text = "Ｊ２"
        Me.RadioButton203.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.cmb障害程度区分)
        Me.GroupBox28.Controls.Add(Me.Label22)
        Me.GroupBox28.Location = New System.Drawing.Point(510, 958)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(421, 47)
        Me.GroupBox28.TabIndex = 14
        Me.GroupBox28.TabStop = False
        '
        'cmb障害程度区分
        '
        Me.cmb障害程度区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb障害程度区分.FormattingEnabled = True
        Me.cmb障害程度区分.Location = New System.Drawing.Point(166, 18)
        Me.cmb障害程度区分.Name = "cmb障害程度区分"
        Me.cmb障害程度区分.Size = New System.Drawing.Size(124, 20)
        Me.cmb障害程度区分.TabIndex = 3
        Me.cmb障害程度区分.Tag = "障害程度区分,varchar,16"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(83, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "障害程度区分"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.MyDate8)
        Me.GroupBox25.Controls.Add(Me.Label20)
        Me.GroupBox25.Controls.Add(Me.TextBox10)
        Me.GroupBox25.Controls.Add(Me.GroupBox26)
        Me.GroupBox25.Controls.Add(Me.GroupBox27)
        Me.GroupBox25.Location = New System.Drawing.Point(5, 917)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(495, 87)
        Me.GroupBox25.TabIndex = 13
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "精神障害者保健福祉手帳"
        '
        'MyDate8
        '
        Me.MyDate8._MyIsReadOnly = False
        Me.MyDate8._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate8._MyIsボタン表示 = True
        Me.MyDate8._My日付 = New Date(CType(0, Long))
        Me.MyDate8.BackColor = System.Drawing.Color.White
        Me.MyDate8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate8.Location = New System.Drawing.Point(343, 57)
        Me.MyDate8.Name = "MyDate8"
        Me.MyDate8.Size = New System.Drawing.Size(126, 19)
        Me.MyDate8.TabIndex = 4
        Me.MyDate8.Tag = "保健福祉手帳_交付年月日,datetime"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(298, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "交付日"
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox10.Location = New System.Drawing.Point(19, 59)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(209, 19)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Tag = "保健福祉手帳,varchar,60"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.ComboBox5)
        Me.GroupBox26.Location = New System.Drawing.Point(129, 14)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(99, 39)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "等級"
        '
        'ComboBox5
        '
        Me.ComboBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(11, 15)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox5.TabIndex = 0
        Me.ComboBox5.Tag = "保健福祉手帳_等級,varchar,10"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.RadioButton24)
        Me.GroupBox27.Controls.Add(Me.RadioButton25)
        Me.GroupBox27.Location = New System.Drawing.Point(19, 14)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(104, 39)
        Me.GroupBox27.TabIndex = 0
        Me.GroupBox27.TabStop = False
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(60, 16)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton24.TabIndex = 1
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Tag = "保健福祉手帳_有無,varchar,10,無"
        Me.RadioButton24.Text = "無"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(16, 16)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton25.TabIndex = 0
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Tag = "保健福祉手帳_有無,varchar,10,有"
        Me.RadioButton25.Text = "有"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(672, 1221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "アセスメント実施日"
        '
        'MyDate2
        '
        Me.MyDate2._MyIsReadOnly = False
        Me.MyDate2._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate2._MyIsボタン表示 = True
        Me.MyDate2._My日付 = New Date(CType(0, Long))
        Me.MyDate2.BackColor = System.Drawing.Color.White
        Me.MyDate2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate2.Location = New System.Drawing.Point(805, 1217)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Size = New System.Drawing.Size(126, 19)
        Me.MyDate2.TabIndex = 17
        Me.MyDate2.Tag = "アセスメント実施日,datetime"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.MyDate7)
        Me.GroupBox22.Controls.Add(Me.Label19)
        Me.GroupBox22.Controls.Add(Me.TextBox8)
        Me.GroupBox22.Controls.Add(Me.GroupBox23)
        Me.GroupBox22.Controls.Add(Me.GroupBox24)
        Me.GroupBox22.Location = New System.Drawing.Point(510, 826)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(421, 87)
        Me.GroupBox22.TabIndex = 12
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "療育手帳"
        '
        'MyDate7
        '
        Me.MyDate7._MyIsReadOnly = False
        Me.MyDate7._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate7._MyIsボタン表示 = True
        Me.MyDate7._My日付 = New Date(CType(0, Long))
        Me.MyDate7.BackColor = System.Drawing.Color.White
        Me.MyDate7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate7.Location = New System.Drawing.Point(285, 58)
        Me.MyDate7.Name = "MyDate7"
        Me.MyDate7.Size = New System.Drawing.Size(126, 19)
        Me.MyDate7.TabIndex = 4
        Me.MyDate7.Tag = "療育手帳_交付年月日,datetime"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(240, 63)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "交付日"
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox8.Location = New System.Drawing.Point(19, 59)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(209, 19)
        Me.TextBox8.TabIndex = 2
        Me.TextBox8.Tag = "療育手帳,varchar,60"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.ComboBox3)
        Me.GroupBox23.Location = New System.Drawing.Point(129, 14)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(141, 39)
        Me.GroupBox23.TabIndex = 1
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "程度"
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(9, 14)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(124, 20)
        Me.ComboBox3.TabIndex = 0
        Me.ComboBox3.Tag = "療育手帳_等級,varchar,10"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RadioButton22)
        Me.GroupBox24.Controls.Add(Me.RadioButton23)
        Me.GroupBox24.Location = New System.Drawing.Point(19, 14)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(104, 39)
        Me.GroupBox24.TabIndex = 0
        Me.GroupBox24.TabStop = False
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(60, 16)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.TabStop = True
        Me.RadioButton22.Tag = "療育手帳_有無,varchar,10,無"
        Me.RadioButton22.Text = "無"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(18, 16)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton23.TabIndex = 0
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Tag = "療育手帳_有無,varchar,10,有"
        Me.RadioButton23.Text = "有"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.ComboBox1)
        Me.GroupBox19.Controls.Add(Me.MyDate6)
        Me.GroupBox19.Controls.Add(Me.Label18)
        Me.GroupBox19.Controls.Add(Me.GroupBox21)
        Me.GroupBox19.Controls.Add(Me.GroupBox20)
        Me.GroupBox19.Location = New System.Drawing.Point(5, 824)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(495, 87)
        Me.GroupBox19.TabIndex = 11
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "身障手帳"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(19, 58)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(270, 20)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.Tag = "身障手帳_障害名等,varchar,30"
        '
        'MyDate6
        '
        Me.MyDate6._MyIsReadOnly = False
        Me.MyDate6._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate6._MyIsボタン表示 = True
        Me.MyDate6._My日付 = New Date(CType(0, Long))
        Me.MyDate6.BackColor = System.Drawing.Color.White
        Me.MyDate6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate6.Location = New System.Drawing.Point(343, 58)
        Me.MyDate6.Name = "MyDate6"
        Me.MyDate6.Size = New System.Drawing.Size(126, 19)
        Me.MyDate6.TabIndex = 4
        Me.MyDate6.Tag = "身障手帳_年月日,datetime"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(298, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "交付日"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ComboBox2)
        Me.GroupBox21.Controls.Add(Me.ComboBox13)
        Me.GroupBox21.Location = New System.Drawing.Point(129, 14)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(148, 39)
        Me.GroupBox21.TabIndex = 1
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "等級"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(77, 14)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(59, 20)
        Me.ComboBox2.TabIndex = 1
        Me.ComboBox2.Tag = "身障手帳_等級,varchar,6"
        '
        'ComboBox13
        '
        Me.ComboBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(11, 14)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(62, 20)
        Me.ComboBox13.TabIndex = 0
        Me.ComboBox13.Tag = "身障手帳_種,varchar,6"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RadioButton20)
        Me.GroupBox20.Controls.Add(Me.RadioButton21)
        Me.GroupBox20.Location = New System.Drawing.Point(19, 14)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(104, 39)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.TabStop = False
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(60, 16)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton20.TabIndex = 1
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Tag = "身障手帳_有無,varchar,10,無"
        Me.RadioButton20.Text = "無"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(18, 16)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton21.TabIndex = 0
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Tag = "身障手帳_有無,varchar,10,有"
        Me.RadioButton21.Text = "有"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.MyDate5)
        Me.GroupBox16.Controls.Add(Me.Label13)
        Me.GroupBox16.Controls.Add(Me.GroupBox18)
        Me.GroupBox16.Controls.Add(Me.Label10)
        Me.GroupBox16.Controls.Add(Me.GroupBox17)
        Me.GroupBox16.Location = New System.Drawing.Point(5, 758)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(926, 60)
        Me.GroupBox16.TabIndex = 10
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "要介護認定"
        '
        'MyDate5
        '
        Me.MyDate5._MyIsReadOnly = False
        Me.MyDate5._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate5._MyIsボタン表示 = True
        Me.MyDate5._My日付 = New Date(CType(0, Long))
        Me.MyDate5.BackColor = System.Drawing.Color.White
        Me.MyDate5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate5.Location = New System.Drawing.Point(786, 26)
        Me.MyDate5.Name = "MyDate5"
        Me.MyDate5.Size = New System.Drawing.Size(126, 19)
        Me.MyDate5.TabIndex = 4
        Me.MyDate5.Tag = "要介護認定_認定日,datetime"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(741, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "認定日"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label17)
        Me.GroupBox18.Controls.Add(Me.RadioButton1)
        Me.GroupBox18.Controls.Add(Me.RadioButton2)
        Me.GroupBox18.Controls.Add(Me.RadioButton19)
        Me.GroupBox18.Controls.Add(Me.RadioButton17)
        Me.GroupBox18.Controls.Add(Me.RadioButton18)
        Me.GroupBox18.Controls.Add(Me.RadioButton16)
        Me.GroupBox18.Controls.Add(Me.Label11)
        Me.GroupBox18.Controls.Add(Me.RadioButton15)
        Me.GroupBox18.Controls.Add(Me.RadioButton14)
        Me.GroupBox18.Location = New System.Drawing.Point(200, 13)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(469, 39)
        Me.GroupBox18.TabIndex = 1
        Me.GroupBox18.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(80, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "要支援"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(162, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "要介護認定_区分,varchar,50,要支援２"
        Me.RadioButton1.Text = "２"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(126, 16)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "要介護認定_区分,varchar,50,要支援１"
        Me.RadioButton2.Text = "１"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(424, 16)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton19.TabIndex = 10
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Tag = "要介護認定_区分,varchar,50,要介護５"
        Me.RadioButton19.Text = "５"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(383, 16)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton17.TabIndex = 9
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "要介護認定_区分,varchar,50,要介護４"
        Me.RadioButton17.Text = "４"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(342, 16)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton18.TabIndex = 8
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "要介護認定_区分,varchar,50,要介護３"
        Me.RadioButton18.Text = "３"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(301, 16)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton16.TabIndex = 7
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "要介護認定_区分,varchar,50,要介護２"
        Me.RadioButton16.Text = "２"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(213, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "要介護"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(260, 16)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton15.TabIndex = 6
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "要介護認定_区分,varchar,50,要介護１"
        Me.RadioButton15.Text = "１"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(18, 16)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "要介護認定_区分,varchar,50,非該当"
        Me.RadioButton14.Text = "非該当"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(179, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "⇒"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RadioButton12)
        Me.GroupBox17.Controls.Add(Me.RadioButton11)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(163, 39)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(60, 16)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton12.TabIndex = 1
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "要介護認定,varchar,50,未"
        Me.RadioButton12.Text = "未（見込み）"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(18, 16)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(35, 16)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "要介護認定,varchar,50,済"
        Me.RadioButton11.Text = "済"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.RadioButton29)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.Label29)
        Me.GroupBox13.Controls.Add(Me.RadioButton13)
        Me.GroupBox13.Controls.Add(Me.RadioButton28)
        Me.GroupBox13.Controls.Add(Me.RadioButton6)
        Me.GroupBox13.Controls.Add(Me.RadioButton3)
        Me.GroupBox13.Controls.Add(Me.Label28)
        Me.GroupBox13.Location = New System.Drawing.Point(5, 710)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(489, 42)
        Me.GroupBox13.TabIndex = 9
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "高額介護サービス費該当"
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(115, 19)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton29.TabIndex = 9
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Tag = "高額介護サービス費_段階,varchar,1,0"
        Me.RadioButton29.Text = "なし"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(462, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "）"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(165, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "（"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(399, 18)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton13.TabIndex = 6
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "高額介護サービス費_段階,varchar,1,1"
        Me.RadioButton13.Text = "第1段階"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(327, 18)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton28.TabIndex = 5
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Tag = "高額介護サービス費_段階,varchar,1,2"
        Me.RadioButton28.Text = "第2段階"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(256, 18)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton6.TabIndex = 4
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "高額介護サービス費_段階,varchar,1,3"
        Me.RadioButton6.Text = "第3段階"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(184, 18)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(65, 16)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "高額介護サービス費_段階,varchar,1,4"
        Me.RadioButton3.Text = "第4段階"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(15, 20)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "利用者負担"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBox5)
        Me.GroupBox12.Location = New System.Drawing.Point(391, 428)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(381, 276)
        Me.GroupBox12.TabIndex = 8
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "これまでの生活の経過"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox5.Location = New System.Drawing.Point(16, 18)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(346, 248)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.Tag = "これまでの生活の経緯,varchar,1400"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBox4)
        Me.GroupBox11.Location = New System.Drawing.Point(5, 428)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(380, 276)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "相談内容(主訴/本人・家族の希望・困っていることや不安、思い)"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox4.Location = New System.Drawing.Point(17, 18)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(344, 248)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Tag = "相談内容,varchar,1400"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NameKanaPanel)
        Me.GroupBox2.Controls.Add(Me.NamePanel)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.txt名_かな)
        Me.GroupBox2.Controls.Add(Me.txt姓_かな)
        Me.GroupBox2.Controls.Add(Me.txt名)
        Me.GroupBox2.Controls.Add(Me.txt姓)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(863, 121)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "本人氏名"
        '
        'NameKanaPanel
        '
        Me.NameKanaPanel.BackColor = System.Drawing.Color.White
        Me.NameKanaPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NameKanaPanel.ForeColor = System.Drawing.Color.Black
        Me.NameKanaPanel.Location = New System.Drawing.Point(42, 18)
        Me.NameKanaPanel.Name = "NameKanaPanel"
        Me.NameKanaPanel.Size = New System.Drawing.Size(113, 20)
        Me.NameKanaPanel.TabIndex = 269
        Me.NameKanaPanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NamePanel
        '
        Me.NamePanel.BackColor = System.Drawing.Color.White
        Me.NamePanel.ForeColor = System.Drawing.Color.Black
        Me.NamePanel.Location = New System.Drawing.Point(42, 41)
        Me.NamePanel.Name = "NamePanel"
        Me.NamePanel.Size = New System.Drawing.Size(113, 20)
        Me.NamePanel.TabIndex = 268
        Me.NamePanel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.lbl_本人年齢)
        Me.GroupBox4.Controls.Add(Me.MyDate本人)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(6, 65)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(249, 48)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "年齢"
        '
        'lbl_本人年齢
        '
        Me.lbl_本人年齢.AutoSize = True
        Me.lbl_本人年齢.ForeColor = System.Drawing.Color.Black
        Me.lbl_本人年齢.Location = New System.Drawing.Point(204, 21)
        Me.lbl_本人年齢.Name = "lbl_本人年齢"
        Me.lbl_本人年齢.Size = New System.Drawing.Size(35, 12)
        Me.lbl_本人年齢.TabIndex = 2
        Me.lbl_本人年齢.Text = "100歳"
        '
        'MyDate本人
        '
        Me.MyDate本人._MyIsReadOnly = False
        Me.MyDate本人._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate本人._MyIsボタン表示 = True
        Me.MyDate本人._My日付 = New Date(CType(0, Long))
        Me.MyDate本人.BackColor = System.Drawing.Color.White
        Me.MyDate本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate本人.Location = New System.Drawing.Point(65, 18)
        Me.MyDate本人.Name = "MyDate本人"
        Me.MyDate本人.Size = New System.Drawing.Size(126, 19)
        Me.MyDate本人.TabIndex = 1
        Me.MyDate本人.Tag = "本人_生年月日,datetime"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(11, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "生年月日"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.rb本人_男性)
        Me.GroupBox3.Controls.Add(Me.rb本人_女性)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(188, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(104, 37)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "性別"
        '
        'rb本人_男性
        '
        Me.rb本人_男性.AutoSize = True
        Me.rb本人_男性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb本人_男性.ForeColor = System.Drawing.Color.Black
        Me.rb本人_男性.Location = New System.Drawing.Point(6, 16)
        Me.rb本人_男性.Name = "rb本人_男性"
        Me.rb本人_男性.Size = New System.Drawing.Size(47, 16)
        Me.rb本人_男性.TabIndex = 0
        Me.rb本人_男性.TabStop = True
        Me.rb本人_男性.Tag = "本人_性別,varchar,2,男性"
        Me.rb本人_男性.Text = "男性"
        Me.rb本人_男性.UseVisualStyleBackColor = False
        '
        'rb本人_女性
        '
        Me.rb本人_女性.AutoSize = True
        Me.rb本人_女性.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.rb本人_女性.ForeColor = System.Drawing.Color.Black
        Me.rb本人_女性.Location = New System.Drawing.Point(54, 16)
        Me.rb本人_女性.Name = "rb本人_女性"
        Me.rb本人_女性.Size = New System.Drawing.Size(47, 16)
        Me.rb本人_女性.TabIndex = 1
        Me.rb本人_女性.TabStop = True
        Me.rb本人_女性.Tag = "本人_性別,varchar,2,女性"
        Me.rb本人_女性.Text = "女性"
        Me.rb本人_女性.UseVisualStyleBackColor = False
        '
        'txt名_かな
        '
        Me.txt名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名_かな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt名_かな.Location = New System.Drawing.Point(95, 18)
        Me.txt名_かな.Name = "txt名_かな"
        Me.txt名_かな.Size = New System.Drawing.Size(87, 19)
        Me.txt名_かな.TabIndex = 3
        Me.txt名_かな.Tag = "本人_名_カナ,varchar,20"
        Me.txt名_かな.Visible = False
        '
        'txt姓_かな
        '
        Me.txt姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt姓_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓_かな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt姓_かな.Location = New System.Drawing.Point(6, 18)
        Me.txt姓_かな.Name = "txt姓_かな"
        Me.txt姓_かな.Size = New System.Drawing.Size(87, 19)
        Me.txt姓_かな.TabIndex = 2
        Me.txt姓_かな.Tag = "本人_姓_カナ,varchar,20"
        Me.txt姓_かな.Visible = False
        '
        'txt名
        '
        Me.txt名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt名.Location = New System.Drawing.Point(95, 36)
        Me.txt名.Name = "txt名"
        Me.txt名.Size = New System.Drawing.Size(87, 23)
        Me.txt名.TabIndex = 1
        Me.txt名.Tag = "本人_名,varchar,10"
        Me.txt名.Visible = False
        '
        'txt姓
        '
        Me.txt姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt姓.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt姓.Location = New System.Drawing.Point(6, 36)
        Me.txt姓.Name = "txt姓"
        Me.txt姓.Size = New System.Drawing.Size(87, 23)
        Me.txt姓.TabIndex = 0
        Me.txt姓.Tag = "本人_姓,varchar,10"
        Me.txt姓.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.zip本人)
        Me.GroupBox5.Controls.Add(Me.hist本人_市区町村)
        Me.GroupBox5.Controls.Add(Me.hist本人_都道府県)
        Me.GroupBox5.Controls.Add(Me.MyTel_本人)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.txt住所2_本人)
        Me.GroupBox5.Controls.Add(Me.txt住所１_本人)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Location = New System.Drawing.Point(298, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(556, 97)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "住所"
        '
        'zip本人
        '
        Me.zip本人._My郵便番号 = ""
        Me.zip本人._p入力_住所 = Me.txt住所１_本人
        Me.zip本人._p入力_市区町村 = Me.hist本人_市区町村
        Me.zip本人._p入力_都道府県 = Me.hist本人_都道府県
        Me.zip本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.zip本人.Location = New System.Drawing.Point(30, 15)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Size = New System.Drawing.Size(63, 28)
        Me.zip本人.TabIndex = 18
        Me.zip本人.Tag = "本人_郵便番号,varchar,8"
        '
        'txt住所１_本人
        '
        Me.txt住所１_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_本人.Location = New System.Drawing.Point(99, 42)
        Me.txt住所１_本人.Name = "txt住所１_本人"
        Me.txt住所１_本人.Size = New System.Drawing.Size(314, 19)
        Me.txt住所１_本人.TabIndex = 2
        Me.txt住所１_本人.Tag = "本人_住所1,varchar,46"
        '
        'hist本人_市区町村
        '
        Me.hist本人_市区町村._MyMax漢字文字数 = 14
        Me.hist本人_市区町村._Myかな漢字モード = True
        Me.hist本人_市区町村._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist本人_市区町村._Myツールチップ = Nothing
        Me.hist本人_市区町村._Myデータ取得または設定 = ""
        Me.hist本人_市区町村._Myヒストリ項目名 = "市区町村"
        Me.hist本人_市区町村.BackColor = System.Drawing.Color.White
        Me.hist本人_市区町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist本人_市区町村.Location = New System.Drawing.Point(189, 16)
        Me.hist本人_市区町村.Name = "hist本人_市区町村"
        Me.hist本人_市区町村.Size = New System.Drawing.Size(137, 20)
        Me.hist本人_市区町村.TabIndex = 17
        Me.hist本人_市区町村.Tag = "本人住所_市区町村,varchar,28"
        '
        'hist本人_都道府県
        '
        Me.hist本人_都道府県._MyMax漢字文字数 = 10
        Me.hist本人_都道府県._Myかな漢字モード = True
        Me.hist本人_都道府県._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist本人_都道府県._Myツールチップ = Nothing
        Me.hist本人_都道府県._Myデータ取得または設定 = ""
        Me.hist本人_都道府県._Myヒストリ項目名 = "都道府県"
        Me.hist本人_都道府県.BackColor = System.Drawing.Color.White
        Me.hist本人_都道府県.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist本人_都道府県.Location = New System.Drawing.Point(99, 16)
        Me.hist本人_都道府県.Name = "hist本人_都道府県"
        Me.hist本人_都道府県.Size = New System.Drawing.Size(86, 20)
        Me.hist本人_都道府県.TabIndex = 16
        Me.hist本人_都道府県.Tag = "本人住所_都道府県,varchar,20"
        '
        'MyTel_本人
        '
        Me.MyTel_本人._My電話番号 = ""
        Me.MyTel_本人.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel_本人.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel_本人.Location = New System.Drawing.Point(455, 16)
        Me.MyTel_本人.Name = "MyTel_本人"
        Me.MyTel_本人.Size = New System.Drawing.Size(85, 23)
        Me.MyTel_本人.TabIndex = 5
        Me.MyTel_本人.Tag = "本人_TEL,varchar,18"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(428, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "TEL"
        '
        'txt住所2_本人
        '
        Me.txt住所2_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2_本人.Location = New System.Drawing.Point(99, 67)
        Me.txt住所2_本人.Name = "txt住所2_本人"
        Me.txt住所2_本人.Size = New System.Drawing.Size(314, 19)
        Me.txt住所2_本人.TabIndex = 3
        Me.txt住所2_本人.Tag = "本人_住所2,varchar,46"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "〒"
        '
        'btn現在情報取得
        '
        Me.btn現在情報取得.Location = New System.Drawing.Point(5, 16)
        Me.btn現在情報取得.Name = "btn現在情報取得"
        Me.btn現在情報取得.Size = New System.Drawing.Size(138, 22)
        Me.btn現在情報取得.TabIndex = 0
        Me.btn現在情報取得.Text = "利用者情報から複写"
        Me.btn現在情報取得.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox10)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.MyDate1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(149, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(779, 46)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(613, 17)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(141, 20)
        Me.ComboBox4.TabIndex = 5
        Me.ComboBox4.Tag = "相談受付者_担当者ID,varchar,10"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBox3)
        Me.GroupBox10.Controls.Add(Me.RadioButton10)
        Me.GroupBox10.Controls.Add(Me.RadioButton9)
        Me.GroupBox10.Controls.Add(Me.RadioButton8)
        Me.GroupBox10.Controls.Add(Me.RadioButton7)
        Me.GroupBox10.Location = New System.Drawing.Point(224, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(311, 32)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBox3.Location = New System.Drawing.Point(219, 10)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(82, 19)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Tag = "契機_その他,varchar,10"
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(160, 11)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton10.TabIndex = 3
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "契機,varchar,50,その他"
        Me.RadioButton10.Text = "その他"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(107, 11)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton9.TabIndex = 2
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "契機,varchar,50,来所"
        Me.RadioButton9.Text = "来所"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(54, 11)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton8.TabIndex = 1
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "契機,varchar,50,電話"
        Me.RadioButton8.Text = "電話"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(6, 11)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "契機,varchar,50,訪問"
        Me.RadioButton7.Text = "訪問"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(545, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "相談受付者"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.Color.White
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(53, 16)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(126, 19)
        Me.MyDate1.TabIndex = 1
        Me.MyDate1.Tag = "受付日,datetime"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(189, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "契機"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "受付日"
        '
        'cmb認定調査実施日
        '
        Me.cmb認定調査実施日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb認定調査実施日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb認定調査実施日.FormattingEnabled = True
        Me.cmb認定調査実施日.Location = New System.Drawing.Point(815, 129)
        Me.cmb認定調査実施日.Name = "cmb認定調査実施日"
        Me.cmb認定調査実施日.Size = New System.Drawing.Size(146, 20)
        Me.cmb認定調査実施日.TabIndex = 7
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
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "認定調査実施日"
        '
        'Myガイドラインボタン1
        '
        Me.Myガイドラインボタン1.Location = New System.Drawing.Point(16, 101)
        Me.Myガイドラインボタン1.Name = "Myガイドラインボタン1"
        Me.Myガイドラインボタン1.Size = New System.Drawing.Size(522, 61)
        Me.Myガイドラインボタン1.TabIndex = 9
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1._MyIs他支援事業所 = False
        Me.My利用者パネル1._MyIs公費あり = False
        Me.My利用者パネル1._MyIs負担額減額あり = False
        Me.My利用者パネル1._MyMajorNo = TelmeVik.en.タブボタン_番号.TOP画面
        Me.My利用者パネル1._Myケアマネージャ = ""
        Me.My利用者パネル1._My他支援事業所_担当者名 = Nothing
        Me.My利用者パネル1._My他支援事業所名 = Nothing
        Me.My利用者パネル1._My他支援事業所番号 = Nothing
        Me.My利用者パネル1._My利用者連絡先ツールチップ情報 = ""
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
        Me.My利用者パネル1.TabIndex = 10
        '
        'fガイドライン01_フェースシート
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
        Me.Controls.Add(Me.btn削除)
        Me.Controls.Add(Me.cmbアセスメント作成日)
        Me.Controls.Add(Me.btn印刷)
        Me.Controls.Add(Me.btn保存)
        Me.Controls.Add(Me.btn新規)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fガイドライン01_フェースシート"
        Me.ShowInTaskbar = False
        Me.Text = "f利用者_被保画面"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.gb9.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
