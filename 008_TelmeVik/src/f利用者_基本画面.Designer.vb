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
        Me.MyHistoryCombo5 = New TelmeVik.MyHistoryCombo()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt住所１_連絡先1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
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
        Me.zip本人 = New TelmeVik.cMy郵便番号()
        Me.zip連絡先2 = New TelmeVik.cMy郵便番号()
        Me.zip連絡先3 = New TelmeVik.cMy郵便番号()
        Me.zip連絡先1 = New TelmeVik.cMy郵便番号()
        Me.zip医療情報3 = New TelmeVik.cMy郵便番号()
        Me.zip歯科医 = New TelmeVik.cMy郵便番号()
        Me.zip薬局 = New cMy郵便番号()
        Me.zip主治医 = New cMy郵便番号()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.MyButton1 = New TelmeVik.MyButton()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.chk定期巡回の利用者 = New System.Windows.Forms.CheckBox()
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
        Me.cmb中止理由 = New System.Windows.Forms.ComboBox()
        Me.cmb世帯類型 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.grpサービス開始_中止情報 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.生年月日 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.chk旧措置入所者 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnEmail_本人 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.cmb医療情報3_病院名 = New System.Windows.Forms.ComboBox()
        Me.hist市区町村_医療情報3 = New TelmeVik.MyHistoryCombo()
        Me.hist都道府県_医療情報3 = New TelmeVik.MyHistoryCombo()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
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
        Me.GroupBox2.SuspendLayout()
        Me.grpサービス開始_中止情報.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.住所.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1.Name = "My利用者パネル1"
        '
        'MyHistoryCombo8
        '
        Me.MyHistoryCombo8.Name = "MyHistoryCombo8"
        Me.MyHistoryCombo8.Tag = "連絡先3_関係,varchar"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.AutoSize = True
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.AutoSize = True
        Me.Label19.Name = "Label19"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Tag = "連絡先3_氏名,varchar"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.AutoSize = True
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.AutoSize = True
        Me.Label22.Name = "Label22"
        '
        'txt住所１_連絡先3
        '
        Me.txt住所１_連絡先3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先3.Name = "txt住所１_連絡先3"
        Me.txt住所１_連絡先3.Tag = "連絡先3_住所,varchar"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.AutoSize = True
        Me.Label23.Name = "Label23"
        '
        'GroupBox5
        '
        'btnEmail_連絡先1
        '
        Me.btnEmail_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEmail_連絡先1.Name = "btnEmail_連絡先1"
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Tag = "連絡先1_EMail,varchar"
        '
        'hist市区町村_連絡先1
        '
        Me.hist市区町村_連絡先1.Name = "hist市区町村_連絡先1"
        Me.hist市区町村_連絡先1.Tag = "連絡先1_市区町村,varchar"
        '
        'hist都道府県_連絡先1
        '
        Me.hist都道府県_連絡先1.Name = "hist都道府県_連絡先1"
        Me.hist都道府県_連絡先1.Tag = "連絡先1_都道府県,varchar"
        '
        'MyHistoryCombo5
        '
        Me.MyHistoryCombo5.Name = "MyHistoryCombo5"
        Me.MyHistoryCombo5.Tag = "連絡先1_関係,varchar"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.AutoSize = True
        Me.Label17.Name = "Label17"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.AutoSize = True
        Me.Label12.Name = "Label12"
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Tag = "連絡先1_氏名,varchar"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.AutoSize = True
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.AutoSize = True
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.AutoSize = True
        Me.Label15.Name = "Label15"
        '
        'txt住所１_連絡先1
        '
        Me.txt住所１_連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先1.Name = "txt住所１_連絡先1"
        Me.txt住所１_連絡先1.Tag = "連絡先1_住所,varchar"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.AutoSize = True
        Me.Label16.Name = "Label16"
        '
        '
        'MyImage1
        '
        Me.MyImage1.Name = "MyImage1"
        '
        'txt写真Key名
        '
        Me.txt写真Key名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt写真Key名.Name = "txt写真Key名"
        Me.txt写真Key名.Tag = "写真データKey,varchar"
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Name = "GroupBox5"
        '
        'Panel1
        '
        Me.Panel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox11
        '
        'lbl送付先指定_住所と氏名情報
        '
        Me.lbl送付先指定_住所と氏名情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送付先指定_住所と氏名情報.AutoSize = True
        Me.lbl送付先指定_住所と氏名情報.Name = "lbl送付先指定_住所と氏名情報"
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        '
        'lbl送付先指定_郵便番号
        '
        Me.lbl送付先指定_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl送付先指定_郵便番号.AutoSize = True
        Me.lbl送付先指定_郵便番号.Name = "lbl送付先指定_郵便番号"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        '
        'cmb請求書送付先
        '
        Me.cmb請求書送付先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb請求書送付先.Name = "cmb請求書送付先"
        Me.GroupBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.Name = "GroupBox11"
        '
        'GroupBox1
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.AutoSize = True
        Me.Label60.Name = "Label60"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.AutoSize = True
        Me.Label59.Name = "Label59"
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.AutoSize = True
        Me.Label55.Name = "Label55"
        '
        'TextBox20
        '
        Me.TextBox20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Tag = "預金者名_カナ,varchar"
        '
        'MyHistoryCombo9
        '
        Me.MyHistoryCombo9.Name = "MyHistoryCombo9"
        Me.MyHistoryCombo9.Tag = "引落とし銀行支店名_カナ,varchar"
        '
        'MyHistoryCombo3
        '
        Me.MyHistoryCombo3.Name = "MyHistoryCombo3"
        Me.MyHistoryCombo3.Tag = "引落とし銀行名_カナ,varchar"
        '
        'cmb預金科目
        '
        Me.cmb預金科目.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb預金科目.Name = "cmb預金科目"
        Me.cmb預金科目.Tag = "預金科目,varchar"
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Name = "GroupBox1"
        '
        'zBase口座振替
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.AutoSize = True
        Me.Label56.Name = "Label56"
        '
        'MyDate5
        '
        Me.MyDate5.Name = "MyDate5"
        Me.MyDate5.Tag = "口座振替_開始日,datetime"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.AutoSize = True
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.AutoSize = True
        Me.Label58.Name = "Label58"
        '
        'MyDate6
        '
        Me.MyDate6.Name = "MyDate6"
        Me.MyDate6.Tag = "口座振替_終了日,datetime"
        '
        'MyHistoryCombo6
        '
        Me.MyHistoryCombo6.Name = "MyHistoryCombo6"
        Me.MyHistoryCombo6.Tag = "引落とし銀行支店番号,varchar"
        '
        'MyHistoryCombo4
        '
        Me.MyHistoryCombo4.Name = "MyHistoryCombo4"
        Me.MyHistoryCombo4.Tag = "引落とし銀行番号,varchar"
        '
        'btn設定のクリア
        '
        Me.btn設定のクリア.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn設定のクリア.Name = "btn設定のクリア"
        Me.btn設定のクリア.Text = "設定のクリア"
        '
        'histお支払い方法_その他
        '
        Me.histお支払い方法_その他.Name = "histお支払い方法_その他"
        Me.histお支払い方法_その他.Tag = "支払方法_その他,varchar"
        Me.zBase口座振替.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.zBase口座振替.Name = "zBase口座振替"
        '
        'TextBox16
        '
        Me.TextBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Tag = "預金者名,varchar"
        '
        'TextBox15
        '
        Me.TextBox15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Tag = "口座番号,varchar"
        '
        'MyHistoryCombo2
        '
        Me.MyHistoryCombo2.Name = "MyHistoryCombo2"
        Me.MyHistoryCombo2.Tag = "引落とし銀行支店名,varchar"
        '
        'MyHistoryCombo1
        '
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Tag = "引落とし銀行名,varchar"
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.AutoSize = True
        Me.Label41.Name = "Label41"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.AutoSize = True
        Me.Label40.Name = "Label40"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.AutoSize = True
        Me.Label39.Name = "Label39"
        '
        'radioお支払い方法_その他
        '
        Me.radioお支払い方法_その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioお支払い方法_その他.AutoSize = True
        Me.radioお支払い方法_その他.Name = "radioお支払い方法_その他"
        Me.radioお支払い方法_その他.Tag = "支払方法,varchar,255,その他"
        Me.radioお支払い方法_その他.Text = "radioお支払い方法_その他"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.AutoSize = True
        Me.Label38.Name = "Label38"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.AutoSize = True
        Me.Label37.Name = "Label37"
        '
        'radioお支払い方法_口座自動引落
        '
        Me.radioお支払い方法_口座自動引落.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioお支払い方法_口座自動引落.AutoSize = True
        Me.radioお支払い方法_口座自動引落.Name = "radioお支払い方法_口座自動引落"
        Me.radioお支払い方法_口座自動引落.Tag = "支払方法,varchar,255,自動引落し"
        Me.radioお支払い方法_口座自動引落.Text = "radioお支払い方法_口座自動引落"
        '
        'radioお支払い方法_指定口座振込
        '
        Me.radioお支払い方法_指定口座振込.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioお支払い方法_指定口座振込.AutoSize = True
        Me.radioお支払い方法_指定口座振込.Name = "radioお支払い方法_指定口座振込"
        Me.radioお支払い方法_指定口座振込.Tag = "支払方法,varchar,255,口座振込み"
        Me.radioお支払い方法_指定口座振込.Text = "radioお支払い方法_指定口座振込"
        '
        'radioお支払い方法_集金
        '
        Me.radioお支払い方法_集金.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radioお支払い方法_集金.AutoSize = True
        Me.radioお支払い方法_集金.Name = "radioお支払い方法_集金"
        Me.radioお支払い方法_集金.Tag = "支払方法,varchar,255,現金集金"
        Me.radioお支払い方法_集金.Text = "radioお支払い方法_集金"
        '
        'MyCombo職員情報1
        '
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Tag = "担当者コード_利用者,varchar"
        '
        'chk引落し必須項目チェックなし
        '
        Me.chk引落し必須項目チェックなし.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk引落し必須項目チェックなし.AutoSize = True
        Me.chk引落し必須項目チェックなし.Name = "chk引落し必須項目チェックなし"
        Me.chk引落し必須項目チェックなし.Tag = "引落し必須項目チェックなし,varchar"
        Me.chk引落し必須項目チェックなし.Text = "引落し必須項目チェックなし"
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.AutoSize = True
        Me.Label61.Name = "Label61"
        '
        '
        'zip本人
        '
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Tag = "住所_郵便番号,varchar"
        '
        'zip連絡先2
        '
        Me.zip連絡先2.Name = "zip連絡先2"
        Me.zip連絡先2.Tag = "連絡先2_郵便番号,varchar"
        '
        'zip連絡先3
        '
        Me.zip連絡先3.Name = "zip連絡先3"
        Me.zip連絡先3.Tag = "連絡先3_郵便番号,varchar"
        '
        'zip連絡先1
        '
        Me.zip連絡先1.Name = "zip連絡先1"
        Me.zip連絡先1.Tag = "連絡先1_郵便番号,varchar"
        '
        'zip医療情報3
        '
        Me.zip医療情報3.Name = "zip医療情報3"
        Me.zip医療情報3.Tag = "医療情報3_郵便番号,varchar"
        '
        'zip歯科医
        '
        Me.zip歯科医.Name = "zip歯科医"
        Me.zip歯科医.Tag = "歯科医_郵便番号,varchar"
        '
        'zip薬局
        '
        Me.zip薬局.Name = "zip薬局"
        Me.zip薬局.Tag = "薬局_郵便番号,varchar"
        '
        'zip主治医
        '
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Tag = "主治医_郵便番号,varchar"
        '
        'CheckBox14
        '
        Me.CheckBox14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Text = "CheckBox14"
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.AutoSize = True
        Me.Label62.Name = "Label62"
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Tag = "顧客番号,varchar"
        '
        'MyButton1
        '
        Me.MyButton1.Name = "MyButton1"
        '
        'CheckBox16
        '
        Me.CheckBox16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Tag = "自立,varchar"
        Me.CheckBox16.Text = "自立"
        '
        'chk定期巡回の利用者
        '
        Me.chk定期巡回の利用者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk定期巡回の利用者.AutoSize = True
        Me.chk定期巡回の利用者.Name = "chk定期巡回の利用者"
        Me.chk定期巡回の利用者.Tag = "定期巡回の利用者,varchar"
        Me.chk定期巡回の利用者.Text = "定期巡回の利用者"
        '
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Tag = "有効フラグ,varchar,,反"
        Me.CheckBox1.Text = "無効の利用者"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Name = "Button3"
        Me.Button3.Tag = "保存"
        Me.Button3.Text = "保存"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Name = "Button2"
        Me.Button2.Tag = "削除"
        Me.Button2.Text = "削除"
        '
        'btn新規作成
        '
        Me.btn新規作成.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn新規作成.Name = "btn新規作成"
        Me.btn新規作成.Tag = "新規"
        Me.btn新規作成.Text = "新規"
        '
        'txt名_かな
        '
        Me.txt名_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名_かな.Name = "txt名_かな"
        Me.txt名_かな.Tag = "名_ﾌﾘｶﾞﾅ,varchar"
        '
        'txt姓_かな
        '
        Me.txt姓_かな.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓_かな.Name = "txt姓_かな"
        Me.txt姓_かな.Tag = "姓_ﾌﾘｶﾞﾅ,varchar"
        '
        'txt名
        '
        Me.txt名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt名.Name = "txt名"
        Me.txt名.Tag = "名,varchar"
        '
        'txt姓
        '
        Me.txt姓.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt姓.Name = "txt姓"
        Me.txt姓.Tag = "姓,varchar"
        '
        '氏名ラベル
        '
        Me.氏名ラベル.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名ラベル.AutoSize = True
        Me.氏名ラベル.Name = "氏名ラベル"
        '
        '中止日付
        '
        Me.中止日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.中止日付.AutoSize = True
        Me.中止日付.Name = "中止日付"
        '
        '開始日付
        '
        Me.開始日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.開始日付.AutoSize = True
        Me.開始日付.Name = "開始日付"
        '
        'cmb中止理由
        '
        Me.cmb中止理由.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb中止理由.Name = "cmb中止理由"
        Me.cmb中止理由.Tag = "サービス終了理由,varchar"
        '
        'cmb世帯類型
        '
        Me.cmb世帯類型.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb世帯類型.Name = "cmb世帯類型"
        Me.cmb世帯類型.Tag = "世帯類型,varchar"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.AutoSize = True
        Me.Label31.Name = "Label31"
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Name = "GroupBox2"
        '
        'grpサービス開始_中止情報
        '
        Me.grpサービス開始_中止情報.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpサービス開始_中止情報.Name = "grpサービス開始_中止情報"
        '
        'GroupBox3
        '
        'RadioButton1
        '
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Tag = "性別,varchar,10,男性"
        Me.RadioButton1.Text = "男性"
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Tag = "性別,varchar,10,女性"
        Me.RadioButton2.Text = "女性"
        '
        '生年月日
        '
        Me.生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.生年月日.AutoSize = True
        Me.生年月日.Name = "生年月日"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Name = "GroupBox3"
        '
        '
        '
        '住所
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        '
        'txt住所2_本人
        '
        Me.txt住所2_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所2_本人.Name = "txt住所2_本人"
        Me.txt住所2_本人.Tag = "住所_その他2,varchar"
        '
        'txt住所１_本人
        '
        Me.txt住所１_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人.Name = "txt住所１_本人"
        Me.txt住所１_本人.Tag = "住所_その他,varchar"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        '
        'MyTel3
        '
        Me.MyTel3.Name = "MyTel3"
        Me.MyTel3.Tag = "FAX番号,varchar"
        '
        'MyTel2
        '
        Me.MyTel2.Name = "MyTel2"
        Me.MyTel2.Tag = "携帯番号,varchar"
        '
        'MyTel1
        '
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Tag = "電話番号,varchar"
        '
        'hist市区町村_本人
        '
        Me.hist市区町村_本人.Name = "hist市区町村_本人"
        Me.hist市区町村_本人.Tag = "住所_市区町村,varchar"
        '
        'hist都道府県_本人
        '
        Me.hist都道府県_本人.Name = "hist都道府県_本人"
        Me.hist都道府県_本人.Tag = "住所_都道府県,varchar"
        '
        'MyDate3
        '
        Me.MyDate3.Name = "MyDate3"
        Me.MyDate3.Tag = "サービス終了日,datetime"
        '
        'MyDate2
        '
        Me.MyDate2.Name = "MyDate2"
        Me.MyDate2.Tag = "サービス開始日,datetime"
        '
        'date生年月日
        '
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Tag = "生年月日,datetime"
        '
        '
        Me.住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.住所.Name = "住所"
        '
        Me.GroupBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Name = "GroupBox10"
        '
        '
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.AutoSize = True
        Me.Label35.Name = "Label35"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.AutoSize = True
        Me.Label36.Name = "Label36"
        '
        '
        '
        'chk旧措置入所者
        '
        Me.chk旧措置入所者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk旧措置入所者.AutoSize = True
        Me.chk旧措置入所者.Name = "chk旧措置入所者"
        Me.chk旧措置入所者.Tag = "旧措置入所者,varchar"
        Me.chk旧措置入所者.Text = "旧措置入所者"
        '
        '
        'CheckBox4
        '
        Me.CheckBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Tag = "中山間地域に居住,varchar"
        Me.CheckBox4.Text = "中山間地域に居住"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Tag = "Email,varchar"
        '
        'btnEmail_本人
        '
        Me.btnEmail_本人.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEmail_本人.Name = "btnEmail_本人"
        '
        Me.GroupBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.Name = "GroupBox9"
        '
        'GroupBox12
        '
        'cmb医療情報3_病院名
        '
        Me.cmb医療情報3_病院名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb医療情報3_病院名.Name = "cmb医療情報3_病院名"
        Me.cmb医療情報3_病院名.Tag = "医療情報3_病院名,varchar"
        '
        'hist市区町村_医療情報3
        '
        Me.hist市区町村_医療情報3.Name = "hist市区町村_医療情報3"
        Me.hist市区町村_医療情報3.Tag = "医療情報3_市区町村,varchar"
        '
        'hist都道府県_医療情報3
        '
        Me.hist都道府県_医療情報3.Name = "hist都道府県_医療情報3"
        Me.hist都道府県_医療情報3.Tag = "医療情報3_都道府県,varchar"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.AutoSize = True
        Me.Label45.Name = "Label45"
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.AutoSize = True
        Me.Label46.Name = "Label46"
        '
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.AutoSize = True
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.AutoSize = True
        Me.Label48.Name = "Label48"
        '
        'txt住所１_医療情報3
        '
        Me.txt住所１_医療情報3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_医療情報3.Name = "txt住所１_医療情報3"
        Me.txt住所１_医療情報3.Tag = "医療情報3_住所,varchar"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.AutoSize = True
        Me.Label49.Name = "Label49"
        Me.GroupBox12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.Name = "GroupBox12"
        '
        'GroupBox7
        '
        'cmb歯科医_病院名
        '
        Me.cmb歯科医_病院名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb歯科医_病院名.Name = "cmb歯科医_病院名"
        Me.cmb歯科医_病院名.Tag = "歯科医_病院名,varchar"
        '
        'hist市区町村_歯科医
        '
        Me.hist市区町村_歯科医.Name = "hist市区町村_歯科医"
        Me.hist市区町村_歯科医.Tag = "歯科医_市区町村,varchar"
        '
        'CheckBox24
        '
        Me.CheckBox24.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Tag = "高齢者住宅版_入居の利用者,varchar"
        Me.CheckBox24.Text = "入居の利用者"
        '
        'btn施設住所から複写
        '
        Me.btn施設住所から複写.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn施設住所から複写.Name = "btn施設住所から複写"
        Me.btn施設住所から複写.Text = "施設住所から複写"
        '
        'RadioButton3
        '
        Me.RadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Name = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Name = "RadioButton4"
        Me.GroupBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Name = "GroupBox7"
        '
        'GroupBox13
        '
        'cmb主治医_病院名
        '
        Me.cmb主治医_病院名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb主治医_病院名.Name = "cmb主治医_病院名"
        Me.cmb主治医_病院名.Tag = "主治医_病院名,varchar"
        '
        'cmb薬局名
        '
        Me.cmb薬局名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb薬局名.Name = "cmb薬局名"
        Me.cmb薬局名.Tag = "薬局_薬局名,varchar"
        '
        'btnEmail_連絡先2
        '
        Me.btnEmail_連絡先2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEmail_連絡先2.Name = "btnEmail_連絡先2"
        '
        'btnEmail_連絡先3
        '
        Me.btnEmail_連絡先3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnEmail_連絡先3.Name = "btnEmail_連絡先3"
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Tag = "連絡先2_EMail,varchar"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Tag = "連絡先3_EMail,varchar"
        '
        'hist都道府県_連絡先2
        '
        Me.hist都道府県_連絡先2.Name = "hist都道府県_連絡先2"
        Me.hist都道府県_連絡先2.Tag = "連絡先2_都道府県,varchar"
        '
        'hist市区町村_連絡先2
        '
        Me.hist市区町村_連絡先2.Name = "hist市区町村_連絡先2"
        Me.hist市区町村_連絡先2.Tag = "連絡先2_市区町村,varchar"
        '
        'txt住所１_連絡先2
        '
        Me.txt住所１_連絡先2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_連絡先2.Name = "txt住所１_連絡先2"
        Me.txt住所１_連絡先2.Tag = "連絡先2_住所,varchar"
        '
        'MyHistoryCombo7
        '
        Me.MyHistoryCombo7.Name = "MyHistoryCombo7"
        Me.MyHistoryCombo7.Tag = "連絡先2_関係,varchar"
        '
        'hist都道府県_連絡先3
        '
        Me.hist都道府県_連絡先3.Name = "hist都道府県_連絡先3"
        Me.hist都道府県_連絡先3.Tag = "連絡先3_都道府県,varchar"
        '
        'hist市区町村_連絡先3
        '
        Me.hist市区町村_連絡先3.Name = "hist市区町村_連絡先3"
        Me.hist市区町村_連絡先3.Tag = "連絡先3_市区町村,varchar"
        '
        'TextBox19
        '
        Me.TextBox19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Tag = "連絡先2_氏名,varchar"
        Me.GroupBox13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.Name = "GroupBox13"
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
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpサービス開始_中止情報.ResumeLayout(False)
        Me.grpサービス開始_中止情報.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.住所.ResumeLayout(False)
        Me.住所.PerformLayout()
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
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.Controls.Add(Me.btn新規作成)
        Me.btn新規作成.Location = New System.Drawing.Point(735, 44)
        Me.btn新規作成.Size = New System.Drawing.Size(58, 22)
        Me.Controls.Add(Me.Button3)
        Me.Button3.Location = New System.Drawing.Point(799, 44)
        Me.Button3.Size = New System.Drawing.Size(58, 22)
        Me.Controls.Add(Me.Button2)
        Me.Button2.Location = New System.Drawing.Point(863, 44)
        Me.Button2.Size = New System.Drawing.Size(58, 22)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.Label2.Location = New System.Drawing.Point(10, 21)
        Me.Label2.Size = New System.Drawing.Size(70, 12)
        Me.Label2.Text = "ふりがな"
        Me.GroupBox3.Controls.Add(Me.txt姓_かな)
        Me.txt姓_かな.Location = New System.Drawing.Point(86, 18)
        Me.txt姓_かな.Size = New System.Drawing.Size(120, 19)
        Me.GroupBox3.Controls.Add(Me.txt名_かな)
        Me.txt名_かな.Location = New System.Drawing.Point(212, 18)
        Me.txt名_かな.Size = New System.Drawing.Size(120, 19)
        Me.GroupBox3.Controls.Add(Me.氏名ラベル)
        Me.氏名ラベル.Location = New System.Drawing.Point(10, 47)
        Me.氏名ラベル.Size = New System.Drawing.Size(70, 12)
        Me.氏名ラベル.Text = "氏名"
        Me.GroupBox3.Controls.Add(Me.txt姓)
        Me.txt姓.Location = New System.Drawing.Point(86, 44)
        Me.txt姓.Size = New System.Drawing.Size(120, 19)
        Me.GroupBox3.Controls.Add(Me.txt名)
        Me.txt名.Location = New System.Drawing.Point(212, 44)
        Me.txt名.Size = New System.Drawing.Size(120, 19)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.Label6.Location = New System.Drawing.Point(10, 73)
        Me.Label6.Size = New System.Drawing.Size(70, 12)
        Me.Label6.Text = "性別"
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.RadioButton1.Location = New System.Drawing.Point(86, 70)
        Me.RadioButton1.Size = New System.Drawing.Size(60, 16)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.RadioButton2.Location = New System.Drawing.Point(152, 70)
        Me.RadioButton2.Size = New System.Drawing.Size(60, 16)
        Me.GroupBox3.Controls.Add(Me.生年月日)
        Me.生年月日.Location = New System.Drawing.Point(10, 99)
        Me.生年月日.Size = New System.Drawing.Size(70, 12)
        Me.生年月日.Text = "生年月日"
        Me.GroupBox3.Controls.Add(Me.date生年月日)
        Me.date生年月日.Location = New System.Drawing.Point(86, 96)
        Me.date生年月日.Size = New System.Drawing.Size(125, 19)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.Label5.Location = New System.Drawing.Point(10, 125)
        Me.Label5.Size = New System.Drawing.Size(70, 12)
        Me.Label5.Text = "担当者"
        Me.GroupBox3.Controls.Add(Me.MyCombo職員情報1)
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(86, 122)
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(200, 20)
        Me.MyCombo職員情報1.Text = ""
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.Label31.Location = New System.Drawing.Point(10, 151)
        Me.Label31.Size = New System.Drawing.Size(70, 12)
        Me.Label31.Text = "世帯類型"
        Me.GroupBox3.Controls.Add(Me.cmb世帯類型)
        Me.cmb世帯類型.Location = New System.Drawing.Point(86, 148)
        Me.cmb世帯類型.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox3.Controls.Add(Me.Label62)
        Me.Label62.Location = New System.Drawing.Point(10, 177)
        Me.Label62.Size = New System.Drawing.Size(70, 12)
        Me.Label62.Text = "顧客番号"
        Me.GroupBox3.Controls.Add(Me.TextBox21)
        Me.TextBox21.Location = New System.Drawing.Point(86, 174)
        Me.TextBox21.Size = New System.Drawing.Size(120, 19)
        Me.GroupBox3.Controls.Add(Me.CheckBox16)
        Me.CheckBox16.Location = New System.Drawing.Point(10, 200)
        Me.CheckBox16.Size = New System.Drawing.Size(70, 16)
        Me.GroupBox3.Controls.Add(Me.chk定期巡回の利用者)
        Me.chk定期巡回の利用者.Location = New System.Drawing.Point(86, 200)
        Me.chk定期巡回の利用者.Size = New System.Drawing.Size(140, 16)
        Me.GroupBox3.Controls.Add(Me.chk旧措置入所者)
        Me.chk旧措置入所者.Location = New System.Drawing.Point(232, 200)
        Me.chk旧措置入所者.Size = New System.Drawing.Size(110, 16)
        Me.GroupBox3.Controls.Add(Me.CheckBox24)
        Me.CheckBox24.Location = New System.Drawing.Point(10, 226)
        Me.CheckBox24.Size = New System.Drawing.Size(110, 16)
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.CheckBox14.Location = New System.Drawing.Point(126, 226)
        Me.CheckBox14.Size = New System.Drawing.Size(110, 16)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.CheckBox1.Location = New System.Drawing.Point(242, 226)
        Me.CheckBox1.Size = New System.Drawing.Size(110, 16)
        Me.Controls.Add(Me.GroupBox3)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 108)
        Me.GroupBox3.Size = New System.Drawing.Size(484, 258)
        Me.GroupBox3.Text = "本人"
        Me.GroupBox3.Controls.Add(Me.MyImage1)
        Me.MyImage1.Location = New System.Drawing.Point(356, 18)
        Me.MyImage1.Size = New System.Drawing.Size(110, 130)
        Me.MyImage1.Text = ""
        Me.GroupBox3.Controls.Add(Me.txt写真Key名)
        Me.txt写真Key名.Location = New System.Drawing.Point(356, 152)
        Me.txt写真Key名.Size = New System.Drawing.Size(110, 19)
        Me.住所.Controls.Add(Me.Label4)
        Me.Label4.Location = New System.Drawing.Point(10, 21)
        Me.Label4.Size = New System.Drawing.Size(70, 12)
        Me.Label4.Text = "〒"
        Me.住所.Controls.Add(Me.zip本人)
        Me.zip本人.Location = New System.Drawing.Point(86, 18)
        Me.zip本人.Size = New System.Drawing.Size(80, 19)
        Me.住所.Controls.Add(Me.btn施設住所から複写)
        Me.btn施設住所から複写.Location = New System.Drawing.Point(172, 18)
        Me.btn施設住所から複写.Size = New System.Drawing.Size(120, 22)
        Me.住所.Controls.Add(Me.CheckBox4)
        Me.CheckBox4.Location = New System.Drawing.Point(298, 18)
        Me.CheckBox4.Size = New System.Drawing.Size(140, 16)
        Me.住所.Controls.Add(Me.Label3)
        Me.Label3.Location = New System.Drawing.Point(10, 47)
        Me.Label3.Size = New System.Drawing.Size(70, 12)
        Me.Label3.Text = "住所"
        Me.住所.Controls.Add(Me.hist都道府県_本人)
        Me.hist都道府県_本人.Location = New System.Drawing.Point(86, 44)
        Me.hist都道府県_本人.Size = New System.Drawing.Size(100, 20)
        Me.住所.Controls.Add(Me.hist市区町村_本人)
        Me.hist市区町村_本人.Location = New System.Drawing.Point(192, 44)
        Me.hist市区町村_本人.Size = New System.Drawing.Size(150, 20)
        Me.住所.Controls.Add(Me.txt住所１_本人)
        Me.txt住所１_本人.Location = New System.Drawing.Point(86, 70)
        Me.txt住所１_本人.Size = New System.Drawing.Size(300, 19)
        Me.住所.Controls.Add(Me.txt住所2_本人)
        Me.txt住所2_本人.Location = New System.Drawing.Point(86, 96)
        Me.txt住所2_本人.Size = New System.Drawing.Size(300, 19)
        Me.住所.Controls.Add(Me.Label13)
        Me.Label13.Location = New System.Drawing.Point(10, 125)
        Me.Label13.Size = New System.Drawing.Size(70, 12)
        Me.Label13.Text = "電話"
        Me.住所.Controls.Add(Me.MyTel1)
        Me.MyTel1.Location = New System.Drawing.Point(86, 122)
        Me.MyTel1.Size = New System.Drawing.Size(110, 19)
        Me.住所.Controls.Add(Me.Label14)
        Me.Label14.Location = New System.Drawing.Point(202, 125)
        Me.Label14.Size = New System.Drawing.Size(70, 12)
        Me.Label14.Text = "携帯"
        Me.住所.Controls.Add(Me.MyTel2)
        Me.MyTel2.Location = New System.Drawing.Point(278, 122)
        Me.MyTel2.Size = New System.Drawing.Size(110, 19)
        Me.住所.Controls.Add(Me.Label15)
        Me.Label15.Location = New System.Drawing.Point(10, 151)
        Me.Label15.Size = New System.Drawing.Size(70, 12)
        Me.Label15.Text = "FAX"
        Me.住所.Controls.Add(Me.MyTel3)
        Me.MyTel3.Location = New System.Drawing.Point(86, 148)
        Me.MyTel3.Size = New System.Drawing.Size(110, 19)
        Me.住所.Controls.Add(Me.btnEmail_本人)
        Me.btnEmail_本人.Location = New System.Drawing.Point(10, 174)
        Me.btnEmail_本人.Size = New System.Drawing.Size(70, 22)
        Me.btnEmail_本人.Text = "E-Mail"
        Me.住所.Controls.Add(Me.TextBox2)
        Me.TextBox2.Location = New System.Drawing.Point(86, 174)
        Me.TextBox2.Size = New System.Drawing.Size(300, 19)
        Me.Controls.Add(Me.住所)
        Me.住所.Location = New System.Drawing.Point(8, 372)
        Me.住所.Size = New System.Drawing.Size(484, 206)
        Me.住所.Text = "住所"
        Me.grpサービス開始_中止情報.Controls.Add(Me.開始日付)
        Me.開始日付.Location = New System.Drawing.Point(10, 21)
        Me.開始日付.Size = New System.Drawing.Size(70, 12)
        Me.開始日付.Text = "開始日"
        Me.grpサービス開始_中止情報.Controls.Add(Me.MyDate2)
        Me.MyDate2.Location = New System.Drawing.Point(86, 18)
        Me.MyDate2.Size = New System.Drawing.Size(125, 19)
        Me.grpサービス開始_中止情報.Controls.Add(Me.中止日付)
        Me.中止日付.Location = New System.Drawing.Point(217, 21)
        Me.中止日付.Size = New System.Drawing.Size(70, 12)
        Me.中止日付.Text = "中止日"
        Me.grpサービス開始_中止情報.Controls.Add(Me.MyDate3)
        Me.MyDate3.Location = New System.Drawing.Point(293, 18)
        Me.MyDate3.Size = New System.Drawing.Size(125, 19)
        Me.grpサービス開始_中止情報.Controls.Add(Me.Label16)
        Me.Label16.Location = New System.Drawing.Point(10, 47)
        Me.Label16.Size = New System.Drawing.Size(70, 12)
        Me.Label16.Text = "中止理由"
        Me.grpサービス開始_中止情報.Controls.Add(Me.cmb中止理由)
        Me.cmb中止理由.Location = New System.Drawing.Point(86, 44)
        Me.cmb中止理由.Size = New System.Drawing.Size(200, 20)
        Me.Controls.Add(Me.grpサービス開始_中止情報)
        Me.grpサービス開始_中止情報.Location = New System.Drawing.Point(8, 584)
        Me.grpサービス開始_中止情報.Size = New System.Drawing.Size(484, 116)
        Me.grpサービス開始_中止情報.Text = "サービス開始・中止"
        Me.GroupBox13.Controls.Add(Me.RadioButton3)
        Me.RadioButton3.Location = New System.Drawing.Point(10, 18)
        Me.RadioButton3.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton3.Text = "全てのサービスを利用"
        Me.GroupBox13.Controls.Add(Me.RadioButton4)
        Me.RadioButton4.Location = New System.Drawing.Point(196, 18)
        Me.RadioButton4.Size = New System.Drawing.Size(180, 16)
        Me.RadioButton4.Text = "指定のサービスを利用"
        Me.Controls.Add(Me.GroupBox13)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 706)
        Me.GroupBox13.Size = New System.Drawing.Size(484, 50)
        Me.GroupBox13.Text = "ご利用サービス"
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.Label45.Location = New System.Drawing.Point(10, 21)
        Me.Label45.Size = New System.Drawing.Size(70, 12)
        Me.Label45.Text = "病院名"
        Me.GroupBox12.Controls.Add(Me.cmb主治医_病院名)
        Me.cmb主治医_病院名.Location = New System.Drawing.Point(86, 18)
        Me.cmb主治医_病院名.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox12.Controls.Add(Me.zip主治医)
        Me.zip主治医.Location = New System.Drawing.Point(342, 18)
        Me.zip主治医.Size = New System.Drawing.Size(80, 19)
        Me.Controls.Add(Me.GroupBox12)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 762)
        Me.GroupBox12.Size = New System.Drawing.Size(484, 50)
        Me.GroupBox12.Text = "主治医"
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.Label46.Location = New System.Drawing.Point(10, 21)
        Me.Label46.Size = New System.Drawing.Size(70, 12)
        Me.Label46.Text = "病院名"
        Me.GroupBox7.Controls.Add(Me.cmb歯科医_病院名)
        Me.cmb歯科医_病院名.Location = New System.Drawing.Point(86, 18)
        Me.cmb歯科医_病院名.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox7.Controls.Add(Me.zip歯科医)
        Me.zip歯科医.Location = New System.Drawing.Point(342, 18)
        Me.zip歯科医.Size = New System.Drawing.Size(80, 19)
        Me.GroupBox7.Controls.Add(Me.Label47)
        Me.Label47.Location = New System.Drawing.Point(10, 47)
        Me.Label47.Size = New System.Drawing.Size(70, 12)
        Me.Label47.Text = "市区町村"
        Me.GroupBox7.Controls.Add(Me.hist市区町村_歯科医)
        Me.hist市区町村_歯科医.Location = New System.Drawing.Point(86, 44)
        Me.hist市区町村_歯科医.Size = New System.Drawing.Size(150, 20)
        Me.Controls.Add(Me.GroupBox7)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 818)
        Me.GroupBox7.Size = New System.Drawing.Size(484, 76)
        Me.GroupBox7.Text = "歯科医"
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.Label48.Location = New System.Drawing.Point(10, 21)
        Me.Label48.Size = New System.Drawing.Size(70, 12)
        Me.Label48.Text = "病院名"
        Me.GroupBox9.Controls.Add(Me.cmb医療情報3_病院名)
        Me.cmb医療情報3_病院名.Location = New System.Drawing.Point(86, 18)
        Me.cmb医療情報3_病院名.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox9.Controls.Add(Me.zip医療情報3)
        Me.zip医療情報3.Location = New System.Drawing.Point(342, 18)
        Me.zip医療情報3.Size = New System.Drawing.Size(80, 19)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.Label49.Location = New System.Drawing.Point(10, 47)
        Me.Label49.Size = New System.Drawing.Size(70, 12)
        Me.Label49.Text = "住所"
        Me.GroupBox9.Controls.Add(Me.hist都道府県_医療情報3)
        Me.hist都道府県_医療情報3.Location = New System.Drawing.Point(86, 44)
        Me.hist都道府県_医療情報3.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox9.Controls.Add(Me.hist市区町村_医療情報3)
        Me.hist市区町村_医療情報3.Location = New System.Drawing.Point(192, 44)
        Me.hist市区町村_医療情報3.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox9.Controls.Add(Me.txt住所１_医療情報3)
        Me.txt住所１_医療情報3.Location = New System.Drawing.Point(86, 70)
        Me.txt住所１_医療情報3.Size = New System.Drawing.Size(300, 19)
        Me.Controls.Add(Me.GroupBox9)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 900)
        Me.GroupBox9.Size = New System.Drawing.Size(484, 102)
        Me.GroupBox9.Text = "医療機関３"
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Label43.Location = New System.Drawing.Point(10, 9)
        Me.Label43.Size = New System.Drawing.Size(70, 12)
        Me.Label43.Text = "薬局名"
        Me.Panel1.Controls.Add(Me.cmb薬局名)
        Me.cmb薬局名.Location = New System.Drawing.Point(86, 6)
        Me.cmb薬局名.Size = New System.Drawing.Size(250, 20)
        Me.Panel1.Controls.Add(Me.zip薬局)
        Me.zip薬局.Location = New System.Drawing.Point(342, 6)
        Me.zip薬局.Size = New System.Drawing.Size(80, 19)
        Me.Controls.Add(Me.Panel1)
        Me.Panel1.Location = New System.Drawing.Point(8, 1008)
        Me.Panel1.Size = New System.Drawing.Size(484, 38)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.Label12.Location = New System.Drawing.Point(10, 21)
        Me.Label12.Size = New System.Drawing.Size(70, 12)
        Me.Label12.Text = "氏名"
        Me.GroupBox5.Controls.Add(Me.TextBox13)
        Me.TextBox13.Location = New System.Drawing.Point(86, 18)
        Me.TextBox13.Size = New System.Drawing.Size(160, 19)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.Label17.Location = New System.Drawing.Point(252, 21)
        Me.Label17.Size = New System.Drawing.Size(70, 12)
        Me.Label17.Text = "関係"
        Me.GroupBox5.Controls.Add(Me.MyHistoryCombo5)
        Me.MyHistoryCombo5.Location = New System.Drawing.Point(328, 18)
        Me.MyHistoryCombo5.Size = New System.Drawing.Size(120, 20)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.Label19.Location = New System.Drawing.Point(10, 47)
        Me.Label19.Size = New System.Drawing.Size(70, 12)
        Me.Label19.Text = "住所"
        Me.GroupBox5.Controls.Add(Me.zip連絡先1)
        Me.zip連絡先1.Location = New System.Drawing.Point(86, 44)
        Me.zip連絡先1.Size = New System.Drawing.Size(80, 19)
        Me.GroupBox5.Controls.Add(Me.hist都道府県_連絡先1)
        Me.hist都道府県_連絡先1.Location = New System.Drawing.Point(172, 44)
        Me.hist都道府県_連絡先1.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox5.Controls.Add(Me.hist市区町村_連絡先1)
        Me.hist市区町村_連絡先1.Location = New System.Drawing.Point(278, 44)
        Me.hist市区町村_連絡先1.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox5.Controls.Add(Me.txt住所１_連絡先1)
        Me.txt住所１_連絡先1.Location = New System.Drawing.Point(86, 70)
        Me.txt住所１_連絡先1.Size = New System.Drawing.Size(300, 19)
        Me.GroupBox5.Controls.Add(Me.btnEmail_連絡先1)
        Me.btnEmail_連絡先1.Location = New System.Drawing.Point(10, 96)
        Me.btnEmail_連絡先1.Size = New System.Drawing.Size(70, 22)
        Me.btnEmail_連絡先1.Text = "E-Mail"
        Me.GroupBox5.Controls.Add(Me.TextBox8)
        Me.TextBox8.Location = New System.Drawing.Point(86, 96)
        Me.TextBox8.Size = New System.Drawing.Size(300, 19)
        Me.Controls.Add(Me.GroupBox5)
        Me.GroupBox5.Location = New System.Drawing.Point(500, 108)
        Me.GroupBox5.Size = New System.Drawing.Size(484, 128)
        Me.GroupBox5.Text = "連絡先１"
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.Label20.Location = New System.Drawing.Point(10, 21)
        Me.Label20.Size = New System.Drawing.Size(70, 12)
        Me.Label20.Text = "氏名"
        Me.GroupBox2.Controls.Add(Me.TextBox19)
        Me.TextBox19.Location = New System.Drawing.Point(86, 18)
        Me.TextBox19.Size = New System.Drawing.Size(160, 19)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.Label21.Location = New System.Drawing.Point(252, 21)
        Me.Label21.Size = New System.Drawing.Size(70, 12)
        Me.Label21.Text = "関係"
        Me.GroupBox2.Controls.Add(Me.MyHistoryCombo7)
        Me.MyHistoryCombo7.Location = New System.Drawing.Point(328, 18)
        Me.MyHistoryCombo7.Size = New System.Drawing.Size(120, 20)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.Label23.Location = New System.Drawing.Point(10, 47)
        Me.Label23.Size = New System.Drawing.Size(70, 12)
        Me.Label23.Text = "住所"
        Me.GroupBox2.Controls.Add(Me.zip連絡先2)
        Me.zip連絡先2.Location = New System.Drawing.Point(86, 44)
        Me.zip連絡先2.Size = New System.Drawing.Size(80, 19)
        Me.GroupBox2.Controls.Add(Me.hist都道府県_連絡先2)
        Me.hist都道府県_連絡先2.Location = New System.Drawing.Point(172, 44)
        Me.hist都道府県_連絡先2.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox2.Controls.Add(Me.hist市区町村_連絡先2)
        Me.hist市区町村_連絡先2.Location = New System.Drawing.Point(278, 44)
        Me.hist市区町村_連絡先2.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox2.Controls.Add(Me.txt住所１_連絡先2)
        Me.txt住所１_連絡先2.Location = New System.Drawing.Point(86, 70)
        Me.txt住所１_連絡先2.Size = New System.Drawing.Size(300, 19)
        Me.GroupBox2.Controls.Add(Me.btnEmail_連絡先2)
        Me.btnEmail_連絡先2.Location = New System.Drawing.Point(10, 96)
        Me.btnEmail_連絡先2.Size = New System.Drawing.Size(70, 22)
        Me.btnEmail_連絡先2.Text = "E-Mail"
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.TextBox10.Location = New System.Drawing.Point(86, 96)
        Me.TextBox10.Size = New System.Drawing.Size(300, 19)
        Me.Controls.Add(Me.GroupBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(500, 242)
        Me.GroupBox2.Size = New System.Drawing.Size(484, 128)
        Me.GroupBox2.Text = "連絡先２"
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.Label35.Location = New System.Drawing.Point(10, 21)
        Me.Label35.Size = New System.Drawing.Size(70, 12)
        Me.Label35.Text = "氏名"
        Me.GroupBox10.Controls.Add(Me.TextBox1)
        Me.TextBox1.Location = New System.Drawing.Point(86, 18)
        Me.TextBox1.Size = New System.Drawing.Size(160, 19)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.Label36.Location = New System.Drawing.Point(252, 21)
        Me.Label36.Size = New System.Drawing.Size(70, 12)
        Me.Label36.Text = "関係"
        Me.GroupBox10.Controls.Add(Me.MyHistoryCombo8)
        Me.MyHistoryCombo8.Location = New System.Drawing.Point(328, 18)
        Me.MyHistoryCombo8.Size = New System.Drawing.Size(120, 20)
        Me.GroupBox10.Controls.Add(Me.Label38)
        Me.Label38.Location = New System.Drawing.Point(10, 47)
        Me.Label38.Size = New System.Drawing.Size(70, 12)
        Me.Label38.Text = "住所"
        Me.GroupBox10.Controls.Add(Me.zip連絡先3)
        Me.zip連絡先3.Location = New System.Drawing.Point(86, 44)
        Me.zip連絡先3.Size = New System.Drawing.Size(80, 19)
        Me.GroupBox10.Controls.Add(Me.hist都道府県_連絡先3)
        Me.hist都道府県_連絡先3.Location = New System.Drawing.Point(172, 44)
        Me.hist都道府県_連絡先3.Size = New System.Drawing.Size(100, 20)
        Me.GroupBox10.Controls.Add(Me.hist市区町村_連絡先3)
        Me.hist市区町村_連絡先3.Location = New System.Drawing.Point(278, 44)
        Me.hist市区町村_連絡先3.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox10.Controls.Add(Me.txt住所１_連絡先3)
        Me.txt住所１_連絡先3.Location = New System.Drawing.Point(86, 70)
        Me.txt住所１_連絡先3.Size = New System.Drawing.Size(300, 19)
        Me.GroupBox10.Controls.Add(Me.btnEmail_連絡先3)
        Me.btnEmail_連絡先3.Location = New System.Drawing.Point(10, 96)
        Me.btnEmail_連絡先3.Size = New System.Drawing.Size(70, 22)
        Me.btnEmail_連絡先3.Text = "E-Mail"
        Me.GroupBox10.Controls.Add(Me.TextBox9)
        Me.TextBox9.Location = New System.Drawing.Point(86, 96)
        Me.TextBox9.Size = New System.Drawing.Size(300, 19)
        Me.Controls.Add(Me.GroupBox10)
        Me.GroupBox10.Location = New System.Drawing.Point(500, 376)
        Me.GroupBox10.Size = New System.Drawing.Size(484, 128)
        Me.GroupBox10.Text = "連絡先３"
        Me.GroupBox11.Controls.Add(Me.Label1)
        Me.Label1.Location = New System.Drawing.Point(10, 21)
        Me.Label1.Size = New System.Drawing.Size(70, 12)
        Me.Label1.Text = "送付先"
        Me.GroupBox11.Controls.Add(Me.cmb請求書送付先)
        Me.cmb請求書送付先.Location = New System.Drawing.Point(86, 18)
        Me.cmb請求書送付先.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox11.Controls.Add(Me.lbl送付先指定_郵便番号)
        Me.lbl送付先指定_郵便番号.Location = New System.Drawing.Point(242, 21)
        Me.lbl送付先指定_郵便番号.Size = New System.Drawing.Size(100, 12)
        Me.lbl送付先指定_郵便番号.Text = ""
        Me.GroupBox11.Controls.Add(Me.lbl送付先指定_住所と氏名情報)
        Me.lbl送付先指定_住所と氏名情報.Location = New System.Drawing.Point(10, 47)
        Me.lbl送付先指定_住所と氏名情報.Size = New System.Drawing.Size(460, 12)
        Me.lbl送付先指定_住所と氏名情報.Text = ""
        Me.Controls.Add(Me.GroupBox11)
        Me.GroupBox11.Location = New System.Drawing.Point(500, 510)
        Me.GroupBox11.Size = New System.Drawing.Size(484, 76)
        Me.GroupBox11.Text = "請求書送付先"
        Me.zBase口座振替.Controls.Add(Me.Label39)
        Me.Label39.Location = New System.Drawing.Point(10, 9)
        Me.Label39.Size = New System.Drawing.Size(70, 12)
        Me.Label39.Text = "銀行"
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo1)
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(86, 6)
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(160, 20)
        Me.zBase口座振替.Controls.Add(Me.Label40)
        Me.Label40.Location = New System.Drawing.Point(252, 9)
        Me.Label40.Size = New System.Drawing.Size(70, 12)
        Me.Label40.Text = "番号"
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo4)
        Me.MyHistoryCombo4.Location = New System.Drawing.Point(328, 6)
        Me.MyHistoryCombo4.Size = New System.Drawing.Size(80, 20)
        Me.zBase口座振替.Controls.Add(Me.Label41)
        Me.Label41.Location = New System.Drawing.Point(10, 35)
        Me.Label41.Size = New System.Drawing.Size(70, 12)
        Me.Label41.Text = "銀行カナ"
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo3)
        Me.MyHistoryCombo3.Location = New System.Drawing.Point(86, 32)
        Me.MyHistoryCombo3.Size = New System.Drawing.Size(200, 20)
        Me.zBase口座振替.Controls.Add(Me.Label55)
        Me.Label55.Location = New System.Drawing.Point(10, 61)
        Me.Label55.Size = New System.Drawing.Size(70, 12)
        Me.Label55.Text = "支店"
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo2)
        Me.MyHistoryCombo2.Location = New System.Drawing.Point(86, 58)
        Me.MyHistoryCombo2.Size = New System.Drawing.Size(160, 20)
        Me.zBase口座振替.Controls.Add(Me.Label56)
        Me.Label56.Location = New System.Drawing.Point(252, 61)
        Me.Label56.Size = New System.Drawing.Size(70, 12)
        Me.Label56.Text = "番号"
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo6)
        Me.MyHistoryCombo6.Location = New System.Drawing.Point(328, 58)
        Me.MyHistoryCombo6.Size = New System.Drawing.Size(80, 20)
        Me.zBase口座振替.Controls.Add(Me.Label57)
        Me.Label57.Location = New System.Drawing.Point(10, 87)
        Me.Label57.Size = New System.Drawing.Size(70, 12)
        Me.Label57.Text = "支店カナ"
        Me.zBase口座振替.Controls.Add(Me.MyHistoryCombo9)
        Me.MyHistoryCombo9.Location = New System.Drawing.Point(86, 84)
        Me.MyHistoryCombo9.Size = New System.Drawing.Size(200, 20)
        Me.zBase口座振替.Controls.Add(Me.Label58)
        Me.Label58.Location = New System.Drawing.Point(10, 113)
        Me.Label58.Size = New System.Drawing.Size(70, 12)
        Me.Label58.Text = "預金科目"
        Me.zBase口座振替.Controls.Add(Me.cmb預金科目)
        Me.cmb預金科目.Location = New System.Drawing.Point(86, 110)
        Me.cmb預金科目.Size = New System.Drawing.Size(100, 20)
        Me.zBase口座振替.Controls.Add(Me.Label59)
        Me.Label59.Location = New System.Drawing.Point(192, 113)
        Me.Label59.Size = New System.Drawing.Size(70, 12)
        Me.Label59.Text = "口座番号"
        Me.zBase口座振替.Controls.Add(Me.TextBox15)
        Me.TextBox15.Location = New System.Drawing.Point(268, 110)
        Me.TextBox15.Size = New System.Drawing.Size(120, 19)
        Me.zBase口座振替.Controls.Add(Me.Label60)
        Me.Label60.Location = New System.Drawing.Point(10, 139)
        Me.Label60.Size = New System.Drawing.Size(70, 12)
        Me.Label60.Text = "預金者名"
        Me.zBase口座振替.Controls.Add(Me.TextBox16)
        Me.TextBox16.Location = New System.Drawing.Point(86, 136)
        Me.TextBox16.Size = New System.Drawing.Size(200, 19)
        Me.zBase口座振替.Controls.Add(Me.Label61)
        Me.Label61.Location = New System.Drawing.Point(10, 165)
        Me.Label61.Size = New System.Drawing.Size(70, 12)
        Me.Label61.Text = "預金者カナ"
        Me.zBase口座振替.Controls.Add(Me.TextBox20)
        Me.TextBox20.Location = New System.Drawing.Point(86, 162)
        Me.TextBox20.Size = New System.Drawing.Size(200, 19)
        Me.zBase口座振替.Controls.Add(Me.Label18)
        Me.Label18.Location = New System.Drawing.Point(10, 191)
        Me.Label18.Size = New System.Drawing.Size(70, 12)
        Me.Label18.Text = "振替期間"
        Me.zBase口座振替.Controls.Add(Me.MyDate5)
        Me.MyDate5.Location = New System.Drawing.Point(86, 188)
        Me.MyDate5.Size = New System.Drawing.Size(125, 19)
        Me.zBase口座振替.Controls.Add(Me.Label22)
        Me.Label22.Location = New System.Drawing.Point(217, 191)
        Me.Label22.Size = New System.Drawing.Size(16, 12)
        Me.Label22.Text = "～"
        Me.zBase口座振替.Controls.Add(Me.MyDate6)
        Me.MyDate6.Location = New System.Drawing.Point(239, 188)
        Me.MyDate6.Size = New System.Drawing.Size(125, 19)
        Me.zBase口座振替.Controls.Add(Me.btn設定のクリア)
        Me.btn設定のクリア.Location = New System.Drawing.Point(10, 214)
        Me.btn設定のクリア.Size = New System.Drawing.Size(100, 22)
        Me.zBase口座振替.Controls.Add(Me.MyButton1)
        Me.MyButton1.Location = New System.Drawing.Point(116, 214)
        Me.MyButton1.Size = New System.Drawing.Size(100, 22)
        Me.MyButton1.Text = "銀行マスター"
        Me.GroupBox1.Controls.Add(Me.zBase口座振替)
        Me.zBase口座振替.Location = New System.Drawing.Point(6, 96)
        Me.zBase口座振替.Size = New System.Drawing.Size(472, 246)
        Me.GroupBox1.Controls.Add(Me.radioお支払い方法_集金)
        Me.radioお支払い方法_集金.Location = New System.Drawing.Point(10, 18)
        Me.radioお支払い方法_集金.Size = New System.Drawing.Size(100, 16)
        Me.GroupBox1.Controls.Add(Me.radioお支払い方法_指定口座振込)
        Me.radioお支払い方法_指定口座振込.Location = New System.Drawing.Point(116, 18)
        Me.radioお支払い方法_指定口座振込.Size = New System.Drawing.Size(110, 16)
        Me.GroupBox1.Controls.Add(Me.radioお支払い方法_口座自動引落)
        Me.radioお支払い方法_口座自動引落.Location = New System.Drawing.Point(232, 18)
        Me.radioお支払い方法_口座自動引落.Size = New System.Drawing.Size(110, 16)
        Me.GroupBox1.Controls.Add(Me.radioお支払い方法_その他)
        Me.radioお支払い方法_その他.Location = New System.Drawing.Point(348, 18)
        Me.radioお支払い方法_その他.Size = New System.Drawing.Size(70, 16)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.Label37.Location = New System.Drawing.Point(10, 47)
        Me.Label37.Size = New System.Drawing.Size(70, 12)
        Me.Label37.Text = "その他"
        Me.GroupBox1.Controls.Add(Me.histお支払い方法_その他)
        Me.histお支払い方法_その他.Location = New System.Drawing.Point(86, 44)
        Me.histお支払い方法_その他.Size = New System.Drawing.Size(200, 20)
        Me.GroupBox1.Controls.Add(Me.chk引落し必須項目チェックなし)
        Me.chk引落し必須項目チェックなし.Location = New System.Drawing.Point(10, 70)
        Me.chk引落し必須項目チェックなし.Size = New System.Drawing.Size(200, 16)
        Me.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(500, 592)
        Me.GroupBox1.Size = New System.Drawing.Size(484, 354)
        Me.GroupBox1.Text = "お支払い方法"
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
