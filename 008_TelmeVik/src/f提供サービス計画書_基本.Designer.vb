<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f提供サービス計画書_基本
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
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.My提供_計画書PageButton1 = New TelmeVik.My提供_計画書PageButton()
        Me.grp職業 = New System.Windows.Forms.GroupBox()
        Me.grp基本 = New System.Windows.Forms.GroupBox()
        Me.btn複写 = New System.Windows.Forms.Button()
        Me.btn緊急連絡先1 = New System.Windows.Forms.Button()
        Me.btn緊急連絡先2 = New System.Windows.Forms.Button()
        Me.btn主治医 = New System.Windows.Forms.Button()
        Me.btn主治医２ = New System.Windows.Forms.Button()
        Me.btn主治医３ = New System.Windows.Forms.Button()
        Me.cmb支援事業所名 = New System.Windows.Forms.ComboBox()
        Me.hist職業 = New TelmeVik.MyHistoryCombo()
        Me.My家族図_画面用1 = New TelmeVik.My家族図_画面用()
        Me.tel支援事業所 = New TelmeVik.MyTel()
        Me.DateS計画変更日 = New TelmeVik.MyDate()
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox()
        Me.zip本人 = New TelmeVik.cMy郵便番号()
        Me.hist都道府県_本人連絡先 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_本人連絡先 = New TelmeVik.MyHistoryCombo()
        Me.txt住所１_本人連絡先 = New System.Windows.Forms.TextBox()
        Me.MyTel1 = New TelmeVik.MyTel()
        Me.cmb緊急_氏名 = New TelmeVik.MyHistoryCombo()
        Me.cmb緊急_続柄 = New TelmeVik.MyHistoryCombo()
        Me.zip緊急 = New TelmeVik.cMy郵便番号()
        Me.hist都道府県_緊急 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_緊急 = New TelmeVik.MyHistoryCombo()
        Me.txt緊急住所 = New System.Windows.Forms.TextBox()
        Me.tel緊急 = New TelmeVik.MyTel()
        Me.cmb担当ケアマネ = New TelmeVik.MyHistoryCombo()
        Me.cmb事業所 = New System.Windows.Forms.ComboBox()
        Me.Cmb要介護度 = New System.Windows.Forms.ComboBox()
        Me.cmb保険者 = New System.Windows.Forms.ComboBox()
        Me.Date有効FROM = New TelmeVik.MyDate()
        Me.Date有効TO = New TelmeVik.MyDate()
        Me.MyHistoryCombo1 = New TelmeVik.MyHistoryCombo()
        Me.hist主治医師名 = New TelmeVik.MyHistoryCombo()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.tel主治医 = New TelmeVik.MyTel()
        Me.fax主治医 = New TelmeVik.MyTel()
        Me.zip主治医 = New TelmeVik.cMy郵便番号()
        Me.hist都道府県_主治医 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_主治医 = New TelmeVik.MyHistoryCombo()
        Me.txt住所１_主治医 = New System.Windows.Forms.TextBox()
        Me.grp計画作成日 = New System.Windows.Forms.GroupBox()
        Me.lbl選択リスト = New System.Windows.Forms.Label()
        Me.chkPK_計画基準 = New System.Windows.Forms.Label()
        Me.chkmサービス種別 = New System.Windows.Forms.Label()
        Me.chkサービス区分 = New System.Windows.Forms.Label()
        Me.chk保険者名 = New System.Windows.Forms.Label()
        Me.chk利用者_住所2 = New System.Windows.Forms.Label()
        Me.chk利用者_氏名 = New System.Windows.Forms.Label()
        Me.chk支援事業所_名称 = New System.Windows.Forms.Label()
        Me.chk計画書番号 = New System.Windows.Forms.Label()
        Me.grp職業.SuspendLayout()
        Me.grp計画作成日.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn新規
        '
        Me.btn新規 = New System.Windows.Forms.Button()
        Me.btn新規.Location = New System.Drawing.Point(736, 45)
        Me.btn新規.Name = "btn新規"
        Me.btn新規.Size = New System.Drawing.Size(59, 22)
        Me.btn新規.Tag = "新規"
        Me.btn新規.Text = "新規"
        Me.Controls.Add(Me.btn新規)
        '
        'btn保存
        '
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn保存.Location = New System.Drawing.Point(799, 45)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(59, 22)
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.Controls.Add(Me.btn保存)
        '
        'btn印刷
        '
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn印刷.Location = New System.Drawing.Point(860, 45)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(59, 22)
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.Controls.Add(Me.btn印刷)
        '
        'btn削除
        '
        Me.btn削除 = New System.Windows.Forms.Button()
        Me.btn削除.Location = New System.Drawing.Point(925, 45)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(49, 22)
        Me.btn削除.Tag = "削除"
        Me.btn削除.Text = "削除"
        Me.Controls.Add(Me.btn削除)
        '
        'cmb計画作成日
        '
        Me.Controls.Add(Me.cmb計画作成日)
        Me.cmb計画作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb計画作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        '
        'My提供_計画書PageButton1
        '
        Me.Controls.Add(Me.My提供_計画書PageButton1)
        Me.My提供_計画書PageButton1.Location = New System.Drawing.Point(10, 150)
        Me.My提供_計画書PageButton1.Name = "My提供_計画書PageButton1"
        Me.My提供_計画書PageButton1.Size = New System.Drawing.Size(150, 20)
        Me.My提供_計画書PageButton1.Text = "My提供_計画書PageButton1"
        '
        'grp職業
        '
        Me.Controls.Add(Me.grp職業)
        Me.Controls.Add(Me.grp基本)
        '
        'btn複写
        '
        Me.grp基本.Controls.Add(Me.btn複写)
        Me.btn複写.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn複写.Location = New System.Drawing.Point(8, 18)
        Me.btn複写.Name = "btn複写"
        Me.btn複写.Size = New System.Drawing.Size(90, 22)
        Me.btn複写.Text = "複写"
        '
        'btn緊急連絡先1
        '
        Me.grp基本.Controls.Add(Me.btn緊急連絡先1)
        Me.btn緊急連絡先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn緊急連絡先1.Location = New System.Drawing.Point(106, 18)
        Me.btn緊急連絡先1.Name = "btn緊急連絡先1"
        Me.btn緊急連絡先1.Size = New System.Drawing.Size(90, 22)
        Me.btn緊急連絡先1.Text = "緊急連絡先1"
        '
        'btn緊急連絡先2
        '
        Me.grp基本.Controls.Add(Me.btn緊急連絡先2)
        Me.btn緊急連絡先2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn緊急連絡先2.Location = New System.Drawing.Point(204, 18)
        Me.btn緊急連絡先2.Name = "btn緊急連絡先2"
        Me.btn緊急連絡先2.Size = New System.Drawing.Size(90, 22)
        Me.btn緊急連絡先2.Text = "緊急連絡先2"
        '
        'btn主治医
        '
        Me.grp基本.Controls.Add(Me.btn主治医)
        Me.btn主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn主治医.Location = New System.Drawing.Point(302, 18)
        Me.btn主治医.Name = "btn主治医"
        Me.btn主治医.Size = New System.Drawing.Size(90, 22)
        Me.btn主治医.Text = "主治医"
        '
        'btn主治医２
        '
        Me.grp基本.Controls.Add(Me.btn主治医２)
        Me.btn主治医２.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn主治医２.Location = New System.Drawing.Point(8, 46)
        Me.btn主治医２.Name = "btn主治医２"
        Me.btn主治医２.Size = New System.Drawing.Size(90, 22)
        Me.btn主治医２.Text = "主治医２"
        '
        'btn主治医３
        '
        Me.grp基本.Controls.Add(Me.btn主治医３)
        Me.btn主治医３.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn主治医３.Location = New System.Drawing.Point(106, 46)
        Me.btn主治医３.Name = "btn主治医３"
        Me.btn主治医３.Size = New System.Drawing.Size(90, 22)
        Me.btn主治医３.Text = "主治医３"
        '
        'cmb支援事業所名
        '
        Me.grp基本.Controls.Add(Me.cmb支援事業所名)
        Me.cmb支援事業所名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支援事業所名.Location = New System.Drawing.Point(204, 46)
        Me.cmb支援事業所名.Name = "cmb支援事業所名"
        Me.cmb支援事業所名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業所名.Tag = "支援事業所_番号,varchar"
        Me.cmb支援事業所名.Size = New System.Drawing.Size(150, 20)
        '
        'hist職業
        '
        Me.grp職業.Controls.Add(Me.hist職業)
        Me.hist職業.Location = New System.Drawing.Point(8, 74)
        Me.hist職業.Name = "hist職業"
        Me.hist職業.Size = New System.Drawing.Size(200, 20)
        Me.hist職業.Tag = "職業,varchar"
        '
        'My家族図_画面用1
        '
        Me.grp基本.Controls.Add(Me.My家族図_画面用1)
        Me.My家族図_画面用1.Location = New System.Drawing.Point(216, 74)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Tag = "家族図,varchar"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(150, 20)
        Me.My家族図_画面用1.Text = "My家族図_画面用1"
        '
        'tel支援事業所
        '
        Me.grp基本.Controls.Add(Me.tel支援事業所)
        Me.tel支援事業所.Location = New System.Drawing.Point(8, 100)
        Me.tel支援事業所.Name = "tel支援事業所"
        Me.tel支援事業所.Size = New System.Drawing.Size(120, 19)
        Me.tel支援事業所.Tag = "支援事業所_TEL,varchar"
        '
        'DateS計画変更日
        '
        Me.grp基本.Controls.Add(Me.DateS計画変更日)
        Me.DateS計画変更日.Location = New System.Drawing.Point(136, 100)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Tag = "計画基準日,datetime"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        '
        'txt被保険者番号
        '
        Me.grp基本.Controls.Add(Me.txt被保険者番号)
        Me.txt被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保険者番号.Location = New System.Drawing.Point(8, 125)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(300, 19)
        Me.txt被保険者番号.Tag = "被保険者番号,varchar"
        '
        'zip本人
        '
        Me.grp基本.Controls.Add(Me.zip本人)
        Me.zip本人.Location = New System.Drawing.Point(316, 125)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Tag = "利用者_郵便番号,varchar"
        Me.zip本人.Size = New System.Drawing.Size(80, 19)
        '
        'hist都道府県_本人連絡先
        '
        Me.grp基本.Controls.Add(Me.hist都道府県_本人連絡先)
        Me.hist都道府県_本人連絡先.Location = New System.Drawing.Point(8, 150)
        Me.hist都道府県_本人連絡先.Name = "hist都道府県_本人連絡先"
        Me.hist都道府県_本人連絡先.Size = New System.Drawing.Size(200, 20)
        Me.hist都道府県_本人連絡先.Tag = "本人連絡先_都道府県,varchar"
        '
        'hist市区町村_本人連絡先
        '
        Me.grp基本.Controls.Add(Me.hist市区町村_本人連絡先)
        Me.hist市区町村_本人連絡先.Location = New System.Drawing.Point(216, 150)
        Me.hist市区町村_本人連絡先.Name = "hist市区町村_本人連絡先"
        Me.hist市区町村_本人連絡先.Size = New System.Drawing.Size(200, 20)
        Me.hist市区町村_本人連絡先.Tag = "本人連絡先_市区町村,varchar"
        '
        'txt住所１_本人連絡先
        '
        Me.grp基本.Controls.Add(Me.txt住所１_本人連絡先)
        Me.txt住所１_本人連絡先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人連絡先.Location = New System.Drawing.Point(8, 176)
        Me.txt住所１_本人連絡先.Name = "txt住所１_本人連絡先"
        Me.txt住所１_本人連絡先.Tag = "利用者_住所1,varchar"
        Me.txt住所１_本人連絡先.Size = New System.Drawing.Size(300, 19)
        '
        'MyTel1
        '
        Me.grp基本.Controls.Add(Me.MyTel1)
        Me.MyTel1.Location = New System.Drawing.Point(316, 176)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Tag = "利用者_TEL,varchar"
        Me.MyTel1.Size = New System.Drawing.Size(120, 19)
        '
        'cmb緊急_氏名
        '
        Me.grp基本.Controls.Add(Me.cmb緊急_氏名)
        Me.cmb緊急_氏名.Location = New System.Drawing.Point(8, 201)
        Me.cmb緊急_氏名.Name = "cmb緊急_氏名"
        Me.cmb緊急_氏名.Size = New System.Drawing.Size(200, 20)
        Me.cmb緊急_氏名.Tag = "緊急連絡先_氏名,varchar"
        '
        'cmb緊急_続柄
        '
        Me.grp基本.Controls.Add(Me.cmb緊急_続柄)
        Me.cmb緊急_続柄.Location = New System.Drawing.Point(216, 201)
        Me.cmb緊急_続柄.Name = "cmb緊急_続柄"
        Me.cmb緊急_続柄.Size = New System.Drawing.Size(200, 20)
        Me.cmb緊急_続柄.Tag = "緊急連絡先_続柄,varchar"
        '
        'zip緊急
        '
        Me.grp基本.Controls.Add(Me.zip緊急)
        Me.zip緊急.Location = New System.Drawing.Point(8, 227)
        Me.zip緊急.Name = "zip緊急"
        Me.zip緊急.Size = New System.Drawing.Size(80, 19)
        Me.zip緊急.Tag = "緊急連絡先_郵便番号,varchar"
        '
        'hist都道府県_緊急
        '
        Me.grp基本.Controls.Add(Me.hist都道府県_緊急)
        Me.hist都道府県_緊急.Location = New System.Drawing.Point(96, 227)
        Me.hist都道府県_緊急.Name = "hist都道府県_緊急"
        Me.hist都道府県_緊急.Tag = "緊急連絡先_住所1,varchar"
        Me.hist都道府県_緊急.Size = New System.Drawing.Size(200, 20)
        '
        'hist市区町村_緊急
        '
        Me.grp基本.Controls.Add(Me.hist市区町村_緊急)
        Me.hist市区町村_緊急.Location = New System.Drawing.Point(8, 253)
        Me.hist市区町村_緊急.Name = "hist市区町村_緊急"
        Me.hist市区町村_緊急.Tag = "緊急連絡先_住所2,varchar"
        Me.hist市区町村_緊急.Size = New System.Drawing.Size(200, 20)
        '
        'txt緊急住所
        '
        Me.grp基本.Controls.Add(Me.txt緊急住所)
        Me.txt緊急住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急住所.Location = New System.Drawing.Point(8, 279)
        Me.txt緊急住所.Name = "txt緊急住所"
        Me.txt緊急住所.Tag = "緊急連絡先_住所3,varchar"
        Me.txt緊急住所.Size = New System.Drawing.Size(300, 19)
        '
        'tel緊急
        '
        Me.grp基本.Controls.Add(Me.tel緊急)
        Me.tel緊急.Location = New System.Drawing.Point(316, 279)
        Me.tel緊急.Name = "tel緊急"
        Me.tel緊急.Size = New System.Drawing.Size(120, 19)
        Me.tel緊急.Tag = "緊急連絡先_TEL,varchar"
        '
        'cmb担当ケアマネ
        '
        Me.grp基本.Controls.Add(Me.cmb担当ケアマネ)
        Me.cmb担当ケアマネ.Location = New System.Drawing.Point(8, 304)
        Me.cmb担当ケアマネ.Name = "cmb担当ケアマネ"
        Me.cmb担当ケアマネ.Tag = "支援事業所_ケアマネ,varchar"
        Me.cmb担当ケアマネ.Size = New System.Drawing.Size(200, 20)
        '
        'cmb事業所
        '
        Me.grp基本.Controls.Add(Me.cmb事業所)
        Me.cmb事業所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所.Location = New System.Drawing.Point(216, 304)
        Me.cmb事業所.Name = "cmb事業所"
        Me.cmb事業所.Size = New System.Drawing.Size(150, 20)
        '
        'Cmb要介護度
        '
        Me.grp基本.Controls.Add(Me.Cmb要介護度)
        Me.Cmb要介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb要介護度.Location = New System.Drawing.Point(8, 330)
        Me.Cmb要介護度.Name = "Cmb要介護度"
        Me.Cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb要介護度.Tag = "要介護度,varchar"
        Me.Cmb要介護度.Size = New System.Drawing.Size(150, 20)
        '
        'cmb保険者
        '
        Me.grp基本.Controls.Add(Me.cmb保険者)
        Me.cmb保険者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb保険者.Location = New System.Drawing.Point(166, 330)
        Me.cmb保険者.Name = "cmb保険者"
        Me.cmb保険者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb保険者.Tag = "保険者番号,varchar"
        Me.cmb保険者.Size = New System.Drawing.Size(150, 20)
        '
        'Date有効FROM
        '
        Me.grp基本.Controls.Add(Me.Date有効FROM)
        Me.Date有効FROM.Location = New System.Drawing.Point(8, 356)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Tag = "認定有効期間開始,datetime"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        '
        'Date有効TO
        '
        Me.grp基本.Controls.Add(Me.Date有効TO)
        Me.Date有効TO.Location = New System.Drawing.Point(141, 356)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Tag = "認定有効期間終了,datetime"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        '
        'MyHistoryCombo1
        '
        Me.grp基本.Controls.Add(Me.MyHistoryCombo1)
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(8, 381)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Tag = "主治医_病院名1,varchar"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(200, 20)
        '
        'hist主治医師名
        '
        Me.grp基本.Controls.Add(Me.hist主治医師名)
        Me.hist主治医師名.Location = New System.Drawing.Point(216, 381)
        Me.hist主治医師名.Name = "hist主治医師名"
        Me.hist主治医師名.Tag = "主治医_医師名,varchar"
        Me.hist主治医師名.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox11
        '
        Me.grp基本.Controls.Add(Me.TextBox11)
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(8, 407)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Tag = "主治医_病院名2,varchar"
        Me.TextBox11.Size = New System.Drawing.Size(300, 19)
        '
        'tel主治医
        '
        Me.grp基本.Controls.Add(Me.tel主治医)
        Me.tel主治医.Location = New System.Drawing.Point(316, 407)
        Me.tel主治医.Name = "tel主治医"
        Me.tel主治医.Size = New System.Drawing.Size(120, 19)
        Me.tel主治医.Tag = "主治医_TEL,varchar"
        '
        'fax主治医
        '
        Me.grp基本.Controls.Add(Me.fax主治医)
        Me.fax主治医.Location = New System.Drawing.Point(8, 432)
        Me.fax主治医.Name = "fax主治医"
        Me.fax主治医.Size = New System.Drawing.Size(120, 19)
        Me.fax主治医.Tag = "主治医_FAX,varchar"
        '
        'zip主治医
        '
        Me.grp基本.Controls.Add(Me.zip主治医)
        Me.zip主治医.Location = New System.Drawing.Point(136, 432)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(80, 19)
        Me.zip主治医.Tag = "主治医住所_郵便番号,varchar"
        '
        'hist都道府県_主治医
        '
        Me.grp基本.Controls.Add(Me.hist都道府県_主治医)
        Me.hist都道府県_主治医.Location = New System.Drawing.Point(224, 432)
        Me.hist都道府県_主治医.Name = "hist都道府県_主治医"
        Me.hist都道府県_主治医.Size = New System.Drawing.Size(200, 20)
        Me.hist都道府県_主治医.Tag = "主治医住所_都道府県,varchar"
        '
        'hist市区町村_主治医
        '
        Me.grp基本.Controls.Add(Me.hist市区町村_主治医)
        Me.hist市区町村_主治医.Location = New System.Drawing.Point(8, 458)
        Me.hist市区町村_主治医.Name = "hist市区町村_主治医"
        Me.hist市区町村_主治医.Size = New System.Drawing.Size(200, 20)
        Me.hist市区町村_主治医.Tag = "主治医住所_市区町村,varchar"
        '
        'txt住所１_主治医
        '
        Me.grp基本.Controls.Add(Me.txt住所１_主治医)
        Me.txt住所１_主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_主治医.Location = New System.Drawing.Point(8, 484)
        Me.txt住所１_主治医.Name = "txt住所１_主治医"
        Me.txt住所１_主治医.Tag = "主治医住所_その他,varchar"
        Me.txt住所１_主治医.Size = New System.Drawing.Size(300, 19)
        Me.grp基本.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp基本.Location = New System.Drawing.Point(10, 180)
        Me.grp基本.Name = "grp基本"
        Me.grp基本.Size = New System.Drawing.Size(465, 511)
        Me.grp基本.Text = "基本情報"
        '
        'grp計画作成日
        '
        Me.Controls.Add(Me.grp計画作成日)
        '
        'lbl選択リスト
        '
        Me.Controls.Add(Me.lbl選択リスト)
        Me.lbl選択リスト.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl選択リスト.AutoSize = True
        Me.lbl選択リスト.Location = New System.Drawing.Point(764, 86)
        Me.lbl選択リスト.Name = "lbl選択リスト"
        Me.lbl選択リスト.Size = New System.Drawing.Size(120, 12)
        Me.lbl選択リスト.Text = "選択リスト"
        '
        'chkPK_計画基準
        '
        Me.grp計画作成日.Controls.Add(Me.chkPK_計画基準)
        Me.chkPK_計画基準.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkPK_計画基準.AutoSize = True
        Me.chkPK_計画基準.Visible = False
        Me.chkPK_計画基準.Location = New System.Drawing.Point(136, 18)
        Me.chkPK_計画基準.Name = "chkPK_計画基準"
        Me.chkPK_計画基準.Size = New System.Drawing.Size(180, 16)
        Me.chkPK_計画基準.Tag = "PK_計画基準,varchar"
        Me.chkPK_計画基準.Text = "PK_計画基準"
        '
        'chkmサービス種別
        '
        Me.grp計画作成日.Controls.Add(Me.chkmサービス種別)
        Me.chkmサービス種別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkmサービス種別.AutoSize = True
        Me.chkmサービス種別.Visible = False
        Me.chkmサービス種別.Location = New System.Drawing.Point(8, 40)
        Me.chkmサービス種別.Name = "chkmサービス種別"
        Me.chkmサービス種別.Size = New System.Drawing.Size(180, 16)
        Me.chkmサービス種別.Tag = "mサービス種別,varchar"
        Me.chkmサービス種別.Text = "mサービス種別"
        '
        'chkサービス区分
        '
        Me.grp計画作成日.Controls.Add(Me.chkサービス区分)
        Me.chkサービス区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkサービス区分.AutoSize = True
        Me.chkサービス区分.Visible = False
        Me.chkサービス区分.Location = New System.Drawing.Point(196, 40)
        Me.chkサービス区分.Name = "chkサービス区分"
        Me.chkサービス区分.Size = New System.Drawing.Size(180, 16)
        Me.chkサービス区分.Tag = "サービス区分,varchar"
        Me.chkサービス区分.Text = "サービス区分"
        '
        'chk保険者名
        '
        Me.grp計画作成日.Controls.Add(Me.chk保険者名)
        Me.chk保険者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk保険者名.AutoSize = True
        Me.chk保険者名.Visible = False
        Me.chk保険者名.Location = New System.Drawing.Point(8, 172)
        Me.chk保険者名.Name = "chk保険者名"
        Me.chk保険者名.Size = New System.Drawing.Size(180, 16)
        Me.chk保険者名.Tag = "保険者名,varchar"
        Me.chk保険者名.Text = "保険者名"
        '
        'chk利用者_住所2
        '
        Me.grp計画作成日.Controls.Add(Me.chk利用者_住所2)
        Me.chk利用者_住所2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用者_住所2.AutoSize = True
        Me.chk利用者_住所2.Visible = False
        Me.chk利用者_住所2.Location = New System.Drawing.Point(8, 216)
        Me.chk利用者_住所2.Name = "chk利用者_住所2"
        Me.chk利用者_住所2.Size = New System.Drawing.Size(180, 16)
        Me.chk利用者_住所2.Tag = "利用者_住所2,varchar"
        Me.chk利用者_住所2.Text = "利用者_住所2"
        '
        'chk利用者_氏名
        '
        Me.grp計画作成日.Controls.Add(Me.chk利用者_氏名)
        Me.chk利用者_氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk利用者_氏名.AutoSize = True
        Me.chk利用者_氏名.Visible = False
        Me.chk利用者_氏名.Location = New System.Drawing.Point(196, 216)
        Me.chk利用者_氏名.Name = "chk利用者_氏名"
        Me.chk利用者_氏名.Size = New System.Drawing.Size(180, 16)
        Me.chk利用者_氏名.Tag = "利用者_氏名,varchar"
        Me.chk利用者_氏名.Text = "利用者_氏名"
        '
        'chk支援事業所_名称
        '
        Me.grp計画作成日.Controls.Add(Me.chk支援事業所_名称)
        Me.chk支援事業所_名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk支援事業所_名称.AutoSize = True
        Me.chk支援事業所_名称.Visible = False
        Me.chk支援事業所_名称.Location = New System.Drawing.Point(196, 260)
        Me.chk支援事業所_名称.Name = "chk支援事業所_名称"
        Me.chk支援事業所_名称.Size = New System.Drawing.Size(180, 16)
        Me.chk支援事業所_名称.Tag = "支援事業所_名称,varchar"
        Me.chk支援事業所_名称.Text = "支援事業所_名称"
        '
        'chk計画書番号
        '
        Me.grp計画作成日.Controls.Add(Me.chk計画書番号)
        Me.chk計画書番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk計画書番号.AutoSize = True
        Me.chk計画書番号.Visible = False
        Me.chk計画書番号.Location = New System.Drawing.Point(8, 351)
        Me.chk計画書番号.Name = "chk計画書番号"
        Me.chk計画書番号.Size = New System.Drawing.Size(180, 16)
        Me.chk計画書番号.Tag = "計画書番号,varchar"
        Me.chk計画書番号.Text = "計画書番号"
        Me.grp計画作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp計画作成日.Location = New System.Drawing.Point(485, 180)
        Me.grp計画作成日.Name = "grp計画作成日"
        Me.grp計画作成日.Size = New System.Drawing.Size(465, 403)
        Me.grp計画作成日.Text = "計画作成日"
        Me.grp職業.ResumeLayout(False)
        Me.grp職業.PerformLayout()
        Me.grp計画作成日.ResumeLayout(False)
        Me.grp計画作成日.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f提供サービス計画書_基本"
        Me.Text = "f提供サービス計画書_基本"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents My提供_計画書PageButton1 As TelmeVik.My提供_計画書PageButton
    Friend WithEvents grp職業 As System.Windows.Forms.GroupBox
    Friend WithEvents grp基本 As System.Windows.Forms.GroupBox
    Friend WithEvents btn新規 As System.Windows.Forms.Button
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents btn複写 As System.Windows.Forms.Button
    Friend WithEvents btn緊急連絡先1 As System.Windows.Forms.Button
    Friend WithEvents btn緊急連絡先2 As System.Windows.Forms.Button
    Friend WithEvents btn主治医 As System.Windows.Forms.Button
    Friend WithEvents btn主治医２ As System.Windows.Forms.Button
    Friend WithEvents btn主治医３ As System.Windows.Forms.Button
    Friend WithEvents cmb支援事業所名 As System.Windows.Forms.ComboBox
    Friend WithEvents hist職業 As TelmeVik.MyHistoryCombo
    Friend WithEvents My家族図_画面用1 As TelmeVik.My家族図_画面用
    Friend WithEvents tel支援事業所 As TelmeVik.MyTel
    Friend WithEvents DateS計画変更日 As TelmeVik.MyDate
    Friend WithEvents txt被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents zip本人 As TelmeVik.cMy郵便番号
    Friend WithEvents hist都道府県_本人連絡先 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_本人連絡先 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所１_本人連絡先 As System.Windows.Forms.TextBox
    Friend WithEvents MyTel1 As TelmeVik.MyTel
    Friend WithEvents cmb緊急_氏名 As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb緊急_続柄 As TelmeVik.MyHistoryCombo
    Friend WithEvents zip緊急 As TelmeVik.cMy郵便番号
    Friend WithEvents hist都道府県_緊急 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_緊急 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt緊急住所 As System.Windows.Forms.TextBox
    Friend WithEvents tel緊急 As TelmeVik.MyTel
    Friend WithEvents cmb担当ケアマネ As TelmeVik.MyHistoryCombo
    Friend WithEvents cmb事業所 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb要介護度 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb保険者 As System.Windows.Forms.ComboBox
    Friend WithEvents Date有効FROM As TelmeVik.MyDate
    Friend WithEvents Date有効TO As TelmeVik.MyDate
    Friend WithEvents MyHistoryCombo1 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist主治医師名 As TelmeVik.MyHistoryCombo
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents tel主治医 As TelmeVik.MyTel
    Friend WithEvents fax主治医 As TelmeVik.MyTel
    Friend WithEvents zip主治医 As TelmeVik.cMy郵便番号
    Friend WithEvents hist都道府県_主治医 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_主治医 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt住所１_主治医 As System.Windows.Forms.TextBox
    Friend WithEvents grp計画作成日 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl選択リスト As System.Windows.Forms.Label
    Friend WithEvents chkPK_計画基準 As System.Windows.Forms.Label
    Friend WithEvents chkmサービス種別 As System.Windows.Forms.Label
    Friend WithEvents chkサービス区分 As System.Windows.Forms.Label
    Friend WithEvents chk保険者名 As System.Windows.Forms.Label
    Friend WithEvents chk利用者_住所2 As System.Windows.Forms.Label
    Friend WithEvents chk利用者_氏名 As System.Windows.Forms.Label
    Friend WithEvents chk支援事業所_名称 As System.Windows.Forms.Label
    Friend WithEvents chk計画書番号 As System.Windows.Forms.Label
End Class
