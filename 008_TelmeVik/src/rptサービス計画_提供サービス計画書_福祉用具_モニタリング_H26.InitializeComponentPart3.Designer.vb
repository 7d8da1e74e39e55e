Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング_H26
    Inherits FcReports.レポート_base

    'メモ: 以下のプロシージャは Active Report デザイナで必要です。
    'Active Report デザイナを使用して変更できます。
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TextBox171
        '
        Me.TextBox171.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox171.CanGrow = false
        Me.TextBox171.Height = 0.1771651!
        Me.TextBox171.Left = 4.244095!
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox171.Text = "継続"
        Me.TextBox171.Top = 7.31063!
        Me.TextBox171.Width = 0.3543305!
        '
        'TextBox172
        '
        Me.TextBox172.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox172.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox172.CanGrow = false
        Me.TextBox172.Height = 0.1771653!
        Me.TextBox172.Left = 4.066929!
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox172.Text = "□"
        Me.TextBox172.Top = 7.30984!
        Me.TextBox172.Width = 0.1771655!
        '
        'TextBox170
        '
        Me.TextBox170.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox170.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox170.CanGrow = false
        Me.TextBox170.Height = 0.1771651!
        Me.TextBox170.Left = 3.55512!
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox170.Text = "問題あり"
        Me.TextBox170.Top = 7.48622!
        Me.TextBox170.Width = 0.5118108!
        '
        'TextBox169
        '
        Me.TextBox169.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox169.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox169.CanGrow = false
        Me.TextBox169.Height = 0.1771653!
        Me.TextBox169.Left = 3.377954!
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox169.Text = "□"
        Me.TextBox169.Top = 7.48622!
        Me.TextBox169.Width = 0.1771655!
        '
        'TextBox163
        '
        Me.TextBox163.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox163.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox163.CanGrow = false
        Me.TextBox163.Height = 0.1771651!
        Me.TextBox163.Left = 3.55512!
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox163.Text = "問題なし"
        Me.TextBox163.Top = 7.30984!
        Me.TextBox163.Width = 0.5118108!
        '
        'TextBox168
        '
        Me.TextBox168.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox168.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox168.CanGrow = false
        Me.TextBox168.Height = 0.1771653!
        Me.TextBox168.Left = 3.377954!
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox168.Text = "□"
        Me.TextBox168.Top = 7.309055!
        Me.TextBox168.Width = 0.1771655!
        '
        'TextBox167
        '
        Me.TextBox167.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox167.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox167.CanGrow = false
        Me.TextBox167.Height = 0.1771656!
        Me.TextBox167.Left = 2.984252!
        Me.TextBox167.Name = "TextBox167"
        Me.TextBox167.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox167.Text = "あり"
        Me.TextBox167.Top = 7.48622!
        Me.TextBox167.Width = 0.3937008!
        '
        'TextBox166
        '
        Me.TextBox166.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox166.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox166.CanGrow = false
        Me.TextBox166.Height = 0.1771653!
        Me.TextBox166.Left = 2.807087!
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox166.Text = "□"
        Me.TextBox166.Top = 7.48622!
        Me.TextBox166.Width = 0.1771655!
        '
        'TextBox162
        '
        Me.TextBox162.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox162.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox162.CanGrow = false
        Me.TextBox162.Height = 0.1771656!
        Me.TextBox162.Left = 2.984252!
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox162.Text = "なし"
        Me.TextBox162.Top = 7.309055!
        Me.TextBox162.Width = 0.3937008!
        '
        'TextBox165
        '
        Me.TextBox165.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox165.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox165.CanGrow = false
        Me.TextBox165.Height = 0.1771653!
        Me.TextBox165.Left = 2.807087!
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox165.Text = "□"
        Me.TextBox165.Top = 7.309055!
        Me.TextBox165.Width = 0.1771654!
        '
        'TextBox161
        '
        Me.TextBox161.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox161.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox161.CanGrow = false
        Me.TextBox161.Height = 0.3543303!
        Me.TextBox161.Left = 2.295276!
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox161.Text = Nothing
        Me.TextBox161.Top = 7.309055!
        Me.TextBox161.Width = 0.511811!
        '
        'Txt機種_型式7
        '
        Me.Txt機種_型式7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式7.CanGrow = false
        Me.Txt機種_型式7.DataField = "機種_型式7"
        Me.Txt機種_型式7.Height = 0.1771654!
        Me.Txt機種_型式7.Left = 0.2086629!
        Me.Txt機種_型式7.Name = "Txt機種_型式7"
        Me.Txt機種_型式7.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt機種_型式7.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式7.Top = 7.489371!
        Me.Txt機種_型式7.Width = 2.086614!
        '
        'Txt品目7
        '
        Me.Txt品目7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目7.CanGrow = false
        Me.Txt品目7.DataField = "品目7"
        Me.Txt品目7.Height = 0.1771654!
        Me.Txt品目7.Left = 0.2086629!
        Me.Txt品目7.Name = "Txt品目7"
        Me.Txt品目7.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt品目7.Text = "１２３４５６７８９０１２"
        Me.Txt品目7.Top = 7.312205!
        Me.Txt品目7.Width = 2.086614!
        '
        'TextBox61
        '
        Me.TextBox61.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox61.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox61.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox61.CanGrow = false
        Me.TextBox61.Height = 0.3543304!
        Me.TextBox61.Left = 1.430511E-06!
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox61.Text = "⑦"
        Me.TextBox61.Top = 7.312205!
        Me.TextBox61.Width = 0.2086614!
        '
        'TextBox150
        '
        Me.TextBox150.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox150.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox150.CanGrow = false
        Me.TextBox150.Height = 0.3543303!
        Me.TextBox150.Left = 4.598425!
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox150.Text = Nothing
        Me.TextBox150.Top = 6.956299!
        Me.TextBox150.Width = 2.644882!
        '
        'TextBox160
        '
        Me.TextBox160.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox160.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox160.CanGrow = false
        Me.TextBox160.Height = 0.1771651!
        Me.TextBox160.Left = 4.244095!
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox160.Text = "再検討"
        Me.TextBox160.Top = 7.134251!
        Me.TextBox160.Width = 0.3543305!
        '
        'TextBox159
        '
        Me.TextBox159.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox159.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox159.CanGrow = false
        Me.TextBox159.Height = 0.1771653!
        Me.TextBox159.Left = 4.066928!
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox159.Text = "□"
        Me.TextBox159.Top = 7.134251!
        Me.TextBox159.Width = 0.1771655!
        '
        'TextBox157
        '
        Me.TextBox157.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox157.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox157.CanGrow = false
        Me.TextBox157.Height = 0.1771651!
        Me.TextBox157.Left = 4.244095!
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox157.Text = "継続"
        Me.TextBox157.Top = 6.957874!
        Me.TextBox157.Width = 0.3543305!
        '
        'TextBox158
        '
        Me.TextBox158.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox158.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox158.CanGrow = false
        Me.TextBox158.Height = 0.1771653!
        Me.TextBox158.Left = 4.066928!
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox158.Text = "□"
        Me.TextBox158.Top = 6.957086!
        Me.TextBox158.Width = 0.1771655!
        '
        'TextBox156
        '
        Me.TextBox156.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox156.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox156.CanGrow = false
        Me.TextBox156.Height = 0.1771651!
        Me.TextBox156.Left = 3.55512!
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox156.Text = "問題あり"
        Me.TextBox156.Top = 7.133465!
        Me.TextBox156.Width = 0.5118108!
        '
        'TextBox155
        '
        Me.TextBox155.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox155.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox155.CanGrow = false
        Me.TextBox155.Height = 0.1771653!
        Me.TextBox155.Left = 3.377954!
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox155.Text = "□"
        Me.TextBox155.Top = 7.133465!
        Me.TextBox155.Width = 0.1771655!
        '
        'TextBox149
        '
        Me.TextBox149.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox149.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox149.CanGrow = false
        Me.TextBox149.Height = 0.1771651!
        Me.TextBox149.Left = 3.55512!
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox149.Text = "問題なし"
        Me.TextBox149.Top = 6.957086!
        Me.TextBox149.Width = 0.5118108!
        '
        'TextBox154
        '
        Me.TextBox154.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox154.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox154.CanGrow = false
        Me.TextBox154.Height = 0.1771653!
        Me.TextBox154.Left = 3.377954!
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox154.Text = "□"
        Me.TextBox154.Top = 6.957874!
        Me.TextBox154.Width = 0.1771654!
        '
        'TextBox153
        '
        Me.TextBox153.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox153.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox153.CanGrow = false
        Me.TextBox153.Height = 0.1771656!
        Me.TextBox153.Left = 2.984252!
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox153.Text = "あり"
        Me.TextBox153.Top = 7.133465!
        Me.TextBox153.Width = 0.3937008!
        '
        'TextBox152
        '
        Me.TextBox152.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox152.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox152.CanGrow = false
        Me.TextBox152.Height = 0.1771653!
        Me.TextBox152.Left = 2.807087!
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox152.Text = "□"
        Me.TextBox152.Top = 7.133465!
        Me.TextBox152.Width = 0.1771654!
        '
        'TextBox148
        '
        Me.TextBox148.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox148.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox148.CanGrow = false
        Me.TextBox148.Height = 0.1771656!
        Me.TextBox148.Left = 2.984252!
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox148.Text = "なし"
        Me.TextBox148.Top = 6.957874!
        Me.TextBox148.Width = 0.3937008!
        '
        'TextBox151
        '
        Me.TextBox151.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox151.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox151.CanGrow = false
        Me.TextBox151.Height = 0.1771653!
        Me.TextBox151.Left = 2.807087!
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox151.Text = "□"
        Me.TextBox151.Top = 6.956299!
        Me.TextBox151.Width = 0.1771654!
        '
        'TextBox146
        '
        Me.TextBox146.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox146.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox146.CanGrow = false
        Me.TextBox146.Height = 0.3543303!
        Me.TextBox146.Left = 2.295276!
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox146.Text = Nothing
        Me.TextBox146.Top = 6.957874!
        Me.TextBox146.Width = 0.511811!
        '
        'Txt機種_型式6
        '
        Me.Txt機種_型式6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式6.CanGrow = false
        Me.Txt機種_型式6.DataField = "機種_型式6"
        Me.Txt機種_型式6.Height = 0.1771654!
        Me.Txt機種_型式6.Left = 0.2086629!
        Me.Txt機種_型式6.Name = "Txt機種_型式6"
        Me.Txt機種_型式6.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt機種_型式6.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式6.Top = 7.135039!
        Me.Txt機種_型式6.Width = 2.086614!
        '
        'Txt品目6
        '
        Me.Txt品目6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目6.CanGrow = false
        Me.Txt品目6.DataField = "品目6"
        Me.Txt品目6.Height = 0.1771654!
        Me.Txt品目6.Left = 0.2086629!
        Me.Txt品目6.Name = "Txt品目6"
        Me.Txt品目6.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt品目6.Text = "１２３４５６７８９０１２"
        Me.Txt品目6.Top = 6.957874!
        Me.Txt品目6.Width = 2.086614!
        '
        'TextBox53
        '
        Me.TextBox53.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox53.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox53.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox53.CanGrow = false
        Me.TextBox53.Height = 0.3543304!
        Me.TextBox53.Left = 1.430511E-06!
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox53.Text = "⑥"
        Me.TextBox53.Top = 6.957874!
        Me.TextBox53.Width = 0.2086614!
        '
        'TextBox115
        '
        Me.TextBox115.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox115.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox115.CanGrow = false
        Me.TextBox115.Height = 0.3543303!
        Me.TextBox115.Left = 4.598425!
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox115.Text = Nothing
        Me.TextBox115.Top = 6.60118!
        Me.TextBox115.Width = 2.644882!
        '
        'TextBox145
        '
        Me.TextBox145.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox145.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox145.CanGrow = false
        Me.TextBox145.Height = 0.1771651!
        Me.TextBox145.Left = 4.244095!
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox145.Text = "再検討"
        Me.TextBox145.Top = 6.779133!
        Me.TextBox145.Width = 0.3543307!
        '
        'TextBox142
        '
        Me.TextBox142.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox142.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox142.CanGrow = false
        Me.TextBox142.Height = 0.1771653!
        Me.TextBox142.Left = 4.066929!
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox142.Text = "□"
        Me.TextBox142.Top = 6.779133!
        Me.TextBox142.Width = 0.1771654!
        '
        'TextBox126
        '
        Me.TextBox126.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox126.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox126.CanGrow = false
        Me.TextBox126.Height = 0.1771651!
        Me.TextBox126.Left = 4.244095!
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox126.Text = "継続"
        Me.TextBox126.Top = 6.602756!
        Me.TextBox126.Width = 0.3543307!
        '
        'TextBox127
        '
        Me.TextBox127.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox127.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox127.CanGrow = false
        Me.TextBox127.Height = 0.1771653!
        Me.TextBox127.Left = 4.066929!
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox127.Text = "□"
        Me.TextBox127.Top = 6.601968!
        Me.TextBox127.Width = 0.1771654!
        '
        'TextBox125
        '
        Me.TextBox125.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox125.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox125.CanGrow = false
        Me.TextBox125.Height = 0.1771651!
        Me.TextBox125.Left = 3.55512!
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox125.Text = "問題あり"
        Me.TextBox125.Top = 6.778345!
        Me.TextBox125.Width = 0.511811!
        '
        'TextBox124
        '
        Me.TextBox124.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox124.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox124.CanGrow = false
        Me.TextBox124.Height = 0.1771653!
        Me.TextBox124.Left = 3.377954!
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox124.Text = "□"
        Me.TextBox124.Top = 6.778345!
        Me.TextBox124.Width = 0.1771654!
        '
        'TextBox114
        '
        Me.TextBox114.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox114.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox114.CanGrow = false
        Me.TextBox114.Height = 0.1771651!
        Me.TextBox114.Left = 3.55512!
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox114.Text = "問題なし"
        Me.TextBox114.Top = 6.601968!
        Me.TextBox114.Width = 0.511811!
        '
        'TextBox123
        '
        Me.TextBox123.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox123.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox123.CanGrow = false
        Me.TextBox123.Height = 0.1771653!
        Me.TextBox123.Left = 3.377954!
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox123.Text = "□"
        Me.TextBox123.Top = 6.60118!
        Me.TextBox123.Width = 0.1771654!
        '
        'TextBox122
        '
        Me.TextBox122.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox122.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox122.CanGrow = false
        Me.TextBox122.Height = 0.1771656!
        Me.TextBox122.Left = 2.984252!
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox122.Text = "あり"
        Me.TextBox122.Top = 6.778345!
        Me.TextBox122.Width = 0.3937008!
        '
        'TextBox121
        '
        Me.TextBox121.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox121.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox121.CanGrow = false
        Me.TextBox121.Height = 0.1771653!
        Me.TextBox121.Left = 2.807087!
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox121.Text = "□"
        Me.TextBox121.Top = 6.778345!
        Me.TextBox121.Width = 0.1771654!
        '
        'TextBox113
        '
        Me.TextBox113.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox113.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox113.CanGrow = false
        Me.TextBox113.Height = 0.1771656!
        Me.TextBox113.Left = 2.984252!
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox113.Text = "なし"
        Me.TextBox113.Top = 6.60118!
        Me.TextBox113.Width = 0.3937008!
        '
        'TextBox120
        '
        Me.TextBox120.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox120.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox120.CanGrow = false
        Me.TextBox120.Height = 0.1771653!
        Me.TextBox120.Left = 2.807087!
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox120.Text = "□"
        Me.TextBox120.Top = 6.60118!
        Me.TextBox120.Width = 0.1771654!
        '
        'TextBox112
        '
        Me.TextBox112.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox112.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox112.CanGrow = false
        Me.TextBox112.Height = 0.3543303!
        Me.TextBox112.Left = 2.295276!
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox112.Text = Nothing
        Me.TextBox112.Top = 6.60118!
        Me.TextBox112.Width = 0.511811!
        '
        'Txt機種_型式5
        '
        Me.Txt機種_型式5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式5.CanGrow = false
        Me.Txt機種_型式5.DataField = "機種_型式5"
        Me.Txt機種_型式5.Height = 0.1771654!
        Me.Txt機種_型式5.Left = 0.2086629!
        Me.Txt機種_型式5.Name = "Txt機種_型式5"
        Me.Txt機種_型式5.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt機種_型式5.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式5.Top = 6.780708!
        Me.Txt機種_型式5.Width = 2.086614!
        '
        'Txt品目5
        '
        Me.Txt品目5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目5.CanGrow = false
        Me.Txt品目5.DataField = "品目5"
        Me.Txt品目5.Height = 0.1771654!
        Me.Txt品目5.Left = 0.2086629!
        Me.Txt品目5.Name = "Txt品目5"
        Me.Txt品目5.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt品目5.Text = "１２３４５６７８９０１２"
        Me.Txt品目5.Top = 6.606692!
        Me.Txt品目5.Width = 2.086614!
        '
        'TextBox45
        '
        Me.TextBox45.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox45.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox45.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox45.CanGrow = false
        Me.TextBox45.Height = 0.3543304!
        Me.TextBox45.Left = 1.430511E-06!
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox45.Text = "⑤"
        Me.TextBox45.Top = 6.603543!
        Me.TextBox45.Width = 0.2086614!
        '
        'TextBox97
        '
        Me.TextBox97.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox97.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox97.CanGrow = false
        Me.TextBox97.Height = 0.3543303!
        Me.TextBox97.Left = 4.598425!
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox97.Text = Nothing
        Me.TextBox97.Top = 6.250786!
        Me.TextBox97.Width = 2.644882!
        '
        'TextBox111
        '
        Me.TextBox111.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox111.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox111.CanGrow = false
        Me.TextBox111.Height = 0.1771651!
        Me.TextBox111.Left = 4.244095!
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox111.Text = "再検討"
        Me.TextBox111.Top = 6.42874!
        Me.TextBox111.Width = 0.3543307!
        '
        'TextBox108
        '
        Me.TextBox108.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox108.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox108.CanGrow = false
        Me.TextBox108.Height = 0.1771653!
        Me.TextBox108.Left = 4.066928!
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox108.Text = "□"
        Me.TextBox108.Top = 6.42874!
        Me.TextBox108.Width = 0.1771654!
        '
        'TextBox106
        '
        Me.TextBox106.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox106.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox106.CanGrow = false
        Me.TextBox106.Height = 0.1771651!
        Me.TextBox106.Left = 4.244095!
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox106.Text = "継続"
        Me.TextBox106.Top = 6.252362!
        Me.TextBox106.Width = 0.3543307!
        '
        'TextBox107
        '
        Me.TextBox107.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox107.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox107.CanGrow = false
        Me.TextBox107.Height = 0.1771653!
        Me.TextBox107.Left = 4.066928!
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox107.Text = "□"
        Me.TextBox107.Top = 6.251575!
        Me.TextBox107.Width = 0.1771654!
        '
        'TextBox105
        '
        Me.TextBox105.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox105.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox105.CanGrow = false
        Me.TextBox105.Height = 0.1771651!
        Me.TextBox105.Left = 3.55512!
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox105.Text = "問題あり"
        Me.TextBox105.Top = 6.427952!
        Me.TextBox105.Width = 0.511811!
        '
        'TextBox104
        '
        Me.TextBox104.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox104.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox104.CanGrow = false
        Me.TextBox104.Height = 0.1771653!
        Me.TextBox104.Left = 3.377954!
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox104.Text = "□"
        Me.TextBox104.Top = 6.427952!
        Me.TextBox104.Width = 0.1771654!
        '
        'TextBox96
        '
        Me.TextBox96.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox96.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox96.CanGrow = false
        Me.TextBox96.Height = 0.1771651!
        Me.TextBox96.Left = 3.55512!
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox96.Text = "問題なし"
        Me.TextBox96.Top = 6.251575!
        Me.TextBox96.Width = 0.511811!
        '
        'TextBox103
        '
        Me.TextBox103.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox103.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox103.CanGrow = false
        Me.TextBox103.Height = 0.1771653!
        Me.TextBox103.Left = 3.377954!
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox103.Text = "□"
        Me.TextBox103.Top = 6.250786!
        Me.TextBox103.Width = 0.1771654!
        '
        'TextBox100
        '
        Me.TextBox100.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox100.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox100.CanGrow = false
        Me.TextBox100.Height = 0.1771656!
        Me.TextBox100.Left = 2.984252!
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox100.Text = "あり"
        Me.TextBox100.Top = 6.427952!
        Me.TextBox100.Width = 0.3937008!
        '
        'TextBox99
        '
        Me.TextBox99.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox99.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox99.CanGrow = false
        Me.TextBox99.Height = 0.1771653!
        Me.TextBox99.Left = 2.807087!
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox99.Text = "□"
        Me.TextBox99.Top = 6.427952!
        Me.TextBox99.Width = 0.1771654!
        '
        'TextBox95
        '
        Me.TextBox95.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox95.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox95.CanGrow = false
        Me.TextBox95.Height = 0.1771656!
        Me.TextBox95.Left = 2.984252!
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox95.Text = "なし"
        Me.TextBox95.Top = 6.250786!
        Me.TextBox95.Width = 0.3937008!
        '
        'TextBox98
        '
        Me.TextBox98.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox98.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox98.CanGrow = false
        Me.TextBox98.Height = 0.1771653!
        Me.TextBox98.Left = 2.807087!
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox98.Text = "□"
        Me.TextBox98.Top = 6.250786!
        Me.TextBox98.Width = 0.1771654!
        '
        'TextBox88
        '
        Me.TextBox88.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox88.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox88.CanGrow = false
        Me.TextBox88.Height = 0.3543303!
        Me.TextBox88.Left = 2.295276!
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox88.Text = Nothing
        Me.TextBox88.Top = 6.250786!
        Me.TextBox88.Width = 0.511811!
        '
        'Txt機種_型式4
        '
        Me.Txt機種_型式4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式4.CanGrow = false
        Me.Txt機種_型式4.DataField = "機種_型式4"
        Me.Txt機種_型式4.Height = 0.1771654!
        Me.Txt機種_型式4.Left = 0.2086629!
        Me.Txt機種_型式4.Name = "Txt機種_型式4"
        Me.Txt機種_型式4.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt機種_型式4.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式4.Top = 6.429527!
        Me.Txt機種_型式4.Width = 2.086614!
        '
        'Txt品目4
        '
        Me.Txt品目4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目4.CanGrow = false
        Me.Txt品目4.DataField = "品目4"
        Me.Txt品目4.Height = 0.1771654!
        Me.Txt品目4.Left = 0.2086629!
        Me.Txt品目4.Name = "Txt品目4"
        Me.Txt品目4.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt品目4.Text = "１２３４５６７８９０１２"
        Me.Txt品目4.Top = 6.252361!
        Me.Txt品目4.Width = 2.086614!
        '
        'TextBox37
        '
        Me.TextBox37.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox37.CanGrow = false
        Me.TextBox37.Height = 0.3543304!
        Me.TextBox37.Left = 1.430511E-06!
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox37.Text = "④"
        Me.TextBox37.Top = 6.252361!
        Me.TextBox37.Width = 0.2086614!
        '
        'TextBox51
        '
        Me.TextBox51.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox51.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox51.CanGrow = false
        Me.TextBox51.Height = 0.3543303!
        Me.TextBox51.Left = 4.598425!
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox51.Text = Nothing
        Me.TextBox51.Top = 5.895667!
        Me.TextBox51.Width = 2.644882!
        '
        'TextBox87
        '
        Me.TextBox87.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox87.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox87.CanGrow = false
        Me.TextBox87.Height = 0.1771651!
        Me.TextBox87.Left = 4.244095!
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox87.Text = "再検討"
        Me.TextBox87.Top = 6.07362!
        Me.TextBox87.Width = 0.3543307!
        '
        'TextBox86
        '
        Me.TextBox86.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox86.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox86.CanGrow = false
        Me.TextBox86.Height = 0.1771653!
        Me.TextBox86.Left = 4.066929!
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middl"& _
    "e"
        Me.TextBox86.Text = "□"
        Me.TextBox86.Top = 6.07362!
        Me.TextBox86.Width = 0.1771654!
        '
        'TextBox84
        '
        Me.TextBox84.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox84.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox84.CanGrow = false
        Me.TextBox84.Height = 0.1771651!
    End Sub

End Class
