<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f利用者_基本画面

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
        Me.MyTel9 = New TelmeVik.MyTel()
        Me.MyTel10 = New TelmeVik.MyTel()
        Me.MyTel11 = New TelmeVik.MyTel()
        Me.MyHistoryCombo8 = New TelmeVik.MyHistoryCombo()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt住所１_連絡先3 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnEmail_連絡先1 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.hist市区町村_連絡先1 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県_連絡先1 = New TelmeVik.MyHistoryCombo()
        Me.MyTel8 = New TelmeVik.MyTel()
        Me.MyTel7 = New TelmeVik.MyTel()
        Me.MyTel6 = New TelmeVik.MyTel()
        Me.MyHistoryCombo5 = New TelmeVik.MyHistoryCombo()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt住所１_連絡先1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.MyImage1 = New TelmeVik.MyImage()
        Me.txt写真Key名 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.lbl送付先指定_住所と氏名情報 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbl送付先指定_郵便番号 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb請求書送付先 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.MyHistoryCombo9 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo3 = New TelmeVik.MyHistoryCombo()
        Me.cmb預金科目 = New System.Windows.Forms.ComboBox()
        Me.zBase口座振替 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.MyDate5 = New TelmeVik.MyDate()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.MyDate6 = New TelmeVik.MyDate()
        Me.MyHistoryCombo6 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo4 = New TelmeVik.MyHistoryCombo()
        Me.btn設定のクリア = New System.Windows.Forms.Button()
        Me.histお支払い方法_その他 = New TelmeVik.MyHistoryCombo()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.MyHistoryCombo2 = New TelmeVik.MyHistoryCombo()
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.radioお支払い方法_その他 = New System.Windows.Forms.RadioButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.radioお支払い方法_口座自動引落 = New System.Windows.Forms.RadioButton()
        Me.radioお支払い方法_指定口座振込 = New System.Windows.Forms.RadioButton()
        Me.radioお支払い方法_集金 = New System.Windows.Forms.RadioButton()
        Me.MyCombo職員情報1 = New TelmeVik.MyCombo職員情報()
        Me.chk引落し必須項目チェックなし = New System.Windows.Forms.CheckBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.zip本人 = New TelmeVik.cMy郵便番号()
        Me.zip連絡先2 = New TelmeVik.cMy郵便番号()
        Me.zip連絡先3 = New TelmeVik.cMy郵便番号()
        Me.zip連絡先1 = New TelmeVik.cMy郵便番号()
        Me.zip医療情報3 = New TelmeVik.cMy郵便番号()
        Me.zip歯科医 = New TelmeVik.cMy郵便番号()
        Me.zip薬局 = New cMy郵便番号()
        Me.zip主治医 = New cMy郵便番号()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.MyButton1 = New TelmeVik.MyButton()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.chk定期巡回の利用者 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btn新規作成 = New System.Windows.Forms.Button()
        Me.txt名_かな = New System.Windows.Forms.TextBox()
        Me.txt姓_かな = New System.Windows.Forms.TextBox()
        Me.txt名 = New System.Windows.Forms.TextBox()
        Me.txt姓 = New System.Windows.Forms.TextBox()
        Me.氏名ラベル = New System.Windows.Forms.Label()
        Me.中止日付 = New System.Windows.Forms.Label()
        Me.開始日付 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.cmb中止理由 = New System.Windows.Forms.ComboBox()
        Me.cmb世帯類型 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.grpサービス開始_中止情報 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.生年月日 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.担当者 = New System.Windows.Forms.GroupBox()
        Me.住所 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt住所2_本人 = New System.Windows.Forms.TextBox()
        Me.txt住所１_本人 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MyTel3 = New TelmeVik.MyTel()
        Me.MyTel2 = New TelmeVik.MyTel()
        Me.MyTel1 = New TelmeVik.MyTel()
        Me.hist市区町村_本人 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県_本人 = New TelmeVik.MyHistoryCombo()
        Me.MyDate3 = New TelmeVik.MyDate()
        Me.MyDate2 = New TelmeVik.MyDate()
        Me.date生年月日 = New TelmeVik.MyDate()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gb家族図 = New System.Windows.Forms.GroupBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        Me.My家族図_画面用1 = New TelmeVik.My家族図_画面用()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.MyDate1 = New TelmeVik.MyDate()
        Me.MyDate4 = New TelmeVik.MyDate()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.退所日付 = New System.Windows.Forms.Label()
        Me.入所日付 = New System.Windows.Forms.Label()
        Me.chk旧措置入所者 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnEmail_本人 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.cmb医療情報3_病院名 = New System.Windows.Forms.ComboBox()
        Me.hist市区町村_医療情報3 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県_医療情報3 = New TelmeVik.MyHistoryCombo()
        Me.MyTel16 = New TelmeVik.MyTel()
        Me.MyTel17 = New TelmeVik.MyTel()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt住所１_医療情報3 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cmb歯科医_病院名 = New System.Windows.Forms.ComboBox()
        Me.hist市区町村_歯科医 = New TelmeVik.MyHistoryCombo()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.btn施設住所から複写 = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.cmb主治医_病院名 = New System.Windows.Forms.ComboBox()
        Me.cmb薬局名 = New System.Windows.Forms.ComboBox()
        Me.btnEmail_連絡先2 = New System.Windows.Forms.Button()
        Me.btnEmail_連絡先3 = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.hist都道府県_連絡先2 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_連絡先2 = New TelmeVik.MyHistoryCombo()
        Me.txt住所１_連絡先2 = New System.Windows.Forms.TextBox()
        Me.MyHistoryCombo7 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県_連絡先3 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_連絡先3 = New TelmeVik.MyHistoryCombo()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.zBase口座振替.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpサービス開始_中止情報.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.担当者.SuspendLayout()
        Me.住所.SuspendLayout()
        Me.gb家族図.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'MyTel9
        '
        Me.Controls.Add(Me.MyTel9)
        Me.MyTel9.Location = New System.Drawing.Point(10, 150)
        Me.MyTel9.Name = "MyTel9"
        Me.MyTel9.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel10
        '
        Me.Controls.Add(Me.MyTel10)
        Me.MyTel10.Location = New System.Drawing.Point(138, 150)
        Me.MyTel10.Name = "MyTel10"
        Me.MyTel10.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel11
        '
        Me.Controls.Add(Me.MyTel11)
        Me.MyTel11.Location = New System.Drawing.Point(266, 150)
        Me.MyTel11.Name = "MyTel11"
        Me.MyTel11.Size = New System.Drawing.Size(120, 19)
        '
        'MyHistoryCombo8
        '
        Me.Controls.Add(Me.MyHistoryCombo8)
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(394, 150)
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Tag = "連絡先3_関係,varchar"
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(200, 20)
        '
        'Label18
        '
        Me.Controls.Add(Me.Label18)
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(602, 150)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 12)
        Me.Label18.Text = "Label18"
        '
        'Label19
        '
        Me.Controls.Add(Me.Label19)
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(730, 150)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 12)
        Me.Label19.Text = "Label19"
        '
        'TextBox1
        '
        Me.Controls.Add(Me.TextBox1)
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(10, 176)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Tag = "連絡先3_氏名,varchar"
        Me.TextBox1.Size = New System.Drawing.Size(300, 19)
        '
        'Label20
        '
        Me.Controls.Add(Me.Label20)
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(318, 176)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 12)
        Me.Label20.Text = "Label20"
        '
        'Label21
        '
        Me.Controls.Add(Me.Label21)
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(446, 176)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 12)
        Me.Label21.Text = "Label21"
        '
        'Label22
        '
        Me.Controls.Add(Me.Label22)
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(574, 176)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 12)
        Me.Label22.Text = "Label22"
        '
        'txt住所１_連絡先3
        '
        Me.Controls.Add(Me.txt住所１_連絡先3)
        Me.txt住所１_連絡先3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先3.Location = New System.Drawing.Point(10, 201)
        Me.txt住所１_連絡先3.Name = "txt住所１_連絡先3"
        Me.txt住所１_連絡先3.Tag = "連絡先3_住所,varchar"
        Me.txt住所１_連絡先3.Size = New System.Drawing.Size(300, 19)
        '
        'Label23
        '
        Me.Controls.Add(Me.Label23)
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(318, 201)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 12)
        Me.Label23.Text = "Label23"
        '
        'GroupBox5
        '
        Me.Controls.Add(Me.GroupBox5)
        '
        'btnEmail_連絡先1
        '
        Me.GroupBox5.Controls.Add(Me.btnEmail_連絡先1)
        Me.btnEmail_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEmail_連絡先1.Location = New System.Drawing.Point(8, 18)
        Me.btnEmail_連絡先1.Name = "btnEmail_連絡先1"
        Me.btnEmail_連絡先1.Size = New System.Drawing.Size(90, 22)
        Me.btnEmail_連絡先1.Text = "Email_連絡先1"
        '
        'TextBox8
        '
        Me.GroupBox5.Controls.Add(Me.TextBox8)
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(106, 18)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Tag = "連絡先1_EMail,varchar"
        Me.TextBox8.Size = New System.Drawing.Size(300, 19)
        '
        'hist市区町村_連絡先1
        '
        Me.GroupBox5.Controls.Add(Me.hist市区町村_連絡先1)
        Me.hist市区町村_連絡先1.Location = New System.Drawing.Point(8, 46)
        Me.hist市区町村_連絡先1.Name = "hist市区町村_連絡先1"
        Me.hist市区町村_連絡先1.Tag = "連絡先1_市区町村,varchar"
        Me.hist市区町村_連絡先1.Size = New System.Drawing.Size(200, 20)
        '
        'hist都道府県_連絡先1
        '
        Me.GroupBox5.Controls.Add(Me.hist都道府県_連絡先1)
        Me.hist都道府県_連絡先1.Location = New System.Drawing.Point(216, 46)
        Me.hist都道府県_連絡先1.Name = "hist都道府県_連絡先1"
        Me.hist都道府県_連絡先1.Tag = "連絡先1_都道府県,varchar"
        Me.hist都道府県_連絡先1.Size = New System.Drawing.Size(200, 20)
        '
        'MyTel8
        '
        Me.GroupBox5.Controls.Add(Me.MyTel8)
        Me.MyTel8.Location = New System.Drawing.Point(8, 72)
        Me.MyTel8.Name = "MyTel8"
        Me.MyTel8.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel7
        '
        Me.GroupBox5.Controls.Add(Me.MyTel7)
        Me.MyTel7.Location = New System.Drawing.Point(136, 72)
        Me.MyTel7.Name = "MyTel7"
        Me.MyTel7.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel6
        '
        Me.GroupBox5.Controls.Add(Me.MyTel6)
        Me.MyTel6.Location = New System.Drawing.Point(264, 72)
        Me.MyTel6.Name = "MyTel6"
        Me.MyTel6.Size = New System.Drawing.Size(120, 19)
        '
        'MyHistoryCombo5
        '
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo5)
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(8, 97)
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Tag = "連絡先1_関係,varchar"
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(200, 20)
        '
        'Label17
        '
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(216, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 12)
        Me.Label17.Text = "Label17"
        '
        'Label12
        '
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 12)
        Me.Label12.Text = "Label12"
        '
        'TextBox13
        '
        Me.GroupBox5.Controls.Add(Me.TextBox13)
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(136, 123)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Tag = "連絡先1_氏名,varchar"
        Me.TextBox13.Size = New System.Drawing.Size(300, 19)
        '
        'Label13
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 148)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 12)
        Me.Label13.Text = "Label13"
        '
        'Label14
        '
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(136, 148)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 12)
        Me.Label14.Text = "Label14"
        '
        'Label15
        '
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(264, 148)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 12)
        Me.Label15.Text = "Label15"
        '
        'txt住所１_連絡先1
        '
        Me.GroupBox5.Controls.Add(Me.txt住所１_連絡先1)
        Me.txt住所１_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先1.Location = New System.Drawing.Point(8, 166)
        Me.txt住所１_連絡先1.Name = "txt住所１_連絡先1"
        Me.txt住所１_連絡先1.Tag = "連絡先1_住所,varchar"
        Me.txt住所１_連絡先1.Size = New System.Drawing.Size(300, 19)
        '
        'Label16
        '
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(316, 166)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 12)
        Me.Label16.Text = "Label16"
        '
        'CheckBox11
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox11)
        Me.CheckBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(8, 191)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox11.Text = "CheckBox11"
        '
        'MyImage1
        '
        Me.GroupBox5.Controls.Add(Me.MyImage1)
        Me.MyImage1.Location = New System.Drawing.Point(196, 191)
        Me.MyImage1.Name = "MyImage1"
        Me.MyImage1.Size = New System.Drawing.Size(150, 20)
        Me.MyImage1.Text = "MyImage1"
        '
        'txt写真Key名
        '
        Me.GroupBox5.Controls.Add(Me.txt写真Key名)
        Me.txt写真Key名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt写真Key名.Location = New System.Drawing.Point(8, 217)
        Me.txt写真Key名.Name = "txt写真Key名"
        Me.txt写真Key名.Tag = "写真データKey,varchar"
        Me.txt写真Key名.Size = New System.Drawing.Size(300, 19)
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(10, 230)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(465, 244)
        Me.GroupBox5.Text = "GroupBox5"
        '
        'Panel1
        '
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(485, 230)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(465, 24)
        '
        'GroupBox11
        '
        Me.Controls.Add(Me.GroupBox11)
        '
        'lbl送付先指定_住所と氏名情報
        '
        Me.GroupBox11.Controls.Add(Me.lbl送付先指定_住所と氏名情報)
        Me.lbl送付先指定_住所と氏名情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送付先指定_住所と氏名情報.AutoSize = True
        Me.lbl送付先指定_住所と氏名情報.Location = New System.Drawing.Point(8, 18)
        Me.lbl送付先指定_住所と氏名情報.Name = "lbl送付先指定_住所と氏名情報"
        Me.lbl送付先指定_住所と氏名情報.Size = New System.Drawing.Size(120, 12)
        Me.lbl送付先指定_住所と氏名情報.Text = "送付先指定_住所と氏名情報"
        '
        'Label43
        '
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(136, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(120, 12)
        Me.Label43.Text = "Label43"
        '
        'lbl送付先指定_郵便番号
        '
        Me.GroupBox11.Controls.Add(Me.lbl送付先指定_郵便番号)
        Me.lbl送付先指定_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送付先指定_郵便番号.AutoSize = True
        Me.lbl送付先指定_郵便番号.Location = New System.Drawing.Point(264, 18)
        Me.lbl送付先指定_郵便番号.Name = "lbl送付先指定_郵便番号"
        Me.lbl送付先指定_郵便番号.Size = New System.Drawing.Size(120, 12)
        Me.lbl送付先指定_郵便番号.Text = "送付先指定_郵便番号"
        '
        'Label1
        '
        Me.GroupBox11.Controls.Add(Me.Label1)
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 12)
        Me.Label1.Text = "Label1"
        '
        'cmb請求書送付先
        '
        Me.GroupBox11.Controls.Add(Me.cmb請求書送付先)
        Me.cmb請求書送付先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb請求書送付先.Location = New System.Drawing.Point(136, 36)
        Me.cmb請求書送付先.Name = "cmb請求書送付先"
        Me.cmb請求書送付先.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(485, 262)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(465, 64)
        Me.GroupBox11.Text = "GroupBox11"
        '
        'GroupBox1
        '
        Me.Controls.Add(Me.GroupBox1)
        '
        'Label60
        '
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.Label60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(8, 18)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(120, 12)
        Me.Label60.Text = "Label60"
        '
        'Label59
        '
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.Label59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(136, 18)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(120, 12)
        Me.Label59.Text = "Label59"
        '
        'Label55
        '
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.Label55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(264, 18)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(120, 12)
        Me.Label55.Text = "Label55"
        '
        'TextBox20
        '
        Me.GroupBox1.Controls.Add(Me.TextBox20)
        Me.TextBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(8, 36)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Tag = "預金者名_カナ,varchar"
        Me.TextBox20.Size = New System.Drawing.Size(300, 19)
        '
        'MyHistoryCombo9
        '
        Me.GroupBox1.Controls.Add(Me.MyHistoryCombo9)
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(8, 61)
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Tag = "引落とし銀行支店名_カナ,varchar"
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(200, 20)
        '
        'MyHistoryCombo3
        '
        Me.GroupBox1.Controls.Add(Me.MyHistoryCombo3)
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(216, 61)
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Tag = "引落とし銀行名_カナ,varchar"
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(200, 20)
        '
        'cmb預金科目
        '
        Me.GroupBox1.Controls.Add(Me.cmb預金科目)
        Me.cmb預金科目.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb預金科目.Location = New System.Drawing.Point(8, 87)
        Me.cmb預金科目.Name = "cmb預金科目"
        Me.cmb預金科目.Tag = "預金科目,varchar"
        Me.cmb預金科目.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(485, 334)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(465, 115)
        Me.GroupBox1.Text = "GroupBox1"
        '
        'zBase口座振替
        '
        Me.Controls.Add(Me.zBase口座振替)
        '
        'Label56
        '
        Me.zBase口座振替.Controls.Add(Me.Label56)
        Me.Label56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(8, 18)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(120, 12)
        Me.Label56.Text = "Label56"
        '
        'MyDate5
        '
        Me.zBase口座振替.Controls.Add(Me.MyDate5)
        Me.MyDate5.Location = New System.Drawing.Point(136, 18)
        Me.MyDate5.Name = "MyDate5"
        Me.MyDate5.Tag = "口座振替_開始日,datetime"
        Me.MyDate5.Size = New System.Drawing.Size(125, 19)
        '
        'Label57
        '
        Me.zBase口座振替.Controls.Add(Me.Label57)
        Me.Label57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(269, 18)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(120, 12)
        Me.Label57.Text = "Label57"
        '
        'Label58
        '
        Me.zBase口座振替.Controls.Add(Me.Label58)
        Me.Label58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(8, 43)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(120, 12)
        Me.Label58.Text = "Label58"
        '
        'MyDate6
        '
        Me.zBase口座振替.Controls.Add(Me.MyDate6)
        Me.MyDate6.Location = New System.Drawing.Point(136, 43)
        Me.MyDate6.Name = "MyDate6"
        Me.MyDate6.Tag = "口座振替_終了日,datetime"
        Me.MyDate6.Size = New System.Drawing.Size(125, 19)
        '
        'MyHistoryCombo6
        '
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo6)
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(8, 68)
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Tag = "引落とし銀行支店番号,varchar"
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(200, 20)
        '
        'MyHistoryCombo4
        '
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo4)
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(216, 68)
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Tag = "引落とし銀行番号,varchar"
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(200, 20)
        '
        'btn設定のクリア
        '
        Me.zBase口座振替.Controls.Add(Me.btn設定のクリア)
        Me.btn設定のクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn設定のクリア.Location = New System.Drawing.Point(8, 94)
        Me.btn設定のクリア.Name = "btn設定のクリア"
        Me.btn設定のクリア.Size = New System.Drawing.Size(90, 22)
        Me.btn設定のクリア.Text = "設定のクリア"
        '
        'histお支払い方法_その他
        '
        Me.zBase口座振替.Controls.Add(Me.histお支払い方法_その他)
        Me.histお支払い方法_その他.Location = New System.Drawing.Point(106, 94)
        Me.histお支払い方法_その他.Name = "histお支払い方法_その他"
        Me.histお支払い方法_その他.Tag = "支払方法_その他,varchar"
        Me.histお支払い方法_その他.Size = New System.Drawing.Size(200, 20)
        Me.zBase口座振替.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase口座振替.Location = New System.Drawing.Point(485, 457)
        Me.zBase口座振替.Name = "zBase口座振替"
        Me.zBase口座振替.Size = New System.Drawing.Size(465, 124)
        '
        'Panel5
        '
        Me.Controls.Add(Me.Panel5)
        Me.Panel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel5.Location = New System.Drawing.Point(10, 482)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(465, 24)
        '
        'Panel4
        '
        Me.Controls.Add(Me.Panel4)
        Me.Panel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel4.Location = New System.Drawing.Point(10, 514)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(465, 24)
        '
        'Panel6
        '
        Me.Controls.Add(Me.Panel6)
        '
        'TextBox16
        '
        Me.Panel6.Controls.Add(Me.TextBox16)
        Me.TextBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(8, 18)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Tag = "預金者名,varchar"
        Me.TextBox16.Size = New System.Drawing.Size(300, 19)
        '
        'TextBox15
        '
        Me.Panel6.Controls.Add(Me.TextBox15)
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(8, 43)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Tag = "口座番号,varchar"
        Me.TextBox15.Size = New System.Drawing.Size(300, 19)
        '
        'MyHistoryCombo2
        '
        Me.Panel6.Controls.Add(Me.MyHistoryCombo2)
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(8, 68)
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Tag = "引落とし銀行支店名,varchar"
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(200, 20)
        '
        'MyHistoryCombo1
        '
        Me.Panel6.Controls.Add(Me.MyHistoryCombo1)
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(216, 68)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Tag = "引落とし銀行名,varchar"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(200, 20)
        '
        'Label41
        '
        Me.Panel6.Controls.Add(Me.Label41)
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 94)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 12)
        Me.Label41.Text = "Label41"
        '
        'Label40
        '
        Me.Panel6.Controls.Add(Me.Label40)
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(136, 94)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 12)
        Me.Label40.Text = "Label40"
        '
        'Label39
        '
        Me.Panel6.Controls.Add(Me.Label39)
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(264, 94)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(120, 12)
        Me.Label39.Text = "Label39"
        '
        'radioお支払い方法_その他
        '
        Me.Panel6.Controls.Add(Me.radioお支払い方法_その他)
        Me.radioお支払い方法_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioお支払い方法_その他.AutoSize = True
        Me.radioお支払い方法_その他.Location = New System.Drawing.Point(8, 112)
        Me.radioお支払い方法_その他.Name = "radioお支払い方法_その他"
        Me.radioお支払い方法_その他.Tag = "支払方法,varchar,255,その他"
        Me.radioお支払い方法_その他.Size = New System.Drawing.Size(120, 16)
        Me.radioお支払い方法_その他.Text = "radioお支払い方法_その他"
        '
        'Label38
        '
        Me.Panel6.Controls.Add(Me.Label38)
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(136, 112)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(120, 12)
        Me.Label38.Text = "Label38"
        '
        'Label37
        '
        Me.Panel6.Controls.Add(Me.Label37)
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(264, 112)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 12)
        Me.Label37.Text = "Label37"
        '
        'radioお支払い方法_口座自動引落
        '
        Me.Panel6.Controls.Add(Me.radioお支払い方法_口座自動引落)
        Me.radioお支払い方法_口座自動引落.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioお支払い方法_口座自動引落.AutoSize = True
        Me.radioお支払い方法_口座自動引落.Location = New System.Drawing.Point(8, 134)
        Me.radioお支払い方法_口座自動引落.Name = "radioお支払い方法_口座自動引落"
        Me.radioお支払い方法_口座自動引落.Tag = "支払方法,varchar,255,自動引落し"
        Me.radioお支払い方法_口座自動引落.Size = New System.Drawing.Size(120, 16)
        Me.radioお支払い方法_口座自動引落.Text = "radioお支払い方法_口座自動引落"
        '
        'radioお支払い方法_指定口座振込
        '
        Me.Panel6.Controls.Add(Me.radioお支払い方法_指定口座振込)
        Me.radioお支払い方法_指定口座振込.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioお支払い方法_指定口座振込.AutoSize = True
        Me.radioお支払い方法_指定口座振込.Location = New System.Drawing.Point(136, 134)
        Me.radioお支払い方法_指定口座振込.Name = "radioお支払い方法_指定口座振込"
        Me.radioお支払い方法_指定口座振込.Tag = "支払方法,varchar,255,口座振込み"
        Me.radioお支払い方法_指定口座振込.Size = New System.Drawing.Size(120, 16)
        Me.radioお支払い方法_指定口座振込.Text = "radioお支払い方法_指定口座振込"
        '
        'radioお支払い方法_集金
        '
        Me.Panel6.Controls.Add(Me.radioお支払い方法_集金)
        Me.radioお支払い方法_集金.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioお支払い方法_集金.AutoSize = True
        Me.radioお支払い方法_集金.Location = New System.Drawing.Point(264, 134)
        Me.radioお支払い方法_集金.Name = "radioお支払い方法_集金"
        Me.radioお支払い方法_集金.Tag = "支払方法,varchar,255,現金集金"
        Me.radioお支払い方法_集金.Size = New System.Drawing.Size(120, 16)
        Me.radioお支払い方法_集金.Text = "radioお支払い方法_集金"
        '
        'MyCombo職員情報1
        '
        Me.Panel6.Controls.Add(Me.MyCombo職員情報1)
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(8, 156)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Tag = "担当者コード_利用者,varchar"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(150, 20)
        Me.MyCombo職員情報1.Text = "MyCombo職員情報1"
        '
        'chk引落し必須項目チェックなし
        '
        Me.Panel6.Controls.Add(Me.chk引落し必須項目チェックなし)
        Me.chk引落し必須項目チェックなし.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk引落し必須項目チェックなし.AutoSize = True
        Me.chk引落し必須項目チェックなし.Location = New System.Drawing.Point(166, 156)
        Me.chk引落し必須項目チェックなし.Name = "chk引落し必須項目チェックなし"
        Me.chk引落し必須項目チェックなし.Tag = "引落し必須項目チェックなし,varchar"
        Me.chk引落し必須項目チェックなし.Size = New System.Drawing.Size(180, 16)
        Me.chk引落し必須項目チェックなし.Text = "引落し必須項目チェックなし"
        '
        'Label61
        '
        Me.Panel6.Controls.Add(Me.Label61)
        Me.Label61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 182)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(120, 12)
        Me.Label61.Text = "Label61"
        '
        'CheckBox13
        '
        Me.Panel6.Controls.Add(Me.CheckBox13)
        Me.CheckBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(136, 182)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox13.Text = "CheckBox13"
        '
        'zip本人
        '
        Me.Panel6.Controls.Add(Me.zip本人)
        Me.zip本人.Location = New System.Drawing.Point(324, 182)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Tag = "住所_郵便番号,varchar"
        Me.zip本人.Size = New System.Drawing.Size(80, 19)
        '
        'zip連絡先2
        '
        Me.Panel6.Controls.Add(Me.zip連絡先2)
        Me.zip連絡先2.Location = New System.Drawing.Point(8, 207)
        Me.zip連絡先2.Name = "zip連絡先2"
        Me.zip連絡先2.Tag = "連絡先2_郵便番号,varchar"
        Me.zip連絡先2.Size = New System.Drawing.Size(80, 19)
        '
        'zip連絡先3
        '
        Me.Panel6.Controls.Add(Me.zip連絡先3)
        Me.zip連絡先3.Location = New System.Drawing.Point(96, 207)
        Me.zip連絡先3.Name = "zip連絡先3"
        Me.zip連絡先3.Tag = "連絡先3_郵便番号,varchar"
        Me.zip連絡先3.Size = New System.Drawing.Size(80, 19)
        '
        'zip連絡先1
        '
        Me.Panel6.Controls.Add(Me.zip連絡先1)
        Me.zip連絡先1.Location = New System.Drawing.Point(184, 207)
        Me.zip連絡先1.Name = "zip連絡先1"
        Me.zip連絡先1.Tag = "連絡先1_郵便番号,varchar"
        Me.zip連絡先1.Size = New System.Drawing.Size(80, 19)
        '
        'zip医療情報3
        '
        Me.Panel6.Controls.Add(Me.zip医療情報3)
        Me.zip医療情報3.Location = New System.Drawing.Point(272, 207)
        Me.zip医療情報3.Name = "zip医療情報3"
        Me.zip医療情報3.Tag = "医療情報3_郵便番号,varchar"
        Me.zip医療情報3.Size = New System.Drawing.Size(80, 19)
        '
        'zip歯科医
        '
        Me.Panel6.Controls.Add(Me.zip歯科医)
        Me.zip歯科医.Location = New System.Drawing.Point(360, 207)
        Me.zip歯科医.Name = "zip歯科医"
        Me.zip歯科医.Tag = "歯科医_郵便番号,varchar"
        Me.zip歯科医.Size = New System.Drawing.Size(80, 19)
        '
        'zip薬局
        '
        Me.Panel6.Controls.Add(Me.zip薬局)
        Me.zip薬局.Location = New System.Drawing.Point(8, 232)
        Me.zip薬局.Name = "zip薬局"
        Me.zip薬局.Tag = "薬局_郵便番号,varchar"
        Me.zip薬局.Size = New System.Drawing.Size(80, 19)
        '
        'zip主治医
        '
        Me.Panel6.Controls.Add(Me.zip主治医)
        Me.zip主治医.Location = New System.Drawing.Point(96, 232)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Tag = "主治医_郵便番号,varchar"
        Me.zip主治医.Size = New System.Drawing.Size(80, 19)
        '
        'CheckBox14
        '
        Me.Panel6.Controls.Add(Me.CheckBox14)
        Me.CheckBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(8, 258)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox14.Text = "CheckBox14"
        '
        'Label62
        '
        Me.Panel6.Controls.Add(Me.Label62)
        Me.Label62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(196, 258)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(120, 12)
        Me.Label62.Text = "Label62"
        '
        'TextBox21
        '
        Me.Panel6.Controls.Add(Me.TextBox21)
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(8, 280)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Tag = "顧客番号,varchar"
        Me.TextBox21.Size = New System.Drawing.Size(300, 19)
        '
        'MyButton1
        '
        Me.Panel6.Controls.Add(Me.MyButton1)
        Me.MyButton1.Location = New System.Drawing.Point(8, 305)
        Me.MyButton1.Name = "MyButton1"
        Me.MyButton1.Size = New System.Drawing.Size(150, 20)
        Me.MyButton1.Text = "MyButton1"
        '
        'CheckBox16
        '
        Me.Panel6.Controls.Add(Me.CheckBox16)
        Me.CheckBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(166, 305)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Tag = "自立,varchar"
        Me.CheckBox16.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox16.Text = "自立"
        '
        'chk定期巡回の利用者
        '
        Me.Panel6.Controls.Add(Me.chk定期巡回の利用者)
        Me.chk定期巡回の利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk定期巡回の利用者.AutoSize = True
        Me.chk定期巡回の利用者.Location = New System.Drawing.Point(8, 331)
        Me.chk定期巡回の利用者.Name = "chk定期巡回の利用者"
        Me.chk定期巡回の利用者.Tag = "定期巡回の利用者,varchar"
        Me.chk定期巡回の利用者.Size = New System.Drawing.Size(180, 16)
        Me.chk定期巡回の利用者.Text = "定期巡回の利用者"
        '
        'CheckBox17
        '
        Me.Panel6.Controls.Add(Me.CheckBox17)
        Me.CheckBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(196, 331)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox17.Text = "CheckBox17"
        '
        'CheckBox1
        '
        Me.Panel6.Controls.Add(Me.CheckBox1)
        Me.CheckBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 353)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Tag = "有効フラグ,varchar,,反"
        Me.CheckBox1.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox1.Text = "無効の利用者"
        '
        'Button3
        '
        Me.Controls.Add(Me.Button3)
        Me.Button3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(760, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 22)
        Me.Button3.Tag = "保存"
        Me.Button3.Text = "保存"
        '
        'Button2
        '
        Me.Controls.Add(Me.Button2)
        Me.Button2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(840, 45)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 22)
        Me.Button2.Tag = "削除"
        Me.Button2.Text = "削除"
        '
        'btn新規作成
        '
        Me.Controls.Add(Me.btn新規作成)
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Location = New System.Drawing.Point(680, 45)
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Size = New System.Drawing.Size(74, 22)
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        '
        'txt名_かな
        '
        Me.Panel6.Controls.Add(Me.txt名_かな)
        Me.txt名_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名_かな.Location = New System.Drawing.Point(106, 381)
        Me.txt名_かな.Name = "txt名_かな"
        Me.txt名_かな.Tag = "名_ﾌﾘｶﾞﾅ,varchar"
        Me.txt名_かな.Size = New System.Drawing.Size(300, 19)
        '
        'txt姓_かな
        '
        Me.Panel6.Controls.Add(Me.txt姓_かな)
        Me.txt姓_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓_かな.Location = New System.Drawing.Point(8, 409)
        Me.txt姓_かな.Name = "txt姓_かな"
        Me.txt姓_かな.Tag = "姓_ﾌﾘｶﾞﾅ,varchar"
        Me.txt姓_かな.Size = New System.Drawing.Size(300, 19)
        '
        'txt名
        '
        Me.Panel6.Controls.Add(Me.txt名)
        Me.txt名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名.Location = New System.Drawing.Point(8, 434)
        Me.txt名.Name = "txt名"
        Me.txt名.Tag = "名,varchar"
        Me.txt名.Size = New System.Drawing.Size(300, 19)
        '
        'txt姓
        '
        Me.Panel6.Controls.Add(Me.txt姓)
        Me.txt姓.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓.Location = New System.Drawing.Point(8, 459)
        Me.txt姓.Name = "txt姓"
        Me.txt姓.Tag = "姓,varchar"
        Me.txt姓.Size = New System.Drawing.Size(300, 19)
        '
        '氏名ラベル
        '
        Me.Panel6.Controls.Add(Me.氏名ラベル)
        Me.氏名ラベル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名ラベル.AutoSize = True
        Me.氏名ラベル.Location = New System.Drawing.Point(316, 459)
        Me.氏名ラベル.Name = "氏名ラベル"
        Me.氏名ラベル.Size = New System.Drawing.Size(120, 12)
        Me.氏名ラベル.Text = "氏名ラベル"
        '
        '中止日付
        '
        Me.Panel6.Controls.Add(Me.中止日付)
        Me.中止日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.中止日付.AutoSize = True
        Me.中止日付.Location = New System.Drawing.Point(8, 484)
        Me.中止日付.Name = "中止日付"
        Me.中止日付.Size = New System.Drawing.Size(120, 12)
        Me.中止日付.Text = "中止日付"
        '
        '開始日付
        '
        Me.Panel6.Controls.Add(Me.開始日付)
        Me.開始日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.開始日付.AutoSize = True
        Me.開始日付.Location = New System.Drawing.Point(136, 484)
        Me.開始日付.Name = "開始日付"
        Me.開始日付.Size = New System.Drawing.Size(120, 12)
        Me.開始日付.Text = "開始日付"
        Me.Panel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel6.Location = New System.Drawing.Point(10, 546)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(465, 504)
        '
        'GroupBox2
        '
        Me.Controls.Add(Me.GroupBox2)
        '
        'TextBox28
        '
        Me.GroupBox2.Controls.Add(Me.TextBox28)
        Me.TextBox28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox28.Location = New System.Drawing.Point(8, 18)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(300, 19)
        '
        'cmb中止理由
        '
        Me.GroupBox2.Controls.Add(Me.cmb中止理由)
        Me.cmb中止理由.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb中止理由.Location = New System.Drawing.Point(8, 43)
        Me.cmb中止理由.Name = "cmb中止理由"
        Me.cmb中止理由.Tag = "サービス終了理由,varchar"
        Me.cmb中止理由.Size = New System.Drawing.Size(150, 20)
        '
        'cmb世帯類型
        '
        Me.GroupBox2.Controls.Add(Me.cmb世帯類型)
        Me.cmb世帯類型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb世帯類型.Location = New System.Drawing.Point(166, 43)
        Me.cmb世帯類型.Name = "cmb世帯類型"
        Me.cmb世帯類型.Tag = "世帯類型,varchar"
        Me.cmb世帯類型.Size = New System.Drawing.Size(150, 20)
        '
        'Label31
        '
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(324, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 12)
        Me.Label31.Text = "Label31"
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(485, 589)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(465, 71)
        Me.GroupBox2.Text = "GroupBox2"
        '
        'grpサービス開始_中止情報
        '
        Me.Controls.Add(Me.grpサービス開始_中止情報)
        Me.grpサービス開始_中止情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpサービス開始_中止情報.Location = New System.Drawing.Point(485, 668)
        Me.grpサービス開始_中止情報.Name = "grpサービス開始_中止情報"
        Me.grpサービス開始_中止情報.Size = New System.Drawing.Size(465, 24)
        Me.grpサービス開始_中止情報.Text = "grpサービス開始_中止情報"
        '
        'GroupBox3
        '
        Me.Controls.Add(Me.GroupBox3)
        '
        'RadioButton1
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Tag = "性別,varchar,10,男性"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton1.Text = "男性"
        '
        'RadioButton2
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.RadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(136, 18)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Tag = "性別,varchar,10,女性"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton2.Text = "女性"
        '
        '生年月日
        '
        Me.GroupBox3.Controls.Add(Me.生年月日)
        Me.生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.生年月日.AutoSize = True
        Me.生年月日.Location = New System.Drawing.Point(264, 18)
        Me.生年月日.Name = "生年月日"
        Me.生年月日.Size = New System.Drawing.Size(120, 12)
        Me.生年月日.Text = "生年月日"
        '
        'Label2
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 12)
        Me.Label2.Text = "Label2"
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(485, 700)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(465, 60)
        Me.GroupBox3.Text = "GroupBox3"
        '
        'Panel3
        '
        Me.Controls.Add(Me.Panel3)
        Me.Panel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel3.Location = New System.Drawing.Point(485, 768)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(465, 24)
        '
        '担当者
        '
        Me.Controls.Add(Me.担当者)
        Me.担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.担当者.Location = New System.Drawing.Point(485, 800)
        Me.担当者.Name = "担当者"
        Me.担当者.Size = New System.Drawing.Size(465, 24)
        Me.担当者.Text = "担当者"
        '
        '住所
        '
        Me.Controls.Add(Me.住所)
        '
        'Label6
        '
        Me.住所.Controls.Add(Me.Label6)
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 12)
        Me.Label6.Text = "Label6"
        '
        'Label5
        '
        Me.住所.Controls.Add(Me.Label5)
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(136, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 12)
        Me.Label5.Text = "Label5"
        '
        'Label4
        '
        Me.住所.Controls.Add(Me.Label4)
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(264, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 12)
        Me.Label4.Text = "Label4"
        '
        'txt住所2_本人
        '
        Me.住所.Controls.Add(Me.txt住所2_本人)
        Me.txt住所2_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_本人.Location = New System.Drawing.Point(8, 36)
        Me.txt住所2_本人.Name = "txt住所2_本人"
        Me.txt住所2_本人.Tag = "住所_その他2,varchar"
        Me.txt住所2_本人.Size = New System.Drawing.Size(300, 19)
        '
        'txt住所１_本人
        '
        Me.住所.Controls.Add(Me.txt住所１_本人)
        Me.txt住所１_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人.Location = New System.Drawing.Point(8, 61)
        Me.txt住所１_本人.Name = "txt住所１_本人"
        Me.txt住所１_本人.Tag = "住所_その他,varchar"
        Me.txt住所１_本人.Size = New System.Drawing.Size(300, 19)
        '
        'Label3
        '
        Me.住所.Controls.Add(Me.Label3)
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(316, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 12)
        Me.Label3.Text = "Label3"
        '
        'MyTel3
        '
        Me.住所.Controls.Add(Me.MyTel3)
        Me.MyTel3.Location = New System.Drawing.Point(8, 86)
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Tag = "FAX番号,varchar"
        Me.MyTel3.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel2
        '
        Me.住所.Controls.Add(Me.MyTel2)
        Me.MyTel2.Location = New System.Drawing.Point(136, 86)
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Tag = "携帯番号,varchar"
        Me.MyTel2.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel1
        '
        Me.住所.Controls.Add(Me.MyTel1)
        Me.MyTel1.Location = New System.Drawing.Point(264, 86)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Tag = "電話番号,varchar"
        Me.MyTel1.Size = New System.Drawing.Size(120, 19)
        '
        'hist市区町村_本人
        '
        Me.住所.Controls.Add(Me.hist市区町村_本人)
        Me.hist市区町村_本人.Location = New System.Drawing.Point(8, 111)
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Tag = "住所_市区町村,varchar"
        Me.hist市区町村_本人.Size = New System.Drawing.Size(200, 20)
        '
        'hist都道府県_本人
        '
        Me.住所.Controls.Add(Me.hist都道府県_本人)
        Me.hist都道府県_本人.Location = New System.Drawing.Point(216, 111)
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Tag = "住所_都道府県,varchar"
        Me.hist都道府県_本人.Size = New System.Drawing.Size(200, 20)
        '
        'MyDate3
        '
        Me.住所.Controls.Add(Me.MyDate3)
        Me.MyDate3.Location = New System.Drawing.Point(8, 137)
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Tag = "サービス終了日,datetime"
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        '
        'MyDate2
        '
        Me.住所.Controls.Add(Me.MyDate2)
        Me.MyDate2.Location = New System.Drawing.Point(141, 137)
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Tag = "サービス開始日,datetime"
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        '
        'date生年月日
        '
        Me.住所.Controls.Add(Me.date生年月日)
        Me.date生年月日.Location = New System.Drawing.Point(274, 137)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Tag = "生年月日,datetime"
        Me.date生年月日.Size = New System.Drawing.Size(125, 19)
        '
        'TabControl1
        '
        Me.住所.Controls.Add(Me.TabControl1)
        Me.TabControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(8, 162)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(150, 20)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabPage1
        '
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        Me.TabPage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(166, 162)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(150, 20)
        Me.TabPage1.Text = "TabPage1"
        Me.住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.住所.Location = New System.Drawing.Point(485, 832)
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(465, 190)
        Me.住所.Text = "住所"
        '
        'gb家族図
        '
        Me.Controls.Add(Me.gb家族図)
        '
        'TabPage2
        '
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        Me.TabPage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(8, 18)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(150, 20)
        Me.TabPage2.Text = "TabPage2"
        '
        'TabPage3
        '
        Me.TabControl1.TabPages.Add(Me.TabPage3)
        Me.TabPage3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(166, 18)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(150, 20)
        Me.TabPage3.Text = "TabPage3"
        Me.gb家族図.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb家族図.Location = New System.Drawing.Point(485, 1030)
        Me.gb家族図.Name = "gb家族図"
        Me.gb家族図.Size = New System.Drawing.Size(465, 46)
        Me.gb家族図.Text = "家族図"
        '
        'GroupBox10
        '
        Me.Controls.Add(Me.GroupBox10)
        '
        'TextBox14
        '
        Me.GroupBox10.Controls.Add(Me.TextBox14)
        Me.TextBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(8, 18)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(300, 19)
        Me.GroupBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(10, 1058)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(465, 45)
        Me.GroupBox10.Text = "GroupBox10"
        '
        'GroupBox9
        '
        Me.Controls.Add(Me.GroupBox9)
        '
        'TextBox12
        '
        Me.GroupBox9.Controls.Add(Me.TextBox12)
        Me.TextBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(8, 18)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(300, 19)
        '
        'My家族図_画面用1
        '
        Me.GroupBox9.Controls.Add(Me.My家族図_画面用1)
        Me.My家族図_画面用1.Location = New System.Drawing.Point(166, 43)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(150, 20)
        Me.My家族図_画面用1.Text = "My家族図_画面用1"
        '
        'TextBox4
        '
        Me.GroupBox9.Controls.Add(Me.TextBox4)
        Me.TextBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(8, 69)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(300, 19)
        '
        'Label35
        '
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(316, 69)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(120, 12)
        Me.Label35.Text = "Label35"
        '
        'Label36
        '
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 94)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(120, 12)
        Me.Label36.Text = "Label36"
        '
        'MyDate1
        '
        Me.GroupBox9.Controls.Add(Me.MyDate1)
        Me.MyDate1.Location = New System.Drawing.Point(136, 94)
        Me.MyDate1.Name = "MyDate1"
        Me.MyDate1.Size = New System.Drawing.Size(125, 19)
        '
        'MyDate4
        '
        Me.GroupBox9.Controls.Add(Me.MyDate4)
        Me.MyDate4.Location = New System.Drawing.Point(269, 94)
        Me.MyDate4.Name = "MyDate4"
        Me.MyDate4.Size = New System.Drawing.Size(125, 19)
        '
        'ComboBox1
        '
        Me.GroupBox9.Controls.Add(Me.ComboBox1)
        Me.ComboBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.Location = New System.Drawing.Point(8, 119)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 20)
        '
        '退所日付
        '
        Me.GroupBox9.Controls.Add(Me.退所日付)
        Me.退所日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.退所日付.AutoSize = True
        Me.退所日付.Location = New System.Drawing.Point(166, 119)
        Me.退所日付.Name = "退所日付"
        Me.退所日付.Size = New System.Drawing.Size(120, 12)
        Me.退所日付.Text = "退所日付"
        '
        '入所日付
        '
        Me.GroupBox9.Controls.Add(Me.入所日付)
        Me.入所日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.入所日付.AutoSize = True
        Me.入所日付.Location = New System.Drawing.Point(294, 119)
        Me.入所日付.Name = "入所日付"
        Me.入所日付.Size = New System.Drawing.Size(120, 12)
        Me.入所日付.Text = "入所日付"
        '
        'chk旧措置入所者
        '
        Me.GroupBox9.Controls.Add(Me.chk旧措置入所者)
        Me.chk旧措置入所者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk旧措置入所者.AutoSize = True
        Me.chk旧措置入所者.Location = New System.Drawing.Point(8, 145)
        Me.chk旧措置入所者.Name = "chk旧措置入所者"
        Me.chk旧措置入所者.Tag = "旧措置入所者,varchar"
        Me.chk旧措置入所者.Size = New System.Drawing.Size(180, 16)
        Me.chk旧措置入所者.Text = "旧措置入所者"
        '
        'CheckBox2
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox2)
        Me.CheckBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(196, 145)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox2.Text = "CheckBox2"
        '
        'CheckBox4
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox4)
        Me.CheckBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(8, 167)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox4.Text = "CheckBox4"
        '
        'TextBox2
        '
        Me.GroupBox9.Controls.Add(Me.TextBox2)
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(8, 189)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Tag = "Email,varchar"
        Me.TextBox2.Size = New System.Drawing.Size(300, 19)
        '
        'btnEmail_本人
        '
        Me.GroupBox9.Controls.Add(Me.btnEmail_本人)
        Me.btnEmail_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEmail_本人.Location = New System.Drawing.Point(316, 189)
        Me.btnEmail_本人.Name = "btnEmail_本人"
        Me.btnEmail_本人.Size = New System.Drawing.Size(90, 22)
        Me.btnEmail_本人.Text = "Email_本人"
        '
        'TabPage4
        '
        Me.TabControl1.TabPages.Add(Me.TabPage4)
        Me.TabPage4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(8, 217)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(150, 20)
        Me.TabPage4.Text = "TabPage4"
        Me.GroupBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(485, 1084)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(465, 245)
        Me.GroupBox9.Text = "GroupBox9"
        '
        'GroupBox12
        '
        Me.Controls.Add(Me.GroupBox12)
        '
        'cmb医療情報3_病院名
        '
        Me.GroupBox12.Controls.Add(Me.cmb医療情報3_病院名)
        Me.cmb医療情報3_病院名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb医療情報3_病院名.Location = New System.Drawing.Point(8, 18)
        Me.cmb医療情報3_病院名.Name = "cmb医療情報3_病院名"
        Me.cmb医療情報3_病院名.Tag = "医療情報3_病院名,varchar"
        Me.cmb医療情報3_病院名.Size = New System.Drawing.Size(150, 20)
        '
        'hist市区町村_医療情報3
        '
        Me.GroupBox12.Controls.Add(Me.hist市区町村_医療情報3)
        Me.hist市区町村_医療情報3.Location = New System.Drawing.Point(166, 18)
        Me.hist市区町村_医療情報3.Name = "hist市区町村_医療情報3"
        Me.hist市区町村_医療情報3.Tag = "医療情報3_市区町村,varchar"
        Me.hist市区町村_医療情報3.Size = New System.Drawing.Size(200, 20)
        '
        'hist都道府県_医療情報3
        '
        Me.GroupBox12.Controls.Add(Me.hist都道府県_医療情報3)
        Me.hist都道府県_医療情報3.Location = New System.Drawing.Point(8, 44)
        Me.hist都道府県_医療情報3.Name = "hist都道府県_医療情報3"
        Me.hist都道府県_医療情報3.Tag = "医療情報3_都道府県,varchar"
        Me.hist都道府県_医療情報3.Size = New System.Drawing.Size(200, 20)
        '
        'MyTel16
        '
        Me.GroupBox12.Controls.Add(Me.MyTel16)
        Me.MyTel16.Location = New System.Drawing.Point(216, 44)
        Me.MyTel16.Name = "MyTel16"
        Me.MyTel16.Size = New System.Drawing.Size(120, 19)
        '
        'MyTel17
        '
        Me.GroupBox12.Controls.Add(Me.MyTel17)
        Me.MyTel17.Location = New System.Drawing.Point(8, 70)
        Me.MyTel17.Name = "MyTel17"
        Me.MyTel17.Size = New System.Drawing.Size(120, 19)
        '
        'TextBox17
        '
        Me.GroupBox12.Controls.Add(Me.TextBox17)
        Me.TextBox17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(136, 70)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(300, 19)
        '
        'Label45
        '
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.Label45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(8, 95)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(120, 12)
        Me.Label45.Text = "Label45"
        '
        'Label46
        '
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(136, 95)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(120, 12)
        Me.Label46.Text = "Label46"
        '
        'TextBox18
        '
        Me.GroupBox12.Controls.Add(Me.TextBox18)
        Me.TextBox18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(8, 113)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(300, 19)
        '
        'Label47
        '
        Me.GroupBox12.Controls.Add(Me.Label47)
        Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(316, 113)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(120, 12)
        Me.Label47.Text = "Label47"
        '
        'Label48
        '
        Me.GroupBox12.Controls.Add(Me.Label48)
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 138)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(120, 12)
        Me.Label48.Text = "Label48"
        '
        'txt住所１_医療情報3
        '
        Me.GroupBox12.Controls.Add(Me.txt住所１_医療情報3)
        Me.txt住所１_医療情報3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_医療情報3.Location = New System.Drawing.Point(136, 138)
        Me.txt住所１_医療情報3.Name = "txt住所１_医療情報3"
        Me.txt住所１_医療情報3.Size = New System.Drawing.Size(300, 19)
        '
        'Label49
        '
        Me.GroupBox12.Controls.Add(Me.Label49)
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 163)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(120, 12)
        Me.Label49.Text = "Label49"
        Me.GroupBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(10, 1111)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(465, 183)
        Me.GroupBox12.Text = "GroupBox12"
        '
        'GroupBox7
        '
        Me.Controls.Add(Me.GroupBox7)
        '
        'cmb歯科医_病院名
        '
        Me.GroupBox7.Controls.Add(Me.cmb歯科医_病院名)
        Me.cmb歯科医_病院名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb歯科医_病院名.Location = New System.Drawing.Point(8, 18)
        Me.cmb歯科医_病院名.Name = "cmb歯科医_病院名"
        Me.cmb歯科医_病院名.Tag = "歯科医_病院名,varchar"
        Me.cmb歯科医_病院名.Size = New System.Drawing.Size(150, 20)
        '
        'hist市区町村_歯科医
        '
        Me.GroupBox7.Controls.Add(Me.hist市区町村_歯科医)
        Me.hist市区町村_歯科医.Location = New System.Drawing.Point(166, 18)
        Me.hist市区町村_歯科医.Name = "hist市区町村_歯科医"
        Me.hist市区町村_歯科医.Tag = "歯科医_市区町村,varchar"
        Me.hist市区町村_歯科医.Size = New System.Drawing.Size(200, 20)
        '
        'CheckBox24
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox24)
        Me.CheckBox24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(8, 44)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Tag = "高齢者住宅版_入居の利用者,varchar"
        Me.CheckBox24.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox24.Text = "入居の利用者"
        '
        'btn施設住所から複写
        '
        Me.GroupBox7.Controls.Add(Me.btn施設住所から複写)
        Me.btn施設住所から複写.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn施設住所から複写.Location = New System.Drawing.Point(196, 44)
        Me.btn施設住所から複写.Name = "btn施設住所から複写"
        Me.btn施設住所から複写.Size = New System.Drawing.Size(90, 22)
        Me.btn施設住所から複写.Text = "施設住所から複写"
        '
        'RadioButton3
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton3)
        Me.RadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(294, 44)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton3.Text = "RadioButton3"
        '
        'RadioButton4
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton4)
        Me.RadioButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(8, 72)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 16)
        Me.RadioButton4.Text = "RadioButton4"
        Me.GroupBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(10, 1302)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(465, 96)
        Me.GroupBox7.Text = "GroupBox7"
        '
        'GroupBox13
        '
        Me.Controls.Add(Me.GroupBox13)
        '
        'cmb主治医_病院名
        '
        Me.GroupBox13.Controls.Add(Me.cmb主治医_病院名)
        Me.cmb主治医_病院名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb主治医_病院名.Location = New System.Drawing.Point(8, 18)
        Me.cmb主治医_病院名.Name = "cmb主治医_病院名"
        Me.cmb主治医_病院名.Tag = "主治医_病院名,varchar"
        Me.cmb主治医_病院名.Size = New System.Drawing.Size(150, 20)
        '
        'cmb薬局名
        '
        Me.GroupBox13.Controls.Add(Me.cmb薬局名)
        Me.cmb薬局名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb薬局名.Location = New System.Drawing.Point(166, 18)
        Me.cmb薬局名.Name = "cmb薬局名"
        Me.cmb薬局名.Tag = "薬局_薬局名,varchar"
        Me.cmb薬局名.Size = New System.Drawing.Size(150, 20)
        '
        'btnEmail_連絡先2
        '
        Me.GroupBox13.Controls.Add(Me.btnEmail_連絡先2)
        Me.btnEmail_連絡先2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEmail_連絡先2.Location = New System.Drawing.Point(324, 18)
        Me.btnEmail_連絡先2.Name = "btnEmail_連絡先2"
        Me.btnEmail_連絡先2.Size = New System.Drawing.Size(90, 22)
        Me.btnEmail_連絡先2.Text = "Email_連絡先2"
        '
        'btnEmail_連絡先3
        '
        Me.GroupBox13.Controls.Add(Me.btnEmail_連絡先3)
        Me.btnEmail_連絡先3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEmail_連絡先3.Location = New System.Drawing.Point(8, 46)
        Me.btnEmail_連絡先3.Name = "btnEmail_連絡先3"
        Me.btnEmail_連絡先3.Size = New System.Drawing.Size(90, 22)
        Me.btnEmail_連絡先3.Text = "Email_連絡先3"
        '
        'TextBox10
        '
        Me.GroupBox13.Controls.Add(Me.TextBox10)
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(106, 46)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Tag = "連絡先2_EMail,varchar"
        Me.TextBox10.Size = New System.Drawing.Size(300, 19)
        '
        'TextBox9
        '
        Me.GroupBox13.Controls.Add(Me.TextBox9)
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(8, 74)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Tag = "連絡先3_EMail,varchar"
        Me.TextBox9.Size = New System.Drawing.Size(300, 19)
        '
        'hist都道府県_連絡先2
        '
        Me.GroupBox13.Controls.Add(Me.hist都道府県_連絡先2)
        Me.hist都道府県_連絡先2.Location = New System.Drawing.Point(8, 99)
        Me.hist都道府県_連絡先2.Name = "hist都道府県_連絡先2"
        Me.hist都道府県_連絡先2.Tag = "連絡先2_都道府県,varchar"
        Me.hist都道府県_連絡先2.Size = New System.Drawing.Size(200, 20)
        '
        'hist市区町村_連絡先2
        '
        Me.GroupBox13.Controls.Add(Me.hist市区町村_連絡先2)
        Me.hist市区町村_連絡先2.Location = New System.Drawing.Point(216, 99)
        Me.hist市区町村_連絡先2.Name = "hist市区町村_連絡先2"
        Me.hist市区町村_連絡先2.Tag = "連絡先2_市区町村,varchar"
        Me.hist市区町村_連絡先2.Size = New System.Drawing.Size(200, 20)
        '
        'txt住所１_連絡先2
        '
        Me.GroupBox13.Controls.Add(Me.txt住所１_連絡先2)
        Me.txt住所１_連絡先2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先2.Location = New System.Drawing.Point(8, 125)
        Me.txt住所１_連絡先2.Name = "txt住所１_連絡先2"
        Me.txt住所１_連絡先2.Tag = "連絡先2_住所,varchar"
        Me.txt住所１_連絡先2.Size = New System.Drawing.Size(300, 19)
        '
        'MyHistoryCombo7
        '
        Me.GroupBox13.Controls.Add(Me.MyHistoryCombo7)
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(8, 150)
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Tag = "連絡先2_関係,varchar"
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(200, 20)
        '
        'hist都道府県_連絡先3
        '
        Me.GroupBox13.Controls.Add(Me.hist都道府県_連絡先3)
        Me.hist都道府県_連絡先3.Location = New System.Drawing.Point(216, 150)
        Me.hist都道府県_連絡先3.Name = "hist都道府県_連絡先3"
        Me.hist都道府県_連絡先3.Tag = "連絡先3_都道府県,varchar"
        Me.hist都道府県_連絡先3.Size = New System.Drawing.Size(200, 20)
        '
        'hist市区町村_連絡先3
        '
        Me.GroupBox13.Controls.Add(Me.hist市区町村_連絡先3)
        Me.hist市区町村_連絡先3.Location = New System.Drawing.Point(8, 176)
        Me.hist市区町村_連絡先3.Name = "hist市区町村_連絡先3"
        Me.hist市区町村_連絡先3.Tag = "連絡先3_市区町村,varchar"
        Me.hist市区町村_連絡先3.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox19
        '
        Me.GroupBox13.Controls.Add(Me.TextBox19)
        Me.TextBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(8, 202)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Tag = "連絡先2_氏名,varchar"
        Me.TextBox19.Size = New System.Drawing.Size(300, 19)
        Me.GroupBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(485, 1337)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(465, 229)
        Me.GroupBox13.Text = "GroupBox13"
        Me.Controls.Add(Me.PictureBox1)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.zBase口座振替.ResumeLayout(False)
        Me.zBase口座振替.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpサービス開始_中止情報.ResumeLayout(False)
        Me.grpサービス開始_中止情報.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.担当者.ResumeLayout(False)
        Me.担当者.PerformLayout()
        Me.住所.ResumeLayout(False)
        Me.住所.PerformLayout()
        Me.gb家族図.ResumeLayout(False)
        Me.gb家族図.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f利用者_基本画面"
        Me.Text = "f利用者_基本画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents btn施設住所から複写 As System.Windows.Forms.Button
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb主治医_病院名 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb薬局名 As System.Windows.Forms.ComboBox
    Friend WithEvents btnEmail_連絡先2 As System.Windows.Forms.Button
    Friend WithEvents btnEmail_連絡先3 As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents hist都道府県_連絡先2 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_連絡先2 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所１_連絡先2 As System.Windows.Forms.TextBox
    Friend WithEvents MyHistoryCombo7 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist都道府県_連絡先3 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_連絡先3 As TelmeVik.MyHistoryCombo
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
End Class
