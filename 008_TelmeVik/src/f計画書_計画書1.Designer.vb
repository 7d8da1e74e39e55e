<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f計画書_計画書1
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
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.My居宅_計画書PageButton1 = New TelmeVik.My居宅_計画書PageButton()
        Me.gb小規模多機能 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cmb支援事業所名 = New System.Windows.Forms.ComboBox()
        Me.btn複写 = New System.Windows.Forms.Button()
        Me.txt居宅S計画1_方針 = New TelmeVik.TransTextbox()
        Me.txt居宅S計画1_意見 = New TelmeVik.TransTextbox()
        Me.txt居宅S計画1_意向 = New TelmeVik.TransTextbox()
        Me.txt居宅S計画1_ケアマネ特記 = New TelmeVik.TransTextbox()
        Me.lbl_Name = New System.Windows.Forms.Label()
        Me.cmb計画作成者 = New System.Windows.Forms.ComboBox()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.DateS計画変更日 = New TelmeVik.MyDate()
        Me.Date初回計画作成日 = New TelmeVik.MyDate()
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox()
        Me.txt利用者氏名 = New System.Windows.Forms.TextBox()
        Me.rb男性 = New System.Windows.Forms.RadioButton()
        Me.rb女性 = New System.Windows.Forms.RadioButton()
        Me.date生年月日 = New TelmeVik.MyDate()
        Me.zip利用者住所 = New TelmeVik.cMy郵便番号()
        Me.hist都道府県_利用者住所 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_利用者住所 = New TelmeVik.MyHistoryCombo()
        Me.txt利用者_住所 = New System.Windows.Forms.TextBox()
        Me.gb意向 = New System.Windows.Forms.GroupBox()
        Me.gb意見 = New System.Windows.Forms.GroupBox()
        Me.gb方針 = New System.Windows.Forms.GroupBox()
        Me.gb特記事項 = New System.Windows.Forms.GroupBox()
        Me.zip支援事業所 = New TelmeVik.cMy郵便番号()
        Me.hist支援事業所_都道府県 = New TelmeVik.MyHistoryCombo()
        Me.hist支援事業所_市区町村 = New TelmeVik.MyHistoryCombo()
        Me.txt住所 = New System.Windows.Forms.TextBox()
        Me.op認定済 = New System.Windows.Forms.RadioButton()
        Me.Op申請中 = New System.Windows.Forms.RadioButton()
        Me.Chk初回 = New System.Windows.Forms.CheckBox()
        Me.Cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.dateMDSアセスメント作成更新日 = New TelmeVik.MyDate()
        Me.dateアセスメント作成更新日 = New TelmeVik.MyDate()
        Me.ttb介護利用状況_紹介 = New System.Windows.Forms.CheckBox()
        Me.ttb介護利用状況_継続 = New System.Windows.Forms.CheckBox()
        Me.date全社協アセスメント作成更新日 = New TelmeVik.MyDate()
        Me.date有効FROM = New TelmeVik.MyDate()
        Me.date有効TO = New TelmeVik.MyDate()
        Me.chk有効アセスメント方式 = New System.Windows.Forms.TextBox()
        Me.date標準アセスメント作成更新日 = New TelmeVik.MyDate()
        Me.ttb生活援助中心 = New TelmeVik.TransTextbox()
        Me.ttb生活援助中心その他 = New TelmeVik.TransTextbox()
        Me.chk計画作成者_職種 = New System.Windows.Forms.TextBox()
        Me.date計画基準日 = New TelmeVik.MyDate()
        Me.date認定日 = New TelmeVik.MyDate()
        Me.gb小規模多機能.SuspendLayout()
        Me.gb意向.SuspendLayout()
        Me.gb意見.SuspendLayout()
        Me.gb方針.SuspendLayout()
        Me.gb特記事項.SuspendLayout()
        Me.lblCap利用者氏名 = New System.Windows.Forms.Label()
        Me.lblCap性別 = New System.Windows.Forms.Label()
        Me.lblCap生年月日 = New System.Windows.Forms.Label()
        Me.lblCap被保険者番号 = New System.Windows.Forms.Label()
        Me.lblCap利用者住所 = New System.Windows.Forms.Label()
        Me.lblCap計画作成者 = New System.Windows.Forms.Label()
        Me.lblCap計画作成者_職種 = New System.Windows.Forms.Label()
        Me.lblCap支援事業所 = New System.Windows.Forms.Label()
        Me.lblCapS計画変更日 = New System.Windows.Forms.Label()
        Me.lblCap初回計画作成日 = New System.Windows.Forms.Label()
        Me.lblCap計画基準日 = New System.Windows.Forms.Label()
        Me.lblCap認定日 = New System.Windows.Forms.Label()
        Me.lblCap有効期間 = New System.Windows.Forms.Label()
        Me.lblCap有効期間から = New System.Windows.Forms.Label()
        Me.lblCap介護区分 = New System.Windows.Forms.Label()
        Me.lblCap介護利用状況 = New System.Windows.Forms.Label()
        Me.lblCap有効アセスメント方式 = New System.Windows.Forms.Label()
        Me.lblCap標準アセスメント = New System.Windows.Forms.Label()
        Me.lblCapMDSアセスメント = New System.Windows.Forms.Label()
        Me.lblCap全社協アセスメント = New System.Windows.Forms.Label()
        Me.lblCap生活援助中心 = New System.Windows.Forms.Label()
        Me.lblCap生活援助中心その他 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'cmb計画作成日
        '
        Me.Controls.Add(Me.cmb計画作成日)
        Me.cmb計画作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb計画作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        '
        'btn印刷
        '
        Me.Controls.Add(Me.btn印刷)
        Me.btn印刷.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn印刷.Location = New System.Drawing.Point(860, 47)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        '
        'btn新規, btn保存, btn削除
        '
        Me.btn新規 = New System.Windows.Forms.Button() : Me.btn保存 = New System.Windows.Forms.Button() : Me.btn削除 = New System.Windows.Forms.Button()
        Me.Controls.Add(Me.btn新規) : Me.Controls.Add(Me.btn保存) : Me.Controls.Add(Me.btn削除)
        Me.btn新規.SetBounds(736, 47, 59, 22) : Me.btn新規.Name = "btn新規" : Me.btn新規.Tag = "新規" : Me.btn新規.Text = "新規"
        Me.btn保存.SetBounds(798, 47, 59, 22) : Me.btn保存.Name = "btn保存" : Me.btn保存.Tag = "保存" : Me.btn保存.Text = "保存"
        Me.btn削除.SetBounds(922, 47, 59, 22) : Me.btn削除.Name = "btn削除" : Me.btn削除.Tag = "削除" : Me.btn削除.Text = "削除"
        '
        'My居宅_計画書PageButton1
        '
        Me.Controls.Add(Me.My居宅_計画書PageButton1)
        Me.My居宅_計画書PageButton1.Location = New System.Drawing.Point(18, 103)
        Me.My居宅_計画書PageButton1.Name = "My居宅_計画書PageButton1"
        Me.My居宅_計画書PageButton1.Size = New System.Drawing.Size(618, 42)
        Me.My居宅_計画書PageButton1.Text = "My居宅_計画書PageButton1"
        '
        'gb小規模多機能
        '
        Me.Controls.Add(Me.gb小規模多機能)
        '
        'CheckBox1
        '
        Me.gb小規模多機能.Controls.Add(Me.CheckBox1)
        Me.CheckBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Tag = "Is小規模多機能計画,varchar"
        Me.CheckBox1.Size = New System.Drawing.Size(180, 16)
        Me.CheckBox1.Text = "小規模多機能計画"
        '
        'cmb支援事業所名
        '
        Me.gb小規模多機能.Controls.Add(Me.cmb支援事業所名)
        Me.cmb支援事業所名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支援事業所名.Location = New System.Drawing.Point(196, 18)
        Me.cmb支援事業所名.Name = "cmb支援事業所名"
        Me.cmb支援事業所名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業所名.Tag = "支援事業所_番号,varchar"
        Me.cmb支援事業所名.Size = New System.Drawing.Size(150, 20)
        '
        'btn複写
        '
        Me.gb小規模多機能.Controls.Add(Me.btn複写)
        Me.btn複写.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn複写.Location = New System.Drawing.Point(354, 18)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(90, 22)
        Me.btn複写.Text = "複写"
        '
        'txt居宅S計画1_方針
        '
        Me.gb方針.Controls.Add(Me.txt居宅S計画1_方針)
        Me.txt居宅S計画1_方針.Location = New System.Drawing.Point(8, 14)
        Me.txt居宅S計画1_方針.Name = "txt居宅S計画1_方針"
        Me.txt居宅S計画1_方針.Tag = "方針,varchar"
        Me.txt居宅S計画1_方針.Size = New System.Drawing.Size(420, 60)
        '
        'txt居宅S計画1_意見
        '
        Me.gb意見.Controls.Add(Me.txt居宅S計画1_意見)
        Me.txt居宅S計画1_意見.Location = New System.Drawing.Point(8, 14)
        Me.txt居宅S計画1_意見.Name = "txt居宅S計画1_意見"
        Me.txt居宅S計画1_意見.Tag = "意見,varchar"
        Me.txt居宅S計画1_意見.Size = New System.Drawing.Size(420, 60)
        '
        'txt居宅S計画1_意向
        '
        Me.gb意向.Controls.Add(Me.txt居宅S計画1_意向)
        Me.txt居宅S計画1_意向.Location = New System.Drawing.Point(8, 14)
        Me.txt居宅S計画1_意向.Name = "txt居宅S計画1_意向"
        Me.txt居宅S計画1_意向.Tag = "意向,varchar"
        Me.txt居宅S計画1_意向.Size = New System.Drawing.Size(420, 60)
        '
        'txt居宅S計画1_ケアマネ特記
        '
        Me.gb特記事項.Controls.Add(Me.txt居宅S計画1_ケアマネ特記)
        Me.txt居宅S計画1_ケアマネ特記.Location = New System.Drawing.Point(8, 14)
        Me.txt居宅S計画1_ケアマネ特記.Name = "txt居宅S計画1_ケアマネ特記"
        Me.txt居宅S計画1_ケアマネ特記.Tag = "ケアマネ特記,varchar"
        Me.txt居宅S計画1_ケアマネ特記.Size = New System.Drawing.Size(420, 60)
        '
        'lbl_Name
        '
        Me.Controls.Add(Me.lbl_Name)
        Me.lbl_Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Name.AutoSize = True
        Me.lbl_Name.Location = New System.Drawing.Point(242, 243)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(100, 16)
        Me.lbl_Name.Text = ""
        '
        'cmb計画作成者
        '
        Me.Controls.Add(Me.cmb計画作成者)
        Me.cmb計画作成者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb計画作成者.Location = New System.Drawing.Point(106, 340)
        Me.cmb計画作成者.Name = "cmb計画作成者"
        Me.cmb計画作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb計画作成者.Tag = "計画作成者コード,varchar"
        Me.cmb計画作成者.Size = New System.Drawing.Size(150, 20)
        '
        'DateS計画変更日
        '
        Me.Controls.Add(Me.DateS計画変更日)
        Me.DateS計画変更日.Location = New System.Drawing.Point(122, 416)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        Me.DateS計画変更日.Tag = "S計画変更日,datetime"
        '
        'Date初回計画作成日
        '
        Me.Controls.Add(Me.Date初回計画作成日)
        Me.Date初回計画作成日.Location = New System.Drawing.Point(326, 416)
        Me.Date初回計画作成日.Name = "Date初回計画作成日"
        Me.Date初回計画作成日.Size = New System.Drawing.Size(125, 19)
        Me.Date初回計画作成日.Tag = "初回計画作成日,datetime"
        '
        'txt被保険者番号
        '
        Me.Controls.Add(Me.txt被保険者番号)
        Me.txt被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保険者番号.Location = New System.Drawing.Point(326, 264)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(140, 19)
        Me.txt被保険者番号.Tag = "被保険者番号,varchar"
        '
        'txt利用者氏名
        '
        Me.Controls.Add(Me.txt利用者氏名)
        Me.txt利用者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者氏名.Location = New System.Drawing.Point(106, 240)
        Me.txt利用者氏名.Name = "txt利用者氏名"
        Me.txt利用者氏名.Tag = "利用者_氏名,varchar"
        Me.txt利用者氏名.Size = New System.Drawing.Size(130, 19)
        '
        'rb男性
        '
        Me.Controls.Add(Me.rb男性)
        Me.rb男性.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb男性.AutoSize = True
        Me.rb男性.Location = New System.Drawing.Point(350, 241)
        Me.rb男性.Name = "rb男性"
        Me.rb男性.Tag = "利用者_性別,varchar,10,男性"
        Me.rb男性.Size = New System.Drawing.Size(52, 16)
        Me.rb男性.Text = "男性"
        '
        'rb女性
        '
        Me.Controls.Add(Me.rb女性)
        Me.rb女性.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb女性.AutoSize = True
        Me.rb女性.Location = New System.Drawing.Point(406, 241)
        Me.rb女性.Name = "rb女性"
        Me.rb女性.Tag = "利用者_性別,varchar,10,女性"
        Me.rb女性.Size = New System.Drawing.Size(52, 16)
        Me.rb女性.Text = "女性"
        '
        'date生年月日
        '
        Me.Controls.Add(Me.date生年月日)
        Me.date生年月日.Location = New System.Drawing.Point(106, 264)
        Me.date生年月日.Name = "date生年月日"
        Me.date生年月日.Size = New System.Drawing.Size(125, 19)
        Me.date生年月日.Tag = "利用者_生年月日,datetime"
        '
        'zip利用者住所
        '
        Me.Controls.Add(Me.zip利用者住所)
        Me.zip利用者住所.Location = New System.Drawing.Point(106, 288)
        Me.zip利用者住所.Name = "zip利用者住所"
        Me.zip利用者住所.Tag = "利用者_郵便番号,varchar"
        Me.zip利用者住所.Size = New System.Drawing.Size(70, 19)
        '
        'hist都道府県_利用者住所
        '
        Me.Controls.Add(Me.hist都道府県_利用者住所)
        Me.hist都道府県_利用者住所.Location = New System.Drawing.Point(180, 288)
        Me.hist都道府県_利用者住所.Name = "hist都道府県_利用者住所"
        Me.hist都道府県_利用者住所.Size = New System.Drawing.Size(90, 20)
        Me.hist都道府県_利用者住所.Tag = "利用者住所_都道府県,varchar"
        '
        'hist市区町村_利用者住所
        '
        Me.Controls.Add(Me.hist市区町村_利用者住所)
        Me.hist市区町村_利用者住所.Location = New System.Drawing.Point(274, 288)
        Me.hist市区町村_利用者住所.Name = "hist市区町村_利用者住所"
        Me.hist市区町村_利用者住所.Size = New System.Drawing.Size(192, 20)
        Me.hist市区町村_利用者住所.Tag = "利用者住所_市区町村,varchar"
        '
        'txt利用者_住所
        '
        Me.Controls.Add(Me.txt利用者_住所)
        Me.txt利用者_住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt利用者_住所.Location = New System.Drawing.Point(106, 312)
        Me.txt利用者_住所.Name = "txt利用者_住所"
        Me.txt利用者_住所.Size = New System.Drawing.Size(360, 19)
        Me.txt利用者_住所.Tag = "利用者_住所,varchar"
        Me.gb小規模多機能.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb小規模多機能.Location = New System.Drawing.Point(10, 180)
        Me.gb小規模多機能.Name = "gb小規模多機能"
        Me.gb小規模多機能.Size = New System.Drawing.Size(465, 50)
        Me.gb小規模多機能.Text = "小規模多機能"
        '
        'gb意向
        '
        Me.Controls.Add(Me.gb意向)
        Me.gb意向.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb意向.Location = New System.Drawing.Point(485, 180)
        Me.gb意向.Name = "gb意向"
        Me.gb意向.Size = New System.Drawing.Size(465, 75)
        Me.gb意向.Text = "意向"
        '
        'gb意見
        '
        Me.Controls.Add(Me.gb意見)
        Me.gb意見.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb意見.Location = New System.Drawing.Point(485, 260)
        Me.gb意見.Name = "gb意見"
        Me.gb意見.Size = New System.Drawing.Size(465, 75)
        Me.gb意見.Text = "意見"
        '
        'gb方針
        '
        Me.Controls.Add(Me.gb方針)
        Me.gb方針.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb方針.Location = New System.Drawing.Point(485, 340)
        Me.gb方針.Name = "gb方針"
        Me.gb方針.Size = New System.Drawing.Size(465, 75)
        Me.gb方針.Text = "方針"
        '
        'gb特記事項
        '
        Me.Controls.Add(Me.gb特記事項)
        '
        'zip支援事業所
        '
        Me.Controls.Add(Me.zip支援事業所)
        Me.zip支援事業所.Location = New System.Drawing.Point(106, 364)
        Me.zip支援事業所.Name = "zip支援事業所"
        Me.zip支援事業所.Size = New System.Drawing.Size(70, 19)
        Me.zip支援事業所.Tag = "支援事業所_郵便番号,varchar"
        '
        'hist支援事業所_都道府県
        '
        Me.Controls.Add(Me.hist支援事業所_都道府県)
        Me.hist支援事業所_都道府県.Location = New System.Drawing.Point(180, 364)
        Me.hist支援事業所_都道府県.Name = "hist支援事業所_都道府県"
        Me.hist支援事業所_都道府県.Size = New System.Drawing.Size(90, 20)
        Me.hist支援事業所_都道府県.Tag = "支援事業所_都道府県,varchar"
        '
        'hist支援事業所_市区町村
        '
        Me.Controls.Add(Me.hist支援事業所_市区町村)
        Me.hist支援事業所_市区町村.Location = New System.Drawing.Point(274, 364)
        Me.hist支援事業所_市区町村.Name = "hist支援事業所_市区町村"
        Me.hist支援事業所_市区町村.Size = New System.Drawing.Size(192, 20)
        Me.hist支援事業所_市区町村.Tag = "支援事業所_市区町村,varchar"
        '
        'txt住所
        '
        Me.Controls.Add(Me.txt住所)
        Me.txt住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所.Location = New System.Drawing.Point(106, 388)
        Me.txt住所.Name = "txt住所"
        Me.txt住所.Size = New System.Drawing.Size(360, 19)
        Me.txt住所.Tag = "支援事業所_住所,varchar"
        '
        'op認定済
        '
        Me.Controls.Add(Me.op認定済)
        Me.op認定済.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.op認定済.AutoSize = True
        Me.op認定済.Location = New System.Drawing.Point(240, 490)
        Me.op認定済.Name = "op認定済"
        Me.op認定済.Tag = "区分認定状況,varchar,10,認定済"
        Me.op認定済.Size = New System.Drawing.Size(70, 16)
        Me.op認定済.Text = "認定済"
        '
        'Op申請中
        '
        Me.Controls.Add(Me.Op申請中)
        Me.Op申請中.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Op申請中.AutoSize = True
        Me.Op申請中.Location = New System.Drawing.Point(314, 490)
        Me.Op申請中.Name = "Op申請中"
        Me.Op申請中.Tag = "区分認定状況,varchar,10,申請中"
        Me.Op申請中.Size = New System.Drawing.Size(70, 16)
        Me.Op申請中.Text = "申請中"
        '
        'Chk初回
        '
        Me.Controls.Add(Me.Chk初回)
        Me.Chk初回.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk初回.AutoSize = True
        Me.Chk初回.Location = New System.Drawing.Point(122, 514)
        Me.Chk初回.Name = "Chk初回"
        Me.Chk初回.Size = New System.Drawing.Size(60, 16)
        Me.Chk初回.Tag = "介護利用状況_初回,varchar"
        Me.Chk初回.Text = "初回"
        '
        'Cmb要介護度
        '
        Me.Controls.Add(Me.Cmb要介護度)
        Me.Cmb要介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb要介護度.Location = New System.Drawing.Point(122, 488)
        Me.Cmb要介護度.Name = "Cmb要介護度"
        Me.Cmb要介護度.Tag = "介護区分,varchar"
        Me.Cmb要介護度.Size = New System.Drawing.Size(100, 20)
        '
        'dateMDSアセスメント作成更新日
        '
        Me.Controls.Add(Me.dateMDSアセスメント作成更新日)
        Me.dateMDSアセスメント作成更新日.Location = New System.Drawing.Point(122, 562)
        Me.dateMDSアセスメント作成更新日.Name = "dateMDSアセスメント作成更新日"
        Me.dateMDSアセスメント作成更新日.Size = New System.Drawing.Size(125, 19)
        Me.dateMDSアセスメント作成更新日.Tag = "MDSアセスメント作成更新日,datetime"
        '
        'dateアセスメント作成更新日
        '
        Me.Controls.Add(Me.dateアセスメント作成更新日)
        Me.dateアセスメント作成更新日.Location = New System.Drawing.Point(0, 0)
        Me.dateアセスメント作成更新日.Name = "dateアセスメント作成更新日"
        Me.dateアセスメント作成更新日.Visible = False
        Me.dateアセスメント作成更新日.Size = New System.Drawing.Size(10, 19)
        '
        'ttb介護利用状況_紹介
        '
        Me.Controls.Add(Me.ttb介護利用状況_紹介)
        Me.ttb介護利用状況_紹介.Location = New System.Drawing.Point(186, 514)
        Me.ttb介護利用状況_紹介.Name = "ttb介護利用状況_紹介"
        Me.ttb介護利用状況_紹介.Text = "紹介"
        Me.ttb介護利用状況_紹介.Size = New System.Drawing.Size(60, 16)
        Me.ttb介護利用状況_紹介.Tag = "介護利用状況_紹介,varchar"
        '
        'ttb介護利用状況_継続
        '
        Me.Controls.Add(Me.ttb介護利用状況_継続)
        Me.ttb介護利用状況_継続.Location = New System.Drawing.Point(250, 514)
        Me.ttb介護利用状況_継続.Name = "ttb介護利用状況_継続"
        Me.ttb介護利用状況_継続.Text = "継続"
        Me.ttb介護利用状況_継続.Size = New System.Drawing.Size(60, 16)
        Me.ttb介護利用状況_継続.Tag = "介護利用状況_継続,varchar"
        '
        'date全社協アセスメント作成更新日
        '
        Me.Controls.Add(Me.date全社協アセスメント作成更新日)
        Me.date全社協アセスメント作成更新日.Location = New System.Drawing.Point(326, 562)
        Me.date全社協アセスメント作成更新日.Name = "date全社協アセスメント作成更新日"
        Me.date全社協アセスメント作成更新日.Size = New System.Drawing.Size(125, 19)
        Me.date全社協アセスメント作成更新日.Tag = "全社協アセスメント作成更新日,datetime"
        '
        'date有効FROM
        '
        Me.Controls.Add(Me.date有効FROM)
        Me.date有効FROM.Location = New System.Drawing.Point(122, 464)
        Me.date有効FROM.Name = "date有効FROM"
        Me.date有効FROM.Size = New System.Drawing.Size(125, 19)
        Me.date有効FROM.Tag = "有効FROM,datetime"
        '
        'date有効TO
        '
        Me.Controls.Add(Me.date有効TO)
        Me.date有効TO.Location = New System.Drawing.Point(268, 464)
        Me.date有効TO.Name = "date有効TO"
        Me.date有効TO.Size = New System.Drawing.Size(125, 19)
        Me.date有効TO.Tag = "有効TO,datetime"
        '
        'chk有効アセスメント方式
        '
        Me.Controls.Add(Me.chk有効アセスメント方式)
        Me.chk有効アセスメント方式.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk有効アセスメント方式.AutoSize = True
        Me.chk有効アセスメント方式.Location = New System.Drawing.Point(122, 538)
        Me.chk有効アセスメント方式.Name = "chk有効アセスメント方式"
        Me.chk有効アセスメント方式.Size = New System.Drawing.Size(130, 19)
        Me.chk有効アセスメント方式.Tag = "有効アセスメント方式,varchar"
        Me.chk有効アセスメント方式.Text = ""
        '
        'date標準アセスメント作成更新日
        '
        Me.Controls.Add(Me.date標準アセスメント作成更新日)
        Me.date標準アセスメント作成更新日.Location = New System.Drawing.Point(326, 538)
        Me.date標準アセスメント作成更新日.Name = "date標準アセスメント作成更新日"
        Me.date標準アセスメント作成更新日.Size = New System.Drawing.Size(125, 19)
        Me.date標準アセスメント作成更新日.Tag = "標準アセスメント作成更新日,datetime"
        '
        'ttb生活援助中心
        '
        Me.Controls.Add(Me.ttb生活援助中心)
        Me.ttb生活援助中心.Location = New System.Drawing.Point(485, 520)
        Me.ttb生活援助中心.Name = "ttb生活援助中心"
        Me.ttb生活援助中心.Size = New System.Drawing.Size(465, 40)
        Me.ttb生活援助中心.Tag = "生活援助中心,varchar"
        '
        'ttb生活援助中心その他
        '
        Me.Controls.Add(Me.ttb生活援助中心その他)
        Me.ttb生活援助中心その他.Location = New System.Drawing.Point(485, 583)
        Me.ttb生活援助中心その他.Name = "ttb生活援助中心その他"
        Me.ttb生活援助中心その他.Size = New System.Drawing.Size(465, 40)
        Me.ttb生活援助中心その他.Tag = "生活援助中心その他,varchar"
        '
        'chk計画作成者_職種
        '
        Me.Controls.Add(Me.chk計画作成者_職種)
        Me.chk計画作成者_職種.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk計画作成者_職種.AutoSize = True
        Me.chk計画作成者_職種.Location = New System.Drawing.Point(306, 340)
        Me.chk計画作成者_職種.Name = "chk計画作成者_職種"
        Me.chk計画作成者_職種.Size = New System.Drawing.Size(160, 19)
        Me.chk計画作成者_職種.Tag = "計画作成者_職種,varchar"
        Me.chk計画作成者_職種.Text = ""
        '
        'date計画基準日
        '
        Me.Controls.Add(Me.date計画基準日)
        Me.date計画基準日.Location = New System.Drawing.Point(122, 440)
        Me.date計画基準日.Name = "date計画基準日"
        Me.date計画基準日.Size = New System.Drawing.Size(125, 19)
        Me.date計画基準日.Tag = "計画基準日,datetime"
        '
        'date認定日
        '
        Me.Controls.Add(Me.date認定日)
        Me.date認定日.Location = New System.Drawing.Point(326, 440)
        Me.date認定日.Name = "date認定日"
        Me.date認定日.Size = New System.Drawing.Size(125, 19)
        Me.date認定日.Tag = "認定日,datetime"
        Me.gb特記事項.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb特記事項.Location = New System.Drawing.Point(485, 420)
        Me.gb特記事項.Name = "gb特記事項"
        Me.gb特記事項.Size = New System.Drawing.Size(465, 75)
        Me.gb特記事項.Text = "特記事項"
        Me.gb小規模多機能.ResumeLayout(False)
        Me.gb小規模多機能.PerformLayout()
        Me.gb意向.ResumeLayout(False)
        Me.gb意向.PerformLayout()
        Me.gb意見.ResumeLayout(False)
        Me.gb意見.PerformLayout()
        Me.gb方針.ResumeLayout(False)
        Me.gb方針.PerformLayout()
        Me.gb特記事項.ResumeLayout(False)
        Me.gb特記事項.PerformLayout()
        '
        'lblCap利用者氏名
        '
        Me.Controls.Add(Me.lblCap利用者氏名)
        Me.lblCap利用者氏名.AutoSize = True
        Me.lblCap利用者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap利用者氏名.Location = New System.Drawing.Point(10, 243)
        Me.lblCap利用者氏名.Name = "lblCap利用者氏名"
        Me.lblCap利用者氏名.Size = New System.Drawing.Size(52, 16)
        Me.lblCap利用者氏名.Text = "利用者名"
        '
        'lblCap性別
        '
        Me.Controls.Add(Me.lblCap性別)
        Me.lblCap性別.AutoSize = True
        Me.lblCap性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap性別.Location = New System.Drawing.Point(310, 243)
        Me.lblCap性別.Name = "lblCap性別"
        Me.lblCap性別.Size = New System.Drawing.Size(28, 16)
        Me.lblCap性別.Text = "性別"
        '
        'lblCap生年月日
        '
        Me.Controls.Add(Me.lblCap生年月日)
        Me.lblCap生年月日.AutoSize = True
        Me.lblCap生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap生年月日.Location = New System.Drawing.Point(10, 267)
        Me.lblCap生年月日.Name = "lblCap生年月日"
        Me.lblCap生年月日.Size = New System.Drawing.Size(52, 16)
        Me.lblCap生年月日.Text = "生年月日"
        '
        'lblCap被保険者番号
        '
        Me.Controls.Add(Me.lblCap被保険者番号)
        Me.lblCap被保険者番号.AutoSize = True
        Me.lblCap被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap被保険者番号.Location = New System.Drawing.Point(242, 267)
        Me.lblCap被保険者番号.Name = "lblCap被保険者番号"
        Me.lblCap被保険者番号.Size = New System.Drawing.Size(76, 16)
        Me.lblCap被保険者番号.Text = "被保険者番号"
        '
        'lblCap利用者住所
        '
        Me.Controls.Add(Me.lblCap利用者住所)
        Me.lblCap利用者住所.AutoSize = True
        Me.lblCap利用者住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap利用者住所.Location = New System.Drawing.Point(10, 291)
        Me.lblCap利用者住所.Name = "lblCap利用者住所"
        Me.lblCap利用者住所.Size = New System.Drawing.Size(52, 16)
        Me.lblCap利用者住所.Text = "住所　〒"
        '
        'lblCap計画作成者
        '
        Me.Controls.Add(Me.lblCap計画作成者)
        Me.lblCap計画作成者.AutoSize = True
        Me.lblCap計画作成者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap計画作成者.Location = New System.Drawing.Point(10, 343)
        Me.lblCap計画作成者.Name = "lblCap計画作成者"
        Me.lblCap計画作成者.Size = New System.Drawing.Size(64, 16)
        Me.lblCap計画作成者.Text = "計画作成者"
        '
        'lblCap計画作成者_職種
        '
        Me.Controls.Add(Me.lblCap計画作成者_職種)
        Me.lblCap計画作成者_職種.AutoSize = True
        Me.lblCap計画作成者_職種.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap計画作成者_職種.Location = New System.Drawing.Point(266, 343)
        Me.lblCap計画作成者_職種.Name = "lblCap計画作成者_職種"
        Me.lblCap計画作成者_職種.Size = New System.Drawing.Size(28, 16)
        Me.lblCap計画作成者_職種.Text = "職種"
        '
        'lblCap支援事業所
        '
        Me.Controls.Add(Me.lblCap支援事業所)
        Me.lblCap支援事業所.AutoSize = True
        Me.lblCap支援事業所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap支援事業所.Location = New System.Drawing.Point(10, 367)
        Me.lblCap支援事業所.Name = "lblCap支援事業所"
        Me.lblCap支援事業所.Size = New System.Drawing.Size(76, 16)
        Me.lblCap支援事業所.Text = "事業所所在地"
        '
        'lblCapS計画変更日
        '
        Me.Controls.Add(Me.lblCapS計画変更日)
        Me.lblCapS計画変更日.AutoSize = True
        Me.lblCapS計画変更日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCapS計画変更日.Location = New System.Drawing.Point(10, 419)
        Me.lblCapS計画変更日.Name = "lblCapS計画変更日"
        Me.lblCapS計画変更日.Size = New System.Drawing.Size(112, 16)
        Me.lblCapS計画変更日.Text = "計画作成(変更)日"
        '
        'lblCap初回計画作成日
        '
        Me.Controls.Add(Me.lblCap初回計画作成日)
        Me.lblCap初回計画作成日.AutoSize = True
        Me.lblCap初回計画作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap初回計画作成日.Location = New System.Drawing.Point(254, 419)
        Me.lblCap初回計画作成日.Name = "lblCap初回計画作成日"
        Me.lblCap初回計画作成日.Size = New System.Drawing.Size(64, 16)
        Me.lblCap初回計画作成日.Text = "初回作成日"
        '
        'lblCap計画基準日
        '
        Me.Controls.Add(Me.lblCap計画基準日)
        Me.lblCap計画基準日.AutoSize = True
        Me.lblCap計画基準日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap計画基準日.Location = New System.Drawing.Point(10, 443)
        Me.lblCap計画基準日.Name = "lblCap計画基準日"
        Me.lblCap計画基準日.Size = New System.Drawing.Size(64, 16)
        Me.lblCap計画基準日.Text = "計画基準日"
        '
        'lblCap認定日
        '
        Me.Controls.Add(Me.lblCap認定日)
        Me.lblCap認定日.AutoSize = True
        Me.lblCap認定日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap認定日.Location = New System.Drawing.Point(254, 443)
        Me.lblCap認定日.Name = "lblCap認定日"
        Me.lblCap認定日.Size = New System.Drawing.Size(40, 16)
        Me.lblCap認定日.Text = "認定日"
        '
        'lblCap有効期間
        '
        Me.Controls.Add(Me.lblCap有効期間)
        Me.lblCap有効期間.AutoSize = True
        Me.lblCap有効期間.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap有効期間.Location = New System.Drawing.Point(10, 467)
        Me.lblCap有効期間.Name = "lblCap有効期間"
        Me.lblCap有効期間.Size = New System.Drawing.Size(88, 16)
        Me.lblCap有効期間.Text = "認定の有効期間"
        '
        'lblCap有効期間から
        '
        Me.Controls.Add(Me.lblCap有効期間から)
        Me.lblCap有効期間から.AutoSize = True
        Me.lblCap有効期間から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap有効期間から.Location = New System.Drawing.Point(250, 467)
        Me.lblCap有効期間から.Name = "lblCap有効期間から"
        Me.lblCap有効期間から.Size = New System.Drawing.Size(16, 16)
        Me.lblCap有効期間から.Text = "～"
        '
        'lblCap介護区分
        '
        Me.Controls.Add(Me.lblCap介護区分)
        Me.lblCap介護区分.AutoSize = True
        Me.lblCap介護区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap介護区分.Location = New System.Drawing.Point(10, 491)
        Me.lblCap介護区分.Name = "lblCap介護区分"
        Me.lblCap介護区分.Size = New System.Drawing.Size(88, 16)
        Me.lblCap介護区分.Text = "要介護状態区分"
        '
        'lblCap介護利用状況
        '
        Me.Controls.Add(Me.lblCap介護利用状況)
        Me.lblCap介護利用状況.AutoSize = True
        Me.lblCap介護利用状況.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap介護利用状況.Location = New System.Drawing.Point(10, 515)
        Me.lblCap介護利用状況.Name = "lblCap介護利用状況"
        Me.lblCap介護利用状況.Size = New System.Drawing.Size(76, 16)
        Me.lblCap介護利用状況.Text = "介護利用状況"
        '
        'lblCap有効アセスメント方式
        '
        Me.Controls.Add(Me.lblCap有効アセスメント方式)
        Me.lblCap有効アセスメント方式.AutoSize = True
        Me.lblCap有効アセスメント方式.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap有効アセスメント方式.Location = New System.Drawing.Point(10, 541)
        Me.lblCap有効アセスメント方式.Name = "lblCap有効アセスメント方式"
        Me.lblCap有効アセスメント方式.Size = New System.Drawing.Size(100, 16)
        Me.lblCap有効アセスメント方式.Text = "アセスメント方式"
        '
        'lblCap標準アセスメント
        '
        Me.Controls.Add(Me.lblCap標準アセスメント)
        Me.lblCap標準アセスメント.AutoSize = True
        Me.lblCap標準アセスメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap標準アセスメント.Location = New System.Drawing.Point(260, 541)
        Me.lblCap標準アセスメント.Name = "lblCap標準アセスメント"
        Me.lblCap標準アセスメント.Size = New System.Drawing.Size(28, 16)
        Me.lblCap標準アセスメント.Text = "標準"
        '
        'lblCapMDSアセスメント
        '
        Me.Controls.Add(Me.lblCapMDSアセスメント)
        Me.lblCapMDSアセスメント.AutoSize = True
        Me.lblCapMDSアセスメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCapMDSアセスメント.Location = New System.Drawing.Point(10, 565)
        Me.lblCapMDSアセスメント.Name = "lblCapMDSアセスメント"
        Me.lblCapMDSアセスメント.Size = New System.Drawing.Size(40, 16)
        Me.lblCapMDSアセスメント.Text = "MDS"
        '
        'lblCap全社協アセスメント
        '
        Me.Controls.Add(Me.lblCap全社協アセスメント)
        Me.lblCap全社協アセスメント.AutoSize = True
        Me.lblCap全社協アセスメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap全社協アセスメント.Location = New System.Drawing.Point(260, 565)
        Me.lblCap全社協アセスメント.Name = "lblCap全社協アセスメント"
        Me.lblCap全社協アセスメント.Size = New System.Drawing.Size(40, 16)
        Me.lblCap全社協アセスメント.Text = "全社協"
        '
        'lblCap生活援助中心
        '
        Me.Controls.Add(Me.lblCap生活援助中心)
        Me.lblCap生活援助中心.AutoSize = True
        Me.lblCap生活援助中心.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap生活援助中心.Location = New System.Drawing.Point(485, 503)
        Me.lblCap生活援助中心.Name = "lblCap生活援助中心"
        Me.lblCap生活援助中心.Size = New System.Drawing.Size(148, 16)
        Me.lblCap生活援助中心.Text = "生活援助中心型の算定理由"
        '
        'lblCap生活援助中心その他
        '
        Me.Controls.Add(Me.lblCap生活援助中心その他)
        Me.lblCap生活援助中心その他.AutoSize = True
        Me.lblCap生活援助中心その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCap生活援助中心その他.Location = New System.Drawing.Point(485, 566)
        Me.lblCap生活援助中心その他.Name = "lblCap生活援助中心その他"
        Me.lblCap生活援助中心その他.Size = New System.Drawing.Size(40, 16)
        Me.lblCap生活援助中心その他.Text = "その他"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f計画書_計画書1"
        Me.Text = "f計画書_計画書1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents My居宅_計画書PageButton1 As TelmeVik.My居宅_計画書PageButton
    Friend WithEvents gb小規模多機能 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb支援事業所名 As System.Windows.Forms.ComboBox
    Friend WithEvents btn複写 As System.Windows.Forms.Button
    Friend WithEvents txt居宅S計画1_方針 As TelmeVik.TransTextbox
    Friend WithEvents txt居宅S計画1_意見 As TelmeVik.TransTextbox
    Friend WithEvents txt居宅S計画1_意向 As TelmeVik.TransTextbox
    Friend WithEvents txt居宅S計画1_ケアマネ特記 As TelmeVik.TransTextbox
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents cmb計画作成者 As System.Windows.Forms.ComboBox
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents DateS計画変更日 As TelmeVik.MyDate
    Friend WithEvents Date初回計画作成日 As TelmeVik.MyDate
    Friend WithEvents txt被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents txt利用者氏名 As System.Windows.Forms.TextBox
    Friend WithEvents rb男性 As System.Windows.Forms.RadioButton
    Friend WithEvents rb女性 As System.Windows.Forms.RadioButton
    Friend WithEvents date生年月日 As TelmeVik.MyDate
    Friend WithEvents zip利用者住所 As TelmeVik.cMy郵便番号
    Friend WithEvents hist都道府県_利用者住所 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_利用者住所 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt利用者_住所 As System.Windows.Forms.TextBox
    Friend WithEvents gb意向 As System.Windows.Forms.GroupBox
    Friend WithEvents gb意見 As System.Windows.Forms.GroupBox
    Friend WithEvents gb方針 As System.Windows.Forms.GroupBox
    Friend WithEvents gb特記事項 As System.Windows.Forms.GroupBox
    Friend WithEvents zip支援事業所 As TelmeVik.cMy郵便番号
    Friend WithEvents hist支援事業所_都道府県 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist支援事業所_市区町村 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所 As System.Windows.Forms.TextBox
    Friend WithEvents op認定済 As System.Windows.Forms.RadioButton
    Friend WithEvents Op申請中 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk初回 As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents dateMDSアセスメント作成更新日 As TelmeVik.MyDate
    Friend WithEvents dateアセスメント作成更新日 As TelmeVik.MyDate
    Friend WithEvents ttb介護利用状況_紹介 As System.Windows.Forms.CheckBox
    Friend WithEvents ttb介護利用状況_継続 As System.Windows.Forms.CheckBox
    Friend WithEvents date全社協アセスメント作成更新日 As TelmeVik.MyDate
    Friend WithEvents date有効FROM As TelmeVik.MyDate
    Friend WithEvents date有効TO As TelmeVik.MyDate
    Friend WithEvents chk有効アセスメント方式 As System.Windows.Forms.TextBox
    Friend WithEvents date標準アセスメント作成更新日 As TelmeVik.MyDate
    Friend WithEvents ttb生活援助中心 As TelmeVik.TransTextbox
    Friend WithEvents ttb生活援助中心その他 As TelmeVik.TransTextbox
    Friend WithEvents chk計画作成者_職種 As System.Windows.Forms.TextBox
    Friend WithEvents date計画基準日 As TelmeVik.MyDate
    Friend WithEvents date認定日 As TelmeVik.MyDate
    Friend WithEvents lblCap利用者氏名 As System.Windows.Forms.Label
    Friend WithEvents lblCap性別 As System.Windows.Forms.Label
    Friend WithEvents lblCap生年月日 As System.Windows.Forms.Label
    Friend WithEvents lblCap被保険者番号 As System.Windows.Forms.Label
    Friend WithEvents lblCap利用者住所 As System.Windows.Forms.Label
    Friend WithEvents lblCap計画作成者 As System.Windows.Forms.Label
    Friend WithEvents lblCap計画作成者_職種 As System.Windows.Forms.Label
    Friend WithEvents lblCap支援事業所 As System.Windows.Forms.Label
    Friend WithEvents lblCapS計画変更日 As System.Windows.Forms.Label
    Friend WithEvents lblCap初回計画作成日 As System.Windows.Forms.Label
    Friend WithEvents lblCap計画基準日 As System.Windows.Forms.Label
    Friend WithEvents lblCap認定日 As System.Windows.Forms.Label
    Friend WithEvents lblCap有効期間 As System.Windows.Forms.Label
    Friend WithEvents lblCap有効期間から As System.Windows.Forms.Label
    Friend WithEvents lblCap介護区分 As System.Windows.Forms.Label
    Friend WithEvents lblCap介護利用状況 As System.Windows.Forms.Label
    Friend WithEvents lblCap有効アセスメント方式 As System.Windows.Forms.Label
    Friend WithEvents lblCap標準アセスメント As System.Windows.Forms.Label
    Friend WithEvents lblCapMDSアセスメント As System.Windows.Forms.Label
    Friend WithEvents lblCap全社協アセスメント As System.Windows.Forms.Label
    Friend WithEvents lblCap生活援助中心 As System.Windows.Forms.Label
    Friend WithEvents lblCap生活援助中心その他 As System.Windows.Forms.Label
End Class
