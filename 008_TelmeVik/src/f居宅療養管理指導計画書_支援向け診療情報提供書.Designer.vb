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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.My療養管理_医師向け_計画書PageButton1 = New TelmeVik.My療養管理_医師向け_計画書PageButton()
        Me.cmb支援事業者 = New System.Windows.Forms.ComboBox()
        Me.btn事業所情報から取得 = New System.Windows.Forms.Button()
        Me.btn計画書から取得 = New System.Windows.Forms.Button()
        Me.tb2 = New TelmeVik.TransTextbox()
        Me.tb6 = New TelmeVik.TransTextbox()
        Me.tb10_1 = New TelmeVik.TransTextbox()
        Me.tb10_2 = New TelmeVik.TransTextbox()
        Me.tb10_3 = New TelmeVik.TransTextbox()
        Me.tb10_4 = New TelmeVik.TransTextbox()
        Me.tb10_5 = New TelmeVik.TransTextbox()
        Me.tb8 = New TelmeVik.TransTextbox()
        Me.tb9 = New TelmeVik.TransTextbox()
        Me.gb2 = New System.Windows.Forms.GroupBox()
        Me.gb3 = New System.Windows.Forms.GroupBox()
        Me.gb4 = New System.Windows.Forms.GroupBox()
        Me.gb5 = New System.Windows.Forms.GroupBox()
        Me.gb6 = New System.Windows.Forms.GroupBox()
        Me.gb6_1 = New System.Windows.Forms.GroupBox()
        Me.gb6_2 = New System.Windows.Forms.GroupBox()
        Me.gb7 = New System.Windows.Forms.GroupBox()
        Me.gb10 = New System.Windows.Forms.GroupBox()
        Me.gb10_1 = New System.Windows.Forms.GroupBox()
        Me.gb10_2 = New System.Windows.Forms.GroupBox()
        Me.gb10_3 = New System.Windows.Forms.GroupBox()
        Me.gb10_4 = New System.Windows.Forms.GroupBox()
        Me.gb10_5 = New System.Windows.Forms.GroupBox()
        Me.gb8 = New System.Windows.Forms.GroupBox()
        Me.gb9 = New System.Windows.Forms.GroupBox()
        Me.cmb担当者 = New System.Windows.Forms.ComboBox()
        Me.rb寝たきり度_正常 = New System.Windows.Forms.RadioButton()
        Me.rb寝たきり度_J1 = New System.Windows.Forms.RadioButton()
        Me.rb寝たきり度_J2 = New System.Windows.Forms.RadioButton()
        Me.rb寝たきり度_A1 = New System.Windows.Forms.RadioButton()
        Me.rb寝たきり度_A2 = New System.Windows.Forms.RadioButton()
        Me.rb寝たきり度_B1 = New System.Windows.Forms.RadioButton()
        Me.rb寝たきり度_B2 = New System.Windows.Forms.RadioButton()
        Me.rb寝たきり度_C1 = New System.Windows.Forms.RadioButton()
        Me.rb寝たきり度_C2 = New System.Windows.Forms.RadioButton()
        Me.rb移動_自立 = New System.Windows.Forms.RadioButton()
        Me.rb移動_一部介助 = New System.Windows.Forms.RadioButton()
        Me.rb移動_全面介助 = New System.Windows.Forms.RadioButton()
        Me.rb食事_自立 = New System.Windows.Forms.RadioButton()
        Me.rb食事_一部介助 = New System.Windows.Forms.RadioButton()
        Me.rb食事_全面介助 = New System.Windows.Forms.RadioButton()
        Me.rb排泄_自立 = New System.Windows.Forms.RadioButton()
        Me.rb排泄_一部介助 = New System.Windows.Forms.RadioButton()
        Me.rb排泄_全面介助 = New System.Windows.Forms.RadioButton()
        Me.rb入浴_自立 = New System.Windows.Forms.RadioButton()
        Me.rb入浴_一部介助 = New System.Windows.Forms.RadioButton()
        Me.rb入浴_全面介助 = New System.Windows.Forms.RadioButton()
        Me.rb更衣_自立 = New System.Windows.Forms.RadioButton()
        Me.rb更衣_一部介助 = New System.Windows.Forms.RadioButton()
        Me.rb更衣_全面介助 = New System.Windows.Forms.RadioButton()
        Me.rb整容_自立 = New System.Windows.Forms.RadioButton()
        Me.rb整容_一部介助 = New System.Windows.Forms.RadioButton()
        Me.rb整容_全面介助 = New System.Windows.Forms.RadioButton()
        Me.rb自立度_正常 = New System.Windows.Forms.RadioButton()
        Me.rb自立度_Ⅰ = New System.Windows.Forms.RadioButton()
        Me.rb自立度_Ⅱa = New System.Windows.Forms.RadioButton()
        Me.rb自立度_Ⅱb = New System.Windows.Forms.RadioButton()
        Me.rb自立度_Ⅲa = New System.Windows.Forms.RadioButton()
        Me.rb自立度_Ⅲb = New System.Windows.Forms.RadioButton()
        Me.rb自立度_Ⅳ = New System.Windows.Forms.RadioButton()
        Me.rb自立度_Ｍ = New System.Windows.Forms.RadioButton()
        Me.chk訪問看護 = New System.Windows.Forms.CheckBox()
        Me.chk訪問入浴介護 = New System.Windows.Forms.CheckBox()
        Me.chk通所リハビリ = New System.Windows.Forms.CheckBox()
        Me.chk短期入所 = New System.Windows.Forms.CheckBox()
        Me.chk不要 = New System.Windows.Forms.CheckBox()
        Me.chk訪問介護 = New System.Windows.Forms.CheckBox()
        Me.chk福祉用具貸与 = New System.Windows.Forms.CheckBox()
        Me.chk通所介護 = New System.Windows.Forms.CheckBox()
        Me.chk訪問栄養指導 = New System.Windows.Forms.CheckBox()
        Me.chk訪問服薬指導 = New System.Windows.Forms.CheckBox()
        Me.chk訪問診療 = New System.Windows.Forms.CheckBox()
        Me.chkその他 = New System.Windows.Forms.CheckBox()
        Me.txtその他_内容 = New System.Windows.Forms.TextBox()
        Me.rb血圧_あり = New System.Windows.Forms.RadioButton()
        Me.rb血圧_なし = New System.Windows.Forms.RadioButton()
        Me.rb嚥下_あり = New System.Windows.Forms.RadioButton()
        Me.rb嚥下_なし = New System.Windows.Forms.RadioButton()
        Me.rb摂食_あり = New System.Windows.Forms.RadioButton()
        Me.rb摂食_なし = New System.Windows.Forms.RadioButton()
        Me.rb移動_あり = New System.Windows.Forms.RadioButton()
        Me.rb移動_なし = New System.Windows.Forms.RadioButton()
        Me.zip支援事業者 = New TelmeVik.cMy郵便番号()
        Me.hist都道府県_支援事業者 = New TelmeVik.MyHistoryCombo()
        Me.hist市区町村_支援事業者 = New TelmeVik.MyHistoryCombo()
        Me.txt支援事業者_住所_その他1 = New System.Windows.Forms.TextBox()
        Me.txt支援事業者_住所_その他2 = New System.Windows.Forms.TextBox()
        Me.tel支援事業者 = New TelmeVik.MyTel()
        Me.fax支援事業者 = New TelmeVik.MyTel()
        Me.hist支援事業者_担当者 = New TelmeVik.MyHistoryCombo()
        Me.chkADL_入浴 = New System.Windows.Forms.TextBox()
        Me.chkADL_排泄 = New System.Windows.Forms.TextBox()
        Me.chkADL_整容 = New System.Windows.Forms.TextBox()
        Me.chkADL_更衣 = New System.Windows.Forms.TextBox()
        Me.chkADL_移動 = New System.Windows.Forms.TextBox()
        Me.chkADL_食事 = New System.Windows.Forms.TextBox()
        Me.chkPK_計画基準 = New System.Windows.Forms.Label()
        Me.ttb介護サービス_その他 = New TelmeVik.TransTextbox()
        Me.date作成年月日 = New TelmeVik.MyDate()
        Me.chk医師名 = New System.Windows.Forms.TextBox()
        Me.chk寝たきり度 = New System.Windows.Forms.TextBox()
        Me.chk対象年月 = New System.Windows.Forms.Label()
        Me.chk患者年齢 = New System.Windows.Forms.TextBox()
        Me.chk患者性別 = New System.Windows.Forms.TextBox()
        Me.chk患者氏名 = New System.Windows.Forms.TextBox()
        Me.date患者生年月日 = New TelmeVik.MyDate()
        Me.chk日常生活自立度 = New System.Windows.Forms.TextBox()
        Me.ttb留意事項_嚥下_有無 = New TelmeVik.TransTextbox()
        Me.ttb留意事項_摂食_有無 = New TelmeVik.TransTextbox()
        Me.ttb留意事項_移動_有無 = New TelmeVik.TransTextbox()
        Me.ttb留意事項_血圧_有無 = New TelmeVik.TransTextbox()
        Me.chk病院FAX = New System.Windows.Forms.TextBox()
        Me.chk病院TEL = New System.Windows.Forms.TextBox()
        Me.ttb病院住所_その他 = New TelmeVik.TransTextbox()
        Me.chk病院住所_市区町村 = New System.Windows.Forms.TextBox()
        Me.chk病院住所_郵便番号 = New System.Windows.Forms.TextBox()
        Me.chk病院住所_都道府県 = New System.Windows.Forms.TextBox()
        Me.chk病院名 = New System.Windows.Forms.TextBox()
        Me.chk訪問看護_月回数 = New System.Windows.Forms.TextBox()
        Me.chk訪問看護_有無 = New System.Windows.Forms.TextBox()
        Me.chk訪問診療_月回数 = New System.Windows.Forms.TextBox()
        Me.chk訪問診療_有無 = New System.Windows.Forms.TextBox()
        Me.chk送付先 = New System.Windows.Forms.TextBox()
        Me.chk送付先FAX = New System.Windows.Forms.TextBox()
        Me.chk送付先TEL = New System.Windows.Forms.TextBox()
        Me.ttb送付先住所_その他 = New TelmeVik.TransTextbox()
        Me.chk送付先住所_市区町村 = New System.Windows.Forms.TextBox()
        Me.chk送付先住所_郵便番号 = New System.Windows.Forms.TextBox()
        Me.chk送付先住所_都道府県 = New System.Windows.Forms.TextBox()
        Me.chk送付先名称 = New System.Windows.Forms.TextBox()
        Me.gb2.SuspendLayout()
        Me.gb3.SuspendLayout()
        Me.gb4.SuspendLayout()
        Me.gb5.SuspendLayout()
        Me.gb6.SuspendLayout()
        Me.gb6_1.SuspendLayout()
        Me.gb6_2.SuspendLayout()
        Me.gb7.SuspendLayout()
        Me.gb10.SuspendLayout()
        Me.gb10_1.SuspendLayout()
        Me.gb10_2.SuspendLayout()
        Me.gb10_3.SuspendLayout()
        Me.gb10_4.SuspendLayout()
        Me.gb10_5.SuspendLayout()
        Me.gb8.SuspendLayout()
        Me.gb9.SuspendLayout()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.Controls.Add(Me.My利用者パネル1)
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.btn保存 = New System.Windows.Forms.Button() With {.Name = "btn保存", .Tag = "保存", .Text = "保存", .Location = New System.Drawing.Point(799, 45), .Size = New System.Drawing.Size(59, 22)}
        Me.Controls.Add(Me.btn保存)
        Me.btn印刷 = New System.Windows.Forms.Button() With {.Name = "btn印刷", .Tag = "印刷", .Text = "印刷", .Location = New System.Drawing.Point(860, 45), .Size = New System.Drawing.Size(59, 22)}
        Me.Controls.Add(Me.btn印刷)
        '
        'cmb計画作成日
        '
        Me.Controls.Add(Me.cmb計画作成日)
        Me.cmb計画作成日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb計画作成日.Location = New System.Drawing.Point(839, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(145, 20)
        '
        'My療養管理_医師向け_計画書PageButton1
        '
        Me.Controls.Add(Me.My療養管理_医師向け_計画書PageButton1)
        Me.My療養管理_医師向け_計画書PageButton1.Location = New System.Drawing.Point(18, 106)
        Me.My療養管理_医師向け_計画書PageButton1.Name = "My療養管理_医師向け_計画書PageButton1"
        Me.My療養管理_医師向け_計画書PageButton1.Size = New System.Drawing.Size(624, 42)
        Me.My療養管理_医師向け_計画書PageButton1.Text = "My療養管理_医師向け_計画書PageButton1"
        '
        'cmb支援事業者
        '
        Me.Controls.Add(Me.cmb支援事業者)
        Me.cmb支援事業者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb支援事業者.Location = New System.Drawing.Point(168, 150)
        Me.cmb支援事業者.Name = "cmb支援事業者"
        Me.cmb支援事業者.Size = New System.Drawing.Size(150, 20)
        '
        'btn事業所情報から取得
        '
        Me.Controls.Add(Me.btn事業所情報から取得)
        Me.btn事業所情報から取得.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn事業所情報から取得.Location = New System.Drawing.Point(326, 150)
        Me.btn事業所情報から取得.Name = "btn事業所情報から取得"
        Me.btn事業所情報から取得.Size = New System.Drawing.Size(90, 22)
        Me.btn事業所情報から取得.Text = "事業所情報から取得"
        '
        'btn計画書から取得
        '
        Me.Controls.Add(Me.btn計画書から取得)
        Me.btn計画書から取得.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn計画書から取得.Location = New System.Drawing.Point(424, 150)
        Me.btn計画書から取得.Name = "btn計画書から取得"
        Me.btn計画書から取得.Size = New System.Drawing.Size(90, 22)
        Me.btn計画書から取得.Text = "計画書から取得"
        '
        'tb2
        '
        Me.Controls.Add(Me.tb2)
        Me.tb2.Location = New System.Drawing.Point(522, 150)
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(420, 60)
        Me.tb2.Tag = "傷病名,varchar"
        '
        'tb6
        '
        Me.Controls.Add(Me.tb6)
        Me.tb6.Location = New System.Drawing.Point(10, 216)
        Me.tb6.Name = "tb6"
        Me.tb6.Size = New System.Drawing.Size(420, 60)
        Me.tb6.Tag = "変化,varchar"
        '
        'tb10_1
        '
        Me.Controls.Add(Me.tb10_1)
        Me.tb10_1.Location = New System.Drawing.Point(438, 216)
        Me.tb10_1.Name = "tb10_1"
        Me.tb10_1.Size = New System.Drawing.Size(420, 60)
        Me.tb10_1.Tag = "留意事項_血圧,varchar"
        '
        'tb10_2
        '
        Me.Controls.Add(Me.tb10_2)
        Me.tb10_2.Location = New System.Drawing.Point(10, 282)
        Me.tb10_2.Name = "tb10_2"
        Me.tb10_2.Size = New System.Drawing.Size(420, 60)
        Me.tb10_2.Tag = "留意事項_嚥下,varchar"
        '
        'tb10_3
        '
        Me.Controls.Add(Me.tb10_3)
        Me.tb10_3.Location = New System.Drawing.Point(438, 282)
        Me.tb10_3.Name = "tb10_3"
        Me.tb10_3.Size = New System.Drawing.Size(420, 60)
        Me.tb10_3.Tag = "留意事項_摂食,varchar"
        '
        'tb10_4
        '
        Me.Controls.Add(Me.tb10_4)
        Me.tb10_4.Location = New System.Drawing.Point(10, 348)
        Me.tb10_4.Name = "tb10_4"
        Me.tb10_4.Size = New System.Drawing.Size(420, 60)
        Me.tb10_4.Tag = "留意事項_移動,varchar"
        '
        'tb10_5
        '
        Me.Controls.Add(Me.tb10_5)
        Me.tb10_5.Location = New System.Drawing.Point(438, 348)
        Me.tb10_5.Name = "tb10_5"
        Me.tb10_5.Size = New System.Drawing.Size(420, 60)
        Me.tb10_5.Tag = "留意事項_その他,varchar"
        '
        'tb8
        '
        Me.Controls.Add(Me.tb8)
        Me.tb8.Location = New System.Drawing.Point(10, 414)
        Me.tb8.Name = "tb8"
        Me.tb8.Size = New System.Drawing.Size(420, 60)
        Me.tb8.Tag = "問題点等,varchar"
        '
        'tb9
        '
        Me.Controls.Add(Me.tb9)
        Me.tb9.Location = New System.Drawing.Point(438, 414)
        Me.tb9.Name = "tb9"
        Me.tb9.Size = New System.Drawing.Size(420, 60)
        Me.tb9.Tag = "一言アドバイス,varchar"
        '
        'gb2
        '
        Me.Controls.Add(Me.gb2)
        Me.gb2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb2.Location = New System.Drawing.Point(10, 484)
        Me.gb2.Name = "gb2"
        Me.gb2.Size = New System.Drawing.Size(465, 24)
        Me.gb2.Text = "傷病名"
        '
        'gb3
        '
        Me.Controls.Add(Me.gb3)
        Me.gb3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb3.Location = New System.Drawing.Point(485, 484)
        Me.gb3.Name = "gb3"
        Me.gb3.Size = New System.Drawing.Size(465, 24)
        Me.gb3.Text = "寝たきり度（該当するものに○）"
        '
        'gb4
        '
        Me.Controls.Add(Me.gb4)
        Me.gb4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb4.Location = New System.Drawing.Point(10, 516)
        Me.gb4.Name = "gb4"
        Me.gb4.Size = New System.Drawing.Size(465, 24)
        Me.gb4.Text = "認知症老人の日常生活自立度（該当するものに○）"
        '
        'gb5
        '
        Me.Controls.Add(Me.gb5)
        Me.gb5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb5.Location = New System.Drawing.Point(485, 516)
        Me.gb5.Name = "gb5"
        Me.gb5.Size = New System.Drawing.Size(465, 24)
        Me.gb5.Text = "日常生活活動（ＡＤＬ）の状況（該当するものに○）"
        '
        'gb6
        '
        Me.Controls.Add(Me.gb6)
        Me.gb6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb6.Location = New System.Drawing.Point(10, 548)
        Me.gb6.Name = "gb6"
        Me.gb6.Size = New System.Drawing.Size(465, 24)
        Me.gb6.Text = "最近の寝たきり度、ＡＤＬ状況、認知症度の変化"
        '
        'gb6_1
        '
        Me.Controls.Add(Me.gb6_1)
        Me.gb6_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb6_1.Location = New System.Drawing.Point(485, 548)
        Me.gb6_1.Name = "gb6_1"
        Me.gb6_1.Size = New System.Drawing.Size(465, 24)
        Me.gb6_1.Text = "訪問診療"
        '
        'gb6_2
        '
        Me.Controls.Add(Me.gb6_2)
        Me.gb6_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb6_2.Location = New System.Drawing.Point(10, 580)
        Me.gb6_2.Name = "gb6_2"
        Me.gb6_2.Size = New System.Drawing.Size(465, 24)
        Me.gb6_2.Text = "訪問看護"
        '
        'gb7
        '
        Me.Controls.Add(Me.gb7)
        Me.gb7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb7.Location = New System.Drawing.Point(485, 580)
        Me.gb7.Name = "gb7"
        Me.gb7.Size = New System.Drawing.Size(465, 24)
        Me.gb7.Text = "必要な福祉、保険、介護サービスについて"
        '
        'gb10
        '
        Me.Controls.Add(Me.gb10)
        Me.gb10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb10.Location = New System.Drawing.Point(10, 612)
        Me.gb10.Name = "gb10"
        Me.gb10.Size = New System.Drawing.Size(465, 24)
        Me.gb10.Text = "介護サービス（入浴サービス、訪問介護等）における医学的観点からの留意事項"
        '
        'gb10_1
        '
        Me.Controls.Add(Me.gb10_1)
        Me.gb10_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb10_1.Location = New System.Drawing.Point(485, 612)
        Me.gb10_1.Name = "gb10_1"
        Me.gb10_1.Size = New System.Drawing.Size(465, 24)
        Me.gb10_1.Text = "血圧について"
        '
        'gb10_2
        '
        Me.Controls.Add(Me.gb10_2)
        Me.gb10_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb10_2.Location = New System.Drawing.Point(10, 644)
        Me.gb10_2.Name = "gb10_2"
        Me.gb10_2.Size = New System.Drawing.Size(465, 24)
        Me.gb10_2.Text = "嚥下について"
        '
        'gb10_3
        '
        Me.Controls.Add(Me.gb10_3)
        Me.gb10_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb10_3.Location = New System.Drawing.Point(485, 644)
        Me.gb10_3.Name = "gb10_3"
        Me.gb10_3.Size = New System.Drawing.Size(465, 24)
        Me.gb10_3.Text = "摂食について"
        '
        'gb10_4
        '
        Me.Controls.Add(Me.gb10_4)
        Me.gb10_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb10_4.Location = New System.Drawing.Point(10, 676)
        Me.gb10_4.Name = "gb10_4"
        Me.gb10_4.Size = New System.Drawing.Size(465, 24)
        Me.gb10_4.Text = "移動について"
        '
        'gb10_5
        '
        Me.Controls.Add(Me.gb10_5)
        Me.gb10_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb10_5.Location = New System.Drawing.Point(485, 676)
        Me.gb10_5.Name = "gb10_5"
        Me.gb10_5.Size = New System.Drawing.Size(465, 24)
        Me.gb10_5.Text = "その他"
        '
        'gb8
        '
        Me.Controls.Add(Me.gb8)
        Me.gb8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb8.Location = New System.Drawing.Point(10, 708)
        Me.gb8.Name = "gb8"
        Me.gb8.Size = New System.Drawing.Size(465, 24)
        Me.gb8.Text = "上記サービス利用上での問題点等"
        '
        'gb9
        '
        Me.Controls.Add(Me.gb9)
        '
        'cmb担当者
        '
        Me.gb9.Controls.Add(Me.cmb担当者)
        Me.cmb担当者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb担当者.Location = New System.Drawing.Point(8, 18)
        Me.cmb担当者.Name = "cmb担当者"
        Me.cmb担当者.Size = New System.Drawing.Size(150, 20)
        Me.cmb担当者.Tag = "送付先担当者,varchar"
        '
        'rb寝たきり度_正常
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_正常)
        Me.rb寝たきり度_正常.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_正常.AutoSize = True
        Me.rb寝たきり度_正常.Location = New System.Drawing.Point(166, 18)
        Me.rb寝たきり度_正常.Name = "rb寝たきり度_正常"
        Me.rb寝たきり度_正常.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_正常.Text = "寝たきり度_正常"
        '
        'rb寝たきり度_J1
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_J1)
        Me.rb寝たきり度_J1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_J1.AutoSize = True
        Me.rb寝たきり度_J1.Location = New System.Drawing.Point(294, 18)
        Me.rb寝たきり度_J1.Name = "rb寝たきり度_J1"
        Me.rb寝たきり度_J1.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_J1.Text = "寝たきり度_J1"
        '
        'rb寝たきり度_J2
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_J2)
        Me.rb寝たきり度_J2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_J2.AutoSize = True
        Me.rb寝たきり度_J2.Location = New System.Drawing.Point(8, 44)
        Me.rb寝たきり度_J2.Name = "rb寝たきり度_J2"
        Me.rb寝たきり度_J2.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_J2.Text = "寝たきり度_J2"
        '
        'rb寝たきり度_A1
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_A1)
        Me.rb寝たきり度_A1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_A1.AutoSize = True
        Me.rb寝たきり度_A1.Location = New System.Drawing.Point(136, 44)
        Me.rb寝たきり度_A1.Name = "rb寝たきり度_A1"
        Me.rb寝たきり度_A1.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_A1.Text = "寝たきり度_A1"
        '
        'rb寝たきり度_A2
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_A2)
        Me.rb寝たきり度_A2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_A2.AutoSize = True
        Me.rb寝たきり度_A2.Location = New System.Drawing.Point(264, 44)
        Me.rb寝たきり度_A2.Name = "rb寝たきり度_A2"
        Me.rb寝たきり度_A2.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_A2.Text = "寝たきり度_A2"
        '
        'rb寝たきり度_B1
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_B1)
        Me.rb寝たきり度_B1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_B1.AutoSize = True
        Me.rb寝たきり度_B1.Location = New System.Drawing.Point(8, 66)
        Me.rb寝たきり度_B1.Name = "rb寝たきり度_B1"
        Me.rb寝たきり度_B1.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_B1.Text = "寝たきり度_B1"
        '
        'rb寝たきり度_B2
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_B2)
        Me.rb寝たきり度_B2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_B2.AutoSize = True
        Me.rb寝たきり度_B2.Location = New System.Drawing.Point(136, 66)
        Me.rb寝たきり度_B2.Name = "rb寝たきり度_B2"
        Me.rb寝たきり度_B2.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_B2.Text = "寝たきり度_B2"
        '
        'rb寝たきり度_C1
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_C1)
        Me.rb寝たきり度_C1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_C1.AutoSize = True
        Me.rb寝たきり度_C1.Location = New System.Drawing.Point(264, 66)
        Me.rb寝たきり度_C1.Name = "rb寝たきり度_C1"
        Me.rb寝たきり度_C1.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_C1.Text = "寝たきり度_C1"
        '
        'rb寝たきり度_C2
        '
        Me.gb9.Controls.Add(Me.rb寝たきり度_C2)
        Me.rb寝たきり度_C2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb寝たきり度_C2.AutoSize = True
        Me.rb寝たきり度_C2.Location = New System.Drawing.Point(8, 88)
        Me.rb寝たきり度_C2.Name = "rb寝たきり度_C2"
        Me.rb寝たきり度_C2.Size = New System.Drawing.Size(120, 16)
        Me.rb寝たきり度_C2.Text = "寝たきり度_C2"
        '
        'rb移動_自立
        '
        Me.gb9.Controls.Add(Me.rb移動_自立)
        Me.rb移動_自立.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb移動_自立.AutoSize = True
        Me.rb移動_自立.Location = New System.Drawing.Point(136, 88)
        Me.rb移動_自立.Name = "rb移動_自立"
        Me.rb移動_自立.Size = New System.Drawing.Size(120, 16)
        Me.rb移動_自立.Text = "移動_自立"
        '
        'rb移動_一部介助
        '
        Me.gb9.Controls.Add(Me.rb移動_一部介助)
        Me.rb移動_一部介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb移動_一部介助.AutoSize = True
        Me.rb移動_一部介助.Location = New System.Drawing.Point(264, 88)
        Me.rb移動_一部介助.Name = "rb移動_一部介助"
        Me.rb移動_一部介助.Size = New System.Drawing.Size(120, 16)
        Me.rb移動_一部介助.Text = "移動_一部介助"
        '
        'rb移動_全面介助
        '
        Me.gb9.Controls.Add(Me.rb移動_全面介助)
        Me.rb移動_全面介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb移動_全面介助.AutoSize = True
        Me.rb移動_全面介助.Location = New System.Drawing.Point(8, 110)
        Me.rb移動_全面介助.Name = "rb移動_全面介助"
        Me.rb移動_全面介助.Size = New System.Drawing.Size(120, 16)
        Me.rb移動_全面介助.Text = "移動_全面介助"
        '
        'rb食事_自立
        '
        Me.gb9.Controls.Add(Me.rb食事_自立)
        Me.rb食事_自立.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb食事_自立.AutoSize = True
        Me.rb食事_自立.Location = New System.Drawing.Point(136, 110)
        Me.rb食事_自立.Name = "rb食事_自立"
        Me.rb食事_自立.Size = New System.Drawing.Size(120, 16)
        Me.rb食事_自立.Text = "食事_自立"
        '
        'rb食事_一部介助
        '
        Me.gb9.Controls.Add(Me.rb食事_一部介助)
        Me.rb食事_一部介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb食事_一部介助.AutoSize = True
        Me.rb食事_一部介助.Location = New System.Drawing.Point(264, 110)
        Me.rb食事_一部介助.Name = "rb食事_一部介助"
        Me.rb食事_一部介助.Size = New System.Drawing.Size(120, 16)
        Me.rb食事_一部介助.Text = "食事_一部介助"
        '
        'rb食事_全面介助
        '
        Me.gb9.Controls.Add(Me.rb食事_全面介助)
        Me.rb食事_全面介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb食事_全面介助.AutoSize = True
        Me.rb食事_全面介助.Location = New System.Drawing.Point(8, 132)
        Me.rb食事_全面介助.Name = "rb食事_全面介助"
        Me.rb食事_全面介助.Size = New System.Drawing.Size(120, 16)
        Me.rb食事_全面介助.Text = "食事_全面介助"
        '
        'rb排泄_自立
        '
        Me.gb9.Controls.Add(Me.rb排泄_自立)
        Me.rb排泄_自立.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb排泄_自立.AutoSize = True
        Me.rb排泄_自立.Location = New System.Drawing.Point(136, 132)
        Me.rb排泄_自立.Name = "rb排泄_自立"
        Me.rb排泄_自立.Size = New System.Drawing.Size(120, 16)
        Me.rb排泄_自立.Text = "排泄_自立"
        '
        'rb排泄_一部介助
        '
        Me.gb9.Controls.Add(Me.rb排泄_一部介助)
        Me.rb排泄_一部介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb排泄_一部介助.AutoSize = True
        Me.rb排泄_一部介助.Location = New System.Drawing.Point(264, 132)
        Me.rb排泄_一部介助.Name = "rb排泄_一部介助"
        Me.rb排泄_一部介助.Size = New System.Drawing.Size(120, 16)
        Me.rb排泄_一部介助.Text = "排泄_一部介助"
        '
        'rb排泄_全面介助
        '
        Me.gb9.Controls.Add(Me.rb排泄_全面介助)
        Me.rb排泄_全面介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb排泄_全面介助.AutoSize = True
        Me.rb排泄_全面介助.Location = New System.Drawing.Point(8, 154)
        Me.rb排泄_全面介助.Name = "rb排泄_全面介助"
        Me.rb排泄_全面介助.Size = New System.Drawing.Size(120, 16)
        Me.rb排泄_全面介助.Text = "排泄_全面介助"
        '
        'rb入浴_自立
        '
        Me.gb9.Controls.Add(Me.rb入浴_自立)
        Me.rb入浴_自立.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb入浴_自立.AutoSize = True
        Me.rb入浴_自立.Location = New System.Drawing.Point(136, 154)
        Me.rb入浴_自立.Name = "rb入浴_自立"
        Me.rb入浴_自立.Size = New System.Drawing.Size(120, 16)
        Me.rb入浴_自立.Text = "入浴_自立"
        '
        'rb入浴_一部介助
        '
        Me.gb9.Controls.Add(Me.rb入浴_一部介助)
        Me.rb入浴_一部介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb入浴_一部介助.AutoSize = True
        Me.rb入浴_一部介助.Location = New System.Drawing.Point(264, 154)
        Me.rb入浴_一部介助.Name = "rb入浴_一部介助"
        Me.rb入浴_一部介助.Size = New System.Drawing.Size(120, 16)
        Me.rb入浴_一部介助.Text = "入浴_一部介助"
        '
        'rb入浴_全面介助
        '
        Me.gb9.Controls.Add(Me.rb入浴_全面介助)
        Me.rb入浴_全面介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb入浴_全面介助.AutoSize = True
        Me.rb入浴_全面介助.Location = New System.Drawing.Point(8, 176)
        Me.rb入浴_全面介助.Name = "rb入浴_全面介助"
        Me.rb入浴_全面介助.Size = New System.Drawing.Size(120, 16)
        Me.rb入浴_全面介助.Text = "入浴_全面介助"
        '
        'rb更衣_自立
        '
        Me.gb9.Controls.Add(Me.rb更衣_自立)
        Me.rb更衣_自立.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb更衣_自立.AutoSize = True
        Me.rb更衣_自立.Location = New System.Drawing.Point(136, 176)
        Me.rb更衣_自立.Name = "rb更衣_自立"
        Me.rb更衣_自立.Size = New System.Drawing.Size(120, 16)
        Me.rb更衣_自立.Text = "更衣_自立"
        '
        'rb更衣_一部介助
        '
        Me.gb9.Controls.Add(Me.rb更衣_一部介助)
        Me.rb更衣_一部介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb更衣_一部介助.AutoSize = True
        Me.rb更衣_一部介助.Location = New System.Drawing.Point(264, 176)
        Me.rb更衣_一部介助.Name = "rb更衣_一部介助"
        Me.rb更衣_一部介助.Size = New System.Drawing.Size(120, 16)
        Me.rb更衣_一部介助.Text = "更衣_一部介助"
        '
        'rb更衣_全面介助
        '
        Me.gb9.Controls.Add(Me.rb更衣_全面介助)
        Me.rb更衣_全面介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb更衣_全面介助.AutoSize = True
        Me.rb更衣_全面介助.Location = New System.Drawing.Point(8, 198)
        Me.rb更衣_全面介助.Name = "rb更衣_全面介助"
        Me.rb更衣_全面介助.Size = New System.Drawing.Size(120, 16)
        Me.rb更衣_全面介助.Text = "更衣_全面介助"
        '
        'rb整容_自立
        '
        Me.gb9.Controls.Add(Me.rb整容_自立)
        Me.rb整容_自立.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb整容_自立.AutoSize = True
        Me.rb整容_自立.Location = New System.Drawing.Point(136, 198)
        Me.rb整容_自立.Name = "rb整容_自立"
        Me.rb整容_自立.Size = New System.Drawing.Size(120, 16)
        Me.rb整容_自立.Text = "整容_自立"
        '
        'rb整容_一部介助
        '
        Me.gb9.Controls.Add(Me.rb整容_一部介助)
        Me.rb整容_一部介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb整容_一部介助.AutoSize = True
        Me.rb整容_一部介助.Location = New System.Drawing.Point(264, 198)
        Me.rb整容_一部介助.Name = "rb整容_一部介助"
        Me.rb整容_一部介助.Size = New System.Drawing.Size(120, 16)
        Me.rb整容_一部介助.Text = "整容_一部介助"
        '
        'rb整容_全面介助
        '
        Me.gb9.Controls.Add(Me.rb整容_全面介助)
        Me.rb整容_全面介助.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb整容_全面介助.AutoSize = True
        Me.rb整容_全面介助.Location = New System.Drawing.Point(8, 220)
        Me.rb整容_全面介助.Name = "rb整容_全面介助"
        Me.rb整容_全面介助.Size = New System.Drawing.Size(120, 16)
        Me.rb整容_全面介助.Text = "整容_全面介助"
        '
        'rb自立度_正常
        '
        Me.gb9.Controls.Add(Me.rb自立度_正常)
        Me.rb自立度_正常.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb自立度_正常.AutoSize = True
        Me.rb自立度_正常.Location = New System.Drawing.Point(136, 220)
        Me.rb自立度_正常.Name = "rb自立度_正常"
        Me.rb自立度_正常.Size = New System.Drawing.Size(120, 16)
        Me.rb自立度_正常.Text = "自立度_正常"
        '
        'rb自立度_Ⅰ
        '
        Me.gb9.Controls.Add(Me.rb自立度_Ⅰ)
        Me.rb自立度_Ⅰ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb自立度_Ⅰ.AutoSize = True
        Me.rb自立度_Ⅰ.Location = New System.Drawing.Point(264, 220)
        Me.rb自立度_Ⅰ.Name = "rb自立度_Ⅰ"
        Me.rb自立度_Ⅰ.Size = New System.Drawing.Size(120, 16)
        Me.rb自立度_Ⅰ.Text = "自立度_Ⅰ"
        '
        'rb自立度_Ⅱa
        '
        Me.gb9.Controls.Add(Me.rb自立度_Ⅱa)
        Me.rb自立度_Ⅱa.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb自立度_Ⅱa.AutoSize = True
        Me.rb自立度_Ⅱa.Location = New System.Drawing.Point(8, 242)
        Me.rb自立度_Ⅱa.Name = "rb自立度_Ⅱa"
        Me.rb自立度_Ⅱa.Size = New System.Drawing.Size(120, 16)
        Me.rb自立度_Ⅱa.Text = "自立度_Ⅱa"
        '
        'rb自立度_Ⅱb
        '
        Me.gb9.Controls.Add(Me.rb自立度_Ⅱb)
        Me.rb自立度_Ⅱb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb自立度_Ⅱb.AutoSize = True
        Me.rb自立度_Ⅱb.Location = New System.Drawing.Point(136, 242)
        Me.rb自立度_Ⅱb.Name = "rb自立度_Ⅱb"
        Me.rb自立度_Ⅱb.Size = New System.Drawing.Size(120, 16)
        Me.rb自立度_Ⅱb.Text = "自立度_Ⅱb"
        '
        'rb自立度_Ⅲa
        '
        Me.gb9.Controls.Add(Me.rb自立度_Ⅲa)
        Me.rb自立度_Ⅲa.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb自立度_Ⅲa.AutoSize = True
        Me.rb自立度_Ⅲa.Location = New System.Drawing.Point(264, 242)
        Me.rb自立度_Ⅲa.Name = "rb自立度_Ⅲa"
        Me.rb自立度_Ⅲa.Size = New System.Drawing.Size(120, 16)
        Me.rb自立度_Ⅲa.Text = "自立度_Ⅲa"
        '
        'rb自立度_Ⅲb
        '
        Me.gb9.Controls.Add(Me.rb自立度_Ⅲb)
        Me.rb自立度_Ⅲb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb自立度_Ⅲb.AutoSize = True
        Me.rb自立度_Ⅲb.Location = New System.Drawing.Point(8, 264)
        Me.rb自立度_Ⅲb.Name = "rb自立度_Ⅲb"
        Me.rb自立度_Ⅲb.Size = New System.Drawing.Size(120, 16)
        Me.rb自立度_Ⅲb.Text = "自立度_Ⅲb"
        '
        'rb自立度_Ⅳ
        '
        Me.gb9.Controls.Add(Me.rb自立度_Ⅳ)
        Me.rb自立度_Ⅳ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb自立度_Ⅳ.AutoSize = True
        Me.rb自立度_Ⅳ.Location = New System.Drawing.Point(136, 264)
        Me.rb自立度_Ⅳ.Name = "rb自立度_Ⅳ"
        Me.rb自立度_Ⅳ.Size = New System.Drawing.Size(120, 16)
        Me.rb自立度_Ⅳ.Text = "自立度_Ⅳ"
        '
        'rb自立度_Ｍ
        '
        Me.gb9.Controls.Add(Me.rb自立度_Ｍ)
        Me.rb自立度_Ｍ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb自立度_Ｍ.AutoSize = True
        Me.rb自立度_Ｍ.Location = New System.Drawing.Point(264, 264)
        Me.rb自立度_Ｍ.Name = "rb自立度_Ｍ"
        Me.rb自立度_Ｍ.Size = New System.Drawing.Size(120, 16)
        Me.rb自立度_Ｍ.Text = "自立度_Ｍ"
        '
        'chk訪問看護
        '
        Me.gb9.Controls.Add(Me.chk訪問看護)
        Me.chk訪問看護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問看護.AutoSize = True
        Me.chk訪問看護.Location = New System.Drawing.Point(8, 286)
        Me.chk訪問看護.Name = "chk訪問看護"
        Me.chk訪問看護.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問看護.Tag = "介護サービス_訪問看護,varchar"
        Me.chk訪問看護.Text = "介護サービス_訪問看護"
        '
        'chk訪問入浴介護
        '
        Me.gb9.Controls.Add(Me.chk訪問入浴介護)
        Me.chk訪問入浴介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問入浴介護.AutoSize = True
        Me.chk訪問入浴介護.Location = New System.Drawing.Point(196, 286)
        Me.chk訪問入浴介護.Name = "chk訪問入浴介護"
        Me.chk訪問入浴介護.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問入浴介護.Tag = "介護サービス_訪問入浴介護,varchar"
        Me.chk訪問入浴介護.Text = "介護サービス_訪問入浴介護"
        '
        'chk通所リハビリ
        '
        Me.gb9.Controls.Add(Me.chk通所リハビリ)
        Me.chk通所リハビリ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk通所リハビリ.AutoSize = True
        Me.chk通所リハビリ.Location = New System.Drawing.Point(8, 308)
        Me.chk通所リハビリ.Name = "chk通所リハビリ"
        Me.chk通所リハビリ.Size = New System.Drawing.Size(180, 16)
        Me.chk通所リハビリ.Tag = "介護サービス_通所リハビリ,varchar"
        Me.chk通所リハビリ.Text = "介護サービス_通所リハビリ"
        '
        'chk短期入所
        '
        Me.gb9.Controls.Add(Me.chk短期入所)
        Me.chk短期入所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk短期入所.AutoSize = True
        Me.chk短期入所.Location = New System.Drawing.Point(196, 308)
        Me.chk短期入所.Name = "chk短期入所"
        Me.chk短期入所.Size = New System.Drawing.Size(180, 16)
        Me.chk短期入所.Tag = "介護サービス_短期入所,varchar"
        Me.chk短期入所.Text = "介護サービス_短期入所"
        '
        'chk不要
        '
        Me.gb9.Controls.Add(Me.chk不要)
        Me.chk不要.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk不要.AutoSize = True
        Me.chk不要.Location = New System.Drawing.Point(8, 330)
        Me.chk不要.Name = "chk不要"
        Me.chk不要.Size = New System.Drawing.Size(180, 16)
        Me.chk不要.Tag = "介護サービス_不要,varchar"
        Me.chk不要.Text = "介護サービス_不要"
        '
        'chk訪問介護
        '
        Me.gb9.Controls.Add(Me.chk訪問介護)
        Me.chk訪問介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問介護.AutoSize = True
        Me.chk訪問介護.Location = New System.Drawing.Point(196, 330)
        Me.chk訪問介護.Name = "chk訪問介護"
        Me.chk訪問介護.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問介護.Tag = "介護サービス_訪問介護,varchar"
        Me.chk訪問介護.Text = "介護サービス_訪問介護"
        '
        'chk福祉用具貸与
        '
        Me.gb9.Controls.Add(Me.chk福祉用具貸与)
        Me.chk福祉用具貸与.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk福祉用具貸与.AutoSize = True
        Me.chk福祉用具貸与.Location = New System.Drawing.Point(8, 352)
        Me.chk福祉用具貸与.Name = "chk福祉用具貸与"
        Me.chk福祉用具貸与.Size = New System.Drawing.Size(180, 16)
        Me.chk福祉用具貸与.Tag = "介護サービス_福祉用具貸与,varchar"
        Me.chk福祉用具貸与.Text = "介護サービス_福祉用具貸与"
        '
        'chk通所介護
        '
        Me.gb9.Controls.Add(Me.chk通所介護)
        Me.chk通所介護.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk通所介護.AutoSize = True
        Me.chk通所介護.Location = New System.Drawing.Point(196, 352)
        Me.chk通所介護.Name = "chk通所介護"
        Me.chk通所介護.Size = New System.Drawing.Size(180, 16)
        Me.chk通所介護.Tag = "介護サービス_通所介護,varchar"
        Me.chk通所介護.Text = "介護サービス_通所介護"
        '
        'chk訪問栄養指導
        '
        Me.gb9.Controls.Add(Me.chk訪問栄養指導)
        Me.chk訪問栄養指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問栄養指導.AutoSize = True
        Me.chk訪問栄養指導.Location = New System.Drawing.Point(8, 374)
        Me.chk訪問栄養指導.Name = "chk訪問栄養指導"
        Me.chk訪問栄養指導.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問栄養指導.Tag = "介護サービス_訪問栄養指導,varchar"
        Me.chk訪問栄養指導.Text = "介護サービス_訪問栄養指導"
        '
        'chk訪問服薬指導
        '
        Me.gb9.Controls.Add(Me.chk訪問服薬指導)
        Me.chk訪問服薬指導.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問服薬指導.AutoSize = True
        Me.chk訪問服薬指導.Location = New System.Drawing.Point(196, 374)
        Me.chk訪問服薬指導.Name = "chk訪問服薬指導"
        Me.chk訪問服薬指導.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問服薬指導.Tag = "介護サービス_訪問服薬指導,varchar"
        Me.chk訪問服薬指導.Text = "介護サービス_訪問服薬指導"
        '
        'chk訪問診療
        '
        Me.gb9.Controls.Add(Me.chk訪問診療)
        Me.chk訪問診療.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問診療.AutoSize = True
        Me.chk訪問診療.Location = New System.Drawing.Point(8, 396)
        Me.chk訪問診療.Name = "chk訪問診療"
        Me.chk訪問診療.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問診療.Tag = "介護サービス_訪問診療,varchar"
        Me.chk訪問診療.Text = "介護サービス_訪問診療"
        '
        'chkその他
        '
        Me.gb9.Controls.Add(Me.chkその他)
        Me.chkその他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkその他.AutoSize = True
        Me.chkその他.Location = New System.Drawing.Point(196, 396)
        Me.chkその他.Name = "chkその他"
        Me.chkその他.Size = New System.Drawing.Size(180, 16)
        Me.chkその他.Text = "その他"
        Me.chkその他.Tag = "介護サービス_その他,varchar"
        '
        'txtその他_内容
        '
        Me.gb9.Controls.Add(Me.txtその他_内容)
        Me.txtその他_内容.Multiline = True
        Me.txtその他_内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtその他_内容.Location = New System.Drawing.Point(8, 418)
        Me.txtその他_内容.Name = "txtその他_内容"
        Me.txtその他_内容.Size = New System.Drawing.Size(300, 19)
        Me.txtその他_内容.Tag = "介護サービス_その他_内容,varchar"
        '
        'rb血圧_あり
        '
        Me.gb9.Controls.Add(Me.rb血圧_あり)
        Me.rb血圧_あり.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb血圧_あり.AutoSize = True
        Me.rb血圧_あり.Location = New System.Drawing.Point(316, 418)
        Me.rb血圧_あり.Name = "rb血圧_あり"
        Me.rb血圧_あり.Size = New System.Drawing.Size(120, 16)
        Me.rb血圧_あり.Text = "血圧_あり"
        '
        'rb血圧_なし
        '
        Me.gb9.Controls.Add(Me.rb血圧_なし)
        Me.rb血圧_なし.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb血圧_なし.AutoSize = True
        Me.rb血圧_なし.Location = New System.Drawing.Point(8, 443)
        Me.rb血圧_なし.Name = "rb血圧_なし"
        Me.rb血圧_なし.Size = New System.Drawing.Size(120, 16)
        Me.rb血圧_なし.Text = "血圧_なし"
        '
        'rb嚥下_あり
        '
        Me.gb9.Controls.Add(Me.rb嚥下_あり)
        Me.rb嚥下_あり.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb嚥下_あり.AutoSize = True
        Me.rb嚥下_あり.Location = New System.Drawing.Point(136, 443)
        Me.rb嚥下_あり.Name = "rb嚥下_あり"
        Me.rb嚥下_あり.Size = New System.Drawing.Size(120, 16)
        Me.rb嚥下_あり.Text = "嚥下_あり"
        '
        'rb嚥下_なし
        '
        Me.gb9.Controls.Add(Me.rb嚥下_なし)
        Me.rb嚥下_なし.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb嚥下_なし.AutoSize = True
        Me.rb嚥下_なし.Location = New System.Drawing.Point(264, 443)
        Me.rb嚥下_なし.Name = "rb嚥下_なし"
        Me.rb嚥下_なし.Size = New System.Drawing.Size(120, 16)
        Me.rb嚥下_なし.Text = "嚥下_なし"
        '
        'rb摂食_あり
        '
        Me.gb9.Controls.Add(Me.rb摂食_あり)
        Me.rb摂食_あり.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb摂食_あり.AutoSize = True
        Me.rb摂食_あり.Location = New System.Drawing.Point(8, 465)
        Me.rb摂食_あり.Name = "rb摂食_あり"
        Me.rb摂食_あり.Size = New System.Drawing.Size(120, 16)
        Me.rb摂食_あり.Text = "摂食_あり"
        '
        'rb摂食_なし
        '
        Me.gb9.Controls.Add(Me.rb摂食_なし)
        Me.rb摂食_なし.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb摂食_なし.AutoSize = True
        Me.rb摂食_なし.Location = New System.Drawing.Point(136, 465)
        Me.rb摂食_なし.Name = "rb摂食_なし"
        Me.rb摂食_なし.Size = New System.Drawing.Size(120, 16)
        Me.rb摂食_なし.Text = "摂食_なし"
        '
        'rb移動_あり
        '
        Me.gb9.Controls.Add(Me.rb移動_あり)
        Me.rb移動_あり.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb移動_あり.AutoSize = True
        Me.rb移動_あり.Location = New System.Drawing.Point(264, 465)
        Me.rb移動_あり.Name = "rb移動_あり"
        Me.rb移動_あり.Size = New System.Drawing.Size(120, 16)
        Me.rb移動_あり.Text = "移動_あり"
        '
        'rb移動_なし
        '
        Me.gb9.Controls.Add(Me.rb移動_なし)
        Me.rb移動_なし.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rb移動_なし.AutoSize = True
        Me.rb移動_なし.Location = New System.Drawing.Point(8, 487)
        Me.rb移動_なし.Name = "rb移動_なし"
        Me.rb移動_なし.Size = New System.Drawing.Size(120, 16)
        Me.rb移動_なし.Text = "移動_なし"
        '
        'zip支援事業者
        '
        Me.gb9.Controls.Add(Me.zip支援事業者)
        Me.zip支援事業者.Location = New System.Drawing.Point(136, 487)
        Me.zip支援事業者.Name = "zip支援事業者"
        Me.zip支援事業者.Size = New System.Drawing.Size(80, 19)
        '
        'hist都道府県_支援事業者
        '
        Me.gb9.Controls.Add(Me.hist都道府県_支援事業者)
        Me.hist都道府県_支援事業者.Location = New System.Drawing.Point(224, 487)
        Me.hist都道府県_支援事業者.Name = "hist都道府県_支援事業者"
        Me.hist都道府県_支援事業者.Size = New System.Drawing.Size(200, 20)
        '
        'hist市区町村_支援事業者
        '
        Me.gb9.Controls.Add(Me.hist市区町村_支援事業者)
        Me.hist市区町村_支援事業者.Location = New System.Drawing.Point(8, 513)
        Me.hist市区町村_支援事業者.Name = "hist市区町村_支援事業者"
        Me.hist市区町村_支援事業者.Size = New System.Drawing.Size(200, 20)
        '
        'txt支援事業者_住所_その他1
        '
        Me.gb9.Controls.Add(Me.txt支援事業者_住所_その他1)
        Me.txt支援事業者_住所_その他1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt支援事業者_住所_その他1.Location = New System.Drawing.Point(8, 539)
        Me.txt支援事業者_住所_その他1.Name = "txt支援事業者_住所_その他1"
        Me.txt支援事業者_住所_その他1.Size = New System.Drawing.Size(300, 19)
        '
        'txt支援事業者_住所_その他2
        '
        Me.gb9.Controls.Add(Me.txt支援事業者_住所_その他2)
        Me.txt支援事業者_住所_その他2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt支援事業者_住所_その他2.Location = New System.Drawing.Point(8, 564)
        Me.txt支援事業者_住所_その他2.Name = "txt支援事業者_住所_その他2"
        Me.txt支援事業者_住所_その他2.Size = New System.Drawing.Size(300, 19)
        '
        'tel支援事業者
        '
        Me.gb9.Controls.Add(Me.tel支援事業者)
        Me.tel支援事業者.Location = New System.Drawing.Point(316, 564)
        Me.tel支援事業者.Name = "tel支援事業者"
        Me.tel支援事業者.Size = New System.Drawing.Size(120, 19)
        '
        'fax支援事業者
        '
        Me.gb9.Controls.Add(Me.fax支援事業者)
        Me.fax支援事業者.Location = New System.Drawing.Point(8, 589)
        Me.fax支援事業者.Name = "fax支援事業者"
        Me.fax支援事業者.Size = New System.Drawing.Size(120, 19)
        '
        'hist支援事業者_担当者
        '
        Me.gb9.Controls.Add(Me.hist支援事業者_担当者)
        Me.hist支援事業者_担当者.Location = New System.Drawing.Point(136, 589)
        Me.hist支援事業者_担当者.Name = "hist支援事業者_担当者"
        Me.hist支援事業者_担当者.Size = New System.Drawing.Size(200, 20)
        '
        'chkADL_入浴
        '
        Me.gb9.Controls.Add(Me.chkADL_入浴)
        Me.chkADL_入浴.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkADL_入浴.AutoSize = True
        Me.chkADL_入浴.Location = New System.Drawing.Point(8, 615)
        Me.chkADL_入浴.Name = "chkADL_入浴"
        Me.chkADL_入浴.Size = New System.Drawing.Size(180, 16)
        Me.chkADL_入浴.Tag = "ADL_入浴,varchar"
        Me.chkADL_入浴.Text = "ADL_入浴"
        '
        'chkADL_排泄
        '
        Me.gb9.Controls.Add(Me.chkADL_排泄)
        Me.chkADL_排泄.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkADL_排泄.AutoSize = True
        Me.chkADL_排泄.Location = New System.Drawing.Point(196, 615)
        Me.chkADL_排泄.Name = "chkADL_排泄"
        Me.chkADL_排泄.Size = New System.Drawing.Size(180, 16)
        Me.chkADL_排泄.Tag = "ADL_排泄,varchar"
        Me.chkADL_排泄.Text = "ADL_排泄"
        '
        'chkADL_整容
        '
        Me.gb9.Controls.Add(Me.chkADL_整容)
        Me.chkADL_整容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkADL_整容.AutoSize = True
        Me.chkADL_整容.Location = New System.Drawing.Point(8, 637)
        Me.chkADL_整容.Name = "chkADL_整容"
        Me.chkADL_整容.Size = New System.Drawing.Size(180, 16)
        Me.chkADL_整容.Tag = "ADL_整容,varchar"
        Me.chkADL_整容.Text = "ADL_整容"
        '
        'chkADL_更衣
        '
        Me.gb9.Controls.Add(Me.chkADL_更衣)
        Me.chkADL_更衣.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkADL_更衣.AutoSize = True
        Me.chkADL_更衣.Location = New System.Drawing.Point(196, 637)
        Me.chkADL_更衣.Name = "chkADL_更衣"
        Me.chkADL_更衣.Size = New System.Drawing.Size(180, 16)
        Me.chkADL_更衣.Tag = "ADL_更衣,varchar"
        Me.chkADL_更衣.Text = "ADL_更衣"
        '
        'chkADL_移動
        '
        Me.gb9.Controls.Add(Me.chkADL_移動)
        Me.chkADL_移動.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkADL_移動.AutoSize = True
        Me.chkADL_移動.Location = New System.Drawing.Point(8, 659)
        Me.chkADL_移動.Name = "chkADL_移動"
        Me.chkADL_移動.Size = New System.Drawing.Size(180, 16)
        Me.chkADL_移動.Tag = "ADL_移動,varchar"
        Me.chkADL_移動.Text = "ADL_移動"
        '
        'chkADL_食事
        '
        Me.gb9.Controls.Add(Me.chkADL_食事)
        Me.chkADL_食事.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkADL_食事.AutoSize = True
        Me.chkADL_食事.Location = New System.Drawing.Point(196, 659)
        Me.chkADL_食事.Name = "chkADL_食事"
        Me.chkADL_食事.Size = New System.Drawing.Size(180, 16)
        Me.chkADL_食事.Tag = "ADL_食事,varchar"
        Me.chkADL_食事.Text = "ADL_食事"
        '
        'chkPK_計画基準
        '
        Me.gb9.Controls.Add(Me.chkPK_計画基準)
        Me.chkPK_計画基準.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkPK_計画基準.AutoSize = True
        Me.chkPK_計画基準.Location = New System.Drawing.Point(8, 681)
        Me.chkPK_計画基準.Name = "chkPK_計画基準"
        Me.chkPK_計画基準.Size = New System.Drawing.Size(180, 16)
        Me.chkPK_計画基準.Tag = "PK_計画基準,varchar"
        Me.chkPK_計画基準.Text = "PK_計画基準"
        '
        'ttb介護サービス_その他
        '
        Me.gb9.Controls.Add(Me.ttb介護サービス_その他)
        Me.ttb介護サービス_その他.Location = New System.Drawing.Point(8, 703)
        Me.ttb介護サービス_その他.Name = "ttb介護サービス_その他"
        Me.ttb介護サービス_その他.Size = New System.Drawing.Size(420, 60)
        Me.ttb介護サービス_その他.Tag = "介護サービス_その他_内容,varchar"
        '
        'date作成年月日
        '
        Me.gb9.Controls.Add(Me.date作成年月日)
        Me.date作成年月日.Location = New System.Drawing.Point(8, 769)
        Me.date作成年月日.Name = "date作成年月日"
        Me.date作成年月日.Size = New System.Drawing.Size(125, 19)
        Me.date作成年月日.Tag = "作成年月日,datetime"
        '
        'chk医師名
        '
        Me.gb9.Controls.Add(Me.chk医師名)
        Me.chk医師名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk医師名.AutoSize = True
        Me.chk医師名.Location = New System.Drawing.Point(8, 794)
        Me.chk医師名.Name = "chk医師名"
        Me.chk医師名.Size = New System.Drawing.Size(180, 16)
        Me.chk医師名.Tag = "医師名,varchar"
        Me.chk医師名.Text = "医師名"
        '
        'chk寝たきり度
        '
        Me.gb9.Controls.Add(Me.chk寝たきり度)
        Me.chk寝たきり度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk寝たきり度.AutoSize = True
        Me.chk寝たきり度.Location = New System.Drawing.Point(196, 816)
        Me.chk寝たきり度.Name = "chk寝たきり度"
        Me.chk寝たきり度.Size = New System.Drawing.Size(180, 16)
        Me.chk寝たきり度.Tag = "寝たきり度,varchar"
        Me.chk寝たきり度.Text = "寝たきり度"
        '
        'chk対象年月
        '
        Me.gb9.Controls.Add(Me.chk対象年月)
        Me.chk対象年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk対象年月.AutoSize = True
        Me.chk対象年月.Location = New System.Drawing.Point(8, 838)
        Me.chk対象年月.Name = "chk対象年月"
        Me.chk対象年月.Size = New System.Drawing.Size(180, 16)
        Me.chk対象年月.Tag = "対象年月,varchar"
        Me.chk対象年月.Text = "対象年月"
        '
        'chk患者年齢
        '
        Me.gb9.Controls.Add(Me.chk患者年齢)
        Me.chk患者年齢.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk患者年齢.AutoSize = True
        Me.chk患者年齢.Location = New System.Drawing.Point(196, 838)
        Me.chk患者年齢.Name = "chk患者年齢"
        Me.chk患者年齢.Size = New System.Drawing.Size(180, 16)
        Me.chk患者年齢.Tag = "患者年齢,varchar"
        Me.chk患者年齢.Text = "患者年齢"
        '
        'chk患者性別
        '
        Me.gb9.Controls.Add(Me.chk患者性別)
        Me.chk患者性別.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk患者性別.AutoSize = True
        Me.chk患者性別.Location = New System.Drawing.Point(8, 860)
        Me.chk患者性別.Name = "chk患者性別"
        Me.chk患者性別.Size = New System.Drawing.Size(180, 16)
        Me.chk患者性別.Tag = "患者性別,varchar"
        Me.chk患者性別.Text = "患者性別"
        '
        'chk患者氏名
        '
        Me.gb9.Controls.Add(Me.chk患者氏名)
        Me.chk患者氏名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk患者氏名.AutoSize = True
        Me.chk患者氏名.Location = New System.Drawing.Point(196, 860)
        Me.chk患者氏名.Name = "chk患者氏名"
        Me.chk患者氏名.Size = New System.Drawing.Size(180, 16)
        Me.chk患者氏名.Tag = "患者氏名,varchar"
        Me.chk患者氏名.Text = "患者氏名"
        '
        'date患者生年月日
        '
        Me.gb9.Controls.Add(Me.date患者生年月日)
        Me.date患者生年月日.Location = New System.Drawing.Point(8, 882)
        Me.date患者生年月日.Name = "date患者生年月日"
        Me.date患者生年月日.Size = New System.Drawing.Size(125, 19)
        Me.date患者生年月日.Tag = "患者生年月日,datetime"
        '
        'chk日常生活自立度
        '
        Me.gb9.Controls.Add(Me.chk日常生活自立度)
        Me.chk日常生活自立度.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk日常生活自立度.AutoSize = True
        Me.chk日常生活自立度.Location = New System.Drawing.Point(141, 882)
        Me.chk日常生活自立度.Name = "chk日常生活自立度"
        Me.chk日常生活自立度.Size = New System.Drawing.Size(180, 16)
        Me.chk日常生活自立度.Tag = "日常生活自立度,varchar"
        Me.chk日常生活自立度.Text = "日常生活自立度"
        '
        'ttb留意事項_嚥下_有無
        '
        Me.gb9.Controls.Add(Me.ttb留意事項_嚥下_有無)
        Me.ttb留意事項_嚥下_有無.Location = New System.Drawing.Point(8, 1039)
        Me.ttb留意事項_嚥下_有無.Name = "ttb留意事項_嚥下_有無"
        Me.ttb留意事項_嚥下_有無.Size = New System.Drawing.Size(420, 60)
        Me.ttb留意事項_嚥下_有無.Tag = "留意事項_嚥下_有無,varchar"
        '
        'ttb留意事項_摂食_有無
        '
        Me.gb9.Controls.Add(Me.ttb留意事項_摂食_有無)
        Me.ttb留意事項_摂食_有無.Location = New System.Drawing.Point(8, 1171)
        Me.ttb留意事項_摂食_有無.Name = "ttb留意事項_摂食_有無"
        Me.ttb留意事項_摂食_有無.Size = New System.Drawing.Size(420, 60)
        Me.ttb留意事項_摂食_有無.Tag = "留意事項_摂食_有無,varchar"
        '
        'ttb留意事項_移動_有無
        '
        Me.gb9.Controls.Add(Me.ttb留意事項_移動_有無)
        Me.ttb留意事項_移動_有無.Location = New System.Drawing.Point(8, 1303)
        Me.ttb留意事項_移動_有無.Name = "ttb留意事項_移動_有無"
        Me.ttb留意事項_移動_有無.Size = New System.Drawing.Size(420, 60)
        Me.ttb留意事項_移動_有無.Tag = "留意事項_移動_有無,varchar"
        '
        'ttb留意事項_血圧_有無
        '
        Me.gb9.Controls.Add(Me.ttb留意事項_血圧_有無)
        Me.ttb留意事項_血圧_有無.Location = New System.Drawing.Point(8, 1435)
        Me.ttb留意事項_血圧_有無.Name = "ttb留意事項_血圧_有無"
        Me.ttb留意事項_血圧_有無.Size = New System.Drawing.Size(420, 60)
        Me.ttb留意事項_血圧_有無.Tag = "留意事項_血圧_有無,varchar"
        '
        'chk病院FAX
        '
        Me.gb9.Controls.Add(Me.chk病院FAX)
        Me.chk病院FAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk病院FAX.AutoSize = True
        Me.chk病院FAX.Location = New System.Drawing.Point(8, 1501)
        Me.chk病院FAX.Name = "chk病院FAX"
        Me.chk病院FAX.Size = New System.Drawing.Size(180, 16)
        Me.chk病院FAX.Tag = "病院FAX,varchar"
        Me.chk病院FAX.Text = "病院FAX"
        '
        'chk病院TEL
        '
        Me.gb9.Controls.Add(Me.chk病院TEL)
        Me.chk病院TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk病院TEL.AutoSize = True
        Me.chk病院TEL.Location = New System.Drawing.Point(196, 1501)
        Me.chk病院TEL.Name = "chk病院TEL"
        Me.chk病院TEL.Size = New System.Drawing.Size(180, 16)
        Me.chk病院TEL.Tag = "病院TEL,varchar"
        Me.chk病院TEL.Text = "病院TEL"
        '
        'ttb病院住所_その他
        '
        Me.gb9.Controls.Add(Me.ttb病院住所_その他)
        Me.ttb病院住所_その他.Location = New System.Drawing.Point(8, 1523)
        Me.ttb病院住所_その他.Name = "ttb病院住所_その他"
        Me.ttb病院住所_その他.Size = New System.Drawing.Size(420, 60)
        Me.ttb病院住所_その他.Tag = "病院住所_その他,varchar"
        '
        'chk病院住所_市区町村
        '
        Me.gb9.Controls.Add(Me.chk病院住所_市区町村)
        Me.chk病院住所_市区町村.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk病院住所_市区町村.AutoSize = True
        Me.chk病院住所_市区町村.Location = New System.Drawing.Point(8, 1589)
        Me.chk病院住所_市区町村.Name = "chk病院住所_市区町村"
        Me.chk病院住所_市区町村.Size = New System.Drawing.Size(180, 16)
        Me.chk病院住所_市区町村.Tag = "病院住所_市区町村,varchar"
        Me.chk病院住所_市区町村.Text = "病院住所_市区町村"
        '
        'chk病院住所_郵便番号
        '
        Me.gb9.Controls.Add(Me.chk病院住所_郵便番号)
        Me.chk病院住所_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk病院住所_郵便番号.AutoSize = True
        Me.chk病院住所_郵便番号.Location = New System.Drawing.Point(196, 1589)
        Me.chk病院住所_郵便番号.Name = "chk病院住所_郵便番号"
        Me.chk病院住所_郵便番号.Size = New System.Drawing.Size(180, 16)
        Me.chk病院住所_郵便番号.Tag = "病院住所_郵便番号,varchar"
        Me.chk病院住所_郵便番号.Text = "病院住所_郵便番号"
        '
        'chk病院住所_都道府県
        '
        Me.gb9.Controls.Add(Me.chk病院住所_都道府県)
        Me.chk病院住所_都道府県.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk病院住所_都道府県.AutoSize = True
        Me.chk病院住所_都道府県.Location = New System.Drawing.Point(8, 1611)
        Me.chk病院住所_都道府県.Name = "chk病院住所_都道府県"
        Me.chk病院住所_都道府県.Size = New System.Drawing.Size(180, 16)
        Me.chk病院住所_都道府県.Tag = "病院住所_都道府県,varchar"
        Me.chk病院住所_都道府県.Text = "病院住所_都道府県"
        '
        'chk病院名
        '
        Me.gb9.Controls.Add(Me.chk病院名)
        Me.chk病院名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk病院名.AutoSize = True
        Me.chk病院名.Location = New System.Drawing.Point(196, 1611)
        Me.chk病院名.Name = "chk病院名"
        Me.chk病院名.Size = New System.Drawing.Size(180, 16)
        Me.chk病院名.Tag = "病院名,varchar"
        Me.chk病院名.Text = "病院名"
        '
        'chk訪問看護_月回数
        '
        Me.gb9.Controls.Add(Me.chk訪問看護_月回数)
        Me.chk訪問看護_月回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問看護_月回数.AutoSize = True
        Me.chk訪問看護_月回数.Location = New System.Drawing.Point(8, 1633)
        Me.chk訪問看護_月回数.Name = "chk訪問看護_月回数"
        Me.chk訪問看護_月回数.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問看護_月回数.Tag = "訪問看護_月回数,varchar"
        Me.chk訪問看護_月回数.Text = "訪問看護_月回数"
        '
        'chk訪問看護_有無
        '
        Me.gb9.Controls.Add(Me.chk訪問看護_有無)
        Me.chk訪問看護_有無.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問看護_有無.AutoSize = True
        Me.chk訪問看護_有無.Location = New System.Drawing.Point(196, 1633)
        Me.chk訪問看護_有無.Name = "chk訪問看護_有無"
        Me.chk訪問看護_有無.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問看護_有無.Tag = "訪問看護_有無,varchar"
        Me.chk訪問看護_有無.Text = "訪問看護_有無"
        '
        'chk訪問診療_月回数
        '
        Me.gb9.Controls.Add(Me.chk訪問診療_月回数)
        Me.chk訪問診療_月回数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問診療_月回数.AutoSize = True
        Me.chk訪問診療_月回数.Location = New System.Drawing.Point(8, 1655)
        Me.chk訪問診療_月回数.Name = "chk訪問診療_月回数"
        Me.chk訪問診療_月回数.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問診療_月回数.Tag = "訪問診療_月回数,varchar"
        Me.chk訪問診療_月回数.Text = "訪問診療_月回数"
        '
        'chk訪問診療_有無
        '
        Me.gb9.Controls.Add(Me.chk訪問診療_有無)
        Me.chk訪問診療_有無.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk訪問診療_有無.AutoSize = True
        Me.chk訪問診療_有無.Location = New System.Drawing.Point(196, 1655)
        Me.chk訪問診療_有無.Name = "chk訪問診療_有無"
        Me.chk訪問診療_有無.Size = New System.Drawing.Size(180, 16)
        Me.chk訪問診療_有無.Tag = "訪問診療_有無,varchar"
        Me.chk訪問診療_有無.Text = "訪問診療_有無"
        '
        'chk送付先
        '
        Me.gb9.Controls.Add(Me.chk送付先)
        Me.chk送付先.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送付先.AutoSize = True
        Me.chk送付先.Location = New System.Drawing.Point(8, 1677)
        Me.chk送付先.Name = "chk送付先"
        Me.chk送付先.Size = New System.Drawing.Size(180, 16)
        Me.chk送付先.Tag = "送付先,varchar"
        Me.chk送付先.Text = "送付先"
        '
        'chk送付先FAX
        '
        Me.gb9.Controls.Add(Me.chk送付先FAX)
        Me.chk送付先FAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送付先FAX.AutoSize = True
        Me.chk送付先FAX.Location = New System.Drawing.Point(196, 1677)
        Me.chk送付先FAX.Name = "chk送付先FAX"
        Me.chk送付先FAX.Size = New System.Drawing.Size(180, 16)
        Me.chk送付先FAX.Tag = "送付先FAX,varchar"
        Me.chk送付先FAX.Text = "送付先FAX"
        '
        'chk送付先TEL
        '
        Me.gb9.Controls.Add(Me.chk送付先TEL)
        Me.chk送付先TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送付先TEL.AutoSize = True
        Me.chk送付先TEL.Location = New System.Drawing.Point(8, 1699)
        Me.chk送付先TEL.Name = "chk送付先TEL"
        Me.chk送付先TEL.Size = New System.Drawing.Size(180, 16)
        Me.chk送付先TEL.Tag = "送付先TEL,varchar"
        Me.chk送付先TEL.Text = "送付先TEL"
        '
        'ttb送付先住所_その他
        '
        Me.gb9.Controls.Add(Me.ttb送付先住所_その他)
        Me.ttb送付先住所_その他.Location = New System.Drawing.Point(8, 1721)
        Me.ttb送付先住所_その他.Name = "ttb送付先住所_その他"
        Me.ttb送付先住所_その他.Size = New System.Drawing.Size(420, 60)
        Me.ttb送付先住所_その他.Tag = "送付先住所_その他,varchar"
        '
        'chk送付先住所_市区町村
        '
        Me.gb9.Controls.Add(Me.chk送付先住所_市区町村)
        Me.chk送付先住所_市区町村.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送付先住所_市区町村.AutoSize = True
        Me.chk送付先住所_市区町村.Location = New System.Drawing.Point(8, 1787)
        Me.chk送付先住所_市区町村.Name = "chk送付先住所_市区町村"
        Me.chk送付先住所_市区町村.Size = New System.Drawing.Size(180, 16)
        Me.chk送付先住所_市区町村.Tag = "送付先住所_市区町村,varchar"
        Me.chk送付先住所_市区町村.Text = "送付先住所_市区町村"
        '
        'chk送付先住所_郵便番号
        '
        Me.gb9.Controls.Add(Me.chk送付先住所_郵便番号)
        Me.chk送付先住所_郵便番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送付先住所_郵便番号.AutoSize = True
        Me.chk送付先住所_郵便番号.Location = New System.Drawing.Point(196, 1787)
        Me.chk送付先住所_郵便番号.Name = "chk送付先住所_郵便番号"
        Me.chk送付先住所_郵便番号.Size = New System.Drawing.Size(180, 16)
        Me.chk送付先住所_郵便番号.Tag = "送付先住所_郵便番号,varchar"
        Me.chk送付先住所_郵便番号.Text = "送付先住所_郵便番号"
        '
        'chk送付先住所_都道府県
        '
        Me.gb9.Controls.Add(Me.chk送付先住所_都道府県)
        Me.chk送付先住所_都道府県.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送付先住所_都道府県.AutoSize = True
        Me.chk送付先住所_都道府県.Location = New System.Drawing.Point(8, 1809)
        Me.chk送付先住所_都道府県.Name = "chk送付先住所_都道府県"
        Me.chk送付先住所_都道府県.Size = New System.Drawing.Size(180, 16)
        Me.chk送付先住所_都道府県.Tag = "送付先住所_都道府県,varchar"
        Me.chk送付先住所_都道府県.Text = "送付先住所_都道府県"
        '
        'chk送付先名称
        '
        Me.gb9.Controls.Add(Me.chk送付先名称)
        Me.chk送付先名称.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk送付先名称.AutoSize = True
        Me.chk送付先名称.Location = New System.Drawing.Point(196, 1809)
        Me.chk送付先名称.Name = "chk送付先名称"
        Me.chk送付先名称.Size = New System.Drawing.Size(180, 16)
        Me.chk送付先名称.Tag = "送付先名称,varchar"
        Me.chk送付先名称.Text = "送付先名称"
        Me.gb9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gb9.Location = New System.Drawing.Point(485, 708)
        Me.gb9.Name = "gb9"
        Me.gb9.Size = New System.Drawing.Size(465, 1833)
        Me.gb9.Text = "担当ケアマネージャへの一言アドバイス"
        Me.gb2.ResumeLayout(False)
        Me.gb2.PerformLayout()
        Me.gb3.ResumeLayout(False)
        Me.gb3.PerformLayout()
        Me.gb4.ResumeLayout(False)
        Me.gb4.PerformLayout()
        Me.gb5.ResumeLayout(False)
        Me.gb5.PerformLayout()
        Me.gb6.ResumeLayout(False)
        Me.gb6.PerformLayout()
        Me.gb6_1.ResumeLayout(False)
        Me.gb6_1.PerformLayout()
        Me.gb6_2.ResumeLayout(False)
        Me.gb6_2.PerformLayout()
        Me.gb7.ResumeLayout(False)
        Me.gb7.PerformLayout()
        Me.gb10.ResumeLayout(False)
        Me.gb10.PerformLayout()
        Me.gb10_1.ResumeLayout(False)
        Me.gb10_1.PerformLayout()
        Me.gb10_2.ResumeLayout(False)
        Me.gb10_2.PerformLayout()
        Me.gb10_3.ResumeLayout(False)
        Me.gb10_3.PerformLayout()
        Me.gb10_4.ResumeLayout(False)
        Me.gb10_4.PerformLayout()
        Me.gb10_5.ResumeLayout(False)
        Me.gb10_5.PerformLayout()
        Me.gb8.ResumeLayout(False)
        Me.gb8.PerformLayout()
        Me.gb9.ResumeLayout(False)
        Me.gb9.PerformLayout()
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1014, 664)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f居宅療養管理指導計画書_支援向け診療情報提供書"
        Me.Text = "f居宅療養管理指導計画書_支援向け診療情報提供書"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents btn保存, btn印刷 As System.Windows.Forms.Button
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents My療養管理_医師向け_計画書PageButton1 As TelmeVik.My療養管理_医師向け_計画書PageButton
    Friend WithEvents cmb支援事業者 As System.Windows.Forms.ComboBox
    Friend WithEvents btn事業所情報から取得 As System.Windows.Forms.Button
    Friend WithEvents btn計画書から取得 As System.Windows.Forms.Button
    Friend WithEvents tb2 As TelmeVik.TransTextbox
    Friend WithEvents tb6 As TelmeVik.TransTextbox
    Friend WithEvents tb10_1 As TelmeVik.TransTextbox
    Friend WithEvents tb10_2 As TelmeVik.TransTextbox
    Friend WithEvents tb10_3 As TelmeVik.TransTextbox
    Friend WithEvents tb10_4 As TelmeVik.TransTextbox
    Friend WithEvents tb10_5 As TelmeVik.TransTextbox
    Friend WithEvents tb8 As TelmeVik.TransTextbox
    Friend WithEvents tb9 As TelmeVik.TransTextbox
    Friend WithEvents gb2 As System.Windows.Forms.GroupBox
    Friend WithEvents gb3 As System.Windows.Forms.GroupBox
    Friend WithEvents gb4 As System.Windows.Forms.GroupBox
    Friend WithEvents gb5 As System.Windows.Forms.GroupBox
    Friend WithEvents gb6 As System.Windows.Forms.GroupBox
    Friend WithEvents gb6_1 As System.Windows.Forms.GroupBox
    Friend WithEvents gb6_2 As System.Windows.Forms.GroupBox
    Friend WithEvents gb7 As System.Windows.Forms.GroupBox
    Friend WithEvents gb10 As System.Windows.Forms.GroupBox
    Friend WithEvents gb10_1 As System.Windows.Forms.GroupBox
    Friend WithEvents gb10_2 As System.Windows.Forms.GroupBox
    Friend WithEvents gb10_3 As System.Windows.Forms.GroupBox
    Friend WithEvents gb10_4 As System.Windows.Forms.GroupBox
    Friend WithEvents gb10_5 As System.Windows.Forms.GroupBox
    Friend WithEvents gb8 As System.Windows.Forms.GroupBox
    Friend WithEvents gb9 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb担当者 As System.Windows.Forms.ComboBox
    Friend WithEvents rb寝たきり度_正常 As System.Windows.Forms.RadioButton
    Friend WithEvents rb寝たきり度_J1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb寝たきり度_J2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb寝たきり度_A1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb寝たきり度_A2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb寝たきり度_B1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb寝たきり度_B2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb寝たきり度_C1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb寝たきり度_C2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb移動_自立 As System.Windows.Forms.RadioButton
    Friend WithEvents rb移動_一部介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb移動_全面介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb食事_自立 As System.Windows.Forms.RadioButton
    Friend WithEvents rb食事_一部介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb食事_全面介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb排泄_自立 As System.Windows.Forms.RadioButton
    Friend WithEvents rb排泄_一部介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb排泄_全面介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入浴_自立 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入浴_一部介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb入浴_全面介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb更衣_自立 As System.Windows.Forms.RadioButton
    Friend WithEvents rb更衣_一部介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb更衣_全面介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb整容_自立 As System.Windows.Forms.RadioButton
    Friend WithEvents rb整容_一部介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb整容_全面介助 As System.Windows.Forms.RadioButton
    Friend WithEvents rb自立度_正常 As System.Windows.Forms.RadioButton
    Friend WithEvents rb自立度_Ⅰ As System.Windows.Forms.RadioButton
    Friend WithEvents rb自立度_Ⅱa As System.Windows.Forms.RadioButton
    Friend WithEvents rb自立度_Ⅱb As System.Windows.Forms.RadioButton
    Friend WithEvents rb自立度_Ⅲa As System.Windows.Forms.RadioButton
    Friend WithEvents rb自立度_Ⅲb As System.Windows.Forms.RadioButton
    Friend WithEvents rb自立度_Ⅳ As System.Windows.Forms.RadioButton
    Friend WithEvents rb自立度_Ｍ As System.Windows.Forms.RadioButton
    Friend WithEvents chk訪問看護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問入浴介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk通所リハビリ As System.Windows.Forms.CheckBox
    Friend WithEvents chk短期入所 As System.Windows.Forms.CheckBox
    Friend WithEvents chk不要 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk福祉用具貸与 As System.Windows.Forms.CheckBox
    Friend WithEvents chk通所介護 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問栄養指導 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問服薬指導 As System.Windows.Forms.CheckBox
    Friend WithEvents chk訪問診療 As System.Windows.Forms.CheckBox
    Friend WithEvents chkその他 As System.Windows.Forms.CheckBox
    Friend WithEvents txtその他_内容 As System.Windows.Forms.TextBox
    Friend WithEvents rb血圧_あり As System.Windows.Forms.RadioButton
    Friend WithEvents rb血圧_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rb嚥下_あり As System.Windows.Forms.RadioButton
    Friend WithEvents rb嚥下_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rb摂食_あり As System.Windows.Forms.RadioButton
    Friend WithEvents rb摂食_なし As System.Windows.Forms.RadioButton
    Friend WithEvents rb移動_あり As System.Windows.Forms.RadioButton
    Friend WithEvents rb移動_なし As System.Windows.Forms.RadioButton
    Friend WithEvents zip支援事業者 As TelmeVik.cMy郵便番号
    Friend WithEvents hist都道府県_支援事業者 As TelmeVik.MyHistoryCombo
    Friend WithEvents hist市区町村_支援事業者 As TelmeVik.MyHistoryCombo
    Friend WithEvents txt支援事業者_住所_その他1 As System.Windows.Forms.TextBox
    Friend WithEvents txt支援事業者_住所_その他2 As System.Windows.Forms.TextBox
    Friend WithEvents tel支援事業者 As TelmeVik.MyTel
    Friend WithEvents fax支援事業者 As TelmeVik.MyTel
    Friend WithEvents hist支援事業者_担当者 As TelmeVik.MyHistoryCombo
    Friend WithEvents chkADL_入浴 As System.Windows.Forms.TextBox
    Friend WithEvents chkADL_排泄 As System.Windows.Forms.TextBox
    Friend WithEvents chkADL_整容 As System.Windows.Forms.TextBox
    Friend WithEvents chkADL_更衣 As System.Windows.Forms.TextBox
    Friend WithEvents chkADL_移動 As System.Windows.Forms.TextBox
    Friend WithEvents chkADL_食事 As System.Windows.Forms.TextBox
    Friend WithEvents chkPK_計画基準 As System.Windows.Forms.Label
    Friend WithEvents ttb介護サービス_その他 As TelmeVik.TransTextbox
    Friend WithEvents date作成年月日 As TelmeVik.MyDate
    Friend WithEvents chk医師名 As System.Windows.Forms.TextBox
    Friend WithEvents chk寝たきり度 As System.Windows.Forms.TextBox
    Friend WithEvents chk対象年月 As System.Windows.Forms.Label
    Friend WithEvents chk患者年齢 As System.Windows.Forms.TextBox
    Friend WithEvents chk患者性別 As System.Windows.Forms.TextBox
    Friend WithEvents chk患者氏名 As System.Windows.Forms.TextBox
    Friend WithEvents date患者生年月日 As TelmeVik.MyDate
    Friend WithEvents chk日常生活自立度 As System.Windows.Forms.TextBox
    Friend WithEvents ttb留意事項_嚥下_有無 As TelmeVik.TransTextbox
    Friend WithEvents ttb留意事項_摂食_有無 As TelmeVik.TransTextbox
    Friend WithEvents ttb留意事項_移動_有無 As TelmeVik.TransTextbox
    Friend WithEvents ttb留意事項_血圧_有無 As TelmeVik.TransTextbox
    Friend WithEvents chk病院FAX As System.Windows.Forms.TextBox
    Friend WithEvents chk病院TEL As System.Windows.Forms.TextBox
    Friend WithEvents ttb病院住所_その他 As TelmeVik.TransTextbox
    Friend WithEvents chk病院住所_市区町村 As System.Windows.Forms.TextBox
    Friend WithEvents chk病院住所_郵便番号 As System.Windows.Forms.TextBox
    Friend WithEvents chk病院住所_都道府県 As System.Windows.Forms.TextBox
    Friend WithEvents chk病院名 As System.Windows.Forms.TextBox
    Friend WithEvents chk訪問看護_月回数 As System.Windows.Forms.TextBox
    Friend WithEvents chk訪問看護_有無 As System.Windows.Forms.TextBox
    Friend WithEvents chk訪問診療_月回数 As System.Windows.Forms.TextBox
    Friend WithEvents chk訪問診療_有無 As System.Windows.Forms.TextBox
    Friend WithEvents chk送付先 As System.Windows.Forms.TextBox
    Friend WithEvents chk送付先FAX As System.Windows.Forms.TextBox
    Friend WithEvents chk送付先TEL As System.Windows.Forms.TextBox
    Friend WithEvents ttb送付先住所_その他 As TelmeVik.TransTextbox
    Friend WithEvents chk送付先住所_市区町村 As System.Windows.Forms.TextBox
    Friend WithEvents chk送付先住所_郵便番号 As System.Windows.Forms.TextBox
    Friend WithEvents chk送付先住所_都道府県 As System.Windows.Forms.TextBox
    Friend WithEvents chk送付先名称 As System.Windows.Forms.TextBox
End Class
