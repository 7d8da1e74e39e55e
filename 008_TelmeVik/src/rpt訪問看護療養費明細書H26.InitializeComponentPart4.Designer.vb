Partial Public Class rpt訪問看護療養費明細書H26
    Inherits DataDynamics.ActiveReports.ActiveReport

    'メモ: 以下のプロシージャは DataDynamics ActiveReports で必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt訪問看護療養費明細書H26))
        Me.txtターミナルケア療養費.Top = 8.399607!
        Me.txtターミナルケア療養費.Width = 1.194488!
        Me.Line74.Height = 0.7086601!
        Me.Line74.Left = 1.574803!
        Me.Line74.LineWeight = 1.0!
        Me.Line74.Name = "Line74"
        Me.Line74.Top = 10.12402!
        Me.Line74.Width = 0.0!
        Me.Line74.X1 = 1.574803!
        Me.Line74.X2 = 1.574803!
        Me.Line74.Y1 = 10.12402!
        Me.Line74.Y2 = 10.83268!
        Me.Line75.Height = 0.0!
        Me.Line75.Left = 3.433072!
        Me.Line75.LineWeight = 1.0!
        Me.Line75.Name = "Line75"
        Me.Line75.Top = 9.055119!
        Me.Line75.Width = 3.46811!
        Me.Line75.X1 = 6.901182!
        Me.Line75.X2 = 3.433072!
        Me.Line75.Y1 = 9.055119!
        Me.Line75.Y2 = 9.055119!
        Me.txt実日数_保険.Height = 0.1472439!
        Me.txt実日数_保険.Left = 6.544488!
        Me.txt実日数_保険.Name = "txt実日数_保険"
        Me.txt実日数_保険.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right"
        Me.txt実日数_保険.Text = "11"
        Me.txt実日数_保険.Top = 2.072441!
        Me.txt実日数_保険.Width = 0.1708658!
        Me.txt実日数_公費1.Height = 0.1472439!
        Me.txt実日数_公費1.Left = 6.544488!
        Me.txt実日数_公費1.Name = "txt実日数_公費1"
        Me.txt実日数_公費1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right"
        Me.txt実日数_公費1.Text = "11"
        Me.txt実日数_公費1.Top = 2.274803!
        Me.txt実日数_公費1.Width = 0.170866!
        Me.txt実日数_公費2.Height = 0.1472439!
        Me.txt実日数_公費2.Left = 6.544488!
        Me.txt実日数_公費2.Name = "txt実日数_公費2"
        Me.txt実日数_公費2.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: right"
        Me.txt実日数_公費2.Text = "11"
        Me.txt実日数_公費2.Top = 2.466929!
        Me.txt実日数_公費2.Width = 0.1708658!
        Me.Label89.Height = 0.1114172!
        Me.Label89.HyperLink = Nothing
        Me.Label89.Left = 1.420079!
        Me.Label89.Name = "Label89"
        Me.Label89.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label89.Text = "円"
        Me.Label89.Top = 10.12953!
        Me.Label89.Width = 0.1240158!
        Me.Label90.Height = 0.1114172!
        Me.Label90.HyperLink = Nothing
        Me.Label90.Left = 1.420079!
        Me.Label90.Name = "Label90"
        Me.Label90.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label90.Text = "円"
        Me.Label90.Top = 10.46142!
        Me.Label90.Width = 0.1240158!
        Me.Label91.Height = 0.1114172!
        Me.Label91.HyperLink = Nothing
        Me.Label91.Left = 1.420079!
        Me.Label91.Name = "Label91"
        Me.Label91.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label91.Text = "円"
        Me.Label91.Top = 10.65591!
        Me.Label91.Width = 0.1240158!
        Me.Label92.Height = 0.1114172!
        Me.Label92.HyperLink = Nothing
        Me.Label92.Left = 3.296457!
        Me.Label92.Name = "Label92"
        Me.Label92.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label92.Text = "円"
        Me.Label92.Top = 10.12953!
        Me.Label92.Width = 0.1137795!
        Me.Label93.Height = 0.1114172!
        Me.Label93.HyperLink = Nothing
        Me.Label93.Left = 3.296457!
        Me.Label93.Name = "Label93"
        Me.Label93.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label93.Text = "円"
        Me.Label93.Top = 10.46142!
        Me.Label93.Width = 0.1137795!
        Me.Label94.Height = 0.1114172!
        Me.Label94.HyperLink = Nothing
        Me.Label94.Left = 3.296457!
        Me.Label94.Name = "Label94"
        Me.Label94.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label94.Text = "円"
        Me.Label94.Top = 10.65709!
        Me.Label94.Width = 0.1137795!
        Me.Label96.Height = 0.1114172!
        Me.Label96.HyperLink = Nothing
        Me.Label96.Left = 1.602362!
        Me.Label96.Name = "Label96"
        Me.Label96.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label96.Text = "※"
        Me.Label96.Top = 10.15!
        Me.Label96.Width = 0.1137795!
        Me.Label97.Height = 0.1114172!
        Me.Label97.HyperLink = Nothing
        Me.Label97.Left = 1.602362!
        Me.Label97.Name = "Label97"
        Me.Label97.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label97.Text = "※"
        Me.Label97.Top = 10.46142!
        Me.Label97.Width = 0.1137795!
        Me.Label98.Height = 0.1114172!
        Me.Label98.HyperLink = Nothing
        Me.Label98.Left = 1.602362!
        Me.Label98.Name = "Label98"
        Me.Label98.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label98.Text = "※"
        Me.Label98.Top = 10.65709!
        Me.Label98.Width = 0.1137795!
        Me.Line76.Height = 0.7093105!
        Me.Line76.Left = 4.496063!
        Me.Line76.LineWeight = 1.0!
        Me.Line76.Name = "Line76"
        Me.Line76.Top = 10.12402!
        Me.Line76.Width = 0.0!
        Me.Line76.X1 = 4.496063!
        Me.Line76.X2 = 4.496063!
        Me.Line76.Y1 = 10.12402!
        Me.Line76.Y2 = 10.83333!
        Me.Label99.Height = 0.1114172!
        Me.Label99.HyperLink = Nothing
        Me.Label99.Left = 3.466142!
        Me.Label99.Name = "Label99"
        Me.Label99.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: left; vertical-align: " & _
            "middle"
        Me.Label99.Text = "負担金額"
        Me.Label99.Top = 10.13504!
        Me.Label99.Width = 0.3696853!
        Me.Line77.Height = 0.7094507!
        Me.Line77.Left = 5.596064!
        Me.Line77.LineWeight = 1.0!
        Me.Line77.Name = "Line77"
        Me.Line77.Top = 10.12402!
        Me.Line77.Width = 0.0!
        Me.Line77.X1 = 5.596064!
        Me.Line77.X2 = 5.596064!
        Me.Line77.Y1 = 10.12402!
        Me.Line77.Y2 = 10.83347!
        Me.Label100.Height = 0.1114172!
        Me.Label100.HyperLink = Nothing
        Me.Label100.Left = 4.348425!
        Me.Label100.Name = "Label100"
        Me.Label100.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: left; vertical-align: " & _
            "middle"
        Me.Label100.Text = "円"
        Me.Label100.Top = 10.13504!
        Me.Label100.Width = 0.1240158!
        Me.Label101.Height = 0.1114172!
        Me.Label101.HyperLink = Nothing
        Me.Label101.Left = 4.348425!
        Me.Label101.Name = "Label101"
        Me.Label101.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label101.Text = "円"
        Me.Label101.Top = 10.46142!
        Me.Label101.Width = 0.1240158!
        Me.Label102.Height = 0.1114172!
        Me.Label102.HyperLink = Nothing
        Me.Label102.Left = 4.348425!
        Me.Label102.Name = "Label102"
        Me.Label102.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label102.Text = "円"
        Me.Label102.Top = 10.65709!
        Me.Label102.Width = 0.1240158!
        Me.Label103.Height = 0.1114172!
        Me.Label103.HyperLink = Nothing
        Me.Label103.Left = 5.469686!
        Me.Label103.Name = "Label103"
        Me.Label103.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label103.Text = "円"
        Me.Label103.Top = 10.46142!
        Me.Label103.Width = 0.1137795!
        Me.Label104.Height = 0.1114172!
        Me.Label104.HyperLink = Nothing
        Me.Label104.Left = 5.469686!
        Me.Label104.Name = "Label104"
        Me.Label104.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label104.Text = "円"
        Me.Label104.Top = 10.65709!
        Me.Label104.Width = 0.1137795!
        Me.Line78.Height = 5.709843!
        Me.Line78.Left = 3.63937!
        Me.Line78.LineWeight = 1.0!
        Me.Line78.Name = "Line78"
        Me.Line78.Top = 3.345276!
        Me.Line78.Width = 0.0!
        Me.Line78.X1 = 3.63937!
        Me.Line78.X2 = 3.63937!
        Me.Line78.Y1 = 3.345276!
        Me.Line78.Y2 = 9.055119!
        Me.Line63.Height = 0.0!
        Me.Line63.Left = 0.07441018!
        Me.Line63.LineWeight = 1.0!
        Me.Line63.Name = "Line63"
        Me.Line63.Top = 8.385827!
        Me.Line63.Width = 3.358661!
        Me.Line63.X1 = 3.433071!
        Me.Line63.X2 = 0.07441018!
        Me.Line63.Y1 = 8.385827!
        Me.Line63.Y2 = 8.385827!
        Me.Line65.Height = 0.0!
        Me.Line65.Left = 0.07441018!
        Me.Line65.LineWeight = 1.0!
        Me.Line65.Name = "Line65"
        Me.Line65.Top = 8.622047!
        Me.Line65.Width = 3.358661!
        Me.Line65.X1 = 3.433071!
        Me.Line65.X2 = 0.07441018!
        Me.Line65.Y1 = 8.622047!
        Me.Line65.Y2 = 8.622047!
        Me.Label108.Height = 0.1114172!
        Me.Label108.HyperLink = Nothing
        Me.Label108.Left = 3.46378!
        Me.Label108.Name = "Label108"
        Me.Label108.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Label108.Text = "特記事項"
        Me.Label108.Top = 9.075591!
        Me.Label108.Width = 0.4417323!
        Me.txt特記事項.Height = 0.8330716!
        Me.txt特記事項.Left = 3.464961!
        Me.txt特記事項.Name = "txt特記事項"
        Me.txt特記事項.Style = "font-family: ＭＳ ゴシック; font-size: 6pt"
        Me.txt特記事項.Text = resources.GetString("txt特記事項.Text")
        Me.txt特記事項.Top = 9.214567!
        Me.txt特記事項.Width = 3.38504!
        Me.Line68.Height = 0.0!
        Me.Line68.Left = 0.06417439!
        Me.Line68.LineWeight = 1.0!
        Me.Line68.Name = "Line68"
        Me.Line68.Top = 10.12402!
        Me.Line68.Width = 6.838976!
        Me.Line68.X1 = 6.90315!
        Me.Line68.X2 = 0.06417439!
        Me.Line68.Y1 = 10.12402!
        Me.Line68.Y2 = 10.12402!
        Me.txt合計_請求_保険.Height = 0.1472439!
        Me.txt合計_請求_保険.Left = 0.3314961!
        Me.txt合計_請求_保険.Name = "txt合計_請求_保険"
        Me.txt合計_請求_保険.OutputFormat = resources.GetString("txt合計_請求_保険.OutputFormat")
        Me.txt合計_請求_保険.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center"
        Me.txt合計_請求_保険.Text = "111111111"
        Me.txt合計_請求_保険.Top = 10.26142!
        Me.txt合計_請求_保険.Width = 1.056299!
        Me.txt合計_請求_公費1.Height = 0.1472439!
        Me.txt合計_請求_公費1.Left = 0.3314961!
        Me.txt合計_請求_公費1.Name = "txt合計_請求_公費1"
        Me.txt合計_請求_公費1.OutputFormat = resources.GetString("txt合計_請求_公費1.OutputFormat")
        Me.txt合計_請求_公費1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center"
        Me.txt合計_請求_公費1.Text = "111111111"
        Me.txt合計_請求_公費1.Top = 10.47165!
        Me.txt合計_請求_公費1.Width = 1.056299!
        Me.txt合計_請求_公費2.Height = 0.1472439!
        Me.txt合計_請求_公費2.Left = 0.3314961!
        Me.txt合計_請求_公費2.Name = "txt合計_請求_公費2"
        Me.txt合計_請求_公費2.OutputFormat = resources.GetString("txt合計_請求_公費2.OutputFormat")
        Me.txt合計_請求_公費2.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center"
        Me.txt合計_請求_公費2.Text = "111111111"
        Me.txt合計_請求_公費2.Top = 10.67008!
        Me.txt合計_請求_公費2.Width = 1.056299!
        Me.txt負担金額_公費1.Height = 0.1472439!
        Me.txt負担金額_公費1.Left = 3.452756!
        Me.txt負担金額_公費1.Name = "txt負担金額_公費1"
        Me.txt負担金額_公費1.OutputFormat = resources.GetString("txt負担金額_公費1.OutputFormat")
        Me.txt負担金額_公費1.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center"
        Me.txt負担金額_公費1.Text = "111111111"
        Me.txt負担金額_公費1.Top = 10.47165!
        Me.txt負担金額_公費1.Width = 0.8822833!
        Me.txt負担金額_公費2.Height = 0.1472439!
        Me.txt負担金額_公費2.Left = 3.452756!
        Me.txt負担金額_公費2.Name = "txt負担金額_公費2"
        Me.txt負担金額_公費2.OutputFormat = resources.GetString("txt負担金額_公費2.OutputFormat")
        Me.txt負担金額_公費2.Style = "font-family: ＭＳ ゴシック; font-size: 9pt; text-align: center"
        Me.txt負担金額_公費2.Text = "111111111"
        Me.txt負担金額_公費2.Top = 10.67008!
        Me.txt負担金額_公費2.Width = 0.8822833!
        Me.Line79.Height = 5.706694!
        Me.Line79.Left = 6.062992!
        Me.Line79.LineStyle = DataDynamics.ActiveReports.LineStyle.Dash
        Me.Line79.LineWeight = 1.0!
        Me.Line79.Name = "Line79"
        Me.Line79.Top = 3.348425!
        Me.Line79.Width = 0.0!
        Me.Line79.X1 = 6.062992!
        Me.Line79.X2 = 6.062992!
        Me.Line79.Y1 = 3.348425!
        Me.Line79.Y2 = 9.055119!
        Me.txt基本療養費ⅠおよびⅡ.Height = 3.228741!
        Me.txt基本療養費ⅠおよびⅡ.Left = 0.2708662!
        Me.txt基本療養費ⅠおよびⅡ.LineSpacing = 1.5!
        Me.txt基本療養費ⅠおよびⅡ.Name = "txt基本療養費ⅠおよびⅡ"
        Me.txt基本療養費ⅠおよびⅡ.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; text-justify: auto; ddo-char-set: 1"
        Me.txt基本療養費ⅠおよびⅡ.Text = resources.GetString("txt基本療養費ⅠおよびⅡ.Text")
        Me.txt基本療養費ⅠおよびⅡ.Top = 3.462992!
        Me.txt基本療養費ⅠおよびⅡ.Width = 3.160236!
        Me.Line80.Height = 5.152757!
        Me.Line80.Left = 2.608662!
        Me.Line80.LineStyle = DataDynamics.ActiveReports.LineStyle.Dash
        Me.Line80.LineWeight = 1.0!
        Me.Line80.Name = "Line80"
        Me.Line80.Top = 3.351181!
        Me.Line80.Width = 0.0!
        Me.Line80.X1 = 2.608662!
        Me.Line80.X2 = 2.608662!
        Me.Line80.Y1 = 3.351181!
        Me.Line80.Y2 = 8.503938!
        Me.Label109.Height = 0.1042655!
        Me.Label109.HyperLink = Nothing
        Me.Label109.Left = 0.2535433!
        Me.Label109.Name = "Label109"
        Me.Label109.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; font-weight: bold; ddo-char-set: 1"
        Me.Label109.Text = "基本療養費（Ⅰ）および（Ⅱ）"
        Me.Label109.Top = 3.355512!
        Me.Label109.Width = 1.268225!
        Me.txt精神療養費Ⅰ及びⅢ.Height = 4.794488!
        Me.txt精神療養費Ⅰ及びⅢ.Left = 3.666929!
        Me.txt精神療養費Ⅰ及びⅢ.LineSpacing = 1.5!
        Me.txt精神療養費Ⅰ及びⅢ.Name = "txt精神療養費Ⅰ及びⅢ"
        Me.txt精神療養費Ⅰ及びⅢ.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; ddo-char-set: 1"
        Me.txt精神療養費Ⅰ及びⅢ.Text = "(31)作業療法士(週3日目まで30分以上) 999,999円× 13日 999,999円  999,999円 999,999円"
        Me.txt精神療養費Ⅰ及びⅢ.Top = 3.462992!
        Me.txt精神療養費Ⅰ及びⅢ.Width = 3.211417!
        Me.Label110.Height = 0.1042656!
        Me.Label110.HyperLink = Nothing
        Me.Label110.Left = 2.716536!
        Me.Label110.Name = "Label110"
        Me.Label110.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; font-weight: normal; ddo-char-set: 1"
        Me.Label110.Text = "（公費分金額）"
        Me.Label110.Top = 3.358662!
        Me.Label110.Width = 0.611811!
        Me.Label111.Height = 0.1042656!
        Me.Label111.HyperLink = Nothing
        Me.Label111.Left = 3.659055!
        Me.Label111.Name = "Label111"
        Me.Label111.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; font-weight: bold; ddo-char-set: 1"
        Me.Label111.Text = "基本療養費（Ⅰ）および（Ⅲ）"
        Me.Label111.Top = 3.351181!
        Me.Label111.Width = 1.268225!
        Me.Label112.Height = 0.1042656!
        Me.Label112.HyperLink = Nothing
        Me.Label112.Left = 6.193701!
        Me.Label112.Name = "Label112"
        Me.Label112.Style = "font-family: ＭＳ ゴシック; font-size: 6pt; font-weight: normal; ddo-char-set: 1"
        Me.Label112.Text = "（公費分金額）"
        Me.Label112.Top = 3.354331!
        Me.Label112.Width = 0.611811!
        Me.Label113.Height = 0.1042656!
        Me.Label113.HyperLink = Nothing
        Me.Label113.Left = 0.2751969!
        Me.Label113.Name = "Label113"
        Me.Label113.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; font-weight: bold; ddo-char-set: 1"
        Me.Label113.Text = "基本療養費（Ⅲ）"
        Me.Label113.Top = 6.773623!
        Me.Label113.Width = 1.268225!
        Me.txt基本療養費Ⅲ.Height = 0.3145671!
        Me.txt基本療養費Ⅲ.Left = 0.2708662!
        Me.txt基本療養費Ⅲ.LineSpacing = 1.5!
        Me.txt基本療養費Ⅲ.Name = "txt基本療養費Ⅲ"
        Me.txt基本療養費Ⅲ.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; ddo-char-set: 1"
        Me.txt基本療養費Ⅲ.Text = "(31)看護師等" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "(週3日目まで) 999,999円× 13日 999,999円  999,999円 999,999円" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(31)看護師等" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "(週3日目まで) 999,999円" & _
            "× 13日 999,999円  999,999円 999,999円"
        Me.txt基本療養費Ⅲ.Top = 6.877166!
        Me.txt基本療養費Ⅲ.Width = 3.160236!
        Me.txt管理療養費.Height = 1.155118!
        Me.txt管理療養費.Left = 0.2708662!
        Me.txt管理療養費.LineSpacing = 1.5!
        Me.txt管理療養費.Name = "txt管理療養費"
        Me.txt管理療養費.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; ddo-char-set: 1"
        Me.txt管理療養費.Text = resources.GetString("txt管理療養費.Text")
        Me.txt管理療養費.Top = 7.102363!
        Me.txt管理療養費.Width = 3.160236!
        Me.txt精神療養費Ⅳ.Height = 0.194489!
        Me.txt精神療養費Ⅳ.Left = 3.656693!
        Me.txt精神療養費Ⅳ.LineSpacing = 1.5!
        Me.txt精神療養費Ⅳ.Name = "txt精神療養費Ⅳ"
        Me.txt精神療養費Ⅳ.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; ddo-char-set: 1"
        Me.txt精神療養費Ⅳ.Text = "(31)作業療法士(週3日目まで30分以上) 999,999円× 13日 999,999円  999,999円 999,999円" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(31)作業療法士(週3日目まで30分以上) 999,999円× 13日 999,999円  " & _
            "999,999円 999,999円"
        Me.txt精神療養費Ⅳ.Top = 8.831103!
        Me.txt精神療養費Ⅳ.Width = 3.23189!
        Me.Label114.Height = 0.1042656!
        Me.Label114.HyperLink = Nothing
        Me.Label114.Left = 3.659055!
        Me.Label114.Name = "Label114"
        Me.Label114.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; font-weight: bold; ddo-char-set: 1"
        Me.Label114.Text = "基本療養費（Ⅳ）"
        Me.Label114.Top = 8.726772!
        Me.Label114.Width = 1.268225!
        Me.txt精神療養費Ⅱ.Height = 0.2944884!
        Me.txt精神療養費Ⅱ.Left = 3.656693!
        Me.txt精神療養費Ⅱ.LineSpacing = 1.5!
        Me.txt精神療養費Ⅱ.Name = "txt精神療養費Ⅱ"
        Me.txt精神療養費Ⅱ.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; ddo-char-set: 1"
        Me.txt精神療養費Ⅱ.Text = "(31)作業療法士(週3日目まで30分以上) 999,999円× 13日 999,999円  999,999円 999,999円" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(31)作業療法士(週3日目まで30分以上) 999,999円× 13日 999,999円  999,999円 999,999円" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(31)作業療法士(週3日目まで30分以上)" & _
            " 999,999円× 13日 999,999円  999,999円 999,999円"
        Me.txt精神療養費Ⅱ.Top = 8.422048!
        Me.txt精神療養費Ⅱ.Width = 3.23189!
        Me.Label115.Height = 0.1042656!
        Me.Label115.HyperLink = Nothing
        Me.Label115.Left = 3.659055!
        Me.Label115.Name = "Label115"
        Me.Label115.Style = "font-family: ＭＳ ゴシック; font-size: 5.5pt; font-weight: bold; ddo-char-set: 1"
        Me.Label115.Text = "基本療養費（Ⅱ）"
        Me.Label115.Top = 8.307481!
        Me.Label115.Width = 1.268225!
        Me.txt備考.Height = 0.2204722!
        Me.txt備考.Left = 5.814961!
        Me.txt備考.Name = "txt備考"
        Me.txt備考.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt"
        Me.txt備考.Text = "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１２３４５６７８９０１２"
        Me.txt備考.Top = 10.53071!
        Me.txt備考.Width = 0.9074804!
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Height = 0.8976374!
        Me.SubReport1.Left = 0.4165355!
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Top = 9.18504!
        Me.SubReport1.Width = 2.993701!
        Me.circle給付割合_その他.Height = 0.1377953!
        Me.circle給付割合_その他.Left = 6.689371!
        Me.circle給付割合_その他.Name = "circle給付割合_その他"
        Me.circle給付割合_その他.RoundingRadius = 9.999999!
        Me.circle給付割合_その他.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle給付割合_その他.Tag = "その他"
        Me.circle給付割合_その他.Top = 0.6437008!
        Me.circle給付割合_その他.Visible = False
        Me.circle給付割合_その他.Width = 0.1377953!
        Me.circle人工呼吸器.Height = 0.07874014!
        Me.circle人工呼吸器.Left = 0.4539371!
        Me.circle人工呼吸器.Name = "circle人工呼吸器"
        Me.circle人工呼吸器.RoundingRadius = 9.999999!
        Me.circle人工呼吸器.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle人工呼吸器.Tag = "1"
        Me.circle人工呼吸器.Top = 2.873229!
        Me.circle人工呼吸器.Width = 0.07874014!
        Me.Label21.Height = 0.09842521!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 1.436614!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 5.25pt"
        Me.Label21.Text = "2" & Global.Microsoft.VisualBasic.ChrW(12288) & "気管カニューレ使用の状態"
        Me.Label21.Top = 2.874803!
        Me.Label21.Width = 0.9877957!
        Me.circle気管カニューレ.Height = 0.07874014!
        Me.circle気管カニューレ.Left = 1.416142!
        Me.circle気管カニューレ.Name = "circle気管カニューレ"
        Me.circle気管カニューレ.RoundingRadius = 9.999999!
        Me.circle気管カニューレ.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle気管カニューレ.Tag = "2"
        Me.circle気管カニューレ.Top = 2.874016!
        Me.circle気管カニューレ.Width = 0.07874014!
        Me.Label22.Height = 0.09842521!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 2.434646!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 5.25pt"
        Me.Label22.Text = "3" & Global.Microsoft.VisualBasic.ChrW(12288) & "真皮を超える褥瘡の状態"
        Me.Label22.Top = 2.874803!
        Me.Label22.Width = 0.8618112!
        Me.circle褥瘡.Height = 0.07874014!
        Me.circle褥瘡.Left = 2.42441!
        Me.circle褥瘡.Name = "circle褥瘡"
        Me.circle褥瘡.RoundingRadius = 9.999999!
        Me.circle褥瘡.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle褥瘡.Tag = "2"
        Me.circle褥瘡.Top = 2.873229!
        Me.circle褥瘡.Width = 0.07874014!
        Me.txt負担金額_保険.Height = 0.1468501!
        Me.txt負担金額_保険.Left = 3.835827!
        Me.txt負担金額_保険.Name = "txt負担金額_保険"
        Me.txt負担金額_保険.OutputFormat = resources.GetString("txt負担金額_保険.OutputFormat")
        Me.txt負担金額_保険.Style = "font-family: ＭＳ ゴシック; font-size: 5.25pt; text-align: center"
        Me.txt負担金額_保険.Text = "11111111" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "22222222"
        Me.txt負担金額_保険.Top = 10.13504!
        Me.txt負担金額_保険.Width = 0.493307!
        Me.Label118.Height = 0.1011814!
        Me.Label118.HyperLink = Nothing
        Me.Label118.Left = 3.433071!
        Me.Label118.Name = "Label118"
        Me.Label118.Style = "font-family: ＭＳ ゴシック; font-size: 5pt; text-align: left; vertical-align: middle; " & _
            "ddo-char-set: 1"
        Me.Label118.Text = "減額     割(円)免除・支払猶予"
        Me.Label118.Top = 10.32362!
        Me.Label118.Width = 1.05748!
        Me.txt負担金額_減額_値.Height = 0.07047279!
        Me.txt負担金額_減額_値.Left = 3.574016!
        Me.txt負担金額_減額_値.MultiLine = False
        Me.txt負担金額_減額_値.Name = "txt負担金額_減額_値"
        Me.txt負担金額_減額_値.OutputFormat = resources.GetString("txt負担金額_減額_値.OutputFormat")
        Me.txt負担金額_減額_値.Style = "font-family: ＭＳ ゴシック; font-size: 5pt; text-align: left; ddo-char-set: 1"
        Me.txt負担金額_減額_値.Text = "12345"
        Me.txt負担金額_減額_値.Top = 10.33268!
        Me.txt負担金額_減額_値.Width = 0.288189!
        Me.circle負担金額_減額_単位_割.Height = 0.09842521!
        Me.circle負担金額_減額_単位_割.Left = 3.747638!
        Me.circle負担金額_減額_単位_割.Name = "circle負担金額_減額_単位_割"
        Me.circle負担金額_減額_単位_割.RoundingRadius = 9.999999!
        Me.circle負担金額_減額_単位_割.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle負担金額_減額_単位_割.Tag = "1"
        Me.circle負担金額_減額_単位_割.Top = 10.33307!
        Me.circle負担金額_減額_単位_割.Visible = False
        Me.circle負担金額_減額_単位_割.Width = 0.09842521!
        Me.circle負担金額_減額_単位_円.Height = 0.09842521!
        Me.circle負担金額_減額_単位_円.Left = 3.855906!
        Me.circle負担金額_減額_単位_円.Name = "circle負担金額_減額_単位_円"
        Me.circle負担金額_減額_単位_円.RoundingRadius = 9.999999!
        Me.circle負担金額_減額_単位_円.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle負担金額_減額_単位_円.Tag = "1"
        Me.circle負担金額_減額_単位_円.Top = 10.33032!
        Me.circle負担金額_減額_単位_円.Visible = False
        Me.circle負担金額_減額_単位_円.Width = 0.09842521!
        Me.circle負担金額_減額_状態_免除.Height = 0.1188977!
        Me.circle負担金額_減額_状態_免除.Left = 3.950788!
        Me.circle負担金額_減額_状態_免除.Name = "circle負担金額_減額_状態_免除"
        Me.circle負担金額_減額_状態_免除.RoundingRadius = 9.999999!
        Me.circle負担金額_減額_状態_免除.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle負担金額_減額_状態_免除.Tag = "1"
        Me.circle負担金額_減額_状態_免除.Top = 10.32008!
        Me.circle負担金額_減額_状態_免除.Visible = False
        Me.circle負担金額_減額_状態_免除.Width = 0.1917322!
        Me.circle負担金額_減額_状態_支払猶予.Height = 0.1291335!
        Me.circle負担金額_減額_状態_支払猶予.Left = 4.152362!
        Me.circle負担金額_減額_状態_支払猶予.Name = "circle負担金額_減額_状態_支払猶予"
        Me.circle負担金額_減額_状態_支払猶予.RoundingRadius = 9.999999!
        Me.circle負担金額_減額_状態_支払猶予.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle負担金額_減額_状態_支払猶予.Tag = "1"
        Me.circle負担金額_減額_状態_支払猶予.Top = 10.3126!
        Me.circle負担金額_減額_状態_支払猶予.Visible = False
        Me.circle負担金額_減額_状態_支払猶予.Width = 0.3354328!
        Me.circle24時間_対応.Height = 0.1181102!
        Me.circle24時間_対応.Left = 0.6740158!
        Me.circle24時間_対応.Name = "circle24時間_対応"
        Me.circle24時間_対応.RoundingRadius = 9.999999!
        Me.circle24時間_対応.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle24時間_対応.Tag = "1"
        Me.circle24時間_対応.Top = 7.276772!
        Me.circle24時間_対応.Visible = False
        Me.circle24時間_対応.Width = 0.1181102!
        Me.circle24時間_連絡.Height = 0.1181103!
        Me.circle24時間_連絡.Left = 1.448425!
        Me.circle24時間_連絡.Name = "circle24時間_連絡"
        Me.circle24時間_連絡.RoundingRadius = 9.999999!
        Me.circle24時間_連絡.Style = DataDynamics.ActiveReports.ShapeType.Ellipse
        Me.circle24時間_連絡.Tag = "1"
        Me.circle24時間_連絡.Top = 7.276772!
        Me.circle24時間_連絡.Visible = False
        Me.circle24時間_連絡.Width = 0.1181103!
        Me.Label119.Height = 0.1244098!
        Me.Label119.HyperLink = Nothing
        Me.Label119.Left = 3.455906!
        Me.Label119.Name = "Label119"
        Me.Label119.Style = "font-size: 6pt; text-align: center; vertical-align: middle; ddo-char-set: 1; ddo-f" & _
            "ont-vertical: none"
        Me.Label119.Text = "(30)"
        Me.Label119.Top = 5.823229!
        Me.Label119.Width = 0.1700788!
        Me.Label120.Height = 0.1244099!
        Me.Label120.HyperLink = Nothing
        Me.Label120.Left = 0.07440945!
        Me.Label120.Name = "Label120"
        Me.Label120.Style = "font-size: 6pt; text-align: center; vertical-align: middle; ddo-font-vertical: non" & _
            "e"
        Me.Label120.Text = "(10)"
        Me.Label120.Top = 4.835433!
        Me.Label120.Width = 0.1700788!
        Me.Label121.Height = 0.1244099!
        Me.Label121.HyperLink = Nothing
        Me.Label121.Left = 0.07440945!
        Me.Label121.Name = "Label121"
        Me.Label121.Style = "font-size: 5.25pt; text-align: center; vertical-align: middle; ddo-font-vertical: " & _
            "none"
        Me.Label121.Text = "(50)"
        Me.Label121.Top = 7.379134!
        Me.Label121.Width = 0.1700788!
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.1968504!
        Me.PageSettings.Margins.Left = 0.1968504!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.1968504!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.086615!
        Me.Sections.Add(Me.Detail)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; co" & _
            "lor: Black; font-family: MS UI Gothic; ddo-char-set: 128", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt主たる傷病名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt保険_種類, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl請求対象年月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt被保険者証_記号番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt訪問看護ステーションの住所及び名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt都道府県番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtステーションコード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt生年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt公費負担者番号_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt公費負担者番号_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt公費負担医療受給者番号_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt公費負担医療受給者番号_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt保険_単独併用, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt保険_本人家族, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt保険者番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt訪問した住所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特記, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt給付割合_その他, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt心身の状態, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt指示期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特別指示期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt精神特別指示期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt訪問終了の状況_その他, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt訪問開始年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt訪問終了年月日時刻, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡の状況_年月日時刻, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt主治医の属する医療機関の名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt主治医の氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt精神指示期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt死亡の状況_場所_その他, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt情報提供療養費, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt主治医への直近報告年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt提供した情報の概要, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt情報提供先の市区町村等の名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtターミナルケア療養費, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt実日数_保険, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt実日数_公費1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt実日数_公費2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt特記事項, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt合計_請求_保険, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt合計_請求_公費1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt合計_請求_公費2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt負担金額_公費1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt負担金額_公費2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本療養費ⅠおよびⅡ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt精神療養費Ⅰ及びⅢ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt基本療養費Ⅲ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt管理療養費, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt精神療養費Ⅳ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt精神療養費Ⅱ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt備考, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt負担金額_保険, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt負担金額_減額_値, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
