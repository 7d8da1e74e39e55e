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
        Me.grp職業.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp職業.Location = New System.Drawing.Point(485, 590)
        Me.grp職業.Name = "grp職業"
        Me.grp職業.Size = New System.Drawing.Size(465, 48)
        Me.grp職業.Text = "職業"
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
        Me.cmb支援事業所名.Location = New System.Drawing.Point(134, 646)
        Me.cmb支援事業所名.Name = "cmb支援事業所名"
        Me.cmb支援事業所名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb支援事業所名.Tag = "支援事業所_番号,varchar"
        Me.cmb支援事業所名.Size = New System.Drawing.Size(150, 20)
        '
        'hist職業
        '
        Me.grp職業.Controls.Add(Me.hist職業)
        Me.hist職業.Location = New System.Drawing.Point(8, 18)
        Me.hist職業.Name = "hist職業"
        Me.hist職業.Size = New System.Drawing.Size(200, 20)
        Me.hist職業.Tag = "職業,varchar"
        '
        'My家族図_画面用1
        '
        Me.grp基本.Controls.Add(Me.My家族図_画面用1)
        Me.My家族図_画面用1.Location = New System.Drawing.Point(134, 750)
        Me.My家族図_画面用1.Name = "My家族図_画面用1"
        Me.My家族図_画面用1.Tag = "家族図,varchar"
        Me.My家族図_画面用1.Size = New System.Drawing.Size(150, 20)
        Me.My家族図_画面用1.Text = "My家族図_画面用1"
        '
        'tel支援事業所
        '
        Me.grp基本.Controls.Add(Me.tel支援事業所)
        Me.tel支援事業所.Location = New System.Drawing.Point(134, 724)
        Me.tel支援事業所.Name = "tel支援事業所"
        Me.tel支援事業所.Size = New System.Drawing.Size(120, 19)
        Me.tel支援事業所.Tag = "支援事業所_TEL,varchar"
        '
        'DateS計画変更日
        '
        Me.grp計画作成日.Controls.Add(Me.DateS計画変更日)
        Me.DateS計画変更日.Location = New System.Drawing.Point(8, 18)
        Me.DateS計画変更日.Name = "DateS計画変更日"
        Me.DateS計画変更日.Tag = "計画基準日,datetime"
        Me.DateS計画変更日.Size = New System.Drawing.Size(125, 19)
        '
        'txt被保険者番号
        '
        Me.grp基本.Controls.Add(Me.txt被保険者番号)
        Me.txt被保険者番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保険者番号.Location = New System.Drawing.Point(134, 74)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(300, 19)
        Me.txt被保険者番号.Tag = "被保険者番号,varchar"
        '
        'zip本人
        '
        Me.grp基本.Controls.Add(Me.zip本人)
        Me.zip本人.Location = New System.Drawing.Point(134, 178)
        Me.zip本人.Name = "zip本人"
        Me.zip本人.Tag = "利用者_郵便番号,varchar"
        Me.zip本人.Size = New System.Drawing.Size(80, 19)
        '
        'hist都道府県_本人連絡先
        '
        Me.grp基本.Controls.Add(Me.hist都道府県_本人連絡先)
        Me.hist都道府県_本人連絡先.Location = New System.Drawing.Point(222, 178)
        Me.hist都道府県_本人連絡先.Name = "hist都道府県_本人連絡先"
        Me.hist都道府県_本人連絡先.Size = New System.Drawing.Size(200, 20)
        Me.hist都道府県_本人連絡先.Tag = "本人連絡先_都道府県,varchar"
        '
        'hist市区町村_本人連絡先
        '
        Me.grp基本.Controls.Add(Me.hist市区町村_本人連絡先)
        Me.hist市区町村_本人連絡先.Location = New System.Drawing.Point(134, 204)
        Me.hist市区町村_本人連絡先.Name = "hist市区町村_本人連絡先"
        Me.hist市区町村_本人連絡先.Size = New System.Drawing.Size(200, 20)
        Me.hist市区町村_本人連絡先.Tag = "本人連絡先_市区町村,varchar"
        '
        'txt住所１_本人連絡先
        '
        Me.grp基本.Controls.Add(Me.txt住所１_本人連絡先)
        Me.txt住所１_本人連絡先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_本人連絡先.Location = New System.Drawing.Point(134, 230)
        Me.txt住所１_本人連絡先.Name = "txt住所１_本人連絡先"
        Me.txt住所１_本人連絡先.Tag = "利用者_住所1,varchar"
        Me.txt住所１_本人連絡先.Size = New System.Drawing.Size(300, 19)
        '
        'MyTel1
        '
        Me.grp基本.Controls.Add(Me.MyTel1)
        Me.MyTel1.Location = New System.Drawing.Point(134, 256)
        Me.MyTel1.Name = "MyTel1"
        Me.MyTel1.Tag = "利用者_TEL,varchar"
        Me.MyTel1.Size = New System.Drawing.Size(120, 19)
        '
        'cmb緊急_氏名
        '
        Me.grp基本.Controls.Add(Me.cmb緊急_氏名)
        Me.cmb緊急_氏名.Location = New System.Drawing.Point(134, 282)
        Me.cmb緊急_氏名.Name = "cmb緊急_氏名"
        Me.cmb緊急_氏名.Size = New System.Drawing.Size(200, 20)
        Me.cmb緊急_氏名.Tag = "緊急連絡先_氏名,varchar"
        '
        'cmb緊急_続柄
        '
        Me.grp基本.Controls.Add(Me.cmb緊急_続柄)
        Me.cmb緊急_続柄.Location = New System.Drawing.Point(134, 308)
        Me.cmb緊急_続柄.Name = "cmb緊急_続柄"
        Me.cmb緊急_続柄.Size = New System.Drawing.Size(200, 20)
        Me.cmb緊急_続柄.Tag = "緊急連絡先_続柄,varchar"
        '
        'zip緊急
        '
        Me.grp基本.Controls.Add(Me.zip緊急)
        Me.zip緊急.Location = New System.Drawing.Point(134, 334)
        Me.zip緊急.Name = "zip緊急"
        Me.zip緊急.Size = New System.Drawing.Size(80, 19)
        Me.zip緊急.Tag = "緊急連絡先_郵便番号,varchar"
        '
        'hist都道府県_緊急
        '
        Me.grp基本.Controls.Add(Me.hist都道府県_緊急)
        Me.hist都道府県_緊急.Location = New System.Drawing.Point(222, 334)
        Me.hist都道府県_緊急.Name = "hist都道府県_緊急"
        Me.hist都道府県_緊急.Tag = "緊急連絡先_住所1,varchar"
        Me.hist都道府県_緊急.Size = New System.Drawing.Size(200, 20)
        '
        'hist市区町村_緊急
        '
        Me.grp基本.Controls.Add(Me.hist市区町村_緊急)
        Me.hist市区町村_緊急.Location = New System.Drawing.Point(134, 360)
        Me.hist市区町村_緊急.Name = "hist市区町村_緊急"
        Me.hist市区町村_緊急.Tag = "緊急連絡先_住所2,varchar"
        Me.hist市区町村_緊急.Size = New System.Drawing.Size(200, 20)
        '
        'txt緊急住所
        '
        Me.grp基本.Controls.Add(Me.txt緊急住所)
        Me.txt緊急住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt緊急住所.Location = New System.Drawing.Point(134, 386)
        Me.txt緊急住所.Name = "txt緊急住所"
        Me.txt緊急住所.Tag = "緊急連絡先_住所3,varchar"
        Me.txt緊急住所.Size = New System.Drawing.Size(300, 19)
        '
        'tel緊急
        '
        Me.grp基本.Controls.Add(Me.tel緊急)
        Me.tel緊急.Location = New System.Drawing.Point(134, 412)
        Me.tel緊急.Name = "tel緊急"
        Me.tel緊急.Size = New System.Drawing.Size(120, 19)
        Me.tel緊急.Tag = "緊急連絡先_TEL,varchar"
        '
        'cmb担当ケアマネ
        '
        Me.grp基本.Controls.Add(Me.cmb担当ケアマネ)
        Me.cmb担当ケアマネ.Location = New System.Drawing.Point(134, 698)
        Me.cmb担当ケアマネ.Name = "cmb担当ケアマネ"
        Me.cmb担当ケアマネ.Tag = "支援事業所_ケアマネ,varchar"
        Me.cmb担当ケアマネ.Size = New System.Drawing.Size(200, 20)
        '
        'cmb事業所
        '
        Me.grp基本.Controls.Add(Me.cmb事業所)
        Me.cmb事業所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb事業所.Location = New System.Drawing.Point(134, 672)
        Me.cmb事業所.Name = "cmb事業所"
        Me.cmb事業所.Size = New System.Drawing.Size(150, 20)
        '
        'Cmb要介護度
        '
        Me.grp基本.Controls.Add(Me.Cmb要介護度)
        Me.Cmb要介護度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb要介護度.Location = New System.Drawing.Point(134, 126)
        Me.Cmb要介護度.Name = "Cmb要介護度"
        Me.Cmb要介護度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb要介護度.Tag = "要介護度,varchar"
        Me.Cmb要介護度.Size = New System.Drawing.Size(150, 20)
        '
        'cmb保険者
        '
        Me.grp基本.Controls.Add(Me.cmb保険者)
        Me.cmb保険者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb保険者.Location = New System.Drawing.Point(134, 100)
        Me.cmb保険者.Name = "cmb保険者"
        Me.cmb保険者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb保険者.Tag = "保険者番号,varchar"
        Me.cmb保険者.Size = New System.Drawing.Size(150, 20)
        '
        'Date有効FROM
        '
        Me.grp基本.Controls.Add(Me.Date有効FROM)
        Me.Date有効FROM.Location = New System.Drawing.Point(134, 152)
        Me.Date有効FROM.Name = "Date有効FROM"
        Me.Date有効FROM.Tag = "認定有効期間開始,datetime"
        Me.Date有効FROM.Size = New System.Drawing.Size(125, 19)
        '
        'Date有効TO
        '
        Me.grp基本.Controls.Add(Me.Date有効TO)
        Me.Date有効TO.Location = New System.Drawing.Point(274, 152)
        Me.Date有効TO.Name = "Date有効TO"
        Me.Date有効TO.Tag = "認定有効期間終了,datetime"
        Me.Date有効TO.Size = New System.Drawing.Size(125, 19)
        '
        'MyHistoryCombo1
        '
        Me.grp基本.Controls.Add(Me.MyHistoryCombo1)
        Me.MyHistoryCombo1.Location = New System.Drawing.Point(134, 438)
        Me.MyHistoryCombo1.Name = "MyHistoryCombo1"
        Me.MyHistoryCombo1.Tag = "主治医_病院名1,varchar"
        Me.MyHistoryCombo1.Size = New System.Drawing.Size(200, 20)
        '
        'hist主治医師名
        '
        Me.grp基本.Controls.Add(Me.hist主治医師名)
        Me.hist主治医師名.Location = New System.Drawing.Point(134, 490)
        Me.hist主治医師名.Name = "hist主治医師名"
        Me.hist主治医師名.Tag = "主治医_医師名,varchar"
        Me.hist主治医師名.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox11
        '
        Me.grp基本.Controls.Add(Me.TextBox11)
        Me.TextBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(134, 464)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Tag = "主治医_病院名2,varchar"
        Me.TextBox11.Size = New System.Drawing.Size(300, 19)
        '
        'tel主治医
        '
        Me.grp基本.Controls.Add(Me.tel主治医)
        Me.tel主治医.Location = New System.Drawing.Point(134, 516)
        Me.tel主治医.Name = "tel主治医"
        Me.tel主治医.Size = New System.Drawing.Size(120, 19)
        Me.tel主治医.Tag = "主治医_TEL,varchar"
        '
        'fax主治医
        '
        Me.grp基本.Controls.Add(Me.fax主治医)
        Me.fax主治医.Location = New System.Drawing.Point(134, 542)
        Me.fax主治医.Name = "fax主治医"
        Me.fax主治医.Size = New System.Drawing.Size(120, 19)
        Me.fax主治医.Tag = "主治医_FAX,varchar"
        '
        'zip主治医
        '
        Me.grp基本.Controls.Add(Me.zip主治医)
        Me.zip主治医.Location = New System.Drawing.Point(134, 568)
        Me.zip主治医.Name = "zip主治医"
        Me.zip主治医.Size = New System.Drawing.Size(80, 19)
        Me.zip主治医.Tag = "主治医住所_郵便番号,varchar"
        '
        'hist都道府県_主治医
        '
        Me.grp基本.Controls.Add(Me.hist都道府県_主治医)
        Me.hist都道府県_主治医.Location = New System.Drawing.Point(222, 568)
        Me.hist都道府県_主治医.Name = "hist都道府県_主治医"
        Me.hist都道府県_主治医.Size = New System.Drawing.Size(200, 20)
        Me.hist都道府県_主治医.Tag = "主治医住所_都道府県,varchar"
        '
        'hist市区町村_主治医
        '
        Me.grp基本.Controls.Add(Me.hist市区町村_主治医)
        Me.hist市区町村_主治医.Location = New System.Drawing.Point(134, 594)
        Me.hist市区町村_主治医.Name = "hist市区町村_主治医"
        Me.hist市区町村_主治医.Size = New System.Drawing.Size(200, 20)
        Me.hist市区町村_主治医.Tag = "主治医住所_市区町村,varchar"
        '
        'txt住所１_主治医
        '
        Me.grp基本.Controls.Add(Me.txt住所１_主治医)
        Me.txt住所１_主治医.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt住所１_主治医.Location = New System.Drawing.Point(134, 620)
        Me.txt住所１_主治医.Name = "txt住所１_主治医"
        Me.txt住所１_主治医.Tag = "主治医住所_その他,varchar"
        Me.txt住所１_主治医.Size = New System.Drawing.Size(300, 19)
        '
        'lbltxt被保険者番号
        '
        Me.lbltxt被保険者番号 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lbltxt被保険者番号)
        Me.lbltxt被保険者番号.AutoSize = True
        Me.lbltxt被保険者番号.Location = New System.Drawing.Point(8, 77)
        Me.lbltxt被保険者番号.Name = "lbltxt被保険者番号"
        Me.lbltxt被保険者番号.Text = "被保険者番号"
        '
        'lblcmb保険者
        '
        Me.lblcmb保険者 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblcmb保険者)
        Me.lblcmb保険者.AutoSize = True
        Me.lblcmb保険者.Location = New System.Drawing.Point(8, 103)
        Me.lblcmb保険者.Name = "lblcmb保険者"
        Me.lblcmb保険者.Text = "保険者番号"
        '
        'lblCmb要介護度
        '
        Me.lblCmb要介護度 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblCmb要介護度)
        Me.lblCmb要介護度.AutoSize = True
        Me.lblCmb要介護度.Location = New System.Drawing.Point(8, 129)
        Me.lblCmb要介護度.Name = "lblCmb要介護度"
        Me.lblCmb要介護度.Text = "要介護度"
        '
        'lblDate有効FROM
        '
        Me.lblDate有効FROM = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblDate有効FROM)
        Me.lblDate有効FROM.AutoSize = True
        Me.lblDate有効FROM.Location = New System.Drawing.Point(8, 155)
        Me.lblDate有効FROM.Name = "lblDate有効FROM"
        Me.lblDate有効FROM.Text = "認定の有効期間"
        '
        'lblzip本人
        '
        Me.lblzip本人 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblzip本人)
        Me.lblzip本人.AutoSize = True
        Me.lblzip本人.Location = New System.Drawing.Point(8, 181)
        Me.lblzip本人.Name = "lblzip本人"
        Me.lblzip本人.Text = "住所 〒・都道府県"
        '
        'lblhist市区町村_本人連絡先
        '
        Me.lblhist市区町村_本人連絡先 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblhist市区町村_本人連絡先)
        Me.lblhist市区町村_本人連絡先.AutoSize = True
        Me.lblhist市区町村_本人連絡先.Location = New System.Drawing.Point(8, 207)
        Me.lblhist市区町村_本人連絡先.Name = "lblhist市区町村_本人連絡先"
        Me.lblhist市区町村_本人連絡先.Text = "住所 市区町村"
        '
        'lbltxt住所１_本人連絡先
        '
        Me.lbltxt住所１_本人連絡先 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lbltxt住所１_本人連絡先)
        Me.lbltxt住所１_本人連絡先.AutoSize = True
        Me.lbltxt住所１_本人連絡先.Location = New System.Drawing.Point(8, 233)
        Me.lbltxt住所１_本人連絡先.Name = "lbltxt住所１_本人連絡先"
        Me.lbltxt住所１_本人連絡先.Text = "住所"
        '
        'lblMyTel1
        '
        Me.lblMyTel1 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblMyTel1)
        Me.lblMyTel1.AutoSize = True
        Me.lblMyTel1.Location = New System.Drawing.Point(8, 259)
        Me.lblMyTel1.Name = "lblMyTel1"
        Me.lblMyTel1.Text = "電話番号"
        '
        'lblcmb緊急_氏名
        '
        Me.lblcmb緊急_氏名 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblcmb緊急_氏名)
        Me.lblcmb緊急_氏名.AutoSize = True
        Me.lblcmb緊急_氏名.Location = New System.Drawing.Point(8, 285)
        Me.lblcmb緊急_氏名.Name = "lblcmb緊急_氏名"
        Me.lblcmb緊急_氏名.Text = "連絡先 氏名"
        '
        'lblcmb緊急_続柄
        '
        Me.lblcmb緊急_続柄 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblcmb緊急_続柄)
        Me.lblcmb緊急_続柄.AutoSize = True
        Me.lblcmb緊急_続柄.Location = New System.Drawing.Point(8, 311)
        Me.lblcmb緊急_続柄.Name = "lblcmb緊急_続柄"
        Me.lblcmb緊急_続柄.Text = "連絡先 続柄"
        '
        'lblzip緊急
        '
        Me.lblzip緊急 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblzip緊急)
        Me.lblzip緊急.AutoSize = True
        Me.lblzip緊急.Location = New System.Drawing.Point(8, 337)
        Me.lblzip緊急.Name = "lblzip緊急"
        Me.lblzip緊急.Text = "連絡先 〒・住所1"
        '
        'lblhist市区町村_緊急
        '
        Me.lblhist市区町村_緊急 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblhist市区町村_緊急)
        Me.lblhist市区町村_緊急.AutoSize = True
        Me.lblhist市区町村_緊急.Location = New System.Drawing.Point(8, 363)
        Me.lblhist市区町村_緊急.Name = "lblhist市区町村_緊急"
        Me.lblhist市区町村_緊急.Text = "連絡先 住所2"
        '
        'lbltxt緊急住所
        '
        Me.lbltxt緊急住所 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lbltxt緊急住所)
        Me.lbltxt緊急住所.AutoSize = True
        Me.lbltxt緊急住所.Location = New System.Drawing.Point(8, 389)
        Me.lbltxt緊急住所.Name = "lbltxt緊急住所"
        Me.lbltxt緊急住所.Text = "連絡先 住所3"
        '
        'lbltel緊急
        '
        Me.lbltel緊急 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lbltel緊急)
        Me.lbltel緊急.AutoSize = True
        Me.lbltel緊急.Location = New System.Drawing.Point(8, 415)
        Me.lbltel緊急.Name = "lbltel緊急"
        Me.lbltel緊急.Text = "連絡先 電話番号"
        '
        'lblMyHistoryCombo1
        '
        Me.lblMyHistoryCombo1 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblMyHistoryCombo1)
        Me.lblMyHistoryCombo1.AutoSize = True
        Me.lblMyHistoryCombo1.Location = New System.Drawing.Point(8, 441)
        Me.lblMyHistoryCombo1.Name = "lblMyHistoryCombo1"
        Me.lblMyHistoryCombo1.Text = "医療機関名"
        '
        'lblTextBox11
        '
        Me.lblTextBox11 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblTextBox11)
        Me.lblTextBox11.AutoSize = True
        Me.lblTextBox11.Location = New System.Drawing.Point(8, 467)
        Me.lblTextBox11.Name = "lblTextBox11"
        Me.lblTextBox11.Text = "医療機関名2"
        '
        'lblhist主治医師名
        '
        Me.lblhist主治医師名 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblhist主治医師名)
        Me.lblhist主治医師名.AutoSize = True
        Me.lblhist主治医師名.Location = New System.Drawing.Point(8, 493)
        Me.lblhist主治医師名.Name = "lblhist主治医師名"
        Me.lblhist主治医師名.Text = "主治医名"
        '
        'lbltel主治医
        '
        Me.lbltel主治医 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lbltel主治医)
        Me.lbltel主治医.AutoSize = True
        Me.lbltel主治医.Location = New System.Drawing.Point(8, 519)
        Me.lbltel主治医.Name = "lbltel主治医"
        Me.lbltel主治医.Text = "主治医 電話番号"
        '
        'lblfax主治医
        '
        Me.lblfax主治医 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblfax主治医)
        Me.lblfax主治医.AutoSize = True
        Me.lblfax主治医.Location = New System.Drawing.Point(8, 545)
        Me.lblfax主治医.Name = "lblfax主治医"
        Me.lblfax主治医.Text = "主治医 FAX"
        '
        'lblzip主治医
        '
        Me.lblzip主治医 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblzip主治医)
        Me.lblzip主治医.AutoSize = True
        Me.lblzip主治医.Location = New System.Drawing.Point(8, 571)
        Me.lblzip主治医.Name = "lblzip主治医"
        Me.lblzip主治医.Text = "主治医 〒・都道府県"
        '
        'lblhist市区町村_主治医
        '
        Me.lblhist市区町村_主治医 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblhist市区町村_主治医)
        Me.lblhist市区町村_主治医.AutoSize = True
        Me.lblhist市区町村_主治医.Location = New System.Drawing.Point(8, 597)
        Me.lblhist市区町村_主治医.Name = "lblhist市区町村_主治医"
        Me.lblhist市区町村_主治医.Text = "主治医 市区町村"
        '
        'lbltxt住所１_主治医
        '
        Me.lbltxt住所１_主治医 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lbltxt住所１_主治医)
        Me.lbltxt住所１_主治医.AutoSize = True
        Me.lbltxt住所１_主治医.Location = New System.Drawing.Point(8, 623)
        Me.lbltxt住所１_主治医.Name = "lbltxt住所１_主治医"
        Me.lbltxt住所１_主治医.Text = "主治医 住所"
        '
        'lblcmb支援事業所名
        '
        Me.lblcmb支援事業所名 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblcmb支援事業所名)
        Me.lblcmb支援事業所名.AutoSize = True
        Me.lblcmb支援事業所名.Location = New System.Drawing.Point(8, 649)
        Me.lblcmb支援事業所名.Name = "lblcmb支援事業所名"
        Me.lblcmb支援事業所名.Text = "居宅介護支援事業所名"
        '
        'lblcmb事業所
        '
        Me.lblcmb事業所 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblcmb事業所)
        Me.lblcmb事業所.AutoSize = True
        Me.lblcmb事業所.Location = New System.Drawing.Point(8, 675)
        Me.lblcmb事業所.Name = "lblcmb事業所"
        Me.lblcmb事業所.Text = "事業所"
        '
        'lblcmb担当ケアマネ
        '
        Me.lblcmb担当ケアマネ = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblcmb担当ケアマネ)
        Me.lblcmb担当ケアマネ.AutoSize = True
        Me.lblcmb担当ケアマネ.Location = New System.Drawing.Point(8, 701)
        Me.lblcmb担当ケアマネ.Name = "lblcmb担当ケアマネ"
        Me.lblcmb担当ケアマネ.Text = "担当ケアマネジャー"
        '
        'lbltel支援事業所
        '
        Me.lbltel支援事業所 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lbltel支援事業所)
        Me.lbltel支援事業所.AutoSize = True
        Me.lbltel支援事業所.Location = New System.Drawing.Point(8, 727)
        Me.lbltel支援事業所.Name = "lbltel支援事業所"
        Me.lbltel支援事業所.Text = "事業所 TEL"
        '
        'lblMy家族図_画面用1
        '
        Me.lblMy家族図_画面用1 = New System.Windows.Forms.Label()
        Me.grp基本.Controls.Add(Me.lblMy家族図_画面用1)
        Me.lblMy家族図_画面用1.AutoSize = True
        Me.lblMy家族図_画面用1.Location = New System.Drawing.Point(8, 753)
        Me.lblMy家族図_画面用1.Name = "lblMy家族図_画面用1"
        Me.lblMy家族図_画面用1.Text = "家族構成図"
        Me.grp基本.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp基本.Location = New System.Drawing.Point(10, 180)
        Me.grp基本.Name = "grp基本"
        Me.grp基本.Size = New System.Drawing.Size(465, 784)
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
    Friend WithEvents lbltxt被保険者番号 As System.Windows.Forms.Label
    Friend WithEvents lblcmb保険者 As System.Windows.Forms.Label
    Friend WithEvents lblCmb要介護度 As System.Windows.Forms.Label
    Friend WithEvents lblDate有効FROM As System.Windows.Forms.Label
    Friend WithEvents lblzip本人 As System.Windows.Forms.Label
    Friend WithEvents lblhist市区町村_本人連絡先 As System.Windows.Forms.Label
    Friend WithEvents lbltxt住所１_本人連絡先 As System.Windows.Forms.Label
    Friend WithEvents lblMyTel1 As System.Windows.Forms.Label
    Friend WithEvents lblcmb緊急_氏名 As System.Windows.Forms.Label
    Friend WithEvents lblcmb緊急_続柄 As System.Windows.Forms.Label
    Friend WithEvents lblzip緊急 As System.Windows.Forms.Label
    Friend WithEvents lblhist市区町村_緊急 As System.Windows.Forms.Label
    Friend WithEvents lbltxt緊急住所 As System.Windows.Forms.Label
    Friend WithEvents lbltel緊急 As System.Windows.Forms.Label
    Friend WithEvents lblMyHistoryCombo1 As System.Windows.Forms.Label
    Friend WithEvents lblTextBox11 As System.Windows.Forms.Label
    Friend WithEvents lblhist主治医師名 As System.Windows.Forms.Label
    Friend WithEvents lbltel主治医 As System.Windows.Forms.Label
    Friend WithEvents lblfax主治医 As System.Windows.Forms.Label
    Friend WithEvents lblzip主治医 As System.Windows.Forms.Label
    Friend WithEvents lblhist市区町村_主治医 As System.Windows.Forms.Label
    Friend WithEvents lbltxt住所１_主治医 As System.Windows.Forms.Label
    Friend WithEvents lblcmb支援事業所名 As System.Windows.Forms.Label
    Friend WithEvents lblcmb事業所 As System.Windows.Forms.Label
    Friend WithEvents lblcmb担当ケアマネ As System.Windows.Forms.Label
    Friend WithEvents lbltel支援事業所 As System.Windows.Forms.Label
    Friend WithEvents lblMy家族図_画面用1 As System.Windows.Forms.Label
End Class
