Partial Class f登録_職員画面
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn新規作成 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbl名 = New System.Windows.Forms.Label
        Me.lbl姓 = New System.Windows.Forms.Label
        Me.lbl名_かな = New System.Windows.Forms.Label
        Me.lbl姓_かな = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.pic氏名 = New System.Windows.Forms.PictureBox
        Me.lbl性別 = New System.Windows.Forms.Label
        Me.lbl年齢 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txt写真Key名 = New System.Windows.Forms.TextBox
        Me.MyDate1 = New MyDate
        Me.Label9 = New System.Windows.Forms.Label
        Me.MyImage1 = New MyImage
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.grp担当する介護サービス = New System.Windows.Forms.GroupBox
        Me.lblサービス76 = New System.Windows.Forms.Label
        Me.lblサービス31 = New System.Windows.Forms.Label
        Me.lblサービス71 = New System.Windows.Forms.Label
        Me.lblサービス72 = New System.Windows.Forms.Label
        Me.lblサービス73 = New System.Windows.Forms.Label
        Me.lblサービス17 = New System.Windows.Forms.Label
        Me.lblサービス14 = New System.Windows.Forms.Label
        Me.lblサービス13 = New System.Windows.Forms.Label
        Me.lblサービス16 = New System.Windows.Forms.Label
        Me.lblサービス12 = New System.Windows.Forms.Label
        Me.lblサービス15 = New System.Windows.Forms.Label
        Me.lblサービス11 = New System.Windows.Forms.Label
        Me.lblサービス43 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt名_かな = New System.Windows.Forms.TextBox
        Me.txt姓_かな = New System.Windows.Forms.TextBox
        Me.txt名 = New System.Windows.Forms.TextBox
        Me.txt姓 = New System.Windows.Forms.TextBox
        Me.MyTel3 = New MyTel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MyTel2 = New MyTel
        Me.lbl職員コード = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.MyTel1 = New MyTel
        Me.txt職員コード = New System.Windows.Forms.TextBox
        Me.date生年月日 = New MyDate
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.生年月日 = New System.Windows.Forms.Label
        Me.住所 = New System.Windows.Forms.GroupBox
        Me.CMy郵便番号1 = New cMy郵便番号
        Me.txt住所１_本人 = New System.Windows.Forms.TextBox
        Me.hist市区町村_本人 = New MyHistoryCombo
        Me.hist都道府県_本人 = New MyHistoryCombo
        Me.txt住所2_本人 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo3 = New MyHistoryCombo
        Me.CheckBox40 = New System.Windows.Forms.CheckBox
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.CheckBox38 = New System.Windows.Forms.CheckBox
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.chk委託先_介護支援専門員 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.MyHistoryCombo1 = New MyHistoryCombo
        Me.MyDate2 = New MyDate
        Me.chk担当業務_ケアマネ = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.MyNumeric1 = New MyNumeric
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.開始日付 = New System.Windows.Forms.Label
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CheckBox41 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo2 = New MyHistoryCombo
        Me.CheckBox42 = New System.Windows.Forms.CheckBox
        Me.CheckBox43 = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.CheckBox44 = New System.Windows.Forms.CheckBox
        Me.CheckBox45 = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo4 = New MyHistoryCombo
        Me.CheckBox46 = New System.Windows.Forms.CheckBox
        Me.CheckBox49 = New System.Windows.Forms.CheckBox
        Me.CheckBox50 = New System.Windows.Forms.CheckBox
        Me.CheckBox52 = New System.Windows.Forms.CheckBox
        Me.CheckBox53 = New System.Windows.Forms.CheckBox
        Me.CheckBox68 = New System.Windows.Forms.CheckBox
        Me.CheckBox70 = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.CheckBox114 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo5 = New MyHistoryCombo
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.MyHistoryCombo6 = New MyHistoryCombo
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox47 = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton19 = New System.Windows.Forms.RadioButton
        Me.RadioButton20 = New System.Windows.Forms.RadioButton
        Me.RadioButton21 = New System.Windows.Forms.RadioButton
        Me.RadioButton22 = New System.Windows.Forms.RadioButton
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.CheckBox118 = New System.Windows.Forms.CheckBox
        Me.CheckBox119 = New System.Windows.Forms.CheckBox
        Me.CheckBox120 = New System.Windows.Forms.CheckBox
        Me.CheckBox116 = New System.Windows.Forms.CheckBox
        Me.CheckBox115 = New System.Windows.Forms.CheckBox
        Me.CheckBox54 = New System.Windows.Forms.CheckBox
        Me.CheckBox48 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo7 = New MyHistoryCombo
        Me.CheckBox51 = New System.Windows.Forms.CheckBox
        Me.CheckBox55 = New System.Windows.Forms.CheckBox
        Me.CheckBox56 = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.RadioButton23 = New System.Windows.Forms.RadioButton
        Me.RadioButton24 = New System.Windows.Forms.RadioButton
        Me.RadioButton25 = New System.Windows.Forms.RadioButton
        Me.RadioButton26 = New System.Windows.Forms.RadioButton
        Me.RadioButton27 = New System.Windows.Forms.RadioButton
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.CheckBox57 = New System.Windows.Forms.CheckBox
        Me.CheckBox58 = New System.Windows.Forms.CheckBox
        Me.CheckBox59 = New System.Windows.Forms.CheckBox
        Me.CheckBox64 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo9 = New MyHistoryCombo
        Me.CheckBox67 = New System.Windows.Forms.CheckBox
        Me.CheckBox69 = New System.Windows.Forms.CheckBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.RadioButton28 = New System.Windows.Forms.RadioButton
        Me.RadioButton29 = New System.Windows.Forms.RadioButton
        Me.RadioButton30 = New System.Windows.Forms.RadioButton
        Me.RadioButton31 = New System.Windows.Forms.RadioButton
        Me.RadioButton32 = New System.Windows.Forms.RadioButton
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.CheckBox62 = New System.Windows.Forms.CheckBox
        Me.CheckBox61 = New System.Windows.Forms.CheckBox
        Me.CheckBox60 = New System.Windows.Forms.CheckBox
        Me.CheckBox78 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo11 = New MyHistoryCombo
        Me.CheckBox79 = New System.Windows.Forms.CheckBox
        Me.CheckBox81 = New System.Windows.Forms.CheckBox
        Me.CheckBox82 = New System.Windows.Forms.CheckBox
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.CheckBox63 = New System.Windows.Forms.CheckBox
        Me.CheckBox65 = New System.Windows.Forms.CheckBox
        Me.CheckBox66 = New System.Windows.Forms.CheckBox
        Me.CheckBox71 = New System.Windows.Forms.CheckBox
        Me.CheckBox72 = New System.Windows.Forms.CheckBox
        Me.CheckBox73 = New System.Windows.Forms.CheckBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.CheckBox83 = New System.Windows.Forms.CheckBox
        Me.CheckBox89 = New System.Windows.Forms.CheckBox
        Me.CheckBox88 = New System.Windows.Forms.CheckBox
        Me.CheckBox84 = New System.Windows.Forms.CheckBox
        Me.CheckBox87 = New System.Windows.Forms.CheckBox
        Me.CheckBox85 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo12 = New MyHistoryCombo
        Me.CheckBox86 = New System.Windows.Forms.CheckBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.RadioButton33 = New System.Windows.Forms.RadioButton
        Me.RadioButton34 = New System.Windows.Forms.RadioButton
        Me.RadioButton35 = New System.Windows.Forms.RadioButton
        Me.RadioButton36 = New System.Windows.Forms.RadioButton
        Me.RadioButton37 = New System.Windows.Forms.RadioButton
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.CheckBox100 = New System.Windows.Forms.CheckBox
        Me.CheckBox80 = New System.Windows.Forms.CheckBox
        Me.CheckBox91 = New System.Windows.Forms.CheckBox
        Me.CheckBox92 = New System.Windows.Forms.CheckBox
        Me.CheckBox75 = New System.Windows.Forms.CheckBox
        Me.CheckBox76 = New System.Windows.Forms.CheckBox
        Me.CheckBox77 = New System.Windows.Forms.CheckBox
        Me.CheckBox90 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo13 = New MyHistoryCombo
        Me.CheckBox93 = New System.Windows.Forms.CheckBox
        Me.CheckBox94 = New System.Windows.Forms.CheckBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.RadioButton38 = New System.Windows.Forms.RadioButton
        Me.RadioButton39 = New System.Windows.Forms.RadioButton
        Me.RadioButton40 = New System.Windows.Forms.RadioButton
        Me.RadioButton41 = New System.Windows.Forms.RadioButton
        Me.RadioButton42 = New System.Windows.Forms.RadioButton
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.GroupBox34 = New System.Windows.Forms.GroupBox
        Me.CheckBox102 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo15 = New MyHistoryCombo
        Me.CheckBox103 = New System.Windows.Forms.CheckBox
        Me.CheckBox105 = New System.Windows.Forms.CheckBox
        Me.CheckBox106 = New System.Windows.Forms.CheckBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.CheckBox99 = New System.Windows.Forms.CheckBox
        Me.CheckBox96 = New System.Windows.Forms.CheckBox
        Me.CheckBox97 = New System.Windows.Forms.CheckBox
        Me.CheckBox98 = New System.Windows.Forms.CheckBox
        Me.CheckBox95 = New System.Windows.Forms.CheckBox
        Me.MyHistoryCombo16 = New MyHistoryCombo
        Me.CheckBox107 = New System.Windows.Forms.CheckBox
        Me.CheckBox108 = New System.Windows.Forms.CheckBox
        Me.CheckBox109 = New System.Windows.Forms.CheckBox
        Me.CheckBox110 = New System.Windows.Forms.CheckBox
        Me.CheckBox111 = New System.Windows.Forms.CheckBox
        Me.CheckBox112 = New System.Windows.Forms.CheckBox
        Me.CheckBox113 = New System.Windows.Forms.CheckBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.RadioButton43 = New System.Windows.Forms.RadioButton
        Me.RadioButton44 = New System.Windows.Forms.RadioButton
        Me.RadioButton45 = New System.Windows.Forms.RadioButton
        Me.RadioButton46 = New System.Windows.Forms.RadioButton
        Me.RadioButton47 = New System.Windows.Forms.RadioButton
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.GroupBox36 = New System.Windows.Forms.GroupBox
        Me.RadioButton48 = New System.Windows.Forms.RadioButton
        Me.RadioButton49 = New System.Windows.Forms.RadioButton
        Me.RadioButton50 = New System.Windows.Forms.RadioButton
        Me.RadioButton51 = New System.Windows.Forms.RadioButton
        Me.RadioButton52 = New System.Windows.Forms.RadioButton
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.GroupBox37 = New System.Windows.Forms.GroupBox
        Me.RadioButton53 = New System.Windows.Forms.RadioButton
        Me.RadioButton54 = New System.Windows.Forms.RadioButton
        Me.RadioButton55 = New System.Windows.Forms.RadioButton
        Me.RadioButton56 = New System.Windows.Forms.RadioButton
        Me.RadioButton57 = New System.Windows.Forms.RadioButton
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton58 = New System.Windows.Forms.RadioButton
        Me.RadioButton59 = New System.Windows.Forms.RadioButton
        Me.RadioButton60 = New System.Windows.Forms.RadioButton
        Me.RadioButton61 = New System.Windows.Forms.RadioButton
        Me.RadioButton62 = New System.Windows.Forms.RadioButton
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.RadioButton63 = New System.Windows.Forms.RadioButton
        Me.RadioButton64 = New System.Windows.Forms.RadioButton
        Me.RadioButton65 = New System.Windows.Forms.RadioButton
        Me.RadioButton66 = New System.Windows.Forms.RadioButton
        Me.RadioButton67 = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.lblサービス77 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.grp担当する介護サービス.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.住所.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn新規作成
        '
        Me.btn新規作成.Location = New System.Drawing.Point(744, 77)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.TabIndex = 70
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        Me.btn新規作成.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(939, 48)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1.TabIndex = 108
        Me.CheckBox1.Tag = "有効フラグ,varchar,1,反"
        Me.CheckBox1.Text = "無効"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(904, 77)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 22)
        Me.Button3.TabIndex = 72
        Me.Button3.Tag = "削除"
        Me.Button3.Text = "削除"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(824, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.TabIndex = 71
        Me.Button2.Tag = "保存"
        Me.Button2.Text = "保存"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.背景_8_登録
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1071, 720)
        Me.PictureBox1.TabIndex = 102
        Me.PictureBox1.TabStop = False
        '
        'lbl名
        '
        Me.lbl名.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl名.Location = New System.Drawing.Point(159, 71)
        Me.lbl名.Name = "lbl名"
        Me.lbl名.Size = New System.Drawing.Size(84, 18)
        Me.lbl名.TabIndex = 143
        Me.lbl名.Tag = ""
        '
        'lbl姓
        '
        Me.lbl姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl姓.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl姓.Location = New System.Drawing.Point(76, 71)
        Me.lbl姓.Name = "lbl姓"
        Me.lbl姓.Size = New System.Drawing.Size(82, 18)
        Me.lbl姓.TabIndex = 142
        Me.lbl姓.Tag = ""
        '
        'lbl名_かな
        '
        Me.lbl名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl名_かな.Location = New System.Drawing.Point(159, 58)
        Me.lbl名_かな.Name = "lbl名_かな"
        Me.lbl名_かな.Size = New System.Drawing.Size(80, 12)
        Me.lbl名_かな.TabIndex = 141
        Me.lbl名_かな.Tag = ""
        '
        'lbl姓_かな
        '
        Me.lbl姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl姓_かな.Location = New System.Drawing.Point(77, 58)
        Me.lbl姓_かな.Name = "lbl姓_かな"
        Me.lbl姓_かな.Size = New System.Drawing.Size(78, 12)
        Me.lbl姓_かな.TabIndex = 140
        Me.lbl姓_かな.Tag = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(27, 73)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 13)
        Me.Label24.TabIndex = 157
        Me.Label24.Text = "氏名"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(158, 71)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 16)
        Me.Label12.TabIndex = 155
        Me.Label12.Tag = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(75, 71)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 16)
        Me.Label13.TabIndex = 154
        Me.Label13.Tag = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(158, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 12)
        Me.Label15.TabIndex = 153
        Me.Label15.Tag = ""
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(76, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 12)
        Me.Label16.TabIndex = 152
        Me.Label16.Tag = ""
        '
        'pic氏名
        '
        Me.pic氏名.Image = My.Resources.Resources.名前欄_8各種登録
        Me.pic氏名.Location = New System.Drawing.Point(65, 51)
        Me.pic氏名.Name = "pic氏名"
        Me.pic氏名.Size = New System.Drawing.Size(190, 38)
        Me.pic氏名.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pic氏名.TabIndex = 156
        Me.pic氏名.TabStop = False
        '
        'lbl性別
        '
        Me.lbl性別.AutoSize = True
        Me.lbl性別.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl性別.Location = New System.Drawing.Point(266, 73)
        Me.lbl性別.Name = "lbl性別"
        Me.lbl性別.Size = New System.Drawing.Size(29, 12)
        Me.lbl性別.TabIndex = 151
        Me.lbl性別.Tag = ""
        Me.lbl性別.Text = "男性"
        '
        'lbl年齢
        '
        Me.lbl年齢.AutoSize = True
        Me.lbl年齢.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl年齢.Location = New System.Drawing.Point(297, 73)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(38, 12)
        Me.lbl年齢.TabIndex = 150
        Me.lbl年齢.Text = "XXX歳"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PictureBox2.Image = My.Resources.Resources.ネームプレート_8_登録
        Me.PictureBox2.Location = New System.Drawing.Point(18, 45)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(712, 57)
        Me.PictureBox2.TabIndex = 149
        Me.PictureBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.txt写真Key名)
        Me.Panel3.Controls.Add(Me.MyDate1)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.MyImage1)
        Me.Panel3.Controls.Add(Me.TextBox3)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.grp担当する介護サービス)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.txt名_かな)
        Me.Panel3.Controls.Add(Me.txt姓_かな)
        Me.Panel3.Controls.Add(Me.txt名)
        Me.Panel3.Controls.Add(Me.txt姓)
        Me.Panel3.Controls.Add(Me.MyTel3)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.MyTel2)
        Me.Panel3.Controls.Add(Me.lbl職員コード)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.MyTel1)
        Me.Panel3.Controls.Add(Me.txt職員コード)
        Me.Panel3.Controls.Add(Me.date生年月日)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.生年月日)
        Me.Panel3.Controls.Add(Me.住所)
        Me.Panel3.Location = New System.Drawing.Point(29, 119)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(945, 238)
        Me.Panel3.TabIndex = 158
        '
        'txt写真Key名
        '
        Me.txt写真Key名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt写真Key名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt写真Key名.Location = New System.Drawing.Point(851, 123)
        Me.txt写真Key名.Name = "txt写真Key名"
        Me.txt写真Key名.Size = New System.Drawing.Size(92, 20)
        Me.txt写真Key名.TabIndex = 168
        Me.txt写真Key名.Tag = "写真データKey,varchar,250"
        '
        'MyDate1
        '
        Me.MyDate1._MyIsReadOnly = False
        Me.MyDate1._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.MyDate1._MyIsボタン表示 = True
        Me.MyDate1._My日付 = New Date(CType(0, Long))
        Me.MyDate1.BackColor = System.Drawing.SystemColors.Window
        Me.MyDate1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyDate1.Location = New System.Drawing.Point(713, 24)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(122, 19)
        Me.MyDate1.TabIndex = 39
        Me.MyDate1.Tag = "採用年月日,datetime"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(644, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "採用年月日"
        '
        'MyImage1
        '
        Me.MyImage1._IsOrg拡大率 = False
        Me.MyImage1._IsThumbnail = False
        Me.MyImage1._Isコンテクスト非表示 = False
        Me.MyImage1._Isサイズ変換 = False
        Me.MyImage1._Jpeg形式で保存 = False
        Me.MyImage1._MyOrgImage = Nothing
        Me.MyImage1._初期表示Image = My.Resources.Resources.写真未設定_職員_女性
        Me.MyImage1._変換サイズHeight = 768
        Me.MyImage1._変換サイズWidth = 1024
        Me.MyImage1.AllowDrop = True
        Me.MyImage1.Isドラッグアンドドロップ開始サポート = False
        Me.MyImage1.Location = New System.Drawing.Point(841, 11)
        Me.MyImage1.Name = "MyImage1"
        Me.MyImage1.Size = New System.Drawing.Size(90, 120)
        Me.MyImage1.TabIndex = 166
        '
        'TextBox3
        '
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(225, 103)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(223, 19)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.Tag = "携帯メール,varchar,100"
        '
        'TextBox2
        '
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.Location = New System.Drawing.Point(69, 124)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(379, 19)
        Me.TextBox2.TabIndex = 12
        Me.TextBox2.Tag = "eメール,varchar,100"
        '
        'grp担当する介護サービス
        '
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス77)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス76)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス31)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス71)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス72)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス73)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス17)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス14)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス13)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス16)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス12)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス15)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス11)
        Me.grp担当する介護サービス.Controls.Add(Me.lblサービス43)
        Me.grp担当する介護サービス.Location = New System.Drawing.Point(458, 141)
        Me.grp担当する介護サービス.Name = "grp担当する介護サービス"
        Me.grp担当する介護サービス.Size = New System.Drawing.Size(476, 86)
        Me.grp担当する介護サービス.TabIndex = 131
        Me.grp担当する介護サービス.TabStop = False
        Me.grp担当する介護サービス.Text = "担当する介護サービス"
        '
        'lblサービス76
        '
        Me.lblサービス76.AutoSize = True
        Me.lblサービス76.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス76.Location = New System.Drawing.Point(356, 64)
        Me.lblサービス76.Name = "lblサービス76"
        Me.lblサービス76.Size = New System.Drawing.Size(53, 12)
        Me.lblサービス76.TabIndex = 144
        Me.lblサービス76.Text = "定期巡回"
        '
        'lblサービス31
        '
        Me.lblサービス31.AutoSize = True
        Me.lblサービス31.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス31.Location = New System.Drawing.Point(413, 64)
        Me.lblサービス31.Name = "lblサービス31"
        Me.lblサービス31.Size = New System.Drawing.Size(53, 12)
        Me.lblサービス31.TabIndex = 143
        Me.lblサービス31.Text = "居宅療養"
        '
        'lblサービス71
        '
        Me.lblサービス71.AutoSize = True
        Me.lblサービス71.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス71.Location = New System.Drawing.Point(370, 44)
        Me.lblサービス71.Name = "lblサービス71"
        Me.lblサービス71.Size = New System.Drawing.Size(77, 12)
        Me.lblサービス71.TabIndex = 142
        Me.lblサービス71.Text = "夜間訪問介護"
        '
        'lblサービス72
        '
        Me.lblサービス72.AutoSize = True
        Me.lblサービス72.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス72.Location = New System.Drawing.Point(119, 64)
        Me.lblサービス72.Name = "lblサービス72"
        Me.lblサービス72.Size = New System.Drawing.Size(53, 12)
        Me.lblサービス72.TabIndex = 141
        Me.lblサービス72.Text = "認知通所"
        '
        'lblサービス73
        '
        Me.lblサービス73.AutoSize = True
        Me.lblサービス73.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス73.Location = New System.Drawing.Point(190, 64)
        Me.lblサービス73.Name = "lblサービス73"
        Me.lblサービス73.Size = New System.Drawing.Size(77, 12)
        Me.lblサービス73.TabIndex = 140
        Me.lblサービス73.Text = "小規模多機能"
        '
        'lblサービス17
        '
        Me.lblサービス17.AutoSize = True
        Me.lblサービス17.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス17.Location = New System.Drawing.Point(285, 44)
        Me.lblサービス17.Name = "lblサービス17"
        Me.lblサービス17.Size = New System.Drawing.Size(77, 12)
        Me.lblサービス17.TabIndex = 138
        Me.lblサービス17.Text = "福祉用具貸与"
        '
        'lblサービス14
        '
        Me.lblサービス14.AutoSize = True
        Me.lblサービス14.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス14.Location = New System.Drawing.Point(356, 26)
        Me.lblサービス14.Name = "lblサービス14"
        Me.lblサービス14.Size = New System.Drawing.Size(61, 12)
        Me.lblサービス14.TabIndex = 139
        Me.lblサービス14.Text = "訪問リハビリ"
        '
        'lblサービス13
        '
        Me.lblサービス13.AutoSize = True
        Me.lblサービス13.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス13.Location = New System.Drawing.Point(285, 26)
        Me.lblサービス13.Name = "lblサービス13"
        Me.lblサービス13.Size = New System.Drawing.Size(53, 12)
        Me.lblサービス13.TabIndex = 137
        Me.lblサービス13.Text = "訪問看護"
        '
        'lblサービス16
        '
        Me.lblサービス16.AutoSize = True
        Me.lblサービス16.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス16.Location = New System.Drawing.Point(190, 44)
        Me.lblサービス16.Name = "lblサービス16"
        Me.lblサービス16.Size = New System.Drawing.Size(61, 12)
        Me.lblサービス16.TabIndex = 136
        Me.lblサービス16.Text = "通所リハビリ"
        '
        'lblサービス12
        '
        Me.lblサービス12.AutoSize = True
        Me.lblサービス12.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス12.Location = New System.Drawing.Point(190, 26)
        Me.lblサービス12.Name = "lblサービス12"
        Me.lblサービス12.Size = New System.Drawing.Size(77, 12)
        Me.lblサービス12.TabIndex = 135
        Me.lblサービス12.Text = "訪問入浴介護"
        '
        'lblサービス15
        '
        Me.lblサービス15.AutoSize = True
        Me.lblサービス15.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス15.Location = New System.Drawing.Point(119, 44)
        Me.lblサービス15.Name = "lblサービス15"
        Me.lblサービス15.Size = New System.Drawing.Size(53, 12)
        Me.lblサービス15.TabIndex = 134
        Me.lblサービス15.Text = "通所介護"
        '
        'lblサービス11
        '
        Me.lblサービス11.AutoSize = True
        Me.lblサービス11.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス11.Location = New System.Drawing.Point(119, 26)
        Me.lblサービス11.Name = "lblサービス11"
        Me.lblサービス11.Size = New System.Drawing.Size(53, 12)
        Me.lblサービス11.TabIndex = 133
        Me.lblサービス11.Text = "訪問介護"
        '
        'lblサービス43
        '
        Me.lblサービス43.AutoSize = True
        Me.lblサービス43.ForeColor = System.Drawing.Color.Silver
        Me.lblサービス43.Location = New System.Drawing.Point(23, 26)
        Me.lblサービス43.Name = "lblサービス43"
        Me.lblサービス43.Size = New System.Drawing.Size(77, 12)
        Me.lblサービス43.TabIndex = 132
        Me.lblサービス43.Text = "居宅介護支援"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(166, 108)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 12)
        Me.Label14.TabIndex = 128
        Me.Label14.Text = "携帯-Mail"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(143, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 12)
        Me.Label11.TabIndex = 125
        Me.Label11.Text = "（英数字6桁）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 12)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "E-Mail"
        '
        'txt名_かな
        '
        Me.txt名_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名_かな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt名_かな.Location = New System.Drawing.Point(157, 34)
        Me.txt名_かな.Name = "txt名_かな"
        Me.txt名_かな.Size = New System.Drawing.Size(87, 19)
        Me.txt名_かな.TabIndex = 4
        Me.txt名_かな.Tag = "職員名称_名F,varchar,25"
        '
        'txt姓_かな
        '
        Me.txt姓_かな.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt姓_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓_かな.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt姓_かな.Location = New System.Drawing.Point(68, 34)
        Me.txt姓_かな.Name = "txt姓_かな"
        Me.txt姓_かな.Size = New System.Drawing.Size(87, 19)
        Me.txt姓_かな.TabIndex = 3
        Me.txt姓_かな.Tag = "職員名称_姓F,varchar,25"
        '
        'txt名
        '
        Me.txt名.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt名.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt名.Location = New System.Drawing.Point(157, 54)
        Me.txt名.Name = "txt名"
        Me.txt名.Size = New System.Drawing.Size(87, 23)
        Me.txt名.TabIndex = 2
        Me.txt名.Tag = "職員名称_名,varchar,25"
        '
        'txt姓
        '
        Me.txt姓.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt姓.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt姓.Location = New System.Drawing.Point(68, 54)
        Me.txt姓.Name = "txt姓"
        Me.txt姓.Size = New System.Drawing.Size(87, 23)
        Me.txt姓.TabIndex = 1
        Me.txt姓.Tag = "職員名称_姓,varchar,25"
        '
        'MyTel3
        '
        Me.MyTel3._My電話番号 = ""
        Me.MyTel3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel3.Location = New System.Drawing.Point(225, 82)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Size = New System.Drawing.Size(85, 20)
        Me.MyTel3.TabIndex = 9
        Me.MyTel3.Tag = "ＦＡＸ番号,varchar,18"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 122
        Me.Label10.Text = "氏名"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(195, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 12)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "FAX"
        '
        'MyTel2
        '
        Me.MyTel2._My電話番号 = ""
        Me.MyTel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel2.Location = New System.Drawing.Point(69, 103)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Size = New System.Drawing.Size(85, 20)
        Me.MyTel2.TabIndex = 10
        Me.MyTel2.Tag = "携帯電話番号,varchar,18"
        '
        'lbl職員コード
        '
        Me.lbl職員コード.AutoSize = True
        Me.lbl職員コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lbl職員コード.Location = New System.Drawing.Point(22, 13)
        Me.lbl職員コード.Name = "lbl職員コード"
        Me.lbl職員コード.Size = New System.Drawing.Size(56, 12)
        Me.lbl職員コード.TabIndex = 53
        Me.lbl職員コード.Text = "職員コード"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(37, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "携帯"
        '
        'MyTel1
        '
        Me.MyTel1._My電話番号 = ""
        Me.MyTel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MyTel1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MyTel1.Location = New System.Drawing.Point(69, 82)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Size = New System.Drawing.Size(85, 20)
        Me.MyTel1.TabIndex = 8
        Me.MyTel1.Tag = "自宅電話番号,varchar,18"
        '
        'txt職員コード
        '
        Me.txt職員コード.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.txt職員コード.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt職員コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt職員コード.Location = New System.Drawing.Point(84, 9)
        Me.txt職員コード.MaxLength = 6
        Me.txt職員コード.Name = "txt職員コード"
        Me.txt職員コード.Size = New System.Drawing.Size(53, 20)
        Me.txt職員コード.TabIndex = 0
        Me.txt職員コード.Tag = "職員コード,varchar,6"
        '
        'date生年月日
        '
        Me.date生年月日._MyIsReadOnly = False
        Me.date生年月日._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 = False
        Me.date生年月日._MyIsボタン表示 = True
        Me.date生年月日._My日付 = New Date(CType(0, Long))
        Me.date生年月日.BackColor = System.Drawing.SystemColors.Window
        Me.date生年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.date生年月日.Location = New System.Drawing.Point(319, 55)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Size = New System.Drawing.Size(122, 19)
        Me.date生年月日.TabIndex = 7
        Me.date生年月日.Tag = "生年月日,datetime"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(260, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(181, 31)
        Me.GroupBox3.TabIndex = 37
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "性別"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(29, 11)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 5
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "性別,varchar,2,男性"
        Me.RadioButton1.Text = "男性"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(100, 11)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton2.TabIndex = 6
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "性別,varchar,2,女性"
        Me.RadioButton2.Text = "女性"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(42, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 12)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "TEL"
        '
        '生年月日
        '
        Me.生年月日.AutoSize = True
        Me.生年月日.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.生年月日.Location = New System.Drawing.Point(262, 59)
        Me.生年月日.Name = "生年月日"
        Me.生年月日.Size = New System.Drawing.Size(53, 12)
        Me.生年月日.TabIndex = 21
        Me.生年月日.Text = "生年月日"
        '
        '住所
        '
        Me.住所.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.住所.Controls.Add(Me.CMy郵便番号1)
        Me.住所.Controls.Add(Me.hist市区町村_本人)
        Me.住所.Controls.Add(Me.hist都道府県_本人)
        Me.住所.Controls.Add(Me.txt住所2_本人)
        Me.住所.Controls.Add(Me.txt住所１_本人)
        Me.住所.Controls.Add(Me.Label3)
        Me.住所.Location = New System.Drawing.Point(26, 146)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(422, 81)
        Me.住所.TabIndex = 24
        Me.住所.TabStop = False
        Me.住所.Text = "住所"
        '
        'CMy郵便番号1
        '
        Me.CMy郵便番号1._My郵便番号 = ""
        Me.CMy郵便番号1._p入力_住所 = Me.txt住所１_本人
        Me.CMy郵便番号1._p入力_市区町村 = Me.hist市区町村_本人
        Me.CMy郵便番号1._p入力_都道府県 = Me.hist都道府県_本人
        Me.CMy郵便番号1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CMy郵便番号1.is郵便番号住所取得可能 = False
        Me.CMy郵便番号1.Location = New System.Drawing.Point(38, 11)
        Me.CMy郵便番号1.Name = "CMy郵便番号1"
        Me.CMy郵便番号1.Size = New System.Drawing.Size(63, 20)
        Me.CMy郵便番号1.TabIndex = 168
        Me.CMy郵便番号1.Tag = "郵便番号,varchar,8"
        '
        'txt住所１_本人
        '
        Me.txt住所１_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所１_本人.Location = New System.Drawing.Point(103, 33)
        Me.txt住所１_本人.Name = "txt住所１_本人"
        Me.txt住所１_本人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所１_本人.TabIndex = 16
        Me.txt住所１_本人.Tag = "住所,varchar,50"
        '
        'hist市区町村_本人
        '
        Me.hist市区町村_本人._MyMax漢字文字数 = 0
        Me.hist市区町村_本人._Myかな漢字モード = True
        Me.hist市区町村_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist市区町村_本人._Myツールチップ = Nothing
        Me.hist市区町村_本人._Myデータ取得または設定 = ""
        Me.hist市区町村_本人._Myヒストリ項目名 = "市区町村"
        Me.hist市区町村_本人.BackColor = System.Drawing.Color.White
        Me.hist市区町村_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist市区町村_本人.Location = New System.Drawing.Point(190, 11)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(137, 20)
        Me.hist市区町村_本人.TabIndex = 15
        Me.hist市区町村_本人.Tag = "市区町村,varchar,25"
        '
        'hist都道府県_本人
        '
        Me.hist都道府県_本人._MyMax漢字文字数 = 0
        Me.hist都道府県_本人._Myかな漢字モード = True
        Me.hist都道府県_本人._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist都道府県_本人._Myツールチップ = Nothing
        Me.hist都道府県_本人._Myデータ取得または設定 = ""
        Me.hist都道府県_本人._Myヒストリ項目名 = "都道府県"
        Me.hist都道府県_本人.BackColor = System.Drawing.Color.White
        Me.hist都道府県_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.hist都道府県_本人.Location = New System.Drawing.Point(103, 11)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(86, 20)
        Me.hist都道府県_本人.TabIndex = 14
        Me.hist都道府県_本人.Tag = "都道府県,varchar,25"
        '
        'txt住所2_本人
        '
        Me.txt住所2_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_本人.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt住所2_本人.Location = New System.Drawing.Point(103, 55)
        Me.txt住所2_本人.Name = "txt住所2_本人"
        Me.txt住所2_本人.Size = New System.Drawing.Size(314, 20)
        Me.txt住所2_本人.TabIndex = 17
        Me.txt住所2_本人.Tag = "住所その他2,varchar,50"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "〒"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton9)
        Me.GroupBox9.Controls.Add(Me.RadioButton5)
        Me.GroupBox9.Controls.Add(Me.RadioButton6)
        Me.GroupBox9.Controls.Add(Me.RadioButton15)
        Me.GroupBox9.Controls.Add(Me.RadioButton16)
        Me.GroupBox9.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
