Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング
    Inherits FcReports.レポート_base


#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptサービス計画_提供サービス計画書_福祉用具_モニタリング))
        Me.TextBox4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox4.CanGrow = False
        Me.TextBox4.Height = 0.6204725!
        Me.TextBox4.Left = 0.0!
        Me.TextBox4.LineSpacing = 1.0!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "text-align: center; vertical-align: middle; ddo-font-vertical: true"
        Me.TextBox4.Text = "利" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "目" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標"
        Me.TextBox4.Top = 1.475591!
        Me.TextBox4.Width = 0.2086614!
        '
        'Txt利用目標
        '
        Me.Txt利用目標.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用目標.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用目標.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用目標.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用目標.CanGrow = False
        Me.Txt利用目標.Height = 0.6204724!
        Me.Txt利用目標.Left = 0.2086614!
        Me.Txt利用目標.LineSpacing = 1.0!
        Me.Txt利用目標.Name = "Txt利用目標"
        Me.Txt利用目標.Style = "font-size: 7.5pt; text-align: left; vertical-align: top; ddo-char-set: 1"
        Me.Txt利用目標.Text = resources.GetString("Txt利用目標.Text")
        Me.Txt利用目標.Top = 1.475591!
        Me.Txt利用目標.Width = 6.865354!
        '
        'TextBox6
        '
        Me.TextBox6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Height = 0.3267716!
        Me.TextBox6.Left = 3.232284!
        Me.TextBox6.LineSpacing = 2.0!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "background-color: LightGrey; font-size: 8pt; font-weight: normal; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox6.Text = "使用状況の問題"
        Me.TextBox6.Top = 2.143701!
        Me.TextBox6.Width = 0.507874!
        '
        'TextBox7
        '
        Me.TextBox7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Height = 0.3267716!
        Me.TextBox7.Left = 3.740158!
        Me.TextBox7.LineSpacing = 2.0!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Style = "background-color: LightGrey; font-weight: normal; text-align: center; vertical-" & _
            "align: middle"
        Me.TextBox7.Text = "点検"
        Me.TextBox7.Top = 2.143701!
        Me.TextBox7.Width = 0.4051181!
        '
        'TextBox8
        '
        Me.TextBox8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Height = 0.3267716!
        Me.TextBox8.Left = 4.145276!
        Me.TextBox8.LineSpacing = 2.0!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Style = "background-color: LightGrey; font-weight: normal; text-align: center; vertical-" & _
            "align: middle"
        Me.TextBox8.Text = "点検結果"
        Me.TextBox8.Top = 2.143701!
        Me.TextBox8.Width = 0.7677166!
        '
        'TextBox12
        '
        Me.TextBox12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox12.Height = 0.3267716!
        Me.TextBox12.Left = 4.912992!
        Me.TextBox12.LineSpacing = 2.0!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Style = "background-color: LightGrey; font-weight: normal; text-align: center; vertical-a" & _
            "lign: middle"
        Me.TextBox12.Text = "備　考"
        Me.TextBox12.Top = 2.143701!
        Me.TextBox12.Width = 2.161024!
        '
        'TextBox13
        '
        Me.TextBox13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.CanGrow = False
        Me.TextBox13.Height = 0.3267716!
        Me.TextBox13.Left = 0.0!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox13.Text = "①"
        Me.TextBox13.Top = 2.470473!
        Me.TextBox13.Width = 0.2086614!
        '
        'Txt品目1
        '
        Me.Txt品目1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目1.CanGrow = False
        Me.Txt品目1.DataField = "品目1"
        Me.Txt品目1.Height = 0.1633858!
        Me.Txt品目1.Left = 0.2086614!
        Me.Txt品目1.Name = "Txt品目1"
        Me.Txt品目1.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.Txt品目1.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.Txt品目1.Text = "１２３４５６７８９０１２"
        Me.Txt品目1.Top = 2.470473!
        Me.Txt品目1.Width = 2.325591!
        '
        'Txt機種_型式1
        '
        Me.Txt機種_型式1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式1.CanGrow = False
        Me.Txt機種_型式1.DataField = "機種_型式1"
        Me.Txt機種_型式1.Height = 0.1633858!
        Me.Txt機種_型式1.Left = 0.2086614!
        Me.Txt機種_型式1.Name = "Txt機種_型式1"
        Me.Txt機種_型式1.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.Txt機種_型式1.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.Txt機種_型式1.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式1.Top = 2.633859!
        Me.Txt機種_型式1.Width = 2.325591!
        '
        'TextBox16
        '
        Me.TextBox16.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox16.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox16.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox16.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox16.CanGrow = False
        Me.TextBox16.Height = 0.3267716!
        Me.TextBox16.Left = 2.534252!
        Me.TextBox16.LineSpacing = 2.0!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox16.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox16.Text = Nothing
        Me.TextBox16.Top = 2.470473!
        Me.TextBox16.Width = 0.6980315!
        '
        'TextBox17
        '
        Me.TextBox17.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox17.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox17.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox17.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox17.CanGrow = False
        Me.TextBox17.Height = 0.3267716!
        Me.TextBox17.Left = 3.232284!
        Me.TextBox17.LineSpacing = 2.0!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox17.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox17.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ あり"
        Me.TextBox17.Top = 2.470473!
        Me.TextBox17.Width = 0.507874!
        '
        'TextBox18
        '
        Me.TextBox18.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox18.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox18.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox18.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox18.CanGrow = False
        Me.TextBox18.Height = 0.3267716!
        Me.TextBox18.Left = 3.740158!
        Me.TextBox18.LineSpacing = 2.0!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox18.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox18.Text = "□ 済" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 未"
        Me.TextBox18.Top = 2.470473!
        Me.TextBox18.Width = 0.4051181!
        '
        'TextBox19
        '
        Me.TextBox19.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox19.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox19.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox19.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox19.CanGrow = False
        Me.TextBox19.Height = 0.3267716!
        Me.TextBox19.Left = 4.145276!
        Me.TextBox19.LineSpacing = 2.0!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox19.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox19.Text = "□ 問題なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 問題あり"
        Me.TextBox19.Top = 2.470473!
        Me.TextBox19.Width = 0.7677166!
        '
        'TextBox20
        '
        Me.TextBox20.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.CanGrow = False
        Me.TextBox20.Height = 0.3267716!
        Me.TextBox20.Left = 4.912992!
        Me.TextBox20.LineSpacing = 2.0!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox20.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox20.Text = Nothing
        Me.TextBox20.Top = 2.470473!
        Me.TextBox20.Width = 2.161024!
        '
        'TextBox116
        '
        Me.TextBox116.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox116.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox116.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox116.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox116.CanGrow = False
        Me.TextBox116.Height = 0.4838588!
        Me.TextBox116.Left = 0.0!
        Me.TextBox116.LineSpacing = 2.0!
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox116.Text = "身体状況の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "変化"
        Me.TextBox116.Top = 5.781497!
        Me.TextBox116.Width = 1.0!
        '
        'TextBox117
        '
        Me.TextBox117.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox117.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox117.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox117.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox117.CanGrow = False
        Me.TextBox117.Height = 0.4838588!
        Me.TextBox117.Left = 1.0!
        Me.TextBox117.LineSpacing = 2.0!
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox117.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox117.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 改善" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "□ 悪化"
        Me.TextBox117.Top = 5.781497!
        Me.TextBox117.Width = 0.6771655!
        '
        'TextBox118
        '
        Me.TextBox118.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox118.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox118.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox118.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox118.CanGrow = False
        Me.TextBox118.Height = 0.4838587!
        Me.TextBox118.Left = 1.677166!
        Me.TextBox118.LineSpacing = 2.0!
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox118.Text = Nothing
        Me.TextBox118.Top = 5.781497!
        Me.TextBox118.Width = 1.865355!
        '
        'TextBox119
        '
        Me.TextBox119.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox119.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox119.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox119.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox119.CanGrow = False
        Me.TextBox119.Height = 0.4838587!
        Me.TextBox119.Left = 3.544095!
        Me.TextBox119.LineSpacing = 2.0!
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox119.Text = "生活状況の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "変化"
        Me.TextBox119.Top = 5.781497!
        Me.TextBox119.Width = 1.0!
        '
        'TextBox120
        '
        Me.TextBox120.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox120.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox120.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox120.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox120.CanGrow = False
        Me.TextBox120.Height = 0.4838587!
        Me.TextBox120.Left = 4.544095!
        Me.TextBox120.LineSpacing = 2.0!
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox120.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox120.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 改善" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "□ 悪化"
        Me.TextBox120.Top = 5.781497!
        Me.TextBox120.Width = 0.6771654!
        '
        'TextBox121
        '
        Me.TextBox121.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox121.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox121.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox121.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox121.CanGrow = False
        Me.TextBox121.Height = 0.4838587!
        Me.TextBox121.Left = 5.22126!
        Me.TextBox121.LineSpacing = 2.0!
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox121.Text = Nothing
        Me.TextBox121.Top = 5.781497!
        Me.TextBox121.Width = 1.852756!
        '
        'TextBox122
        '
        Me.TextBox122.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox122.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox122.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox122.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox122.CanGrow = False
        Me.TextBox122.Height = 0.4838587!
        Me.TextBox122.Left = 0.0!
        Me.TextBox122.LineSpacing = 2.0!
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox122.Text = "お気持ちの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "変化"
        Me.TextBox122.Top = 6.265357!
        Me.TextBox122.Width = 1.0!
        '
        'TextBox123
        '
        Me.TextBox123.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox123.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox123.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox123.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox123.CanGrow = False
        Me.TextBox123.Height = 0.4838587!
        Me.TextBox123.Left = 1.0!
        Me.TextBox123.LineSpacing = 2.0!
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox123.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox123.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ あり" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "□ 不明"
        Me.TextBox123.Top = 6.265357!
        Me.TextBox123.Width = 0.6771654!
        '
        'TextBox124
        '
        Me.TextBox124.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox124.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox124.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox124.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox124.CanGrow = False
        Me.TextBox124.Height = 0.4838587!
        Me.TextBox124.Left = 1.677165!
        Me.TextBox124.LineSpacing = 2.0!
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox124.Text = Nothing
        Me.TextBox124.Top = 6.265357!
        Me.TextBox124.Width = 1.865355!
        '
        'TextBox125
        '
        Me.TextBox125.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox125.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox125.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox125.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox125.CanGrow = False
        Me.TextBox125.Height = 0.4838587!
        Me.TextBox125.Left = 3.544095!
        Me.TextBox125.LineSpacing = 2.0!
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox125.Text = "ご家族の状況の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "変化"
        Me.TextBox125.Top = 6.265357!
        Me.TextBox125.Width = 1.0!
        '
        'TextBox126
        '
        Me.TextBox126.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox126.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox126.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox126.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox126.CanGrow = False
        Me.TextBox126.Height = 0.4838587!
        Me.TextBox126.Left = 4.544095!
        Me.TextBox126.LineSpacing = 2.0!
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox126.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox126.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 改善" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "□ 悪化"
        Me.TextBox126.Top = 6.265357!
        Me.TextBox126.Width = 0.6771654!
        '
        'TextBox127
        '
        Me.TextBox127.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox127.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox127.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox127.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox127.CanGrow = False
        Me.TextBox127.Height = 0.4838587!
        Me.TextBox127.Left = 5.22126!
        Me.TextBox127.LineSpacing = 2.0!
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox127.Text = Nothing
        Me.TextBox127.Top = 6.265357!
        Me.TextBox127.Width = 1.852756!
        '
        'TextBox128
        '
        Me.TextBox128.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox128.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox128.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox128.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox128.CanGrow = False
        Me.TextBox128.Height = 0.1614173!
        Me.TextBox128.Left = 2.980232E-08!
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox128.Style = "background-color: LightGrey; font-weight: normal; text-align: center; vertical-a" & _
            "lign: top"
        Me.TextBox128.Text = "ご利用者・ご家族への聞き取り"
        Me.TextBox128.Top = 6.77756!
        Me.TextBox128.Width = 7.074016!
        '
        'TextBox129
        '
        Me.TextBox129.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox129.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox129.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox129.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox129.CanGrow = False
        Me.TextBox129.Height = 0.4838587!
        Me.TextBox129.Left = 2.980232E-08!
        Me.TextBox129.LineSpacing = 2.0!
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox129.Text = "使いにくさ、使用中に困ったこと"
        Me.TextBox129.Top = 6.938978!
        Me.TextBox129.Width = 1.239764!
        '
        'TextBox130
        '
        Me.TextBox130.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox130.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox130.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox130.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox130.CanGrow = False
        Me.TextBox130.Height = 0.4838587!
        Me.TextBox130.Left = 1.239765!
        Me.TextBox130.LineSpacing = 2.0!
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox130.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 一部あり" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ あり"
        Me.TextBox130.Top = 6.938978!
        Me.TextBox130.Width = 0.9795268!
        '
        'TextBox131
        '
        Me.TextBox131.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox131.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox131.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox131.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox131.CanGrow = False
        Me.TextBox131.Height = 0.4838587!
        Me.TextBox131.Left = 2.219291!
        Me.TextBox131.LineSpacing = 2.0!
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox131.Text = Nothing
        Me.TextBox131.Top = 6.938978!
        Me.TextBox131.Width = 4.854725!
        '
        'TextBox132
        '
        Me.TextBox132.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox132.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox132.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox132.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox132.CanGrow = False
        Me.TextBox132.Height = 0.4838587!
        Me.TextBox132.Left = 2.980232E-08!
        Me.TextBox132.LineSpacing = 2.0!
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox132.Text = "ご利用者、ご家族の希望など"
        Me.TextBox132.Top = 7.422837!
        Me.TextBox132.Width = 1.239764!
        '
        'TextBox133
        '
        Me.TextBox133.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox133.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox133.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox133.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox133.CanGrow = False
        Me.TextBox133.Height = 0.4838587!
        Me.TextBox133.Left = 1.239765!
        Me.TextBox133.LineSpacing = 2.0!
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox133.Text = "□ 満足" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ " & _
            "不満足"
        Me.TextBox133.Top = 7.422837!
        Me.TextBox133.Width = 0.979527!
        '
        'TextBox134
        '
        Me.TextBox134.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox134.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox134.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox134.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox134.CanGrow = False
        Me.TextBox134.Height = 0.4838587!
        Me.TextBox134.Left = 2.219291!
        Me.TextBox134.LineSpacing = 2.0!
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox134.Text = Nothing
        Me.TextBox134.Top = 7.422837!
        Me.TextBox134.Width = 4.854724!
        '
        'TextBox135
        '
        Me.TextBox135.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox135.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox135.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox135.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox135.CanGrow = False
        Me.TextBox135.Height = 0.4838587!
        Me.TextBox135.Left = 2.980232E-08!
        Me.TextBox135.LineSpacing = 2.0!
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox135.Text = "目標達成度"
        Me.TextBox135.Top = 7.906695!
        Me.TextBox135.Width = 1.239764!
        '
        'TextBox136
        '
        Me.TextBox136.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox136.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox136.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox136.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox136.CanGrow = False
        Me.TextBox136.Height = 0.4838587!
        Me.TextBox136.Left = 1.239765!
        Me.TextBox136.LineSpacing = 2.0!
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox136.Text = "□ 達成" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 一部達成" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ " & _
            "未達成"
        Me.TextBox136.Top = 7.906695!
        Me.TextBox136.Width = 0.979527!
        '
        'TextBox137
        '
        Me.TextBox137.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox137.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox137.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox137.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox137.CanGrow = False
        Me.TextBox137.Height = 0.4838587!
        Me.TextBox137.Left = 2.219291!
        Me.TextBox137.LineSpacing = 2.0!
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox137.Text = Nothing
        Me.TextBox137.Top = 7.906695!
        Me.TextBox137.Width = 4.854724!
        '
        'Label13
        '
        Me.Label13.Height = 0.1480314!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 1.409449!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 6pt; ddo-char-set: 1"
        Me.Label13.Text = "どちらとも言えない"
        Me.Label13.Top = 7.59449!
        Me.Label13.Width = 0.8098426!
        '
        'TextBox138
        '
        Me.TextBox138.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox138.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox138.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox138.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox138.CanGrow = False
        Me.TextBox138.Height = 0.4736248!
        Me.TextBox138.Left = 0.0!
        Me.TextBox138.LineSpacing = 2.0!
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox138.Text = "今後の方針"
        Me.TextBox138.Top = 8.390549!
        Me.TextBox138.Width = 1.239764!
        '
        'TextBox139
        '
        Me.TextBox139.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox139.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox139.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox139.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox139.CanGrow = False
        Me.TextBox139.Height = 0.1614202!
        Me.TextBox139.Left = 1.239764!
        Me.TextBox139.LineSpacing = 2.0!
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox139.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.TextBox139.Text = "□ 再説明　□ 再アセスメント　□ 調整　□ 修理交換　□ 変更提案"
        Me.TextBox139.Top = 8.390549!
        Me.TextBox139.Width = 4.280709!
        '
        'TextBox140
        '
        Me.TextBox140.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox140.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox140.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox140.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox140.CanGrow = False
        Me.TextBox140.Height = 0.4736248!
        Me.TextBox140.Left = 5.520473!
        Me.TextBox140.LineSpacing = 2.0!
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox140.Text = "見直しの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "必要性"
        Me.TextBox140.Top = 8.390549!
        Me.TextBox140.Width = 0.7767715!
        '
        'TextBox141
        '
        Me.TextBox141.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox141.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox141.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox141.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox141.CanGrow = False
        Me.TextBox141.Height = 0.4736248!
        Me.TextBox141.Left = 6.297245!
        Me.TextBox141.LineSpacing = 2.0!
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox141.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ あり"
        Me.TextBox141.Top = 8.390549!
        Me.TextBox141.Width = 0.7767715!
        '
        'Txt今後の方針
        '
        Me.Txt今後の方針.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt今後の方針.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt今後の方針.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt今後の方針.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt今後の方針.CanGrow = False
        Me.Txt今後の方針.Height = 0.312204!
        Me.Txt今後の方針.Left = 1.239764!
        Me.Txt今後の方針.LineSpacing = 2.0!
        Me.Txt今後の方針.Name = "Txt今後の方針"
        Me.Txt今後の方針.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.Txt今後の方針.Text = Nothing
        Me.Txt今後の方針.Top = 8.55197!
        Me.Txt今後の方針.Width = 4.280709!
        '
        'TextBox21
        '
        Me.TextBox21.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.CanGrow = False
        Me.TextBox21.Height = 0.3267717!
        Me.TextBox21.Left = 0.0!
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox21.Text = "②"
        Me.TextBox21.Top = 2.797244!
        Me.TextBox21.Width = 0.2086614!
        '
        'Txt品目2
        '
        Me.Txt品目2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目2.CanGrow = False
        Me.Txt品目2.DataField = "品目2"
        Me.Txt品目2.Height = 0.1633858!
        Me.Txt品目2.Left = 0.2086614!
        Me.Txt品目2.Name = "Txt品目2"
        Me.Txt品目2.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.Txt品目2.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.Txt品目2.Text = "１２３４５６７８９０１２"
        Me.Txt品目2.Top = 2.797244!
        Me.Txt品目2.Width = 2.325591!
        '
        'Txt機種_型式2
        '
        Me.Txt機種_型式2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式2.CanGrow = False
        Me.Txt機種_型式2.DataField = "機種_型式2"
        Me.Txt機種_型式2.Height = 0.1633858!
        Me.Txt機種_型式2.Left = 0.2086615!
        Me.Txt機種_型式2.Name = "Txt機種_型式2"
        Me.Txt機種_型式2.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.Txt機種_型式2.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.Txt機種_型式2.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式2.Top = 2.960631!
        Me.Txt機種_型式2.Width = 2.325591!
        '
        'TextBox24
        '
        Me.TextBox24.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.CanGrow = False
        Me.TextBox24.Height = 0.3267717!
        Me.TextBox24.Left = 2.534252!
        Me.TextBox24.LineSpacing = 2.0!
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox24.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox24.Text = Nothing
        Me.TextBox24.Top = 2.797244!
        Me.TextBox24.Width = 0.6980312!
        '
        'TextBox25
        '
        Me.TextBox25.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.CanGrow = False
        Me.TextBox25.Height = 0.3267717!
        Me.TextBox25.Left = 3.232284!
        Me.TextBox25.LineSpacing = 2.0!
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox25.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox25.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ あり"
        Me.TextBox25.Top = 2.797244!
        Me.TextBox25.Width = 0.5078741!
        '
        'TextBox26
        '
        Me.TextBox26.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox26.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox26.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox26.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox26.CanGrow = False
        Me.TextBox26.Height = 0.3267717!
        Me.TextBox26.Left = 3.740158!
        Me.TextBox26.LineSpacing = 2.0!
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox26.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox26.Text = "□ 済" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 未"
        Me.TextBox26.Top = 2.797244!
        Me.TextBox26.Width = 0.4051181!
        '
        'TextBox27
        '
        Me.TextBox27.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox27.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox27.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox27.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox27.CanGrow = False
        Me.TextBox27.Height = 0.3267717!
        Me.TextBox27.Left = 4.145277!
        Me.TextBox27.LineSpacing = 2.0!
        Me.TextBox27.Name = "TextBox27"
    End Sub

#End Region

End Class
