Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報_H26
    Inherits FcReports.レポート_base

    'メモ: 以下のプロシージャは ActiveReport デザイナで必要です。
    'Report デザイナを使用して変更できます。
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptサービス計画_提供サービス計画書_福祉用具_基本情報_H26))
        '
        Me.Txt総合的な援助方針.Left = 0.7535434!
        Me.Txt総合的な援助方針.LineSpacing = 1.0!
        Me.Txt総合的な援助方針.Name = "Txt総合的な援助方針"
        Me.Txt総合的な援助方針.Padding = New DataDynamics.ActiveReports.PaddingEx(0, 1, 0, 0)
        Me.Txt総合的な援助方針.Style = "font-size: 8.46pt; text-align: left; vertical-align: top"
        Me.Txt総合的な援助方針.Text = resources.GetString("Txt総合的な援助方針.Text")
        Me.Txt総合的な援助方針.Top = 9.443702!
        Me.Txt総合的な援助方針.Width = 3.916142!
        '
        'TextBox88
        '
        Me.TextBox88.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox88.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox88.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox88.Height = 1.358268!
        Me.TextBox88.Left = 0.0!
        Me.TextBox88.LineSpacing = 2.0!
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Style = "background-color: LightGrey; text-align: center; vertical-align: middle"
        Me.TextBox88.Text = "総合的な" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "援助方針"
        Me.TextBox88.Top = 9.443702!
        Me.TextBox88.Width = 0.7559055!
        '
        'Txt意向_ご家族
        '
        Me.Txt意向_ご家族.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt意向_ご家族.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt意向_ご家族.CanGrow = False
        Me.Txt意向_ご家族.Height = 0.4330709!
        Me.Txt意向_ご家族.Left = 0.9688977!
        Me.Txt意向_ご家族.LineSpacing = 1.0!
        Me.Txt意向_ご家族.Name = "Txt意向_ご家族"
        Me.Txt意向_ご家族.Padding = New DataDynamics.ActiveReports.PaddingEx(0, 1, 0, 0)
        Me.Txt意向_ご家族.Style = "font-size: 8.5pt; text-align: left; vertical-align: top"
        Me.Txt意向_ご家族.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１１２３４５６７８９０１２３４５６７８９０１２３４" & _
            "５６７８９０１１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１"
        Me.Txt意向_ご家族.Top = 9.013781!
        Me.Txt意向_ご家族.Width = 3.700787!
        '
        'TextBox82
        '
        Me.TextBox82.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox82.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox82.Height = 0.4330709!
        Me.TextBox82.Left = 0.7535434!
        Me.TextBox82.LineSpacing = 1.0!
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Style = "background-color: LightGrey; font-size: 8.5pt; text-align: center; vertical-alig" & _
            "n: middle"
        Me.TextBox82.Text = "家族"
        Me.TextBox82.Top = 9.013781!
        Me.TextBox82.Width = 0.2165354!
        '
        'Txt意向_ご本人
        '
        Me.Txt意向_ご本人.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt意向_ご本人.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt意向_ご本人.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt意向_ご本人.CanGrow = False
        Me.Txt意向_ご本人.Height = 0.4330709!
        Me.Txt意向_ご本人.Left = 0.9688977!
        Me.Txt意向_ご本人.LineSpacing = 1.0!
        Me.Txt意向_ご本人.Name = "Txt意向_ご本人"
        Me.Txt意向_ご本人.Padding = New DataDynamics.ActiveReports.PaddingEx(0, 1, 0, 0)
        Me.Txt意向_ご本人.Style = "font-size: 8.5pt; text-align: left; vertical-align: top"
        Me.Txt意向_ご本人.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１１２３４５６７８９０１２３４５６７８９０１２３４" & _
            "５６７８９０１１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１"
        Me.Txt意向_ご本人.Top = 8.583858!
        Me.Txt意向_ご本人.Width = 3.700787!
        '
        'TextBox81
        '
        Me.TextBox81.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox81.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox81.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox81.Height = 0.4330652!
        Me.TextBox81.Left = 0.7535434!
        Me.TextBox81.LineSpacing = 1.0!
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Style = "background-color: LightGrey; font-size: 8.5pt; text-align: center; vertical-alig" & _
            "n: middle"
        Me.TextBox81.Text = "利用者"
        Me.TextBox81.Top = 8.583864!
        Me.TextBox81.Width = 0.2165354!
        '
        'TextBox80
        '
        Me.TextBox80.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox80.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox80.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox80.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox80.Height = 0.862987!
        Me.TextBox80.Left = 0.0!
        Me.TextBox80.LineSpacing = 2.0!
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Style = "background-color: LightGrey; font-size: 8.5pt; text-align: center; vertical-alig" & _
            "n: middle"
        Me.TextBox80.Text = "利用者及び家族の生活に対する意向"
        Me.TextBox80.Top = 8.583864!
        Me.TextBox80.Width = 0.7559055!
        '
        'Label76
        '
        Me.Label76.Height = 0.2086609!
        Me.Label76.HyperLink = Nothing
        Me.Label76.Left = 6.134253!
        Me.Label76.Name = "Label76"
        Me.Label76.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label76.Text = "階  )"
        Me.Label76.Top = 8.802756!
        Me.Label76.Width = 0.3551178!
        '
        'Lbl住環境_階数
        '
        Me.Lbl住環境_階数.Height = 0.2086609!
        Me.Lbl住環境_階数.HyperLink = Nothing
        Me.Lbl住環境_階数.Left = 5.854728!
        Me.Lbl住環境_階数.Name = "Lbl住環境_階数"
        Me.Lbl住環境_階数.Style = "font-size: 9pt; text-align: right; vertical-align: middle; ddo-char-set: 1"
        Me.Lbl住環境_階数.Text = "9999"
        Me.Lbl住環境_階数.Top = 8.802756!
        Me.Lbl住環境_階数.Width = 0.2795275!
        '
        'lbl様
        '
        Me.lbl様.Height = 0.3043308!
        Me.lbl様.HyperLink = Nothing
        Me.lbl様.Left = 1.919291!
        Me.lbl様.Name = "lbl様"
        Me.lbl様.Style = "font-size: 7.5pt; text-align: center; vertical-align: middle"
        Me.lbl様.Text = "様"
        Me.lbl様.Top = 1.142126!
        Me.lbl様.Width = 0.1574803!
        '
        'rptサービス計画_提供サービス計画書_福祉用具_基本情報_H26
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 6.798656!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-fami" & _
                    "ly: ""ＭＳ ゴシック""; ddo-char-set: 162; font-size: 9pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblADL日付_年月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl寝返り1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl寝返り2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl寝返り4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lblご本人の気持ち_確認状態1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lblご本人の気持ち_確認状態2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl住環境_戸建, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl住環境_集合住宅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl住環境_エレベーター_あり, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl住環境_エレベーター_なし, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox147, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl寝返り3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl起き上がり1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl起き上がり2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl起き上がり3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl起き上がり4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl立ち上がり1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl立ち上がり2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl立ち上がり3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl立ち上がり4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl移乗1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl移乗2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl移乗3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl移乗4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl座位1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl座位2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl座位3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl座位4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl屋内歩行1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl屋内歩行2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl屋内歩行3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl屋内歩行4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl屋外歩行1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl屋外歩行2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl屋外歩行3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl屋外歩行4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl移動4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl移動2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl移動1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl移動3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl排泄4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl排泄2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl排泄1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl排泄3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入浴1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入浴2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入浴3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl入浴4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl食事1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl食事2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl食事3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl食事4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl更衣1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl更衣2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl更衣3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl更衣4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl意思の伝達1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl意思の伝達2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl意思の伝達3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl意思の伝達4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt担当ケアマネジャー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt支援事業所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt住所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt認定期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt年齢, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt生年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt性別, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtフリガナ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtケアマネジャーとの相談日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtケアマネジャーとの相談記録, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtご相談内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt相談日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtご本人との関係, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt相談者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt視覚聴覚, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt体重, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt身長, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt身体状況ADL_特記事項, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt認知度の日常生活自立度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt障害日常生活自立度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt麻痺筋力低下, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt疾病, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt特記事項, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用している福祉用具, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt他のサービス利用状況8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt他のサービス利用状況7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt他のサービス利用状況6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt他のサービス利用状況5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt他のサービス利用状況4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt他のサービス利用状況3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt他のサービス利用状況2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt他のサービス利用状況1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt家族構成_主介護者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtご本人の気持ち_内容, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt住環境_備考, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt作成者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt作成日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt管理番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt管理番号タイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl生年月日_和暦年号まる1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl生年月日_年, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl生年月日_月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl生年月日_日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl生年月日_和暦年号まる2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl生年月日_和暦年号まる3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt総合的な援助方針, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt意向_ご家族, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt意向_ご本人, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl住環境_階数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl様, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
End Sub
End Class
