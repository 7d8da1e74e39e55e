Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_基本情報
    Inherits FcReports.レポート_base

#Region " Windows フォーム デザイナで生成されたコード "


    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'Lbl歩行1
        '
        Me.Lbl歩行1.Width = 0.1456694!
        '
        'Label19
        '
        Me.Label19.Height = 0.3043298!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0.9196851!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label19.Text = "つかまらないでできる"
        Me.Label19.Top = 4.930317!
        Me.Label19.Width = 0.656693!
        '
        'Lbl歩行2
        '
        Me.Lbl歩行2.Height = 0.3043298!
        Me.Lbl歩行2.HyperLink = Nothing
        Me.Lbl歩行2.Left = 1.637796!
        Me.Lbl歩行2.Name = "Lbl歩行2"
        Me.Lbl歩行2.Style = "vertical-align: middle"
        Me.Lbl歩行2.Tag = "何かにつかまればできる"
        Me.Lbl歩行2.Text = "□"
        Me.Lbl歩行2.Top = 4.930317!
        Me.Lbl歩行2.Width = 0.1456694!
        '
        'Label21
        '
        Me.Label21.Height = 0.3043298!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 1.783465!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label21.Text = "何かにつかまればできる"
        Me.Label21.Top = 4.930317!
        Me.Label21.Width = 0.7192917!
        '
        'Lbl歩行3
        '
        Me.Lbl歩行3.Height = 0.3043298!
        Me.Lbl歩行3.HyperLink = Nothing
        Me.Lbl歩行3.Left = 2.565355!
        Me.Lbl歩行3.Name = "Lbl歩行3"
        Me.Lbl歩行3.Style = "vertical-align: middle"
        Me.Lbl歩行3.Tag = "できない"
        Me.Lbl歩行3.Text = "□"
        Me.Lbl歩行3.Top = 4.930315!
        Me.Lbl歩行3.Width = 0.1456694!
        '
        'Label23
        '
        Me.Label23.Height = 0.3043298!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 2.711024!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label23.Text = "できない"
        Me.Label23.Top = 4.930317!
        Me.Label23.Width = 0.677165!
        '
        'Lbl移乗1
        '
        Me.Lbl移乗1.Height = 0.3043298!
        Me.Lbl移乗1.HyperLink = Nothing
        Me.Lbl移乗1.Left = 0.7637796!
        Me.Lbl移乗1.Name = "Lbl移乗1"
        Me.Lbl移乗1.Style = "vertical-align: middle"
        Me.Lbl移乗1.Tag = "自立（介助なし）"
        Me.Lbl移乗1.Text = "□"
        Me.Lbl移乗1.Top = 5.234647!
        Me.Lbl移乗1.Width = 0.1456694!
        '
        'Label25
        '
        Me.Label25.Height = 0.3043298!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.9094487!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label25.Text = "自立(介助なし)"
        Me.Label25.Top = 5.234648!
        Me.Label25.Width = 0.7283467!
        '
        'Txtその他
        '
        Me.Txtその他.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtその他.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtその他.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtその他.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtその他.CanGrow = False
        Me.Txtその他.Height = 0.30433!
        Me.Txtその他.Left = 0.7295276!
        Me.Txtその他.LineSpacing = 2!
        Me.Txtその他.Name = "Txtその他"
        Me.Txtその他.Style = "text-align: left; vertical-align: top"
        Me.Txtその他.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０" & _
    ""
        Me.Txtその他.Top = 6.753545!
        Me.Txtその他.Width = 2.658661!
        '
        'Txt疾病
        '
        Me.Txt疾病.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt疾病.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt疾病.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt疾病.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt疾病.CanGrow = False
        Me.Txt疾病.Height = 0.304331!
        Me.Txt疾病.Left = 0.7295276!
        Me.Txt疾病.LineSpacing = 2!
        Me.Txt疾病.Name = "Txt疾病"
        Me.Txt疾病.Style = "text-align: left; vertical-align: top"
        Me.Txt疾病.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０" & _
    ""
        Me.Txt疾病.Top = 7.057874!
        Me.Txt疾病.Width = 2.658661!
        '
        'Txt麻痺
        '
        Me.Txt麻痺.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt麻痺.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt麻痺.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt麻痺.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt麻痺.CanGrow = False
        Me.Txt麻痺.Height = 0.304331!
        Me.Txt麻痺.Left = 0.7295276!
        Me.Txt麻痺.LineSpacing = 2!
        Me.Txt麻痺.Name = "Txt麻痺"
        Me.Txt麻痺.Style = "text-align: left; vertical-align: top"
        Me.Txt麻痺.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０１２３４５６７８９０" & _
    ""
        Me.Txt麻痺.Top = 7.362204!
        Me.Txt麻痺.Width = 2.658661!
        '
        'Lbl移乗2
        '
        Me.Lbl移乗2.Height = 0.3043298!
        Me.Lbl移乗2.HyperLink = Nothing
        Me.Lbl移乗2.Left = 1.637796!
        Me.Lbl移乗2.Name = "Lbl移乗2"
        Me.Lbl移乗2.Style = "vertical-align: middle"
        Me.Lbl移乗2.Tag = "見守り等"
        Me.Lbl移乗2.Text = "□"
        Me.Lbl移乗2.Top = 5.234648!
        Me.Lbl移乗2.Width = 0.1456694!
        '
        'Label27
        '
        Me.Label27.Height = 0.3043298!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 1.783465!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label27.Text = "見守り等"
        Me.Label27.Top = 5.234648!
        Me.Label27.Width = 0.4673228!
        '
        'Lbl移乗3
        '
        Me.Lbl移乗3.Height = 0.3043298!
        Me.Lbl移乗3.HyperLink = Nothing
        Me.Lbl移乗3.Left = 2.209843!
        Me.Lbl移乗3.Name = "Lbl移乗3"
        Me.Lbl移乗3.Style = "vertical-align: middle"
        Me.Lbl移乗3.Tag = "一部介助"
        Me.Lbl移乗3.Text = "□"
        Me.Lbl移乗3.Top = 5.234648!
        Me.Lbl移乗3.Width = 0.1456694!
        '
        'Label29
        '
        Me.Label29.Height = 0.3043298!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 2.355511!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label29.Text = "一部介助"
        Me.Label29.Top = 5.234648!
        Me.Label29.Width = 0.4681103!
        '
        'Lbl移乗4
        '
        Me.Lbl移乗4.Height = 0.3043298!
        Me.Lbl移乗4.HyperLink = Nothing
        Me.Lbl移乗4.Left = 2.805118!
        Me.Lbl移乗4.Name = "Lbl移乗4"
        Me.Lbl移乗4.Style = "vertical-align: middle"
        Me.Lbl移乗4.Tag = "全介助"
        Me.Lbl移乗4.Text = "□"
        Me.Lbl移乗4.Top = 5.234648!
        Me.Lbl移乗4.Width = 0.1456694!
        '
        'Label31
        '
        Me.Label31.Height = 0.3043298!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 2.950787!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label31.Text = "全介助"
        Me.Label31.Top = 5.234648!
        Me.Label31.Width = 0.4681103!
        '
        'Lbl座位1
        '
        Me.Lbl座位1.Height = 0.3043298!
        Me.Lbl座位1.HyperLink = Nothing
        Me.Lbl座位1.Left = 0.7602363!
        Me.Lbl座位1.Name = "Lbl座位1"
        Me.Lbl座位1.Style = "vertical-align: middle"
        Me.Lbl座位1.Tag = "できる"
        Me.Lbl座位1.Text = "□"
        Me.Lbl座位1.Top = 5.538976!
        Me.Lbl座位1.Width = 0.1456694!
        '
        'Label33
        '
        Me.Label33.Height = 0.3043298!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 0.905905!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label33.Text = "できる"
        Me.Label33.Top = 5.538976!
        Me.Label33.Width = 0.3216541!
        '
        'Lbl座位2
        '
        Me.Lbl座位2.Height = 0.3043298!
        Me.Lbl座位2.HyperLink = Nothing
        Me.Lbl座位2.Left = 1.227559!
        Me.Lbl座位2.Name = "Lbl座位2"
        Me.Lbl座位2.Style = "vertical-align: middle"
        Me.Lbl座位2.Tag = "自分の手で支えればできる"
        Me.Lbl座位2.Text = "□"
        Me.Lbl座位2.Top = 5.538976!
        Me.Lbl座位2.Width = 0.1456694!
        '
        'Label35
        '
        Me.Label35.Height = 0.3043298!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 1.373228!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label35.Text = "自分の手で支えればできる"
        Me.Label35.Top = 5.538976!
        Me.Label35.Width = 0.656693!
        '
        'Lbl座位3
        '
        Me.Lbl座位3.Height = 0.3043298!
        Me.Lbl座位3.HyperLink = Nothing
        Me.Lbl座位3.Left = 2.029922!
        Me.Lbl座位3.Name = "Lbl座位3"
        Me.Lbl座位3.Style = "vertical-align: middle"
        Me.Lbl座位3.Tag = "支えてもらえればできる"
        Me.Lbl座位3.Text = "□"
        Me.Lbl座位3.Top = 5.538976!
        Me.Lbl座位3.Width = 0.1456694!
        '
        'Label37
        '
        Me.Label37.Height = 0.3043298!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 2.175591!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label37.Text = "支えてもらえればできる"
        Me.Label37.Top = 5.538976!
        Me.Label37.Width = 0.6295276!
        '
        'Lbl座位4
        '
        Me.Lbl座位4.Height = 0.3043298!
        Me.Lbl座位4.HyperLink = Nothing
        Me.Lbl座位4.Left = 2.805119!
        Me.Lbl座位4.Name = "Lbl座位4"
        Me.Lbl座位4.Style = "vertical-align: middle"
        Me.Lbl座位4.Tag = "できない"
        Me.Lbl座位4.Text = "□"
        Me.Lbl座位4.Top = 5.538976!
        Me.Lbl座位4.Width = 0.1456694!
        '
        'Label39
        '
        Me.Label39.Height = 0.3043298!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 2.950788!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label39.Text = "できない"
        Me.Label39.Top = 5.538976!
        Me.Label39.Width = 0.4681103!
        '
        'Lbl移動1
        '
        Me.Lbl移動1.Height = 0.3043298!
        Me.Lbl移動1.HyperLink = Nothing
        Me.Lbl移動1.Left = 0.7602369!
        Me.Lbl移動1.Name = "Lbl移動1"
        Me.Lbl移動1.Style = "vertical-align: middle"
        Me.Lbl移動1.Tag = "自立（介助なし）"
        Me.Lbl移動1.Text = "□"
        Me.Lbl移動1.Top = 5.843307!
        Me.Lbl移動1.Width = 0.1456694!
        '
        'Label41
        '
        Me.Label41.Height = 0.3043298!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 0.9059056!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label41.Text = "自立(介助なし)"
        Me.Label41.Top = 5.843307!
        Me.Label41.Width = 0.7283465!
        '
        'Lbl移動2
        '
        Me.Lbl移動2.Height = 0.3043298!
        Me.Lbl移動2.HyperLink = Nothing
        Me.Lbl移動2.Left = 1.634252!
        Me.Lbl移動2.Name = "Lbl移動2"
        Me.Lbl移動2.Style = "vertical-align: middle"
        Me.Lbl移動2.Tag = "見守り等"
        Me.Lbl移動2.Text = "□"
        Me.Lbl移動2.Top = 5.843307!
        Me.Lbl移動2.Width = 0.1456694!
        '
        'Lbl移動3
        '
        Me.Lbl移動3.Height = 0.3043298!
        Me.Lbl移動3.HyperLink = Nothing
        Me.Lbl移動3.Left = 2.2063!
        Me.Lbl移動3.Name = "Lbl移動3"
        Me.Lbl移動3.Style = "vertical-align: middle"
        Me.Lbl移動3.Tag = "一部介助"
        Me.Lbl移動3.Text = "□"
        Me.Lbl移動3.Top = 5.843307!
        Me.Lbl移動3.Width = 0.1456694!
        '
        'Label44
        '
        Me.Label44.Height = 0.3043298!
        Me.Label44.HyperLink = Nothing
        Me.Label44.Left = 1.779921!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label44.Text = "見守り等"
        Me.Label44.Top = 5.843307!
        Me.Label44.Width = 0.4673228!
        '
        'Label45
        '
        Me.Label45.Height = 0.3043298!
        Me.Label45.HyperLink = Nothing
        Me.Label45.Left = 2.947244!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label45.Text = "全介助"
        Me.Label45.Top = 5.843307!
        Me.Label45.Width = 0.4681103!
        '
        'Label47
        '
        Me.Label47.Height = 0.3043298!
        Me.Label47.HyperLink = Nothing
        Me.Label47.Left = 2.351969!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label47.Text = "一部介助"
        Me.Label47.Top = 5.843307!
        Me.Label47.Width = 0.4681103!
        '
        'Lbl排泄1
        '
        Me.Lbl排泄1.Height = 0.3043298!
        Me.Lbl排泄1.HyperLink = Nothing
        Me.Lbl排泄1.Left = 0.7602369!
        Me.Lbl排泄1.Name = "Lbl排泄1"
        Me.Lbl排泄1.Style = "vertical-align: middle"
        Me.Lbl排泄1.Tag = "自立（介助なし）"
        Me.Lbl排泄1.Text = "□"
        Me.Lbl排泄1.Top = 6.147638!
        Me.Lbl排泄1.Width = 0.1456694!
        '
        'Label49
        '
        Me.Label49.Height = 0.3043298!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 0.9059056!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label49.Text = "自立(介助なし)"
        Me.Label49.Top = 6.147639!
        Me.Label49.Width = 0.7283465!
        '
        'Lbl排泄2
        '
        Me.Lbl排泄2.Height = 0.3043298!
        Me.Lbl排泄2.HyperLink = Nothing
        Me.Lbl排泄2.Left = 1.634253!
        Me.Lbl排泄2.Name = "Lbl排泄2"
        Me.Lbl排泄2.Style = "vertical-align: middle"
        Me.Lbl排泄2.Tag = "見守り等"
        Me.Lbl排泄2.Text = "□"
        Me.Lbl排泄2.Top = 6.147639!
        Me.Lbl排泄2.Width = 0.1456694!
        '
        'Lbl排泄3
        '
        Me.Lbl排泄3.Height = 0.3043298!
        Me.Lbl排泄3.HyperLink = Nothing
        Me.Lbl排泄3.Left = 2.2063!
        Me.Lbl排泄3.Name = "Lbl排泄3"
        Me.Lbl排泄3.Style = "vertical-align: middle"
        Me.Lbl排泄3.Tag = "一部介助"
        Me.Lbl排泄3.Text = "□"
        Me.Lbl排泄3.Top = 6.147639!
        Me.Lbl排泄3.Width = 0.1456694!
        '
        'Label52
        '
        Me.Label52.Height = 0.3043298!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 1.779922!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label52.Text = "見守り等"
        Me.Label52.Top = 6.147639!
        Me.Label52.Width = 0.4673228!
        '
        'Label53
        '
        Me.Label53.Height = 0.3043298!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 2.947244!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label53.Text = "全介助"
        Me.Label53.Top = 6.147639!
        Me.Label53.Width = 0.4681103!
        '
        'Label55
        '
        Me.Label55.Height = 0.3043298!
        Me.Label55.HyperLink = Nothing
        Me.Label55.Left = 2.351969!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label55.Text = "一部介助"
        Me.Label55.Top = 6.147639!
        Me.Label55.Width = 0.4681103!
        '
        'Lbl入浴1
        '
        Me.Lbl入浴1.Height = 0.3043298!
        Me.Lbl入浴1.HyperLink = Nothing
        Me.Lbl入浴1.Left = 0.7602363!
        Me.Lbl入浴1.Name = "Lbl入浴1"
        Me.Lbl入浴1.Style = "vertical-align: middle"
        Me.Lbl入浴1.Tag = "自立（介助なし）"
        Me.Lbl入浴1.Text = "□"
        Me.Lbl入浴1.Top = 6.459449!
        Me.Lbl入浴1.Width = 0.1456694!
        '
        'Label57
        '
        Me.Label57.Height = 0.3043298!
        Me.Label57.HyperLink = Nothing
        Me.Label57.Left = 0.9059057!
        Me.Label57.Name = "Label57"
        Me.Label57.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label57.Text = "自立(介助なし)"
        Me.Label57.Top = 6.45945!
        Me.Label57.Width = 0.7283465!
        '
        'Lbl入浴2
        '
        Me.Lbl入浴2.Height = 0.3043298!
        Me.Lbl入浴2.HyperLink = Nothing
        Me.Lbl入浴2.Left = 1.634252!
        Me.Lbl入浴2.Name = "Lbl入浴2"
        Me.Lbl入浴2.Style = "vertical-align: middle"
        Me.Lbl入浴2.Tag = "見守り等"
        Me.Lbl入浴2.Text = "□"
        Me.Lbl入浴2.Top = 6.459449!
        Me.Lbl入浴2.Width = 0.1456694!
        '
        'Lbl入浴3
        '
        Me.Lbl入浴3.Height = 0.3043298!
        Me.Lbl入浴3.HyperLink = Nothing
        Me.Lbl入浴3.Left = 2.2063!
        Me.Lbl入浴3.Name = "Lbl入浴3"
        Me.Lbl入浴3.Style = "vertical-align: middle"
        Me.Lbl入浴3.Tag = "一部介助"
        Me.Lbl入浴3.Text = "□"
        Me.Lbl入浴3.Top = 6.45945!
        Me.Lbl入浴3.Width = 0.1456694!
        '
        'Label60
        '
        Me.Label60.Height = 0.3043298!
        Me.Label60.HyperLink = Nothing
        Me.Label60.Left = 1.779921!
        Me.Label60.Name = "Label60"
        Me.Label60.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label60.Text = "見守り等"
        Me.Label60.Top = 6.459449!
        Me.Label60.Width = 0.4673228!
        '
        'Label61
        '
        Me.Label61.Height = 0.3043298!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 2.947244!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label61.Text = "全介助"
        Me.Label61.Top = 6.45945!
        Me.Label61.Width = 0.4681103!
        '
        'Label63
        '
        Me.Label63.Height = 0.3043298!
        Me.Label63.HyperLink = Nothing
        Me.Label63.Left = 2.358268!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "font-size: 7pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label63.Text = "一部介助"
        Me.Label63.Top = 6.459449!
        Me.Label63.Width = 0.4681103!
        '
        'Lbl移動4
        '
        Me.Lbl移動4.Height = 0.3043298!
        Me.Lbl移動4.HyperLink = Nothing
        Me.Lbl移動4.Left = 2.801575!
        Me.Lbl移動4.Name = "Lbl移動4"
        Me.Lbl移動4.Style = "vertical-align: middle"
        Me.Lbl移動4.Tag = "全介助"
        Me.Lbl移動4.Text = "□"
        Me.Lbl移動4.Top = 5.843307!
        Me.Lbl移動4.Width = 0.1456694!
        '
        'Lbl排泄4
        '
        Me.Lbl排泄4.Height = 0.3043298!
        Me.Lbl排泄4.HyperLink = Nothing
        Me.Lbl排泄4.Left = 2.801575!
        Me.Lbl排泄4.Name = "Lbl排泄4"
        Me.Lbl排泄4.Style = "vertical-align: middle"
        Me.Lbl排泄4.Tag = "全介助"
        Me.Lbl排泄4.Text = "□"
        Me.Lbl排泄4.Top = 6.147639!
        Me.Lbl排泄4.Width = 0.1456694!
        '
        'Lbl入浴4
        '
        Me.Lbl入浴4.Height = 0.3043298!
        Me.Lbl入浴4.HyperLink = Nothing
        Me.Lbl入浴4.Left = 2.801575!
        Me.Lbl入浴4.Name = "Lbl入浴4"
        Me.Lbl入浴4.Style = "vertical-align: middle"
        Me.Lbl入浴4.Tag = "全介助"
        Me.Lbl入浴4.Text = "□"
        Me.Lbl入浴4.Top = 6.45945!
        Me.Lbl入浴4.Width = 0.1456694!
        '
        'TextBox61
        '
        Me.TextBox61.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox61.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox61.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox61.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox61.Height = 0.670866!
        Me.TextBox61.Left = 3.475591!
        Me.TextBox61.LineSpacing = 2!
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Style = "background-color: LightGrey; text-align: center; vertical-align: middle; ddo-char" & _
    "-set: 128"
        Me.TextBox61.Text = "他のサービスの利用状況"
        Me.TextBox61.Top = 3.70315!
        Me.TextBox61.Width = 0.8751973!
        '
        'TextBox62
        '
        Me.TextBox62.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox62.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox62.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox62.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox62.Height = 1.477559!
        Me.TextBox62.Left = 3.475591!
        Me.TextBox62.LineSpacing = 2!
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Style = "background-color: LightGrey; font-size: 9pt; text-align: left; vertical-align: mi" & _
    "ddle; ddo-char-set: 1"
        Me.TextBox62.Text = "ご本人の気持ち、今困っていること(福祉用具で期待すること)"
        Me.TextBox62.Top = 6.188978!
        Me.TextBox62.Width = 0.8751967!
        '
        'Txtご本人の気持ち_内容
        '
        Me.Txtご本人の気持ち_内容.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtご本人の気持ち_内容.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtご本人の気持ち_内容.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtご本人の気持ち_内容.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtご本人の気持ち_内容.CanGrow = False
        Me.Txtご本人の気持ち_内容.Height = 1.237401!
        Me.Txtご本人の気持ち_内容.Left = 4.350788!
        Me.Txtご本人の気持ち_内容.LineSpacing = 2!
        Me.Txtご本人の気持ち_内容.Name = "Txtご本人の気持ち_内容"
        Me.Txtご本人の気持ち_内容.Style = "text-align: left; vertical-align: top"
        Me.Txtご本人の気持ち_内容.Text = "１２３４５６７８９０１２３４５６７８９０１" & _
    "１２３４５６７８９０１２３４５６７８９０１" & _
    "１２３４５６７８９０１２３４５６７８９０１" & _
    "１２３４５６７８９０１２３４５６７８９０１" & _
    "１２３４５６７８９０１２３４５６７８９０１" & _
    "１２３４５６７８９０１２３４５６７８９０１" & _
    "１２３４５６７８９０１２３４５６７８９０１" & _
    "１２３４５６７８９０１２３４５６７８９０１"
        Me.Txtご本人の気持ち_内容.Top = 6.429134!
        Me.Txtご本人の気持ち_内容.Width = 2.718504!
        '
        'Shape10
        '
        Me.Shape10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape10.Height = 0.2401585!
        Me.Shape10.Left = 4.350788!
        Me.Shape10.LineWeight = 0.0!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = 9.999999!
        Me.Shape10.Top = 6.188978!
        Me.Shape10.Width = 0.8228345!
        '
        'Shape11
        '
        Me.Shape11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape11.Height = 0.2401585!
        Me.Shape11.Left = 5.173623!
        Me.Shape11.LineWeight = 0.0!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = 9.999999!
        Me.Shape11.Top = 6.188978!
        Me.Shape11.Width = 1.054725!
        '
        'Shape12
        '
        Me.Shape12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Shape12.Height = 0.2401585!
        Me.Shape12.Left = 6.228347!
        Me.Shape12.LineWeight = 0.0!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = 9.999999!
        Me.Shape12.Top = 6.188978!
        Me.Shape12.Width = 0.8409448!
        '
        'Lblご本人の気持ち_確認状態1
        '
        Me.Lblご本人の気持ち_確認状態1.Height = 0.26063!
        Me.Lblご本人の気持ち_確認状態1.HyperLink = Nothing
        Me.Lblご本人の気持ち_確認状態1.Left = 4.550788!
        Me.Lblご本人の気持ち_確認状態1.Name = "Lblご本人の気持ち_確認状態1"
        Me.Lblご本人の気持ち_確認状態1.Style = "vertical-align: middle"
        Me.Lblご本人の気持ち_確認状態1.Tag = "確認"
        Me.Lblご本人の気持ち_確認状態1.Text = "□"
        Me.Lblご本人の気持ち_確認状態1.Top = 6.17874!
        Me.Lblご本人の気持ち_確認状態1.Width = 0.1456695!
        '
        'Label65
        '
        Me.Label65.Height = 0.26063!
        Me.Label65.HyperLink = Nothing
        Me.Label65.Left = 4.696457!
        Me.Label65.Name = "Label65"
        Me.Label65.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label65.Text = "確認"
        Me.Label65.Top = 6.178741!
        Me.Label65.Width = 0.3858266!
        '
        'Lblご本人の気持ち_確認状態2
        '
        Me.Lblご本人の気持ち_確認状態2.Height = 0.26063!
        Me.Lblご本人の気持ち_確認状態2.HyperLink = Nothing
        Me.Lblご本人の気持ち_確認状態2.Left = 5.248819!
        Me.Lblご本人の気持ち_確認状態2.Name = "Lblご本人の気持ち_確認状態2"
        Me.Lblご本人の気持ち_確認状態2.Style = "vertical-align: middle"
        Me.Lblご本人の気持ち_確認状態2.Tag = "確認できない"
        Me.Lblご本人の気持ち_確認状態2.Text = "□"
        Me.Lblご本人の気持ち_確認状態2.Top = 6.17874!
        Me.Lblご本人の気持ち_確認状態2.Width = 0.1456694!
        '
        'Label67
        '
        Me.Label67.Height = 0.2503942!
        Me.Label67.HyperLink = Nothing
        Me.Label67.Left = 5.394488!
        Me.Label67.Name = "Label67"
        Me.Label67.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label67.Text = "確認できない"
        Me.Label67.Top = 6.188978!
        Me.Label67.Width = 0.7814965!
        '
        'Lblご本人の気持ち_確認状態3
        '
        Me.Lblご本人の気持ち_確認状態3.Height = 0.26063!
        Me.Lblご本人の気持ち_確認状態3.HyperLink = Nothing
        Me.Lblご本人の気持ち_確認状態3.Left = 6.377166!
        Me.Lblご本人の気持ち_確認状態3.Name = "Lblご本人の気持ち_確認状態3"
        Me.Lblご本人の気持ち_確認状態3.Style = "vertical-align: middle"
        Me.Lblご本人の気持ち_確認状態3.Tag = "不明"
        Me.Lblご本人の気持ち_確認状態3.Text = "□"
        Me.Lblご本人の気持ち_確認状態3.Top = 6.17874!
        Me.Lblご本人の気持ち_確認状態3.Width = 0.1456694!
        '
        'Label69
        '
        Me.Label69.Height = 0.26063!
        Me.Label69.HyperLink = Nothing
        Me.Label69.Left = 6.522835!
        Me.Label69.Name = "Label69"
        Me.Label69.Style = "font-size: 9pt; vertical-align: middle; ddo-char-set: 1"
        Me.Label69.Text = "不明"
        Me.Label69.Top = 6.17874!
        Me.Label69.Width = 0.4055114!
        '
        'Txt他のサービス利用状況1
        '
        Me.Txt他のサービス利用状況1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況1.CanGrow = False
        Me.Txt他のサービス利用状況1.Height = 0.3354329!
        Me.Txt他のサービス利用状況1.Left = 4.350788!
        Me.Txt他のサービス利用状況1.LineSpacing = 2!
        Me.Txt他のサービス利用状況1.Name = "Txt他のサービス利用状況1"
        Me.Txt他のサービス利用状況1.Style = "text-align: left; vertical-align: top"
        Me.Txt他のサービス利用状況1.Text = "１２３４５６７８９０"
        Me.Txt他のサービス利用状況1.Top = 3.703149!
        Me.Txt他のサービス利用状況1.Width = 0.6795276!
        '
        'Txt他のサービス利用状況2
        '
        Me.Txt他のサービス利用状況2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況2.CanGrow = False
        Me.Txt他のサービス利用状況2.Height = 0.3354329!
        Me.Txt他のサービス利用状況2.Left = 5.030315!
        Me.Txt他のサービス利用状況2.LineSpacing = 2!
        Me.Txt他のサービス利用状況2.Name = "Txt他のサービス利用状況2"
        Me.Txt他のサービス利用状況2.Style = "text-align: left; vertical-align: top"
        Me.Txt他のサービス利用状況2.Text = "１２３４５６７８９０"
        Me.Txt他のサービス利用状況2.Top = 3.70315!
        Me.Txt他のサービス利用状況2.Width = 0.6795276!
        '
        'Txt他のサービス利用状況3
        '
        Me.Txt他のサービス利用状況3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況3.CanGrow = False
        Me.Txt他のサービス利用状況3.Height = 0.3354329!
        Me.Txt他のサービス利用状況3.Left = 5.709843!
        Me.Txt他のサービス利用状況3.LineSpacing = 2!
        Me.Txt他のサービス利用状況3.Name = "Txt他のサービス利用状況3"
        Me.Txt他のサービス利用状況3.Style = "text-align: left; vertical-align: top"
        Me.Txt他のサービス利用状況3.Text = "１２３４５６７８９０"
        Me.Txt他のサービス利用状況3.Top = 3.70315!
        Me.Txt他のサービス利用状況3.Width = 0.6795276!
        '
        'Txt他のサービス利用状況4
        '
        Me.Txt他のサービス利用状況4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況4.CanGrow = False
        Me.Txt他のサービス利用状況4.Height = 0.3354329!
        Me.Txt他のサービス利用状況4.Left = 6.38937!
        Me.Txt他のサービス利用状況4.LineSpacing = 2!
        Me.Txt他のサービス利用状況4.Name = "Txt他のサービス利用状況4"
        Me.Txt他のサービス利用状況4.Style = "text-align: left; vertical-align: top"
        Me.Txt他のサービス利用状況4.Text = "１２３４５６７８９０"
        Me.Txt他のサービス利用状況4.Top = 3.70315!
        Me.Txt他のサービス利用状況4.Width = 0.6799214!
        '
        'Txt他のサービス利用状況5
        '
        Me.Txt他のサービス利用状況5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況5.CanGrow = False
        Me.Txt他のサービス利用状況5.Height = 0.3354329!
        Me.Txt他のサービス利用状況5.Left = 4.350788!
        Me.Txt他のサービス利用状況5.LineSpacing = 2!
        Me.Txt他のサービス利用状況5.Name = "Txt他のサービス利用状況5"
        Me.Txt他のサービス利用状況5.Style = "text-align: left; vertical-align: top"
        Me.Txt他のサービス利用状況5.Text = "１２３４５６７８９０"
        Me.Txt他のサービス利用状況5.Top = 4.038582!
        Me.Txt他のサービス利用状況5.Width = 0.6795276!
        '
        'Txt他のサービス利用状況6
        '
        Me.Txt他のサービス利用状況6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況6.CanGrow = False
        Me.Txt他のサービス利用状況6.Height = 0.3354329!
        Me.Txt他のサービス利用状況6.Left = 5.030315!
        Me.Txt他のサービス利用状況6.LineSpacing = 2!
        Me.Txt他のサービス利用状況6.Name = "Txt他のサービス利用状況6"
        Me.Txt他のサービス利用状況6.Style = "text-align: left; vertical-align: top"
        Me.Txt他のサービス利用状況6.Text = "１２３４５６７８９０"
        Me.Txt他のサービス利用状況6.Top = 4.038583!
        Me.Txt他のサービス利用状況6.Width = 0.6795276!
        '
        'Txt他のサービス利用状況7
        '
        Me.Txt他のサービス利用状況7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況7.CanGrow = False
        Me.Txt他のサービス利用状況7.Height = 0.3354329!
        Me.Txt他のサービス利用状況7.Left = 5.709843!
        Me.Txt他のサービス利用状況7.LineSpacing = 2!
        Me.Txt他のサービス利用状況7.Name = "Txt他のサービス利用状況7"
        Me.Txt他のサービス利用状況7.Style = "text-align: left; vertical-align: top"
        Me.Txt他のサービス利用状況7.Text = "１２３４５６７８９０"
        Me.Txt他のサービス利用状況7.Top = 4.038583!
        Me.Txt他のサービス利用状況7.Width = 0.6795276!
        '
        'Txt他のサービス利用状況8
        '
        Me.Txt他のサービス利用状況8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt他のサービス利用状況8.CanGrow = False
        Me.Txt他のサービス利用状況8.Height = 0.3354329!
        Me.Txt他のサービス利用状況8.Left = 6.38937!
        Me.Txt他のサービス利用状況8.LineSpacing = 2!
        Me.Txt他のサービス利用状況8.Name = "Txt他のサービス利用状況8"
        Me.Txt他のサービス利用状況8.Style = "text-align: left; vertical-align: top"
        Me.Txt他のサービス利用状況8.Text = "１２３４５６７８９０"
        Me.Txt他のサービス利用状況8.Top = 4.038583!
        Me.Txt他のサービス利用状況8.Width = 0.6799214!
        '
        'TextBox68
        '
        Me.TextBox68.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox68.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox68.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox68.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox68.Height = 0.3456692!
        Me.TextBox68.Left = 3.475591!
        Me.TextBox68.LineSpacing = 2!
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Style = "background-color: LightGrey; text-align: center; vertical-align: middle"
        Me.TextBox68.Text = "家族構成/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "主介護者"
        Me.TextBox68.Top = 4.374016!
        Me.TextBox68.Width = 0.8751968!
        '
        'Txt家族構成_主介護者
        '
        Me.Txt家族構成_主介護者.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt家族構成_主介護者.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt家族構成_主介護者.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt家族構成_主介護者.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt家族構成_主介護者.CanGrow = False
        Me.Txt家族構成_主介護者.Height = 0.3456692!
        Me.Txt家族構成_主介護者.Left = 4.350788!
        Me.Txt家族構成_主介護者.LineSpacing = 2!
        Me.Txt家族構成_主介護者.Name = "Txt家族構成_主介護者"
        Me.Txt家族構成_主介護者.Style = "text-align: left; vertical-align: top"
        Me.Txt家族構成_主介護者.Text = "１２３４５６７８９０１２３４５６７８９０１１２３４５６７８９０１２３４５６７８９０１"
        Me.Txt家族構成_主介護者.Top = 4.374016!
        Me.Txt家族構成_主介護者.Width = 2.718504!
        '
        'TextBox70
        '
        Me.TextBox70.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox70.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox70.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox70.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox70.Height = 0.4625987!
        Me.TextBox70.Left = 3.475591!
        Me.TextBox70.LineSpacing = 2!
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Style = "background-color: LightGrey; text-align: center; vertical-align: middle"
        Me.TextBox70.Text = "利用している福祉用具"
        Me.TextBox70.Top = 4.719685!
        Me.TextBox70.Width = 0.8751965!
        '
        'Txt利用している福祉用具
        '
        Me.Txt利用している福祉用具.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用している福祉用具.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用している福祉用具.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用している福祉用具.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用している福祉用具.CanGrow = False
        Me.Txt利用している福祉用具.Height = 0.4625984!
        Me.Txt利用している福祉用具.Left = 4.350788!
        Me.Txt利用している福祉用具.LineSpacing = 2!
        Me.Txt利用している福祉用具.Name = "Txt利用している福祉用具"
        Me.Txt利用している福祉用具.Style = "text-align: left; vertical-align: top"
        Me.Txt利用している福祉用具.Text = "１２３４５６７８９０１２３４５６７８９０１１２３４５６７８９０１２３４５６７８９０１１２３４５" & _
    "６７８９０１２３４５６７８９０１"
        Me.Txt利用している福祉用具.Top = 4.719686!
        Me.Txt利用している福祉用具.Width = 2.718504!
        '
        'TextBox72
        '
        Me.TextBox72.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox72.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox72.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox72.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox72.Height = 0.1999996!
        Me.TextBox72.Left = 3.475591!
        Me.TextBox72.LineSpacing = 2!
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Style = "background-color: LightGrey; text-align: center; vertical-align: middle"
        Me.TextBox72.Text = "障害日常生活自立度"
        Me.TextBox72.Top = 5.182285!
        Me.TextBox72.Width = 1.272835!
        '
        'Txt障害日常生活自立度
        '
        Me.Txt障害日常生活自立度.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt障害日常生活自立度.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt障害日常生活自立度.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt障害日常生活自立度.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt障害日常生活自立度.CanGrow = False
        Me.Txt障害日常生活自立度.Height = 0.1999996!
        Me.Txt障害日常生活自立度.Left = 4.748425!
        Me.Txt障害日常生活自立度.Name = "Txt障害日常生活自立度"
        Me.Txt障害日常生活自立度.Style = "text-align: left; vertical-align: middle"
        Me.Txt障害日常生活自立度.Text = Nothing
        Me.Txt障害日常生活自立度.Top = 5.182284!
        Me.Txt障害日常生活自立度.Width = 2.320866!
        '
        'TextBox75
        '
        Me.TextBox75.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid

    End Sub

#End Region

End Class
