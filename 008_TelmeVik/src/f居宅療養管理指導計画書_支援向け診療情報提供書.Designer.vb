<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f居宅療養管理指導計画書_支援向け診療情報提供書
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
    ' The header (client, save/print, month, page bar, date, physician) stays put; the sections scroll in Panel3:
    ' the recipient on top, then the left column gb2-gb5 and the right column gb6, gb7, gb10, gb8, gb9, which the
    ' client class restacks when a text box grows. Each section's boxes stand inside its group.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        'header
        Me.My利用者パネル1 = New My利用者パネル() With {.Name = "My利用者パネル1", .Location = New Point(18, 45), .Size = New Size(712, 56)}
        Me.btn保存 = New Button() With {.Name = "btn保存", .Tag = "保存", .Text = "保存", .Location = New Point(799, 45), .Size = New Size(59, 22)}
        Me.btn印刷 = New Button() With {.Name = "btn印刷", .Tag = "印刷", .Text = "印刷", .Location = New Point(860, 45), .Size = New Size(59, 22)}
        Me.cmb計画作成日 = New ComboBox() With {.Name = "cmb計画作成日", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(839, 83), .Size = New Size(145, 20)}
        Me.My療養管理_医師向け_計画書PageButton1 = New My療養管理_医師向け_計画書PageButton() With {.Name = "My療養管理_医師向け_計画書PageButton1", .Location = New Point(18, 106), .Size = New Size(604, 42)}
        Me.lbl作成年月日 = New Label() With {.Text = "作成年月日", .AutoSize = True, .Location = New Point(20, 160)}
        Me.date作成年月日 = New MyDate() With {.Name = "date作成年月日", .Tag = "作成年月日,datetime", .Location = New Point(90, 157), .Size = New Size(125, 19)}
        Me.btn計画書から取得 = New Button() With {.Name = "btn計画書から取得", .Text = "計画書から取得", .Location = New Point(230, 155), .Size = New Size(110, 22)}
        Me.lbl医師名 = New Label() With {.Text = "担当医師名", .AutoSize = True, .Location = New Point(700, 160)}
        Me.cmb担当者 = New ComboBox() With {.Name = "cmb担当者", .Tag = "医師名,varchar,24", .Location = New Point(770, 157), .Size = New Size(150, 20)}
        Me.Panel3 = New Panel() With {.Name = "Panel3", .AutoScroll = True, .BorderStyle = BorderStyle.Fixed3D, .Location = New Point(20, 184), .Size = New Size(964, 456)}
        Me.Controls.AddRange(New Control() {Me.My利用者パネル1, Me.btn保存, Me.btn印刷, Me.cmb計画作成日, Me.My療養管理_医師向け_計画書PageButton1, Me.lbl作成年月日, Me.date作成年月日, Me.btn計画書から取得, Me.lbl医師名, Me.cmb担当者, Me.Panel3})
        'recipient (居宅介護支援事業者)
        Me.gb送付先 = New GroupBox() With {.Name = "gb送付先", .Text = "送付先（居宅介護支援事業者）", .Location = New Point(4, 4), .Size = New Size(926, 100)}
        Me.cmb支援事業者 = New ComboBox() With {.Name = "cmb支援事業者", .DropDownStyle = ComboBoxStyle.DropDownList, .Tag = "送付先,varchar,10", .Location = New Point(10, 20), .Size = New Size(260, 20)}
        Me.btn事業所情報から取得 = New Button() With {.Name = "btn事業所情報から取得", .Text = "事業所情報から取得", .Location = New Point(276, 19), .Size = New Size(130, 22)}
        Me.lbl担当者 = New Label() With {.Text = "担当者", .AutoSize = True, .Location = New Point(420, 23)}
        Me.hist支援事業者_担当者 = New MyHistoryCombo() With {.Name = "hist支援事業者_担当者", .Tag = "送付先担当者,varchar", .Location = New Point(468, 20), .Size = New Size(160, 20)}
        Me.lbl郵便番号 = New Label() With {.Text = "〒", .AutoSize = True, .Location = New Point(10, 49)}
        Me.zip支援事業者 = New cMy郵便番号() With {.Name = "zip支援事業者", .Tag = "送付先住所_郵便番号,varchar", .Location = New Point(26, 46), .Size = New Size(80, 19)}
        Me.hist都道府県_支援事業者 = New MyHistoryCombo() With {.Name = "hist都道府県_支援事業者", .Tag = "送付先住所_都道府県,varchar", .Location = New Point(112, 46), .Size = New Size(90, 20)}
        Me.hist市区町村_支援事業者 = New MyHistoryCombo() With {.Name = "hist市区町村_支援事業者", .Tag = "送付先住所_市区町村,varchar", .Location = New Point(208, 46), .Size = New Size(150, 20)}
        Me.txt支援事業者_住所_その他1 = New TextBox() With {.Name = "txt支援事業者_住所_その他1", .Tag = "送付先住所_その他,varchar", .Location = New Point(364, 46), .Size = New Size(300, 19)}
        Me.txt支援事業者_住所_その他2 = New TextBox() With {.Name = "txt支援事業者_住所_その他2", .Tag = "送付先住所_その他2,varchar", .Location = New Point(364, 70), .Size = New Size(300, 19)}
        Me.lblTEL = New Label() With {.Text = "TEL", .AutoSize = True, .Location = New Point(676, 49)}
        Me.tel支援事業者 = New MyTel() With {.Name = "tel支援事業者", .Tag = "送付先TEL,varchar", .Location = New Point(706, 46), .Size = New Size(110, 19)}
        Me.lblFAX = New Label() With {.Text = "FAX", .AutoSize = True, .Location = New Point(676, 73)}
        Me.fax支援事業者 = New MyTel() With {.Name = "fax支援事業者", .Tag = "送付先FAX,varchar", .Location = New Point(706, 70), .Size = New Size(110, 19)}
        Me.gb送付先.Controls.AddRange(New Control() {Me.cmb支援事業者, Me.btn事業所情報から取得, Me.lbl担当者, Me.hist支援事業者_担当者, Me.lbl郵便番号, Me.zip支援事業者, Me.hist都道府県_支援事業者, Me.hist市区町村_支援事業者, Me.txt支援事業者_住所_その他1, Me.txt支援事業者_住所_その他2, Me.lblTEL, Me.tel支援事業者, Me.lblFAX, Me.fax支援事業者})
        'left column: gb2-gb5
        Me.gb2 = New GroupBox() With {.Name = "gb2", .Text = "傷病名", .Location = New Point(4, 112), .Size = New Size(460, 100)}
        Me.tb2 = New TransTextbox() With {.Name = "tb2", .Tag = "傷病名,varchar", .Location = New Point(8, 18), .Size = New Size(444, 72)}
        Me.gb2.Controls.AddRange(New Control() {Me.tb2})
        Me.gb3 = New GroupBox() With {.Name = "gb3", .Text = "寝たきり度（該当するものに○）", .Location = New Point(4, 222), .Size = New Size(460, 48)}
        Me.rb寝たきり度_正常 = New RadioButton() With {.Name = "rb寝たきり度_正常", .Text = "正常", .Tag = "寝たきり度,varchar,10,正常", .Location = New Point(8, 20), .Size = New Size(54, 16)}
        Me.rb寝たきり度_J1 = New RadioButton() With {.Name = "rb寝たきり度_J1", .Text = "J1", .Tag = "寝たきり度,varchar,10,J1", .Location = New Point(64, 20), .Size = New Size(46, 16)}
        Me.rb寝たきり度_J2 = New RadioButton() With {.Name = "rb寝たきり度_J2", .Text = "J2", .Tag = "寝たきり度,varchar,10,J2", .Location = New Point(112, 20), .Size = New Size(46, 16)}
        Me.rb寝たきり度_A1 = New RadioButton() With {.Name = "rb寝たきり度_A1", .Text = "A1", .Tag = "寝たきり度,varchar,10,A1", .Location = New Point(160, 20), .Size = New Size(46, 16)}
        Me.rb寝たきり度_A2 = New RadioButton() With {.Name = "rb寝たきり度_A2", .Text = "A2", .Tag = "寝たきり度,varchar,10,A2", .Location = New Point(208, 20), .Size = New Size(46, 16)}
        Me.rb寝たきり度_B1 = New RadioButton() With {.Name = "rb寝たきり度_B1", .Text = "B1", .Tag = "寝たきり度,varchar,10,B1", .Location = New Point(256, 20), .Size = New Size(46, 16)}
        Me.rb寝たきり度_B2 = New RadioButton() With {.Name = "rb寝たきり度_B2", .Text = "B2", .Tag = "寝たきり度,varchar,10,B2", .Location = New Point(304, 20), .Size = New Size(46, 16)}
        Me.rb寝たきり度_C1 = New RadioButton() With {.Name = "rb寝たきり度_C1", .Text = "C1", .Tag = "寝たきり度,varchar,10,C1", .Location = New Point(352, 20), .Size = New Size(46, 16)}
        Me.rb寝たきり度_C2 = New RadioButton() With {.Name = "rb寝たきり度_C2", .Text = "C2", .Tag = "寝たきり度,varchar,10,C2", .Location = New Point(400, 20), .Size = New Size(46, 16)}
        Me.gb3.Controls.AddRange(New Control() {Me.rb寝たきり度_正常, Me.rb寝たきり度_J1, Me.rb寝たきり度_J2, Me.rb寝たきり度_A1, Me.rb寝たきり度_A2, Me.rb寝たきり度_B1, Me.rb寝たきり度_B2, Me.rb寝たきり度_C1, Me.rb寝たきり度_C2})
        Me.gb4 = New GroupBox() With {.Name = "gb4", .Text = "認知症老人の日常生活自立度（該当するものに○）", .Location = New Point(4, 280), .Size = New Size(460, 48)}
        Me.rb自立度_正常 = New RadioButton() With {.Name = "rb自立度_正常", .Text = "正常", .Tag = "日常生活自立度,varchar,10,正常", .Location = New Point(8, 20), .Size = New Size(54, 16)}
        Me.rb自立度_Ⅰ = New RadioButton() With {.Name = "rb自立度_Ⅰ", .Text = "Ⅰ", .Tag = "日常生活自立度,varchar,10,Ⅰ", .Location = New Point(64, 20), .Size = New Size(46, 16)}
        Me.rb自立度_Ⅱa = New RadioButton() With {.Name = "rb自立度_Ⅱa", .Text = "Ⅱa", .Tag = "日常生活自立度,varchar,10,Ⅱa", .Location = New Point(112, 20), .Size = New Size(46, 16)}
        Me.rb自立度_Ⅱb = New RadioButton() With {.Name = "rb自立度_Ⅱb", .Text = "Ⅱb", .Tag = "日常生活自立度,varchar,10,Ⅱb", .Location = New Point(160, 20), .Size = New Size(46, 16)}
        Me.rb自立度_Ⅲa = New RadioButton() With {.Name = "rb自立度_Ⅲa", .Text = "Ⅲa", .Tag = "日常生活自立度,varchar,10,Ⅲa", .Location = New Point(208, 20), .Size = New Size(46, 16)}
        Me.rb自立度_Ⅲb = New RadioButton() With {.Name = "rb自立度_Ⅲb", .Text = "Ⅲb", .Tag = "日常生活自立度,varchar,10,Ⅲb", .Location = New Point(256, 20), .Size = New Size(46, 16)}
        Me.rb自立度_Ⅳ = New RadioButton() With {.Name = "rb自立度_Ⅳ", .Text = "Ⅳ", .Tag = "日常生活自立度,varchar,10,Ⅳ", .Location = New Point(304, 20), .Size = New Size(46, 16)}
        Me.rb自立度_Ｍ = New RadioButton() With {.Name = "rb自立度_Ｍ", .Text = "Ｍ", .Tag = "日常生活自立度,varchar,10,Ｍ", .Location = New Point(352, 20), .Size = New Size(46, 16)}
        Me.gb4.Controls.AddRange(New Control() {Me.rb自立度_正常, Me.rb自立度_Ⅰ, Me.rb自立度_Ⅱa, Me.rb自立度_Ⅱb, Me.rb自立度_Ⅲa, Me.rb自立度_Ⅲb, Me.rb自立度_Ⅳ, Me.rb自立度_Ｍ})
        Me.gb5 = New GroupBox() With {.Name = "gb5", .Text = "日常生活活動（ＡＤＬ）の状況（該当するものに○）", .Location = New Point(4, 338), .Size = New Size(460, 166)}
        Me.gb5_1 = New GroupBox() With {.Name = "gb5_1", .Text = "移動", .Location = New Point(8, 18), .Size = New Size(218, 44)}
        Me.rb移動_自立 = New RadioButton() With {.Name = "rb移動_自立", .Text = "自立", .Tag = "ADL_移動,varchar,10,自立", .Location = New Point(8, 18), .Size = New Size(50, 16)}
        Me.rb移動_一部介助 = New RadioButton() With {.Name = "rb移動_一部介助", .Text = "一部介助", .Tag = "ADL_移動,varchar,10,一部介助", .Location = New Point(60, 18), .Size = New Size(78, 16)}
        Me.rb移動_全面介助 = New RadioButton() With {.Name = "rb移動_全面介助", .Text = "全面介助", .Tag = "ADL_移動,varchar,10,全面介助", .Location = New Point(140, 18), .Size = New Size(74, 16)}
        Me.gb5_1.Controls.AddRange(New Control() {Me.rb移動_自立, Me.rb移動_一部介助, Me.rb移動_全面介助})
        Me.gb5_2 = New GroupBox() With {.Name = "gb5_2", .Text = "食事", .Location = New Point(234, 18), .Size = New Size(218, 44)}
        Me.rb食事_自立 = New RadioButton() With {.Name = "rb食事_自立", .Text = "自立", .Tag = "ADL_食事,varchar,10,自立", .Location = New Point(8, 18), .Size = New Size(50, 16)}
        Me.rb食事_一部介助 = New RadioButton() With {.Name = "rb食事_一部介助", .Text = "一部介助", .Tag = "ADL_食事,varchar,10,一部介助", .Location = New Point(60, 18), .Size = New Size(78, 16)}
        Me.rb食事_全面介助 = New RadioButton() With {.Name = "rb食事_全面介助", .Text = "全面介助", .Tag = "ADL_食事,varchar,10,全面介助", .Location = New Point(140, 18), .Size = New Size(74, 16)}
        Me.gb5_2.Controls.AddRange(New Control() {Me.rb食事_自立, Me.rb食事_一部介助, Me.rb食事_全面介助})
        Me.gb5_3 = New GroupBox() With {.Name = "gb5_3", .Text = "排泄", .Location = New Point(8, 66), .Size = New Size(218, 44)}
        Me.rb排泄_自立 = New RadioButton() With {.Name = "rb排泄_自立", .Text = "自立", .Tag = "ADL_排泄,varchar,10,自立", .Location = New Point(8, 18), .Size = New Size(50, 16)}
        Me.rb排泄_一部介助 = New RadioButton() With {.Name = "rb排泄_一部介助", .Text = "一部介助", .Tag = "ADL_排泄,varchar,10,一部介助", .Location = New Point(60, 18), .Size = New Size(78, 16)}
        Me.rb排泄_全面介助 = New RadioButton() With {.Name = "rb排泄_全面介助", .Text = "全面介助", .Tag = "ADL_排泄,varchar,10,全面介助", .Location = New Point(140, 18), .Size = New Size(74, 16)}
        Me.gb5_3.Controls.AddRange(New Control() {Me.rb排泄_自立, Me.rb排泄_一部介助, Me.rb排泄_全面介助})
        Me.gb5_4 = New GroupBox() With {.Name = "gb5_4", .Text = "入浴", .Location = New Point(234, 66), .Size = New Size(218, 44)}
        Me.rb入浴_自立 = New RadioButton() With {.Name = "rb入浴_自立", .Text = "自立", .Tag = "ADL_入浴,varchar,10,自立", .Location = New Point(8, 18), .Size = New Size(50, 16)}
        Me.rb入浴_一部介助 = New RadioButton() With {.Name = "rb入浴_一部介助", .Text = "一部介助", .Tag = "ADL_入浴,varchar,10,一部介助", .Location = New Point(60, 18), .Size = New Size(78, 16)}
        Me.rb入浴_全面介助 = New RadioButton() With {.Name = "rb入浴_全面介助", .Text = "全面介助", .Tag = "ADL_入浴,varchar,10,全面介助", .Location = New Point(140, 18), .Size = New Size(74, 16)}
        Me.gb5_4.Controls.AddRange(New Control() {Me.rb入浴_自立, Me.rb入浴_一部介助, Me.rb入浴_全面介助})
        Me.gb5_5 = New GroupBox() With {.Name = "gb5_5", .Text = "更衣", .Location = New Point(8, 114), .Size = New Size(218, 44)}
        Me.rb更衣_自立 = New RadioButton() With {.Name = "rb更衣_自立", .Text = "自立", .Tag = "ADL_更衣,varchar,10,自立", .Location = New Point(8, 18), .Size = New Size(50, 16)}
        Me.rb更衣_一部介助 = New RadioButton() With {.Name = "rb更衣_一部介助", .Text = "一部介助", .Tag = "ADL_更衣,varchar,10,一部介助", .Location = New Point(60, 18), .Size = New Size(78, 16)}
        Me.rb更衣_全面介助 = New RadioButton() With {.Name = "rb更衣_全面介助", .Text = "全面介助", .Tag = "ADL_更衣,varchar,10,全面介助", .Location = New Point(140, 18), .Size = New Size(74, 16)}
        Me.gb5_5.Controls.AddRange(New Control() {Me.rb更衣_自立, Me.rb更衣_一部介助, Me.rb更衣_全面介助})
        Me.gb5_6 = New GroupBox() With {.Name = "gb5_6", .Text = "整容", .Location = New Point(234, 114), .Size = New Size(218, 44)}
        Me.rb整容_自立 = New RadioButton() With {.Name = "rb整容_自立", .Text = "自立", .Tag = "ADL_整容,varchar,10,自立", .Location = New Point(8, 18), .Size = New Size(50, 16)}
        Me.rb整容_一部介助 = New RadioButton() With {.Name = "rb整容_一部介助", .Text = "一部介助", .Tag = "ADL_整容,varchar,10,一部介助", .Location = New Point(60, 18), .Size = New Size(78, 16)}
        Me.rb整容_全面介助 = New RadioButton() With {.Name = "rb整容_全面介助", .Text = "全面介助", .Tag = "ADL_整容,varchar,10,全面介助", .Location = New Point(140, 18), .Size = New Size(74, 16)}
        Me.gb5_6.Controls.AddRange(New Control() {Me.rb整容_自立, Me.rb整容_一部介助, Me.rb整容_全面介助})
        Me.gb5.Controls.AddRange(New Control() {Me.gb5_1, Me.gb5_2, Me.gb5_3, Me.gb5_4, Me.gb5_5, Me.gb5_6})
        'right column: gb6, gb7, gb10, gb8, gb9
        Me.gb6 = New GroupBox() With {.Name = "gb6", .Text = "最近の寝たきり度、ＡＤＬ状況、認知症度の変化", .Location = New Point(470, 112), .Size = New Size(460, 162)}
        Me.tb6 = New TransTextbox() With {.Name = "tb6", .Tag = "変化,varchar", .Location = New Point(8, 18), .Size = New Size(444, 72)}
        Me.gb6_1 = New GroupBox() With {.Name = "gb6_1", .Text = "訪問診療", .Location = New Point(8, 100), .Size = New Size(218, 52)}
        Me.rb訪問診療_有 = New RadioButton() With {.Name = "rb訪問診療_有", .Text = "有", .Tag = "訪問診療_有無,varchar,10,有", .Location = New Point(8, 22), .Size = New Size(38, 16)}
        Me.lbl訪問診療_月 = New Label() With {.Text = "（月", .AutoSize = True, .Location = New Point(48, 25)}
        Me.chk訪問診療_月回数 = New TextBox() With {.Name = "chk訪問診療_月回数", .Tag = "訪問診療_月回数,varchar", .Location = New Point(76, 22), .Size = New Size(30, 19)}
        Me.lbl訪問診療_回 = New Label() With {.Text = "回程度）", .AutoSize = True, .Location = New Point(108, 25)}
        Me.rb訪問診療_無 = New RadioButton() With {.Name = "rb訪問診療_無", .Text = "無", .Tag = "訪問診療_有無,varchar,10,無", .Location = New Point(170, 22), .Size = New Size(40, 16)}
        Me.gb6_1.Controls.AddRange(New Control() {Me.rb訪問診療_有, Me.lbl訪問診療_月, Me.chk訪問診療_月回数, Me.lbl訪問診療_回, Me.rb訪問診療_無})
        Me.gb6_2 = New GroupBox() With {.Name = "gb6_2", .Text = "訪問看護", .Location = New Point(234, 100), .Size = New Size(218, 52)}
        Me.rb訪問看護_有 = New RadioButton() With {.Name = "rb訪問看護_有", .Text = "有", .Tag = "訪問看護_有無,varchar,10,有", .Location = New Point(8, 22), .Size = New Size(38, 16)}
        Me.lbl訪問看護_月 = New Label() With {.Text = "（月", .AutoSize = True, .Location = New Point(48, 25)}
        Me.chk訪問看護_月回数 = New TextBox() With {.Name = "chk訪問看護_月回数", .Tag = "訪問看護_月回数,varchar", .Location = New Point(76, 22), .Size = New Size(30, 19)}
        Me.lbl訪問看護_回 = New Label() With {.Text = "回程度）", .AutoSize = True, .Location = New Point(108, 25)}
        Me.rb訪問看護_無 = New RadioButton() With {.Name = "rb訪問看護_無", .Text = "無", .Tag = "訪問看護_有無,varchar,10,無", .Location = New Point(170, 22), .Size = New Size(40, 16)}
        Me.gb6_2.Controls.AddRange(New Control() {Me.rb訪問看護_有, Me.lbl訪問看護_月, Me.chk訪問看護_月回数, Me.lbl訪問看護_回, Me.rb訪問看護_無})
        Me.gb6.Controls.AddRange(New Control() {Me.tb6, Me.gb6_1, Me.gb6_2})
        Me.gb7 = New GroupBox() With {.Name = "gb7", .Text = "必要な福祉、保険、介護サービスについて", .Location = New Point(470, 284), .Size = New Size(460, 136)}
        Me.chk訪問看護 = New CheckBox() With {.Name = "chk訪問看護", .Text = "訪問看護", .Tag = "介護サービス_訪問看護,varchar", .AutoSize = True, .Location = New Point(8, 18)}
        Me.chk訪問入浴介護 = New CheckBox() With {.Name = "chk訪問入浴介護", .Text = "訪問入浴介護", .Tag = "介護サービス_訪問入浴介護,varchar", .AutoSize = True, .Location = New Point(160, 18)}
        Me.chk通所リハビリ = New CheckBox() With {.Name = "chk通所リハビリ", .Text = "通所リハビリ", .Tag = "介護サービス_通所リハビリ,varchar", .AutoSize = True, .Location = New Point(312, 18)}
        Me.chk訪問介護 = New CheckBox() With {.Name = "chk訪問介護", .Text = "訪問介護", .Tag = "介護サービス_訪問介護,varchar", .AutoSize = True, .Location = New Point(8, 40)}
        Me.chk福祉用具貸与 = New CheckBox() With {.Name = "chk福祉用具貸与", .Text = "福祉用具貸与", .Tag = "介護サービス_福祉用具貸与,varchar", .AutoSize = True, .Location = New Point(160, 40)}
        Me.chk通所介護 = New CheckBox() With {.Name = "chk通所介護", .Text = "通所介護", .Tag = "介護サービス_通所介護,varchar", .AutoSize = True, .Location = New Point(312, 40)}
        Me.chk訪問服薬指導 = New CheckBox() With {.Name = "chk訪問服薬指導", .Text = "訪問服薬指導", .Tag = "介護サービス_訪問服薬指導,varchar", .AutoSize = True, .Location = New Point(8, 62)}
        Me.chk訪問診療 = New CheckBox() With {.Name = "chk訪問診療", .Text = "訪問診療", .Tag = "介護サービス_訪問診療,varchar", .AutoSize = True, .Location = New Point(160, 62)}
        Me.chk短期入所 = New CheckBox() With {.Name = "chk短期入所", .Text = "短期入所", .Tag = "介護サービス_短期入所,varchar", .AutoSize = True, .Location = New Point(312, 62)}
        Me.chk訪問栄養指導 = New CheckBox() With {.Name = "chk訪問栄養指導", .Text = "訪問栄養指導", .Tag = "介護サービス_訪問栄養指導,varchar", .AutoSize = True, .Location = New Point(8, 84)}
        Me.chk不要 = New CheckBox() With {.Name = "chk不要", .Text = "不要", .Tag = "介護サービス_不要,varchar", .AutoSize = True, .Location = New Point(160, 84)}
        Me.chkその他 = New CheckBox() With {.Name = "chkその他", .Text = "その他", .Tag = "介護サービス_その他,varchar", .AutoSize = True, .Location = New Point(8, 108)}
        Me.txtその他_内容 = New TextBox() With {.Name = "txtその他_内容", .Tag = "介護サービス_その他_内容,varchar", .Location = New Point(80, 106), .Size = New Size(364, 19)}
        Me.gb7.Controls.AddRange(New Control() {Me.chk訪問看護, Me.chk訪問入浴介護, Me.chk通所リハビリ, Me.chk訪問介護, Me.chk福祉用具貸与, Me.chk通所介護, Me.chk訪問服薬指導, Me.chk訪問診療, Me.chk短期入所, Me.chk訪問栄養指導, Me.chk不要, Me.chkその他, Me.txtその他_内容})
        Me.gb10 = New GroupBox() With {.Name = "gb10", .Text = "介護サービス（入浴サービス、訪問介護等）における医学的観点からの留意事項", .Location = New Point(470, 430), .Size = New Size(460, 668)}
        Me.gb10_1 = New GroupBox() With {.Name = "gb10_1", .Text = "血圧について", .Location = New Point(8, 20), .Size = New Size(444, 122)}
        Me.rb血圧_あり = New RadioButton() With {.Name = "rb血圧_あり", .Text = "あり", .Tag = "留意事項_血圧_有無,varchar,10,あり", .Location = New Point(8, 18), .Size = New Size(52, 16)}
        Me.rb血圧_なし = New RadioButton() With {.Name = "rb血圧_なし", .Text = "特になし", .Tag = "留意事項_血圧_有無,varchar,10,特になし", .Location = New Point(64, 18), .Size = New Size(80, 16)}
        Me.tb10_1 = New TransTextbox() With {.Name = "tb10_1", .Tag = "留意事項_血圧,varchar", .Location = New Point(8, 40), .Size = New Size(428, 72)}
        Me.gb10_1.Controls.AddRange(New Control() {Me.rb血圧_あり, Me.rb血圧_なし, Me.tb10_1})
        Me.gb10_2 = New GroupBox() With {.Name = "gb10_2", .Text = "嚥下について", .Location = New Point(8, 152), .Size = New Size(444, 122)}
        Me.rb嚥下_あり = New RadioButton() With {.Name = "rb嚥下_あり", .Text = "あり", .Tag = "留意事項_嚥下_有無,varchar,10,あり", .Location = New Point(8, 18), .Size = New Size(52, 16)}
        Me.rb嚥下_なし = New RadioButton() With {.Name = "rb嚥下_なし", .Text = "特になし", .Tag = "留意事項_嚥下_有無,varchar,10,特になし", .Location = New Point(64, 18), .Size = New Size(80, 16)}
        Me.tb10_2 = New TransTextbox() With {.Name = "tb10_2", .Tag = "留意事項_嚥下,varchar", .Location = New Point(8, 40), .Size = New Size(428, 72)}
        Me.gb10_2.Controls.AddRange(New Control() {Me.rb嚥下_あり, Me.rb嚥下_なし, Me.tb10_2})
        Me.gb10_3 = New GroupBox() With {.Name = "gb10_3", .Text = "摂食について", .Location = New Point(8, 284), .Size = New Size(444, 122)}
        Me.rb摂食_あり = New RadioButton() With {.Name = "rb摂食_あり", .Text = "あり", .Tag = "留意事項_摂食_有無,varchar,10,あり", .Location = New Point(8, 18), .Size = New Size(52, 16)}
        Me.rb摂食_なし = New RadioButton() With {.Name = "rb摂食_なし", .Text = "特になし", .Tag = "留意事項_摂食_有無,varchar,10,特になし", .Location = New Point(64, 18), .Size = New Size(80, 16)}
        Me.tb10_3 = New TransTextbox() With {.Name = "tb10_3", .Tag = "留意事項_摂食,varchar", .Location = New Point(8, 40), .Size = New Size(428, 72)}
        Me.gb10_3.Controls.AddRange(New Control() {Me.rb摂食_あり, Me.rb摂食_なし, Me.tb10_3})
        Me.gb10_4 = New GroupBox() With {.Name = "gb10_4", .Text = "移動について", .Location = New Point(8, 416), .Size = New Size(444, 122)}
        Me.rb移動_あり = New RadioButton() With {.Name = "rb移動_あり", .Text = "あり", .Tag = "留意事項_移動_有無,varchar,10,あり", .Location = New Point(8, 18), .Size = New Size(52, 16)}
        Me.rb移動_なし = New RadioButton() With {.Name = "rb移動_なし", .Text = "特になし", .Tag = "留意事項_移動_有無,varchar,10,特になし", .Location = New Point(64, 18), .Size = New Size(80, 16)}
        Me.tb10_4 = New TransTextbox() With {.Name = "tb10_4", .Tag = "留意事項_移動,varchar", .Location = New Point(8, 40), .Size = New Size(428, 72)}
        Me.gb10_4.Controls.AddRange(New Control() {Me.rb移動_あり, Me.rb移動_なし, Me.tb10_4})
        Me.gb10_5 = New GroupBox() With {.Name = "gb10_5", .Text = "その他", .Location = New Point(8, 548), .Size = New Size(444, 100)}
        Me.tb10_5 = New TransTextbox() With {.Name = "tb10_5", .Tag = "留意事項_その他,varchar", .Location = New Point(8, 18), .Size = New Size(428, 72)}
        Me.gb10_5.Controls.AddRange(New Control() {Me.tb10_5})
        Me.gb10.Controls.AddRange(New Control() {Me.gb10_1, Me.gb10_2, Me.gb10_3, Me.gb10_4, Me.gb10_5})
        Me.gb8 = New GroupBox() With {.Name = "gb8", .Text = "上記サービス利用上での問題点等", .Location = New Point(470, 1108), .Size = New Size(460, 100)}
        Me.tb8 = New TransTextbox() With {.Name = "tb8", .Tag = "問題点等,varchar", .Location = New Point(8, 18), .Size = New Size(444, 72)}
        Me.gb8.Controls.AddRange(New Control() {Me.tb8})
        Me.gb9 = New GroupBox() With {.Name = "gb9", .Text = "担当ケアマネージャへの一言アドバイス", .Location = New Point(470, 1218), .Size = New Size(460, 100)}
        Me.tb9 = New TransTextbox() With {.Name = "tb9", .Tag = "一言アドバイス,varchar", .Location = New Point(8, 18), .Size = New Size(444, 72)}
        Me.gb9.Controls.AddRange(New Control() {Me.tb9})
        Me.Panel3.Controls.AddRange(New Control() {Me.gb送付先, Me.gb2, Me.gb3, Me.gb4, Me.gb5, Me.gb6, Me.gb7, Me.gb10, Me.gb8, Me.gb9})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f居宅療養管理指導計画書_支援向け診療情報提供書"
        Me.Text = "f居宅療養管理指導計画書_支援向け診療情報提供書"

    End Sub

    Friend WithEvents My利用者パネル1 As My利用者パネル
    Friend WithEvents btn保存, btn印刷, btn計画書から取得, btn事業所情報から取得 As Button
    Friend WithEvents cmb計画作成日, cmb担当者, cmb支援事業者 As ComboBox
    Friend WithEvents My療養管理_医師向け_計画書PageButton1 As My療養管理_医師向け_計画書PageButton
    Friend lbl作成年月日, lbl医師名, lbl担当者, lbl郵便番号, lblTEL, lblFAX, lbl訪問診療_月, lbl訪問診療_回 As Label
    Friend lbl訪問看護_月, lbl訪問看護_回 As Label
    Friend WithEvents date作成年月日 As MyDate
    Friend WithEvents Panel3 As Panel
    Friend WithEvents gb送付先, gb2, gb3, gb4, gb5, gb5_1, gb5_2, gb5_3 As GroupBox
    Friend WithEvents gb5_4, gb5_5, gb5_6, gb6, gb6_1, gb6_2, gb7, gb10 As GroupBox
    Friend WithEvents gb10_1, gb10_2, gb10_3, gb10_4, gb10_5, gb8, gb9 As GroupBox
    Friend WithEvents hist支援事業者_担当者, hist都道府県_支援事業者, hist市区町村_支援事業者 As MyHistoryCombo
    Friend WithEvents zip支援事業者 As cMy郵便番号
    Friend WithEvents txt支援事業者_住所_その他1, txt支援事業者_住所_その他2, chk訪問診療_月回数, chk訪問看護_月回数, txtその他_内容 As TextBox
    Friend WithEvents tel支援事業者, fax支援事業者 As MyTel
    Friend WithEvents tb2, tb6, tb10_1, tb10_2, tb10_3, tb10_4, tb10_5, tb8 As TransTextbox
    Friend WithEvents tb9 As TransTextbox
    Friend WithEvents rb寝たきり度_正常, rb寝たきり度_J1, rb寝たきり度_J2, rb寝たきり度_A1, rb寝たきり度_A2, rb寝たきり度_B1, rb寝たきり度_B2, rb寝たきり度_C1 As RadioButton
    Friend WithEvents rb寝たきり度_C2, rb自立度_正常, rb自立度_Ⅰ, rb自立度_Ⅱa, rb自立度_Ⅱb, rb自立度_Ⅲa, rb自立度_Ⅲb, rb自立度_Ⅳ As RadioButton
    Friend WithEvents rb自立度_Ｍ, rb移動_自立, rb移動_一部介助, rb移動_全面介助, rb食事_自立, rb食事_一部介助, rb食事_全面介助, rb排泄_自立 As RadioButton
    Friend WithEvents rb排泄_一部介助, rb排泄_全面介助, rb入浴_自立, rb入浴_一部介助, rb入浴_全面介助, rb更衣_自立, rb更衣_一部介助, rb更衣_全面介助 As RadioButton
    Friend WithEvents rb整容_自立, rb整容_一部介助, rb整容_全面介助, rb訪問診療_有, rb訪問診療_無, rb訪問看護_有, rb訪問看護_無, rb血圧_あり As RadioButton
    Friend WithEvents rb血圧_なし, rb嚥下_あり, rb嚥下_なし, rb摂食_あり, rb摂食_なし, rb移動_あり, rb移動_なし As RadioButton
    Friend WithEvents chk訪問看護, chk訪問入浴介護, chk通所リハビリ, chk訪問介護, chk福祉用具貸与, chk通所介護, chk訪問服薬指導, chk訪問診療 As CheckBox
    Friend WithEvents chk短期入所, chk訪問栄養指導, chk不要, chkその他 As CheckBox
End Class
