Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング
    Inherits FcReports.レポート_base

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.TextBox96.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox96.CanGrow = False
        Me.TextBox96.Height = 0.3267717!
        Me.TextBox96.Left = 3.232284!
        Me.TextBox96.LineSpacing = 2.0!
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox96.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox96.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ あり"
        Me.TextBox96.Top = 4.757874!
        Me.TextBox96.Width = 0.5078741!
        Me.TextBox97.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox97.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox97.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox97.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox97.CanGrow = False
        Me.TextBox97.Height = 0.3267717!
        Me.TextBox97.Left = 3.740158!
        Me.TextBox97.LineSpacing = 2.0!
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox97.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox97.Text = "□ 済" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 未"
        Me.TextBox97.Top = 4.757874!
        Me.TextBox97.Width = 0.4051181!
        Me.TextBox98.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox98.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox98.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox98.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox98.CanGrow = False
        Me.TextBox98.Height = 0.3267717!
        Me.TextBox98.Left = 4.145277!
        Me.TextBox98.LineSpacing = 2.0!
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox98.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox98.Text = "□ 問題なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 問題あり"
        Me.TextBox98.Top = 4.757874!
        Me.TextBox98.Width = 0.7677166!
        Me.TextBox99.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox99.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox99.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox99.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox99.CanGrow = False
        Me.TextBox99.Height = 0.3267717!
        Me.TextBox99.Left = 4.912992!
        Me.TextBox99.LineSpacing = 2.0!
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox99.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox99.Text = Nothing
        Me.TextBox99.Top = 4.757874!
        Me.TextBox99.Width = 2.161024!
        Me.TextBox100.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox100.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox100.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox100.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox100.CanGrow = False
        Me.TextBox100.Height = 0.3267717!
        Me.TextBox100.Left = 0.0!
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox100.Text = "⑨"
        Me.TextBox100.Top = 5.084646!
        Me.TextBox100.Width = 0.2086614!
        Me.Txt品目9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目9.CanGrow = False
        Me.Txt品目9.DataField = "品目9"
        Me.Txt品目9.Height = 0.1633858!
        Me.Txt品目9.Left = 0.2086614!
        Me.Txt品目9.Name = "Txt品目9"
        Me.Txt品目9.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.Txt品目9.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.Txt品目9.Text = "１２３４５６７８９０１２"
        Me.Txt品目9.Top = 5.084646!
        Me.Txt品目9.Width = 2.325591!
        Me.Txt機種_型式9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式9.CanGrow = False
        Me.Txt機種_型式9.DataField = "機種_型式9"
        Me.Txt機種_型式9.Height = 0.1633858!
        Me.Txt機種_型式9.Left = 0.2086615!
        Me.Txt機種_型式9.Name = "Txt機種_型式9"
        Me.Txt機種_型式9.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.Txt機種_型式9.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.Txt機種_型式9.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式9.Top = 5.248032!
        Me.Txt機種_型式9.Width = 2.325591!
        Me.TextBox103.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox103.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox103.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox103.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox103.CanGrow = False
        Me.TextBox103.Height = 0.3267717!
        Me.TextBox103.Left = 2.534252!
        Me.TextBox103.LineSpacing = 2.0!
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox103.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox103.Text = Nothing
        Me.TextBox103.Top = 5.084646!
        Me.TextBox103.Width = 0.6980312!
        Me.TextBox104.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox104.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox104.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox104.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox104.CanGrow = False
        Me.TextBox104.Height = 0.3267717!
        Me.TextBox104.Left = 3.232284!
        Me.TextBox104.LineSpacing = 2.0!
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox104.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox104.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ あり"
        Me.TextBox104.Top = 5.084646!
        Me.TextBox104.Width = 0.5078741!
        Me.TextBox105.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox105.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox105.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox105.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox105.CanGrow = False
        Me.TextBox105.Height = 0.3267717!
        Me.TextBox105.Left = 3.740158!
        Me.TextBox105.LineSpacing = 2.0!
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox105.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox105.Text = "□ 済" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 未"
        Me.TextBox105.Top = 5.084646!
        Me.TextBox105.Width = 0.4051181!
        Me.TextBox106.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox106.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox106.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox106.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox106.CanGrow = False
        Me.TextBox106.Height = 0.3267717!
        Me.TextBox106.Left = 4.145277!
        Me.TextBox106.LineSpacing = 2.0!
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox106.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox106.Text = "□ 問題なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 問題あり"
        Me.TextBox106.Top = 5.084646!
        Me.TextBox106.Width = 0.7677166!
        Me.TextBox107.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox107.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox107.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox107.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox107.CanGrow = False
        Me.TextBox107.Height = 0.3267717!
        Me.TextBox107.Left = 4.912992!
        Me.TextBox107.LineSpacing = 2.0!
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox107.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox107.Text = Nothing
        Me.TextBox107.Top = 5.084646!
        Me.TextBox107.Width = 2.161024!
        Me.TextBox108.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox108.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox108.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox108.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox108.CanGrow = False
        Me.TextBox108.Height = 0.3267717!
        Me.TextBox108.Left = 0.0!
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox108.Text = "⑩"
        Me.TextBox108.Top = 5.411418!
        Me.TextBox108.Width = 0.2086614!
        Me.Txt品目10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目10.CanGrow = False
        Me.Txt品目10.DataField = "品目10"
        Me.Txt品目10.Height = 0.1633858!
        Me.Txt品目10.Left = 0.2086614!
        Me.Txt品目10.Name = "Txt品目10"
        Me.Txt品目10.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.Txt品目10.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.Txt品目10.Text = "１２３４５６７８９０１２"
        Me.Txt品目10.Top = 5.411418!
        Me.Txt品目10.Width = 2.325591!
        Me.Txt機種_型式10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式10.CanGrow = False
        Me.Txt機種_型式10.DataField = "機種_型式10"
        Me.Txt機種_型式10.Height = 0.1633858!
        Me.Txt機種_型式10.Left = 0.2086615!
        Me.Txt機種_型式10.Name = "Txt機種_型式10"
        Me.Txt機種_型式10.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 0, 0, 0)
        Me.Txt機種_型式10.Style = "font-weight: normal; text-align: left; vertical-align: top"
        Me.Txt機種_型式10.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式10.Top = 5.574803!
        Me.Txt機種_型式10.Width = 2.325591!
        Me.TextBox111.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox111.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox111.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox111.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox111.CanGrow = False
        Me.TextBox111.Height = 0.3267717!
        Me.TextBox111.Left = 2.534252!
        Me.TextBox111.LineSpacing = 2.0!
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox111.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox111.Text = Nothing
        Me.TextBox111.Top = 5.411418!
        Me.TextBox111.Width = 0.6980312!
        Me.TextBox112.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox112.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox112.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox112.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox112.CanGrow = False
        Me.TextBox112.Height = 0.3267717!
        Me.TextBox112.Left = 3.232284!
        Me.TextBox112.LineSpacing = 2.0!
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox112.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox112.Text = "□ なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ あり"
        Me.TextBox112.Top = 5.411418!
        Me.TextBox112.Width = 0.5078741!
        Me.TextBox113.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox113.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox113.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox113.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox113.CanGrow = False
        Me.TextBox113.Height = 0.3267717!
        Me.TextBox113.Left = 3.740158!
        Me.TextBox113.LineSpacing = 2.0!
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox113.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox113.Text = "□ 済" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 未"
        Me.TextBox113.Top = 5.411418!
        Me.TextBox113.Width = 0.4051181!
        Me.TextBox114.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox114.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox114.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox114.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox114.CanGrow = False
        Me.TextBox114.Height = 0.3267717!
        Me.TextBox114.Left = 4.145277!
        Me.TextBox114.LineSpacing = 2.0!
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox114.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox114.Text = "□ 問題なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "□ 問題あり"
        Me.TextBox114.Top = 5.411418!
        Me.TextBox114.Width = 0.7677166!
        Me.TextBox115.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox115.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox115.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox115.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox115.CanGrow = False
        Me.TextBox115.Height = 0.3267717!
        Me.TextBox115.Left = 4.912992!
        Me.TextBox115.LineSpacing = 2.0!
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox115.Style = "font-weight: normal; text-align: center; vertical-align: top"
        Me.TextBox115.Text = Nothing
        Me.TextBox115.Top = 5.411418!
        Me.TextBox115.Width = 2.161024!
        Me.Txt管理番号タイトル.CanGrow = False
        Me.Txt管理番号タイトル.Height = 0.1271654!
        Me.Txt管理番号タイトル.Left = 5.114961!
        Me.Txt管理番号タイトル.Name = "Txt管理番号タイトル"
        Me.Txt管理番号タイトル.Style = "font-size: 8pt; text-align: center; ddo-char-set: 1"
        Me.Txt管理番号タイトル.Tag = ""
        Me.Txt管理番号タイトル.Text = "管理番号"
        Me.Txt管理番号タイトル.Top = 0.0003937008!
        Me.Txt管理番号タイトル.Width = 0.6275591!
        Me.Txt管理番号.CanGrow = False
        Me.Txt管理番号.Height = 0.1271654!
        Me.Txt管理番号.Left = 5.74252!
        Me.Txt管理番号.Name = "Txt管理番号"
        Me.Txt管理番号.Style = "font-size: 8pt; text-align: left; ddo-char-set: 1"
        Me.Txt管理番号.Text = Nothing
        Me.Txt管理番号.Top = 0.0003937008!
        Me.Txt管理番号.Width = 1.329134!
        Me.Label81.Height = 0.3043308!
        Me.Label81.HyperLink = Nothing
        Me.Label81.Left = 2.524016!
        Me.Label81.Name = "Label81"
        Me.Label81.Style = "text-align: center; vertical-align: middle"
        Me.Label81.Text = "様"
        Me.Label81.Top = 1.125197!
        Me.Label81.Width = 0.176378!
        Me.Label1.Height = 0.1688978!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.051969!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Label1.Text = "以上、利用後の □ 訪問確認 □ 電話確認 をいたしました"
        Me.Label1.Top = 0.2125998!
        Me.Label1.Width = 3.011811!
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Label3.Height = 0.1614173!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 5.594882!
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.Label3.Style = "vertical-align: top"
        Me.Label3.Text = "　　　　年　　月　　日"
        Me.Label3.Top = 0.3814974!
        Me.Label3.Width = 1.468898!
        Me.Lbl法人名称.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl法人名称.Height = 0.2271653!
        Me.Lbl法人名称.HyperLink = Nothing
        Me.Lbl法人名称.Left = 4.599213!
        Me.Lbl法人名称.Name = "Lbl法人名称"
        Me.Lbl法人名称.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.Lbl法人名称.Style = "font-size: 6.9pt; vertical-align: bottom"
        Me.Lbl法人名称.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍"
        Me.Lbl法人名称.Top = 0.5429134!
        Me.Lbl法人名称.Width = 2.464567!
        Me.TextBox143.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox143.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox143.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox143.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox143.CanGrow = False
        Me.TextBox143.Height = 0.1614173!
        Me.TextBox143.Left = 0.0!
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox143.Style = "background-color: LightGrey; font-weight: normal; text-align: center; vertical-a" & _
            "lign: top"
        Me.TextBox143.Text = "専門相談員による総合確認の結果(自由記載)"
        Me.TextBox143.Top = 0.0!
        Me.TextBox143.Width = 4.020473!
        Me.TextBox144.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox144.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox144.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox144.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox144.CanGrow = False
        Me.TextBox144.Height = 1.419291!
        Me.TextBox144.Left = 0.0!
        Me.TextBox144.LineSpacing = 2.0!
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox144.Text = Nothing
        Me.TextBox144.Top = 0.161418!
        Me.TextBox144.Width = 4.020473!
        Me.Lbl作成者.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl作成者.Height = 0.1614173!
        Me.Lbl作成者.HyperLink = Nothing
        Me.Lbl作成者.Left = 4.599213!
        Me.Lbl作成者.Name = "Lbl作成者"
        Me.Lbl作成者.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.Lbl作成者.Style = "font-size: 7pt; vertical-align: top"
        Me.Lbl作成者.Text = "壹貳參肆伍陸漆捌玖〇壹貳"
        Me.Lbl作成者.Top = 0.8318898!
        Me.Lbl作成者.Width = 2.464567!
        Me.Lbl住所.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Lbl住所.Height = 0.2271653!
        Me.Lbl住所.HyperLink = Nothing
        Me.Lbl住所.Left = 4.599213!
        Me.Lbl住所.Name = "Lbl住所"
        Me.Lbl住所.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.Lbl住所.Style = "font-size: 6.5pt; vertical-align: bottom"
        Me.Lbl住所.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇"
        Me.Lbl住所.Top = 0.9933072!
        Me.Lbl住所.Width = 2.464567!
        Me.LblTel.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.LblTel.Height = 0.1614173!
        Me.LblTel.HyperLink = Nothing
        Me.LblTel.Left = 4.599213!
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.LblTel.Style = "vertical-align: top"
        Me.LblTel.Text = ""
        Me.LblTel.Top = 1.271652!
        Me.LblTel.Width = 2.464567!
        Me.Txt管理番号タイトル2.Height = 0.1271654!
        Me.Txt管理番号タイトル2.Left = 5.114961!
        Me.Txt管理番号タイトル2.Name = "Txt管理番号タイトル2"
        Me.Txt管理番号タイトル2.Style = "font-size: 8pt; text-align: center; ddo-char-set: 1"
        Me.Txt管理番号タイトル2.Text = "管理番号"
        Me.Txt管理番号タイトル2.Top = 0.0!
        Me.Txt管理番号タイトル2.Width = 0.6275591!
        Me.Txt管理番号2.Height = 0.1271654!
        Me.Txt管理番号2.Left = 5.74252!
        Me.Txt管理番号2.Name = "Txt管理番号2"
        Me.Txt管理番号2.Style = "font-size: 8pt; text-align: left; ddo-char-set: 1"
        Me.Txt管理番号2.Text = Nothing
        Me.Txt管理番号2.Top = 0.0!
        Me.Txt管理番号2.Width = 1.329134!
        Me.TextBox147.CanGrow = False
        Me.TextBox147.Height = 0.1271656!
        Me.TextBox147.Left = 4.683858!
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Style = "font-size: 7pt; text-align: left; ddo-char-set: 1"
        Me.TextBox147.Text = "一般社団法人　全国福祉用具専門相談員協会(23.0版)"
        Me.TextBox147.Top = 1.453543!
        Me.TextBox147.Width = 2.379921!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox144, Me.Label3, Me.Lbl法人名称, Me.TextBox143, Me.Label1, Me.Lbl作成者, Me.Lbl住所, Me.LblTel, Me.Txt管理番号タイトル2, Me.Txt管理番号2, Me.TextBox147, Me.Label2, Me.Label4, Me.Label5, Me.Label6})
        Me.GroupFooter1.Height = 1.59375!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Height = 0.1614173!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 4.051969!
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.Label2.Style = "font-size: 9pt; vertical-align: top"
        Me.Label2.Text = "住　所："
        Me.Label2.Top = 1.059055!
        Me.Label2.Width = 0.5472445!
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Label4.Height = 0.1614173!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 4.051969!
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.Label4.Style = "font-size: 9pt; vertical-align: top"
        Me.Label4.Text = "事業所："
        Me.Label4.Top = 0.6086615!
        Me.Label4.Width = 0.5472444!
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Label5.Height = 0.1614173!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 4.051969!
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.Label5.Style = "font-size: 9pt; vertical-align: top"
        Me.Label5.Text = "作成者："
        Me.Label5.Top = 0.8318898!
        Me.Label5.Width = 0.5472444!
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Label6.Height = 0.1614173!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.051969!
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.Label6.Style = "font-size: 9pt; vertical-align: top"
        Me.Label6.Text = "連絡先："
        Me.Label6.Top = 1.271654!
        Me.Label6.Width = 0.5472444!
        '
        'rptサービス計画_提供サービス計画書_福祉用具_モニタリング
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.5905512!
        Me.PageSettings.Margins.Left = 0.5905512!
        Me.PageSettings.Margins.Right = 0.5905512!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; f" & _
                    "ont-family: ""ＭＳ ゴシック""; ddo-char-set: 162; font-size: 9pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.TextBox90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtフリガナ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用者氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt支援事業所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt担当ケアマネジャー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt認定期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用目標, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox123, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox125, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox126, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox127, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox129, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox130, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox131, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox133, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox134, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox135, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox136, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox137, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox138, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox139, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox140, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox141, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt今後の方針, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt管理番号タイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt管理番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl法人名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox143, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox144, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl作成者, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl住所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LblTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt管理番号タイトル2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt管理番号2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox147, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
