Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング_H26
    Inherits FcReports.レポート_base

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart5()
        Me.TextBox70.Style = "font-size: 6.8pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox70.Text = "意欲・意向等の変化"
        Me.TextBox70.Top = 8.72324!
        Me.TextBox70.Width = 0.7086611!
        Me.TextBox55.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox55.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox55.CanGrow = False
        Me.TextBox55.Height = 0.4724408!
        Me.TextBox55.Left = 4.908661!
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox55.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox55.Text = Nothing
        Me.TextBox55.Top = 8.250792!
        Me.TextBox55.Width = 2.334646!
        Me.TextBox54.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox54.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox54.CanGrow = False
        Me.TextBox54.Height = 0.2362205!
        Me.TextBox54.Left = 4.395278!
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox54.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox54.Text = "あり"
        Me.TextBox54.Top = 8.487015!
        Me.TextBox54.Width = 0.511811!
        Me.TextBox46.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox46.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox46.CanGrow = False
        Me.TextBox46.Height = 0.2362205!
        Me.TextBox46.Left = 4.218112!
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox46.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox46.Text = "□"
        Me.TextBox46.Top = 8.487015!
        Me.TextBox46.Width = 0.1771653!
        Me.TextBox47.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox47.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox47.CanGrow = False
        Me.TextBox47.Height = 0.2362205!
        Me.TextBox47.Left = 4.395278!
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox47.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox47.Text = "なし"
        Me.TextBox47.Top = 8.250792!
        Me.TextBox47.Width = 0.511811!
        Me.TextBox39.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox39.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox39.CanGrow = False
        Me.TextBox39.Height = 0.2362205!
        Me.TextBox39.Left = 4.218112!
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox39.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox39.Text = "□"
        Me.TextBox39.Top = 8.250792!
        Me.TextBox39.Width = 0.1771653!
        Me.TextBox38.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox38.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox38.CanGrow = False
        Me.TextBox38.Height = 0.472441!
        Me.TextBox38.Left = 3.509449!
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Style = "font-size: 6.8pt; font-weight: normal; text-align: center; vertical-align: middle" & _
            ""
        Me.TextBox38.Text = "介護環境①  (家族の状況)の変化"
        Me.TextBox38.Top = 8.250792!
        Me.TextBox38.Width = 0.7086611!
        Me.txt身体状況ADLの変化.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.txt身体状況ADLの変化.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.txt身体状況ADLの変化.CanGrow = False
        Me.txt身体状況ADLの変化.Height = 0.4724408!
        Me.txt身体状況ADLの変化.Left = 1.399213!
        Me.txt身体状況ADLの変化.Name = "txt身体状況ADLの変化"
        Me.txt身体状況ADLの変化.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.txt身体状況ADLの変化.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.txt身体状況ADLの変化.Text = Nothing
        Me.txt身体状況ADLの変化.Top = 8.250792!
        Me.txt身体状況ADLの変化.Width = 2.110236!
        Me.TextBox31.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox31.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox31.CanGrow = False
        Me.TextBox31.Height = 0.2362205!
        Me.TextBox31.Left = 0.8858278!
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox31.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox31.Text = "あり"
        Me.TextBox31.Top = 8.487019!
        Me.TextBox31.Width = 0.511811!
        Me.TextBox23.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox23.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox23.CanGrow = False
        Me.TextBox23.Height = 0.2362205!
        Me.TextBox23.Left = 0.7086625!
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox23.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox23.Text = "□"
        Me.TextBox23.Top = 8.487019!
        Me.TextBox23.Width = 0.1771653!
        Me.TextBox30.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox30.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox30.CanGrow = False
        Me.TextBox30.Height = 0.2362205!
        Me.TextBox30.Left = 0.8858278!
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox30.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox30.Text = "なし"
        Me.TextBox30.Top = 8.250792!
        Me.TextBox30.Width = 0.511811!
        Me.TextBox22.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox22.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox22.CanGrow = False
        Me.TextBox22.Height = 0.2362205!
        Me.TextBox22.Left = 0.7086626!
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox22.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox22.Text = "□"
        Me.TextBox22.Top = 8.250792!
        Me.TextBox22.Width = 0.1771654!
        Me.TextBox15.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox15.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox15.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox15.CanGrow = False
        Me.TextBox15.Height = 0.472441!
        Me.TextBox15.Left = 9.536743E-07!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Style = "font-size: 6.8pt; font-weight: normal; text-align: center; vertical-align: middle" & _
            ""
        Me.TextBox15.Text = "身体状況・ADLの変化"
        Me.TextBox15.Top = 8.250792!
        Me.TextBox15.Width = 0.7086614!
        Me.TextBox14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox14.CanGrow = False
        Me.TextBox14.Height = 0.1614173!
        Me.TextBox14.Left = 9.536743E-07!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Style = "background-color: LightGrey; font-weight: normal; text-align: center; vertical-ali" & _
            "gn: middle"
        Me.TextBox14.Text = "利用者などの変化"
        Me.TextBox14.Top = 8.089369!
        Me.TextBox14.Width = 7.243307!
        Me.TextBox24.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox24.CanGrow = False
        Me.TextBox24.Height = 0.1574803!
        Me.TextBox24.Left = 4.598425!
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Style = "font-size: 8.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox24.Text = "再検討の理由等"
        Me.TextBox24.Top = 5.02992!
        Me.TextBox24.Width = 2.644882!
        Me.Txt認定期間.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt認定期間.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt認定期間.CanGrow = False
        Me.Txt認定期間.Height = 0.3188977!
        Me.Txt認定期間.Left = 5.270079!
        Me.Txt認定期間.Name = "Txt認定期間"
        Me.Txt認定期間.Style = "font-size: 7.6pt; text-align: center; vertical-align: middle; ddo-char-set: 1"
        Me.Txt認定期間.Text = Nothing
        Me.Txt認定期間.Top = 2.155118!
        Me.Txt認定期間.Width = 1.973229!
        Me.TextBox79.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox79.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox79.CanGrow = False
        Me.TextBox79.Height = 0.3188977!
        Me.TextBox79.Left = 4.581103!
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Style = "background-color: LightGrey; text-align: center; vertical-align: middle"
        Me.TextBox79.Text = "認定期間"
        Me.TextBox79.Top = 2.155118!
        Me.TextBox79.Width = 0.6889764!
        Me.Txt介護度.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt介護度.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt介護度.CanGrow = False
        Me.Txt介護度.Height = 0.3188977!
        Me.Txt介護度.Left = 3.668505!
        Me.Txt介護度.Name = "Txt介護度"
        Me.Txt介護度.Style = "text-align: center; vertical-align: middle"
        Me.Txt介護度.Text = Nothing
        Me.Txt介護度.Top = 2.155118!
        Me.Txt介護度.Width = 0.9125978!
        Me.TextBox74.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox74.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox74.CanGrow = False
        Me.TextBox74.Height = 0.3188977!
        Me.TextBox74.Left = 2.782678!
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Style = "background-color: LightGrey; text-align: center; vertical-align: middle"
        Me.TextBox74.Text = "要介護度"
        Me.TextBox74.Top = 2.155118!
        Me.TextBox74.Width = 0.8858269!
        Me.Txt担当ケアマネジャー.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt担当ケアマネジャー.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt担当ケアマネジャー.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt担当ケアマネジャー.CanGrow = False
        Me.Txt担当ケアマネジャー.Height = 0.3149607!
        Me.Txt担当ケアマネジャー.Left = 6.554331!
        Me.Txt担当ケアマネジャー.Name = "Txt担当ケアマネジャー"
        Me.Txt担当ケアマネジャー.Style = "font-size: 8pt; text-align: left; vertical-align: middle"
        Me.Txt担当ケアマネジャー.Text = "壹貳參肆伍陸漆捌玖〇"
        Me.Txt担当ケアマネジャー.Top = 1.840158!
        Me.Txt担当ケアマネジャー.Width = 0.6889764!
        Me.TextBox76.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox76.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox76.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox76.CanGrow = False
        Me.TextBox76.Height = 0.3149607!
        Me.TextBox76.Left = 5.801576!
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Style = "background-color: LightGrey; font-size: 6.8pt; text-align: center; vertical-align" & _
            ": middle; ddo-char-set: 1"
        Me.TextBox76.Text = "担当" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ケアマネジャー"
        Me.TextBox76.Top = 1.840158!
        Me.TextBox76.Width = 0.7527553!
        Me.Txt支援事業所.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt支援事業所.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt支援事業所.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt支援事業所.CanGrow = False
        Me.Txt支援事業所.Height = 0.3149607!
        Me.Txt支援事業所.Left = 3.668505!
        Me.Txt支援事業所.LineSpacing = 2.0!
        Me.Txt支援事業所.Name = "Txt支援事業所"
        Me.Txt支援事業所.Style = "font-size: 6pt; text-align: left; vertical-align: middle"
        Me.Txt支援事業所.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆伍"
        Me.Txt支援事業所.Top = 1.840157!
        Me.Txt支援事業所.Width = 2.13307!
        Me.TextBox73.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox73.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox73.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox73.CanGrow = False
        Me.TextBox73.Height = 0.3149606!
        Me.TextBox73.Left = 2.782677!
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Style = "background-color: LightGrey; font-size: 6.8pt; text-align: center; vertical-align" & _
            ": middle"
        Me.TextBox73.Text = "居宅介護支援事業所"
        Me.TextBox73.Top = 1.840157!
        Me.TextBox73.Width = 0.8858268!
        Me.Txt利用者氏名.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用者氏名.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt利用者氏名.CanGrow = False
        Me.Txt利用者氏名.Height = 0.4724404!
        Me.Txt利用者氏名.Left = 0.9055129!
        Me.Txt利用者氏名.Name = "Txt利用者氏名"
        Me.Txt利用者氏名.Style = "font-size: 5pt; text-align: left; vertical-align: middle"
        Me.Txt利用者氏名.Text = "壹貳參肆伍陸漆捌玖〇壹貳參肆伍陸漆捌玖〇壹貳參肆"
        Me.Txt利用者氏名.Top = 2.001575!
        Me.Txt利用者氏名.Width = 1.877166!
        Me.TextBox72.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox72.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox72.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox72.CanGrow = False
        Me.TextBox72.Height = 0.472441!
        Me.TextBox72.Left = 4.768372E-07!
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Style = "background-color: LightGrey; text-align: center; vertical-align: middle"
        Me.TextBox72.Text = "利用者氏名"
        Me.TextBox72.Top = 2.001575!
        Me.TextBox72.Width = 0.9055119!
        Me.Txtフリガナ.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtフリガナ.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtフリガナ.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txtフリガナ.CanGrow = False
        Me.Txtフリガナ.Height = 0.1614173!
        Me.Txtフリガナ.Left = 0.9055129!
        Me.Txtフリガナ.Name = "Txtフリガナ"
        Me.Txtフリガナ.Style = "font-size: 9pt; text-align: left; vertical-align: middle"
        Me.Txtフリガナ.Text = "壹貳參肆伍陸漆捌玖〇壹貳參"
        Me.Txtフリガナ.Top = 1.840157!
        Me.Txtフリガナ.Width = 1.877166!
        Me.TextBox69.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox69.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox69.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox69.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox69.CanGrow = False
        Me.TextBox69.Height = 0.1614173!
        Me.TextBox69.Left = 4.768372E-07!
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Style = "background-color: LightGrey; text-align: center; vertical-align: top"
        Me.TextBox69.Text = "フリガナ"
        Me.TextBox69.Top = 1.840158!
        Me.TextBox69.Width = 0.9055119!
        Me.lbl様.Height = 0.4724405!
        Me.lbl様.HyperLink = Nothing
        Me.lbl様.Left = 2.606299!
        Me.lbl様.Name = "lbl様"
        Me.lbl様.Style = "text-align: center; vertical-align: middle"
        Me.lbl様.Text = "様"
        Me.lbl様.Top = 2.001575!
        Me.lbl様.Width = 0.176378!
        Me.TextBox63.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox63.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox63.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox63.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox63.CanGrow = False
        Me.TextBox63.Height = 0.1377953!
        Me.TextBox63.Left = 3.78189!
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Style = "background-color: LightGrey; font-size: 7.4pt; text-align: center; vertical-align" & _
            ": middle"
        Me.TextBox63.Text = "次回実施予定日"
        Me.TextBox63.Top = 1.229528!
        Me.TextBox63.Width = 0.8661417!
        Me.TextBox68.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox68.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox68.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox68.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox68.CanGrow = False
        Me.TextBox68.Height = 0.1377953!
        Me.TextBox68.Left = 4.648031!
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Style = "font-size: 7.4pt; text-align: left; vertical-align: middle"
        Me.TextBox68.Text = "　　　　　　　年　　　　　　　月　　　　　　　日"
        Me.TextBox68.Top = 1.229528!
        Me.TextBox68.Width = 2.598425!
        Me.TextBox143.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox143.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox143.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox143.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox143.CanGrow = False
        Me.TextBox143.Height = 0.1377953!
        Me.TextBox143.Left = 0!
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Style = "background-color: LightGrey; font-size: 7.5pt; font-weight: normal; text-align: ce" & _
            "nter; vertical-align: middle"
        Me.TextBox143.Text = "総合評価"
        Me.TextBox143.Top = 0!
        Me.TextBox143.Width = 7.243308!
        Me.TextBox144.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox144.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox144.CanGrow = False
        Me.TextBox144.Height = 1.023622!
        Me.TextBox144.Left = 1.417323!
        Me.TextBox144.LineSpacing = 2.0!
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox144.Text = Nothing
        Me.TextBox144.Top = 0.1377953!
        Me.TextBox144.Width = 5.825984!
        Me.TextBox147.CanGrow = False
        Me.TextBox147.Height = 0.1271656!
        Me.TextBox147.Left = 4.863386!
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Style = "font-size: 7pt; text-align: left; ddo-char-set: 1"
        Me.TextBox147.Text = "一般社団法人　全国福祉用具専門相談員協会(26.0版)"
        Me.TextBox147.Top = 1.466536!
        Me.TextBox147.Width = 2.379921!
        Me.GroupHeader1.Height = 0.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox147, Me.TextBox68, Me.TextBox63, Me.TextBox144, Me.TextBox224, Me.TextBox222, Me.TextBox223, Me.TextBox221, Me.TextBox225, Me.TextBox143})
        Me.GroupFooter1.Height = 1.59375!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.TextBox224.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox224.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox224.CanGrow = False
        Me.TextBox224.Height = 0.511811!
        Me.TextBox224.Left = 0.9055119!
        Me.TextBox224.Name = "TextBox224"
        Me.TextBox224.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox224.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox224.Text = "あり"
        Me.TextBox224.Top = 0.6496063!
        Me.TextBox224.Width = 0.511811!
        Me.TextBox222.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox222.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox222.CanGrow = False
        Me.TextBox222.Height = 0.511811!
        Me.TextBox222.Left = 0.7283466!
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox222.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox222.Text = "□"
        Me.TextBox222.Top = 0.6496063!
        Me.TextBox222.Width = 0.1771653!
        Me.TextBox223.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox223.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox223.CanGrow = False
        Me.TextBox223.Height = 0.511811!
        Me.TextBox223.Left = 0.9055119!
        Me.TextBox223.Name = "TextBox223"
        Me.TextBox223.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox223.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox223.Text = "なし"
        Me.TextBox223.Top = 0.1377953!
        Me.TextBox223.Width = 0.511811!
        Me.TextBox221.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox221.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox221.CanGrow = False
        Me.TextBox221.Height = 0.5118111!
        Me.TextBox221.Left = 0.7283466!
        Me.TextBox221.Name = "TextBox221"
        Me.TextBox221.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox221.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox221.Text = "□"
        Me.TextBox221.Top = 0.1377953!
        Me.TextBox221.Width = 0.1771653!
        Me.TextBox225.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox225.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox225.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox225.CanGrow = False
        Me.TextBox225.Height = 1.023622!
        Me.TextBox225.Left = 0.0!
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.Style = "background-color: LightGrey; font-size: 9pt; font-weight: normal; text-align: cent" & _
            "er; vertical-align: middle"
        Me.TextBox225.Text = "福祉用具サービス  計画の    見直しの  必要性"
        Me.TextBox225.Top = 0.1377953!
        Me.TextBox225.Width = 0.7283465!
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
        Me.PrintWidth = 7.274364!
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; color: Black; font-fa" & _
                    "mily: ""ＭＳ ゴシック""; ddo-char-set: 162; font-size: 9pt", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox212, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox211, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox210, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox209, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox208, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt管理番号タイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt管理番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox207, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LblTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox219, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl住所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox217, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl福祉用具専門相談員, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lbl法人名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox215, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox214, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox213, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox206, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt利用目標4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox204, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox203, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox200, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox199, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox198, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox197, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt利用目標3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox195, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox194, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox193, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox191, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox189, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox192, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox190, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox141, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt利用目標2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox139, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox138, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox137, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox136, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox135, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox134, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox133, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt利用目標1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox131, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox130, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox129, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox178, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox188, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox187, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox185, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox186, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox184, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox183, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox177, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox182, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox181, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox180, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox176, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox179, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox175, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox164, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox174, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox173, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox171, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox172, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox170, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox169, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox163, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox168, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox167, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox166, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox162, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox165, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox161, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox150, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox160, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox159, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox157, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox158, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox156, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox155, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox149, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox154, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox153, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox152, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox148, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox151, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox146, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox145, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox142, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox126, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox127, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox125, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox123, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt機種_型式1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt品目1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt身体状況ADLの変化, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt認定期間, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt介護度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt担当ケアマネジャー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt支援事業所, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt利用者氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtフリガナ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl様, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox143, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox144, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox147, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox224, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox222, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox223, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox221, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox225, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
