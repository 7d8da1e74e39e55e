Partial Public Class rptサービス計画_提供サービス計画書_福祉用具_モニタリング_H26
    Inherits FcReports.レポート_base

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'TextBox84
        '
        Me.TextBox84.Left = 4.244095!
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox84.Text = "継続"
        Me.TextBox84.Top = 5.897243!
        Me.TextBox84.Width = 0.3543307!
        '
        'TextBox85
        '
        Me.TextBox85.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox85.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox85.CanGrow = False
        Me.TextBox85.Height = 0.1771653!
        Me.TextBox85.Left = 4.066929!
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox85.Text = "□"
        Me.TextBox85.Top = 5.896455!
        Me.TextBox85.Width = 0.1771654!
        '
        'TextBox60
        '
        Me.TextBox60.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox60.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox60.CanGrow = False
        Me.TextBox60.Height = 0.1771651!
        Me.TextBox60.Left = 3.55512!
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox60.Text = "問題あり"
        Me.TextBox60.Top = 6.072834!
        Me.TextBox60.Width = 0.511811!
        '
        'TextBox59
        '
        Me.TextBox59.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox59.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox59.CanGrow = False
        Me.TextBox59.Height = 0.1771653!
        Me.TextBox59.Left = 3.377954!
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox59.Text = "□"
        Me.TextBox59.Top = 6.072834!
        Me.TextBox59.Width = 0.1771654!
        '
        'TextBox50
        '
        Me.TextBox50.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox50.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox50.CanGrow = False
        Me.TextBox50.Height = 0.1771651!
        Me.TextBox50.Left = 3.55512!
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox50.Text = "問題なし"
        Me.TextBox50.Top = 5.896455!
        Me.TextBox50.Width = 0.511811!
        '
        'TextBox58
        '
        Me.TextBox58.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox58.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox58.CanGrow = False
        Me.TextBox58.Height = 0.1771653!
        Me.TextBox58.Left = 3.377954!
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox58.Text = "□"
        Me.TextBox58.Top = 5.895667!
        Me.TextBox58.Width = 0.1771654!
        '
        'TextBox57
        '
        Me.TextBox57.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox57.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox57.CanGrow = False
        Me.TextBox57.Height = 0.1771656!
        Me.TextBox57.Left = 2.984252!
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox57.Text = "あり"
        Me.TextBox57.Top = 6.072834!
        Me.TextBox57.Width = 0.3937008!
        '
        'TextBox56
        '
        Me.TextBox56.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox56.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox56.CanGrow = False
        Me.TextBox56.Height = 0.1771653!
        Me.TextBox56.Left = 2.807087!
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox56.Text = "□"
        Me.TextBox56.Top = 6.072834!
        Me.TextBox56.Width = 0.1771654!
        '
        'TextBox49
        '
        Me.TextBox49.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox49.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox49.CanGrow = False
        Me.TextBox49.Height = 0.1771656!
        Me.TextBox49.Left = 2.984252!
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox49.Text = "なし"
        Me.TextBox49.Top = 5.895667!
        Me.TextBox49.Width = 0.3937008!
        '
        'TextBox52
        '
        Me.TextBox52.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox52.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox52.CanGrow = False
        Me.TextBox52.Height = 0.1771653!
        Me.TextBox52.Left = 2.807087!
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox52.Text = "□"
        Me.TextBox52.Top = 5.895667!
        Me.TextBox52.Width = 0.1771654!
        '
        'TextBox48
        '
        Me.TextBox48.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox48.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox48.CanGrow = False
        Me.TextBox48.Height = 0.3543303!
        Me.TextBox48.Left = 2.295276!
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox48.Text = Nothing
        Me.TextBox48.Top = 5.895667!
        Me.TextBox48.Width = 0.511811!
        '
        'Txt品目3
        '
        Me.Txt品目3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目3.CanGrow = False
        Me.Txt品目3.DataField = "品目3"
        Me.Txt品目3.Height = 0.1771654!
        Me.Txt品目3.Left = 0.2086629!
        Me.Txt品目3.Name = "Txt品目3"
        Me.Txt品目3.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt品目3.Text = "１２３４５６７８９０１２"
        Me.Txt品目3.Top = 5.898426!
        Me.Txt品目3.Width = 2.086614!
        '
        'Txt機種_型式3
        '
        Me.Txt機種_型式3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式3.CanGrow = False
        Me.Txt機種_型式3.DataField = "機種_型式3"
        Me.Txt機種_型式3.Height = 0.1771654!
        Me.Txt機種_型式3.Left = 0.2086629!
        Me.Txt機種_型式3.Name = "Txt機種_型式3"
        Me.Txt機種_型式3.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt機種_型式3.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式3.Top = 6.075197!
        Me.Txt機種_型式3.Width = 2.086614!
        '
        'TextBox29
        '
        Me.TextBox29.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox29.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox29.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox29.CanGrow = False
        Me.TextBox29.Height = 0.3543304!
        Me.TextBox29.Left = 1.430511E-06!
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox29.Text = "③"
        Me.TextBox29.Top = 5.898423!
        Me.TextBox29.Width = 0.2086614!
        '
        'TextBox28
        '
        Me.TextBox28.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox28.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox28.CanGrow = False
        Me.TextBox28.Height = 0.3543303!
        Me.TextBox28.Left = 4.598425!
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox28.Text = Nothing
        Me.TextBox28.Top = 5.544092!
        Me.TextBox28.Width = 2.644882!
        '
        'TextBox44
        '
        Me.TextBox44.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox44.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox44.CanGrow = False
        Me.TextBox44.Height = 0.1771651!
        Me.TextBox44.Left = 4.244095!
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox44.Text = "再検討"
        Me.TextBox44.Top = 5.722047!
        Me.TextBox44.Width = 0.3543305!
        '
        'TextBox43
        '
        Me.TextBox43.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox43.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox43.CanGrow = False
        Me.TextBox43.Height = 0.1771653!
        Me.TextBox43.Left = 4.066929!
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox43.Text = "□"
        Me.TextBox43.Top = 5.722047!
        Me.TextBox43.Width = 0.1771655!
        '
        'TextBox41
        '
        Me.TextBox41.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox41.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox41.CanGrow = False
        Me.TextBox41.Height = 0.1771651!
        Me.TextBox41.Left = 4.244095!
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox41.Text = "継続"
        Me.TextBox41.Top = 5.545668!
        Me.TextBox41.Width = 0.3543305!
        '
        'TextBox42
        '
        Me.TextBox42.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox42.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox42.CanGrow = False
        Me.TextBox42.Height = 0.1771653!
        Me.TextBox42.Left = 4.066929!
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox42.Text = "□"
        Me.TextBox42.Top = 5.544882!
        Me.TextBox42.Width = 0.1771655!
        '
        'TextBox40
        '
        Me.TextBox40.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox40.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox40.CanGrow = False
        Me.TextBox40.Height = 0.1771651!
        Me.TextBox40.Left = 3.55512!
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox40.Text = "問題あり"
        Me.TextBox40.Top = 5.721258!
        Me.TextBox40.Width = 0.5118108!
        '
        'TextBox36
        '
        Me.TextBox36.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox36.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox36.CanGrow = False
        Me.TextBox36.Height = 0.1771653!
        Me.TextBox36.Left = 3.377954!
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox36.Text = "□"
        Me.TextBox36.Top = 5.721258!
        Me.TextBox36.Width = 0.1771655!
        '
        'TextBox27
        '
        Me.TextBox27.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox27.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox27.CanGrow = False
        Me.TextBox27.Height = 0.1771651!
        Me.TextBox27.Left = 3.55512!
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox27.Text = "問題なし"
        Me.TextBox27.Top = 5.544882!
        Me.TextBox27.Width = 0.511811!
        '
        'TextBox35
        '
        Me.TextBox35.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox35.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox35.CanGrow = False
        Me.TextBox35.Height = 0.1771653!
        Me.TextBox35.Left = 3.377954!
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox35.Text = "□"
        Me.TextBox35.Top = 5.544092!
        Me.TextBox35.Width = 0.1771654!
        '
        'TextBox34
        '
        Me.TextBox34.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox34.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox34.CanGrow = False
        Me.TextBox34.Height = 0.1771656!
        Me.TextBox34.Left = 2.984252!
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox34.Text = "あり"
        Me.TextBox34.Top = 5.721258!
        Me.TextBox34.Width = 0.3937008!
        '
        'TextBox33
        '
        Me.TextBox33.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox33.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox33.CanGrow = False
        Me.TextBox33.Height = 0.1771653!
        Me.TextBox33.Left = 2.807087!
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox33.Text = "□"
        Me.TextBox33.Top = 5.721258!
        Me.TextBox33.Width = 0.1771654!
        '
        'TextBox26
        '
        Me.TextBox26.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox26.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox26.CanGrow = False
        Me.TextBox26.Height = 0.1771656!
        Me.TextBox26.Left = 2.984252!
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox26.Text = "なし"
        Me.TextBox26.Top = 5.544092!
        Me.TextBox26.Width = 0.3937008!
        '
        'TextBox32
        '
        Me.TextBox32.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox32.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox32.CanGrow = False
        Me.TextBox32.Height = 0.1771653!
        Me.TextBox32.Left = 2.807087!
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox32.Text = "□"
        Me.TextBox32.Top = 5.544092!
        Me.TextBox32.Width = 0.1771654!
        '
        'TextBox25
        '
        Me.TextBox25.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox25.CanGrow = False
        Me.TextBox25.Height = 0.3543303!
        Me.TextBox25.Left = 2.295276!
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox25.Text = Nothing
        Me.TextBox25.Top = 5.544092!
        Me.TextBox25.Width = 0.511811!
        '
        'Txt機種_型式2
        '
        Me.Txt機種_型式2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式2.CanGrow = False
        Me.Txt機種_型式2.DataField = "機種_型式2"
        Me.Txt機種_型式2.Height = 0.1771654!
        Me.Txt機種_型式2.Left = 0.2086629!
        Me.Txt機種_型式2.Name = "Txt機種_型式2"
        Me.Txt機種_型式2.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt機種_型式2.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式2.Top = 5.721258!
        Me.Txt機種_型式2.Width = 2.086614!
        '
        'Txt品目2
        '
        Me.Txt品目2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目2.CanGrow = False
        Me.Txt品目2.DataField = "品目2"
        Me.Txt品目2.Height = 0.1771654!
        Me.Txt品目2.Left = 0.2086629!
        Me.Txt品目2.Name = "Txt品目2"
        Me.Txt品目2.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt品目2.Text = "１２３４５６７８９０１２"
        Me.Txt品目2.Top = 5.544092!
        Me.Txt品目2.Width = 2.086614!
        '
        'TextBox21
        '
        Me.TextBox21.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox21.CanGrow = False
        Me.TextBox21.Height = 0.3543304!
        Me.TextBox21.Left = 1.430511E-06!
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox21.Text = "②"
        Me.TextBox21.Top = 5.544092!
        Me.TextBox21.Width = 0.2086614!
        '
        'TextBox20
        '
        Me.TextBox20.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox20.CanGrow = False
        Me.TextBox20.Height = 0.3543304!
        Me.TextBox20.Left = 4.598425!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox20.Text = Nothing
        Me.TextBox20.Top = 5.188976!
        Me.TextBox20.Width = 2.644882!
        '
        'TextBox118
        '
        Me.TextBox118.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox118.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox118.CanGrow = False
        Me.TextBox118.Height = 0.1771651!
        Me.TextBox118.Left = 4.244095!
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox118.Text = "再検討"
        Me.TextBox118.Top = 5.366927!
        Me.TextBox118.Width = 0.3543307!
        '
        'TextBox117
        '
        Me.TextBox117.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox117.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox117.CanGrow = False
        Me.TextBox117.Height = 0.1771653!
        Me.TextBox117.Left = 4.066929!
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox117.Text = "□"
        Me.TextBox117.Top = 5.366927!
        Me.TextBox117.Width = 0.1771654!
        '
        'TextBox110
        '
        Me.TextBox110.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox110.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox110.CanGrow = False
        Me.TextBox110.Height = 0.1771651!
        Me.TextBox110.Left = 4.244095!
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Style = "font-size: 7.1pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox110.Text = "継続"
        Me.TextBox110.Top = 5.19055!
        Me.TextBox110.Width = 0.3543307!
        '
        'TextBox116
        '
        Me.TextBox116.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox116.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox116.CanGrow = False
        Me.TextBox116.Height = 0.1771653!
        Me.TextBox116.Left = 4.066929!
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox116.Text = "□"
        Me.TextBox116.Top = 5.189762!
        Me.TextBox116.Width = 0.1771654!
        '
        'TextBox109
        '
        Me.TextBox109.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox109.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox109.CanGrow = False
        Me.TextBox109.Height = 0.1771651!
        Me.TextBox109.Left = 3.55512!
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox109.Text = "問題あり"
        Me.TextBox109.Top = 5.366141!
        Me.TextBox109.Width = 0.511811!
        '
        'TextBox18
        '
        Me.TextBox18.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox18.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox18.CanGrow = False
        Me.TextBox18.Height = 0.1771653!
        Me.TextBox18.Left = 3.377954!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox18.Text = "□"
        Me.TextBox18.Top = 5.366141!
        Me.TextBox18.Width = 0.1771654!
        '
        'TextBox19
        '
        Me.TextBox19.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox19.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox19.CanGrow = False
        Me.TextBox19.Height = 0.1771651!
        Me.TextBox19.Left = 3.55512!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Style = "font-size: 8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox19.Text = "問題なし"
        Me.TextBox19.Top = 5.189762!
        Me.TextBox19.Width = 0.511811!
        '
        'TextBox7
        '
        Me.TextBox7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox7.CanGrow = False
        Me.TextBox7.Height = 0.1771653!
        Me.TextBox7.Left = 3.377954!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox7.Text = "□"
        Me.TextBox7.Top = 5.188976!
        Me.TextBox7.Width = 0.1771654!
        '
        'TextBox102
        '
        Me.TextBox102.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox102.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox102.CanGrow = False
        Me.TextBox102.Height = 0.1771656!
        Me.TextBox102.Left = 2.984252!
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox102.Text = "あり"
        Me.TextBox102.Top = 5.366141!
        Me.TextBox102.Width = 0.3937008!
        '
        'TextBox101
        '
        Me.TextBox101.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox101.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox101.CanGrow = False
        Me.TextBox101.Height = 0.1771653!
        Me.TextBox101.Left = 2.807087!
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox101.Text = "□"
        Me.TextBox101.Top = 5.366141!
        Me.TextBox101.Width = 0.1771654!
        '
        'TextBox17
        '
        Me.TextBox17.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox17.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox17.CanGrow = False
        Me.TextBox17.Height = 0.1771656!
        Me.TextBox17.Left = 2.984252!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Style = "font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox17.Text = "なし"
        Me.TextBox17.Top = 5.188976!
        Me.TextBox17.Width = 0.3937008!
        '
        'TextBox94
        '
        Me.TextBox94.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox94.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox94.CanGrow = False
        Me.TextBox94.Height = 0.1771654!
        Me.TextBox94.Left = 2.807087!
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Style = "font-size: 9.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox94.Text = "□"
        Me.TextBox94.Top = 5.188976!
        Me.TextBox94.Width = 0.1771654!
        '
        'TextBox16
        '
        Me.TextBox16.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox16.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox16.CanGrow = False
        Me.TextBox16.Height = 0.3543304!
        Me.TextBox16.Left = 2.295276!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox16.Text = Nothing
        Me.TextBox16.Top = 5.188976!
        Me.TextBox16.Width = 0.511811!
        '
        'Txt機種_型式1
        '
        Me.Txt機種_型式1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt機種_型式1.CanGrow = False
        Me.Txt機種_型式1.DataField = "機種_型式1"
        Me.Txt機種_型式1.Height = 0.1771654!
        Me.Txt機種_型式1.Left = 0.2086629!
        Me.Txt機種_型式1.Name = "Txt機種_型式1"
        Me.Txt機種_型式1.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt機種_型式1.Text = "１２３４５６７８９０１２３４５６７８"
        Me.Txt機種_型式1.Top = 5.366141!
        Me.Txt機種_型式1.Width = 2.086614!
        '
        'Txt品目1
        '
        Me.Txt品目1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.Txt品目1.CanGrow = False
        Me.Txt品目1.DataField = "品目1"
        Me.Txt品目1.Height = 0.1771654!
        Me.Txt品目1.Left = 0.2086629!
        Me.Txt品目1.Name = "Txt品目1"
        Me.Txt品目1.Style = "font-size: 8.1pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.Txt品目1.Text = "１２３４５６７８９０１２"
        Me.Txt品目1.Top = 5.188976!
        Me.Txt品目1.Width = 2.086614!
        '
        'TextBox13
        '
        Me.TextBox13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox13.CanGrow = False
        Me.TextBox13.Height = 0.3543304!
        Me.TextBox13.Left = 1.430511E-06!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Style = "font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox13.Text = "①"
        Me.TextBox13.Top = 5.188976!
        Me.TextBox13.Width = 0.2086614!
        '
        'TextBox119
        '
        Me.TextBox119.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox119.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox119.CanGrow = False
        Me.TextBox119.Height = 0.3149606!
        Me.TextBox119.Left = 4.066929!
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Style = "font-size: 8.5pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox119.Text = "今後の 方針"
        Me.TextBox119.Top = 4.872441!
        Me.TextBox119.Width = 0.531496!
        '
        'TextBox8
        '
        Me.TextBox8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox8.Height = 0.3149606!
        Me.TextBox8.Left = 3.377559!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Style = "background-color: LightGrey; font-size: 8.5pt; font-weight: normal; text-align: c" & _
            "enter; vertical-align: middle"
        Me.TextBox8.Text = "点検結果"
        Me.TextBox8.Top = 4.872441!
        Me.TextBox8.Width = 0.6893703!
        '
        'TextBox6
        '
        Me.TextBox6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox6.Height = 0.3149606!
        Me.TextBox6.Left = 2.807087!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "background-color: LightGrey; font-size: 8.5pt; font-weight: normal; text-align: c" & _
            "enter; vertical-align: middle; ddo-char-set: 1"
        Me.TextBox6.Text = "利用状況の問題"
        Me.TextBox6.Top = 4.872441!
        Me.TextBox6.Width = 0.5708662!
        '
        'TextBox11
        '
        Me.TextBox11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox11.Height = 0.3149606!
        Me.TextBox11.Left = 2.295276!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Style = "background-color: LightGrey; font-size: 8.5pt; font-weight: normal; text-align: c" & _
            "enter; vertical-align: middle"
        Me.TextBox11.Text = "利用    開始日"
        Me.TextBox11.Top = 4.872441!
        Me.TextBox11.Width = 0.511811!
        '
        'TextBox10
        '
        Me.TextBox10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox10.CanGrow = False
        Me.TextBox10.Height = 0.1574803!
        Me.TextBox10.Left = 0.2086629!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Style = "background-color: LightGrey; font-size: 8.5pt; font-weight: normal; text-align: c" & _
            "enter; vertical-align: middle"
        Me.TextBox10.Text = "機種（型式）"
        Me.TextBox10.Top = 5.02992!
        Me.TextBox10.Width = 2.086614!
        '
        'TextBox9
        '
        Me.TextBox9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox9.Height = 0.1574803!
        Me.TextBox9.Left = 0.2086629!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Style = "background-color: LightGrey; font-size: 8.5pt; font-weight: normal; text-align: c" & _
            "enter; vertical-align: middle"
        Me.TextBox9.Text = "利用福祉用具(品目)"
        Me.TextBox9.Top = 4.872441!
        Me.TextBox9.Width = 2.086614!
        '
        'TextBox5
        '
        Me.TextBox5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox5.Height = 0.3149606!
        Me.TextBox5.Left = 1.430511E-06!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "background-color: LightGrey; font-weight: normal; text-align: center; vertical-al" & _
            "ign: middle"
        Me.TextBox5.Text = Nothing
        Me.TextBox5.Top = 4.872441!
        Me.TextBox5.Width = 0.2086614!
        '
        'TextBox93
        '
        Me.TextBox93.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox93.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox93.CanGrow = False
        Me.TextBox93.Height = 0.4724408!
        Me.TextBox93.Left = 4.908662!
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox93.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox93.Text = Nothing
        Me.TextBox93.Top = 8.72324!
        Me.TextBox93.Width = 2.334646!
        '
        'TextBox92
        '
        Me.TextBox92.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox92.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox92.CanGrow = False
        Me.TextBox92.Height = 0.2362205!
        Me.TextBox92.Left = 4.395278!
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox92.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox92.Text = "あり"
        Me.TextBox92.Top = 8.959455!
        Me.TextBox92.Width = 0.511811!
        '
        'TextBox83
        '
        Me.TextBox83.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox83.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox83.CanGrow = False
        Me.TextBox83.Height = 0.2362205!
        Me.TextBox83.Left = 4.218112!
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox83.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox83.Text = "□"
        Me.TextBox83.Top = 8.959455!
        Me.TextBox83.Width = 0.1771653!
        '
        'TextBox91
        '
        Me.TextBox91.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox91.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox91.CanGrow = False
        Me.TextBox91.Height = 0.2362205!
        Me.TextBox91.Left = 4.395278!
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox91.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox91.Text = "なし"
        Me.TextBox91.Top = 8.72324!
        Me.TextBox91.Width = 0.511811!
        '
        'TextBox82
        '
        Me.TextBox82.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox82.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox82.CanGrow = False
        Me.TextBox82.Height = 0.2362205!
        Me.TextBox82.Left = 4.218112!
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox82.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox82.Text = "□"
        Me.TextBox82.Top = 8.72324!
        Me.TextBox82.Width = 0.1771653!
        '
        'TextBox81
        '
        Me.TextBox81.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox81.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox81.CanGrow = False
        Me.TextBox81.Height = 0.472441!
        Me.TextBox81.Left = 3.509449!
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Style = "font-size: 6.8pt; font-weight: normal; text-align: center; vertical-align: middle"
        Me.TextBox81.Text = "介護環境②(サービス利用等)・住環境の  変化"
        Me.TextBox81.Top = 8.72324!
        Me.TextBox81.Width = 0.7086611!
        '
        'TextBox80
        '
        Me.TextBox80.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox80.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox80.CanGrow = False
        Me.TextBox80.Height = 0.4724408!
        Me.TextBox80.Left = 1.399212!
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox80.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox80.Text = Nothing
        Me.TextBox80.Top = 8.72324!
        Me.TextBox80.Width = 2.110236!
        '
        'TextBox78
        '
        Me.TextBox78.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox78.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox78.CanGrow = False
        Me.TextBox78.Height = 0.2362205!
        Me.TextBox78.Left = 0.8858281!
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox78.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox78.Text = "あり"
        Me.TextBox78.Top = 8.959455!
        Me.TextBox78.Width = 0.511811!
        '
        'TextBox75
        '
        Me.TextBox75.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox75.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox75.CanGrow = False
        Me.TextBox75.Height = 0.2362205!
        Me.TextBox75.Left = 0.7086627!
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox75.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox75.Text = "□"
        Me.TextBox75.Top = 8.959455!
        Me.TextBox75.Width = 0.1771653!
        '
        'TextBox77
        '
        Me.TextBox77.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox77.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox77.CanGrow = False
        Me.TextBox77.Height = 0.2362205!
        Me.TextBox77.Left = 0.8858281!
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox77.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox77.Text = "なし"
        Me.TextBox77.Top = 8.72324!
        Me.TextBox77.Width = 0.511811!
        '
        'TextBox71
        '
        Me.TextBox71.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox71.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox71.CanGrow = False
        Me.TextBox71.Height = 0.2362205!
        Me.TextBox71.Left = 0.7086627!
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Padding = New DataDynamics.ActiveReports.PaddingEx(1, 1, 0, 0)
        Me.TextBox71.Style = "font-size: 9.8pt; font-weight: normal; text-align: left; vertical-align: middle"
        Me.TextBox71.Text = "□"
        Me.TextBox71.Top = 8.72324!
        Me.TextBox71.Width = 0.1771653!
        '
        'TextBox70
        '
        Me.TextBox70.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox70.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox70.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.Solid
        Me.TextBox70.CanGrow = False
        Me.TextBox70.Height = 0.472441!
        Me.TextBox70.Left = 9.536743E-07!
        Me.TextBox70.Name = "TextBox70"

    End Sub

End Class
